' Routes the main form's menu, toolbar and system-variable grid events to the Presenter, and
' redraws the system-variable list and buttons when the Presenter calls the public OnUpdate_
' methods. Most handlers return at once while IsSuspend is set. Each refresh rebuilds the grid
' from a DataView that hides rows the filter rejects. m_syVarIndexTable maps each visible row
' position to a variable index, and the hidden colSyNo cell holds the same index per row, which
' GetSystemVarIndex reads back. Shown embeds three Presenter-owned forms into panels and sets
' m_ishown, which ResizeEnd checks before it reports bounds. FormClosing asks the Presenter first,
' then applies rules that depend on the mode.
Imports AppFrameLib
Imports FZ.WindowsAPI
Imports FZ.FormBaseXP
Imports VariableManager

Partial Public Class MainFormView
    Inherits PanDAView

#Region " Form1のコントロールイベント"

#Region " 表示・非表示切り替えイベント "

#Region " 表示スタイル"
    'フローチャートの表示方法
    Private Sub menuStyleFlow2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuStyleFlow2.Click
        'サスペンド中なら終了
        If IsSuspend Then Exit Sub

        ' Only flips the Presenter's flowchart toolbar style flag; the view changes no control
        ' itself here.
        Presenter.ToolStripImageText2 = _
            Not Presenter.ToolStripImageText2
    End Sub
#End Region

#Region " フローチャート"
    Private Sub btnFlowDiagram_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFlowDiagram.Click
        'サスペンド中なら終了
        If IsSuspend Then Exit Sub

        'フローチャートフォームを表示
        Presenter.ShowFlowDiagramForm()
    End Sub
#End Region

    'ウィンドウを隠したときにPresenterのプロパティに値を設定する
    Private Sub popRightSideWindow_PanelOpenStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles popRightSideWindow.PanelOpenStateChanged
        'サスペンド中なら終了
        If IsSuspend Then Exit Sub

        ' Copies the panel's open state into the Presenter after every open or close, so the
        ' Presenter keeps the current state of the side window.
        Presenter.RightSideWindowOpened = popRightSideWindow.IsOpen
    End Sub

    Private Sub popLeftSideWindow_PanelOpenStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles popLeftSideWindow.PanelOpenStateChanged
        'サスペンド中なら終了
        If IsSuspend Then Exit Sub

        ' Same as the right panel: the Presenter receives the left panel's new open state each
        ' time it changes.
        Presenter.LeftSideWindowOpened = popLeftSideWindow.IsOpen
    End Sub

#End Region

#Region " 計測・保存・ツール"

#Region " ユニット利用可否状況"
    Private Sub toolUnitAvailability_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles toolUnitAvailability.Click
        ' The dialog is built with the Presenter's selected unit number, and Using disposes it
        ' once ShowDialog returns.
        Using dlg As New UnitAvailabilityForm(Presenter.SelectedUnitNo)
            dlg.ShowDialog(Me)
        End Using
    End Sub

#End Region

#Region " 全データを保存 "
    'アラームファイル、調整値ファイル、計測パターンを保存する
    Private Sub menuSaveData_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuSaveData.Click
        'サスペンド中なら終了
        If IsSuspend Then Exit Sub

        'ファイルを保存する
        Presenter.SaveData()
    End Sub
#End Region

#End Region

#Region " テンプレートとベースシステム変数"
    ''' <summary>
    ''' Wired to menuSaveTemplate. Nothing is saved unless the user answers OK; Cancel or closing
    ''' the confirmation returns without calling the Presenter.
    ''' </summary>
    Private Sub btnSaveTemplate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuSaveTemplate.Click
        'ダイアログを表示
        If MessageMgr.ShowMessageDialog(Me, MessageMgr.GetText("messageConformSaveTemplate"), New String() {}, "SaveOverwriteTitle", MessageBoxButtons.OKCancel, MessageBoxIcon.Information) _
            <> Windows.Forms.DialogResult.OK Then Exit Sub
        'テンプレートを保存する
        If Presenter.SaveTemplate() = False Then
            ' SaveTemplate reports failure only through its Boolean result, so the view shows a
            ' generic failure warning and does nothing more.
            MessageMgr.ShowWarnningDialog(Me, MessageMgr.GetText("ErrorFailedExec3"), New String() {}, "ErrorTitle")
        End If
    End Sub
    'シーングループテンプレートマネージャを呼び出す
    Private Sub menuSceneGroupTemplate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Follows the pattern of every manager launcher here: the Presenter opens the manager and
        ' returns False on failure, and the view only shows the shared warning.
        If Presenter.ExecuteSceneGroupTemplateManager = False Then
            MessageMgr.ShowWarnningDialog(Me, MessageMgr.GetText("ErrorFailedExec3"), New String() {}, "ErrorTitle")
        End If
    End Sub
    'テンプレートマネージャを呼び出す
    Private Sub menuSceneTemplate_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuSceneTemplate.Click
        'テンプレートマネージャを呼び出す
        If Presenter.ExecuteSceneTemplateManager = False Then
            MessageMgr.ShowWarnningDialog(Me, MessageMgr.GetText("ErrorFailedExec3"), New String() {}, "ErrorTitle")
        End If
    End Sub
    'シーンテンプレートを全てリロード
    Private Sub menuSceneGroupReload_Click(ByVal sender As Object, ByVal e As EventArgs) Handles menuSceneGroupReload.Click
        ' A False result from ReloadAll gives the same generic warning as the manager launchers.
        If Presenter.ReloadAll() = False Then
            MessageMgr.ShowWarnningDialog(Me, MessageMgr.GetText("ErrorFailedExec3"), New String() {}, "ErrorTitle")
        End If
    End Sub

    'ベースシステム変数マネージャを呼び出す
    Private Sub menuBaseSystemVariable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuBaseSystemVariable.Click
        ' The base system variable manager is opened by the Presenter; this view only reports
        ' failure.
        If Presenter.ExecuteBaseSysVarManager = False Then
            MessageMgr.ShowWarnningDialog(Me, MessageMgr.GetText("ErrorFailedExec3"), New String() {}, "ErrorTitle")
        End If
    End Sub

    Private Sub menuMacroLibrary_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuMacroLibrary.Click
        ' The macro library manager uses the same launch-and-warn pattern.
        If Presenter.ExecuteMacroLibManager() = False Then
            MessageMgr.ShowWarnningDialog(Me, MessageMgr.GetText("ErrorFailedExec3"), New String() {}, "ErrorTitle")
        End If
    End Sub

    Private Sub menuLayoutGallery_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuLayoutGallery.Click
        If Presenter.ExecuteLayoutGalleryManager() = False Then
            MessageMgr.ShowWarnningDialog(Me, MessageMgr.GetText("ErrorFailedExec3"), New String() {}, "ErrorTitle")
        End If

    End Sub

    Private Sub menuDialogGallery_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles menuDialogGallery.Click
        If Presenter.ExecuteDialogGalleryManager() = False Then
            MessageMgr.ShowWarnningDialog(Me, MessageMgr.GetText("ErrorFailedExec3"), New String() {}, "ErrorTitle")
        End If
    End Sub

    'ベースシステム変数リロード    
    Private Sub menuBaseSystemVarReload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuBaseSystemVarReload.Click
        ' Reloads the base system variables through the Presenter; a False result shows the shared
        ' warning.
        If Presenter.ReloadSystemVariable() = False Then
            MessageMgr.ShowWarnningDialog(Me, MessageMgr.GetText("ErrorFailedExec3"), New String() {}, "ErrorTitle")
        End If
    End Sub

    'システム変数を保存する
    Private Sub menuSaveBaseSysVar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles menuSaveBaseSysVar.Click
        ' Asks for confirmation before overwriting, as the template save does; any answer other
        ' than OK leaves the data unsaved.
        If MessageMgr.ShowMessageDialog(Me, MessageMgr.GetText("messageConformSaveBaseSysVar"), New String() {}, "SaveOverwriteTitle", MessageBoxButtons.OKCancel, MessageBoxIcon.Information) _
           <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        If Presenter.SaveBaseSystemVariables() = False Then
            MessageMgr.ShowWarnningDialog(Me, MessageMgr.GetText("ErrorFailedExec3"), New String() {}, "ErrorTitle")
        End If
    End Sub

#End Region

#End Region

#Region "Form1"

#Region " ロード "
    Private Sub MainFormView_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' All start-up work is left to the Presenter; the child windows are embedded later, in
        ' Shown, not here.
        Presenter.FormLoad()
    End Sub
#End Region

#Region " サイズ"
    ''' <summary>
    ''' m_resizing makes OnResize skip layout and Presenter updates while the border is dragged, so
    ''' the bounds are reported once at the end of the drag.
    ''' </summary>
    Private Sub MainFormView_ResizeBegin(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ResizeBegin
        m_resizing = True
    End Sub

    Private Sub MainFormView_ResizeEnd(ByVal sender As Object, ByVal e As EventArgs) Handles Me.ResizeEnd
        'サスペンド中なら終了
        If IsSuspend Then
            ' The flag is cleared even while suspended, so that later OnResize calls are not left
            ' suppressed.
            m_resizing = False
            Exit Sub
        End If

        ' Until Shown has embedded the child windows, the end of a drag neither lays out the form
        ' nor reports bounds to the Presenter.
        If m_ishown = False Then Exit Sub

        m_resizing = False
        ' OnResize skipped the base call during the drag, so one explicit layout pass fits the
        ' docked children to the final size.
        PerformLayout()

        '位置・サイズを設定
        Presenter.SetBounds(Bounds)
    End Sub

    ''' <summary>
    ''' Outside a drag, for example on maximise or a resize from code, the base handling runs and
    ''' the new bounds go to the Presenter at once. The Nothing check covers resizes raised before a
    ''' Presenter is assigned.
    ''' </summary>
    Protected Overrides Sub OnResize(ByVal e As System.EventArgs)
        If m_resizing = False Then
            MyBase.OnResize(e)
            If Not Presenter Is Nothing Then
                Presenter.SetBounds(Bounds)
            End If
        End If
    End Sub
#End Region

#Region " シェイプ"
    ''' <summary>
    ''' Runs on first display. It turns three Presenter-owned forms into borderless children that
    ''' fill their panels.
    ''' </summary>
    Private Sub MainFormView_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        'サスペンド中なら終了
        If IsSuspend Then Exit Sub

        'シーン診断
        Dim measureForm As Form = Presenter.TestMeasureWindow
        ' WinForms refuses to add a top-level form to another control's Controls collection, so
        ' TopLevel must be cleared before the Add below.
        measureForm.TopLevel = False
        ' Removing the border and title bar lets the embedded form look like part of the panel.
        measureForm.FormBorderStyle = FormBorderStyle.None
        measureForm.Location = New Point(0, 0)
        Me.SplitContainer1.Panel2.Controls.Add(measureForm)
        ' Dock Fill takes over from the (0,0) location and keeps the form sized to Panel2 as the
        ' splitter moves.
        measureForm.Dock = DockStyle.Fill
        ' Adding a form as a child does not show it, so Visible must be set explicitly.
        measureForm.Visible = True
        ' BringToFront places it above any other controls already in the panel.
        measureForm.BringToFront()

        '処理項目一覧
        Dim proform As Form = Presenter.ProcItemWindow
        ' Same embedding sequence for the processing item list inside pnlProcItem.
        proform.TopLevel = False
        proform.FormBorderStyle = FormBorderStyle.None
        proform.Location = New Point(0, 0)
        pnlProcItem.Controls.Add(proform)
        proform.Dock = DockStyle.Fill
        proform.Visible = True
        proform.BringToFront()

        'シーン一覧
        Dim sceneform As Form = Presenter.SceneMaintenanceWindow
        ' Same embedding sequence for the scene list inside pnlScene.
        sceneform.TopLevel = False
        sceneform.FormBorderStyle = FormBorderStyle.None
        sceneform.Location = New Point(0, 0)
        pnlScene.Controls.Add(sceneform)
        sceneform.Dock = DockStyle.Fill
        sceneform.Visible = True
        sceneform.BringToFront()

        'マウスフック
        m_mouseCaptureFilter = New PopupPanelCloseFilter(Me)

        'シェイプ処理完了
        m_ishown = True
    End Sub
#End Region

#Region " 終了 "

    ''' <summary>
    ''' Order matters: the Presenter can veto first, then the UI settings are saved, and only then
    ''' do the mode-specific checks below run. Settings saved here stay saved even if a later check
    ''' cancels the close.
    ''' </summary>
    Private Sub MainFormView_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'プレゼンタに問い合わせ
        If Presenter.Closing() = False Then
            ' Setting Cancel keeps the form open; Exit Sub skips saving the UI settings and the
            ' mode checks.
            e.Cancel = True
            Exit Sub
        End If
        '閉じようとしている場合、位置・サイズ設定を保存
        Presenter.SaveUISetting()

        'モードによって処理を変える
        Select Case Presenter.Mode
            ' In template mode, Yes saves and then closes, No closes without saving, and Cancel
            ' keeps the form open. A failed save shows a warning but does not set Cancel, so the
            ' form still closes.
            Case Program.Mode.Template
                Dim ans As DialogResult = MessageMgr.ShowMessageDialog(Me, MessageMgr.GetText("messageCloseTemplate"), New String() {}, "MessageInfomationTitle", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If ans = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                ElseIf ans = Windows.Forms.DialogResult.Yes Then
                    If Presenter.SaveTemplate() = False Then
                        MessageMgr.ShowWarnningDialog(Me, MessageMgr.GetText("ErrorFailedExec3"), New String() {}, "ErrorTitle")
                    End If
                End If
            ' Base system variable mode uses the same three-way choice; the save goes through
            ' SaveBaseSystemVariables.
            Case Program.Mode.BaseSystemVar
                Dim ans As DialogResult = MessageMgr.ShowMessageDialog(Me, MessageMgr.GetText("messageCloseBaseSysVar"), New String() {}, "MessageInfomationTitle", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If ans = Windows.Forms.DialogResult.Cancel Then
                    e.Cancel = True
                ElseIf ans = Windows.Forms.DialogResult.Yes Then
                    If Presenter.SaveBaseSystemVariables() = False Then
                        MessageMgr.ShowWarnningDialog(Me, MessageMgr.GetText("ErrorFailedExec3"), New String() {}, "ErrorTitle")
                    End If
                End If
            ' Normal mode refuses to close while any of the three managers is open. Each check
            ' returns after its own warning, so only the first open manager is reported.
            Case Program.Mode.Normal
                'テンプレートマネージャを表示中なら閉じるのを受け付けない
                If Presenter.TemplateMgrOpened Then
                    MessageMgr.ShowWarnningDialog(Me, MessageMgr.GetText("messageErrorTemplateMgrClosing"), New String() {}, "ErrorTitle")
                    e.Cancel = True
                    Return
                End If
                If Presenter.BaseSysVarMgrOpened Then
                    MessageMgr.ShowWarnningDialog(Me, MessageMgr.GetText("messageErrorBaseSysVarMgrClosing"), New String() {}, "ErrorTitle")
                    e.Cancel = True
                    Return
                End If
                If Presenter.MacroLibraryManagerOpened Then
                    MessageMgr.ShowWarnningDialog(Me, MessageMgr.GetText("messageErrorMacroLibraryMgrClosing"), New String() {}, "ErrorTitle")
                    e.Cancel = True
                    Return
                End If

        End Select

    End Sub

#End Region

#End Region

#Region "IView"

    ''' <summary>
    ''' F5 measures, and PageDown or PageUp move the measurement to the next or previous item.
    ''' Handled marks these keys as consumed.
    ''' </summary>
    Private Sub MainFormView_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Select Case e.KeyCode
            Case Keys.F5
                Presenter.Measure()
                e.Handled = True
            Case Keys.PageDown
                Presenter.MeasureNext()
                e.Handled = True
            Case Keys.PageUp
                Presenter.MeasurePrevious()
                e.Handled = True
        End Select
    End Sub

    'システム変数ツール更新
    Public Sub OnUpdate_SystemVarTool(ByVal refreshMgr As RefreshManager)
        'ボタンの有効・無効設定
        Dim index As Integer = Presenter.SelectedSysVariableIndex

        ' Edit mode is checked before the selection, so an active cell edit disables the toolbar
        ' even when a variable is selected.
        If Presenter.SysVariableEditMode Then
            'システム変数編集モード

            btnSysAdd.Enabled = False       'Add
            btnSysCopy.Enabled = False      'Copy
            btnSysFilter.Enabled = False    'filter
            btnSysOpen.Enabled = False      'Open
            btnSysRemove.Enabled = False    'remove
            btnSysSave.Enabled = False      'save
            btnShowLink3.Enabled = False    '参照箇所
            cmenuSystemVar.Enabled = False
        ElseIf index < 0 Then

            'システム変数未選択

            btnSysAdd.Enabled = True        'Add
            ' With no variable selected (index -1), the general actions stay on, but Copy and
            ' Delete are disabled in all three places because they need a target.
            btnSysFilter.Enabled = True     'filter
            btnSysOpen.Enabled = True       'Open
            btnSysSave.Enabled = True       'save
            btnShowLink3.Enabled = True     '参照箇所
            btnSysCopy.Enabled = False      'Copy
            cmenuSysCopy.Enabled = False
            menuSysCopy.Enabled = False
            btnSysRemove.Enabled = False    'remove
            cmenuSysDelete.Enabled = False
            menuSysDelete.Enabled = False
            cmenuSystemVar.Enabled = True

        Else
            ' With a variable selected, every system-variable action and menu is enabled.
            btnSysAdd.Enabled = True        'Add
            btnSysFilter.Enabled = True     'filter
            btnSysOpen.Enabled = True       'Open
            btnSysSave.Enabled = True       'save
            btnShowLink3.Enabled = True     '参照箇所
            btnSysCopy.Enabled = True       'Copy
            cmenuSysCopy.Enabled = True
            menuSysCopy.Enabled = True
            btnSysRemove.Enabled = True     'remove
            cmenuSysDelete.Enabled = True
            menuSysDelete.Enabled = True
            cmenuSystemVar.Enabled = True
        End If

        'ベース設定ボタン
        btnSysLoadBase.Visible = False
        ' The base-load button and both menu entries are hidden whichever branch ran above.
        menuSysLoadBase.Visible = False
        cmenuSysLoadBase.Visible = False
        'フィルタ表示
        txtSysFilter.Text = Presenter.SystemVariableFilter
        ' An empty filter shows a white box; any filter text tints it PaleTurquoise to show that
        ' rows may be hidden.
        If txtSysFilter.Text = "" Then
            txtSysFilter.BackColor = Color.White
        Else
            txtSysFilter.BackColor = Color.PaleTurquoise
        End If
    End Sub

    'システム変数リスト更新
    Public Sub OnUpdate_SystemVarList(ByVal refreshMgr As RefreshManager)

        ' The grid takes the form's font on every rebuild.
        dgvSystemVar.Font = Font

        '使用量ラベル更新
        Dim capacity As Integer = Presenter.GetSystemCapacity
        Dim availabe As Integer = Presenter.GetSystemAvailable
        ' Builds the label text as "available / capacity Byte"; for example, 200 available of 1024
        ' gives "200 / 1024 Byte".
        lblSyAvailable.Text = availabe.ToString & " / " & capacity.ToString & " Byte"

        '全要素のデータテーブル作成
        Dim dt As New DataTable()
        ' Table columns take the grid columns' names. colSyNo stores the variable's index in the
        ' Presenter's array, which GetSystemVarIndex later reads from each row.
        dt.Columns.Add(colSyNo.Name, GetType(Integer))
        dt.Columns.Add(colSyName.Name)
        dt.Columns.Add(colSyType.Name, GetType(VariableType))
        dt.Columns.Add(colSyElement.Name)
        dt.Columns.Add(colSyInit.Name)
        dt.Columns.Add(colSyValue.Name)
        dt.Columns.Add(colSyComment.Name)
        ' Visible holds each row's filter match result and is tested by the RowFilter below.
        dt.Columns.Add("Visible")
        ' Rebuilt on every refresh, in the same order as the visible rows, so a visible row's
        ' position in this list equals its grid row index.
        m_syVarIndexTable.Clear()

        'テーブル作成
        Dim variables() As Variable = Presenter.GetSysVariables()
        ' Every variable gets a table row, including those the filter rejects; those rows are
        ' hidden by the view, not left out. For example, with variables 0 to 4 and matches at 1
        ' and 3, m_syVarIndexTable becomes [1, 3], and grid rows 0 and 1 show variables 1 and 3.
        For i As Integer = 0 To variables.Length - 1
            Dim isMatch As Boolean = Presenter.IsMatchSystemVariable(i)
            If isMatch Then
                m_syVarIndexTable.Add(i)
            End If
            Dim sysVar As Variable = variables(i)
            Dim row As DataRow = dt.NewRow()
            row.ItemArray = New Object() {i, sysVar.Name, sysVar.Type, sysVar.ElementString, sysVar.DisplayInitialValueString _
                                          , sysVar.DisplayValueString, sysVar.Comment, isMatch}
            dt.Rows.Add(row)
        Next

        'DataSource設定
        Dim ds As New DataView(dt)
        ' With no Sort set, the DataView keeps the table's order, so the visible rows line up with
        ' m_syVarIndexTable.
        ds.RowFilter = "Visible = true"
        '既存DataSourceを取得
        Dim prevDs As DataView = CType(dgvSystemVar.DataSource, DataView)
        Me.dgvSystemVar.DataSource = ds
        If Not prevDs Is Nothing Then
            prevDs.Dispose()
        End If

        'カレントセル設定
        Dim selVarIndex As Integer = Presenter.SelectedSysVariableIndex
        ' A negative selection clears the current cell, so no row looks selected.
        If selVarIndex < 0 Then
            dgvSystemVar.CurrentCell = Nothing
        Else
            ' The current cell only moves when its row shows a different variable, which avoids
            ' resetting an already correct position.
            If dgvSystemVar.CurrentCell Is Nothing OrElse _
                GetSystemVarIndex(dgvSystemVar.CurrentCell.RowIndex) <> selVarIndex Then
                ' If the selected variable is filtered out, IndexOf returns -1 and the current
                ' cell is left as it is.
                If m_syVarIndexTable.IndexOf(selVarIndex) >= 0 Then
                    Dim tableindex As Integer = m_syVarIndexTable.IndexOf(selVarIndex)
                    ' Maps the variable to its row; in the example above, selected variable 3 sits
                    ' at position 1 in m_syVarIndexTable, so row 1 becomes current, on the name
                    ' column.
                    dgvSystemVar.CurrentCell = dgvSystemVar.Rows(tableindex).Cells(colSyName.Index)
                End If
            End If
        End If

        refreshMgr.Invalidate(dgvSystemVar)
    End Sub

    ''' <summary>
    ''' Refreshes one variable's row in place instead of rebuilding the whole table, so the current
    ''' cell is kept.
    ''' </summary>
    Public Sub OnUpdate_SystemRow(ByVal refreshMgr As RefreshManager)
        '使用量ラベル更新
        Dim capacity As Integer = Presenter.GetSystemCapacity
        Dim availabe As Integer = Presenter.GetSystemAvailable
        lblSyAvailable.Text = availabe.ToString & " / " & capacity.ToString & " Byte"

        '行更新
        Dim index As Integer = Presenter.EditVarIndex
        ' The edited variable's row is found through m_syVarIndexTable. If the filter hides that
        ' variable, IndexOf gives -1 and only the usage label is updated.
        Dim tableindex As Integer = m_syVarIndexTable.IndexOf(index)
        If tableindex < 0 Then Exit Sub

        Dim vars() As Variable = Presenter.GetSysVariables()
        ' Writes the Presenter's current name, type, element, initial value, value and comment
        ' into the existing cells of that row.
        dgvSystemVar.Rows(tableindex).Cells(colSyName.Index).Value = vars(index).Name
        dgvSystemVar.Rows(tableindex).Cells(colSyType.Index).Value = vars(index).Type
        dgvSystemVar.Rows(tableindex).Cells(colSyElement.Index).Value = vars(index).ElementString
        dgvSystemVar.Rows(tableindex).Cells(colSyInit.Index).Value = vars(index).DisplayInitialValueString
        dgvSystemVar.Rows(tableindex).Cells(colSyValue.Index).Value = vars(index).DisplayValueString
        dgvSystemVar.Rows(tableindex).Cells(colSyComment.Index).Value = vars(index).Comment

        ' Only the changed row is repainted.
        dgvSystemVar.InvalidateRow(tableindex)
    End Sub

#End Region

#Region " システム変数コントルール・イベント"

#Region " システム変数 開く - Click"
    ''' <summary>
    ''' One handler serves the toolbar button, the context menu entry and the main menu entry; the
    ''' handlers below follow the same layout.
    ''' </summary>
    Private Sub btnSysOpen_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles btnSysOpen.Click, cmenuSysOpen.Click, menuSysOpen.Click
        'サスペンド中なら終了
        If IsSuspend Then Exit Sub
        'システム変数を開く
        Presenter.LoadSystemVariables()

    End Sub
#End Region

#Region " システム変数 上書き保存 - Click"
    Private Sub btnSysSave_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles btnSysSave.Click, cmenuSysSave.Click, menuSysSave.Click
        'サスペンド中なら終了
        If IsSuspend Then Exit Sub
        'システム変数を保存する
        Presenter.SaveSystemVariables()
    End Sub
#End Region

#Region " システム変数 追加 - Click"
    Private Sub btnSysAdd_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles btnSysAdd.Click, cmenuSysAdd.Click, menuSysAdd.Click
        'サスペンド中なら終了
        If IsSuspend Then Exit Sub
        'システム変数を一つ追加
        Presenter.AddSysVariable()

    End Sub
#End Region

#Region " システム変数　複製 - Click"
    Private Sub btnSysCopy_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles btnSysCopy.Click, cmenuSysCopy.Click, menuSysCopy.Click
        'サスペンド中なら終了
        If IsSuspend Then Exit Sub
        'システム変数を複製
        Presenter.CopySysVariable()

    End Sub
#End Region

#Region " システム変数　削除 - Click"
    ''' <summary>
    ''' Removes the variable the Presenter holds as selected, which CellEnter keeps in step with the
    ''' grid.
    ''' </summary>
    Private Sub btnSysDelete_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles btnSysRemove.Click, cmenuSysDelete.Click, menuSysDelete.Click
        'サスペンド中なら終了
        If IsSuspend Then Exit Sub
        'システム変数を一つ削除
        Presenter.RemoveSelectedSysVariable()

    End Sub
#End Region

#Region " システム変数 フィルタ - Click"
    ''' <summary>
    ''' The Presenter sets the filter; the list and filter box are redrawn when it calls back into
    ''' the OnUpdate_ methods.
    ''' </summary>
    Private Sub btnSysFilter_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles btnSysFilter.Click, cmenuSysFilter.Click, menuSysFilter.Click
        'サスペンド中なら終了
        If IsSuspend Then Exit Sub
        'システム変数のフィルタを設定する
        Presenter.SetSystemVariableFilter()

    End Sub
#End Region

#Region " システム変数 リフレッシュ - Click"
    Private Sub btnSysRefresh_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSysRefresh.Click, cmenuSysRefresh.Click, menuSysRefresh.Click
        'サスペンド中なら終了
        If IsSuspend Then Exit Sub
        'システム変数を再読込する
        Presenter.RefreshSysVariable()

    End Sub
#End Region

#Region " システム変数 ベース設定 - Click"
    Private Sub btnSysLoadBase_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles btnSysLoadBase.Click, cmenuSysLoadBase.Click, menuSysLoadBase.Click
        ' OnUpdate_SystemVarTool hides the toolbar, menu and context entries that raise this
        ' handler.
        Presenter.SetBaseSystemVariable()

    End Sub

#End Region

#Region " システム変数 開く2 - Click"
    Private Sub btnSysOpen2_Click(ByVal sender As Object, ByVal e As EventArgs) _
        Handles btnSysOpen2.Click, cmenuSysOpen2.Click, menuSysOpen2.Click
        Presenter.LoadSystemVariables2()
    End Sub
#End Region

#End Region

#Region " dgvSystemVar "

    ''' <summary>
    ''' Turns a grid row into a Presenter variable index by reading the hidden colSyNo cell. The
    ''' header row (-1) or any negative row gives -1, so callers receive "no variable" instead of an
    ''' out-of-range row access.
    ''' </summary>
    Private Function GetSystemVarIndex(ByVal rowIndex As Integer) As Integer
        If rowIndex < 0 Then Return -1
        Return CInt(dgvSystemVar.Rows(rowIndex).Cells(colSyNo.Index).Value)
    End Function

    ''' <summary>
    ''' Entering a cell edit turns on edit mode, which OnUpdate_SystemVarTool reads to disable the
    ''' toolbar; CellEndEdit turns it off again.
    ''' </summary>
    Private Sub dgvSystemVar_EditingControlShowing(ByVal sender As Object, ByVal e As DataGridViewEditingControlShowingEventArgs) Handles dgvSystemVar.EditingControlShowing
        'システム変数編集モード
        Presenter.SysVariableEditMode = True

        'テキストボックスに記号名を設定する
        Dim txt As TextBox = Nothing
        If TypeOf e.Control Is TextBox Then
            txt = CType(e.Control, TextBox)
        End If
        If Not txt Is Nothing Then
            ' While not editing, the name cell shows a formatted identifier (see CellFormatting).
            ' When editing starts, the editor text is replaced with the Presenter's symbol for
            ' that variable, so the user edits the symbol rather than the displayed form.
            If dgvSystemVar.CurrentCell.OwningColumn Is colSyName Then
                Dim index As Integer = GetSystemVarIndex(dgvSystemVar.CurrentCell.OwningRow.Index)
                txt.Text = Presenter.GetSysVariableSymbol(index)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Pairs with EditingControlShowing, so edit mode lasts only while a cell editor is open.
    ''' </summary>
    Private Sub dgvSystemVar_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSystemVar.CellEndEdit
        'システム変数通常モード
        Presenter.SysVariableEditMode = False
    End Sub

    'セル書式設定
    Private Sub dgvSystemVar_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgvSystemVar.CellFormatting

        Dim grid As DataGridView = CType(sender, DataGridView)
        ' Called for each cell as it is formatted; the row's variable index drives the read-only
        ' and array checks below.
        Dim index As Integer = GetSystemVarIndex(e.RowIndex)

        Select Case e.ColumnIndex
            Case colSyName.Index
                '変数名表示に
                If grid.Rows(e.RowIndex).Cells(e.ColumnIndex).IsInEditMode = False Then
                    e.Value = Presenter.GetSysVariableIdentFromName(CStr(e.Value))
                    e.FormattingApplied = True
                End If
                '読み取り専用なら色を変える
                If Presenter.IsReadOnlySysVariable(index) OrElse _
                    Presenter.Mode = Program.Mode.Template Then
                    e.CellStyle.BackColor = Color.Gold
                Else
                    e.CellStyle.BackColor = Color.White
                End If
            Case colSyType.Index
                ' The selection colour is set too, so read-only type cells stay gold when
                ' selected.
                If Presenter.IsReadOnlySysVariable(index) OrElse _
                    Presenter.Mode = Program.Mode.Template Then
                    e.CellStyle.BackColor = Color.Gold
                    e.CellStyle.SelectionBackColor = Color.Gold
                Else
                    e.CellStyle.BackColor = DefaultBackColor
                    e.CellStyle.SelectionBackColor = DefaultBackColor
                End If
            Case colSyElement.Index
                If Presenter.IsReadOnlySysVariable(index) OrElse _
                    Presenter.Mode = Program.Mode.Template Then
                    e.CellStyle.BackColor = Color.Gold
                    e.CellStyle.SelectionBackColor = Color.Gold
                Else
                    e.CellStyle.BackColor = DefaultBackColor
                    e.CellStyle.SelectionBackColor = DefaultBackColor
                End If

            Case colSyValue.Index
                '配列の場合は表示しないように
                If Presenter.IsArraySysVariable(index) Then
                    e.Value = ""
                    e.FormattingApplied = True
                    e.CellStyle.BackColor = DefaultBackColor
                    e.CellStyle.SelectionBackColor = DefaultBackColor

                    e.CellStyle.ForeColor = DefaultForeColor
                    e.CellStyle.SelectionForeColor = DefaultForeColor
                End If
                '読み取り専用なら色を変える
                If Presenter.IsReadOnlySysVariable(index) OrElse _
                    Presenter.Mode = Program.Mode.Template Then
                    e.CellStyle.BackColor = Color.Gold
                End If

            Case colSyInit.Index
                ' As for the value column, but here the Else branch below also runs. A writable
                ' array therefore gets a White back colour, while its selection colour stays
                ' DefaultBackColor.
                If Presenter.IsArraySysVariable(index) Then
                    e.Value = ""
                    e.FormattingApplied = True
                    e.CellStyle.BackColor = DefaultBackColor
                    e.CellStyle.SelectionBackColor = DefaultBackColor

                    e.CellStyle.ForeColor = DefaultForeColor
                    e.CellStyle.SelectionForeColor = DefaultForeColor
                End If
                '読み取り専用なら色を変える
                If Presenter.IsReadOnlySysVariable(index) OrElse _
                    Presenter.Mode = Program.Mode.Template Then
                    e.CellStyle.BackColor = Color.Gold
                Else
                    e.CellStyle.BackColor = Color.White
                End If

            Case colSyComment.Index
                If grid.Rows(e.RowIndex).Cells(e.ColumnIndex).IsInEditMode = False Then
                    Dim commentText As String = ""
                    ' CStr throws on a value it cannot convert, such as DBNull for an empty cell;
                    ' the exception is swallowed, so commentText stays "".
                    Try
                        commentText = CStr(e.Value)
                    Catch ex As Exception

                    End Try
                    ' Only the displayed text is converted; the value stored in the cell is
                    ' unchanged.
                    e.Value = MessageManager.ConvertToLocalizedText(commentText)
                    e.FormattingApplied = True
                End If
                '読み取り専用なら色を変える
                If Presenter.IsReadOnlySysVariable(index) OrElse _
                    Presenter.Mode = Program.Mode.Template Then
                    e.CellStyle.BackColor = Color.Gold
                Else
                    e.CellStyle.BackColor = Color.White
                End If
        End Select

    End Sub

    'セル内のボタンをクリックしたときの処理
    Private Sub dgvSystemVar_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSystemVar.CellContentClick
        'サスペンド中なら終了
        If IsSuspend Then Exit Sub
        'テンプレートなら終了
        If Presenter.Mode = Program.Mode.Template Then Exit Sub

        ' Button columns open the matching Presenter dialog for the row's variable; clicks are
        ' ignored while suspended or in template mode.
        Dim index As Integer = GetSystemVarIndex(e.RowIndex)

        Select Case e.ColumnIndex
            Case colSyNameSet.Index
                Presenter.ShowSysNameChangeDialog(index)
            Case colSyCommentSet.Index
                Presenter.ShowSysCommentChangeDialog(index)

            Case colSyArrayDef.Index
                Presenter.ShowSysArrayDefForm(index)
            Case colSyValueSet.Index
                Presenter.ShowSysValueSetForm(index)
            Case colSyInitSet.Index
                Presenter.ShowSysVarInitialValue(index)


        End Select
    End Sub
    'セル検証
    Private Sub dgvSystemVar_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvSystemVar.CellValidating
        'サスペンド中なら終了
        If IsSuspend Then Exit Sub
        'セル編集中でない場合はスルー
        If Not dgvSystemVar.IsCurrentCellInEditMode Then Exit Sub


        ' Only cells that are actually in edit mode are checked, so moving out of a cell that was
        ' not edited runs no validation.
        Dim index As Integer = GetSystemVarIndex(e.RowIndex)

        Select Case e.ColumnIndex
            Case colSyName.Index
                ' A rejected name shows a warning, and Cancel keeps the cell in edit mode until
                ' the user enters a valid value or abandons the edit.
                If Not Presenter.CheckSetSysVarName(index, CType(e.FormattedValue, String)) Then
                    MessageMgr.ShowWarnningDialog(Me, "MessageWarnningCheckVarName", "MessageErrorTitle")
                    e.Cancel = True
                End If
            Case colSyValue.Index
                ' Values and initial values are checked by the Presenter against the variable at
                ' this index; a failed check shows the parse-error warning and keeps the editor
                ' open.
                If Not Presenter.CheckSetSysVariableValue(index, e.FormattedValue.ToString) Then
                    MessageMgr.ShowWarnningDialog(Me, "MessageErrorParse", "MessageErrorTitle")
                    e.Cancel = True
                End If
            Case colSyComment.Index
                ' Comments are checked without a variable index, only on their text.
                If Not Presenter.CheckVarComment(e.FormattedValue.ToString) Then
                    MessageMgr.ShowWarnningDialog(Me, "MessageWarnningCheckVarComment", "MessageErrorTitle")
                    e.Cancel = True
                End If
            Case colSyInit.Index
                If Not Presenter.CheckSysVariableInitialValue(index, e.FormattedValue.ToString) Then
                    MessageMgr.ShowWarnningDialog(Me, "MessageErrorParse", "MessageErrorTitle")
                    e.Cancel = True
                End If

        End Select

    End Sub
    'セルの値変更
    Private Sub dgvSystemVar_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSystemVar.CellValueChanged
        'サスペンド中なら終了
        If IsSuspend Then Exit Sub

        ' Runs after an edit is committed and passes the new text to the Presenter. Name uses the
        ' raw cell Value; comment, value and initial value use FormattedValue.
        Dim index As Integer = GetSystemVarIndex(e.RowIndex)
        Dim isSuccess As Boolean = True

        Select Case e.ColumnIndex
            ' A False result from any setter shows the change-error dialog; the cell keeps the
            ' text the user entered.
            Case colSyName.Index
                '変数名変更
                isSuccess = Presenter.SetSysVarName(index, CStr(dgvSystemVar.Rows(e.RowIndex).Cells(e.ColumnIndex).Value))
                If Not isSuccess Then
                    MessageMgr.ShowErrorDialog(Me, "MessageErrorChangeError", "MessageErrorTitle")
                End If
            Case colSyComment.Index
                'コメント変更
                isSuccess = Presenter.SetSysVariableComment(index, CStr(dgvSystemVar.Rows(e.RowIndex).Cells(e.ColumnIndex).FormattedValue))
                If Not isSuccess Then
                    MessageMgr.ShowErrorDialog(Me, "MessageErrorChangeError", "MessageErrorTitle")
                End If
            Case colSyValue.Index
                '値変更
                isSuccess = Presenter.SetSysVariableValue(index, CStr(dgvSystemVar.Rows(e.RowIndex).Cells(e.ColumnIndex).FormattedValue))
                If Not isSuccess Then
                    MessageMgr.ShowErrorDialog(Me, "MessageErrorChangeError", "MessageErrorTitle")
                End If
            Case colSyInit.Index
                '初期値変更
                isSuccess = Presenter.SetSysVariableInitialValue(index, CStr(dgvSystemVar.Rows(e.RowIndex).Cells(e.ColumnIndex).FormattedValue))
                If Not isSuccess Then
                    MessageMgr.ShowErrorDialog(Me, "MessageErrorChangeError", "MessageErrorTitle")
                End If

        End Select
    End Sub
    ''' <summary>
    ''' A right-click marks the clicked data cell as selected; header cells (index -1) are excluded.
    ''' </summary>
    Private Sub dgvSystemVar_CellMouseDown(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles dgvSystemVar.CellMouseDown
        ' 右クリックがあったとき
        If e.Button = Windows.Forms.MouseButtons.Right AndAlso e.RowIndex >= 0 AndAlso e.ColumnIndex >= 0 Then
            ' 右クリックされたセルを選択する
            Dim cell As DataGridViewCell = dgvSystemVar(e.ColumnIndex, e.RowIndex)

            ' This only marks the cell selected. CurrentCell does not change, so CellEnter does
            ' not run and the Presenter's selected index stays as it was.
            cell.Selected = True
        End If

    End Sub

    '選択セル変更
    Private Sub dgvSystemVar_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSystemVar.CellEnter
        'サスペンド中なら終了
        If IsSuspend Then Exit Sub
        Dim index As Integer = GetSystemVarIndex(e.RowIndex)
        ' Every move to another cell updates the Presenter's selection; a header row gives -1,
        ' meaning no selection.
        Presenter.SelectedSysVariableIndex = index
    End Sub


    Private Sub dgvSystemVar_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles dgvSystemVar.CurrentCellDirtyStateChanged
        'サスペンド中なら終了
        If IsSuspend Then Exit Sub

        ' A change in the type column is committed as soon as the cell becomes dirty, so it takes
        ' effect without the user leaving the cell; other columns commit normally.
        If dgvSystemVar.IsCurrentCellDirty AndAlso _
                dgvSystemVar.CurrentCell.ColumnIndex = colSyType.Index Then
            dgvSystemVar.CommitEdit(DataGridViewDataErrorContexts.Commit)
        End If
    End Sub

    Private Sub dgvSystemVar_CellPainting(ByVal sender As Object, ByVal e As DataGridViewCellPaintingEventArgs) Handles dgvSystemVar.CellPainting

        ' Custom drawing applies only to the name column's header cell (row -1). e.Paint draws
        ' every part except the background before the icon and label are added.
        If e.RowIndex = -1 AndAlso e.ColumnIndex = colSyName.Index Then
            e.Paint(e.ClipBounds, e.PaintParts And Not DataGridViewPaintParts.Background)
            Dim r As Rectangle = e.CellBounds
            ' Text starts 2 px inside the cell; the width is not reduced.
            Dim rect As New Rectangle(r.X + 2, e.CellBounds.Y, e.CellBounds.Width, e.CellBounds.Height)
            If Presenter.SystemVariableFilter <> "" Then
                Dim iconSize As Integer = 12
                ' Each My.Resources access returns a new image, so disposing it after drawing
                ' releases that copy.
                Using icon As Image = My.Resources.Filter2HS
                    ' Centres the 12x12 icon vertically; a 24 px header gives an offset of (24 -
                    ' 12) \ 2 = 6.
                    e.Graphics.DrawImage(icon, rect.X, (rect.Height - iconSize) \ 2, iconSize, iconSize)
                End Using
                ' When a filter is active, the label moves right past the icon.
                rect.X += iconSize
            End If

            Using sf As New StringFormat()
                ' Centres the label vertically within the header rectangle.
                sf.LineAlignment = StringAlignment.Center
                e.Graphics.DrawString(MessageMgr.GetText("VarName"), dgvSceneVar.Font, Brushes.Black, rect, sf)
            End Using
            ' Handled stops the grid from painting this header cell again over the custom drawing.
            e.Handled = True

        End If
    End Sub

    Private Sub dgvSystemVar_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As DataGridViewCellMouseEventArgs) Handles dgvSystemVar.ColumnHeaderMouseClick

        ' Header clicks on the name or type column ask the Presenter to sort; clicks on other
        ' columns do nothing here.
        Select Case e.ColumnIndex
            Case colSyName.Index
                Presenter.SortSystemVariableByName()
            Case colSyType.Index
                Presenter.SortSystemVariableByType()

        End Select
    End Sub
#End Region

End Class
