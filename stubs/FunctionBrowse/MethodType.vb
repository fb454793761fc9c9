' Stand-in for the SDK's FunctionBrowse.MethodType: the kind of a macro function (attribute type of its definition).
Public Enum MethodType
    Calculate
    StringCalc
    Control
    Other
End Enum
