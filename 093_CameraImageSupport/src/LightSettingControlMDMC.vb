''' <summary>Light setting panel for the multi-colour light models (see LightSettingControlBase).</summary>
Public Class LightSettingControlMDMC
    Inherits LightSettingControlBase
End Class
