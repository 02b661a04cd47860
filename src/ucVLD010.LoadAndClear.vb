' Part of a user control that sets its starting field state when it loads and can reset its inputs
' later. On Load it presets the P cycle box to "00", narrows the history-file box when the socket
' proxy reports server data type "QDBI", then fills three yes/no drop-downs. ClearFields later
' resets those drop-downs to their blank first entry and empties the text boxes, so it depends on
' Load having filled the lists first.
Imports TELTANORSystem
Imports TELTANORSystem.DataAccess
Imports TELTANORSystem.BusinessLogic
Imports TELTANORSystem.GUI.Controls
Imports TELTANORSystem.Utilities


Partial Public Class ucVLD010
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents TeltanorLabel31 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel32 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel33 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel34 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel35 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel36 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel37 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel23 As TELTANORSystem.GUI.Controls.TELTANORLabel

    Private Sub ucVLD010_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        qtxtCycleP.Text = "00"
        ' Only an exact "QDBI" match changes the box; any other server data type keeps the
        ' designer's length and width.
        If _MySocketProxy.ServerDataType = "QDBI" Then
            qtxtPYHistFile.MaxLength = 8
            qtxtPYHistFile.Width = 67
        End If
        ' Each list must be filled before any code sets SelectedIndex to 0, or index 0 would not
        ' exist.
        LoadHardCodedDropDowns()
    End Sub

    Private Sub LoadHardCodedDropDowns()
        qcmbLoadEmployeeVD.Clear()
        ' The blank entry at index 0 is the default selection, so nothing is chosen until the user
        ' picks "Y" or "N".
        qcmbLoadEmployeeVD.AddItem("", "")
        qcmbLoadEmployeeVD.AddItem("Yes", "Y")
        qcmbLoadEmployeeVD.AddItem("No", "N")
        qcmbLoadEmployeeVD.SelectedIndex = 0

        qcmbLoadEmployerVD.Clear()
        qcmbLoadEmployerVD.AddItem("", "")
        qcmbLoadEmployerVD.AddItem("Yes", "Y")
        qcmbLoadEmployerVD.AddItem("No", "N")
        qcmbLoadEmployerVD.SelectedIndex = 0

        qcbmLoadStatDed.Clear()
        qcbmLoadStatDed.AddItem("", "")
        qcbmLoadStatDed.AddItem("Yes", "Y")
        qcbmLoadStatDed.AddItem("No", "N")
        qcbmLoadStatDed.SelectedIndex = 0
    End Sub

    Friend Sub ClearFields()
        qtxtPYHistFile.Clear()
        ' These lines only reselect index 0; they do not refill the lists.
        qcmbLoadEmployeeVD.SelectedIndex = 0
        qcmbLoadEmployerVD.SelectedIndex = 0
        qcbmLoadStatDed.SelectedIndex = 0
        ' qtxtCycleP is left out of this reset, so its "00" from Load stays.
        qtxtProcMonth.Clear()
        qtxtProcYear.Clear()
        qtxtCycleB.Clear()
        qtxtMoB.Clear()
        qtxtYearB.Clear()
        ' Cycle, month and year boxes come in sets numbered 0 to 9, plus the B set above, and all
        ' are emptied.
        qtxtCycle0.Clear()
        qtxtMo0.Clear()
        qtxtYear0.Clear()
        qtxtCycle1.Clear()
        qtxtMo1.Clear()
        qtxtYear1.Clear()
        qtxtCycle2.Clear()
        qtxtMo2.Clear()
        qtxtYear2.Clear()
        qtxtCycle3.Clear()
        qtxtMo3.Clear()
        qtxtYear3.Clear()
        qtxtCycle4.Clear()
        qtxtMo4.Clear()
        qtxtYear4.Clear()
        qtxtCycle5.Clear()
        qtxtMo5.Clear()
        qtxtYear5.Clear()
        qtxtCycle6.Clear()
        qtxtMo6.Clear()
        qtxtYear6.Clear()
        qtxtCycle7.Clear()
        qtxtMo7.Clear()
        qtxtYear7.Clear()
        qtxtCycle8.Clear()
        qtxtMo8.Clear()
        qtxtYear8.Clear()
        qtxtCycle9.Clear()
        qtxtMo9.Clear()
        qtxtYear9.Clear()
        qtxtBxRpTitle.Clear()
        qtxtDedProcFrom.Clear()
        qtxtDedProcTo.Clear()
    End Sub

End Class
