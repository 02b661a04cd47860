' Serializes the report control's entry boxes into a fixed-width request and puts a header before
' it that carries the user's numbers and a program identifier. It also limits those boxes to
' digits as keys are typed. A separate class shows one shared wait form once a background worker
' completes. Send calls GetData on the control held by frmReport, so that control must exist
' before a message is built. The server data type read from EntryPoint decides where the ben-hist
' value goes: at the front for other types, or at the end after an 88-space gap for QDBI.
Imports TELTANORSystem.TELTANORNetBase.CoreRoutines
Imports TELTANORSystem.TELTANORNetBase.TELTANORClass

Partial Public Class ucVLD015
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Appends fields in a fixed order, so moving or resizing one shifts every later position. If
    ''' each GetFixedLengthString call returns exactly its width, the result is 112 characters for
    ''' other server types and 208 for QDBI. That is 6 + 2 + 2 + 2, then 66 for the eleven
    ''' cycle/month/year triples, then 30 + 2 + 2, plus 88 + 8 under QDBI.
    ''' </summary>
    Private Function GetData() As String
        ' 4000 is only the builder's starting capacity; the message is far shorter and the builder
        ' grows if it ever needs to.
        Dim lvMSG As New Text.StringBuilder(4000)

        ' Reads the boxes of the control held by frmReport rather than going through Me.
        Dim vld015 As ucVLD015 = frmReport.VLD015

        ' Under QDBI these six positions stay blank and the ben-hist value is written into the
        ' 8-character field at the end instead.
        If EntryPoint._MySocketProxy.ServerDataType = "QDBI" Then
            lvMSG.Append(Space(6))
        Else
            '*6 BEN HIST
            lvMSG.Append(GetFixedLengthString(vld015.qtxtBenHistFile.Text, 6, " ", True))
        End If

        '*2 Process MM     
        lvMSG.Append(GetFixedLengthString(vld015.qtxtProcMonth.Text, 2, "0"))
        '*2 Process YY 
        lvMSG.Append(GetFixedLengthString(vld015.qtxtProcYear.Text, 2, "0"))
        ' Two blank positions are reserved here whatever the user entered.
        lvMSG.Append(Space(2)) '*2 Enter 'XX'
        '******CYCLE B PROCESS CYCLE
        If Trim(vld015.qtxtCycleB.Text) = "" Then
            ' A box that is empty or holds only whitespace is sent as two spaces instead of going
            ' through zero fill. The same rule repeats for every cycle, month and year box below.
            lvMSG.Append(Space(2))
        Else
            ' Non-blank text is fixed to two characters with "0" as the fill character; the
            ' untrimmed text is passed on, so any surrounding spaces count toward the width.
            lvMSG.Append(GetFixedLengthString(vld015.qtxtCycleB.Text, 2, "0"))
        End If
        '******MO B PROCESS MO  
        If Trim(vld015.qtxtMoB.Text) = "" Then
            lvMSG.Append(Space(2))
        Else
            lvMSG.Append(GetFixedLengthString(vld015.qtxtMoB.Text, 2, "0"))
        End If
        '******YEAR B PROCESS YEAR
        If Trim(vld015.qtxtYearB.Text) = "" Then
            lvMSG.Append(Space(2))
        Else
            lvMSG.Append(GetFixedLengthString(vld015.qtxtYearB.Text, 2, "0"))
        End If

        '******CYCLE 0 FIRST FISCAL PROCESSED
        If Trim(vld015.qtxtCycle0.Text) = "" Then
            lvMSG.Append(Space(2))
        Else
            ' Triple 0 follows the B triple, and triples 1 to 9 follow in order, each as cycle,
            ' month, year.
            lvMSG.Append(GetFixedLengthString(vld015.qtxtCycle0.Text, 2, "0"))
        End If
        '******MO 0 
        If Trim(vld015.qtxtMo0.Text) = "" Then
            lvMSG.Append(Space(2))
        Else
            lvMSG.Append(GetFixedLengthString(vld015.qtxtMo0.Text, 2, "0"))
        End If
        '******YEAR 0
        If Trim(vld015.qtxtYear0.Text) = "" Then
            lvMSG.Append(Space(2))
        Else
            lvMSG.Append(GetFixedLengthString(vld015.qtxtYear0.Text, 2, "0"))
        End If

        '******CYCLE 1
        If Trim(vld015.qtxtCycle1.Text) = "" Then
            lvMSG.Append(Space(2))
        Else
            lvMSG.Append(GetFixedLengthString(vld015.qtxtCycle1.Text, 2, "0"))
        End If
        '******MO 1 
        If Trim(vld015.qtxtMo1.Text) = "" Then
            lvMSG.Append(Space(2))
        Else
            lvMSG.Append(GetFixedLengthString(vld015.qtxtMo1.Text, 2, "0"))
        End If
        '******YEAR 1
        If Trim(vld015.qtxtYear1.Text) = "" Then
            lvMSG.Append(Space(2))
        Else
            lvMSG.Append(GetFixedLengthString(vld015.qtxtYear1.Text, 2, "0"))
        End If

        '******CYCLE 2 
        If Trim(vld015.qtxtCycle2.Text) = "" Then
            lvMSG.Append(Space(2))
        Else
            lvMSG.Append(GetFixedLengthString(vld015.qtxtCycle2.Text, 2, "0"))
        End If
        '******MO 2 
        If Trim(vld015.qtxtMo2.Text) = "" Then
            lvMSG.Append(Space(2))
        Else
            lvMSG.Append(GetFixedLengthString(vld015.qtxtMo2.Text, 2, "0"))
        End If
        '******YEAR 2 
        If Trim(vld015.qtxtYear2.Text) = "" Then
            lvMSG.Append(Space(2))
        Else
            lvMSG.Append(GetFixedLengthString(vld015.qtxtYear2.Text, 2, "0"))
        End If

        '******CYCLE 3
        If Trim(vld015.qtxtCycle3.Text) = "" Then
            lvMSG.Append(Space(2))
        Else
            lvMSG.Append(GetFixedLengthString(vld015.qtxtCycle3.Text, 2, "0"))
        End If
        '******MO 3 
        If Trim(vld015.qtxtMo3.Text) = "" Then
            lvMSG.Append(Space(2))
        Else
            lvMSG.Append(GetFixedLengthString(vld015.qtxtMo3.Text, 2, "0"))
        End If
        '******YEAR 3 
        If Trim(vld015.qtxtYear3.Text) = "" Then
            lvMSG.Append(Space(2))
        Else
            lvMSG.Append(GetFixedLengthString(vld015.qtxtYear3.Text, 2, "0"))
        End If

        '******CYCLE 4
        If Trim(vld015.qtxtCycle4.Text) = "" Then
            lvMSG.Append(Space(2))
        Else
            lvMSG.Append(GetFixedLengthString(vld015.qtxtCycle4.Text, 2, "0"))
        End If
        '******MO 4 
        If Trim(vld015.qtxtMo4.Text) = "" Then
            lvMSG.Append(Space(2))
        Else
            lvMSG.Append(GetFixedLengthString(vld015.qtxtMo4.Text, 2, "0"))
        End If
        '******YEAR 4
        If Trim(vld015.qtxtYear4.Text) = "" Then
            lvMSG.Append(Space(2))
        Else
            lvMSG.Append(GetFixedLengthString(vld015.qtxtYear4.Text, 2, "0"))
        End If

        '******CYCLE 5
        If Trim(vld015.qtxtCycle5.Text) = "" Then
            lvMSG.Append(Space(2))
        Else
            lvMSG.Append(GetFixedLengthString(vld015.qtxtCycle5.Text, 2, "0"))
        End If
        '******MO 5 
        If Trim(vld015.qtxtMo5.Text) = "" Then
            lvMSG.Append(Space(2))
        Else
            lvMSG.Append(GetFixedLengthString(vld015.qtxtMo5.Text, 2, "0"))
        End If
        '******YEAR 5
        If Trim(vld015.qtxtYear5.Text) = "" Then
            lvMSG.Append(Space(2))
        Else
            lvMSG.Append(GetFixedLengthString(vld015.qtxtYear5.Text, 2, "0"))
        End If
        '******CYCLE 6
        If Trim(vld015.qtxtCycle6.Text) = "" Then
            lvMSG.Append(Space(2))
        Else
            lvMSG.Append(GetFixedLengthString(vld015.qtxtCycle6.Text, 2, "0"))
        End If
        '******MO 6 
        If Trim(vld015.qtxtMo6.Text) = "" Then
            lvMSG.Append(Space(2))
        Else
            lvMSG.Append(GetFixedLengthString(vld015.qtxtMo6.Text, 2, "0"))
        End If
        '******YEAR 6
        If Trim(vld015.qtxtYear6.Text) = "" Then
            lvMSG.Append(Space(2))
        Else
            lvMSG.Append(GetFixedLengthString(vld015.qtxtYear6.Text, 2, "0"))
        End If
        '******CYCLE 7
        If Trim(vld015.qtxtCycle7.Text) = "" Then
            lvMSG.Append(Space(2))
        Else
            lvMSG.Append(GetFixedLengthString(vld015.qtxtCycle7.Text, 2, "0"))
        End If
        '******MO 7 
        If Trim(vld015.qtxtMo7.Text) = "" Then
            lvMSG.Append(Space(2))
        Else
            lvMSG.Append(GetFixedLengthString(vld015.qtxtMo7.Text, 2, "0"))
        End If
        '******YEAR 7
        If Trim(vld015.qtxtYear7.Text) = "" Then
            lvMSG.Append(Space(2))
        Else
            lvMSG.Append(GetFixedLengthString(vld015.qtxtYear7.Text, 2, "0"))
        End If

        '******CYCLE 8
        If Trim(vld015.qtxtCycle8.Text) = "" Then
            lvMSG.Append(Space(2))
        Else
            lvMSG.Append(GetFixedLengthString(vld015.qtxtCycle8.Text, 2, "0"))
        End If
        '******MO 8 
        If Trim(vld015.qtxtMo8.Text) = "" Then
            lvMSG.Append(Space(2))
        Else
            lvMSG.Append(GetFixedLengthString(vld015.qtxtMo8.Text, 2, "0"))
        End If
        '******YEAR 8
        If Trim(vld015.qtxtYear8.Text) = "" Then
            lvMSG.Append(Space(2))
        Else
            lvMSG.Append(GetFixedLengthString(vld015.qtxtYear8.Text, 2, "0"))
        End If
        '******CYCLE 9
        If Trim(vld015.qtxtCycle9.Text) = "" Then
            ' Triple 9 is the last of the eleven and ends 66 characters after the reserved two
            ' positions.
            lvMSG.Append(Space(2))
        Else
            lvMSG.Append(GetFixedLengthString(vld015.qtxtCycle9.Text, 2, "0"))
        End If
        '******MO 9 
        If Trim(vld015.qtxtMo9.Text) = "" Then
            lvMSG.Append(Space(2))
        Else
            lvMSG.Append(GetFixedLengthString(vld015.qtxtMo9.Text, 2, "0"))
        End If
        '******YEAR 9
        If Trim(vld015.qtxtYear9.Text) = "" Then
            lvMSG.Append(Space(2))
        Else
            lvMSG.Append(GetFixedLengthString(vld015.qtxtYear9.Text, 2, "0"))
        End If

        ' The title is fixed to 30 characters with space fill and the same True flag as the
        ' ben-hist field.
        lvMSG.Append(GetFixedLengthString(vld015.qtxtBxRpTitle.Text, 30, " ", True)) '*30

        ' Unlike the cycle boxes, the deduction range boxes are not checked for blank first, so
        ' empty text goes straight to zero-fill formatting.
        lvMSG.Append(GetFixedLengthString(vld015.qtxtDedProcFrom.Text, 2, "0")) '*2
        lvMSG.Append(GetFixedLengthString(vld015.qtxtDedProcTo.Text, 2, "0")) '*2

        If EntryPoint._MySocketProxy.ServerDataType = "QDBI" Then
            ' The 88-space gap places the trailing 8-character ben-hist field at the same offset
            ' on every QDBI request.
            lvMSG.Append(Space(88))
            lvMSG.Append(GetFixedLengthString(vld015.qtxtBenHistFile.Text, 8, " ", True))
        End If

        ' Clears only this local reference; the control held by frmReport is not affected.
        vld015 = Nothing
        Return lvMSG.ToString
    End Function

    ''' <summary>
    ''' Builds the full request into msgSend, which the caller gets back through ByRef, replacing
    ''' whatever it held. The header before the data is 80 characters: 2 + 3 + 4 + 4 + 37 + 30.
    ''' </summary>
    Public Shared Sub Send(ByRef msgSend As String)

        Dim headerCode As String = "00"
        ' PadLeft only widens, so UserDiNo "7" becomes "007". A value longer than three characters
        ' is kept whole and moves every later position. Year and site behave the same way with
        ' width 4.
        Dim DiNo As String = UserDiNo.PadLeft(3, "0"c)
        Dim Year As String = UserYear.PadLeft(4, "0"c)
        Dim Site As String = UserSite.PadLeft(4, "0"c)
        ' The program identifier is padded with spaces to exactly 30 characters.
        Dim ProgramID As String = "vld015st.!pjsch.!pact         "
        ' frmReport.VLD015 must not be Nothing here.
        Dim data As String = frmReport.VLD015.GetData()

        msgSend = headerCode & _
                    DiNo & _
                    Year & _
                    Site & _
                    Space(37) & _
                    ProgramID & _
                    data
    End Sub

    ''' <summary>
    ''' One handler serves every cycle, month, year, process and deduction box, so only digits and
    ''' backspace reach them from the keyboard.
    ''' </summary>
    Private Sub numericfield_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles qtxtProcYear.KeyPress, qtxtProcMonth.KeyPress, qtxtDedProcTo.KeyPress, qtxtDedProcFrom.KeyPress, qtxtYearB.KeyPress, qtxtYear9.KeyPress, qtxtYear8.KeyPress, qtxtYear7.KeyPress, qtxtYear6.KeyPress, qtxtYear5.KeyPress, qtxtYear4.KeyPress, qtxtYear3.KeyPress, qtxtYear2.KeyPress, qtxtYear1.KeyPress, qtxtYear0.KeyPress, qtxtMoB.KeyPress, qtxtMo9.KeyPress, qtxtMo8.KeyPress, qtxtMo7.KeyPress, qtxtMo6.KeyPress, qtxtMo5.KeyPress, qtxtMo4.KeyPress, qtxtMo3.KeyPress, qtxtMo2.KeyPress, qtxtMo1.KeyPress, qtxtMo0.KeyPress, qtxtCycleB.KeyPress, qtxtCycle9.KeyPress, qtxtCycle8.KeyPress, qtxtCycle7.KeyPress, qtxtCycle6.KeyPress, qtxtCycle5.KeyPress, qtxtCycle4.KeyPress, qtxtCycle3.KeyPress, qtxtCycle2.KeyPress, qtxtCycle1.KeyPress, qtxtCycle0.KeyPress
        ' Chr(8) is backspace and is let through so the user can delete. Any other non-digit key
        ' is replaced with Chr(0), which the text box does not insert.
        If e.KeyChar <> Chr(8) AndAlso (e.KeyChar < "0" Or e.KeyChar > "9") Then
            e.KeyChar = Chr(0)
        End If
    End Sub

End Class

''' <summary>
''' Shows one shared frmWait instance after a BackgroundWorker completes. A flag lets a close
''' request that arrives first cancel that show.
''' </summary>
Public Class WaitFormManager
    ''' <summary>
    ''' Created once, when the class is first used, and reused for every show, because CloseWaitForm
    ''' only hides it.
    ''' </summary>
    Private Shared _waitForm As frmWait = New frmWait
    Private Shared WithEvents BW As New System.ComponentModel.BackgroundWorker
    Private Shared T As Threading.Thread
    Private Shared _closeRequested As Boolean

    Friend Shared Sub ShowWaitForm(ByVal theMessage As String)
        ' The message is set through the frmWait type, not through the _waitForm instance.
        frmWait.WaitMessage = theMessage
        ' Reset before the worker starts, so a close from an earlier cycle does not suppress this
        ' show.
        _closeRequested = False
        ' BackgroundWorker throws InvalidOperationException while it is still busy, so a second
        ' call before the first run completes fails.
        BW.RunWorkerAsync()
    End Sub

    Friend Shared Sub CloseWaitForm()
        ' Hides rather than closes, so the same _waitForm instance can be shown again later. If
        ' this runs before RunWorkerCompleted fires, the later Show is skipped.
        _closeRequested = True
        _waitForm.Hide()
    End Sub

    Private Shared Sub ShowtheForm()
        _waitForm.Show()
    End Sub

    ''' <summary>
    ''' RunWorkerCompleted is raised on the thread that started the worker when that thread has a
    ''' synchronization context, such as the UI thread. That lets Show work on the form directly.
    ''' </summary>
    Private Shared Sub BW_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BW.RunWorkerCompleted
        ' Skips the show when CloseWaitForm has already run, so a quick operation never displays
        ' the form.
        If Not _closeRequested Then ShowtheForm()
    End Sub
End Class
