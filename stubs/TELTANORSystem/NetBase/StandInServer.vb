' Stand-in for the missing TELTANOR binary socket server: answers each command in process from
' the data folder (StandInData).
'
' Commands (module, MOSys PoSys Func: payload -> reply):
'   HRVLD  11 01 00: none -> one record per voluntary deduction, "VdNo|Name"; "03", or "04" when
'          there are none. The other commands are documented in the partial files beside this one.
Imports TELTANORSystem.ConstantsAndStructures.TELTANORDataStructures

Namespace TELTANORSystem.TELTANORNetBase

    Partial Public Class StandInServer

        ''' <summary>A reply: records first, then the final status and text.</summary>
        Public Class Reply
            Public Status As String
            Public Info As String
            Public RecSize As Integer
            Public Records As New List(Of String)

            Public Sub New(ByVal status As String, ByVal info As String)
                Me.Status = status
                Me.Info = info
            End Sub
        End Class

        Friend Shared Function Execute(ByVal proxy As TELTANORSocketProxy, ByVal cmd As ServerCommandInfo) As Reply
            Dim code As String = cmd.MOSys & cmd.POSys & cmd.Func
            Select Case Trim(cmd.TaskInfo.Task_Module) & ":" & code
                Case "HRXSUB:040100" : Return SubmitReport(proxy, cmd)
                Case "HRVLD:070200" : Return CheckPayrollFiles(proxy, cmd)
                Case "HRVLD:020100" : Return SubmitSTRSorPERS(proxy, cmd)
                Case "HRVLD:120200" : Return OdometerCheck(proxy, cmd)
                Case "HRVLD:110100" : Return VolDedList(proxy, cmd)
            End Select
            If Trim(cmd.TaskInfo.Task_Module) = "HRVLD" AndAlso cmd.MOSys = "10" Then Return Payments(proxy, cmd)
            Return New Reply("05", "Unknown command " & code & " for module " & cmd.TaskInfo.Task_Module)
        End Function

        Friend Shared Function VolDedList(ByVal proxy As TELTANORSocketProxy, ByVal cmd As ServerCommandInfo) As Reply
            Dim reply As New Reply("03", "")
            For Each row As Dictionary(Of String, String) In StandInData.ReadTable("voldeds")
                reply.Records.Add(row("VdNo") & "|" & row("Name"))
            Next
            If reply.Records.Count = 0 Then reply.Status = "04" : reply.Info = "No voluntary deductions on file"
            Return reply
        End Function

    End Class

End Namespace
