' Builds the main window's navigation tree from link nodes fetched over the socket proxy and
' filtered by security, then routes tree clicks either to a report form or to an embedded Vol Ded
' payment search panel. Toolbar and menu clicks reach CommandCentral by item text, which
' dispatches search, add, change, inspect, delete, grid output and print. Long-running commands
' put the form on hold and release it from a completion event or a form-closed event. CheckButts
' recomputes command visibility and enablement from the panel, the current grid row, the VPPYMT
' security string and global write access. On close, window geometry and, when flagged, the
' serialized application settings are queued and sent to the settings service.
Imports TELTANORSystem.TELTANORNetBase
Imports TELTANORSystem.ConstantsAndStructures
Imports System.ComponentModel
Imports System.Text
Imports System.IO
Imports System.Collections
Imports System.Diagnostics.Process

Public Class frmMain
    Implements TELTANORSystem.TELTANORNetBase.ITerminator
    ''' <summary>
    ''' Holds the last tree node whose form was requested; NodeMouseClick sets it before routing a
    ''' click, and HandleNodeLeftClick sets it again just before it loads a data form.
    ''' </summary>
    Friend LastNode As TreeNode

    ''' <summary>
    ''' Filled by LinkNode.RetrieveAll in LoadMe and read by SetupTree and getDataFormLinks; ResetMe
    ''' sets it to Nothing before reloading, and the LinkNodes property exposes it.
    ''' </summary>
    Private _LinkNodes() As LinkNode = Nothing
    ''' <summary>
    ''' Text of the node most recently routed to a data form, used to build the wait message; set to
    ''' Nothing when the routed node has no parent.
    ''' </summary>
    Private _CurrNodeText As String = Nothing
    Private _IsSearching As Boolean = False
    ''' <summary>
    ''' Set by TerminateApplication so that FormClosing skips SaveSettings when the application is
    ''' being shut down by force.
    ''' </summary>
    Private _IsForcedTermination As Boolean = False
    ''' <summary>
    ''' One-shot flag: BeforeCheck sets it when a check is allowed, and HandleNodeLeftClick clears
    ''' it and returns early, so a click on a checkbox does not also open a data form.
    ''' </summary>
    Private _UserClickedOnCheckBox As Boolean = False
    Private _UserRightClicked As Boolean = False
    Private _UserExpandingSpeedLinks As Boolean = False
    Private _MouseUpPending As Boolean 'used to control the select on mouse up function
    Private _SSManager As TELTANORStatusStripManager
    Private tspStatus As ToolStripProgressBar
    Private _HasAdvancedSearchChanged As Boolean = False
    Private _HasAppSettingsManagerChanged As Boolean = False
    Private _ignoreRecentlyViewedEmployeeComboSelection As Boolean
    Private _myAppSettingsMgr As ApplicationSettingsManager
    Private _mySLO As SerializedObjectSaver
    ''' <summary>
    ''' G, D and U hold the bytes most recently read from the three serialized settings files;
    ''' SaveSettings records the length of each non-empty array as a separate setting, and the
    ''' arrays keep their values between saves in one session.
    ''' </summary>
    Private _SaveBytes() As Byte = Nothing
    Private _SaveBytesG() As Byte = Nothing
    Private _SaveBytesD() As Byte = Nothing
    Private _SaveBytesU() As Byte = Nothing
    Private _CanChangeGlobalSettings As Boolean = False
    Private _CanChangeDistrictSettings As Boolean
    Private _GlobalSecFlagResolved As Boolean = False
    ''' <summary>
    ''' Set by cmdAddNew, cmdAddFrom, cmdInspect and cmdChange just before the detail form is
    ''' launched, and read through CurrentDataFormMode; it starts in Lookup.
    ''' </summary>
    Private _MainMode As Program_Modes = Program_Modes.Lookup
    ''' <summary>
    ''' Value of cell index 1 of the grid's current row, refreshed by CheckSelection; it is the key
    ''' passed to the detail form and to Delete.
    ''' </summary>
    Private _SelectionID As String
    ''' <summary>
    ''' Grid row index captured before an asynchronous delete, so that HandleDelete removes the same
    ''' row even if the current row changes meanwhile.
    ''' </summary>
    Private _HeldDelRow As Integer
    Private _SelectedTreeNode As String
    Private _NoSelMFPerms As Boolean
    ''' <summary>
    ''' True only when CheckSelection found a non-empty selection ID and _NoSelMFPerms is False;
    ''' CheckButts and CommandCentral branch on it.
    ''' </summary>
    Private _ValidSelection As Boolean = False
    ''' <summary>
    ''' One detail form instance is reused across launches; LaunchVoldedForm creates a new one only
    ''' when this instance has been disposed.
    ''' </summary>
    Private _VolDedPaymentForm As New frmVolDedPaymentData
    Private _IsProcessing As Boolean '(1-18-10)
    Private _invokedByGridDoubleClick As Boolean
    Private _invokedByDropdownSelection As Boolean
    Private Const TAB_SSN As Integer = 0
    Private Const TAB_EXTREF As Integer = 1
    Private Const TAB_NAME As Integer = 2


    ''' <summary>
    ''' EnableAllowFocusChange lets focus leave a control that fails validation while still raising
    ''' the validation events.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        ' Enabling the VisualStyles. 
        Application.EnableVisualStyles()
        Me.AutoValidate = AutoValidate.EnableAllowFocusChange
    End Sub
    ''' <summary>
    ''' End sits in the Finally block, so the process ends after the close attempt whether or not
    ''' TELTANORCloseQCC throws; any exception from the close is swallowed.
    ''' </summary>
    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            TELTANORClass.TELTANORCloseQCC()
        Catch ex As Exception
        Finally
            End
        End Try
    End Sub
    ''' <summary>
    ''' A forced termination skips SaveSettings, so window geometry and settings changes are not
    ''' written when TerminateApplication began the shutdown.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ErrorProvider1.Clear()
        If _IsForcedTermination Then
        Else
            SaveSettings()
        End If
    End Sub
    ''' <summary>
    ''' All start-up work runs in LoadMe, which ResetMe also calls to rebuild the window.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        LoadMe()

    End Sub
    Private Sub LoadSettings()

        LoadFormDimensions()
        LoadTreeWidth()

    End Sub
    Private Sub frmMain_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
    End Sub
    ''' <summary>
    ''' Only the colTerminated column gets custom ordering through GridSortDates; for every other
    ''' column the handler leaves e.Handled False, so the grid's default comparison applies.
    ''' </summary>
    Private Sub grdResults_SortCompare(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewSortCompareEventArgs)
        If e.Column.Name = "colTerminated" Then
            e.SortResult = GridSortDates(e.CellValue1, e.CellValue2)
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' ClearSettingsOnExit becomes True only when the user answers Yes; DefaultButton2 makes No the
    ''' default, so pressing Enter keeps the settings.
    ''' </summary>
    Private Sub mnuClearSettings_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim strMsg As New StringBuilder
        strMsg.AppendLine("This action will delete all your custom settings for this application.")
        strMsg.AppendLine("Are you sure you want to proceed?")
        ClearSettingsOnExit = CBool(MsgBox(strMsg.ToString,  _
        MsgBoxStyle.DefaultButton2 Or MsgBoxStyle.Question Or MsgBoxStyle.YesNo,  _
         "Confirm Settings Deletion") = MsgBoxResult.Yes)
    End Sub
    ''' <summary>
    ''' A check is cancelled when the parent's tag contains M, when the node's own tag contains M,
    ''' when the node is not a LinkNode, or when its MasterFileID is Nothing or blank; only a check
    ''' that passes all of these raises the checkbox flag.
    ''' </summary>
    Private Sub treeMain_BeforeCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewCancelEventArgs) Handles treeMain.BeforeCheck
        'control which nodes get checks - supress the ones that are not actual linknodes

        If Not e.Node.Parent Is Nothing Then
            If Not e.Node.Parent.Tag Is Nothing Then
                If CStr(e.Node.Parent.Tag).Contains("M") Then
                    e.Cancel = True
                    Exit Sub
                End If
                ' The node's own tag is tested only when its parent has a non-Nothing tag, so a
                ' child of an untagged parent skips this test.
                If CStr(e.Node.Tag).Contains("M") Then
                    e.Cancel = True
                    Exit Sub
                End If
            End If
        End If

        If e.Node Is Nothing Then
            e.Cancel = True
            Exit Sub
        End If

        Dim ln As LinkNode = TryCast(e.Node, LinkNode)
        If ln Is Nothing Then
            e.Cancel = True
            Exit Sub
        End If
        If ln.MasterFileID Is Nothing Then
            e.Cancel = True
            Exit Sub
        End If
        If String.IsNullOrEmpty(ln.MasterFileID.Trim) Then
            e.Cancel = True
            Exit Sub
        End If
        ' Read and cleared by HandleNodeLeftClick so the click that toggled this checkbox does not
        ' also load a data form.
        _UserClickedOnCheckBox = True
    End Sub
    Private Sub treeMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles treeMain.MouseDown

        ' Clearing the selection on each press makes the next selection come from the clicked node
        ' itself.
        treeMain.SelectedNode = Nothing
        ' A press on the expand/collapse glyph raises _UserExpandingSpeedLinks.
        If treeMain.HitTest(e.Location).Location = TreeViewHitTestLocations.PlusMinus _
        Then
            _UserExpandingSpeedLinks = True
        End If
    End Sub
    Private Sub treeMain_NodeMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles treeMain.NodeMouseClick
        ' _MouseUpPending lets only one NodeMouseClick through per mouse press; treeMain_MouseUp
        ' clears it, so a second click event before the button is released is ignored.
        If _MouseUpPending Then
            Exit Sub
        Else
            _MouseUpPending = True
        End If

        ' Right clicks exit after the pending flag is set, so they never select a form or change
        ' the search panel.
        If e.Button = Windows.Forms.MouseButtons.Right Then
            Exit Sub
        End If
        Dim ln As LinkNode = TryCast(e.Node, LinkNode)
        If ln Is Nothing Then
            _SelectedTreeNode = ""
            Exit Sub
        Else
            _SelectedTreeNode = ln.Text
        End If

        'DEV
        Select Case ln.Text
            ' This node only shows the embedded search panel and refreshes the buttons; it never
            ' reaches HandleNodeLeftClick, so no report form opens for it.
            Case "Maintain Vol Ded Payments"
                UcVDPaySearch1.Visible = True
                CheckButts()
                Exit Sub
            Case Else
                ' Any other LinkNode hides the search panel first, and CheckButts then hides the
                ' search commands.
                UcVDPaySearch1.Visible = False
                CheckButts()
        End Select
        'END DEV 1005111632

        If ln.RecordType = "G" Then Exit Sub
        LastNode = e.Node
        HandleNodeLeftClick(e.Node)

    End Sub
    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub
    Private Sub mnuShowStatus_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuShowStatus.Click
        ShowStatus()
    End Sub
    Private Sub tsmAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmAbout.Click
        EntryPoint.ShowAbout()
    End Sub
    Private Sub treeMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles treeMain.MouseUp
        _MouseUpPending = False
    End Sub

    Private Sub tsbPrintScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbPrint.Click
        PrintForm()
    End Sub
    Private Sub tsmPrintScreen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        PrintForm()
    End Sub

    ''' <summary>
    ''' The static nwNode remembers the node under the cursor across calls, so the tooltip is reset
    ''' only when the pointer moves onto a different node or onto empty space.
    ''' </summary>
    Private Sub treeMain_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles treeMain.MouseMove
        Static nwNode As TreeNode

        Dim curNode As TreeNode = treeMain.GetNodeAt(e.X, e.Y)

        If Not curNode Is nwNode Then
            nwNode = curNode

            If nwNode Is Nothing Then
                ttNode.SetToolTip(treeMain, "")
            Else
                ttNode.SetToolTip(treeMain, nwNode.ToolTipText)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Pads the title so the product name sits to the right: with a 20-character title and the
    ''' 14-character "TELTANOR/OASIS", (120 - 34) \ 2 gives 43 spaces between them; when the title
    ''' is 106 characters or longer the count is zero or negative and no spaces are added.
    ''' </summary>
    Friend Sub SetFormTitle(ByVal strTitle As String)

        Dim intSLen As Long = 0
        Dim intELen As Long = 0
        Dim intLLen As Long = 0
        intSLen = Len(strTitle)
        intELen = Len("TELTANOR/OASIS")
        intLLen = (120 - (intSLen + intELen)) \ 2
        Dim i As Long = 0
        Dim strBuff As String = ""
        For i = 1 To intLLen
            strBuff += " "
        Next
        Me.Text = strTitle & strBuff & "TELTANOR/OASIS"
    End Sub
    ''' <summary>
    ''' Dropping the cached link nodes makes LoadMe fetch and rebuild the whole tree from the
    ''' server.
    ''' </summary>
    Private Sub ResetMe()
        _LinkNodes = Nothing
        LoadMe()
    End Sub
    ''' <summary>
    ''' Stored coordinates below zero are clamped to 0, and a value that fails conversion puts the
    ''' form at (0, 0); a bad stored size leaves the designer size in place before the size check
    ''' runs.
    ''' </summary>
    Private Sub LoadFormDimensions()
        Try
            Dim tmpLocationX As Integer = CInt(SettingsMainFormLocationX)
            Dim tmpLocationY As Integer = CInt(SettingsMainFormLocationY)
            If tmpLocationX < 0 Then tmpLocationX = 0
            If tmpLocationY < 0 Then tmpLocationY = 0
            Dim tmpPoint As New Point(tmpLocationX, tmpLocationY)
            Me.Location = tmpPoint
        Catch ex As Exception
            Me.Location = New Point(0, 0)  ' for invalid locations
        End Try
        Try
            Dim tmpWidth As Integer = CInt(SettingsMainFormWidth)
            Dim tmpHeight As Integer = CInt(SettingsMainFormHeight)

            Me.Width = tmpWidth
            Me.Height = tmpHeight

        Catch ex As Exception

        End Try

        CoreRoutines.ValidateFormSizing(Me, 1041, 676)

    End Sub
    Private Sub LoadTreeWidth()
        Try
            Dim tmpWidth As Integer = CInt(400)
            ' The splitter is always set to 400 pixels; no stored width is read.
            SplitContainer1.SplitterDistance = tmpWidth
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' The order matters: link nodes are fetched before the tree is built, security is resolved on
    ''' the array before SetupTree places the nodes, TagNodes runs after SetupTree because it walks
    ''' the tree, and CheckButts comes last so the buttons reflect the finished state.
    ''' </summary>
    Private Sub LoadMe()
        CloseProgress()
        frmWait.WaitMessage = "Loading main window. Please wait.."

        frmWait.Show(Me)
        Try
            ' Show is attempted a second time when the wait form is not yet visible; any failure
            ' here is ignored so loading continues without the wait form.
            If Not frmWait.Visible Then frmWait.Show(Me)
        Catch ex As Exception
        End Try

        Application.DoEvents()
        ' _IsSearching is True only while the first link node fetch is running.
        _IsSearching = True
        _LinkNodes = LinkNode.RetrieveAll(EntryPoint._MySocketProxy)
        _IsSearching = False

        tsbSelect.Enabled = False

        SetFormTitle(ApplicationFriendlyName)

        SetupMenuIcons()
        SeupToolbar()
        SetUpOtherIcons()
        setUpStatusStrips()
        ClearDisplay()

        RegisterEventDelegates()
        ' The second fetch replaces the array from the first, and it is this array that security
        ' resolution and the tree use.
        _LinkNodes = LinkNode.RetrieveAll(EntryPoint._MySocketProxy)
        SystemSecurityManager.InitSystemSecurity()
        SystemSecurityManager.ResolveLinkNodeSecurity(_LinkNodes)
        EnforceGlobalSecurity()
        SetupTree(_LinkNodes, False)
        TagNodes()

        LoadSettings()
        CheckButts()

        Try
            frmWait.Close()
        Catch ex As Exception
        End Try
        DisplayStatus("")
    End Sub
    ''' <summary>
    ''' Add commands follow the application-wide write permission here; CheckButts later recomputes
    ''' them from the VPPYMT string and GlobalWriteAccess, so these values can be overridden.
    ''' </summary>
    Private Sub EnforceGlobalSecurity()
        tsbAddFrom.Enabled = SystemSecurityManager.IsApplicationWritable
        tsmAddFrom.Enabled = SystemSecurityManager.IsApplicationWritable
        tsbAddNew.Enabled = SystemSecurityManager.IsApplicationWritable
        tsmAddNew.Enabled = SystemSecurityManager.IsApplicationWritable
        CloseProgress()
    End Sub
    ''' <summary>
    ''' A module flag "M" queries security at district level by module name; a task flag "T" queries
    ''' it by task under program HRVLD. For example, enabled "Y" with access "R" gives Enabled True,
    ''' Writable False and SecurityFlag "R"; any enabled flag other than "Y" gives "X". A blank flag
    ''' leaves the node untouched, and any other flag value leaves both results empty, giving
    ''' Enabled False and SecurityFlag "X".
    ''' </summary>
    Private Sub SetLinkNodeSecFlag(ByRef LN As LinkNode)
        'moved security code to a routine so we can easily toggle between 
        '       1) OASIS and QPAYROLL version of getting security information

        Dim strRes As String
        Dim tmpENABLED As String
        Dim tmpACCESS As String

        strRes = Trim(LN.ModuleOrTaskFlag)
        If strRes <> "" Then
            Dim strName As String = Trim(LN.ModuleOrTaskName)
            tmpENABLED = ""
            tmpACCESS = ""
            If strRes = "M" Then
                'Level = District, Agency = QPAYROLL, Program = Module, Function = ""
                tmpENABLED = QSSXDSProxy.SecurityRetrieveEnabledFlag("QPAYROLL", strName, "", True)
                tmpACCESS = QSSXDSProxy.SecurityRetrieveAccessFlag("QPAYROLL", strName, "", True)
            ElseIf strRes = "T" Then
                'Level = task, Agency = QPAYROLL, Program = HRVLD, Function = Task
                tmpENABLED = QSSXDSProxy.SecurityRetrieveEnabledFlag("QPAYROLL", "HRVLD", strName, False)
                tmpACCESS = QSSXDSProxy.SecurityRetrieveAccessFlag("QPAYROLL", "HRVLD", strName, False)
            End If
            LN.Enabled = (tmpENABLED = "Y")
            LN.Writable = (tmpACCESS = "W")
            If tmpENABLED = "Y" Then
                If tmpACCESS = "R" Then
                    LN.SecurityFlag = "R"
                ElseIf tmpACCESS = "W" Then
                    LN.SecurityFlag = "W"
                Else
                    LN.SecurityFlag = "X"
                End If
            Else
                LN.SecurityFlag = "X"
            End If
        End If
    End Sub
    ''' <summary>
    ''' Applies the stored last settings only when some exist; otherwise the manager's current
    ''' settings stay as they are.
    ''' </summary>
    Private Sub LoadLastSavedSettings()
        If _myAppSettingsMgr.LastSettings Is Nothing Then
        Else
            _myAppSettingsMgr.LoadSettings(_myAppSettingsMgr.LastSettings)
        End If
    End Sub
    ''' <summary>
    ''' Each byte becomes the character with that code through Chr, so "A" (65) stays "A"; any
    ''' exception makes the function return Nothing.
    ''' </summary>
    Private Function ByteArrayToString(ByVal byteArray() As Byte) As String
        Try
            Dim length As Integer = byteArray.Length
            If byteArray Is Nothing Then
                Return New String(CChar(Space(1)), length)
            End If

            Dim builder As New System.Text.StringBuilder()
            For Each b As Byte In byteArray
                builder.Append(Chr(b))
            Next

            Return builder.ToString()
        Catch ex As Exception
            Return Nothing
        End Try
    End Function
    ''' <summary>
    ''' ASCIIEncoding replaces any character outside the 0-127 range with "?".
    ''' </summary>
    Private Function StringToByteArray(ByVal str As String) As Byte()
        Dim enc As New System.Text.ASCIIEncoding()
        Dim retBytes() As Byte = enc.GetBytes(str)
        Return retBytes
    End Function
    ''' <summary>
    ''' Sends the three serialized settings files to the server under three keys: a global key for
    ''' G, a per-district key built from UserDiNo for D, and a per-user key built from the trimmed
    ''' UserName for U. If one file cannot be opened the method returns at that point, so the files
    ''' after it are not sent.
    ''' </summary>
    Private Sub SaveAppSettingsManager()
        Dim tmpBytes() As Byte

        ApplicationSettingsManager.Serialize(_myAppSettingsMgr)

        'new save to DB

        Dim xSLO As New SerializedObjectSaver(EntryPoint._MySocketProxy)
        Dim strFileText As String = Nothing
        Dim strFileName As String = ApplicationSettingsManager.SerializationFolder & "ApplicationSettingsManagerG.asm"

        Dim tmpFile As FileStream = Nothing

        Try
            tmpFile = New FileStream(strFileName, FileMode.Open, FileAccess.Read)
        Catch ex As Exception
            Exit Sub
        End Try
        ' The buffer is sized to the file length and filled with a single Read call, and the file
        ' is closed only after the bytes have been copied.
        ReDim tmpBytes(CInt(tmpFile.Length - 1))
        tmpFile.Read(tmpBytes, 0, CInt(tmpFile.Length))
        _SaveBytesG = tmpBytes

        strFileText = ByteArrayToString(tmpBytes)

        Try
            tmpFile.Close()
        Catch ex As Exception
        End Try

        xSLO.SaveSerializedObject("$GLOBALHRVLD$", "ALLSETTINGS", strFileText)

        strFileText = Nothing
        strFileName = ApplicationSettingsManager.SerializationFolder & "ApplicationSettingsManagerD.asm"

        Try
            tmpFile = New FileStream(strFileName, FileMode.Open, FileAccess.Read)
        Catch ex As Exception
            Exit Sub
        End Try
        ReDim tmpBytes(CInt(tmpFile.Length - 1))
        tmpFile.Read(tmpBytes, 0, CInt(tmpFile.Length))
        _SaveBytesD = tmpBytes

        strFileText = ByteArrayToString(tmpBytes)

        Try
            tmpFile.Close()
        Catch ex As Exception
        End Try

        ' District key: "$GLOBALHRVLD" followed by "DI" and the user's district number.
        Dim uid As String = "$GLOBALHRVLD" & "DI" & TELTANORClass.UserDiNo
        xSLO.SaveSerializedObject(uid, "ALLSETTINGS", strFileText)

        strFileText = Nothing
        strFileName = ApplicationSettingsManager.SerializationFolder & "ApplicationSettingsManagerU.asm"

        Try
            tmpFile = New FileStream(strFileName, FileMode.Open, FileAccess.Read)
        Catch ex As Exception
            Exit Sub
        End Try
        ReDim tmpBytes(CInt(tmpFile.Length - 1))
        tmpFile.Read(tmpBytes, 0, CInt(tmpFile.Length))
        _SaveBytesU = tmpBytes

        strFileText = ByteArrayToString(tmpBytes)

        Try
            tmpFile.Close()
        Catch ex As Exception
        End Try

        ' User key: "$GLOBALHRVLD@" followed by the trimmed user name.
        uid = "$GLOBALHRVLD" & "@" & TELTANORClass.UserName.Trim
        xSLO.SaveSerializedObject(uid, "ALLSETTINGS", strFileText)

    End Sub
    Private Sub setUpStatusStrips()
        _SSManager = New TELTANORStatusStripManager(Me)
        _SSManager.SetUpStatusStrips(True, True, True, True, False, True, True, True, True, TELTANOREnumerations.TELTANORStatusStripMode.ssRecord, TELTANOREnumerations.DATA_FORM_MODE.LOOKUP)
        ' tspStatus is the strip manager's progress panel, which the progress event handlers show,
        ' hide and update.
        tspStatus = _SSManager.ProgressbarPanel
    End Sub
    ''' <summary>
    ''' Each one-shot flag is consumed before any routing. A node with a parent whose tag and own
    ''' tag both lack "M" loads its data form. A node whose own tag has "M" only records its text.
    ''' Root nodes, and nodes whose parent tag has "M", do nothing.
    ''' </summary>
    Private Sub HandleNodeLeftClick(ByVal e As System.Windows.Forms.TreeNode)
        If _UserRightClicked Then
            _UserRightClicked = False
            Exit Sub
        End If
        Dim tmpDataForm As String = Nothing
        If e Is Nothing Then Exit Sub
        Select Case e.Name
            Case "FOO1"
            Case "FOO2"
        End Select
        If _UserClickedOnCheckBox Then
            _UserClickedOnCheckBox = False
            Exit Sub
        End If
        If Not e.Parent Is Nothing Then
            If Not CStr(e.Parent.Tag).Contains("M") Then
                If CStr(e.Tag).Contains("M") Then
                    If Not e Is Nothing Then
                        ' Only reached when the node has a parent, so this inner check never
                        ' exits.
                        If e.Parent Is Nothing Then
                            _CurrNodeText = Nothing
                            Exit Sub
                        End If
                        _CurrNodeText = e.Text
                        With e
                            Dim i As Integer = .Nodes.Count
                            Select Case i
                                Case Is = 0
                                Case Else
                            End Select
                        End With
                    Else
                        Exit Sub
                    End If
                Else
                    ' LastNode is updated right before the form loads so it always points at the
                    ' node whose form was last requested.
                    LastNode = e
                    LoadDataFormForNodes(e)
                    Exit Sub
                End If

            End If
        Else
            Exit Sub
        End If


    End Sub
    Private Sub PrintForm()
        TELTANORFormPrinter.PrintForm(CType(Me, Form), True, True)
    End Sub
    ''' <summary>
    ''' Counts members across "|"-separated segments, each shaped leader&gt;member#member:
    ''' "a&gt;x#y|b&gt;z" gives 2 + 1 = 3. Nothing or an empty string gives 0, and every segment
    ''' must contain "&gt;" for the index (1) to exist.
    ''' </summary>
    Private Function GetNumberOfMacroMembersFromSettingsString(ByVal settingsString As String) As Integer
        If String.IsNullOrEmpty(settingsString) Then
            Return 0
        End If
        Dim arrLeader() As String = Split(settingsString, "|")
        Dim intCount As Integer = 0
        Dim arrTerse() As String
        For Each leader As String In arrLeader
            arrTerse = Split(Split(leader, ">")(1), "#")
            intCount += arrTerse.Length
        Next
        Return intCount
    End Function
    ''' <summary>
    ''' Values are queued with AddSettingsUpdate and sent together by UpdateSettings. When
    ''' ClearSettingsOnExit is set, a single clear request is sent in place of all the values below.
    ''' </summary>
    Private Sub SaveSettings()

        If ClearSettingsOnExit Then
            QSSXDSProxy.AddSettingsUpdate("", "", "", CStr(True), False)
            QSSXDSProxy.UpdateSettings()
            Exit Sub
        End If


        Dim settingsString As String = ""
        Dim arrTerse() As String = Nothing

        SettingsMainFormLocationX = Location.X.ToString
        settingsString = SettingsMainFormLocationX
        QSSXDSProxy.AddSettingsUpdate("GENERAL", "MainFormLocationX", settingsString, "MainFormLocationX", False)

        SettingsMainFormLocationY = Location.Y.ToString
        settingsString = SettingsMainFormLocationY
        QSSXDSProxy.AddSettingsUpdate("GENERAL", "MainFormLocationY", settingsString, "MainFormLocationY", False)

        SettingsMainFormWidth = Me.Width.ToString
        settingsString = SettingsMainFormWidth
        QSSXDSProxy.AddSettingsUpdate("GENERAL", "MainFormWidth", settingsString, "MainFormWidth", False)

        SettingsMainFormHeight = Me.Height.ToString
        settingsString = SettingsMainFormHeight
        QSSXDSProxy.AddSettingsUpdate("GENERAL", "MainFormHeight", settingsString, "MainFormHeight", False)

        settingsString = SettingsAutoHighlightRequiredFields.ToString
        QSSXDSProxy.AddSettingsUpdate("GENERAL", "HighlightRequiredFields", settingsString, "AutoHighlightRequiredFields", False)

        ' The flag is cleared first, so a failure further down does not leave it set for a later
        ' save.
        If _HasAppSettingsManagerChanged Then
            _HasAppSettingsManagerChanged = False
            ' When LastSettings is missing a new default personal settings object is stored;
            ' otherwise the current settings are cloned, so later edits to CurrSettings do not
            ' change what was saved.
            If _myAppSettingsMgr.LastSettings Is Nothing Then 'should never be nothing, but just in case
                _myAppSettingsMgr.LastSettings = New ApplicationSettings(ApplicationSettings.ApplicationSettingsCategory.PersonalSettings, "Default")
            Else
                _myAppSettingsMgr.LastSettings = CType(_myAppSettingsMgr.CurrSettings.Clone, ApplicationSettings)
            End If

            _myAppSettingsMgr.LastSettings.Save()
            SaveAppSettingsManager()

            ' Lengths are recorded only for arrays that were read; since the arrays keep earlier
            ' values, a file skipped in this save still reports its length from an earlier save in
            ' the session.
            If _SaveBytesG IsNot Nothing Then
                settingsString = _SaveBytesG.Length.ToString
                QSSXDSProxy.AddSettingsUpdate("GENERAL", "ALLSETTINGSLENGTH_G", settingsString, "No of bytes in the serialized file", False)
            End If
            If _SaveBytesD IsNot Nothing Then
                settingsString = _SaveBytesD.Length.ToString
                QSSXDSProxy.AddSettingsUpdate("GENERAL", "ALLSETTINGSLENGTH_D", settingsString, "No of bytes in the serialized file", False)
            End If
            If _SaveBytesU IsNot Nothing Then
                settingsString = _SaveBytesU.Length.ToString
                QSSXDSProxy.AddSettingsUpdate("GENERAL", "ALLSETTINGSLENGTH_U", settingsString, "No of bytes in the serialized file", False)
            End If

        End If


        QSSXDSProxy.UpdateSettings()
    End Sub
    ''' <summary>
    ''' Collects link nodes with a non-blank MasterFileID, growing the array by one slot per match;
    ''' when none match it returns Nothing rather than an empty array.
    ''' </summary>
    Private Function getDataFormLinks() As LinkNode()
        Dim lns() As LinkNode = Nothing

        Dim counter As Integer = 0
        For Each ln As LinkNode In _LinkNodes
            If Trim(ln.MasterFileID).Length > 0 Then
                ReDim Preserve lns(counter)
                lns(counter) = ln
                counter += 1
            End If
        Next
        Return lns
    End Function
    ''' <summary>
    ''' Compares FullPath, which joins node texts with the tree's PathSeparator, and returns the
    ''' first match in pre-order, or Nothing.
    ''' </summary>
    Private Function getNodeFromFullPath(ByVal TV As TreeView, ByVal fullpath As String) As TreeNode
        Dim n As TreeNode = Nothing
        Dim Nodes As ArrayList = GetAllNodes(TV)

        For Each NN As TreeNode In Nodes

            If NN.FullPath = fullpath Then
                n = NN
                Exit For
            End If
        Next
        Return n
    End Function
    ''' <summary>
    ''' Produces every node in pre-order: each root, then its whole subtree. TagNodes relies on this
    ''' order for its numbering.
    ''' </summary>
    Private Function GetAllNodes(ByVal TV As TreeView) As ArrayList
        Dim Nodes As New ArrayList
        For Each NN As TreeNode In TV.Nodes
            Nodes.Add(NN)
            Nodes.AddRange(getAllSubNodes(NN, True))
        Next
        Return Nodes
    End Function
    ''' <summary>
    ''' The static collection survives between calls: reset=True starts a fresh one, and the
    ''' recursive calls pass no reset so they append to the same collection, giving a depth-first
    ''' pre-order list of all descendants of n.
    ''' </summary>
    Private Function getAllSubNodes(ByVal n As TreeNode, Optional ByVal reset As Boolean = False) As ICollection
        Static subnodes As New Microsoft.VisualBasic.Collection
        If reset Then subnodes = New Microsoft.VisualBasic.Collection

        For Each ln As TreeNode In n.Nodes
            subnodes.Add(ln)
            getAllSubNodes(ln)
        Next

        Return subnodes
    End Function
    ''' <summary>
    ''' Maps the trimmed module or task name to a lowercase selection key for frmReport; a blank
    ''' name passes through with an empty key, and any other name shows a not-implemented message
    ''' and returns. Root nodes and nodes that are not LinkNodes stop before the mapping.
    ''' </summary>
    Private Sub LoadDataFormForNodes(ByVal node As TreeNode)
        Dim tmpDataForm As String = Nothing
        If node Is Nothing Then Exit Sub
        If node.Parent Is Nothing Then
            _CurrNodeText = Nothing
            Exit Sub
        End If
        _CurrNodeText = node.Text
        Dim tmpLoadSelection As String = ""
        Dim ln As LinkNode = TryCast(node, LinkNode)
        If ln Is Nothing Then Exit Sub

        Select Case Trim(ln.ModuleOrTaskName)
            Case "VLD010"
                tmpDataForm = "Loading " & Trim(_CurrNodeText) & "..."
                tmpLoadSelection = "vld010"
            Case "VLD011"
                tmpDataForm = "Loading " & Trim(_CurrNodeText) & "..."
                tmpLoadSelection = "vld011"
            Case "VLD015"
                tmpDataForm = "Loading " & Trim(_CurrNodeText) & "..."
                tmpLoadSelection = "vld015"
            Case "VLD500"
                tmpDataForm = "Loading " & Trim(_CurrNodeText) & "..."
                tmpLoadSelection = "vld500"
            Case "VLD510"
                tmpDataForm = "Loading " & Trim(_CurrNodeText) & "..."
                tmpLoadSelection = "vld510"
            Case ""
            Case Else
                MsgBox("This function is not implemented", MsgBoxStyle.Exclamation, ApplicationFriendlyName)
                Exit Sub
        End Select


        If TypeOf node Is LinkNode Then
            frmWait.WaitMessage = tmpDataForm
            Application.DoEvents()
            Try
                If Not frmWait.Visible Then frmWait.Show()
            Catch ex As Exception
            End Try
            ' The wait form is shown and closed straight away, so the message appears only briefly
            ' before frmReport loads.
            Try : frmWait.Close() : Catch ex As Exception : End Try
            Application.DoEvents()
            Try
                ' A failure in LoadSelection shows a message, but the report form is still made
                ' topmost and shown.
                frmReport.LoadSelection(tmpLoadSelection)
            Catch ex As Exception
                MsgBox("Problem setting up frmReport", MsgBoxStyle.OkOnly)
            End Try
            frmReport.TopMost = True
            frmReport.Show()
        End If
    End Sub
    ''' <summary>
    ''' Only nodes whose tag ends in "S" are loaded; every node needs a non-empty tag, since
    ''' GetTopOrSub takes its last character.
    ''' </summary>
    Private Sub LoadDataFormForNodes(ByVal nodes() As TreeNode)
        If nodes Is Nothing Then Exit Sub
        If nodes.Length <= 0 Then Exit Sub
        For Each node As TreeNode In nodes
            If GetTopOrSub(CStr(node.Tag)) = "S" Then LoadDataFormForNodes(node)
        Next
    End Sub
    ''' <summary>
    ''' Only StartProgress is subscribed at first; the progress handlers below swap their own
    ''' subscriptions.
    ''' </summary>
    Private Sub RegisterEventDelegates()
        AddHandler EntryPoint._SSCB.StartProgress, AddressOf StartProgressInStatusBar

    End Sub
    ''' <summary>
    ''' The value must lie within the progress bar's Minimum to Maximum range, otherwise
    ''' ToolStripProgressBar throws ArgumentOutOfRangeException.
    ''' </summary>
    Private Sub UpdateProgressinStatusBar(ByVal sender As Object, ByVal progress As Integer, ByVal msg As String)
        tspStatus.Value = progress
    End Sub
    ''' <summary>
    ''' Unsubscribing from StartProgress while subscribing to CloseProgress and Progress means a
    ''' second start event during a run is not handled, and progress updates are received only
    ''' between a start and a close.
    ''' </summary>
    Private Sub StartProgressInStatusBar(ByVal sender As Object)
        RemoveHandler EntryPoint._SSCB.StartProgress, AddressOf StartProgressInStatusBar
        AddHandler EntryPoint._SSCB.CloseProgress, AddressOf CloseProgressInStatusBar
        AddHandler EntryPoint._SSCB.Progress, AddressOf UpdateProgressinStatusBar
        tspStatus.Visible = True
    End Sub
    ''' <summary>
    ''' Reverses the swap from StartProgressInStatusBar so the next StartProgress shows the bar
    ''' again.
    ''' </summary>
    Private Sub CloseProgressInStatusBar(ByVal sender As Object)
        RemoveHandler EntryPoint._SSCB.CloseProgress, AddressOf CloseProgressInStatusBar
        RemoveHandler EntryPoint._SSCB.Progress, AddressOf UpdateProgressinStatusBar
        AddHandler EntryPoint._SSCB.StartProgress, AddressOf StartProgressInStatusBar
        tspStatus.Visible = False
    End Sub
    Private Sub SetUpOtherIcons()
        tsbSearch.Image = GetTELTANORIcon("icoBINOCULR16").ToBitmap()
        tsbSearchClear.Image = GetTELTANORIcon("icoERASE16").ToBitmap()
        tsmAddToFavorites.Image = GetTELTANORIcon("icoADDROW16").ToBitmap()
        tsmMoveFavouriteToTop.Image = GetTELTANORIcon("icoORDERDS16").ToBitmap()
        tsmMoveUp.Image = GetTELTANORIcon("icoMOVEROWUP16").ToBitmap()
        tsmMoveDown.Image = GetTELTANORIcon("icoMOVEROWDOWN16").ToBitmap()
        tsmMoveBottom.Image = GetTELTANORIcon("icoNETWORKDOWNLOAD216").ToBitmap()
        tsmRemoveFromFavourites.Image = GetTELTANORIcon("icoDELETE16").ToBitmap()
        tsmClearFavorites.Image = GetTELTANORIcon("icoERASE16").ToBitmap()
        tsmAddToMacro.Image = GetTELTANORIcon("icoADDROW16").ToBitmap()
        tsmMacrosMoveToTop.Image = GetTELTANORIcon("icoORDERDS16").ToBitmap()
        tsmMacrosMoveUp.Image = GetTELTANORIcon("icoMOVEROWUP16").ToBitmap()
        tsmMacrosMoveDown.Image = GetTELTANORIcon("icoMOVEROWDOWN16").ToBitmap()
        tsmMacrosMoveToBottom.Image = GetTELTANORIcon("icoNETWORKDOWNLOAD216").ToBitmap()
        tsmMacrosRemoveFromMacros.Image = GetTELTANORIcon("icoDELETE16").ToBitmap()
        tsmMacrosClearMacros.Image = GetTELTANORIcon("icoERASE16").ToBitmap()

    End Sub
    Private Sub SetupMenuIcons()
        mnuClearSettings.Image = GetTELTANORIcon("icoTRASH24").ToBitmap()
        mnuShowStatus.Image = GetTELTANORIcon("icoQSSSTUDENTINFO24").ToBitmap()
        mnuExit.Image = GetTELTANORIcon("icoEXITS24").ToBitmap()

        tsmGridOutput.Image = GetTELTANORIcon("icoTABLE24").ToBitmap()
        tsbAddFrom.Image = GetTELTANORIcon("icoCREATE24").ToBitmap()
        tsbAddNew.Image = GetTELTANORIcon("icoCREATE_NO_PRELOAD24").ToBitmap()
        tsbInspect.Image = GetTELTANORIcon("icoSEARCH224").ToBitmap()
        tsbChange.Image = GetTELTANORIcon("icoUP24").ToBitmap()
        tsbDelete.Image = GetTELTANORIcon("icoDELETE24").ToBitmap()
        tsbGridOutput.Image = GetTELTANORIcon("icoTABLE24").ToBitmap()
        tsbPrint.Image = GetTELTANORIcon("icoPRINTSCREEN24").ToBitmap()
        tsbInspect.Visible = True
        tsbChange.Visible = True
        tsbDelete.Visible = True
        tsbGridOutput.Visible = True
        tsbPrint.Visible = True
        tsbPrint.Enabled = True

        ' These keys are how tree images are picked out of imgTree by name.
        imgTree.Images.Add("NOACCESS", GetTELTANORIcon("icoDOCNOACCESS16").ToBitmap())
        imgTree.Images.Add("ACCESSOK", GetTELTANORIcon("icoDOCOPTIONS16").ToBitmap())
        imgTree.Images.Add("CLOSED", GetTELTANORIcon("icoFOLDERCLOSED16").ToBitmap())
        imgTree.Images.Add("OPEN", GetTELTANORIcon("icoFOLDERMOVETO16").ToBitmap())

    End Sub
    Private Sub SeupToolbar()
        tsbSelect.ToolTipText = "Select Highlighted - F4"
        tsbSelect.Image = GetTELTANORIcon("icoQSSPERRPTSELECTOR24").ToBitmap()
        tsbPrint.Image = GetTELTANORIcon("icoPRINTSCREEN24").ToBitmap()
    End Sub
    Private Sub HandleMenu(ByVal sender As Object, ByVal e As System.EventArgs, ByVal Tag As String)

    End Sub
    ''' <summary>
    ''' Considers only nodes whose runtime type is exactly LinkNode and whose RecordType is "G". A
    ''' group's id is its deepest non-blank category: Category_3, else Category_2, else Category_1.
    ''' The first group in pre-order whose id equals id is returned, or Nothing.
    ''' </summary>
    Private Function getGroupLinkNodeFromID(ByVal TV As TreeView, ByVal id As String) As LinkNode
        Dim Nodes As ArrayList = GetAllNodes(TV)
        Dim ln As LinkNode = Nothing
        Dim lnGROUP As LinkNode = Nothing
        Dim tmpID As String = Nothing

        For Each NN As TreeNode In Nodes
            If NN.GetType Is GetType(LinkNode) Then
                ln = CType(NN, LinkNode)
                If ln.RecordType = "G" Then 'if sub menu group
                    'then grab the group id
                    If Trim(ln.Category_3).Length = 0 Then
                        If Trim(ln.Category_2).Length = 0 Then
                            tmpID = ln.Category_1
                        Else
                            tmpID = ln.Category_2
                        End If
                    Else
                        tmpID = ln.Category_3
                    End If
                    'now if this matches our desired id then we have our link node
                    If tmpID = id Then
                        lnGROUP = ln
                        Exit For
                    End If
                End If
            End If
        Next
        Return lnGROUP
    End Function
    ''' <summary>
    ''' Nodes with a Nothing _LinkNodes field leave the tree empty. Groups are placed before the
    ''' links that go under them, because getGroupLinkNodeFromID searches only nodes already in the
    ''' tree; a node whose parent group is not found is left out.
    ''' </summary>
    Private Sub SetupTree(ByVal linkNodes() As LinkNode, ByVal showIcons As Boolean)
        Dim groupNode As TreeNode = Nothing
        treeMain.Nodes.Clear()

        If _LinkNodes Is Nothing Then Exit Sub


        Dim cat1 As New ArrayList
        Dim cat2 As New ArrayList
        Dim cat3 As New ArrayList
        'sort out the topleve nodes from the others
        With treeMain

            ' Level comes from the blank categories: only Category_1 set goes to cat1, Category_2
            ' set without Category_3 goes to cat2, and Category_3 set goes to cat3.
            For Each ln As LinkNode In _LinkNodes
                If Trim(ln.Category_2).Length = 0 AndAlso Trim(ln.Category_3).Length = 0 Then
                    cat1.Add(ln)
                ElseIf Trim(ln.Category_3).Length = 0 Then
                    cat2.Add(ln)
                Else
                    cat3.Add(ln)
                End If
            Next

            For Each ln As LinkNode In cat1
                If ln.RecordType = "G" Then .Nodes.Add(ln)
            Next

            'add submenu links that belong to the main links
            For Each ln As LinkNode In cat1
                ' Top-level form links go under the group whose id equals their Category_1, and
                ' only when ShouldLinkNodeBeDisplayed allows them.
                If ln.RecordType = "F" AndAlso LinkNode.ShouldLinkNodeBeDisplayed(ln) Then
                    groupNode = getGroupLinkNodeFromID(treeMain, ln.Category_1)
                    If Not groupNode Is Nothing Then
                        groupNode.Nodes.Add(ln)
                    End If
                End If
            Next
            'add submenu groups
            For Each ln As LinkNode In cat2
                If ln.RecordType = "G" Then
                    groupNode = getGroupLinkNodeFromID(treeMain, ln.Category_1)
                    If Not groupNode Is Nothing Then
                        groupNode.Nodes.Add(ln)
                    End If
                End If
            Next
            'add submenu links
            For Each ln As LinkNode In cat2
                If ln.RecordType = "F" AndAlso LinkNode.ShouldLinkNodeBeDisplayed(ln) Then
                    groupNode = getGroupLinkNodeFromID(treeMain, ln.Category_2)
                    If Not groupNode Is Nothing Then
                        groupNode.Nodes.Add(ln)
                    End If
                End If
            Next

            'add submenu groups
            For Each ln As LinkNode In cat3
                If ln.RecordType = "G" Then
                    ' Third-level groups attach under the group whose id is their Category_2, and
                    ' their links attach by Category_3 in the next loop.
                    groupNode = getGroupLinkNodeFromID(treeMain, ln.Category_2)
                    If Not groupNode Is Nothing Then
                        groupNode.Nodes.Add(ln)
                    End If
                End If
            Next
            'add submenu links
            For Each ln As LinkNode In cat3
                If ln.RecordType = "F" AndAlso LinkNode.ShouldLinkNodeBeDisplayed(ln) Then
                    groupNode = getGroupLinkNodeFromID(treeMain, ln.Category_3)
                    If Not groupNode Is Nothing Then
                        groupNode.Nodes.Add(ln)
                    End If
                End If
            Next

            groupNode = Nothing
            Dim dirty As Boolean
            ' A top-level group with no children is removed, and the loop restarts after each
            ' removal because the collection being enumerated has changed; it stops when a full
            ' pass removes nothing.
            Do
                dirty = False
                Try
                    For Each g As TreeNode In treeMain.Nodes
                        If g.Nodes.Count = 0 Then
                            treeMain.Nodes(g.Index).Remove()
                            dirty = True
                            Exit For
                        End If
                    Next
                Catch ex As Exception

                End Try

            Loop While dirty
            Try
                treeMain.ExpandAll()
            Catch ex As Exception
            End Try
        End With

    End Sub
    ''' <summary>
    ''' Strips every space and then puts one space before the first lowercase "x": "555 1234 x12"
    ''' becomes "5551234 x12". Blank or Nothing input returns Nothing.
    ''' </summary>
    Private Function GetTrimmedPhoneNumber(ByVal thePhoneNumber As String) As String
        If String.IsNullOrEmpty(Trim(thePhoneNumber)) Then
            Return Nothing
        End If
        Dim tmpStrBuilder As New StringBuilder
        For Each c As Char In thePhoneNumber.ToCharArray
            If c <> CChar(Space(1)) Then
                tmpStrBuilder.Append(c, 1)
            End If
        Next
        If tmpStrBuilder.ToString.Contains("x") Then
            ' add a space before x
            Dim x As Integer = tmpStrBuilder.ToString.IndexOf("x")
            Try
                tmpStrBuilder.Insert(x, Space(1), 1)
            Catch ex As Exception

            End Try
        End If

        Return tmpStrBuilder.ToString
    End Function
    Private Sub ClearDisplay()
    End Sub
    Private Function PadSSN(ByVal ssn As String) As String
        'Check the SSN - if user enters all numbers, pad out with question marks on right until 9
        'else if he enters string with dashes or a mix, or only a few numbers, we'll just pad the base SSN with 
        'spaces anyway as user will have to enter a question mark to get a match

        Dim tmpStrBuilder As New StringBuilder

        ' "123-45" keeps its digits, turns the dash into "?" and is padded to nine characters,
        ' giving "123?45???"; input already nine or more characters long is not padded or cut.
        For x As Integer = 0 To ssn.Length - 1
            If IsNumeric(ssn(x).ToString) Then
                tmpStrBuilder.Append(ssn(x))
            Else
                tmpStrBuilder.Append(CChar(Space(1)))
            End If
        Next
        tmpStrBuilder.Replace(CChar(Space(1)), "?"c)
        If tmpStrBuilder.Length < 9 Then
            tmpStrBuilder.Append(CChar("?"), 9 - tmpStrBuilder.Length)
        End If
        Return tmpStrBuilder.ToString
    End Function
    Private Function padExtRef(ByVal extRef As String) As String

        ' Blank or Nothing input is returned unchanged; other input is trimmed and passed to
        ' GetFixedLengthString with length 6 and fill character "0".
        If Not String.IsNullOrEmpty(Trim(extRef)) Then
            extRef = GetFixedLengthString(Trim(extRef), 6, "0"c, False)
        End If


        Return extRef
    End Function
    ''' <summary>
    ''' Tags are an index followed by one type letter, so "12S" gives "12"; an empty or Nothing tag
    ''' makes Substring throw.
    ''' </summary>
    Private Function GetAbsoluteIndexofNode(ByVal node As TreeNode) As String
        Dim i As String = CStr(node.Tag)
        Return i.Substring(0, i.Length - 1)
    End Function
    Private Function GetAbsoluteIndexofNode(ByVal nodeTag As Object) As String
        Dim i As String = CStr(nodeTag)
        Return i.Substring(0, i.Length - 1)
    End Function
    ''' <summary>
    ''' Returns the type letter at the end of the tag, so "12S" gives "S"; like the index helpers it
    ''' needs a non-empty tag.
    ''' </summary>
    Private Function GetTopOrSub(ByVal node As TreeNode) As String
        Dim i As String = CStr(node.Tag)
        Return i.Substring(i.Length - 1)
    End Function
    Private Function GetTopOrSub(ByVal nodeTag As Object) As String
        Dim i As String = CStr(nodeTag)
        Return i.Substring(i.Length - 1)
    End Function
    ''' <summary>
    ''' Renumbers every node by pre-order position while keeping its existing type letter, so each
    ''' node must already carry a tag.
    ''' </summary>
    Private Sub retagNodes()
        Dim Nodes As ArrayList = GetAllNodes(treeMain)
        Dim index As Integer
        Dim tmpTOPSUB As String
        Dim tmpTAG As String
        Dim n As TreeNode

        index = 0
        For Each NN As TreeNode In Nodes
            tmpTOPSUB = GetTopOrSub(NN)
            tmpTAG = CStr(index) & tmpTOPSUB
            NN.Tag = tmpTAG

            n = getNodeFromFullPath(treeMain, NN.FullPath)
            If Not n Is Nothing Then n.Tag = tmpTAG


            n = getNodeFromFullPath(treeMain, NN.FullPath)
            If Not n Is Nothing Then n.Tag = tmpTAG

            index += 1
        Next
    End Sub
    ''' <summary>
    ''' Tags each LinkNode with its pre-order index among LinkNodes plus "T" for group records or
    ''' "S" for all others, so a first group followed by its first link gives "0T" and "1S". Nodes
    ''' of any other type keep their tag and do not advance the index.
    ''' </summary>
    Private Sub TagNodes()
        Dim Nodes As ArrayList = GetAllNodes(treeMain)
        Dim sb As New StringBuilder
        Dim index As Integer
        Dim tmpTOPSUB As String
        Dim tmpTAG As String

        Nodes = GetAllNodes(treeMain)
        index = 0
        For Each NN As TreeNode In Nodes
            If NN.GetType Is GetType(LinkNode) Then
                tmpTOPSUB = CStr(IIf(CType(NN, LinkNode).RecordType = "G", "T", "S"))
                tmpTAG = CStr(index) & tmpTOPSUB
                NN.Tag = tmpTAG
                index += 1
            End If
        Next

        Nodes = GetAllNodes(treeMain)
        index = 0
        For Each NN As TreeNode In Nodes
            If NN.GetType Is GetType(LinkNode) Then
                tmpTOPSUB = CStr(IIf(CType(NN, LinkNode).RecordType = "G", "T", "S"))
                tmpTAG = CStr(index) & tmpTOPSUB
                NN.Tag = tmpTAG

                index += 1
            End If
        Next

    End Sub
    ''' <summary>
    ''' Does nothing until setUpStatusStrips has created the strip manager, and any error while
    ''' setting the message is ignored.
    ''' </summary>
    Protected Friend Sub DisplayStatus(ByVal message As String)
        Try
            If _SSManager IsNot Nothing Then _SSManager.setStatusMessage(message)
        Catch ex As Exception
        End Try
    End Sub
    Friend ReadOnly Property CurrentDataFormMode() As Program_Modes
        Get
            Return _MainMode
        End Get
    End Property
    Friend ReadOnly Property ApplicationSettingsMgr() As ApplicationSettingsManager
        Get
            Return _myAppSettingsMgr
        End Get
    End Property
    Friend Property HasAdvancedSearchChanged() As Boolean
        Get
            Return _HasAdvancedSearchChanged
        End Get
        Set(ByVal Value As Boolean)
            _HasAdvancedSearchChanged = Value
        End Set
    End Property
    ''' <summary>
    ''' Setting this to True makes the next SaveSettings store the current settings and upload the
    ''' serialized files.
    ''' </summary>
    Public Property HasAppSettingsManagerChanged() As Boolean
        Get
            Return _HasAppSettingsManagerChanged
        End Get
        Set(ByVal Value As Boolean)
            _HasAppSettingsManagerChanged = Value
        End Set
    End Property
    Public Property LinkNodes() As LinkNode()
        Get
            Return _LinkNodes
        End Get
        Set(ByVal Value() As LinkNode)
            _LinkNodes = Value
        End Set
    End Property
    ''' <summary>
    ''' The forced flag stops SaveSettings from running in FormClosing, and Environment.Exit then
    ''' ends the process with exit code -1.
    ''' </summary>
    Public Sub TerminateApplication(ByVal sender As Object, ByVal reason As String) Implements TELTANORSystem.TELTANORNetBase.ITerminator.TerminateApplication
        _IsForcedTermination = True
        [Environment].Exit(-1)
    End Sub

    ''' <summary>
    ''' CheckSelection runs first so _ValidSelection and _SelectionID match the grid's current row.
    ''' The GlobalWriteAccess blocks at the end run last, so they override everything set above.
    ''' </summary>
    Friend Sub CheckButts()
        'quick and dirty button mapping for now
        CheckSelection()

        If UcVDPaySearch1.Visible Then
            Dim cAdd As Boolean
            ' Characters 1 to 4 of the VPPYMT string grant add, change, delete and inquire. Only
            ' an "N" denies; any other character, including a missing one in a shorter string,
            ' grants the right, so "YNYY" denies only change.
            If Mid(EntryPoint._SecuritySettings.Item("VPPYMT"), 1, 1) = "N" Then cAdd = False Else cAdd = True
            Dim cChange As Boolean
            If Mid(EntryPoint._SecuritySettings.Item("VPPYMT"), 2, 1) = "N" Then cChange = False Else cChange = True
            Dim cDelete As Boolean
            If Mid(EntryPoint._SecuritySettings.Item("VPPYMT"), 3, 1) = "N" Then cDelete = False Else cDelete = True
            Dim cInquire As Boolean
            If Mid(EntryPoint._SecuritySettings.Item("VPPYMT"), 4, 1) = "N" Then cInquire = False Else cInquire = True

            tsbSearch.Visible = True
            tsbSearch.Enabled = True
            tsmSearch.Enabled = True
            tsbSearchClear.Visible = True
            tsbSearchClear.Enabled = True
            tsmSearchClear.Enabled = True
            ToolStripSeparator3.Visible = True

            tsbInspect.Visible = True
            tsbAddFrom.Visible = True
            tsbAddNew.Visible = True
            tsbChange.Visible = True
            ToolStripSeparator10.Visible = True
            tsbDelete.Visible = True

            ToolStripSeparator4.Visible = True
            tsbGridOutput.Visible = True

            tsmInspect.Visible = True
            tsmAddFrom.Visible = True
            tsmAddNew.Visible = True
            tsmChange.Visible = True
            tsmDelete.Visible = True
            tsmGridOutput.Visible = True

            ToolStripSeparator2.Visible = True
            ToolStripSeparator5.Visible = True

            ' Without a valid row only the two Add New commands stay available, and they follow
            ' the add right.
            If _ValidSelection Then
                tsbInspect.Enabled = cInquire
                tsbAddFrom.Enabled = cAdd
                tsbAddNew.Enabled = cAdd
                tsbChange.Enabled = cChange
                tsbDelete.Enabled = cDelete
                tsbGridOutput.Enabled = True

                tsmInspect.Enabled = cInquire
                tsmAddFrom.Enabled = cAdd
                tsmAddNew.Enabled = cAdd
                tsmChange.Enabled = cChange
                tsmDelete.Enabled = cDelete
                tsmGridOutput.Enabled = True
            Else
                tsbInspect.Enabled = False
                tsbAddFrom.Enabled = False
                tsbAddNew.Enabled = cAdd
                tsbChange.Enabled = False
                tsbDelete.Enabled = False
                tsbGridOutput.Enabled = False

                tsmInspect.Enabled = False
                tsmAddFrom.Enabled = False
                tsmAddNew.Enabled = cAdd
                tsmChange.Enabled = False
                tsmDelete.Enabled = False
                tsmGridOutput.Enabled = False
            End If

            Dim v As String
            Try
                v = UcVDPaySearch1.qgrdResults.CurrentRow.Cells.Item("DatePaid").Value.ToString.Trim
            Catch ex As Exception
                v = "00000000"
            End Try

            ' A row whose DatePaid is "00000000" or blank counts as unpaid. A paid row can never
            ' be changed or deleted, whatever the user's rights, and neither can a missing one.
            If _ValidSelection And (v = "00000000" Or v = "") Then
                tsmChange.Enabled = cChange
                tsbChange.Enabled = cChange
                tsmDelete.Enabled = cDelete
                tsbDelete.Enabled = cDelete
            Else
                tsmChange.Enabled = False
                tsbChange.Enabled = False
                tsbDelete.Enabled = False
                tsmDelete.Enabled = False
            End If
        Else
            ' With the search panel hidden, every search and record command and its separators are
            ' hidden.
            tsbSearch.Visible = False
            tsbSearchClear.Visible = False
            tsbSearchClear.Enabled = False
            tsmSearchClear.Enabled = False
            ToolStripSeparator3.Visible = False

            tsbInspect.Visible = False
            tsbAddFrom.Visible = False
            tsbAddNew.Visible = False
            tsbChange.Visible = False
            ToolStripSeparator10.Visible = False
            tsbDelete.Visible = False
            ToolStripSeparator4.Visible = False
            tsbGridOutput.Visible = False

            tsmInspect.Visible = False
            tsmAddFrom.Visible = False
            tsmAddNew.Visible = False
            tsmChange.Visible = False
            tsmDelete.Visible = False
            tsmGridOutput.Visible = False

            ToolStripSeparator2.Visible = False
            ToolStripSeparator5.Visible = False
        End If

        ' Without global write access the change commands are hidden as well as disabled.
        If Not GlobalWriteAccess Then

            tsmChange.Visible = False
            tsmChange.Enabled = False
            tsbChange.Visible = False
            tsbChange.Enabled = False
        End If

        If Not GlobalWriteAccess Then 'TELTANORGlobal
            tsmChange.Enabled = False
            tsbChange.Enabled = False
            tsmDelete.Enabled = False
            tsbDelete.Enabled = False
            tsbAddFrom.Enabled = False
            tsmAddFrom.Enabled = False
            tsbAddNew.Enabled = False
            tsmAddNew.Enabled = False
        End If

    End Sub
    ''' <summary>
    ''' DoEvents and Refresh let the grid settle so CurrentRow reflects the latest click. With no
    ''' current row the lookup throws and the selection becomes empty, which makes the selection
    ''' invalid.
    ''' </summary>
    Private Sub CheckSelection()
        Application.DoEvents()
        UcVDPaySearch1.qgrdResults.Refresh()
        Try
            _SelectionID = UcVDPaySearch1.qgrdResults.CurrentRow.Cells(1).Value.ToString
        Catch ex As Exception
            _SelectionID = ""
        End Try
        If _SelectionID <> "" And Not _NoSelMFPerms Then
            _ValidSelection = True
        Else
            _ValidSelection = False
        End If

        Application.DoEvents()
    End Sub
    ''' <summary>
    ''' Enter follows the same path as a left click, except that it has no mouse-up guard and does
    ''' not set LastNode itself; e.Handled is set only on the path that goes past the Vol Ded node.
    ''' </summary>
    Private Sub treeMain_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles treeMain.KeyPress

        If e.KeyChar = ChrW(Keys.Enter) Then
            If Not treeMain.SelectedNode Is Nothing Then
                _SelectedTreeNode = treeMain.SelectedNode.Text
                Select Case treeMain.SelectedNode.Text
                    Case "Maintain Vol Ded Payments"
                        UcVDPaySearch1.Visible = True
                        CheckButts()
                        Exit Sub
                    Case Else
                        UcVDPaySearch1.Visible = False
                        CheckButts()
                End Select

                e.Handled = True
                Dim ln As LinkNode = TryCast(treeMain.SelectedNode, LinkNode)
                If ln Is Nothing Then Exit Sub
                If ln.RecordType = "G" Then Exit Sub
                HandleNodeLeftClick(treeMain.SelectedNode)

            End If
        End If
    End Sub
    Private Sub ShowJobScript_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowJobScript.Click
        EntryPoint.JobScriptForm.Show()
    End Sub
    ''' <summary>
    ''' The menu item's checked state decides whether settings are cleared on exit.
    ''' </summary>
    Private Sub mnuClearSettings_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuClearSettings.Click
        If mnuClearSettings.Checked Then
            ClearSettingsOnExit = True
        Else
            ClearSettingsOnExit = False
        End If
    End Sub
    ''' <summary>
    ''' Commands arrive as the item's display text, so each case must match the text of the toolbar
    ''' or menu item exactly, including any shortcut suffix.
    ''' </summary>
    Private Sub CommandCentral(ByVal strCommand As String)
        'strCommand = items from toolstrip items or the search grid popup menu

        Static flagHore As Boolean



        ' The static flag blocks re-entry while a command is running, since the DoEvents calls
        ' inside CheckSelection can deliver another click before this one finishes.
        If flagHore Then Exit Sub
        flagHore = True
        CheckSelection() 'let's get setup to see if a valid search row is selected
        Select Case strCommand

            Case "Clear Search Parameters"
                cmdClear()
            ' "Add New" preloads from the selected row through AddFrom when a valid row is
            ' selected, and opens a blank form otherwise.
            Case "Add New", "Add New [Ctrl+F6]"
                If _ValidSelection Then
                    cmdAddFrom()
                Else
                    cmdAddNew()
                End If

            Case "Search", "Search (F3)"
                cmdSearch()

            Case "Add New (No Preload)", "Add New (No Preload) [Shift+F6]"
                cmdAddNew()
            Case "Change", "Change [Ctrl+F9]"
                cmdChange()
            Case "Inspect", "Inspect [Ctrl+F5]"
                cmdInspect()
            Case "Delete", "Delete [Ctrl+F8]"
                cmdDelete()
            Case "Grid Output [Shift+F11]", "Grid Output"
                cmdGridOutput()
            Case "Print Screen", "Print Screen [F11]"
                cmdPrintScreen()
            Case "About"
                EntryPoint.ShowAbout()
            Case "Clear Selection", "Clear Selection [Ctrl+F1]"
                cmdClear()

        End Select
        Application.DoEvents()

        flagHore = False
    End Sub
    ''' <summary>
    ''' Nothing happens when validation fails. Otherwise the form is put on hold, and GridUpdateDone
    ''' releases it once the records arrive.
    ''' </summary>
    Private Sub cmdSearch()
        If (ValidateSearchFields()) Then
            FormHolding(True)

            Dim TMPSearchParms As VolDedPayment.VolDedPaymentSearchParms
            TMPSearchParms = New VolDedPayment.VolDedPaymentSearchParms

            With TMPSearchParms
                ' The district is always the user's own, and every other criterion is set only
                ' when the user entered a value.
                .District = TELTANORClass.UserDiNo
                If Not Trim(UcVDPaySearch1.qtxtPayFrom.Text) = "" Then .VPNumFrom = Trim(UcVDPaySearch1.qtxtPayFrom.Text)
                If Not Trim(UcVDPaySearch1.qtxtPayTo.Text) = "" Then .VPNumTo = Trim(UcVDPaySearch1.qtxtPayTo.Text)
                ' A date counts as entered only when its value is not 12/31/1899 and the control
                ' does not show an empty "/  /" mask; entered dates are sent as CCYYMMDD strings.
                If Not UcVDPaySearch1.qdatPaidFrom.Value = CDate("12/31/1899") And Not Trim(CStr(UcVDPaySearch1.qdatPaidFrom.ValueOnScreen)) = "/  /" Then .DatePaidFrom = getCCYYMMDDStringFromDate(UcVDPaySearch1.qdatPaidFrom.Value)
                If Not UcVDPaySearch1.qdatPaidTo.Value = CDate("12/31/1899") And Not Trim(CStr(UcVDPaySearch1.qdatPaidTo.ValueOnScreen)) = "/  /" Then .DatePaidTo = getCCYYMMDDStringFromDate(UcVDPaySearch1.qdatPaidTo.Value)

                If Not Trim(UcVDPaySearch1.qtxtWarrFrom.Text) = "" Then .WarrNumFrom = Trim(UcVDPaySearch1.qtxtWarrFrom.Text)
                If Not Trim(UcVDPaySearch1.qtxtWarrTo.Text) = "" Then .WarrNumTo = Trim(UcVDPaySearch1.qtxtWarrTo.Text)

                If Not Trim(UcVDPaySearch1.qtxtVolDedFrom.Text) = "" Then .VDNumFrom = Trim(UcVDPaySearch1.qtxtVolDedFrom.Text)
                If Not Trim(UcVDPaySearch1.qtxtVolDedTo.Text) = "" Then .VDNumTo = Trim(UcVDPaySearch1.qtxtVolDedTo.Text)

                If Not UcVDPaySearch1.qdatAuditFrom.Value = CDate("12/31/1899") And Not Trim(CStr(UcVDPaySearch1.qdatAuditFrom.ValueOnScreen)) = "/  /" Then .AuditDateFrom = getCCYYMMDDStringFromDate(UcVDPaySearch1.qdatAuditFrom.Value)
                If Not UcVDPaySearch1.qdatAuditTo.Value = CDate("12/31/1899") And Not Trim(CStr(UcVDPaySearch1.qdatAuditTo.ValueOnScreen)) = "/  /" Then .AuditDateTo = getCCYYMMDDStringFromDate(UcVDPaySearch1.qdatAuditTo.Value)
                If Not Trim(UcVDPaySearch1.qtxtAuditID.Text) = "" Then .AuditID = Trim(UcVDPaySearch1.qtxtAuditID.Text)

                ' The unpaid filter is sent as "Y" when checked and as a single space otherwise.
                If UcVDPaySearch1.qchkUnpaid.Checked = True Then .UnpaidVP = "Y" Else .UnpaidVP = " "
            End With
            EntryPoint._VolDedPayment.SearchParms = TMPSearchParms

            ' The handler is attached before GetAllRecords starts, so a completion raised during
            ' the call is still caught; GridUpdateDone detaches it.
            AddHandler EntryPoint._VolDedPayment.NotifyGetAllRecordsDone, AddressOf GridUpdateDone
            EntryPoint._VolDedPayment.GetAllRecords(EntryPoint._MySocketProxy)
        End If

    End Sub
    ''' <summary>
    ''' A form with no entries passes at once. For each numeric range, a From with a blank To copies
    ''' From into To, so From "100" becomes 100 to 100; a To without a From, or a From greater than
    ''' To compared as Long, shows a message and fails. Date ranges need both ends, and From must
    ''' not be later than To.
    ''' </summary>
    Private Function ValidateSearchFields() As Boolean
        Dim Err1 As Boolean = False
        Dim LookupFlag As Boolean = False

        If UcVDPaySearch1.HasEntry = False Then Return True

        If Trim(UcVDPaySearch1.qtxtPayFrom.Text) <> "" Then
            If Trim(UcVDPaySearch1.qtxtPayTo.Text) = "" Then UcVDPaySearch1.qtxtPayTo.Text = UcVDPaySearch1.qtxtPayFrom.Text

            If CLng(UcVDPaySearch1.qtxtPayFrom.Text) > CLng(UcVDPaySearch1.qtxtPayTo.Text) Then
                MsgBox("The Vol-Ded Payment # Range From value cannot be greater than the To value.", MsgBoxStyle.Exclamation, ApplicationFriendlyName)
                Err1 = True
                GoTo ValFields_Exit
            End If
        ElseIf Trim(UcVDPaySearch1.qtxtPayTo.Text) <> "" Then
            MsgBox("A To value was specified for the Vol-Ded Payment # Range without specifiying a From value.", MsgBoxStyle.Exclamation, ApplicationFriendlyName)
            Err1 = True
            GoTo ValFields_Exit
        End If

        ' For dates, 12/31/1899 means nothing was entered, and a From date without a To date is
        ' rejected rather than copied across.
        If Not UcVDPaySearch1.qdatPaidFrom.Value = CDate("12/31/1899") Then
            If UcVDPaySearch1.qdatPaidTo.Value = CDate("12/31/1899") Then
                MsgBox("A From date was specified for the Date Paid Range without specifying a To date.", MsgBoxStyle.Exclamation, ApplicationFriendlyName)
                Err1 = True
                GoTo ValFields_Exit
            Else
                If UcVDPaySearch1.qdatPaidFrom.Value > UcVDPaySearch1.qdatPaidTo.Value Then
                    MsgBox("The Date Paid Range From date cannot be greater than the To date.", MsgBoxStyle.Exclamation, ApplicationFriendlyName)
                    Err1 = True
                    GoTo ValFields_Exit
                End If
            End If
        ElseIf UcVDPaySearch1.qdatPaidTo.Value <> CDate("12/31/1899") Then
            MsgBox("A To date was specified for the Date Paid Range without specifying a From date.", MsgBoxStyle.Exclamation, ApplicationFriendlyName)
            Err1 = True
            GoTo ValFields_Exit
        End If

        If Trim(UcVDPaySearch1.qtxtWarrFrom.Text) <> "" Then
            If Trim(UcVDPaySearch1.qtxtWarrTo.Text) = "" Then UcVDPaySearch1.qtxtWarrTo.Text = UcVDPaySearch1.qtxtWarrFrom.Text

            If CLng(UcVDPaySearch1.qtxtWarrFrom.Text) > CLng(UcVDPaySearch1.qtxtWarrTo.Text) Then
                MsgBox("The Warrant # Range From value cannot be greater than the To value.", MsgBoxStyle.Exclamation, ApplicationFriendlyName)
                Err1 = True
                GoTo ValFields_Exit
            End If
        ElseIf Trim(UcVDPaySearch1.qtxtWarrTo.Text) <> "" Then
            MsgBox("A To value was specified for the Warrant # Range without specifiying a From value.", MsgBoxStyle.Exclamation, ApplicationFriendlyName)
            Err1 = True
            GoTo ValFields_Exit
        End If

        If Trim(UcVDPaySearch1.qtxtVolDedFrom.Text) <> "" Then
            If Trim(UcVDPaySearch1.qtxtVolDedTo.Text) = "" Then UcVDPaySearch1.qtxtVolDedTo.Text = UcVDPaySearch1.qtxtVolDedFrom.Text

            If CLng(UcVDPaySearch1.qtxtVolDedFrom.Text) > CLng(UcVDPaySearch1.qtxtVolDedTo.Text) Then
                MsgBox("The Vol-Ded # Range From value cannot be greater than the To value.", MsgBoxStyle.Exclamation, ApplicationFriendlyName)
                Err1 = True
                GoTo ValFields_Exit
            End If
        ElseIf Trim(UcVDPaySearch1.qtxtVolDedTo.Text) <> "" Then
            MsgBox("A To value was specified for the Vol-Ded # Range without specifiying a From value.", MsgBoxStyle.Exclamation, ApplicationFriendlyName)
            Err1 = True
            GoTo ValFields_Exit
        End If

        ' This is the last check, so errors here just set Err1 and fall through to the exit label.
        If Not UcVDPaySearch1.qdatAuditFrom.Value = CDate("12/31/1899") Then
            If UcVDPaySearch1.qdatAuditTo.Value = CDate("12/31/1899") Then
                MsgBox("A From date was specified for the Audit Date Range without specifying a To date.", MsgBoxStyle.Exclamation, ApplicationFriendlyName)
                Err1 = True
            Else
                If UcVDPaySearch1.qdatAuditFrom.Value > UcVDPaySearch1.qdatAuditTo.Value Then
                    MsgBox("The Audit Date Range From date cannot be greater than the To date.", MsgBoxStyle.Exclamation, ApplicationFriendlyName)
                    Err1 = True
                End If
            End If
        ElseIf Not UcVDPaySearch1.qdatAuditTo.Value = CDate("12/31/1899") Then
            MsgBox("A To date was specified for the Audit Date Range without specifying a From date.", MsgBoxStyle.Exclamation, ApplicationFriendlyName)
            Err1 = True
        End If

ValFields_Exit:
        If Err1 = True Then
            Return False
        Else
            Return True
        End If
    End Function
    ''' <summary>
    ''' The grid is hidden while it is rebound and reformatted, and each formatting step swallows
    ''' its own errors. The form is released only at the end, and CheckButts then reflects the new
    ''' first row.
    ''' </summary>
    Private Sub GridUpdateDone()
        UcVDPaySearch1.qgrdResults.Visible = False
        UcVDPaySearch1.qgrdResults.WordWrap = False
        RemoveHandler EntryPoint._VolDedPayment.NotifyGetAllRecordsDone, AddressOf GridUpdateDone

        ' The data source is the "Table1" table of the returned records; if it is missing, the
        ' grid keeps its previous rows.
        Try : UcVDPaySearch1.qgrdResults.DataSource = EntryPoint._VolDedPayment.AllRecords.Tables("Table1") : Catch ex As Exception : End Try
        Application.DoEvents()
        Try
            With UcVDPaySearch1.qgrdResults
                .Columns.Item("DiGl").Visible = False
                .Columns.Item("AcctClass").Visible = False
                .Columns.Item("No").HeaderText = "VP #"
                .Columns.Item("WrNo").HeaderText = "Warrant #"
                .Columns.Item("DatePaid").HeaderText = "Date Paid"
                .Columns.Item("DiNoRef").HeaderText = "Ref Dist"
                .Columns.Item("VdNo").HeaderText = "Vol Ded #"
                .Columns.Item("Amount").HeaderText = "Amount"
                .Columns.Item("PdYy").HeaderText = "Pd Year"
                .Columns.Item("PdMm").HeaderText = "Pd Mo"
                .Columns.Item("PdCycle").HeaderText = "Pd Cycle"
                .Columns.Item("AuditDate").HeaderText = "Audit Date"
                .Columns.Item("AuditTime").HeaderText = "Audit Time"
                .Columns.Item("AuditID").HeaderText = "Audit ID"

                .Columns.Item("No").DisplayIndex = 0
                .Columns.Item("WrNo").DisplayIndex = 1
                .Columns.Item("DatePaid").DisplayIndex = 2
                .Columns.Item("DiNoRef").DisplayIndex = 3
                .Columns.Item("VdNo").DisplayIndex = 4
                .Columns.Item("Amount").DisplayIndex = 5
                .Columns.Item("PdYy").DisplayIndex = 6
                .Columns.Item("PdMm").DisplayIndex = 7
                .Columns.Item("PdCycle").DisplayIndex = 8
                .Columns.Item("AuditDate").DisplayIndex = 9
                .Columns.Item("AuditTime").DisplayIndex = 10
                .Columns.Item("AuditID").DisplayIndex = 11
            End With
        Catch ex As Exception
        End Try

        ' Results are sorted by payment number ascending and the first row becomes current, so the
        ' buttons start from that row.
        Try : UcVDPaySearch1.qgrdResults.Sort(UcVDPaySearch1.qgrdResults.Columns.Item("No"), ComponentModel.ListSortDirection.Ascending) : Catch ex As Exception : End Try

        Try : UcVDPaySearch1.qgrdResults.GoToRow(0) : Catch ex As Exception : End Try

        UcVDPaySearch1.qgrdResults.Visible = True

        FormHolding(False)
        CheckButts()
    End Sub
    ''' <summary>
    ''' The clicked item's Text is the command name that CommandCentral matches.
    ''' </summary>
    Private Sub tsMain_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsMain.ItemClicked
        CommandCentral(e.ClickedItem.Text)

    End Sub
    ''' <summary>
    ''' For a ToolStripItem, ToString returns its Text, so menu items reach CommandCentral in the
    ''' same way as toolbar items.
    ''' </summary>
    Private Sub MenuItemClicked_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmAddNew.Click, tsmChange.Click, tsmInspect.Click, tsmDelete.Click, tsmAddFrom.Click, tsmSearch.Click, tsmSearchClear.Click, tsmGridOutput.Click, tsmPrint.Click
        CommandCentral(sender.ToString)

    End Sub
    Private Sub cmdClear()
        Try : UcVDPaySearch1.ClearFields() : Catch ex As Exception : End Try
    End Sub
    Private Sub cmdGridOutput()
        Try : UcVDPaySearch1.qgrdResults.OutputGrid() : Catch ex As Exception : End Try
    End Sub
    ''' <summary>
    ''' Each command sets the mode before launching the detail form, so the form can read
    ''' CurrentDataFormMode; the new form is then opened against the current _SelectionID.
    ''' </summary>
    Private Sub cmdAddNew()
        _MainMode = Program_Modes.AddNew
        CheckButts()
        LaunchVoldedForm()

    End Sub
    Private Sub cmdAddFrom()
        _MainMode = Program_Modes.AddFrom
        CheckButts()
        LaunchVoldedForm()

    End Sub
    Friend Sub cmdInspect()
        _MainMode = Program_Modes.Inspect
        CheckButts()
        LaunchVoldedForm()
    End Sub
    ''' <summary>
    ''' Any answer other than No proceeds. The row index is captured and the handler attached before
    ''' Delete is called, so HandleDelete can remove the right row when the server confirms.
    ''' </summary>
    Private Sub cmdDelete()

        If MsgBox("Do you really wish to delete " & _SelectionID & " ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Confirm Delete") <> MsgBoxResult.No Then
            _HeldDelRow = UcVDPaySearch1.qgrdResults.RowIndex
            FormHolding(True)
            AddHandler EntryPoint._VolDedPayment.NotifyRecordDeleted, AddressOf HandleDelete
            EntryPoint._VolDedPayment.Delete(EntryPoint._MySocketProxy, _SelectionID)
        End If

    End Sub
    ''' <summary>
    ''' Detaches itself so the next delete attaches once again, removes the held row while ignoring
    ''' any error, and then releases the form hold.
    ''' </summary>
    Private Sub HandleDelete()
        Dim PNo As String = _SelectionID
        RemoveHandler EntryPoint._VolDedPayment.NotifyRecordDeleted, AddressOf HandleDelete
        Try : UcVDPaySearch1.qgrdResults.RemoveRow(_HeldDelRow) : Catch ex As Exception : End Try
        FormHolding(False)
    End Sub
    Private Sub cmdPrintScreen()
        PrintForm()
        DisplayStatus("Screen print has been routed to local printer")
        Me.Refresh()
    End Sub
    Private Sub cmdChange()
        _MainMode = Program_Modes.Change
        CheckButts()
        LaunchVoldedForm()
    End Sub
    ''' <summary>
    ''' The form is put on hold before the detail form opens, and VolDedFormClosed releases it; a
    ''' failure while showing the form leaves the hold in place.
    ''' </summary>
    Private Sub LaunchVoldedForm()
        FormHolding(True)
        If _VolDedPaymentForm.IsDisposed Then
            Try : _VolDedPaymentForm = New frmVolDedPaymentData : Catch ex As Exception : End Try
        End If
        AddHandler _VolDedPaymentForm.FormClosed, AddressOf VolDedFormClosed
        Try
            _VolDedPaymentForm.ShowForm(Nothing, _SelectionID)
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Detaching here keeps a later launch from adding a second closed handler to the reused form.
    ''' </summary>
    Private Sub VolDedFormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs)
        RemoveHandler _VolDedPaymentForm.FormClosed, AddressOf VolDedFormClosed
        FormHolding(False)
    End Sub
    Protected Friend Sub FormHolding(ByVal onhold As Boolean)
        'This routine will shut down the menu and disable the 
        'main screen when the window has been placed in a holding 
        'mode.
        Dim ctl As Windows.Forms.Control
        For Each ctl In Me.Controls
            ' Only top-level controls are touched, and only those whose Enabled state differs from
            ' the target.
            If ctl.Enabled = onhold Then
                Try : ctl.Enabled = Not onhold : Catch : End Try
            End If
        Next
        ' Releasing the hold also recomputes the buttons, because re-enabling the controls does
        ' not apply the permission rules.
        If Not onhold Then CheckButts()
    End Sub
End Class
