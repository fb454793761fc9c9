Namespace My

    ''' <summary>
    ''' My.Settings: the default instance of MySettings, which its auto-save handler saves.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.AppFrameLib.My.MySettings
            Get
                Return Global.AppFrameLib.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
