' Stand-in for the missing TELTANOR framework: the binary socket client, in process, and the
' callback interfaces the application implements.
Imports TELTANORSystem.ConstantsAndStructures.TELTANORDataStructures

Namespace TELTANORSystem.TELTANORNetBase

    Public Interface ISocketCallBack
        Sub OnProcessCommand(ByVal sender As Object, ByRef MH As TELTANORSocketProxy.MessageHeaderNET, ByVal strInfo As String, ByVal status As TELTANORSocketProxy.ServerRequestStatus)
        Sub OnReceiveComplete(ByVal sender As Object, ByRef MH As TELTANORSocketProxy.MessageHeaderNET, ByVal strInfo As String, ByVal status As TELTANORSocketProxy.ServerRequestStatus)
        Sub OnServerTimeout(ByVal sender As Object)
        Sub OnErrorInfo(ByVal sender As Object, ByRef errNum As Integer, ByVal errDesc As String)
    End Interface

    Public Interface IXDSCallBack
        Sub OnDoneGettingMF(ByVal sender As Object)
        Sub OnDoneGettingSettings(ByVal sender As Object, ByVal settingsEntry() As QSSXDSProxy.SettingsEntryNET)
    End Interface

    Public Interface IServerStatusCallBack
        Sub OnStartProgress(ByVal sender As Object)
        Sub OnProgress(ByVal sender As Object, ByVal progress As Integer, ByVal msg As String)
        Sub OnCloseProgress(ByVal sender As Object)
    End Interface

    Public Interface IServerTimerCallBack
    End Interface

    ''' <summary>
    ''' Hands each command to StandInServer and delivers the reply on the callback object the proxy
    ''' was made with: every record as an interim "02" OnProcessCommand, then the final status as
    ''' OnProcessCommand and OnReceiveComplete.
    ''' </summary>
    Public Class TELTANORSocketProxy

        Public Structure MessageHeaderNET
            Public strStatus As String
            Public strRec_Size As String
        End Structure

        Public Enum ServerRequestStatus
            RecordReceived
            RequestComplete
        End Enum

        Private ReadOnly _CallBack As ISocketCallBack
        Private ReadOnly _StatusCallBack As IServerStatusCallBack

        Public Property TaskInfo As ServerTaskInfo
        Public ReadOnly Property ServerDataType As String

        Friend Sub New(ByVal name As String, ByVal taskInfo As ServerTaskInfo, ByVal callBack As ISocketCallBack, ByVal statusCallBack As IServerStatusCallBack)
            Me.TaskInfo = taskInfo
            _CallBack = callBack
            _StatusCallBack = statusCallBack
            ServerDataType = StandInData.UserValue("ServerDataType")
            If ServerDataType = "" Then ServerDataType = "QDBI"
        End Sub

        ''' <summary>A further connection; the server's address and port come from the stand-in's settings.</summary>
        Public Shared Function GetAdditionalSocket(ByVal name As String, ByVal taskInfo As ServerTaskInfo, ByVal ip As String, ByVal port As String, ByVal callBack As ISocketCallBack) As TELTANORSocketProxy
            Return New TELTANORSocketProxy(name, taskInfo, callBack, Nothing)
        End Function

        Public Sub SendCommand(ByVal moSys As String, ByVal poSys As String, ByVal func As String, ByVal data As String)
            SendCommand(New ServerCommandInfo(TaskInfo, moSys, poSys, func, "N", data))
        End Sub

        Public Sub SendCommand(ByVal command As ServerCommandInfo)
            If _StatusCallBack IsNot Nothing Then _StatusCallBack.OnStartProgress(Me)
            Dim reply As StandInServer.Reply = StandInServer.Execute(Me, command)
            Dim MH As New MessageHeaderNET With {.strStatus = "02", .strRec_Size = reply.RecSize.ToString}
            For i As Integer = 0 To reply.Records.Count - 1
                If _StatusCallBack IsNot Nothing Then _StatusCallBack.OnProgress(Me, CInt((i + 1) * 100 / reply.Records.Count), "")
                _CallBack.OnProcessCommand(Me, MH, reply.Records(i), ServerRequestStatus.RecordReceived)
            Next
            MH.strStatus = reply.Status
            _CallBack.OnProcessCommand(Me, MH, reply.Info, ServerRequestStatus.RequestComplete)
            _CallBack.OnReceiveComplete(Me, MH, reply.Info, ServerRequestStatus.RequestComplete)
            If _StatusCallBack IsNot Nothing Then _StatusCallBack.OnCloseProgress(Me)
        End Sub

    End Class

End Namespace
