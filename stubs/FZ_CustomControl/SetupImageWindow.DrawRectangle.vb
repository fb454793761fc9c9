' Stand-in for the controller SDK's control library (FZ_CustomControl): SetupImageWindow.DrawRectangle (031 frames the chosen model image).
Partial Public Class SetupImageWindow
    ''' <summary>Draws a rectangle (image coordinates, corners x1,y1 and x2,y2) over the image until the next Refresh.</summary>
    Public Sub DrawRectangle(ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
        BeginUpdate()
        DrawLine(x1, y1, x2, y1)
        DrawLine(x2, y1, x2, y2)
        DrawLine(x2, y2, x1, y2)
        DrawLine(x1, y2, x1, y1)
        EndUpdate()
    End Sub
End Class
