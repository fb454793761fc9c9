Namespace My

    ''' <summary>
    ''' My.Settings, which MySettings.Designer.vb reads.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        ''' <summary>
        ''' Read-only, so callers cannot replace the settings object, and the hidden module name
        ''' lets it be reached as My.Settings.
        ''' </summary>
        Friend ReadOnly Property Settings() As Global.ErrorLog.My.MySettings
            Get
                ' Each read forwards to MySettings.Default and caches nothing here.
                Return Global.ErrorLog.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
