' Shows, adds and changes one voluntary deduction payment record. The record is fetched from and
' saved through _VolDedPayment over _MySocketProxy, and every server reply arrives as an event.
' ShowForm(caller, recordid) runs Loadme once, then either prepares a blank add behind an odometer
' check or calls GetRecord, whose callback VolDedPaymentDataRcvd fills the fields and the grid.
' When the server data type is "MPE", the amount is typed directly; otherwise it is the total of
' the detail grid's Amount column, kept current by CalcPaidAmount. Saving runs ValidateFields,
' then SaveData, then the FinishedUpdating callback, which may close the form when _SaveClose is
' set. FormHolding disables the controls while a call is pending and reapplies SetFormMode when it
' releases them.
Imports TELTANORSystem
Imports TELTANORSystem.Databases
Imports TELTANORSystem.TELTANORNetBase
Imports TELTANORSystem.GUI.Controls
Imports System.Collections.ObjectModel
Imports System.Windows
Imports System.Globalization
Imports TELTANORSystem.GUI
Imports System.ComponentModel

Partial Friend Class frmVolDedPaymentData
    ''' <summary>
    ''' These indexes must match the order in which SetGridForAdd adds columns.
    ''' </summary>
    Const DATE_COL As Integer = 0
    Const SSN_COL As Integer = 1
    Const DESC_COL As Integer = 2
    Const AMOUNT_COL As Integer = 3
    ''' <summary>
    ''' SSN_COL is the visible SSN cell. SSN_COL_TEXT and SSN_MASK_COL_TEXT are hidden columns that
    ''' keep the full and the masked SSN, so the Show/Hide toggle can copy either one into SSN_COL.
    ''' </summary>
    Const SSN_COL_TEXT As Integer = 4
    Const SSN_MASK_COL_TEXT As Integer = 5

    ''' <summary>
    ''' Set only by SetFormMode from the main form's mode. AddNew and AddFrom both become Add, which
    ''' decides the add or change branch in SaveData and which event FinishedUpdating detaches.
    ''' </summary>
    Private _MyMode As TELTANORSystem.ConstantsAndStructures.TELTANOREnumerations.DATA_FORM_MODE
    ''' <summary>
    ''' The record last received from the server. Change-mode saves take DatePaid, WrNo and No from
    ''' it, and the TextChanged handlers compare against it to decide whether a field is dirty.
    ''' </summary>
    Private _CurrentVolDedPayment As Databases.GLDSYS.VOL_DED_PAYMENT
    ''' <summary>
    ''' Reused for every MPE save: PopXferRecord overwrites its fields from the controls just before
    ''' MPEAdd or MPEUpdate is called.
    ''' </summary>
    Private _XferRecord As New Databases.GLDSYS.VOL_DED_PAYMENT(Nothing)
    ''' <summary>
    ''' Becomes True once ShowForm(caller) has shown the form. It stops Loadme and the first-show
    ''' call in ShowVolDedPayment from running again.
    ''' </summary>
    Private _CompletedLoad As Boolean = False
    ''' <summary>
    ''' Read by FinishedUpdating and DoClose to close the form after a save completes. It is cleared
    ''' whenever validation fails or the detail check rejects the save, so a later plain Save does
    ''' not close the form.
    ''' </summary>
    Private _SaveClose As Boolean = False
    ''' <summary>
    ''' Marks unsaved edits. DoClose asks before closing only when this is set, and it is cleared
    ''' after a load, a clear or a completed save.
    ''' </summary>
    Private _DirtyFields As Boolean = False
    ''' <summary>
    ''' Stays False until HandleOdoCheck reports an odometer record. In add mode, SetFormMode ties
    ''' Save, Save and Close and Clear to this flag.
    ''' </summary>
    Private _HasOdometer As Boolean = False
    ''' <summary>
    ''' Set at the end of SetupAccountMasks. LoadDataFields waits on it because the account control
    ''' needs its mask before ClipText is assigned.
    ''' </summary>
    Private _AcctFormatDone As Boolean = False
    Private _DropdownsLoaded As Boolean = False
    ''' <summary>
    ''' True when the socket proxy's ServerDataType is "MPE". It switches between the single typed
    ''' amount and the detail grid throughout the form.
    ''' </summary>
    Private _IsMPE As Boolean = False

    ''' <summary>
    ''' Its OdoRecCheckDone event is attached to HandleOdoCheck only in the two add modes, and
    ''' HandleOdoCheck detaches it.
    ''' </summary>
    Friend WithEvents _OdoCheck As New OdoCheck
    ''' <summary>
    ''' Stops SetGridForAdd from rebuilding the grid columns, which would drop rows already entered.
    ''' </summary>
    Private _GridSetup As Boolean = False
    ''' <summary>
    ''' The timers are stopped first so that no further tick handlers run while the form closes and
    ''' its size and position are saved.
    ''' </summary>
    Private Sub frmVolDedPaymentData_FormClosing(sevdpr As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        tmrStatus.Enabled = False
        tmrRotate.Enabled = False

        SaveSettings()
    End Sub
    ''' <summary>
    ''' Setup happens in Loadme, which ShowForm(caller, recordid) calls on the first show.
    ''' </summary>
    Private Sub frmVolDedPaymentData_Load(sevdpr As Object, e As System.EventArgs) Handles Me.Load

    End Sub
    ''' <summary>
    ''' One-time setup. _IsMPE must be decided first, because ApplySettings uses it to pick the form
    ''' height and grid visibility, and the amount label and editability depend on it too.
    ''' </summary>
    Private Sub Loadme()
        If _MySocketProxy.ServerDataType = "MPE" Then
            _IsMPE = True
            tslShowSSN.Visible = False
        Else
            _IsMPE = False
            ' The seventh character of the VPPYMT security setting controls the SSN toggle. "1"
            ' leaves the toggle as it is, and "2" starts with the text "Hide SSN", so loaded rows
            ' show full SSNs. Any other value disables the toggle.
            Select Case Mid$(_SecuritySettings("VPPYMT"), 7, 1)
                Case "1"
                Case "2"
                    tslShowSSN.Text = "Hide SSN"
                Case Else
                    'N or other unknown, disable
                    tslShowSSN.Enabled = False
            End Select
        End If

        ApplySettings()

        UpdateDateTimeInfo()
        tmrStatus.Enabled = True
        tmrRotate.Enabled = True

        SetupMenuIcons()
        SetupDropdowns()
        ' Off MPE the amount is the computed total of the detail lines, so the text box is
        ' read-only.
        If _IsMPE Then
            lblAmount.Text = "Amount Paid : "
        Else
            lblAmount.Text = "Total Paid : "
            qtxtAmount.Editable = False
        End If
        ' Builds the account mask and sets _AcctFormatDone, which LoadDataFields later waits for.
        SetupAccountMasks()

        SetupToolbar()

    End Sub
    ''' <summary>
    ''' Maps the main form's mode to _MyMode and sets toolbar buttons and field editability to
    ''' match. FormHolding(False) calls it after each hold, because the hold re-enabled every
    ''' control, so it must be safe to run repeatedly.
    ''' </summary>
    Private Sub SetFormMode()
        With _mainForm
            Select Case .CurrentDataFormMode
                ' Inspect makes every field read-only and hides Clear and the save buttons.
                Case Program_Modes.Inspect
                    _MyMode = ConstantsAndStructures.TELTANOREnumerations.DATA_FORM_MODE.Inspect
                    tsbSave.Enabled = False
                    tsbSaveClose.Enabled = False
                    tsmSave.Enabled = False
                    tsmSaveClose.Enabled = False
                    tslMode.Text = "Inspect"
                    ToolStripSeparatorClearBar.Visible = False
                    ToolStripSeparatorClearMenu.Visible = False
                    tsmClear.Visible = False
                    tsmClear.Enabled = False
                    tsbClear.Visible = False
                    tsbClear.Enabled = False
                    qcboVolDed.Editable = False
                    qtxtProcMonth.Editable = False
                    qtxtProcYear.Editable = False
                    qtxtProcCycle.Editable = False
                    qtxtAmount.Editable = False
                    btnLookup.Enabled = False

                    qacctAccount.Editable = False
                    qgrdDetail.Editable = False
                Case Program_Modes.Change
                    _MyMode = ConstantsAndStructures.TELTANOREnumerations.DATA_FORM_MODE.Change
                    tsbSave.Enabled = True
                    tsbSaveClose.Enabled = True
                    tsmSave.Enabled = True
                    tsmSaveClose.Enabled = True
                    tslMode.Text = "Change"
                    ToolStripSeparatorClearBar.Visible = False
                    ToolStripSeparatorClearMenu.Visible = False
                    tsmClear.Visible = False
                    tsmClear.Enabled = False
                    tsbClear.Visible = False
                    tsbClear.Enabled = False
                    ' In Change mode, the amount can only be typed on MPE; otherwise it stays
                    ' computed and is skipped by Tab.
                    If _IsMPE Then
                        qtxtAmount.Editable = True
                    Else
                        qtxtAmount.Editable = False
                        qtxtAmount.TabStop = False
                    End If
                    qgrdDetail.Editable = True
                    ' The sixth character of VPPYMT must be "Y" for the owner and reference
                    ' districts to be editable. Without it, focus starts on the deduction combo
                    ' instead.
                    If Mid$(_SecuritySettings("VPPYMT"), 6, 1) <> "Y" Then
                        Try
                            qtxtOwnerDist.Editable = False
                            qtxtRefDist.Editable = False
                            qcboVolDed.Focus()
                        Catch ex As Exception

                        End Try
                    Else
                        Try
                            qtxtOwnerDist.Editable = True
                            qtxtRefDist.Editable = True
                            qtxtOwnerDist.Focus()
                        Catch ex As Exception

                        End Try
                    End If

                ' Both add modes enable Save and Clear from _HasOdometer. That flag is False until
                ' HandleOdoCheck runs, so these buttons come on only after a successful odometer
                ' check.
                Case Program_Modes.AddNew, Program_Modes.AddFrom
                    _MyMode = ConstantsAndStructures.TELTANOREnumerations.DATA_FORM_MODE.Add
                    tslMode.Text = "Add"
                    tsbSave.Enabled = _HasOdometer
                    tsmSave.Enabled = _HasOdometer
                    tsbSaveClose.Enabled = _HasOdometer
                    tsmSaveClose.Enabled = _HasOdometer
                    ToolStripSeparatorClearBar.Visible = True
                    ToolStripSeparatorClearMenu.Visible = True
                    tsmClear.Visible = True
                    tsmClear.Enabled = _HasOdometer
                    tsbClear.Visible = True
                    tsbClear.Enabled = _HasOdometer
                    If _IsMPE Then
                        qtxtAmount.Editable = True
                    Else
                        qtxtAmount.Editable = False
                        qtxtAmount.TabStop = False
                    End If
                    qgrdDetail.Editable = True
                    If Mid$(_SecuritySettings("VPPYMT"), 6, 1) <> "Y" Then
                        Try
                            qtxtOwnerDist.Editable = False
                            qtxtRefDist.Editable = False
                            qcboVolDed.Focus()
                        Catch ex As Exception

                        End Try
                    Else
                        qtxtOwnerDist.Editable = True
                        qtxtRefDist.Editable = True
                        Try
                            qtxtOwnerDist.Focus()
                        Catch ex As Exception

                        End Try

                    End If
                    ' Grid columns are built once, the first time an add-mode form is shown off
                    ' MPE.
                    If Not _IsMPE And Not _GridSetup Then
                        SetGridForAdd()
                    End If
            End Select
        End With

        ' Reverse is offered only when a new record is being added from an existing one.
        If _mainForm.CurrentDataFormMode = Program_Modes.AddFrom Then
            tsbReverse.Visible = True
            tsbReverse.Enabled = True
            seperatorreverse.Visible = True
        Else
            tsbReverse.Visible = False
            tsbReverse.Enabled = False
            seperatorreverse.Visible = False
        End If


    End Sub
    ''' <summary>
    ''' Applies the mode after the form is visible, so the Focus calls in SetFormMode act on shown
    ''' controls.
    ''' </summary>
    Private Sub frmVolDedPaymentData_Shown(sevdpr As Object, e As System.EventArgs) Handles Me.Shown
        Activate()

        SetFormMode()


        Exit Sub
    End Sub
    ''' <summary>
    ''' Keeps only digits: any other key is replaced with Chr(0), which suppresses it, except
    ''' backspace (code 8), which passes so the user can still delete.
    ''' </summary>
    Private Sub qtxtProcMonth_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles qtxtProcMonth.KeyPress
        'NUMERIC VALUES ONLY
        If InStr(1, "0123456789", e.KeyChar) <= 0 Then
            If Asc(e.KeyChar) <> 8 Then
                e.KeyChar = Chr(0)
            End If
        Else
            e.KeyChar = UCase(e.KeyChar)
        End If
    End Sub
    ''' <summary>
    ''' Normalizes the month through ZeroPad with width 2 when focus leaves; LoadDataFields pads
    ''' loaded values the same way.
    ''' </summary>
    Private Sub qtxtProcMonth_Leave(sender As Object, e As System.EventArgs) Handles qtxtProcMonth.Leave
        qtxtProcMonth.Text = ZeroPad(qtxtProcMonth.Text, 2)
    End Sub

    Private Sub qtxtProcYear_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles qtxtProcYear.KeyPress
        'NUMERIC VALUES ONLY
        If InStr(1, "0123456789", e.KeyChar) <= 0 Then
            If Asc(e.KeyChar) <> 8 Then
                e.KeyChar = Chr(0)
            End If
        Else
            e.KeyChar = UCase(e.KeyChar)
        End If
    End Sub
    ''' <summary>
    ''' Off MPE every key is swallowed because the amount is computed from the grid. On MPE, digits,
    ''' '.', '-' and backspace are accepted.
    ''' </summary>
    Private Sub qtxtAmount_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles qtxtAmount.KeyPress
        'NUMERIC VALUES ONLY
        If Not _IsMPE Then e.KeyChar = Chr(0) : Exit Sub

        If InStr(1, "0123456789.-", e.KeyChar) <= 0 Then
            If Asc(e.KeyChar) <> 8 Then
                e.KeyChar = Chr(0)
            End If
        Else
            e.KeyChar = UCase(e.KeyChar)
        End If
    End Sub
    Private Sub qtxtProcYear_Leave(sender As Object, e As System.EventArgs) Handles qtxtProcYear.Leave
        qtxtProcYear.Text = ZeroPad(qtxtProcYear.Text, 2)
    End Sub
    Private Sub qtxtProcCycle_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles qtxtProcCycle.KeyPress
        'NUMERIC VALUES ONLY
        If InStr(1, "0123456789", e.KeyChar) <= 0 Then
            If Asc(e.KeyChar) <> 8 Then
                e.KeyChar = Chr(0)
            End If
        Else
            e.KeyChar = UCase(e.KeyChar)
        End If
    End Sub
    Private Sub qtxtProcCycle_Leave(sender As Object, e As System.EventArgs) Handles qtxtProcCycle.Leave
        qtxtProcCycle.Text = ZeroPad(qtxtProcCycle.Text, 2)
    End Sub
    ''' <summary>
    ''' Reformats a typed MPE amount as currency, so under a US culture 1234.5 becomes $1,234.50.
    ''' Text that does not convert is left as typed, because the exception is ignored.
    ''' </summary>
    Private Sub qtxtAmount_Leave(sender As Object, e As System.EventArgs) Handles qtxtAmount.Leave
        If Not _IsMPE Then Exit Sub
        Try
            qtxtAmount.Text = Format(CDec(qtxtAmount.Text), "c")
        Catch ex As Exception
        End Try
    End Sub
    Private Sub btnLookup_Click(sender As System.Object, e As System.EventArgs) Handles btnLookup.Click
        LaunchAccountLookup()
    End Sub
    ''' <summary>
    ''' Editing an Amount cell changes the total, so it is recomputed here. CellLeave and
    ''' CellValueChanged do the same.
    ''' </summary>
    Private Sub qgrdDetail_CellEndEdit(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles qgrdDetail.CellEndEdit
        Dim ColIndex As Integer = CInt(qgrdDetail.GetCurrentColumn)
        If ColIndex = AMOUNT_COL Then
            CalcPaidAmount()
        End If
    End Sub

    Private Sub tsbClear_Click(sevdpr As Object, e As System.EventArgs) Handles tsbClear.Click
        ClearForm()
    End Sub

    Private Sub tsmClear_Click(sevdpr As Object, e As System.EventArgs) Handles tsmClear.Click
        ClearForm()
    End Sub
    Private Sub tmrStatus_Tick(sevdpr As Object, e As System.EventArgs) Handles tmrStatus.Tick
        UpdateDateTimeInfo()

    End Sub
    Private Sub tmrRotate_Tick(sevdpr As Object, e As System.EventArgs) Handles tmrRotate.Tick
        tslVolDedPayment.Invalidate()

    End Sub
    Private Sub tsmClose_Click(sevdpr As Object, e As System.EventArgs) Handles tsmClose.Click
        DoClose(sevdpr)
    End Sub

    Private Sub tsbClose_Click(sevdpr As Object, e As System.EventArgs) Handles tsbClose.Click
        DoClose(sevdpr)
    End Sub
    ''' <summary>
    ''' Pending UI messages are processed first, so Leave handlers that reformat fields run before
    ''' validation reads them. _SaveClose must be set before SaveData, because FinishedUpdating
    ''' reads it when the server replies.
    ''' </summary>
    Private Sub tsbSaveClose_Click(sevdpr As Object, e As System.EventArgs) Handles tsbSaveClose.Click
        Windows.Forms.Application.DoEvents()
        _SaveClose = True
        If ValidateFields() Then
            SaveData()
        Else
            _SaveClose = False
        End If
    End Sub

    Private Sub tsbSave_Click(sevdpr As Object, e As System.EventArgs) Handles tsbSave.Click
        Windows.Forms.Application.DoEvents()
        If ValidateFields() Then SaveData()

    End Sub

    Private Sub tsbPrintForm_Click(sevdpr As Object, e As System.EventArgs) Handles tsbPrintForm.Click
        PrintForm()
    End Sub

    Private Sub tsmPrint_Click(sevdpr As Object, e As System.EventArgs) Handles tsmPrint.Click
        PrintForm()

    End Sub

    Private Sub tsbReverse_Click(sender As Object, e As System.EventArgs) Handles tsbReverse.Click
        DoReverse()
    End Sub

    Private Sub tsmSave_Click(sevdpr As Object, e As System.EventArgs) Handles tsmSave.Click
        If ValidateFields() Then SaveData()
    End Sub

    Private Sub tsbPrintForm_MouseEnter(sevdpr As Object, e As System.EventArgs) Handles tsbSave.MouseEnter, tsbSaveClose.MouseEnter, tsbPrintForm.MouseEnter, tsbClose.MouseEnter, tsmFile.MouseEnter
        Activate()

    End Sub


    ''' <summary>
    ''' Asks for exactly one record by setting both ends of the number range to recinfo within the
    ''' user's district. The handler is attached before the request and removed in
    ''' VolDedPaymentDataRcvd, so each request gets exactly one callback.
    ''' </summary>
    Private Sub GetRecord(recinfo As String)
        Dim parms As VolDedPayment.VolDedPaymentSearchParms = _VolDedPayment.SearchParms
        With parms
            .District = TELTANORClass.UserDiNo
            .VPNumFrom = recinfo
            .VPNumTo = recinfo
        End With
        _VolDedPayment.SearchParms = parms
        AddHandler _VolDedPayment.NotifyRecordRetrieved, AddressOf VolDedPaymentDataRcvd
        _VolDedPayment.GetVolDedPaymentRecord(_MySocketProxy)
    End Sub
    ''' <summary>
    ''' Runs when the server returns the record. It copies the record to the fields, resolves
    ''' district and deduction names, fills the grid off MPE and then releases the hold that
    ''' ShowForm placed.
    ''' </summary>
    Private Sub VolDedPaymentDataRcvd()
        RemoveHandler _VolDedPayment.NotifyRecordRetrieved, AddressOf VolDedPaymentDataRcvd
        Try
            ' If reading the retrieved record fails, _CurrentVolDedPayment keeps its earlier value
            ' and that value is displayed.
            _CurrentVolDedPayment = _VolDedPayment.Requested_VolDedPayment
        Catch ex As Exception

        End Try
        ShowVolDedPayment(_CurrentVolDedPayment)
        Windows.Forms.Application.DoEvents()
        ResolveOwnerDist()
        ResolveRefDist()
        ResolveVolDed()

        If Not _IsMPE Then
            If Not _GridSetup Then SetGridForAdd()
            Windows.Forms.Application.DoEvents()
            Dim row As DataRow
            For Each row In _VolDedPayment.DetailRecords.Tables("Table1").Rows
                With qgrdDetail
                    Try
                        ' The grid keeps a blank new-row at the bottom (AllowAddNew), so after
                        ' AddRow the added row is at RowCount - 2. For example, after the first
                        ' AddRow, RowCount is 2 and the values go into row 0.
                        .AddRow()
                        .SetCellValue(DATE_COL, .RowCount - 2, row("PayDate"))

                        ' An SSN of "000-00-0000" counts as no SSN: the visible cell is blanked
                        ' and the hidden columns are left unset.
                        If row("SSN").ToString <> "000-00-0000" Then
                            ' Both hidden columns always receive the full and the masked SSN, so
                            ' tslShowSSN_Click can swap the display without asking the server
                            ' again. Only the visible cell depends on the toggle text.
                            If tslShowSSN.Text = "Show SSN" Then
                                .SetCellValue(SSN_COL, .RowCount - 2, row("SSNMask"))
                                .SetCellValue(SSN_COL_TEXT, .RowCount - 2, row("SSN"))
                                .SetCellValue(SSN_MASK_COL_TEXT, .RowCount - 2, row("SSNMask"))
                            Else
                                .SetCellValue(SSN_COL, .RowCount - 2, row("SSN"))
                                .SetCellValue(SSN_COL_TEXT, .RowCount - 2, row("SSN"))
                                .SetCellValue(SSN_MASK_COL_TEXT, .RowCount - 2, row("SSNMask"))
                            End If
                        Else
                            .SetCellValue(SSN_COL, .RowCount - 2, "")
                        End If
                        .SetCellValue(DESC_COL, .RowCount - 2, row("Desc"))
                        .SetCellValue(AMOUNT_COL, .RowCount - 2, row("Amount"))


                    Catch ex As Exception

                    End Try
                End With
            Next
            ' Resets the header texts on the PayDate and Desc columns.
            qgrdDetail.Columns("PayDate").HeaderText = "Pay Date"
            qgrdDetail.Columns("Desc").HeaderText = "Description"
            Windows.Forms.Application.DoEvents()
            CalcPaidAmount()


        End If

        ' Loading the fields fires TextChanged and SelectedValueChanged handlers that set
        ' _DirtyFields, so the flag is cleared after the load.
        _DirtyFields = False
        Windows.Forms.Application.DoEvents()
        Try
            qcboVolDed.Focus()
        Catch ex As Exception

        End Try

        ' Releases the hold from ShowForm. This also re-runs SetFormMode, which restores the
        ' mode's read-only fields.
        FormHolding(False)
    End Sub

    ''' <summary>
    ''' Pending edits are validated first. The toggle text then flips and each row's visible SSN is
    ''' refilled from the hidden column that matches the new text.
    ''' </summary>
    Private Sub tslShowSSN_Click(sender As System.Object, e As System.EventArgs) Handles tslShowSSN.Click

        Try
            Me.ValidateChildren()
        Catch ex As Exception

        End Try
        Try
            With tslShowSSN
                If .Text = "Show SSN" Then
                    .Text = "Hide SSN"
                Else
                    .Text = "Show SSN"
                End If
            End With
        Catch ex As Exception

        End Try

        ' The loop also visits the new-row placeholder. Its empty cells make ToString throw, and
        ' the catch skips that row. Rows whose hidden SSN is "000-00-0000" keep their visible
        ' value.
        For x As Integer = 0 To qgrdDetail.RowCount - 1
            With qgrdDetail
                Try
                    If qgrdDetail(SSN_COL_TEXT, x).Value.ToString <> "000-00-0000" Then
                        If tslShowSSN.Text = "Show SSN" Then
                            .SetCellValue(SSN_COL, x, qgrdDetail(SSN_MASK_COL_TEXT, x).Value.ToString)
                        Else
                            .SetCellValue(SSN_COL, x, qgrdDetail(SSN_COL_TEXT, x).Value.ToString)
                        End If
                    End If
                Catch ex As Exception

                End Try
            End With
        Next
    End Sub
    ''' <summary>
    ''' Looks up the district name for the code in the text box. A missing key or any lookup error
    ''' blanks the name.
    ''' </summary>
    Private Sub ResolveOwnerDist()
        Try
            qtxtOwnerDistName.Text = _DropDownData.Districts(qtxtOwnerDist.Text).ToString
        Catch ex As Exception
            qtxtOwnerDistName.Text = ""
        End Try
    End Sub
    Private Sub ResolveRefDist()
        Try
            qtxtRefDistName.Text = _DropDownData.Districts(qtxtRefDist.Text).ToString
        Catch ex As Exception
            qtxtRefDistName.Text = ""
        End Try
    End Sub
    Private Sub ResolveVolDed()
        Try
            qtxtVolDedName.Text = _DropDownData.VolDedInfo(qcboVolDed.Text).ToString
        Catch ex As Exception
            qtxtVolDedName.Text = ""
        End Try
    End Sub

    ''' <summary>
    ''' In Add mode any change marks the form dirty. Otherwise the form is marked dirty only when
    ''' the trimmed text differs from the loaded DiGl.
    ''' </summary>
    Private Sub qtxtOwnerDist_TextChanged(sevdpr As Object, e As System.EventArgs) Handles qtxtOwnerDist.TextChanged
        If _MyMode = ConstantsAndStructures.TELTANOREnumerations.DATA_FORM_MODE.Add Then _DirtyFields = True : Exit Sub
        If Trim(qtxtOwnerDist.Text) <> _CurrentVolDedPayment.DiGl.ToString Then _DirtyFields = True
    End Sub

    ''' <summary>
    ''' Names are resolved on Leave only while adding; in other modes ResolveOwnerDist runs once
    ''' after the record arrives.
    ''' </summary>
    Private Sub qtxtOwnerDist_Leave(sevdpr As Object, e As System.EventArgs) Handles qtxtOwnerDist.Leave
        If _MyMode <> ConstantsAndStructures.TELTANOREnumerations.DATA_FORM_MODE.Add Then Exit Sub

        Try
            qtxtOwnerDistName.Text = _DropDownData.Districts(qtxtOwnerDist.Text).ToString
        Catch ex As Exception
            qtxtOwnerDistName.Text = ""
        End Try
    End Sub

    Private Sub qtxtRefDist_TextChanged(sevdpr As Object, e As System.EventArgs) Handles qtxtRefDist.TextChanged
        If _MyMode = ConstantsAndStructures.TELTANOREnumerations.DATA_FORM_MODE.Add Then _DirtyFields = True : Exit Sub
        If Trim(qtxtRefDist.Text) <> _CurrentVolDedPayment.DiNoRef.ToString Then _DirtyFields = True
    End Sub

    Private Sub qtxtRefDist_Leave(sevdpr As Object, e As System.EventArgs) Handles qtxtRefDist.Leave
        If _MyMode <> ConstantsAndStructures.TELTANOREnumerations.DATA_FORM_MODE.Add Then Exit Sub

        Try
            qtxtRefDistName.Text = _DropDownData.Districts(qtxtRefDist.Text).ToString
        Catch ex As Exception
            qtxtRefDistName.Text = ""
        End Try
    End Sub

    ''' <summary>
    ''' The name is refreshed in every mode except Inspect. The form becomes dirty when the
    ''' selection differs from the loaded VdNo, or whenever the loaded VdNo is empty.
    ''' </summary>
    Private Sub qcboVolDed_SelectedValueChanged(sevdpr As Object, e As System.EventArgs) Handles qcboVolDed.SelectedValueChanged
        If _MyMode <> ConstantsAndStructures.TELTANOREnumerations.DATA_FORM_MODE.Inspect Then
            ResolveVolDed()
        End If
        If _CurrentVolDedPayment.VdNo <> "" Then
            If Trim(qcboVolDed.Text) <> _CurrentVolDedPayment.VdNo.ToString Then _DirtyFields = True
        Else
            _DirtyFields = True
        End If

    End Sub


    Private Sub tsmSaveClose_Click(sevdpr As Object, e As System.EventArgs) Handles tsmSaveClose.Click
        _SaveClose = True
        If ValidateFields() Then
            SaveData()
        Else
            _SaveClose = False
        End If
    End Sub

    Private Sub chkUseInRoute_CheckedChanged(sevdpr As Object, e As System.EventArgs)
        _DirtyFields = True

    End Sub

    Private Sub chkEvalRoute_CheckedChanged(sevdpr As Object, e As System.EventArgs)
        _DirtyFields = True
    End Sub

    Private Sub chkPOAssign_CheckedChanged(sevdpr As Object, e As System.EventArgs)
        _DirtyFields = True
    End Sub

    ''' <summary>
    ''' Fields are filled by LoadDataFields from _CurrentVolDedPayment, so that field must be
    ''' assigned before this call. In AddFrom the number shows "*AUTO*", so the copy is saved as a
    ''' new record.
    ''' </summary>
    Friend Sub ShowVolDedPayment(vdp As GLDSYS.VOL_DED_PAYMENT)

        LoadDataFields()
        If _mainForm.CurrentDataFormMode = Program_Modes.AddFrom Then
            qtxtVolDedPayment.Text = "*AUTO*"
        End If
        ' The first call also shows the form through ShowForm(caller).
        If Not _CompletedLoad Then ShowForm(Nothing)


    End Sub

    ''' <summary>
    ''' Sums the Amount column into qtxtAmount. The Static InCall flag blocks re-entry, because
    ''' EndEdit and setting CurrentCell.Value raise the grid events that call this method again.
    ''' </summary>
    Private Sub CalcPaidAmount()

        Static InCall As Boolean
        Dim amount As Double
        If Not InCall Then

            Try
                InCall = True
                ' Commits the edit in progress, so the cell being typed in is counted.
                qgrdDetail.EndEdit()
                InCall = False
                ' When the current cell's stored value differs from what the user sees in the
                ' editor, the edited text is written back, so the sum below uses the typed value.
                If qgrdDetail.CurrentCell IsNot Nothing AndAlso qgrdDetail.CurrentCell.EditedFormattedValue IsNot Nothing Then

                    If qgrdDetail.CurrentCell.Value IsNot DBNull.Value Then
                        If CStr(qgrdDetail.CurrentCell.Value) <> qgrdDetail.CurrentCell.EditedFormattedValue.ToString Then
                            InCall = True
                            qgrdDetail.CurrentCell.Value = qgrdDetail.CurrentCell.EditedFormattedValue.ToString
                            InCall = False
                        End If
                    Else
                        InCall = True
                        qgrdDetail.CurrentCell.Value = qgrdDetail.CurrentCell.EditedFormattedValue.ToString
                        InCall = False
                    End If

                End If

                For Each row As DataGridViewRow In qgrdDetail.Rows
                    Try
                        If row.IsNewRow Then
                            'don't do anything
                        Else
                            ' The placeholder new-row is skipped, and
                            ' empty or unparsable amounts are skipped by the catch. For example,
                            ' rows of 10.00 and -2.50 give a total of 7.50.
                            amount += CDbl(row.Cells(AMOUNT_COL).Value.ToString)
                        End If

                    Catch ex As Exception

                    End Try
                Next
            Catch ex As Exception
            Finally

                ' Reset in Finally, so an exception cannot leave recalculation blocked for good.
                InCall = False
            End Try

            ' The total is written as currency; a sum of 7.5 shows as $7.50 under a US culture. An
            ' empty grid gives a total of zero.
            qtxtAmount.Text = Format(CDec(amount), "c")

        End If
    End Sub
    ''' <summary>
    ''' Empties every field, and the grid too when off MPE, then clears the dirty flag so closing
    ''' right away does not prompt.
    ''' </summary>
    Private Sub ClearForm()
        qcboVolDed.Clear()
        qtxtVolDedPayment.Clear()
        qtxtOwnerDist.Clear()
        qtxtOwnerDistName.Clear()
        qtxtRefDist.Clear()
        qtxtRefDistName.Clear()
        qcboVolDed.Clear()
        qtxtVolDedName.Clear()
        qtxtProcMonth.Clear()
        qtxtProcYear.Clear()
        qtxtProcCycle.Clear()
        qtxtAmount.Clear()
        qacctAccount.Clear()
        If Not _IsMPE Then qgrdDetail.ClearGrid()
        _DirtyFields = False


    End Sub
    ''' <summary>
    ''' Sends the record asynchronously while the form is held. On MPE only _XferRecord is sent.
    ''' Otherwise a header and a collection of detail lines are built and handed to QDBIAdd or
    ''' QDBIChange. FinishedUpdating receives the reply either way.
    ''' </summary>
    Private Sub SaveData()
        Windows.Forms.Application.DoEvents()
        FormHolding(True)
        If _IsMPE Then
            PopXferRecord()
            If _MyMode = ConstantsAndStructures.TELTANOREnumerations.DATA_FORM_MODE.Add Then
                AddHandler _VolDedPayment.NotifyRecordAdded, AddressOf FinishedUpdating
                _VolDedPayment.MPEAdd(_MySocketProxy, _XferRecord)
            Else
                AddHandler _VolDedPayment.NotifyRecordUpdated, AddressOf FinishedUpdating
                _VolDedPayment.MPEUpdate(_MySocketProxy, _XferRecord)
            End If
        Else
            ' Commits the open edit and recomputes the total, so the header amount matches the
            ' detail lines being sent.
            qgrdDetail.EndEdit()
            CalcPaidAmount()
            Dim vdpt As New GLDSYS.VOL_DED_PAYMENT("dummy")
            Dim detailcol As New Collection
            ' A new header gets the districts padded to width 3, from the text boxes when the
            ' sixth VPPYMT character is "Y" and from the user's district otherwise. Its number,
            ' WrNo and DatePaid are fixed values: "000000", "00000000" and 12/31/1899.
            If _MyMode = ConstantsAndStructures.TELTANOREnumerations.DATA_FORM_MODE.Add Then
                If Mid$(_SecuritySettings("VPPYMT"), 6, 1) = "Y" Then
                    vdpt.DiGl = ZeroPad(Trim(qtxtOwnerDist.Text), 3)
                    vdpt.DiNoRef = ZeroPad(Trim(qtxtRefDist.Text), 3)
                Else
                    vdpt.DiGl = ZeroPad(TELTANORClass.UserDiNo, 3)
                    vdpt.DiNoRef = ZeroPad(TELTANORClass.UserDiNo, 3)
                End If
                vdpt.No = "000000"
                vdpt.DatePaid = CDate("12/31/1899")
                vdpt.WrNo = "00000000"
                vdpt.VdNo = qcboVolDed.Text
                vdpt.Acctclass = qacctAccount.ClipText
                Try
                    ' An amount that does not convert to a number is saved as 0 instead of
                    ' stopping the save.
                    vdpt.Amount = CDbl(qtxtAmount.Text)
                Catch ex As Exception
                    vdpt.Amount = 0
                End Try
                vdpt.PdMm = Trim(qtxtProcMonth.Text)
                vdpt.PdYy = Trim(qtxtProcYear.Text)
                vdpt.PdCycle = Trim(qtxtProcCycle.Text)
            Else
                vdpt.DiGl = ZeroPad(Trim(qtxtOwnerDist.Text), 3)
                vdpt.DiNoRef = ZeroPad(Trim(qtxtRefDist.Text), 3)

                vdpt.No = qtxtVolDedPayment.Text
                vdpt.DatePaid = _CurrentVolDedPayment.DatePaid
                vdpt.WrNo = _CurrentVolDedPayment.WrNo
                vdpt.VdNo = qcboVolDed.Text
                vdpt.Acctclass = qacctAccount.ClipText
                Try
                    vdpt.Amount = CDbl(qtxtAmount.Text)
                Catch ex As Exception
                    vdpt.Amount = 0
                End Try
                vdpt.PdMm = Trim(qtxtProcMonth.Text)
                vdpt.PdYy = Trim(qtxtProcYear.Text)
                vdpt.PdCycle = Trim(qtxtProcCycle.Text)
            End If
            ' The new-row placeholder is always last, so reaching it ends the loop.
            For Each row As DataGridViewRow In qgrdDetail.Rows
                If row.IsNewRow Then
                    Exit For
                End If
                ' Date, SSN, amount and description are joined with separators and currency marks
                ' removed. Only rows where all of them are blank are skipped. For example, an
                ' amount of $5.00 alone contributes "500", so that row is sent.
                Dim testtext As String = ""
                Try
                    testtext &= Trim(Replace(row.Cells(DATE_COL).Value.ToString, "/", ""))
                Catch ex As Exception

                End Try
                Try
                    testtext &= Trim(Replace(row.Cells(SSN_COL_TEXT).Value.ToString, "-", ""))
                Catch ex As Exception

                End Try
                Try
                    testtext &= Trim(Replace(Replace(row.Cells(AMOUNT_COL).Value.ToString, "$", ""), ".", ""))
                Catch ex As Exception

                End Try
                Try
                    testtext &= Trim(row.Cells(DESC_COL).Value.ToString)
                Catch ex As Exception

                End Try
                If Trim(testtext) <> "" Then
                    Dim vpdt As New GLDSYS.VP_DETAIL("dummy")
                    If _MyMode = ConstantsAndStructures.TELTANOREnumerations.DATA_FORM_MODE.Add Then
                        If Mid$(_SecuritySettings("VPPYMT"), 6, 1) = "Y" Then
                            vpdt.VpdDiGl = ZeroPad(Trim(qtxtOwnerDist.Text), 3)
                            vpdt.VpdDiNoRef = ZeroPad(Trim(qtxtRefDist.Text), 3)
                        Else
                            vpdt.VpdDiGl = ZeroPad(TELTANORClass.UserDiNo, 3)
                            vpdt.VpdDiNoRef = ZeroPad(TELTANORClass.UserDiNo, 3)
                        End If
                        vpdt.VpdNo = "000000"
                        vpdt.VpdWrNo = "00000000"
                        Try
                            ' A date cell that is empty or does not convert is saved as
                            ' 12/31/1899.
                            vpdt.VpdDate = CDate(row.Cells(DATE_COL).Value.ToString)
                        Catch ex As Exception
                            vpdt.VpdDate = CDate("12/31/1899")
                        End Try
                        Try
                            ' The SSN comes from the hidden full-SSN column with dashes removed.
                            ' An empty cell, an empty result or an exception all give "000000000".
                            Dim ssnstr As String = row.Cells(SSN_COL_TEXT).Value.ToString
                            If ssnstr <> "" Then
                                ssnstr = Replace(row.Cells(SSN_COL_TEXT).Value.ToString, "-", "")
                                ssnstr = Trim(ssnstr)
                                If ssnstr <> "" Then
                                    vpdt.VpdSsn = ssnstr
                                Else
                                    vpdt.VpdSsn = "000000000"
                                End If
                            Else
                                vpdt.VpdSsn = "000000000"
                            End If
                        Catch ex As Exception
                            vpdt.VpdSsn = "000000000"
                        End Try
                        Try
                            vpdt.VpdDesc = row.Cells(DESC_COL).Value.ToString
                        Catch ex As Exception

                        End Try

                        ' An amount that does not convert leaves VpdAmount at whatever the
                        ' VP_DETAIL constructor set.
                        Try
                            vpdt.VpdAmount = CDbl(row.Cells(AMOUNT_COL).Value.ToString)
                        Catch ex As Exception

                        End Try
                    Else
                        vpdt.VpdDiGl = ZeroPad(Trim(qtxtOwnerDist.Text), 3)
                        vpdt.VpdDiNoRef = ZeroPad(Trim(qtxtRefDist.Text), 3)

                        ' Detail lines of an existing payment take their number and WrNo from the
                        ' loaded record.
                        vpdt.VpdNo = _CurrentVolDedPayment.No
                        vpdt.VpdWrNo = _CurrentVolDedPayment.WrNo
                        Try
                            vpdt.VpdDate = CDate(row.Cells(DATE_COL).Value.ToString)
                        Catch ex As Exception
                            vpdt.VpdDate = CDate("12/31/1899")
                        End Try
                        Try
                            Dim ssnstr As String = row.Cells(SSN_COL_TEXT).Value.ToString
                            If ssnstr <> "" Then
                                ssnstr = Replace(row.Cells(SSN_COL_TEXT).Value.ToString, "-", "")
                                ssnstr = Trim(ssnstr)
                                If ssnstr <> "" Then
                                    vpdt.VpdSsn = ssnstr
                                Else
                                    vpdt.VpdSsn = "000000000"
                                End If
                            Else
                                vpdt.VpdSsn = "000000000"
                            End If
                        Catch ex As Exception
                            vpdt.VpdSsn = "000000000"
                        End Try
                        Try
                            vpdt.VpdDesc = row.Cells(DESC_COL).Value.ToString
                        Catch ex As Exception

                        End Try

                        Try
                            vpdt.VpdAmount = CDbl(row.Cells(AMOUNT_COL).Value.ToString)
                        Catch ex As Exception

                        End Try
                    End If
                    detailcol.Add(vpdt)
                End If
            Next
            ' A non-MPE payment needs at least one detail line. The hold set at the top is
            ' released because no callback will come, and a later plain Save does not close.
            If detailcol.Count = 0 Then
                MsgBox("At least one Vol Ded Payment Detail record is required.", MsgBoxStyle.Exclamation, TELTANORGlobal.ApplicationFriendlyName)
                _SaveClose = False
                FormHolding(False)
                Exit Sub
            End If
            ' The header and details are set on _VolDedPayment before the add or change call,
            ' which sends them.
            _VolDedPayment.QDBIAddVDP = vdpt
            _VolDedPayment.QDBIAddVPDetails = detailcol
            If _MyMode = ConstantsAndStructures.TELTANOREnumerations.DATA_FORM_MODE.Add Then
                AddHandler _VolDedPayment.NotifyRecordAdded, AddressOf FinishedUpdating
                _VolDedPayment.QDBIAdd(_MySocketProxy)
            Else
                AddHandler _VolDedPayment.NotifyRecordUpdated, AddressOf FinishedUpdating
                _VolDedPayment.QDBIChange(_MySocketProxy)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Releases the main form's hold before closing.
    ''' </summary>
    Private Sub CloseForm(caller As Object)
        _mainForm.FormHolding(False)
        Me.Close()
    End Sub
    ''' <summary>
    ''' Checks the fields in a fixed order and stops at the first failure. Each failure writes the
    ''' message to the status label, returns False, releases the hold and focuses the field. A
    ''' single message box at ShowResult then repeats that message.
    ''' </summary>
    Private Function ValidateFields() As Boolean
        ValidateFields = True
        With Me
            tslVolDedPayment.Text = ""

            ' The district codes are checked only when they are editable, that is, when the sixth
            ' VPPYMT character is "Y".
            If Mid$(_SecuritySettings("VPPYMT"), 6, 1) = "Y" Then
                If Not IsNumeric(.qtxtOwnerDist.Text) Then

                    tslVolDedPayment.Text = "You must enter a valid Owner District"
                    ValidateFields = False
                    FormHolding(False)
                    .qcboVolDed.Focus()
                    GoTo ShowResult
                End If
                If Not IsNumeric(.qtxtRefDist.Text) Then

                    tslVolDedPayment.Text = "You must enter a valid Reference District"
                    ValidateFields = False
                    FormHolding(False)
                    .qcboVolDed.Focus()

                    GoTo ShowResult
                End If
            End If
            If Trim(.qcboVolDed.Text) = "" Then

                tslVolDedPayment.Text = "You must select a Voluntary Deduction"
                ValidateFields = False
                FormHolding(False)
                .qcboVolDed.Focus()
            ElseIf Trim(.qtxtProcMonth.Text) = "" Then

                tslVolDedPayment.Text = "Processing Month is Blank"
                ValidateFields = False
                FormHolding(False)
                .qtxtProcMonth.Focus()
            ElseIf CInt(.qtxtProcMonth.Text) < 1 Or CInt(.qtxtProcMonth.Text) > 12 Then

                tslVolDedPayment.Text = "Processing Month is Invalid (1-12 Only)"
                ValidateFields = False
                FormHolding(False)
                .qtxtProcMonth.Focus()
            ElseIf Trim(.qtxtProcYear.Text) = "" Then

                tslVolDedPayment.Text = "Processing Year is Blank"
                ValidateFields = False
                FormHolding(False)
                .qtxtProcYear.Focus()
            ElseIf Trim(.qtxtProcCycle.Text) = "" Then

                tslVolDedPayment.Text = "Processing Cycle is Blank"
                ValidateFields = False
                FormHolding(False)
                .qtxtProcCycle.Focus()

            ElseIf _IsMPE AndAlso Trim(.qtxtAmount.Text) = "" Then
                tslVolDedPayment.Text = "Amount Value is Blank"
                ValidateFields = False
                FormHolding(False)
                .qtxtAmount.Focus()
            ElseIf Trim(.qacctAccount.ClipText) = "" Then

                tslVolDedPayment.Text = "You must enter an Account"
                ValidateFields = False
                FormHolding(False)
                .qacctAccount.Focus()
            Else

                ' The account is checked against the owner district formatted with "{0:00}", so
                ' "5" becomes "05", or against the user's district when the districts are fixed.
                ' The result is then read from ValidAccount and ErrorMessage.
                If Mid$(_SecuritySettings("VPPYMT"), 6, 1) = "Y" Then
                    If IsNumeric(.qtxtOwnerDist.Text) Then
                        ValidateAccount.CheckAccount(String.Format("{0:00}", CInt(.qtxtOwnerDist.Text.Trim)), TELTANORClass.UserYear, .qacctAccount.Text, False)
                    Else
                        tslVolDedPayment.Text = "Owner District is required"
                        ValidateFields = False
                        FormHolding(False)
                        .qtxtOwnerDist.Focus()
                        GoTo ShowResult
                    End If
                Else
                    ValidateAccount.CheckAccount(TELTANORClass.UserDiNo, TELTANORClass.UserYear, .qacctAccount.Text, False)
                End If
                If Not ValidateAccount.ValidAccount Then
                    tslVolDedPayment.Text = ValidateAccount.ErrorMessage
                    ValidateFields = False
                    FormHolding(False)
                    .qacctAccount.Focus()
                End If

            End If
ShowResult:
            If Not ValidateFields Then MsgBox("Validation failed on one or more required fields." & vbNewLine & tslVolDedPayment.Text, MsgBoxStyle.Exclamation, TELTANORGlobal.ApplicationFriendlyName)
        End With
    End Function
    ''' <summary>
    ''' Copies the controls into _XferRecord for an MPE save. Districts are padded to width 2 here,
    ''' and the "*AUTO*" marker is sent as "000000".
    ''' </summary>
    Private Sub PopXferRecord()
        With _XferRecord
            If Mid$(_SecuritySettings("VPPYMT"), 6, 1) = "Y" Then
                .DiGl = ZeroPad(Trim(qtxtOwnerDist.Text), 2)
                .DiNoRef = ZeroPad(Trim(qtxtRefDist.Text), 2)
            Else
                .DiGl = ZeroPad(TELTANORClass.UserDiNo, 2)
                .DiNoRef = ZeroPad(TELTANORClass.UserDiNo, 2)
            End If

            .No = Trim(qtxtVolDedPayment.Text)
            If .No = "*AUTO*" Then .No = "000000"
            Try
                .Amount = CDbl(qtxtAmount.Text)
            Catch ex As Exception
                .Amount = 0
            End Try
            .VdNo = qcboVolDed.Text
            .Acctclass = qacctAccount.ClipText
            .PdMm = Trim(qtxtProcMonth.Text)
            .PdYy = Trim(qtxtProcYear.Text)
            .PdCycle = Trim(qtxtProcCycle.Text)


        End With
    End Sub
    Private Sub DoReverse()
        ' This flips the sign of a non-zero amount, so 25.00 becomes -25.00 in currency format.
        ' Zero is left unchanged. Off MPE the amount is the sum of the detail lines, so each line
        ' is flipped and the total recomputed from them.
        If Not _IsMPE Then
            For Each row As DataGridViewRow In qgrdDetail.Rows
                Try
                    If Not row.IsNewRow Then row.Cells(AMOUNT_COL).Value = -CDec(row.Cells(AMOUNT_COL).Value.ToString)
                Catch ex As Exception

                End Try
            Next
            CalcPaidAmount()
            Exit Sub
        End If
        Dim c As Double = CDbl(qtxtAmount.Text)
        If c <> 0 Then
            c = c * -1
            qtxtAmount.Text = Format(CDec(c), "c")
        End If
    End Sub


    ''' <summary>
    ''' Copies _CurrentVolDedPayment into the controls. Processing month, year and cycle are padded
    ''' through ZeroPad with width 2.
    ''' </summary>
    Private Sub LoadDataFields()

        With _CurrentVolDedPayment

            qtxtVolDedPayment.Text = .No
            qtxtOwnerDist.Text = .DiGl
            qtxtRefDist.Text = .DiNoRef

            qcboVolDed.Text = .VdNo
            qtxtProcMonth.Text = ZeroPad(.PdMm, 2)
            qtxtProcYear.Text = ZeroPad(.PdYy, 2)
            qtxtProcCycle.Text = ZeroPad(.PdCycle, 2)

            If Not _AcctFormatDone Then
                SetupAccountMasks()
            End If
            ' SetupAccountMasks sets _AcctFormatDone before it returns, so once it has run this
            ' loop ends at once and ClipText lands in a formatted mask.
            Do While Not _AcctFormatDone
                System.Windows.Forms.Application.DoEvents()
            Loop

            Try
                ' An empty account class leaves the "?" preset from SetupAccountMasks in place.
                If .Acctclass.Trim.Length > 0 Then qacctAccount.ClipText = .Acctclass
            Catch ex As Exception

            End Try
            ' Off MPE this value is replaced by the grid total when VolDedPaymentDataRcvd calls
            ' CalcPaidAmount.
            qtxtAmount.Text = Format(CDec(.Amount), "c")
        End With
    End Sub


    Private Sub PrintForm()
        TELTANORFormPrinter.PrintForm(Me, True, True)
    End Sub

    ''' <summary>
    ''' Gives the File menu items the same icons as their toolbar buttons.
    ''' </summary>
    Private Sub SetupMenuIcons()
        With tsmSave
            .ToolTipText = "Save"
            .Image = TELTANORGlobal.GetTELTANORIcon("icoDISJ24").ToBitmap
        End With
        With tsmSaveClose
            .ToolTipText = "Save and Close"
            .Image = TELTANORGlobal.GetTELTANORIcon("icoFOLDERANDDISK24").ToBitmap
        End With
        With tsmPrint
            .ToolTipText = "Print this Form"
            .Image = TELTANORGlobal.GetTELTANORIcon("icoPRINTSCREEN24").ToBitmap
        End With
        With tsmClose
            .ToolTipText = "Close this Form"
            .Image = TELTANORGlobal.GetTELTANORIcon("icoEXITS24").ToBitmap
        End With
        With tsmClear
            .ToolTipText = "Clear Fields [F4]"
            .Image = TELTANORGlobal.GetTELTANORIcon("icoERASE24").ToBitmap
        End With

    End Sub

    Private Sub SetupToolbar()

        With tsbSave
            .ToolTipText = "Save [F9]"
            .Image = TELTANORGlobal.GetTELTANORIcon("icoDISJ24").ToBitmap
        End With
        With tsbClose
            .ToolTipText = "Close [F12]"
            .Image = TELTANORGlobal.GetTELTANORIcon("icoEXITS24").ToBitmap
        End With
        With tsbSaveClose
            .ToolTipText = "Save and Close [Ctrl + F9]"
            .Image = TELTANORGlobal.GetTELTANORIcon("icoFOLDERANDDISK24").ToBitmap
        End With
        With tsbPrintForm
            .ToolTipText = "Print this Form [F11]"
            .Image = TELTANORGlobal.GetTELTANORIcon("icoPRINTSCREEN24").ToBitmap
        End With


        With tsbReverse
            .ToolTipText = "Reverse"
            .Image = TELTANORGlobal.GetTELTANORIcon("icoREVERSE24").ToBitmap
        End With

        With tsbClear
            .ToolTipText = "Clear Fields [F4]"
            .Image = TELTANORGlobal.GetTELTANORIcon("icoERASE24").ToBitmap
        End With

    End Sub



    ''' <summary>
    ''' Shows the form and processes pending messages before marking the load complete.
    ''' </summary>
    Public Sub ShowForm(ByVal caller As Object)
        Show()
        Windows.Forms.Application.DoEvents()
        _CompletedLoad = True
    End Sub

    ''' <summary>
    ''' Entry point. AddNew shows a blank form filled with the user's district at once while the
    ''' odometer check runs. AddFrom starts the odometer check and also fetches the source record.
    ''' Change and Inspect hold the form until GetRecord's callback releases it.
    ''' </summary>
    Public Sub ShowForm(ByVal caller As Object, ByVal recordid As String)
        If Not _CompletedLoad Then Loadme()
        If _mainForm.CurrentDataFormMode = Program_Modes.AddNew Then
            AddHandler _OdoCheck.OdoRecCheckDone, AddressOf HandleOdoCheck
            _OdoCheck.ValidateOdoRec()
            qtxtVolDedPayment.Text = "*AUTO*"
            qtxtAmount.Text = ""
            qtxtOwnerDist.Text = TELTANORClass.UserDiNo.ToString
            qtxtOwnerDistName.Text = TELTANORClass.UserDiName.ToString
            qtxtRefDist.Text = TELTANORClass.UserDiNo.ToString
            qtxtRefDistName.Text = TELTANORClass.UserDiName.ToString
            tslVolDedPayment.Text = ""

            tslVolDedPayment.Invalidate()
            ShowForm(caller)
            Windows.Forms.Application.DoEvents()
            Try
                qcboVolDed.Focus()
            Catch ex As Exception

            End Try

        Else
            If _mainForm.CurrentDataFormMode = Program_Modes.AddFrom Then
                AddHandler _OdoCheck.OdoRecCheckDone, AddressOf HandleOdoCheck
                _OdoCheck.ValidateOdoRec()
                GetRecord(recordid)
            Else
                FormHolding(True)
                GetRecord(recordid)
            End If
        End If

    End Sub
    ''' <summary>
    ''' Handles the odometer result once and detaches itself. Without an odometer record, the form
    ''' closes after releasing the main form. With one, it enables saving, and for AddNew it
    ''' releases the hold; in AddFrom the hold is released by VolDedPaymentDataRcvd.
    ''' </summary>
    Private Sub HandleOdoCheck()
        RemoveHandler _OdoCheck.OdoRecCheckDone, AddressOf HandleOdoCheck
        _HasOdometer = _OdoCheck.HasOdo
        If _HasOdometer = False Then
            _mainForm.FormHolding(False)
            Me.Close()
            Exit Sub
        End If
        tsmSave.Enabled = _HasOdometer
        tsbSave.Enabled = _HasOdometer
        tsmSaveClose.Enabled = _HasOdometer
        tsbSaveClose.Enabled = _HasOdometer
        If _HasOdometer Then
            qtxtVolDedPayment.Text = "*AUTO*"
        Else
            qtxtVolDedPayment.Text = "NO ODO"
        End If
        If _mainForm.CurrentDataFormMode = Program_Modes.AddNew Then
            FormHolding(False)
        End If
    End Sub
    ''' <summary>
    ''' Runs once per save, through the event SaveData attached for the current mode, which is the
    ''' same one detached here. It clears the dirty flag, releases the hold, re-enables Clear and
    ''' closes the form when Save and Close asked for it.
    ''' </summary>
    Private Sub FinishedUpdating()
        If _MyMode = ConstantsAndStructures.TELTANOREnumerations.DATA_FORM_MODE.Add AndAlso qtxtVolDedPayment.Text <> "*AUTO*" Then qtxtVolDedPayment.Text = ""
        _DirtyFields = False


        If _MyMode = ConstantsAndStructures.TELTANOREnumerations.DATA_FORM_MODE.Add Then
            RemoveHandler _VolDedPayment.NotifyRecordAdded, AddressOf FinishedUpdating
        Else
            RemoveHandler _VolDedPayment.NotifyRecordUpdated, AddressOf FinishedUpdating
        End If

        FormHolding(False)
        tsmClear.Enabled = True
        tsbClear.Enabled = True
        If _SaveClose Then
            _SaveClose = False
            CloseForm(Nothing)
        End If

    End Sub
    ''' <summary>
    ''' Fills the deduction combo once, with a blank entry and every key of VolDedInfo. Sorting
    ''' keeps the blank entry first, because an empty string sorts before any other text.
    ''' </summary>
    Private Sub SetupDropdowns()
        If Not _DropdownsLoaded Then
            qcboVolDed.Items.Add("")

            For Each vd As String In _DropDownData.VolDedInfo.Keys
                qcboVolDed.Items.Add(vd.ToString)
            Next

            qcboVolDed.Sorted = True
            _DropdownsLoaded = True
        End If
    End Sub
    ''' <summary>
    ''' Refreshes the date, time and user context in the status strip on every tmrStatus tick.
    ''' </summary>
    Private Sub UpdateDateTimeInfo()
        Dim infoString As String
        Dim dtFormat As System.Globalization.DateTimeFormatInfo = New System.Globalization.CultureInfo("en-US", False).DateTimeFormat
        tslDate.Text = Now.ToShortDateString
        tslTime.Text = DateTime.Now.ToLongTimeString.ToString(dtFormat)

        infoString = "Yr: " & getFullYear(TELTANORClass.UserYear) & " Dist: " & TELTANORClass.UserDiNo & " Site: " & ProcessSiteNumber(TELTANORClass.UserSite)
        tslInfo.Text = infoString

    End Sub
    ''' <summary>
    ''' Toggles Enabled only on controls that don't already have the target state, and only on the
    ''' form's direct child controls. The timers stop while the form is held. On release,
    ''' SetFormMode runs, because every control has just been re-enabled, including fields the mode
    ''' keeps read-only.
    ''' </summary>
    Private Sub FormHolding(ByVal onhold As Boolean)

        For Each ctl As Windows.Forms.Control In Controls
            If ctl.Enabled = onhold Then
                Try
                    ctl.Enabled = Not onhold

                Catch ex As Exception

                End Try
            End If
        Next

        tmrStatus.Enabled = Not onhold
        tmrRotate.Enabled = Not onhold

        If Not onhold Then
            SetFormMode()

        End If
    End Sub

    ''' <summary>
    ''' Only _DirtyFields is consulted; grid edits count as dirty only through the handlers that set
    ''' it.
    ''' </summary>
    Private Function IsAnythingDirty() As Boolean
        Dim retval As Boolean = False

        If _DirtyFields Then retval = True

        Return retval
    End Function
    ''' <summary>
    ''' A pending Save and Close closes at once. Otherwise, a dirty form whose _MyMode converts to
    ''' True, that is, is non-zero, asks whether to save. Yes validates and saves, and the form then
    ''' closes in FinishedUpdating.
    ''' </summary>
    Private Sub DoClose(sevdpr As Object)

        Windows.Forms.Application.DoEvents()

        If _SaveClose = True Then
            CloseForm(Nothing)
            Exit Sub
        End If

        Dim result As DialogResult
        If IsAnythingDirty() And CBool(_MyMode) Then
            result = MessageBox.Show("You have unsaved changes in this form. Do you want to save them before closing?", "Save Dialog", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = DialogResult.No Then
                CloseForm(sevdpr)
            ElseIf result = DialogResult.Yes Then
                If ValidateFields() Then
                    _SaveClose = True
                    SaveData()
                Else
                    _SaveClose = False
                End If
            End If

        Else
            CloseForm(sevdpr)
        End If
    End Sub
    ''' <summary>
    ''' Queues the four size and position settings, then sends them together with UpdateSettings.
    ''' The TOP key stores Location.X and LEFT stores Location.Y, and ApplySettings reads them back
    ''' in the same pairing.
    ''' </summary>
    Private Sub SaveSettings()
        QSSXDSProxy.AddSettingsUpdate("GENERAL", "frmVolDedPayment-HEIGHT".ToUpper, Me.Height.ToString, "VolDedPayment Form - Height", False)
        QSSXDSProxy.AddSettingsUpdate("GENERAL", "frmVolDedPayment-WIDTH".ToUpper, Me.Width.ToString, "VolDedPayment Form - Width", False)
        QSSXDSProxy.AddSettingsUpdate("GENERAL", "frmVolDedPayment-TOP".ToUpper, Me.Location.X.ToString, "VolDedPayment Form - Top", False)
        QSSXDSProxy.AddSettingsUpdate("GENERAL", "frmVolDedPayment-LEFT".ToUpper, Me.Location.Y.ToString, "VolDedPayment Form - Left", False)

        QSSXDSProxy.UpdateSettings()

    End Sub

    ''' <summary>
    ''' Restores the saved size with minimums: height 375 on MPE and 600 off MPE, where the grid is
    ''' shown, and width 689. A saved coordinate larger than the form's height or width resets to 0;
    ''' for example, a height of 600 with a stored X of 700 gives 600 - 700 &lt; 0, so X becomes 0.
    ''' </summary>
    Private Sub ApplySettings()
        If _IsMPE Then
            Me.Height = CInt(QSSXDSProxy.SettingValue("GENERAL", "frmVolDedPayment-HEIGHT".ToUpper, CStr(375)))
            If Me.Height < 375 Then Me.Height = 375
            qgrdDetail.Visible = False
        Else
            Me.Height = CInt(QSSXDSProxy.SettingValue("GENERAL", "frmVolDedPayment-HEIGHT".ToUpper, CStr(600)))
            If Me.Height < 600 Then Me.Height = 600
            qgrdDetail.Visible = True
        End If
        Me.Width = CInt(QSSXDSProxy.SettingValue("GENERAL", "frmVolDedPayment-WIDTH".ToUpper, CStr(689)))
        If Me.Width < 689 Then Me.Width = 689

        Dim loc As New Drawing.Point
        loc.X = CInt(QSSXDSProxy.SettingValue("GENERAL", "frmVolDedPayment-TOP".ToUpper, CStr(0)))
        If Me.Height - loc.X < 0 Then loc.X = 0

        loc.Y = CInt(QSSXDSProxy.SettingValue("GENERAL", "frmVolDedPayment-LEFT".ToUpper, CStr(0)))
        If Me.Width - loc.Y < 0 Then loc.Y = 0

        Me.StartPosition = FormStartPosition.Manual
        Me.Location = loc
    End Sub

    ''' <summary>
    ''' Builds the account entry mask from _AcctDist. Field lengths, delimiters and numeric or
    ''' alphabetic types are set for indexes 0 through AcNoFields inclusive, and every position is
    ''' filled with "?".
    ''' </summary>
    Private Sub SetupAccountMasks()
        qacctAccount.AllowQuestionMark = True
        qacctAccount.AllowLookUp = False
        qacctAccount.AllowDropList = False

        qacctAccount.ClearAcctInfo()

        qacctAccount.AcctTitle = _AcctDist.AcctTitle
        qacctAccount.AssociateLabelText = _AcctDist.AcctTitle.ToString
        qacctAccount.FldCount = _AcctDist.AcNoFields

        Dim i As Integer
        For i = 0 To _AcctDist.AcNoFields
            qacctAccount.FldLen(i) = _AcctDist.AcFieldLen(i)
            qacctAccount.FldDelimiter(i) = CChar(_AcctDist.AcFieldDelim(i))
            qacctAccount.FldDefaultFillChar(i) = CChar("?")
            If UCase(_AcctDist.AcFieldType(i)) = "A" Then
                qacctAccount.FldNumeric(i) = False
            Else
                qacctAccount.FldNumeric(i) = True
            End If
        Next i

        Dim acctclassval As String = ""
        ' The preset is AcctclassLen question marks; a length of 10 gives "??????????", which
        ' matches the "?" fill allowed by AllowQuestionMark.
        acctclassval = acctclassval.PadRight(_AcctDist.AcctclassLen, CChar("?"))

        qacctAccount.FldPresetAllFields() = acctclassval

        qacctAccount.Setup()

        Windows.Forms.Application.DoEvents()
        _AcctFormatDone = True

    End Sub

    ''' <summary>
    ''' Editing and adding rows are switched on at every call, but columns are built only once. The
    ''' order in which columns are added must match DATE_COL through SSN_MASK_COL_TEXT: PayDate,
    ''' SSN, Desc, Amount, then the two hidden SSN columns.
    ''' </summary>
    Private Sub SetGridForAdd()
        qgrdDetail.Editable = True
        qgrdDetail.AllowAddNew = True
        If Not _GridSetup Then

            _GridSetup = True
            qgrdDetail.ClearGrid()
            qgrdDetail.Columns.Clear()

            Dim ssn As New TELTANORMaskedTextBoxColumn
            Dim ssntext As New TELTANORMaskedTextBoxColumn
            Dim ssntext2 As New TELTANORMaskedTextBoxColumn
            Dim paydate As New TELTANORMaskedTextBoxColumn
            Dim amount As New TELTANORMoneyTextBoxColumn
            Try
                With qgrdDetail
                    With paydate
                        .Name = "PayDate"
                        .HeaderText = "Pay Date"
                        .Mask = "00/00/0000"
                        .DefaultCellStyle.Format = "MM/dd/yyyy"
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End With
                    .Columns.Add(paydate)
                    With ssn
                        .Name = "SSN"
                        .HeaderText = "SSN"
                        .Mask = "000-00-0000"
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End With
                    .Columns.Add(ssn)
                    .Columns.Add("Desc", "Description")
                    ' Money cells show a dollar sign, commas and 2 decimals and accept negative
                    ' values, so negative amounts, such as reversed lines, can be entered.
                    .GlobalMoneyTextBox.DisplayZeroWhenEmpty = False
                    .GlobalMoneyTextBox.DisplayDollarSign = True
                    .GlobalMoneyTextBox.DisplayCommas = True
                    .GlobalMoneyTextBox.MoneyPrecision = 2
                    .GlobalMoneyTextBox.GridReturnUnformatted = False
                    .GlobalMoneyTextBox.UnformattedLength = 15
                    .GlobalMoneyTextBox.AllowNegativeNumbers = True

                    With amount
                        .Name = "Amount"
                        .HeaderText = "Amount"
                        .DefaultCellStyle.Format = "c"

                    End With
                    .Columns.Add(amount)
                    With ssntext
                        .Name = "SSNText"
                        .Visible = False
                        .Mask = "000-00-0000"
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End With
                    .Columns.Add(ssntext)

                    With ssntext2
                        .Name = "SSNText"
                        .Visible = False
                        .Mask = "000-00-0000"
                        .DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End With
                    .Columns.Add(ssntext2)

                    ' Display order and widths of the four visible columns; the hidden SSN columns
                    ' need neither.
                    .Columns("PayDate").DisplayIndex = 0
                    .Columns("PayDate").Width = 75

                    .Columns("SSN").DisplayIndex = 1
                    .Columns("SSN").Width = 75

                    .Columns("Desc").DisplayIndex = 2
                    .Columns("Desc").Width = 200

                    .Columns("Amount").DisplayIndex = 3
                    .Columns("Amount").Width = 100

                End With
            Catch ex As Exception

            End Try

        End If
    End Sub

    ''' <summary>
    ''' Starts the shared account lookup. A non-zero InitLookup result means the lookup screen is
    ''' already in use, so the user is told and the method ends. Otherwise the lookup is shown, and
    ''' BackgroundWorker1 waits for the chosen account.
    ''' </summary>
    Private Sub LaunchAccountLookup()
        Cursor.Current = Cursors.WaitCursor
        _mainForm.DisplayStatus("Loading account lookup")
        Windows.Forms.Application.DoEvents()
        GLLookupWrapper.DontReturnAcct = False
        GLLookupWrapper.SessionID = TELTANORClass.SessionID
        GLLookupWrapper.UserDI = TELTANORClass.UserDiNo
        GLLookupWrapper.UserYR = TELTANORClass.UserYear
        GLLookupWrapper.UserSite = TELTANORClass.UserSite

        GLLookupWrapper.DATAName = "AccountEntryList" & TELTANORClass.UserDiNo & TELTANORClass.UserYear

        If GLLookupWrapper.InitLookup <> 0 Then
            MsgBox("QSSGLAccountLookup is currently in use - Please close current QSSGLAccountLookup screen")
            GoTo appex2
        End If


        Try
            _mainForm.DisplayStatus("")
            GLLookupWrapper.ShowLookUp(Nothing)
            ' The worker starts only when it is not already running, so at most one poller waits
            ' for a returned account.
            If Not BackgroundWorker1.IsBusy Then
                BackgroundWorker1.RunWorkerAsync()
            End If
        Catch ex As Exception

        End Try
appex2:
        _mainForm.DisplayStatus("")
        Cursor.Current = Cursors.Default

    End Sub


    ''' <summary>
    ''' Polls AccountReturned every 100 ms until it holds non-blank text, then passes it to the UI
    ''' thread. The loop ends only on a non-blank account or an exception.
    ''' </summary>
    Private Sub Backgroundworker1_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
        Try
            Dim returnedAcct As String = ""
            Do While returnedAcct.Trim.Length <= 0
                returnedAcct = GLLookupWrapper.AccountReturned
                System.Threading.Thread.Sleep(100)
            Loop
            UpdateAccountClass(returnedAcct)
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Delegate type that BeginInvoke needs to run UpdateClipText on the form's thread.
    ''' </summary>
    Private Delegate Sub UpdateAcctClassClipText(ByVal clipText As String)
    ''' <summary>
    ''' Called on the worker thread. BeginInvoke queues UpdateClipText on the UI thread, because the
    ''' account control may only be changed from the thread that created it.
    ''' </summary>
    Private Sub UpdateAccountClass(clipText As String)
        Me.BeginInvoke(New UpdateAcctClassClipText(AddressOf UpdateClipText), New Object() {clipText})
        System.Windows.Forms.Application.DoEvents()

    End Sub
    Private Sub UpdateClipText(clipText As String)
        qacctAccount.ClipText = clipText
    End Sub

    Private Sub qgrdDetail_CellLeave(sender As Object, e As DataGridViewCellEventArgs) Handles qgrdDetail.CellLeave
        Dim ColIndex As Integer = CInt(qgrdDetail.GetCurrentColumn)
        If ColIndex = AMOUNT_COL Then
            CalcPaidAmount()
        End If
    End Sub

    ''' <summary>
    ''' Once an SSN cell has been validated, its text is copied to the hidden full-SSN column and
    ''' its masked form to the hidden mask column. A value containing "*" is treated as a masked
    ''' display value and not copied, so the stored full SSN is not overwritten.
    ''' </summary>
    Private Sub qgrdDetail_CellValidated(sender As Object, e As DataGridViewCellEventArgs) Handles qgrdDetail.CellValidated
        Dim ColIndex As Integer = CInt(qgrdDetail.GetCurrentColumn)
        If ColIndex = SSN_COL Then
            If qgrdDetail.Item(e.ColumnIndex, e.RowIndex).Value IsNot Nothing Then
                If Not qgrdDetail.Item(e.ColumnIndex, e.RowIndex).Value.ToString.Contains("*") Then
                    qgrdDetail.Item(SSN_COL_TEXT, e.RowIndex).Value = qgrdDetail.Item(e.ColumnIndex, e.RowIndex).Value.ToString
                    qgrdDetail.Item(SSN_MASK_COL_TEXT, e.RowIndex).Value = FormatSSNMask(qgrdDetail.Item(e.ColumnIndex, e.RowIndex).Value.ToString.Replace("-", ""))
                End If
            End If
        End If

    End Sub
    ''' <summary>
    ''' Any change to an Amount cell recomputes the total. When CalcPaidAmount itself sets a cell
    ''' value, its InCall flag stops the recursion.
    ''' </summary>
    Private Sub qgrdDetail_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles qgrdDetail.CellValueChanged
        Dim ColIndex As Integer = CInt(qgrdDetail.GetCurrentColumn)
        If ColIndex = AMOUNT_COL Then
            CalcPaidAmount()

        End If
    End Sub
End Class
