' Stand-in for the SDK's FZ_FormBase.ImageWindowS: the window of a unit's measurement image (the controller draws the image; none is held here).
''' <summary>
''' Shows the measurement image of unit unitNo (sub image subNo). The controller measures nothing
''' here, so the window stays its background colour.
''' </summary>
Public Class ImageWindowS
    Inherits UserControl

    Public Property unitNo As Integer = -1
    Public Property subNo As Integer
    Public Property magnification As Double = -1.0
    Public Property origin As Point
    Public Property throughDisp As Boolean
End Class
