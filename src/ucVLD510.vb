' Declares the designer half of a Windows Forms user control that holds a report title field and
' numbered groups of input fields. Each group pairs a From and a To text box separated by a dash
' label, and most groups add a month and a year text box separated by a slash label. The
' constructor builds the control through InitializeComponent, and Dispose releases the designer
' component container before handing off to the base class. The controls are Friend WithEvents
' fields, so handlers declared with Handles clauses in any part of this partial class can bind to
' their events.
Imports TELTANORSystem.Shared
Imports TELTANORSystem.GUI
Imports TELTANORSystem.GUI.Controls.TELTANORTextBox
Imports TELTANORSystem.FunctionsVLD
Imports TELTANORSystem.ConstantsVLD
Imports TELTANORSystem.DataObjectsVLD
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ucVLD510
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' InitializeComponent has to run first: until something assigns them, every control field
    ''' below is Nothing, and touching one would throw a NullReferenceException.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure MyBase.Dispose runs even if disposing the component container
        ' throws, so the base control's own cleanup is never skipped.
        Try
            ' Managed components are released only when disposing is True, meaning an explicit
            ' Dispose call; on the finalizer path (False) they may already have been collected.
            ' The Nothing check covers the case where no container was ever assigned.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Group suffixes are odd numbers from 1 to 17. Group 17 declares From, To, dash and month
    ''' controls but no year box or slash label.
    ''' </summary>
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
    ''' <summary>
    ''' lblCycle1 and lblMoYr1 are declared only for group 1, unlike the dash labels repeated in
    ''' every group.
    ''' </summary>
    Friend WithEvents lblCycle1 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents lblSlash1 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYr1 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo1 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblMoYr1 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents lblDash1 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtTo1 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtFrom1 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    ''' <summary>
    ''' The report title box and its label stand apart from the numbered groups and carry no group
    ''' suffix.
    ''' </summary>
    Friend WithEvents qtxtReptTitle As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents lblReptTitle As TELTANORSystem.GUI.Controls.TELTANORLabel

End Class
