' Declares a Windows Forms user control as a designer-generated partial class. Its child text
' boxes, labels and group box are held as WithEvents fields, so handlers declared with Handles
' clauses can bind to their events. The constructor runs InitializeComponent to build the
' controls. Dispose releases the components container and then hands off to the base class. The
' retrieve field starts as an empty string and can be read by code in the same assembly.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ucVLD015
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Holds non-visual components. It stays Nothing unless something assigns it, which is why
    ''' Dispose checks it first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend exposes these controls to other code in the same assembly. WithEvents lets a Handles
    ''' clause on any of these fields receive its events.
    ''' </summary>
    Friend WithEvents qtxtCycle8 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents TeltanorLabel24 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtYear9 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtMo9 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtCycle9 As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtCycleP As TELTANORSystem.GUI.Controls.TELTANORTextBox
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
    Friend WithEvents qlbl1 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel5 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel4 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtProcYear As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtProcMonth As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtBenHistFile As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents TeltanorLabel1 As TELTANORSystem.GUI.Controls.TELTANORLabel
    ''' <summary>
    ''' Plain Windows Forms group box, unlike the surrounding custom text box and label types.
    ''' </summary>
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents TeltanorLabel36 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents TeltanorLabel37 As TELTANORSystem.GUI.Controls.TELTANORLabel
    Friend WithEvents qtxtDedProcTo As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtDedProcFrom As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents qtxtBxRpTitle As TELTANORSystem.GUI.Controls.TELTANORTextBox
    Friend WithEvents TeltanorLabel23 As TELTANORSystem.GUI.Controls.TELTANORLabel

#Region "Variables"
    ''' <summary>
    ''' Starts as "" rather than Nothing, so string operations on it before any assignment do not
    ''' hit a null reference.
    ''' </summary>
    Friend retrieve As String = ""
#End Region

    ''' <summary>
    ''' The control fields are Nothing until assigned, so InitializeComponent must run before any
    ''' code uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'UserControl overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes sure base cleanup runs even if disposing the container throws.
        Try
            ' disposing is False on a finalizer call, and then managed objects are left alone.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
