''' <summary>
''' A named set of the program's user settings (main-window geometry and required-field
''' highlighting). Save captures the current values into this set, Load puts them back. The values
''' travel with the object, so a set survives ApplicationSettingsManager's BinaryFormatter files.
''' </summary>
<Serializable()> _
Public Class ApplicationSettings
    Implements ICloneable

    Public Enum ApplicationSettingsCategory
        GlobalSettings
        DistrictSettings
        PersonalSettings
    End Enum

    Private ReadOnly _category As ApplicationSettingsCategory
    Private ReadOnly _subCategory As String
    Private _values As New Dictionary(Of String, String)

    Public Sub New(ByVal category As ApplicationSettingsCategory, ByVal subCategory As String)
        _category = category
        _subCategory = If(subCategory, "")
    End Sub

    Public ReadOnly Property Category() As ApplicationSettingsCategory
        Get
            Return _category
        End Get
    End Property

    ''' <summary>The dictionary key: category and sub-category, e.g. "PersonalSettings:Default".</summary>
    Public ReadOnly Property ID() As String
        Get
            Return _category.ToString & ":" & _subCategory
        End Get
    End Property

    ''' <summary>A copy with its own values, so later changes to one do not reach the other.</summary>
    Public Function Clone() As Object Implements ICloneable.Clone
        Dim copy As ApplicationSettings = CType(MemberwiseClone(), ApplicationSettings)
        copy._values = New Dictionary(Of String, String)(_values)
        Return copy
    End Function

    Public Sub Save()
        _values.Clear()
        _values("MainFormLocationX") = SettingsMainFormLocationX
        _values("MainFormLocationY") = SettingsMainFormLocationY
        _values("MainFormWidth") = SettingsMainFormWidth
        _values("MainFormHeight") = SettingsMainFormHeight
        _values("AutoHighlightRequiredFields") = SettingsAutoHighlightRequiredFields.ToString
    End Sub

    ''' <summary>Puts back the values this set holds; a set never saved changes nothing.</summary>
    Public Sub Load()
        Dim v As String = Nothing
        If _values.TryGetValue("MainFormLocationX", v) Then SettingsMainFormLocationX = v
        If _values.TryGetValue("MainFormLocationY", v) Then SettingsMainFormLocationY = v
        If _values.TryGetValue("MainFormWidth", v) Then SettingsMainFormWidth = v
        If _values.TryGetValue("MainFormHeight", v) Then SettingsMainFormHeight = v
        If _values.TryGetValue("AutoHighlightRequiredFields", v) Then SettingsAutoHighlightRequiredFields = CBool(v)
    End Sub

End Class
