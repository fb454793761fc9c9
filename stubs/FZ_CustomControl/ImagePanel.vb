' Stand-in for the controller SDK's control library (FZ_CustomControl): a panel that shows an image.
Partial Public Class ImagePanel
    Inherits Panel

    Public Property BorderColor As Color
    Public Property TransparentBackground As Boolean

    Private _image As Image
    Private _mode As DrawMode

    Public Sub New()
        Me.DoubleBuffered = True
    End Sub

    Public Property PanelImage As Image
        Get
            Return _image
        End Get
        Set(ByVal value As Image)
            _image = value
            Invalidate()
        End Set
    End Property

    Public Property ImageDrawMode As DrawMode
        Get
            Return _mode
        End Get
        Set(ByVal value As DrawMode)
            _mode = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        If _image IsNot Nothing Then
            Select Case _mode
                Case DrawMode.Stretch, DrawMode.Fill, DrawMode.ImageFull
                    e.Graphics.DrawImage(_image, Me.ClientRectangle)
                Case DrawMode.Fit, DrawMode.DrawToFit
                    Dim k As Double = Math.Min(ClientSize.Width / _image.Width, ClientSize.Height / _image.Height)
                    e.Graphics.DrawImage(_image, 0, 0, CInt(_image.Width * k), CInt(_image.Height * k))
                Case DrawMode.Centering, DrawMode.CenterImage
                    e.Graphics.DrawImage(_image, (ClientSize.Width - _image.Width) \ 2, (ClientSize.Height - _image.Height) \ 2, _image.Width, _image.Height)
                Case Else
                    e.Graphics.DrawImage(_image, 0, 0, _image.Width, _image.Height)
            End Select
        End If
        If BorderColor <> Color.Empty Then
            Using p As New Pen(BorderColor)
                e.Graphics.DrawRectangle(p, 0, 0, Width - 1, Height - 1)
            End Using
        End If
    End Sub
End Class
