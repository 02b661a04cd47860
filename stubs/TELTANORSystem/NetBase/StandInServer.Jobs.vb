' Stand-in for the missing TELTANOR job server: report and STRS/PERS job submits.
'
' Data: histfiles.txt (Name|District|Description), the payroll and benefit history files on file;
' perpay.district.txt, the districts; jobcounter.txt (LastJob=n), the last job number given.
' A job number is "J" and 7 digits. A job script is one line a record, each padded to the record
' length: 128 characters, or 72 on an MPE server (RecSize says which).
'
' Commands (module MOSys POSys Func: payload -> reply; positions 1-based):
'   HRXSUB 04 01 00  Report job (frmReport.Submit with the screen's Send).
'     Header, 80 characters: 1-2 "00"; 3-5 district; 6-9 year; 10-13 site; 14-50 spaces;
'     51-80 program, e.g. "vld010st.!pjsch.!pact" padded to 30 (vld010, vld011, vld015, VLD500,
'     VLD510). Body from 81:
'     VLD010/011/015: history file 6 (spaces on QDBI); one Y/N/space flag each for load employee
'       vol-deds, employer vol-deds, stat-deds (VLD010: all three; VLD011: the first two;
'       VLD015: none); processing month 2; year 2; 2 spaces; 11 slots (groups B, 0..9) of cycle,
'       month, year, 2 each, spaces when blank; title 30; deduction cycle from 2, to 2. On QDBI
'       spaces follow up to 280, then the history file 8 at 281-288. In all 195/194/192
'       characters, or 288 on QDBI.
'     VLD500/510: title 30; then one cycle of month, year, from, to (2 each; 118 in all), or on
'       QDBI the cycles 8 each, ended by "//" when fewer than 20.
'     -> "03": the job script as "02" records; Info = job number & " " & program ("J0001001 VLD010").
'     -> "04", Info the reason: the request's length does not fit the layout, the program is not
'        known, the district is not on file, the history file is blank or not on file for the
'        district, the processing month or a cycle month is not 01-12, no cycle is given.
'   HRVLD 07 02 00  Payroll file check (LoadSTRSorPERS). Payload: count 2, then a slot a file of
'     name 10 + status 1, padded to 572.
'     -> "03", one record: the count, then each slot with its status "Y" when histfiles.txt has
'        the file for the user's district, else "N" (2 + 11 a file). "04" when no file is named.
'   HRVLD 02 01 00  STRS/PERS job (LoadSTRSorPERS). Payload: 1-3 district; 4-7 year; 8-11 site;
'     12-41 stream file; 42-43 report year; 44-45 report month; 46-71 STRS: earnings from, to and
'     arrears from, to dates 6 each + 2 spaces, PERS: earnings month, year, arrears month, year 2
'     each + 18 spaces; 72 MTC status; 73 "N"; then each file name, 6 characters on MPE, else 10.
'     -> "03": Info = job number; records = the job script.
'     -> "04", Info the reason: too short, no stream file, no file, a file not on file.
Imports TELTANORSystem.ConstantsAndStructures.TELTANORDataStructures

Namespace TELTANORSystem.TELTANORNetBase

    Partial Public Class StandInServer

        Private Shared ReadOnly ReportTitles As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase) From {
            {"VLD010", "Load Employee Deductions for Payment"},
            {"VLD011", "Load Non-Pay Benefits Deductions for Payment"},
            {"VLD015", "Load Employer Benefits Cost Payment"},
            {"VLD500", "Print VLD Payment Pre-list"},
            {"VLD510", "Print VLD Payment Detail Pre-list"}}

        Friend Shared Function SubmitReport(ByVal proxy As TELTANORSocketProxy, ByVal cmd As ServerCommandInfo) As Reply
            Dim req As String = If(cmd.Data, "")
            If req.Length < 80 Then Return New Reply("04", "Job request is too short")
            Dim qdbi As Boolean = proxy.ServerDataType = "QDBI"
            Dim district As String = req.Substring(2, 3)
            Dim runName As String = req.Substring(50, 30).Trim
            Dim program As String = runName.Split("."c)(0).ToUpper
            If program.EndsWith("ST") Then program = program.Substring(0, program.Length - 2)
            If Not ReportTitles.ContainsKey(program) Then Return New Reply("04", "Program " & runName & " is not known to the job server")
            If Not DistrictOnFile(district) Then Return New Reply("04", "District " & district & " is not on file")

            Dim body As String = req.Substring(80)
            Dim vars As New List(Of String)
            Dim refusal As String
            If program.StartsWith("VLD5") Then
                refusal = ReadPrelist(body, qdbi, vars)
            Else
                refusal = ReadLoad(program, body, qdbi, district, vars)
            End If
            If refusal <> "" Then Return New Reply("04", refusal)

            Dim job As String = NextJobNumber()
            Dim script As New List(Of String) From {
                "!JOB " & program & "," & TELTANORClass.UserName & ".HRE",
                "!COMMENT " & job & " " & ReportTitles(program),
                "!COMMENT DISTRICT " & district & " YEAR " & req.Substring(5, 4) & " SITE " & req.Substring(9, 4)}
            script.AddRange(vars)
            script.Add("!RUN " & runName)
            script.Add("!EOJ")
            Return ScriptReply(proxy, job & " " & program, script)
        End Function

        ''' <summary>VLD010/011/015: the job's variables into vars, or the reason to refuse it.</summary>
        Private Shared Function ReadLoad(ByVal program As String, ByVal body As String, ByVal qdbi As Boolean, ByVal district As String, ByVal vars As List(Of String)) As String
            Dim flags() As String = {"LOADEMPLOYEEVD", "LOADEMPLOYERVD", "LOADSTATDED"}.Take(If(program = "VLD010", 3, If(program = "VLD011", 2, 0))).ToArray
            Dim size As Integer = If(qdbi, 208, 112 + flags.Length)
            If body.Length <> size Then Return program & " request has " & (80 + body.Length) & " characters; the " & If(qdbi, "QDBI", "server's") & " layout has " & (80 + size)
            Dim histFile As String = If(qdbi, body.Substring(200, 8), body.Substring(0, 6)).Trim.ToUpper
            If histFile = "" Then Return "A history file is required"
            If Not HistoryFileOnFile(histFile, district) Then Return "History file " & histFile & " is not on file for district " & district
            Dim p As Integer = 6
            For Each f As String In flags
                vars.Add(SetVar(f, body.Substring(p, 1).Trim)) : p += 1
            Next
            Dim month As String = body.Substring(p, 2)
            If Not IsMonth(month) Then Return "Processing month " & month & " is not valid"
            vars.Insert(0, SetVar("HISTFILE", histFile))
            vars.Add(SetVar("PROCMONTH", month))
            vars.Add(SetVar("PROCYEAR", body.Substring(p + 2, 2)))
            p += 6
            For Each group As String In {"B", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"}
                Dim slot As String = body.Substring(p, 6) : p += 6
                If slot.Trim <> "" Then vars.Add(SetVar("GROUP" & group, "CYCLE " & slot.Substring(0, 2) & " MONTH " & slot.Substring(2, 2) & " YEAR " & slot.Substring(4, 2)))
            Next
            vars.Add(SetVar("TITLE", body.Substring(p, 30).Trim))
            vars.Add(SetVar("DEDCYCLES", body.Substring(p + 30, 2) & "-" & body.Substring(p + 32, 2)))
            Return ""
        End Function

        ''' <summary>VLD500/510: the title and cycles into vars, or the reason to refuse the job.</summary>
        Private Shared Function ReadPrelist(ByVal body As String, ByVal qdbi As Boolean, ByVal vars As List(Of String)) As String
            If body.Length < 30 Then Return "Report request has no title"
            Dim rest As String = body.Substring(30)
            Dim cycles As New List(Of String)
            If Not qdbi Then
                If rest.Length <> 8 Then Return "Report request has " & (80 + body.Length) & " characters; the layout has 118"
                If rest.Trim <> "" Then cycles.Add(rest)
            Else
                While rest.Length >= 8 AndAlso cycles.Count < 20
                    cycles.Add(rest.Substring(0, 8))
                    rest = rest.Substring(8)
                End While
                If Not (rest = "//" OrElse (rest = "" AndAlso cycles.Count = 20)) Then Return "Report request's cycle list is not ended by //"
            End If
            If cycles.Count = 0 Then Return "No payroll cycle requested"
            vars.Add(SetVar("TITLE", body.Substring(0, 30).Trim))
            For i As Integer = 0 To cycles.Count - 1
                Dim c As String = cycles(i)
                If c.Substring(0, 2).Trim <> "" AndAlso Not IsMonth(c.Substring(0, 2)) Then Return "Cycle " & (i + 1) & " month " & c.Substring(0, 2) & " is not valid"
                vars.Add(SetVar("CYCLE" & (i + 1), "MONTH " & c.Substring(0, 2) & " YEAR " & c.Substring(2, 2) & " FROM " & c.Substring(4, 2) & " TO " & c.Substring(6, 2)))
            Next
            Return ""
        End Function

        Friend Shared Function CheckPayrollFiles(ByVal proxy As TELTANORSocketProxy, ByVal cmd As ServerCommandInfo) As Reply
            Dim req As String = If(cmd.Data, "")
            Dim count As Integer
            If Not Integer.TryParse(Left(req, 2), count) OrElse count = 0 Then Return New Reply("04", "No payroll files named")
            Dim check As New System.Text.StringBuilder(req.Substring(0, 2))
            For i As Integer = 0 To count - 1
                Dim name As String = Mid(req, 3 + i * 11, 10).PadRight(10)
                check.Append(name).Append(If(HistoryFileOnFile(name.Trim, TELTANORClass.UserDiNo), "Y", "N"))
            Next
            Dim reply As New Reply("03", "")
            reply.Records.Add(check.ToString)
            reply.RecSize = check.Length
            Return reply
        End Function

        Friend Shared Function SubmitSTRSorPERS(ByVal proxy As TELTANORSocketProxy, ByVal cmd As ServerCommandInfo) As Reply
            Dim req As String = If(cmd.Data, "")
            If req.Length < 73 Then Return New Reply("04", "Job request is too short")
            Dim streamFile As String = req.Substring(11, 30).Trim
            If streamFile = "" Then Return New Reply("04", "A job stream file is required")
            Dim width As Integer = If(proxy.ServerDataType.Trim = "MPE", 6, 10)
            Dim files As New List(Of String)
            For p As Integer = 73 To req.Length - 1 Step width
                files.Add(Mid(req, p + 1, width).Trim.ToUpper)
            Next
            If files.Count = 0 Then Return New Reply("04", "No payroll files named")
            Dim district As String = req.Substring(0, 3)
            For Each f As String In files
                If Not HistoryFileOnFile(f, district) Then Return New Reply("04", "Payroll file " & f & " is not on file for district " & district)
            Next
            Dim strs As Boolean = req.Substring(53, 16).Trim <> ""
            Dim system As String = If(strs, "STRS", "PERS")
            Dim job As String = NextJobNumber()
            Dim script As New List(Of String) From {
                "!JOB LOAD" & system & "," & TELTANORClass.UserName & ".HRE",
                "!COMMENT " & job & " Load " & system & " from payroll",
                "!COMMENT DISTRICT " & district & " YEAR " & req.Substring(3, 4) & " SITE " & req.Substring(7, 4),
                SetVar("REPORTPERIOD", req.Substring(43, 2) & "/" & req.Substring(41, 2))}
            If strs Then
                script.Add(SetVar("EARNINGS", req.Substring(45, 6) & "-" & req.Substring(51, 6)))
                script.Add(SetVar("ARREARS", req.Substring(57, 6) & "-" & req.Substring(63, 6)))
            Else
                script.Add(SetVar("EARNINGS", req.Substring(45, 2) & "/" & req.Substring(47, 2)))
                script.Add(SetVar("ARREARS", req.Substring(49, 2) & "/" & req.Substring(51, 2)))
            End If
            script.Add(SetVar("MTCSTATUS", req.Substring(71, 1).Trim))
            script.Add(SetVar("FILES", String.Join(",", files)))
            script.Add("!STREAM " & streamFile)
            script.Add("!EOJ")
            Return ScriptReply(proxy, job, script)
        End Function

        ''' <summary>"03" with the script as records cut or filled to the server's record length.</summary>
        Private Shared Function ScriptReply(ByVal proxy As TELTANORSocketProxy, ByVal info As String, ByVal script As List(Of String)) As Reply
            Dim reply As New Reply("03", info)
            reply.RecSize = If(proxy.ServerDataType = "MPE", 72, 128)
            For Each line As String In script
                reply.Records.Add(Left(line, reply.RecSize).PadRight(reply.RecSize))
            Next
            Return reply
        End Function

        Private Shared Function SetVar(ByVal name As String, ByVal value As String) As String
            Return "!SETVAR " & name & " """ & value & """"
        End Function

        Private Shared Function IsMonth(ByVal mm As String) As Boolean
            Dim m As Integer
            Return Integer.TryParse(mm, m) AndAlso m >= 1 AndAlso m <= 12
        End Function

        Private Shared Function DistrictOnFile(ByVal district As String) As Boolean
            Return StandInData.ReadTable("perpay.district").Any(Function(r) SameNumber(r("No"), district))
        End Function

        Private Shared Function HistoryFileOnFile(ByVal name As String, ByVal district As String) As Boolean
            Return name <> "" AndAlso StandInData.ReadTable("histfiles").Any(Function(r) String.Equals(r("Name").Trim, name, StringComparison.OrdinalIgnoreCase) AndAlso SameNumber(r("District"), district))
        End Function

        ''' <summary>The next job number from the counter in the data folder.</summary>
        Private Shared Function NextJobNumber() As String
            Dim counter As Dictionary(Of String, String) = StandInData.ReadPairs("jobcounter")
            Dim last As Integer = 0
            If counter.ContainsKey("LastJob") Then Integer.TryParse(counter("LastJob").Trim, last)
            counter("LastJob") = (last + 1).ToString
            StandInData.WritePairs("jobcounter", counter)
            Return "J" & (last + 1).ToString("0000000")
        End Function

    End Class

End Namespace
