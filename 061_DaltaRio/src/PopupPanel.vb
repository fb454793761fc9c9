' Builds a tab control that can fold down to just its tab strip and unfold to its saved size. Each
' TabPage added gets a PopupPanelTitle docked at its top. That title tracks the page text and the
' shared title colour, and its button folds the panel. Clicking the control toggles between
' PanelOpen and PanelClose. The fold saves the open size and shrinks to the strip height or width,
' and both directions raise PanelOpenStateChanged. When visual styles are active, OnPaint redraws
' every tab itself, rotating the images for side and bottom alignments.
Imports System.Drawing
Imports System.Windows.Forms
Imports System.ComponentModel

Imports System.Drawing.Imaging


Public Class PopupPanel
    Inherits TabControl

    Private WS_EX_COMPOSITED As Integer


#Region "Windows Form Designer generated code"

    Private components As System.ComponentModel.IContainer

#End Region

#Region "Member"

    '记录Panel的大小状态用于重置大小时的计算
    Private m_panelNormalSize As Size

    '记录Panel是开启还是折叠
    Private m_panelState As PanelState

    '计录Panel是否可以操作
    Private m_panelCanOpen As Boolean

    '计录标题栏背景颜色
    Private m_titleColor As Color

#End Region

#Region "Event"

    '控件状态改变时发生
    Public Event PanelOpenStateChanged As EventHandler

#End Region

#Region "Override function"

    ''' <summary>
    ''' The title check keeps a page that is removed and added again from getting a second title
    ''' bar. Each new title takes the current m_titleColor, so colours set earlier through
    ''' TitleBackColor carry over to later pages.
    ''' </summary>
    Protected Overrides Sub OnControlAdded(ByVal e As System.Windows.Forms.ControlEventArgs)
        MyBase.OnControlAdded(e)
        If e Is Nothing Then
            Return
        End If

        '添加一个标题栏
        If TypeOf e.Control Is TabPage AndAlso Not IsExistTitle(DirectCast(e.Control, TabPage)) Then
            AddHandler e.Control.ControlAdded, New ControlEventHandler(AddressOf TabPage_ControlAdded)
            '添加一个标题栏控件
            Dim page As TabPage = DirectCast(e.Control, TabPage)
            If Not IsSupportedVisualStyle() Then
                page.UseVisualStyleBackColor = False
            End If
            Dim title As PopupPanelTitle = New PopupPanelTitle()
            With title
                .Visible = True
                .Dock = DockStyle.Top
                .TitleBackColor = Me.m_titleColor
                .Title = page.Text
            End With
            page.Controls.Add(title)
            page.Padding = New Padding(0, 0, 0, 0)

            '添加一个TEXTCHANGED
            AddHandler page.TextChanged, New EventHandler(AddressOf test_TextChanged)
            AddHandler title.ButtonClick, New EventHandler(Of EventArgs)(AddressOf CloseButton_Click)
        End If
    End Sub

    ''' <summary>
    ''' Runs when a control is added to a page. Sending the title to the back of the z-order makes
    ''' WinForms dock it first, so it keeps the top edge above any control docked later.
    ''' </summary>
    Private Sub TabPage_ControlAdded(ByVal sender As Object, ByVal e As ControlEventArgs)
        Try
            Dim page As TabPage = DirectCast(sender, TabPage)
            Dim title As PopupPanelTitle = Me.GetTitleBar(page)
            title.SendToBack()
        Catch ex As Exception
            MessageBox.Show(ex.ToString)
        End Try
    End Sub

    '标题变换外观变换
    Private Sub test_TextChanged(ByVal sender As Object, ByVal e As EventArgs)
        Me.UpdatePageTitle()
    End Sub

    '关闭按钮
    Private Sub CloseButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        PanelClose()
    End Sub

    '是否存在标题栏
    Private Function IsExistTitle(ByVal page As TabPage) As Boolean
        If Me.GetTitleBar(page) Is Nothing Then
            Return False
        End If
        Return True
    End Function

    '获取标题栏
    Private Function GetTitleBar(ByVal page As TabPage) As PopupPanelTitle
        If page Is Nothing Then
            Return Nothing
        End If

        For Each ctl As Control In page.Controls
            If TypeOf ctl Is PopupPanelTitle Then
                Return DirectCast(ctl, PopupPanelTitle)
            End If
        Next

        Return Nothing
    End Function

    '鼠标点击时改变大小
    Private Sub PopupPanel_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Me.MouseClick
        If m_panelState = PanelState.Open Then
            PanelClose()
        Else
            PanelOpen()
        End If
    End Sub

    '防止TabAppearance被修改
    Private Sub PopupPanel_StyleChanged(ByVal sender As Object, ByVal e As EventArgs) Handles Me.StyleChanged
        ' Forces the Normal appearance after any style change, because the custom tab drawing
        ' assumes it.
        MyBase.Appearance = TabAppearance.Normal
    End Sub

    '绘制控件
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        ' Without visual styles the base drawing is kept as is. With them, the page frame and each
        ' tab are drawn again over it.
        MyBase.OnPaint(e)
        If Not IsSupportedVisualStyle() Then
            Return
        End If

        Dim textBrush As Brush = SystemBrushes.ControlText
        ' A panel that cannot be opened shows its tab captions in gray.
        If m_panelCanOpen = False Then
            textBrush = SystemBrushes.GrayText
        End If

        If IsOpen Then
            e.Graphics.FillRectangle(SystemBrushes.Control, Me.ClientRectangle)
        End If
        If TabPages.Count = 0 Then
            Return
        End If

        Dim page As TabPage = TabPages(Me.SelectedIndex)
        Dim rect As Rectangle = page.Bounds
        '仅扩静面积查看
        Dim tabControlRect As Rectangle = New Rectangle(rect.X - 2, page.Bounds.Y - 2, page.Bounds.Width + 5, page.Bounds.Height + 5)

        If IsOpen Then
            TabRenderer.DrawTabPage(e.Graphics, tabControlRect)
        End If
        '修正坐标
        For I As Integer = 0 To Me.TabPages.Count - 1
            page = TabPages(I)
            Dim tabBounds As Rectangle = GetTabRect(I)
            'Choose state.
            Dim state As System.Windows.Forms.VisualStyles.TabItemState
            If Not Me.Enabled Then
                state = VisualStyles.TabItemState.Disabled
            ElseIf Me.SelectedIndex = I Then
                state = VisualStyles.TabItemState.Selected
            Else
                state = VisualStyles.TabItemState.Normal
            End If

            '适当的调整被选中项目Rect的大小
            If Me.SelectedIndex = I Then
                If Me.Alignment = TabAlignment.Top Then
                    tabBounds.Height = tabBounds.Height + 1
                ElseIf Me.Alignment = TabAlignment.Bottom Then
                    tabBounds.Y = tabBounds.Y - 2
                    tabBounds.Height = tabBounds.Height + 2
                ElseIf Me.Alignment = TabAlignment.Right Then
                    tabBounds.Width = tabBounds.Width + 1
                ElseIf Me.Alignment = TabAlignment.Left Then
                    tabBounds.X = tabBounds.X - 2
                    tabBounds.Width = tabBounds.Width + 2
                End If
            End If
            '文字数据
            Dim drawSize As Size
            ' Side tabs are drawn unrotated with width and height swapped and then turned. For
            ' example, a left tab 21 wide and 80 high is drawn in an 80×21 bitmap and rotated 90°
            ' to 21×80.
            If Me.Alignment = TabAlignment.Left OrElse Me.Alignment = TabAlignment.Right Then
                drawSize = New Size(tabBounds.Height, tabBounds.Width)
            Else
                drawSize = tabBounds.Size
            End If
            Dim tabPageText As String = page.Text
            ' For bottom tabs the caption is left out before the 180° turn and drawn afterwards,
            ' so the text does not end up upside down.
            If Me.Alignment = TabAlignment.Bottom Then
                tabPageText = ""
            End If

            '绘制
            Dim controlImage As Bitmap = New Bitmap(drawSize.Width, drawSize.Height, PixelFormat.Format32bppRgb)
            Using tabGraphics As Graphics = Graphics.FromImage(controlImage)
                TabRenderer.DrawTabItem(tabGraphics, New Rectangle(0, 0, controlImage.Width, controlImage.Height + 1), "", page.Font, False, state)

                If Me.Alignment <> TabAlignment.Bottom Then
                    'Draw the text.
                    Using sf As StringFormat = New StringFormat()
                        sf.Alignment = StringAlignment.Center
                        sf.LineAlignment = StringAlignment.Center

                        tabGraphics.DrawString(tabPageText, page.Font, textBrush, New Rectangle(0, 0, controlImage.Width, controlImage.Height), sf)
                    End Using
                End If

                If Me.Alignment = TabAlignment.Bottom Then
                    controlImage.RotateFlip(RotateFlipType.Rotate180FlipNone)
                ElseIf Me.Alignment = TabAlignment.Left Then
                    controlImage.RotateFlip(RotateFlipType.Rotate90FlipNone)
                ElseIf Me.Alignment = TabAlignment.Right Then
                    controlImage.RotateFlip(RotateFlipType.Rotate270FlipNone)
                End If

                If Me.ImageList IsNot Nothing AndAlso page.ImageIndex >= 0 Then
                    Using img As Image = Me.ImageList.Images(page.ImageIndex)

                        If img IsNot Nothing Then
                            tabGraphics.DrawImage(img, New Point(2, 4))
                        End If
                    End Using
                End If

                If Me.Alignment = TabAlignment.Bottom Then
                    Using sf As StringFormat = New StringFormat()
                        sf.Alignment = StringAlignment.Center
                        sf.LineAlignment = StringAlignment.Center

                        tabGraphics.DrawString(page.Text, page.Font, textBrush, New RectangleF(0, 0, controlImage.Width, controlImage.Height), sf)
                    End Using
                End If

                ' The finished tab image is placed at the adjusted tab bounds, with its own size
                ' after rotation.
                e.Graphics.DrawImage(controlImage, tabBounds.X, tabBounds.Y, controlImage.Width, controlImage.Height)
            End Using
            controlImage.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Copies each page's current text into its title bar; it is called on any page's TextChanged.
    ''' </summary>
    Private Sub UpdatePageTitle()
        For Each page As TabPage In Me.Controls
            Dim title As PopupPanelTitle = Me.GetTitleBar(page)
            title.Title = page.Text
        Next
    End Sub
#End Region

#Region "Function"

    '打开Panel
    Private Sub PanelOpen()
        ' Only a folded panel that may be opened is restored. The saved size from the last fold
        ' comes back, and the hidden page is shown again.
        If m_panelState = PanelState.Close AndAlso m_panelCanOpen Then
            m_panelState = PanelState.Open
            Size = m_panelNormalSize
            If SelectedTab IsNot Nothing Then SelectedTab.Show()
            RaiseEvent PanelOpenStateChanged(Me, New EventArgs())
        End If
    End Sub

    '折叠Panel
    Private Sub PanelClose()
        '保持当前的大小，然后改变大小
        If m_panelState = PanelState.Open Then
            ' The size is saved only when folding from the open state. A second fold therefore
            ' cannot overwrite the normal size with the collapsed size.
            m_panelNormalSize = Me.Size
        End If
        ' The page is hidden while folded: under Mono a form shown on it that shrinks to no size
        ' loops without end once it grows again.
        If SelectedTab IsNot Nothing Then SelectedTab.Hide()
        Select Case MyBase.Alignment
            Case TabAlignment.Top, TabAlignment.Bottom
                ' The collapsed size is the tab strip plus 2 pixels. For example, 2 rows of tabs
                ' 18 high gives 2 × 18 + 2 = 38. Side tabs use ItemSize.Height as well, because
                ' their thickness runs along the width.
                MyBase.Height = MyBase.RowCount * MyBase.ItemSize.Height + 2
            Case TabAlignment.Left, TabAlignment.Right
                MyBase.Width = MyBase.RowCount * MyBase.ItemSize.Height + 2
        End Select

        '改变状态
        m_panelState = PanelState.Close
        ' The event is raised on every close call, even when the panel was already folded.
        RaiseEvent PanelOpenStateChanged(Me, New EventArgs())
    End Sub

#End Region

#Region "Property"

    '标示面板状态
    Public Property IsOpen() As Boolean
        Get
            If m_panelState = PanelState.Open Then
                Return True
            End If
            Return False
        End Get
        Set(ByVal value As Boolean)
            ' Assignment goes through PanelOpen or PanelClose, so opening still respects CanOpen.
            If value = True Then
                PanelOpen()
            Else
                PanelClose()
            End If
        End Set
    End Property

    '标示面板是否可以被操作
    Public Property CanOpen() As Boolean
        Get
            Return Me.m_panelCanOpen
        End Get
        Set(ByVal value As Boolean)
            ' Repaints only on a real change, so the tab text switches between normal and gray.
            If Me.m_panelCanOpen <> value Then
                Me.m_panelCanOpen = value
                Invalidate()
            End If
        End Set
    End Property
    '屏蔽尺寸变化
    Public Overloads Property SizeMode() As TabSizeMode
        Get
            Return MyBase.SizeMode
        End Get
        Set(ByVal value As TabSizeMode)

        End Set
    End Property
    '获取或设置是否支持Windows主题
    Private Shared Function IsSupportedVisualStyle() As Boolean
        Return Application.RenderWithVisualStyles
    End Function
    '更新所有标题栏的背景色
    Public Property TitleBackColor() As Color
        Get
            Return Me.m_titleColor
        End Get
        Set(ByVal value As Color)
            ' Stores the colour for pages added later and applies it to the title bar of every
            ' existing page.
            Me.m_titleColor = value
            For Each page As TabPage In Me.Controls
                Dim title As PopupPanelTitle = Me.GetTitleBar(page)
                title.TitleBackColor = value
            Next
        End Set
    End Property

#End Region

#Region "Sub-item"

    Public Enum PanelState
        Open
        Close
    End Enum

#End Region

End Class
