' Stand-in for the controller SDK's control library (FZ_CustomControl): the on-screen keyboard. It is the device's: Show brings up nothing here.
Partial Public Class ScreenKeyboard
    ''' <summary>Brings up the on-screen keyboard (the device's; nothing to show here).</summary>
    Public Shared Sub Show()
    End Sub
End Class
