' Clears the report title and the month, year, from and to boxes for rows 1 to 20 on frmReport's
' VLD510 control.
Imports TELTANORSystem

Partial Public Class ucVLD510
    Inherits System.Windows.Forms.UserControl

#Region "Methods"
    Friend Sub ClearFields()
        frmReport.VLD510.qtxtReptTitle.Clear()
        ' Boxes are found by name plus row number, so "qtxtMo3" is the month box of row 3.
        For count As Integer = 1 To 20
            Try
                CType(frmReport.VLD510.GroupBox1.Controls("qtxtMo" & count.ToString), TELTANORSystem.GUI.Controls.TELTANORTextBox).Clear()
                CType(frmReport.VLD510.GroupBox1.Controls("qtxtYr" & count.ToString), TELTANORSystem.GUI.Controls.TELTANORTextBox).Clear()

                CType(frmReport.VLD510.GroupBox1.Controls("qtxtFrom" & count.ToString), TELTANORSystem.GUI.Controls.TELTANORTextBox).Clear()
                CType(frmReport.VLD510.GroupBox1.Controls("qtxtTo" & count.ToString), TELTANORSystem.GUI.Controls.TELTANORTextBox).Clear()
            Catch ex As Exception
                ex.ToString()
            End Try
        Next
    End Sub
#End Region
End Class
