' Fills a solid triangular arrow marker, CURSOR_SIZE pixels on each side, at a top-left location
' in the given color. DrawArrow asks GetPolygonPoints for the three corners and fills them. The
' orientation comes from two public flags: when isXdirection is False the arrow points down,
' otherwise isXPostivedir chooses right (True) or left (False).
Partial Public Class ArrowControl

    'next unit is X or Y direction
    Public isXdirection As Boolean = False

    ' X direction and Y direction
    Public isXPostivedir As Boolean = False

    Sub DrawArrow(ByRef graphic As Graphics, ByVal location As Point, ByVal arrowColor As Color)
        Dim xyPoint As Point() = Nothing
        Dim arrowPainter As Brush = Nothing

        xyPoint = GetPolygonPoints(location)
        arrowPainter = New SolidBrush(arrowColor)

        graphic.FillPolygon(arrowPainter, xyPoint)
        arrowPainter.Dispose()
    End Sub

    ''' <summary>
    ''' 矢印(CURSOR_SIZE四方の三角形)の各ポイントを算出する. 縦向きは下向き、横向きはisXPostivedirで右/左向き.
    ''' </summary>
    ''' <param name="location">開始座標(左上)</param>
    Private Function GetPolygonPoints(ByVal location As Point) As Point()
        Dim size As Integer = Common.CURSOR_SIZE
        Dim x As Integer = location.X
        Dim y As Integer = location.Y

        If Not isXdirection Then
            ' With CURSOR_SIZE 8 and location (10,20) the corners are (10,20), (18,20) and
            ' (14,28), so the tip sits centred below the top edge.
            Return New Point() {New Point(x, y), New Point(x + size, y), New Point(x + size \ 2, y + size)}
        ElseIf isXPostivedir Then
            Return New Point() {New Point(x, y), New Point(x, y + size), New Point(x + size, y + size \ 2)}
        Else
            Return New Point() {New Point(x + size, y), New Point(x + size, y + size), New Point(x, y + size \ 2)}
        End If
    End Function

End Class
