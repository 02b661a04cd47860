<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.grpMain = New System.Windows.Forms.GroupBox
        Me.treeMain = New System.Windows.Forms.TreeView
        Me.imgToolbar = New System.Windows.Forms.ImageList(Me.components)
        Me.imgTree = New System.Windows.Forms.ImageList(Me.components)
        Me.imgOther = New System.Windows.Forms.ImageList(Me.components)
        Me.mnuMain = New System.Windows.Forms.MenuStrip
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuShowStatus = New System.Windows.Forms.ToolStripMenuItem
        Me.ShowJobScript = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuClearSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOptions = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmSearchClear = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmAddFrom = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmAddNew = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmChange = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmInspect = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmGridOutput = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmAbout = New System.Windows.Forms.ToolStripMenuItem
        Me.tsMain = New System.Windows.Forms.ToolStrip
        Me.tsbSearch = New System.Windows.Forms.ToolStripButton
        Me.tsbSearchClear = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbInspect = New System.Windows.Forms.ToolStripButton
        Me.tsbAddFrom = New System.Windows.Forms.ToolStripButton
        Me.tsbAddNew = New System.Windows.Forms.ToolStripButton
        Me.tsbChange = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbDelete = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbGridOutput = New System.Windows.Forms.ToolStripButton
        Me.tsbPrint = New System.Windows.Forms.ToolStripButton
        Me.tsbSelect = New System.Windows.Forms.ToolStripButton
        Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmsAddToFav = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmAddToFavorites = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmAddToMacro = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmMacroSeperator = New System.Windows.Forms.ToolStripSeparator
        Me.tsmNewMacro = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmAssignHotkey = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmRemoveHotkey = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsFavourites = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmMoveFavouriteToTop = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmMoveUp = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmMoveDown = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmMoveBottom = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmRemoveFromFavourites = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmClearFavorites = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.tsmAssignSLHotkey = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmRemoveSLHotkey = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsMacros = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmMacrosMoveToTop = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmMacrosMoveUp = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmMacrosMoveDown = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmMacrosMoveToBottom = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmMacrosRemoveFromMacros = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmMacrosClearMacros = New System.Windows.Forms.ToolStripMenuItem
        Me.ttNode = New System.Windows.Forms.ToolTip(Me.components)
        Me.DataGridViewTextBoxColumn3 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn4 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn5 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn6 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn7 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn8 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn9 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn10 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn11 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn12 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.DataGridViewTextBoxColumn13 = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colID = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colGender = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.UcVDPaySearch1 = New AlbeNo.ucVDPaySearch
        Me.GroupBox1.SuspendLayout()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.grpMain.SuspendLayout()
        Me.mnuMain.SuspendLayout()
        Me.tsMain.SuspendLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsAddToFav.SuspendLayout()
        Me.cmsFavourites.SuspendLayout()
        Me.cmsMacros.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.SplitContainer1)
        Me.GroupBox1.Location = New System.Drawing.Point(8, 74)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(986, 431)
        Me.GroupBox1.TabIndex = 2
        Me.GroupBox1.TabStop = False
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(6, 13)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.grpMain)
        Me.SplitContainer1.Panel1MinSize = 35
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.UcVDPaySearch1)
        Me.SplitContainer1.Size = New System.Drawing.Size(974, 412)
        Me.SplitContainer1.SplitterDistance = 300
        Me.SplitContainer1.TabIndex = 0
        '
        'grpMain
        '
        Me.grpMain.Controls.Add(Me.treeMain)
        Me.grpMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpMain.Location = New System.Drawing.Point(0, 0)
        Me.grpMain.Name = "grpMain"
        Me.grpMain.Size = New System.Drawing.Size(300, 412)
        Me.grpMain.TabIndex = 0
        Me.grpMain.TabStop = False
        '
        'treeMain
        '
        Me.treeMain.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.treeMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeMain.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.treeMain.ForeColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.treeMain.FullRowSelect = True
        Me.treeMain.HideSelection = False
        Me.treeMain.HotTracking = True
        Me.treeMain.Location = New System.Drawing.Point(3, 16)
        Me.treeMain.Name = "treeMain"
        Me.treeMain.Size = New System.Drawing.Size(294, 393)
        Me.treeMain.TabIndex = 1
        '
        'imgToolbar
        '
        Me.imgToolbar.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.imgToolbar.ImageSize = New System.Drawing.Size(24, 24)
        Me.imgToolbar.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgTree
        '
        Me.imgTree.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.imgTree.ImageSize = New System.Drawing.Size(24, 24)
        Me.imgTree.TransparentColor = System.Drawing.Color.Transparent
        '
        'imgOther
        '
        Me.imgOther.ColorDepth = System.Windows.Forms.ColorDepth.Depth8Bit
        Me.imgOther.ImageSize = New System.Drawing.Size(16, 16)
        Me.imgOther.TransparentColor = System.Drawing.Color.Transparent
        '
        'mnuMain
        '
        Me.mnuMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuOptions, Me.mnuHelp})
        Me.mnuMain.Location = New System.Drawing.Point(0, 0)
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(1006, 24)
        Me.mnuMain.TabIndex = 0
        Me.mnuMain.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuShowStatus, Me.ShowJobScript, Me.ToolStripSeparator1, Me.mnuClearSettings, Me.ToolStripMenuItem1, Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(37, 20)
        Me.mnuFile.Text = "&File"
        '
        'mnuShowStatus
        '
        Me.mnuShowStatus.Name = "mnuShowStatus"
        Me.mnuShowStatus.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F12), System.Windows.Forms.Keys)
        Me.mnuShowStatus.Size = New System.Drawing.Size(191, 22)
        Me.mnuShowStatus.Text = "Show Status"
        '
        'ShowJobScript
        '
        Me.ShowJobScript.Name = "ShowJobScript"
        Me.ShowJobScript.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.J), System.Windows.Forms.Keys)
        Me.ShowJobScript.Size = New System.Drawing.Size(191, 22)
        Me.ShowJobScript.Text = "View Job Script"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(188, 6)
        '
        'mnuClearSettings
        '
        Me.mnuClearSettings.CheckOnClick = True
        Me.mnuClearSettings.Name = "mnuClearSettings"
        Me.mnuClearSettings.Size = New System.Drawing.Size(191, 22)
        Me.mnuClearSettings.Text = "Clear Settings on Exit"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(188, 6)
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.mnuExit.Size = New System.Drawing.Size(191, 22)
        Me.mnuExit.Text = "Exit"
        '
        'mnuOptions
        '
        Me.mnuOptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmSearch, Me.tsmSearchClear, Me.tsmAddFrom, Me.tsmAddNew, Me.tsmChange, Me.tsmInspect, Me.ToolStripSeparator2, Me.tsmDelete, Me.ToolStripSeparator5, Me.tsmGridOutput, Me.tsmPrint})
        Me.mnuOptions.Name = "mnuOptions"
        Me.mnuOptions.Size = New System.Drawing.Size(61, 20)
        Me.mnuOptions.Text = "&Options"
        '
        'tsmSearch
        '
        Me.tsmSearch.Name = "tsmSearch"
        Me.tsmSearch.ShortcutKeyDisplayString = "F3"
        Me.tsmSearch.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.tsmSearch.Size = New System.Drawing.Size(244, 22)
        Me.tsmSearch.Text = "Search"
        '
        'tsmSearchClear
        '
        Me.tsmSearchClear.Enabled = False
        Me.tsmSearchClear.Name = "tsmSearchClear"
        Me.tsmSearchClear.Size = New System.Drawing.Size(244, 22)
        Me.tsmSearchClear.Text = "Clear Search Parameters"
        '
        'tsmAddFrom
        '
        Me.tsmAddFrom.Enabled = False
        Me.tsmAddFrom.Name = "tsmAddFrom"
        Me.tsmAddFrom.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
        Me.tsmAddFrom.Size = New System.Drawing.Size(244, 22)
        Me.tsmAddFrom.Text = "Add New"
        '
        'tsmAddNew
        '
        Me.tsmAddNew.Enabled = False
        Me.tsmAddNew.Name = "tsmAddNew"
        Me.tsmAddNew.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F6), System.Windows.Forms.Keys)
        Me.tsmAddNew.Size = New System.Drawing.Size(244, 22)
        Me.tsmAddNew.Text = "Add New (No Preload)"
        '
        'tsmChange
        '
        Me.tsmChange.Enabled = False
        Me.tsmChange.Name = "tsmChange"
        Me.tsmChange.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F9), System.Windows.Forms.Keys)
        Me.tsmChange.Size = New System.Drawing.Size(244, 22)
        Me.tsmChange.Text = "Change"
        '
        'tsmInspect
        '
        Me.tsmInspect.Enabled = False
        Me.tsmInspect.Name = "tsmInspect"
        Me.tsmInspect.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F5), System.Windows.Forms.Keys)
        Me.tsmInspect.Size = New System.Drawing.Size(244, 22)
        Me.tsmInspect.Text = "Inspect"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(241, 6)
        '
        'tsmDelete
        '
        Me.tsmDelete.Enabled = False
        Me.tsmDelete.Name = "tsmDelete"
        Me.tsmDelete.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F8), System.Windows.Forms.Keys)
        Me.tsmDelete.Size = New System.Drawing.Size(244, 22)
        Me.tsmDelete.Text = "Delete"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(241, 6)
        '
        'tsmGridOutput
        '
        Me.tsmGridOutput.Enabled = False
        Me.tsmGridOutput.Name = "tsmGridOutput"
        Me.tsmGridOutput.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F11), System.Windows.Forms.Keys)
        Me.tsmGridOutput.Size = New System.Drawing.Size(244, 22)
        Me.tsmGridOutput.Text = "Grid Output"
        '
        'tsmPrint
        '
        Me.tsmPrint.Name = "tsmPrint"
        Me.tsmPrint.ShortcutKeys = System.Windows.Forms.Keys.F11
        Me.tsmPrint.Size = New System.Drawing.Size(244, 22)
        Me.tsmPrint.Text = "Print Screen"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmAbout})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(44, 20)
        Me.mnuHelp.Text = "&Help"
        '
        'tsmAbout
        '
        Me.tsmAbout.Name = "tsmAbout"
        Me.tsmAbout.ShortcutKeys = CType((System.Windows.Forms.Keys.Shift Or System.Windows.Forms.Keys.F12), System.Windows.Forms.Keys)
        Me.tsmAbout.Size = New System.Drawing.Size(164, 22)
        Me.tsmAbout.Text = "About"
        '
        'tsMain
        '
        Me.tsMain.ImageScalingSize = New System.Drawing.Size(24, 24)
        Me.tsMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbSearch, Me.tsbSearchClear, Me.ToolStripSeparator3, Me.tsbInspect, Me.tsbAddFrom, Me.tsbAddNew, Me.tsbChange, Me.ToolStripSeparator10, Me.tsbDelete, Me.ToolStripSeparator4, Me.tsbGridOutput, Me.tsbPrint, Me.tsbSelect})
        Me.tsMain.Location = New System.Drawing.Point(0, 24)
        Me.tsMain.Name = "tsMain"
        Me.tsMain.Size = New System.Drawing.Size(1006, 31)
        Me.tsMain.TabIndex = 1
        Me.tsMain.Text = "Search (F3)"
        '
        'tsbSearch
        '
        Me.tsbSearch.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSearch.Image = CType(resources.GetObject("tsbSearch.Image"), System.Drawing.Image)
        Me.tsbSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSearch.Name = "tsbSearch"
        Me.tsbSearch.Size = New System.Drawing.Size(28, 28)
        Me.tsbSearch.Text = "Search (F3)"
        '
        'tsbSearchClear
        '
        Me.tsbSearchClear.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSearchClear.Image = CType(resources.GetObject("tsbSearchClear.Image"), System.Drawing.Image)
        Me.tsbSearchClear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSearchClear.Name = "tsbSearchClear"
        Me.tsbSearchClear.Size = New System.Drawing.Size(28, 28)
        Me.tsbSearchClear.Text = "Clear Search Parameters"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 31)
        '
        'tsbInspect
        '
        Me.tsbInspect.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbInspect.Enabled = False
        Me.tsbInspect.Image = CType(resources.GetObject("tsbInspect.Image"), System.Drawing.Image)
        Me.tsbInspect.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbInspect.Name = "tsbInspect"
        Me.tsbInspect.Size = New System.Drawing.Size(28, 28)
        Me.tsbInspect.Text = "Inspect [Ctrl+F5]"
        '
        'tsbAddFrom
        '
        Me.tsbAddFrom.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAddFrom.Enabled = False
        Me.tsbAddFrom.Image = CType(resources.GetObject("tsbAddFrom.Image"), System.Drawing.Image)
        Me.tsbAddFrom.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAddFrom.Name = "tsbAddFrom"
        Me.tsbAddFrom.Size = New System.Drawing.Size(28, 28)
        Me.tsbAddFrom.Text = "Add New [Ctrl+F6]"
        Me.tsbAddFrom.ToolTipText = "Add New [Ctrl+F6]"
        '
        'tsbAddNew
        '
        Me.tsbAddNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbAddNew.Enabled = False
        Me.tsbAddNew.Image = CType(resources.GetObject("tsbAddNew.Image"), System.Drawing.Image)
        Me.tsbAddNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAddNew.Name = "tsbAddNew"
        Me.tsbAddNew.Size = New System.Drawing.Size(28, 28)
        Me.tsbAddNew.Text = "Add New (No Preload) [Shift+F6]"
        '
        'tsbChange
        '
        Me.tsbChange.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbChange.Enabled = False
        Me.tsbChange.Image = CType(resources.GetObject("tsbChange.Image"), System.Drawing.Image)
        Me.tsbChange.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbChange.Name = "tsbChange"
        Me.tsbChange.Size = New System.Drawing.Size(28, 28)
        Me.tsbChange.Text = "Change [Ctrl+F9]"
        Me.tsbChange.ToolTipText = "Change  [Ctrl+F9]"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(6, 31)
        '
        'tsbDelete
        '
        Me.tsbDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbDelete.Enabled = False
        Me.tsbDelete.Image = CType(resources.GetObject("tsbDelete.Image"), System.Drawing.Image)
        Me.tsbDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDelete.Name = "tsbDelete"
        Me.tsbDelete.Size = New System.Drawing.Size(28, 28)
        Me.tsbDelete.Text = "Delete [Ctrl+F8]"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 31)
        '
        'tsbGridOutput
        '
        Me.tsbGridOutput.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbGridOutput.Enabled = False
        Me.tsbGridOutput.Image = CType(resources.GetObject("tsbGridOutput.Image"), System.Drawing.Image)
        Me.tsbGridOutput.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbGridOutput.Name = "tsbGridOutput"
        Me.tsbGridOutput.Size = New System.Drawing.Size(28, 28)
        Me.tsbGridOutput.Text = "Grid Output [Shift+F11]"
        '
        'tsbPrint
        '
        Me.tsbPrint.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbPrint.Image = CType(resources.GetObject("tsbPrint.Image"), System.Drawing.Image)
        Me.tsbPrint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbPrint.Name = "tsbPrint"
        Me.tsbPrint.Size = New System.Drawing.Size(28, 28)
        Me.tsbPrint.ToolTipText = "Print Screen [F11]"
        '
        'tsbSelect
        '
        Me.tsbSelect.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsbSelect.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbSelect.Name = "tsbSelect"
        Me.tsbSelect.Size = New System.Drawing.Size(23, 28)
        Me.tsbSelect.Text = "ToolStripButton2"
        Me.tsbSelect.Visible = False
        '
        'ErrorProvider1
        '
        Me.ErrorProvider1.ContainerControl = Me
        '
        'ToolTip1
        '
        Me.ToolTip1.AutoPopDelay = 10000
        Me.ToolTip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ShowAlways = True
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        '
        'cmsAddToFav
        '
        Me.cmsAddToFav.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmAddToFavorites, Me.tsmAddToMacro, Me.ToolStripSeparator7, Me.tsmAssignHotkey, Me.tsmRemoveHotkey})
        Me.cmsAddToFav.Name = "cmsAddToFav"
        Me.cmsAddToFav.Size = New System.Drawing.Size(173, 98)
        '
        'tsmAddToFavorites
        '
        Me.tsmAddToFavorites.Name = "tsmAddToFavorites"
        Me.tsmAddToFavorites.Size = New System.Drawing.Size(172, 22)
        Me.tsmAddToFavorites.Text = "Add to Favorites"
        '
        'tsmAddToMacro
        '
        Me.tsmAddToMacro.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmMacroSeperator, Me.tsmNewMacro})
        Me.tsmAddToMacro.Name = "tsmAddToMacro"
        Me.tsmAddToMacro.Size = New System.Drawing.Size(172, 22)
        Me.tsmAddToMacro.Text = "Add to SpeedLinks"
        '
        'tsmMacroSeperator
        '
        Me.tsmMacroSeperator.Name = "tsmMacroSeperator"
        Me.tsmMacroSeperator.Size = New System.Drawing.Size(161, 6)
        '
        'tsmNewMacro
        '
        Me.tsmNewMacro.Name = "tsmNewMacro"
        Me.tsmNewMacro.Size = New System.Drawing.Size(164, 22)
        Me.tsmNewMacro.Text = "New SpeedLink..."
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(169, 6)
        '
        'tsmAssignHotkey
        '
        Me.tsmAssignHotkey.Name = "tsmAssignHotkey"
        Me.tsmAssignHotkey.Size = New System.Drawing.Size(172, 22)
        Me.tsmAssignHotkey.Text = "Assign Hotkey"
        '
        'tsmRemoveHotkey
        '
        Me.tsmRemoveHotkey.Name = "tsmRemoveHotkey"
        Me.tsmRemoveHotkey.Size = New System.Drawing.Size(172, 22)
        Me.tsmRemoveHotkey.Text = "Remove Hotkey"
        '
        'cmsFavourites
        '
        Me.cmsFavourites.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmMoveFavouriteToTop, Me.tsmMoveUp, Me.tsmMoveDown, Me.tsmMoveBottom, Me.tsmRemoveFromFavourites, Me.tsmClearFavorites, Me.ToolStripSeparator8, Me.tsmAssignSLHotkey, Me.tsmRemoveSLHotkey})
        Me.cmsFavourites.Name = "cmsFavourites"
        Me.cmsFavourites.Size = New System.Drawing.Size(197, 186)
        '
        'tsmMoveFavouriteToTop
        '
        Me.tsmMoveFavouriteToTop.Name = "tsmMoveFavouriteToTop"
        Me.tsmMoveFavouriteToTop.Size = New System.Drawing.Size(196, 22)
        Me.tsmMoveFavouriteToTop.Text = "Move to Top"
        '
        'tsmMoveUp
        '
        Me.tsmMoveUp.Name = "tsmMoveUp"
        Me.tsmMoveUp.Size = New System.Drawing.Size(196, 22)
        Me.tsmMoveUp.Text = "Move Up"
        '
        'tsmMoveDown
        '
        Me.tsmMoveDown.Name = "tsmMoveDown"
        Me.tsmMoveDown.Size = New System.Drawing.Size(196, 22)
        Me.tsmMoveDown.Text = "Move Down"
        '
        'tsmMoveBottom
        '
        Me.tsmMoveBottom.Name = "tsmMoveBottom"
        Me.tsmMoveBottom.Size = New System.Drawing.Size(196, 22)
        Me.tsmMoveBottom.Text = "Move to Bottom"
        '
        'tsmRemoveFromFavourites
        '
        Me.tsmRemoveFromFavourites.Name = "tsmRemoveFromFavourites"
        Me.tsmRemoveFromFavourites.Size = New System.Drawing.Size(196, 22)
        Me.tsmRemoveFromFavourites.Text = "Remove from Favorites"
        '
        'tsmClearFavorites
        '
        Me.tsmClearFavorites.Name = "tsmClearFavorites"
        Me.tsmClearFavorites.Size = New System.Drawing.Size(196, 22)
        Me.tsmClearFavorites.Text = "Clear Favorites"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(193, 6)
        '
        'tsmAssignSLHotkey
        '
        Me.tsmAssignSLHotkey.Name = "tsmAssignSLHotkey"
        Me.tsmAssignSLHotkey.Size = New System.Drawing.Size(196, 22)
        Me.tsmAssignSLHotkey.Text = "Assign Hotkey"
        '
        'tsmRemoveSLHotkey
        '
        Me.tsmRemoveSLHotkey.Name = "tsmRemoveSLHotkey"
        Me.tsmRemoveSLHotkey.Size = New System.Drawing.Size(196, 22)
        Me.tsmRemoveSLHotkey.Text = "Remove Hotkey"
        '
        'cmsMacros
        '
        Me.cmsMacros.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmMacrosMoveToTop, Me.tsmMacrosMoveUp, Me.tsmMacrosMoveDown, Me.tsmMacrosMoveToBottom, Me.tsmMacrosRemoveFromMacros, Me.tsmMacrosClearMacros})
        Me.cmsMacros.Name = "cmsFavourites"
        Me.cmsMacros.Size = New System.Drawing.Size(209, 136)
        '
        'tsmMacrosMoveToTop
        '
        Me.tsmMacrosMoveToTop.Name = "tsmMacrosMoveToTop"
        Me.tsmMacrosMoveToTop.Size = New System.Drawing.Size(208, 22)
        Me.tsmMacrosMoveToTop.Text = "Move to Top"
        '
        'tsmMacrosMoveUp
        '
        Me.tsmMacrosMoveUp.Name = "tsmMacrosMoveUp"
        Me.tsmMacrosMoveUp.Size = New System.Drawing.Size(208, 22)
        Me.tsmMacrosMoveUp.Text = "Move Up"
        '
        'tsmMacrosMoveDown
        '
        Me.tsmMacrosMoveDown.Name = "tsmMacrosMoveDown"
        Me.tsmMacrosMoveDown.Size = New System.Drawing.Size(208, 22)
        Me.tsmMacrosMoveDown.Text = "Move Down"
        '
        'tsmMacrosMoveToBottom
        '
        Me.tsmMacrosMoveToBottom.Name = "tsmMacrosMoveToBottom"
        Me.tsmMacrosMoveToBottom.Size = New System.Drawing.Size(208, 22)
        Me.tsmMacrosMoveToBottom.Text = "Move to Bottom"
        '
        'tsmMacrosRemoveFromMacros
        '
        Me.tsmMacrosRemoveFromMacros.Name = "tsmMacrosRemoveFromMacros"
        Me.tsmMacrosRemoveFromMacros.Size = New System.Drawing.Size(208, 22)
        Me.tsmMacrosRemoveFromMacros.Text = "Remove from SpeedLinks"
        '
        'tsmMacrosClearMacros
        '
        Me.tsmMacrosClearMacros.Name = "tsmMacrosClearMacros"
        Me.tsmMacrosClearMacros.Size = New System.Drawing.Size(208, 22)
        Me.tsmMacrosClearMacros.Text = "Clear SpeedLinks"
        '
        'ttNode
        '
        Me.ttNode.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        '
        'DataGridViewTextBoxColumn3
        '
        Me.DataGridViewTextBoxColumn3.HeaderText = "Preferred Name"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.ReadOnly = True
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.DataGridViewTextBoxColumn4.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn4.HeaderText = "Dist"
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        Me.DataGridViewTextBoxColumn4.Visible = False
        Me.DataGridViewTextBoxColumn4.Width = 35
        '
        'DataGridViewTextBoxColumn5
        '
        Me.DataGridViewTextBoxColumn5.HeaderText = "ID"
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.ReadOnly = True
        Me.DataGridViewTextBoxColumn5.Width = 85
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "G"
        Me.DataGridViewTextBoxColumn6.MaxInputLength = 6
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.ReadOnly = True
        Me.DataGridViewTextBoxColumn6.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridViewTextBoxColumn6.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.DataGridViewTextBoxColumn6.Width = 30
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "Ty"
        Me.DataGridViewTextBoxColumn7.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 35
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "Site"
        Me.DataGridViewTextBoxColumn8.MaxInputLength = 4
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Width = 50
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.HeaderText = "BU"
        Me.DataGridViewTextBoxColumn9.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        Me.DataGridViewTextBoxColumn9.Width = 35
        '
        'DataGridViewTextBoxColumn10
        '
        Me.DataGridViewTextBoxColumn10.HeaderText = "RC"
        Me.DataGridViewTextBoxColumn10.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        Me.DataGridViewTextBoxColumn10.Width = 35
        '
        'DataGridViewTextBoxColumn11
        '
        Me.DataGridViewTextBoxColumn11.HeaderText = "LG"
        Me.DataGridViewTextBoxColumn11.MaxInputLength = 2
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Width = 35
        '
        'DataGridViewTextBoxColumn12
        '
        Me.DataGridViewTextBoxColumn12.HeaderText = "Terminated"
        Me.DataGridViewTextBoxColumn12.MaxInputLength = 10
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        '
        'DataGridViewTextBoxColumn13
        '
        Me.DataGridViewTextBoxColumn13.HeaderText = "Work Phone"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Width = 130
        '
        'colName
        '
        Me.colName.HeaderText = "Name"
        Me.colName.MinimumWidth = 10
        Me.colName.Name = "colName"
        Me.colName.ReadOnly = True
        Me.colName.Width = 200
        '
        'colID
        '
        Me.colID.HeaderText = "ID"
        Me.colID.Name = "colID"
        Me.colID.ReadOnly = True
        '
        'colGender
        '
        Me.colGender.HeaderText = "Gender"
        Me.colGender.Name = "colGender"
        Me.colGender.ReadOnly = True
        '
        'UcVDPaySearch1
        '
        Me.UcVDPaySearch1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.UcVDPaySearch1.Location = New System.Drawing.Point(12, 6)
        Me.UcVDPaySearch1.Name = "UcVDPaySearch1"
        Me.UcVDPaySearch1.Size = New System.Drawing.Size(655, 403)
        Me.UcVDPaySearch1.TabIndex = 0
        Me.UcVDPaySearch1.Visible = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoValidate = System.Windows.Forms.AutoValidate.Disable
        Me.ClientSize = New System.Drawing.Size(1006, 530)
        Me.Controls.Add(Me.tsMain)
        Me.Controls.Add(Me.mnuMain)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.HelpButton = True
        Me.KeyPreview = True
        Me.MainMenuStrip = Me.mnuMain
        Me.Name = "frmMain"
        Me.GroupBox1.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.grpMain.ResumeLayout(False)
        Me.mnuMain.ResumeLayout(False)
        Me.mnuMain.PerformLayout()
        Me.tsMain.ResumeLayout(False)
        Me.tsMain.PerformLayout()
        CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsAddToFav.ResumeLayout(False)
        Me.cmsFavourites.ResumeLayout(False)
        Me.cmsMacros.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents treeMain As System.Windows.Forms.TreeView
    Friend WithEvents imgTree As System.Windows.Forms.ImageList
    Friend WithEvents imgToolbar As System.Windows.Forms.ImageList
    Friend WithEvents imgOther As System.Windows.Forms.ImageList
    Friend WithEvents mnuMain As System.Windows.Forms.MenuStrip
    Friend WithEvents mnuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuShowStatus As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuExit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmAbout As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsMain As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cmsAddToFav As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmAddToFavorites As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsFavourites As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmMoveFavouriteToTop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmRemoveFromFavourites As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmClearFavorites As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmMoveUp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmMoveDown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmMoveBottom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsMacros As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmMacrosMoveToTop As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmMacrosMoveUp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmMacrosMoveDown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmMacrosMoveToBottom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmMacrosRemoveFromMacros As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmMacrosClearMacros As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmAddToMacro As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmMacroSeperator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmNewMacro As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents colName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colGender As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents tsbPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmAssignHotkey As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ttNode As System.Windows.Forms.ToolTip
    Friend WithEvents tsmRemoveHotkey As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmAssignSLHotkey As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmRemoveSLHotkey As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbSelect As System.Windows.Forms.ToolStripButton
    Friend WithEvents DataGridViewTextBoxColumn3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn10 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn11 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn12 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents DataGridViewTextBoxColumn13 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents grpMain As System.Windows.Forms.GroupBox
    Friend WithEvents ShowJobScript As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuClearSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UcVDPaySearch1 As ucVDPaySearch
    Friend WithEvents mnuOptions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmAddFrom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmAddNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmChange As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmInspect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmGridOutput As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbInspect As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbAddFrom As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbAddNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbChange As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbGridOutput As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsmSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbSearchClear As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsmSearchClear As System.Windows.Forms.ToolStripMenuItem
End Class
