Partial Public Class ArrowControl

    'next unit is X or Y direction
    Public isXdirection As Boolean = False

    ' X direction and Y direction
    Public isXPostivedir As Boolean = False

    ''' <summary>
    ''' Fills the GetPolygonPoints shape for location with arrowColor. No outline is drawn.
    ''' </summary>
    Sub DrawArrow(ByRef graphic As Graphics, ByVal location As Point, ByVal arrowColor As Color)
        Dim xyPoint As Point() = Nothing
        Dim arrowPainter As Brush = Nothing

        xyPoint = GetPolygonPoints(location)
        arrowPainter = New SolidBrush(arrowColor)

        graphic.FillPolygon(arrowPainter, xyPoint)
    End Sub

End Class
