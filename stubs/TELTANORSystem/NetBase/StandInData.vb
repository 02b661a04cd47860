' Stand-in for the missing TELTANOR servers: the plain-text data folder they answer from.
Imports System.Text

Namespace TELTANORSystem.TELTANORNetBase

    ''' <summary>
    ''' Tables are files name.txt: the first line names the columns, then one row a line, fields
    ''' separated by "|". Pair files hold KEY=value lines. The folder is TELTANOR_DATA, else "data"
    ''' beside the program.
    ''' </summary>
    Public Module StandInData

        Public ReadOnly Property Folder() As String
            Get
                Dim dir As String = Environment.GetEnvironmentVariable("TELTANOR_DATA")
                If String.IsNullOrEmpty(dir) Then dir = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data")
                Return dir
            End Get
        End Property

        Public Function PathOf(ByVal relative As String) As String
            Return Path.Combine(Folder, relative)
        End Function

        Public Function ReadTable(ByVal name As String) As List(Of Dictionary(Of String, String))
            Dim rows As New List(Of Dictionary(Of String, String))
            Dim file As String = PathOf(name & ".txt")
            If Not IO.File.Exists(file) Then Return rows
            Dim lines() As String = IO.File.ReadAllLines(file, Encoding.UTF8)
            If lines.Length = 0 Then Return rows
            Dim columns() As String = lines(0).Split("|"c)
            For i As Integer = 1 To lines.Length - 1
                If lines(i).Trim = "" Then Continue For
                Dim fields() As String = lines(i).Split("|"c)
                Dim row As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
                For c As Integer = 0 To columns.Length - 1
                    row(columns(c)) = If(c < fields.Length, fields(c), "")
                Next
                rows.Add(row)
            Next
            Return rows
        End Function

        Public Sub WriteTable(ByVal name As String, ByVal columns() As String, ByVal rows As IEnumerable(Of Dictionary(Of String, String)))
            Dim sb As New StringBuilder(String.Join("|", columns) & vbLf)
            For Each row As Dictionary(Of String, String) In rows
                sb.Append(String.Join("|", columns.Select(Function(c) If(row.ContainsKey(c), row(c), ""))) & vbLf)
            Next
            Directory.CreateDirectory(Folder)
            IO.File.WriteAllText(PathOf(name & ".txt"), sb.ToString, New UTF8Encoding(False))
        End Sub

        Public Function ReadPairs(ByVal name As String) As Dictionary(Of String, String)
            Dim pairs As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            Dim file As String = PathOf(name & ".txt")
            If Not IO.File.Exists(file) Then Return pairs
            For Each line As String In IO.File.ReadAllLines(file, Encoding.UTF8)
                Dim eq As Integer = line.IndexOf("="c)
                If eq > 0 Then pairs(line.Substring(0, eq).Trim) = line.Substring(eq + 1)
            Next
            Return pairs
        End Function

        Public Sub WritePairs(ByVal name As String, ByVal pairs As Dictionary(Of String, String))
            Directory.CreateDirectory(Folder)
            IO.File.WriteAllLines(PathOf(name & ".txt"), pairs.Select(Function(p) p.Key & "=" & p.Value).ToArray, New UTF8Encoding(False))
        End Sub

        ''' <summary>One value of the signed-in user's record (user.txt), "" when absent.</summary>
        Public Function UserValue(ByVal key As String) As String
            Dim value As String = Nothing
            If ReadPairs("user").TryGetValue(key, value) Then Return value
            Return ""
        End Function

    End Module

End Namespace
