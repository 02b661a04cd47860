''' <summary>
''' Declares one contract: an implementer returns its content as a single string.
''' </summary>
Friend Interface IString
    Function AsString() As String
End Interface
