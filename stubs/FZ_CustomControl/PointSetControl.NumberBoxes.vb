' Stand-in for the controller SDK's control library (FZ_CustomControl): the number boxes of PointSetControl (and so of
' StandardSet), where the user reads and types PositionX and PositionY (080's Sampling, the camera screens' PointSetting).
Partial Public Class PointSetControl
    Private WithEvents txtX As New NumberEdit With {.Width = 90, .TextAlign = HorizontalAlignment.Right}
    Private WithEvents txtY As New NumberEdit With {.Width = 90, .TextAlign = HorizontalAlignment.Right}

    Public Sub New()
        txtX.Location = New Point(10, 8)
        txtY.Location = New Point(110, 8)
        Controls.Add(txtX)
        Controls.Add(txtY)
        ShowNumbers()
    End Sub

    Private Sub ShowNumbers()
        txtX.ShowNumber(PositionX, DecimalDigits)
        txtY.ShowNumber(PositionY, DecimalDigits)
    End Sub

    Private Sub txtX_Committed(ByVal value As Double) Handles txtX.Committed
        SetNumber("PositionX", Math.Max(MinX, Math.Min(MaxX, value)))
        ShowNumbers()
    End Sub

    Private Sub txtY_Committed(ByVal value As Double) Handles txtY.Committed
        SetNumber("PositionY", Math.Max(MinY, Math.Min(MaxY, value)))
        ShowNumbers()
    End Sub
End Class
