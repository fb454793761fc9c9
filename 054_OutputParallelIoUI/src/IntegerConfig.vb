''' <summary>
''' Configuration type that adds nothing to its abstract base.
''' </summary>
Public Class IntegerConfig
    Inherits IOCommonConfig
End Class
