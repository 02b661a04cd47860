Imports TELTANORSystem.ConstantsAndStructures.TELTANORDataStructures
Imports TELTANORSystem.TELTANORNetBase
Public Class OdoCheck
  ''' <summary>
  ''' Shared rather than per instance, so every OdoCheck sees and clears the same busy flags that
  ''' ValidateOdoRec waits on.
  ''' </summary>
  Private Shared _IsSearching As Boolean
  Private Shared _IsProcessing As Boolean
  Private _HasOdo As Boolean = False

  Public Event OdoRecCheckDone()

  Public ReadOnly Property HasOdo() As Boolean
    Get
      Return _HasOdo
    End Get
  End Property

  ''' <summary>
  ''' Blocks the caller until the server answers. It subscribes the three handlers, sends the check
  ''' request, then pumps window messages until one handler clears _IsProcessing. Callers can read
  ''' HasOdo afterwards or listen for OdoRecCheckDone.
  ''' </summary>
  Protected Friend Sub ValidateOdoRec()
    _SCB.Caching = MySocketCallBack.CACHING_MODE.CACHE_RECORDS
    _SCB.ResetRecords()
    _SCB.SuppressStatus = True
    AddHandler _SCB.NotifyReceiveComplete, AddressOf ProcessOdoRecCheck
    AddHandler _SCB.NotifyServerTimeout, AddressOf HandleTimeout
    AddHandler _SCB.NotifyErrorInfo, AddressOf HandleError
    ' Reset before sending, so the error path, the timeout path and any unlisted status code all
    ' leave HasOdo False.
    _HasOdo = False
    _MySocketProxy.TaskInfo = New ServerTaskInfo("HRE", "HRVLD", "GENERAL") 'define task
    _IsProcessing = True
    _IsSearching = False
    _MySocketProxy.SendCommand("12", "02", "00", "")
    ' Application.DoEvents keeps the UI thread processing messages, so the socket callbacks can
    ' arrive while this method waits.
    Do While _IsSearching : Application.DoEvents() : Loop
    Do While _IsProcessing : Application.DoEvents() : Loop
  End Sub

  Private Sub ProcessOdoRecCheck(ByVal sender As Object, ByRef MH As TELTANORSocketProxy.MessageHeaderNET, ByVal strInfo As String, ByVal ServerReqStatus As TELTANORSocketProxy.ServerRequestStatus)
    ' Unsubscribing first keeps a later notification from the shared _SCB from reaching this
    ' instance again.
    RemoveHandlers()
    _IsProcessing = True
    _IsSearching = False
    ' Only status 03 sets HasOdo True. Statuses 04, 05 and 06 also tell the user why, and any
    ' other code leaves it False.
    Select Case MH.strStatus
      Case "03" 'has records
        _HasOdo = True
      Case "04" 'no records
        _HasOdo = False
        MsgBox(strInfo, vbExclamation, TELTANORGlobal.ApplicationFriendlyName & " - Add Not Allowed")
      Case "05", "06" 'server errors
        _HasOdo = False
        MsgBox("Problem encountered with odometer check." & Chr(13) + Chr(10) & "The server returned the following message: " & strInfo, vbExclamation, TELTANORGlobal.ApplicationFriendlyName & " - Operation Failed")
    End Select
    _mainForm.DisplayStatus("")

    Call TELTANORGlobal.CloseProgress()
    ' Clearing the flag releases the wait loop in ValidateOdoRec; the event is raised after that.
    _IsProcessing = False
    RaiseEvent OdoRecCheckDone()
  End Sub

  Private Sub HandleError(ByVal sender As Object, ByRef errnum As Integer, ByVal errdesc As String)
    RemoveHandlers()
    _HasOdo = False
    _IsSearching = False
    _IsProcessing = False
    _mainForm.DisplayStatus("Error " & errnum.ToString & " returned from server: " & errdesc)
    RaiseEvent OdoRecCheckDone()
  End Sub

  Private Sub HandleTimeout(ByVal sender As Object)
    RemoveHandlers()
    _HasOdo = False
    _IsSearching = False
    _IsProcessing = False
    _mainForm.DisplayStatus("Error: Application timed out while performing odometer check with the server.")
    RaiseEvent OdoRecCheckDone()
  End Sub

  ''' <summary>
  ''' Each removal has its own Try, so a failure on one still lets the others be removed.
  ''' </summary>
  Private Sub RemoveHandlers()
    Try
      RemoveHandler _SCB.NotifyReceiveComplete, AddressOf ProcessOdoRecCheck
    Catch ex As Exception
    End Try
    Try
      RemoveHandler _SCB.NotifyErrorInfo, AddressOf HandleError
    Catch ex2 As Exception
    End Try
    Try
      RemoveHandler _SCB.NotifyServerTimeout, AddressOf HandleTimeout
    Catch ex2 As Exception
    End Try
  End Sub

End Class
