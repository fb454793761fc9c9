''' <summary>Camera setting panel for the smart camera's digital camera (see CameraSettingControlBase).</summary>
Public Class CameraSettingControlDigitalFHV
    Inherits CameraSettingControlBase

    Public Sub EnableGainSetting(ByVal enable As Boolean)
        sldGain.Enabled = enable
    End Sub

    ''' <summary>The HDR item sets the exposure itself, so the slider is hidden.</summary>
    Public Sub HideShutterSpeed()
        sldShutterSpeed.Visible = False
    End Sub
End Class
