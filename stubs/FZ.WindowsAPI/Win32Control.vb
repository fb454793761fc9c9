' Stand-in for FZ.WindowsAPI.Win32Control (controller SDK): stops and restarts a control's drawing around a batch of changes.
Public Class Win32Control

    Private Sub New()
    End Sub

    ''' <summary>Holds the control's layout until EndControlUpdate.</summary>
    Public Shared Sub BeginControlUpdate(ByVal target As Control)
        target.SuspendLayout()
    End Sub

    ''' <summary>Lays the control out again and redraws it with its children.</summary>
    Public Shared Sub EndControlUpdate(ByVal target As Control)
        target.ResumeLayout()
        target.Invalidate(True)
    End Sub

End Class
