Imports System.Reflection
Imports TELTANORSystem.TELTANORNetBase

Public Class StartupTests

    ''' <summary>
    ''' Main reads the form held by EntryPoint, which the shared UI thread starts once, so every
    ''' test here works on the same window and must leave its size and state as the startup test
    ''' expects.
    ''' </summary>
    Private Shared ReadOnly Property Main As AlbeNo.frmMain
        Get
            Return AlbeNo.EntryPoint._mainForm
        End Get
    End Property

    <Fact>
    Public Sub StartOpensTheMainWindowWithTheFunctionTreeTheSecurityAllows()
        OnUi(Sub()
                 Assert.True(Main.Visible)
                 Assert.StartsWith("HR Vol Ded Payments", Main.Text)
                 Assert.Equal(New Size(1041, 626), Main.Size)
                 ' AllNodes walks the tree depth first, each parent before its children, so the
                 ' expected list follows that order through every level.
                 Dim texts As List(Of String) = AllNodes(Main.treeMain.Nodes).Select(Function(n) n.Text).ToList
                 Assert.Equal({"Voluntary Deduction Payments", "Maintain Vol Ded Payments", "Batch Jobs", "Load Employee Deductions for Payment",
                               "Load Non-Pay Benefits Deductions for Payment", "Load Employer Benefits Cost Payment", "Print VLD Payment Pre-list",
                               "Print VLD Payment Detail Pre-list", "Print VLD Payment Register"}, texts)
                 ' Values loaded at startup are checked here: the security string for a function
                 ' key, two lookup tables and the account-distribution title.
                 Assert.Equal("YYYYNY1", AlbeNo.EntryPoint._SecuritySettings("VPPYMT"))
                 Assert.Equal("ALBENO UNIFIED SCHOOL DISTRICT", AlbeNo.EntryPoint._DropDownData.Districts("007"))
                 Assert.Equal("UNITED WAY", AlbeNo.EntryPoint._DropDownData.VolDedInfo("0105"))
                 Assert.Equal("Fund-Resource-Object", AlbeNo.EntryPoint._AcctDist.AcctTitle)
             End Sub)
    End Sub

    <Fact>
    Public Sub ClosingStoresTheWindowPlaceAndSizeUnlessSettingsAreClearedOnExit()
        OnUi(Sub()
                 ' FreshData points the program at a new copy of the data folder, so the settings
                 ' written below start from the unchanged files.
                 FreshData()
                 Main.SetBounds(120, 60, 1100, 700)
                 ' FormClosing would end the process, so only its saving step is run.
                 SaveSettingsAsClosingDoes()
                 TELTANORStartup.GetSettings(TELTANORClass.UserName, "QPERSONNEL", "HRVLD", "GENERAL")
                 Assert.Equal("120", QSSXDSProxy.SettingValue("GENERAL", "MainFormLocationX"))
                 ' The third argument is a default; the saved height 700 must come back rather
                 ' than 626.
                 Assert.Equal("700", QSSXDSProxy.SettingValue("GENERAL", "MainFormHeight", "626"))

                 ' Saving runs with the menu item clicked; the second click and the bounds reset
                 ' in Finally run even when saving throws.
                 Main.mnuClearSettings.PerformClick()
                 Try
                     SaveSettingsAsClosingDoes()
                 Finally
                     Main.mnuClearSettings.PerformClick()
                     Main.SetBounds(0, 0, 1041, 626)
                 End Try
                 TELTANORStartup.GetSettings(TELTANORClass.UserName, "QPERSONNEL", "HRVLD", "GENERAL")
                 ' After saving with settings cleared, the location key reads empty and the width
                 ' falls back to its default, 1041.
                 Assert.Equal("1041", QSSXDSProxy.SettingValue("GENERAL", "MainFormWidth", "1041"))
                 Assert.Equal("", QSSXDSProxy.SettingValue("GENERAL", "MainFormLocationX"))
             End Sub)
    End Sub

    ''' <summary>frmMain's FormClosing saves, then ends the process; the test runs the saving part alone.</summary>
    Private Shared Sub SaveSettingsAsClosingDoes()
        ' SaveSettings is a private instance method, hence NonPublic Or Instance; it takes no
        ' arguments.
        GetType(AlbeNo.frmMain).GetMethod("SaveSettings", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Main, Nothing)
    End Sub

    <Fact>
    Public Sub MenuAboutShowStatusPrintScreenAndJobScriptDoTheirJobs()
        OnUi(Sub()
                 Dim data As String = FreshData()
                 ' Dialogs records each message box in order, so the about box text comes first
                 ' and the status text second.
                 Dialogs.Start()
                 Main.tsmAbout.PerformClick()
                 Main.mnuShowStatus.PerformClick()
                 Assert.Contains("HR Vol Ded Payments", Dialogs.Shown(0))
                 Assert.Contains("Settings received", Dialogs.Shown(1))

                 Main.tsmPrint.PerformClick()
                 ' The prints folder sits inside this test's fresh data folder, so exactly one
                 ' screen print file is expected there.
                 Assert.Single(Directory.GetFiles(Path.Combine(data, "prints"), "frmMain_*.png"))
                 Assert.Equal("Screen print has been routed to local printer", CType(Main.Controls("TELTANORStatusStrip"), StatusStrip).Items(0).Text)

                 Main.ShowJobScript.PerformClick()
                 Assert.True(AlbeNo.EntryPoint.JobScriptForm.Visible)
                 ' The job script form is closed so later tests do not find it open.
                 AlbeNo.EntryPoint.JobScriptForm.Close()
             End Sub)
    End Sub

    <Fact>
    Public Sub AFunctionTheProgramDoesNotKnowIsNotImplemented()
        OnUi(Sub()
                 Dialogs.Start()
                 ' The only message box recorded after pressing Enter on this node must be the
                 ' not-implemented text.
                 OpenNode("Print VLD Payment Register")
                 Assert.Equal({"This function is not implemented"}, Dialogs.Shown)
             End Sub)
    End Sub

End Class
