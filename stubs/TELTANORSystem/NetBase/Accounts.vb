' Placeholder until the payments work lands.
Namespace TELTANORSystem.TELTANORNetBase
    Public Class ValidateAccount
        Public Shared ValidAccount As Boolean
        Public Shared ErrorMessage As String
        Public Shared Sub CheckAccount(ByVal d As String, ByVal y As String, ByVal a As String, ByVal f As Boolean) : End Sub
    End Class
    Public Class GLLookupWrapper
        Public Shared DontReturnAcct As Boolean
        Public Shared SessionID, UserDI, UserYR, UserSite, DATAName, AccountReturned As String
        Public Shared Function InitLookup() As Integer
            Return 0
        End Function
        Public Shared Sub ShowLookUp(ByVal o As Object) : End Sub
    End Class
End Namespace
