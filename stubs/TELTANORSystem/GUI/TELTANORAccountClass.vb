' Stand-in for the missing TELTANOR framework's GUI controls: the GL account-number entry box.
Imports TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations

Namespace TELTANORSystem.GUI.Controls

    ' An account number typed in fixed-width fields (FldLen) joined by their delimiters, e.g.
    ' "10-200-3000". Text shows the delimiters; ClipText is the account without them. Set FldCount
    ' and the Fld* values, then call Setup. Fields of length 0 are left out of the layout. Typing
    ' overwrites, numeric fields take digits only, and "?" is taken when AllowQuestionMark is on.
    Public Class TELTANORAccountClass
        Inherits TELTANORTextBox

        ' Values per field index; reading past the end gives the default, writing grows the list.
        Public NotInheritable Class FieldValues(Of T)
            Private ReadOnly _items As New List(Of T)

            Default Public Property Item(ByVal index As Integer) As T
                Get
                    Return If(index >= 0 AndAlso index < _items.Count, _items(index), Nothing)
                End Get
                Set(ByVal value As T)
                    Do While _items.Count <= index
                        _items.Add(Nothing)
                    Loop
                    _items(index) = value
                End Set
            End Property

            Public ReadOnly Property Count As Integer
                Get
                    Return _items.Count
                End Get
            End Property

            Public Sub Clear()
                _items.Clear()
            End Sub
        End Class

        Public ReadOnly Property FldLen As New FieldValues(Of Integer)
        Public ReadOnly Property FldDelimiter As New FieldValues(Of Char)
        Public ReadOnly Property FldDefaultFillChar As New FieldValues(Of Char)
        Public ReadOnly Property FldNumeric As New FieldValues(Of Boolean)
        Public Property FldCount As Integer
        Public Property FldPresetAllFields As String

        Public Property AcctTitle As String
        Public Property AllowDropList As Boolean
        Public Property AllowLookUp As Boolean
        Public Property AllowPseudo As Boolean
        Public Property AllowQuestionMark As Boolean
        Public Property AllowQuestionMarksHistory As Boolean
        Public Property DataName As String
        Public Property FormattedText As String
        Public Property FormattingEnabled As Boolean
        Public Property HeaderToolTip As String
        Public Property IsMasterFile As Boolean
        Public Property GrowOnGotFocus As Boolean
        Public Property GrowToFit As TELTANORControlGrowToFitSpecs
        Public Property PromptChar As Char
        Public Property PseudoMode As Boolean
        Public Property SelLength As Integer
        Public Property SelStart As Integer

        ' The field indexes in use, in order; set by Setup.
        Private ReadOnly _fields As New List(Of Integer)
        Private _formatting As Boolean

        ' Builds the field layout from the Fld* values and shows FldPresetAllFields in it.
        Public Sub Setup()
            _fields.Clear()
            Dim last As Integer = Math.Max(FldCount, FldLen.Count) - 1
            For i As Integer = 0 To last
                If FldLen(i) > 0 Then _fields.Add(i)
            Next
            MaxLength = If(_fields.Count = 0, 32767, _fields.Sum(Function(i) FldLen(i)) + _fields.Count - 1)
            ClipText = If(FldPresetAllFields, "")
        End Sub

        ' Forgets the layout and the account.
        Public Sub ClearAcctInfo()
            FldLen.Clear()
            FldDelimiter.Clear()
            FldDefaultFillChar.Clear()
            FldNumeric.Clear()
            FldCount = 0
            FldPresetAllFields = ""
            _fields.Clear()
            MaxLength = 32767
            Clear()
        End Sub

        ' The account without delimiters; setting it lays the characters into the fields.
        Public Property ClipText As String
            Get
                Return New String(Text.Where(Function(ch) Not IsDelimiter(ch)).ToArray())
            End Get
            Set(ByVal value As String)
                Text = Arrange(If(value, ""))
            End Set
        End Property

        Private Function IsDelimiter(ByVal ch As Char) As Boolean
            Return _fields.Take(_fields.Count - 1).Any(Function(i) FldDelimiter(i) = ch AndAlso ch <> ChrW(0))
        End Function

        ' Lays clip into the fields, a delimiter before each field that gets a character; what
        ' does not fit stays on the end.
        Private Function Arrange(ByVal clip As String) As String
            If _fields.Count = 0 Then Return clip
            Dim sb As New Text.StringBuilder()
            Dim pos As Integer = 0
            For k As Integer = 0 To _fields.Count - 1
                If pos >= clip.Length Then Exit For
                If k > 0 AndAlso FldDelimiter(_fields(k - 1)) <> ChrW(0) Then sb.Append(FldDelimiter(_fields(k - 1)))
                Dim take As Integer = If(k = _fields.Count - 1, clip.Length - pos, Math.Min(FldLen(_fields(k)), clip.Length - pos))
                sb.Append(clip, pos, take)
                pos += take
            Next
            Return sb.ToString()
        End Function

        ' The field index (in FldLen etc.) holding the account character at clipIndex.
        Private Function FieldAt(ByVal clipIndex As Integer) As Integer
            Dim start As Integer = 0
            For Each i As Integer In _fields
                start += FldLen(i)
                If clipIndex < start Then Return i
            Next
            Return _fields(_fields.Count - 1)
        End Function

        ' Text position of the account character at clipIndex (Text.Length when past the end).
        Private Function TextPos(ByVal clipIndex As Integer) As Integer
            Dim n As Integer = 0
            For p As Integer = 0 To Text.Length - 1
                If Not IsDelimiter(Text(p)) Then
                    If n = clipIndex Then Return p
                    n += 1
                End If
            Next
            Return Text.Length
        End Function

        Private Function ClipIndexAt(ByVal textPos As Integer) As Integer
            Return Text.Take(textPos).Count(Function(ch) Not IsDelimiter(ch))
        End Function

        Protected Overrides Sub OnKeyPress(ByVal e As KeyPressEventArgs)
            If _fields.Count > 0 AndAlso Not Me.ReadOnly AndAlso Not Char.IsControl(e.KeyChar) Then
                Dim clipIndex As Integer = ClipIndexAt(SelectionStart)
                Dim ch As Char = Char.ToUpperInvariant(e.KeyChar)
                Dim ok As Boolean = If(ch = "?"c, AllowQuestionMark,
                                       If(FldNumeric(FieldAt(clipIndex)), Char.IsDigit(ch), Char.IsLetterOrDigit(ch)))
                If Not ok Then
                    e.Handled = True
                Else
                    e.KeyChar = ch
                    If SelectionLength = 0 AndAlso clipIndex < ClipText.Length Then
                        SelectionStart = TextPos(clipIndex)
                        SelectionLength = 1
                    End If
                End If
            End If
            MyBase.OnKeyPress(e)
        End Sub

        ' Keeps the delimiters in place while the user types or pastes.
        Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
            If _fields.Count > 0 AndAlso Not _formatting Then
                Dim clipIndex As Integer = ClipIndexAt(SelectionStart)
                Dim shown As String = Arrange(ClipText)
                If shown <> Text Then
                    _formatting = True
                    Text = shown
                    SelectionStart = TextPos(clipIndex)
                    _formatting = False
                    Return
                End If
            End If
            MyBase.OnTextChanged(e)
        End Sub

    End Class

End Namespace
