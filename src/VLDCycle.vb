''' <summary>One payroll cycle row of the VLD500/VLD510 report screens (two-character fields).</summary>
Public Class VLDCycle
    Public MoVal As String
    Public YrVal As String
    Public FromVal As String
    Public ToVal As String
End Class
