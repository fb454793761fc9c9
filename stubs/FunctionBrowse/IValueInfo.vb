' Stand-in for the SDK's FunctionBrowse.IValueInfo: a value (variable or constant) given as a macro function's argument.
Public Interface IValueInfo
    Property Type As ValueType
    Property Name As String
    ''' <summary>The text of the value where an argument of type destType is written.</summary>
    Function ToString(ByVal destType As ValueType) As String
End Interface
