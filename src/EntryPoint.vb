' Starts the voluntary-deduction payments client and keeps it alive until its first form closes.
' main registers callbacks, opens the main server socket and, outside report runs, a second GL
' socket. It then requests settings, user security, master files and name/description hashes.
' Replies arrive through event handlers that set module flags, and main spins on
' Application.DoEvents until _MasterfilesReceived and then _InfoReturned turn True. It then looks
' up the user's GL district and runs either frmReport, for one of five program names, or the main
' form. The order matters: callbacks must be registered before startup, and each flag must be
' cleared before its request so its wait loop is valid.
Imports System.Text
Imports TELTANORSystem.TELTANORNetBase
Imports TELTANORSystem.ConstantsAndStructures.TELTANORDataStructures
Imports TELTANORSystem.Databases
Imports TELTANORSystem.Databases.GLDSYS
Imports TELTANORSystem.GUI.GlobalDialogs

Module EntryPoint


    Friend Const EMP_EXT_REF_LEN As Integer = 6

    ''' <summary>
    ''' Tree states come in pairs, a normal value and a "_D" value one higher. SetupImageLists uses
    ''' each value's text as an image key, so TREE_LOCKED_D maps to key "3".
    ''' </summary>
    Friend Const TREE_SUBMENU As Integer = 0
    Friend Const TREE_SUBMENU_D As Integer = 1
    Friend Const TREE_LOCKED As Integer = 2
    Friend Const TREE_LOCKED_D As Integer = 3
    Friend Const TREE_NOACCESS As Integer = 4
    Friend Const TREE_NOACCESS_D As Integer = 5
    Friend Const TREE_REGULAR As Integer = 6
    Friend Const TREE_REGULAR_D As Integer = 7
    Friend Const TREE_SELECTED As Integer = 8
    Friend Const TREE_SELECTED_D As Integer = 9
    Friend Const TREE_EXPAND As Integer = 10
    Friend Const TREE_EXPAND_D As Integer = 11
    Friend Const TREE_COLLAPSE As Integer = 12
    Friend Const TREE_COLLAPSE_D As Integer = 13
    Friend Const TREE_MACRONODE As Integer = 14


    ''' <summary>
    ''' CHGDIS0 and CHGDIS1 are the two USERSEC items fetched and joined into one string. CHGDIS is
    ''' the key that string is stored under in _SecuritySettings. VPPYMT serves as both item name
    ''' and key.
    ''' </summary>
    Friend Const CHGDIS0 As String = "CHGDIS0"
    Friend Const CHGDIS1 As String = "CHGDIS1"
    Friend Const CHGDIS As String = "CHGDIS"
    Friend Const VPPYMT As String = "VPPYMT"

    ''' <summary>
    ''' EXIT_ABNORMAL is the code the private exception handlers pass to Environment.Exit.
    ''' </summary>
    Public Const EXIT_NORMAL As Integer = 0
    Public Const EXIT_ABORTIVE As Integer = -1
    Public Const EXIT_ABNORMAL As Integer = -2


    ''' <summary>
    ''' These flags are set by the server reply handlers and read by main. main only polls
    ''' _MasterfilesReceived and _InfoReturned in wait loops.
    ''' </summary>
    Private _SettingsReceived As Boolean = False
    Private _ReadyToShowForm As Boolean = False
    Private _MasterfilesReceived As Boolean = False
    Private _theQuikPeekDicString As String = Nothing
    Private _InfoReturned As Boolean = False
    Private booSimulateProgram As Boolean = False ' I don't yet have a way to have the user input the program to simulate.
    Private programToSim As String = "" ' set this to the program you would like to simulate.

    ''' <summary>
    ''' _DropDownData's NotifyAllHashesUpdated is wired by hand in LoadNameDescHashes rather than
    ''' through a Handles clause.
    ''' </summary>
    Friend WithEvents _VolDedPayment As New VolDedPayment
    Friend WithEvents _VolDedInfo As New VolDedInfo
    Friend WithEvents _DropDownData As New DropDownData
    Friend _TELTANORStartup As New TELTANORNetBase.TELTANORStartup
    ''' <summary>
    ''' Built when the module is first used. main registers it as the main form and terminator,
    ''' fills its image lists, and runs it when no report program is selected.
    ''' </summary>
    Friend _mainForm As New frmMain
    Friend _TaskInformation As ServerTaskInfo
    Friend _MySocketProxy As TELTANORSocketProxy
    ''' <summary>
    ''' Filled once by GetUserSecurity. Dictionary.Add throws on a key that already exists, so a
    ''' second call would fail.
    ''' </summary>
    Friend _SecuritySettings As New Dictionary(Of String, String)
    Friend _MyLargeStringSaver As LargeStringSaver


    ''' <summary>
    ''' _SCB, _XDSCB and _SSCB serve the main connection and are registered in main. The _GL
    ''' callbacks are registered only in SetupGLSocket2, for the additional socket.
    ''' </summary>
    Friend WithEvents _SCB As New MySocketCallBack
    Friend WithEvents _XDSCB As New MyXDSCallBack
    Friend WithEvents _SSCB As New MyServerStatusCallBack
    Friend _GLSocketProxy As TELTANORSocketProxy
    Friend WithEvents _GLSCB As New MySocketCallBack
    Friend WithEvents _GLSTCB As New MyServerTimerCallBack
    Friend WithEvents _GLSSCB As New MyServerStatusCallBack

    Private _JobScriptForm As New frmJobScript
    Friend _ReportForm As New frmReport
    ''' <summary>
    ''' Starts as an empty record. main replaces it with the result of ReturnGLDSYSDistrictMF, which
    ''' is Nothing when no district matches.
    ''' </summary>
    Friend _AcctDist As New DISTRICT(Nothing)
    Friend _QStartup As New TELTANORNetBase.TELTANORStartup
    Friend booServerResponse As Boolean

    ''' <summary>
    ''' Logs the exception, then asks whether to email it and whether to show its details. It then
    ''' offers to exit with EXIT_ABNORMAL; answering No returns and lets the program run on. Any
    ''' failure inside the handler exits immediately.
    ''' </summary>
    Private Sub TELTANORUnhandledExceptionHandler(ByVal sender As Object, ByVal e As System.UnhandledExceptionEventArgs)
        'log error to database, to bug files, or to some other persistent entity
        'don't let humans close the application before it can say why it has crashed !
        Try
            ' ExceptionObject need not be an Exception. A failed cast lands in the Catch, which
            ' ends the process.
            Dim error_to_show As System.Exception = CType(e.ExceptionObject, Exception)
            Dim TextMessage As String = TELTANORExceptionManager.GetExceptionDetail(error_to_show)
            Dim line1 As String = "An exception has occurred in the program. " & vbCrLf & vbCrLf & "Would you like to let TELTANOR know about this?" & vbCrLf & vbCrLf
            TELTANORExceptionManager.LogException(error_to_show, False)
            If MsgBox(line1, MsgBoxStyle.YesNo + MsgBoxStyle.Critical) = MsgBoxResult.Yes Then
                TELTANORExceptionManager.EmailException(error_to_show)
                If MsgBox("Would you like to see the exception information?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                    MsgBox("Exception Information:" & vbCrLf & vbCrLf & TextMessage & vbCrLf, MsgBoxStyle.Information)
                End If
            End If
            If MsgBox("Would you like to close the program? (Recommended)", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                Environment.Exit(EXIT_ABNORMAL)
            End If
        Catch ex As Exception
            Environment.Exit(EXIT_ABNORMAL)
        End Try
    End Sub

    ''' <summary>
    ''' Same dialog sequence as the unhandled-exception handler, but for exceptions raised on a
    ''' Windows Forms UI thread.
    ''' </summary>
    Private Sub TELTANORThreadExceptionHandler(ByVal sender As System.Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
        'log error to database, to bug files, or to some other persistent entity
        'don't let humans close the application before it can say why it has crashed !
        Try
            Dim error_to_show As Exception = e.Exception
            Dim TextMessage As String = TELTANORExceptionManager.GetExceptionDetail(error_to_show)
            Dim line1 As String = "An exception has occurred in the program. " & vbCrLf & vbCrLf & "Would you like to let TELTANOR know about this?" & vbCrLf & vbCrLf
            TELTANORExceptionManager.LogException(error_to_show, False)
            If MsgBox(line1, MsgBoxStyle.YesNo + MsgBoxStyle.Critical) = MsgBoxResult.Yes Then
                TELTANORExceptionManager.EmailException(error_to_show)
                If MsgBox("Would you like to see the exception information?", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                    MsgBox("Exception Information:" & vbCrLf & vbCrLf & TextMessage & vbCrLf, MsgBoxStyle.Information)
                End If
            End If
            If MsgBox("Would you like to close the program? (Recommended)", MsgBoxStyle.YesNo + MsgBoxStyle.Information) = MsgBoxResult.Yes Then
                Environment.Exit(EXIT_ABNORMAL)
            End If
        Catch ex As Exception
            Environment.Exit(EXIT_ABNORMAL)
        End Try
    End Sub


    Public Sub main(ByVal cmdArgs() As String)
        ' Under a debugger programToSim is given a name, but booSimulateProgram is set False. The
        ' simulation branch further down therefore runs only when that value is changed to True.
        If Debugger.IsAttached Then 'ONLY the developers can use this to sim a program
            programToSim = "vld010" ' use this to choose a program.. always lower case and inlude module ie clm and program ie 500
            booSimulateProgram = False
        End If

        ' These handlers are the TELTANORExceptionManager ones. The Private handlers in this
        ' module are not attached here.
        AddHandler AppDomain.CurrentDomain.UnhandledException, AddressOf TELTANORExceptionManager.TELTANORUnhandledApplicationExceptionHandler
        AddHandler Application.ThreadException, AddressOf TELTANORExceptionManager.TELTANORThreadExceptionHandler

        ' Arguments are joined with spaces and parsed into key pairs. If parsing fails,
        ' CmdLineDictionary keeps whatever it held. With no arguments, PORT and SID come from
        ' string resources and input-file is empty.
        If cmdArgs.Length > 0 Then
            If TELTANORCommandLineParser.ParseCmdLineString(Join(cmdArgs)) Then
                TELTANORGlobal.CmdLineDictionary = TELTANORCommandLineParser.GetCmdLineKeyPairs
            End If
        Else
            TELTANORGlobal.CmdLineDictionary.Add("PORT", TELTANORGlobal.GetTELTANORStringRes("PORT"))
            TELTANORGlobal.CmdLineDictionary.Add("SID", TELTANORGlobal.GetTELTANORStringRes("SID"))
            TELTANORGlobal.CmdLineDictionary.Add("input-file", "")
        End If

        Dim sProgramToLoad As String
        ' Form and callback registration happens before TELTANORStartUp so that events raised
        ' during startup and the later requests have receivers.
        TELTANORClass.RegisterMainForm(_mainForm)
        TELTANORGlobal.RegisterTerminator(_mainForm)
        TELTANORGlobal.RegisterSocketCallBack(_SCB)
        TELTANORGlobal.RegisterXDSCallBack(_XDSCB)
        TELTANORGlobal.RegisterClientServerStatusCallBack(_SSCB)

        TELTANORGlobal.ApplicationFriendlyName = "HR Vol Ded Payments"
        TELTANORNetBase.TELTANORStartup.TELTANORStartUp(False, 9, -1)
        TELTANORNetBase.TELTANORStartup.SetupQCC()

        If Application.OpenForms.Count > 0 Then 'OPEN IS USED - USE SHOW
            TELTANORGlobal.AddStatus(TELTANORGlobal.StdFileNames.EXECUTEFILES, "Setup communication to TELTANORControlCenter")
        End If
        With _TaskInformation
            .Task_App = "HRE"
            .Task_Module = "HRVLD"
            .Task_Task = "GENERAL"
        End With
        ' SetupComms uses the task info just filled in. The resulting client socket becomes
        ' _MySocketProxy and gets the same task info.
        _TELTANORStartup.SetupComms(_TaskInformation, "QPAYROLL", "HRVLD")
        _MySocketProxy = TELTANORNetBase.TELTANORStartup.ClientSocket
        _MySocketProxy.TaskInfo = _TaskInformation
        TELTANORGlobal.ShowProgress(TELTANORGlobal.ApplicationFriendlyName, "Setting up additional socket..", TREE_EXPAND)

        ' Command() is the raw command line, so this is a substring test. Any argument text
        ' containing "input-file" skips the GL socket, and report runs use only the main
        ' connection.
        If Not Command().Contains("input-file") Then
            SetupGLSocket2()
        End If

        Application.DoEvents()
        ' GetSettings only sends the request; the reply arrives later in
        ' _XDSCB_DoneGettingSettings. No loop waits on _SettingsReceived, so that handler may run
        ' during any later DoEvents.
        TELTANORNetBase.TELTANORStartup.GetSettings(TELTANORClass.UserName, "QPERSONNEL", "HRVLD", "GENERAL")
        Application.DoEvents()
        TELTANORGlobal.ShowProgress(TELTANORGlobal.ApplicationFriendlyName, "Requested XDS for Settings. Waiting for reply...", 20)

        Application.DoEvents()
        TELTANORGlobal.ShowProgress(TELTANORGlobal.ApplicationFriendlyName, "Settings received. Requesting UserSec from XDS..", 30)

        GetUserSecurity()


        Application.DoEvents()
        TELTANORGlobal.ShowProgress(TELTANORGlobal.ApplicationFriendlyName, "Received User Security...", 40)
        ' LoadMasterFiles queues the requests. The reply raises DoneGettingMF, which sets
        ' _MasterfilesReceived last. The loop below keeps pumping messages so that handler can
        ' run, and it never ends if the event is never raised.
        LoadMasterFiles()
        Application.DoEvents()
        TELTANORGlobal.ShowProgress(TELTANORGlobal.ApplicationFriendlyName, "Requested XDS for master files. Waiting for reply...", 50)

        While Not _MasterfilesReceived
            Application.DoEvents()
        End While

        SetupImageLists()

        ' Only a trimmed ServerDataType of exactly "MPE" turns the MPE functions on.
        If _MySocketProxy.ServerDataType.Trim = "MPE" Then
            _UseMPEFuncs = True
        Else
            _UseMPEFuncs = False
        End If
        Application.DoEvents()
        TELTANORGlobal.ShowProgress(TELTANORGlobal.ApplicationFriendlyName, "Populating Name/Desc Hash Tables..", 70)

        ' Cleared before the request so the wait loop below cannot pass on a stale True.
        _InfoReturned = False
        Application.DoEvents()

        LoadNameDescHashes()

        Application.DoEvents()
        TELTANORGlobal.ShowProgress(TELTANORGlobal.ApplicationFriendlyName, "Waiting for Name/Desc Hash Tables..", 80)

        While Not _InfoReturned
            Application.DoEvents()
        End While

        Try
            ' Each value is padded on the right with "00" and cut to two characters: UserDiNo "5"
            ' gives "50", "12" stays "12", and an empty value gives "00". Any exception is
            ' swallowed, leaving _AcctDist at its previous value.
            _AcctDist = ReturnGLDSYSDistrictMF(Left(TELTANORClass.UserDiNo & "00", 2), Left(TELTANORClass.UserYear & "00", 2))
        Catch ex As Exception

        End Try

        TELTANORGlobal.ShowProgress(TELTANORGlobal.ApplicationFriendlyName, "Finished Loading Name/Desc Hash Tables. Starting Main Form..", 90)

        ' VSS1.1 New code to open frmReports
        sProgramToLoad = ""
        If booSimulateProgram Then
            sProgramToLoad = programToSim
        Else
            ' The input-file value is lower-cased so it can match the fixed names checked below.
            If Command().Contains("input-file") Then
                sProgramToLoad = TELTANORGlobal.CmdLineDictionary("input-file").ToLower
            End If
        End If
        ' Only these five names open the report form. Any other value, including an empty one,
        ' runs the main form.
        If sProgramToLoad = "vld010" OrElse sProgramToLoad = "vld011" OrElse sProgramToLoad = "vld015" OrElse sProgramToLoad = "vld500" OrElse sProgramToLoad = "vld510" Then
            Try

                ' frmReport here is the form's default instance, not the _ReportForm field.
                frmReport.LoadSelection(sProgramToLoad)
            Catch ex As Exception
                MsgBox("Problem setting up frmReport")
            End Try


            Try
                ' The progress display is closed before Application.Run, because that call blocks
                ' until the form closes.
                TELTANORGlobal.CloseProgress()
            Catch ex As Exception
                MsgBox("problem closing progress")
            End Try

            Try


                Application.Run(frmReport)
            Catch ex As Exception
                MsgBox("problem doing application.run frmreport")
            End Try

        Else
            Application.Run(_mainForm)
        End If

    End Sub
    ''' <summary>
    ''' The handler is attached before UpdateAllHashes so a notification raised during that call is
    ''' not missed.
    ''' </summary>
    Public Sub LoadNameDescHashes()
        AddHandler _DropDownData.NotifyAllHashesUpdated, AddressOf ProcNameDescHashes
        _DropDownData.UpdateAllHashes()
    End Sub

    Public Sub ProcNameDescHashes()

        ' Detaching makes this a one-shot response to the current request. Setting _InfoReturned
        ' then releases main's wait loop.
        RemoveHandler _DropDownData.NotifyAllHashesUpdated, AddressOf ProcNameDescHashes

        _InfoReturned = True


    End Sub
    ''' <summary>
    ''' Loads every GLDSYS.DISTRICT record under the key "DISTRICTG". It returns the first record
    ''' whose No and YrNo equal the given strings and whose AcctclassLen and AcNoFields are both
    ''' positive. If none qualifies, it returns Nothing.
    ''' </summary>
    Friend Function ReturnGLDSYSDistrictMF(ByVal district As String, ByVal year As String) As DISTRICT
        Dim DistrictDictionary As New Dictionary(Of String, TELTANORNetBase.IMasterfileRetriever)
        Dim DistrictRecord As New DISTRICT(Nothing)
        Dim MFSetupDictionary As New Dictionary(Of String, Object)

        MFSetupDictionary.Clear()
        TELTANORNetBase.QSSXDSProxy.SetupMF("GLDSYS.DISTRICT", "DISTRICTG", MFSetupDictionary)

        TELTANORNetBase.QSSXDSProxy.AddToMasterFileDictionary("DISTRICTG", TELTANORNetBase.QSSXDSProxy.ReturnMFAsObjectDictionary(MFSetupDictionary, New DISTRICT(Nothing), _MySocketProxy.ServerDataType))
        DistrictDictionary = TELTANORNetBase.QSSXDSProxy.GetMasterfileObjectsDictionary("DISTRICTG")
        For Each DistRecord As DISTRICT In DistrictDictionary.Values
            DistrictRecord = DistRecord
            If DistrictRecord.No = district And DistrictRecord.YrNo = year And DistrictRecord.AcctclassLen > 0 And DistrictRecord.AcNoFields > 0 Then
                Return DistrictRecord
            End If
        Next
        Return Nothing
    End Function

    Friend Sub ShowAbout()
        TELTANORAbout.LaunchAbout()
    End Sub
    ''' <summary>
    ''' Builds the CHGDIS access string by joining the two USERSEC pieces, each trimmed and sized by
    ''' GetFixedLengthString to 50 with space fill. It then stores that string and the raw VPPYMT
    ''' reply.
    ''' </summary>
    Friend Sub GetUserSecurity()

        Dim rslt As String = Nothing
        rslt = (TELTANORClass.ProcessRequestForUSERSEC(EntryPoint.CHGDIS0, 1, 70))
        rslt = Trim(rslt)
        rslt = CoreRoutines.GetFixedLengthString(rslt, 50, " "c)

        Dim CHGDIS0 As New StringBuilder(rslt)

        rslt = (TELTANORClass.ProcessRequestForUSERSEC(EntryPoint.CHGDIS1, 1, 70))
        rslt = Trim(rslt)
        rslt = CoreRoutines.GetFixedLengthString(rslt, 50, " "c)
        CHGDIS0 = CHGDIS0.Append(rslt)
        Try
            ' Marks the user's own district position: UserDiNo "7" sets index 6 to "Y". A
            ' non-numeric or out-of-range district number throws, and the Catch leaves the string
            ' unchanged.
            CHGDIS0.Chars(CInt(TELTANORClass.UserDiNo) - 1) = "Y"c
        Catch ex As Exception

        End Try

        ' Unlike the CHGDIS pieces, the VPPYMT reply is stored without trimming or resizing.
        rslt = (TELTANORClass.ProcessRequestForUSERSEC(EntryPoint.VPPYMT, 1, 70))

        Dim VPPYMT0 As New StringBuilder(rslt)

        With _SecuritySettings
            .Add(EntryPoint.CHGDIS, CHGDIS0.ToString)
            .Add(EntryPoint.VPPYMT, VPPYMT0.ToString)
        End With

    End Sub

    Friend ReadOnly Property JobScriptForm() As frmJobScript
        Get
            ' Closing a shown form disposes it, so a fresh instance is made whenever the cached
            ' one is gone or disposed.
            If _JobScriptForm Is Nothing OrElse _JobScriptForm.IsDisposed Then
                _JobScriptForm = New frmJobScript
            End If
            Return _JobScriptForm
        End Get
    End Property

    ''' <summary>
    ''' Image keys for imgTree are the TREE_ constant values as text, matching the indexes the tree
    ''' code uses.
    ''' </summary>
    Private Sub SetupImageLists()
        With _mainForm.imgTree
            .Images.Add(TREE_SUBMENU.ToString, TELTANORGlobal.GetTELTANORIcon("icoCHILDMENU16"))
            .Images.Add(TREE_SUBMENU_D.ToString, TELTANORGlobal.GetTELTANORIcon("icoCHILDMENU16_D"))
            .Images.Add(TREE_LOCKED.ToString, TELTANORGlobal.GetTELTANORIcon("icoDOCLOCKED16"))
            .Images.Add(TREE_LOCKED_D.ToString, TELTANORGlobal.GetTELTANORIcon("icoDOCLOCKED16_D"))
            .Images.Add(TREE_NOACCESS.ToString, TELTANORGlobal.GetTELTANORIcon("icoDOCNOACCESS16"))
            .Images.Add(TREE_NOACCESS_D.ToString, TELTANORGlobal.GetTELTANORIcon("icoDOCNOACCESS16_D"))
            .Images.Add(TREE_REGULAR.ToString, TELTANORGlobal.GetTELTANORIcon("icoQSSJOBMENU16"))
            .Images.Add(TREE_REGULAR_D.ToString, TELTANORGlobal.GetTELTANORIcon("icoQSSJOBMENU16_D"))
            .Images.Add(TREE_SELECTED.ToString, TELTANORGlobal.GetTELTANORIcon("icoDOCRIGHTGREEN16"))
            .Images.Add(TREE_SELECTED_D.ToString, TELTANORGlobal.GetTELTANORIcon("icoDOCRIGHTGREEN16_D"))
            .Images.Add(TREE_EXPAND.ToString, TELTANORGlobal.GetTELTANORIcon("icoEXPANDBRANCHES16"))
            .Images.Add(TREE_EXPAND_D.ToString, TELTANORGlobal.GetTELTANORIcon("icoEXPANDBRANCHES16_D"))
            .Images.Add(TREE_COLLAPSE.ToString, TELTANORGlobal.GetTELTANORIcon("icoCOLLAPSEBRANCHES16"))
            .Images.Add(TREE_COLLAPSE_D.ToString, TELTANORGlobal.GetTELTANORIcon("icoCOLLAPSEBRANCHES16_D"))
            .Images.Add(TREE_MACRONODE.ToString, TELTANORGlobal.GetTELTANORIcon("icoEXECUTE16"))
        End With
        With _mainForm.imgOther
            .Images.Add("SEARCH4PEOPLE", TELTANORGlobal.GetTELTANORIcon("search"))
            .Images.Add("BYEXTREF", TELTANORGlobal.GetTELTANORIcon("icoPASTE24"))
            .Images.Add("BYSSN", TELTANORGlobal.GetTELTANORIcon("icoCREATERAWNOGROUP24"))
            .Images.Add("BYEXTREF", TELTANORGlobal.GetTELTANORIcon("icoFONT24"))
        End With
    End Sub

    ''' <summary>
    ''' Both master files are queued first and fetched with one request. The single DoneGettingMF
    ''' event then covers both.
    ''' </summary>
    Private Sub LoadMasterFiles()
        QSSXDSProxy.ADDMF("PERPAY.DISTRICT", " ")
        QSSXDSProxy.ADDMF("GLDSYS.DISTRICT", " ")
        QSSXDSProxy.GetRequestedMF()
    End Sub
    ''' <summary>
    ''' Splits on "|": "a|b|" gives "a", "b" and an empty last entry. A Nothing input returns
    ''' Nothing rather than an empty array.
    ''' </summary>
    Private Function GetArrayOfQPColumnDictionaryKeys(ByVal pDicString As String) As String()
        If pDicString Is Nothing Then Return Nothing
        Return Split(pDicString, "|")
    End Function
    Private Sub _XDSCB_DoneGettingMF(ByVal sender As Object) Handles _XDSCB.DoneGettingMF
        ' With TotalMFs at 1, the progress after the PERPAY file is 1 / 1 * 100 = 100.
        Dim TotalMFs As Integer = 1 ' set this to the number of masterfiles that you are going to get from XDS
        Dim CurrentMF As Integer = 0
        Dim PercentBase As Integer = 0

        Dim MFSetupDictionary As New Dictionary(Of String, Object)
        TELTANORGlobal.ShowProgress(TELTANORGlobal.ApplicationFriendlyName, "XDS has responded. Starting to receive master files...")

        MFSetupDictionary.Clear()
        ' MPE servers get list display 2 on the "No" key field; other servers get 3.
        Dim intListDisplay As Integer = CInt(IIf(Trim(_MySocketProxy.ServerDataType) = "MPE", 2, 3))
        MFSetupDictionary.Add("KeyFieldsNET", QSSXDSProxy.SetListDisplay("No", 1, intListDisplay))
        QSSXDSProxy.SetupMF("PERPAY.DISTRICT", "DISTRICT1", MFSetupDictionary)
        _DistrictsDictionary = QSSXDSProxy.ReturnMFAsObjectDictionary(MFSetupDictionary, New PERPAY.DISTRICT, _MySocketProxy.ServerDataType)
        CurrentMF += 1
        PercentBase = CInt(CurrentMF / TotalMFs * 100)
        TELTANORGlobal.ShowProgress(TELTANORGlobal.ApplicationFriendlyName, "Received " & CurrentMF.ToString & " of " & TotalMFs.ToString & " master files..", PercentBase)


        MFSetupDictionary.Clear()
        QSSXDSProxy.SetupMF("GLDSYS.DISTRICT", "DIST1", MFSetupDictionary, "No", "No", "YES")
        _DistrictDictionary = QSSXDSProxy.ReturnMFAsObjectDictionary(MFSetupDictionary, New GLDSYS.DISTRICT, _MySocketProxy.ServerDataType)
        _booDistrictFound = False
        CurrentDistRecord = New GLDSYS.DISTRICT
        ' CurrentDistRecord is the loop variable itself. After the loop it holds the matching
        ' record, or the last one enumerated when no match is found; _booDistrictFound tells
        ' which.
        For Each CurrentDistRecord In _DistrictDictionary.Values
            If CurrentDistRecord.No = TELTANORClass.UserDiNo AndAlso CurrentDistRecord.YrNo = TELTANORClass.UserYear Then
                _booDistrictFound = True
                Exit For
            End If
        Next

        ' Set only after both dictionaries are filled, so main's wait loop never proceeds on
        ' partial data.
        _MasterfilesReceived = True
        Application.DoEvents()
        TELTANORGlobal.ShowProgress(TELTANORGlobal.ApplicationFriendlyName, "Done getting Masterfiles. Launching application..", 99)

    End Sub

    Private Sub _XDSCB_DoneGettingSettings(ByVal sender As Object, ByVal settingsEntry() As TELTANORNetBase.QSSXDSProxy.SettingsEntryNET) Handles _XDSCB.DoneGettingSettings
        ' Despite its name, booFirstTime becomes True after the first run. Later settings replies
        ' then return at once without overwriting the stored values.
        Static booFirstTime As Boolean = False
        Dim SettingsTotal As Integer = 4
        Dim Cnt As Integer = 0
        Dim intPercent As Integer = 0

        If booFirstTime Then Exit Sub

        SettingsMainFormLocationX = QSSXDSProxy.SettingValue("GENERAL", "MainFormLocationX")
        Cnt += 1
        ' Four settings give progress steps of 25, 50, 75 and 100 percent.
        intPercent = CInt(Cnt / SettingsTotal * 100)
        TELTANORGlobal.ShowProgress(TELTANORGlobal.ApplicationFriendlyName, "Received " & Cnt.ToString & " of " & SettingsTotal.ToString & " settings..", intPercent)

        SettingsMainFormLocationY = QSSXDSProxy.SettingValue("GENERAL", "MainFormLocationY")
        Cnt += 1
        intPercent = CInt(Cnt / SettingsTotal * 100)
        TELTANORGlobal.ShowProgress(TELTANORGlobal.ApplicationFriendlyName, "Received " & Cnt.ToString & " of " & SettingsTotal.ToString & " settings..", intPercent)

        ' Width and height fall back to 1041 and 626 when the server has no value.
        SettingsMainFormWidth = QSSXDSProxy.SettingValue("GENERAL", "MainFormWidth", "1041")
        Cnt += 1
        intPercent = CInt(Cnt / SettingsTotal * 100)
        TELTANORGlobal.ShowProgress(TELTANORGlobal.ApplicationFriendlyName, "Received " & Cnt.ToString & " of " & SettingsTotal.ToString & " settings..", intPercent)

        SettingsMainFormHeight = QSSXDSProxy.SettingValue("GENERAL", "MainFormHeight", "626")
        Cnt += 1
        intPercent = CInt(Cnt / SettingsTotal * 100)
        TELTANORGlobal.ShowProgress(TELTANORGlobal.ApplicationFriendlyName, "Received " & Cnt.ToString & " of " & SettingsTotal.ToString & " settings..", intPercent)


        _SettingsReceived = True
        booFirstTime = True

        ' For a report run with a non-blank input-file, the progress display closes as soon as
        ' settings arrive.
        If Command().Contains("input-file") AndAlso TELTANORGlobal.CmdLineDictionary("input-file").Trim <> "" Then
            TELTANORGlobal.CloseProgress()
        End If

    End Sub
    Private Sub _SCB_NotifyProcessCommand(ByVal sender As Object, ByRef MH As TELTANORNetBase.TELTANORSocketProxy.MessageHeaderNET, ByVal strInfo As String, ByVal ServerReqStatus As TELTANORNetBase.TELTANORSocketProxy.ServerRequestStatus) Handles _SCB.NotifyProcessCommand

    End Sub

    Private Sub _SCB_NotifyReceiveComplete(ByVal sender As Object, ByRef MH As TELTANORNetBase.TELTANORSocketProxy.MessageHeaderNET, ByVal strInfo As String, ByVal ServerReqStatus As TELTANORNetBase.TELTANORSocketProxy.ServerRequestStatus) Handles _SCB.NotifyReceiveComplete

    End Sub

    ''' <summary>
    ''' Registers the GL callbacks, then resolves the QFINANCE/VLD port and address, passing the
    ''' PORT entry and the current server. An exception while opening "GLDSOCKET" is swallowed,
    ''' leaving _GLSocketProxy as Nothing.
    ''' </summary>
    Private Sub SetupGLSocket2()
        TELTANORGlobal.RegisterSocketCallBack(_GLSCB)
        TELTANORGlobal.RegisterServerTimerCallBack(_GLSTCB)
        TELTANORGlobal.RegisterClientServerStatusCallBack(_GLSSCB)
        Dim glport As String = TELTANORClass.GetServerPortFromModuleName("QFINANCE", "VLD", TELTANORGlobal.CmdLineDictionary("PORT"))
        Dim glip As String = TELTANORClass.GetServerIPFromModuleName("QFINANCE", "VLD", TELTANORClass.Server)
        Dim taskinfo As New ServerTaskInfo("GLD", "GLD", "GENERAL")
        Application.DoEvents()
        Try
            _GLSocketProxy = TELTANORSocketProxy.GetAdditionalSocket("GLDSOCKET", taskinfo, glip, glport, _GLSCB)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Errors, commands, replies and timeouts on the GL socket are received here and ignored.
    ''' </summary>
    Private Sub _GLSCB_NotifyErrorInfo(ByVal sender As Object, ByRef lngErrorNum As Integer, ByVal strErrorInformation As String) Handles _GLSCB.NotifyErrorInfo

    End Sub

    Private Sub _GLSCB_NotifyProcessCommand(ByVal sender As Object, ByRef MH As TELTANORNetBase.TELTANORSocketProxy.MessageHeaderNET, ByVal strInfo As String, ByVal ServerReqStatus As TELTANORNetBase.TELTANORSocketProxy.ServerRequestStatus) Handles _GLSCB.NotifyProcessCommand
    End Sub

    Private Sub _GLSCB_NotifyReceiveComplete(ByVal sender As Object, ByRef MH As TELTANORNetBase.TELTANORSocketProxy.MessageHeaderNET, ByVal strInfo As String, ByVal ServerReqStatus As TELTANORNetBase.TELTANORSocketProxy.ServerRequestStatus) Handles _GLSCB.NotifyReceiveComplete

    End Sub

    Private Sub _GLSCB_NotifyServerTimeout(ByVal sender As Object) Handles _GLSCB.NotifyServerTimeout

    End Sub


End Module
