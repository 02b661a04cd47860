' Defines a Windows Forms user control whose fields hold a set of custom labels and text boxes,
' arranged as six year/month/cycle triplets, a from/to pair, a single further text box and a group
' box. Every control field is Friend and WithEvents, so handlers elsewhere in the assembly can
' attach with Handles clauses, and other code there can read or fill the boxes directly. The
' control keeps one piece of string state, retrieve, and otherwise only builds itself in New and
' releases its container in Dispose.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ucVLD010
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so reads made before any assignment still get
    ''' a string. Because it is Friend, any code in the same assembly can set or read it.
    ''' </summary>
    Friend retrieve As String = ""

    ''' <summary>
    ''' InitializeComponent is called before anything else, so the control fields below are
    ''' populated only after it returns.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes sure the base disposal still runs if disposing the components
        ' container throws.
        Try
            ' When disposing is False the call comes from finalization, so managed objects are
            ' left alone. The null check covers a control that never registered any components, in
            ' which case the container stays Nothing.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs last and in every case, so the base UserControl releases its own resources even
            ' when the branch above was skipped.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The label numbering has gaps (for example 23 is declared further down), so code that refers
    ''' to labels must use the names exactly as declared here.
    ''' </summary>
    Friend WithEvents QssLabel1 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel26 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel2 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel3 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel4 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel5 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel6 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel7 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel8 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel9 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel10 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel11 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel12 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel13 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel14 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel15 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel16 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel17 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel18 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel19 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel20 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel21 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel22 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel24 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel25 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel27 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel28 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel29 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel30 As TELTANORSystem.GUI.Controls.TELTANORLabel
    ''' <summary>
    ''' Each triplet shares a suffix (0, B, 1, 7, 3, 5) across its Year, Mo and Cycle boxes. Code
    ''' that reads one value of a set should read the matching suffix for the other two.
    ''' </summary>
    Friend WithEvents qtxtYear0 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo0 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtCycle0 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents QssLabel31 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYearB As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMoB As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtCycleB As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents QssLabel32 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYear1 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo1 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtCycle1 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents QssLabel33 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYear7 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo7 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtCycle7 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents QssLabel34 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYear3 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo3 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtCycle3 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents QssLabel35 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYear5 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo5 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtCycle5 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    ''' <summary>
    ''' GroupBox1 is a standard Windows Forms container, unlike the custom label and text box types
    ''' used elsewhere in the control.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents QssLabel36 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel37 As TELTANORSystem.GUI.Controls.TELTANORLabel
    ''' <summary>
    ''' qtxtDedProcTo and qtxtDedProcFrom form a To/From pair, and they are declared with To first.
    ''' </summary>
    Friend WithEvents qtxtDedProcTo As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtDedProcFrom As TELTANORSystem.GUI.Controls.TELTANORTextBox
    ''' <summary>
    ''' A standalone text box that stands apart from the triplets and from the From/To pair.
    ''' </summary>
    Friend WithEvents qtxtBxRpTitle As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents QssLabel23 As TELTANORSystem.GUI.Controls.TELTANORLabel
End Class
