' Builds the fixed-width request message for this report and fits the form's layout to the server
' data type. Send puts together a header of padded user fields, a fixed program name and then the
' body that GetData reads from the shared frmReport.VLD510 instance. GetData writes the report
' title, then the cycle fields. When the server data type is not "QDBI", it sends only row 1 of
' the cycle boxes; for "QDBI" it sends up to 20 rows. The Load handler uses the same test to hide
' rows 2 to 20, so the screen shows only the fields that GetData will send.
Imports System.Text
Imports TELTANORSystem.TELTANORNetBase
Imports TELTANORSystem.GUI.Controls

Partial Public Class ucVLD510
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Reads every value from frmReport.VLD510 rather than from Me, so the result reflects that
    ''' instance's controls whichever instance runs it.
    ''' </summary>
    Private Function GetData() As String
        Dim retVal As New StringBuilder(4000)
        With frmReport.VLD510
            retVal.Append(CoreRoutines.GetFixedLengthString(.qtxtReptTitle.Text, 30, " "c, True))
            ' In this branch the body is fixed: month, year, from and to of row 1. Each one adds
            ' ZeroPad(value, 2), or two spaces when blank or whitespace-only, so an empty field
            ' keeps its place in the record.
            If _MySocketProxy.ServerDataType <> "QDBI" Then
                If .qtxtMo1.Text.Trim() <> "" Then
                    retVal.Append(ZeroPad(.qtxtMo1.Text, 2))
                Else
                    retVal.Append(Space(2))
                End If
                If .qtxtYr1.Text.Trim() <> "" Then
                    retVal.Append(ZeroPad(.qtxtYr1.Text, 2))
                Else
                    retVal.Append(Space(2))
                End If
                If .qtxtFrom1.Text.Trim() <> "" Then
                    retVal.Append(ZeroPad(.qtxtFrom1.Text, 2))
                Else
                    retVal.Append(Space(2))
                End If
                If .qtxtTo1.Text.Trim() <> "" Then
                    retVal.Append(ZeroPad(.qtxtTo1.Text, 2))
                Else
                    retVal.Append(Space(2))
                End If
            Else
                'Collect the cycle entries.
                Dim CycleArray As New ArrayList()
                ' Finds each row's four boxes by name inside GroupBox1, so renaming or moving a
                ' box out of GroupBox1 changes what is sent.
                For i As Integer = 1 To 20
                    ' A name with no matching control gives Nothing from Controls(...), and
                    ' reading .Text then throws. The empty Catch drops that row silently instead
                    ' of failing the whole request.
                    Try
                        Dim tmoVal As String
                        Dim tyrVal As String
                        Dim tfromVal As String
                        Dim ttoVal As String

                        tmoVal = CType(.GroupBox1.Controls("qtxtMo" & i.ToString), TELTANORTextBox).Text
                        tyrVal = CType(.GroupBox1.Controls("qtxtYr" & i.ToString), TELTANORTextBox).Text
                        tfromVal = CType(.GroupBox1.Controls("qtxtFrom" & i.ToString), TELTANORTextBox).Text
                        ttoVal = CType(.GroupBox1.Controls("qtxtTo" & i.ToString), TELTANORTextBox).Text
                        ' A row goes into the list only if at least one of its boxes has non-blank
                        ' text. Blank rows are skipped, so filled rows are packed together with no
                        ' gaps. For example, with rows 1 and 3 filled, two cycles are sent back to
                        ' back.
                        If Trim(tmoVal & tyrVal & tfromVal & ttoVal) <> "" Then
                            ' Within a kept row, each blank box still becomes two spaces. This
                            ' lets the receiver read every cycle at the same fixed positions.
                            Dim VLDCycle As New VLDCycle()
                            If tmoVal.Trim <> "" Then
                                VLDCycle.MoVal = ZeroPad(tmoVal, 2)
                            Else
                                VLDCycle.MoVal = Space(2)
                            End If
                            If tyrVal.Trim <> "" Then
                                VLDCycle.YrVal = ZeroPad(tyrVal, 2)
                            Else
                                VLDCycle.YrVal = Space(2)
                            End If
                            If tfromVal.Trim <> "" Then
                                VLDCycle.FromVal = ZeroPad(tfromVal, 2)
                            Else
                                VLDCycle.FromVal = Space(2)
                            End If
                            If ttoVal.Trim <> "" Then
                                VLDCycle.ToVal = ZeroPad(ttoVal, 2)
                            Else
                                VLDCycle.ToVal = Space(2)
                            End If
                            CycleArray.Add(VLDCycle)
                        End If
                    Catch ex As System.Exception

                    End Try
                Next
                ' Writes the fields of each cycle in the order month, year, from, to, following
                ' the order of the rows on screen.
                For Each VLDCycle As VLDCycle In CycleArray
                    retVal.Append(VLDCycle.MoVal)
                    retVal.Append(VLDCycle.YrVal)
                    retVal.Append(VLDCycle.FromVal)
                    retVal.Append(VLDCycle.ToVal)
                Next
                ' The "//" marker is added only when fewer than 20 cycles were collected. With all
                ' 20 rows filled, the message ends straight after the last cycle. With no rows
                ' filled, the body after the title is just "//".
                If CycleArray.Count < 20 Then
                    retVal.Append("//")
                End If
            End If
        End With
        Return retVal.ToString()
    End Function
    ''' <summary>
    ''' Shared, and returns the message through the ByRef msgSend. The header before the data is 2 +
    ''' 3 + 4 + 4 + 37 + 30 = 80 characters, as long as the user values are no longer than their pad
    ''' widths.
    ''' </summary>
    Public Shared Sub Send(ByRef msgSend As String)
        Dim Pgmname As String = "00"
        ' PadLeft only pads and never shortens. A longer user value widens the header and moves
        ' every later field.
        Dim UserDi As String = TELTANORClass.UserDiNo.PadLeft(3, "0"c)
        Dim UserYear As String = TELTANORClass.UserYear.PadLeft(4, "0"c)
        Dim UserSite As String = TELTANORClass.UserSite.PadLeft(4, "0"c)
        ' The program name is stored already padded with trailing spaces to 30 characters, so it
        ' needs no padding call.
        Dim programname As String = "VLD510st.!pjsch.!pact         "
        ' Private GetData can be called here because Send is in the same class, even though Send
        ' is Shared.
        Dim strData As String = frmReport.VLD510.GetData
        msgSend = Pgmname & UserDi & UserYear & UserSite & Space(37) & programname & strData
    End Sub

    ''' <summary>
    ''' Hides the widgets of rows 2 to 20 to match the single row that the non-"QDBI" branch of
    ''' GetData sends. Shrinking GroupBox1 keeps the hidden rows from leaving empty space.
    ''' </summary>
    Private Sub LimitFields()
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
        GroupBox1.Height = 115
    End Sub

    Private Sub ucVLD510_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This must match the test in GetData. If the two differ, the screen shows rows that are
        ' never sent, or hides rows that are.
        If _MySocketProxy.ServerDataType <> "QDBI" Then
            LimitFields()
        End If
    End Sub

End Class
