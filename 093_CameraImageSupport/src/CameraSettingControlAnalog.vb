''' <summary>Camera setting panel for an analog camera (see CameraSettingControlBase).</summary>
Public Class CameraSettingControlAnalog
    Inherits CameraSettingControlBase
End Class
