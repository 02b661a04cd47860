' Checks a list of up to 50 payroll files with the server and, when they pass, submits a STRS or
' PERS load job and shows the job script the server returns. SubmitParms holds the header fields
' and a fixed 50-slot file list, and renders them as the fixed-width payloads FileInfo and
' SubmitInfo. SubmitJob runs two requests in order over the shared EntryPoint._SCB callback
' object. First it sends a check, whose reply ProcessCheck turns into _FilesOK. Then, only if that
' is True, it sends a submit, which ProcessSubmit handles. Each phase waits on its own flag,
' pumping Application.DoEvents, until the reply handler, HandleTimeout or HandleError clears that
' flag.
Imports TELTANORSystem.TELTANORNetBase
Imports TELTANORSystem.ConstantsAndStructures
Imports TELTANORSystem.ConstantsAndStructures.TELTANORDataStructures

Public Class LoadSTRSorPERS

    ''' <summary>
    ''' True only after a check reply with status "03" in which at least one file slot is named and
    ''' every named slot is flagged "Y". SubmitJob resets it before each check.
    ''' </summary>
    Private _FilesOK As Boolean = False
    ''' <summary>
    ''' Used by both phases: FileInfo feeds the check and SubmitInfo feeds the submit. Between them,
    ''' ProcessCheck writes the server's trimmed names back into its file list.
    ''' </summary>
    Private _CheckPayrollFileParms As SubmitParms
    Private _LoadSTRSorPERSData As TELTANORSystem.Databases.RETSYS.M_TRANS_CTL

    ''' <summary>
    ''' One slot of the 50-entry list: a name of up to 10 characters and the one-character status
    ''' sent with it in FileInfo.
    ''' </summary>
    Public Structure CheckPayrollFile
        Public FileName As String
        Public Status As String

        ''' <summary>
        ''' The argument is not read; the constructor only sets an empty name and status "N".
        ''' </summary>
        Public Sub New(ByVal dummy As String)
            FileName = ""
            Status = "N"
        End Sub
    End Structure

    ''' <summary>
    ''' Holds the header fields and the file list. String fields are padded or cut to fixed widths
    ''' only when SubmitInfo or FileInfo is read.
    ''' </summary>
    Public Structure SubmitParms
        Public RetirementType As eRetirementSystem
        Private _District As String
        Private _Year As String
        Private _Site As String
        Private _StreamFile As String
        Private _ReportPeriodYear As String
        Private _ReportPeriodMonth As String
        Private _EarningsDateFrom As String
        Private _EarningsDateTo As String
        Private _ArrearsDateFrom As String
        Private _ArrearsDateTo As String
        Private _EarningsMonth As String
        Private _EarningsYear As String
        Private _ArrearsMonth As String
        Private _ArrearsYear As String
        Private _MTCStatus As String
        ''' <summary>
        ''' Only New(String) allocates FileList. With the structure's default value it is Nothing,
        ''' and every indexer call, FileInfo and SubmitInfo throw. Copies of the structure share
        ''' this array, so names written through one copy show in the others.
        ''' </summary>
        Public FileList() As CheckPayrollFile

        Public Property District As String
            Get
                Return _District
            End Get
            Set(value As String)
                _District = value
            End Set
        End Property

        Public Property Year As String
            Get
                Return _Year
            End Get
            Set(value As String)
                _Year = value
            End Set
        End Property

        Public Property Site As String
            Get
                Return _Site
            End Get
            Set(value As String)
                _Site = value
            End Set
        End Property

        Public Property StreamFile As String
            Get
                Return _StreamFile
            End Get
            Set(value As String)
                _StreamFile = value
            End Set
        End Property

        Public Property ReportPeriodYear As String
            Get
                Return _ReportPeriodYear
            End Get
            Set(value As String)
                _ReportPeriodYear = value
            End Set
        End Property

        Public Property ReportPeriodMonth As String
            Get
                Return _ReportPeriodMonth
            End Get
            Set(value As String)
                _ReportPeriodMonth = value
            End Set
        End Property

        Public Property EarningsDateFrom As String
            Get
                Return _EarningsDateFrom
            End Get
            Set(value As String)
                _EarningsDateFrom = value
            End Set
        End Property

        Public Property EarningsDateTo As String
            Get
                Return _EarningsDateTo
            End Get
            Set(value As String)
                _EarningsDateTo = value
            End Set
        End Property

        Public Property ArrearsDateFrom As String
            Get
                Return _ArrearsDateFrom
            End Get
            Set(value As String)
                _ArrearsDateFrom = value
            End Set
        End Property

        Public Property ArrearsDateTo As String
            Get
                Return _ArrearsDateTo
            End Get
            Set(value As String)
                _ArrearsDateTo = value
            End Set
        End Property

        Public Property EarningsMonth As String
            Get
                Return _EarningsMonth
            End Get
            Set(value As String)
                _EarningsMonth = value
            End Set
        End Property

        Public Property EarningsYear As String
            Get
                Return _EarningsYear
            End Get
            Set(value As String)
                _EarningsYear = value
            End Set
        End Property

        Public Property ArrearsMonth As String
            Get
                Return _ArrearsMonth
            End Get
            Set(value As String)
                _ArrearsMonth = value
            End Set
        End Property

        Public Property ArrearsYear As String
            Get
                Return _ArrearsYear
            End Get
            Set(value As String)
                _ArrearsYear = value
            End Set
        End Property

        Public Property MTCStatus As String
            Get
                Return _MTCStatus
            End Get
            Set(value As String)
                _MTCStatus = value
            End Set
        End Property


        ''' <summary>
        ''' Default indexer over FileList. For a list made by New(String), item must be 0 to 49.
        ''' </summary>
        Default Public Property FileName(ByVal item As Integer) As String
            Get
                Return FileList(item).FileName
            End Get
            Set(value As String)
                FileList(item).FileName = value
            End Set
        End Property

        Public Property FileStatus(ByVal item As Integer) As String
            Get
                Return FileList(item).Status
            End Get
            Set(value As String)
                FileList(item).Status = value
            End Set
        End Property

        ''' <summary>
        ''' Builds the submit payload. Both layouts are 73 characters long before the names. Right
        ''' keeps the last digits after zero-padding: ReportPeriodMonth "7" gives "07" and
        ''' EarningsDateFrom "123" gives "000123". PadLeft and PadRight never shorten, so a District
        ''' of "12345" widens its field.
        ''' </summary>
        Public ReadOnly Property SubmitInfo() As String
            Get
                Dim sbInfo As New System.Text.StringBuilder
                Dim x As Integer

                If RetirementType = eRetirementSystem.STRS Then
                    Try
                        ' Field widths: District 3, Year 4, Site 4, StreamFile 30, then report
                        ' year and month 2 each. The STRS layout follows with four 6-digit date
                        ' fields and two spaces.
                        sbInfo.Append(_District.ToString.PadLeft(3, "0"))
                        sbInfo.Append(_Year.ToString.PadLeft(4, "0"))
                        sbInfo.Append(_Site.ToString.PadLeft(4, "0"))
                        sbInfo.Append(_StreamFile.ToString.PadRight(30))
                        sbInfo.Append(Right("00" & _ReportPeriodYear, 2))
                        sbInfo.Append(Right("00" & _ReportPeriodMonth, 2))
                        sbInfo.Append(Right("000000" & _EarningsDateFrom, 6))
                        sbInfo.Append(Right("000000" & _EarningsDateTo, 6))
                        sbInfo.Append(Right("000000" & _ArrearsDateFrom, 6))
                        sbInfo.Append(Right("000000" & _ArrearsDateTo, 6))
                        sbInfo.Append("  ")
                        ' A Nothing in District, Year, Site, StreamFile or MTCStatus throws
                        ' here or above. The Catch passes it on to the caller, so no partial
                        ' header is returned.
                        sbInfo.Append(_MTCStatus.PadRight(1))
                        sbInfo.Append("N")
                        x = 0
                        For y As Integer = 0 To 49
                            If FileName(y).ToString.Length > 0 Then
                                x += 1
                            End If
                        Next

                        ' Only non-blank slots are appended, in slot order. On an "MPE" server
                        ' each name is cut or padded to 6 characters, so "PAYROLL01" becomes
                        ' "PAYROL"; on other servers it is cut or padded to 10.
                        For y As Integer = 0 To 49
                            If FileName(y).ToString.Length > 0 Then
                                If EntryPoint._MySocketProxy.ServerDataType.Trim = "MPE" Then
                                    sbInfo.Append(Left(FileName(y).ToString.PadRight(6), 6))
                                Else
                                    sbInfo.Append(Left(FileName(y).ToString.PadRight(10), 10))
                                End If
                            End If
                        Next
                    Catch ex As Exception
                        Throw
                    End Try
                Else
                    Try
                        sbInfo.Append(_District.ToString.PadLeft(3, "0"))
                        sbInfo.Append(_Year.ToString.PadLeft(4, "0"))
                        sbInfo.Append(_Site.ToString.PadLeft(4, "0"))
                        sbInfo.Append(_StreamFile.ToString.PadRight(30))
                        sbInfo.Append(Right("00" & _ReportPeriodYear, 2))
                        sbInfo.Append(Right("00" & _ReportPeriodMonth, 2))
                        ' In place of the STRS date ranges, this layout sends four two-digit month
                        ' and year values. The 18 spaces bring it to the same 73-character header
                        ' length (8 + 18 = 24 + 2).
                        sbInfo.Append(Right("00" & _EarningsMonth, 2))
                        sbInfo.Append(Right("00" & _EarningsYear, 2))
                        sbInfo.Append(Right("00" & _ArrearsMonth, 2))
                        sbInfo.Append(Right("00" & _ArrearsYear, 2))
                        sbInfo.Append(Space(18))
                        sbInfo.Append(_MTCStatus.PadRight(1))
                        sbInfo.Append("N")
                        x = 0
                        For y As Integer = 0 To 49
                            If FileName(y).ToString.Length > 0 Then
                                x += 1
                            End If
                        Next

                        For y As Integer = 0 To 49
                            If FileName(y).ToString.Length > 0 Then
                                If EntryPoint._MySocketProxy.ServerDataType.Trim = "MPE" Then
                                    sbInfo.Append(Left(FileName(y).ToString.PadRight(6), 6))
                                Else
                                    sbInfo.Append(Left(FileName(y).ToString.PadRight(10), 10))
                                End If
                            End If
                        Next
                    Catch ex As Exception
                        Throw
                    End Try
                End If
                Return sbInfo.ToString
            End Get
        End Property

        ''' <summary>
        ''' Builds the check payload: a 2-digit count of non-blank slots, then each non-blank name
        ''' padded to 10 characters plus its 1-character status, then spaces up to 572 characters.
        ''' With 50 names of 10 characters the content is 2 + 50 × 11 = 552 characters before
        ''' padding.
        ''' </summary>
        Public ReadOnly Property FileInfo() As String
            Get
                Dim sbInfo As New System.Text.StringBuilder
                Dim x As Integer
                x = 0
                For y As Integer = 0 To 49
                    If FileName(y).ToString.Length > 0 Then
                        x += 1
                    End If
                Next

                ' String.Format already gives at least two digits, and Right keeps the last two,
                ' which is enough for the largest count of 50.
                sbInfo.Append(Right("00" & String.Format("{0:00}", x), 2))

                For y As Integer = 0 To 49
                    If FileName(y).ToString.Length > 0 Then
                        sbInfo.Append(FileName(y).ToString.PadRight(10))
                        sbInfo.Append(FileStatus(y).ToString.PadRight(1))
                    End If
                Next

                Return sbInfo.ToString.PadRight(572)
            End Get
        End Property
        ''' <summary>
        ''' The argument is not read. The list starts as STRS with 50 slots, each holding an empty
        ''' name and status "N".
        ''' </summary>
        Public Sub New(ByVal dummy As String)
            RetirementType = eRetirementSystem.STRS
            ReDim FileList(49)
            For x As Integer = 0 To 49
                FileList(x) = New CheckPayrollFile("Dummy")
            Next
        End Sub
    End Structure

    Public Structure LoadSTRSorPERSData
        Public LoadSTRSorPERS As TELTANORSystem.Databases.RETSYS.M_TRANS_CTL

        Public Sub New(ByVal dummy As String)
            LoadSTRSorPERS = New TELTANORSystem.Databases.RETSYS.M_TRANS_CTL("New")
        End Sub
    End Structure

    ''' <summary>
    ''' PERS takes the value 2. SubmitInfo only tests for STRS, so every other value, including the
    ''' default 0, gets the PERS layout.
    ''' </summary>
    Public Enum eRetirementSystem
        STRS = 1
        PERS
    End Enum

    Private _IsChecking As Boolean = False
    Private _IsSubmitting As Boolean = False

    Public Event NotifySubmitDone()

    ''' <summary>
    ''' Get returns a copy of the structure, so header changes must be made by assigning a whole
    ''' SubmitParms. The FileList array is still shared with this object.
    ''' </summary>
    Public Property FileParms As SubmitParms
        Get
            Return _CheckPayrollFileParms
        End Get
        Set(value As SubmitParms)
            _CheckPayrollFileParms = value
        End Set
    End Property

    Protected Friend ReadOnly Property FilesOK As Boolean
        Get
            Return _FilesOK
        End Get
    End Property

    ''' <summary>
    ''' Runs the check and then, only if _FilesOK, the submit, blocking the caller while window
    ''' messages are pumped. Handlers are attached before each SendCommand so that a fast reply is
    ''' not missed. Each reply, timeout or error handler detaches all three, so the second phase's
    ''' AddHandler calls do not stack duplicates. Only ProcessSubmit raises NotifySubmitDone; a
    ''' timeout or error ends the wait without raising it.
    ''' </summary>
    Protected Friend Sub SubmitJob(ByRef GetSocket As TELTANORSocketProxy)
        ' Cleared first because ProcessCheck only sets it on a status "03" reply. An empty reply,
        ' a timeout or an error leaves it False, and the submit is skipped.
        _FilesOK = False
        With EntryPoint._SCB
            .Caching = MySocketCallBack.CACHING_MODE.CACHE_RECORDS
            ' Clears records cached from an earlier request so that the callbacks read only this
            ' reply.
            .ResetRecords()
            AddHandler EntryPoint._SCB.NotifyReceiveComplete, AddressOf ProcessCheck
            AddHandler EntryPoint._SCB.NotifyServerTimeout, AddressOf HandleTimeout
            AddHandler EntryPoint._SCB.NotifyErrorInfo, AddressOf HandleError
        End With
        _IsChecking = True
        With GetSocket
            .TaskInfo = New ServerTaskInfo("HRE", "HRVLD", "GENERAL")
            .SendCommand(New ServerCommandInfo(GetSocket.TaskInfo, "07", "02", "00", "N", _CheckPayrollFileParms.FileInfo))
        End With
        ' Ends when ProcessCheck, HandleTimeout or HandleError sets _IsChecking to False.
        Do While _IsChecking
            Application.DoEvents()
        Loop

        If _FilesOK Then
            With EntryPoint._SCB
                .Caching = MySocketCallBack.CACHING_MODE.CACHE_RECORDS
                .ResetRecords()
                AddHandler EntryPoint._SCB.NotifyReceiveComplete, AddressOf ProcessSubmit
                AddHandler EntryPoint._SCB.NotifyServerTimeout, AddressOf HandleTimeout
                AddHandler EntryPoint._SCB.NotifyErrorInfo, AddressOf HandleError
            End With
            _IsSubmitting = True

            With GetSocket
                .TaskInfo = New ServerTaskInfo("HRE", "HRVLD", "GENERAL")
                .SendCommand(New ServerCommandInfo(GetSocket.TaskInfo, "02", "01", "00", "N", _CheckPayrollFileParms.SubmitInfo))
            End With

            Do While _IsSubmitting
                Application.DoEvents()
            Loop
        End If
    End Sub

    ''' <summary>
    ''' Parses the check reply from the first cached record. After a 2-character prefix, slot n
    ''' takes 11 characters starting at offset 2 + n × 11: a 10-character name followed by a "Y"
    ''' flag. For example, slot 0 reads its name at 2–11 and its flag at 12, and is skipped unless
    ''' the record has at least 13 characters.
    ''' </summary>
    Protected Friend Sub ProcessCheck(ByVal sender As Object, _
                                   ByRef MH As TELTANORSocketProxy.MessageHeaderNET, _
                                   ByVal strInfo As String, _
                                   ByVal ServerReqStatus As TELTANORSocketProxy.ServerRequestStatus)
        RemoveHandler EntryPoint._SCB.NotifyReceiveComplete, AddressOf ProcessCheck
        RemoveHandler EntryPoint._SCB.NotifyServerTimeout, AddressOf HandleTimeout
        RemoveHandler EntryPoint._SCB.NotifyErrorInfo, AddressOf HandleError
        With EntryPoint._SCB
            ' An empty reply closes the progress display and ends the wait with _FilesOK still
            ' False.
            If .Records(LBound(.Records, 1)) Is Nothing Then
                CloseProgress()
                _IsChecking = False
                Exit Sub
            End If
            ' Any status other than "03" ends the wait without changing _FilesOK.
            If MH.strStatus = "03" Then
                Dim bIsFileOK As Boolean = False
                ' Starts True and drops to False on any named slot not flagged "Y". bIsFileOK
                ' records that at least one named slot passed, so a reply with only blank slots
                ' also fails. For example, "A" flagged Y and "B" flagged N gives False.
                _FilesOK = True
                For FileNum As Integer = 0 To 49
                    Dim StartIndex As Integer = ((FileNum * 11) + 2)
                    ' Slots that the record is too short to cover keep their previous names and do
                    ' not affect the result.
                    If StartIndex + 10 < .Records(0).Length Then
                        ' The name written back has the trailing spaces of its 10-character
                        ' slot removed, so a blank slot stays empty.
                        _CheckPayrollFileParms.FileName(FileNum) = RTrim(.Records(0).ToString.Substring(StartIndex, 10))
                        If RTrim(.Records(0).ToString.Substring(StartIndex, 10)).Length > 0 Then
                            If .Records(0).ToString.Substring(StartIndex + 10, 1) = "Y" Then
                                bIsFileOK = True
                            Else
                                _FilesOK = False
                            End If
                        End If
                    End If
                Next
                If bIsFileOK = False Then
                    _FilesOK = False
                End If
            End If
            _IsChecking = False
        End With
    End Sub

    ''' <summary>
    ''' Handles the submit reply. On status "03" it shows the job number from strInfo and fills the
    ''' job script form with the cached records, cut into lines of MH.strRec_Size characters. Any
    ''' other status reports failure. Every path, including an empty reply, clears _IsSubmitting and
    ''' raises NotifySubmitDone.
    ''' </summary>
    Protected Friend Sub ProcessSubmit(ByVal sender As Object, _
                                       ByRef MH As TELTANORSocketProxy.MessageHeaderNET, _
                                       ByVal strInfo As String, _
                                       ByVal ServerReqStatus As TELTANORSocketProxy.ServerRequestStatus)
        Dim intNumberOfRecords As Integer
        Dim strPrintWayFileData As String()

        RemoveHandler EntryPoint._SCB.NotifyReceiveComplete, AddressOf ProcessSubmit
        RemoveHandler EntryPoint._SCB.NotifyServerTimeout, AddressOf HandleTimeout
        RemoveHandler EntryPoint._SCB.NotifyErrorInfo, AddressOf HandleError

        With EntryPoint._SCB
            If .Records(LBound(.Records, 1)) Is Nothing Then
                MsgBox("Error launching job")
                CloseProgress()
                _IsSubmitting = False
                RaiseEvent NotifySubmitDone()
                Exit Sub
            End If

            ' strRec_Size is used as the line length for SplitRecords, so it must convert to a
            ' positive integer.
            intNumberOfRecords = CInt(MH.strRec_Size)
            strPrintWayFileData = SplitRecords(.Records, intNumberOfRecords)

            If EntryPoint._MySocketProxy.ServerDataType.Trim = "MPE" Then

            End If
            If (MH.strStatus = "03") Then
                MsgBox("Job Number:" & strInfo)

                EntryPoint.JobScriptForm.RichTextBox1.Text = ""

                ' The capacity allows each line its characters plus the two-character line break
                ' that AppendLine adds.
                Dim sbData = New System.Text.StringBuilder((intNumberOfRecords + 2) * strPrintWayFileData.Length)
                For I As Integer = 0 To UBound(strPrintWayFileData)
                    sbData.AppendLine(strPrintWayFileData(I))
                Next
                EntryPoint.JobScriptForm.RichTextBox1.Text = sbData.ToString

            Else
                MsgBox("Error launching job")
            End If
            _IsSubmitting = False
            RaiseEvent NotifySubmitDone()
        End With
    End Sub

    ''' <summary>
    ''' Cuts each record into consecutive pieces of L characters, keeping record order; the last
    ''' piece of a record may be shorter. For example, a 25-character record with L = 10 gives
    ''' pieces of 10, 10 and 5 characters. An empty record gives no pieces, and if every record is
    ''' empty the result is Nothing. L must be positive.
    ''' </summary>
    Private Function SplitRecords(ByVal A() As String, ByVal L As Integer) As String()
        Dim intCtr As Integer = 0
        Dim intPos As Integer
        Dim AReturn As String() = Nothing
        For I As Integer = LBound(A) To UBound(A)
            ' Mid is 1-based, so each record restarts at position 1.
            intPos = 1
            For J As Integer = 0 To CInt(Math.Ceiling(A(I).Length / L)) - 1
                intCtr = intCtr + 1
                ' The result grows by one element per piece, with ReDim Preserve keeping the
                ' earlier pieces.
                ReDim Preserve AReturn(intCtr - 1)
                AReturn(intCtr - 1) = Mid(A(I), intPos, L)
                intPos += L
            Next
        Next
        Return AReturn
    End Function

    ''' <summary>
    ''' Detaches the receive handler of whichever phase is running, then the timeout and error
    ''' handlers. It clears both flags so that SubmitJob's wait loop ends. _FilesOK is not set, so a
    ''' timeout during the check skips the submit.
    ''' </summary>
    Private Sub HandleTimeout(ByVal sender As Object)
        Try
            If _IsChecking Then
                RemoveHandler EntryPoint._SCB.NotifyReceiveComplete, AddressOf ProcessCheck
            ElseIf _IsSubmitting Then
                RemoveHandler EntryPoint._SCB.NotifyReceiveComplete, AddressOf ProcessSubmit
            End If
        Catch ex As Exception

        End Try
        Try
            RemoveHandler EntryPoint._SCB.NotifyServerTimeout, AddressOf HandleTimeout
            RemoveHandler EntryPoint._SCB.NotifyErrorInfo, AddressOf HandleError
        Catch ex As Exception

        End Try
        _IsSubmitting = False
        _IsChecking = False
        EntryPoint._mainForm.DisplayStatus("Server timed out")
    End Sub

    ''' <summary>
    ''' Does the same cleanup as HandleTimeout, then shows the server's error number and text in the
    ''' main form's status.
    ''' </summary>
    Private Sub HandleError(ByVal sender As Object, ByRef errnum As Integer, ByVal errdesc As String)
        Try
            If _IsChecking Then
                Try
                    RemoveHandler EntryPoint._SCB.NotifyReceiveComplete, AddressOf ProcessCheck
                Catch ex As Exception
                End Try
            ElseIf _IsSubmitting Then
                Try
                    RemoveHandler EntryPoint._SCB.NotifyReceiveComplete, AddressOf ProcessSubmit
                Catch ex As Exception
                End Try
            End If
        Catch ex As Exception
        End Try
        Try
            RemoveHandler EntryPoint._SCB.NotifyErrorInfo, AddressOf HandleError
            RemoveHandler EntryPoint._SCB.NotifyServerTimeout, AddressOf HandleTimeout
        Catch ex As Exception
        End Try
        _IsSubmitting = False
        _IsChecking = False
        EntryPoint._mainForm.DisplayStatus("Error " & errnum.ToString & " returned from server: " & errdesc)
    End Sub

End Class
