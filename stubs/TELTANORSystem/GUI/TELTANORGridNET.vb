' Stand-in for the missing TELTANOR framework's GUI controls: the data grid.
Namespace TELTANORSystem.GUI.Controls

    Public Class TELTANORGridNET
        Inherits DataGridView

        Public Enum GridColumnType
            [Default]
            StringColumn
        End Enum

        ' Settings for the grid's money columns (kept; the program formats the values itself).
        Public Class MoneyTextBoxSettings
            Public Property AllowNegativeNumbers As Boolean
            Public Property DisplayCommas As Boolean
            Public Property DisplayDollarSign As Boolean
            Public Property DisplayZeroWhenEmpty As Boolean
            Public Property GridReturnUnformatted As Boolean
            Public Property MoneyPrecision As Integer
            Public Property UnformattedLength As Integer
        End Class

        Public ReadOnly Property GlobalMoneyTextBox As New MoneyTextBoxSettings

        Public Property AutoTabInReadOnlyCell As Boolean
        Public Property ChangeCellOnRightClick As Boolean
        Public Property ColumnType As GridColumnType
        Public Property FileSaveLocation As String
        Public Property GlobalGLDSYSDistrict As Object
        Public Property GridBold As Boolean
        Public Property GridFont As Font
        Public Property GrowingCombo As Boolean
        Public Property HeaderBold As Boolean
        Public Property HeaderFont As Font
        Public Property ImportAllowFixedLengthFile As Boolean
        Public Property ImportAppendData As Boolean
        Public Property ImportBypassRowsWithDuplicateData As Boolean
        Public Property ImportColumns As Integer
        Public Property ImportFileLocation As String
        Public Property ImportFixedLengthFileFilter As String
        Public Property ImportFixedLengthFileFilterCol As Integer
        Public Property ImportMaximumRows As Integer
        Public Property ImportProcessEveryAcctLine As Boolean
        Public Property ImportRemoveHeader As Boolean
        Public Property ImportReturnFixedLengthFileRow As Boolean
        Public Property InterceptTabs As Boolean
        Public Property JustCalculateNoOfPages As Boolean
        Public Property Persistence As Boolean
        Public Property PresetNewAccountClassColumnWithWildCards As Boolean
        Public Property ProcessBackTabKeyPressed As Boolean
        Public Property RowHeight As Integer
        Public Property SmartCombo As Boolean

        ' Editable grids edit on a keystroke; others are read-only.
        Public Property Editable As Boolean
            Get
                Return Not Me.ReadOnly
            End Get
            Set(ByVal value As Boolean)
                Me.ReadOnly = Not value
                EditMode = If(value, DataGridViewEditMode.EditOnKeystrokeOrF2, DataGridViewEditMode.EditProgrammatically)
            End Set
        End Property

        Public Property AllowAddNew As Boolean
            Get
                Return AllowUserToAddRows
            End Get
            Set(ByVal value As Boolean)
                AllowUserToAddRows = value
            End Set
        End Property

        Public Property WordWrap As Boolean
            Get
                Return DefaultCellStyle.WrapMode = DataGridViewTriState.True
            End Get
            Set(ByVal value As Boolean)
                DefaultCellStyle.WrapMode = If(value, DataGridViewTriState.True, DataGridViewTriState.False)
            End Set
        End Property

        ' Mono binds a grid again when its handle is made, dropping the column setup done before: the
        ' handle is made when the data arrives.
        Protected Overrides Sub OnDataSourceChanged(ByVal e As EventArgs)
            If Not IsHandleCreated Then CreateHandle()
            MyBase.OnDataSourceChanged(e)
        End Sub

        ' Mono raises CellValidated before it stores the edited value: it is stored first, as Windows Forms does.
        Protected Overrides Sub OnCellValidated(ByVal e As DataGridViewCellEventArgs)
            If IsCurrentCellInEditMode AndAlso CurrentCell.RowIndex = e.RowIndex AndAlso CurrentCell.ColumnIndex = e.ColumnIndex Then
                Item(e.ColumnIndex, e.RowIndex).Value = EditingControl.Text
            End If
            MyBase.OnCellValidated(e)
        End Sub

        ' Column index of the current cell, -1 when there is none.
        Public Function GetCurrentColumn() As Integer
            If CurrentCell Is Nothing Then Return -1
            Return CurrentCell.ColumnIndex
        End Function

        ' Row index of the current cell, -1 when there is none.
        Public ReadOnly Property RowIndex As Integer
            Get
                If CurrentCell Is Nothing Then Return -1
                Return CurrentCell.RowIndex
            End Get
        End Property

        ' Adds an empty row (before the new-row line when AllowAddNew is on).
        Public Sub AddRow()
            Rows.Add()
        End Sub

        Public Sub SetCellValue(ByVal col As Integer, ByVal row As Integer, ByVal value As Object)
            Item(col, row).Value = value
        End Sub

        ' Makes the row current (on its first visible column) when it exists.
        Public Sub GoToRow(ByVal row As Integer)
            If row < 0 OrElse row >= Rows.Count Then Return
            Dim first As DataGridViewColumn = Nothing
            For Each c As DataGridViewColumn In Columns
                If c.Visible AndAlso (first Is Nothing OrElse c.DisplayIndex < first.DisplayIndex) Then first = c
            Next
            If first IsNot Nothing Then CurrentCell = Item(first.Index, row)
        End Sub

        Public Sub RemoveRow(ByVal row As Integer)
            If row < 0 OrElse row >= Rows.Count OrElse Rows(row).IsNewRow Then Return
            Dim bound As DataRowView = TryCast(Rows(row).DataBoundItem, DataRowView)
            If bound IsNot Nothing Then
                bound.Delete()
            Else
                Rows.RemoveAt(row)
            End If
        End Sub

        ' Removes every row; a bound grid is unbound. The columns of an unbound grid stay.
        Public Sub ClearGrid()
            If DataSource IsNot Nothing Then DataSource = Nothing
            Rows.Clear()
        End Sub

        ' Writes the visible columns, with their headers, to a CSV file and tells the user where.
        Public Sub OutputGrid()
            Dim cols As List(Of DataGridViewColumn) = Columns.Cast(Of DataGridViewColumn)() _
                .Where(Function(c) c.Visible).OrderBy(Function(c) c.DisplayIndex).ToList()
            Dim sb As New Text.StringBuilder()
            sb.AppendLine(String.Join(",", cols.Select(Function(c) CsvField(c.HeaderText))))
            For Each r As DataGridViewRow In Rows
                If r.IsNewRow Then Continue For
                sb.AppendLine(String.Join(",", cols.Select(Function(c) CsvField(r.Cells(c.Index).FormattedValue))))
            Next
            Dim folder As String = If(String.IsNullOrWhiteSpace(FileSaveLocation), Path.GetTempPath(), FileSaveLocation)
            Directory.CreateDirectory(folder)
            Dim baseName As String = If(String.IsNullOrEmpty(Name), "Grid", Name)
            Dim file As String = Path.Combine(folder, baseName & "_" & Date.Now.ToString("yyyyMMdd_HHmmss") & ".csv")
            IO.File.WriteAllText(file, sb.ToString())
            MessageBox.Show("The grid was saved to " & file, "Grid Output", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Sub

        Private Shared Function CsvField(ByVal value As Object) As String
            Dim s As String = If(value Is Nothing OrElse value Is DBNull.Value, "", value.ToString())
            If s.IndexOfAny({","c, """"c, ControlChars.Cr, ControlChars.Lf}) < 0 Then Return s
            Return """" & s.Replace("""", """""") & """"
        End Function

    End Class

End Namespace
