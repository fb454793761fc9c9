''' <summary>
''' Abstract base with no members, inherited by the integer and judge configuration types.
''' </summary>
Public MustInherit Class IOCommonConfig
End Class
