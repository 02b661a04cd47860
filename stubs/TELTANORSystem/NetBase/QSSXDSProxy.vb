' Stand-in for the missing TELTANOR XDS server client: settings, master files and security, read
' from and written to the data folder.
Namespace TELTANORSystem.TELTANORNetBase

    Public Class QSSXDSProxy

        Public Structure SettingsEntryNET
            Public Section As String
            Public Key As String
            Public Value As String
        End Structure

        Private Shared ReadOnly SettingsColumns() As String = {"Section", "Key", "Value", "Description"}
        Private Shared _SettingsUser As String = ""
        Private Shared _Settings As New List(Of Dictionary(Of String, String))
        Private Shared ReadOnly _PendingUpdates As New List(Of Dictionary(Of String, String))
        Private Shared ReadOnly _MasterFiles As New Dictionary(Of String, Dictionary(Of String, IMasterfileRetriever))

#Region "Settings"

        Private Shared ReadOnly Property SettingsTable As String
            Get
                Return "settings_" & _SettingsUser
            End Get
        End Property

        Friend Shared Sub LoadSettings(ByVal userName As String)
            _SettingsUser = userName.Trim
            _Settings = StandInData.ReadTable(SettingsTable)
        End Sub

        Friend Shared ReadOnly Property SettingsEntries As SettingsEntryNET()
            Get
                Return _Settings.Select(Function(r) New SettingsEntryNET With {.Section = r("Section"), .Key = r("Key"), .Value = r("Value")}).ToArray
            End Get
        End Property

        Public Shared Function SettingValue(ByVal section As String, ByVal key As String, Optional ByVal defaultValue As String = "") As String
            Dim row As Dictionary(Of String, String) = FindSetting(_Settings, section, key)
            Return If(row Is Nothing, defaultValue, row("Value"))
        End Function

        Private Shared Function FindSetting(ByVal rows As List(Of Dictionary(Of String, String)), ByVal section As String, ByVal key As String) As Dictionary(Of String, String)
            Return rows.FirstOrDefault(Function(r) String.Equals(r("Section"), section, StringComparison.OrdinalIgnoreCase) AndAlso String.Equals(r("Key"), key, StringComparison.OrdinalIgnoreCase))
        End Function

        ''' <summary>Queues one change; an empty section and key means: remove all of the user's settings.</summary>
        Public Shared Sub AddSettingsUpdate(ByVal section As String, ByVal key As String, ByVal value As String, ByVal description As String, ByVal flag As Boolean)
            _PendingUpdates.Add(New Dictionary(Of String, String) From {{"Section", section}, {"Key", key}, {"Value", value}, {"Description", description}})
        End Sub

        Public Shared Sub UpdateSettings()
            For Each update As Dictionary(Of String, String) In _PendingUpdates
                If update("Section") = "" AndAlso update("Key") = "" Then
                    _Settings.Clear()
                    Continue For
                End If
                Dim row As Dictionary(Of String, String) = FindSetting(_Settings, update("Section"), update("Key"))
                If row Is Nothing Then _Settings.Add(update) Else row("Value") = update("Value")
            Next
            _PendingUpdates.Clear()
            StandInData.WriteTable(SettingsTable, SettingsColumns, _Settings)
        End Sub

#End Region

#Region "Master files"

        ''' <summary>Nothing to fetch ahead: each master file is read when it is set up.</summary>
        Public Shared Sub ADDMF(ByVal masterFileName As String, ByVal filter As String)
        End Sub

        ''' <summary>Answers DoneGettingMF on the registered XDS callback; the files are read when asked for.</summary>
        Public Shared Sub GetRequestedMF()
            If TELTANORGlobal.XDSCallBack IsNot Nothing Then TELTANORGlobal.XDSCallBack.OnDoneGettingMF(Nothing)
        End Sub

        ''' <summary>The list display of a key field: its name, first position and width.</summary>
        Public Shared Function SetListDisplay(ByVal field As String, ByVal start As Integer, ByVal width As Integer) As Object
            Return New KeyValuePair(Of String, Integer)(field, width)
        End Function

        Public Shared Sub SetupMF(ByVal masterFileName As String, ByVal key As String, ByVal setup As Dictionary(Of String, Object), Optional ByVal sortField As String = "", Optional ByVal keyField As String = "", Optional ByVal unique As String = "")
            setup("MFName") = masterFileName
            setup("MFKey") = key
        End Sub

        ''' <summary>
        ''' One record a row of the master file set up in setup, made like template; a key field given by
        ''' SetListDisplay is zero-filled to its width.
        ''' </summary>
        Public Shared Function ReturnMFAsObjectDictionary(ByVal setup As Dictionary(Of String, Object), ByVal template As IMasterfileRetriever, ByVal serverDataType As String) As Dictionary(Of String, IMasterfileRetriever)
            Dim records As New Dictionary(Of String, IMasterfileRetriever)
            Dim rows As List(Of Dictionary(Of String, String)) = StandInData.ReadTable(CStr(setup("MFName")).ToLower)
            For i As Integer = 0 To rows.Count - 1
                If setup.ContainsKey("KeyFieldsNET") Then
                    Dim display As KeyValuePair(Of String, Integer) = CType(setup("KeyFieldsNET"), KeyValuePair(Of String, Integer))
                    rows(i)(display.Key) = rows(i)(display.Key).PadLeft(display.Value, "0"c)
                End If
                Dim record As IMasterfileRetriever = CType(Activator.CreateInstance(template.GetType), IMasterfileRetriever)
                record.LoadFromRow(rows(i))
                records.Add(i.ToString("00000"), record)
            Next
            Return records
        End Function

        Public Shared Sub AddToMasterFileDictionary(ByVal key As String, ByVal records As Dictionary(Of String, IMasterfileRetriever))
            _MasterFiles(key) = records
        End Sub

        Public Shared Function GetMasterfileObjectsDictionary(ByVal key As String) As Dictionary(Of String, IMasterfileRetriever)
            Return _MasterFiles(key)
        End Function

#End Region

#Region "Security"

        Public Shared Sub SecurityRequestForModule(ByVal agency As String, ByVal program As String)
        End Sub

        Public Shared Sub SecurityRetrieveForModule(ByVal agency As String, ByVal program As String, ByVal refresh As Boolean, ByVal includeTasks As Boolean)
        End Sub

        ''' <summary>"Y" when security.txt enables the function, else "N".</summary>
        Public Shared Function SecurityRetrieveEnabledFlag(ByVal agency As String, ByVal program As String, ByVal func As String, Optional ByVal isModule As Boolean = False) As String
            Dim row As Dictionary(Of String, String) = SecurityRow(agency, program, func)
            Return If(row Is Nothing, "N", row("Enabled"))
        End Function

        ''' <summary>"W" or "R" as security.txt gives it; "R" when absent.</summary>
        Public Shared Function SecurityRetrieveAccessFlag(ByVal agency As String, ByVal program As String, ByVal func As String, Optional ByVal isModule As Boolean = False) As String
            Dim row As Dictionary(Of String, String) = SecurityRow(agency, program, func)
            Return If(row Is Nothing, "R", row("Access"))
        End Function

        Private Shared Function SecurityRow(ByVal agency As String, ByVal program As String, ByVal func As String) As Dictionary(Of String, String)
            Return StandInData.ReadTable("security").FirstOrDefault(Function(r) r("User") = TELTANORClass.UserName AndAlso r("Agency") = agency AndAlso r("Program") = program AndAlso r("Function") = func)
        End Function

#End Region

    End Class

End Namespace
