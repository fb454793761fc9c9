''' <summary>
''' Setting form built from a unit's UI description: one tab per setting page of the presenter,
''' with OK and Cancel. Update &amp;H1000 rebuilds the pages; &amp;H400000 refreshes the selected
''' tab, the title and the buttons.
''' </summary>
Public Class UnitPropertyView2
    Inherits AppFrameLib.ProcItemView

    ''' <summary>
    ''' Update type bits tested in OnUpdate; a page rebuild also sets the frame bit.
    ''' </summary>
    Private Const UPDATE_PAGES As Integer = &H1000
    Private Const UPDATE_FRAME As Integer = &H400000

    Private WithEvents tabPages As New TabControl
    Private WithEvents btnOk As New Button
    Private WithEvents btnCancel As New Button
    Private WithEvents pnlBottom As New DrawGripPanel
    ''' <summary>
    ''' Set during the OK and Cancel calls, so a FormClosing raised while they run passes instead of
    ''' being cancelled and turned into another Cancel.
    ''' </summary>
    Private m_ending As Boolean = False

    Public Sub New()
        Me.FormBorderStyle = FormBorderStyle.Sizable
        Me.MaximizeBox = True
        tabPages.Dock = DockStyle.Fill
        pnlBottom.Dock = DockStyle.Bottom
        pnlBottom.Height = 48
        btnOk.Text = MessageMgr.GetText("MenuOK")
        btnCancel.Text = MessageMgr.GetText("MenuCancel")
        pnlBottom.Controls.AddRange(New Control() {btnOk, btnCancel})
        Me.Controls.Add(tabPages)
        ' The tab control, added first, is docked last and fills what the bottom panel leaves.
        Me.Controls.Add(pnlBottom)
    End Sub

    Private ReadOnly Property Presenter() As UnitPropertyPresenter2
        Get
            Return CType(m_presenter, UnitPropertyPresenter2)
        End Get
    End Property

    Public Overrides Sub OnUpdate(ByVal sender As Object, ByVal type As Integer)
        If (type And UPDATE_PAGES) <> 0 Then
            ' Old pages are dropped and new ones built from the presenter's page count, names and
            ' content controls.
            tabPages.TabPages.Clear()
            tabPages.Alignment = Presenter.TabAlignment
            For index As Integer = 0 To Presenter.PageCount - 1
                Dim page As New TabPage(Presenter.GetPageName(index))
                Dim content As UserControl = Presenter.GetPageContent(index)
                content.Dock = DockStyle.Fill
                page.Controls.Add(content)
                tabPages.TabPages.Add(page)
            Next
            Dim formSize As Size = Presenter.GetDefaultFormSize
            ' A stored size is used only when both width and height are positive; otherwise the
            ' default stays. For example, width 0 keeps the default.
            If Presenter.Width > 0 AndAlso Presenter.Height > 0 Then formSize = New Size(Presenter.Width, Presenter.Height)
            ' If the size is still Size.Empty, the form keeps its current size.
            If formSize <> Size.Empty Then Me.Size = formSize
            ' When pages exist but none is selected, the first is selected in the presenter.
            If Presenter.PageCount > 0 AndAlso Presenter.SelectedPageIndex < 0 Then Presenter.SelectedPageIndex = 0
            ' Adding the frame bit makes a rebuild also apply the selection, title, buttons and
            ' border.
            type = type Or UPDATE_FRAME
        End If
        If (type And UPDATE_FRAME) <> 0 Then
            Me.Text = Presenter.SetupUnitNo.ToString() & "." & Presenter.SetupUnitTitle
            ' A selected index outside the current tabs is ignored.
            If Presenter.SelectedPageIndex >= 0 AndAlso Presenter.SelectedPageIndex < tabPages.TabCount Then
                tabPages.SelectedIndex = Presenter.SelectedPageIndex
            End If
            ' Tabs are locked only when jumping is disabled and there is more than one page. A
            ' single page stays enabled.
            tabPages.Enabled = Not Presenter.JumpDisabled OrElse Presenter.PageCount <= 1
            ' OperationDisable is a bit mask; each button is enabled only while its bit is clear.
            btnOk.Enabled = (Presenter.OperationDisable And UnitPropertyPresenter2.Operation.OK) = 0
            btnCancel.Enabled = (Presenter.OperationDisable And UnitPropertyPresenter2.Operation.Cancel) = 0
            ' A fixed page uses a fixed border and, when one is given, a fixed size. Otherwise the
            ' form returns to sizable on every frame update.
            If Presenter.IsFixedPage Then
                Me.FormBorderStyle = FormBorderStyle.FixedSingle
                If Presenter.GetFixedFormSize <> Size.Empty Then Me.Size = Presenter.GetFixedFormSize
            Else
                Me.FormBorderStyle = FormBorderStyle.Sizable
            End If
        End If
    End Sub

    Private Sub pnlBottom_Resize(ByVal sender As Object, ByVal e As EventArgs) Handles pnlBottom.Resize
        ' The buttons stay 200 and 104 pixels from the right edge, e.g. at width 640 they sit at
        ' 440 and 536.
        btnOk.SetBounds(pnlBottom.ClientSize.Width - 200, 8, 88, 32)
        btnCancel.SetBounds(pnlBottom.ClientSize.Width - 104, 8, 88, 32)
    End Sub

    Private Sub tabPages_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tabPages.SelectedIndexChanged
        If IsSuspend Then Exit Sub
        ' Selecting a tab in OnUpdate also raises this event; it then writes back the index the
        ' presenter already holds.
        Presenter.SelectedPageIndex = tabPages.SelectedIndex
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOk.Click
        m_ending = True
        Presenter.EndEditUnitOk()
        m_ending = False
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        m_ending = True
        Presenter.EndEditUnitCancel()
        m_ending = False
    End Sub

    ''' <summary>
    ''' The close box ends the editing as Cancel does; the pages may still refuse.
    ''' </summary>
    Private Sub UnitPropertyView2_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        If m_ending OrElse e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        ' The close is always cancelled first; the form can only close through the Cancel path.
        e.Cancel = True
        ' PerformClick raises Click only when the button can be selected. With Cancel disabled
        ' through OperationDisable, the close box therefore does nothing.
        btnCancel.PerformClick()
    End Sub

End Class
