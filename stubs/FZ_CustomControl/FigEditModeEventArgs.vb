' Stand-in for the controller SDK's control library (FZ_CustomControl): the arguments of a figure editor's ModeChanged event.
Partial Public Class FigEditModeEventArgs
    Inherits EventArgs

    Public Property Mode As FigEditMode
    Public Property Button As MouseButtons
    Public Property X As Integer
    Public Property Y As Integer

    Public Sub New(ByVal mode As FigEditMode)
        Me.Mode = mode
    End Sub
End Class
