' Hosts one of five VLD parameter controls in a single form, chosen by a shared selection string
' that LoadSelection sets before the form loads. The toolbar and menu route Save, Retrieve, Clear,
' Submit, Print and Close through the same selection switch to per-report methods, which validate
' the control's fields or store and restore them as preset tags. Submit validates the fields,
' calls the control's Send with a message string, sends one job command through the shared socket
' proxy, and pumps events until ProcessReport or HandleTimeout clears the shared busy flags.
' ProcessReport also cuts each reply into fixed-width lines held in holdJobScript, which the View
' Job Script menu item shows.
Imports TELTANORSystem
Imports TELTANORSystem.TELTANORNetBase
Imports TELTANORSystem.ConstantsAndStructures
Imports TELTANORSystem.ConstantsAndStructures.TELTANORDataStructures
Imports TELTANORSystem.GUI.Controls

Imports System.Windows.Forms

''' <summary>
''' The selection, both busy flags and the job-script lines are Shared, so every open instance of
''' this form reads and changes the same values.
''' </summary>
Public Class frmReport

    ''' <summary>
    ''' All five parameter controls are built with the form, but frmReport_Load adds only the one
    ''' that matches the selection, and every other method reaches them through the same selection
    ''' switch.
    ''' </summary>
    Friend VLD010 As New ucVLD010
    Friend VLD011 As New ucVLD011
    Friend VLD015 As New ucVLD015
    Friend VLD500 As New ucVLD500
    Friend VLD510 As New ucVLD510

    ''' <summary>
    ''' Reads and writes the Shared backing field, so setting it on one instance changes it for all,
    ''' just as LoadSelection does.
    ''' </summary>
    Friend Property ReportSelection() As String
        Get
            Return _ReportSelection
        End Get
        Set(ByVal value As String)
            _ReportSelection = value
        End Set
    End Property
    Private Shared _ReportSelection As String
    ''' <summary>
    ''' The Retrieve methods' For loops count with this field instead of a local, and ProcessReport
    ''' sets it back to 0.
    ''' </summary>
    Private c As Integer
    Friend snapshotFile As String()
    Friend snapshotSize As Integer
    Friend retrieveClick As Boolean = False
    Private _SSManager As TELTANORStatusStripManager
    Friend errorMsg As String
    ''' <summary>
    ''' Submit sets this just before the command goes out, and ProcessReport (on status 03 or 04) or
    ''' HandleTimeout clears it. Submit refuses to start while it is True and keeps waiting until it
    ''' turns False.
    ''' </summary>
    Private Shared _IsSearching As Boolean = False
    ''' <summary>
    ''' Submit's second wait loop runs while this is True, and ProcessReport and HandleTimeout clear
    ''' it together with _IsSearching.
    ''' </summary>
    Private Shared _IsProcessing As Boolean = False
    Private flagC As Integer = 0
    Private checkE As Integer = 0
    Private bucketPreStart As Boolean = False
    Private bucketStart As Boolean = False
    Private flagB As Integer = 0
    ''' <summary>
    ''' Starts with two slots. ProcessReport resizes it to hold the current submission's lines, and
    ''' ViewJobScriptToolStripMenuItem_Click reads it.
    ''' </summary>
    Public Shared holdJobScript(1) As String
    ''' <summary>
    ''' Number of job-script lines stored for the current submission. Submit sets it to 0, so the
    ''' first reply of a new run overwrites from index 0.
    ''' </summary>
    Private intJobScriptEntries As Integer
    Friend ReportName As String = ""

    ''' <summary>
    ''' Sets toolbar icons and tips, then places the control that matches the selection at (40, 60)
    ''' and sets the title. A selection matching none of the five cases leaves the form with no
    ''' parameter control and the designer's title.
    ''' </summary>
    Private Sub frmReport_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        ' The constructor already ran this. Running it again builds a fresh status strip manager
        ' that replaces the earlier one.
        Call SetUpStatusStrips()

        '-----------------------------
        'Set up image for the toolstrip
        '-----------------------------
        tlStrpBttnSave.Image = TELTANORGlobal.GetTELTANORIcon("icoDISJ24").ToBitmap
        tlStrpBttnSave.ToolTipText = "Save [Ctrl+A]"

        tlStrpBttnRetrieve.Image = TELTANORGlobal.GetTELTANORIcon("icoOPEN24").ToBitmap
        tlStrpBttnRetrieve.ToolTipText = "Rretrieve [Ctrl+T]"

        tlStrpBttnClear.Image = TELTANORGlobal.GetTELTANORIcon("icoERASE24").ToBitmap
        tlStrpBttnClear.ToolTipText = "Clear Screen [Shift+F1]"

        tlStrpBttnSubmit.Image = TELTANORGlobal.GetTELTANORIcon("icoEXECUTE24").ToBitmap
        tlStrpBttnSubmit.ToolTipText = "Submit [Ctrl+S]"

        tlStrpBttnPrtScreen.Image = TELTANORGlobal.GetTELTANORIcon("icoPRINTSCREEN24").ToBitmap
        tlStrpBttnPrtScreen.ToolTipText = "Print Screen [F11]"

        tlStrpBttnClose.Image = TELTANORGlobal.GetTELTANORIcon("icoEXITS24").ToBitmap
        tlStrpBttnClose.ToolTipText = "Close Form [F12]"

        'select case use case
        Select Case _ReportSelection
            ' The same five lower-case strings are matched in every switch in this form, so a new
            ' report needs a case in each of them.
            Case "vld010"
                With VLD010
                    .Left = 40
                    .Top = 60
                End With
                Me.Controls.Add(VLD010)
                SetFormTitle("Load Employee Deductions for Payment ( VLD010 )")

            Case "vld011"
                With VLD011
                    .Left = 40
                    .Top = 60
                End With
                Me.Controls.Add(VLD011)
                SetFormTitle("Load Non-Pay Benefits Deductions for Payment ( VLD011 )")

            Case "vld015"
                With VLD015
                    .Left = 40
                    .Top = 60
                End With
                Me.Controls.Add(VLD015)
                SetFormTitle("Load Employer Benefits Cost Payment Payment ( VLD015 )")

            Case "vld500"
                With VLD500
                    .Left = 40
                    .Top = 60
                End With
                Me.Controls.Add(VLD500)
                SetFormTitle("Print VLD Payment Pre-list ( VLD500 )")

            Case "vld510"
                With VLD510
                    .Left = 40
                    .Top = 60
                End With
                Me.Controls.Add(VLD510)
                SetFormTitle("Print VLD Payment Detail Pre-list ( VLD510 )")

        End Select
    End Sub

    ''' <summary>
    ''' Shared, so a caller can set the selection before creating or showing the form.
    ''' frmReport_Load reads it when the form loads, and every later switch reads it again at the
    ''' time that switch runs.
    ''' </summary>
    Public Shared Sub LoadSelection(ByVal selectTree As String)
        _ReportSelection = selectTree
    End Sub

    ''' <summary>
    ''' Needs _SSManager, which SetUpStatusStrips creates in the constructor. Every validation
    ''' failure and the last-job text reach the status strip through here.
    ''' </summary>
    Friend Sub DisplayMsg(ByVal msg As String)
        _SSManager.setStatusMessage(msg)
    End Sub

    Private Sub tlStrpBttnSubmit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tlStrpBttnSubmit.Click
        Submit()
    End Sub

    ''' <summary>
    ''' Validates the selected control, calls its Send, then sends one job command and blocks by
    ''' pumping messages until a final reply or a timeout arrives. The task info is switched to
    ''' module HRXSUB for the command and switched back to HRVLD after both waits end.
    ''' </summary>
    Private Sub Submit()
        Dim msg As String = ""
        Dim mosys As String = "04"
        Dim posys As String = "01"
        ' Stops re-entry. DoEvents in the wait loops below lets a second Submit start while this
        ' one is waiting, and this check turns that second call away.
        If _IsSearching Then Exit Sub
        ' Later replies write job-script lines from index 0 again, so the view shows only this
        ' submission's lines.
        intJobScriptEntries = 0
        JobScriptForm.RichTextBox1.Clear()

        Select Case _ReportSelection

            Case "vld010"
                'VLD010 has been chosen 
                If CheckVLD010() Then
                    DisplayMsg("")
                    ' Whatever msg holds after Send returns becomes the payload of the server
                    ' command built below.
                    Call VLD010.Send(msg)
                Else
                    ' Validation failed. The check already showed its message and focused the
                    ' field, so nothing is sent.
                    Exit Sub
                End If

            Case "vld011"
                'VLD011 has been chosen 
                If CheckVLD011() Then
                    DisplayMsg("")
                    Call VLD011.Send(msg)
                Else
                    Exit Sub
                End If

            Case "vld015"
                'VLD015 has been chosen 
                If CheckVLD015() Then
                    DisplayMsg("")
                    Call VLD015.Send(msg)
                Else
                    Exit Sub
                End If


            Case "vld500"
                'VLD500 has been chosen 
                If CheckVLD500() Then
                    DisplayMsg("")
                    Call VLD500.Send(msg)
                Else
                    Exit Sub
                End If

            Case "vld510"
                'VLD510 has been chosen 
                If CheckVLD510() Then
                    DisplayMsg("")
                    Call VLD510.Send(msg)
                Else
                    Exit Sub
                End If

            ' An unmatched selection skips validation and Send, so the command below goes out with
            ' msg still empty.
            Case Else

        End Select

        Select Case _ReportSelection
            ' The five reports use the same codes the variables start with, so every selection
            ' sends "04" and "01".
            Case "vld010", "vld011", "vld015", "vld500", "vld510"
                mosys = "04"
                posys = "01"
        End Select
        ' The task info is switched to HRXSUB before it is copied into the proxy, so the command
        ' below is built from the submission task.
        With _TaskInformation
            .Task_App = "HRE"
            .Task_Module = "HRXSUB"
            .Task_Task = "GENERAL"
        End With
        'Send TaskInfo to Binary Socket Server
        _MySocketProxy.TaskInfo = _TaskInformation

        _SCB.Caching = MySocketCallBack.CACHING_MODE.NO_CACHING
        _SCB.ResetRecords()
        ' Set before the handlers are attached and the command is sent. A reply that arrives at
        ' once then clears the flag, instead of the flag being set again after that reply.
        _IsSearching = True

        'when the server returns a record or timeout
        AddHandler _SCB.NotifyProcessCommand, AddressOf ProcessReport
        ' Both handlers are added on every Submit and removed only on status 03, status 04 or a
        ' timeout. On status 01 or 02 they stay attached for the next reply.
        AddHandler _SCB.NotifyServerTimeout, AddressOf HandleTimeout
        'Send command to Binary Socket Server
        _MySocketProxy.SendCommand(New ServerCommandInfo(_MySocketProxy.TaskInfo, mosys, posys, "00", "Y", msg))
        '
        ' Wait until just before we return to signal that we are no longer searching
        '
        Do While _IsSearching
            ' DoEvents lets the callbacks run and clear _IsSearching. It also keeps the menu and
            ' toolbar live, but another Submit returns at once while this one waits.
            System.Windows.Forms.Application.DoEvents()
        Loop


        'Wait for processing to finish
        Do While _IsProcessing

            ' Runs only while _IsProcessing is set. ProcessReport and HandleTimeout clear it
            ' together with _IsSearching, so this loop normally ends as soon as the first one
            ' does.
            System.Windows.Forms.Application.DoEvents()

        Loop

        ' Runs after the final reply or the timeout. The shared task info goes back to module
        ' HRVLD, so the proxy's task info no longer names HRXSUB.
        With _TaskInformation
            .Task_App = "HRE"
            .Task_Module = "HRVLD"
            .Task_Task = "GENERAL"
        End With
        'Send TaskInfo to Binary Socket Server
        _MySocketProxy.TaskInfo = _TaskInformation
    End Sub

    ''' <summary>
    ''' Checks fields in screen order and stops at the first problem: it shows that problem's
    ''' message, moves focus to the field and returns False. A combo box at index 0 counts as no
    ''' choice made. Returns True only when every check passes.
    ''' </summary>
    Private Function CheckVLD010() As Boolean

        Dim valid As Boolean = True
        'Month, Year and Cycle From, To are required
        With VLD010
            If Trim(.qtxtPYHistFile.Text) = "" Then
                DisplayMsg("Payroll History File is requried")
                .qtxtPYHistFile.Focus()
                valid = False
            ElseIf Me.VLD010.qcbmLoadStatDed.SelectedIndex = 0 Then
                DisplayMsg("Load Employee Stat-Deds is requried")
                .qcbmLoadStatDed.Focus()
                valid = False
            ElseIf Me.VLD010.qcmbLoadEmployeeVD.SelectedIndex = 0 Then
                DisplayMsg("Load Employee Vol-Deds is requried")
                .qcmbLoadEmployeeVD.Focus()
                valid = False
            ElseIf Me.VLD010.qcmbLoadEmployerVD.SelectedIndex = 0 Then
                DisplayMsg("Load Employer Vol-Deds is requried")
                .qcmbLoadEmployerVD.Focus()
                valid = False
            ElseIf Trim(.qtxtProcMonth.Text) = "" Then
                DisplayMsg("Processing Month is requried")
                .qtxtProcMonth.Focus()
                valid = False
            ElseIf Trim(.qtxtProcYear.Text) = "" Then
                DisplayMsg("Processing Year is requried")
                .qtxtProcYear.Focus()
                valid = False
            ElseIf Trim(.qtxtCycleB.Text) = "" Then
                DisplayMsg("Group B Cycle is requried")
                .qtxtCycleB.Focus()
                valid = False
            ElseIf Trim(.qtxtDedProcFrom.Text) = "" Then
                DisplayMsg("Deduction Processing Cycle From is requried")
                .qtxtDedProcFrom.Focus()
                valid = False
            ElseIf Trim(.qtxtDedProcTo.Text) = "" Then
                DisplayMsg("Deduction Processing Cycle To is requried")
                .qtxtDedProcTo.Focus()
                valid = False
            ElseIf (Val(.qtxtDedProcFrom.Text) > Val(.qtxtDedProcTo.Text)) Then
                ' Val compares numbers, not text. From "10" and To "9" give 10 > 9 and fail here,
                ' although "10" sorts before "9" as a string. Both fields are known to be
                ' non-blank at this point, and Val reads only a leading number, so "5x" counts as
                ' 5.
                DisplayMsg("Cycle From may not be greater than Cycle To")
                .qtxtDedProcFrom.Focus()
                valid = False
            End If
        End With

        Return valid


    End Function

    ''' <summary>
    ''' Same order and stop-at-first-failure rule as CheckVLD010, without the stat-deds combo. The
    ''' history file field here is qtxtBenHistFile.
    ''' </summary>
    Private Function CheckVLD011() As Boolean

        Dim valid As Boolean = True
        'Month, Year and Cycle From, To are required
        With VLD011
            If Trim(.qtxtBenHistFile.Text) = "" Then
                DisplayMsg("Payroll History File is requried")
                .qtxtBenHistFile.Focus()
                valid = False
            ElseIf Me.VLD011.qcmbLoadEmployeeVD.SelectedIndex = 0 Then
                DisplayMsg("Load Employee Vol-Deds is requried")
                .qcmbLoadEmployeeVD.Focus()
                valid = False
            ElseIf Me.VLD011.qcmbLoadEmployerVD.SelectedIndex = 0 Then
                DisplayMsg("Load Employer Vol-Deds is requried")
                .qcmbLoadEmployerVD.Focus()
                valid = False
            ElseIf Trim(.qtxtProcMonth.Text) = "" Then
                DisplayMsg("Processing Month is requried")
                .qtxtProcMonth.Focus()
                valid = False
            ElseIf Trim(.qtxtProcYear.Text) = "" Then
                DisplayMsg("Processing Year is requried")
                .qtxtProcYear.Focus()
                valid = False
            ElseIf Trim(.qtxtCycleB.Text) = "" Then
                DisplayMsg("Group B Cycle is requried")
                .qtxtCycleB.Focus()
                valid = False
            ElseIf Trim(.qtxtDedProcFrom.Text) = "" Then
                DisplayMsg("Deduction Processing Cycle From is requried")
                .qtxtDedProcFrom.Focus()
                valid = False
            ElseIf Trim(.qtxtDedProcTo.Text) = "" Then
                DisplayMsg("Deduction Processing Cycle To is requried")
                .qtxtDedProcTo.Focus()
                valid = False
            ElseIf (Val(.qtxtDedProcFrom.Text) > Val(.qtxtDedProcTo.Text)) Then
                DisplayMsg("Cycle From may not be greater than Cycle To")
                .qtxtDedProcFrom.Focus()
                valid = False
            End If
        End With

        Return valid


    End Function

    ''' <summary>
    ''' Same pattern with no combo boxes: history file, month, year, Group B cycle, then the cycle
    ''' range, compared with Val.
    ''' </summary>
    Private Function CheckVLD015() As Boolean

        Dim valid As Boolean = True
        'Month, Year and Cycle From, To are required
        With VLD015
            If Trim(.qtxtBenHistFile.Text) = "" Then
                DisplayMsg("Payroll History File is requried")
                .qtxtBenHistFile.Focus()
                valid = False
            ElseIf Trim(.qtxtProcMonth.Text) = "" Then
                DisplayMsg("Processing Month is requried")
                .qtxtProcMonth.Focus()
                valid = False
            ElseIf Trim(.qtxtProcYear.Text) = "" Then
                DisplayMsg("Processing Year is requried")
                .qtxtProcYear.Focus()
                valid = False
            ElseIf Trim(.qtxtCycleB.Text) = "" Then
                DisplayMsg("Group B Cycle is requried")
                .qtxtCycleB.Focus()
                valid = False
            ElseIf Trim(.qtxtDedProcFrom.Text) = "" Then
                DisplayMsg("Deduction Processing Cycle From is requried")
                .qtxtDedProcFrom.Focus()
                valid = False
            ElseIf Trim(.qtxtDedProcTo.Text) = "" Then
                DisplayMsg("Deduction Processing Cycle To is requried")
                .qtxtDedProcTo.Focus()
                valid = False
            ElseIf (Val(.qtxtDedProcFrom.Text) > Val(.qtxtDedProcTo.Text)) Then
                DisplayMsg("Cycle From may not be greater than Cycle To")
                .qtxtDedProcFrom.Focus()
                valid = False
            End If
        End With

        Return valid


    End Function

    ''' <summary>
    ''' Only the first row (qtxtMo1, qtxtYr1, qtxtFrom1, qtxtTo1) is checked. Rows 2 to 20 are saved
    ''' and restored, but no check here looks at them.
    ''' </summary>
    Private Function CheckVLD500() As Boolean
        Dim valid As Boolean = True

        'Month, Year and Proc Cycle From, To are required
        With VLD500
            If Trim(.qtxtMo1.Text) = "" Then
                DisplayMsg("Month is required")
                .qtxtMo1.Focus()
                valid = False
            ElseIf Trim(.qtxtYr1.Text) = "" Then
                DisplayMsg("Year is required")
                .qtxtYr1.Focus()
                valid = False
            ElseIf Trim(.qtxtFrom1.Text) = "" Then
                DisplayMsg("Processing Cycle From is requried")
                .qtxtFrom1.Focus()
                valid = False
            ElseIf Trim(.qtxtTo1.Text) = "" Then
                DisplayMsg("Processing Cycle To is requried")
                .qtxtTo1.Focus()
                valid = False
            ElseIf (Val(.qtxtFrom1.Text) > Val(.qtxtTo1.Text)) Then
                ' Numeric compare of row 1 only: From "3" with To "12" passes, and From "12" with
                ' To "3" fails here.
                DisplayMsg("Processing Cycle From may not be greater than Processing Cycle To")
                .qtxtFrom1.Focus()
                valid = False
            End If
        End With

        Return valid
    End Function

    ''' <summary>
    ''' Same rules as CheckVLD500, applied to the first row of the VLD510 control.
    ''' </summary>
    Private Function CheckVLD510() As Boolean
        Dim valid As Boolean = True

        'Month, Year and Proc Cycle From, To are required
        With VLD510
            If Trim(.qtxtMo1.Text) = "" Then
                DisplayMsg("Month is required")
                .qtxtMo1.Focus()
                valid = False
            ElseIf Trim(.qtxtYr1.Text) = "" Then
                DisplayMsg("Year is required")
                .qtxtYr1.Focus()
                valid = False
            ElseIf Trim(.qtxtFrom1.Text) = "" Then
                DisplayMsg("Processing Cycle From is requried")
                .qtxtFrom1.Focus()
                valid = False
            ElseIf Trim(.qtxtTo1.Text) = "" Then
                DisplayMsg("Processing Cycle To is requried")
                .qtxtTo1.Focus()
                valid = False
            ElseIf (Val(.qtxtFrom1.Text) > Val(.qtxtTo1.Text)) Then
                DisplayMsg("Processing Cycle From may not be greater than Processing Cycle To")
                .qtxtFrom1.Focus()
                valid = False
            End If
        End With

        Return valid
    End Function
    ''' <summary>
    ''' Called when the server does not reply in time. Apart from a 03 or 04 reply, this is the only
    ''' path that ends Submit's waits.
    ''' </summary>
    Private Sub HandleTimeout(ByVal sender As Object)
        ' Remove handlers for NotifyFinished and NotifyServerTimeout so we dont 
        ' error when the sender object is destroyed by the time we return.
        ' Ignore error if we already removed them
        ' We have to do it this way since the sender is often out of scope when we are called
        ' The above makes the sender object eligible for garbage collection
        '
        Try
            RemoveHandler _SCB.NotifyProcessCommand, AddressOf ProcessReport
        Catch ex As Exception
        End Try
        Try
            RemoveHandler _SCB.NotifyServerTimeout, AddressOf HandleTimeout
        Catch ex As Exception
        End Try
        ' Clearing both flags ends Submit's two wait loops. No job-script lines are added on this
        ' path.
        _IsSearching = False
        _IsProcessing = False

    End Sub

    ''' <summary>
    ''' Called for each server reply while the handlers are attached. Statuses 03 and 04 are final:
    ''' they detach both handlers, show a message box and clear the busy flags. Every call, whatever
    ''' its status, then appends strInfo as job-script lines.
    ''' </summary>
    Protected Friend Sub ProcessReport(ByVal sender As Object, ByRef MH As TELTANORSocketProxy.MessageHeaderNET, ByVal strInfo As String, ByVal ServerReqStatus As TELTANORSocketProxy.ServerRequestStatus)
        Select Case MH.strStatus
            Case "03"
                ' Extra security in case we get more than 1 callback for finished
                RemoveHandler EntryPoint._SCB.NotifyProcessCommand, AddressOf ProcessReport
                RemoveHandler EntryPoint._SCB.NotifyServerTimeout, AddressOf HandleTimeout
                MessageBox.Show("Job Submission Successful " & strInfo, "Launch Job")
                If EntryPoint._MySocketProxy.ServerDataType = "QDBI" Then
                    DisplayMsg("Last Job " & strInfo)
                Else
                    ' Shows at most the first 8 characters, or the whole text if shorter. Only a
                    ' QDBI server always shows the whole text.
                    DisplayMsg("Last Job " & strInfo.Substring(0, Math.Min(8, strInfo.Length)))
                End If
                ' Clearing both flags lets Submit's wait loops finish, after which Submit restores
                ' the task info.
                _IsProcessing = False
                _IsSearching = False

            ' Status 04 shows the server text unchanged in a message box and ends the wait just as
            ' 03 does, but does not update the status strip.
            Case "04"
                RemoveHandler EntryPoint._SCB.NotifyProcessCommand, AddressOf ProcessReport
                RemoveHandler EntryPoint._SCB.NotifyServerTimeout, AddressOf HandleTimeout
                MessageBox.Show(strInfo, "Launch Job")
                _IsProcessing = False
                _IsSearching = False
            ' Statuses 01 and 02, and any other code, change no flags, so Submit keeps waiting for
            ' a later reply. Their text is still stored below.
            Case "01"
            Case "02"
            Case Else

        End Select

        '#################################################################################
        '  Display job script on screen                                                  #
        '#################################################################################
        flagC = 0
        ' These per-reply fields are reset on every call. The storing below runs for final replies
        ' too, so the text of a 03 or 04 reply also ends up in holdJobScript.
        c = 0
        checkE = 0
        bucketPreStart = False
        bucketStart = False
        flagB = 0
        Dim jobscriptLine As String
        ' Declared as Double because / is floating-point division. The counts are turned back into
        ' whole numbers with CInt where they size the array.
        Dim lenMPE, lenHPUX, L As Double
        ' The cast assumes the sender is a TELTANORSocketProxy. Any other sender type throws here,
        ' before any line is stored.
        If (CType(sender, TELTANORSocketProxy).ServerDataType = "MPE") Then

            ' MPE replies are cut into 72-character slices. For example, 144 characters give 2.0,
            ' which means two slices starting at positions 1 and 73.
            lenMPE = strInfo.Length / 72
            ' Preserve keeps lines from earlier replies of the same submission. The upper bound
            ' equals the new total, which leaves one spare slot at the top. After Submit resets
            ' the count, this can also shrink the array and drop an older run's lines.
            ReDim Preserve holdJobScript(CInt(lenMPE) + intJobScriptEntries)

            ' With a Double bound, L takes each whole value from 1 up to the quotient, never above
            ' it.
            For L = 1 To lenMPE
                ' Mid is 1-based, so slice L starts at 1 + (L - 1) * 72, which is position 73 for
                ' L = 2.
                jobscriptLine = getJobScriptLine(Mid(strInfo, 1 + ((L - 1) * 72), 72))

                ' The offset places this reply's lines right after the lines stored by earlier
                ' replies of the same submission.
                holdJobScript(L - 1 + intJobScriptEntries) = jobscriptLine
            Next

            ' Advances the stored count, so the next reply appends after these lines and the
            ' viewer's bound grows to match.
            intJobScriptEntries = intJobScriptEntries + CInt(lenMPE)
        Else
            ' Other servers use 128-character slices, plus one more slice for a partial tail. For
            ' example, 300 characters give 2.34375 + 1 = 3.34375, CInt gives 3, and the slices
            ' start at 1, 129 and 257. A 256-character reply gives exactly 2.0 and two full
            ' slices.
            lenHPUX = strInfo.Length / 128
            If (strInfo.Length Mod 128) <> 0 Then
                lenHPUX = lenHPUX + 1
            End If
            ' Sized the same way as in the MPE branch: the bound equals the new total, and earlier
            ' lines are preserved.
            ReDim Preserve holdJobScript(CInt(lenHPUX) + intJobScriptEntries)

            For L = 1 To lenHPUX
                ' The last slice may be short. For 300 characters, Mid returns the 44 characters
                ' that start at position 257.
                jobscriptLine = getJobScriptLine(Mid(strInfo, 1 + ((L - 1) * 128), 128))

                holdJobScript(L - 1 + intJobScriptEntries) = jobscriptLine
            Next
            intJobScriptEntries = intJobScriptEntries + CInt(lenHPUX)
        End If

    End Sub

    ''' <summary>
    ''' Trims one slice and formats it for the viewer. A normal slice gets a leading space and a
    ''' trailing line break, so "  DATA   " becomes " DATA" followed by a line break.
    ''' </summary>
    Private Function getJobScriptLine(ByVal s1 As String) As String
        Dim s2 As String = ""
        ' Compared after trimming, so a padded slice holding "PACT" matches. It gets " !"
        ' and no line break, so the next line joins it on the same row.
        If s1.Trim = "PACT" Then
            s2 = s2 & " !" & s1.Trim
        Else
            s2 = s2 & " " & s1.Trim & Environment.NewLine
        End If
        Return s2
    End Function

    Private Sub tlStrpBttnClear_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tlStrpBttnClear.Click
        DoClear()
    End Sub

    ''' <summary>
    ''' Clears only the control for the current selection. An unmatched selection does nothing.
    ''' </summary>
    Private Sub DoClear()
        Select Case _ReportSelection
            Case "vld010"
                VLD010.ClearFields()

            Case "vld011"
                VLD011.ClearFields()

            Case "vld015"
                VLD015.ClearFields()

            Case "vld500"
                VLD500.ClearFields()
            Case "vld510"
                VLD510.ClearFields()
        End Select
    End Sub

    Private Sub tlStrpBttnPrtScreen_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tlStrpBttnPrtScreen.Click

        TELTANORFormPrinter.PrintForm(Me, True, True)

    End Sub

    ''' <summary>
    ''' Sends Save to the per-report method. The Save Presets menu item repeats this same switch.
    ''' </summary>
    Private Sub tlStrpBttnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tlStrpBttnSave.Click

        Select Case _ReportSelection

            Case "vld010"
                'VLD010 
                Call SaveVLD010()


            Case "vld011"
                'VLD011 
                Call SaveVLD011()


            Case "vld015"
                'VLD015 
                Call SaveVLD015()


            Case "vld500"
                'VLD500 
                Call SaveVLD500()


            Case "vld510"
                'VLD510 
                Call SaveVLD510()

            Case Else
                Exit Sub
        End Select

    End Sub
    ''' <summary>
    ''' Adds each field as a named tag, then calls SaveBulkTags with report code VLD010 and keys
    ''' "00" and "0001". Combo boxes are stored as the text of their SelectedIndex, which
    ''' RetrieveVLD010 turns back into a number with CInt. Tag names must match those in
    ''' RetrieveVLD010 exactly.
    ''' </summary>
    Public Sub SaveVLD010()
        With VLD010
            Call Preset.AddBulkTagValue("PYHistFile", .qtxtPYHistFile.Text, False)
            Call Preset.AddBulkTagValue("LoadEmployeeVD", .qcmbLoadEmployeeVD.SelectedIndex.ToString, False)
            Call Preset.AddBulkTagValue("LoadEmployerVD", .qcmbLoadEmployerVD.SelectedIndex.ToString, False)
            Call Preset.AddBulkTagValue("LoadStatDed", .qcbmLoadStatDed.SelectedIndex.ToString, False)
            Call Preset.AddBulkTagValue("ProcMonth", .qtxtProcMonth.Text, False)
            Call Preset.AddBulkTagValue("ProcYear", .qtxtProcYear.Text, False)
            Call Preset.AddBulkTagValue("CycleB", .qtxtCycleB.Text, False)
            Call Preset.AddBulkTagValue("MoB", .qtxtMoB.Text, False)
            Call Preset.AddBulkTagValue("YearB", .qtxtYearB.Text, False)
            Call Preset.AddBulkTagValue("BxRpTitle", .qtxtBxRpTitle.Text, False)
            Call Preset.AddBulkTagValue("DedProcFrom", .qtxtDedProcFrom.Text, False)
            Call Preset.AddBulkTagValue("DedProcTo", .qtxtDedProcTo.Text, False)

            ' Rows 0 to 9 are found by name among the control's direct children. A row whose
            ' textbox is missing, or is not a TELTANORTextBox, throws inside the Try and is
            ' skipped, so no tag is added for it.
            For c As Integer = 0 To 9
                Try
                    Dim mon As String = CType(.Controls("qtxtMo" & c.ToString), 
                                TELTANORTextBox).Text
                    Call Preset.AddBulkTagValue("Month" & c.ToString, mon, False)
                Catch ex As Exception
                End Try

            Next

            For c As Integer = 0 To 9
                Try
                    Dim yr As String = CType(.Controls("qtxtYear" & c.ToString), 
                                TELTANORTextBox).Text
                    Call Preset.AddBulkTagValue("Year" & c.ToString, yr, False)
                Catch ex As Exception
                End Try

            Next

            For c As Integer = 0 To 9
                Try
                    Dim cyc As String = CType(.Controls("qtxtCycle" & c.ToString), 
                                TELTANORTextBox).Text
                    Call Preset.AddBulkTagValue("Cycle" & c.ToString, cyc, False)
                Catch ex As Exception
                End Try

            Next

        End With

        ' Uses the same system, report code and keys that RetrieveVLD010 passes to GetBulkTags,
        ' and that shared key is what pairs the two methods.
        Call Preset.SaveBulkTags(PresetSystem, "VLD010", "00", "0001")

    End Sub
    ''' <summary>
    ''' Same tag scheme as SaveVLD010, but with BenHistFile and no LoadStatDed, saved under VLD011.
    ''' </summary>
    Public Sub SaveVLD011()
        With VLD011
            Call Preset.AddBulkTagValue("BenHistFile", .qtxtBenHistFile.Text, False)
            Call Preset.AddBulkTagValue("LoadEmployeeVD", .qcmbLoadEmployeeVD.SelectedIndex.ToString, False)
            Call Preset.AddBulkTagValue("LoadEmployerVD", .qcmbLoadEmployerVD.SelectedIndex.ToString, False)
            Call Preset.AddBulkTagValue("ProcMonth", .qtxtProcMonth.Text, False)
            Call Preset.AddBulkTagValue("ProcYear", .qtxtProcYear.Text, False)
            Call Preset.AddBulkTagValue("CycleB", .qtxtCycleB.Text, False)
            Call Preset.AddBulkTagValue("MoB", .qtxtMoB.Text, False)
            Call Preset.AddBulkTagValue("YearB", .qtxtYearB.Text, False)
            Call Preset.AddBulkTagValue("BxRpTitle", .qtxtBxRpTitle.Text, False)
            Call Preset.AddBulkTagValue("DedProcFrom", .qtxtDedProcFrom.Text, False)
            Call Preset.AddBulkTagValue("DedProcTo", .qtxtDedProcTo.Text, False)

            For c As Integer = 0 To 9
                Try
                    Dim mon As String = CType(.Controls("qtxtMo" & c.ToString), 
                                TELTANORTextBox).Text
                    Call Preset.AddBulkTagValue("Month" & c.ToString, mon, False)
                Catch ex As Exception
                End Try

            Next

            For c As Integer = 0 To 9
                Try
                    Dim yr As String = CType(.Controls("qtxtYear" & c.ToString), 
                                TELTANORTextBox).Text
                    Call Preset.AddBulkTagValue("Year" & c.ToString, yr, False)
                Catch ex As Exception
                End Try

            Next

            For c As Integer = 0 To 9
                Try
                    Dim cyc As String = CType(.Controls("qtxtCycle" & c.ToString), 
                                TELTANORTextBox).Text
                    Call Preset.AddBulkTagValue("Cycle" & c.ToString, cyc, False)
                Catch ex As Exception
                End Try

            Next

        End With

        ' These keys match the ones RetrieveVLD011 reads, so renaming the report code here must be
        ' mirrored there.
        Call Preset.SaveBulkTags(PresetSystem, "VLD011", "00", "0001")

    End Sub
    ''' <summary>
    ''' Same scheme again, without combo boxes, saved under VLD015.
    ''' </summary>
    Public Sub SaveVLD015()
        With VLD015
            Call Preset.AddBulkTagValue("BenHistFile", .qtxtBenHistFile.Text, False)
            Call Preset.AddBulkTagValue("ProcMonth", .qtxtProcMonth.Text, False)
            Call Preset.AddBulkTagValue("ProcYear", .qtxtProcYear.Text, False)
            Call Preset.AddBulkTagValue("CycleB", .qtxtCycleB.Text, False)
            Call Preset.AddBulkTagValue("MoB", .qtxtMoB.Text, False)
            Call Preset.AddBulkTagValue("YearB", .qtxtYearB.Text, False)
            Call Preset.AddBulkTagValue("BxRpTitle", .qtxtBxRpTitle.Text, False)
            Call Preset.AddBulkTagValue("DedProcFrom", .qtxtDedProcFrom.Text, False)
            Call Preset.AddBulkTagValue("DedProcTo", .qtxtDedProcTo.Text, False)

            For c As Integer = 0 To 9
                Try
                    Dim mon As String = CType(.Controls("qtxtMo" & c.ToString), 
                                TELTANORTextBox).Text
                    Call Preset.AddBulkTagValue("Month" & c.ToString, mon, False)
                Catch ex As Exception
                End Try

            Next

            For c As Integer = 0 To 9
                Try
                    Dim yr As String = CType(.Controls("qtxtYear" & c.ToString), 
                                TELTANORTextBox).Text
                    Call Preset.AddBulkTagValue("Year" & c.ToString, yr, False)
                Catch ex As Exception
                End Try

            Next

            For c As Integer = 0 To 9
                Try
                    Dim cyc As String = CType(.Controls("qtxtCycle" & c.ToString), 
                                TELTANORTextBox).Text
                    Call Preset.AddBulkTagValue("Cycle" & c.ToString, cyc, False)
                Catch ex As Exception
                End Try

            Next

        End With

        Call Preset.SaveBulkTags(PresetSystem, "VLD015", "00", "0001")

    End Sub

    ''' <summary>
    ''' Saves the report title plus rows 1 to 20 of month, year, from and to. These textboxes are
    ''' looked up through GroupBox1.Controls, which searches only that box's direct children.
    ''' </summary>
    Public Sub SaveVLD500()

        With VLD500

            ' The tag is spelled ReptTitl in both save and retrieve. Changing it in only one place
            ' means the stored title is no longer read back.
            Call Preset.AddBulkTagValue("ReptTitl", .qtxtReptTitle.Text, False)
            ' Rows are numbered from 1 here, unlike the rows 0 to 9 of VLD010 to VLD015. A missing
            ' row is skipped by the empty Catch.
            For c As Integer = 1 To 20
                Try
                    Dim mon As String = CType(.GroupBox1.Controls("qtxtMo" & c.ToString), 
                                TELTANORTextBox).Text
                    Call Preset.AddBulkTagValue("Month" & c.ToString, mon, False)
                Catch ex As Exception
                End Try

            Next

            For c As Integer = 1 To 20
                Try
                    Dim yr As String = CType(.GroupBox1.Controls("qtxtYr" & c.ToString), 
                                TELTANORTextBox).Text
                    Call Preset.AddBulkTagValue("Year" & c.ToString, yr, False)
                Catch ex As Exception
                End Try

            Next

            For c As Integer = 1 To 20
                Try
                    Dim fr As String = CType(.GroupBox1.Controls("qtxtFrom" & c.ToString), 
                                TELTANORTextBox).Text
                    Call Preset.AddBulkTagValue("From" & c.ToString, fr, False)
                Catch ex As Exception
                End Try

            Next

            For c As Integer = 1 To 20
                Try
                    Dim t As String = CType(.GroupBox1.Controls("qtxtTo" & c.ToString), 
                                TELTANORTextBox).Text
                    Call Preset.AddBulkTagValue("To" & c.ToString, t, False)
                Catch ex As Exception
                End Try

            Next

        End With

        Call Preset.SaveBulkTags(PresetSystem, "VLD500", "00", "0001")

    End Sub

    ''' <summary>
    ''' Same layout and tag names as SaveVLD500, but saved under VLD510, so the two reports keep
    ''' separate presets.
    ''' </summary>
    Public Sub SaveVLD510()

        With VLD510

            Call Preset.AddBulkTagValue("ReptTitl", .qtxtReptTitle.Text, False)
            For c As Integer = 1 To 20
                Try
                    Dim mon As String = CType(.GroupBox1.Controls("qtxtMo" & c.ToString), 
                                TELTANORTextBox).Text
                    Call Preset.AddBulkTagValue("Month" & c.ToString, mon, False)
                Catch ex As Exception
                End Try

            Next

            For c As Integer = 1 To 20
                Try
                    Dim yr As String = CType(.GroupBox1.Controls("qtxtYr" & c.ToString), 
                                TELTANORTextBox).Text
                    Call Preset.AddBulkTagValue("Year" & c.ToString, yr, False)
                Catch ex As Exception
                End Try

            Next

            For c As Integer = 1 To 20
                Try
                    Dim fr As String = CType(.GroupBox1.Controls("qtxtFrom" & c.ToString), 
                                TELTANORTextBox).Text
                    Call Preset.AddBulkTagValue("From" & c.ToString, fr, False)
                Catch ex As Exception
                End Try

            Next

            For c As Integer = 1 To 20
                Try
                    Dim t As String = CType(.GroupBox1.Controls("qtxtTo" & c.ToString), 
                                TELTANORTextBox).Text
                    Call Preset.AddBulkTagValue("To" & c.ToString, t, False)
                Catch ex As Exception
                End Try

            Next

        End With

        Call Preset.SaveBulkTags(PresetSystem, "VLD510", "00", "0001")

    End Sub

    ''' <summary>
    ''' Any exception from a Retrieve method is swallowed here, which leaves whatever fields were
    ''' set before it was thrown. The Retrieve Presets menu item calls the same methods without this
    ''' Try.
    ''' </summary>
    Private Sub tlStrpBttnRetrieve_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tlStrpBttnRetrieve.Click
        Try
            Select Case _ReportSelection
                Case "vld010"
                    Call RetrieveVLD010()

                Case "vld011"
                    Call RetrieveVLD011()

                Case "vld015"
                    Call RetrieveVLD015()

                Case "vld500"
                    Call RetrieveVLD500()
                Case "vld510"
                    Call RetrieveVLD510()
                Case Else

            End Select

        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Clears the control first, so if GetBulkTags finds nothing the fields stay empty. Otherwise
    ''' each tag is copied back into the field that SaveVLD010 took it from.
    ''' </summary>
    Private Sub RetrieveVLD010()

        With VLD010

            .ClearFields()

            If Preset.GetBulkTags(PresetSystem, "VLD010", "00", "0001") Then

                .qtxtPYHistFile.Text = CType(Preset.BulkTagsValue("PYHistFile"),String)
                ' CInt undoes SaveVLD010's SelectedIndex.ToString. SelectedIndex accepts only -1
                ' up to the item count minus one, so a stored index outside that range throws.
                .qcmbLoadEmployeeVD.SelectedIndex = CInt(Preset.BulkTagsValue("LoadEmployeeVD"))
                .qcmbLoadEmployerVD.SelectedIndex = CInt(Preset.BulkTagsValue("LoadEmployerVD"))
                .qcbmLoadStatDed.SelectedIndex = CInt(Preset.BulkTagsValue("LoadStatDed"))
                .qtxtProcMonth.Text = CType(Preset.BulkTagsValue("ProcMonth"),String)
                .qtxtProcYear.Text = CType(Preset.BulkTagsValue("ProcYear"),String)
                .qtxtCycleB.Text = CType(Preset.BulkTagsValue("CycleB"),String)
                .qtxtMoB.Text = CType(Preset.BulkTagsValue("MoB"),String)
                .qtxtYearB.Text = CType(Preset.BulkTagsValue("YearB"),String)
                .qtxtBxRpTitle.Text = CType(Preset.BulkTagsValue("BxRpTitle"),String)
                .qtxtDedProcFrom.Text = CType(Preset.BulkTagsValue("DedProcFrom"),String)
                .qtxtDedProcTo.Text = CType(Preset.BulkTagsValue("DedProcTo"),String)


                ' This c is the form's field c, not a new local, because the loop declares no
                ' type.
                For c = 0 To 9
                    Try
                        .Controls("qtxtMo" & c.ToString).Text = 
                                    CType(Preset.BulkTagsValue("Month" & c.ToString, ""),String)
                    Catch ex As Exception
                    End Try

                Next

                For c = 0 To 9
                    Try
                        .Controls("qtxtYear" & c.ToString).Text = 
                                    CType(Preset.BulkTagsValue("Year" & c.ToString),String)
                    Catch ex As Exception
                    End Try

                Next

                For c = 0 To 9
                    Try
                        .Controls("qtxtCycle" & c.ToString).Text = 
                                    CType(Preset.BulkTagsValue("Cycle" & c.ToString),String)
                    Catch ex As Exception
                    End Try

                Next


            End If

        End With

    End Sub

    ''' <summary>
    ''' Mirrors SaveVLD011, with the same clear-then-fill order as RetrieveVLD010.
    ''' </summary>
    Private Sub RetrieveVLD011()

        With VLD011

            .ClearFields()

            If Preset.GetBulkTags(PresetSystem, "VLD011", "00", "0001") Then

                .qtxtBenHistFile.Text = CType(Preset.BulkTagsValue("BenHistFile"),String)
                .qcmbLoadEmployeeVD.SelectedIndex = CInt(Preset.BulkTagsValue("LoadEmployeeVD"))
                .qcmbLoadEmployerVD.SelectedIndex = CInt(Preset.BulkTagsValue("LoadEmployerVD"))
                .qtxtProcMonth.Text = CType(Preset.BulkTagsValue("ProcMonth"),String)
                .qtxtProcYear.Text = CType(Preset.BulkTagsValue("ProcYear"),String)
                .qtxtCycleB.Text = CType(Preset.BulkTagsValue("CycleB"),String)
                .qtxtMoB.Text = CType(Preset.BulkTagsValue("MoB"),String)
                .qtxtYearB.Text = CType(Preset.BulkTagsValue("YearB"),String)
                .qtxtBxRpTitle.Text = CType(Preset.BulkTagsValue("BxRpTitle"),String)
                .qtxtDedProcFrom.Text = CType(Preset.BulkTagsValue("DedProcFrom"),String)
                .qtxtDedProcTo.Text = CType(Preset.BulkTagsValue("DedProcTo"),String)

                For c = 0 To 9
                    Try
                        .Controls("qtxtMo" & c.ToString).Text = 
                                    CType(Preset.BulkTagsValue("Month" & c.ToString, ""),String)
                    Catch ex As Exception
                    End Try

                Next

                For c = 0 To 9
                    Try
                        .Controls("qtxtYear" & c.ToString).Text = 
                                    CType(Preset.BulkTagsValue("Year" & c.ToString),String)
                    Catch ex As Exception
                    End Try

                Next

                For c = 0 To 9
                    Try
                        .Controls("qtxtCycle" & c.ToString).Text = 
                                    CType(Preset.BulkTagsValue("Cycle" & c.ToString),String)
                    Catch ex As Exception
                    End Try

                Next


            End If

        End With

    End Sub
    ''' <summary>
    ''' Mirrors SaveVLD015. The control is cleared first, then filled only if the preset is found.
    ''' </summary>
    Private Sub RetrieveVLD015()

        With VLD015

            .ClearFields()

            If Preset.GetBulkTags(PresetSystem, "VLD015", "00", "0001") Then

                .qtxtBenHistFile.Text = CType(Preset.BulkTagsValue("BenHistFile"),String)
                .qtxtProcMonth.Text = CType(Preset.BulkTagsValue("ProcMonth"),String)
                .qtxtProcYear.Text = CType(Preset.BulkTagsValue("ProcYear"),String)
                .qtxtCycleB.Text = CType(Preset.BulkTagsValue("CycleB"),String)
                .qtxtMoB.Text = CType(Preset.BulkTagsValue("MoB"),String)
                .qtxtYearB.Text = CType(Preset.BulkTagsValue("YearB"),String)
                .qtxtBxRpTitle.Text = CType(Preset.BulkTagsValue("BxRpTitle"),String)
                .qtxtDedProcFrom.Text = CType(Preset.BulkTagsValue("DedProcFrom"),String)
                .qtxtDedProcTo.Text = CType(Preset.BulkTagsValue("DedProcTo"),String)


                For c = 0 To 9
                    Try
                        .Controls("qtxtMo" & c.ToString).Text = 
                                    CType(Preset.BulkTagsValue("Month" & c.ToString, ""),String)
                    Catch ex As Exception
                    End Try

                Next

                For c = 0 To 9
                    Try
                        .Controls("qtxtYear" & c.ToString).Text = 
                                    CType(Preset.BulkTagsValue("Year" & c.ToString),String)
                    Catch ex As Exception
                    End Try

                Next

                For c = 0 To 9
                    Try
                        .Controls("qtxtCycle" & c.ToString).Text = 
                                    CType(Preset.BulkTagsValue("Cycle" & c.ToString),String)
                    Catch ex As Exception
                    End Try

                Next


            End If

        End With

    End Sub
    ''' <summary>
    ''' Restores the title and rows 1 to 20 through GroupBox1.Controls, the same place SaveVLD500
    ''' read them from. Each missing row is skipped by its own Try.
    ''' </summary>
    Private Sub RetrieveVLD500()

        With VLD500

            .ClearFields()

            If Preset.GetBulkTags(PresetSystem, "VLD500", "00", "0001") Then

                .qtxtReptTitle.Text = CType(Preset.BulkTagsValue("ReptTitl"),String)

                ' Row numbers must line up with SaveVLD500, so tag Month5 goes back into qtxtMo5.
                For c = 1 To 20
                    Try
                        .GroupBox1.Controls("qtxtMo" & c.ToString).Text = CType(Preset.BulkTagsValue("Month" & c.ToString, ""),String)
                    Catch ex As Exception
                    End Try

                Next

                For c = 1 To 20
                    Try
                        .GroupBox1.Controls("qtxtYr" & c.ToString).Text = CType(Preset.BulkTagsValue("Year" & c.ToString),String)
                    Catch ex As Exception
                    End Try

                Next

                For c = 1 To 20
                    Try
                        .GroupBox1.Controls("qtxtFrom" & c.ToString).Text = 
                                    CType(Preset.BulkTagsValue("From" & c.ToString),String)
                    Catch ex As Exception
                    End Try

                Next

                For c = 1 To 20
                    Try
                        .GroupBox1.Controls("qtxtTo" & c.ToString).Text = 
                                    CType(Preset.BulkTagsValue("To" & c.ToString),String)
                    Catch ex As Exception
                    End Try

                Next

            End If

        End With

    End Sub
    ''' <summary>
    ''' Same restore as RetrieveVLD500, keyed under VLD510.
    ''' </summary>
    Private Sub RetrieveVLD510()

        With VLD510

            .ClearFields()

            If Preset.GetBulkTags(PresetSystem, "VLD510", "00", "0001") Then

                .qtxtReptTitle.Text = CType(Preset.BulkTagsValue("ReptTitl"),String)

                For c = 1 To 20
                    Try
                        .GroupBox1.Controls("qtxtMo" & c.ToString).Text = CType(Preset.BulkTagsValue("Month" & c.ToString, ""),String)
                    Catch ex As Exception
                    End Try

                Next

                For c = 1 To 20
                    Try
                        .GroupBox1.Controls("qtxtYr" & c.ToString).Text = CType(Preset.BulkTagsValue("Year" & c.ToString),String)
                    Catch ex As Exception
                    End Try

                Next

                For c = 1 To 20
                    Try
                        .GroupBox1.Controls("qtxtFrom" & c.ToString).Text = 
                                    CType(Preset.BulkTagsValue("From" & c.ToString),String)
                    Catch ex As Exception
                    End Try

                Next

                For c = 1 To 20
                    Try
                        .GroupBox1.Controls("qtxtTo" & c.ToString).Text = 
                                    CType(Preset.BulkTagsValue("To" & c.ToString),String)
                    Catch ex As Exception
                    End Try

                Next

            End If

        End With

    End Sub

    Private Sub CancelCloseF12ToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CancelCloseF12ToolStripMenuItem.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Same switch as the Save toolbar button.
    ''' </summary>
    Private Sub SavePresetsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SavePresetsToolStripMenuItem.Click
        Select Case _ReportSelection

            Case "vld010"
                'VLD010 
                Call SaveVLD010()


            Case "vld011"
                'VLD011 
                Call SaveVLD011()


            Case "vld015"
                'VLD015 
                Call SaveVLD015()


            Case "vld500"
                'VLD500 
                Call SaveVLD500()


            Case "vld510"
                'VLD510 
                Call SaveVLD510()

            Case Else
                Exit Sub
        End Select
    End Sub
    ''' <summary>
    ''' Same switch as the Retrieve toolbar button but without its Try, so an error in a Retrieve
    ''' method is not caught here.
    ''' </summary>
    Private Sub RetrievePresetsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles RetrievePresetsToolStripMenuItem.Click
        Select Case _ReportSelection

            Case "vld010"
                'VLD010 
                Call RetrieveVLD010()


            Case "vld011"
                'VLD011 
                Call RetrieveVLD011()


            Case "vld015"
                'VLD015 
                Call RetrieveVLD015()


            Case "vld500"
                'VLD500 
                Call RetrieveVLD500()


            Case "vld510"
                'VLD510 
                Call RetrieveVLD510()

            Case Else
                Exit Sub
        End Select
    End Sub
    Private Sub ClearScreenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClearScreenToolStripMenuItem.Click
        DoClear()
    End Sub
    Private Sub SubmitToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SubmitToolStripMenuItem.Click
        Submit()
    End Sub
    Private Sub PrintScreenToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles PrintScreenToolStripMenuItem.Click
        TELTANORFormPrinter.PrintForm(Me, True, True)
    End Sub
    Private Sub tlStrpBttnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tlStrpBttnClose.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Rebuilds the viewer text from holdJobScript and shows it. The loop reads indexes 0 to UBound
    ''' - 1. After ProcessReport's ReDim that range is exactly the stored line count, so the spare
    ''' top slot is never shown.
    ''' </summary>
    Private Sub ViewJobScriptToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ViewJobScriptToolStripMenuItem.Click

        Dim uboundToken As Integer = UBound(holdJobScript)
        Dim i As Integer
        JobScriptForm.RichTextBox1.Clear()
        For i = 1 To uboundToken
            With JobScriptForm.RichTextBox1
                ' The box is emptied just before this loop, so each view shows the script once.
                .Text = .Text & holdJobScript(i - 1)
            End With
        Next i
        Application.DoEvents()
        JobScriptForm.Show()
    End Sub

    ''' <summary>
    ''' The status strip is set up here, so DisplayMsg already has a manager before Load runs.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Call SetUpStatusStrips()
    End Sub

#Region "SetUpStatusStrip"

    ''' <summary>
    ''' Each run creates a new TELTANORStatusStripManager bound to this form. Both the constructor
    ''' and Load call this method, and the later call replaces the manager from the earlier one.
    ''' </summary>
    Private Sub SetUpStatusStrips()

        'Set up the status strip
        _SSManager = New TELTANORStatusStripManager(Me)
        With _SSManager
            .SetUpStatusStrips(True,
                               True,
                               True,
                               False,
                               False,
                               True,
                               True,
                               True,
                               True,
                               TELTANOREnumerations.TELTANORStatusStripMode.NormalData,
                               TELTANOREnumerations.DATA_FORM_MODE.AddRecord)

        End With


    End Sub

    ''' <summary>
    ''' True when the value is empty or holds only trailing spaces: "   " gives True and " a" gives
    ''' False. RTrim and Len treat Nothing as an empty string, so Nothing also gives True.
    ''' </summary>
    Friend Function BlankStringValue(ByVal strValue As String) As Boolean
        'Check whether a string value is an empty string or not

        Dim b As Boolean

        b = False

        If Len(RTrim(strValue)) < 1 Then
            b = True
        End If

        BlankStringValue = b

    End Function

    ''' <summary>
    ''' Pads the title so the application name "TELTANOR/OASIS" (14 characters) sits toward the
    ''' right of a 120-character line.
    ''' </summary>
    Friend Sub SetFormTitle(ByVal strTitle As String)
        'Set up form title with application name
        '
        Dim intCnt As Long
        Dim strImage As String
        Dim strSpaces As String
        Dim sP As String
        sP = " "
        strImage = "TELTANOR/OASIS"
        strSpaces = ""
        ' For example, "Print VLD Payment Pre-list ( VLD500 )" has 37 characters, plus 14 gives
        ' 51, and (120 - 51) \ 2 = 34 spaces. A title of 106 characters or more gives a count of 0
        ' or less, so no spaces are added.
        For intCnt = 1 To (120 - (Len(strTitle) + Len(strImage))) \ 2
            strSpaces = strSpaces & sP
        Next intCnt
        Me.Text = strTitle & strSpaces & strImage

    End Sub

#End Region

    ''' <summary>
    ''' On the first mouse move over the form, TopMost is turned off if it was on. Later moves find
    ''' it already False and change nothing.
    ''' </summary>
    Private Sub frmReport_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If Me.TopMost Then Me.TopMost = False

    End Sub


End Class
