Partial Class ucVLD011
    Inherits System.Windows.Forms.UserControl

    Friend WithEvents TeltanorLabel35 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYear5 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo5 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtCycle5 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents TeltanorLabel34 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYear3 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo3 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtCycle3 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents TeltanorLabel33 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYear7 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo7 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtCycle7 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents TeltanorLabel32 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYear1 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo1 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtCycle1 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents TeltanorLabel31 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYearB As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMoB As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtCycleB As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents TeltanorLabel30 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYear0 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo0 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtCycle0 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents TeltanorLabel29 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYear2 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo2 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtCycle2 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents TeltanorLabel28 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYear4 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo4 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtCycle4 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents TeltanorLabel27 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYear6 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo6 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtCycle6 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents TeltanorLabel25 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYear8 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo8 As TELTANORSystem.GUI.Controls.TELTANORTextBox
End Class
