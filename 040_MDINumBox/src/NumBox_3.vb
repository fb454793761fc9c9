''' <summary>
''' A NumBox subclass whose shadowed DefaultSetting just returns the base default.
''' </summary>
Public Class NumBox_3
    Inherits NumBox

    Public Shared Shadows ReadOnly Property DefaultSetting() As String
        Get
            Return NumBox.DefaultSetting
        End Get
    End Property

End Class
