Imports TELTANORSystem.TELTANORNetBase
Imports AlbeNo

''' <summary>
''' The report screens (VLD010/011/015/500/510) in frmReport, opened as the main window's tree opens
''' them (LoadSelection, Show), and the STRS/PERS load submit, against the stand-in job server.
''' </summary>
Public Class ReportsTests

    ''' <summary>
    ''' Lists take indexes in the order "", "Yes", "No" (see the opening test), so
    ''' qcmbLoadEmployeeVD=1 becomes LOADEMPLOYEEVD "Y" and qcmbLoadEmployerVD=2 becomes "N" in the
    ''' QDBI script test.
    ''' </summary>
    Private Const Vld010Full As String = "qtxtPYHistFile=PAYHST24;qcmbLoadEmployeeVD=1;qcmbLoadEmployerVD=2;qcbmLoadStatDed=1;" &
        "qtxtProcMonth=1;qtxtProcYear=24;qtxtCycleB=1;qtxtMoB=1;qtxtYearB=24;qtxtCycle3=2;qtxtMo3=2;qtxtYear3=24;" &
        "qtxtBxRpTitle=JANUARY LOAD;qtxtDedProcFrom=01;qtxtDedProcTo=02"

    ''' <summary>Runs body on the UI thread with the screen open on fresh data (on a server of that type).</summary>
    Private Shared Sub OnScreen(ByVal screen As String, ByVal body As Action(Of frmReport), Optional ByVal serverType As String = "QDBI")
        ' Dialogs.Start() is called after the screen opens, so only messages raised by the body
        ' are recorded. The Finally block closes report and job-script forms, so the next Open
        ' gets a new default instance of frmReport.
        OnUi(Sub()
                 FreshData()
                 Dim proxy As TELTANORSocketProxy = EntryPoint._MySocketProxy
                 ' QDBI is the default type; any other type is written to ServerDataType, and a
                 ' new proxy is built from the old proxy's TaskInfo.
                 If serverType <> "QDBI" Then
                     SetPair("user", "ServerDataType", serverType)
                     EntryPoint._MySocketProxy = TELTANORSocketProxy.GetAdditionalSocket("TEST", proxy.TaskInfo, "", "", EntryPoint._SCB)
                 End If
                 Try
                     Dim f As frmReport = Open(screen)
                     Dialogs.Start()
                     body(f)
                 Finally
                     EntryPoint._MySocketProxy = proxy
                     ' ToList takes a snapshot first because closing forms changes
                     ' Application.OpenForms during the loop.
                     For Each open As Form In Application.OpenForms.Cast(Of Form).Where(Function(o) TypeOf o Is frmReport OrElse TypeOf o Is frmJobScript).ToList
                         open.Close()
                     Next
                 End Try
             End Sub)
    End Sub

    ''' <summary>
    ''' The keys are screen ids; the values are the texts of the main window's tree nodes that open
    ''' them.
    ''' </summary>
    Private Shared ReadOnly NodeTexts As New Dictionary(Of String, String) From {
        {"vld010", "Load Employee Deductions for Payment"}, {"vld011", "Load Non-Pay Benefits Deductions for Payment"},
        {"vld015", "Load Employer Benefits Cost Payment"}, {"vld500", "Print VLD Payment Pre-list"}, {"vld510", "Print VLD Payment Detail Pre-list"}}

    ''' <summary>Opens the screen from the main window's tree (LoadSelection, Show).</summary>
    Private Shared Function Open(ByVal screen As String) As frmReport
        ' frmReport is VB's default instance, so the form returned is the one the tree node just
        ' showed.
        OpenNode(NodeTexts(screen))
        Pump(50)
        Return AlbeNo.My.MyProject.Forms.frmReport
    End Function

    ''' <summary>Sets "name=value;…" on the screen's boxes (text) and lists (index).</summary>
    Private Shared Sub Fill(ByVal f As frmReport, ByVal fields As String)
        ' Empty pieces are skipped so a trailing ";" does no harm. Find searches nested controls,
        ' and Single fails when a name is unknown or appears twice.
        For Each pair As String In fields.Split(";"c).Where(Function(p) p <> "")
            Dim kv() As String = pair.Split("="c)
            Dim c As Control = f.Controls.Find(kv(0), True).Single
            If TypeOf c Is ComboBox Then CType(c, ComboBox).SelectedIndex = CInt(kv(1)) Else c.Text = kv(1)
        Next
    End Sub

    Private Shared Function Values(ByVal f As frmReport, ByVal fields As String) As String
        ' The same "name=value" string is rebuilt in the given order, so a save-and-retrieve round
        ' trip can be checked with one Equal against the string that was filled in.
        Return String.Join(";", fields.Split(";"c).Select(Function(p) p.Split("="c)(0)).Select(Function(n)
                                                                                                 Dim c As Control = f.Controls.Find(n, True).Single
                                                                                                 Return n & "=" & If(TypeOf c Is ComboBox, CType(c, ComboBox).SelectedIndex.ToString, c.Text)
                                                                                             End Function))
    End Function

    Private Shared Function Status(ByVal f As Form) As String
        ' The first item of the last status strip is where the screen puts validation messages and
        ' the "Last Job" text.
        Return f.Controls.OfType(Of StatusStrip).Last.Items(0).Text
    End Function

    ''' <summary>The job script shown by File > View Job Script, one trimmed line per shown line.</summary>
    Private Shared Function ViewScript(ByVal f As frmReport) As String()
        f.ViewJobScriptToolStripMenuItem.PerformClick()
        Return ScriptShown()
    End Function

    Private Shared Function ScriptShown() As String()
        ' CR characters are removed, trailing line feeds are dropped and each line is trimmed, so
        ' only line content is compared, not layout.
        Return EntryPoint.JobScriptForm.RichTextBox1.Text.Replace(vbCr, "").TrimEnd(vbLf(0)).Split(vbLf(0)).Select(Function(l) l.Trim).ToArray
    End Function

    Private Shared Function LastJob() As String
        ' The job counter lives in the data folder. On fresh data it reads 1000, and each accepted
        ' submit raises it, so the first job is J0001001.
        Return StandInData.ReadPairs("jobcounter")("LastJob")
    End Function

    <Fact>
    Public Sub OpeningAScreenShowsItsTitleFieldsAndLists()
        OnScreen("vld010", Sub(f)
                               Assert.StartsWith("Load Employee Deductions for Payment ( VLD010 )", f.Text)
                               Assert.Equal("00", f.VLD010.qtxtCycleP.Text)
                               ' On QDBI the history file takes 8 characters; the MPE test expects
                               ' 6.
                               Assert.Equal({8, 67}, {f.VLD010.qtxtPYHistFile.MaxLength, f.VLD010.qtxtPYHistFile.Width})
                               Assert.Equal({"", "Yes", "No"}, f.VLD010.qcbmLoadStatDed.Items.Cast(Of Object).Select(Function(i) i.ToString))
                               Assert.Equal(0, f.VLD010.qcmbLoadEmployerVD.SelectedIndex)
                           End Sub)
        OnScreen("vld510", Sub(f)
                               Assert.StartsWith("Print VLD Payment Detail Pre-list ( VLD510 )", f.Text)
                               Assert.True(f.VLD510.qtxtTo20.Visible)
                           End Sub)
    End Sub

    <Fact>
    Public Sub SubmitSendsTheJobAndShowsItsNumber()
        OnScreen("vld011", Sub(f)
                               Fill(f, "qtxtBenHistFile=BENHST24;qcmbLoadEmployeeVD=1;qcmbLoadEmployerVD=1;qtxtProcMonth=3;qtxtProcYear=24;qtxtCycleB=1;qtxtDedProcFrom=1;qtxtDedProcTo=1")
                               f.tlStrpBttnSubmit.PerformClick()
                               ' The first submit reports J0001001 in a dialog and in the status
                               ' strip; the second submit gets the next number.
                               Assert.Equal({"Job Submission Successful J0001001 VLD011"}, Dialogs.Shown)
                               Assert.Equal("Last Job J0001001 VLD011", Status(f))
                               Assert.Equal("1001", LastJob)
                               Fill(f, "qtxtDedProcFrom=9;qtxtDedProcTo=10")
                               f.tlStrpBttnSubmit.PerformClick()
                               Assert.Equal("Last Job J0001002 VLD011", Status(f))
                           End Sub)
    End Sub

    <Fact>
    Public Sub ViewJobScriptShowsTheSubmittedScript()
        OnScreen("vld015", Sub(f)
                               Fill(f, "qtxtBenHistFile=BH2401;qtxtProcMonth=12;qtxtProcYear=23;qtxtCycleB=2;qtxtDedProcFrom=01;qtxtDedProcTo=03;qtxtBxRpTitle=Employer cost")
                               f.SubmitToolStripMenuItem.PerformClick()
                               ' GROUPB gets blanks where the month and year were not filled in:
                               ' "CYCLE 02 MONTH    YEAR   ".
                               Assert.Equal({"!JOB VLD015,PAYCLERK.HRE",
                                             "!COMMENT J0001001 Load Employer Benefits Cost Payment",
                                             "!COMMENT DISTRICT 007 YEAR 0024 SITE 0001",
                                             "!SETVAR HISTFILE ""BH2401""",
                                             "!SETVAR PROCMONTH ""12""",
                                             "!SETVAR PROCYEAR ""23""",
                                             "!SETVAR GROUPB ""CYCLE 02 MONTH    YEAR   """,
                                             "!SETVAR TITLE ""Employer cost""",
                                             "!SETVAR DEDCYCLES ""01-03""",
                                             "!RUN vld015st.!pjsch.!pact",
                                             "!EOJ",
                                             "J0001001 VLD015"}, ViewScript(f))
                               ' Viewing a second time gives the same 12 lines, so the script
                               ' window is replaced rather than added to.
                               Assert.Equal(12, ViewScript(f).Length)
                               Assert.True(EntryPoint.JobScriptForm.Visible)
                           End Sub)
    End Sub

    <Fact>
    Public Sub PresetsAreKeptPerUserAndOutliveTheScreen()
        OnScreen("vld010", Sub(f)
                               Dim fields As String = Vld010Full & ";qtxtMo9=11;qtxtYear9=23;qtxtCycle9=4;qtxtYear0=22"
                               Fill(f, fields)
                               f.tlStrpBttnSave.PerformClick()
                               f.Close()
                               ' The reopened screen is empty until presets are retrieved, so the
                               ' values come from the saved presets, not from the closed form.
                               f = Open("vld010")
                               Assert.Equal("", f.VLD010.qtxtYear9.Text)
                               f.RetrievePresetsToolStripMenuItem.PerformClick()
                               Assert.Equal(fields, Values(f, fields))
                               ' After switching to CLERK2, Retrieve empties the fields, because
                               ' presets are kept per user name.
                               SetPair("user", "UserName", "CLERK2")
                               f.tlStrpBttnRetrieve.PerformClick()
                               Assert.Equal("", f.VLD010.qtxtYear9.Text & f.VLD010.qtxtPYHistFile.Text)
                           End Sub)
    End Sub

    <Fact>
    Public Sub ClearPrintAndCloseTheScreen()
        OnScreen("vld500", Sub(f)
                               Fill(f, "qtxtReptTitle=PRELIST;qtxtMo1=1;qtxtYr1=24;qtxtFrom1=1;qtxtTo20=9")
                               f.tlStrpBttnClear.PerformClick()
                               Assert.Equal("", f.VLD500.qtxtReptTitle.Text & f.VLD500.qtxtMo1.Text & f.VLD500.qtxtTo20.Text)
                               f.tlStrpBttnPrtScreen.PerformClick()
                               ' Print Screen writes one PNG into the prints folder of the fresh
                               ' data.
                               Assert.Single(Directory.GetFiles(StandInData.PathOf("prints"), "*.png"))
                               f.tlStrpBttnClose.PerformClick()
                               Assert.True(f.IsDisposed)
                           End Sub)
    End Sub

    <Theory>
    <InlineData("vld010", "qtxtPYHistFile=PH2401;qcmbLoadEmployeeVD=1;qcmbLoadEmployerVD=1", "Load Employee Stat-Deds is requried")>
    <InlineData("vld011", "qcmbLoadEmployeeVD=1", "Payroll History File is requried")>
    <InlineData("vld015", "qtxtBenHistFile=BH2401;qtxtProcMonth=1;qtxtProcYear=24;qtxtCycleB=1;qtxtDedProcFrom=3;qtxtDedProcTo=2", "Cycle From may not be greater than Cycle To")>
    <InlineData("vld500", "qtxtReptTitle=X;qtxtMo2=1", "Month is required")>
    <InlineData("vld510", "qtxtMo1=1;qtxtYr1=24;qtxtFrom1=1", "Processing Cycle To is requried")>
    Public Sub SubmitReportsTheFirstMissingField(ByVal screen As String, ByVal fields As String, ByVal message As String)
        ' Each row fills just enough to fail one rule. The message appears in the status strip, no
        ' dialog is shown and no job number is used.
        OnScreen(screen, Sub(f)
                             Fill(f, fields)
                             f.tlStrpBttnSubmit.PerformClick()
                             Assert.Equal(message, Status(f))
                             Assert.Empty(Dialogs.Shown)
                             Assert.Equal("1000", LastJob)
                         End Sub)
    End Sub

    <Fact>
    Public Sub LoadRequestOnQdbiCarriesTheEightCharacterHistoryFileAtTheEnd()
        OnScreen("vld010", Sub(f)
                               ' Month "1" is padded to "01", and cycle B and cycle 3 each become
                               ' a GROUP line of cycle, month and year.
                               Fill(f, Vld010Full)
                               f.tlStrpBttnSubmit.PerformClick()
                               Assert.Equal({"!JOB VLD010,PAYCLERK.HRE",
                                             "!COMMENT J0001001 Load Employee Deductions for Payment",
                                             "!COMMENT DISTRICT 007 YEAR 0024 SITE 0001",
                                             "!SETVAR HISTFILE ""PAYHST24""",
                                             "!SETVAR LOADEMPLOYEEVD ""Y""",
                                             "!SETVAR LOADEMPLOYERVD ""N""",
                                             "!SETVAR LOADSTATDED ""Y""",
                                             "!SETVAR PROCMONTH ""01""",
                                             "!SETVAR PROCYEAR ""24""",
                                             "!SETVAR GROUPB ""CYCLE 01 MONTH 01 YEAR 24""",
                                             "!SETVAR GROUP3 ""CYCLE 02 MONTH 02 YEAR 24""",
                                             "!SETVAR TITLE ""JANUARY LOAD""",
                                             "!SETVAR DEDCYCLES ""01-02""",
                                             "!RUN vld010st.!pjsch.!pact",
                                             "!EOJ",
                                             "J0001001 VLD010"}, ViewScript(f))
                           End Sub)
    End Sub

    <Fact>
    Public Sub LoadRequestOnMpeCarriesTheSixCharacterHistoryFileAndScriptLinesOf72()
        OnScreen("vld010", Sub(f)
                               Assert.Equal(6, f.VLD010.qtxtPYHistFile.MaxLength)
                               Fill(f, Vld010Full.Replace("PAYHST24", "PH2401"))
                               f.tlStrpBttnSubmit.PerformClick()
                               ' On MPE the status has no screen id, and the script has 15 lines
                               ' ending at !EOJ, without the job-number line that QDBI's 16 end
                               ' with.
                               Assert.Equal("Last Job J0001001", Status(f))
                               Dim script() As String = ViewScript(f)
                               Assert.Equal(15, script.Length)
                               Assert.Equal("!SETVAR HISTFILE ""PH2401""", script(3))
                               Assert.Equal("!EOJ", script.Last)
                           End Sub, "MPE")
    End Sub

    <Fact>
    Public Sub PrelistOnAnotherServerShowsAndSendsOnlyTheFirstCycle()
        OnScreen("vld500", Sub(f)
                               ' On HPUX only the first cycle row is shown, and the script sends
                               ' only CYCLE1.
                               Assert.False(f.VLD500.qtxtMo2.Visible)
                               Fill(f, "qtxtReptTitle=PRELIST;qtxtMo1=2;qtxtYr1=24;qtxtFrom1=1;qtxtTo1=3")
                               f.tlStrpBttnSubmit.PerformClick()
                               Assert.Equal({"!SETVAR TITLE ""PRELIST""", "!SETVAR CYCLE1 ""MONTH 02 YEAR 24 FROM 01 TO 03""", "!RUN VLD500st.!pjsch.!pact"},
                                            ViewScript(f).Skip(3).Take(3))
                           End Sub, "HPUX")
    End Sub

    <Fact>
    Public Sub AHistoryFileTheServerDoesNotKnowIsRefused()
        OnScreen("vld010", Sub(f)
                               Fill(f, Vld010Full.Replace("PAYHST24", "ZZ9999"))
                               f.tlStrpBttnSubmit.PerformClick()
                               ' An unknown history file is refused in a dialog before any job
                               ' number is taken, and the status stays empty.
                               Assert.Equal({"History file ZZ9999 is not on file for district 007"}, Dialogs.Shown)
                               Assert.Equal("", Status(f))
                               Assert.Equal("1000", LastJob)
                           End Sub)
    End Sub

    <Fact>
    Public Sub PrelistPresetKeepsEveryCycleRow()
        OnScreen("vld500", Sub(f)
                               ' Rows 1, 2 and 20 are filled to show that presets keep every cycle
                               ' row, not just the first.
                               Dim fields As String = "qtxtReptTitle=PRE;qtxtMo1=1;qtxtYr1=24;qtxtFrom1=1;qtxtTo1=2;qtxtMo2=2;qtxtTo2=4;qtxtYr20=25;qtxtFrom20=9"
                               Fill(f, fields)
                               f.SavePresetsToolStripMenuItem.PerformClick()
                               f.tlStrpBttnClear.PerformClick()
                               f.tlStrpBttnRetrieve.PerformClick()
                               Assert.Equal(fields, Values(f, fields))
                           End Sub)
    End Sub

    ''' <summary>LoadSTRSorPERS as a caller would use it: parameters, then SubmitJob on the program's socket.</summary>
    Private Shared Function SubmitStrs(ByVal ParamArray files() As String) As LoadSTRSorPERS
        Dim load As New LoadSTRSorPERS
        Dim p As New LoadSTRSorPERS.SubmitParms("new") With {.District = "07", .Year = "24", .Site = "1", .StreamFile = "STRSLOAD.JOBS",
            .ReportPeriodYear = "24", .ReportPeriodMonth = "1", .EarningsDateFrom = "010124", .EarningsDateTo = "013124", .MTCStatus = "N"}
        For i As Integer = 0 To files.Length - 1
            ' The SubmitParms indexer sets the i-th file name; FileParms must be set before
            ' SubmitJob.
            p(i) = files(i)
        Next
        load.FileParms = p
        load.SubmitJob(EntryPoint._MySocketProxy)
        Return load
    End Function

    <Fact>
    Public Sub StrsLoadChecksTheFilesAndSubmitsTheJob()
        OnUi(Sub()
                 FreshData()
                 Dialogs.Start()
                 ' The lowercase "bh2401" passes and goes out upper-cased in FILES. REPORTPERIOD
                 ' "01/24" is built from month "1" and year "24", and ARREARS, which is never set,
                 ' is zero-filled.
                 Dim load As LoadSTRSorPERS = SubmitStrs("PH2401", "bh2401")
                 Assert.True(load.FilesOK)
                 Assert.Equal({"Job Number:J0001001"}, Dialogs.Shown)
                 Assert.Equal({"!JOB LOADSTRS,PAYCLERK.HRE", "!COMMENT J0001001 Load STRS from payroll", "!COMMENT DISTRICT 007 YEAR 0024 SITE 0001",
                               "!SETVAR REPORTPERIOD ""01/24""", "!SETVAR EARNINGS ""010124-013124""", "!SETVAR ARREARS ""000000-000000""",
                               "!SETVAR MTCSTATUS ""N""", "!SETVAR FILES ""PH2401,BH2401""", "!STREAM STRSLOAD.JOBS", "!EOJ"},
                              ScriptShown())
             End Sub)
    End Sub

    <Fact>
    Public Sub StrsLoadStopsWhenAFileIsUnknown()
        OnUi(Sub()
                 FreshData()
                 Dialogs.Start()
                 Dim load As LoadSTRSorPERS = SubmitStrs("PH2401", "NOFILE")
                 ' One unknown file sets FilesOK false and stops the submit, so no message appears
                 ' and the counter stays at 1000.
                 Assert.False(load.FilesOK)
                 Assert.Empty(Dialogs.Shown)
                 Assert.Equal("1000", LastJob)
             End Sub)
    End Sub

End Class
