''' <summary>
''' User control holding search filters: paired from/to number boxes, from/to date pickers, an ID
''' box and a checkbox, above a results grid. The date pickers use 12/31/1899 as their empty marker;
''' ClearDates writes it and CheckForEntry treats it as no date entered, so both must keep the same
''' literal. HasEntry is answered by CheckForEntry, which reports whether any filter holds a value.
''' Number boxes accept only digits while typing and are zero-padded to a fixed width when focus
''' leaves. Grid double-clicks and selection changes are passed on to the main form held by
''' EntryPoint.
''' </summary>
Public Class ucVDPaySearch

#Region "Form Handling"

    Public ReadOnly Property HasEntry() As Boolean
        Get
            If Me.CheckForEntry Then
                Return True
            Else
                Return False
            End If
        End Get
    End Property

    Private Sub ucVDPaySearch_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call ClearDates()
    End Sub

    ''' <summary>
    ''' Resets every filter to its empty state except the checkbox, which is set to checked. Focus
    ''' goes to the first pay box first, and any exception from focusing is swallowed so the
    ''' clearing still runs.
    ''' </summary>
    Friend Sub ClearFields()
        Try
            qtxtPayFrom.Focus()
        Catch ex As Exception
            'do nothing
        End Try
        ClearDates()
        qtxtAuditID.Clear()
        qtxtPayFrom.Clear()
        qtxtPayTo.Clear()
        qtxtVolDedFrom.Clear()
        qtxtVolDedTo.Clear()
        qtxtWarrFrom.Clear()
        qtxtWarrTo.Clear()
        qchkUnpaid.Checked = True
    End Sub

    ''' <summary>
    ''' Each picker is cleared and then given the 12/31/1899 marker that CheckForEntry compares
    ''' against.
    ''' </summary>
    Friend Sub ClearDates()
        qdatAuditFrom.ClearDate()
        qdatAuditFrom.Value = "12/31/1899"
        qdatAuditTo.ClearDate()
        qdatAuditTo.Value = "12/31/1899"
        qdatPaidFrom.ClearDate()
        qdatPaidFrom.Value = "12/31/1899"
        qdatPaidTo.ClearDate()
        qdatPaidTo.Value = "12/31/1899"
    End Sub

    ''' <summary>
    ''' Tests the filters in order and stops at the first one that has a value. Blank or
    ''' whitespace-only text counts as empty because of Trim. A checked checkbox alone also counts
    ''' as an entry.
    ''' </summary>
    Private Function CheckForEntry() As Boolean
        Dim bFlag As Boolean = False

        If Trim(qtxtPayFrom.Text) <> "" Then
            bFlag = True
        ElseIf Trim(qtxtPayTo.Text) <> "" Then
            bFlag = True
        ElseIf qdatPaidFrom.Value <> "12/31/1899" Then
            bFlag = True
        ElseIf qdatPaidTo.Value <> "12/31/1899" Then
            bFlag = True
        ElseIf Trim(qtxtWarrFrom.Text) <> "" Then
            bFlag = True
        ElseIf Trim(qtxtWarrTo.Text) <> "" Then
            bFlag = True
        ElseIf Trim(qtxtVolDedFrom.Text) <> "" Then
            bFlag = True
        ElseIf Trim(qtxtVolDedTo.Text) <> "" Then
            bFlag = True
        ElseIf qdatAuditFrom.Value <> "12/31/1899" Then
            bFlag = True
        ElseIf qdatAuditTo.Value <> "12/31/1899" Then
            bFlag = True
        ElseIf Trim(qtxtAuditID.Text) <> "" Then
            bFlag = True
        ElseIf qchkUnpaid.Checked Then
            bFlag = True
        End If

        Return bFlag
    End Function

#End Region

#Region "Control Handling"

    Private Sub qgrdResults_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles qgrdResults.CellDoubleClick
        Call GetVolDed()
    End Sub

    ''' <summary>
    ''' Opening the selected row is left to the main form's cmdInspect.
    ''' </summary>
    Private Sub GetVolDed()
        EntryPoint._mainForm.cmdInspect()
    End Sub

    ''' <summary>
    ''' Skipped for empty text, so a blank field stays blank rather than becoming a run of zeros.
    ''' Pay numbers use width 6, deduction numbers 5 and warrant numbers 8.
    ''' </summary>
    Private Sub qtxtPayto_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles qtxtPayTo.Leave
        If qtxtPayTo.Text <> "" Then
            qtxtPayTo.Text = ZeroPad(qtxtPayTo.Text, 6)
        End If
    End Sub

    Private Sub qtxtPayFrom_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles qtxtPayFrom.Leave
        If qtxtPayFrom.Text <> "" Then
            qtxtPayFrom.Text = ZeroPad(qtxtPayFrom.Text, 6)
        End If
    End Sub

    Private Sub qtxtVolDedFrom_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles qtxtVolDedFrom.Leave
        If qtxtVolDedFrom.Text <> "" Then
            qtxtVolDedFrom.Text = ZeroPad(qtxtVolDedFrom.Text, 5)
        End If
    End Sub

    Private Sub qtxtVolDedto_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles qtxtVolDedTo.Leave
        If qtxtVolDedTo.Text <> "" Then
            qtxtVolDedTo.Text = ZeroPad(qtxtVolDedTo.Text, 5)
        End If
    End Sub
    Private Sub qtxtWarrFrom_Leave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles qtxtWarrFrom.Leave
        If qtxtWarrFrom.Text <> "" Then
            qtxtWarrFrom.Text = ZeroPad(qtxtWarrFrom.Text, 8)
        End If
    End Sub

    Private Sub qtxtwWarrTo_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles qtxtWarrTo.Leave
        If qtxtWarrTo.Text <> "" Then
            qtxtWarrTo.Text = ZeroPad(qtxtWarrTo.Text, 8)
        End If
    End Sub

    ''' <summary>
    ''' Shared by all six number boxes. Setting KeyChar to Chr(0) discards the key, so typing "a"
    ''' leaves the text unchanged. Backspace and Tab still get through.
    ''' </summary>
    Private Sub CheckNumericKeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles _
    qtxtPayFrom.KeyPress, qtxtPayTo.KeyPress, _
    qtxtVolDedFrom.KeyPress, qtxtVolDedTo.KeyPress, _
    qtxtWarrFrom.KeyPress, qtxtWarrTo.KeyPress

        If e.KeyChar <> ControlChars.Back AndAlso e.KeyChar <> ControlChars.Tab Then
            If e.KeyChar < "0" Or e.KeyChar > "9" Then e.KeyChar = Chr(0)
        End If

    End Sub

    Private Sub qgrdResults_RowPostPaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPostPaintEventArgs) Handles qgrdResults.RowPostPaint

        ' Row numbers are padded to the digit count of RowCount. With 120 rows, index 4 becomes
        ' "5" and then "005".
        Dim strRowNumber As String = (e.RowIndex + 1).ToString()

        While strRowNumber.Length < qgrdResults.RowCount.ToString().Length
            strRowNumber = "0" + strRowNumber
        End While

        Dim textSize As SizeF = e.Graphics.MeasureString(strRowNumber, Me.Font)

        ' The header only ever grows, to the text width plus 20, so it is never cut short when a
        ' wider number is drawn.
        If qgrdResults.RowHeadersWidth < CInt(textSize.Width + 20) Then
            qgrdResults.RowHeadersWidth = CInt(textSize.Width + 20)
        End If

        Dim b As Brush = SystemBrushes.ControlText

        ' Text is drawn 15 pixels in from the row's left edge and centered vertically in the row.
        e.Graphics.DrawString(strRowNumber, Me.Font, b, e.RowBounds.Location.X + 15, e.RowBounds.Location.Y + ((e.RowBounds.Height - textSize.Height) / 2))

    End Sub

    ''' <summary>
    ''' Each selection change tells the main form to refresh through CheckButts.
    ''' </summary>
    Private Sub qgrdResults_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles qgrdResults.SelectionChanged
        EntryPoint._mainForm.CheckButts()
    End Sub

#End Region

End Class
