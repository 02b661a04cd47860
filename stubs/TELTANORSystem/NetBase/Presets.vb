' Stand-in for the missing TELTANOR framework: presets, the values of a screen that a user saves
' under a program key and brings back later. They live in the data folder, one table a user.

Namespace TELTANORSystem.TELTANORNetBase

    Public Module PresetGlobals

        ''' <summary>The signed-in user's preset store: the table presets_&lt;UserName&gt;.txt.</summary>
        Public ReadOnly Property PresetSystem As PresetStore
            Get
                Return New PresetStore("presets_" & TELTANORClass.UserName)
            End Get
        End Property

    End Module

    ''' <summary>One user's presets: rows Program|Key1|Key2|Tag|Value of a data-folder table.</summary>
    Public Class PresetStore

        Private Shared ReadOnly Columns() As String = {"Program", "Key1", "Key2", "Tag", "Value"}
        Private ReadOnly _Table As String

        Friend Sub New(ByVal table As String)
            _Table = table
        End Sub

        ''' <summary>The tag/value pairs saved under the key, in the order they were saved.</summary>
        Friend Function Read(ByVal program As String, ByVal key1 As String, ByVal key2 As String) As List(Of KeyValuePair(Of String, String))
            Return StandInData.ReadTable(_Table).Where(Function(r) IsKey(r, program, key1, key2)) _
                .Select(Function(r) New KeyValuePair(Of String, String)(r("Tag"), Unescape(r("Value")))).ToList
        End Function

        ''' <summary>Replaces whatever was saved under the key with these pairs.</summary>
        Friend Sub Write(ByVal program As String, ByVal key1 As String, ByVal key2 As String, ByVal pairs As IEnumerable(Of KeyValuePair(Of String, String)))
            Dim rows As List(Of Dictionary(Of String, String)) = StandInData.ReadTable(_Table)
            rows.RemoveAll(Function(r) IsKey(r, program, key1, key2))
            For Each p As KeyValuePair(Of String, String) In pairs
                rows.Add(New Dictionary(Of String, String) From {{"Program", program}, {"Key1", key1}, {"Key2", key2}, {"Tag", p.Key}, {"Value", Escape(p.Value)}})
            Next
            StandInData.WriteTable(_Table, Columns, rows)
        End Sub

        Private Shared Function IsKey(ByVal r As Dictionary(Of String, String), ByVal program As String, ByVal key1 As String, ByVal key2 As String) As Boolean
            Return r("Program") = program AndAlso r("Key1") = key1 AndAlso r("Key2") = key2
        End Function

        ' A value may hold the table's separator or a line break: they are written as \p and \n.
        Private Shared Function Escape(ByVal s As String) As String
            Return If(s, "").Replace("\", "\\").Replace("|", "\p").Replace(vbCr, "\r").Replace(vbLf, "\n")
        End Function

        Private Shared Function Unescape(ByVal s As String) As String
            Dim sb As New System.Text.StringBuilder
            Dim i As Integer = 0
            While i < s.Length
                If s(i) = "\"c AndAlso i + 1 < s.Length Then
                    i += 1
                    Select Case s(i)
                        Case "p"c : sb.Append("|"c)
                        Case "r"c : sb.Append(vbCr)
                        Case "n"c : sb.Append(vbLf)
                        Case Else : sb.Append(s(i))
                    End Select
                Else
                    sb.Append(s(i))
                End If
                i += 1
            End While
            Return sb.ToString
        End Function

    End Class

    ''' <summary>
    ''' The bulk-tag interface of the presets: a screen adds its tag values one by one and saves them
    ''' together under a program key; GetBulkTags loads a saved set and BulkTagsValue reads it.
    ''' </summary>
    Public Class Preset

        Private Shared ReadOnly _Pending As New List(Of KeyValuePair(Of String, String))
        Private Shared _Loaded As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)

        ''' <summary>Queues one tag for the next SaveBulkTags. The flag is accepted and not used.</summary>
        Public Shared Sub AddBulkTagValue(ByVal tag As String, ByVal value As String, ByVal flag As Boolean)
            _Pending.RemoveAll(Function(p) String.Equals(p.Key, tag, StringComparison.OrdinalIgnoreCase))
            _Pending.Add(New KeyValuePair(Of String, String)(tag, If(value, "")))
        End Sub

        ''' <summary>Saves the queued tags as the preset of program/key1/key2 and empties the queue.</summary>
        Public Shared Sub SaveBulkTags(ByVal store As PresetStore, ByVal program As String, ByVal key1 As String, ByVal key2 As String)
            Try
                store.Write(program, key1, key2, _Pending)
            Finally
                _Pending.Clear()
            End Try
        End Sub

        ''' <summary>Loads the preset of program/key1/key2; False when none was saved.</summary>
        Public Shared Function GetBulkTags(ByVal store As PresetStore, ByVal program As String, ByVal key1 As String, ByVal key2 As String) As Boolean
            _Loaded = New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each p As KeyValuePair(Of String, String) In store.Read(program, key1, key2)
                _Loaded(p.Key) = p.Value
            Next
            Return _Loaded.Count > 0
        End Function

        ''' <summary>A tag of the preset GetBulkTags loaded; "" when it holds no such tag.</summary>
        Public Shared Function BulkTagsValue(ByVal tag As String) As String
            Return BulkTagsValue(tag, "")
        End Function

        Public Shared Function BulkTagsValue(ByVal tag As String, ByVal defaultValue As String) As String
            Dim value As String = Nothing
            If _Loaded.TryGetValue(tag, value) Then Return value
            Return defaultValue
        End Function

    End Class

End Namespace
