''' <summary>The mode a data form is opened in from the main window.</summary>
Public Enum Program_Modes
    Lookup
    AddNew
    AddFrom
    Inspect
    Change
End Enum
