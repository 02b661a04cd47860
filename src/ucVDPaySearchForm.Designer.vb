<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucVDPaySearch
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.grpSearch = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.qtxtVolDedTo = New TELTANORSystem.GUI.Controls.TELTANORTextBox()
        Me.qdatAuditTo = New TELTANORSystem.GUI.Controls.TELTANORDateTimePicker()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.qdatAuditFrom = New TELTANORSystem.GUI.Controls.TELTANORDateTimePicker()
        Me.qdatPaidFrom = New TELTANORSystem.GUI.Controls.TELTANORDateTimePicker()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.qtxtWarrTo = New TELTANORSystem.GUI.Controls.TELTANORTextBox()
        Me.qtxtVolDedFrom = New TELTANORSystem.GUI.Controls.TELTANORTextBox()
        Me.qtxtPayTo = New TELTANORSystem.GUI.Controls.TELTANORTextBox()
        Me.qtxtAuditID = New TELTANORSystem.GUI.Controls.TELTANORTextBox()
        Me.qdatPaidTo = New TELTANORSystem.GUI.Controls.TELTANORDateTimePicker()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.qtxtPayFrom = New TELTANORSystem.GUI.Controls.TELTANORTextBox()
        Me.qtxtWarrFrom = New TELTANORSystem.GUI.Controls.TELTANORTextBox()
        Me.qchkUnpaid = New TELTANORSystem.GUI.Controls.TELTANORCheckBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.grpResults = New System.Windows.Forms.GroupBox()
        Me.qgrdResults = New TELTANORSystem.GUI.Controls.TELTANORGridNET()
        Me.grpSearch.SuspendLayout()
        Me.grpResults.SuspendLayout()
        CType(Me.qgrdResults, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpSearch
        '
        Me.grpSearch.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpSearch.Controls.Add(Me.Label1)
        Me.grpSearch.Controls.Add(Me.qtxtVolDedTo)
        Me.grpSearch.Controls.Add(Me.qdatAuditTo)
        Me.grpSearch.Controls.Add(Me.Label8)
        Me.grpSearch.Controls.Add(Me.Label9)
        Me.grpSearch.Controls.Add(Me.qdatAuditFrom)
        Me.grpSearch.Controls.Add(Me.qdatPaidFrom)
        Me.grpSearch.Controls.Add(Me.Label7)
        Me.grpSearch.Controls.Add(Me.qtxtWarrTo)
        Me.grpSearch.Controls.Add(Me.qtxtVolDedFrom)
        Me.grpSearch.Controls.Add(Me.qtxtPayTo)
        Me.grpSearch.Controls.Add(Me.qtxtAuditID)
        Me.grpSearch.Controls.Add(Me.qdatPaidTo)
        Me.grpSearch.Controls.Add(Me.Label2)
        Me.grpSearch.Controls.Add(Me.qtxtPayFrom)
        Me.grpSearch.Controls.Add(Me.qtxtWarrFrom)
        Me.grpSearch.Controls.Add(Me.qchkUnpaid)
        Me.grpSearch.Controls.Add(Me.Label6)
        Me.grpSearch.Controls.Add(Me.Label5)
        Me.grpSearch.Controls.Add(Me.Label4)
        Me.grpSearch.Controls.Add(Me.Label3)
        Me.grpSearch.Controls.Add(Me.Label11)
        Me.grpSearch.Controls.Add(Me.Label10)
        Me.grpSearch.Location = New System.Drawing.Point(11, 8)
        Me.grpSearch.Name = "grpSearch"
        Me.grpSearch.Size = New System.Drawing.Size(735, 167)
        Me.grpSearch.TabIndex = 0
        Me.grpSearch.TabStop = False
        Me.grpSearch.Text = "&Search (F3)"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(43, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(159, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Vol-Ded Payment # Range :"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'qtxtVolDedTo
        '
        Me.qtxtVolDedTo.AllowNegativeNumbers = False
        Me.qtxtVolDedTo.AssociateLabel = Nothing
        Me.qtxtVolDedTo.AssociateLabelAutoSize = False
        Me.qtxtVolDedTo.AssociateLabelHighlightOnFocus = False
        Me.qtxtVolDedTo.AssociateLabelPadding = 0
        Me.qtxtVolDedTo.AssociateLabelPosition = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORCaptionlabelPosition.North
        Me.qtxtVolDedTo.AssociateLabelText = Nothing
        Me.qtxtVolDedTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtVolDedTo.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtVolDedTo.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtVolDedTo.ChangeBackColorOnFocus = True
        Me.qtxtVolDedTo.ContentSpec = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORTextSpec.None
        Me.qtxtVolDedTo.Editable = True
        Me.qtxtVolDedTo.EnforceLowerCase = False
        Me.qtxtVolDedTo.EnforceNormalCase = False
        Me.qtxtVolDedTo.EnforceUpperCase = False
        Me.qtxtVolDedTo.HasAssociateLabel = False
        Me.qtxtVolDedTo.Location = New System.Drawing.Point(302, 87)
        Me.qtxtVolDedTo.MaxLength = 4
        Me.qtxtVolDedTo.MoneyPrecision = 2
        Me.qtxtVolDedTo.Name = "qtxtVolDedTo"
        Me.qtxtVolDedTo.Size = New System.Drawing.Size(66, 20)
        Me.qtxtVolDedTo.TabIndex = 8
        '
        'qdatAuditTo
        '
        Me.qdatAuditTo.AssociateLabel = Nothing
        Me.qdatAuditTo.AssociateLabelAutoSize = False
        Me.qdatAuditTo.AssociateLabelHighlightOnFocus = False
        Me.qdatAuditTo.AssociateLabelPadding = 0
        Me.qdatAuditTo.AssociateLabelPosition = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORCaptionlabelPosition.North
        Me.qdatAuditTo.AssociateLabelText = Nothing
        Me.qdatAuditTo.BackColorOnUnEditable = System.Drawing.Color.LemonChiffon
        Me.qdatAuditTo.CustomFormat = "MM/dd/yyyy"
        Me.qdatAuditTo.DateOnError = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORDateOnErrorSpecs.CurrentDate
        Me.qdatAuditTo.DateTimeFormat = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORDateTimeFormat.English
        Me.qdatAuditTo.Editable = True
        Me.qdatAuditTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.qdatAuditTo.HasAssociateLabel = False
        Me.qdatAuditTo.Location = New System.Drawing.Point(325, 109)
        Me.qdatAuditTo.Name = "qdatAuditTo"
        Me.qdatAuditTo.Size = New System.Drawing.Size(89, 20)
        Me.qdatAuditTo.Style = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORDatePickerStyle.TextBoxDropDown
        Me.qdatAuditTo.TabIndex = 10
        Me.qdatAuditTo.TabStop = False
        Me.qdatAuditTo.Value = New Date(2009, 10, 2, 0, 0, 0, 0)
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(303, 49)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(16, 13)
        Me.Label8.TabIndex = 19
        Me.Label8.Text = " - "
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(280, 68)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(16, 13)
        Me.Label9.TabIndex = 20
        Me.Label9.Text = " - "
        '
        'qdatAuditFrom
        '
        Me.qdatAuditFrom.AssociateLabel = Nothing
        Me.qdatAuditFrom.AssociateLabelAutoSize = False
        Me.qdatAuditFrom.AssociateLabelHighlightOnFocus = False
        Me.qdatAuditFrom.AssociateLabelPadding = 0
        Me.qdatAuditFrom.AssociateLabelPosition = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORCaptionlabelPosition.North
        Me.qdatAuditFrom.AssociateLabelText = Nothing
        Me.qdatAuditFrom.BackColorOnUnEditable = System.Drawing.Color.LemonChiffon
        Me.qdatAuditFrom.CustomFormat = "MM/dd/yyyy"
        Me.qdatAuditFrom.DateOnError = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORDateOnErrorSpecs.CurrentDate
        Me.qdatAuditFrom.DateTimeFormat = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORDateTimeFormat.English
        Me.qdatAuditFrom.Editable = True
        Me.qdatAuditFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.qdatAuditFrom.HasAssociateLabel = False
        Me.qdatAuditFrom.Location = New System.Drawing.Point(208, 108)
        Me.qdatAuditFrom.Name = "qdatAuditFrom"
        Me.qdatAuditFrom.Size = New System.Drawing.Size(89, 20)
        Me.qdatAuditFrom.Style = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORDatePickerStyle.TextBoxDropDown
        Me.qdatAuditFrom.TabIndex = 9
        Me.qdatAuditFrom.TabStop = False
        Me.qdatAuditFrom.Value = New Date(2009, 10, 2, 0, 0, 0, 0)
        '
        'qdatPaidFrom
        '
        Me.qdatPaidFrom.AssociateLabel = Nothing
        Me.qdatPaidFrom.AssociateLabelAutoSize = False
        Me.qdatPaidFrom.AssociateLabelHighlightOnFocus = False
        Me.qdatPaidFrom.AssociateLabelPadding = 0
        Me.qdatPaidFrom.AssociateLabelPosition = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORCaptionlabelPosition.North
        Me.qdatPaidFrom.AssociateLabelText = Nothing
        Me.qdatPaidFrom.BackColorOnUnEditable = System.Drawing.Color.LemonChiffon
        Me.qdatPaidFrom.CustomFormat = "MM/dd/yyyy"
        Me.qdatPaidFrom.DateOnError = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORDateOnErrorSpecs.CurrentDate
        Me.qdatPaidFrom.DateTimeFormat = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORDateTimeFormat.English
        Me.qdatPaidFrom.Editable = True
        Me.qdatPaidFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.qdatPaidFrom.HasAssociateLabel = False
        Me.qdatPaidFrom.Location = New System.Drawing.Point(208, 45)
        Me.qdatPaidFrom.Name = "qdatPaidFrom"
        Me.qdatPaidFrom.Size = New System.Drawing.Size(89, 20)
        Me.qdatPaidFrom.Style = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORDatePickerStyle.TextBoxDropDown
        Me.qdatPaidFrom.TabIndex = 3
        Me.qdatPaidFrom.TabStop = False
        Me.qdatPaidFrom.Value = New Date(2009, 10, 2, 0, 0, 0, 0)
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(280, 28)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 13)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = " - "
        '
        'qtxtWarrTo
        '
        Me.qtxtWarrTo.AllowNegativeNumbers = False
        Me.qtxtWarrTo.AssociateLabel = Nothing
        Me.qtxtWarrTo.AssociateLabelAutoSize = False
        Me.qtxtWarrTo.AssociateLabelHighlightOnFocus = False
        Me.qtxtWarrTo.AssociateLabelPadding = 0
        Me.qtxtWarrTo.AssociateLabelPosition = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORCaptionlabelPosition.North
        Me.qtxtWarrTo.AssociateLabelText = Nothing
        Me.qtxtWarrTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtWarrTo.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtWarrTo.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtWarrTo.ChangeBackColorOnFocus = True
        Me.qtxtWarrTo.ContentSpec = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORTextSpec.None
        Me.qtxtWarrTo.Editable = True
        Me.qtxtWarrTo.EnforceLowerCase = False
        Me.qtxtWarrTo.EnforceNormalCase = False
        Me.qtxtWarrTo.EnforceUpperCase = False
        Me.qtxtWarrTo.HasAssociateLabel = False
        Me.qtxtWarrTo.Location = New System.Drawing.Point(302, 66)
        Me.qtxtWarrTo.MaxLength = 8
        Me.qtxtWarrTo.MoneyPrecision = 2
        Me.qtxtWarrTo.Name = "qtxtWarrTo"
        Me.qtxtWarrTo.Size = New System.Drawing.Size(66, 20)
        Me.qtxtWarrTo.TabIndex = 6
        '
        'qtxtVolDedFrom
        '
        Me.qtxtVolDedFrom.AllowNegativeNumbers = False
        Me.qtxtVolDedFrom.AssociateLabel = Nothing
        Me.qtxtVolDedFrom.AssociateLabelAutoSize = False
        Me.qtxtVolDedFrom.AssociateLabelHighlightOnFocus = False
        Me.qtxtVolDedFrom.AssociateLabelPadding = 0
        Me.qtxtVolDedFrom.AssociateLabelPosition = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORCaptionlabelPosition.North
        Me.qtxtVolDedFrom.AssociateLabelText = Nothing
        Me.qtxtVolDedFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtVolDedFrom.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtVolDedFrom.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtVolDedFrom.ChangeBackColorOnFocus = True
        Me.qtxtVolDedFrom.ContentSpec = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORTextSpec.None
        Me.qtxtVolDedFrom.Editable = True
        Me.qtxtVolDedFrom.EnforceLowerCase = False
        Me.qtxtVolDedFrom.EnforceNormalCase = False
        Me.qtxtVolDedFrom.EnforceUpperCase = False
        Me.qtxtVolDedFrom.HasAssociateLabel = False
        Me.qtxtVolDedFrom.Location = New System.Drawing.Point(208, 87)
        Me.qtxtVolDedFrom.MaxLength = 4
        Me.qtxtVolDedFrom.MoneyPrecision = 2
        Me.qtxtVolDedFrom.Name = "qtxtVolDedFrom"
        Me.qtxtVolDedFrom.Size = New System.Drawing.Size(66, 20)
        Me.qtxtVolDedFrom.TabIndex = 7
        '
        'qtxtPayTo
        '
        Me.qtxtPayTo.AllowNegativeNumbers = False
        Me.qtxtPayTo.AssociateLabel = Nothing
        Me.qtxtPayTo.AssociateLabelAutoSize = False
        Me.qtxtPayTo.AssociateLabelHighlightOnFocus = False
        Me.qtxtPayTo.AssociateLabelPadding = 0
        Me.qtxtPayTo.AssociateLabelPosition = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORCaptionlabelPosition.North
        Me.qtxtPayTo.AssociateLabelText = Nothing
        Me.qtxtPayTo.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtPayTo.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtPayTo.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtPayTo.ChangeBackColorOnFocus = True
        Me.qtxtPayTo.ContentSpec = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORTextSpec.None
        Me.qtxtPayTo.Editable = True
        Me.qtxtPayTo.EnforceLowerCase = False
        Me.qtxtPayTo.EnforceNormalCase = False
        Me.qtxtPayTo.EnforceUpperCase = False
        Me.qtxtPayTo.HasAssociateLabel = False
        Me.qtxtPayTo.Location = New System.Drawing.Point(302, 24)
        Me.qtxtPayTo.MaxLength = 6
        Me.qtxtPayTo.MoneyPrecision = 2
        Me.qtxtPayTo.Name = "qtxtPayTo"
        Me.qtxtPayTo.Size = New System.Drawing.Size(66, 20)
        Me.qtxtPayTo.TabIndex = 2
        '
        'qtxtAuditID
        '
        Me.qtxtAuditID.AllowNegativeNumbers = False
        Me.qtxtAuditID.AssociateLabel = Nothing
        Me.qtxtAuditID.AssociateLabelAutoSize = False
        Me.qtxtAuditID.AssociateLabelHighlightOnFocus = False
        Me.qtxtAuditID.AssociateLabelPadding = 0
        Me.qtxtAuditID.AssociateLabelPosition = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORCaptionlabelPosition.North
        Me.qtxtAuditID.AssociateLabelText = Nothing
        Me.qtxtAuditID.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtAuditID.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtAuditID.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtAuditID.ChangeBackColorOnFocus = True
        Me.qtxtAuditID.ContentSpec = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORTextSpec.None
        Me.qtxtAuditID.Editable = True
        Me.qtxtAuditID.EnforceLowerCase = False
        Me.qtxtAuditID.EnforceNormalCase = False
        Me.qtxtAuditID.EnforceUpperCase = False
        Me.qtxtAuditID.HasAssociateLabel = False
        Me.qtxtAuditID.Location = New System.Drawing.Point(208, 129)
        Me.qtxtAuditID.MaxLength = 4
        Me.qtxtAuditID.MoneyPrecision = 2
        Me.qtxtAuditID.Name = "qtxtAuditID"
        Me.qtxtAuditID.Size = New System.Drawing.Size(66, 20)
        Me.qtxtAuditID.TabIndex = 11
        '
        'qdatPaidTo
        '
        Me.qdatPaidTo.AssociateLabel = Nothing
        Me.qdatPaidTo.AssociateLabelAutoSize = False
        Me.qdatPaidTo.AssociateLabelHighlightOnFocus = False
        Me.qdatPaidTo.AssociateLabelPadding = 0
        Me.qdatPaidTo.AssociateLabelPosition = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORCaptionlabelPosition.North
        Me.qdatPaidTo.AssociateLabelText = Nothing
        Me.qdatPaidTo.BackColorOnUnEditable = System.Drawing.Color.LemonChiffon
        Me.qdatPaidTo.CustomFormat = "MM/dd/yyyy"
        Me.qdatPaidTo.DateOnError = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORDateOnErrorSpecs.CurrentDate
        Me.qdatPaidTo.DateTimeFormat = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORDateTimeFormat.English
        Me.qdatPaidTo.Editable = True
        Me.qdatPaidTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.qdatPaidTo.HasAssociateLabel = False
        Me.qdatPaidTo.Location = New System.Drawing.Point(325, 45)
        Me.qdatPaidTo.Name = "qdatPaidTo"
        Me.qdatPaidTo.Size = New System.Drawing.Size(89, 20)
        Me.qdatPaidTo.Style = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORDatePickerStyle.TextBoxDropDown
        Me.qdatPaidTo.TabIndex = 4
        Me.qdatPaidTo.TabStop = False
        Me.qdatPaidTo.Value = New Date(2009, 10, 2, 0, 0, 0, 0)
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(43, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(159, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Date Paid Range :"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'qtxtPayFrom
        '
        Me.qtxtPayFrom.AllowNegativeNumbers = False
        Me.qtxtPayFrom.AssociateLabel = Nothing
        Me.qtxtPayFrom.AssociateLabelAutoSize = False
        Me.qtxtPayFrom.AssociateLabelHighlightOnFocus = False
        Me.qtxtPayFrom.AssociateLabelPadding = 0
        Me.qtxtPayFrom.AssociateLabelPosition = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORCaptionlabelPosition.North
        Me.qtxtPayFrom.AssociateLabelText = Nothing
        Me.qtxtPayFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtPayFrom.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtPayFrom.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtPayFrom.ChangeBackColorOnFocus = True
        Me.qtxtPayFrom.ContentSpec = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORTextSpec.None
        Me.qtxtPayFrom.Editable = True
        Me.qtxtPayFrom.EnforceLowerCase = False
        Me.qtxtPayFrom.EnforceNormalCase = False
        Me.qtxtPayFrom.EnforceUpperCase = False
        Me.qtxtPayFrom.HasAssociateLabel = False
        Me.qtxtPayFrom.Location = New System.Drawing.Point(208, 24)
        Me.qtxtPayFrom.MaxLength = 6
        Me.qtxtPayFrom.MoneyPrecision = 2
        Me.qtxtPayFrom.Name = "qtxtPayFrom"
        Me.qtxtPayFrom.Size = New System.Drawing.Size(66, 20)
        Me.qtxtPayFrom.TabIndex = 1
        '
        'qtxtWarrFrom
        '
        Me.qtxtWarrFrom.AllowNegativeNumbers = False
        Me.qtxtWarrFrom.AssociateLabel = Nothing
        Me.qtxtWarrFrom.AssociateLabelAutoSize = False
        Me.qtxtWarrFrom.AssociateLabelHighlightOnFocus = False
        Me.qtxtWarrFrom.AssociateLabelPadding = 0
        Me.qtxtWarrFrom.AssociateLabelPosition = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORCaptionlabelPosition.North
        Me.qtxtWarrFrom.AssociateLabelText = Nothing
        Me.qtxtWarrFrom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtWarrFrom.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtWarrFrom.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtWarrFrom.ChangeBackColorOnFocus = True
        Me.qtxtWarrFrom.ContentSpec = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORTextSpec.None
        Me.qtxtWarrFrom.Editable = True
        Me.qtxtWarrFrom.EnforceLowerCase = False
        Me.qtxtWarrFrom.EnforceNormalCase = False
        Me.qtxtWarrFrom.EnforceUpperCase = False
        Me.qtxtWarrFrom.HasAssociateLabel = False
        Me.qtxtWarrFrom.Location = New System.Drawing.Point(208, 66)
        Me.qtxtWarrFrom.MaxLength = 8
        Me.qtxtWarrFrom.MoneyPrecision = 2
        Me.qtxtWarrFrom.Name = "qtxtWarrFrom"
        Me.qtxtWarrFrom.Size = New System.Drawing.Size(66, 20)
        Me.qtxtWarrFrom.TabIndex = 5
        '
        'qchkUnpaid
        '
        Me.qchkUnpaid.AutoSize = True
        Me.qchkUnpaid.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.qchkUnpaid.Checked = True
        Me.qchkUnpaid.CheckState = System.Windows.Forms.CheckState.Checked
        Me.qchkUnpaid.Editable = True
        Me.qchkUnpaid.Location = New System.Drawing.Point(302, 133)
        Me.qchkUnpaid.Name = "qchkUnpaid"
        Me.qchkUnpaid.Size = New System.Drawing.Size(154, 17)
        Me.qchkUnpaid.TabIndex = 12
        Me.qchkUnpaid.Text = "Unpaid Vol-ded Payments :"
        Me.qchkUnpaid.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(43, 131)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(159, 18)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Audit ID :"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(43, 110)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(159, 18)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Audit Date Range :"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(43, 89)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(159, 18)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "Vol-Ded # Range :"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(43, 68)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(159, 18)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Warrant # Range :"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(303, 112)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(16, 13)
        Me.Label11.TabIndex = 22
        Me.Label11.Text = " - "
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(280, 90)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(16, 13)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = " - "
        '
        'grpResults
        '
        Me.grpResults.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpResults.Controls.Add(Me.qgrdResults)
        Me.grpResults.Location = New System.Drawing.Point(11, 181)
        Me.grpResults.Name = "grpResults"
        Me.grpResults.Size = New System.Drawing.Size(735, 724)
        Me.grpResults.TabIndex = 1
        Me.grpResults.TabStop = False
        Me.grpResults.Text = "Search &Results"
        '
        'qgrdResults
        '
        Me.qgrdResults.AllowAddNew = False
        Me.qgrdResults.AllowUserToAddRows = False
        Me.qgrdResults.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qgrdResults.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.qgrdResults.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.qgrdResults.ChangeCellOnRightClick = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.qgrdResults.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.qgrdResults.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.qgrdResults.ColumnType = TELTANORSystem.GUI.Controls.TELTANORGridNET.GridColumnType.StringColumn
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.qgrdResults.DefaultCellStyle = DataGridViewCellStyle3
        Me.qgrdResults.Editable = False
        Me.qgrdResults.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.qgrdResults.FileSaveLocation = ""
        Me.qgrdResults.GlobalGLDSYSDistrict = Nothing
        Me.qgrdResults.GridBold = False
        Me.qgrdResults.GridFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qgrdResults.GrowingCombo = False
        Me.qgrdResults.HeaderBold = False
        Me.qgrdResults.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qgrdResults.ImportBypassRowsWithDuplicateData = False
        Me.qgrdResults.ImportColumns = 0
        Me.qgrdResults.ImportMaximumRows = 10000
        Me.qgrdResults.InterceptTabs = True
        Me.qgrdResults.JustCalculateNoOfPages = False
        Me.qgrdResults.Location = New System.Drawing.Point(6, 19)
        Me.qgrdResults.Name = "qgrdResults"
        Me.qgrdResults.Persistence = False
        Me.qgrdResults.PresetNewAccountClassColumnWithWildCards = False
        Me.qgrdResults.RowHeight = 22
        Me.qgrdResults.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.qgrdResults.Size = New System.Drawing.Size(723, 699)
        Me.qgrdResults.SmartCombo = False
        Me.qgrdResults.TabIndex = 12
        Me.qgrdResults.Visible = False
        Me.qgrdResults.WordWrap = True
        '
        'ucVDPaySearch
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.grpResults)
        Me.Controls.Add(Me.grpSearch)
        Me.Name = "ucVDPaySearch"
        Me.Size = New System.Drawing.Size(756, 908)
        Me.grpSearch.ResumeLayout(False)
        Me.grpSearch.PerformLayout()
        Me.grpResults.ResumeLayout(False)
        CType(Me.qgrdResults, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpSearch As System.Windows.Forms.GroupBox
    Friend WithEvents grpResults As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents qtxtVolDedTo As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtWarrTo As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtPayTo As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtAuditID As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtVolDedFrom As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtWarrFrom As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtPayFrom As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qdatAuditTo As TELTANORSystem.GUI.Controls.TELTANORDateTimePicker
    Friend WithEvents qdatAuditFrom As TELTANORSystem.GUI.Controls.TELTANORDateTimePicker
    Friend WithEvents qdatPaidTo As TELTANORSystem.GUI.Controls.TELTANORDateTimePicker
    Friend WithEvents qdatPaidFrom As TELTANORSystem.GUI.Controls.TELTANORDateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents qgrdResults As TELTANORSystem.GUI.Controls.TELTANORGridNET
    Friend WithEvents qchkUnpaid As TELTANORSystem.GUI.Controls.TELTANORCheckBox
End Class
