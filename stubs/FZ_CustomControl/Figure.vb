' Stand-in for the controller SDK's control library (FZ_CustomControl): a figure (cross, box, line, circle, arc, ellipse, polygon) in image coordinates, as the figure data of a unit holds it.
Partial Public Class Figure

    Public Class CrossData
        Public x As Integer
        Public y As Integer
    End Class

    Public Class BoxData
        Public x1 As Integer
        Public y1 As Integer
        Public x2 As Integer
        Public y2 As Integer
    End Class

    Public Class LineData
        Public x1 As Integer
        Public y1 As Integer
        Public x2 As Integer
        Public y2 As Integer
        Public w As Integer
        Public arrow As Integer
    End Class

    Public Class CircleData
        Public cx As Integer
        Public cy As Integer
        Public r As Integer
        Public w As Integer
    End Class

    Public Class ArcData
        Public cx As Integer
        Public cy As Integer
        Public r As Integer
        Public w As Integer
        Public start_th As Integer
        Public end_th As Integer
    End Class

    Public Class EllipseData
        Public cx As Integer
        Public cy As Integer
        Public rx As Integer
        Public ry As Integer
    End Class

    Public Class PolygonData
        ''' <summary>Most points a polygon holds.</summary>
        Public Const MaxPoints As Integer = 64
        Public PCount As Integer
        Public x(MaxPoints - 1) As Integer
        Public y(MaxPoints - 1) As Integer
        ''' <summary>The point a drag moves (-1: the whole figure).</summary>
        Public selectedPoint As Integer = -1
    End Class

    Public type As Integer
    Public mode As Integer
    Public Selected As Boolean
    Public Width As Integer = 1
    Public Color As Color = Color.Green
    Public DrawMode As DRAW_MODE
    Public Cross As New CrossData()
    Public Box As New BoxData()
    Public Line As New LineData()
    Public LineW As New LineData()
    Public Circle As New CircleData()
    Public CircleW As New CircleData()
    Public Arc As New ArcData()
    Public ArcW As New ArcData()
    Public Ellipse As New EllipseData()
    Public Polygon As New PolygonData()

    ''' <summary>Distance (window pixels) within which a click takes a point.</summary>
    Private Const HandleSize As Integer = 6

    Public Sub New()
    End Sub

    Public Sub New(ByVal figType As FIG_TYPE, ByVal drawMode As DRAW_MODE, ByVal color As Color)
        Me.type = figType
        Me.DrawMode = drawMode
        Me.Color = color
        If figType = FIG_TYPE.CROSS Then Polygon.PCount = 1
    End Sub

    ''' <summary>The figure's points, in image coordinates.</summary>
    Private Function Points() As List(Of Point)
        Dim l As New List(Of Point)
        Select Case type
            Case FIG_TYPE.ftCROSS
                l.Add(New Point(Cross.x, Cross.y))
            Case FIG_TYPE.ftBOX
                l.Add(New Point(Box.x1, Box.y1))
                l.Add(New Point(Box.x2, Box.y2))
            Case FIG_TYPE.ftLINE
                l.Add(New Point(Line.x1, Line.y1))
                l.Add(New Point(Line.x2, Line.y2))
            Case FIG_TYPE.ftLINEW
                l.Add(New Point(LineW.x1, LineW.y1))
                l.Add(New Point(LineW.x2, LineW.y2))
            Case FIG_TYPE.ftCIRCLE
                l.Add(New Point(Circle.cx, Circle.cy))
            Case FIG_TYPE.ftCIRCLEW
                l.Add(New Point(CircleW.cx, CircleW.cy))
            Case FIG_TYPE.ftARC
                l.Add(New Point(Arc.cx, Arc.cy))
            Case FIG_TYPE.ftARCW
                l.Add(New Point(ArcW.cx, ArcW.cy))
            Case FIG_TYPE.ftELLIPSE
                l.Add(New Point(Ellipse.cx, Ellipse.cy))
            Case Else
                For i As Integer = 0 To Math.Min(Polygon.PCount, PolygonData.MaxPoints) - 1
                    l.Add(New Point(Polygon.x(i), Polygon.y(i)))
                Next
        End Select
        Return l
    End Function

    ''' <summary>True where the image point is on one of the figure's points; that point of a polygon becomes the selected one.</summary>
    Public Function ClickHandle(ByVal pt As Point, ByVal magnification As Double) As Boolean
        Dim reach As Double = HandleSize / Math.Max(magnification, 0.0001)
        Dim l As List(Of Point) = Points()
        For i As Integer = 0 To l.Count - 1
            If Math.Abs(l(i).X - pt.X) <= reach AndAlso Math.Abs(l(i).Y - pt.Y) <= reach Then
                Polygon.selectedPoint = i
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>Moves the selected polygon point (or the whole figure) by the distance between two image points.</summary>
    Public Sub MoveFigure(ByVal fromPoint As Point, ByVal toPoint As Point)
        Dim dx As Integer = toPoint.X - fromPoint.X
        Dim dy As Integer = toPoint.Y - fromPoint.Y
        If Polygon.selectedPoint >= 0 AndAlso Polygon.selectedPoint < Polygon.PCount Then
            Polygon.x(Polygon.selectedPoint) += dx
            Polygon.y(Polygon.selectedPoint) += dy
            Return
        End If
        Cross.x += dx : Cross.y += dy
        Box.x1 += dx : Box.y1 += dy : Box.x2 += dx : Box.y2 += dy
        Line.x1 += dx : Line.y1 += dy : Line.x2 += dx : Line.y2 += dy
        LineW.x1 += dx : LineW.y1 += dy : LineW.x2 += dx : LineW.y2 += dy
        Circle.cx += dx : Circle.cy += dy
        CircleW.cx += dx : CircleW.cy += dy
        Arc.cx += dx : Arc.cy += dy
        ArcW.cx += dx : ArcW.cy += dy
        Ellipse.cx += dx : Ellipse.cy += dy
        For i As Integer = 0 To Math.Min(Polygon.PCount, PolygonData.MaxPoints) - 1
            Polygon.x(i) += dx
            Polygon.y(i) += dy
        Next
    End Sub

    ''' <summary>Ends a drag: no point stays selected.</summary>
    Public Sub FixFigure(ByVal magnification As Double)
        Polygon.selectedPoint = -1
    End Sub

    ''' <summary>The arc's middle handle follows its angles; nothing is kept for it here.</summary>
    Public Sub RefreshArcMidHandle()
    End Sub

    ''' <summary>Draws the figure's outline and points.</summary>
    Friend Sub Draw(ByVal g As Graphics, ByVal pen As Pen, ByVal toWindow As Func(Of Single, Single, PointF))
        Using p As New Pen(Me.Color, pen.Width)
            Dim l As List(Of Point) = Points()
            Dim pts As New List(Of PointF)
            For Each pt As Point In l
                pts.Add(toWindow(pt.X, pt.Y))
            Next
            Select Case type
                Case FIG_TYPE.ftBOX
                    g.DrawRectangle(p, Math.Min(pts(0).X, pts(1).X), Math.Min(pts(0).Y, pts(1).Y), Math.Abs(pts(1).X - pts(0).X), Math.Abs(pts(1).Y - pts(0).Y))
                Case FIG_TYPE.ftLINE, FIG_TYPE.ftLINEW
                    g.DrawLine(p, pts(0), pts(1))
                Case FIG_TYPE.ftCIRCLE, FIG_TYPE.ftCIRCLEW, FIG_TYPE.ftARC, FIG_TYPE.ftARCW
                    Dim r As Integer = If(type = FIG_TYPE.ftCIRCLE, Circle.r, If(type = FIG_TYPE.ftCIRCLEW, CircleW.r, If(type = FIG_TYPE.ftARC, Arc.r, ArcW.r)))
                    Dim e As PointF = toWindow(l(0).X + r, l(0).Y + r)
                    g.DrawEllipse(p, 2 * pts(0).X - e.X, 2 * pts(0).Y - e.Y, 2 * (e.X - pts(0).X), 2 * (e.Y - pts(0).Y))
                Case FIG_TYPE.ftELLIPSE
                    Dim e As PointF = toWindow(Ellipse.cx + Ellipse.rx, Ellipse.cy + Ellipse.ry)
                    g.DrawEllipse(p, 2 * pts(0).X - e.X, 2 * pts(0).Y - e.Y, 2 * (e.X - pts(0).X), 2 * (e.Y - pts(0).Y))
                Case Else
                    If pts.Count > 1 Then g.DrawPolygon(p, pts.ToArray())
            End Select
            For Each pt As PointF In pts
                g.DrawLine(p, pt.X - 4, pt.Y, pt.X + 4, pt.Y)
                g.DrawLine(p, pt.X, pt.Y - 4, pt.X, pt.Y + 4)
            Next
        End Using
    End Sub
End Class
