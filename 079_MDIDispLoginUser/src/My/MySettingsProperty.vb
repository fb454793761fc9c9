Namespace My

    ''' <summary>
    ''' My.Settings, which MySettings.Designer.vb reads.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        ''' <summary>
        ''' Returns the shared Default instance, so every use of My.Settings in this project reads
        ''' and writes the same settings object.
        ''' </summary>
        Friend ReadOnly Property Settings() As Global.MDI_DispLoginUser.My.MySettings
            Get
                Return Global.MDI_DispLoginUser.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
