Imports TELTANORSystem.TELTANORNetBase

''' <summary>
''' The application's socket callback: raises the server's replies as events and, while Caching is
''' CACHE_RECORDS, keeps each record of a reply for Records().
''' </summary>
Public Class MySocketCallBack
    Implements ISocketCallBack

    ''' <summary>
    ''' Only CACHE_RECORDS makes OnProcessCommand keep record texts; with NO_CACHING the records are
    ''' passed on as events only.
    ''' </summary>
    Public Enum CACHING_MODE
        NO_CACHING
        CACHE_RECORDS
    End Enum

    ''' <summary>
    ''' Each event re-raises the matching ISocketCallBack call with the same arguments. Listeners
    ''' attach per request with AddHandler; VolDedInfo, for one, adds its handler before sending and
    ''' removes it inside the handler.
    ''' </summary>
    Public Event NotifyProcessCommand(ByVal sender As Object, ByRef MH As TELTANORSocketProxy.MessageHeaderNET, ByVal strInfo As String, ByVal ServerReqStatus As TELTANORSocketProxy.ServerRequestStatus)
    Public Event NotifyReceiveComplete(ByVal sender As Object, ByRef MH As TELTANORSocketProxy.MessageHeaderNET, ByVal strInfo As String, ByVal ServerReqStatus As TELTANORSocketProxy.ServerRequestStatus)
    Public Event NotifyServerTimeout(ByVal sender As Object)
    Public Event NotifyErrorInfo(ByVal sender As Object, ByRef lngErrorNum As Integer, ByVal strErrorInformation As String)

    ''' <summary>
    ''' Filled only by OnProcessCommand and emptied only by ResetRecords, so an earlier request's
    ''' records stay until a caller resets before sending, as VolDedInfo.GetIDtoNameHash does.
    ''' </summary>
    Private _Records As New List(Of String)

    ''' <summary>
    ''' Nothing in this class sets Caching back to NO_CACHING, so once a request turns it on it
    ''' stays on.
    ''' </summary>
    Public Property Caching As CACHING_MODE = CACHING_MODE.NO_CACHING
    ''' <summary>
    ''' Affects only the status-file line in OnErrorInfo; NotifyErrorInfo is raised either way.
    ''' </summary>
    Public Property SuppressStatus As Boolean

    ''' <summary>The cached records; a single Nothing element when there are none.</summary>
    Public ReadOnly Property Records() As String()
        Get
            ' Callers looping over this array meet that one Nothing entry, which
            ' VolDedPayment.CachedRecords filters out.
            If _Records.Count = 0 Then Return New String(0) {}
            ' ToArray returns a new array, so records added later do not show up in an array
            ' already handed out.
            Return _Records.ToArray
        End Get
    End Property

    Public Sub ResetRecords()
        _Records.Clear()
    End Sub

    Private Sub OnProcessCommand(ByVal sender As Object, ByRef MH As TELTANORSocketProxy.MessageHeaderNET, ByVal strInfo As String, ByVal status As TELTANORSocketProxy.ServerRequestStatus) Implements ISocketCallBack.OnProcessCommand
        ' The record is stored before the event is raised, so a NotifyProcessCommand handler
        ' already finds it in Records.
        If Caching = CACHING_MODE.CACHE_RECORDS AndAlso status = TELTANORSocketProxy.ServerRequestStatus.RecordReceived Then _Records.Add(strInfo)
        RaiseEvent NotifyProcessCommand(sender, MH, strInfo, status)
    End Sub

    Private Sub OnReceiveComplete(ByVal sender As Object, ByRef MH As TELTANORSocketProxy.MessageHeaderNET, ByVal strInfo As String, ByVal status As TELTANORSocketProxy.ServerRequestStatus) Implements ISocketCallBack.OnReceiveComplete
        ' Nothing is cached here; completion handlers read Records for the whole reply, as
        ' VolDedInfo.ProcessIDtoName does.
        RaiseEvent NotifyReceiveComplete(sender, MH, strInfo, status)
    End Sub

    Private Sub OnServerTimeout(ByVal sender As Object) Implements ISocketCallBack.OnServerTimeout
        RaiseEvent NotifyServerTimeout(sender)
    End Sub

    Private Sub OnErrorInfo(ByVal sender As Object, ByRef errNum As Integer, ByVal errDesc As String) Implements ISocketCallBack.OnErrorInfo
        ' For errNum 5 and errDesc "Bad" the status line reads "Error 5: Bad".
        If Not SuppressStatus Then TELTANORGlobal.AddStatus(TELTANORGlobal.StdFileNames.EXECUTEFILES, "Error " & errNum & ": " & errDesc)
        ' Raised after the status line, suppressed or not; errNum is ByRef, so a handler that
        ' changes it changes the caller's variable.
        RaiseEvent NotifyErrorInfo(sender, errNum, errDesc)
    End Sub

End Class

''' <summary>The application's XDS callback: settings and master files have arrived.</summary>
Public Class MyXDSCallBack
    Implements IXDSCallBack

    Public Event DoneGettingMF(ByVal sender As Object)
    Public Event DoneGettingSettings(ByVal sender As Object, ByVal settingsEntry() As QSSXDSProxy.SettingsEntryNET)

    Private Sub OnDoneGettingMF(ByVal sender As Object) Implements IXDSCallBack.OnDoneGettingMF
        RaiseEvent DoneGettingMF(sender)
    End Sub

    Private Sub OnDoneGettingSettings(ByVal sender As Object, ByVal settingsEntry() As QSSXDSProxy.SettingsEntryNET) Implements IXDSCallBack.OnDoneGettingSettings
        RaiseEvent DoneGettingSettings(sender, settingsEntry)
    End Sub

End Class

''' <summary>The application's server-status callback: the progress of a request.</summary>
Public Class MyServerStatusCallBack
    Implements IServerStatusCallBack

    Public Event StartProgress(ByVal sender As Object)
    Public Event Progress(ByVal sender As Object, ByVal progress As Integer, ByVal msg As String)
    Public Event CloseProgress(ByVal sender As Object)

    Private Sub OnStartProgress(ByVal sender As Object) Implements IServerStatusCallBack.OnStartProgress
        RaiseEvent StartProgress(sender)
    End Sub

    ''' <summary>
    ''' The progress value and message pass through unchanged, with no range check.
    ''' </summary>
    Private Sub OnProgress(ByVal sender As Object, ByVal progress As Integer, ByVal msg As String) Implements IServerStatusCallBack.OnProgress
        RaiseEvent Progress(sender, progress, msg)
    End Sub

    Private Sub OnCloseProgress(ByVal sender As Object) Implements IServerStatusCallBack.OnCloseProgress
        RaiseEvent CloseProgress(sender)
    End Sub

End Class

''' <summary>The application's server-timer callback; the application listens to none of its events.</summary>
Public Class MyServerTimerCallBack
    Implements IServerTimerCallBack
End Class
