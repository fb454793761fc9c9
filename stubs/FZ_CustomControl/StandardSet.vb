' Stand-in for the controller SDK's control library (FZ_CustomControl): a reference position, a point set control
' (PointSetControl: PositionX/PositionY, each bound to its own unit data, bounded by MinX..MaxX/MinY..MaxY); callers
' also address it as a PointSetControl (080's PointSetting).
Partial Public Class StandardSet
    Inherits PointSetControl
End Class
