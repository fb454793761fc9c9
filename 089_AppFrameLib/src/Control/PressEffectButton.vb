' Draws a Button entirely by hand, with a vertical gradient background, a 3D border and centred
' text. OnMouseDown and OnMouseUp set and clear m_down and call Invalidate, and OnPaint chooses a
' style from that flag and Enabled. When up, the border is raised. When pressed, the border is
' sunken, the text moves down and right, and a PushColor tint is laid over the face. When
' disabled, the button uses the default control back colour, a flat border and gray text.
Namespace Control
''' <summary>
''' プレス効果が追加されたボタンです
''' </summary>
''' <remarks></remarks>
Public Class PressEffectButton
    Inherits Button
    'グラデーション化の際の明るさ(0〜255)
    Private m_gradientValue As Integer = 31

    'ボタンが押されているか調べる
    Private m_down As Boolean = False

    'ボタンが押されたときの色
    Private m_pushColor As Color = Color.FromArgb(150, 255, 20)

    ''' <summary>
    ''' ボタンが押された時の色
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property PushColor() As Color
        Get
            Return m_pushColor
        End Get
        Set(ByVal value As Color)
            m_pushColor = value
        End Set
    End Property
    ''' <summary>
    ''' グラデーションの明るさ(0〜255)
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property GradientValue() As Integer
        Get
            Return m_gradientValue
        End Get
        Set(ByVal value As Integer)
            m_gradientValue = value
        End Set
    End Property

    ''' <summary>
    ''' 指定された色から基準のグラデーション後の色を返す
    ''' </summary>
    Private Function GetGradientColor(ByVal baseColor As Color) As Color
        ' Each channel is darkened by m_gradientValue and floored at 0. For example, with
        ' BackColor (200, 20, 100) and the default 31, the result is (169, 0, 69); the green
        ' channel is clamped at 0.
        Dim r As Integer = baseColor.R - m_gradientValue
        If r < 0 Then
            r = 0
        End If
        Dim g As Integer = baseColor.G - m_gradientValue
        If g < 0 Then
            g = 0
        End If
        Dim b As Integer = baseColor.B - m_gradientValue
        If b < 0 Then
            b = 0
        End If

        ' The three-argument FromArgb gives a fully opaque colour, so any alpha in baseColor is
        ' dropped from the gradient's end colour.
        Return Color.FromArgb(r, g, b)
    End Function

    'マウスが押されたとき押されているか調べ、再描画
    Protected Overrides Sub OnMouseDown(ByVal mevent As MouseEventArgs)
        ' The flag is set before the base call and the repaint, so the next OnPaint draws the
        ' pressed style.
        m_down = True
        MyBase.OnMouseDown(mevent)
        Me.Invalidate()
    End Sub

    'マウスが離されたとき押されているか調べ、再描画
    Protected Overrides Sub OnMouseUp(ByVal mevent As MouseEventArgs)
        ' The base call runs before the flag is cleared, so handlers reached from it still see
        ' m_down as True; the repaint then draws the raised style.
        MyBase.OnMouseUp(mevent)
        m_down = False
        Me.Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(ByVal pevent As PaintEventArgs)
        ' The standard button is painted first, and everything below is drawn over it, replacing
        ' its look.
        MyBase.OnPaint(pevent)
        Dim flags As TextFormatFlags = TextFormatFlags.Default
        ' When UseMnemonic is False, NoPrefix shows an ampersand literally instead of underlining
        ' the next character.
        If Not Me.UseMnemonic Then flags = TextFormatFlags.NoPrefix
        If Me.Enabled Then
            'グラデーションブラシの作成
            Dim gb As New System.Drawing.Drawing2D.LinearGradientBrush( _
                    Me.ClientRectangle, Me.BackColor, GetGradientColor(Me.BackColor), _
                    System.Drawing.Drawing2D.LinearGradientMode.Vertical)
            'グラデーションブラシで塗る
            pevent.Graphics.FillRectangle(gb, pevent.ClipRectangle)
            'リソースを解放する
            gb.Dispose()
            ' m_down is True only between a mouse down and the following mouse up on this control.
            If (m_down = True) Then
                ControlPaint.DrawBorder3D(pevent.Graphics, Me.ClientRectangle, Border3DStyle.Sunken)

                ' Moving the rectangle 2 pixels right and down while keeping its size shifts the
                ' centred text by the same amount, which makes the face look pressed in.
                Dim padding As New Rectangle(ClientRectangle.X + 2, ClientRectangle.Y + 2, ClientRectangle.Width, ClientRectangle.Height)
                TextRenderer.DrawText(pevent.Graphics, Me.Text, Me.Font, padding, Me.ForeColor, flags Or TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)

                ' The overlay runs from alpha 0 at the top to alpha 80 at the bottom in PushColor,
                ' so the tint deepens downward. It is drawn after the text, so the text is tinted
                ' too.
                Dim bluebrush As New System.Drawing.Drawing2D.LinearGradientBrush(Me.ClientRectangle, _
                                         Color.FromArgb(0, m_pushColor.R, m_pushColor.G, m_pushColor.B), _
                                         Color.FromArgb(80, m_pushColor.R, m_pushColor.G, m_pushColor.B), _
                                         System.Drawing.Drawing2D.LinearGradientMode.Vertical)

                ' The brush spans ClientRectangle while only ClipRectangle is filled, so a partial
                ' repaint matches the gradient of a full one.
                pevent.Graphics.FillRectangle(bluebrush, pevent.ClipRectangle)

                'リソースを解放する
                bluebrush.Dispose()
            Else
                ' The unpressed enabled state draws the text in the full client rectangle with no
                ' offset.
                ControlPaint.DrawBorder3D(pevent.Graphics, Me.ClientRectangle, Border3DStyle.Raised)
                TextRenderer.DrawText(pevent.Graphics, Me.Text, Me.Font, Me.ClientRectangle, Me.ForeColor, flags Or TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
            End If
        Else
            'グラデーションブラシの作成
            Dim gb As New System.Drawing.Drawing2D.LinearGradientBrush( _
                    Me.ClientRectangle, System.Windows.Forms.Control.DefaultBackColor, GetGradientColor(System.Windows.Forms.Control.DefaultBackColor), _
                    System.Drawing.Drawing2D.LinearGradientMode.Vertical)
            'グラデーションブラシで塗る
            pevent.Graphics.FillRectangle(gb, pevent.ClipRectangle)
            'リソースを解放する
            gb.Dispose()
            ' Disabled drawing ignores BackColor and ForeColor and uses DefaultBackColor and
            ' SystemColors.GrayText instead.
            ControlPaint.DrawBorder3D(pevent.Graphics, Me.ClientRectangle, Border3DStyle.Flat)
            TextRenderer.DrawText(pevent.Graphics, Me.Text, Me.Font, Me.ClientRectangle, SystemColors.GrayText, flags Or TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End If
    End Sub


End Class
End Namespace
