' Stand-in for the missing TELTANOR framework's GUI controls: the simple input controls and grid columns.
Imports System.Drawing.Drawing2D
Imports TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations

Namespace TELTANORSystem.GUI.Controls

    Public Class TELTANORTextBox
        Inherits TextBox

        Public Property AllowNegativeNumbers As Boolean
        Public Property AssociateLabel As Object
        Public Property AssociateLabelAutoSize As Boolean
        Public Property AssociateLabelHighlightOnFocus As Boolean
        Public Property AssociateLabelPadding As Integer
        Public Property AssociateLabelPosition As TELTANORCaptionlabelPosition
        Public Property AssociateLabelText As String
        Public Property BackColorOnFocus As Color
        Public Property BackColorOnUnEditable As Color
        Public Property ChangeBackColorOnFocus As Boolean
        Public Property ContentSpec As TELTANORTextSpec
        Public Property EnforceLowerCase As Boolean
        Public Property EnforceNormalCase As Boolean
        Public Property EnforceUpperCase As Boolean
        Public Property HasAssociateLabel As Boolean
        Public Property MoneyPrecision As Integer
        Public Property StripTabsAndNewlinesFromClipboardText As Boolean
        Public Property StripTabsFromClipboardText As Boolean

        Public Property Editable As Boolean
            Get
                Return Not Me.ReadOnly
            End Get
            Set(ByVal value As Boolean)
                Me.ReadOnly = Not value
            End Set
        End Property
    End Class

    Public Class TELTANORLabel
        Inherits Label

        Public Property BorderColor As Color
        Public Property BorderDashStyle As DashStyle
        Public Property BorderWidth As Single
        Public Property OnFocusForeColor As Color
        Public Property WillDrawBorder As Boolean
    End Class

    ' Items added by AddItem show their text and keep a tag that ListItemTag returns.
    Public Class TELTANORComboBox
        Inherits ComboBox

        Public Property AssociateLabel As Object
        Public Property AssociateLabelAutoSize As Boolean
        Public Property AssociateLabelHighlightOnFocus As Boolean
        Public Property AssociateLabelPadding As Integer
        Public Property AssociateLabelPosition As TELTANORCaptionlabelPosition
        Public Property AssociateLabelText As String
        Public Property BackColorOnUnEditable As Color
        Public Property GrowOnGotFocus As Boolean
        Public Property GrowToFit As TELTANORControlGrowToFitSpecs
        Public Property HasAssociateLabel As Boolean
        Public Property IsMasterFile As Boolean

        Public Property Editable As Boolean
            Get
                Return Enabled
            End Get
            Set(ByVal value As Boolean)
                Enabled = value
            End Set
        End Property

        Private Class TaggedItem
            Public ReadOnly Text As String
            Public ReadOnly Tag As String

            Public Sub New(ByVal text As String, ByVal tag As String)
                Me.Text = text
                Me.Tag = tag
            End Sub

            Public Overrides Function ToString() As String
                Return Text
            End Function
        End Class

        Public Sub AddItem(ByVal text As String, ByVal tag As String)
            Items.Add(New TaggedItem(text, tag))
        End Sub

        ' The tag of the item at index; an item added without a tag is its own tag.
        Public Function ListItemTag(ByVal index As Integer) As Object
            Dim item As Object = Items(index)
            If TypeOf item Is TaggedItem Then Return DirectCast(item, TaggedItem).Tag
            Return item
        End Function

        Public Sub Clear()
            Items.Clear()
            Text = ""
        End Sub
    End Class

    ' 12/31/1899 is the blank date: ValueOnScreen then shows an empty "  /  /    ".
    Public Class TELTANORDateTimePicker
        Inherits DateTimePicker

        Public Shared ReadOnly BlankDate As New Date(1899, 12, 31)

        Public Property AssociateLabel As Object
        Public Property AssociateLabelAutoSize As Boolean
        Public Property AssociateLabelHighlightOnFocus As Boolean
        Public Property AssociateLabelPadding As Integer
        Public Property AssociateLabelPosition As TELTANORCaptionlabelPosition
        Public Property AssociateLabelText As String
        Public Property BackColorOnUnEditable As Color
        Public Property DateOnError As TELTANORDateOnErrorSpecs
        Public Property DateTimeFormat As TELTANORDateTimeFormat
        Public Property HasAssociateLabel As Boolean
        Public Property Style As TELTANORDatePickerStyle

        Public Property Editable As Boolean
            Get
                Return Enabled
            End Get
            Set(ByVal value As Boolean)
                Enabled = value
            End Set
        End Property

        Public ReadOnly Property ValueOnScreen As String
            Get
                If Value.Date = BlankDate Then Return "  /  /    "
                Return Value.ToString("MM/dd/yyyy", Globalization.CultureInfo.InvariantCulture)
            End Get
        End Property

        Public Sub ClearDate()
            Value = BlankDate
        End Sub
    End Class

    ' A box that is not editable ignores clicks and keys but stays readable.
    Public Class TELTANORCheckBox
        Inherits CheckBox

        Public Property Editable As Boolean
            Get
                Return AutoCheck
            End Get
            Set(ByVal value As Boolean)
                AutoCheck = value
            End Set
        End Property
    End Class

    Public Class TELTANORCommandButton
        Inherits Button

        Public Property DisabledImage As Image
        Public Property DisabledImageFileName As String
        Public Property EnabledImage As Image
        Public Property EnabledImageFileName As String
        Public Property HighlightColor As Color
        Public Property HighlightOnMouseHover As Boolean
        Public Property HighlightPattern As DashStyle
        Public Property HighlightRectOffset As Integer
        Public Property HighlightWidth As Single
    End Class

    ' A text column; the program formats the values itself, so the mask is only kept.
    Public Class TELTANORMaskedTextBoxColumn
        Inherits DataGridViewTextBoxColumn

        Public Property Mask As String
    End Class

    Public Class TELTANORMoneyTextBoxColumn
        Inherits DataGridViewTextBoxColumn
    End Class

End Namespace
