''' <summary>
''' Comparison result of a unit title or parameter: NoneCompare when both sides agree, Modify when they
''' differ (the highlight rules also read it as the number 1).
''' </summary>
Public Enum EnumResultType
    NoneCompare = 0
    Modify = 1
End Enum
