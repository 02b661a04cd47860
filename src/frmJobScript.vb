''' <summary>Shows the job script of the last submitted job: fixed-width lines, read only.</summary>
Public Class frmJobScript
    Inherits System.Windows.Forms.Form

    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox

    Public Sub New()
        RichTextBox1 = New System.Windows.Forms.RichTextBox()
        SuspendLayout()
        With RichTextBox1
            .BackColor = System.Drawing.SystemColors.Window
            .Dock = System.Windows.Forms.DockStyle.Fill
            .Font = New System.Drawing.Font("Courier New", 9.0!)
            .Name = "RichTextBox1"
            .ReadOnly = True
            .WordWrap = False
        End With
        AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        ' Wide enough for the 132-character lines of an STRS/PERS job script.
        ClientSize = New System.Drawing.Size(980, 420)
        Controls.Add(RichTextBox1)
        Name = "frmJobScript"
        ShowIcon = False
        StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Text = "Job Script"
        ResumeLayout(False)
    End Sub

End Class
