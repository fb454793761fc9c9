' Stand-in for the controller SDK's control library (FZ_CustomControl): the dialog that asks before the LCD backlight is switched off (023); OK switches it off.
Partial Public Class PowerOffLDCForm
    Inherits SubConfirmForm

    Public Sub New()
        MyBase.New("LCD", BUTTON_TYPE.OK_CANCEL)
        Message = "Switch the LCD backlight off?" & vbCrLf & "Touch the screen to switch it on again."
    End Sub
End Class
