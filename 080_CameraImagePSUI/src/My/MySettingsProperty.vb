Namespace My

    ''' <summary>
    ''' My.Settings, which MySettings.Designer.vb reads.
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        ''' <summary>
        ''' Each access returns the same Default instance, so a setting changed in one place is seen
        ''' everywhere My.Settings is used.
        ''' </summary>
        Friend ReadOnly Property Settings() As Global.CameraImagePS_UI.My.MySettings
            Get
                Return Global.CameraImagePS_UI.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
