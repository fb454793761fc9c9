''' <summary>
''' Title bar that PopupPanel docks at the top of each page: the page text and a button that
''' collapses the panel.
''' </summary>
Public Class PopupPanelTitle
    Inherits Panel

    Private WithEvents m_button As New PopupBarButton
    Private m_title As String = ""

    Public Event ButtonClick As EventHandler(Of EventArgs)

    Public Sub New()
        Me.Height = 22
        Me.DoubleBuffered = True
        m_button.ImageStyle = PopupBarButton.Style.Slide
        m_button.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        ' The button sits 3 px in from the top and right edges. The Top|Right anchor keeps that
        ' margin when the panel is resized.
        m_button.Location = New Point(Me.Width - m_button.Width - 3, 3)
        Me.Controls.Add(m_button)
    End Sub

    Public Property Title() As String
        Get
            Return m_title
        End Get
        Set(ByVal value As String)
            m_title = value
            ' Repaints so that OnPaint draws the new text at once.
            Invalidate()
        End Set
    End Property

    Public Property TitleBackColor() As Color
        Get
            Return Me.BackColor
        End Get
        Set(ByVal value As Color)
            Me.BackColor = value
            ' The button's unfocused background follows the bar colour, so the two match.
            m_button.NoFocusedBackColor = value
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        ' The text box runs from x=4 to the button's left edge and is cut with an ellipsis. For
        ' example, with the button's Left at 150 the box is 146 px wide.
        TextRenderer.DrawText(e.Graphics, m_title, Me.Font, New Rectangle(4, 0, m_button.Left - 4, Me.Height), _
                              Me.ForeColor, TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis)
    End Sub

    Private Sub m_button_Click(ByVal sender As Object, ByVal e As EventArgs) Handles m_button.Click
        ' Re-raised with the title bar as sender, not the button.
        RaiseEvent ButtonClick(Me, EventArgs.Empty)
    End Sub

End Class
