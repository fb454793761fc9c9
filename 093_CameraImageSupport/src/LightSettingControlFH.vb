''' <summary>Light setting panel for the other light models (see LightSettingControlBase).</summary>
Public Class LightSettingControlFH
    Inherits LightSettingControlBase
End Class
