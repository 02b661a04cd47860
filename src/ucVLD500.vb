' Clears the VLD500 report inputs reached through frmReport: the title box and the month, year,
' from and to text boxes numbered 1 through 20 in GroupBox1.
Imports TELTANORSystem
Imports TELTANORSystemDatabases
Imports TELTANORSystem.GUI.Controls

Partial Public Class ucVLD500
    Inherits System.Windows.Forms.UserControl

#Region " Declarations "

#End Region

#Region " Clear Fields "

    Friend Sub ClearFields()
        frmReport.VLD500.qtxtReptTitle.Clear()
        For i As Integer = 1 To 20
            ' The four clears for each number share one Try, so a missing or non-TELTANORTextBox
            ' control skips that number's remaining boxes, and the loop moves on to the next
            ' number.
            Try
                CType(frmReport.VLD500.GroupBox1.Controls("qtxtMo" & i.ToString), TELTANORTextBox).Clear()
                CType(frmReport.VLD500.GroupBox1.Controls("qtxtYr" & i.ToString), TELTANORTextBox).Clear()
                CType(frmReport.VLD500.GroupBox1.Controls("qtxtFrom" & i.ToString), TELTANORTextBox).Clear()
                CType(frmReport.VLD500.GroupBox1.Controls("qtxtTo" & i.ToString), TELTANORTextBox).Clear()
            Catch ex As Exception
                ex.ToString()
            End Try
        Next
    End Sub

#End Region

End Class
