''' <summary>Camera setting panel for an IEEE1394 camera (see CameraSettingControlBase).</summary>
Public Class CameraSettingControlIEEE1394
    Inherits CameraSettingControlBase
End Class
