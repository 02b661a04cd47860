' Prepares the control's text boxes once at load and offers a way to blank them later. Load seeds
' qtxtCycleP and, for a QDBI server, narrows qtxtBenHistFile; ClearFields can then be called any
' number of times.
Imports AlbeNo.EntryPoint
Partial Public Class ucVLD015
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' The Handles clause ties this to the control's Load event. Load runs once, so values set here
    ''' are not reapplied later.
    ''' </summary>
    Private Sub ucVLD015_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' ClearFields never clears qtxtCycleP, so this "00" stays after every reset.
        Me.qtxtCycleP.Text = "00"

        ' For any other ServerDataType, qtxtBenHistFile keeps its designer MaxLength and Width.
        If _MySocketProxy.ServerDataType = "QDBI" Then
            qtxtBenHistFile.MaxLength = 8
            qtxtBenHistFile.Width = 67
        End If
    End Sub

    ''' <summary>
    ''' Blanks the B set and the ten numbered sets (0 to 9) of cycle, month and year boxes, plus the
    ''' header and deduction fields. Clear removes only text, so the MaxLength and Width set at load
    ''' stay as they are.
    ''' </summary>
    Friend Sub ClearFields()
        Me.qtxtBenHistFile.Clear()
        Me.qtxtProcMonth.Clear()
        Me.qtxtProcYear.Clear()
        Me.qtxtCycleB.Clear()
        Me.qtxtMoB.Clear()
        Me.qtxtYearB.Clear()
        Me.qtxtCycle0.Clear()
        Me.qtxtMo0.Clear()
        Me.qtxtYear0.Clear()
        Me.qtxtCycle1.Clear()
        Me.qtxtMo1.Clear()
        Me.qtxtYear1.Clear()
        Me.qtxtCycle2.Clear()
        Me.qtxtMo2.Clear()
        Me.qtxtYear2.Clear()
        Me.qtxtCycle3.Clear()
        Me.qtxtMo3.Clear()
        Me.qtxtYear3.Clear()
        Me.qtxtCycle4.Clear()
        Me.qtxtMo4.Clear()
        Me.qtxtYear4.Clear()
        Me.qtxtCycle5.Clear()
        Me.qtxtMo5.Clear()
        Me.qtxtYear5.Clear()
        Me.qtxtCycle6.Clear()
        Me.qtxtMo6.Clear()
        Me.qtxtYear6.Clear()
        Me.qtxtCycle7.Clear()
        Me.qtxtMo7.Clear()
        Me.qtxtYear7.Clear()
        Me.qtxtCycle8.Clear()
        Me.qtxtMo8.Clear()
        Me.qtxtYear8.Clear()
        Me.qtxtCycle9.Clear()
        Me.qtxtMo9.Clear()
        Me.qtxtYear9.Clear()
        Me.qtxtBxRpTitle.Clear()
        Me.qtxtDedProcFrom.Clear()
        Me.qtxtDedProcTo.Clear()

    End Sub

End Class
