Imports QSSSystem.GUI.Controls


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ucVLD011
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Each label is followed by a cycle, month and year text box for one pay period code. The
    ''' codes are 0 to 9 and B, each with its own three boxes.
    ''' </summary>
    Friend WithEvents QssLabel35 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel34 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel33 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel32 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel31 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel30 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel29 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel28 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel27 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel25 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents qtxtCycle8 As QSSSystem.GUI.Controls.QSSTextBox
    Friend WithEvents QssLabel24 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents qtxtYear9 As QSSSystem.GUI.Controls.QSSTextBox
    Friend WithEvents qtxtMo9 As QSSSystem.GUI.Controls.QSSTextBox
    Friend WithEvents qtxtCycle9 As QSSSystem.GUI.Controls.QSSTextBox
    ''' <summary>
    ''' Code P has only a cycle box, with no month or year.
    ''' </summary>
    Friend WithEvents qtxtCycleP As QSSSystem.GUI.Controls.QSSTextBox
    Friend WithEvents QssLabel17 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel18 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel19 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel20 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel21 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel22 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel16 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel15 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel14 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel13 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel12 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel11 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel8 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel9 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel10 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel7 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel6 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents qlbl1 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel5 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel4 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents qtxtProcYear As QSSSystem.GUI.Controls.QSSTextBox
    Friend WithEvents qtxtProcMonth As QSSSystem.GUI.Controls.QSSTextBox
    Friend WithEvents QssLabel2 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents qcmbLoadEmployerVD As QSSSystem.GUI.Controls.QSSComboBox
    Friend WithEvents QssLabel26 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents qcmbLoadEmployeeVD As QSSSystem.GUI.Controls.QSSComboBox
    Friend WithEvents qtxtBenHistFile As QSSSystem.GUI.Controls.QSSTextBox
    Friend WithEvents QssLabel1 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents QssLabel36 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents QssLabel37 As QSSSystem.GUI.Controls.QSSLabel
    Friend WithEvents qtxtDedProcTo As QSSSystem.GUI.Controls.QSSTextBox
    Friend WithEvents qtxtDedProcFrom As QSSSystem.GUI.Controls.QSSTextBox
    Friend WithEvents qtxtBxRpTitle As QSSSystem.GUI.Controls.QSSTextBox
    Friend WithEvents QssLabel23 As QSSSystem.GUI.Controls.QSSLabel

#Region "Variables"
    ''' <summary>
    ''' This starts as an empty string rather than Nothing, so string members can be called on it
    ''' before anything assigns it.
    ''' </summary>
    Friend retrieve As String = ""
#End Region

    ''' <summary>
    ''' Every WithEvents control field is Nothing until InitializeComponent runs, so any setup code
    ''' has to come after that call. Assigning a WithEvents field is also what attaches its Handles
    ''' methods.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the component container throws,
        ' so the base control always releases its window handle.
        Try
            ' components stays Nothing when the designer adds nothing that needs a container,
            ' hence the check. When disposing is False the call comes from the finalizer, and
            ' other managed objects must not be touched then.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
