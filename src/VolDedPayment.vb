' Placeholder until the payments work lands.
Public Class VolDedPayment
    Public Structure VolDedPaymentSearchParms
        Public District, VPNumFrom, VPNumTo, DatePaidFrom, DatePaidTo, WarrNumFrom, WarrNumTo, VDNumFrom, VDNumTo, AuditDateFrom, AuditDateTo, AuditID, UnpaidVP As String
    End Structure
    Public Event NotifyGetAllRecordsDone()
    Public Event NotifyRecordAdded()
    Public Event NotifyRecordDeleted()
    Public Event NotifyRecordRetrieved()
    Public Event NotifyRecordUpdated()
    Public Property SearchParms As New VolDedPaymentSearchParms
    Public Property AllRecords As DataSet
    Public Property DetailRecords As DataSet
    Public Property Requested_VolDedPayment As TELTANORSystem.Databases.GLDSYS.VOL_DED_PAYMENT
    Public Property QDBIAddVDP As TELTANORSystem.Databases.GLDSYS.VOL_DED_PAYMENT
    Public Property QDBIAddVPDetails As Collection
    Public Sub GetAllRecords(ByVal s As Object) : End Sub
    Public Sub Delete(ByVal s As Object, ByVal id As String) : End Sub
    Public Sub GetVolDedPaymentRecord(ByVal s As Object) : End Sub
    Public Sub MPEAdd(ByVal s As Object, ByVal r As Object) : End Sub
    Public Sub MPEUpdate(ByVal s As Object, ByVal r As Object) : End Sub
    Public Sub QDBIAdd(ByVal s As Object) : End Sub
    Public Sub QDBIChange(ByVal s As Object) : End Sub
End Class
