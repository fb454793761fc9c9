' Stand-in for the SDK's UnitDataControl.ValueType: the kinds of value a macro variable or constant holds (104 FZMacroUISupport).
Public Enum ValueType
    None
    Int32
    [Double]
    [String]
    ArrayInt32
    ArrayDouble
    ArrayString
End Enum
