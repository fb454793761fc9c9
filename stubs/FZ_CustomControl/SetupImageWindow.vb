' Stand-in for the controller SDK's control library (FZ_CustomControl): the window that shows a unit's image. The image is the device's: this shows a blank image (or the Image set) at ZoomRate/magnification, draws the lines and figures asked for, and turns a clicked point into an image point (GetLawPoint).
Partial Public Class SetupImageWindow
    Inherits UserControl

    ''' <summary>Unit and sub number of the image shown.</summary>
    Public Property unitNo As Integer = -1
    Public Property subNo As Integer
    ''' <summary>True: the live image, else the measured one.</summary>
    Public Property throughDisp As Boolean
    Public Property TransparentBackground As Boolean
    Public Property CurrentCursorState As CursorState
    Public Property DrawColor As Color = Color.Green
    Public Property DrawWidth As Integer = 1
    Public Property FrameColor As Color
    Public Property FrameVisible As Boolean
    Public Property FrameWidth As UInteger
    Public Property HandMode As Boolean
    Public Property IgnoreHandMode As Boolean
    Public Property ImageGraphic As Image
    Public Property ZoomPosX As Integer
    Public Property ZoomPosY As Integer
    ''' <summary>Image point shown at the top left of the window.</summary>
    Public Property origin As Point

    Public Event DisplayUpdate As EventHandler
    ''' <summary>Raised as the window is painted, after the image and what was drawn on it: the figure editors that name
    ''' this window draw their figures (toWindow turns an image point into a window point).</summary>
    Friend Event FigurePaint(ByVal g As Graphics, ByVal pen As Pen, ByVal toWindow As Func(Of Single, Single, PointF))

    Private _image As Image
    Private _blank As Bitmap
    Private _magnification As Double = 1
    Private _updating As Integer
    Private ReadOnly _lines As New List(Of Rectangle)
    Private ReadOnly _figures As New List(Of Figure)

    ''' <summary>Size of the blank image shown where no image is set.</summary>
    Private Const BlankWidth As Integer = 640
    Private Const BlankHeight As Integer = 480

    Public Sub New()
        Me.DoubleBuffered = True
        Me.BackColor = Color.Black
    End Sub

    ''' <summary>The image shown; Nothing shows a blank image of the device's size.</summary>
    Public Property Image As Image
        Get
            Return _image
        End Get
        Set(ByVal value As Image)
            _image = value
            Invalidate()
        End Set
    End Property

    ''' <summary>Zoom in percent.</summary>
    Public Property ZoomRate As Double
        Get
            Return _magnification * 100
        End Get
        Set(ByVal value As Double)
            If value > 0 Then _magnification = value / 100
            Invalidate()
        End Set
    End Property

    ''' <summary>Window pixels per image pixel; -1 or less fits the image into the window.</summary>
    Public Property magnification As Double
        Get
            Return _magnification
        End Get
        Set(ByVal value As Double)
            If value <= 0 Then
                SetZoomFit()
            Else
                _magnification = value
                Invalidate()
            End If
        End Set
    End Property

    Public Function GetMagnification() As Double
        Return _magnification
    End Function

    Private Function ShownImage() As Image
        If _image IsNot Nothing Then Return _image
        If _blank Is Nothing Then _blank = New Bitmap(BlankWidth, BlankHeight)
        Return _blank
    End Function

    ''' <summary>Fits the whole image into the window.</summary>
    Public Sub SetZoomFit()
        Dim img As Image = ShownImage()
        If Me.ClientSize.Width > 0 AndAlso Me.ClientSize.Height > 0 Then
            _magnification = Math.Min(Me.ClientSize.Width / img.Width, Me.ClientSize.Height / img.Height)
        End If
        origin = Point.Empty
        Invalidate()
    End Sub

    ''' <summary>The image point under a window point.</summary>
    Public Function GetLawPoint(ByVal x As Integer, ByVal y As Integer) As Point
        Return New Point(CInt(Math.Floor(x / _magnification)) + origin.X, CInt(Math.Floor(y / _magnification)) + origin.Y)
    End Function

    ''' <summary>Holds drawing until EndUpdate.</summary>
    Public Sub BeginUpdate()
        _updating += 1
    End Sub

    Public Sub EndUpdate()
        If _updating > 0 Then _updating -= 1
        If _updating = 0 Then Invalidate()
    End Sub

    ''' <summary>Draws a line (image coordinates) over the image until the next Refresh.</summary>
    Public Sub DrawLine(ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
        _lines.Add(Rectangle.FromLTRB(x1, y1, x2, y2))
        If _updating = 0 Then Invalidate()
    End Sub

    ''' <summary>Draws a figure over the image until the next Refresh.</summary>
    Public Sub DrawFigure(ByVal fig As Figure)
        If fig IsNot Nothing Then _figures.Add(fig)
        If _updating = 0 Then Invalidate()
    End Sub

    ''' <summary>Draws a figure with its handles (the handles are left out here).</summary>
    Public Sub DrawFigureHandle(ByVal fig As Figure)
        DrawFigure(fig)
    End Sub

    ''' <summary>Clears what was drawn and shows the image again.</summary>
    Public Overrides Sub Refresh()
        _lines.Clear()
        _figures.Clear()
        MyBase.Refresh()
        RaiseEvent DisplayUpdate(Me, EventArgs.Empty)
    End Sub

    Public Sub Redraw()
        Me.Refresh()
    End Sub

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        If _updating > 0 Then Return
        Dim img As Image = ShownImage()
        Dim g As Graphics = e.Graphics
        g.DrawImage(img, New RectangleF(-origin.X * CSng(_magnification), -origin.Y * CSng(_magnification), CSng(img.Width * _magnification), CSng(img.Height * _magnification)))
        Using p As New Pen(DrawColor, Math.Max(1, DrawWidth))
            For Each l As Rectangle In _lines
                g.DrawLine(p, ToWindow(l.Left, l.Top), ToWindow(l.Right, l.Bottom))
            Next
            For Each f As Figure In _figures
                f.Draw(g, p, AddressOf ToWindow)
            Next
            RaiseEvent FigurePaint(g, p, AddressOf ToWindow)
        End Using
        If FrameVisible AndAlso FrameWidth > 0 Then
            Using p As New Pen(FrameColor, FrameWidth)
                g.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
            End Using
        End If
    End Sub

    Private Function ToWindow(ByVal x As Single, ByVal y As Single) As PointF
        Return New PointF(CSng((x - origin.X) * _magnification), CSng((y - origin.Y) * _magnification))
    End Function
End Class
