' Declares the controls of a Windows Forms user control as WithEvents fields, keeps one string
' field, and handles building and disposing the control. None of the control fields has an
' initializer, so each holds Nothing until assigned. Any code that reads them must therefore run
' after the constructor's InitializeComponent call. Dispose releases the designer's component
' container first and then always passes the same flag to the base class.
Imports TELTANORSystem.GUI.Controls


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ucVLD011
    Inherits System.Windows.Forms.UserControl

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because these fields are declared WithEvents, any method in this class with a Handles clause
    ''' naming one of them receives its events, and assigning a new instance to the field moves
    ''' those handlers to it. Friend makes each field reachable from other code in the same
    ''' assembly.
    ''' </summary>
    Friend WithEvents QssLabel35 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel34 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel33 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel32 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel31 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel30 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel29 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel28 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel27 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel25 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtCycle8 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents QssLabel24 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYear9 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo9 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtCycle9 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtCycleP As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents QssLabel17 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel18 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel19 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel20 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel21 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel22 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel16 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel15 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel14 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel13 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel12 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel11 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel8 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel9 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel10 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel7 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel6 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qlbl1 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel5 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel4 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtProcYear As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtProcMonth As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents QssLabel2 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qcmbLoadEmployerVD As TELTANORSystem.GUI.Controls.TELTANORComboBox
    Friend WithEvents QssLabel26 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qcmbLoadEmployeeVD As TELTANORSystem.GUI.Controls.TELTANORComboBox
    Friend WithEvents qtxtBenHistFile As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents QssLabel1 As TELTANORSystem.GUI.Controls.TELTANORLabel
    ''' <summary>
    ''' GroupBox1 is the only standard Windows Forms type among these fields; all the others are
    ''' TELTANORSystem label, text box or combo box controls.
    ''' </summary>
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents QssLabel36 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents QssLabel37 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtDedProcTo As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtDedProcFrom As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtBxRpTitle As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents QssLabel23 As TELTANORSystem.GUI.Controls.TELTANORLabel

#Region "Variables"
    ''' <summary>
    ''' Starts as an empty string rather than Nothing, so comparing it or concatenating it works
    ''' even before any code assigns it. Being Friend, other code in the assembly can read or
    ''' replace it.
    ''' </summary>
    Friend retrieve As String = ""
#End Region

    ''' <summary>
    ''' InitializeComponent must stay the first call, so that code added below it finds the control
    ''' fields already set.
    ''' </summary>
    Public Sub New()
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally guarantees the base cleanup runs even if disposing the component container
        ' throws.
        Try
            ' When disposing is False, the call comes from finalization, and managed objects are
            ' left alone. The Nothing check covers the case where the container was never
            ' assigned.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs last so that the base UserControl finishes its own cleanup with the same
            ' disposing flag after this class has released its container.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
