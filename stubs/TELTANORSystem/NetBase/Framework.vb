' Stand-in for the missing TELTANOR framework: start-up, user, status, printing, exceptions and
' the command line. Addresses and ports come from the data folder; nothing leaves the process.
Imports System.Text
Imports TELTANORSystem.ConstantsAndStructures.TELTANORDataStructures

Namespace TELTANORSystem.TELTANORNetBase

    ''' <summary>
    ''' Supplies start-up, signed-in-user, server-address, status, logging, printing and
    ''' command-line services, answering each query from the data folder through StandInData (user
    ''' values, the servers and usersec tables) instead of any network. Callbacks and the terminator
    ''' are held in module fields by the Register methods; SetupComms hands the socket and status
    ''' callbacks registered at that moment to the new client socket, and GetSettings answers only
    ''' if an XDS callback is already registered, so registration has to come first. AddStatus and
    ''' ShowProgress append time-stamped lines to StatusLines, which ShowStatus shows together in
    ''' one message box. Exceptions are appended to log files in the data folder, and PrintForm
    ''' saves a screen capture of the form as a PNG there. ParseCmdLineString replaces its pairs on
    ''' each call, so GetCmdLineKeyPairs gives only the pairs from the latest parse.
    ''' </summary>
    Public Interface ITerminator
        Sub TerminateApplication(ByVal sender As Object, ByVal reason As String)
    End Interface

    ''' <summary>A master-file record that the XDS stand-in fills from one row of its table.</summary>
    Public Interface IMasterfileRetriever
        Sub LoadFromRow(ByVal row As Dictionary(Of String, String))
    End Interface

    Public Module TELTANORGlobal

        Public Enum StdFileNames
            EXECUTEFILES
        End Enum

        Public Property ApplicationFriendlyName As String = ""
        Public Property CmdLineDictionary As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

        Friend SocketCallBack As ISocketCallBack
        Friend XDSCallBack As IXDSCallBack
        Friend StatusCallBack As IServerStatusCallBack
        Friend TimerCallBack As IServerTimerCallBack
        Friend Terminator As ITerminator
        Friend ReadOnly StatusLines As New List(Of String)
        Private _BlankIcon As Icon

        Public ReadOnly Property GlobalWriteAccess As Boolean
            Get
                Return StandInData.UserValue("GlobalWriteAccess").Trim.ToUpper = "Y"
            End Get
        End Property

        Public ReadOnly Property QSSPathDataQCCUser As String
            Get
                Return StandInData.Folder
            End Get
        End Property

        Public Sub RegisterSocketCallBack(ByVal callBack As ISocketCallBack)
            SocketCallBack = callBack
        End Sub

        Public Sub RegisterXDSCallBack(ByVal callBack As IXDSCallBack)
            XDSCallBack = callBack
        End Sub

        Public Sub RegisterClientServerStatusCallBack(ByVal callBack As IServerStatusCallBack)
            StatusCallBack = callBack
        End Sub

        Public Sub RegisterServerTimerCallBack(ByVal callBack As IServerTimerCallBack)
            TimerCallBack = callBack
        End Sub

        Public Sub RegisterTerminator(ByVal term As ITerminator)
            Terminator = term
        End Sub

        Public Function GetTELTANORStringRes(ByVal key As String) As String
            Return StandInData.UserValue(key)
        End Function

        ''' <summary>The framework's art is not here: every key gives the same blank placeholder, a framed grey square.</summary>
        Public Function GetTELTANORIcon(ByVal name As String) As Icon
            If _BlankIcon Is Nothing Then
                Dim ico As New MemoryStream
                Dim w As New BinaryWriter(ico)
                w.Write(New Short() {0, 1, 1}.SelectMany(AddressOf BitConverter.GetBytes).ToArray)
                w.Write(New Byte() {16, 16, 0, 0}) : w.Write(CShort(1)) : w.Write(CShort(32)) : w.Write(40 + 1024 + 64) : w.Write(22)
                w.Write(40) : w.Write(16) : w.Write(32) : w.Write(CShort(1)) : w.Write(CShort(32)) : w.Write(New Byte(23) {})
                For y As Integer = 0 To 15
                    For x As Integer = 0 To 15
                        Dim edge As Boolean = x = 1 OrElse x = 14 OrElse y = 1 OrElse y = 14
                        Dim inside As Boolean = x > 0 AndAlso x < 15 AndAlso y > 0 AndAlso y < 15
                        Dim grey As Byte = CByte(If(edge, 110, 215))
                        w.Write(New Byte() {grey, grey, grey, CByte(If(inside, 255, 0))})
                    Next
                Next
                w.Write(New Byte(63) {})
                ico.Position = 0
                _BlankIcon = New Icon(ico)
            End If
            Return _BlankIcon
        End Function

        Public Sub AddStatus(ByVal file As StdFileNames, ByVal message As String)
            StatusLines.Add(Now.ToString("HH:mm:ss") & "  " & message)
        End Sub

        ''' <summary>Progress of the start-up: written to the status lines that ShowStatus shows.</summary>
        Public Sub ShowProgress(ByVal title As String, ByVal message As String, Optional ByVal percent As Integer = -1)
            AddStatus(StdFileNames.EXECUTEFILES, message & If(percent >= 0, " (" & percent & "%)", ""))
        End Sub

        Public Sub CloseProgress()
        End Sub

        Public Sub ShowStatus()
            MessageBox.Show(String.Join(vbCrLf, StatusLines), ApplicationFriendlyName & " - Status")
        End Sub

    End Module

    ''' <summary>The signed-in user and the server settings, from user.txt and servers.txt.</summary>
    Public Class TELTANORClass

        Public Shared ReadOnly Property UserName As String
            Get
                Return StandInData.UserValue("UserName")
            End Get
        End Property

        Public Shared ReadOnly Property UserDiNo As String
            Get
                Return StandInData.UserValue("UserDiNo")
            End Get
        End Property

        Public Shared ReadOnly Property UserYear As String
            Get
                Return StandInData.UserValue("UserYear")
            End Get
        End Property

        Public Shared ReadOnly Property UserSite As String
            Get
                Return StandInData.UserValue("UserSite")
            End Get
        End Property

        Public Shared ReadOnly Property UserDiName As String
            Get
                Return StandInData.UserValue("UserDiName")
            End Get
        End Property

        Public Shared ReadOnly Property SessionID As String
            Get
                Return StandInData.UserValue("SessionID")
            End Get
        End Property

        Public Shared ReadOnly Property Server As String
            Get
                Return StandInData.UserValue("Server")
            End Get
        End Property

        Friend Shared MainForm As Form

        Public Shared Sub RegisterMainForm(ByVal form As Form)
            MainForm = form
        End Sub

        ''' <summary>The user's USERSEC string for key, from position start for length characters; Nothing when absent.</summary>
        Public Shared Function ProcessRequestForUSERSEC(ByVal key As String, ByVal start As Integer, ByVal length As Integer) As String
            Dim value As String = Nothing
            If Not StandInData.ReadPairs("usersec").TryGetValue(key, value) Then Return Nothing
            Return Mid(value, start, length)
        End Function

        Public Shared Function GetServerPortFromModuleName(ByVal agency As String, ByVal moduleName As String, ByVal defaultPort As String) As String
            Dim row As Dictionary(Of String, String) = ServerRow(agency, moduleName)
            Return If(row Is Nothing, defaultPort, row("Port"))
        End Function

        Public Shared Function GetServerIPFromModuleName(ByVal agency As String, ByVal moduleName As String, ByVal defaultIP As String) As String
            Dim row As Dictionary(Of String, String) = ServerRow(agency, moduleName)
            Return If(row Is Nothing, defaultIP, row("Server"))
        End Function

        Private Shared Function ServerRow(ByVal agency As String, ByVal moduleName As String) As Dictionary(Of String, String)
            Return StandInData.ReadTable("servers").FirstOrDefault(Function(r) r("Agency") = agency AndAlso r("Module") = moduleName)
        End Function

        Public Shared Sub TELTANORCloseQCC()
            TELTANORGlobal.AddStatus(TELTANORGlobal.StdFileNames.EXECUTEFILES, "Closed the connection to TELTANORControlCenter")
        End Sub

    End Class

    Public Class TELTANORStartup

        Private Shared _ClientSocket As TELTANORSocketProxy

        Public Shared ReadOnly Property ClientSocket As TELTANORSocketProxy
            Get
                Return _ClientSocket
            End Get
        End Property

        Public Shared Sub TELTANORStartUp(ByVal simulate As Boolean, ByVal steps As Integer, ByVal options As Integer)
            TELTANORGlobal.AddStatus(TELTANORGlobal.StdFileNames.EXECUTEFILES, "Starting " & TELTANORGlobal.ApplicationFriendlyName & " for " & TELTANORClass.UserName)
        End Sub

        Public Shared Sub SetupQCC()
            TELTANORGlobal.AddStatus(TELTANORGlobal.StdFileNames.EXECUTEFILES, "TELTANORControlCenter stand-in ready (data folder " & StandInData.Folder & ")")
        End Sub

        ''' <summary>Makes the client socket on the callbacks registered now.</summary>
        Public Sub SetupComms(ByVal taskInfo As ServerTaskInfo, ByVal agency As String, ByVal program As String)
            _ClientSocket = New TELTANORSocketProxy("CLIENT", taskInfo, TELTANORGlobal.SocketCallBack, TELTANORGlobal.StatusCallBack)
            TELTANORGlobal.AddStatus(TELTANORGlobal.StdFileNames.EXECUTEFILES, "Connected to " & TELTANORClass.GetServerIPFromModuleName(agency, program, TELTANORClass.Server) & ":" & TELTANORClass.GetServerPortFromModuleName(agency, program, TELTANORGlobal.GetTELTANORStringRes("PORT")) & " (" & _ClientSocket.ServerDataType & ")")
        End Sub

        ''' <summary>Reads the user's stored settings and answers DoneGettingSettings on the registered XDS callback.</summary>
        Public Shared Sub GetSettings(ByVal userName As String, ByVal agency As String, ByVal program As String, ByVal task As String)
            QSSXDSProxy.LoadSettings(userName)
            If TELTANORGlobal.XDSCallBack IsNot Nothing Then TELTANORGlobal.XDSCallBack.OnDoneGettingSettings(Nothing, QSSXDSProxy.SettingsEntries)
        End Sub

    End Class

    Public Class TELTANORCommandLineParser

        Private Shared _Pairs As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

        ''' <summary>Reads KEY=value words; True when at least one was found.</summary>
        Public Shared Function ParseCmdLineString(ByVal commandLine As String) As Boolean
            _Pairs = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each word As String In commandLine.Split(New Char() {" "c}, StringSplitOptions.RemoveEmptyEntries)
                Dim eq As Integer = word.IndexOf("="c)
                If eq > 0 Then _Pairs(word.Substring(0, eq)) = word.Substring(eq + 1)
            Next
            Return _Pairs.Count > 0
        End Function

        Public Shared Function GetCmdLineKeyPairs() As Dictionary(Of String, String)
            Return _Pairs
        End Function

    End Class

    ''' <summary>Exceptions go to exceptions.log in the data folder; "e-mail" goes to email.log there.</summary>
    Public Class TELTANORExceptionManager

        Public Shared Function GetExceptionDetail(ByVal ex As Exception) As String
            Return ex.ToString
        End Function

        Public Shared Sub LogException(ByVal ex As Exception, ByVal showMessage As Boolean)
            AppendLog("exceptions.log", ex)
            If showMessage Then MessageBox.Show(ex.Message, TELTANORGlobal.ApplicationFriendlyName)
        End Sub

        Public Shared Sub EmailException(ByVal ex As Exception)
            AppendLog("email.log", ex)
        End Sub

        Private Shared Sub AppendLog(ByVal name As String, ByVal ex As Exception)
            Directory.CreateDirectory(StandInData.Folder)
            File.AppendAllText(StandInData.PathOf(name), Now.ToString("yyyy-MM-dd HH:mm:ss") & " " & TELTANORClass.UserName & vbLf & GetExceptionDetail(ex) & vbLf)
        End Sub

        Public Shared Sub TELTANORUnhandledApplicationExceptionHandler(ByVal sender As Object, ByVal e As UnhandledExceptionEventArgs)
            LogException(CType(e.ExceptionObject, Exception), True)
        End Sub

        Public Shared Sub TELTANORThreadExceptionHandler(ByVal sender As Object, ByVal e As Threading.ThreadExceptionEventArgs)
            LogException(e.Exception, True)
        End Sub

    End Class

    ''' <summary>The printer stand-in: a PNG of the form in the data folder's prints folder.</summary>
    Public Class TELTANORFormPrinter

        Public Shared Sub PrintForm(ByVal form As Form, ByVal landscape As Boolean, ByVal fitToPage As Boolean)
            Dim folder As String = StandInData.PathOf("prints")
            Directory.CreateDirectory(folder)
            Using bmp As New Bitmap(form.Width, form.Height), g As Graphics = Graphics.FromImage(bmp)
                g.CopyFromScreen(form.Location, Point.Empty, form.Size)
                bmp.Save(Path.Combine(folder, form.Name & "_" & Now.ToString("yyyyMMdd_HHmmss_fff") & ".png"), Imaging.ImageFormat.Png)
            End Using
        End Sub

    End Class

    ''' <summary>A status strip at the bottom of the form: a message and a progress bar.</summary>
    Public Class TELTANORStatusStripManager

        Private ReadOnly _Owner As Form
        Private ReadOnly _Message As New ToolStripStatusLabel With {.Spring = True, .TextAlign = ContentAlignment.MiddleLeft}
        Private ReadOnly _Progress As New ToolStripProgressBar With {.Visible = False}

        Public Sub New(ByVal owner As Form)
            _Owner = owner
        End Sub

        Public ReadOnly Property ProgressbarPanel As ToolStripProgressBar
            Get
                Return _Progress
            End Get
        End Property

        Public Sub SetUpStatusStrips(ByVal showMessage As Boolean, ByVal showProgress As Boolean, ByVal showDate As Boolean, ByVal showTime As Boolean, ByVal showCaps As Boolean, ByVal showNum As Boolean, ByVal showUser As Boolean, ByVal showDistrict As Boolean, ByVal showYear As Boolean, ByVal mode As ConstantsAndStructures.TELTANOREnumerations.TELTANORStatusStripMode, ByVal formMode As ConstantsAndStructures.TELTANOREnumerations.DATA_FORM_MODE)
            Dim strip As New StatusStrip With {.Name = "TELTANORStatusStrip"}
            strip.Items.Add(_Message)
            strip.Items.Add(_Progress)
            If showUser Then strip.Items.Add(New ToolStripStatusLabel("User: " & TELTANORClass.UserName))
            If showDistrict Then strip.Items.Add(New ToolStripStatusLabel("Dist: " & TELTANORClass.UserDiNo))
            If showYear Then strip.Items.Add(New ToolStripStatusLabel("Yr: " & TELTANORClass.UserYear))
            If showDate Then strip.Items.Add(New ToolStripStatusLabel(Today.ToString("MM/dd/yyyy")))
            _Owner.Controls.RemoveByKey(strip.Name)
            _Owner.Controls.Add(strip)
        End Sub

        Public Sub setStatusMessage(ByVal message As String)
            _Message.Text = message
        End Sub

    End Class

    Public Module CoreRoutines

        ''' <summary>text cut or filled to length: fill on the right when padRight, else on the left (numbers).</summary>
        Public Function GetFixedLengthString(ByVal text As String, ByVal length As Integer, ByVal fillChar As Char, Optional ByVal padRight As Boolean = False) As String
            If text Is Nothing Then text = ""
            If padRight Then Return text.PadRight(length, fillChar).Substring(0, length)
            text = text.PadLeft(length, fillChar)
            Return text.Substring(text.Length - length)
        End Function

        ''' <summary>Keeps the form on the screen: a size that does not fit becomes width x height (or the screen), an off-screen place the screen's corner.</summary>
        Public Sub ValidateFormSizing(ByVal form As Form, ByVal width As Integer, ByVal height As Integer)
            Dim area As Rectangle = Screen.GetWorkingArea(form)
            If form.Width <= 0 OrElse form.Height <= 0 OrElse form.Width > area.Width OrElse form.Height > area.Height Then
                form.Size = New Size(Math.Min(width, area.Width), Math.Min(height, area.Height))
            End If
            If Not area.IntersectsWith(form.Bounds) Then form.Location = area.Location
        End Sub

    End Module

End Namespace
