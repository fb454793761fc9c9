' Draws a small flat 16×16 button for a popup panel's title bar. Its icon and colours depend on
' three settings: whether it is toggled on, whether its owner has focus, and which of four icon
' styles it uses. Each setter that changes a setting calls SetAutoDrawImage, which picks the
' bitmap and the resting colours. The mouse enter and leave handlers then overwrite the colours
' with hover or resting shades and repaint. A click flips the on state and then replays the enter
' handler, so the hover look returns after SetAutoDrawImage has reset it.
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Imaging

Friend Class PopupBarButton
    '继承一个按钮
    Inherits Button
#Region "MemberVariable"


    '计录背景填充颜色
    Private _DrawBackColor As Color
    '计录边框颜色
    Private _DrawBackGrid As Color
    '标示是否使用自动绘制
    Private _AutoDrawFlag As Boolean = False
    '标示是否获取焦点
    Private _FocusedFlag As Boolean = False
    '标示按钮是否打开
    Private _ButtonOnFlag As Boolean = True
    '标示按钮风格
    Private _ImageStyle As Style = Style.Pin

    '按下获得焦点时的背景色
    Private _FocusedOnMouseColor As Color = Color.CornflowerBlue
    '按下无焦点时的背景色
    Private _FocusedNoMouseColor As Color = Color.FromArgb(185, 209, 234)

    ''' <summary>
    ''' Hover outline colour used with the focused hover background; the plain resting states reuse
    ''' the background colour as the outline, so no border shows.
    ''' </summary>
    Private _FocusedOnMouseGrid As Color = Color.Blue
    '按下失去焦点时的背景色
    Private _NoFocusedOnMouseColor As Color = Color.LightGray
    '按下失去焦点时的背景色
    Private _NoFocusedNoMouseColor As Color = Color.FromArgb(185, 209, 234)

    ''' <summary>
    ''' Hover outline colour used with the unfocused hover background.
    ''' </summary>
    Private _NoFocusedOnMouseGrid As Color = Color.FromArgb(51, 153, 255)
    '自动绘制的图片
    Private _AutoDrawImage As Bitmap = New Bitmap(BUTTON_SIZE, BUTTON_SIZE)

    Const BUTTON_SIZE As Integer = 16

#End Region

#Region "Property"

    Private Property DrawBackGridColor() As Color
        Get
            Return _DrawBackGrid
        End Get
        Set(ByVal value As Color)
            _DrawBackGrid = value
        End Set
    End Property


    ''' <summary>
    ''' Chooses the resting background and outline colours and the icon bitmap. Focus picks the
    ''' white icon set and the focused colour; no focus picks the black set. ButtonOn picks the
    ''' "Stop" or "unDock" icon against the "Through" or "Dock" one for the Pin and Dock styles.
    ''' Close and Slide look the same in both states. Returns False and shows the exception text if
    ''' loading a resource fails.
    ''' </summary>
    Private Function SetAutoDrawImage() As Boolean
        Try
            Dim oldImage As Bitmap = _AutoDrawImage
            If _ButtonOnFlag Then
                If _FocusedFlag Then
                    _DrawBackColor = _FocusedNoMouseColor
                    _DrawBackGrid = _FocusedNoMouseColor
                    Select Case Me.ImageStyle
                        Case PopupBarButton.Style.Close
                            _AutoDrawImage = My.Resources.Close_18_White
                        Case PopupBarButton.Style.Pin
                            _AutoDrawImage = My.Resources.Pin_18_White_Stop
                        Case PopupBarButton.Style.Slide
                            _AutoDrawImage = My.Resources.Min_18_White
                        Case PopupBarButton.Style.Dock
                            _AutoDrawImage = My.Resources.unDock_18_White
                    End Select
                Else
                    _DrawBackColor = _NoFocusedNoMouseColor
                    _DrawBackGrid = _NoFocusedNoMouseColor
                    Select Case Me.ImageStyle
                        Case PopupBarButton.Style.Close
                            _AutoDrawImage = My.Resources.Close_18_Black
                        Case PopupBarButton.Style.Pin
                            _AutoDrawImage = My.Resources.Pin_18_Black_Stop
                        Case PopupBarButton.Style.Slide
                            _AutoDrawImage = My.Resources.Min_18_Black
                        Case PopupBarButton.Style.Dock
                            _AutoDrawImage = My.Resources.unDock_18_Black
                    End Select
                End If
            Else
                If _FocusedFlag Then
                    _DrawBackColor = _FocusedNoMouseColor
                    _DrawBackGrid = _FocusedNoMouseColor
                    Select Case Me.ImageStyle
                        Case PopupBarButton.Style.Close
                            _AutoDrawImage = My.Resources.Close_18_White
                        Case PopupBarButton.Style.Pin
                            _AutoDrawImage = My.Resources.Pin_18_White_Through
                        Case PopupBarButton.Style.Slide
                            _AutoDrawImage = My.Resources.Min_18_White
                        Case PopupBarButton.Style.Dock
                            _AutoDrawImage = My.Resources.Dock_18_White
                    End Select
                Else
                    _DrawBackColor = _NoFocusedNoMouseColor
                    _DrawBackGrid = _NoFocusedNoMouseColor
                    Select Case Me.ImageStyle
                        Case PopupBarButton.Style.Close
                            _AutoDrawImage = My.Resources.Close_18_Black
                        Case PopupBarButton.Style.Pin
                            _AutoDrawImage = My.Resources.Pin_18_Black_Through
                        Case PopupBarButton.Style.Slide
                            _AutoDrawImage = My.Resources.Min_18_Black
                        Case PopupBarButton.Style.Dock
                            _AutoDrawImage = My.Resources.Dock_18_Black
                    End Select
                End If
            End If
            ' Pure red pixels in the resource image become transparent, so the background colour
            ' painted first shows through them.
            _AutoDrawImage.MakeTransparent(Color.Red)
            ' Releases the bitmap being replaced, but only if a different object was assigned, so
            ' the image in use is never disposed.
            If oldImage IsNot Nothing AndAlso oldImage IsNot _AutoDrawImage Then
                oldImage.Dispose()
            End If
            Return True
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
            Return False
        End Try
    End Function


#End Region

#Region "SubItem"
    Public Enum Style
        Pin '显示为“图钉”
        Close '正常关闭按钮
        Slide '折叠
        Dock '显示为停靠
    End Enum

#End Region

#Region "interface"
    Public Sub New()
        ' A fixed 16×16 size, auto drawing on and a flat style make OnPaint and OnPaintBackground
        ' take the custom path from the start. The initial call then loads the default look: on,
        ' unfocused, Pin style, which gives the black Pin "Stop" icon.
        Me.Size = New Size(BUTTON_SIZE, BUTTON_SIZE)
        Me.AutoDraw = True
        '设置不绘制边框
        Me.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        SetAutoDrawImage()
    End Sub
#End Region

#Region "Porperty"
    Public Property AutoDraw() As Boolean
        Get
            Return _AutoDrawFlag
        End Get
        Set(ByVal value As Boolean)
            _AutoDrawFlag = value
        End Set
    End Property
    ''' <summary>
    ''' Setting this re-selects the icon set and resting colours, but it does not repaint.
    ''' </summary>
    Public Property FocusedFlag() As Boolean
        Get
            Return _FocusedFlag
        End Get
        Set(ByVal value As Boolean)
            _FocusedFlag = value
            SetAutoDrawImage()
        End Set
    End Property
    ''' <summary>
    ''' Toggled by every click; true shows the "Stop"/"unDock" variants, false the "Through"/"Dock"
    ''' variants.
    ''' </summary>
    Public Property ButtonOn() As Boolean
        Get
            Return _ButtonOnFlag
        End Get
        Set(ByVal value As Boolean)
            _ButtonOnFlag = value
            SetAutoDrawImage()
        End Set
    End Property

    ''' <summary>
    ''' Changing the focused resting colour re-applies the colours at once and requests a repaint.
    ''' </summary>
    Public Property FocusedBackColor() As Color
        Get
            Return _FocusedNoMouseColor
        End Get
        Set(ByVal value As Color)
            _FocusedNoMouseColor = value
            SetAutoDrawImage()
            Invalidate()
        End Set
    End Property
    Public Property NoFocusedBackColor() As Color
        Get
            Return _NoFocusedNoMouseColor
        End Get
        Set(ByVal value As Color)
            _NoFocusedNoMouseColor = value
            SetAutoDrawImage()
            Invalidate()
        End Set
    End Property

    Public Property ImageStyle() As Style
        Get
            Return _ImageStyle
        End Get
        Set(ByVal value As Style)
            _ImageStyle = value
            SetAutoDrawImage()
        End Set
    End Property
#End Region

#Region "Overide"

    ''' <summary>
    ''' Returning False suppresses the dotted focus rectangle that Button would otherwise draw over
    ''' the icon.
    ''' </summary>
    Protected Overrides ReadOnly Property ShowFocusCues() As Boolean
        Get
            Return False
        End Get
    End Property

    ''' <summary>
    ''' In auto mode, paints the background and then the icon centred. For example, a 16-pixel
    ''' button with a 12-pixel image gives an offset of (16 − 12) / 2 = 2. A larger image gives a
    ''' negative offset and is clipped equally on both sides.
    ''' </summary>
    Protected Overrides Sub OnPaint(ByVal pevent As System.Windows.Forms.PaintEventArgs)
        If AutoDraw Then
            OnPaintBackground(pevent)
            pevent.Graphics.DrawImage(_AutoDrawImage, New PointF((Me.Width - _AutoDrawImage.Width) / 2, (Me.Height - _AutoDrawImage.Height) / 2))
        Else
            MyBase.OnPaint(pevent)
        End If
    End Sub

    ''' <summary>
    ''' Clears the whole surface to the current fill colour, then outlines it. The rectangle ends at
    ''' Width − 1 and Height − 1 so the right and bottom edges fall inside the client area.
    ''' </summary>
    Protected Overrides Sub OnPaintBackground(ByVal pevent As System.Windows.Forms.PaintEventArgs)
        If AutoDraw Then
            Using brushBack As SolidBrush = New SolidBrush(_DrawBackColor)
                Using aPen As Pen = New Pen(_DrawBackGrid)
                    '擦除背景，防止误差
                    pevent.Graphics.Clear(_DrawBackColor)
                    '画背景
                    pevent.Graphics.DrawRectangle(aPen, 0, 0, Me.Width - 1, Me.Height - 1)
                End Using
            End Using
        Else
            MyBase.OnPaintBackground(pevent)
        End If
    End Sub

    ''' <summary>
    ''' Toggling ButtonOn runs SetAutoDrawImage, which resets the colours to the resting shades. The
    ''' enter handler is called straight after to restore the hover shades, because the pointer is
    ''' still over the button.
    ''' </summary>
    Private Sub PopupBarButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Click
        If ButtonOn Then
            ButtonOn = False
        Else
            ButtonOn = True
        End If
        PopupBarButton_MouseEnter(Nothing, Nothing)
        Refresh()
    End Sub

    ''' <summary>
    ''' Hover shades depend only on FocusedFlag and not on ButtonOn. Repainting is skipped when auto
    ''' drawing is off, because the base button then paints itself.
    ''' </summary>
    Private Sub PopupBarButton_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles Me.MouseEnter
        If FocusedFlag Then
            _DrawBackColor = _FocusedOnMouseColor
            DrawBackGridColor = _FocusedOnMouseGrid
        Else
            _DrawBackColor = _NoFocusedOnMouseColor
            DrawBackGridColor = _NoFocusedOnMouseGrid
        End If
        If AutoDraw Then
            Me.Refresh()
        End If
    End Sub

    ''' <summary>
    ''' Restores the same resting shades that SetAutoDrawImage chose, with the outline equal to the
    ''' fill.
    ''' </summary>
    Private Sub PopupBarButton_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles Me.MouseLeave
        If FocusedFlag Then
            _DrawBackColor = _FocusedNoMouseColor
            DrawBackGridColor = _FocusedNoMouseColor
        Else
            _DrawBackColor = _NoFocusedNoMouseColor
            DrawBackGridColor = _NoFocusedNoMouseColor
        End If
        If AutoDraw Then
            Me.Refresh()
        End If
    End Sub
#End Region

End Class
