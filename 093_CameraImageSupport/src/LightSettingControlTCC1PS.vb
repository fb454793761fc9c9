''' <summary>Light setting panel for one more group of light models (see LightSettingControlBase).</summary>
Public Class LightSettingControlTCC1PS
    Inherits LightSettingControlBase
End Class
