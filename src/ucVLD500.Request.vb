' Builds the outgoing request message for a report screen from its text boxes, and trims the
' screen so it shows only the fields that will be sent. Send is the entry point: it joins a fixed
' header built from user values and a screen label with the body that GetData builds. GetData
' reads the shared frmReport.VLD500 instance rather than Me. GetData and the Load handler both
' branch on whether the socket proxy's ServerDataType is "QDBI". For other types only cycle row 1
' is sent and Load hides rows 2 to 20, while QDBI sends every filled row of up to 20.
Imports TELTANORSystem.TELTANORNetBase
Imports TELTANORSystem.GUI.Controls
Partial Public Class ucVLD500

    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Returns the request body: a 30-character report title followed by two-character month, year,
    ''' from and to fields for each cycle sent. Each field holds the zero-padded entry, or two
    ''' spaces when the box is blank or whitespace.
    ''' </summary>
    Private Function GetData() As String
        Dim stbRHS As New System.Text.StringBuilder(4000)
        With frmReport.VLD500
            ' The title always takes a fixed 30-character slot padded with spaces, so the cycle
            ' fields that follow start at the same offset every time.
            stbRHS.Append(TELTANORSystem.TELTANORNetBase.CoreRoutines.GetFixedLengthString(.qtxtReptTitle.Text, 30, " "c, True))
            ' Non-QDBI servers get exactly one cycle taken from row 1, so this body is always 30 +
            ' 8 = 38 characters. This matches Load hiding the other rows for these servers.
            If EntryPoint._MySocketProxy.ServerDataType <> "QDBI" Then
                If .qtxtMo1.Text.Trim <> "" Then
                    stbRHS.Append(ZeroPad(.qtxtMo1.Text, 2))
                Else
                    stbRHS.Append(Space(2))
                End If
                If .qtxtYr1.Text.Trim <> "" Then
                    stbRHS.Append(ZeroPad(.qtxtYr1.Text, 2))
                Else
                    stbRHS.Append(Space(2))
                End If
                If .qtxtFrom1.Text.Trim <> "" Then
                    stbRHS.Append(ZeroPad(.qtxtFrom1.Text, 2))
                Else
                    stbRHS.Append(Space(2))
                End If
                If .qtxtTo1.Text.Trim <> "" Then
                    stbRHS.Append(ZeroPad(.qtxtTo1.Text, 2))
                Else
                    stbRHS.Append(Space(2))
                End If
            Else
                'The VLD cycles are no longer required to be non-consecutive.
                Dim CycleArray As System.Collections.ArrayList
                Dim i As Integer
                Dim strMoVal As String
                Dim strYrVal As String
                Dim strFromVal As String
                Dim strToVal As String
                CycleArray = New System.Collections.ArrayList
                ' Row controls are found by name, such as "qtxtMo3" for row 3, so the 20 here must
                ' match the number of rows on the group box.
                For i = 1 To 20
                    ' Any exception while reading a row, such as a missing control or a control of
                    ' another type, is swallowed and drops only that row.
                    Try
                        strMoVal = CType(.GroupBox1.Controls("qtxtMo" + i.ToString), TELTANORTextBox).Text
                        strYrVal = CType(.GroupBox1.Controls("qtxtYr" + i.ToString), TELTANORTextBox).Text
                        strFromVal = CType(.GroupBox1.Controls("qtxtFrom" + i.ToString), TELTANORTextBox).Text
                        strToVal = CType(.GroupBox1.Controls("qtxtTo" + i.ToString), TELTANORTextBox).Text
                        ' A row is kept if any of its four boxes has text. Fully blank rows are
                        ' skipped, so later rows move forward with no gap. For example, if rows 1
                        ' and 3 are filled, they are sent as the first and second cycles.
                        If Trim(strMoVal & strYrVal & strFromVal & strToVal) <> "" Then
                            Dim NewVld As VLDCycle = New VLDCycle
                            If strMoVal.Trim <> "" Then
                                NewVld.MoVal = ZeroPad(strMoVal, 2)
                            Else
                                NewVld.MoVal = Space(2)
                            End If
                            If strYrVal.Trim <> "" Then
                                NewVld.YrVal = ZeroPad(strYrVal, 2)
                            Else
                                NewVld.YrVal = Space(2)
                            End If
                            If strFromVal.Trim <> "" Then
                                NewVld.FromVal = ZeroPad(strFromVal, 2)
                            Else
                                NewVld.FromVal = Space(2)
                            End If
                            If strToVal.Trim <> "" Then
                                NewVld.ToVal = ZeroPad(strToVal, 2)
                            Else
                                NewVld.ToVal = Space(2)
                            End If
                            ' A partly filled row is still sent, with two spaces in each empty
                            ' field, so the row stays eight characters wide.
                            CycleArray.Add(NewVld)
                        End If
                    Catch excpn As Exception

                    End Try
                Next
                Dim nextReq As VLDCycle
                ' Cycles are written in row order, eight characters each, straight after the
                ' title.
                For Each nextReq In CycleArray
                    stbRHS.Append(nextReq.MoVal)
                    stbRHS.Append(nextReq.YrVal)
                    stbRHS.Append(nextReq.FromVal)
                    stbRHS.Append(nextReq.ToVal)
                Next
                ' "//" marks the end of the list when fewer than 20 cycles are present. For
                ' example, three cycles give 30 + 24 + 2 = 56 characters, while a full set of 20
                ' gives 190 characters with no marker.
                If CycleArray.Count < 20 Then
                    stbRHS.Append("//")
                End If
            End If
        End With
        Return stbRHS.ToString
    End Function

    ''' <summary>
    ''' Writes the complete message into msgSend. The fields are joined in this order: action, the
    ''' UserDiNo value, year, site, 37 spaces, screen label, then the GetData body. Each padding
    ''' step is needed to keep later fields at fixed offsets.
    ''' </summary>
    Public Overloads Shared Sub Send(ByRef msgSend As String)
        Dim strUserAction As String = "00"
        ' PadLeft only widens values, so "5" becomes "005", but a value longer than three
        ' characters passes through unchanged and shifts every later field.
        Dim strUserLibln As String = TELTANORClass.UserDiNo.PadLeft(3, "0"c)
        Dim strUserYear As String = TELTANORClass.UserYear.PadLeft(4, "0"c)
        Dim strUserSite As String = TELTANORClass.UserSite.PadLeft(4, "0"c)
        ' The screen label is a fixed literal, padded with trailing spaces to its slot width.
        Dim strUserScrnLbl As String = "VLD500st.!pjsch.!pact         "
        Dim strUserRHS As String = frmReport.VLD500.GetData
        ' The screen label is sent after the 37-space gap. GetData is called on the shared form
        ' instance, so the body reflects whatever that form's boxes hold at the time Send runs.
        msgSend = strUserAction & strUserLibln & strUserYear & strUserSite & Space(37) & strUserScrnLbl & strUserRHS
    End Sub

    ''' <summary>
    ''' Hides every control for cycle rows 2 to 20, leaving row 1 as the only visible cycle. This
    ''' matches the single cycle that GetData reads for non-QDBI servers.
    ''' </summary>
    Private Sub LimitFields()
        'SSCR 5764 Setup HRVLD Date Cycle only one cycle
        lblMoYr2.Visible = False
        lblCycle2.Visible = False
        qtxtFrom2.Visible = False
        qtxtTo2.Visible = False
        qtxtMo2.Visible = False
        qtxtYr2.Visible = False
        lblSlash2.Visible = False
        lblDash2.Visible = False

        qtxtFrom3.Visible = False
        qtxtTo3.Visible = False
        qtxtMo3.Visible = False
        qtxtYr3.Visible = False
        lblSlash3.Visible = False
        lblDash3.Visible = False

        qtxtFrom4.Visible = False
        qtxtTo4.Visible = False
        qtxtMo4.Visible = False
        qtxtYr4.Visible = False
        lblSlash4.Visible = False
        lblDash4.Visible = False

        qtxtFrom5.Visible = False
        qtxtTo5.Visible = False
        qtxtMo5.Visible = False
        qtxtYr5.Visible = False
        lblSlash5.Visible = False
        lblDash5.Visible = False

        qtxtFrom6.Visible = False
        qtxtTo6.Visible = False
        qtxtMo6.Visible = False
        qtxtYr6.Visible = False
        lblSlash6.Visible = False
        lblDash6.Visible = False

        qtxtFrom7.Visible = False
        qtxtTo7.Visible = False
        qtxtMo7.Visible = False
        qtxtYr7.Visible = False
        lblSlash7.Visible = False
        lblDash7.Visible = False

        qtxtFrom8.Visible = False
        qtxtTo8.Visible = False
        qtxtMo8.Visible = False
        qtxtYr8.Visible = False
        lblSlash8.Visible = False
        lblDash8.Visible = False

        qtxtFrom9.Visible = False
        qtxtTo9.Visible = False
        qtxtMo9.Visible = False
        qtxtYr9.Visible = False
        lblSlash9.Visible = False
        lblDash9.Visible = False

        qtxtFrom10.Visible = False
        qtxtTo10.Visible = False
        qtxtMo10.Visible = False
        qtxtYr10.Visible = False
        lblSlash10.Visible = False
        lblDash10.Visible = False

        qtxtFrom11.Visible = False
        qtxtTo11.Visible = False
        qtxtMo11.Visible = False
        qtxtYr11.Visible = False
        lblSlash11.Visible = False
        lblDash11.Visible = False

        qtxtFrom12.Visible = False
        qtxtTo12.Visible = False
        qtxtMo12.Visible = False
        qtxtYr12.Visible = False
        lblSlash12.Visible = False
        lblDash12.Visible = False

        qtxtFrom13.Visible = False
        qtxtTo13.Visible = False
        qtxtMo13.Visible = False
        qtxtYr13.Visible = False
        lblSlash13.Visible = False
        lblDash13.Visible = False

        qtxtFrom14.Visible = False
        qtxtTo14.Visible = False
        qtxtMo14.Visible = False
        qtxtYr14.Visible = False
        lblSlash14.Visible = False
        lblDash14.Visible = False

        qtxtFrom15.Visible = False
        qtxtTo15.Visible = False
        qtxtMo15.Visible = False
        qtxtYr15.Visible = False
        lblSlash15.Visible = False
        lblDash15.Visible = False

        qtxtFrom16.Visible = False
        qtxtTo16.Visible = False
        qtxtMo16.Visible = False
        qtxtYr16.Visible = False
        lblSlash16.Visible = False
        lblDash16.Visible = False

        qtxtFrom17.Visible = False
        qtxtTo17.Visible = False
        qtxtMo17.Visible = False
        qtxtYr17.Visible = False
        lblSlash17.Visible = False
        lblDash17.Visible = False

        qtxtFrom18.Visible = False
        qtxtTo18.Visible = False
        qtxtMo18.Visible = False
        qtxtYr18.Visible = False
        lblSlash18.Visible = False
        lblDash18.Visible = False

        qtxtFrom19.Visible = False
        qtxtTo19.Visible = False
        qtxtMo19.Visible = False
        qtxtYr19.Visible = False
        lblSlash19.Visible = False
        lblDash19.Visible = False

        qtxtFrom20.Visible = False
        qtxtTo20.Visible = False
        qtxtMo20.Visible = False
        qtxtYr20.Visible = False
        lblSlash20.Visible = False
        lblDash20.Visible = False
        ' Shrinks the group box to fit the one remaining row, so the hidden rows leave no empty
        ' space.
        GroupBox1.Height = 115
    End Sub

    ''' <summary>
    ''' Layout is trimmed only for non-QDBI servers. A QDBI server keeps all 20 rows visible, since
    ''' GetData reads every one of them.
    ''' </summary>
    Private Sub ucVLD500_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If EntryPoint._MySocketProxy.ServerDataType <> "QDBI" Then
            LimitFields()
        End If
    End Sub
End Class
