''' <summary>
''' Test measurement pane: measure, previous and next image and through mode on a tool bar, the
''' controller's image window below it and the last result at the bottom.
''' </summary>
Public Class TestMeasureView
    Inherits AppFrameLib.PanDAView

    ''' <summary>
    ''' A ToolStripEx, so OnUpdate can rescale its icons through SetIconImageSize.
    ''' </summary>
    Private WithEvents toolMeasure As New ToolStripEx
    Private WithEvents btnMeasure As New ToolStripButton
    Private WithEvents btnPrevious As New ToolStripButton
    Private WithEvents btnNext As New ToolStripButton
    Private WithEvents btnThrough As New ToolStripButton
    Private pnlImage As New Panel
    Private lblResult As New Label

    ''' <summary>
    ''' Passed as the first argument of every SetImageWindow call from this view.
    ''' </summary>
    Private Const IMAGE_WINDOW_NO As Integer = 0

    Public Sub New()
        Me.Text = MessageMgr.GetText("TestMeasureTitle")
        btnMeasure.Text = MessageMgr.GetText("MenuMeasure")
        btnPrevious.Text = MessageMgr.GetText("MenuPrevious")
        btnNext.Text = MessageMgr.GetText("MenuNext")
        btnThrough.Text = MessageMgr.GetText("MenuThrough")
        ' CheckOnClick flips Checked before Click is raised, so btnThrough_Click reads the new
        ' state.
        btnThrough.CheckOnClick = True
        For Each button As ToolStripButton In New ToolStripButton() {btnMeasure, btnPrevious, btnNext, btnThrough}
            button.DisplayStyle = ToolStripItemDisplayStyle.Text
        Next
        toolMeasure.Items.AddRange(New ToolStripItem() {btnMeasure, btnPrevious, btnNext, btnThrough})
        toolMeasure.GripStyle = ToolStripGripStyle.Hidden

        pnlImage.Dock = DockStyle.Fill
        pnlImage.BackColor = Color.Black
        lblResult.Dock = DockStyle.Bottom
        lblResult.Height = 24
        lblResult.TextAlign = ContentAlignment.MiddleLeft

        ' Docking runs from the last added control to the first. The tool bar takes the top, the
        ' label the bottom, and the Fill panel, added first, gets what remains.
        Me.Controls.Add(pnlImage)
        Me.Controls.Add(lblResult)
        Me.Controls.Add(toolMeasure)
    End Sub

    Private ReadOnly Property Presenter() As TestMeasurePresenter
        Get
            Return CType(m_presenter, TestMeasurePresenter)
        End Get
    End Property

    Public Overrides Sub OnUpdate(ByVal sender As Object, ByVal type As Integer)
        ' Each flag is tested on its own, so ALL runs all three blocks and ThroughMode's 6 runs
        ' ToolBar and Region.
        If (type And TestMeasurePresenter.UPDATE_TYPE.ToolBar) <> 0 Then
            toolMeasure.SetIconImageSize(Presenter.ToolStripImageSize)
            btnThrough.Checked = Presenter.ThroughMode
            ' Measure, Previous and Next are disabled while a unit is being edited; the through
            ' button stays enabled.
            Dim enable As Boolean = Not Presenter.IsUnitEditing
            btnMeasure.Enabled = enable
            btnPrevious.Enabled = enable
            btnNext.Enabled = enable
        End If
        If (type And TestMeasurePresenter.UPDATE_TYPE.Result) <> 0 Then
            Dim result As TestMeasureResult = Presenter.Result
            If result Is Nothing Then
                lblResult.Text = ""
            Else
                ' Example: ImageIndex 3 and a total of 120 give "#3 120ms". An index of -1 gives "
                ' 120ms", which Trim turns into "120ms".
                lblResult.Text = String.Format("{0} {1}ms", If(Presenter.ImageIndex < 0, "", "#" & Presenter.ImageIndex.ToString()), _
                                               result.TotalTime).Trim()
            End If
        End If
        If (type And TestMeasurePresenter.UPDATE_TYPE.Region) <> 0 Then
            UpdateImageWindow()
        End If
    End Sub

    ''' <summary>
    ''' The controller draws the image of the selected unit into the image panel's screen area.
    ''' </summary>
    Private Sub UpdateImageWindow()
        ' Until the panel has a handle, nothing is sent to the controller.
        If Not pnlImage.IsHandleCreated Then Exit Sub
        ' The controller takes a screen rectangle, so the client area is converted, not the
        ' panel's parent-relative bounds.
        Dim area As Rectangle = pnlImage.RectangleToScreen(pnlImage.ClientRectangle)
        ' Through mode and visibility go as the integers 1 or 0; the unit and sub number come from
        ' the presenter on each call.
        FZ_PanDAForm.FZ_PanDAForm.SetImageWindow(IMAGE_WINDOW_NO, area.X, area.Y, area.Width, area.Height, _
                                                 Presenter.DisplayUnitNo, Presenter.SubNo, 1.0, 0, 0, _
                                                 If(Presenter.ThroughMode, 1, 0), If(Me.Visible, 1, 0))
    End Sub

    Private Sub btnMeasure_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMeasure.Click
        ' Like the other handlers below, this one ignores clicks while the view is suspended.
        If IsSuspend Then Exit Sub
        Presenter.Measure()
    End Sub

    Private Sub btnPrevious_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrevious.Click
        If IsSuspend Then Exit Sub
        Presenter.Previous()
    End Sub

    Private Sub btnNext_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnNext.Click
        If IsSuspend Then Exit Sub
        Presenter.Next()
    End Sub

    Private Sub btnThrough_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnThrough.Click
        If IsSuspend Then Exit Sub
        ' The presenter's setter raises ToolBar and Region back to this view, which sets Checked
        ' to the value it already has.
        Presenter.ThroughMode = btnThrough.Checked
    End Sub

End Class
