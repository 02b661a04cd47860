' Builds the fixed-width request record for the VLD011 report and wraps it in the header the
' server expects. GetData reads the report form's VLD011 control and pads each entry to a set
' width. It appends the fields in a fixed order: combo tags, deduction month and year, eleven duty
' dates, a title and a deduction range. The shared Send calls GetData and prepends system code,
' user division, year and site, a 37-space gap and a command string, returning the message through
' its ByRef argument. When ServerDataType is "QDBI", the benefit history file moves from the front
' of the record to its end.
Imports TELTANORSystem.TELTANORNetBase
Imports TELTANORSystem.TELTANORNetBase.CoreRoutines

Partial Public Class ucVLD011
    Inherits System.Windows.Forms.UserControl

#Region "Functions"

    ''' <summary>
    ''' The requested widths add up to 114 characters, or 208 when the server type is "QDBI". Those
    ''' totals hold only if each GetFixedLengthString call returns exactly the width it is given.
    ''' </summary>
    Private Function GetData() As String

        ' 4000 is only the starting capacity; the builder grows if more is appended.
        Dim sVLD011Data As New System.Text.StringBuilder(4000)
        Dim ctrlVLD011 As ucVLD011

        ' Values come from the control held by frmReport, which Send also uses, so the form must
        ' already have created it before a request is built.
        ctrlVLD011 = frmReport.VLD011

        'Benefit History File (6 char)
        If _MySocketProxy.ServerDataType = "QDBI" Then
            ' A QDBI server gets six blanks here so every later field keeps its offset, and the
            ' real file name is sent at the end as 8 characters instead.
            sVLD011Data.Append(Space(6))
        Else
            ' Called with a space fill and True, unlike the numeric fields below, which are called
            ' with a zero fill and False.
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtBenHistFile.Text, 6, " "c, True))
        End If
        'Load Employee (1 char)
        sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qcmbLoadEmployeeVD.ListItemTag(ctrlVLD011.qcmbLoadEmployeeVD.SelectedIndex).ToString, 1, " "c, True))

        'Load Employer (1 char)
        sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qcmbLoadEmployerVD.ListItemTag(ctrlVLD011.qcmbLoadEmployerVD.SelectedIndex).ToString, 1, " "c, True))

        'Dedution Process Month (2 num char)
        sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtProcMonth.Text, 2, "0"c, False))

        'Dedution Process Year (2 num char)
        sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtProcYear.Text, 2, "0"c, False))

        'Filler (2 num char)
        sVLD011Data.Append(Space(2))

        '1st Duty Date (6 num char)
        If Trim(ctrlVLD011.qtxtCycleB.Text) <> "" Then
            ' Each date part is sent as two characters: a non-blank entry goes through the
            ' zero-fill call, while a box holding only spaces is sent as two spaces, not as zeros.
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtCycleB.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        ' The month of the first duty date follows the same blank-or-padded rule as its cycle.
        If Trim(ctrlVLD011.qtxtMoB.Text) <> "" Then
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtMoB.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        ' The year of the first date closes that date's six characters; the eleven dates together
        ' take 66.
        If Trim(ctrlVLD011.qtxtYearB.Text) <> "" Then
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtYearB.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        '2nd Duty Date (6 num char)
        If Trim(ctrlVLD011.qtxtCycle0.Text) <> "" Then
            ' Controls for the 2nd through 11th dates are suffixed 0 through 9, so the suffix is
            ' always one less than the date's position minus one; the first date alone uses suffix
            ' B.
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtCycle0.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        If Trim(ctrlVLD011.qtxtMo0.Text) <> "" Then
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtMo0.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        If Trim(ctrlVLD011.qtxtYear0.Text) <> "" Then
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtYear0.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        '3rd Duty Date (6 num char)
        If Trim(ctrlVLD011.qtxtCycle1.Text) <> "" Then
            ' The 3rd date reads suffix 1; the same cycle, month and year order repeats for every
            ' date.
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtCycle1.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        If Trim(ctrlVLD011.qtxtMo1.Text) <> "" Then
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtMo1.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        If Trim(ctrlVLD011.qtxtYear1.Text) <> "" Then
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtYear1.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        '4th Duty Date (6 num char)
        If Trim(ctrlVLD011.qtxtCycle2.Text) <> "" Then
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtCycle2.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        If Trim(ctrlVLD011.qtxtMo2.Text) <> "" Then
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtMo2.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        If Trim(ctrlVLD011.qtxtYear2.Text) <> "" Then
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtYear2.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        '5th Duty Date (6 num char)
        If Trim(ctrlVLD011.qtxtCycle3.Text) <> "" Then
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtCycle3.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        If Trim(ctrlVLD011.qtxtMo3.Text) <> "" Then
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtMo3.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        If Trim(ctrlVLD011.qtxtYear3.Text) <> "" Then
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtYear3.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        '6th Duty Date (6 num char)
        If Trim(ctrlVLD011.qtxtCycle4.Text) <> "" Then
            ' The 6th date uses suffix 4, continuing the one-off numbering.
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtCycle4.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        If Trim(ctrlVLD011.qtxtMo4.Text) <> "" Then
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtMo4.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        If Trim(ctrlVLD011.qtxtYear4.Text) <> "" Then
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtYear4.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        '7th Duty Date (6 num char)
        If Trim(ctrlVLD011.qtxtCycle5.Text) <> "" Then
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtCycle5.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        If Trim(ctrlVLD011.qtxtMo5.Text) <> "" Then
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtMo5.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        If Trim(ctrlVLD011.qtxtYear5.Text) <> "" Then
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtYear5.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        '8th Duty Date (6 num char)
        If Trim(ctrlVLD011.qtxtCycle6.Text) <> "" Then
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtCycle6.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        If Trim(ctrlVLD011.qtxtMo6.Text) <> "" Then
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtMo6.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        If Trim(ctrlVLD011.qtxtYear6.Text) <> "" Then
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtYear6.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        '9th Duty Date (6 num char)
        If Trim(ctrlVLD011.qtxtCycle7.Text) <> "" Then
            ' The 9th date uses suffix 7.
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtCycle7.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        If Trim(ctrlVLD011.qtxtMo7.Text) <> "" Then
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtMo7.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        If Trim(ctrlVLD011.qtxtYear7.Text) <> "" Then
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtYear7.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        '10th Duty Date (6 num char)
        If Trim(ctrlVLD011.qtxtCycle8.Text) <> "" Then
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtCycle8.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        If Trim(ctrlVLD011.qtxtMo8.Text) <> "" Then
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtMo8.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        If Trim(ctrlVLD011.qtxtYear8.Text) <> "" Then
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtYear8.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        '11th Duty Date (6 num char)
        If Trim(ctrlVLD011.qtxtCycle9.Text) <> "" Then
            ' The 11th and last date uses suffix 9; the title follows right after its year.
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtCycle9.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        If Trim(ctrlVLD011.qtxtMo9.Text) <> "" Then
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtMo9.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        If Trim(ctrlVLD011.qtxtYear9.Text) <> "" Then
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtYear9.Text, 2, "0"c, False))
        Else
            sVLD011Data.Append(Space(2))
        End If

        'Box and Report Title (30 char)
        sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtBxRpTitle.Text, 30, " "c, True))

        'Deduction Process From (2 num char)
        sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtDedProcFrom.Text, 2, "0"c, False))

        'Deduction Process To (2 num char)
        sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtDedProcTo.Text, 2, "0"c, False))

        ' The QDBI layout extends the record: 86 blanks pad it out, then the benefit history file
        ' is sent in 8 characters rather than the 6 used for other servers.
        If _MySocketProxy.ServerDataType = "QDBI" Then

            'Filler (86 char)
            sVLD011Data.Append(Space(86))

            'Benefit History File (8 char)
            sVLD011Data.Append(GetFixedLengthString(ctrlVLD011.qtxtBenHistFile.Text, 8, " "c, True))

        End If

        ' For a non-QDBI server the result is 6 + 1 + 1 + 2 + 2 + 2 + 66 + 30 + 2 + 2 = 114
        ' characters when every field keeps its width.
        Return sVLD011Data.ToString

    End Function

    ''' <summary>
    ''' Shared, so it can be called without an instance; the built message is handed back by
    ''' overwriting msgSend.
    ''' </summary>
    Public Shared Sub Send(ByRef msgSend As String)

        ' Fixed system code that opens every message.
        Dim syscode As String = "00"
        ' PadLeft only lengthens, so a division of "7" becomes "007", but a value longer than
        ' three characters is kept whole and pushes every later field to the right.
        Dim usrdino As String = TELTANORClass.UserDiNo.PadLeft(3, "0"c)
        ' The year is widened to four characters, for example "25" to "0025".
        Dim usrcurry As String = TELTANORClass.UserYear.PadLeft(4, "0"c)
        ' The site is zero-filled to four characters the same way.
        Dim usrCurSite As String = TELTANORClass.UserSite.PadLeft(4, "0"c)
        Dim cmdstr As String
        ' The command name is carried in a fixed slot, with trailing spaces making up its length.
        cmdstr = "vld011st.!pjsch.!pact         "

        ' GetData is private, but Send is in the same class, so it can call it through the form's
        ' instance.
        Dim Data As String = frmReport.VLD011.GetData
        '********************************************************************************
        '* layout all data to be send to server. 
        '********************************************************************************
        msgSend = syscode & usrdino & usrcurry & usrCurSite & Space(37) & cmdstr & Data

    End Sub


#End Region

    ''' <summary>
    ''' One handler serves every numeric date part and the deduction month, year and range boxes, so
    ''' any new numeric box must be added to this Handles list to get the same filtering.
    ''' </summary>
    Private Sub numericfield_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles qtxtYear5.KeyPress, qtxtMo5.KeyPress, qtxtCycle5.KeyPress, qtxtYear3.KeyPress, qtxtMo3.KeyPress, qtxtCycle3.KeyPress, qtxtYear7.KeyPress, qtxtMo7.KeyPress, qtxtCycle7.KeyPress, qtxtYear1.KeyPress, qtxtMo1.KeyPress, qtxtCycle1.KeyPress, qtxtYearB.KeyPress, qtxtMoB.KeyPress, qtxtCycleB.KeyPress, qtxtYear0.KeyPress, qtxtMo0.KeyPress, qtxtCycle0.KeyPress, qtxtYear2.KeyPress, qtxtMo2.KeyPress, qtxtCycle2.KeyPress, qtxtYear4.KeyPress, qtxtMo4.KeyPress, qtxtCycle4.KeyPress, qtxtYear6.KeyPress, qtxtMo6.KeyPress, qtxtCycle6.KeyPress, qtxtYear8.KeyPress, qtxtMo8.KeyPress, qtxtCycle8.KeyPress, qtxtYear9.KeyPress, qtxtMo9.KeyPress, qtxtCycle9.KeyPress, qtxtProcYear.KeyPress, qtxtProcMonth.KeyPress, qtxtDedProcTo.KeyPress, qtxtDedProcFrom.KeyPress

        ' Backspace is let through so entries can still be corrected. Any other key outside "0" to
        ' "9", including letters, punctuation and control keys, falls into this branch.
        If e.KeyChar <> ControlChars.Back AndAlso (CStr(e.KeyChar) < "0" Or CStr(e.KeyChar) > "9") Then
            ' Replacing the key with the null character keeps it from being typed into the box.
            e.KeyChar = ControlChars.NullChar
        End If

    End Sub

End Class
