Imports TELTANORSystem.TELTANORNetBase

''' <summary>
''' The "Maintain Vol Ded Payments" jobs through the main window's search panel and the payment
''' form, each on a fresh copy of the stand-in data, then the rules they rest on.
''' </summary>
Public Class PaymentsTests

    ''' <summary>
    ''' The main window comes from the entry point's shared field, so every helper below assumes the
    ''' program's main window already exists when a test starts.
    ''' </summary>
    Private Shared ReadOnly Property Main As AlbeNo.frmMain
        Get
            Return AlbeNo.EntryPoint._mainForm
        End Get
    End Property

    ''' <summary>
    ''' This is the search panel of the payments screen; Search reads its range fields, and Numbers
    ''' and SelectRow work on its result grid qgrdResults.
    ''' </summary>
    Private Shared ReadOnly Property Panel As AlbeNo.ucVDPaySearch
        Get
            Return Main.UcVDPaySearch1
        End Get
    End Property

    ''' <summary>Runs body on fresh data with the search panel open and cleared; puts back what tests change.</summary>
    Private Shared Sub Run(ByVal body As Action)
        ' The whole test runs inside OnUi so that forms, menu items and grids are touched only
        ' from the UI thread.
        OnUi(Sub()
                 FreshData()
                 ' The VPPYMT right and the socket proxy are saved first because some bodies
                 ' overwrite them (the rights test and the MPE tests); the Finally block puts both
                 ' back so later tests start from the same settings.
                 Dim vppymt As String = AlbeNo.EntryPoint._SecuritySettings("VPPYMT")
                 Dim proxy As TELTANORSocketProxy = AlbeNo.EntryPoint._MySocketProxy
                 Try
                     OpenNode("Maintain Vol Ded Payments")
                     Panel.ClearFields()
                     ' The Unpaid box is unchecked after ClearFields because the first search test
                     ' shows a cleared panel listing only 000103 and 000104. Bodies can then reach
                     ' the paid payment 000101.
                     Panel.qchkUnpaid.Checked = False
                     body()
                 Finally
                     ' Form() skips disposed forms, so a form the body already closed is not
                     ' disposed twice. The rights test uses the same
                     ' dispose-then-FormHolding(False) pair by hand before it reads the main menu
                     ' items.
                     If Form() IsNot Nothing Then Form.Dispose()
                     Main.FormHolding(False)
                     ' ToList takes a snapshot before any lookup window is closed, because closing
                     ' a form changes Application.OpenForms while it is being enumerated.
                     For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.Name = "GLAccountLookup").ToList
                         f.Close()
                     Next
                     AlbeNo.EntryPoint._SecuritySettings("VPPYMT") = vppymt
                     AlbeNo.EntryPoint._MySocketProxy = proxy
                 End Try
             End Sub)
    End Sub

    ''' <summary>Points the program at a server of the data's type MPE, as a start on such data does.</summary>
    Private Shared Sub UseMpeServer()
        ' A new proxy is obtained after the setting is written, and the MPE tests then see the
        ' keyed-amount form without a detail grid. Run's Finally restores the earlier proxy, but
        ' it does not restore this setting.
        SetPair("user", "ServerDataType", "MPE")
        AlbeNo.EntryPoint._MySocketProxy = TELTANORSocketProxy.GetAdditionalSocket("CLIENT", AlbeNo.EntryPoint._TaskInformation, "", "", AlbeNo.EntryPoint._SCB)
    End Sub

    Private Shared Sub Click(ByVal item As ToolStripItem, ParamArray answers() As DialogResult)
        ' The replies for any message boxes the click raises are handed to Dialogs first, and
        ' tests then read the message texts from Dialogs.Shown. Pump(200) lets queued UI work
        ' finish before any assertion runs.
        Dialogs.Start(answers)
        item.PerformClick()
        Pump(200)
    End Sub

    Private Shared Sub Search()
        ' Search goes through the main menu item rather than a panel method, so the panel's range
        ' checks run as they would for a user. SearchRefusesIncompleteOrReversedRanges depends on
        ' that.
        Click(Main.tsmSearch)
    End Sub

    ''' <summary>The VP # of the result rows, in grid order.</summary>
    Private Shared Function Numbers() As List(Of String)
        ' Numbers are compared as text such as "000104", so the expectations must keep the leading
        ' zeros.
        Return Panel.qgrdResults.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("No").Value)).ToList
    End Function

    Private Shared Sub SelectRow(ByVal no As String)
        ' First throws when no row has that number, so a payment that is not listed fails the test
        ' here. Setting CurrentCell is what selects the row the menu items act on, and Pump(50)
        ' lets the menu state follow the selection.
        Panel.qgrdResults.CurrentCell = Panel.qgrdResults.Rows.Cast(Of DataGridViewRow).First(Function(r) CStr(r.Cells("No").Value) = no).Cells("No")
        Pump(50)
    End Sub

    Private Shared Function Form() As AlbeNo.frmVolDedPaymentData
        ' This returns Nothing when no live payment form is open, and
        ' AddNewWithoutAnOpenOdometerIsNotAllowed uses that to show the form never appeared.
        Return Application.OpenForms.OfType(Of AlbeNo.frmVolDedPaymentData).FirstOrDefault(Function(f) Not f.IsDisposed)
    End Function

    ''' <summary>Searches everything, selects payment no (when given) and opens the payment form with item.</summary>
    Private Shared Function Open(ByVal item As ToolStripItem, Optional ByVal no As String = Nothing) As AlbeNo.frmVolDedPaymentData
        ' The search runs with the panel's current fields so that the row to select is in the
        ' grid. When no number is given, the item (Add New) acts without any selection.
        Search()
        If no IsNot Nothing Then SelectRow(no)
        Click(item)
        Return Form()
    End Function

    Private Shared Function Payment(ByVal no As String) As Dictionary(Of String, String)
        ' The stored table is read straight from the data folder, so tests check what the save
        ' really wrote, not what the form shows. FirstOrDefault gives Nothing for a deleted or
        ' never-created number, and the Null assertions rely on that.
        Return StandInData.ReadTable("payments").FirstOrDefault(Function(r) r("No") = no)
    End Function

    Private Shared Function Lines(ByVal no As String) As List(Of Dictionary(Of String, String))
        ' Detail lines carry their payment's "No" as a key; an empty list means no lines were
        ' stored, which the MPE add test expects.
        Return StandInData.ReadTable("paydetails").Where(Function(r) r("No") = no).ToList
    End Function

    Private Shared Sub Fill(ByVal f As AlbeNo.frmVolDedPaymentData, ByVal vd As String, Optional ByVal account As String = Nothing)
        f.qcboVolDed.SelectedItem = vd
        ' The processing year 24 set here is the year that the account refusal names in its
        ' message ("year 24").
        f.qtxtProcMonth.Text = "04"
        f.qtxtProcYear.Text = "24"
        f.qtxtProcCycle.Text = "01"
        ' ClipText takes the bare digits: "1020003200" is shown by the masked box as
        ' "10-2000-3200".
        If account IsNot Nothing Then f.qacctAccount.ClipText = account
    End Sub

    ''' <summary>Types a detail line cell by cell: pay date, SSN, description, amount.</summary>
    Private Shared Sub AddLine(ByVal f As AlbeNo.frmVolDedPaymentData, ParamArray values() As String)
        Dim g As DataGridView = f.qgrdDetail
        ' NewRowIndex is the grid's blank row, so typing into it adds a line; values must come in
        ' column order: pay date, SSN, description, amount.
        Dim r As Integer = g.NewRowIndex
        For c As Integer = 0 To 3
            ' Each cell goes through the editing control, is marked dirty and is then ended, as a
            ' keyboard entry would be. This lets the form's cell handlers see the value and update
            ' the running total.
            g.CurrentCell = g(c, r)
            g.BeginEdit(True)
            g.EditingControl.Text = values(c)
            g.NotifyCurrentCellDirty(True)
            g.EndEdit()
        Next
        ' Moving onto the next blank row leaves the typed row, as tabbing past it would.
        g.CurrentCell = g(0, g.NewRowIndex)
        Pump(50)
    End Sub

    Private Shared Function Money(ByVal amount As Decimal) As String
        ' The "c" format uses the current culture's currency, so expectations match the form's
        ' amount box without hard-coding a symbol or separator.
        Return Format(amount, "c")
    End Function

    Private Shared Function Released(ByVal f As Form) As Boolean
        ' Only the form's direct child controls are checked; a form counts as released once every
        ' one of them is enabled again after a save.
        Return f.Controls.Cast(Of Control).All(Function(c) c.Enabled)
    End Function

    <Fact>
    Public Sub SearchListsTheDistrictsPaymentsInsideTheRangesByNumber()
        Run(Sub()
                ' The deduction range is inclusive at the top: 000104 carries deduction 0322 (see
                ' the grid output test) and is listed for 105–322.
                Panel.qtxtVolDedFrom.Text = "105"
                Panel.qtxtVolDedTo.Text = "322"
                Panel.qtxtAuditID.Text = "JSM"
                Search()
                Assert.Equal({"000102", "000104"}, Numbers())
                Assert.False(Panel.qgrdResults.Columns("DiGl").Visible)
                Assert.Equal("VP #", Panel.qgrdResults.Columns("No").HeaderText)
                Panel.ClearFields()
                Search()
                ' After ClearFields only the unpaid payments come back; 000101, which is paid, is
                ' absent.
                Assert.Equal({"000103", "000104"}, Numbers())
            End Sub)
    End Sub

    <Fact>
    Public Sub InspectShowsThePaymentWithItsNamesAndMaskedDetailLines()
        Run(Sub()
                Dim f As AlbeNo.frmVolDedPaymentData = Open(Main.tsmInspect, "000101")
                Assert.Equal("Inspect", f.ssMessage.Items("tslMode").Text)
                Assert.Equal({"000101", "ALBENO UNIFIED SCHOOL DISTRICT", "CREDIT UNION SAVINGS", "10-2000-3100", Money(150D)},
                             {f.qtxtVolDedPayment.Text, f.qtxtOwnerDistName.Text, f.qtxtVolDedName.Text, f.qacctAccount.Text, f.qtxtAmount.Text})
                Assert.False(f.tsbSave.Enabled)
                ' Column 1 is the SSN; it shows only the last four digits until tslShowSSN is
                ' clicked, and then it shows the full number with dashes.
                Assert.Equal({"***-**-6789", "***-**-7890"}, {f.qgrdDetail(1, 0).Value, f.qgrdDetail(1, 1).Value})
                f.tslShowSSN.PerformClick()
                Assert.Equal("123-45-6789", f.qgrdDetail(1, 0).Value)
            End Sub)
    End Sub

    <Fact>
    Public Sub AddNewStoresThePaymentWithTheNextNumberAndTheTotalOfItsLines()
        Run(Sub()
                Dim f As AlbeNo.frmVolDedPaymentData = Open(Main.tsmAddNew)
                ' The number stays *AUTO* until the save, which gives 000106, the next number
                ' after those already on file.
                Assert.Equal({"*AUTO*", "Total Paid : "}, {f.qtxtVolDedPayment.Text, f.lblAmount.Text})
                ' With detail lines the amount box is locked and shows their sum: 30.00 + (-5.50)
                ' = 24.50.
                Assert.False(f.qtxtAmount.Editable)
                Fill(f, "0105")
                f.btnLookup.PerformClick()
                Dim lookup As Form = Application.OpenForms("GLAccountLookup")
                Dim list As ListView = CType(lookup.Controls("lvwAccounts"), ListView)
                list.Items.Cast(Of ListViewItem).First(Function(i) i.Text = "1020003200").Selected = True
                CType(lookup.AcceptButton, Button).PerformClick()
                ' The chosen account reaches the form only after the accept click returns, so the
                ' loop polls for up to three seconds before checking it.
                Dim until As Date = Now.AddSeconds(3)
                Do While f.qacctAccount.ClipText <> "1020003200" AndAlso Now < until
                    Pump(50)
                Loop
                Assert.Equal("10-2000-3200", f.qacctAccount.Text)
                AddLine(f, "04/15/2024", "111-22-3333", "APRIL - DOE", "30.00")
                AddLine(f, "04/15/2024", "", "APRIL ADJUSTMENT", "-5.50")
                Assert.Equal(Money(24.5D), f.qtxtAmount.Text)
                Click(f.tsbSaveClose)
                Assert.True(f.IsDisposed)
                Dim p As Dictionary(Of String, String) = Payment("000106")
                ' District 007, audit ID PAYCLERK and the zero-filled DatePaid are stored although
                ' none of them was typed; the amount is kept as plain text "24.50".
                Assert.Equal({"007", "0105", "24.50", "1020003200", "00000000", "PAYCLERK"}, {p("DiGl"), p("VdNo"), p("Amount"), p("AcctClass"), p("DatePaid"), p("AuditID")})
                Assert.Equal({"30.00", "-5.50"}, Lines("000106").Select(Function(l) l("Amount")))
                ' SSNs are stored without dashes, and a blank SSN becomes nine zeros.
                Assert.Equal({"111223333", "000000000"}, Lines("000106").Select(Function(l) l("SSN")))
                Search()
                Assert.Contains("000106", Numbers())
            End Sub)
    End Sub

    <Fact>
    Public Sub AddFromPreloadsThePaymentAsAutoAndReverseNegatesItsAmount()
        Run(Sub()
                Dim f As AlbeNo.frmVolDedPaymentData = Open(Main.tsmAddFrom, "000103")
                Assert.Equal({"*AUTO*", "0210", "TEACHERS ASSOCIATION DUES"}, {f.qtxtVolDedPayment.Text, f.qcboVolDed.Text, f.qtxtVolDedName.Text})
                ' Rows.Count includes the blank new row, hence the minus one.
                Assert.Equal(2, f.qgrdDetail.Rows.Count - 1)
                Click(f.tsbReverse)
                ' Reverse negates each copied line: -155.25 + -155.50 = -310.75. Saving creates
                ' 000106 and leaves the source 000103 untouched.
                Assert.Equal(Money(-310.75D), f.qtxtAmount.Text)
                Click(f.tsbSaveClose)
                Assert.Equal({"0210", "-310.75"}, {Payment("000106")("VdNo"), Payment("000106")("Amount")})
                Assert.Equal({"-155.25", "-155.50"}, Lines("000106").Select(Function(l) l("Amount")))
                Assert.NotNull(Payment("000103"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ChangeSavesTheUnpaidPaymentAndItsLinesAndReleasesTheForm()
        Run(Sub()
                Dim f As AlbeNo.frmVolDedPaymentData = Open(Main.tsmChange, "000104")
                Assert.Equal("Change", f.ssMessage.Items("tslMode").Text)
                f.qtxtProcCycle.Text = "03"
                ' Cell (2, 0) is the description of 000104's only line. The amount stays 1200.00
                ' because no line amount changes.
                f.qgrdDetail(2, 0).Value = "MARCH ANNUITY CORRECTED"
                Click(f.tsbSave)
                Assert.True(Released(f))
                Dim p As Dictionary(Of String, String) = Payment("000104")
                Assert.Equal({"03", "1200.00", "PAYCLERK"}, {p("PdCycle"), p("Amount"), p("AuditID")})
                Assert.Equal("MARCH ANNUITY CORRECTED", Lines("000104").Single()("Desc"))
            End Sub)
    End Sub

    <Fact>
    Public Sub DeleteRemovesTheUnpaidPaymentFromTheServerAndTheGrid()
        Run(Sub()
                Search()
                SelectRow("000103")
                Click(Main.tsmDelete, DialogResult.Yes)
                ' The confirmation names the payment number; the Yes reply removes the payment,
                ' its lines and its grid row.
                Assert.Equal({"Do you really wish to delete 000103 ?"}, Dialogs.Shown)
                Assert.Null(Payment("000103"))
                Assert.Empty(Lines("000103"))
                Assert.DoesNotContain("000103", Numbers())
            End Sub)
    End Sub

    <Fact>
    Public Sub GridOutputWritesTheResultsToAFile()
        Run(Sub()
                Search()
                Click(Main.tsmGridOutput)
                ' The saved path follows a fixed prefix in the message; the file is deleted after
                ' reading so no export is left in the data folder.
                Dim file As String = Dialogs.Shown.Single().Substring("The grid was saved to ".Length)
                Dim text As String = IO.File.ReadAllText(file)
                IO.File.Delete(file)
                Assert.StartsWith("VP #,Warrant #,Date Paid,Ref Dist,Vol Ded #,Amount", text)
                ' The row for 000104 carries zero-filled warrant and paid-date fields, and its
                ' amount is written without currency formatting.
                Assert.Contains("000104,00000000,00000000,007,0322,1200.00", text)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClosingWithUnsavedChangesOffersToSaveAndTheFormKeepsItsSize()
        Run(Sub()
                Dim f As AlbeNo.frmVolDedPaymentData = Open(Main.tsmChange, "000104")
                ' Changing the deduction marks the form as changed, so closing it asks to save,
                ' and the Yes reply stores 0105. The size is kept under a GENERAL setting (width
                ' 760), and the bounds come back on the next open.
                f.qcboVolDed.SelectedItem = "0105"
                f.Size = New Size(760, 640)
                f.Location = New Point(150, 120)
                Click(f.tsbClose, DialogResult.Yes)
                Assert.Equal({"You have unsaved changes in this form. Do you want to save them before closing?"}, Dialogs.Shown)
                Assert.True(f.IsDisposed)
                Assert.Equal("0105", Payment("000104")("VdNo"))
                Assert.Equal("760", QSSXDSProxy.SettingValue("GENERAL", "FRMVOLDEDPAYMENT-WIDTH"))
                Assert.Equal(New Rectangle(150, 120, 760, 640), Open(Main.tsmInspect, "000104").Bounds)
            End Sub)
    End Sub

    <Fact>
    Public Sub RightsFromVPPYMTAndWriteAccessSetTheButtonsAndTheDistrictFields()
        Run(Sub()
                ' Under this right string the test expects the owner-district field locked and, on
                ' the main menu, only Change and Inspect enabled.
                AlbeNo.EntryPoint._SecuritySettings("VPPYMT") = "NYNYNN1"
                Dim f As AlbeNo.frmVolDedPaymentData = Open(Main.tsmChange, "000104")
                Assert.False(f.qtxtOwnerDist.Editable)
                f.Dispose()
                Main.FormHolding(False)
                Assert.Equal({False, False, True, False, True}, {Main.tsmAddNew.Enabled, Main.tsmAddFrom.Enabled, Main.tsmChange.Enabled, Main.tsmDelete.Enabled, Main.tsmInspect.Enabled})
                AlbeNo.EntryPoint._SecuritySettings("VPPYMT") = "YYYYYY1"
                ' With full rights but no global write access, the add, change and delete items go
                ' off while Inspect stays on; CheckButts is called by hand so the menu is worked
                ' out again after the settings change.
                SetPair("user", "GlobalWriteAccess", "N")
                Main.CheckButts()
                Assert.Equal({False, False, False, True}, {Main.tsmAddNew.Enabled, Main.tsmChange.Enabled, Main.tsmDelete.Enabled, Main.tsmInspect.Enabled})
            End Sub)
    End Sub

    <Fact>
    Public Sub OnAnMpeServerAddSendsTheKeyedAmountWithoutDetailLines()
        Run(Sub()
                UseMpeServer()
                Dim f As AlbeNo.frmVolDedPaymentData = Open(Main.tsmAddNew)
                ' On MPE the form has no detail grid, so the amount is typed, and the save stores
                ' 55.25 with no lines.
                Assert.Equal("Amount Paid : ", f.lblAmount.Text)
                Assert.False(f.qgrdDetail.Visible)
                Fill(f, "0101", "1020003100")
                f.qtxtAmount.Text = "55.25"
                Click(f.tsbSaveClose)
                Dim p As Dictionary(Of String, String) = Payment("000106")
                Assert.Equal({"007", "55.25", "0101"}, {p("DiGl"), p("Amount"), p("VdNo")})
                Assert.Empty(Lines("000106"))
            End Sub)
    End Sub

    <Fact>
    Public Sub SearchRefusesIncompleteOrReversedRanges()
        Run(Sub()
                ' The panel is cleared before each case so only one bad range is present, and each
                ' case must raise exactly one message.
                Dim refused = Sub(setup As Action, message As String)
                                  Panel.ClearFields()
                                  setup()
                                  Search()
                                  Assert.Equal({message}, Dialogs.Shown)
                              End Sub
                refused(Sub() Panel.qtxtPayTo.Text = "000105", "A To value was specified for the Vol-Ded Payment # Range without specifiying a From value.")
                refused(Sub()
                            ' From 200 is above To 100, so the warrant range is reversed; the
                            ' other cases give only one end of a range.
                            Panel.qtxtWarrFrom.Text = "200"
                            Panel.qtxtWarrTo.Text = "100"
                        End Sub, "The Warrant # Range From value cannot be greater than the To value.")
                refused(Sub() Panel.qdatPaidFrom.Value = #1/1/2024#, "A From date was specified for the Date Paid Range without specifying a To date.")
                refused(Sub() Panel.qdatAuditTo.Value = #1/1/2024#, "A To date was specified for the Audit Date Range without specifying a From date.")
            End Sub)
    End Sub

    <Fact>
    Public Sub APaidOrMissingPaymentCannotBeChangedOrDeleted()
        Run(Sub()
                ' No payment is numbered 999999, so with an empty grid Change and Delete stay
                ' disabled.
                Panel.qtxtPayFrom.Text = "999999"
                Search()
                Assert.Equal({False, False}, {Main.tsmChange.Enabled, Main.tsmDelete.Enabled})
                Panel.ClearFields()
                Panel.qchkUnpaid.Checked = False
                Search()
                SelectRow("000101")
                Assert.Equal({False, False, True}, {Main.tsmChange.Enabled, Main.tsmDelete.Enabled, Main.tsmInspect.Enabled})
                Dim deleted As Integer
                ' Delete is called on the business object directly, past the disabled menu items.
                ' The test expects NotifyRecordDeleted to be raised once even though the
                ' paid-payment message is shown and the record stays on file.
                Dim count As AlbeNo.VolDedPayment.NotifyRecordDeletedEventHandler = Sub() deleted += 1
                AddHandler AlbeNo.EntryPoint._VolDedPayment.NotifyRecordDeleted, count
                Dialogs.Start()
                AlbeNo.EntryPoint._VolDedPayment.Delete(AlbeNo.EntryPoint._MySocketProxy, "000101")
                ' Pump lets the event and the message arrive before the assertions run.
                Pump()
                RemoveHandler AlbeNo.EntryPoint._VolDedPayment.NotifyRecordDeleted, count
                Assert.Equal(1, deleted)
                Assert.Equal({"Vol Ded Payment 000101 was paid on 01/31/2024 (warrant 00012345) and cannot be deleted."}, Dialogs.Shown)
                Assert.NotNull(Payment("000101"))
            End Sub)
    End Sub

    <Fact>
    Public Sub SaveAndCloseWithoutDetailLinesIsRefusedAndALaterSaveKeepsTheFormOpen()
        Run(Sub()
                Dim f As AlbeNo.frmVolDedPaymentData = Open(Main.tsmAddNew)
                Fill(f, "0105", "1020003200")
                ' Save & Close is refused while the grid has no lines. After one line is added, a
                ' plain Save stores 000106 and keeps the form open.
                Click(f.tsbSaveClose)
                Assert.Equal({"At least one Vol Ded Payment Detail record is required."}, Dialogs.Shown)
                AddLine(f, "04/15/2024", "", "APRIL", "10.00")
                Click(f.tsbSave)
                Assert.False(f.IsDisposed)
                Assert.NotNull(Payment("000106"))
            End Sub)
    End Sub

    <Fact>
    Public Sub AnAccountNotOnFileForTheDistrictAndYearIsRefused()
        Run(Sub()
                Dim f As AlbeNo.frmVolDedPaymentData = Open(Main.tsmAddNew)
                Fill(f, "0105", "1020009999")
                AddLine(f, "04/15/2024", "", "APRIL", "10.00")
                Click(f.tsbSave)
                ' The message starts with the form's general validation header and then gives the
                ' reason, which names district 07 and year 24 from Fill.
                Assert.Equal({"Validation failed on one or more required fields." & vbNewLine & "Account 10-2000-9999 is not on file for district 07, year 24"}, Dialogs.Shown)
                Assert.Null(Payment("000106"))
            End Sub)
    End Sub

    <Fact>
    Public Sub AddNewWithoutAnOpenOdometerIsNotAllowed()
        Run(Sub()
                Dim odometers As List(Of Dictionary(Of String, String)) = StandInData.ReadTable("odometers")
                odometers(0)("Status") = "CLOSED"
                ' The first odometer row is closed by rewriting the table directly; WriteTable
                ' gets its column names in order along with the changed rows.
                StandInData.WriteTable("odometers", {"District", "Odometer", "Status"}, odometers)
                Search()
                Click(Main.tsmAddNew)
                Assert.Equal({"Odometer 000412 of district 07 is closed, so no payment can be added."}, Dialogs.Shown)
                Assert.Null(Form())
                ' After the refusal no form opens, and Search stays enabled, so the main window is
                ' left usable.
                Assert.True(Main.tsmSearch.Enabled)
            End Sub)
    End Sub

    <Fact>
    Public Sub OnAnMpeServerChangeUpdatesThePaymentAloneAndKeepsItsLines()
        Run(Sub()
                UseMpeServer()
                Dim f As AlbeNo.frmVolDedPaymentData = Open(Main.tsmChange, "000104")
                ' On MPE the amount can be typed in Change; the save rewrites only the payment
                ' record, and its one stored line stays.
                Assert.True(f.qtxtAmount.Editable)
                f.qtxtAmount.Text = "1250.00"
                Click(f.tsbSave)
                Assert.True(Released(f))
                Assert.Equal("1250.00", Payment("000104")("Amount"))
                Assert.Single(Lines("000104"))
            End Sub)
    End Sub

End Class
