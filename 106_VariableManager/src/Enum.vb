''' <summary>
''' Enumerations telling parameter nodes from group nodes and naming parameter data kinds.
''' </summary>
Public Enum NodeType
    param
    group
End Enum
Public Enum ParamDataType

    [int]
    [double]
    [string]
    [enum]
    intArray
    doubleArray
    stringArray
    enumArray
    figure
End Enum
