' Placeholder until the jobs work lands.
Namespace TELTANORSystem.TELTANORNetBase
    Public Module PresetPlaceholder
        Public PresetSystem As Object
        Public Preset As New PresetStore
    End Module
    Public Class PresetStore
        Public Sub AddBulkTagValue(ByVal t As String, ByVal v As String, ByVal f As Boolean) : End Sub
        Public Sub SaveBulkTags(ByVal p As Object, ByVal a As String, ByVal b As String, ByVal c As String) : End Sub
        Public Function GetBulkTags(ByVal p As Object, ByVal a As String, ByVal b As String, ByVal c As String) As Boolean
            Return False
        End Function
        Public Function BulkTagsValue(ByVal t As String, Optional ByVal d As String = "") As String
            Return d
        End Function
    End Class
End Namespace
