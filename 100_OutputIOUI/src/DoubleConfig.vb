''' <summary>
''' 実数設定: a Double output setting holds nothing beyond its type (sibling of IntegerConfig).
''' </summary>
Public Class DoubleConfig
    Inherits IOCommonConfig
End Class
