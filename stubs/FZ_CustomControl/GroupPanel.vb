' Stand-in for the controller SDK's control library (FZ_CustomControl): a panel with a frame and a title.
Partial Public Class GroupPanel
    Inherits Panel

    Public Property TextIdent As String = ""
    Public Property TransparentBackground As Boolean
    Public Property TitleFont As Font
    Public Property TitleColor As Color = SystemColors.WindowText

    Private _frameColor As Color = Color.Gray
    Private _frameWidth As Integer = 1
    Private _title As String = ""

    Public Property FrameColor As Color
        Get
            Return _frameColor
        End Get
        Set(ByVal value As Color)
            _frameColor = value
            Invalidate()
        End Set
    End Property

    Public Property FrameWidth As Integer
        Get
            Return _frameWidth
        End Get
        Set(ByVal value As Integer)
            _frameWidth = value
            Invalidate()
        End Set
    End Property

    Public Property TitleText As String
        Get
            Return _title
        End Get
        Set(ByVal value As String)
            _title = value
            Invalidate()
        End Set
    End Property

    Public Function UpdateTargetData() As Integer
        Dim s As String = FormText(Me, TextIdent)
        If s IsNot Nothing Then TitleText = s
        Return 0
    End Function

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        If _frameWidth > 0 Then
            Using p As New Pen(_frameColor, _frameWidth)
                e.Graphics.DrawRectangle(p, _frameWidth \ 2, _frameWidth \ 2, Width - _frameWidth, Height - _frameWidth)
            End Using
        End If
        If Not String.IsNullOrEmpty(_title) Then
            Using b As New SolidBrush(TitleColor)
                e.Graphics.DrawString(_title, If(TitleFont, Me.Font), b, _frameWidth + 2, _frameWidth + 1)
            End Using
        End If
    End Sub
End Class
