Imports TELTANORSystem.GUI.Controls
Imports TELTANORSystem.ConstantsAndStructures
Imports System.Windows.Forms

Partial Class ucVLD500
    Inherits System.Windows.Forms.UserControl

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lblSlash20 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtYr20 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtMo20 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblDash20 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtTo20 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtFrom20 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblSlash18 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtYr18 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtMo18 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblDash18 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtTo18 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtFrom18 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblSlash16 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtYr16 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtMo16 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblDash16 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtTo16 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtFrom16 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblSlash14 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtYr14 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtMo14 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblDash14 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtTo14 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtFrom14 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblSlash12 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtYr12 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtMo12 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblDash12 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtTo12 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtFrom12 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblSlash10 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtYr10 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtMo10 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblDash10 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtTo10 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtFrom10 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblSlash8 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtYr8 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtMo8 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblDash8 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtTo8 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtFrom8 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblSlash6 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtYr6 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtMo6 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblDash6 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtTo6 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtFrom6 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblSlash4 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtYr4 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtMo4 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblDash4 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtTo4 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtFrom4 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblCycle2 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.lblSlash2 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtYr2 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtMo2 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblMoYr2 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.lblDash2 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtTo2 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtFrom2 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblSlash19 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtYr19 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtMo19 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblDash19 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtTo19 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtFrom19 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblSlash17 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtYr17 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtMo17 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblDash17 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtTo17 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtFrom17 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblSlash15 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtYr15 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtMo15 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblDash15 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtTo15 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtFrom15 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblSlash13 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtYr13 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtMo13 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblDash13 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtTo13 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtFrom13 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblSlash11 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtYr11 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtMo11 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblDash11 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtTo11 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtFrom11 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblSlash9 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtYr9 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtMo9 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblDash9 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtTo9 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtFrom9 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblSlash7 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtYr7 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtMo7 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblDash7 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtTo7 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtFrom7 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblSlash5 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtYr5 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtMo5 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblDash5 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtTo5 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtFrom5 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblSlash3 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtYr3 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtMo3 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblDash3 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtTo3 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtFrom3 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblCycle1 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.lblSlash1 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtYr1 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtMo1 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblMoYr1 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.lblDash1 = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.qtxtTo1 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtFrom1 = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.qtxtReptTitle = New TELTANORSystem.GUI.Controls.TELTANORTextBox
        Me.lblReptTitle = New TELTANORSystem.GUI.Controls.TELTANORLabel
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblSlash20)
        Me.GroupBox1.Controls.Add(Me.qtxtYr20)
        Me.GroupBox1.Controls.Add(Me.qtxtMo20)
        Me.GroupBox1.Controls.Add(Me.lblDash20)
        Me.GroupBox1.Controls.Add(Me.qtxtTo20)
        Me.GroupBox1.Controls.Add(Me.qtxtFrom20)
        Me.GroupBox1.Controls.Add(Me.lblSlash18)
        Me.GroupBox1.Controls.Add(Me.qtxtYr18)
        Me.GroupBox1.Controls.Add(Me.qtxtMo18)
        Me.GroupBox1.Controls.Add(Me.lblDash18)
        Me.GroupBox1.Controls.Add(Me.qtxtTo18)
        Me.GroupBox1.Controls.Add(Me.qtxtFrom18)
        Me.GroupBox1.Controls.Add(Me.lblSlash16)
        Me.GroupBox1.Controls.Add(Me.qtxtYr16)
        Me.GroupBox1.Controls.Add(Me.qtxtMo16)
        Me.GroupBox1.Controls.Add(Me.lblDash16)
        Me.GroupBox1.Controls.Add(Me.qtxtTo16)
        Me.GroupBox1.Controls.Add(Me.qtxtFrom16)
        Me.GroupBox1.Controls.Add(Me.lblSlash14)
        Me.GroupBox1.Controls.Add(Me.qtxtYr14)
        Me.GroupBox1.Controls.Add(Me.qtxtMo14)
        Me.GroupBox1.Controls.Add(Me.lblDash14)
        Me.GroupBox1.Controls.Add(Me.qtxtTo14)
        Me.GroupBox1.Controls.Add(Me.qtxtFrom14)
        Me.GroupBox1.Controls.Add(Me.lblSlash12)
        Me.GroupBox1.Controls.Add(Me.qtxtYr12)
        Me.GroupBox1.Controls.Add(Me.qtxtMo12)
        Me.GroupBox1.Controls.Add(Me.lblDash12)
        Me.GroupBox1.Controls.Add(Me.qtxtTo12)
        Me.GroupBox1.Controls.Add(Me.qtxtFrom12)
        Me.GroupBox1.Controls.Add(Me.lblSlash10)
        Me.GroupBox1.Controls.Add(Me.qtxtYr10)
        Me.GroupBox1.Controls.Add(Me.qtxtMo10)
        Me.GroupBox1.Controls.Add(Me.lblDash10)
        Me.GroupBox1.Controls.Add(Me.qtxtTo10)
        Me.GroupBox1.Controls.Add(Me.qtxtFrom10)
        Me.GroupBox1.Controls.Add(Me.lblSlash8)
        Me.GroupBox1.Controls.Add(Me.qtxtYr8)
        Me.GroupBox1.Controls.Add(Me.qtxtMo8)
        Me.GroupBox1.Controls.Add(Me.lblDash8)
        Me.GroupBox1.Controls.Add(Me.qtxtTo8)
        Me.GroupBox1.Controls.Add(Me.qtxtFrom8)
        Me.GroupBox1.Controls.Add(Me.lblSlash6)
        Me.GroupBox1.Controls.Add(Me.qtxtYr6)
        Me.GroupBox1.Controls.Add(Me.qtxtMo6)
        Me.GroupBox1.Controls.Add(Me.lblDash6)
        Me.GroupBox1.Controls.Add(Me.qtxtTo6)
        Me.GroupBox1.Controls.Add(Me.qtxtFrom6)
        Me.GroupBox1.Controls.Add(Me.lblSlash4)
        Me.GroupBox1.Controls.Add(Me.qtxtYr4)
        Me.GroupBox1.Controls.Add(Me.qtxtMo4)
        Me.GroupBox1.Controls.Add(Me.lblDash4)
        Me.GroupBox1.Controls.Add(Me.qtxtTo4)
        Me.GroupBox1.Controls.Add(Me.qtxtFrom4)
        Me.GroupBox1.Controls.Add(Me.lblCycle2)
        Me.GroupBox1.Controls.Add(Me.lblSlash2)
        Me.GroupBox1.Controls.Add(Me.qtxtYr2)
        Me.GroupBox1.Controls.Add(Me.qtxtMo2)
        Me.GroupBox1.Controls.Add(Me.lblMoYr2)
        Me.GroupBox1.Controls.Add(Me.lblDash2)
        Me.GroupBox1.Controls.Add(Me.qtxtTo2)
        Me.GroupBox1.Controls.Add(Me.qtxtFrom2)
        Me.GroupBox1.Controls.Add(Me.lblSlash19)
        Me.GroupBox1.Controls.Add(Me.qtxtYr19)
        Me.GroupBox1.Controls.Add(Me.qtxtMo19)
        Me.GroupBox1.Controls.Add(Me.lblDash19)
        Me.GroupBox1.Controls.Add(Me.qtxtTo19)
        Me.GroupBox1.Controls.Add(Me.qtxtFrom19)
        Me.GroupBox1.Controls.Add(Me.lblSlash17)
        Me.GroupBox1.Controls.Add(Me.qtxtYr17)
        Me.GroupBox1.Controls.Add(Me.qtxtMo17)
        Me.GroupBox1.Controls.Add(Me.lblDash17)
        Me.GroupBox1.Controls.Add(Me.qtxtTo17)
        Me.GroupBox1.Controls.Add(Me.qtxtFrom17)
        Me.GroupBox1.Controls.Add(Me.lblSlash15)
        Me.GroupBox1.Controls.Add(Me.qtxtYr15)
        Me.GroupBox1.Controls.Add(Me.qtxtMo15)
        Me.GroupBox1.Controls.Add(Me.lblDash15)
        Me.GroupBox1.Controls.Add(Me.qtxtTo15)
        Me.GroupBox1.Controls.Add(Me.qtxtFrom15)
        Me.GroupBox1.Controls.Add(Me.lblSlash13)
        Me.GroupBox1.Controls.Add(Me.qtxtYr13)
        Me.GroupBox1.Controls.Add(Me.qtxtMo13)
        Me.GroupBox1.Controls.Add(Me.lblDash13)
        Me.GroupBox1.Controls.Add(Me.qtxtTo13)
        Me.GroupBox1.Controls.Add(Me.qtxtFrom13)
        Me.GroupBox1.Controls.Add(Me.lblSlash11)
        Me.GroupBox1.Controls.Add(Me.qtxtYr11)
        Me.GroupBox1.Controls.Add(Me.qtxtMo11)
        Me.GroupBox1.Controls.Add(Me.lblDash11)
        Me.GroupBox1.Controls.Add(Me.qtxtTo11)
        Me.GroupBox1.Controls.Add(Me.qtxtFrom11)
        Me.GroupBox1.Controls.Add(Me.lblSlash9)
        Me.GroupBox1.Controls.Add(Me.qtxtYr9)
        Me.GroupBox1.Controls.Add(Me.qtxtMo9)
        Me.GroupBox1.Controls.Add(Me.lblDash9)
        Me.GroupBox1.Controls.Add(Me.qtxtTo9)
        Me.GroupBox1.Controls.Add(Me.qtxtFrom9)
        Me.GroupBox1.Controls.Add(Me.lblSlash7)
        Me.GroupBox1.Controls.Add(Me.qtxtYr7)
        Me.GroupBox1.Controls.Add(Me.qtxtMo7)
        Me.GroupBox1.Controls.Add(Me.lblDash7)
        Me.GroupBox1.Controls.Add(Me.qtxtTo7)
        Me.GroupBox1.Controls.Add(Me.qtxtFrom7)
        Me.GroupBox1.Controls.Add(Me.lblSlash5)
        Me.GroupBox1.Controls.Add(Me.qtxtYr5)
        Me.GroupBox1.Controls.Add(Me.qtxtMo5)
        Me.GroupBox1.Controls.Add(Me.lblDash5)
        Me.GroupBox1.Controls.Add(Me.qtxtTo5)
        Me.GroupBox1.Controls.Add(Me.qtxtFrom5)
        Me.GroupBox1.Controls.Add(Me.lblSlash3)
        Me.GroupBox1.Controls.Add(Me.qtxtYr3)
        Me.GroupBox1.Controls.Add(Me.qtxtMo3)
        Me.GroupBox1.Controls.Add(Me.lblDash3)
        Me.GroupBox1.Controls.Add(Me.qtxtTo3)
        Me.GroupBox1.Controls.Add(Me.qtxtFrom3)
        Me.GroupBox1.Controls.Add(Me.lblCycle1)
        Me.GroupBox1.Controls.Add(Me.lblSlash1)
        Me.GroupBox1.Controls.Add(Me.qtxtYr1)
        Me.GroupBox1.Controls.Add(Me.qtxtMo1)
        Me.GroupBox1.Controls.Add(Me.lblMoYr1)
        Me.GroupBox1.Controls.Add(Me.lblDash1)
        Me.GroupBox1.Controls.Add(Me.qtxtTo1)
        Me.GroupBox1.Controls.Add(Me.qtxtFrom1)
        Me.GroupBox1.Controls.Add(Me.qtxtReptTitle)
        Me.GroupBox1.Controls.Add(Me.lblReptTitle)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 16)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(390, 364)
        Me.GroupBox1.TabIndex = 447
        Me.GroupBox1.TabStop = False
        '
        'lblSlash20
        '
        Me.lblSlash20.AutoSize = True
        Me.lblSlash20.BorderColor = System.Drawing.Color.Blue
        Me.lblSlash20.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblSlash20.BorderWidth = CType(1.3!, Single)
        Me.lblSlash20.Location = New System.Drawing.Point(228, 313)
        Me.lblSlash20.Name = "lblSlash20"
        Me.lblSlash20.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblSlash20.Size = New System.Drawing.Size(12, 13)
        Me.lblSlash20.TabIndex = 572
        Me.lblSlash20.Text = "/"
        Me.lblSlash20.WillDrawBorder = True
        '
        'qtxtYr20
        '
        Me.qtxtYr20.AllowNegativeNumbers = False
        Me.qtxtYr20.AssociateLabel = Nothing
        Me.qtxtYr20.AssociateLabelAutoSize = False
        Me.qtxtYr20.AssociateLabelHighlightOnFocus = False
        Me.qtxtYr20.AssociateLabelPadding = 0
        Me.qtxtYr20.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtYr20.AssociateLabelText = Nothing
        Me.qtxtYr20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr20.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr20.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtYr20.ChangeBackColorOnFocus = True
        Me.qtxtYr20.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtYr20.Editable = True
        Me.qtxtYr20.EnforceLowerCase = False
        Me.qtxtYr20.EnforceNormalCase = False
        Me.qtxtYr20.EnforceUpperCase = False
        Me.qtxtYr20.HasAssociateLabel = False
        Me.qtxtYr20.Location = New System.Drawing.Point(242, 310)
        Me.qtxtYr20.MaxLength = 2
        Me.qtxtYr20.MoneyPrecision = 2
        Me.qtxtYr20.Name = "qtxtYr20"
        Me.qtxtYr20.Size = New System.Drawing.Size(30, 20)
        Me.qtxtYr20.TabIndex = 525
        '
        'qtxtMo20
        '
        Me.qtxtMo20.AllowNegativeNumbers = False
        Me.qtxtMo20.AssociateLabel = Nothing
        Me.qtxtMo20.AssociateLabelAutoSize = False
        Me.qtxtMo20.AssociateLabelHighlightOnFocus = False
        Me.qtxtMo20.AssociateLabelPadding = 0
        Me.qtxtMo20.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtMo20.AssociateLabelText = Nothing
        Me.qtxtMo20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo20.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo20.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtMo20.ChangeBackColorOnFocus = True
        Me.qtxtMo20.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtMo20.Editable = True
        Me.qtxtMo20.EnforceLowerCase = False
        Me.qtxtMo20.EnforceNormalCase = False
        Me.qtxtMo20.EnforceUpperCase = False
        Me.qtxtMo20.HasAssociateLabel = False
        Me.qtxtMo20.Location = New System.Drawing.Point(196, 310)
        Me.qtxtMo20.MaxLength = 2
        Me.qtxtMo20.MoneyPrecision = 2
        Me.qtxtMo20.Name = "qtxtMo20"
        Me.qtxtMo20.Size = New System.Drawing.Size(30, 20)
        Me.qtxtMo20.TabIndex = 524
        '
        'lblDash20
        '
        Me.lblDash20.AutoSize = True
        Me.lblDash20.BorderColor = System.Drawing.Color.Blue
        Me.lblDash20.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblDash20.BorderWidth = CType(1.3!, Single)
        Me.lblDash20.Location = New System.Drawing.Point(318, 313)
        Me.lblDash20.Name = "lblDash20"
        Me.lblDash20.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblDash20.Size = New System.Drawing.Size(10, 13)
        Me.lblDash20.TabIndex = 571
        Me.lblDash20.Text = "-"
        Me.lblDash20.WillDrawBorder = True
        '
        'qtxtTo20
        '
        Me.qtxtTo20.AllowNegativeNumbers = False
        Me.qtxtTo20.AssociateLabel = Nothing
        Me.qtxtTo20.AssociateLabelAutoSize = False
        Me.qtxtTo20.AssociateLabelHighlightOnFocus = False
        Me.qtxtTo20.AssociateLabelPadding = 0
        Me.qtxtTo20.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtTo20.AssociateLabelText = Nothing
        Me.qtxtTo20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo20.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo20.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtTo20.ChangeBackColorOnFocus = True
        Me.qtxtTo20.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtTo20.Editable = True
        Me.qtxtTo20.EnforceLowerCase = False
        Me.qtxtTo20.EnforceNormalCase = False
        Me.qtxtTo20.EnforceUpperCase = False
        Me.qtxtTo20.HasAssociateLabel = False
        Me.qtxtTo20.Location = New System.Drawing.Point(330, 310)
        Me.qtxtTo20.MaxLength = 2
        Me.qtxtTo20.MoneyPrecision = 2
        Me.qtxtTo20.Name = "qtxtTo20"
        Me.qtxtTo20.Size = New System.Drawing.Size(30, 20)
        Me.qtxtTo20.TabIndex = 527
        '
        'qtxtFrom20
        '
        Me.qtxtFrom20.AllowNegativeNumbers = False
        Me.qtxtFrom20.AssociateLabel = Nothing
        Me.qtxtFrom20.AssociateLabelAutoSize = False
        Me.qtxtFrom20.AssociateLabelHighlightOnFocus = False
        Me.qtxtFrom20.AssociateLabelPadding = 0
        Me.qtxtFrom20.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtFrom20.AssociateLabelText = Nothing
        Me.qtxtFrom20.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom20.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom20.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtFrom20.ChangeBackColorOnFocus = True
        Me.qtxtFrom20.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtFrom20.Editable = True
        Me.qtxtFrom20.EnforceLowerCase = False
        Me.qtxtFrom20.EnforceNormalCase = False
        Me.qtxtFrom20.EnforceUpperCase = False
        Me.qtxtFrom20.HasAssociateLabel = False
        Me.qtxtFrom20.Location = New System.Drawing.Point(286, 310)
        Me.qtxtFrom20.MaxLength = 2
        Me.qtxtFrom20.MoneyPrecision = 2
        Me.qtxtFrom20.Name = "qtxtFrom20"
        Me.qtxtFrom20.Size = New System.Drawing.Size(30, 20)
        Me.qtxtFrom20.TabIndex = 526
        '
        'lblSlash18
        '
        Me.lblSlash18.AutoSize = True
        Me.lblSlash18.BorderColor = System.Drawing.Color.Blue
        Me.lblSlash18.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblSlash18.BorderWidth = CType(1.3!, Single)
        Me.lblSlash18.Location = New System.Drawing.Point(228, 287)
        Me.lblSlash18.Name = "lblSlash18"
        Me.lblSlash18.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblSlash18.Size = New System.Drawing.Size(12, 13)
        Me.lblSlash18.TabIndex = 570
        Me.lblSlash18.Text = "/"
        Me.lblSlash18.WillDrawBorder = True
        '
        'qtxtYr18
        '
        Me.qtxtYr18.AllowNegativeNumbers = False
        Me.qtxtYr18.AssociateLabel = Nothing
        Me.qtxtYr18.AssociateLabelAutoSize = False
        Me.qtxtYr18.AssociateLabelHighlightOnFocus = False
        Me.qtxtYr18.AssociateLabelPadding = 0
        Me.qtxtYr18.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtYr18.AssociateLabelText = Nothing
        Me.qtxtYr18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr18.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr18.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtYr18.ChangeBackColorOnFocus = True
        Me.qtxtYr18.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtYr18.Editable = True
        Me.qtxtYr18.EnforceLowerCase = False
        Me.qtxtYr18.EnforceNormalCase = False
        Me.qtxtYr18.EnforceUpperCase = False
        Me.qtxtYr18.HasAssociateLabel = False
        Me.qtxtYr18.Location = New System.Drawing.Point(242, 284)
        Me.qtxtYr18.MaxLength = 2
        Me.qtxtYr18.MoneyPrecision = 2
        Me.qtxtYr18.Name = "qtxtYr18"
        Me.qtxtYr18.Size = New System.Drawing.Size(30, 20)
        Me.qtxtYr18.TabIndex = 517
        '
        'qtxtMo18
        '
        Me.qtxtMo18.AllowNegativeNumbers = False
        Me.qtxtMo18.AssociateLabel = Nothing
        Me.qtxtMo18.AssociateLabelAutoSize = False
        Me.qtxtMo18.AssociateLabelHighlightOnFocus = False
        Me.qtxtMo18.AssociateLabelPadding = 0
        Me.qtxtMo18.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtMo18.AssociateLabelText = Nothing
        Me.qtxtMo18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo18.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo18.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtMo18.ChangeBackColorOnFocus = True
        Me.qtxtMo18.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtMo18.Editable = True
        Me.qtxtMo18.EnforceLowerCase = False
        Me.qtxtMo18.EnforceNormalCase = False
        Me.qtxtMo18.EnforceUpperCase = False
        Me.qtxtMo18.HasAssociateLabel = False
        Me.qtxtMo18.Location = New System.Drawing.Point(196, 284)
        Me.qtxtMo18.MaxLength = 2
        Me.qtxtMo18.MoneyPrecision = 2
        Me.qtxtMo18.Name = "qtxtMo18"
        Me.qtxtMo18.Size = New System.Drawing.Size(30, 20)
        Me.qtxtMo18.TabIndex = 516
        '
        'lblDash18
        '
        Me.lblDash18.AutoSize = True
        Me.lblDash18.BorderColor = System.Drawing.Color.Blue
        Me.lblDash18.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblDash18.BorderWidth = CType(1.3!, Single)
        Me.lblDash18.Location = New System.Drawing.Point(318, 287)
        Me.lblDash18.Name = "lblDash18"
        Me.lblDash18.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblDash18.Size = New System.Drawing.Size(10, 13)
        Me.lblDash18.TabIndex = 569
        Me.lblDash18.Text = "-"
        Me.lblDash18.WillDrawBorder = True
        '
        'qtxtTo18
        '
        Me.qtxtTo18.AllowNegativeNumbers = False
        Me.qtxtTo18.AssociateLabel = Nothing
        Me.qtxtTo18.AssociateLabelAutoSize = False
        Me.qtxtTo18.AssociateLabelHighlightOnFocus = False
        Me.qtxtTo18.AssociateLabelPadding = 0
        Me.qtxtTo18.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtTo18.AssociateLabelText = Nothing
        Me.qtxtTo18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo18.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo18.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtTo18.ChangeBackColorOnFocus = True
        Me.qtxtTo18.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtTo18.Editable = True
        Me.qtxtTo18.EnforceLowerCase = False
        Me.qtxtTo18.EnforceNormalCase = False
        Me.qtxtTo18.EnforceUpperCase = False
        Me.qtxtTo18.HasAssociateLabel = False
        Me.qtxtTo18.Location = New System.Drawing.Point(330, 284)
        Me.qtxtTo18.MaxLength = 2
        Me.qtxtTo18.MoneyPrecision = 2
        Me.qtxtTo18.Name = "qtxtTo18"
        Me.qtxtTo18.Size = New System.Drawing.Size(30, 20)
        Me.qtxtTo18.TabIndex = 519
        '
        'qtxtFrom18
        '
        Me.qtxtFrom18.AllowNegativeNumbers = False
        Me.qtxtFrom18.AssociateLabel = Nothing
        Me.qtxtFrom18.AssociateLabelAutoSize = False
        Me.qtxtFrom18.AssociateLabelHighlightOnFocus = False
        Me.qtxtFrom18.AssociateLabelPadding = 0
        Me.qtxtFrom18.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtFrom18.AssociateLabelText = Nothing
        Me.qtxtFrom18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom18.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom18.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtFrom18.ChangeBackColorOnFocus = True
        Me.qtxtFrom18.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtFrom18.Editable = True
        Me.qtxtFrom18.EnforceLowerCase = False
        Me.qtxtFrom18.EnforceNormalCase = False
        Me.qtxtFrom18.EnforceUpperCase = False
        Me.qtxtFrom18.HasAssociateLabel = False
        Me.qtxtFrom18.Location = New System.Drawing.Point(286, 284)
        Me.qtxtFrom18.MaxLength = 2
        Me.qtxtFrom18.MoneyPrecision = 2
        Me.qtxtFrom18.Name = "qtxtFrom18"
        Me.qtxtFrom18.Size = New System.Drawing.Size(30, 20)
        Me.qtxtFrom18.TabIndex = 518
        '
        'lblSlash16
        '
        Me.lblSlash16.AutoSize = True
        Me.lblSlash16.BorderColor = System.Drawing.Color.Blue
        Me.lblSlash16.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblSlash16.BorderWidth = CType(1.3!, Single)
        Me.lblSlash16.Location = New System.Drawing.Point(228, 261)
        Me.lblSlash16.Name = "lblSlash16"
        Me.lblSlash16.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblSlash16.Size = New System.Drawing.Size(12, 13)
        Me.lblSlash16.TabIndex = 568
        Me.lblSlash16.Text = "/"
        Me.lblSlash16.WillDrawBorder = True
        '
        'qtxtYr16
        '
        Me.qtxtYr16.AllowNegativeNumbers = False
        Me.qtxtYr16.AssociateLabel = Nothing
        Me.qtxtYr16.AssociateLabelAutoSize = False
        Me.qtxtYr16.AssociateLabelHighlightOnFocus = False
        Me.qtxtYr16.AssociateLabelPadding = 0
        Me.qtxtYr16.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtYr16.AssociateLabelText = Nothing
        Me.qtxtYr16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr16.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr16.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtYr16.ChangeBackColorOnFocus = True
        Me.qtxtYr16.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtYr16.Editable = True
        Me.qtxtYr16.EnforceLowerCase = False
        Me.qtxtYr16.EnforceNormalCase = False
        Me.qtxtYr16.EnforceUpperCase = False
        Me.qtxtYr16.HasAssociateLabel = False
        Me.qtxtYr16.Location = New System.Drawing.Point(242, 258)
        Me.qtxtYr16.MaxLength = 2
        Me.qtxtYr16.MoneyPrecision = 2
        Me.qtxtYr16.Name = "qtxtYr16"
        Me.qtxtYr16.Size = New System.Drawing.Size(30, 20)
        Me.qtxtYr16.TabIndex = 509
        '
        'qtxtMo16
        '
        Me.qtxtMo16.AllowNegativeNumbers = False
        Me.qtxtMo16.AssociateLabel = Nothing
        Me.qtxtMo16.AssociateLabelAutoSize = False
        Me.qtxtMo16.AssociateLabelHighlightOnFocus = False
        Me.qtxtMo16.AssociateLabelPadding = 0
        Me.qtxtMo16.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtMo16.AssociateLabelText = Nothing
        Me.qtxtMo16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo16.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo16.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtMo16.ChangeBackColorOnFocus = True
        Me.qtxtMo16.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtMo16.Editable = True
        Me.qtxtMo16.EnforceLowerCase = False
        Me.qtxtMo16.EnforceNormalCase = False
        Me.qtxtMo16.EnforceUpperCase = False
        Me.qtxtMo16.HasAssociateLabel = False
        Me.qtxtMo16.Location = New System.Drawing.Point(196, 258)
        Me.qtxtMo16.MaxLength = 2
        Me.qtxtMo16.MoneyPrecision = 2
        Me.qtxtMo16.Name = "qtxtMo16"
        Me.qtxtMo16.Size = New System.Drawing.Size(30, 20)
        Me.qtxtMo16.TabIndex = 508
        '
        'lblDash16
        '
        Me.lblDash16.AutoSize = True
        Me.lblDash16.BorderColor = System.Drawing.Color.Blue
        Me.lblDash16.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblDash16.BorderWidth = CType(1.3!, Single)
        Me.lblDash16.Location = New System.Drawing.Point(318, 261)
        Me.lblDash16.Name = "lblDash16"
        Me.lblDash16.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblDash16.Size = New System.Drawing.Size(10, 13)
        Me.lblDash16.TabIndex = 567
        Me.lblDash16.Text = "-"
        Me.lblDash16.WillDrawBorder = True
        '
        'qtxtTo16
        '
        Me.qtxtTo16.AllowNegativeNumbers = False
        Me.qtxtTo16.AssociateLabel = Nothing
        Me.qtxtTo16.AssociateLabelAutoSize = False
        Me.qtxtTo16.AssociateLabelHighlightOnFocus = False
        Me.qtxtTo16.AssociateLabelPadding = 0
        Me.qtxtTo16.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtTo16.AssociateLabelText = Nothing
        Me.qtxtTo16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo16.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo16.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtTo16.ChangeBackColorOnFocus = True
        Me.qtxtTo16.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtTo16.Editable = True
        Me.qtxtTo16.EnforceLowerCase = False
        Me.qtxtTo16.EnforceNormalCase = False
        Me.qtxtTo16.EnforceUpperCase = False
        Me.qtxtTo16.HasAssociateLabel = False
        Me.qtxtTo16.Location = New System.Drawing.Point(330, 258)
        Me.qtxtTo16.MaxLength = 2
        Me.qtxtTo16.MoneyPrecision = 2
        Me.qtxtTo16.Name = "qtxtTo16"
        Me.qtxtTo16.Size = New System.Drawing.Size(30, 20)
        Me.qtxtTo16.TabIndex = 511
        '
        'qtxtFrom16
        '
        Me.qtxtFrom16.AllowNegativeNumbers = False
        Me.qtxtFrom16.AssociateLabel = Nothing
        Me.qtxtFrom16.AssociateLabelAutoSize = False
        Me.qtxtFrom16.AssociateLabelHighlightOnFocus = False
        Me.qtxtFrom16.AssociateLabelPadding = 0
        Me.qtxtFrom16.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtFrom16.AssociateLabelText = Nothing
        Me.qtxtFrom16.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom16.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom16.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtFrom16.ChangeBackColorOnFocus = True
        Me.qtxtFrom16.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtFrom16.Editable = True
        Me.qtxtFrom16.EnforceLowerCase = False
        Me.qtxtFrom16.EnforceNormalCase = False
        Me.qtxtFrom16.EnforceUpperCase = False
        Me.qtxtFrom16.HasAssociateLabel = False
        Me.qtxtFrom16.Location = New System.Drawing.Point(286, 258)
        Me.qtxtFrom16.MaxLength = 2
        Me.qtxtFrom16.MoneyPrecision = 2
        Me.qtxtFrom16.Name = "qtxtFrom16"
        Me.qtxtFrom16.Size = New System.Drawing.Size(30, 20)
        Me.qtxtFrom16.TabIndex = 510
        '
        'lblSlash14
        '
        Me.lblSlash14.AutoSize = True
        Me.lblSlash14.BorderColor = System.Drawing.Color.Blue
        Me.lblSlash14.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblSlash14.BorderWidth = CType(1.3!, Single)
        Me.lblSlash14.Location = New System.Drawing.Point(228, 235)
        Me.lblSlash14.Name = "lblSlash14"
        Me.lblSlash14.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblSlash14.Size = New System.Drawing.Size(12, 13)
        Me.lblSlash14.TabIndex = 566
        Me.lblSlash14.Text = "/"
        Me.lblSlash14.WillDrawBorder = True
        '
        'qtxtYr14
        '
        Me.qtxtYr14.AllowNegativeNumbers = False
        Me.qtxtYr14.AssociateLabel = Nothing
        Me.qtxtYr14.AssociateLabelAutoSize = False
        Me.qtxtYr14.AssociateLabelHighlightOnFocus = False
        Me.qtxtYr14.AssociateLabelPadding = 0
        Me.qtxtYr14.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtYr14.AssociateLabelText = Nothing
        Me.qtxtYr14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr14.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr14.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtYr14.ChangeBackColorOnFocus = True
        Me.qtxtYr14.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtYr14.Editable = True
        Me.qtxtYr14.EnforceLowerCase = False
        Me.qtxtYr14.EnforceNormalCase = False
        Me.qtxtYr14.EnforceUpperCase = False
        Me.qtxtYr14.HasAssociateLabel = False
        Me.qtxtYr14.Location = New System.Drawing.Point(242, 232)
        Me.qtxtYr14.MaxLength = 2
        Me.qtxtYr14.MoneyPrecision = 2
        Me.qtxtYr14.Name = "qtxtYr14"
        Me.qtxtYr14.Size = New System.Drawing.Size(30, 20)
        Me.qtxtYr14.TabIndex = 501
        '
        'qtxtMo14
        '
        Me.qtxtMo14.AllowNegativeNumbers = False
        Me.qtxtMo14.AssociateLabel = Nothing
        Me.qtxtMo14.AssociateLabelAutoSize = False
        Me.qtxtMo14.AssociateLabelHighlightOnFocus = False
        Me.qtxtMo14.AssociateLabelPadding = 0
        Me.qtxtMo14.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtMo14.AssociateLabelText = Nothing
        Me.qtxtMo14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo14.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo14.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtMo14.ChangeBackColorOnFocus = True
        Me.qtxtMo14.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtMo14.Editable = True
        Me.qtxtMo14.EnforceLowerCase = False
        Me.qtxtMo14.EnforceNormalCase = False
        Me.qtxtMo14.EnforceUpperCase = False
        Me.qtxtMo14.HasAssociateLabel = False
        Me.qtxtMo14.Location = New System.Drawing.Point(196, 232)
        Me.qtxtMo14.MaxLength = 2
        Me.qtxtMo14.MoneyPrecision = 2
        Me.qtxtMo14.Name = "qtxtMo14"
        Me.qtxtMo14.Size = New System.Drawing.Size(30, 20)
        Me.qtxtMo14.TabIndex = 500
        '
        'lblDash14
        '
        Me.lblDash14.AutoSize = True
        Me.lblDash14.BorderColor = System.Drawing.Color.Blue
        Me.lblDash14.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblDash14.BorderWidth = CType(1.3!, Single)
        Me.lblDash14.Location = New System.Drawing.Point(318, 235)
        Me.lblDash14.Name = "lblDash14"
        Me.lblDash14.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblDash14.Size = New System.Drawing.Size(10, 13)
        Me.lblDash14.TabIndex = 565
        Me.lblDash14.Text = "-"
        Me.lblDash14.WillDrawBorder = True
        '
        'qtxtTo14
        '
        Me.qtxtTo14.AllowNegativeNumbers = False
        Me.qtxtTo14.AssociateLabel = Nothing
        Me.qtxtTo14.AssociateLabelAutoSize = False
        Me.qtxtTo14.AssociateLabelHighlightOnFocus = False
        Me.qtxtTo14.AssociateLabelPadding = 0
        Me.qtxtTo14.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtTo14.AssociateLabelText = Nothing
        Me.qtxtTo14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo14.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo14.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtTo14.ChangeBackColorOnFocus = True
        Me.qtxtTo14.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtTo14.Editable = True
        Me.qtxtTo14.EnforceLowerCase = False
        Me.qtxtTo14.EnforceNormalCase = False
        Me.qtxtTo14.EnforceUpperCase = False
        Me.qtxtTo14.HasAssociateLabel = False
        Me.qtxtTo14.Location = New System.Drawing.Point(330, 232)
        Me.qtxtTo14.MaxLength = 2
        Me.qtxtTo14.MoneyPrecision = 2
        Me.qtxtTo14.Name = "qtxtTo14"
        Me.qtxtTo14.Size = New System.Drawing.Size(30, 20)
        Me.qtxtTo14.TabIndex = 503
        '
        'qtxtFrom14
        '
        Me.qtxtFrom14.AllowNegativeNumbers = False
        Me.qtxtFrom14.AssociateLabel = Nothing
        Me.qtxtFrom14.AssociateLabelAutoSize = False
        Me.qtxtFrom14.AssociateLabelHighlightOnFocus = False
        Me.qtxtFrom14.AssociateLabelPadding = 0
        Me.qtxtFrom14.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtFrom14.AssociateLabelText = Nothing
        Me.qtxtFrom14.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom14.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom14.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtFrom14.ChangeBackColorOnFocus = True
        Me.qtxtFrom14.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtFrom14.Editable = True
        Me.qtxtFrom14.EnforceLowerCase = False
        Me.qtxtFrom14.EnforceNormalCase = False
        Me.qtxtFrom14.EnforceUpperCase = False
        Me.qtxtFrom14.HasAssociateLabel = False
        Me.qtxtFrom14.Location = New System.Drawing.Point(286, 232)
        Me.qtxtFrom14.MaxLength = 2
        Me.qtxtFrom14.MoneyPrecision = 2
        Me.qtxtFrom14.Name = "qtxtFrom14"
        Me.qtxtFrom14.Size = New System.Drawing.Size(30, 20)
        Me.qtxtFrom14.TabIndex = 502
        '
        'lblSlash12
        '
        Me.lblSlash12.AutoSize = True
        Me.lblSlash12.BorderColor = System.Drawing.Color.Blue
        Me.lblSlash12.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblSlash12.BorderWidth = CType(1.3!, Single)
        Me.lblSlash12.Location = New System.Drawing.Point(228, 209)
        Me.lblSlash12.Name = "lblSlash12"
        Me.lblSlash12.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblSlash12.Size = New System.Drawing.Size(12, 13)
        Me.lblSlash12.TabIndex = 564
        Me.lblSlash12.Text = "/"
        Me.lblSlash12.WillDrawBorder = True
        '
        'qtxtYr12
        '
        Me.qtxtYr12.AllowNegativeNumbers = False
        Me.qtxtYr12.AssociateLabel = Nothing
        Me.qtxtYr12.AssociateLabelAutoSize = False
        Me.qtxtYr12.AssociateLabelHighlightOnFocus = False
        Me.qtxtYr12.AssociateLabelPadding = 0
        Me.qtxtYr12.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtYr12.AssociateLabelText = Nothing
        Me.qtxtYr12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr12.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr12.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtYr12.ChangeBackColorOnFocus = True
        Me.qtxtYr12.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtYr12.Editable = True
        Me.qtxtYr12.EnforceLowerCase = False
        Me.qtxtYr12.EnforceNormalCase = False
        Me.qtxtYr12.EnforceUpperCase = False
        Me.qtxtYr12.HasAssociateLabel = False
        Me.qtxtYr12.Location = New System.Drawing.Point(242, 206)
        Me.qtxtYr12.MaxLength = 2
        Me.qtxtYr12.MoneyPrecision = 2
        Me.qtxtYr12.Name = "qtxtYr12"
        Me.qtxtYr12.Size = New System.Drawing.Size(30, 20)
        Me.qtxtYr12.TabIndex = 493
        '
        'qtxtMo12
        '
        Me.qtxtMo12.AllowNegativeNumbers = False
        Me.qtxtMo12.AssociateLabel = Nothing
        Me.qtxtMo12.AssociateLabelAutoSize = False
        Me.qtxtMo12.AssociateLabelHighlightOnFocus = False
        Me.qtxtMo12.AssociateLabelPadding = 0
        Me.qtxtMo12.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtMo12.AssociateLabelText = Nothing
        Me.qtxtMo12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo12.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo12.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtMo12.ChangeBackColorOnFocus = True
        Me.qtxtMo12.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtMo12.Editable = True
        Me.qtxtMo12.EnforceLowerCase = False
        Me.qtxtMo12.EnforceNormalCase = False
        Me.qtxtMo12.EnforceUpperCase = False
        Me.qtxtMo12.HasAssociateLabel = False
        Me.qtxtMo12.Location = New System.Drawing.Point(196, 206)
        Me.qtxtMo12.MaxLength = 2
        Me.qtxtMo12.MoneyPrecision = 2
        Me.qtxtMo12.Name = "qtxtMo12"
        Me.qtxtMo12.Size = New System.Drawing.Size(30, 20)
        Me.qtxtMo12.TabIndex = 492
        '
        'lblDash12
        '
        Me.lblDash12.AutoSize = True
        Me.lblDash12.BorderColor = System.Drawing.Color.Blue
        Me.lblDash12.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblDash12.BorderWidth = CType(1.3!, Single)
        Me.lblDash12.Location = New System.Drawing.Point(318, 209)
        Me.lblDash12.Name = "lblDash12"
        Me.lblDash12.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblDash12.Size = New System.Drawing.Size(10, 13)
        Me.lblDash12.TabIndex = 563
        Me.lblDash12.Text = "-"
        Me.lblDash12.WillDrawBorder = True
        '
        'qtxtTo12
        '
        Me.qtxtTo12.AllowNegativeNumbers = False
        Me.qtxtTo12.AssociateLabel = Nothing
        Me.qtxtTo12.AssociateLabelAutoSize = False
        Me.qtxtTo12.AssociateLabelHighlightOnFocus = False
        Me.qtxtTo12.AssociateLabelPadding = 0
        Me.qtxtTo12.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtTo12.AssociateLabelText = Nothing
        Me.qtxtTo12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo12.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo12.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtTo12.ChangeBackColorOnFocus = True
        Me.qtxtTo12.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtTo12.Editable = True
        Me.qtxtTo12.EnforceLowerCase = False
        Me.qtxtTo12.EnforceNormalCase = False
        Me.qtxtTo12.EnforceUpperCase = False
        Me.qtxtTo12.HasAssociateLabel = False
        Me.qtxtTo12.Location = New System.Drawing.Point(330, 206)
        Me.qtxtTo12.MaxLength = 2
        Me.qtxtTo12.MoneyPrecision = 2
        Me.qtxtTo12.Name = "qtxtTo12"
        Me.qtxtTo12.Size = New System.Drawing.Size(30, 20)
        Me.qtxtTo12.TabIndex = 495
        '
        'qtxtFrom12
        '
        Me.qtxtFrom12.AllowNegativeNumbers = False
        Me.qtxtFrom12.AssociateLabel = Nothing
        Me.qtxtFrom12.AssociateLabelAutoSize = False
        Me.qtxtFrom12.AssociateLabelHighlightOnFocus = False
        Me.qtxtFrom12.AssociateLabelPadding = 0
        Me.qtxtFrom12.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtFrom12.AssociateLabelText = Nothing
        Me.qtxtFrom12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom12.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom12.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtFrom12.ChangeBackColorOnFocus = True
        Me.qtxtFrom12.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtFrom12.Editable = True
        Me.qtxtFrom12.EnforceLowerCase = False
        Me.qtxtFrom12.EnforceNormalCase = False
        Me.qtxtFrom12.EnforceUpperCase = False
        Me.qtxtFrom12.HasAssociateLabel = False
        Me.qtxtFrom12.Location = New System.Drawing.Point(286, 206)
        Me.qtxtFrom12.MaxLength = 2
        Me.qtxtFrom12.MoneyPrecision = 2
        Me.qtxtFrom12.Name = "qtxtFrom12"
        Me.qtxtFrom12.Size = New System.Drawing.Size(30, 20)
        Me.qtxtFrom12.TabIndex = 494
        '
        'lblSlash10
        '
        Me.lblSlash10.AutoSize = True
        Me.lblSlash10.BorderColor = System.Drawing.Color.Blue
        Me.lblSlash10.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblSlash10.BorderWidth = CType(1.3!, Single)
        Me.lblSlash10.Location = New System.Drawing.Point(228, 183)
        Me.lblSlash10.Name = "lblSlash10"
        Me.lblSlash10.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblSlash10.Size = New System.Drawing.Size(12, 13)
        Me.lblSlash10.TabIndex = 562
        Me.lblSlash10.Text = "/"
        Me.lblSlash10.WillDrawBorder = True
        '
        'qtxtYr10
        '
        Me.qtxtYr10.AllowNegativeNumbers = False
        Me.qtxtYr10.AssociateLabel = Nothing
        Me.qtxtYr10.AssociateLabelAutoSize = False
        Me.qtxtYr10.AssociateLabelHighlightOnFocus = False
        Me.qtxtYr10.AssociateLabelPadding = 0
        Me.qtxtYr10.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtYr10.AssociateLabelText = Nothing
        Me.qtxtYr10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr10.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr10.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtYr10.ChangeBackColorOnFocus = True
        Me.qtxtYr10.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtYr10.Editable = True
        Me.qtxtYr10.EnforceLowerCase = False
        Me.qtxtYr10.EnforceNormalCase = False
        Me.qtxtYr10.EnforceUpperCase = False
        Me.qtxtYr10.HasAssociateLabel = False
        Me.qtxtYr10.Location = New System.Drawing.Point(242, 180)
        Me.qtxtYr10.MaxLength = 2
        Me.qtxtYr10.MoneyPrecision = 2
        Me.qtxtYr10.Name = "qtxtYr10"
        Me.qtxtYr10.Size = New System.Drawing.Size(30, 20)
        Me.qtxtYr10.TabIndex = 485
        '
        'qtxtMo10
        '
        Me.qtxtMo10.AllowNegativeNumbers = False
        Me.qtxtMo10.AssociateLabel = Nothing
        Me.qtxtMo10.AssociateLabelAutoSize = False
        Me.qtxtMo10.AssociateLabelHighlightOnFocus = False
        Me.qtxtMo10.AssociateLabelPadding = 0
        Me.qtxtMo10.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtMo10.AssociateLabelText = Nothing
        Me.qtxtMo10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo10.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo10.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtMo10.ChangeBackColorOnFocus = True
        Me.qtxtMo10.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtMo10.Editable = True
        Me.qtxtMo10.EnforceLowerCase = False
        Me.qtxtMo10.EnforceNormalCase = False
        Me.qtxtMo10.EnforceUpperCase = False
        Me.qtxtMo10.HasAssociateLabel = False
        Me.qtxtMo10.Location = New System.Drawing.Point(196, 180)
        Me.qtxtMo10.MaxLength = 2
        Me.qtxtMo10.MoneyPrecision = 2
        Me.qtxtMo10.Name = "qtxtMo10"
        Me.qtxtMo10.Size = New System.Drawing.Size(30, 20)
        Me.qtxtMo10.TabIndex = 484
        '
        'lblDash10
        '
        Me.lblDash10.AutoSize = True
        Me.lblDash10.BorderColor = System.Drawing.Color.Blue
        Me.lblDash10.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblDash10.BorderWidth = CType(1.3!, Single)
        Me.lblDash10.Location = New System.Drawing.Point(318, 183)
        Me.lblDash10.Name = "lblDash10"
        Me.lblDash10.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblDash10.Size = New System.Drawing.Size(10, 13)
        Me.lblDash10.TabIndex = 561
        Me.lblDash10.Text = "-"
        Me.lblDash10.WillDrawBorder = True
        '
        'qtxtTo10
        '
        Me.qtxtTo10.AllowNegativeNumbers = False
        Me.qtxtTo10.AssociateLabel = Nothing
        Me.qtxtTo10.AssociateLabelAutoSize = False
        Me.qtxtTo10.AssociateLabelHighlightOnFocus = False
        Me.qtxtTo10.AssociateLabelPadding = 0
        Me.qtxtTo10.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtTo10.AssociateLabelText = Nothing
        Me.qtxtTo10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo10.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo10.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtTo10.ChangeBackColorOnFocus = True
        Me.qtxtTo10.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtTo10.Editable = True
        Me.qtxtTo10.EnforceLowerCase = False
        Me.qtxtTo10.EnforceNormalCase = False
        Me.qtxtTo10.EnforceUpperCase = False
        Me.qtxtTo10.HasAssociateLabel = False
        Me.qtxtTo10.Location = New System.Drawing.Point(330, 180)
        Me.qtxtTo10.MaxLength = 2
        Me.qtxtTo10.MoneyPrecision = 2
        Me.qtxtTo10.Name = "qtxtTo10"
        Me.qtxtTo10.Size = New System.Drawing.Size(30, 20)
        Me.qtxtTo10.TabIndex = 487
        '
        'qtxtFrom10
        '
        Me.qtxtFrom10.AllowNegativeNumbers = False
        Me.qtxtFrom10.AssociateLabel = Nothing
        Me.qtxtFrom10.AssociateLabelAutoSize = False
        Me.qtxtFrom10.AssociateLabelHighlightOnFocus = False
        Me.qtxtFrom10.AssociateLabelPadding = 0
        Me.qtxtFrom10.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtFrom10.AssociateLabelText = Nothing
        Me.qtxtFrom10.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom10.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom10.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtFrom10.ChangeBackColorOnFocus = True
        Me.qtxtFrom10.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtFrom10.Editable = True
        Me.qtxtFrom10.EnforceLowerCase = False
        Me.qtxtFrom10.EnforceNormalCase = False
        Me.qtxtFrom10.EnforceUpperCase = False
        Me.qtxtFrom10.HasAssociateLabel = False
        Me.qtxtFrom10.Location = New System.Drawing.Point(286, 180)
        Me.qtxtFrom10.MaxLength = 2
        Me.qtxtFrom10.MoneyPrecision = 2
        Me.qtxtFrom10.Name = "qtxtFrom10"
        Me.qtxtFrom10.Size = New System.Drawing.Size(30, 20)
        Me.qtxtFrom10.TabIndex = 486
        '
        'lblSlash8
        '
        Me.lblSlash8.AutoSize = True
        Me.lblSlash8.BorderColor = System.Drawing.Color.Blue
        Me.lblSlash8.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblSlash8.BorderWidth = CType(1.3!, Single)
        Me.lblSlash8.Location = New System.Drawing.Point(228, 157)
        Me.lblSlash8.Name = "lblSlash8"
        Me.lblSlash8.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblSlash8.Size = New System.Drawing.Size(12, 13)
        Me.lblSlash8.TabIndex = 560
        Me.lblSlash8.Text = "/"
        Me.lblSlash8.WillDrawBorder = True
        '
        'qtxtYr8
        '
        Me.qtxtYr8.AllowNegativeNumbers = False
        Me.qtxtYr8.AssociateLabel = Nothing
        Me.qtxtYr8.AssociateLabelAutoSize = False
        Me.qtxtYr8.AssociateLabelHighlightOnFocus = False
        Me.qtxtYr8.AssociateLabelPadding = 0
        Me.qtxtYr8.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtYr8.AssociateLabelText = Nothing
        Me.qtxtYr8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr8.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr8.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtYr8.ChangeBackColorOnFocus = True
        Me.qtxtYr8.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtYr8.Editable = True
        Me.qtxtYr8.EnforceLowerCase = False
        Me.qtxtYr8.EnforceNormalCase = False
        Me.qtxtYr8.EnforceUpperCase = False
        Me.qtxtYr8.HasAssociateLabel = False
        Me.qtxtYr8.Location = New System.Drawing.Point(242, 154)
        Me.qtxtYr8.MaxLength = 2
        Me.qtxtYr8.MoneyPrecision = 2
        Me.qtxtYr8.Name = "qtxtYr8"
        Me.qtxtYr8.Size = New System.Drawing.Size(30, 20)
        Me.qtxtYr8.TabIndex = 477
        '
        'qtxtMo8
        '
        Me.qtxtMo8.AllowNegativeNumbers = False
        Me.qtxtMo8.AssociateLabel = Nothing
        Me.qtxtMo8.AssociateLabelAutoSize = False
        Me.qtxtMo8.AssociateLabelHighlightOnFocus = False
        Me.qtxtMo8.AssociateLabelPadding = 0
        Me.qtxtMo8.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtMo8.AssociateLabelText = Nothing
        Me.qtxtMo8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo8.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo8.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtMo8.ChangeBackColorOnFocus = True
        Me.qtxtMo8.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtMo8.Editable = True
        Me.qtxtMo8.EnforceLowerCase = False
        Me.qtxtMo8.EnforceNormalCase = False
        Me.qtxtMo8.EnforceUpperCase = False
        Me.qtxtMo8.HasAssociateLabel = False
        Me.qtxtMo8.Location = New System.Drawing.Point(196, 154)
        Me.qtxtMo8.MaxLength = 2
        Me.qtxtMo8.MoneyPrecision = 2
        Me.qtxtMo8.Name = "qtxtMo8"
        Me.qtxtMo8.Size = New System.Drawing.Size(30, 20)
        Me.qtxtMo8.TabIndex = 476
        '
        'lblDash8
        '
        Me.lblDash8.AutoSize = True
        Me.lblDash8.BorderColor = System.Drawing.Color.Blue
        Me.lblDash8.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblDash8.BorderWidth = CType(1.3!, Single)
        Me.lblDash8.Location = New System.Drawing.Point(318, 157)
        Me.lblDash8.Name = "lblDash8"
        Me.lblDash8.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblDash8.Size = New System.Drawing.Size(10, 13)
        Me.lblDash8.TabIndex = 559
        Me.lblDash8.Text = "-"
        Me.lblDash8.WillDrawBorder = True
        '
        'qtxtTo8
        '
        Me.qtxtTo8.AllowNegativeNumbers = False
        Me.qtxtTo8.AssociateLabel = Nothing
        Me.qtxtTo8.AssociateLabelAutoSize = False
        Me.qtxtTo8.AssociateLabelHighlightOnFocus = False
        Me.qtxtTo8.AssociateLabelPadding = 0
        Me.qtxtTo8.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtTo8.AssociateLabelText = Nothing
        Me.qtxtTo8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo8.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo8.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtTo8.ChangeBackColorOnFocus = True
        Me.qtxtTo8.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtTo8.Editable = True
        Me.qtxtTo8.EnforceLowerCase = False
        Me.qtxtTo8.EnforceNormalCase = False
        Me.qtxtTo8.EnforceUpperCase = False
        Me.qtxtTo8.HasAssociateLabel = False
        Me.qtxtTo8.Location = New System.Drawing.Point(330, 154)
        Me.qtxtTo8.MaxLength = 2
        Me.qtxtTo8.MoneyPrecision = 2
        Me.qtxtTo8.Name = "qtxtTo8"
        Me.qtxtTo8.Size = New System.Drawing.Size(30, 20)
        Me.qtxtTo8.TabIndex = 479
        '
        'qtxtFrom8
        '
        Me.qtxtFrom8.AllowNegativeNumbers = False
        Me.qtxtFrom8.AssociateLabel = Nothing
        Me.qtxtFrom8.AssociateLabelAutoSize = False
        Me.qtxtFrom8.AssociateLabelHighlightOnFocus = False
        Me.qtxtFrom8.AssociateLabelPadding = 0
        Me.qtxtFrom8.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtFrom8.AssociateLabelText = Nothing
        Me.qtxtFrom8.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom8.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom8.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtFrom8.ChangeBackColorOnFocus = True
        Me.qtxtFrom8.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtFrom8.Editable = True
        Me.qtxtFrom8.EnforceLowerCase = False
        Me.qtxtFrom8.EnforceNormalCase = False
        Me.qtxtFrom8.EnforceUpperCase = False
        Me.qtxtFrom8.HasAssociateLabel = False
        Me.qtxtFrom8.Location = New System.Drawing.Point(286, 154)
        Me.qtxtFrom8.MaxLength = 2
        Me.qtxtFrom8.MoneyPrecision = 2
        Me.qtxtFrom8.Name = "qtxtFrom8"
        Me.qtxtFrom8.Size = New System.Drawing.Size(30, 20)
        Me.qtxtFrom8.TabIndex = 478
        '
        'lblSlash6
        '
        Me.lblSlash6.AutoSize = True
        Me.lblSlash6.BorderColor = System.Drawing.Color.Blue
        Me.lblSlash6.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblSlash6.BorderWidth = CType(1.3!, Single)
        Me.lblSlash6.Location = New System.Drawing.Point(228, 131)
        Me.lblSlash6.Name = "lblSlash6"
        Me.lblSlash6.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblSlash6.Size = New System.Drawing.Size(12, 13)
        Me.lblSlash6.TabIndex = 558
        Me.lblSlash6.Text = "/"
        Me.lblSlash6.WillDrawBorder = True
        '
        'qtxtYr6
        '
        Me.qtxtYr6.AllowNegativeNumbers = False
        Me.qtxtYr6.AssociateLabel = Nothing
        Me.qtxtYr6.AssociateLabelAutoSize = False
        Me.qtxtYr6.AssociateLabelHighlightOnFocus = False
        Me.qtxtYr6.AssociateLabelPadding = 0
        Me.qtxtYr6.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtYr6.AssociateLabelText = Nothing
        Me.qtxtYr6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr6.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr6.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtYr6.ChangeBackColorOnFocus = True
        Me.qtxtYr6.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtYr6.Editable = True
        Me.qtxtYr6.EnforceLowerCase = False
        Me.qtxtYr6.EnforceNormalCase = False
        Me.qtxtYr6.EnforceUpperCase = False
        Me.qtxtYr6.HasAssociateLabel = False
        Me.qtxtYr6.Location = New System.Drawing.Point(242, 128)
        Me.qtxtYr6.MaxLength = 2
        Me.qtxtYr6.MoneyPrecision = 2
        Me.qtxtYr6.Name = "qtxtYr6"
        Me.qtxtYr6.Size = New System.Drawing.Size(30, 20)
        Me.qtxtYr6.TabIndex = 469
        '
        'qtxtMo6
        '
        Me.qtxtMo6.AllowNegativeNumbers = False
        Me.qtxtMo6.AssociateLabel = Nothing
        Me.qtxtMo6.AssociateLabelAutoSize = False
        Me.qtxtMo6.AssociateLabelHighlightOnFocus = False
        Me.qtxtMo6.AssociateLabelPadding = 0
        Me.qtxtMo6.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtMo6.AssociateLabelText = Nothing
        Me.qtxtMo6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo6.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo6.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtMo6.ChangeBackColorOnFocus = True
        Me.qtxtMo6.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtMo6.Editable = True
        Me.qtxtMo6.EnforceLowerCase = False
        Me.qtxtMo6.EnforceNormalCase = False
        Me.qtxtMo6.EnforceUpperCase = False
        Me.qtxtMo6.HasAssociateLabel = False
        Me.qtxtMo6.Location = New System.Drawing.Point(196, 128)
        Me.qtxtMo6.MaxLength = 2
        Me.qtxtMo6.MoneyPrecision = 2
        Me.qtxtMo6.Name = "qtxtMo6"
        Me.qtxtMo6.Size = New System.Drawing.Size(30, 20)
        Me.qtxtMo6.TabIndex = 468
        '
        'lblDash6
        '
        Me.lblDash6.AutoSize = True
        Me.lblDash6.BorderColor = System.Drawing.Color.Blue
        Me.lblDash6.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblDash6.BorderWidth = CType(1.3!, Single)
        Me.lblDash6.Location = New System.Drawing.Point(318, 131)
        Me.lblDash6.Name = "lblDash6"
        Me.lblDash6.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblDash6.Size = New System.Drawing.Size(10, 13)
        Me.lblDash6.TabIndex = 557
        Me.lblDash6.Text = "-"
        Me.lblDash6.WillDrawBorder = True
        '
        'qtxtTo6
        '
        Me.qtxtTo6.AllowNegativeNumbers = False
        Me.qtxtTo6.AssociateLabel = Nothing
        Me.qtxtTo6.AssociateLabelAutoSize = False
        Me.qtxtTo6.AssociateLabelHighlightOnFocus = False
        Me.qtxtTo6.AssociateLabelPadding = 0
        Me.qtxtTo6.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtTo6.AssociateLabelText = Nothing
        Me.qtxtTo6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo6.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo6.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtTo6.ChangeBackColorOnFocus = True
        Me.qtxtTo6.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtTo6.Editable = True
        Me.qtxtTo6.EnforceLowerCase = False
        Me.qtxtTo6.EnforceNormalCase = False
        Me.qtxtTo6.EnforceUpperCase = False
        Me.qtxtTo6.HasAssociateLabel = False
        Me.qtxtTo6.Location = New System.Drawing.Point(330, 128)
        Me.qtxtTo6.MaxLength = 2
        Me.qtxtTo6.MoneyPrecision = 2
        Me.qtxtTo6.Name = "qtxtTo6"
        Me.qtxtTo6.Size = New System.Drawing.Size(30, 20)
        Me.qtxtTo6.TabIndex = 471
        '
        'qtxtFrom6
        '
        Me.qtxtFrom6.AllowNegativeNumbers = False
        Me.qtxtFrom6.AssociateLabel = Nothing
        Me.qtxtFrom6.AssociateLabelAutoSize = False
        Me.qtxtFrom6.AssociateLabelHighlightOnFocus = False
        Me.qtxtFrom6.AssociateLabelPadding = 0
        Me.qtxtFrom6.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtFrom6.AssociateLabelText = Nothing
        Me.qtxtFrom6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom6.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom6.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtFrom6.ChangeBackColorOnFocus = True
        Me.qtxtFrom6.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtFrom6.Editable = True
        Me.qtxtFrom6.EnforceLowerCase = False
        Me.qtxtFrom6.EnforceNormalCase = False
        Me.qtxtFrom6.EnforceUpperCase = False
        Me.qtxtFrom6.HasAssociateLabel = False
        Me.qtxtFrom6.Location = New System.Drawing.Point(286, 128)
        Me.qtxtFrom6.MaxLength = 2
        Me.qtxtFrom6.MoneyPrecision = 2
        Me.qtxtFrom6.Name = "qtxtFrom6"
        Me.qtxtFrom6.Size = New System.Drawing.Size(30, 20)
        Me.qtxtFrom6.TabIndex = 470
        '
        'lblSlash4
        '
        Me.lblSlash4.AutoSize = True
        Me.lblSlash4.BorderColor = System.Drawing.Color.Blue
        Me.lblSlash4.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblSlash4.BorderWidth = CType(1.3!, Single)
        Me.lblSlash4.Location = New System.Drawing.Point(228, 105)
        Me.lblSlash4.Name = "lblSlash4"
        Me.lblSlash4.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblSlash4.Size = New System.Drawing.Size(12, 13)
        Me.lblSlash4.TabIndex = 556
        Me.lblSlash4.Text = "/"
        Me.lblSlash4.WillDrawBorder = True
        '
        'qtxtYr4
        '
        Me.qtxtYr4.AllowNegativeNumbers = False
        Me.qtxtYr4.AssociateLabel = Nothing
        Me.qtxtYr4.AssociateLabelAutoSize = False
        Me.qtxtYr4.AssociateLabelHighlightOnFocus = False
        Me.qtxtYr4.AssociateLabelPadding = 0
        Me.qtxtYr4.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtYr4.AssociateLabelText = Nothing
        Me.qtxtYr4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr4.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr4.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtYr4.ChangeBackColorOnFocus = True
        Me.qtxtYr4.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtYr4.Editable = True
        Me.qtxtYr4.EnforceLowerCase = False
        Me.qtxtYr4.EnforceNormalCase = False
        Me.qtxtYr4.EnforceUpperCase = False
        Me.qtxtYr4.HasAssociateLabel = False
        Me.qtxtYr4.Location = New System.Drawing.Point(242, 102)
        Me.qtxtYr4.MaxLength = 2
        Me.qtxtYr4.MoneyPrecision = 2
        Me.qtxtYr4.Name = "qtxtYr4"
        Me.qtxtYr4.Size = New System.Drawing.Size(30, 20)
        Me.qtxtYr4.TabIndex = 461
        '
        'qtxtMo4
        '
        Me.qtxtMo4.AllowNegativeNumbers = False
        Me.qtxtMo4.AssociateLabel = Nothing
        Me.qtxtMo4.AssociateLabelAutoSize = False
        Me.qtxtMo4.AssociateLabelHighlightOnFocus = False
        Me.qtxtMo4.AssociateLabelPadding = 0
        Me.qtxtMo4.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtMo4.AssociateLabelText = Nothing
        Me.qtxtMo4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo4.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo4.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtMo4.ChangeBackColorOnFocus = True
        Me.qtxtMo4.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtMo4.Editable = True
        Me.qtxtMo4.EnforceLowerCase = False
        Me.qtxtMo4.EnforceNormalCase = False
        Me.qtxtMo4.EnforceUpperCase = False
        Me.qtxtMo4.HasAssociateLabel = False
        Me.qtxtMo4.Location = New System.Drawing.Point(196, 102)
        Me.qtxtMo4.MaxLength = 2
        Me.qtxtMo4.MoneyPrecision = 2
        Me.qtxtMo4.Name = "qtxtMo4"
        Me.qtxtMo4.Size = New System.Drawing.Size(30, 20)
        Me.qtxtMo4.TabIndex = 460
        '
        'lblDash4
        '
        Me.lblDash4.AutoSize = True
        Me.lblDash4.BorderColor = System.Drawing.Color.Blue
        Me.lblDash4.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblDash4.BorderWidth = CType(1.3!, Single)
        Me.lblDash4.Location = New System.Drawing.Point(318, 105)
        Me.lblDash4.Name = "lblDash4"
        Me.lblDash4.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblDash4.Size = New System.Drawing.Size(10, 13)
        Me.lblDash4.TabIndex = 555
        Me.lblDash4.Text = "-"
        Me.lblDash4.WillDrawBorder = True
        '
        'qtxtTo4
        '
        Me.qtxtTo4.AllowNegativeNumbers = False
        Me.qtxtTo4.AssociateLabel = Nothing
        Me.qtxtTo4.AssociateLabelAutoSize = False
        Me.qtxtTo4.AssociateLabelHighlightOnFocus = False
        Me.qtxtTo4.AssociateLabelPadding = 0
        Me.qtxtTo4.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtTo4.AssociateLabelText = Nothing
        Me.qtxtTo4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo4.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo4.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtTo4.ChangeBackColorOnFocus = True
        Me.qtxtTo4.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtTo4.Editable = True
        Me.qtxtTo4.EnforceLowerCase = False
        Me.qtxtTo4.EnforceNormalCase = False
        Me.qtxtTo4.EnforceUpperCase = False
        Me.qtxtTo4.HasAssociateLabel = False
        Me.qtxtTo4.Location = New System.Drawing.Point(330, 102)
        Me.qtxtTo4.MaxLength = 2
        Me.qtxtTo4.MoneyPrecision = 2
        Me.qtxtTo4.Name = "qtxtTo4"
        Me.qtxtTo4.Size = New System.Drawing.Size(30, 20)
        Me.qtxtTo4.TabIndex = 463
        '
        'qtxtFrom4
        '
        Me.qtxtFrom4.AllowNegativeNumbers = False
        Me.qtxtFrom4.AssociateLabel = Nothing
        Me.qtxtFrom4.AssociateLabelAutoSize = False
        Me.qtxtFrom4.AssociateLabelHighlightOnFocus = False
        Me.qtxtFrom4.AssociateLabelPadding = 0
        Me.qtxtFrom4.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtFrom4.AssociateLabelText = Nothing
        Me.qtxtFrom4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom4.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom4.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtFrom4.ChangeBackColorOnFocus = True
        Me.qtxtFrom4.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtFrom4.Editable = True
        Me.qtxtFrom4.EnforceLowerCase = False
        Me.qtxtFrom4.EnforceNormalCase = False
        Me.qtxtFrom4.EnforceUpperCase = False
        Me.qtxtFrom4.HasAssociateLabel = False
        Me.qtxtFrom4.Location = New System.Drawing.Point(286, 102)
        Me.qtxtFrom4.MaxLength = 2
        Me.qtxtFrom4.MoneyPrecision = 2
        Me.qtxtFrom4.Name = "qtxtFrom4"
        Me.qtxtFrom4.Size = New System.Drawing.Size(30, 20)
        Me.qtxtFrom4.TabIndex = 462
        '
        'lblCycle2
        '
        Me.lblCycle2.AutoSize = True
        Me.lblCycle2.BorderColor = System.Drawing.Color.Blue
        Me.lblCycle2.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblCycle2.BorderWidth = CType(1.3!, Single)
        Me.lblCycle2.Location = New System.Drawing.Point(279, 56)
        Me.lblCycle2.Name = "lblCycle2"
        Me.lblCycle2.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblCycle2.Size = New System.Drawing.Size(88, 13)
        Me.lblCycle2.TabIndex = 554
        Me.lblCycle2.Text = "Processing Cycle"
        Me.lblCycle2.WillDrawBorder = True
        '
        'lblSlash2
        '
        Me.lblSlash2.AutoSize = True
        Me.lblSlash2.BorderColor = System.Drawing.Color.Blue
        Me.lblSlash2.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblSlash2.BorderWidth = CType(1.3!, Single)
        Me.lblSlash2.Location = New System.Drawing.Point(228, 79)
        Me.lblSlash2.Name = "lblSlash2"
        Me.lblSlash2.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblSlash2.Size = New System.Drawing.Size(12, 13)
        Me.lblSlash2.TabIndex = 553
        Me.lblSlash2.Text = "/"
        Me.lblSlash2.WillDrawBorder = True
        '
        'qtxtYr2
        '
        Me.qtxtYr2.AllowNegativeNumbers = False
        Me.qtxtYr2.AssociateLabel = Nothing
        Me.qtxtYr2.AssociateLabelAutoSize = False
        Me.qtxtYr2.AssociateLabelHighlightOnFocus = False
        Me.qtxtYr2.AssociateLabelPadding = 0
        Me.qtxtYr2.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtYr2.AssociateLabelText = Nothing
        Me.qtxtYr2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr2.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr2.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtYr2.ChangeBackColorOnFocus = True
        Me.qtxtYr2.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtYr2.Editable = True
        Me.qtxtYr2.EnforceLowerCase = False
        Me.qtxtYr2.EnforceNormalCase = False
        Me.qtxtYr2.EnforceUpperCase = False
        Me.qtxtYr2.HasAssociateLabel = False
        Me.qtxtYr2.Location = New System.Drawing.Point(242, 76)
        Me.qtxtYr2.MaxLength = 2
        Me.qtxtYr2.MoneyPrecision = 2
        Me.qtxtYr2.Name = "qtxtYr2"
        Me.qtxtYr2.Size = New System.Drawing.Size(30, 20)
        Me.qtxtYr2.TabIndex = 453
        '
        'qtxtMo2
        '
        Me.qtxtMo2.AllowNegativeNumbers = False
        Me.qtxtMo2.AssociateLabel = Nothing
        Me.qtxtMo2.AssociateLabelAutoSize = False
        Me.qtxtMo2.AssociateLabelHighlightOnFocus = False
        Me.qtxtMo2.AssociateLabelPadding = 0
        Me.qtxtMo2.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtMo2.AssociateLabelText = Nothing
        Me.qtxtMo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo2.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo2.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtMo2.ChangeBackColorOnFocus = True
        Me.qtxtMo2.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtMo2.Editable = True
        Me.qtxtMo2.EnforceLowerCase = False
        Me.qtxtMo2.EnforceNormalCase = False
        Me.qtxtMo2.EnforceUpperCase = False
        Me.qtxtMo2.HasAssociateLabel = False
        Me.qtxtMo2.Location = New System.Drawing.Point(196, 76)
        Me.qtxtMo2.MaxLength = 2
        Me.qtxtMo2.MoneyPrecision = 2
        Me.qtxtMo2.Name = "qtxtMo2"
        Me.qtxtMo2.Size = New System.Drawing.Size(30, 20)
        Me.qtxtMo2.TabIndex = 452
        '
        'lblMoYr2
        '
        Me.lblMoYr2.AutoSize = True
        Me.lblMoYr2.BorderColor = System.Drawing.Color.Blue
        Me.lblMoYr2.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblMoYr2.BorderWidth = CType(1.3!, Single)
        Me.lblMoYr2.Location = New System.Drawing.Point(202, 56)
        Me.lblMoYr2.Name = "lblMoYr2"
        Me.lblMoYr2.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblMoYr2.Size = New System.Drawing.Size(64, 13)
        Me.lblMoYr2.TabIndex = 552
        Me.lblMoYr2.Text = "Month/Year"
        Me.lblMoYr2.WillDrawBorder = True
        '
        'lblDash2
        '
        Me.lblDash2.AutoSize = True
        Me.lblDash2.BorderColor = System.Drawing.Color.Blue
        Me.lblDash2.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblDash2.BorderWidth = CType(1.3!, Single)
        Me.lblDash2.Location = New System.Drawing.Point(318, 79)
        Me.lblDash2.Name = "lblDash2"
        Me.lblDash2.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblDash2.Size = New System.Drawing.Size(10, 13)
        Me.lblDash2.TabIndex = 551
        Me.lblDash2.Text = "-"
        Me.lblDash2.WillDrawBorder = True
        '
        'qtxtTo2
        '
        Me.qtxtTo2.AllowNegativeNumbers = False
        Me.qtxtTo2.AssociateLabel = Nothing
        Me.qtxtTo2.AssociateLabelAutoSize = False
        Me.qtxtTo2.AssociateLabelHighlightOnFocus = False
        Me.qtxtTo2.AssociateLabelPadding = 0
        Me.qtxtTo2.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtTo2.AssociateLabelText = Nothing
        Me.qtxtTo2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo2.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo2.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtTo2.ChangeBackColorOnFocus = True
        Me.qtxtTo2.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtTo2.Editable = True
        Me.qtxtTo2.EnforceLowerCase = False
        Me.qtxtTo2.EnforceNormalCase = False
        Me.qtxtTo2.EnforceUpperCase = False
        Me.qtxtTo2.HasAssociateLabel = False
        Me.qtxtTo2.Location = New System.Drawing.Point(330, 76)
        Me.qtxtTo2.MaxLength = 2
        Me.qtxtTo2.MoneyPrecision = 2
        Me.qtxtTo2.Name = "qtxtTo2"
        Me.qtxtTo2.Size = New System.Drawing.Size(30, 20)
        Me.qtxtTo2.TabIndex = 455
        '
        'qtxtFrom2
        '
        Me.qtxtFrom2.AllowNegativeNumbers = False
        Me.qtxtFrom2.AssociateLabel = Nothing
        Me.qtxtFrom2.AssociateLabelAutoSize = False
        Me.qtxtFrom2.AssociateLabelHighlightOnFocus = False
        Me.qtxtFrom2.AssociateLabelPadding = 0
        Me.qtxtFrom2.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtFrom2.AssociateLabelText = Nothing
        Me.qtxtFrom2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom2.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom2.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtFrom2.ChangeBackColorOnFocus = True
        Me.qtxtFrom2.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtFrom2.Editable = True
        Me.qtxtFrom2.EnforceLowerCase = False
        Me.qtxtFrom2.EnforceNormalCase = False
        Me.qtxtFrom2.EnforceUpperCase = False
        Me.qtxtFrom2.HasAssociateLabel = False
        Me.qtxtFrom2.Location = New System.Drawing.Point(286, 76)
        Me.qtxtFrom2.MaxLength = 2
        Me.qtxtFrom2.MoneyPrecision = 2
        Me.qtxtFrom2.Name = "qtxtFrom2"
        Me.qtxtFrom2.Size = New System.Drawing.Size(30, 20)
        Me.qtxtFrom2.TabIndex = 454
        '
        'lblSlash19
        '
        Me.lblSlash19.AutoSize = True
        Me.lblSlash19.BorderColor = System.Drawing.Color.Blue
        Me.lblSlash19.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblSlash19.BorderWidth = CType(1.3!, Single)
        Me.lblSlash19.Location = New System.Drawing.Point(43, 313)
        Me.lblSlash19.Name = "lblSlash19"
        Me.lblSlash19.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblSlash19.Size = New System.Drawing.Size(12, 13)
        Me.lblSlash19.TabIndex = 550
        Me.lblSlash19.Text = "/"
        Me.lblSlash19.WillDrawBorder = True
        '
        'qtxtYr19
        '
        Me.qtxtYr19.AllowNegativeNumbers = False
        Me.qtxtYr19.AssociateLabel = Nothing
        Me.qtxtYr19.AssociateLabelAutoSize = False
        Me.qtxtYr19.AssociateLabelHighlightOnFocus = False
        Me.qtxtYr19.AssociateLabelPadding = 0
        Me.qtxtYr19.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtYr19.AssociateLabelText = Nothing
        Me.qtxtYr19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr19.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr19.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtYr19.ChangeBackColorOnFocus = True
        Me.qtxtYr19.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtYr19.Editable = True
        Me.qtxtYr19.EnforceLowerCase = False
        Me.qtxtYr19.EnforceNormalCase = False
        Me.qtxtYr19.EnforceUpperCase = False
        Me.qtxtYr19.HasAssociateLabel = False
        Me.qtxtYr19.Location = New System.Drawing.Point(57, 310)
        Me.qtxtYr19.MaxLength = 2
        Me.qtxtYr19.MoneyPrecision = 2
        Me.qtxtYr19.Name = "qtxtYr19"
        Me.qtxtYr19.Size = New System.Drawing.Size(30, 20)
        Me.qtxtYr19.TabIndex = 521
        '
        'qtxtMo19
        '
        Me.qtxtMo19.AllowNegativeNumbers = False
        Me.qtxtMo19.AssociateLabel = Nothing
        Me.qtxtMo19.AssociateLabelAutoSize = False
        Me.qtxtMo19.AssociateLabelHighlightOnFocus = False
        Me.qtxtMo19.AssociateLabelPadding = 0
        Me.qtxtMo19.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtMo19.AssociateLabelText = Nothing
        Me.qtxtMo19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo19.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo19.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtMo19.ChangeBackColorOnFocus = True
        Me.qtxtMo19.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtMo19.Editable = True
        Me.qtxtMo19.EnforceLowerCase = False
        Me.qtxtMo19.EnforceNormalCase = False
        Me.qtxtMo19.EnforceUpperCase = False
        Me.qtxtMo19.HasAssociateLabel = False
        Me.qtxtMo19.Location = New System.Drawing.Point(11, 310)
        Me.qtxtMo19.MaxLength = 2
        Me.qtxtMo19.MoneyPrecision = 2
        Me.qtxtMo19.Name = "qtxtMo19"
        Me.qtxtMo19.Size = New System.Drawing.Size(30, 20)
        Me.qtxtMo19.TabIndex = 520
        '
        'lblDash19
        '
        Me.lblDash19.AutoSize = True
        Me.lblDash19.BorderColor = System.Drawing.Color.Blue
        Me.lblDash19.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblDash19.BorderWidth = CType(1.3!, Single)
        Me.lblDash19.Location = New System.Drawing.Point(133, 313)
        Me.lblDash19.Name = "lblDash19"
        Me.lblDash19.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblDash19.Size = New System.Drawing.Size(10, 13)
        Me.lblDash19.TabIndex = 549
        Me.lblDash19.Text = "-"
        Me.lblDash19.WillDrawBorder = True
        '
        'qtxtTo19
        '
        Me.qtxtTo19.AllowNegativeNumbers = False
        Me.qtxtTo19.AssociateLabel = Nothing
        Me.qtxtTo19.AssociateLabelAutoSize = False
        Me.qtxtTo19.AssociateLabelHighlightOnFocus = False
        Me.qtxtTo19.AssociateLabelPadding = 0
        Me.qtxtTo19.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtTo19.AssociateLabelText = Nothing
        Me.qtxtTo19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo19.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo19.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtTo19.ChangeBackColorOnFocus = True
        Me.qtxtTo19.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtTo19.Editable = True
        Me.qtxtTo19.EnforceLowerCase = False
        Me.qtxtTo19.EnforceNormalCase = False
        Me.qtxtTo19.EnforceUpperCase = False
        Me.qtxtTo19.HasAssociateLabel = False
        Me.qtxtTo19.Location = New System.Drawing.Point(145, 310)
        Me.qtxtTo19.MaxLength = 2
        Me.qtxtTo19.MoneyPrecision = 2
        Me.qtxtTo19.Name = "qtxtTo19"
        Me.qtxtTo19.Size = New System.Drawing.Size(30, 20)
        Me.qtxtTo19.TabIndex = 523
        '
        'qtxtFrom19
        '
        Me.qtxtFrom19.AllowNegativeNumbers = False
        Me.qtxtFrom19.AssociateLabel = Nothing
        Me.qtxtFrom19.AssociateLabelAutoSize = False
        Me.qtxtFrom19.AssociateLabelHighlightOnFocus = False
        Me.qtxtFrom19.AssociateLabelPadding = 0
        Me.qtxtFrom19.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtFrom19.AssociateLabelText = Nothing
        Me.qtxtFrom19.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom19.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom19.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtFrom19.ChangeBackColorOnFocus = True
        Me.qtxtFrom19.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtFrom19.Editable = True
        Me.qtxtFrom19.EnforceLowerCase = False
        Me.qtxtFrom19.EnforceNormalCase = False
        Me.qtxtFrom19.EnforceUpperCase = False
        Me.qtxtFrom19.HasAssociateLabel = False
        Me.qtxtFrom19.Location = New System.Drawing.Point(101, 310)
        Me.qtxtFrom19.MaxLength = 2
        Me.qtxtFrom19.MoneyPrecision = 2
        Me.qtxtFrom19.Name = "qtxtFrom19"
        Me.qtxtFrom19.Size = New System.Drawing.Size(30, 20)
        Me.qtxtFrom19.TabIndex = 522
        '
        'lblSlash17
        '
        Me.lblSlash17.AutoSize = True
        Me.lblSlash17.BorderColor = System.Drawing.Color.Blue
        Me.lblSlash17.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblSlash17.BorderWidth = CType(1.3!, Single)
        Me.lblSlash17.Location = New System.Drawing.Point(43, 287)
        Me.lblSlash17.Name = "lblSlash17"
        Me.lblSlash17.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblSlash17.Size = New System.Drawing.Size(12, 13)
        Me.lblSlash17.TabIndex = 548
        Me.lblSlash17.Text = "/"
        Me.lblSlash17.WillDrawBorder = True
        '
        'qtxtYr17
        '
        Me.qtxtYr17.AllowNegativeNumbers = False
        Me.qtxtYr17.AssociateLabel = Nothing
        Me.qtxtYr17.AssociateLabelAutoSize = False
        Me.qtxtYr17.AssociateLabelHighlightOnFocus = False
        Me.qtxtYr17.AssociateLabelPadding = 0
        Me.qtxtYr17.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtYr17.AssociateLabelText = Nothing
        Me.qtxtYr17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr17.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr17.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtYr17.ChangeBackColorOnFocus = True
        Me.qtxtYr17.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtYr17.Editable = True
        Me.qtxtYr17.EnforceLowerCase = False
        Me.qtxtYr17.EnforceNormalCase = False
        Me.qtxtYr17.EnforceUpperCase = False
        Me.qtxtYr17.HasAssociateLabel = False
        Me.qtxtYr17.Location = New System.Drawing.Point(57, 284)
        Me.qtxtYr17.MaxLength = 2
        Me.qtxtYr17.MoneyPrecision = 2
        Me.qtxtYr17.Name = "qtxtYr17"
        Me.qtxtYr17.Size = New System.Drawing.Size(30, 20)
        Me.qtxtYr17.TabIndex = 513
        '
        'qtxtMo17
        '
        Me.qtxtMo17.AllowNegativeNumbers = False
        Me.qtxtMo17.AssociateLabel = Nothing
        Me.qtxtMo17.AssociateLabelAutoSize = False
        Me.qtxtMo17.AssociateLabelHighlightOnFocus = False
        Me.qtxtMo17.AssociateLabelPadding = 0
        Me.qtxtMo17.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtMo17.AssociateLabelText = Nothing
        Me.qtxtMo17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo17.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo17.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtMo17.ChangeBackColorOnFocus = True
        Me.qtxtMo17.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtMo17.Editable = True
        Me.qtxtMo17.EnforceLowerCase = False
        Me.qtxtMo17.EnforceNormalCase = False
        Me.qtxtMo17.EnforceUpperCase = False
        Me.qtxtMo17.HasAssociateLabel = False
        Me.qtxtMo17.Location = New System.Drawing.Point(11, 284)
        Me.qtxtMo17.MaxLength = 2
        Me.qtxtMo17.MoneyPrecision = 2
        Me.qtxtMo17.Name = "qtxtMo17"
        Me.qtxtMo17.Size = New System.Drawing.Size(30, 20)
        Me.qtxtMo17.TabIndex = 512
        '
        'lblDash17
        '
        Me.lblDash17.AutoSize = True
        Me.lblDash17.BorderColor = System.Drawing.Color.Blue
        Me.lblDash17.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblDash17.BorderWidth = CType(1.3!, Single)
        Me.lblDash17.Location = New System.Drawing.Point(133, 287)
        Me.lblDash17.Name = "lblDash17"
        Me.lblDash17.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblDash17.Size = New System.Drawing.Size(10, 13)
        Me.lblDash17.TabIndex = 547
        Me.lblDash17.Text = "-"
        Me.lblDash17.WillDrawBorder = True
        '
        'qtxtTo17
        '
        Me.qtxtTo17.AllowNegativeNumbers = False
        Me.qtxtTo17.AssociateLabel = Nothing
        Me.qtxtTo17.AssociateLabelAutoSize = False
        Me.qtxtTo17.AssociateLabelHighlightOnFocus = False
        Me.qtxtTo17.AssociateLabelPadding = 0
        Me.qtxtTo17.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtTo17.AssociateLabelText = Nothing
        Me.qtxtTo17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo17.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo17.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtTo17.ChangeBackColorOnFocus = True
        Me.qtxtTo17.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtTo17.Editable = True
        Me.qtxtTo17.EnforceLowerCase = False
        Me.qtxtTo17.EnforceNormalCase = False
        Me.qtxtTo17.EnforceUpperCase = False
        Me.qtxtTo17.HasAssociateLabel = False
        Me.qtxtTo17.Location = New System.Drawing.Point(145, 284)
        Me.qtxtTo17.MaxLength = 2
        Me.qtxtTo17.MoneyPrecision = 2
        Me.qtxtTo17.Name = "qtxtTo17"
        Me.qtxtTo17.Size = New System.Drawing.Size(30, 20)
        Me.qtxtTo17.TabIndex = 515
        '
        'qtxtFrom17
        '
        Me.qtxtFrom17.AllowNegativeNumbers = False
        Me.qtxtFrom17.AssociateLabel = Nothing
        Me.qtxtFrom17.AssociateLabelAutoSize = False
        Me.qtxtFrom17.AssociateLabelHighlightOnFocus = False
        Me.qtxtFrom17.AssociateLabelPadding = 0
        Me.qtxtFrom17.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtFrom17.AssociateLabelText = Nothing
        Me.qtxtFrom17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom17.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom17.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtFrom17.ChangeBackColorOnFocus = True
        Me.qtxtFrom17.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtFrom17.Editable = True
        Me.qtxtFrom17.EnforceLowerCase = False
        Me.qtxtFrom17.EnforceNormalCase = False
        Me.qtxtFrom17.EnforceUpperCase = False
        Me.qtxtFrom17.HasAssociateLabel = False
        Me.qtxtFrom17.Location = New System.Drawing.Point(101, 284)
        Me.qtxtFrom17.MaxLength = 2
        Me.qtxtFrom17.MoneyPrecision = 2
        Me.qtxtFrom17.Name = "qtxtFrom17"
        Me.qtxtFrom17.Size = New System.Drawing.Size(30, 20)
        Me.qtxtFrom17.TabIndex = 514
        '
        'lblSlash15
        '
        Me.lblSlash15.AutoSize = True
        Me.lblSlash15.BorderColor = System.Drawing.Color.Blue
        Me.lblSlash15.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblSlash15.BorderWidth = CType(1.3!, Single)
        Me.lblSlash15.Location = New System.Drawing.Point(43, 261)
        Me.lblSlash15.Name = "lblSlash15"
        Me.lblSlash15.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblSlash15.Size = New System.Drawing.Size(12, 13)
        Me.lblSlash15.TabIndex = 546
        Me.lblSlash15.Text = "/"
        Me.lblSlash15.WillDrawBorder = True
        '
        'qtxtYr15
        '
        Me.qtxtYr15.AllowNegativeNumbers = False
        Me.qtxtYr15.AssociateLabel = Nothing
        Me.qtxtYr15.AssociateLabelAutoSize = False
        Me.qtxtYr15.AssociateLabelHighlightOnFocus = False
        Me.qtxtYr15.AssociateLabelPadding = 0
        Me.qtxtYr15.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtYr15.AssociateLabelText = Nothing
        Me.qtxtYr15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr15.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr15.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtYr15.ChangeBackColorOnFocus = True
        Me.qtxtYr15.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtYr15.Editable = True
        Me.qtxtYr15.EnforceLowerCase = False
        Me.qtxtYr15.EnforceNormalCase = False
        Me.qtxtYr15.EnforceUpperCase = False
        Me.qtxtYr15.HasAssociateLabel = False
        Me.qtxtYr15.Location = New System.Drawing.Point(57, 258)
        Me.qtxtYr15.MaxLength = 2
        Me.qtxtYr15.MoneyPrecision = 2
        Me.qtxtYr15.Name = "qtxtYr15"
        Me.qtxtYr15.Size = New System.Drawing.Size(30, 20)
        Me.qtxtYr15.TabIndex = 505
        '
        'qtxtMo15
        '
        Me.qtxtMo15.AllowNegativeNumbers = False
        Me.qtxtMo15.AssociateLabel = Nothing
        Me.qtxtMo15.AssociateLabelAutoSize = False
        Me.qtxtMo15.AssociateLabelHighlightOnFocus = False
        Me.qtxtMo15.AssociateLabelPadding = 0
        Me.qtxtMo15.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtMo15.AssociateLabelText = Nothing
        Me.qtxtMo15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo15.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo15.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtMo15.ChangeBackColorOnFocus = True
        Me.qtxtMo15.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtMo15.Editable = True
        Me.qtxtMo15.EnforceLowerCase = False
        Me.qtxtMo15.EnforceNormalCase = False
        Me.qtxtMo15.EnforceUpperCase = False
        Me.qtxtMo15.HasAssociateLabel = False
        Me.qtxtMo15.Location = New System.Drawing.Point(11, 258)
        Me.qtxtMo15.MaxLength = 2
        Me.qtxtMo15.MoneyPrecision = 2
        Me.qtxtMo15.Name = "qtxtMo15"
        Me.qtxtMo15.Size = New System.Drawing.Size(30, 20)
        Me.qtxtMo15.TabIndex = 504
        '
        'lblDash15
        '
        Me.lblDash15.AutoSize = True
        Me.lblDash15.BorderColor = System.Drawing.Color.Blue
        Me.lblDash15.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblDash15.BorderWidth = CType(1.3!, Single)
        Me.lblDash15.Location = New System.Drawing.Point(133, 261)
        Me.lblDash15.Name = "lblDash15"
        Me.lblDash15.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblDash15.Size = New System.Drawing.Size(10, 13)
        Me.lblDash15.TabIndex = 545
        Me.lblDash15.Text = "-"
        Me.lblDash15.WillDrawBorder = True
        '
        'qtxtTo15
        '
        Me.qtxtTo15.AllowNegativeNumbers = False
        Me.qtxtTo15.AssociateLabel = Nothing
        Me.qtxtTo15.AssociateLabelAutoSize = False
        Me.qtxtTo15.AssociateLabelHighlightOnFocus = False
        Me.qtxtTo15.AssociateLabelPadding = 0
        Me.qtxtTo15.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtTo15.AssociateLabelText = Nothing
        Me.qtxtTo15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo15.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo15.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtTo15.ChangeBackColorOnFocus = True
        Me.qtxtTo15.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtTo15.Editable = True
        Me.qtxtTo15.EnforceLowerCase = False
        Me.qtxtTo15.EnforceNormalCase = False
        Me.qtxtTo15.EnforceUpperCase = False
        Me.qtxtTo15.HasAssociateLabel = False
        Me.qtxtTo15.Location = New System.Drawing.Point(145, 258)
        Me.qtxtTo15.MaxLength = 2
        Me.qtxtTo15.MoneyPrecision = 2
        Me.qtxtTo15.Name = "qtxtTo15"
        Me.qtxtTo15.Size = New System.Drawing.Size(30, 20)
        Me.qtxtTo15.TabIndex = 507
        '
        'qtxtFrom15
        '
        Me.qtxtFrom15.AllowNegativeNumbers = False
        Me.qtxtFrom15.AssociateLabel = Nothing
        Me.qtxtFrom15.AssociateLabelAutoSize = False
        Me.qtxtFrom15.AssociateLabelHighlightOnFocus = False
        Me.qtxtFrom15.AssociateLabelPadding = 0
        Me.qtxtFrom15.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtFrom15.AssociateLabelText = Nothing
        Me.qtxtFrom15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom15.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom15.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtFrom15.ChangeBackColorOnFocus = True
        Me.qtxtFrom15.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtFrom15.Editable = True
        Me.qtxtFrom15.EnforceLowerCase = False
        Me.qtxtFrom15.EnforceNormalCase = False
        Me.qtxtFrom15.EnforceUpperCase = False
        Me.qtxtFrom15.HasAssociateLabel = False
        Me.qtxtFrom15.Location = New System.Drawing.Point(101, 258)
        Me.qtxtFrom15.MaxLength = 2
        Me.qtxtFrom15.MoneyPrecision = 2
        Me.qtxtFrom15.Name = "qtxtFrom15"
        Me.qtxtFrom15.Size = New System.Drawing.Size(30, 20)
        Me.qtxtFrom15.TabIndex = 506
        '
        'lblSlash13
        '
        Me.lblSlash13.AutoSize = True
        Me.lblSlash13.BorderColor = System.Drawing.Color.Blue
        Me.lblSlash13.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblSlash13.BorderWidth = CType(1.3!, Single)
        Me.lblSlash13.Location = New System.Drawing.Point(43, 235)
        Me.lblSlash13.Name = "lblSlash13"
        Me.lblSlash13.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblSlash13.Size = New System.Drawing.Size(12, 13)
        Me.lblSlash13.TabIndex = 544
        Me.lblSlash13.Text = "/"
        Me.lblSlash13.WillDrawBorder = True
        '
        'qtxtYr13
        '
        Me.qtxtYr13.AllowNegativeNumbers = False
        Me.qtxtYr13.AssociateLabel = Nothing
        Me.qtxtYr13.AssociateLabelAutoSize = False
        Me.qtxtYr13.AssociateLabelHighlightOnFocus = False
        Me.qtxtYr13.AssociateLabelPadding = 0
        Me.qtxtYr13.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtYr13.AssociateLabelText = Nothing
        Me.qtxtYr13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr13.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr13.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtYr13.ChangeBackColorOnFocus = True
        Me.qtxtYr13.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtYr13.Editable = True
        Me.qtxtYr13.EnforceLowerCase = False
        Me.qtxtYr13.EnforceNormalCase = False
        Me.qtxtYr13.EnforceUpperCase = False
        Me.qtxtYr13.HasAssociateLabel = False
        Me.qtxtYr13.Location = New System.Drawing.Point(57, 232)
        Me.qtxtYr13.MaxLength = 2
        Me.qtxtYr13.MoneyPrecision = 2
        Me.qtxtYr13.Name = "qtxtYr13"
        Me.qtxtYr13.Size = New System.Drawing.Size(30, 20)
        Me.qtxtYr13.TabIndex = 497
        '
        'qtxtMo13
        '
        Me.qtxtMo13.AllowNegativeNumbers = False
        Me.qtxtMo13.AssociateLabel = Nothing
        Me.qtxtMo13.AssociateLabelAutoSize = False
        Me.qtxtMo13.AssociateLabelHighlightOnFocus = False
        Me.qtxtMo13.AssociateLabelPadding = 0
        Me.qtxtMo13.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtMo13.AssociateLabelText = Nothing
        Me.qtxtMo13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo13.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo13.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtMo13.ChangeBackColorOnFocus = True
        Me.qtxtMo13.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtMo13.Editable = True
        Me.qtxtMo13.EnforceLowerCase = False
        Me.qtxtMo13.EnforceNormalCase = False
        Me.qtxtMo13.EnforceUpperCase = False
        Me.qtxtMo13.HasAssociateLabel = False
        Me.qtxtMo13.Location = New System.Drawing.Point(11, 232)
        Me.qtxtMo13.MaxLength = 2
        Me.qtxtMo13.MoneyPrecision = 2
        Me.qtxtMo13.Name = "qtxtMo13"
        Me.qtxtMo13.Size = New System.Drawing.Size(30, 20)
        Me.qtxtMo13.TabIndex = 496
        '
        'lblDash13
        '
        Me.lblDash13.AutoSize = True
        Me.lblDash13.BorderColor = System.Drawing.Color.Blue
        Me.lblDash13.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblDash13.BorderWidth = CType(1.3!, Single)
        Me.lblDash13.Location = New System.Drawing.Point(133, 235)
        Me.lblDash13.Name = "lblDash13"
        Me.lblDash13.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblDash13.Size = New System.Drawing.Size(10, 13)
        Me.lblDash13.TabIndex = 543
        Me.lblDash13.Text = "-"
        Me.lblDash13.WillDrawBorder = True
        '
        'qtxtTo13
        '
        Me.qtxtTo13.AllowNegativeNumbers = False
        Me.qtxtTo13.AssociateLabel = Nothing
        Me.qtxtTo13.AssociateLabelAutoSize = False
        Me.qtxtTo13.AssociateLabelHighlightOnFocus = False
        Me.qtxtTo13.AssociateLabelPadding = 0
        Me.qtxtTo13.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtTo13.AssociateLabelText = Nothing
        Me.qtxtTo13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo13.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo13.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtTo13.ChangeBackColorOnFocus = True
        Me.qtxtTo13.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtTo13.Editable = True
        Me.qtxtTo13.EnforceLowerCase = False
        Me.qtxtTo13.EnforceNormalCase = False
        Me.qtxtTo13.EnforceUpperCase = False
        Me.qtxtTo13.HasAssociateLabel = False
        Me.qtxtTo13.Location = New System.Drawing.Point(145, 232)
        Me.qtxtTo13.MaxLength = 2
        Me.qtxtTo13.MoneyPrecision = 2
        Me.qtxtTo13.Name = "qtxtTo13"
        Me.qtxtTo13.Size = New System.Drawing.Size(30, 20)
        Me.qtxtTo13.TabIndex = 499
        '
        'qtxtFrom13
        '
        Me.qtxtFrom13.AllowNegativeNumbers = False
        Me.qtxtFrom13.AssociateLabel = Nothing
        Me.qtxtFrom13.AssociateLabelAutoSize = False
        Me.qtxtFrom13.AssociateLabelHighlightOnFocus = False
        Me.qtxtFrom13.AssociateLabelPadding = 0
        Me.qtxtFrom13.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtFrom13.AssociateLabelText = Nothing
        Me.qtxtFrom13.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom13.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom13.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtFrom13.ChangeBackColorOnFocus = True
        Me.qtxtFrom13.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtFrom13.Editable = True
        Me.qtxtFrom13.EnforceLowerCase = False
        Me.qtxtFrom13.EnforceNormalCase = False
        Me.qtxtFrom13.EnforceUpperCase = False
        Me.qtxtFrom13.HasAssociateLabel = False
        Me.qtxtFrom13.Location = New System.Drawing.Point(101, 232)
        Me.qtxtFrom13.MaxLength = 2
        Me.qtxtFrom13.MoneyPrecision = 2
        Me.qtxtFrom13.Name = "qtxtFrom13"
        Me.qtxtFrom13.Size = New System.Drawing.Size(30, 20)
        Me.qtxtFrom13.TabIndex = 498
        '
        'lblSlash11
        '
        Me.lblSlash11.AutoSize = True
        Me.lblSlash11.BorderColor = System.Drawing.Color.Blue
        Me.lblSlash11.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblSlash11.BorderWidth = CType(1.3!, Single)
        Me.lblSlash11.Location = New System.Drawing.Point(43, 209)
        Me.lblSlash11.Name = "lblSlash11"
        Me.lblSlash11.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblSlash11.Size = New System.Drawing.Size(12, 13)
        Me.lblSlash11.TabIndex = 542
        Me.lblSlash11.Text = "/"
        Me.lblSlash11.WillDrawBorder = True
        '
        'qtxtYr11
        '
        Me.qtxtYr11.AllowNegativeNumbers = False
        Me.qtxtYr11.AssociateLabel = Nothing
        Me.qtxtYr11.AssociateLabelAutoSize = False
        Me.qtxtYr11.AssociateLabelHighlightOnFocus = False
        Me.qtxtYr11.AssociateLabelPadding = 0
        Me.qtxtYr11.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtYr11.AssociateLabelText = Nothing
        Me.qtxtYr11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr11.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr11.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtYr11.ChangeBackColorOnFocus = True
        Me.qtxtYr11.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtYr11.Editable = True
        Me.qtxtYr11.EnforceLowerCase = False
        Me.qtxtYr11.EnforceNormalCase = False
        Me.qtxtYr11.EnforceUpperCase = False
        Me.qtxtYr11.HasAssociateLabel = False
        Me.qtxtYr11.Location = New System.Drawing.Point(57, 206)
        Me.qtxtYr11.MaxLength = 2
        Me.qtxtYr11.MoneyPrecision = 2
        Me.qtxtYr11.Name = "qtxtYr11"
        Me.qtxtYr11.Size = New System.Drawing.Size(30, 20)
        Me.qtxtYr11.TabIndex = 489
        '
        'qtxtMo11
        '
        Me.qtxtMo11.AllowNegativeNumbers = False
        Me.qtxtMo11.AssociateLabel = Nothing
        Me.qtxtMo11.AssociateLabelAutoSize = False
        Me.qtxtMo11.AssociateLabelHighlightOnFocus = False
        Me.qtxtMo11.AssociateLabelPadding = 0
        Me.qtxtMo11.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtMo11.AssociateLabelText = Nothing
        Me.qtxtMo11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo11.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo11.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtMo11.ChangeBackColorOnFocus = True
        Me.qtxtMo11.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtMo11.Editable = True
        Me.qtxtMo11.EnforceLowerCase = False
        Me.qtxtMo11.EnforceNormalCase = False
        Me.qtxtMo11.EnforceUpperCase = False
        Me.qtxtMo11.HasAssociateLabel = False
        Me.qtxtMo11.Location = New System.Drawing.Point(11, 206)
        Me.qtxtMo11.MaxLength = 2
        Me.qtxtMo11.MoneyPrecision = 2
        Me.qtxtMo11.Name = "qtxtMo11"
        Me.qtxtMo11.Size = New System.Drawing.Size(30, 20)
        Me.qtxtMo11.TabIndex = 488
        '
        'lblDash11
        '
        Me.lblDash11.AutoSize = True
        Me.lblDash11.BorderColor = System.Drawing.Color.Blue
        Me.lblDash11.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblDash11.BorderWidth = CType(1.3!, Single)
        Me.lblDash11.Location = New System.Drawing.Point(133, 209)
        Me.lblDash11.Name = "lblDash11"
        Me.lblDash11.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblDash11.Size = New System.Drawing.Size(10, 13)
        Me.lblDash11.TabIndex = 541
        Me.lblDash11.Text = "-"
        Me.lblDash11.WillDrawBorder = True
        '
        'qtxtTo11
        '
        Me.qtxtTo11.AllowNegativeNumbers = False
        Me.qtxtTo11.AssociateLabel = Nothing
        Me.qtxtTo11.AssociateLabelAutoSize = False
        Me.qtxtTo11.AssociateLabelHighlightOnFocus = False
        Me.qtxtTo11.AssociateLabelPadding = 0
        Me.qtxtTo11.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtTo11.AssociateLabelText = Nothing
        Me.qtxtTo11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo11.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo11.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtTo11.ChangeBackColorOnFocus = True
        Me.qtxtTo11.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtTo11.Editable = True
        Me.qtxtTo11.EnforceLowerCase = False
        Me.qtxtTo11.EnforceNormalCase = False
        Me.qtxtTo11.EnforceUpperCase = False
        Me.qtxtTo11.HasAssociateLabel = False
        Me.qtxtTo11.Location = New System.Drawing.Point(145, 206)
        Me.qtxtTo11.MaxLength = 2
        Me.qtxtTo11.MoneyPrecision = 2
        Me.qtxtTo11.Name = "qtxtTo11"
        Me.qtxtTo11.Size = New System.Drawing.Size(30, 20)
        Me.qtxtTo11.TabIndex = 491
        '
        'qtxtFrom11
        '
        Me.qtxtFrom11.AllowNegativeNumbers = False
        Me.qtxtFrom11.AssociateLabel = Nothing
        Me.qtxtFrom11.AssociateLabelAutoSize = False
        Me.qtxtFrom11.AssociateLabelHighlightOnFocus = False
        Me.qtxtFrom11.AssociateLabelPadding = 0
        Me.qtxtFrom11.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtFrom11.AssociateLabelText = Nothing
        Me.qtxtFrom11.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom11.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom11.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtFrom11.ChangeBackColorOnFocus = True
        Me.qtxtFrom11.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtFrom11.Editable = True
        Me.qtxtFrom11.EnforceLowerCase = False
        Me.qtxtFrom11.EnforceNormalCase = False
        Me.qtxtFrom11.EnforceUpperCase = False
        Me.qtxtFrom11.HasAssociateLabel = False
        Me.qtxtFrom11.Location = New System.Drawing.Point(101, 206)
        Me.qtxtFrom11.MaxLength = 2
        Me.qtxtFrom11.MoneyPrecision = 2
        Me.qtxtFrom11.Name = "qtxtFrom11"
        Me.qtxtFrom11.Size = New System.Drawing.Size(30, 20)
        Me.qtxtFrom11.TabIndex = 490
        '
        'lblSlash9
        '
        Me.lblSlash9.AutoSize = True
        Me.lblSlash9.BorderColor = System.Drawing.Color.Blue
        Me.lblSlash9.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblSlash9.BorderWidth = CType(1.3!, Single)
        Me.lblSlash9.Location = New System.Drawing.Point(43, 183)
        Me.lblSlash9.Name = "lblSlash9"
        Me.lblSlash9.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblSlash9.Size = New System.Drawing.Size(12, 13)
        Me.lblSlash9.TabIndex = 540
        Me.lblSlash9.Text = "/"
        Me.lblSlash9.WillDrawBorder = True
        '
        'qtxtYr9
        '
        Me.qtxtYr9.AllowNegativeNumbers = False
        Me.qtxtYr9.AssociateLabel = Nothing
        Me.qtxtYr9.AssociateLabelAutoSize = False
        Me.qtxtYr9.AssociateLabelHighlightOnFocus = False
        Me.qtxtYr9.AssociateLabelPadding = 0
        Me.qtxtYr9.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtYr9.AssociateLabelText = Nothing
        Me.qtxtYr9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr9.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr9.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtYr9.ChangeBackColorOnFocus = True
        Me.qtxtYr9.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtYr9.Editable = True
        Me.qtxtYr9.EnforceLowerCase = False
        Me.qtxtYr9.EnforceNormalCase = False
        Me.qtxtYr9.EnforceUpperCase = False
        Me.qtxtYr9.HasAssociateLabel = False
        Me.qtxtYr9.Location = New System.Drawing.Point(57, 180)
        Me.qtxtYr9.MaxLength = 2
        Me.qtxtYr9.MoneyPrecision = 2
        Me.qtxtYr9.Name = "qtxtYr9"
        Me.qtxtYr9.Size = New System.Drawing.Size(30, 20)
        Me.qtxtYr9.TabIndex = 481
        '
        'qtxtMo9
        '
        Me.qtxtMo9.AllowNegativeNumbers = False
        Me.qtxtMo9.AssociateLabel = Nothing
        Me.qtxtMo9.AssociateLabelAutoSize = False
        Me.qtxtMo9.AssociateLabelHighlightOnFocus = False
        Me.qtxtMo9.AssociateLabelPadding = 0
        Me.qtxtMo9.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtMo9.AssociateLabelText = Nothing
        Me.qtxtMo9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo9.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo9.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtMo9.ChangeBackColorOnFocus = True
        Me.qtxtMo9.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtMo9.Editable = True
        Me.qtxtMo9.EnforceLowerCase = False
        Me.qtxtMo9.EnforceNormalCase = False
        Me.qtxtMo9.EnforceUpperCase = False
        Me.qtxtMo9.HasAssociateLabel = False
        Me.qtxtMo9.Location = New System.Drawing.Point(11, 180)
        Me.qtxtMo9.MaxLength = 2
        Me.qtxtMo9.MoneyPrecision = 2
        Me.qtxtMo9.Name = "qtxtMo9"
        Me.qtxtMo9.Size = New System.Drawing.Size(30, 20)
        Me.qtxtMo9.TabIndex = 480
        '
        'lblDash9
        '
        Me.lblDash9.AutoSize = True
        Me.lblDash9.BorderColor = System.Drawing.Color.Blue
        Me.lblDash9.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblDash9.BorderWidth = CType(1.3!, Single)
        Me.lblDash9.Location = New System.Drawing.Point(133, 183)
        Me.lblDash9.Name = "lblDash9"
        Me.lblDash9.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblDash9.Size = New System.Drawing.Size(10, 13)
        Me.lblDash9.TabIndex = 539
        Me.lblDash9.Text = "-"
        Me.lblDash9.WillDrawBorder = True
        '
        'qtxtTo9
        '
        Me.qtxtTo9.AllowNegativeNumbers = False
        Me.qtxtTo9.AssociateLabel = Nothing
        Me.qtxtTo9.AssociateLabelAutoSize = False
        Me.qtxtTo9.AssociateLabelHighlightOnFocus = False
        Me.qtxtTo9.AssociateLabelPadding = 0
        Me.qtxtTo9.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtTo9.AssociateLabelText = Nothing
        Me.qtxtTo9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo9.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo9.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtTo9.ChangeBackColorOnFocus = True
        Me.qtxtTo9.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtTo9.Editable = True
        Me.qtxtTo9.EnforceLowerCase = False
        Me.qtxtTo9.EnforceNormalCase = False
        Me.qtxtTo9.EnforceUpperCase = False
        Me.qtxtTo9.HasAssociateLabel = False
        Me.qtxtTo9.Location = New System.Drawing.Point(145, 180)
        Me.qtxtTo9.MaxLength = 2
        Me.qtxtTo9.MoneyPrecision = 2
        Me.qtxtTo9.Name = "qtxtTo9"
        Me.qtxtTo9.Size = New System.Drawing.Size(30, 20)
        Me.qtxtTo9.TabIndex = 483
        '
        'qtxtFrom9
        '
        Me.qtxtFrom9.AllowNegativeNumbers = False
        Me.qtxtFrom9.AssociateLabel = Nothing
        Me.qtxtFrom9.AssociateLabelAutoSize = False
        Me.qtxtFrom9.AssociateLabelHighlightOnFocus = False
        Me.qtxtFrom9.AssociateLabelPadding = 0
        Me.qtxtFrom9.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtFrom9.AssociateLabelText = Nothing
        Me.qtxtFrom9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom9.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom9.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtFrom9.ChangeBackColorOnFocus = True
        Me.qtxtFrom9.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtFrom9.Editable = True
        Me.qtxtFrom9.EnforceLowerCase = False
        Me.qtxtFrom9.EnforceNormalCase = False
        Me.qtxtFrom9.EnforceUpperCase = False
        Me.qtxtFrom9.HasAssociateLabel = False
        Me.qtxtFrom9.Location = New System.Drawing.Point(101, 180)
        Me.qtxtFrom9.MaxLength = 2
        Me.qtxtFrom9.MoneyPrecision = 2
        Me.qtxtFrom9.Name = "qtxtFrom9"
        Me.qtxtFrom9.Size = New System.Drawing.Size(30, 20)
        Me.qtxtFrom9.TabIndex = 482
        '
        'lblSlash7
        '
        Me.lblSlash7.AutoSize = True
        Me.lblSlash7.BorderColor = System.Drawing.Color.Blue
        Me.lblSlash7.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblSlash7.BorderWidth = CType(1.3!, Single)
        Me.lblSlash7.Location = New System.Drawing.Point(43, 157)
        Me.lblSlash7.Name = "lblSlash7"
        Me.lblSlash7.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblSlash7.Size = New System.Drawing.Size(12, 13)
        Me.lblSlash7.TabIndex = 538
        Me.lblSlash7.Text = "/"
        Me.lblSlash7.WillDrawBorder = True
        '
        'qtxtYr7
        '
        Me.qtxtYr7.AllowNegativeNumbers = False
        Me.qtxtYr7.AssociateLabel = Nothing
        Me.qtxtYr7.AssociateLabelAutoSize = False
        Me.qtxtYr7.AssociateLabelHighlightOnFocus = False
        Me.qtxtYr7.AssociateLabelPadding = 0
        Me.qtxtYr7.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtYr7.AssociateLabelText = Nothing
        Me.qtxtYr7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr7.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr7.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtYr7.ChangeBackColorOnFocus = True
        Me.qtxtYr7.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtYr7.Editable = True
        Me.qtxtYr7.EnforceLowerCase = False
        Me.qtxtYr7.EnforceNormalCase = False
        Me.qtxtYr7.EnforceUpperCase = False
        Me.qtxtYr7.HasAssociateLabel = False
        Me.qtxtYr7.Location = New System.Drawing.Point(57, 154)
        Me.qtxtYr7.MaxLength = 2
        Me.qtxtYr7.MoneyPrecision = 2
        Me.qtxtYr7.Name = "qtxtYr7"
        Me.qtxtYr7.Size = New System.Drawing.Size(30, 20)
        Me.qtxtYr7.TabIndex = 473
        '
        'qtxtMo7
        '
        Me.qtxtMo7.AllowNegativeNumbers = False
        Me.qtxtMo7.AssociateLabel = Nothing
        Me.qtxtMo7.AssociateLabelAutoSize = False
        Me.qtxtMo7.AssociateLabelHighlightOnFocus = False
        Me.qtxtMo7.AssociateLabelPadding = 0
        Me.qtxtMo7.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtMo7.AssociateLabelText = Nothing
        Me.qtxtMo7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo7.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo7.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtMo7.ChangeBackColorOnFocus = True
        Me.qtxtMo7.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtMo7.Editable = True
        Me.qtxtMo7.EnforceLowerCase = False
        Me.qtxtMo7.EnforceNormalCase = False
        Me.qtxtMo7.EnforceUpperCase = False
        Me.qtxtMo7.HasAssociateLabel = False
        Me.qtxtMo7.Location = New System.Drawing.Point(11, 154)
        Me.qtxtMo7.MaxLength = 2
        Me.qtxtMo7.MoneyPrecision = 2
        Me.qtxtMo7.Name = "qtxtMo7"
        Me.qtxtMo7.Size = New System.Drawing.Size(30, 20)
        Me.qtxtMo7.TabIndex = 472
        '
        'lblDash7
        '
        Me.lblDash7.AutoSize = True
        Me.lblDash7.BorderColor = System.Drawing.Color.Blue
        Me.lblDash7.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblDash7.BorderWidth = CType(1.3!, Single)
        Me.lblDash7.Location = New System.Drawing.Point(133, 157)
        Me.lblDash7.Name = "lblDash7"
        Me.lblDash7.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblDash7.Size = New System.Drawing.Size(10, 13)
        Me.lblDash7.TabIndex = 537
        Me.lblDash7.Text = "-"
        Me.lblDash7.WillDrawBorder = True
        '
        'qtxtTo7
        '
        Me.qtxtTo7.AllowNegativeNumbers = False
        Me.qtxtTo7.AssociateLabel = Nothing
        Me.qtxtTo7.AssociateLabelAutoSize = False
        Me.qtxtTo7.AssociateLabelHighlightOnFocus = False
        Me.qtxtTo7.AssociateLabelPadding = 0
        Me.qtxtTo7.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtTo7.AssociateLabelText = Nothing
        Me.qtxtTo7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo7.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo7.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtTo7.ChangeBackColorOnFocus = True
        Me.qtxtTo7.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtTo7.Editable = True
        Me.qtxtTo7.EnforceLowerCase = False
        Me.qtxtTo7.EnforceNormalCase = False
        Me.qtxtTo7.EnforceUpperCase = False
        Me.qtxtTo7.HasAssociateLabel = False
        Me.qtxtTo7.Location = New System.Drawing.Point(145, 154)
        Me.qtxtTo7.MaxLength = 2
        Me.qtxtTo7.MoneyPrecision = 2
        Me.qtxtTo7.Name = "qtxtTo7"
        Me.qtxtTo7.Size = New System.Drawing.Size(30, 20)
        Me.qtxtTo7.TabIndex = 475
        '
        'qtxtFrom7
        '
        Me.qtxtFrom7.AllowNegativeNumbers = False
        Me.qtxtFrom7.AssociateLabel = Nothing
        Me.qtxtFrom7.AssociateLabelAutoSize = False
        Me.qtxtFrom7.AssociateLabelHighlightOnFocus = False
        Me.qtxtFrom7.AssociateLabelPadding = 0
        Me.qtxtFrom7.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtFrom7.AssociateLabelText = Nothing
        Me.qtxtFrom7.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom7.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom7.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtFrom7.ChangeBackColorOnFocus = True
        Me.qtxtFrom7.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtFrom7.Editable = True
        Me.qtxtFrom7.EnforceLowerCase = False
        Me.qtxtFrom7.EnforceNormalCase = False
        Me.qtxtFrom7.EnforceUpperCase = False
        Me.qtxtFrom7.HasAssociateLabel = False
        Me.qtxtFrom7.Location = New System.Drawing.Point(101, 154)
        Me.qtxtFrom7.MaxLength = 2
        Me.qtxtFrom7.MoneyPrecision = 2
        Me.qtxtFrom7.Name = "qtxtFrom7"
        Me.qtxtFrom7.Size = New System.Drawing.Size(30, 20)
        Me.qtxtFrom7.TabIndex = 474
        '
        'lblSlash5
        '
        Me.lblSlash5.AutoSize = True
        Me.lblSlash5.BorderColor = System.Drawing.Color.Blue
        Me.lblSlash5.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblSlash5.BorderWidth = CType(1.3!, Single)
        Me.lblSlash5.Location = New System.Drawing.Point(43, 131)
        Me.lblSlash5.Name = "lblSlash5"
        Me.lblSlash5.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblSlash5.Size = New System.Drawing.Size(12, 13)
        Me.lblSlash5.TabIndex = 536
        Me.lblSlash5.Text = "/"
        Me.lblSlash5.WillDrawBorder = True
        '
        'qtxtYr5
        '
        Me.qtxtYr5.AcceptsReturn = True
        Me.qtxtYr5.AllowNegativeNumbers = False
        Me.qtxtYr5.AssociateLabel = Nothing
        Me.qtxtYr5.AssociateLabelAutoSize = False
        Me.qtxtYr5.AssociateLabelHighlightOnFocus = False
        Me.qtxtYr5.AssociateLabelPadding = 0
        Me.qtxtYr5.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtYr5.AssociateLabelText = Nothing
        Me.qtxtYr5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr5.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr5.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtYr5.ChangeBackColorOnFocus = True
        Me.qtxtYr5.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtYr5.Editable = True
        Me.qtxtYr5.EnforceLowerCase = False
        Me.qtxtYr5.EnforceNormalCase = False
        Me.qtxtYr5.EnforceUpperCase = False
        Me.qtxtYr5.HasAssociateLabel = False
        Me.qtxtYr5.Location = New System.Drawing.Point(57, 128)
        Me.qtxtYr5.MaxLength = 2
        Me.qtxtYr5.MoneyPrecision = 2
        Me.qtxtYr5.Name = "qtxtYr5"
        Me.qtxtYr5.Size = New System.Drawing.Size(30, 20)
        Me.qtxtYr5.TabIndex = 465
        '
        'qtxtMo5
        '
        Me.qtxtMo5.AllowNegativeNumbers = False
        Me.qtxtMo5.AssociateLabel = Nothing
        Me.qtxtMo5.AssociateLabelAutoSize = False
        Me.qtxtMo5.AssociateLabelHighlightOnFocus = False
        Me.qtxtMo5.AssociateLabelPadding = 0
        Me.qtxtMo5.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtMo5.AssociateLabelText = Nothing
        Me.qtxtMo5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo5.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo5.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtMo5.ChangeBackColorOnFocus = True
        Me.qtxtMo5.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtMo5.Editable = True
        Me.qtxtMo5.EnforceLowerCase = False
        Me.qtxtMo5.EnforceNormalCase = False
        Me.qtxtMo5.EnforceUpperCase = False
        Me.qtxtMo5.HasAssociateLabel = False
        Me.qtxtMo5.Location = New System.Drawing.Point(11, 128)
        Me.qtxtMo5.MaxLength = 2
        Me.qtxtMo5.MoneyPrecision = 2
        Me.qtxtMo5.Name = "qtxtMo5"
        Me.qtxtMo5.Size = New System.Drawing.Size(30, 20)
        Me.qtxtMo5.TabIndex = 464
        '
        'lblDash5
        '
        Me.lblDash5.AutoSize = True
        Me.lblDash5.BorderColor = System.Drawing.Color.Blue
        Me.lblDash5.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblDash5.BorderWidth = CType(1.3!, Single)
        Me.lblDash5.Location = New System.Drawing.Point(133, 131)
        Me.lblDash5.Name = "lblDash5"
        Me.lblDash5.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblDash5.Size = New System.Drawing.Size(10, 13)
        Me.lblDash5.TabIndex = 535
        Me.lblDash5.Text = "-"
        Me.lblDash5.WillDrawBorder = True
        '
        'qtxtTo5
        '
        Me.qtxtTo5.AllowNegativeNumbers = False
        Me.qtxtTo5.AssociateLabel = Nothing
        Me.qtxtTo5.AssociateLabelAutoSize = False
        Me.qtxtTo5.AssociateLabelHighlightOnFocus = False
        Me.qtxtTo5.AssociateLabelPadding = 0
        Me.qtxtTo5.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtTo5.AssociateLabelText = Nothing
        Me.qtxtTo5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo5.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo5.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtTo5.ChangeBackColorOnFocus = True
        Me.qtxtTo5.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtTo5.Editable = True
        Me.qtxtTo5.EnforceLowerCase = False
        Me.qtxtTo5.EnforceNormalCase = False
        Me.qtxtTo5.EnforceUpperCase = False
        Me.qtxtTo5.HasAssociateLabel = False
        Me.qtxtTo5.Location = New System.Drawing.Point(145, 128)
        Me.qtxtTo5.MaxLength = 2
        Me.qtxtTo5.MoneyPrecision = 2
        Me.qtxtTo5.Name = "qtxtTo5"
        Me.qtxtTo5.Size = New System.Drawing.Size(30, 20)
        Me.qtxtTo5.TabIndex = 467
        '
        'qtxtFrom5
        '
        Me.qtxtFrom5.AllowNegativeNumbers = False
        Me.qtxtFrom5.AssociateLabel = Nothing
        Me.qtxtFrom5.AssociateLabelAutoSize = False
        Me.qtxtFrom5.AssociateLabelHighlightOnFocus = False
        Me.qtxtFrom5.AssociateLabelPadding = 0
        Me.qtxtFrom5.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtFrom5.AssociateLabelText = Nothing
        Me.qtxtFrom5.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom5.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom5.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtFrom5.ChangeBackColorOnFocus = True
        Me.qtxtFrom5.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtFrom5.Editable = True
        Me.qtxtFrom5.EnforceLowerCase = False
        Me.qtxtFrom5.EnforceNormalCase = False
        Me.qtxtFrom5.EnforceUpperCase = False
        Me.qtxtFrom5.HasAssociateLabel = False
        Me.qtxtFrom5.Location = New System.Drawing.Point(101, 128)
        Me.qtxtFrom5.MaxLength = 2
        Me.qtxtFrom5.MoneyPrecision = 2
        Me.qtxtFrom5.Name = "qtxtFrom5"
        Me.qtxtFrom5.Size = New System.Drawing.Size(30, 20)
        Me.qtxtFrom5.TabIndex = 466
        '
        'lblSlash3
        '
        Me.lblSlash3.AutoSize = True
        Me.lblSlash3.BorderColor = System.Drawing.Color.Blue
        Me.lblSlash3.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblSlash3.BorderWidth = CType(1.3!, Single)
        Me.lblSlash3.Location = New System.Drawing.Point(43, 105)
        Me.lblSlash3.Name = "lblSlash3"
        Me.lblSlash3.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblSlash3.Size = New System.Drawing.Size(12, 13)
        Me.lblSlash3.TabIndex = 534
        Me.lblSlash3.Text = "/"
        Me.lblSlash3.WillDrawBorder = True
        '
        'qtxtYr3
        '
        Me.qtxtYr3.AllowNegativeNumbers = False
        Me.qtxtYr3.AssociateLabel = Nothing
        Me.qtxtYr3.AssociateLabelAutoSize = False
        Me.qtxtYr3.AssociateLabelHighlightOnFocus = False
        Me.qtxtYr3.AssociateLabelPadding = 0
        Me.qtxtYr3.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtYr3.AssociateLabelText = Nothing
        Me.qtxtYr3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr3.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr3.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtYr3.ChangeBackColorOnFocus = True
        Me.qtxtYr3.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtYr3.Editable = True
        Me.qtxtYr3.EnforceLowerCase = False
        Me.qtxtYr3.EnforceNormalCase = False
        Me.qtxtYr3.EnforceUpperCase = False
        Me.qtxtYr3.HasAssociateLabel = False
        Me.qtxtYr3.Location = New System.Drawing.Point(57, 102)
        Me.qtxtYr3.MaxLength = 2
        Me.qtxtYr3.MoneyPrecision = 2
        Me.qtxtYr3.Name = "qtxtYr3"
        Me.qtxtYr3.Size = New System.Drawing.Size(30, 20)
        Me.qtxtYr3.TabIndex = 457
        '
        'qtxtMo3
        '
        Me.qtxtMo3.AllowNegativeNumbers = False
        Me.qtxtMo3.AssociateLabel = Nothing
        Me.qtxtMo3.AssociateLabelAutoSize = False
        Me.qtxtMo3.AssociateLabelHighlightOnFocus = False
        Me.qtxtMo3.AssociateLabelPadding = 0
        Me.qtxtMo3.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtMo3.AssociateLabelText = Nothing
        Me.qtxtMo3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo3.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo3.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtMo3.ChangeBackColorOnFocus = True
        Me.qtxtMo3.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtMo3.Editable = True
        Me.qtxtMo3.EnforceLowerCase = False
        Me.qtxtMo3.EnforceNormalCase = False
        Me.qtxtMo3.EnforceUpperCase = False
        Me.qtxtMo3.HasAssociateLabel = False
        Me.qtxtMo3.Location = New System.Drawing.Point(11, 102)
        Me.qtxtMo3.MaxLength = 2
        Me.qtxtMo3.MoneyPrecision = 2
        Me.qtxtMo3.Name = "qtxtMo3"
        Me.qtxtMo3.Size = New System.Drawing.Size(30, 20)
        Me.qtxtMo3.TabIndex = 456
        '
        'lblDash3
        '
        Me.lblDash3.AutoSize = True
        Me.lblDash3.BorderColor = System.Drawing.Color.Blue
        Me.lblDash3.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblDash3.BorderWidth = CType(1.3!, Single)
        Me.lblDash3.Location = New System.Drawing.Point(133, 105)
        Me.lblDash3.Name = "lblDash3"
        Me.lblDash3.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblDash3.Size = New System.Drawing.Size(10, 13)
        Me.lblDash3.TabIndex = 533
        Me.lblDash3.Text = "-"
        Me.lblDash3.WillDrawBorder = True
        '
        'qtxtTo3
        '
        Me.qtxtTo3.AllowNegativeNumbers = False
        Me.qtxtTo3.AssociateLabel = Nothing
        Me.qtxtTo3.AssociateLabelAutoSize = False
        Me.qtxtTo3.AssociateLabelHighlightOnFocus = False
        Me.qtxtTo3.AssociateLabelPadding = 0
        Me.qtxtTo3.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtTo3.AssociateLabelText = Nothing
        Me.qtxtTo3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo3.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo3.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtTo3.ChangeBackColorOnFocus = True
        Me.qtxtTo3.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtTo3.Editable = True
        Me.qtxtTo3.EnforceLowerCase = False
        Me.qtxtTo3.EnforceNormalCase = False
        Me.qtxtTo3.EnforceUpperCase = False
        Me.qtxtTo3.HasAssociateLabel = False
        Me.qtxtTo3.Location = New System.Drawing.Point(145, 102)
        Me.qtxtTo3.MaxLength = 2
        Me.qtxtTo3.MoneyPrecision = 2
        Me.qtxtTo3.Name = "qtxtTo3"
        Me.qtxtTo3.Size = New System.Drawing.Size(30, 20)
        Me.qtxtTo3.TabIndex = 459
        '
        'qtxtFrom3
        '
        Me.qtxtFrom3.AllowNegativeNumbers = False
        Me.qtxtFrom3.AssociateLabel = Nothing
        Me.qtxtFrom3.AssociateLabelAutoSize = False
        Me.qtxtFrom3.AssociateLabelHighlightOnFocus = False
        Me.qtxtFrom3.AssociateLabelPadding = 0
        Me.qtxtFrom3.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtFrom3.AssociateLabelText = Nothing
        Me.qtxtFrom3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom3.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom3.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtFrom3.ChangeBackColorOnFocus = True
        Me.qtxtFrom3.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtFrom3.Editable = True
        Me.qtxtFrom3.EnforceLowerCase = False
        Me.qtxtFrom3.EnforceNormalCase = False
        Me.qtxtFrom3.EnforceUpperCase = False
        Me.qtxtFrom3.HasAssociateLabel = False
        Me.qtxtFrom3.Location = New System.Drawing.Point(101, 102)
        Me.qtxtFrom3.MaxLength = 2
        Me.qtxtFrom3.MoneyPrecision = 2
        Me.qtxtFrom3.Name = "qtxtFrom3"
        Me.qtxtFrom3.Size = New System.Drawing.Size(30, 20)
        Me.qtxtFrom3.TabIndex = 458
        '
        'lblCycle1
        '
        Me.lblCycle1.AutoSize = True
        Me.lblCycle1.BorderColor = System.Drawing.Color.Blue
        Me.lblCycle1.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblCycle1.BorderWidth = CType(1.3!, Single)
        Me.lblCycle1.Location = New System.Drawing.Point(94, 56)
        Me.lblCycle1.Name = "lblCycle1"
        Me.lblCycle1.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblCycle1.Size = New System.Drawing.Size(88, 13)
        Me.lblCycle1.TabIndex = 532
        Me.lblCycle1.Text = "Processing Cycle"
        Me.lblCycle1.WillDrawBorder = True
        '
        'lblSlash1
        '
        Me.lblSlash1.AutoSize = True
        Me.lblSlash1.BorderColor = System.Drawing.Color.Blue
        Me.lblSlash1.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblSlash1.BorderWidth = CType(1.3!, Single)
        Me.lblSlash1.Location = New System.Drawing.Point(43, 79)
        Me.lblSlash1.Name = "lblSlash1"
        Me.lblSlash1.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblSlash1.Size = New System.Drawing.Size(12, 13)
        Me.lblSlash1.TabIndex = 531
        Me.lblSlash1.Text = "/"
        Me.lblSlash1.WillDrawBorder = True
        '
        'qtxtYr1
        '
        Me.qtxtYr1.AllowNegativeNumbers = False
        Me.qtxtYr1.AssociateLabel = Nothing
        Me.qtxtYr1.AssociateLabelAutoSize = False
        Me.qtxtYr1.AssociateLabelHighlightOnFocus = False
        Me.qtxtYr1.AssociateLabelPadding = 0
        Me.qtxtYr1.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtYr1.AssociateLabelText = Nothing
        Me.qtxtYr1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr1.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtYr1.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtYr1.ChangeBackColorOnFocus = True
        Me.qtxtYr1.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtYr1.Editable = True
        Me.qtxtYr1.EnforceLowerCase = False
        Me.qtxtYr1.EnforceNormalCase = False
        Me.qtxtYr1.EnforceUpperCase = False
        Me.qtxtYr1.HasAssociateLabel = False
        Me.qtxtYr1.Location = New System.Drawing.Point(57, 76)
        Me.qtxtYr1.MaxLength = 2
        Me.qtxtYr1.MoneyPrecision = 2
        Me.qtxtYr1.Name = "qtxtYr1"
        Me.qtxtYr1.Size = New System.Drawing.Size(30, 20)
        Me.qtxtYr1.TabIndex = 449
        '
        'qtxtMo1
        '
        Me.qtxtMo1.AllowNegativeNumbers = False
        Me.qtxtMo1.AssociateLabel = Nothing
        Me.qtxtMo1.AssociateLabelAutoSize = False
        Me.qtxtMo1.AssociateLabelHighlightOnFocus = False
        Me.qtxtMo1.AssociateLabelPadding = 0
        Me.qtxtMo1.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtMo1.AssociateLabelText = Nothing
        Me.qtxtMo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo1.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtMo1.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtMo1.ChangeBackColorOnFocus = True
        Me.qtxtMo1.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtMo1.Editable = True
        Me.qtxtMo1.EnforceLowerCase = False
        Me.qtxtMo1.EnforceNormalCase = False
        Me.qtxtMo1.EnforceUpperCase = False
        Me.qtxtMo1.HasAssociateLabel = False
        Me.qtxtMo1.Location = New System.Drawing.Point(11, 76)
        Me.qtxtMo1.MaxLength = 2
        Me.qtxtMo1.MoneyPrecision = 2
        Me.qtxtMo1.Name = "qtxtMo1"
        Me.qtxtMo1.Size = New System.Drawing.Size(30, 20)
        Me.qtxtMo1.TabIndex = 448
        '
        'lblMoYr1
        '
        Me.lblMoYr1.AutoSize = True
        Me.lblMoYr1.BorderColor = System.Drawing.Color.Blue
        Me.lblMoYr1.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblMoYr1.BorderWidth = CType(1.3!, Single)
        Me.lblMoYr1.Location = New System.Drawing.Point(17, 56)
        Me.lblMoYr1.Name = "lblMoYr1"
        Me.lblMoYr1.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblMoYr1.Size = New System.Drawing.Size(64, 13)
        Me.lblMoYr1.TabIndex = 530
        Me.lblMoYr1.Text = "Month/Year"
        Me.lblMoYr1.WillDrawBorder = True
        '
        'lblDash1
        '
        Me.lblDash1.AutoSize = True
        Me.lblDash1.BorderColor = System.Drawing.Color.Blue
        Me.lblDash1.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblDash1.BorderWidth = CType(1.3!, Single)
        Me.lblDash1.Location = New System.Drawing.Point(133, 79)
        Me.lblDash1.Name = "lblDash1"
        Me.lblDash1.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblDash1.Size = New System.Drawing.Size(10, 13)
        Me.lblDash1.TabIndex = 529
        Me.lblDash1.Text = "-"
        Me.lblDash1.WillDrawBorder = True
        '
        'qtxtTo1
        '
        Me.qtxtTo1.AcceptsReturn = True
        Me.qtxtTo1.AllowNegativeNumbers = False
        Me.qtxtTo1.AssociateLabel = Nothing
        Me.qtxtTo1.AssociateLabelAutoSize = False
        Me.qtxtTo1.AssociateLabelHighlightOnFocus = False
        Me.qtxtTo1.AssociateLabelPadding = 0
        Me.qtxtTo1.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtTo1.AssociateLabelText = Nothing
        Me.qtxtTo1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo1.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtTo1.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtTo1.ChangeBackColorOnFocus = True
        Me.qtxtTo1.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtTo1.Editable = True
        Me.qtxtTo1.EnforceLowerCase = False
        Me.qtxtTo1.EnforceNormalCase = False
        Me.qtxtTo1.EnforceUpperCase = False
        Me.qtxtTo1.HasAssociateLabel = False
        Me.qtxtTo1.Location = New System.Drawing.Point(145, 76)
        Me.qtxtTo1.MaxLength = 2
        Me.qtxtTo1.MoneyPrecision = 2
        Me.qtxtTo1.Name = "qtxtTo1"
        Me.qtxtTo1.Size = New System.Drawing.Size(30, 20)
        Me.qtxtTo1.TabIndex = 451
        '
        'qtxtFrom1
        '
        Me.qtxtFrom1.AllowNegativeNumbers = False
        Me.qtxtFrom1.AssociateLabel = Nothing
        Me.qtxtFrom1.AssociateLabelAutoSize = False
        Me.qtxtFrom1.AssociateLabelHighlightOnFocus = False
        Me.qtxtFrom1.AssociateLabelPadding = 0
        Me.qtxtFrom1.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtFrom1.AssociateLabelText = Nothing
        Me.qtxtFrom1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom1.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtFrom1.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtFrom1.ChangeBackColorOnFocus = True
        Me.qtxtFrom1.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.Numeric
        Me.qtxtFrom1.Editable = True
        Me.qtxtFrom1.EnforceLowerCase = False
        Me.qtxtFrom1.EnforceNormalCase = False
        Me.qtxtFrom1.EnforceUpperCase = False
        Me.qtxtFrom1.HasAssociateLabel = False
        Me.qtxtFrom1.Location = New System.Drawing.Point(101, 76)
        Me.qtxtFrom1.MaxLength = 2
        Me.qtxtFrom1.MoneyPrecision = 2
        Me.qtxtFrom1.Name = "qtxtFrom1"
        Me.qtxtFrom1.Size = New System.Drawing.Size(30, 20)
        Me.qtxtFrom1.TabIndex = 450
        '
        'qtxtReptTitle
        '
        Me.qtxtReptTitle.AllowNegativeNumbers = False
        Me.qtxtReptTitle.AssociateLabel = Nothing
        Me.qtxtReptTitle.AssociateLabelAutoSize = False
        Me.qtxtReptTitle.AssociateLabelHighlightOnFocus = False
        Me.qtxtReptTitle.AssociateLabelPadding = 0
        Me.qtxtReptTitle.AssociateLabelPosition = TELTANOREnumerations.TELTANORCaptionlabelPosition.Left
        Me.qtxtReptTitle.AssociateLabelText = Nothing
        Me.qtxtReptTitle.BackColor = System.Drawing.Color.White
        Me.qtxtReptTitle.BackColorOnFocus = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.qtxtReptTitle.BackColorOnUnEditable = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(250, Byte), Integer), CType(CType(205, Byte), Integer))
        Me.qtxtReptTitle.ChangeBackColorOnFocus = True
        Me.qtxtReptTitle.ContentSpec = TELTANOREnumerations.TELTANORTextSpec.NoRestrictions
        Me.qtxtReptTitle.Editable = True
        Me.qtxtReptTitle.EnforceLowerCase = False
        Me.qtxtReptTitle.EnforceNormalCase = False
        Me.qtxtReptTitle.EnforceUpperCase = False
        Me.qtxtReptTitle.HasAssociateLabel = False
        Me.qtxtReptTitle.Location = New System.Drawing.Point(88, 24)
        Me.qtxtReptTitle.MaxLength = 30
        Me.qtxtReptTitle.MoneyPrecision = 2
        Me.qtxtReptTitle.Name = "qtxtReptTitle"
        Me.qtxtReptTitle.Size = New System.Drawing.Size(249, 20)
        Me.qtxtReptTitle.TabIndex = 447
        '
        'lblReptTitle
        '
        Me.lblReptTitle.AutoSize = True
        Me.lblReptTitle.BorderColor = System.Drawing.Color.Blue
        Me.lblReptTitle.BorderDashStyle = System.Drawing.Drawing2D.DashStyle.Dash
        Me.lblReptTitle.BorderWidth = CType(1.3!, Single)
        Me.lblReptTitle.Location = New System.Drawing.Point(19, 27)
        Me.lblReptTitle.Name = "lblReptTitle"
        Me.lblReptTitle.OnFocusForeColor = System.Drawing.Color.Blue
        Me.lblReptTitle.Size = New System.Drawing.Size(62, 13)
        Me.lblReptTitle.TabIndex = 528
        Me.lblReptTitle.Text = "Report Title"
        Me.lblReptTitle.WillDrawBorder = True
        '
        'ucVLD500
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.GroupBox1)
        Me.Name = "ucVLD500"
        Me.Size = New System.Drawing.Size(428, 405)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
