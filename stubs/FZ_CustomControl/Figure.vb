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

    ''' <summary>Values after the type word of a figure of this type (a polygon: its point count, then x and y of each point).</summary>
    Private Shared Function ValueCount(ByVal figType As Integer, ByVal firstValue As Integer) As Integer
        Select Case figType
            Case FIG_TYPE.ftCROSS : Return 2
            Case FIG_TYPE.ftCIRCLE : Return 3
            Case FIG_TYPE.ftBOX, FIG_TYPE.ftLINE, FIG_TYPE.ftCIRCLEW, FIG_TYPE.ftELLIPSE : Return 4
            Case FIG_TYPE.ftLINEW, FIG_TYPE.ftARC : Return 5
            Case FIG_TYPE.ftARCW : Return 6
            Case FIG_TYPE.ftPOLYGON : Return 1 + 2 * firstValue
        End Select
        Return 0
    End Function

    ''' <summary>The words of each figure of figure data (first word: figure count in the high word, size in bytes in the
    ''' low word; each figure: a type word, mode in its high word and type in its low word, then its values); Nothing
    ''' where the data are shorter than their header says.</summary>
    Friend Shared Function SplitData(ByVal data() As Integer) As List(Of Integer())
        Dim l As New List(Of Integer())
        If data Is Nothing OrElse data.Length = 0 Then Return l
        Dim p As Integer = 1
        For i As Integer = 1 To (data(0) >> 16) And &HFFFF
            If p >= data.Length Then Return Nothing
            Dim n As Integer = 1 + ValueCount(data(p) And &HFFFF, If(p + 1 < data.Length, data(p + 1), 0))
            If n < 1 OrElse p + n > data.Length Then Return Nothing
            Dim words(n - 1) As Integer
            Array.Copy(data, p, words, 0, n)
            l.Add(words)
            p += n
        Next
        Return l
    End Function

    ''' <summary>Figure data of the figures' words, with their header.</summary>
    Friend Shared Function JoinData(ByVal figures As List(Of Integer())) As Integer()
        Dim words As New List(Of Integer) From {0}
        For Each f As Integer() In figures
            words.AddRange(f)
        Next
        words(0) = figures.Count * &H10000 + words.Count * 4
        Return words.ToArray()
    End Function

    ''' <summary>The figure that the words of one figure describe.</summary>
    Friend Shared Function FromWords(ByVal w() As Integer) As Figure
        Dim v As Func(Of Integer, Integer) = Function(i) If(i < w.Length, w(i), 0)
        Dim f As New Figure()
        f.type = w(0) And &HFFFF
        f.mode = (w(0) >> 16) And &HFFFF
        Select Case f.type
            Case FIG_TYPE.ftCROSS : f.Cross.x = v(1) : f.Cross.y = v(2)
            Case FIG_TYPE.ftBOX : f.Box.x1 = v(1) : f.Box.y1 = v(2) : f.Box.x2 = v(3) : f.Box.y2 = v(4)
            Case FIG_TYPE.ftLINE : f.Line.x1 = v(1) : f.Line.y1 = v(2) : f.Line.x2 = v(3) : f.Line.y2 = v(4)
            Case FIG_TYPE.ftLINEW : f.LineW.x1 = v(1) : f.LineW.y1 = v(2) : f.LineW.x2 = v(3) : f.LineW.y2 = v(4) : f.LineW.w = v(5)
            Case FIG_TYPE.ftCIRCLE : f.Circle.cx = v(1) : f.Circle.cy = v(2) : f.Circle.r = v(3)
            Case FIG_TYPE.ftCIRCLEW : f.CircleW.cx = v(1) : f.CircleW.cy = v(2) : f.CircleW.r = v(3) : f.CircleW.w = v(4)
            Case FIG_TYPE.ftARC : f.Arc.cx = v(1) : f.Arc.cy = v(2) : f.Arc.r = v(3) : f.Arc.start_th = v(4) : f.Arc.end_th = v(5)
            Case FIG_TYPE.ftARCW : f.ArcW.cx = v(1) : f.ArcW.cy = v(2) : f.ArcW.r = v(3) : f.ArcW.start_th = v(4) : f.ArcW.end_th = v(5) : f.ArcW.w = v(6)
            Case FIG_TYPE.ftELLIPSE : f.Ellipse.cx = v(1) : f.Ellipse.cy = v(2) : f.Ellipse.rx = v(3) : f.Ellipse.ry = v(4)
            Case FIG_TYPE.ftPOLYGON
                f.Polygon.PCount = Math.Max(0, Math.Min(v(1), PolygonData.MaxPoints))
                For i As Integer = 0 To f.Polygon.PCount - 1
                    f.Polygon.x(i) = v(2 + 2 * i)
                    f.Polygon.y(i) = v(3 + 2 * i)
                Next
        End Select
        Return f
    End Function

    ''' <summary>The words of a box, circle, ellipse or polygon in figure data.</summary>
    Friend Function ToWords() As Integer()
        Dim w As New List(Of Integer) From {mode * &H10000 + type}
        Select Case type
            Case FIG_TYPE.ftBOX : w.AddRange({Box.x1, Box.y1, Box.x2, Box.y2})
            Case FIG_TYPE.ftCIRCLE : w.AddRange({Circle.cx, Circle.cy, Circle.r})
            Case FIG_TYPE.ftELLIPSE : w.AddRange({Ellipse.cx, Ellipse.cy, Ellipse.rx, Ellipse.ry})
            Case FIG_TYPE.ftPOLYGON
                w.Add(Polygon.PCount)
                For i As Integer = 0 To Polygon.PCount - 1
                    w.Add(Polygon.x(i))
                    w.Add(Polygon.y(i))
                Next
        End Select
        Return w.ToArray()
    End Function
End Class
