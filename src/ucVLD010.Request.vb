' Builds the fixed-width request text for the VLD010 report and keeps its numeric entry boxes to
' digits. Send writes an 80-character header, then appends the body that GetData builds from the
' controls of the shared frmReport.VLD010 instance. GetData reads every field in a fixed order and
' pads each one, so each value lands at a set position. The server data type changes the layout:
' when it is "QDBI", the history file name is left out of the first six positions and is sent at
' the end as an 8-character field.
Option Explicit On

Imports TELTANORSystem.TELTANORNetBase
Imports System.Text

Partial Public Class ucVLD010
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' If each GetFixedLengthString call returns the width passed to it, the body is 6 + 3 + 4 + 2
    ''' + 66 + 30 + 4 = 115 characters. For "QDBI" it is 115 + 85 + 8 = 208 characters.
    ''' </summary>
    Private Function GetData() As String
        Dim bld As New StringBuilder(4000)
        With frmReport.VLD010
            'Prepare for QDBI
            If EntryPoint._MySocketProxy.ServerDataType = "QDBI" Then
                bld.Append(Space(6))
            Else
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtPYHistFile.Text, 6, " "c, True))
            End If
            Try
                ' Only the first character counts, in either case, so "Yes" gives "Y" and "no"
                ' gives "N". Empty or other text gives a space, and so does any exception. Either
                ' way the flag always takes exactly one character.
                Select Case LCase(Strings.Left(.qcmbLoadEmployeeVD.Text, 1))
                    Case "y"
                        bld.Append("Y")
                    Case "n"
                        bld.Append("N")
                    Case Else
                        bld.Append(" ")
                End Select
            Catch ex As Exception
                bld.Append(" ")
            End Try

            Try
                ' The same one-character rule is used for the employer flag, the second flag
                ' position.
                Select Case LCase(Strings.Left(.qcmbLoadEmployerVD.Text, 1))
                    Case "y"
                        bld.Append("Y")
                    Case "n"
                        bld.Append("N")
                    Case Else
                        bld.Append(" ")
                End Select
            Catch ex As Exception
                bld.Append(" ")
            End Try

            Try
                ' This is the third flag with the same rule, so the three flags take positions 7
                ' to 9 of the body.
                Select Case LCase(Strings.Left(.qcbmLoadStatDed.Text, 1))
                    Case "y"
                        bld.Append("Y")
                    Case "n"
                        bld.Append("N")
                    Case Else
                        bld.Append(" ")
                End Select
            Catch ex As Exception
                bld.Append(" ")
            End Try
            ' Processing month and year are padded with "0" to two characters each. Unlike the
            ' cycle fields below, they are padded even when blank.
            bld.Append(CoreRoutines.GetFixedLengthString(.qtxtProcMonth.Text, 2, "0"c, False))
            bld.Append(CoreRoutines.GetFixedLengthString(.qtxtProcYear.Text, 2, "0"c, False))
            ' Two blank positions separate the processing year from the first cycle group.
            bld.Append(Space(2))
            ' A blank or whitespace-only box sends two spaces instead of padded zeros. The
            ' receiver can then tell an unused slot from a zero value.
            If Trim(.qtxtCycleB.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtCycleB.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            ' The month of the B group follows its cycle, and the year follows the month.
            If Trim(.qtxtMoB.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtMoB.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            If Trim(.qtxtYearB.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtYearB.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            ' Groups 0 through 9 repeat the B group's cycle, month, year order. That makes 11
            ' groups of three 2-character fields, 66 characters in all.
            If Trim(.qtxtCycle0.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtCycle0.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            If Trim(.qtxtMo0.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtMo0.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            If Trim(.qtxtYear0.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtYear0.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            If Trim(.qtxtCycle1.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtCycle1.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            If Trim(.qtxtMo1.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtMo1.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            If Trim(.qtxtYear1.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtYear1.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            If Trim(.qtxtCycle2.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtCycle2.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            If Trim(.qtxtMo2.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtMo2.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            If Trim(.qtxtYear2.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtYear2.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            If Trim(.qtxtCycle3.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtCycle3.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            If Trim(.qtxtMo3.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtMo3.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            If Trim(.qtxtYear3.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtYear3.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            If Trim(.qtxtCycle4.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtCycle4.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            If Trim(.qtxtMo4.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtMo4.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            If Trim(.qtxtYear4.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtYear4.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            If Trim(.qtxtCycle5.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtCycle5.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            If Trim(.qtxtMo5.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtMo5.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            If Trim(.qtxtYear5.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtYear5.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            If Trim(.qtxtCycle6.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtCycle6.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            If Trim(.qtxtMo6.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtMo6.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            If Trim(.qtxtYear6.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtYear6.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            If Trim(.qtxtCycle7.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtCycle7.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            If Trim(.qtxtMo7.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtMo7.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            If Trim(.qtxtYear7.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtYear7.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            If Trim(.qtxtCycle8.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtCycle8.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            If Trim(.qtxtMo8.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtMo8.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            If Trim(.qtxtYear8.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtYear8.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            If Trim(.qtxtCycle9.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtCycle9.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            If Trim(.qtxtMo9.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtMo9.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            If Trim(.qtxtYear9.Text) <> "" Then
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtYear9.Text, 2, "0"c, False))
            Else
                bld.Append(Space(2))
            End If
            ' The report title is padded with spaces to 30 characters.
            bld.Append(CoreRoutines.GetFixedLengthString(.qtxtBxRpTitle.Text, 30, " "c, True))
            ' The deduction range bounds are zero-padded to two characters each, with no blank
            ' check. An empty box is padded the same way as any other value.
            bld.Append(CoreRoutines.GetFixedLengthString(.qtxtDedProcFrom.Text, 2, "0"c, False))
            bld.Append(CoreRoutines.GetFixedLengthString(.qtxtDedProcTo.Text, 2, "0"c, False))
            'QDBI
            If EntryPoint._MySocketProxy.ServerDataType = "QDBI" Then
                ' The 85 spaces are filler before the trailing 8-character history file name. Only
                ' "QDBI" requests carry this tail.
                bld.Append(Space(85))
                bld.Append(CoreRoutines.GetFixedLengthString(.qtxtPYHistFile.Text, 8, " "c, True))
            End If
        End With
        Return bld.ToString()
    End Function

    ''' <summary>
    ''' The message is returned through the ByRef argument. Because the method is Shared, it reads
    ''' the shared frmReport.VLD010 instance and not an instance of its own. That form must exist
    ''' and hold the user's entries before this is called.
    ''' </summary>
    Public Shared Sub Send(ByRef msgSend As String)
        Dim lstr0 As String
        Dim lstr1 As String
        Dim lstr2 As String
        Dim lstr3 As String
        Dim lstr4 As String

        ' The header is laid out as info code (2), user number (3), year (4), site (4), 37 spaces
        ' and a 30-character program string, 80 characters in all.
        lstr0 = "00" 'infocode
        ' PadLeft fills on the left but never truncates, so "7" becomes "007". A value longer than
        ' three characters stays longer and shifts every later position.
        lstr1 = TELTANORClass.UserDiNo.PadLeft(3, "0"c)
        lstr2 = TELTANORClass.UserYear.PadLeft(4, "0"c)
        lstr3 = TELTANORClass.UserSite.PadLeft(4, "0"c)
        ' The literal is exactly 30 characters, including its trailing spaces. Changing its length
        ' moves the start of the body.
        lstr4 = "vld010st.!pjsch.!pact         "
        Dim p1 As String
        ' GetData is called on the shared form instance, so the body reflects whatever that form
        ' currently shows.
        p1 = frmReport.VLD010.GetData()
        ' The header comes first and the body follows directly, with no separator, so the receiver
        ' finds fields only by position.
        msgSend = lstr0 & lstr1 & lstr2 & lstr3 & Space(37) & lstr4 & p1
    End Sub

    'Allow only numeric characters anywhere in the numeric entry field
    Private Sub numericfield_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
        qtxtProcMonth.KeyPress, qtxtProcYear.KeyPress, qtxtYear9.KeyPress, qtxtMo9.KeyPress, qtxtCycle9.KeyPress, _
        qtxtYear8.KeyPress, qtxtMo8.KeyPress, qtxtCycle8.KeyPress, qtxtYear6.KeyPress, qtxtMo6.KeyPress, qtxtCycle6.KeyPress, _
        qtxtYear4.KeyPress, qtxtMo4.KeyPress, qtxtCycle4.KeyPress, qtxtYear2.KeyPress, qtxtMo2.KeyPress, qtxtCycle2.KeyPress, _
        qtxtYear0.KeyPress, qtxtMo0.KeyPress, qtxtCycle0.KeyPress, qtxtYearB.KeyPress, _
        qtxtMoB.KeyPress, qtxtCycleB.KeyPress, qtxtYear1.KeyPress, qtxtMo1.KeyPress, qtxtCycle1.KeyPress, qtxtYear7.KeyPress, _
        qtxtMo7.KeyPress, qtxtCycle7.KeyPress, qtxtYear3.KeyPress, qtxtMo3.KeyPress, qtxtCycle3.KeyPress, qtxtYear5.KeyPress, _
        qtxtMo5.KeyPress, qtxtCycle5.KeyPress, qtxtDedProcTo.KeyPress, qtxtDedProcFrom.KeyPress
        ' Backspace is let through so the user can still delete digits.
        If e.KeyChar = Chr(Keys.Back) Then Exit Sub   'Allow backspace
        ' Any other character outside "0" to "9" is replaced with Chr(0). KeyPress does not fire
        ' for pasted text, so pasting is not filtered here. The history file and title boxes are
        ' not attached to this handler and take any text.
        If CStr(e.KeyChar) < "0" Or CStr(e.KeyChar) > "9" Then e.KeyChar = Chr(0)  'Any invalid characters blanked
    End Sub
End Class
