<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ucVLD500
    Inherits System.Windows.Forms.UserControl

    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lblSlash20 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYr20 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo20 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblDash20 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtTo20 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtFrom20 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblSlash18 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYr18 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo18 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblDash18 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtTo18 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtFrom18 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblSlash16 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYr16 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo16 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblDash16 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtTo16 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtFrom16 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblSlash14 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYr14 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo14 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblDash14 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtTo14 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtFrom14 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblSlash12 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYr12 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo12 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblDash12 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtTo12 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtFrom12 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblSlash10 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYr10 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo10 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblDash10 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtTo10 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtFrom10 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblSlash8 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYr8 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo8 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblDash8 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtTo8 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtFrom8 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblSlash6 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYr6 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo6 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblDash6 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtTo6 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtFrom6 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblSlash4 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYr4 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo4 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblDash4 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtTo4 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtFrom4 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblCycle2 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents lblSlash2 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYr2 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo2 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblMoYr2 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents lblDash2 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtTo2 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtFrom2 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblSlash19 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYr19 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo19 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblDash19 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtTo19 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtFrom19 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblSlash17 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYr17 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo17 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblDash17 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtTo17 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtFrom17 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblSlash15 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYr15 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo15 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblDash15 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtTo15 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtFrom15 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblSlash13 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYr13 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo13 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblDash13 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtTo13 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtFrom13 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblSlash11 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYr11 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo11 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblDash11 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtTo11 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtFrom11 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblSlash9 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYr9 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo9 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblDash9 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtTo9 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtFrom9 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblSlash7 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYr7 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo7 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblDash7 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtTo7 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtFrom7 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblSlash5 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYr5 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo5 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblDash5 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtTo5 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtFrom5 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblSlash3 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYr3 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo3 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblDash3 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtTo3 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtFrom3 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblCycle1 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents lblSlash1 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYr1 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo1 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblMoYr1 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents lblDash1 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtTo1 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtFrom1 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtReptTitle As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblReptTitle As TELTANORSystem.GUI.Controls.TELTANORLabel

End Class
