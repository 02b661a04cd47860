' Stand-in for the missing TELTANOR framework's About dialog.
Imports TELTANORSystem.TELTANORNetBase

Namespace TELTANORSystem.GUI.GlobalDialogs

    Public Class TELTANORAbout

        ''' <summary>Shows the application's name and version and the signed-in user.</summary>
        Public Shared Sub LaunchAbout()
            Dim app As Reflection.AssemblyName = TELTANORClass.MainForm.GetType.Assembly.GetName()
            MessageBox.Show(TELTANORGlobal.ApplicationFriendlyName & vbCrLf & "Version " & app.Version.ToString & vbCrLf & vbCrLf &
                            "User: " & TELTANORClass.UserName & "   District: " & TELTANORClass.UserDiNo & "   Year: " & TELTANORClass.UserYear,
                            "About " & TELTANORGlobal.ApplicationFriendlyName)
        End Sub

    End Class

End Namespace
