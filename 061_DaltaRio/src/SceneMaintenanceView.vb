''' <summary>
''' Shows the list of scenes plus a toolstrip and context menu of scene operations, and passes user
''' actions to a SceneMaintenancePresenter reached through the base class's m_presenter. The
''' presenter drives refreshes by calling OnUpdate with flag bits: SceneList rebuilds the list from
''' the presenter's titles and restores the selection, and SceneListWindow recomputes button
''' enablement and icon size. List text doubles as the key between view and presenter, because
''' GetSceneNoFromTitle turns a title back into a scene number. The selection flows back through
''' SelectedIndexChanged into Presenter.SelectedSceneNo, with -1 for none, and the click,
''' double-click and selection handlers return at once while IsSuspend is set.
''' </summary>
Public Class SceneMaintenanceView
    Inherits AppFrameLib.PanDAView

    Private ReadOnly Property Presenter() As SceneMaintenancePresenter
        Get
            ' Narrows the base class's m_presenter to the scene presenter, so every call below
            ' goes through this typed view of it.
            Return CType(m_presenter, SceneMaintenancePresenter)
        End Get
    End Property

    ''' <summary> 新しいコントロールを生成する </summary>
    Public Sub New()
        InitializeComponent()
        ' Runs after InitializeComponent, as does SetMessageText, because both work on controls
        ' that must already exist.
        ViewCommon.SetChildDoubleBuffered(Me, True)
        SetMessageText()
    End Sub

    ''' <summary> メッセージをテキストにセットする </summary>
    Private Sub SetMessageText()
        ' Each toolbar button and its matching menu item read the same MessageMgr key, so the two
        ' always show identical text.
        Me.Text = MessageMgr.GetText("MaintenanceTitle")
        Me.btnSwitch.Text = MessageMgr.GetText("MaintenanceSwitch")

        Me.btnAddNewScene.Text = MessageMgr.GetText("menuAddNewScene")
        Me.btnAddNewScene.ToolTipText = MessageMgr.GetText("menuAddNewScene")

        Me.btnOpen.Text = MessageMgr.GetText("MenuOpen")
        Me.btnOpen.ToolTipText = MessageMgr.GetText("MenuOpen")
        Me.tmenuOpen.Text = MessageMgr.GetText("MenuOpen")
        Me.btnSave.Text = MessageMgr.GetText("MenuSave")
        Me.btnSave.ToolTipText = MessageMgr.GetText("MenuSave")
        Me.tmenuSave.Text = MessageMgr.GetText("MenuSave")
        Me.btnCopy.Text = MessageMgr.GetText("MenuCopy")
        Me.btnCopy.ToolTipText = MessageMgr.GetText("MenuCopy")
        Me.tmenuCopy.Text = MessageMgr.GetText("MenuCopy")
        Me.btnPaste.Text = MessageMgr.GetText("MenuPaste")
        Me.btnPaste.ToolTipText = MessageMgr.GetText("MenuPaste")
        Me.tmenuPaste.Text = MessageMgr.GetText("MenuPaste")
        Me.btnClear.Text = MessageMgr.GetText("MaintenanceClear")
        Me.btnClear.ToolTipText = MessageMgr.GetText("MaintenanceClear")
        Me.tmenuClear.Text = MessageMgr.GetText("MaintenanceClear")
        Me.btnEdit.Text = MessageMgr.GetText("sceneInfoTitle")
        Me.tmenuEdit.Text = MessageMgr.GetText("sceneInfoTitle")
        Me.tmenuEdit.ToolTipText = MessageMgr.GetText("sceneInfoTitle")

        ' The save and load submenus reuse the same keys, dataScene and dataSceneAndImage, and are
        ' told apart only by the menu they sit in.
        Me.btnSaveScene.Text = MessageMgr.GetText("dataScene")
        Me.tmenuSaveScene.Text = MessageMgr.GetText("dataScene")
        Me.tmenuSaveScene.ToolTipText = MessageMgr.GetText("dataScene")
        Me.btnSaveSceneEx.Text = MessageMgr.GetText("dataSceneAndImage")
        Me.tmenuSaveSceneEx.Text = MessageMgr.GetText("dataSceneAndImage")
        Me.tmenuSaveSceneEx.ToolTipText = MessageMgr.GetText("dataSceneAndImage")
        Me.btnSaveSceneAsTemplate.Text = MessageMgr.GetText("menuSaveAsTemplate")
        Me.tmenuSaveSceneAsTemplate.Text = MessageMgr.GetText("menuSaveAsTemplate")
        Me.tmenuSaveSceneAsTemplate.ToolTipText = MessageMgr.GetText("menuSaveAsTemplate")

        Me.btnLoadScene.Text = MessageMgr.GetText("dataScene")
        Me.tmenuLoadScene.Text = MessageMgr.GetText("dataScene")
        Me.tmenuLoadScene.ToolTipText = MessageMgr.GetText("dataScene")
        Me.btnLoadSceneEx.Text = MessageMgr.GetText("dataSceneAndImage")
        Me.tmenuLoadSceneEx.Text = MessageMgr.GetText("dataSceneAndImage")
        Me.tmenuLoadSceneEx.ToolTipText = MessageMgr.GetText("dataSceneAndImage")

    End Sub

    ''' <summary>
    ''' シーンのリストを描画する処理
    ''' </summary>
    Private Sub lstScene_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles lstScene.DrawItem
        ' Owner drawing: the background and focus rectangle are always drawn, but text and icon
        ' only for a real item, since Index is -1 when the list has no item to paint.
        e.DrawBackground()
        If e.Index > -1 Then
            Dim fc As Brush

            ' The title is mapped back to its scene number so it can be compared with the current
            ' scene, not with the list selection.
            Dim sceneNo = Presenter.GetSceneNoFromTitle(CStr(lstScene.Items(e.Index)))
            fc = New SolidBrush(e.ForeColor)

            Dim textItem As String = DirectCast(sender, ListBox).Items(e.Index).ToString()
            ' Text starts 20 pixels in to leave room for the marker icon drawn at the left edge.
            e.Graphics.DrawString(textItem, e.Font, fc, e.Bounds.X + 20, e.Bounds.Y)

            ' Presenter.SceneNo (the active scene) differs from SelectedSceneNo (the highlighted
            ' row), so the marker can sit on a row other than the selected one.
            If Presenter.SceneNo = sceneNo Then
                Using icon As Image = My.Resources.Validate
                    ' The icon is scaled to a square of the item height, e.g. 16x16 for a 16-pixel
                    ' row.
                    e.Graphics.DrawImage(icon, e.Bounds.X, e.Bounds.Y, e.Bounds.Height, e.Bounds.Height)
                End Using
            End If
            fc.Dispose()
        End If
        e.DrawFocusRectangle()
    End Sub

    ''' <summary>
    ''' 表示を更新する
    ''' </summary>
    Public Overrides Sub OnUpdate(ByVal sender As Object, ByVal type As Integer)
        ' type is a bit set tested with And; a value carrying both flags runs both refreshes, and
        ' one carrying neither does nothing.
        If type And MainFormPresenter.UPDATE_TYPE.SceneList Then
            OnUpdate_SceneList()
        End If
        If type And MainFormPresenter.UPDATE_TYPE.SceneListWindow Then
            Onupdate_SceneWindow()
        End If
    End Sub

    ''' <summary> シーン一覧を更新する(一覧再描画）</summary>
    Private Sub OnUpdate_SceneList()

        Dim titles As String() = Presenter.GetExistSceneTitles()

        ' Grows or shrinks the list to the title count before overwriting every slot, e.g. 5 items
        ' and 3 titles removes two from the front, then slots 0 to 2 get the new titles.
        While titles.Length > Me.lstScene.Items.Count
            Me.lstScene.Items.Add("")
        End While

        While titles.Length < Me.lstScene.Items.Count
            Me.lstScene.Items.RemoveAt(0)
        End While
        For i = 0 To titles.Length - 1
            Me.lstScene.Items.Item(i) = titles(i)
            ' Setting SelectedIndex raises SelectedIndexChanged, which writes the same scene
            ' number back to the presenter unless the view is suspended.
            If Presenter.GetSceneNoFromTitle(titles(i)) = Presenter.SelectedSceneNo Then
                lstScene.SelectedIndex = i
            End If
        Next

        ' A negative SelectedSceneNo means no selection, so the list highlight is cleared to
        ' match.
        If Presenter.SelectedSceneNo < 0 Then
            lstScene.SelectedItem = Nothing
        End If

        ' Forces a repaint so the active-scene marker from DrawItem follows any change in
        ' Presenter.SceneNo.
        Me.lstScene.Invalidate()
    End Sub

    ''' <summary> シーンタブ内の表示を更新する(一覧再描画）</summary>
    Private Sub Onupdate_SceneWindow()

        'ボタン類制御
        Dim state_sceneSelect As Boolean =
            (Not Presenter.IsUnitEditing) _
            And (Presenter.SelectedSceneNo >= 0)

        Me.btnAddNewScene.Enabled = Not Presenter.IsUnitEditing
        Me.btnOpen.Enabled = state_sceneSelect
        Me.btnSave.Enabled = state_sceneSelect
        Me.btnCopy.Enabled = state_sceneSelect
        Me.btnPaste.Enabled = state_sceneSelect
        Me.btnClear.Enabled = state_sceneSelect
        Me.btnEdit.Enabled = state_sceneSelect
        Me.CmenuSceneList.Enabled = state_sceneSelect
        Me.btnSwitch.Enabled = state_sceneSelect

        'コピー、ペースト
        Dim state_sceneCopyPaste As Boolean = Presenter.IsSceneCopied
        ' Paste buttons depend only on whether a scene has been copied; this assignment replaces
        ' the selection-based value given to btnPaste above.
        Me.btnPaste.Enabled = state_sceneCopyPaste
        Me.tmenuPaste.Enabled = state_sceneCopyPaste

        'サイズ(画像)
        Dim imgsize As Size = Presenter.ToolStripImageSize
        ' The icon size is only reapplied when it differs from the current scaling size, so
        ' repeated updates leave the toolstrip alone.
        If Me.ToolStrip1.ImageScalingSize <> imgsize Then
            Me.ToolStrip1.SetIconImageSize(imgsize)
        End If

        'シーンテンプレートに保存(未実装)
        Me.btnSaveSceneAsTemplate.Visible = False
        Me.ToolStripMenuItem4.Visible = False
        Me.tmenuSaveSceneAsTemplate.Visible = False
        Me.ToolStripMenuItem5.Visible = False

    End Sub

    ''' <summary> シーンの新規追加 </summary>
    Private Sub btnAddNewScene_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddNewScene.Click
        If Me.IsSuspend Then Exit Sub
        Presenter.AddNewScene()
    End Sub

    ''' <summary> シーンの切り替え </summary>
    Private Sub btnSwitch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSwitch.Click
        If Me.IsSuspend Then Exit Sub
        Presenter.ChangeScene()
    End Sub

    ''' <summary> 現在のシーンに設定する </summary>
    Private Sub lstScene_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstScene.MouseDoubleClick
        If Me.IsSuspend Then Exit Sub

        ' IndexFromPoint returns a negative index when the double-click lands below the last item,
        ' and then no scene change is requested.
        Dim selIndex As Integer = lstScene.IndexFromPoint(e.Location)
        If selIndex < 0 Then
            Exit Sub
        End If
        Presenter.ChangeScene()
    End Sub

    ''' <summary>選択されたシーンを保持する </summary>
    Private Sub lstScene_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstScene.SelectedIndexChanged
        If Me.IsSuspend Then Exit Sub

        ' A cleared selection is stored as -1, the value OnUpdate_SceneList and
        ' Onupdate_SceneWindow read as no scene selected.
        If lstScene.SelectedItem Is Nothing Then
            Presenter.SelectedSceneNo = -1
        Else
            Presenter.SelectedSceneNo = Presenter.GetSceneNoFromTitle(lstScene.SelectedItem.ToString())
        End If
    End Sub

    ''' <summary>右クリックでシーン操作</summary>
    Private Sub lstScene_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstScene.MouseUp
        ' Only the right button matters here; moving the selection to the row under the pointer
        ' updates Presenter.SelectedSceneNo through SelectedIndexChanged before any scene
        ' operation runs, and a click on empty space keeps the old selection.
        If e.Button <> Windows.Forms.MouseButtons.Right Then Return
        Dim selIndex As Integer = lstScene.IndexFromPoint(e.Location)
        If selIndex < 0 Then
            '選択しない
        Else
            lstScene.SelectedIndex = selIndex
        End If
    End Sub

    ''' <summary> シーンのクリア </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click, tmenuClear.Click
        If Me.IsSuspend Then Exit Sub
        Presenter.ClearScene()
    End Sub

    ''' <summary> シーンのコピー </summary>
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCopy.Click, tmenuCopy.Click
        If Me.IsSuspend Then Exit Sub
        Presenter.CopyScene()
    End Sub

    ''' <summary> シーンのペースト </summary>
    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPaste.Click, tmenuPaste.Click
        If Me.IsSuspend Then Exit Sub
        Presenter.PasteScene()
    End Sub

    ''' <summary> シーンロード </summary>
    Private Sub btnLoadScene_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadScene.Click, tmenuLoadScene.Click
        If Me.IsSuspend Then Exit Sub
        Presenter.LoadScene()
    End Sub

    ''' <summary> シーンロード(画像付） </summary>
    Private Sub btnLoadSceneEx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadSceneEx.Click, tmenuLoadSceneEx.Click
        If Me.IsSuspend Then Exit Sub
        Presenter.LoadSceneAndImage()
    End Sub

    ''' <summary> シーンセーブ </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveScene.Click, tmenuSaveScene.Click
        ' This handler is wired to btnSaveScene and tmenuSaveScene, the scene-only save entries,
        ' despite its name.
        If Me.IsSuspend Then Exit Sub
        Presenter.SaveScene()
    End Sub


    ''' <summary> シーン保存 </summary>
    Private Sub btnSaveSceneAsTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveSceneAsTemplate.Click, tmenuSaveSceneAsTemplate.Click
        If Me.IsSuspend Then Exit Sub
        Presenter.SaveSceneAsTemplate()
    End Sub

    ''' <summary> シーン+イメージセーブ </summary>
    Private Sub btnSaveSceneEx_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveSceneEx.Click, tmenuSaveSceneEx.Click
        ' Like the other action handlers, it does nothing but defer to the presenter, which holds
        ' the scene data and the save logic.
        If Me.IsSuspend Then Exit Sub
        Presenter.SaveSceneAndImage()
    End Sub

    ''' <summary> シーン情報入力ダイアログ表示 </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click, tmenuEdit.Click
        If Me.IsSuspend Then Exit Sub
        Presenter.EditSceneInfo()
    End Sub


End Class
