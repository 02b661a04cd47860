Imports TELTANORSystem.TELTANORNetBase
''' <summary>
''' Keeps every ApplicationSettings entry in one dictionary keyed by ID (_innerDic), but persists it
''' as three binary files split by category. Serialize splits and then writes the files; Deserialize
''' reads them back and rebuilds the single dictionary through the private constructor. The current
''' and last selections travel inside the user file.
''' </summary>
<System.Serializable()> _
Friend NotInheritable Class ApplicationSettingsManager

  Public Shared ReadOnly Property SerializationFolder() As String
    Get
      Return _SerializationFolder
    End Get
  End Property

#Region "global settings dictionary"
  ''' <summary>
  ''' Serializable wrapper, so each file holds one typed object. The parameterless constructor body
  ''' runs after the field initializer, so an instance built that way returns Nothing from
  ''' GlobalSettings.
  ''' </summary>
  <Serializable()> _
  Private Class GlobalSettingsDic
    Private _globalSettings As New Dictionary(Of String, ApplicationSettings)

    Public Sub New()
      _globalSettings = Nothing
    End Sub

    Public Sub New(ByVal AppSettings As Dictionary(Of String, ApplicationSettings))
      _globalSettings = AppSettings
    End Sub

    Public ReadOnly Property GlobalSettings() As Dictionary(Of String, ApplicationSettings)
      Get
        Return _globalSettings
      End Get
    End Property
  End Class
#End Region


#Region "district settings dictionary"
  <Serializable()> _
  Private Class DistrictSettingsDic
    Private _districtSettings As New Dictionary(Of String, ApplicationSettings)

    Public Sub New()
      _districtSettings = Nothing
    End Sub

    Public Sub New(ByVal AppSettings As Dictionary(Of String, ApplicationSettings))
      _districtSettings = AppSettings
    End Sub


    Public ReadOnly Property DistrictSettings() As Dictionary(Of String, ApplicationSettings)
      Get
        Return _districtSettings
      End Get
    End Property
  End Class
#End Region


#Region "user settings dictionary"
  ''' <summary>
  ''' Besides the user-category entries, this wrapper carries the current and last selections, so
  ''' they come back on Deserialize.
  ''' </summary>
  <Serializable()> _
  Private Class UserSettingsDic
    Private _userSettings As New Dictionary(Of String, ApplicationSettings)
    Private _currSettings As ApplicationSettings
    Private _lastSettings As ApplicationSettings

    Public Sub New()
      _userSettings = Nothing
    End Sub

    Public Sub New(ByVal AppSettings As Dictionary(Of String, ApplicationSettings), ByVal curr As ApplicationSettings, ByVal last As ApplicationSettings)
      _userSettings = AppSettings
      _currSettings = curr
      _lastSettings = last
    End Sub

    Public ReadOnly Property CurrSettings() As ApplicationSettings
      Get
        Return _currSettings
      End Get
    End Property

    Public ReadOnly Property LastSettings() As ApplicationSettings
      Get
        Return _lastSettings
      End Get
    End Property

    Public ReadOnly Property UserSettings() As Dictionary(Of String, ApplicationSettings)
      Get
        Return _userSettings
      End Get
    End Property

  End Class
#End Region

  ''' <summary>
  ''' Returns the live _innerDic rather than a copy, so changes made through it are what Serialize
  ''' later writes.
  ''' </summary>
  Public ReadOnly Property SettingsDictionary() As Dictionary(Of String, ApplicationSettings)
    Get
      Return _innerDic
    End Get
  End Property

  'keeps track of which of the options we are currently loading
  Public Property CurrTemplate() As ApplicationSettings
    Get
      Return _currTemplate
    End Get
    Set(ByVal Value As ApplicationSettings)
      _currTemplate = Value
    End Set
  End Property

  'keeps track of which of the options we are currently loading
  Public Property CurrSettings() As ApplicationSettings
    Get
      Return _currSettings
    End Get
    Set(ByVal Value As ApplicationSettings)
      _currSettings = Value
    End Set
  End Property

  'keeps track of which options were last loaded
  Public Property LastSettings() As ApplicationSettings
    Get
      Return _lastSettings
    End Get
    Set(ByVal Value As ApplicationSettings)
      _lastSettings = Value
    End Set
  End Property

  ''' <summary>
  ''' Removes by ID and does nothing if the ID is absent; theAS itself must not be Nothing, because
  ''' its ID is read first.
  ''' </summary>
  Public Sub DeleteSettings(ByVal theAS As ApplicationSettings)
    If _innerDic.ContainsKey(theAS.ID) Then _innerDic.Remove(theAS.ID)
  End Sub

  ''' <summary>
  ''' Builds a new entry for the category and subcategory and calls Save on it before storing it. An
  ''' existing entry with the same ID is replaced rather than duplicated. The stored object becomes
  ''' CurrTemplate, and the caller gets the result of Clone, not the stored object.
  ''' </summary>
  Public Function SaveCurrentAs(ByVal cat As ApplicationSettings.ApplicationSettingsCategory, ByVal subCat As String) As ApplicationSettings
    Dim newAS As New ApplicationSettings(cat, subCat)
    Dim menuItem As ApplicationSettings
    newAS.Save()
    'find out if that app already exists. If so, replace it
    If _innerDic.ContainsKey(newAS.ID) Then
      _innerDic(newAS.ID) = newAS
      ' After the assignment on the line above this is newAS, so menuItem is the new entry in both
      ' branches.
      menuItem = _innerDic(newAS.ID)
    Else
      _innerDic.Add(newAS.ID, newAS)
      menuItem = newAS
    End If
    CurrTemplate = menuItem
    Return CType(menuItem.Clone(), ApplicationSettings)
  End Function

  Public Sub LoadSettings(ByVal theAS As ApplicationSettings)
    If theAS IsNot Nothing Then
      CurrTemplate = theAS
      _currSettings = CType(theAS.Clone(), ApplicationSettings)  'we want load a copy since this might get changed later with menu ops
      ' This calls Load on the copy held in _currSettings, not on the dictionary entry. A Nothing
      ' argument leaves the template and current settings unchanged.
      CurrSettings.Load()
    End If
  End Sub

  ''' <summary>
  ''' SplitSettings fills this manager's own three wrapper fields through ByRef before they are
  ''' written. The files are written in the order G, D, U, and the first failure returns False.
  ''' Files written before the failure stay on disk, and later ones are left as they were.
  ''' </summary>
  Public Shared Function Serialize(ByVal theAppSettingsManager As ApplicationSettingsManager) As Boolean
    SplitSettings(theAppSettingsManager, theAppSettingsManager.GlobalSettings, theAppSettingsManager.DistrictSettings, theAppSettingsManager.UserSettings)
    Dim ser As IO.FileStream = Nothing
    Try
      ' The file path is the folder plus the save name plus .asm, for example
      ' ApplicationSettingsManagerG.asm in the Data folder. File.Create overwrites an existing
      ' file.
      ser = IO.File.Create(_SerializationFolder & _SaveNameG & ".asm")
    Catch ex As Exception
      Return False
    End Try
    Try
      _BFormatter.Serialize(ser, theAppSettingsManager.GlobalSettings)
    Catch ex As Exception
      Return False
    Finally
      Try
        ' Close runs in Finally even after a Return. Its own Try keeps a close error from
        ' replacing the function's result.
        ser.Close()
      Catch ex2 As Exception
        'do nothing
      End Try
    End Try

    Try
      ser = IO.File.Create(_SerializationFolder & _SaveNameD & ".asm")
    Catch ex As Exception
      Return False
    End Try
    Try
      _BFormatter.Serialize(ser, theAppSettingsManager.DistrictSettings)
    Catch ex As Exception
      Return False
    Finally
      Try
        ser.Close()
      Catch ex2 As Exception
        'do nothing
      End Try
    End Try

    Try
      ser = IO.File.Create(_SerializationFolder & _SaveNameU & ".asm")
    Catch ex As Exception
      Return False
    End Try
    Try
      _BFormatter.Serialize(ser, theAppSettingsManager.UserSettings)
    Catch ex As Exception
      Return False
    Finally
      Try
        ser.Close()
      Catch ex2 As Exception
        'do nothing
      End Try
    End Try
    Return True
  End Function

  ''' <summary>
  ''' Reads the files in the order G, D, U and returns Nothing if any of them is missing or cannot
  ''' be opened. A file that opens but fails to deserialize only makes its part Nothing, and the
  ''' manager is still built from the other parts.
  ''' </summary>
  Public Shared Function Deserialize() As ApplicationSettingsManager
    Dim sourceSer As String = _SerializationFolder & _SaveNameG & ".asm"
    Dim des As IO.FileStream = Nothing
    Dim gDic As GlobalSettingsDic = Nothing
    Dim dDic As DistrictSettingsDic = Nothing
    Dim uDic As UserSettingsDic = Nothing
    If Not IO.File.Exists(sourceSer) Then Return Nothing
    Try
      des = New IO.FileStream(sourceSer, IO.FileMode.Open)
    Catch ex As Exception
      Return Nothing
    End Try
    Try
      gDic = CType(_BFormatter.Deserialize(des), GlobalSettingsDic)
    Catch ex As Exception
      gDic = Nothing
    Finally
      ' The Finally closes the stream even when deserialization fails.
      des.Close()
    End Try

    sourceSer = _SerializationFolder & _SaveNameD & ".asm"
    des = Nothing
    If Not IO.File.Exists(sourceSer) Then Return Nothing
    Try
      des = New IO.FileStream(sourceSer, IO.FileMode.Open)
    Catch ex As Exception
      Return Nothing
    End Try
    Try
      dDic = CType(_BFormatter.Deserialize(des), DistrictSettingsDic)
    Catch ex As Exception
      dDic = Nothing
    Finally
      des.Close()
    End Try

    sourceSer = _SerializationFolder & _SaveNameU & ".asm"
    des = Nothing
    If Not IO.File.Exists(sourceSer) Then Return Nothing
    Try
      des = New IO.FileStream(sourceSer, IO.FileMode.Open)
    Catch ex As Exception
      Return Nothing
    End Try
    Try
      uDic = CType(_BFormatter.Deserialize(des), UserSettingsDic)
    Catch ex As Exception
      uDic = Nothing
    Finally
      des.Close()
    End Try
    Return New ApplicationSettingsManager(gDic, dDic, uDic)
  End Function

  ''' <summary>
  ''' Leaves _innerDic empty and the wrapper fields at their defaults.
  ''' </summary>
  Public Sub New()
  End Sub

  ''' <summary>
  ''' Any wrapper may be Nothing here. The current and last selections are restored only when the
  ''' user part was read.
  ''' </summary>
  Private Sub New(ByVal globalSet As GlobalSettingsDic, ByVal districtSet As DistrictSettingsDic, ByVal userSet As UserSettingsDic)
    GlobalSettings = globalSet
    DistrictSettings = districtSet
    UserSettings = userSet
    _innerDic = JoinSettings(globalSet, districtSet, userSet)
    If userSet IsNot Nothing Then
      _currSettings = userSet.CurrSettings
      _lastSettings = userSet.LastSettings
    End If
  End Sub

  ''' <summary>
  ''' Sends each entry to the global or district part by its Category. Every other category goes to
  ''' the user part. Keys are copied unchanged, so JoinSettings rebuilds the same keys. For example,
  ''' entries with categories Global, District and any third value end up one in each part. A
  ''' Nothing manager or dictionary exits and leaves the ByRef arguments untouched.
  ''' </summary>
  Private Shared Sub SplitSettings(ByVal appSettingsMgr As ApplicationSettingsManager, ByRef opGlobal As GlobalSettingsDic, ByRef opDistrict As DistrictSettingsDic, ByRef opUser As UserSettingsDic)
    If appSettingsMgr Is Nothing Then Exit Sub
    Dim opSet As Dictionary(Of String, ApplicationSettings) = appSettingsMgr._innerDic
    If opSet Is Nothing Then Exit Sub
    Dim globalSet As New Dictionary(Of String, ApplicationSettings)
    Dim districtSet As New Dictionary(Of String, ApplicationSettings)
    Dim userSet As New Dictionary(Of String, ApplicationSettings)
    For Each kvp As KeyValuePair(Of String, ApplicationSettings) In opSet
      Dim setting As ApplicationSettings = kvp.Value
      If setting.Category = ApplicationSettings.ApplicationSettingsCategory.GlobalSettings Then
        globalSet.Add(kvp.Key, setting)
      ElseIf setting.Category = ApplicationSettings.ApplicationSettingsCategory.DistrictSettings Then
        districtSet.Add(kvp.Key, setting)
      Else
        userSet.Add(kvp.Key, setting)
      End If
    Next
    opGlobal = New GlobalSettingsDic(globalSet)
    opDistrict = New DistrictSettingsDic(districtSet)
    opUser = New UserSettingsDic(userSet, appSettingsMgr.CurrSettings, appSettingsMgr.LastSettings)
  End Sub

  ''' <summary>
  ''' Merges the parts in the order global, district, user, skipping any part that is Nothing.
  ''' Dictionary.Add throws if a key appears in more than one part. The keys produced by a single
  ''' split are disjoint.
  ''' </summary>
  Private Shared Function JoinSettings(ByVal globalS As GlobalSettingsDic, ByVal districtS As DistrictSettingsDic, ByVal userSet As UserSettingsDic) As Dictionary(Of String, ApplicationSettings)
    Dim retval As New Dictionary(Of String, ApplicationSettings)
    If globalS IsNot Nothing Then
      For Each kvp As KeyValuePair(Of String, ApplicationSettings) In globalS.GlobalSettings
        retval.Add(kvp.Key, kvp.Value)
      Next
    End If
    If districtS IsNot Nothing Then
      For Each kvp As KeyValuePair(Of String, ApplicationSettings) In districtS.DistrictSettings
        retval.Add(kvp.Key, kvp.Value)
      Next
    End If
    If userSet IsNot Nothing Then
      For Each kvp As KeyValuePair(Of String, ApplicationSettings) In userSet.UserSettings
        retval.Add(kvp.Key, kvp.Value)
      Next
    End If
    Return retval
  End Function

  ''' <summary>
  ''' The master list. Every public operation works on it, and the three wrappers below are only
  ''' derived from it.
  ''' </summary>
  Private _innerDic As New Dictionary(Of String, ApplicationSettings)
  'this holds the formatter to serialize and deserialize data
  Private Shared _BFormatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter

  'this is the folder where serialized data will reside
  Private Shared _SerializationFolder As String = TELTANORGlobal.QSSPathDataQCCUser & "\Data\"

  Private Shared ReadOnly _SaveName As String = "ApplicationSettingsManager"
  Private Shared ReadOnly _SaveNameG As String = "ApplicationSettingsManagerG"
  Private Shared ReadOnly _SaveNameD As String = "ApplicationSettingsManagerD"
  Private Shared ReadOnly _SaveNameU As String = "ApplicationSettingsManagerU"

  ''' <summary>
  ''' Not serialized with the manager. SplitSettings sets them before writing, and the private
  ''' constructor sets them after reading.
  ''' </summary>
  <NonSerialized()> Private UserSettings As New UserSettingsDic
  <NonSerialized()> Private DistrictSettings As New DistrictSettingsDic
  <NonSerialized()> Private GlobalSettings As New GlobalSettingsDic

  Private _currTemplate As ApplicationSettings
  Private _currSettings As ApplicationSettings
  Private _lastSettings As ApplicationSettings

End Class

''' <summary>
''' Holds security state in shared fields only, and the private constructor prevents instances.
''' InitSystemSecurity resolves the global access flag once, and IsApplicationWritable reads it.
''' </summary>
Public NotInheritable Class SystemSecurityManager
  Private Shared __Node2TaskMap As New Dictionary(Of String, String)
  Private Shared __Node2EnabledMap As New Dictionary(Of String, Boolean)
  Private Shared __Node2WritableMap As New Dictionary(Of String, Boolean)
  ''' <summary>
  ''' Starts as read-only, so nothing is writable before the flag is resolved.
  ''' </summary>
  Private Shared __GlobalSecurityFlag As String = "R"
  Private Shared __GlobalSecFlagResolved As Boolean = False
  Private Shared _isInitialized As Boolean = False

  Private Sub New()
  End Sub

  ''' <summary>
  ''' Module nodes are looked up by their own trimmed name with an empty task, and task nodes under
  ''' module HRVLD by task name. Only an exact Y enables a node and only an exact W makes it
  ''' writable; any other value, blank included, denies. Nodes that are neither are enabled but
  ''' read-only. A Nothing array does nothing.
  ''' </summary>
  Public Shared Sub ResolveLinkNodeSecurity(ByVal linkNodes As LinkNode())
    If linkNodes IsNot Nothing Then
      For Each node As LinkNode In linkNodes
        If node.IsModule() Then
          Dim enabledFlag As String = QSSXDSProxy.SecurityRetrieveEnabledFlag("QPAYROLL", Trim(node.ModuleOrTaskName), "", True)
          Dim accessFlag As String = QSSXDSProxy.SecurityRetrieveAccessFlag("QPAYROLL", Trim(node.ModuleOrTaskName), "", True)
          With node
            If enabledFlag = "Y" Then
              .Enabled = True
            Else
              .Enabled = False
            End If
            If accessFlag = "W" Then
              .Writable = True
            Else
              .Writable = False
            End If
          End With
        ElseIf node.IsTask() Then
          Dim enabledFlag As String = QSSXDSProxy.SecurityRetrieveEnabledFlag("QPAYROLL", "HRVLD", Trim(node.ModuleOrTaskName))
          Dim accessFlag As String = QSSXDSProxy.SecurityRetrieveAccessFlag("QPAYROLL", "HRVLD", Trim(node.ModuleOrTaskName))
          With node
            If enabledFlag = "Y" Then
              .Enabled = True
            Else
              .Enabled = False
            End If
            If accessFlag = "W" Then
              .Writable = True
            Else
              .Writable = False
            End If
          End With
        Else
          node.Enabled = True
          node.Writable = False
        End If
      Next
    End If
  End Sub

  ''' <summary>
  ''' The module's security is requested and retrieved before its access flag is read. The flag is
  ''' normalised to W or R: it stays W only if the server returns W and GlobalWriteAccess is True.
  ''' For example, W with GlobalWriteAccess False gives R, and a returned X gives R. Resolution
  ''' happens once per process.
  ''' </summary>
  Public Shared Sub InitSystemSecurity()
    If Not __GlobalSecFlagResolved Then
      QSSXDSProxy.SecurityRequestForModule("QPAYROLL", "HRVLD")
      QSSXDSProxy.SecurityRetrieveForModule("QPAYROLL", "HRVLD", False, True)
      __GlobalSecurityFlag = QSSXDSProxy.SecurityRetrieveAccessFlag("QPAYROLL", "HRVLD", "W", True)
      If Not TELTANORGlobal.GlobalWriteAccess Then
        __GlobalSecurityFlag = "R"
      End If
      If __GlobalSecurityFlag <> "W" Then
        __GlobalSecurityFlag = "R"
      End If
      __GlobalSecFlagResolved = True
    End If
    ' Set on every call, including calls made after the flag was already resolved.
    _isInitialized = True
  End Sub

  Public Shared ReadOnly Property IsInitialized() As Boolean
    Get
      Return _isInitialized
    End Get
  End Property

  ''' <summary>
  ''' Returns False before InitSystemSecurity. It also rechecks GlobalWriteAccess on each call, so
  ''' if that flag later turns False, writing is off even though the resolved flag is still W.
  ''' </summary>
  Public Shared Function IsApplicationWritable() As Boolean
    Dim writable As Boolean = False
    If IsInitialized Then
      writable = TELTANORGlobal.GlobalWriteAccess AndAlso __GlobalSecurityFlag = "W"
    End If
    Return writable
  End Function

End Class
