' Sets up and resets an input control. On load it puts "00" in qtxtCycleP, narrows qtxtBenHistFile
' when the server data type is "QDBI", and fills two Yes/No dropdowns. ClearFields depends on that
' fill having run, because it resets each dropdown to entry 0 instead of rebuilding the lists.
Partial Public Class ucVLD011
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents TeltanorLabel24 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel17 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel18 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel19 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel20 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel21 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel22 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel16 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel15 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel14 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel13 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel12 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel11 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel8 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel9 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel10 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel7 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel6 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel5 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel4 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel2 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel26 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel1 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel36 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel37 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel23 As TELTANORSystem.GUI.Controls.TELTANORLabel

    Private Sub ucVLD011_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' ClearFields never touches qtxtCycleP, so this "00" (or whatever the user typed) survives
        ' a clear.
        qtxtCycleP.Text = "00"

        ' Only an exact match changes the box: input is then capped at 8 characters and the box is
        ' 67 pixels wide. Otherwise the designer's settings stay.
        If _MySocketProxy.ServerDataType = "QDBI" Then
            qtxtBenHistFile.MaxLength = 8
            qtxtBenHistFile.Width = 67
        End If

        ' Must run before ClearFields is called, because ClearFields selects index 0 and needs
        ' these entries to exist.
        LoadHardCodedDropDowns()
    End Sub

    Private Sub LoadHardCodedDropDowns()
        ' Clearing first keeps repeated calls from piling up entries. Each box always ends with
        ' three entries: a blank pair, then "Yes" paired with "Y", then "No" paired with "N".
        qcmbLoadEmployeeVD.Clear()
        qcmbLoadEmployeeVD.AddItem("", "")
        qcmbLoadEmployeeVD.AddItem("Yes", "Y")
        qcmbLoadEmployeeVD.AddItem("No", "N")
        ' Index 0 is the blank entry, so neither Yes nor No starts out selected.
        qcmbLoadEmployeeVD.SelectedIndex = 0

        qcmbLoadEmployerVD.Clear()
        qcmbLoadEmployerVD.AddItem("", "")
        qcmbLoadEmployerVD.AddItem("Yes", "Y")
        qcmbLoadEmployerVD.AddItem("No", "N")
        qcmbLoadEmployerVD.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Leaves the dropdown lists and qtxtBenHistFile's length cap as loaded, and empties only
    ''' values.
    ''' </summary>
    Friend Sub ClearFields()
        qtxtBenHistFile.Clear()

        ' Going back to the blank entry, rather than clearing the list, keeps the three loaded
        ' choices available.
        qcmbLoadEmployeeVD.SelectedIndex = 0

        qcmbLoadEmployerVD.SelectedIndex = 0

        qtxtProcMonth.Clear()
        qtxtProcYear.Clear()
        ' Row B and rows 0 through 9 each have a cycle, month and year box, so these lines empty
        ' 33 boxes in all.
        qtxtCycleB.Clear()
        qtxtMoB.Clear()
        qtxtYearB.Clear()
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
        ' The last three boxes are emptied too, so no value from a previous entry carries into the
        ' next one.
        qtxtBxRpTitle.Clear()
        qtxtDedProcFrom.Clear()
        qtxtDedProcTo.Clear()

    End Sub

End Class
