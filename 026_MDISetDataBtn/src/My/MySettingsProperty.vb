Namespace My

    ''' <summary>
    ''' My.Settings, which MySettings.Designer.vb reads (its settings module is not in the checkout).
    ''' </summary>
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.MDI_SetDataBtn.My.MySettings
            Get
                Return Global.MDI_SetDataBtn.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
