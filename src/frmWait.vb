''' <summary>Small borderless window that shows a "please wait" message during long operations.</summary>
Public Class frmWait
    Inherits System.Windows.Forms.Form

    Friend WithEvents lblMessage As System.Windows.Forms.Label

    ''' <summary>
    ''' The layout is built in code: a single label fills a borderless window that is centered on
    ''' screen and kept off the taskbar.
    ''' </summary>
    Public Sub New()
        lblMessage = New System.Windows.Forms.Label()
        SuspendLayout()
        With lblMessage
            .BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            .Dock = System.Windows.Forms.DockStyle.Fill
            .Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold)
            .Name = "lblMessage"
            .Text = "Please wait.."
            .TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            ' The wait cursor shows while the pointer is over the label.
            .UseWaitCursor = True
        End With
        AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ClientSize = New System.Drawing.Size(340, 70)
        ' With ControlBox off and no border, the user has no close button, so the caller has to
        ' close the window itself.
        ControlBox = False
        Controls.Add(lblMessage)
        FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Name = "frmWait"
        ShowIcon = False
        ShowInTaskbar = False
        StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Text = "Please wait"
        ResumeLayout(False)
    End Sub

    Public Property WaitMessage() As String
        Get
            Return lblMessage.Text
        End Get
        Set(ByVal value As String)
            ' While the window is hidden, only the text is stored, and it paints when the form is
            ' next shown.
            lblMessage.Text = value
            ' Callers set the message and then block the UI thread, so paint it now.
            If Visible Then lblMessage.Refresh()
        End Set
    End Property

End Class
