Imports TELTANORSystem.TELTANORNetBase
Imports TELTANORSystem.ConstantsAndStructures.TELTANORDataStructures

''' <summary>
''' Voluntary deduction numbers and names from the server (command 11 01 00; one "VdNo|Name" record
''' each), keyed by the VdNo text as VOL_DED_PAYMENT.VdNo carries it.
''' </summary>
Public Class VolDedInfo

    Public Event NotifyIDtoNameUpdated()

    Private _IDtoNameHash As New Hashtable

    Public ReadOnly Property IDtoNameHash() As Hashtable
        Get
            Return _IDtoNameHash
        End Get
    End Property

    Public Sub GetIDtoNameHash(ByVal socket As TELTANORSocketProxy)
        ' Caching must be on and the cache emptied before sending; otherwise Records would miss
        ' this reply's records or still hold an earlier request's.
        _SCB.Caching = MySocketCallBack.CACHING_MODE.CACHE_RECORDS
        _SCB.ResetRecords()
        ' ProcessIDtoName removes this handler when it runs, so each call handles exactly one
        ' reply.
        AddHandler _SCB.NotifyReceiveComplete, AddressOf ProcessIDtoName
        socket.TaskInfo = New ServerTaskInfo("HRE", "HRVLD", "GENERAL")
        socket.SendCommand("11", "01", "00", "")
    End Sub

    Private Sub ProcessIDtoName(ByVal sender As Object, ByRef MH As TELTANORSocketProxy.MessageHeaderNET, ByVal strInfo As String, ByVal ServerReqStatus As TELTANORSocketProxy.ServerRequestStatus)
        RemoveHandler _SCB.NotifyReceiveComplete, AddressOf ProcessIDtoName
        ' A fresh table replaces the old one, so a reply whose status is not "03" leaves the table
        ' empty.
        _IDtoNameHash = New Hashtable
        If MH.strStatus = "03" Then
            For Each rec As String In _SCB.Records
                Dim parts() As String = rec.Split("|"c)
                ' The record "00123|UNION DUES" maps key "00123" to "UNION DUES"; a repeated key
                ' keeps the last name.
                _IDtoNameHash(parts(0)) = parts(1)
            Next
        End If
        ' Raised whether or not the reply succeeded, so listeners must check the table.
        RaiseEvent NotifyIDtoNameUpdated()
    End Sub

End Class
