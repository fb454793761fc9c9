' Builds a scene group file by copying chosen scenes from a source .sgp file into numbered scenes
' of a new or existing target group, then saves the result under another name. The pageNo field
' moves the wizard through pages 0 to 5, and SetPageControl draws each page. On page 1 the user
' picks the files, and DataSettingProc loads the groups and fills both list views. On page 2
' source rows are mapped onto destination rows, and each mapped row's third column holds
' "source→destination" text. Pressing Next on page 3 starts the timer, and each tick runs one
' ExecuteProc step chosen by partCount, passing scenes through .scn files in a per-instance
' temporary folder. The group active before loading is backed up as CurrentSceneGroup.sgp in the
' output folder, and DeleteTempFile loads it back on back, cancel, error and completion.
Imports FZ_FormBase
Imports FZ_PanDAForm
Imports FZ_PanDASupport

''' <summary>
''' シーングループ変換ツール
''' </summary>
''' <remarks></remarks>
Public Class ConvertSgpDataTool

    ''' <summary>ページ番号管理</summary>
    Private pageNo As Integer = 0
    ''' <summary>選択されているシーン数管理</summary>
    Private sceneCount As Integer
    ''' <summary>変換前のシーン数</summary>
    Private oldSceneCount As Integer
    ''' <summary>保存先ファルダー</summary>
    Private saveFolder As String
    ''' <summary>ファイルの保存・読込に利用する一時フォルダー</summary>
    Private tempFolderPath As String
    ''' <summary>ProgressBarの状態管理</summary>
    Private progressCount As Integer = 0
    ''' <summary>変換するシーン数</summary>
    Private convertCount As Integer = 0
    ''' <summary>変換先データのシーン数</summary>
    Private targetCount As Integer = 0
    ''' <summary>変換対象データのシーン数</summary>
    Private srcCount As Integer = 0
    ''' <summary>変換工程管理</summary>
    Private partCount As Integer = 0
    ''' <summary>Set while ErrorProc runs after a failed group restore</summary>
    Private inRestoreError As Boolean = False

    ''' <summary>
    ''' アプリケーションのメイン エントリ ポイントです。
    ''' </summary>
    <STAThread()> Public Shared Sub Main()
        ' Runs the wizard form in a message loop on this STA thread until the form closes.
        Application.Run(New ConvertSgpDataTool())
    End Sub

#Region " EventProcメソッド"

    ''' <summary>
    ''' 本ツールのロード時に呼び出されます
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' 次の処理を行っています
    ''' １：基本画面の設定
    ''' ２：同一ツール起動時の処理を制御
    ''' ３：メッセージテキストの設定
    ''' ４：コントロールの初期化
    ''' </remarks>
    Private Sub ConvertSgpDataTool_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim tempFolderName As String
        '基本画面設定
        If Environment.OSVersion.Platform <> PlatformID.WinCE Then
            ' Hiding the title-bar buttons leaves btnClose as the wizard's exit, and btnClose also
            ' removes the temporary folder; on Windows CE the form instead fills the primary
            ' screen with no border.
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            Me.ControlBox = False
        Else
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            Me.ControlBox = False
            Dim rec As Rectangle = Screen.PrimaryScreen.Bounds
            Me.Height = rec.Height
            Me.Width = rec.Width
        End If

        '同一PacDA起動時の一時ファルダー制御
        tempFolderName = "$$CONVERTSGPDATATOOL$$" + FZ_PanDAForm.FZ_PanDAForm.GetCoreRANo().ToString()
        tempFolderPath = IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath(), tempFolderName)
        ' A folder left from an earlier run is removed and created again empty, so the conversion
        ' steps never find stale scene files in it.
        If FZ_FormBase.FZ_FormBase.IsExistDirectory(tempFolderPath) Then
            FZ_FormBase.FZ_FormBase.RemoveFile(tempFolderPath)
        End If
        FZ_FormBase.FZ_FormBase.CreateDirectory(tempFolderPath)

        'メッセージテキスト設定
        SetMessageText()

        'コントロール初期化
        InitControl()

    End Sub

    ''' <summary>
    ''' 本ツールの終了処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>
    ''' 一時フォルダーを削除して画面を閉じます
    ''' </remarks>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' DeleteTempFile first loads the backed-up scene group back if the backup exists and
        ' recreates the temporary folder; the folder is then removed for good before the form
        ' closes.
        DeleteTempFile()
        If FZ_FormBase.FZ_FormBase.IsExistDirectory(tempFolderPath) Then
            FZ_FormBase.FZ_FormBase.RemoveFile(tempFolderPath)
        End If
        Me.Close()
    End Sub

    ''' <summary>
    ''' 前の項目を表示します
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click
        '前の表示項目を呼び出し
        If pageNo = 2 Then
            ' Going back from the mapping page undoes DataSettingProc: the scene group saved
            ' before loading is restored, so page 1 can load the files again from the original
            ' state.
            DeleteTempFile()
        End If
        pageNo -= 1
        SetPageControl()
    End Sub

    ''' <summary>
    ''' 次の項目を表示します
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>次のPageNoを呼び出し</remarks>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        ' Page 5 resets to page 0 through CancelProc. Page 1 advances only if DataSettingProc
        ' succeeds, because that method raises pageNo itself. Page 3 keeps the page unchanged
        ' because the first timer step moves to page 4. Every other page simply advances by one.
        If pageNo = 5 Then
            '最初のページに戻る
            CancelProc()
        ElseIf pageNo = 1 Then
            'データロード
            DataSettingProc()
        ElseIf pageNo = 3 Then
            '変換処理のタイマーを起動
            Timer.Enabled = True
        Else
            '次の表示項目を呼び出し
            pageNo += 1
        End If

        ' Runs after every branch, so the display follows pageNo even when DataSettingProc failed
        ' and the page stayed the same.
        SetPageControl()

    End Sub

    ''' <summary>
    ''' 各設定項目をキャンセルし、初期設定にする
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        '変換処理中にタイマーにストップをかける
        Timer.Enabled = False

        Dim warnTitle As String = GetText("WarnTitle")
        Dim warnMsg As String = GetText("WarnMsg1") + ControlChars.CrLf + GetText("WarnMsg2")
        ' Confirming abandons the run: progress is zeroed, the original scene group is restored by
        ' DeleteTempFile, and CancelProc returns to page 0. Declining on page 4 re-enables the
        ' timer, so the paused conversion continues at the same partCount.
        If FZ_SharedClass.ShowMsg(warnTitle, warnMsg, ConfirmForm.BUTTON_TYPE.YESNO, False) = Windows.Forms.DialogResult.OK Then
            If pageNo = 4 AndAlso prgSaveProgress.Value > 0 Then
                prgSaveProgress.Value = 0
            End If
            '一時保存ファイルを消す
            DeleteTempFile()
            CancelProc()
            SetPageControl()
        Else
            If pageNo = 4 Then
                Timer.Enabled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' チェックされた変換対象シーンを変換先シーンに割り当てる
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Dim chkDestList As Integer
        '選択されているシーン情報
        Dim selSceneNo As Integer
        ' Holds the indexes of checked source rows in list order. The first index is mapped to the
        ' first checked destination row, the next to the row below it, and so on.
        Dim srcListArray As New ArrayList()

        '変換対象のシーンをチェック
        For i As Integer = 0 To listSrcData.Items.Count - 1
            If listSrcData.Items(i).Checked = True Then
                srcListArray.Add(i)
            End If
        Next
        If srcListArray.Count = 0 Then
            Exit Sub
        End If

        ' -1 means no destination row is checked. Only the first checked destination row is used
        ' as the starting point, even if more are checked.
        chkDestList = -1
        '変換先のシーンをチェック
        For i As Integer = 0 To listDestData.Items.Count - 1
            If listDestData.Items(i).Checked = True Then
                chkDestList = i
                Exit For
            End If
        Next
        If chkDestList = -1 Then
            Exit Sub
        End If
        For j As Integer = 0 To srcListArray.Count - 1
            '最大シーン数管理
            If listDestData.Items.Count > chkDestList + j Then
                selSceneNo = CInt(srcListArray(j))
                ' The stored text is "<source label>→<destination label>", e.g. "2.A→4.B". Later
                ' steps take the source scene number as the part before the first period, which is
                ' the index prefix added when the source list was built.
                listDestData.Items(chkDestList + j).SubItems(2).Text = listSrcData.Items(selSceneNo).SubItems(1).Text _
                                                      + "→" + listDestData.Items(chkDestList + j).SubItems(1).Text
                btnReturn.Enabled = True
            Else
                Dim warnTitle As String = GetText("WarnTitle")
                Dim warnMsg As String = GetText("WarnMsg3") + ControlChars.CrLf + GetText("WarnMsg4") + ControlChars.CrLf _
                                        + GetText("WarnMsg5")
                FZ_SharedClass.ShowMsg(warnTitle, warnMsg, ConfirmForm.BUTTON_TYPE.BUTTON1, False)
                Exit Sub
            End If
        Next

    End Sub

    ''' <summary>
    ''' チェックされた変換先シーンの変換情報を解除します
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturn.Click
        'シーン数が０なら終了
        If listDestData.Items.Count = 0 Then
            Exit Sub
        End If

        'チェックされたシーンの変換情報を削除
        For i As Integer = 0 To listDestData.Items.Count - 1
            ' Only checked rows lose their mapping; unchecked rows keep theirs.
            If listDestData.Items(i).Checked = True Then
                listDestData.Items(i).SubItems(2).Text = ""
            End If
        Next
        ' Disabled after any removal; checking a row that still has a mapping re-enables it
        ' through listDestData_ItemCheck.
        btnReturn.Enabled = False

    End Sub

    ''' <summary>
    ''' シーン全選択
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOnSrc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOnSrc.Click

        ' Each Checked assignment raises listSrcData_ItemCheck, which recolours the row and
        ' updates btnAdd.
        If listSrcData.Items.Count <= 0 Then Exit Sub

        For i As Integer = 0 To listSrcData.Items.Count - 1
            listSrcData.Items(i).Checked = True
        Next

        listSrcData.Focus()

    End Sub

    Private Sub btnOffSrc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOffSrc.Click
        ' Clearing every check raises listSrcData_ItemCheck per row, which ends with btnAdd
        ' disabled because no source row remains checked.
        If listSrcData.Items.Count <= 0 Then Exit Sub

        For i As Integer = 0 To listSrcData.Items.Count - 1
            listSrcData.Items(i).Checked = False
        Next

        listSrcData.Focus()
    End Sub

    ''' <summary>
    ''' シーン全選択（Destination）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnOnDest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOnDest.Click

        ' Checking every destination row leaves more than one checked, so listDestData_ItemCheck
        ' disables btnAdd until only one remains.
        If listDestData.Items.Count <= 0 Then Exit Sub

        For i As Integer = 0 To listDestData.Items.Count - 1
            listDestData.Items(i).Checked = True
        Next
        listDestData.Focus()

    End Sub

    Private Sub btnOffDest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOffDest.Click

        ' Each uncheck goes through listDestData_ItemCheck, which updates btnAdd and btnReturn.
        If listDestData.Items.Count <= 0 Then Exit Sub

        For i As Integer = 0 To listDestData.Items.Count - 1
            listDestData.Items(i).Checked = False
        Next
        listDestData.Focus()

    End Sub
    ''' <summary>
    ''' 新規シーングループチェック時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub rdoNewSgp_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoNewSgp.CheckedChanged

        '新規シーングループ選択時は参照ファイルは無効
        If rdoNewSgp.Checked = True Then
            ' The target file only matters when an existing group is changed; a new group starts
            ' from a cleared group.
            dlgChangingFile.Enabled = False
        Else
            dlgChangingFile.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' シーン数の変更（データがシーンの場合）
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub valScnCount_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valScnCount.ValueChanged

        ' Growing appends rows numbered from the old sceneCount upward, labelled with the generic
        ' scene text rather than a title from the loaded group. Shrinking removes rows from the
        ' end together with any mapping they held. Example: going from 32 to 34 adds rows "32."
        ' and "33.".
        If valScnCount.Value > sceneCount Then
            For i As Integer = sceneCount To valScnCount.Value - 1
                Dim item As New System.Windows.Forms.ListViewItem() 'リストビューアイテムを作成
                listDestData.Items.Add(item)        'リストビューにアイテムを追加
                item.SubItems.Add(i.ToString + "." + GetText("Scene") + " " + i.ToString) '任意のサブアイテムを追加 
                item.SubItems.Add("")
            Next
            sceneCount = valScnCount.Value
        ElseIf valScnCount.Value < sceneCount Then
            For i As Integer = 1 To sceneCount - valScnCount.Value
                listDestData.Items.RemoveAt(listDestData.Items.Count - 1)
            Next
            ' sceneCount set here is written to the system scene count before LoadDestSceneGroup
            ' runs in step 3.
            sceneCount = valScnCount.Value
            targetCount = sceneCount
        End If

    End Sub

    ''' <summary>
    ''' リストビュー内の参照データの選択情報を設定
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub listSrcData_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles listSrcData.ItemCheck

        ' ItemCheck fires before the item's Checked value changes, so the loops count the old
        ' state. The row at e.Index is then corrected from e.NewValue.
        Dim cntClickSrcCheck As Integer = 0
        Dim cntClickDestCheck As Integer = 0

        '参照リストのシーン数
        For i As Integer = 0 To listSrcData.Items.Count - 1
            If listSrcData.Items(i).Checked = True Then
                cntClickSrcCheck += 1
            End If
        Next

        '変換先データのシーン数
        For i As Integer = 0 To listDestData.Items.Count - 1
            If listDestData.Items(i).Checked = True Then
                cntClickDestCheck += 1
            End If
        Next

        '参照データが一つ選択されていれば、追加ボタンを使用可能
        If e.NewValue = CheckState.Checked Then
            ' Checked rows are painted in highlight colours so the check state is visible
            ' regardless of the list's own selection.
            listSrcData.Items(e.Index).BackColor = SystemColors.Highlight
            listSrcData.Items(e.Index).ForeColor = SystemColors.Window
            cntClickSrcCheck += 1
        Else
            listSrcData.Items(e.Index).BackColor = SystemColors.Window
            listSrcData.Items(e.Index).ForeColor = SystemColors.WindowText
            cntClickSrcCheck -= 1
        End If

        ' Add is enabled only when at least one source row is checked and exactly one destination
        ' row is checked.
        If cntClickSrcCheck > 0 And cntClickDestCheck = 1 Then
            btnAdd.Enabled = True
        Else
            btnAdd.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' リストビュー内の変換先データの選択情報を設定
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub listDestData_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles listDestData.ItemCheck

        'チェック数
        Dim cntClickCheckSrc As Integer = 0
        'チェックされた前処理情報があるシーン数
        Dim cntClickCheckText As Integer = 0
        '変換先データが選択されている
        Dim cntClickDestCheck As Integer = 0

        '参照リストのシーン数
        For i As Integer = 0 To listSrcData.Items.Count - 1
            If listSrcData.Items(i).Checked = True Then
                cntClickCheckSrc += 1
            End If
        Next

        '変換先データ
        For i As Integer = 0 To listDestData.Items.Count - 1
            ' cntClickCheckText counts checked rows that already carry a mapping and drives
            ' btnReturn; cntClickDestCheck counts checked rows and drives btnAdd.
            If listDestData.Items(i).Checked = True Then
                If listDestData.Items(i).SubItems(2).Text <> "" Then
                    'チェックされた前処理情報があるシーン数
                    cntClickCheckText += 1
                End If
                cntClickDestCheck += 1
            End If
        Next

        ' The same before-change correction as in the source list applies here. Example: with one
        ' row checked, checking a second gives cntClickDestCheck 2, so Add is disabled.
        If e.NewValue = CheckState.Checked Then
            listDestData.Items(e.Index).BackColor = SystemColors.Highlight
            listDestData.Items(e.Index).ForeColor = SystemColors.Window
            If listDestData.Items(e.Index).SubItems(2).Text <> "" Then
                'チェックされた前処理情報があるシーン数
                cntClickCheckText += 1
            End If
            cntClickDestCheck += 1
        Else
            listDestData.Items(e.Index).BackColor = SystemColors.Window
            listDestData.Items(e.Index).ForeColor = SystemColors.WindowText
            If listDestData.Items(e.Index).SubItems(2).Text <> "" Then
                'チェックされた前処理情報があるシーン数
                cntClickCheckText -= 1
            End If
            cntClickDestCheck -= 1
        End If

        If cntClickCheckSrc > 0 And cntClickDestCheck = 1 Then
            btnAdd.Enabled = True
        Else
            btnAdd.Enabled = False
        End If

        ' Remove is enabled as soon as any checked row has mapping text to clear.
        If cntClickCheckText > 0 Then
            btnReturn.Enabled = True
        Else
            btnReturn.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' 選択されたファイルの拡張子を確認します
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dlgLoadingFile_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dlgLoadingFile.ValueChanged
        ' The check only warns; the chosen name stays in the dialog. DataSettingProc checks the
        ' output name's extension again before loading.
        Dim chkfile As String = LCase(dlgLoadingFile.FileName)
        If chkfile.EndsWith(".sgp") = False Then
            'エラーメッセージ
            Dim errorTitle As String = GetText("ErrorTitle")
            Dim errorMsg As String = GetText("ErrorMsg1")
            FZ_SharedClass.ShowMsg(errorTitle, errorMsg, ConfirmForm.BUTTON_TYPE.BUTTON1, False)
            Exit Sub
        End If

    End Sub

    Private Sub dlgChangingFile_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dlgChangingFile.ValueChanged

        ' The same warning-only extension check as the source dialog. A wrong name here surfaces
        ' later when LoadSceneGroup fails.
        Dim chkfile As String = LCase(dlgChangingFile.FileName)
        If chkfile.EndsWith(".sgp") = False Then
            'エラーメッセージ
            Dim errorTitle As String = GetText("ErrorTitle")
            Dim errorMsg As String = GetText("ErrorMsg1")
            FZ_SharedClass.ShowMsg(errorTitle, errorMsg, ConfirmForm.BUTTON_TYPE.BUTTON1, False)
            Exit Sub
        End If

    End Sub


    Private Sub dlgSettingFile_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dlgSettingFile.ValueChanged
        'フォルダ名
        Dim index As Integer = dlgSettingFile.FileName.LastIndexOf("\")
        saveFolder = dlgSettingFile.FileName.Substring(0, index + 1)

        Dim chkfile As String = LCase(dlgSettingFile.FileName)
        If chkfile.EndsWith(".sgp") = False Then
            'エラーメッセージ
            Dim errorTitle As String = GetText("ErrorTitle")
            Dim errorMsg As String = GetText("ErrorMsg1")
            FZ_SharedClass.ShowMsg(errorTitle, errorMsg, ConfirmForm.BUTTON_TYPE.BUTTON1, False)
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Each tick runs one ExecuteProc step. The timer is stopped first so a step that outlasts the
    ''' interval is not entered again, and it is restarted only when the step succeeded.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer.Tick
        '変換処理中はタイマーにストップをかける
        Timer.Enabled = False
        ' partCount 7 follows the final step; this tick leaves the timer off, which ends the run.
        If partCount = 7 Then
            Exit Sub
        End If
        ' partCount is passed ByRef, so the increments inside ExecuteProc update this field and
        ' pick the next step.
        If ExecuteProc(partCount) = False Then
            Timer.Enabled = False
            Exit Sub
        Else
            Timer.Enabled = True
            Exit Sub
        End If

    End Sub

#End Region

#Region " Privateメソッド "

    ''' <summary>
    ''' メッセージテキストの設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetMessageText()
        'メッセージテキストの読込
        OpenTextData("ConvertSgpDataTool")

        ' Every caption below comes from the text table opened by the OpenTextData call just
        ' above.
        Me.Text = GetText("Title")

        btnBack.Text = GetText("MenuBack")
        btnNext.Text = GetText("MenuNext")
        btnCancel.Text = GetText("MenuCancel")
        btnClose.Text = GetText("MenuClose")

        grpIntro.TitleText = GetText("ConvertSgpTitle")
        lblIntro.Text = GetText("lblIntro")

        lblStep1Title.Text = GetText("lblStep1Title")
        lblStep1Content.Text = GetText("lblStep1Content1") + ControlChars.CrLf + GetText("lblStep1Content2") + ControlChars.CrLf _
                    + GetText("lblStep1Content3")

        lblStep2Title.Text = GetText("lblStep2Title")
        lblStep2Content.Text = GetText("lblStep2Content1") + ControlChars.CrLf + GetText("lblStep2Content2")

        lblStep3Title.Text = GetText("lblStep3Title")
        lblStep3Content.Text = GetText("lblStep3Content")

        grpStep1.TitleText = GetText("lblStep1Title")
        pnlSetSrcData.TitleText = GetText("lblSrcData")
        pnlSetDestData.TitleText = GetText("lblDestData")
        pnlSetDestination.TitleText = GetText("SaveDestination")

        lblloadingFile.Text = GetText("FileName")
        lblChangingFile.Text = GetText("FileName")
        lblSettingFile.Text = GetText("FileName")

        rdoNewSgp.Text = GetText("NewScenceGroup")
        rdoChangeSgp.Text = GetText("ChangeScenceGroup")

        ' Filter strings pair a caption with a pattern, separated by "|": scene group files first,
        ' then all files.
        dlgLoadingFile.Filter = GetText("ScenegroupData") + "|*.sgp|" _
                                        + GetText("FileAll") + "|*.*"

        dlgChangingFile.Filter = GetText("ScenegroupData") + "|*.sgp|" _
                                        + GetText("FileAll") + "|*.*"
        dlgSettingFile.Filter = GetText("ScenegroupData") + "|*.sgp|" _
                                        + GetText("FileAll") + "|*.*"

        grpStep2.TitleText = GetText("lblStep2Title")
        lblSrcData.Text = GetText("lblSrcData")
        lblDestData.Text = GetText("lblDestData")
        lblScnCount.Text = GetText("lblScnCount")

        listSrcData.Columns(1).Text = GetText("Scene")
        listDestData.Columns(1).Text = GetText("Scene")
        listDestData.Columns(2).Text = GetText("ChangeInfo")

        btnOnSrc.Text = GetText("btnOn")
        btnOffSrc.Text = GetText("btnOff")
        btnOnDest.Text = GetText("btnOn")
        btnOffDest.Text = GetText("btnOff")

        grpStep3.TitleText = GetText("lblStep3Title")
        lblExecute.Text = GetText("lblExecute")

    End Sub

    ''' <summary>
    ''' コントロールの初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitControl()
        'データリスト初期化
        rdoNewSgp.Checked = True
        ' Disabled directly as well, because CheckedChanged is not raised when the radio button is
        ' already checked.
        dlgChangingFile.Enabled = False

        ' All three file dialogs open in the folder returned for SCENE.
        dlgLoadingFile.RootFolder = FZ_SharedClass.GetFolderPath(FZ_SharedClass.FOLDERNAME.SCENE)
        dlgChangingFile.RootFolder = FZ_SharedClass.GetFolderPath(FZ_SharedClass.FOLDERNAME.SCENE)
        dlgSettingFile.RootFolder = FZ_SharedClass.GetFolderPath(FZ_SharedClass.FOLDERNAME.SCENE)

        SetPageControl()
    End Sub

    ''' <summary>
    ''' 各設定項目をキャンセルする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub CancelProc()
        ' Returns to the intro page with the counters, progress bar and file names cleared. The
        ' list views are rebuilt the next time DataSettingProc runs.
        progressCount = 0
        partCount = 0
        pageNo = 0

        rdoNewSgp.Checked = True
        dlgChangingFile.Enabled = False
        prgSaveProgress.Value = 0

        dlgLoadingFile.RootFolder = FZ_SharedClass.GetFolderPath(FZ_SharedClass.FOLDERNAME.SCENE)
        dlgChangingFile.RootFolder = FZ_SharedClass.GetFolderPath(FZ_SharedClass.FOLDERNAME.SCENE)
        dlgSettingFile.RootFolder = FZ_SharedClass.GetFolderPath(FZ_SharedClass.FOLDERNAME.SCENE)

        dlgLoadingFile.FileName = ""
        dlgChangingFile.FileName = ""
        dlgSettingFile.FileName = ""

    End Sub

    ''' <summary>
    ''' カレントページへの移動
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetPageControl()

        ' Pages: 0 intro, 1 file selection, 2 scene mapping, 3 ready to run, 4 running, 5
        ' finished.
        Select Case pageNo
            Case 0
                grpIntro.Visible = True

                grpStep1.Visible = False
                grpStep2.Visible = False
                grpStep3.Visible = False

                ' A control has only one parent, so adding each step description to grpIntro moves
                ' it back from the step group that showed it. Pages 1 to 3 each move their own
                ' label out again.
                grpIntro.Controls.Add(lblStep1Content)
                lblStep1Content.Location = New Point(78, 99)
                grpIntro.Controls.Add(lblStep2Content)
                lblStep2Content.Location = New Point(78, 191)
                grpIntro.Controls.Add(lblStep3Content)
                lblStep3Content.Location = New Point(78, 263)

                btnBack.Enabled = False
                btnNext.Text = GetText("MenuNext")
                btnNext.Enabled = True
                ' Cancel is off on the intro page because nothing has been loaded yet. Close is
                ' enabled only on this page, so the tool exits only from here.
                btnCancel.Enabled = False
                btnClose.Enabled = True

            Case 1
                grpIntro.Visible = False

                grpStep1.Visible = True
                grpStep2.Visible = False
                grpStep3.Visible = False

                grpStep1.Controls.Add(lblStep1Content)
                lblStep1Content.Location = New Point(15, 30)

                btnBack.Enabled = True
                btnNext.Enabled = True
                btnCancel.Enabled = True
                btnClose.Enabled = False

            Case 2
                grpIntro.Visible = False

                grpStep1.Visible = False
                grpStep2.Visible = True
                grpStep3.Visible = False

                grpStep2.Controls.Add(lblStep2Content)
                lblStep2Content.Location = New Point(15, 30)

                btnBack.Enabled = True
                btnNext.Text = GetText("MenuNext")
                btnNext.Enabled = True
                btnCancel.Enabled = True
                btnClose.Enabled = False

                listSrcData.Focus()

            Case 3
                grpIntro.Visible = False

                grpStep1.Visible = False
                grpStep2.Visible = False
                grpStep3.Visible = True

                grpStep3.Controls.Add(lblStep3Content)
                lblStep3Content.Location = New Point(15, 30)

                ' The status label and progress bar stay hidden until the run starts on page 4.
                lblExecute.Visible = False
                prgSaveProgress.Visible = False

                btnBack.Enabled = True
                btnNext.Text = GetText("MenuExecute")
                btnNext.Enabled = True
                btnCancel.Enabled = True
                btnClose.Enabled = False

            Case 4
                lblExecute.Text = GetText("lblExecute")
                ' Pages 4 and 5 keep grpStep3 visible and change only the status text and buttons.
                ' Cancel stays available while steps run.
                lblExecute.Visible = True
                prgSaveProgress.Visible = True

                btnBack.Enabled = False
                btnNext.Enabled = False
                btnCancel.Enabled = True
                btnClose.Enabled = False

            Case 5
                lblExecute.Text = GetText("lblFinish")
                btnBack.Enabled = False
                ' On the last page Next becomes the finish button, which btnNext_Click turns into
                ' CancelProc and a return to page 0.
                btnNext.Text = GetText("MenuFinish")
                btnNext.Enabled = True
                btnCancel.Enabled = False
                btnClose.Enabled = False
        End Select

    End Sub

    ''' <summary>
    ''' 参照するデータのリストビューを再設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RefreshSrcDataList()
        ' Rows are built from the scene group currently loaded, which DataSettingProc has just set
        ' to the source file.
        listSrcData.Items.Clear()

        For i As Integer = 0 To FZ_PanDAForm.FZ_PanDAForm.GetSceneCount() - 1
            Dim item As New ListViewItem()          'リストビューアイテムを作成
            listSrcData.Items.Add(item)             'リストビューにアイテムを追加
            ' The label is "<index>.<title>", and later steps parse the index prefix back out of
            ' it. Every row starts checked, which raises listSrcData_ItemCheck for each row.
            item.SubItems.Add(i.ToString() + "." + FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(i))
            '全シーンチェック
            item.Checked = True
        Next

    End Sub

    ''' <summary>
    ''' 変換先データのリストビューを再設定
    ''' </summary>
    ''' <remarks>参照データロード後に処理する</remarks>
    Private Sub RefreshDestDataList()
        listDestData.Items.Clear()
        Dim header = "Configuration"
        Dim target = "sceneCount"

        '本番データシーン数を復帰用として記録
        Dim data = CStr(oldSceneCount)
        ' Whatever value data holds after the call becomes oldSceneCount. It is written back to
        ' the system data at the end of this method and after the step 3 reload.
        FZ_FormBase.FZ_FormBase.GetSystemData(header, target, data)
        oldSceneCount = CInt(data)

        ' In change mode the rows mirror the target group just loaded, and its scene count becomes
        ' both sceneCount and targetCount.
        If rdoChangeSgp.Checked = True Then
            sceneCount = FZ_PanDAForm.FZ_PanDAForm.GetSceneCount()

            For i As Integer = 0 To sceneCount - 1
                Dim item As New System.Windows.Forms.ListViewItem() 'リストビューアイテムを作成
                listDestData.Items.Add(item)                        'リストビューにアイテムを追加
                item.SubItems.Add(i.ToString() + "." + FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(i)) '任意のサブアイテムを追加 
                item.SubItems.Add("")
            Next

            '選択されているシーン数を設定
            valScnCount.Value = FZ_PanDAForm.FZ_PanDAForm.GetSceneCount()

            '変換先データのシーン数
            targetCount = sceneCount

        ElseIf rdoNewSgp.Checked = True Then
            Dim profInfoArray As New ArrayList()
            Dim profValueArray As New ArrayList()
            Dim maxCount As Integer = 0
            ' In new mode the scene count comes from the first value in the Configuration section
            ' of ConvertSgpDataTool.ini under the core path.
            Dim cnfPath As String = FZ_FormBase.FZ_FormBase.GetCoreRAPath() + "ConvertSgpDataTool.ini"
            FZ_FormBase.FZ_FormBase.GetProfileData(cnfPath, "Configuration", profInfoArray, profValueArray, maxCount)

            ' The value must exist, be numeric and lie between 32 and 1024. On failure the backup
            ' group is restored and pageNo is lowered, so DataSettingProc's increment leaves the
            ' wizard on page 1 (1 to 0 and back to 1).
            If profValueArray.Count = 0 OrElse IsNumeric(profValueArray(0)) = False _
                    OrElse (CInt(profValueArray(0)) < 32 Or CInt(profValueArray(0)) > 1024) Then
                Dim errorTitle As String = GetText("ErrorTitle")
                Dim errorMsg As String = GetText("ErrorMsg22")
                FZ_SharedClass.ShowMsg(errorTitle, errorMsg, ConfirmForm.BUTTON_TYPE.BUTTON1, False)
                '一時保存ファイルを消す
                DeleteTempFile()
                pageNo -= 1
                Exit Sub
            End If
            sceneCount = CInt(profValueArray(0))
            ' Raises valScnCount_ValueChanged, but sceneCount already equals the new value, so
            ' that handler adds and removes no rows.
            valScnCount.Value = CDbl(profValueArray(0))

            ' The system scene count holds the chosen value only while the group is cleared and
            ' the titles are read; it is set back to oldSceneCount below.
            FZ_FormBase.FZ_FormBase.SetSystemData("Configuration", "sceneCount", CStr(sceneCount))
            '新規シーングループなのでクリア
            FZ_PanDAForm.FZ_PanDAForm.ClearSceneGroup(FZ_PanDAForm.FZ_PanDAForm.GetSceneGroupNo())
            '選択されているシーン数を設定
            For i As Integer = 0 To sceneCount - 1
                Dim item As New System.Windows.Forms.ListViewItem() 'リストビューアイテムを作成
                listDestData.Items.Add(item)        'リストビューにアイテムを追加
                item.SubItems.Add(i.ToString() + "." + FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(i)) '任意のサブアイテムを追加 
                item.SubItems.Add("")
            Next
        End If

        '本番データシーン数を戻す
        FZ_FormBase.FZ_FormBase.SetSystemData("Configuration", "sceneCount", CStr(oldSceneCount))

        '設定後は最初のデータを選択する
        listDestData.Items(0).Checked = True
        ' Needs at least one row, and the new-group path always has at least 32. Checking row 0
        ' raises listDestData_ItemCheck and makes that row the start row for btnAdd.
        listDestData.Items(0).Focused = True

    End Sub

    ''' <summary>
    ''' 前処理されたシーンのファイル保存する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SaveSourceSceneData() As Boolean
        Dim tempFilePath As String

        ' Each mapped destination row saves its source scene to "<n>_src.scn" in the temporary
        ' folder, so a source mapped to several rows is written once per row under the same name.
        ' Any non-zero SaveScene result stops the loop and returns False.
        For i As Integer = 0 To listDestData.Items.Count - 1
            If listDestData.Items(i).SubItems(2).Text <> "" Then
                '保存先と保存データの設定
                Dim getSceneNo As Integer
                getSceneNo = CInt(listDestData.Items(i).SubItems(2).Text.Split(".")(0))

                ' Example: the row text "2.A→4.B" gives "<tempFolderPath>\2_src.scn".
                tempFilePath = tempFolderPath + "\" + getSceneNo.ToString + "_src.scn"
                If FZ_PanDAForm.FZ_PanDAForm.SaveScene(getSceneNo, tempFilePath) <> 0 Then
                    Return False
                Else

                    progressCount = progressCount + 1
                    ProgressMove()
                End If
            End If
        Next

        Return True

    End Function

    ''' <summary>
    ''' 一時保存データから変換先シーングループを読込む
    ''' </summary>
    ''' <remarks></remarks>
    Private Function LoadDestSceneGroup() As Object

        Dim maxScnCount As Integer
        ' The scene count is read before the group is cleared and capped at the destination row
        ' count; e.g. 40 scenes and 34 rows gives 34.
        maxScnCount = FZ_PanDAForm.FZ_PanDAForm.GetSceneCount()

        If maxScnCount > listDestData.Items.Count Then
            maxScnCount = listDestData.Items.Count
        End If
        '元のシーングループクリア
        FZ_PanDAForm.FZ_PanDAForm.ClearSceneGroup(FZ_PanDAForm.FZ_PanDAForm.GetSceneGroupNo())

        ' Only change mode reloads the "<n>_dest.scn" files written in step 2. A new group stays
        ' cleared and returns True. The Boolean comes back boxed as Object, and the caller
        ' compares it with False.
        If rdoChangeSgp.Checked = True Then
            Dim tempFilePath As String

            For i As Integer = 0 To maxScnCount - 1
                Dim getSceneNo As Integer
                getSceneNo = CInt(listDestData.Items(i).SubItems(1).Text.Split(".")(0))
                tempFilePath = tempFolderPath + "\" + getSceneNo.ToString + "_dest.scn"

                If FZ_PanDAForm.FZ_PanDAForm.LoadScene(getSceneNo, tempFilePath) <> 0 Then
                    Return False
                Else
                    progressCount = progressCount + 1
                    ProgressMove()
                End If
            Next

        End If

        Return True

    End Function

    ''' <summary>
    ''' 変換先のシーングループを保存する
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function SaveDestSceneData()

        Dim maxScnCount As Integer
        ' Saves the loaded target scenes, up to the smaller of the group's scene count and the row
        ' count, as "<n>_dest.scn". The number n is taken from each row's label prefix.
        maxScnCount = FZ_PanDAForm.FZ_PanDAForm.GetSceneCount()

        If maxScnCount > listDestData.Items.Count Then
            maxScnCount = listDestData.Items.Count
        End If

        Dim tempFilePath As String

        For i As Integer = 0 To maxScnCount - 1
            Dim getSceneNo As Integer
            getSceneNo = CInt(listDestData.Items(i).SubItems(1).Text.Split(".")(0))
            tempFilePath = tempFolderPath + "\" + getSceneNo.ToString + "_dest.scn"

            If FZ_PanDAForm.FZ_PanDAForm.SaveScene(getSceneNo, tempFilePath) <> 0 Then
                Return False
            Else
                progressCount = progressCount + 1
                ProgressMove()
            End If
        Next

        Return True

    End Function

    ''' <summary>
    ''' 変換したデータで保存し直す
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function ConvertSceneData() As Boolean

        Dim setSceneNo As Integer
        Dim pushSceneNo As Integer
        Dim tempFilePath As String

        ' For each mapped row, the saved source scene file is loaded into the destination scene
        ' number. Example: row "4.B" mapped from "2.A" loads "2_src.scn" into scene 4. This runs
        ' after step 3, so the source scenes replace the reloaded target scenes.
        For i As Integer = 0 To listDestData.Items.Count - 1
            If listDestData.Items(i).SubItems(2).Text <> "" Then
                '保存データを変換する設定
                pushSceneNo = CInt(listDestData.Items(i).SubItems(2).Text.Split(".")(0))
                setSceneNo = CInt(listDestData.Items(i).SubItems(1).Text.Split(".")(0))
                tempFilePath = tempFolderPath + "\" + pushSceneNo.ToString + "_src.scn"
                If FZ_PanDAForm.FZ_PanDAForm.LoadScene(setSceneNo, tempFilePath) <> 0 Then
                    Return False
                Else
                    progressCount = progressCount + 1
                    ProgressMove()
                End If
            End If
        Next

        Return True

    End Function

    ''' <summary>
    ''' 一時保存ファイルの削除
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DeleteTempFile()
        ' ErrorProc calls back into this method after a failed restore. The flag makes that inner
        ' call skip both a second restore attempt and the folder reset.
        If inRestoreError Then
            Exit Sub
        End If
        ' IsExistFile returns 1 when the backup written by DataSettingProc is present. Loading it
        ' returns the scene group to its state before the tool loaded anything.
        If FZ_FormBase.FZ_FormBase.IsExistFile(saveFolder + "CurrentSceneGroup.sgp") = 1 Then
            If FZ_PanDAForm.FZ_PanDAForm.LoadSceneGroup(FZ_PanDAForm.FZ_PanDAForm.GetSceneGroupNo(), saveFolder + "CurrentSceneGroup.sgp") <> 0 Then
                'エラーメッセージ
                Dim errorTitle As String = GetText("ErrorTitle")
                Dim errorMsg As String = GetText("ErrorMsg21")
                FZ_SharedClass.ShowMsg(errorTitle, errorMsg, ConfirmForm.BUTTON_TYPE.BUTTON1, False)
                ' On a failed restore the backup file is kept, the temporary folder is left
                ' unchanged, and ErrorProc returns the wizard to page 2.
                inRestoreError = True
                ErrorProc()
                inRestoreError = False
                Exit Sub
            End If
            ' The backup is deleted only after a successful load, so a later call does not load it
            ' again.
            FZ_SharedClass.CheckMemoryRemain()
            FZ_FormBase.FZ_FormBase.RemoveFile(saveFolder + "CurrentSceneGroup.sgp")
        End If

        ' The temporary folder is emptied by removing it and creating it again.
        If FZ_FormBase.FZ_FormBase.IsExistDirectory(tempFolderPath) Then
            FZ_FormBase.FZ_FormBase.RemoveFile(tempFolderPath)
        End If
        FZ_FormBase.FZ_FormBase.CreateDirectory(tempFolderPath)

    End Sub

    ''' <summary>
    ''' ProgressBar管理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ProgressMove()
        ' Clamps the value because ProgressBar rejects a Value above Maximum with an exception.
        If progressCount >= prgSaveProgress.Maximum Then
            prgSaveProgress.Value = prgSaveProgress.Maximum
        Else
            prgSaveProgress.Value = progressCount
        End If
    End Sub

    ''' <summary>
    ''' エラーが発生したので最初から処理する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ErrorProc()
        '一時保存ファイルを消す
        DeleteTempFile()
        ' Returns to the mapping page. The list views and their mappings are not cleared, so the
        ' run can be started again from there.
        pageNo = 2

        '処理工程を０にする
        progressCount = 0
        '静止工程にする
        partCount = 0
        prgSaveProgress.Value = 0
        SetPageControl()
    End Sub

    ''' <summary>
    ''' 変換するシーン数をカウントする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub GetConvertCount()
        Dim srcSceneNo As Integer
        Dim srcSceneCount As Integer = 0
        Dim srcSceneList As New ArrayList()

        ' Example: rows mapped from sources 2, 2 and 5 give convertCount 3 and srcCount 2; both
        ' values feed the progress maximum in step 0.
        For i As Integer = 0 To listDestData.Items.Count - 1
            If listDestData.Items(i).SubItems(2).Text <> "" Then
                '変換する画面数をカウント
                srcSceneCount += 1
                '読込元の画面数をカウントする（ユニーク）
                srcSceneNo = CInt(listDestData.Items(i).SubItems(2).Text.Split(".")(0))
                If srcSceneList.Contains(srcSceneNo) = False Then
                    srcSceneList.Add(srcSceneNo)
                End If
            End If
        Next
        '変換するシーン数を設定
        convertCount = srcSceneCount
        '読込元の画面数を設定
        srcCount = srcSceneList.Count
    End Sub

    ''' <summary>
    ''' ２ページ目以降の設定データを取得
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DataSettingProc()
        'ファイル名設定されていない場合はエラー
        If dlgLoadingFile.FileName <> "" Then
            ' With a source name present, change mode also needs a target name, and every mode
            ' needs an output name. An empty source name skips this block and falls into
            ' errorevented.
            If rdoChangeSgp.Checked = True AndAlso dlgChangingFile.FileName = "" Then
                GoTo errorevented
            End If
            If dlgSettingFile.FileName <> "" Then
                GoTo startDataSetting
            Else
                GoTo errorevented
            End If
        End If

errorevented:
        'エラーメッセージ
        Dim inputErrorTitle As String = GetText("ErrorTitle")
        Dim inputErrorMsg As String = GetText("ErrorMsg2")
        FZ_SharedClass.ShowMsg(inputErrorTitle, inputErrorMsg, ConfirmForm.BUTTON_TYPE.BUTTON1, False)
        Exit Sub

startDataSetting:
        '現在のシーングループを一時ファイルに保存し
        '読込元のシーングループを読込む
        Dim chkFile As String

        ' The active group is backed up next to the output file before anything is loaded;
        ' DeleteTempFile loads this file back later.
        If FZ_PanDAForm.FZ_PanDAForm.SaveSceneGroup(FZ_PanDAForm.FZ_PanDAForm.GetSceneGroupNo(), saveFolder + "CurrentSceneGroup.sgp") <> 0 Then
            'エラーメッセージ
            Dim errorTitle As String = GetText("ErrorTitle")
            Dim errorMsg As String = GetText("ErrorMsg3") + ControlChars.CrLf + GetText("ErrorMsg4")
            FZ_SharedClass.ShowMsg(errorTitle, errorMsg, ConfirmForm.BUTTON_TYPE.BUTTON1, False)
            Exit Sub
        End If
        ' The output extension is checked again because the dialog handler only shows a warning.
        chkFile = LCase(dlgSettingFile.FileName)
        If chkFile.EndsWith(".sgp") = False Then
            'エラーメッセージ
            Dim errorTitle As String = GetText("ErrorTitle")
            Dim errorMsg As String = GetText("ErrorMsg3") + ControlChars.CrLf + GetText("ErrorMsg4")
            FZ_SharedClass.ShowMsg(errorTitle, errorMsg, ConfirmForm.BUTTON_TYPE.BUTTON1, False)
            Exit Sub
        End If

        ' The source group is loaded first so RefreshSrcDataList reads its titles. In change mode
        ' the target group is then loaded over it, so RefreshDestDataList reads the target.
        If FZ_PanDAForm.FZ_PanDAForm.LoadSceneGroup(FZ_PanDAForm.FZ_PanDAForm.GetSceneGroupNo(), dlgLoadingFile.FileName) <> 0 Then
            'エラーメッセージ
            Dim errorTitle As String = GetText("ErrorTitle")
            Dim errorMsg As String = GetText("ErrorMsg5") + ControlChars.CrLf + GetText("ErrorMsg6")
            FZ_SharedClass.ShowMsg(errorTitle, errorMsg, ConfirmForm.BUTTON_TYPE.BUTTON1, False)
            Exit Sub
        End If

        '読込元のリストビューを設定
        RefreshSrcDataList()

        If rdoChangeSgp.Checked = True Then
            If FZ_PanDAForm.FZ_PanDAForm.LoadSceneGroup(FZ_PanDAForm.FZ_PanDAForm.GetSceneGroupNo(), dlgChangingFile.FileName) <> 0 Then
                'エラーメッセージ
                Dim errorTitle As String = GetText("ErrorTitle")
                Dim errorMsg As String = GetText("ErrorMsg7") + ControlChars.CrLf + GetText("ErrorMsg8")
                FZ_SharedClass.ShowMsg(errorTitle, errorMsg, ConfirmForm.BUTTON_TYPE.BUTTON1, False)
                DeleteTempFile()
                Exit Sub
            End If
        End If

        '変換先のリストビューに変換先のシーン数を設定する
        RefreshDestDataList()

        ' Reached only when loading succeeds, which moves the wizard from page 1 to page 2.
        pageNo = pageNo + 1

    End Sub

    ''' <summary>
    ''' シーンの書きだし作業
    ''' </summary>
    ''' <param name="partCount"></param>
    ''' <remarks></remarks>
    Private Function ExecuteProc(ByRef partCount As Integer) As Boolean

        '書きだし処理開始
        If partCount = 0 Then
            'シーン数のカウント
            GetConvertCount()
            ' Step 0 moves the wizard from page 3 to page 4 and sizes the progress bar. Example in
            ' change mode with 10 source rows, 8 destination rows, targetCount 8 and three mapped
            ' rows from two sources: 3*2 + 10 + 8*4 + 8 + 2 = 58.
            pageNo = pageNo + 1
            SetPageControl()

            If rdoChangeSgp.Checked = True Then
                prgSaveProgress.Maximum = convertCount * 2 + listSrcData.Items.Count + listDestData.Items.Count * 4 + targetCount + srcCount
            Else
                prgSaveProgress.Maximum = convertCount * 2 + listSrcData.Items.Count + listDestData.Items.Count + srcCount
            End If

            ' The source group is loaded again because DataSettingProc may have left the target
            ' group loaded, and step 1 saves scenes from the source.
            If FZ_PanDAForm.FZ_PanDAForm.LoadSceneGroup(FZ_PanDAForm.FZ_PanDAForm.GetSceneGroupNo(), dlgLoadingFile.FileName) <> 0 Then
                'エラーメッセージ
                Dim errorTitle As String = GetText("ErrorTitle")
                Dim errorMsg As String = GetText("ErrorMsg5") + ControlChars.CrLf + GetText("ErrorMsg6")
                FZ_SharedClass.ShowMsg(errorTitle, errorMsg, ConfirmForm.BUTTON_TYPE.BUTTON1, False)
                ErrorProc()
                Return False
            End If
            progressCount = progressCount + listSrcData.Items.Count
            ProgressMove()

            ' partCount is the field passed ByRef from Timer_Tick, so each increment selects the
            ' next step on the following tick.
            partCount = partCount + 1
            Return True

        End If
        '読込元のシーン保存処理
        If partCount = 1 Then
            '元のシーンが保存されているファイルを参照するのでシーングループ読込不要
            If SaveSourceSceneData() = False Then
                'エラーメッセージ
                Dim errorTitle As String = GetText("ErrorTitle")
                Dim errorMsg As String = GetText("ErrorMsg3") + ControlChars.CrLf + GetText("ErrorMsg4")
                FZ_SharedClass.ShowMsg(errorTitle, errorMsg, ConfirmForm.BUTTON_TYPE.BUTTON1, False)
                ErrorProc()
                Return False
            End If
            ' Step 1 has only filled "_src.scn" files; the loaded group is still the source group.
            partCount = partCount + 1
            Return True
        End If

        '変換先の一時シーングループ読込
        If partCount = 2 Then
            '初期状態で新規シーングループなので不要
            If rdoChangeSgp.Checked = True Then
                '変換先のシーングループを読込
                '読み込みができない場合はエラーを返す
                If FZ_PanDAForm.FZ_PanDAForm.LoadSceneGroup(FZ_PanDAForm.FZ_PanDAForm.GetSceneGroupNo(), dlgChangingFile.FileName) <> 0 Then
                    'エラーメッセージ
                    Dim errorTitle As String = GetText("ErrorTitle")
                    Dim errorMsg As String = GetText("ErrorMsg7") + ControlChars.CrLf + GetText("ErrorMsg8")
                    FZ_SharedClass.ShowMsg(errorTitle, errorMsg, ConfirmForm.BUTTON_TYPE.BUTTON1, False)
                    ErrorProc()
                    Return False
                End If
                ' In change mode step 2 reloads the target group and saves its scenes to
                ' "_dest.scn" files, because step 3 clears the group. In new mode nothing is saved
                ' and the step only advances.
                progressCount = progressCount + listDestData.Items.Count
                ProgressMove()

                If SaveDestSceneData() = False Then
                    'エラーメッセージ
                    Dim errorTitle As String = GetText("ErrorTitle")
                    Dim errorMsg As String = GetText("ErrorMsg3") + ControlChars.CrLf + GetText("ErrorMsg4")
                    FZ_SharedClass.ShowMsg(errorTitle, errorMsg, ConfirmForm.BUTTON_TYPE.BUTTON1, False)
                    ErrorProc()
                    Return False
                End If
            End If

            partCount = partCount + 1
            Return True
        End If

        '変換先の一時保存データにシーン数設定
        If partCount = 3 Then
            ' The system "sceneCount" holds the chosen count only around LoadDestSceneGroup.
            ' It is set back to oldSceneCount after the reload, whether or not it succeeded.
            FZ_FormBase.FZ_FormBase.SetSystemData("Configuration", "sceneCount", CStr(sceneCount))

            If LoadDestSceneGroup() = False Then
                'エラーメッセージ
                Dim errorTitle As String = GetText("ErrorTitle")
                Dim errorMsg As String = GetText("ErrorMsg9") + ControlChars.CrLf + GetText("ErrorMsg10")
                FZ_SharedClass.ShowMsg(errorTitle, errorMsg, ConfirmForm.BUTTON_TYPE.BUTTON1, False)
                ' The system scene count is put back before ErrorProc, so a failed reload does not
                ' leave the chosen count in place.
                FZ_FormBase.FZ_FormBase.SetSystemData("Configuration", "sceneCount", CStr(oldSceneCount))
                ErrorProc()
                Return False
            End If

            'シーン数の変更を元に戻す
            FZ_FormBase.FZ_FormBase.SetSystemData("Configuration", "sceneCount", CStr(oldSceneCount))
            partCount = partCount + 1
            Return True
        End If

        '変換先のシーン数にあわせて前処理情報を適用する
        If partCount = 4 Then
            ' Step 4 writes the saved source scenes over the destination scene numbers of the
            ' group rebuilt in step 3.
            If ConvertSceneData() = False Then
                'エラーメッセージ
                Dim errorTitle As String = GetText("ErrorTitle")
                Dim errorMsg As String = GetText("ErrorMsg9") + ControlChars.CrLf + GetText("ErrorMsg10") + ControlChars.CrLf + GetText("ErrorMsg11")
                FZ_SharedClass.ShowMsg(errorTitle, errorMsg, ConfirmForm.BUTTON_TYPE.BUTTON1, False)
                ErrorProc()
                Return False
            End If
            partCount = partCount + 1
            Return True
        End If

        '変換先のシーングループを別名で保存
        If partCount = 5 Then
            ' Step 5 saves the converted group to the output file. The converted group stays
            ' loaded until step 6 restores the backup.
            If FZ_PanDAForm.FZ_PanDAForm.SaveSceneGroup(FZ_PanDAForm.FZ_PanDAForm.GetSceneGroupNo(), dlgSettingFile.FileName) <> 0 Then
                'エラーメッセージ
                Dim errorTitle As String = GetText("ErrorTitle")
                Dim errorMsg As String = GetText("ErrorMsg12") + ControlChars.CrLf + GetText("ErrorMsg4")
                FZ_SharedClass.ShowMsg(errorTitle, errorMsg, ConfirmForm.BUTTON_TYPE.BUTTON1, False)
                ErrorProc()
                Return False
            End If
            progressCount = progressCount + listDestData.Items.Count
            ProgressMove()
            partCount = partCount + 1
            Return True
        End If

        '一時保存データの削除後、終了ページに移動
        If partCount = 6 Then
            '一時保存ファイルを消す
            DeleteTempFile()

            ' Step 6 restores the original group and shows page 5. partCount becomes 7, so the
            ' next tick stops the timer.
            pageNo = pageNo + 1
            SetPageControl()
            partCount = partCount + 1

            Return True

        End If

        ' Reached only for partCount values outside 0 to 6, and it returns True without doing
        ' anything.
        Return True

    End Function

#End Region

End Class
