''' <summary>Module-level settings, district state and small formatting helpers shared by the forms.</summary>
Module Globals

    ' Main-window geometry as read from and written to the XDS settings (text, read back with CInt).
    Friend SettingsMainFormLocationX As String
    Friend SettingsMainFormLocationY As String
    Friend SettingsMainFormWidth As String
    Friend SettingsMainFormHeight As String
    Friend SettingsAutoHighlightRequiredFields As Boolean = True
    Friend ClearSettingsOnExit As Boolean = False

    Friend _UseMPEFuncs As Boolean = False
    Friend _DistrictsDictionary As Dictionary(Of String, TELTANORSystem.TELTANORNetBase.IMasterfileRetriever)
    Friend _DistrictDictionary As Dictionary(Of String, TELTANORSystem.TELTANORNetBase.IMasterfileRetriever)
    Friend _booDistrictFound As Boolean = False
    Friend CurrentDistRecord As TELTANORSystem.Databases.GLDSYS.DISTRICT

    ''' <summary>
    ''' Trims the text and pads it on the left with "0" to the given width: "5" gives "05" for
    ''' width 2. Blank or Nothing gives "" (a blank field stays blank); longer text is not cut.
    ''' </summary>
    Friend Function ZeroPad(ByVal text As String, ByVal width As Integer) As String
        If text Is Nothing OrElse text.Trim = "" Then Return ""
        Return text.Trim.PadLeft(width, "0"c)
    End Function

    Friend Function getCCYYMMDDStringFromDate(ByVal d As Date) As String
        Return d.ToString("yyyyMMdd", Globalization.CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Compares two grid cell values as dates. A value that is not a date (blank, Nothing,
    ''' DBNull) sorts before every date; two such values are equal.
    ''' </summary>
    Friend Function GridSortDates(ByVal value1 As Object, ByVal value2 As Object) As Integer
        Dim ok1 As Boolean = IsDate(value1)
        Dim ok2 As Boolean = IsDate(value2)
        If ok1 AndAlso ok2 Then Return Date.Compare(CDate(value1), CDate(value2))
        If ok1 Then Return 1
        If ok2 Then Return -1
        Return 0
    End Function

    ''' <summary>
    ''' Turns a two-digit year into four digits: "00"-"49" give 20xx, "50"-"99" give 19xx. A
    ''' one-digit year counts as "0n". Anything else (blank, four digits, not a number) comes back
    ''' trimmed.
    ''' </summary>
    Friend Function getFullYear(ByVal year As String) As String
        Dim yy As String = If(year, "").Trim
        If Not (yy Like "#" OrElse yy Like "##") Then Return yy
        Dim n As Integer = CInt(yy)
        Return CStr(If(n < 50, 2000 + n, 1900 + n))
    End Function

    ''' <summary>
    ''' Site number for display: a number is shown as four digits ("12" gives "0012"), the way
    ''' the program sends it to the server; blank or Nothing gives ""; other text comes back trimmed.
    ''' </summary>
    Friend Function ProcessSiteNumber(ByVal site As String) As String
        Dim s As String = If(site, "").Trim
        If s <> "" AndAlso Not s Like "*[!0-9]*" Then Return s.PadLeft(4, "0"c)
        Return s
    End Function

    ''' <summary>
    ''' Masked SSN for display: "123456789" gives "***-**-6789". Blank or Nothing gives "".
    ''' </summary>
    Friend Function FormatSSNMask(ByVal ssnDigits As String) As String
        Dim d As String = If(ssnDigits, "").Trim
        If d = "" Then Return ""
        Return "***-**-" & Right(d, 4)
    End Function

End Module
