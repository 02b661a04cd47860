<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVolDedPaymentData
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVolDedPaymentData))
        Me.grpMain = New System.Windows.Forms.GroupBox()
        Me.qtxtAmount = New TELTANORSystem.GUI.Controls.TELTANORTextBox()
        Me.btnLookup = New TELTANORSystem.GUI.Controls.TELTANORCommandButton()
        Me.qacctAccount = New TELTANORSystem.GUI.Controls.TELTANORAccountClass()
        Me.lblAmount = New TELTANORSystem.GUI.Controls.TELTANORLabel()
        Me.qgrdDetail = New TELTANORSystem.GUI.Controls.TELTANORGridNET()
        Me.qtxtVolDedName = New TELTANORSystem.GUI.Controls.TELTANORTextBox()
        Me.qcboVolDed = New TELTANORSystem.GUI.Controls.TELTANORComboBox()
        Me.lblProcCycle = New TELTANORSystem.GUI.Controls.TELTANORLabel()
        Me.qtxtProcCycle = New TELTANORSystem.GUI.Controls.TELTANORTextBox()
        Me.lblProcYear = New TELTANORSystem.GUI.Controls.TELTANORLabel()
        Me.qtxtProcYear = New TELTANORSystem.GUI.Controls.TELTANORTextBox()
        Me.lblProcMonth = New TELTANORSystem.GUI.Controls.TELTANORLabel()
        Me.qtxtProcMonth = New TELTANORSystem.GUI.Controls.TELTANORTextBox()
        Me.qtxtRefDist = New TELTANORSystem.GUI.Controls.TELTANORTextBox()
        Me.qtxtRefDistName = New TELTANORSystem.GUI.Controls.TELTANORTextBox()
        Me.qtxtOwnerDistName = New TELTANORSystem.GUI.Controls.TELTANORTextBox()
        Me.lblDefReferral = New TELTANORSystem.GUI.Controls.TELTANORLabel()
        Me.lblRefDist = New TELTANORSystem.GUI.Controls.TELTANORLabel()
        Me.lblAppQueue = New TELTANORSystem.GUI.Controls.TELTANORLabel()
        Me.qtxtOwnerDist = New TELTANORSystem.GUI.Controls.TELTANORTextBox()
        Me.lblVDNum = New TELTANORSystem.GUI.Controls.TELTANORLabel()
        Me.qtxtVolDedPayment = New TELTANORSystem.GUI.Controls.TELTANORTextBox()
        Me.stStatus = New System.Windows.Forms.StatusStrip()
        Me.tslDate = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tslTime = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tslInfo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.tsbSave = New System.Windows.Forms.ToolStripButton()
        Me.tsbSaveClose = New System.Windows.Forms.ToolStripButton()
        Me.tsbClose = New System.Windows.Forms.ToolStripButton()
        Me.seperatorreverse = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbReverse = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbClear = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparatorClearBar = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbPrintForm = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuMain = New System.Windows.Forms.MenuStrip()
        Me.tsmFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmSaveClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparatorClearMenu = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmClear = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmPrint = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.tsmClose = New System.Windows.Forms.ToolStripMenuItem()
        Me.ssMessage = New System.Windows.Forms.StatusStrip()
        Me.tslVolDedPayment = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tslMode = New System.Windows.Forms.ToolStripStatusLabel()
        Me.tmrRotate = New System.Windows.Forms.Timer(Me.components)
        Me.tmrStatus = New System.Windows.Forms.Timer(Me.components)
        Me.BackgroundWorker1 = New System.ComponentModel.BackgroundWorker()
        Me.tslShowSSN = New System.Windows.Forms.ToolStripStatusLabel()
        Me.grpMain.SuspendLayout()
        CType(Me.qgrdDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.stStatus.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.mnuMain.SuspendLayout()
        Me.ssMessage.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpMain
        '
        Me.grpMain.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpMain.AutoSize = True
        Me.grpMain.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.grpMain.Controls.Add(Me.qtxtAmount)
        Me.grpMain.Controls.Add(Me.btnLookup)
        Me.grpMain.Controls.Add(Me.qacctAccount)
        Me.grpMain.Controls.Add(Me.lblAmount)
        Me.grpMain.Controls.Add(Me.qgrdDetail)
        Me.grpMain.Controls.Add(Me.qtxtVolDedName)
        Me.grpMain.Controls.Add(Me.qcboVolDed)
        Me.grpMain.Controls.Add(Me.lblProcCycle)
        Me.grpMain.Controls.Add(Me.qtxtProcCycle)
        Me.grpMain.Controls.Add(Me.lblProcYear)
        Me.grpMain.Controls.Add(Me.qtxtProcYear)
        Me.grpMain.Controls.Add(Me.lblProcMonth)
        Me.grpMain.Controls.Add(Me.qtxtProcMonth)
        Me.grpMain.Controls.Add(Me.qtxtRefDist)
        Me.grpMain.Controls.Add(Me.qtxtRefDistName)
        Me.grpMain.Controls.Add(Me.qtxtOwnerDistName)
        Me.grpMain.Controls.Add(Me.lblDefReferral)
        Me.grpMain.Controls.Add(Me.lblRefDist)
        Me.grpMain.Controls.Add(Me.lblAppQueue)
        Me.grpMain.Controls.Add(Me.qtxtOwnerDist)
        Me.grpMain.Controls.Add(Me.lblVDNum)
        Me.grpMain.Controls.Add(Me.qtxtVolDedPayment)
        Me.grpMain.Location = New System.Drawing.Point(12, 80)
        Me.grpMain.Name = "grpMain"
        Me.grpMain.Size = New System.Drawing.Size(607, 454)
        Me.grpMain.TabIndex = 17
        Me.grpMain.TabStop = False
        '
        'qtxtAmount
        '
        Me.qtxtAmount.AllowNegativeNumbers = True
        Me.qtxtAmount.AssociateLabel = Nothing
        Me.qtxtAmount.AssociateLabelAutoSize = False
        Me.qtxtAmount.AssociateLabelHighlightOnFocus = False
        Me.qtxtAmount.AssociateLabelPadding = 0
        Me.qtxtAmount.AssociateLabelPosition = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtAmount.AssociateLabelText = Nothing
        Me.qtxtAmount.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtAmount.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtAmount.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtAmount.ChangeBackColorOnFocus = True
        Me.qtxtAmount.ContentSpec = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORTextSpec.Normal
        Me.qtxtAmount.Editable = True
        Me.qtxtAmount.EnforceLowerCase = False
        Me.qtxtAmount.EnforceNormalCase = False
        Me.qtxtAmount.EnforceUpperCase = False
        Me.qtxtAmount.HasAssociateLabel = False
        Me.qtxtAmount.Location = New System.Drawing.Point(224, 148)
        Me.qtxtAmount.MaxLength = 22
        Me.qtxtAmount.MoneyPrecision = 2
        Me.qtxtAmount.Name = "qtxtAmount"
        Me.qtxtAmount.Size = New System.Drawing.Size(94, 20)
        Me.qtxtAmount.StripTabsAndNewlinesFromClipboardText = False
        Me.qtxtAmount.StripTabsFromClipboardText = True
        Me.qtxtAmount.TabIndex = 7
        Me.qtxtAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnLookup
        '
        Me.btnLookup.DisabledImage = Nothing
        Me.btnLookup.DisabledImageFileName = Nothing
        Me.btnLookup.EnabledImage = Nothing
        Me.btnLookup.EnabledImageFileName = Nothing
        Me.btnLookup.HighlightColor = System.Drawing.Color.Blue
        Me.btnLookup.HighlightOnMouseHover = True
        Me.btnLookup.HighlightPattern = System.Drawing.Drawing2D.DashStyle.DashDotDot
        Me.btnLookup.HighlightRectOffset = 5
        Me.btnLookup.HighlightWidth = 1.0!
        Me.btnLookup.Location = New System.Drawing.Point(196, 192)
        Me.btnLookup.Name = "btnLookup"
        Me.btnLookup.Size = New System.Drawing.Size(22, 21)
        Me.btnLookup.TabIndex = 8
        Me.btnLookup.Text = "L"
        Me.btnLookup.UseVisualStyleBackColor = True
        '
        'qacctAccount
        '
        Me.qacctAccount.AcctTitle = "Set Fields"
        Me.qacctAccount.AllowDropList = False
        Me.qacctAccount.AllowLookUp = False
        Me.qacctAccount.AllowPseudo = True
        Me.qacctAccount.AllowQuestionMark = True
        Me.qacctAccount.AllowQuestionMarksHistory = False
        Me.qacctAccount.AssociateLabelAutoSize = False
        Me.qacctAccount.AssociateLabelHighlightOnFocus = True
        Me.qacctAccount.AssociateLabelPadding = 5
        Me.qacctAccount.AssociateLabelPosition = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORCaptionlabelPosition.Above
        Me.qacctAccount.AssociateLabelText = "Set Fields"
        Me.qacctAccount.BackColor = System.Drawing.Color.White
        Me.qacctAccount.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qacctAccount.BackColorOnUnEditable = System.Drawing.Color.LemonChiffon
        Me.qacctAccount.ChangeBackColorOnFocus = True
        Me.qacctAccount.ClipText = ""
        Me.qacctAccount.DataName = "Account"
        Me.qacctAccount.Editable = True
        Me.qacctAccount.FldCount = 0
        Me.qacctAccount.FldPresetAllFields = ""
        Me.qacctAccount.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qacctAccount.FormattedText = ""
        Me.qacctAccount.FormattingEnabled = True
        Me.qacctAccount.GrowOnGotFocus = False
        Me.qacctAccount.GrowToFit = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORControlGrowToFitSpecs.None
        Me.qacctAccount.HasAssociateLabel = True
        Me.qacctAccount.HeaderToolTip = "([Shift]+F1 for Help)"
        Me.qacctAccount.IsMasterFile = False
        Me.qacctAccount.Location = New System.Drawing.Point(224, 193)
        Me.qacctAccount.Name = "qacctAccount"
        Me.qacctAccount.PromptChar = Global.Microsoft.VisualBasic.ChrW(95)
        Me.qacctAccount.PseudoMode = False
        Me.qacctAccount.SelLength = 0
        Me.qacctAccount.SelStart = 0
        Me.qacctAccount.Size = New System.Drawing.Size(354, 22)
        Me.qacctAccount.TabIndex = 9
        '
        'lblAmount
        '
        Me.lblAmount.BorderColor = System.Drawing.Color.Blue
        Me.lblAmount.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblAmount.BorderWidth = 1.3!
        Me.lblAmount.Location = New System.Drawing.Point(116, 148)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblAmount.Size = New System.Drawing.Size(102, 14)
        Me.lblAmount.TabIndex = 70
        Me.lblAmount.Text = "Paid Amount : "
        Me.lblAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAmount.WillDrawBorder = True
        '
        'qgrdDetail
        '
        Me.qgrdDetail.AllowAddNew = True
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qgrdDetail.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.qgrdDetail.AutoTabInReadOnlyCell = False
        Me.qgrdDetail.ChangeCellOnRightClick = False
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.qgrdDetail.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.qgrdDetail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.qgrdDetail.ColumnType = TELTANORSystem.GUI.Controls.TELTANORGridNET.GridColumnType.[Default]
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.qgrdDetail.DefaultCellStyle = DataGridViewCellStyle3
        Me.qgrdDetail.Editable = False
        Me.qgrdDetail.EditMode = System.Windows.Forms.DataGridViewEditMode.EditProgrammatically
        Me.qgrdDetail.FileSaveLocation = ""
        Me.qgrdDetail.GlobalGLDSYSDistrict = Nothing
        Me.qgrdDetail.GridBold = False
        Me.qgrdDetail.GridFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qgrdDetail.GrowingCombo = False
        Me.qgrdDetail.HeaderBold = False
        Me.qgrdDetail.HeaderFont = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.qgrdDetail.ImportAllowFixedLengthFile = False
        Me.qgrdDetail.ImportAppendData = True
        Me.qgrdDetail.ImportBypassRowsWithDuplicateData = False
        Me.qgrdDetail.ImportColumns = 0
        Me.qgrdDetail.ImportFileLocation = Nothing
        Me.qgrdDetail.ImportFixedLengthFileFilter = ""
        Me.qgrdDetail.ImportFixedLengthFileFilterCol = -1
        Me.qgrdDetail.ImportMaximumRows = 10000
        Me.qgrdDetail.ImportProcessEveryAcctLine = False
        Me.qgrdDetail.ImportRemoveHeader = True
        Me.qgrdDetail.ImportReturnFixedLengthFileRow = False
        Me.qgrdDetail.InterceptTabs = True
        Me.qgrdDetail.JustCalculateNoOfPages = False
        Me.qgrdDetail.Location = New System.Drawing.Point(19, 230)
        Me.qgrdDetail.Name = "qgrdDetail"
        Me.qgrdDetail.Persistence = False
        Me.qgrdDetail.PresetNewAccountClassColumnWithWildCards = False
        Me.qgrdDetail.ProcessBackTabKeyPressed = False
        Me.qgrdDetail.RowHeight = 22
        Me.qgrdDetail.Size = New System.Drawing.Size(582, 205)
        Me.qgrdDetail.SmartCombo = False
        Me.qgrdDetail.TabIndex = 10
        Me.qgrdDetail.Visible = False
        Me.qgrdDetail.WordWrap = True
        '
        'qtxtVolDedName
        '
        Me.qtxtVolDedName.AllowNegativeNumbers = False
        Me.qtxtVolDedName.AssociateLabel = Nothing
        Me.qtxtVolDedName.AssociateLabelAutoSize = False
        Me.qtxtVolDedName.AssociateLabelHighlightOnFocus = False
        Me.qtxtVolDedName.AssociateLabelPadding = 0
        Me.qtxtVolDedName.AssociateLabelPosition = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtVolDedName.AssociateLabelText = Nothing
        Me.qtxtVolDedName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtVolDedName.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtVolDedName.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtVolDedName.ChangeBackColorOnFocus = True
        Me.qtxtVolDedName.ContentSpec = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORTextSpec.Normal
        Me.qtxtVolDedName.Editable = False
        Me.qtxtVolDedName.EnforceLowerCase = False
        Me.qtxtVolDedName.EnforceNormalCase = False
        Me.qtxtVolDedName.EnforceUpperCase = False
        Me.qtxtVolDedName.HasAssociateLabel = False
        Me.qtxtVolDedName.Location = New System.Drawing.Point(291, 92)
        Me.qtxtVolDedName.MoneyPrecision = 2
        Me.qtxtVolDedName.Name = "qtxtVolDedName"
        Me.qtxtVolDedName.ReadOnly = True
        Me.qtxtVolDedName.Size = New System.Drawing.Size(234, 20)
        Me.qtxtVolDedName.StripTabsAndNewlinesFromClipboardText = False
        Me.qtxtVolDedName.StripTabsFromClipboardText = True
        Me.qtxtVolDedName.TabIndex = 67
        Me.qtxtVolDedName.TabStop = False
        '
        'qcboVolDed
        '
        Me.qcboVolDed.AssociateLabel = Nothing
        Me.qcboVolDed.AssociateLabelAutoSize = False
        Me.qcboVolDed.AssociateLabelHighlightOnFocus = False
        Me.qcboVolDed.AssociateLabelPadding = 0
        Me.qcboVolDed.AssociateLabelPosition = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qcboVolDed.AssociateLabelText = Nothing
        Me.qcboVolDed.BackColor = System.Drawing.Color.White
        Me.qcboVolDed.BackColorOnUnEditable = System.Drawing.Color.LemonChiffon
        Me.qcboVolDed.Editable = True
        Me.qcboVolDed.FormattingEnabled = True
        Me.qcboVolDed.GrowOnGotFocus = False
        Me.qcboVolDed.GrowToFit = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORControlGrowToFitSpecs.None
        Me.qcboVolDed.HasAssociateLabel = False
        Me.qcboVolDed.IsMasterFile = False
        Me.qcboVolDed.Location = New System.Drawing.Point(224, 92)
        Me.qcboVolDed.Name = "qcboVolDed"
        Me.qcboVolDed.Size = New System.Drawing.Size(61, 21)
        Me.qcboVolDed.TabIndex = 3
        '
        'lblProcCycle
        '
        Me.lblProcCycle.BorderColor = System.Drawing.Color.Blue
        Me.lblProcCycle.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblProcCycle.BorderWidth = 1.3!
        Me.lblProcCycle.Location = New System.Drawing.Point(414, 122)
        Me.lblProcCycle.Name = "lblProcCycle"
        Me.lblProcCycle.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblProcCycle.Size = New System.Drawing.Size(102, 14)
        Me.lblProcCycle.TabIndex = 63
        Me.lblProcCycle.Text = "Processing Cycle : "
        Me.lblProcCycle.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblProcCycle.WillDrawBorder = True
        '
        'qtxtProcCycle
        '
        Me.qtxtProcCycle.AcceptsReturn = True
        Me.qtxtProcCycle.AllowNegativeNumbers = False
        Me.qtxtProcCycle.AssociateLabel = Nothing
        Me.qtxtProcCycle.AssociateLabelAutoSize = False
        Me.qtxtProcCycle.AssociateLabelHighlightOnFocus = False
        Me.qtxtProcCycle.AssociateLabelPadding = 0
        Me.qtxtProcCycle.AssociateLabelPosition = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtProcCycle.AssociateLabelText = Nothing
        Me.qtxtProcCycle.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtProcCycle.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtProcCycle.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtProcCycle.ChangeBackColorOnFocus = True
        Me.qtxtProcCycle.ContentSpec = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORTextSpec.Normal
        Me.qtxtProcCycle.Editable = True
        Me.qtxtProcCycle.EnforceLowerCase = False
        Me.qtxtProcCycle.EnforceNormalCase = False
        Me.qtxtProcCycle.EnforceUpperCase = False
        Me.qtxtProcCycle.HasAssociateLabel = False
        Me.qtxtProcCycle.Location = New System.Drawing.Point(522, 120)
        Me.qtxtProcCycle.MaxLength = 2
        Me.qtxtProcCycle.MoneyPrecision = 0
        Me.qtxtProcCycle.Name = "qtxtProcCycle"
        Me.qtxtProcCycle.Size = New System.Drawing.Size(35, 20)
        Me.qtxtProcCycle.StripTabsAndNewlinesFromClipboardText = False
        Me.qtxtProcCycle.StripTabsFromClipboardText = True
        Me.qtxtProcCycle.TabIndex = 6
        '
        'lblProcYear
        '
        Me.lblProcYear.BorderColor = System.Drawing.Color.Blue
        Me.lblProcYear.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblProcYear.BorderWidth = 1.3!
        Me.lblProcYear.Location = New System.Drawing.Point(265, 122)
        Me.lblProcYear.Name = "lblProcYear"
        Me.lblProcYear.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblProcYear.Size = New System.Drawing.Size(102, 14)
        Me.lblProcYear.TabIndex = 61
        Me.lblProcYear.Text = "Processing Year : "
        Me.lblProcYear.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblProcYear.WillDrawBorder = True
        '
        'qtxtProcYear
        '
        Me.qtxtProcYear.AllowNegativeNumbers = False
        Me.qtxtProcYear.AssociateLabel = Nothing
        Me.qtxtProcYear.AssociateLabelAutoSize = False
        Me.qtxtProcYear.AssociateLabelHighlightOnFocus = False
        Me.qtxtProcYear.AssociateLabelPadding = 0
        Me.qtxtProcYear.AssociateLabelPosition = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtProcYear.AssociateLabelText = Nothing
        Me.qtxtProcYear.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtProcYear.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtProcYear.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtProcYear.ChangeBackColorOnFocus = True
        Me.qtxtProcYear.ContentSpec = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORTextSpec.Normal
        Me.qtxtProcYear.Editable = True
        Me.qtxtProcYear.EnforceLowerCase = False
        Me.qtxtProcYear.EnforceNormalCase = False
        Me.qtxtProcYear.EnforceUpperCase = False
        Me.qtxtProcYear.HasAssociateLabel = False
        Me.qtxtProcYear.Location = New System.Drawing.Point(373, 120)
        Me.qtxtProcYear.MaxLength = 2
        Me.qtxtProcYear.MoneyPrecision = 0
        Me.qtxtProcYear.Name = "qtxtProcYear"
        Me.qtxtProcYear.Size = New System.Drawing.Size(35, 20)
        Me.qtxtProcYear.StripTabsAndNewlinesFromClipboardText = False
        Me.qtxtProcYear.StripTabsFromClipboardText = True
        Me.qtxtProcYear.TabIndex = 5
        '
        'lblProcMonth
        '
        Me.lblProcMonth.BorderColor = System.Drawing.Color.Blue
        Me.lblProcMonth.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblProcMonth.BorderWidth = 1.3!
        Me.lblProcMonth.Location = New System.Drawing.Point(116, 122)
        Me.lblProcMonth.Name = "lblProcMonth"
        Me.lblProcMonth.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblProcMonth.Size = New System.Drawing.Size(102, 14)
        Me.lblProcMonth.TabIndex = 59
        Me.lblProcMonth.Text = "Processing Month : "
        Me.lblProcMonth.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblProcMonth.WillDrawBorder = True
        '
        'qtxtProcMonth
        '
        Me.qtxtProcMonth.AllowNegativeNumbers = False
        Me.qtxtProcMonth.AssociateLabel = Nothing
        Me.qtxtProcMonth.AssociateLabelAutoSize = False
        Me.qtxtProcMonth.AssociateLabelHighlightOnFocus = False
        Me.qtxtProcMonth.AssociateLabelPadding = 0
        Me.qtxtProcMonth.AssociateLabelPosition = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtProcMonth.AssociateLabelText = Nothing
        Me.qtxtProcMonth.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtProcMonth.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtProcMonth.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtProcMonth.ChangeBackColorOnFocus = True
        Me.qtxtProcMonth.ContentSpec = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORTextSpec.Normal
        Me.qtxtProcMonth.Editable = True
        Me.qtxtProcMonth.EnforceLowerCase = False
        Me.qtxtProcMonth.EnforceNormalCase = False
        Me.qtxtProcMonth.EnforceUpperCase = False
        Me.qtxtProcMonth.HasAssociateLabel = False
        Me.qtxtProcMonth.Location = New System.Drawing.Point(224, 120)
        Me.qtxtProcMonth.MaxLength = 2
        Me.qtxtProcMonth.MoneyPrecision = 0
        Me.qtxtProcMonth.Name = "qtxtProcMonth"
        Me.qtxtProcMonth.Size = New System.Drawing.Size(35, 20)
        Me.qtxtProcMonth.StripTabsAndNewlinesFromClipboardText = False
        Me.qtxtProcMonth.StripTabsFromClipboardText = True
        Me.qtxtProcMonth.TabIndex = 4
        '
        'qtxtRefDist
        '
        Me.qtxtRefDist.AllowNegativeNumbers = False
        Me.qtxtRefDist.AssociateLabel = Nothing
        Me.qtxtRefDist.AssociateLabelAutoSize = False
        Me.qtxtRefDist.AssociateLabelHighlightOnFocus = False
        Me.qtxtRefDist.AssociateLabelPadding = 0
        Me.qtxtRefDist.AssociateLabelPosition = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtRefDist.AssociateLabelText = Nothing
        Me.qtxtRefDist.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtRefDist.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtRefDist.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtRefDist.ChangeBackColorOnFocus = True
        Me.qtxtRefDist.ContentSpec = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORTextSpec.Normal
        Me.qtxtRefDist.Editable = False
        Me.qtxtRefDist.EnforceLowerCase = False
        Me.qtxtRefDist.EnforceNormalCase = False
        Me.qtxtRefDist.EnforceUpperCase = False
        Me.qtxtRefDist.HasAssociateLabel = False
        Me.qtxtRefDist.Location = New System.Drawing.Point(224, 66)
        Me.qtxtRefDist.MaxLength = 8
        Me.qtxtRefDist.MoneyPrecision = 2
        Me.qtxtRefDist.Name = "qtxtRefDist"
        Me.qtxtRefDist.ReadOnly = True
        Me.qtxtRefDist.Size = New System.Drawing.Size(61, 20)
        Me.qtxtRefDist.StripTabsAndNewlinesFromClipboardText = False
        Me.qtxtRefDist.StripTabsFromClipboardText = True
        Me.qtxtRefDist.TabIndex = 2
        '
        'qtxtRefDistName
        '
        Me.qtxtRefDistName.AllowNegativeNumbers = False
        Me.qtxtRefDistName.AssociateLabel = Nothing
        Me.qtxtRefDistName.AssociateLabelAutoSize = False
        Me.qtxtRefDistName.AssociateLabelHighlightOnFocus = False
        Me.qtxtRefDistName.AssociateLabelPadding = 0
        Me.qtxtRefDistName.AssociateLabelPosition = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtRefDistName.AssociateLabelText = Nothing
        Me.qtxtRefDistName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtRefDistName.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtRefDistName.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtRefDistName.ChangeBackColorOnFocus = True
        Me.qtxtRefDistName.ContentSpec = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORTextSpec.Normal
        Me.qtxtRefDistName.Editable = False
        Me.qtxtRefDistName.EnforceLowerCase = False
        Me.qtxtRefDistName.EnforceNormalCase = False
        Me.qtxtRefDistName.EnforceUpperCase = False
        Me.qtxtRefDistName.HasAssociateLabel = False
        Me.qtxtRefDistName.Location = New System.Drawing.Point(291, 66)
        Me.qtxtRefDistName.MoneyPrecision = 2
        Me.qtxtRefDistName.Name = "qtxtRefDistName"
        Me.qtxtRefDistName.ReadOnly = True
        Me.qtxtRefDistName.Size = New System.Drawing.Size(234, 20)
        Me.qtxtRefDistName.StripTabsAndNewlinesFromClipboardText = False
        Me.qtxtRefDistName.StripTabsFromClipboardText = True
        Me.qtxtRefDistName.TabIndex = 53
        Me.qtxtRefDistName.TabStop = False
        '
        'qtxtOwnerDistName
        '
        Me.qtxtOwnerDistName.AllowNegativeNumbers = False
        Me.qtxtOwnerDistName.AssociateLabel = Nothing
        Me.qtxtOwnerDistName.AssociateLabelAutoSize = False
        Me.qtxtOwnerDistName.AssociateLabelHighlightOnFocus = False
        Me.qtxtOwnerDistName.AssociateLabelPadding = 0
        Me.qtxtOwnerDistName.AssociateLabelPosition = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtOwnerDistName.AssociateLabelText = Nothing
        Me.qtxtOwnerDistName.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtOwnerDistName.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtOwnerDistName.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtOwnerDistName.ChangeBackColorOnFocus = True
        Me.qtxtOwnerDistName.ContentSpec = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORTextSpec.Normal
        Me.qtxtOwnerDistName.Editable = False
        Me.qtxtOwnerDistName.EnforceLowerCase = False
        Me.qtxtOwnerDistName.EnforceNormalCase = False
        Me.qtxtOwnerDistName.EnforceUpperCase = False
        Me.qtxtOwnerDistName.HasAssociateLabel = False
        Me.qtxtOwnerDistName.Location = New System.Drawing.Point(291, 39)
        Me.qtxtOwnerDistName.MoneyPrecision = 2
        Me.qtxtOwnerDistName.Name = "qtxtOwnerDistName"
        Me.qtxtOwnerDistName.ReadOnly = True
        Me.qtxtOwnerDistName.Size = New System.Drawing.Size(234, 20)
        Me.qtxtOwnerDistName.StripTabsAndNewlinesFromClipboardText = False
        Me.qtxtOwnerDistName.StripTabsFromClipboardText = True
        Me.qtxtOwnerDistName.TabIndex = 52
        Me.qtxtOwnerDistName.TabStop = False
        '
        'lblDefReferral
        '
        Me.lblDefReferral.BorderColor = System.Drawing.Color.Blue
        Me.lblDefReferral.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblDefReferral.BorderWidth = 1.3!
        Me.lblDefReferral.Location = New System.Drawing.Point(88, 96)
        Me.lblDefReferral.Name = "lblDefReferral"
        Me.lblDefReferral.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblDefReferral.Size = New System.Drawing.Size(132, 13)
        Me.lblDefReferral.TabIndex = 42
        Me.lblDefReferral.Text = "Voluntary Deduction :  "
        Me.lblDefReferral.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblDefReferral.WillDrawBorder = True
        '
        'lblRefDist
        '
        Me.lblRefDist.BorderColor = System.Drawing.Color.Blue
        Me.lblRefDist.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblRefDist.BorderWidth = 1.3!
        Me.lblRefDist.Location = New System.Drawing.Point(95, 69)
        Me.lblRefDist.Name = "lblRefDist"
        Me.lblRefDist.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblRefDist.Size = New System.Drawing.Size(123, 15)
        Me.lblRefDist.TabIndex = 41
        Me.lblRefDist.Text = "Reference District : "
        Me.lblRefDist.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblRefDist.WillDrawBorder = True
        '
        'lblAppQueue
        '
        Me.lblAppQueue.BorderColor = System.Drawing.Color.Blue
        Me.lblAppQueue.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblAppQueue.BorderWidth = 1.3!
        Me.lblAppQueue.Location = New System.Drawing.Point(116, 44)
        Me.lblAppQueue.Name = "lblAppQueue"
        Me.lblAppQueue.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblAppQueue.Size = New System.Drawing.Size(102, 11)
        Me.lblAppQueue.TabIndex = 40
        Me.lblAppQueue.Text = "Owner District : "
        Me.lblAppQueue.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblAppQueue.WillDrawBorder = True
        '
        'qtxtOwnerDist
        '
        Me.qtxtOwnerDist.AllowNegativeNumbers = False
        Me.qtxtOwnerDist.AssociateLabel = Nothing
        Me.qtxtOwnerDist.AssociateLabelAutoSize = False
        Me.qtxtOwnerDist.AssociateLabelHighlightOnFocus = False
        Me.qtxtOwnerDist.AssociateLabelPadding = 0
        Me.qtxtOwnerDist.AssociateLabelPosition = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtOwnerDist.AssociateLabelText = Nothing
        Me.qtxtOwnerDist.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtOwnerDist.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtOwnerDist.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtOwnerDist.ChangeBackColorOnFocus = True
        Me.qtxtOwnerDist.ContentSpec = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORTextSpec.Normal
        Me.qtxtOwnerDist.Editable = False
        Me.qtxtOwnerDist.EnforceLowerCase = False
        Me.qtxtOwnerDist.EnforceNormalCase = False
        Me.qtxtOwnerDist.EnforceUpperCase = False
        Me.qtxtOwnerDist.HasAssociateLabel = False
        Me.qtxtOwnerDist.Location = New System.Drawing.Point(224, 39)
        Me.qtxtOwnerDist.MaxLength = 8
        Me.qtxtOwnerDist.MoneyPrecision = 2
        Me.qtxtOwnerDist.Name = "qtxtOwnerDist"
        Me.qtxtOwnerDist.ReadOnly = True
        Me.qtxtOwnerDist.Size = New System.Drawing.Size(61, 20)
        Me.qtxtOwnerDist.StripTabsAndNewlinesFromClipboardText = False
        Me.qtxtOwnerDist.StripTabsFromClipboardText = True
        Me.qtxtOwnerDist.TabIndex = 1
        '
        'lblVDNum
        '
        Me.lblVDNum.BorderColor = System.Drawing.Color.Blue
        Me.lblVDNum.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblVDNum.BorderWidth = 1.3!
        Me.lblVDNum.Location = New System.Drawing.Point(59, 16)
        Me.lblVDNum.Name = "lblVDNum"
        Me.lblVDNum.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblVDNum.Size = New System.Drawing.Size(159, 16)
        Me.lblVDNum.TabIndex = 29
        Me.lblVDNum.Text = "Vol-Ded Payment Number : "
        Me.lblVDNum.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblVDNum.WillDrawBorder = True
        '
        'qtxtVolDedPayment
        '
        Me.qtxtVolDedPayment.AllowNegativeNumbers = False
        Me.qtxtVolDedPayment.AssociateLabel = Nothing
        Me.qtxtVolDedPayment.AssociateLabelAutoSize = False
        Me.qtxtVolDedPayment.AssociateLabelHighlightOnFocus = False
        Me.qtxtVolDedPayment.AssociateLabelPadding = 0
        Me.qtxtVolDedPayment.AssociateLabelPosition = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtVolDedPayment.AssociateLabelText = Nothing
        Me.qtxtVolDedPayment.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtVolDedPayment.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtVolDedPayment.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtVolDedPayment.ChangeBackColorOnFocus = True
        Me.qtxtVolDedPayment.ContentSpec = TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.TELTANORTextSpec.Normal
        Me.qtxtVolDedPayment.Editable = False
        Me.qtxtVolDedPayment.EnforceLowerCase = False
        Me.qtxtVolDedPayment.EnforceNormalCase = False
        Me.qtxtVolDedPayment.EnforceUpperCase = False
        Me.qtxtVolDedPayment.HasAssociateLabel = False
        Me.qtxtVolDedPayment.Location = New System.Drawing.Point(224, 14)
        Me.qtxtVolDedPayment.MaxLength = 12
        Me.qtxtVolDedPayment.MoneyPrecision = 2
        Me.qtxtVolDedPayment.Name = "qtxtVolDedPayment"
        Me.qtxtVolDedPayment.ReadOnly = True
        Me.qtxtVolDedPayment.Size = New System.Drawing.Size(61, 20)
        Me.qtxtVolDedPayment.StripTabsAndNewlinesFromClipboardText = False
        Me.qtxtVolDedPayment.StripTabsFromClipboardText = True
        Me.qtxtVolDedPayment.TabIndex = 0
        '
        'stStatus
        '
        Me.stStatus.GripStyle = System.Windows.Forms.ToolStripGripStyle.Visible
        Me.stStatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tslDate, Me.tslTime, Me.tslInfo})
        Me.stStatus.Location = New System.Drawing.Point(0, 544)
        Me.stStatus.Name = "stStatus"
        Me.stStatus.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.stStatus.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.stStatus.ShowItemToolTips = True
        Me.stStatus.Size = New System.Drawing.Size(657, 22)
        Me.stStatus.TabIndex = 16
        Me.stStatus.Text = "StatusStrip1"
        '
        'tslDate
        '
        Me.tslDate.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.tslDate.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.tslDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslDate.Name = "tslDate"
        Me.tslDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tslDate.Size = New System.Drawing.Size(136, 17)
        Me.tslDate.Text = "ToolStripStatusLabel1"
        '
        'tslTime
        '
        Me.tslTime.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.tslTime.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.tslTime.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslTime.Name = "tslTime"
        Me.tslTime.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tslTime.Size = New System.Drawing.Size(136, 17)
        Me.tslTime.Text = "ToolStripStatusLabel1"
        '
        'tslInfo
        '
        Me.tslInfo.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.tslInfo.BorderStyle = System.Windows.Forms.Border3DStyle.SunkenInner
        Me.tslInfo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslInfo.Name = "tslInfo"
        Me.tslInfo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tslInfo.Size = New System.Drawing.Size(136, 17)
        Me.tslInfo.Text = "ToolStripStatusLabel2"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSave, Me.tsbSaveClose, Me.tsbClose, Me.seperatorreverse, Me.tsbReverse, Me.ToolStripSeparator1, Me.tsbClear, Me.ToolStripSeparatorClearBar, Me.tsbPrintForm, Me.ToolStripSeparator6})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(657, 31)
        Me.ToolStrip1.TabIndex = 14
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'tsbSave
        '
        Me.tsbSave.AccessibleRole = System.Windows.Forms.AccessibleRole.ToolBar
        Me.tsbSave.Image = CType(resources.GetObject("tsbSave.Image"), System.Drawing.Image)
        Me.tsbSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSave.Name = "tsbSave"
        Me.tsbSave.Size = New System.Drawing.Size(59, 28)
        Me.tsbSave.Text = "Save"
        Me.tsbSave.ToolTipText = "Close this Form"
        '
        'tsbSaveClose
        '
        Me.tsbSaveClose.Image = CType(resources.GetObject("tsbSaveClose.Image"), System.Drawing.Image)
        Me.tsbSaveClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSaveClose.Name = "tsbSaveClose"
        Me.tsbSaveClose.Size = New System.Drawing.Size(114, 28)
        Me.tsbSaveClose.Text = "Save and Close"
        '
        'tsbClose
        '
        Me.tsbClose.Image = CType(resources.GetObject("tsbClose.Image"), System.Drawing.Image)
        Me.tsbClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbClose.Name = "tsbClose"
        Me.tsbClose.Size = New System.Drawing.Size(64, 28)
        Me.tsbClose.Text = "Close"
        '
        'seperatorreverse
        '
        Me.seperatorreverse.Name = "seperatorreverse"
        Me.seperatorreverse.Size = New System.Drawing.Size(6, 31)
        Me.seperatorreverse.Visible = False
        '
        'tsbReverse
        '
        Me.tsbReverse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbReverse.Image = CType(resources.GetObject("tsbReverse.Image"), System.Drawing.Image)
        Me.tsbReverse.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbReverse.Name = "tsbReverse"
        Me.tsbReverse.Size = New System.Drawing.Size(28, 28)
        Me.tsbReverse.Text = "Reverse"
        Me.tsbReverse.Visible = False
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 31)
        '
        'tsbClear
        '
        Me.tsbClear.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbClear.Image = CType(resources.GetObject("tsbClear.Image"), System.Drawing.Image)
        Me.tsbClear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbClear.Name = "tsbClear"
        Me.tsbClear.Size = New System.Drawing.Size(28, 28)
        Me.tsbClear.Text = "Clear"
        '
        'ToolStripSeparatorClearBar
        '
        Me.ToolStripSeparatorClearBar.Name = "ToolStripSeparatorClearBar"
        Me.ToolStripSeparatorClearBar.Size = New System.Drawing.Size(6, 31)
        Me.ToolStripSeparatorClearBar.Visible = False
        '
        'tsbPrintForm
        '
        Me.tsbPrintForm.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPrintForm.Image = CType(resources.GetObject("tsbPrintForm.Image"), System.Drawing.Image)
        Me.tsbPrintForm.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPrintForm.Name = "tsbPrintForm"
        Me.tsbPrintForm.Size = New System.Drawing.Size(28, 28)
        Me.tsbPrintForm.Text = "Print this Form"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 31)
        '
        'mnuMain
        '
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmFile})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(657, 24)
        Me.mnuMain.TabIndex = 13
        Me.mnuMain.Text = "MenuStrip1"
        '
        'tsmFile
        '
        Me.tsmFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmSave, Me.tsmSaveClose, Me.ToolStripSeparatorClearMenu, Me.tsmClear, Me.ToolStripSeparator3, Me.tsmPrint, Me.ToolStripSeparator4, Me.tsmClose})
        Me.tsmFile.Name = "tsmFile"
        Me.tsmFile.Size = New System.Drawing.Size(37, 20)
        Me.tsmFile.Text = "&File"
        '
        'tsmSave
        '
        Me.tsmSave.Name = "tsmSave"
        Me.tsmSave.ShortcutKeys = System.Windows.Forms.Keys.F9
        Me.tsmSave.Size = New System.Drawing.Size(199, 22)
        Me.tsmSave.Text = "Save"
        Me.tsmSave.ToolTipText = "Save this Form"
        '
        'tsmSaveClose
        '
        Me.tsmSaveClose.Name = "tsmSaveClose"
        Me.tsmSaveClose.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F9), System.Windows.Forms.Keys)
        Me.tsmSaveClose.Size = New System.Drawing.Size(199, 22)
        Me.tsmSaveClose.Text = "Save and Close"
        Me.tsmSaveClose.ToolTipText = "Save and Close this Form"
        '
        'ToolStripSeparatorClearMenu
        '
        Me.ToolStripSeparatorClearMenu.Name = "ToolStripSeparatorClearMenu"
        Me.ToolStripSeparatorClearMenu.Size = New System.Drawing.Size(196, 6)
        Me.ToolStripSeparatorClearMenu.Visible = False
        '
        'tsmClear
        '
        Me.tsmClear.Enabled = False
        Me.tsmClear.Name = "tsmClear"
        Me.tsmClear.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.tsmClear.Size = New System.Drawing.Size(199, 22)
        Me.tsmClear.Text = "Clear"
        Me.tsmClear.Visible = False
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(196, 6)
        '
        'tsmPrint
        '
        Me.tsmPrint.Name = "tsmPrint"
        Me.tsmPrint.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.tsmPrint.Size = New System.Drawing.Size(199, 22)
        Me.tsmPrint.Text = "Print.."
        Me.tsmPrint.ToolTipText = "Print this Form"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(196, 6)
        '
        'tsmClose
        '
        Me.tsmClose.Name = "tsmClose"
        Me.tsmClose.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.tsmClose.Size = New System.Drawing.Size(199, 22)
        Me.tsmClose.Text = "Close"
        Me.tsmClose.ToolTipText = "Close this Form"
        '
        'ssMessage
        '
        Me.ssMessage.Dock = System.Windows.Forms.DockStyle.Top
        Me.ssMessage.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tslVolDedPayment, Me.tslShowSSN, Me.tslMode})
        Me.ssMessage.Location = New System.Drawing.Point(0, 55)
        Me.ssMessage.Name = "ssMessage"
        Me.ssMessage.Size = New System.Drawing.Size(657, 22)
        Me.ssMessage.TabIndex = 18
        Me.ssMessage.Text = "StatusStrip1"
        '
        'tslVolDedPayment
        '
        Me.tslVolDedPayment.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tslVolDedPayment.Name = "tslVolDedPayment"
        Me.tslVolDedPayment.Size = New System.Drawing.Size(516, 17)
        Me.tslVolDedPayment.Spring = True
        '
        'tslMode
        '
        Me.tslMode.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.All
        Me.tslMode.BorderStyle = System.Windows.Forms.Border3DStyle.Sunken
        Me.tslMode.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tslMode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tslMode.Name = "tslMode"
        Me.tslMode.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.tslMode.Size = New System.Drawing.Size(65, 17)
        Me.tslMode.Text = "No Status"
        '
        'tmrRotate
        '
        Me.tmrRotate.Interval = 500
        '
        'tmrStatus
        '
        '
        'BackgroundWorker1
        '
        '
        'tslShowSSN
        '
        Me.tslShowSSN.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tslShowSSN.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold)
        Me.tslShowSSN.ForeColor = System.Drawing.Color.Blue
        Me.tslShowSSN.IsLink = True
        Me.tslShowSSN.Name = "tslShowSSN"
        Me.tslShowSSN.Size = New System.Drawing.Size(61, 17)
        Me.tslShowSSN.Text = "Show SSN"
        '
        'frmVolDedPaymentData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(657, 566)
        Me.Controls.Add(Me.ssMessage)
        Me.Controls.Add(Me.grpMain)
        Me.Controls.Add(Me.stStatus)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.mnuMain)
        Me.Name = "frmVolDedPaymentData"
        Me.Text = "Voluntary Deduction Payments"
        Me.grpMain.ResumeLayout(False)
        Me.grpMain.PerformLayout()
        CType(Me.qgrdDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.stStatus.ResumeLayout(False)
        Me.stStatus.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.ssMessage.ResumeLayout(False)
        Me.ssMessage.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grpMain As System.Windows.Forms.GroupBox
    Friend WithEvents qtxtRefDistName As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtOwnerDistName As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblDefReferral As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents lblRefDist As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents lblAppQueue As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtOwnerDist As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblVDNum As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtVolDedPayment As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents stStatus As System.Windows.Forms.StatusStrip
    Friend WithEvents tslDate As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslTime As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tslInfo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSaveClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbClear As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparatorClearBar As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbPrintForm As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents tsmFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmSaveClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparatorClearMenu As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmClear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ssMessage As System.Windows.Forms.StatusStrip
    Friend WithEvents tslVolDedPayment As System.Windows.Forms.ToolStripStatusLabel
    Private WithEvents tslMode As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents tmrRotate As System.Windows.Forms.Timer
    Friend WithEvents tmrStatus As System.Windows.Forms.Timer
    Friend WithEvents lblProcCycle As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtProcCycle As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblProcYear As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtProcYear As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblProcMonth As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtProcMonth As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtRefDist As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qcboVolDed As TELTANORSystem.GUI.Controls.TELTANORComboBox
    Friend WithEvents qtxtVolDedName As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qgrdDetail As TELTANORSystem.GUI.Controls.TELTANORGridNET
    Friend WithEvents lblAmount As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents btnLookup As TELTANORSystem.GUI.Controls.TELTANORCommandButton
    Friend WithEvents qacctAccount As TELTANORSystem.GUI.Controls.TELTANORAccountClass
    Friend WithEvents BackgroundWorker1 As System.ComponentModel.BackgroundWorker
    Friend WithEvents qtxtAmount As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents seperatorreverse As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbReverse As System.Windows.Forms.ToolStripButton
    Friend WithEvents tslShowSSN As System.Windows.Forms.ToolStripStatusLabel
End Class
