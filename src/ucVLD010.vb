<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ucVLD010
    Inherits System.Windows.Forms.UserControl
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so code that reads it before anything assigns
    ''' it can call string members without a null check.
    ''' </summary>
    Friend retrieve As String = ""

    ''' <summary>
    ''' Add any setup after InitializeComponent, because the control fields below hold Nothing until
    ''' they are assigned.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base class release its own resources even if disposing the
        ' component list throws.
        Try
            ' When disposing is False the call comes from the finalizer, where other managed
            ' objects may already be gone, so the component list is only touched on an explicit
            ' Dispose. It stays Nothing when no component needed it.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents QssLabel1 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel26 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel2 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel3 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel4 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel5 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel6 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel7 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel8 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel9 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel10 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel11 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel12 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel13 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel14 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel15 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel16 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel17 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel18 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel19 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel20 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel21 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel22 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel24 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel25 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel27 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel28 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel29 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel30 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents qtxtYear0 As QSSSystem.GUI.Controls.QSSTextBox
    Friend WithEvents qtxtMo0 As QSSSystem.GUI.Controls.QSSTextBox
    Friend WithEvents qtxtCycle0 As QSSSystem.GUI.Controls.QSSTextBox
    Friend WithEvents QssLabel31 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents qtxtYearB As QSSSystem.GUI.Controls.QSSTextBox
    Friend WithEvents qtxtMoB As QSSSystem.GUI.Controls.QSSTextBox
    Friend WithEvents qtxtCycleB As QSSSystem.GUI.Controls.QSSTextBox
    Friend WithEvents QssLabel32 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents qtxtYear1 As QSSSystem.GUI.Controls.QSSTextBox
    Friend WithEvents qtxtMo1 As QSSSystem.GUI.Controls.QSSTextBox
    Friend WithEvents qtxtCycle1 As QSSSystem.GUI.Controls.QSSTextBox
    Friend WithEvents QssLabel33 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents qtxtYear7 As QSSSystem.GUI.Controls.QSSTextBox
    Friend WithEvents qtxtMo7 As QSSSystem.GUI.Controls.QSSTextBox
    Friend WithEvents qtxtCycle7 As QSSSystem.GUI.Controls.QSSTextBox
    Friend WithEvents QssLabel34 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents qtxtYear3 As QSSSystem.GUI.Controls.QSSTextBox
    Friend WithEvents qtxtMo3 As QSSSystem.GUI.Controls.QSSTextBox
    Friend WithEvents qtxtCycle3 As QSSSystem.GUI.Controls.QSSTextBox
    Friend WithEvents QssLabel35 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents qtxtYear5 As QSSSystem.GUI.Controls.QSSTextBox
    Friend WithEvents qtxtMo5 As QSSSystem.GUI.Controls.QSSTextBox
    Friend WithEvents qtxtCycle5 As QSSSystem.GUI.Controls.QSSTextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents QssLabel36 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel37 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents qtxtDedProcTo As QSSSystem.GUI.Controls.QSSTextBox
    Friend WithEvents qtxtDedProcFrom As QSSSystem.GUI.Controls.QSSTextBox
    Friend WithEvents qtxtBxRpTitle As QSSSystem.GUI.Controls.QSSTextBox
    Friend WithEvents QssLabel23 As QSSSystem.GUI.Controls.QSSLabel
End Class
