' Edits a master scene by way of the working scene. The user picks a source, either a scene from
' the list or a .scn file, and the Edit button copies or loads it into the working scene before
' entering edit mode. Edit mode is kept in the shared "editState" global data, along with the
' scene number and scene group number captured at that point. SetCtrlEnable reads that data back
' to set editFlg and switch the controls. Save writes the scene to a chosen folder and name and
' then ends edit mode.
Imports FZ_PanDASupport
Imports FZ_PanDAForm
Imports FZ_CustomControl
Imports FZ_FormBase

Public Class MasterScnEdit

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()

        'InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

#Region "変数定義"

    'エントリポイント
    Shared Sub Main()
        ' Runs the form as the application's main window, so closing it ends the message loop.
        Application.Run(New MasterScnEdit)
    End Sub

    '編集モードフラグ
    Dim editFlg As Boolean = False
    ''' <summary>初回起動フラグ.</summary>
    Private _isStartup As Boolean = True
    ''' <summary>初期化済みフラグ.</summary>
    Private _isInitial As Boolean = True

#End Region

#Region "イベント処理"

    ''' <summary>
    ''' _isStartup is cleared first, so the remote-operation check runs only on the first activation
    ''' and later activations do nothing.
    ''' </summary>
    Private Sub MasterScnEdit_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If Me._isStartup = True Then
            Me._isStartup = False

            'リモート操作なら起動中止
            If IsRemoteOperation() = 1 Then  '1=リモート操作
                MessageDialog.Show(Me.GetText("ErrorRemote"), Me.GetText("ErrorTitle"))
                ' Exit ends the application after the error dialog is closed, and the Return stops
                ' any further work in this handler.
                Application.Exit()
                Return
            End If
        End If
    End Sub

    ''' <summary>
    ''' Order matters here: texts are opened first so GetText works, CheckMacro may clear
    ''' _isInitial, and InitControl then reads that flag to build the save-name list. During remote
    ''' operation CheckMacro is skipped, so _isInitial keeps its default of True.
    ''' </summary>
    Private Sub MasterScnEdit_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.FormBorderStyle = FormBorderStyle.FixedSingle

        'テキストデータ設定
        SetMessageText()
        'マクロチェック
        If Not IsRemoteOperation() = 1 Then
            'リモート運転を除く
            CheckMacro()
        End If
        '画面初期化
        InitControl()

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Me.Close()

    End Sub

    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        ' The same button starts and cancels editing, and editFlg, refreshed by SetCtrlEnable,
        ' tells which. Cancelling only resets "editState" and leaves the working scene as loaded.
        ' Starting stores "editState" = "1", the working scene number and its current group
        ' number, so that Save can find the scene and detect a group change.
        If editFlg Then
            '編集時
            'レジストリ（編集状態フラグ）設定
            SetGlobalData("editState", "0")
        Else
            Dim msg As String = ""

            Dim msg2 As String = ""  '変換された文字列格納変数
            Dim sceneNo As Int32
            Dim result As Int32 = 0
            'チェックマスタシーンからの場合は、作業シーンへコピーする
            sceneNo = GetSceneNo() '作業シーンのシーンNoを取得する
            If rdoFromScn.Checked Then
                ' The combo's selected index is used directly as the source scene number, the same
                ' mapping InitControl uses when it selects the working scene by number.
                Dim copyScnNo As Int32 = cmbLoadingScn.SelectedIndex
                ' If the chosen scene is the working scene itself (for example both 0), nothing is
                ' copied and no warning is shown, so editing starts on the current contents.
                If copyScnNo <> sceneNo Then
                    ' LoadWarning returns -1 on Cancel, which aborts before the working scene is
                    ' overwritten.
                    If (LoadWarning() = -1) Then Return

                    result = CopyScene(copyScnNo, sceneNo)
                    ' Any nonzero result from CopyScene counts as failure, and edit mode is not
                    ' entered.
                    If result <> 0 Then
                        '見出し（タイトル）
                        msg = Me.GetText("ErrorTitle")
                        'メッセージ
                        msg2 = Me.GetText("ErrorMsg3") & vbCrLf & Me.GetText("ErrorMsg4")
                        FZ_SharedClass.ShowMsg(msg, msg2, ConfirmForm.BUTTON_TYPE.Button1)
                        Return
                    End If
                End If
            End If
            'ファイルロードの場合
            If rdoFromFile.Checked Then
                'ロードファイル名に拡張子を設定
                If dlgLoadingFile.FileName = "" OrElse IsExistFile(dlgLoadingFile.FileName) = 0 Then
                    '見出し（タイトル）
                    msg = Me.GetText("ErrorTitle")
                    'メッセージ
                    msg2 = Me.GetText("ErrorMsg2")
                    ' A file source needs a non-empty name that exists; otherwise the user is told
                    ' and edit mode is not entered.
                    FZ_SharedClass.ShowMsg(msg, msg2, ConfirmForm.BUTTON_TYPE.Button1)
                    Return
                End If
                ' Lower-casing makes the extension check case-insensitive, so "A.SCN" passes while
                ' "a.txt" is rejected.
                Dim fName As String = LCase(dlgLoadingFile.FileName)
                If Not fName.EndsWith(".scn") Then
                    '見出し（タイトル）
                    msg = Me.GetText("ErrorTitle")
                    'メッセージ
                    msg2 = Me.GetText("ErrorMsg1")
                    FZ_SharedClass.ShowMsg(msg, msg2, ConfirmForm.BUTTON_TYPE.Button1)
                    Return
                End If

                ' The overwrite warning comes only after the file checks pass, so a bad file never
                ' asks for confirmation.
                If (LoadWarning() = -1) Then Return

                result = LoadScene(sceneNo, dlgLoadingFile.FileName)
                ' Any nonzero LoadScene result stops here, before the edit-state values are
                ' stored.
                If result <> 0 Then
                    '見出し（タイトル）
                    msg = Me.GetText("ErrorTitle")
                    'メッセージ
                    msg2 = Me.GetText("ErrorMsg3") & vbCrLf & Me.GetText("ErrorMsg4")
                    FZ_SharedClass.ShowMsg(msg, msg2, ConfirmForm.BUTTON_TYPE.Button1)
                    Return
                End If

            End If

            'レジストリ（編集状態フラグ）設定
            SetGlobalData("editState", "1")
            'レジストリ（編集シーン番号）設定
            SetGlobalData("editScnNo", sceneNo.ToString())
            '編集モード開始時のシーングループNoを保持する
            SetGlobalData("editScnGroupNo", GetSceneGroupNo.ToString())

        End If
        '編集モードコントロール制御
        SetCtrlEnable()
    End Sub

    Private Sub rdoFromScn_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoFromScn.CheckedChanged
        ' Switching the source raises CheckedChanged on both radio buttons. Each handler updates
        ' only its own input, so together they leave exactly one of the scene combo and the file
        ' dialog enabled.
        SetRdoBtnEnable(rdoFromScn, 1)
    End Sub

    Private Sub rdoFromFile_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoFromFile.CheckedChanged
        SetRdoBtnEnable(rdoFromFile, 0)
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Dim fPath As String
        Dim msg As String
        Dim msg2 As String

        Dim strOldGroupNum As String = ""

        'ファイル保存先パスチェック
        If CheckFolderPath(dlgSavingFolder.FolderName) = False Then
            '見出し（タイトル）
            msg = Me.GetText("ErrorTitle")
            'メッセージ
            msg2 = Me.GetText("ErrorMsg5") & vbCrLf & Me.GetText("ErrorMsg4")
            ' An empty or missing folder stops the save before anything is written.
            FZ_SharedClass.ShowMsg(msg, msg2, ConfirmForm.BUTTON_TYPE.Button1)
            Return
        End If
        ' "editScnGroupNo" was stored when editing started. If the current scene group differs,
        ' the user must confirm, and Cancel abandons the save while staying in edit mode.
        GetGlobalData("editScnGroupNo", strOldGroupNum)

        If strOldGroupNum <> GetSceneGroupNo.ToString() Then
            Dim warnMsg As String = Me.GetText("WarnMsg3") & vbCrLf & Me.GetText("WarnMsg4")
            Dim warnTitle As String = Me.GetText("WarnTitle")
            If FZ_SharedClass.ShowMsg(warnTitle, warnMsg, ConfirmForm.BUTTON_TYPE.Button3) _
                           = Windows.Forms.DialogResult.Cancel Then Return

        End If

        ' The file name comes from the save combo and is appended to the folder with one trailing
        ' backslash; for example, folder "Work" and "Default0.scn" give "Work\Default0.scn".
        fPath = FZ_SharedClass.SetTerminateBackslash(dlgSavingFolder.FolderName) & cmbSavingScn.Text
        'ファイル上書き確認
        If CheckFile(fPath) = DialogResult.No Then
            ' CheckFile returns No only when the file already exists and the user declines to
            ' overwrite it.
            Return
        End If

        Dim strScnNumber As String = ""

        ' The scene saved is the one recorded when editing started, and CInt converts the text
        ' that btnEdit_Click stored.
        GetGlobalData("editScnNo", strScnNumber)

        'ファイル出力変換
        SetSceneData("disableMacroSaveProc", 1)

        ' "disableMacroSaveProc" is raised only for the duration of SaveScene and is put back to 0
        ' on both outcomes.
        Dim nResult As Int32 = SaveScene(CInt(strScnNumber), fPath)
        If nResult <> 0 Then
            '見出し（タイトル）
            msg = Me.GetText("ErrorTitle")
            'メッセージ
            msg2 = Me.GetText("ErrorMsg6")
            FZ_SharedClass.ShowMsg(msg, msg2, ConfirmForm.BUTTON_TYPE.Button1)
            SetSceneData("disableMacroSaveProc", 0)
            Return
        End If

        ' The error branch above resets the macro-save flag and returns, so edit mode stays on
        ' after a failed save.
        SetSceneData("disableMacroSaveProc", 0)
        'レジストリ（編集状態フラグ）設定
        SetGlobalData("editState", "0")
        '編集モードコントロール制御
        SetCtrlEnable()
        ' After a successful save, edit mode ends and the inputs are reset, so the next edit
        ' starts without stale paths.
        ClearCtrlData()
    End Sub

#End Region

#Region "共通内部処理"

    'テキストデータ読込・設定
    Private Sub SetMessageText()
        'テキストデータ(メッセージ)取得
        OpenTextData("MasterScnEdit")
        'タイトル（ヘッダー）
        Me.Text = GetText("Title")
        '編集元選択パネル
        pnlSetEditingSrc.TitleText = GetText("EditSource")
        '編集元マスタシーン
        rdoFromFile.Text = GetText("EditFromFile")
        rdoFromScn.Text = GetText("EditFromScn")
        ' The filter is made of display/pattern pairs separated by "|": scene files first, then
        ' all files.
        dlgLoadingFile.Filter = GetText("SceneData") & "|*.scn|" & GetText("FileAll") & "|*.*"
        '編集開始
        btnEdit.Text = GetText("MenuEdit")
        'マスタシーン保存パネル
        pnlSetSavingDest.TitleText = GetText("SaveDestination")
        lblDestFolder.Text = GetText("DestFolderName")
        lblDestScn.Text = GetText("DestScnName")
        '保存
        btnSave.Text = GetText("MenuSave")
        '閉じる
        btnClose.Text = GetText("MenuClose")
    End Sub

    ''' <summary>
    ''' Leaves the source combo on its first entry and empties both the source file path and the
    ''' save folder.
    ''' </summary>
    Private Sub ClearCtrlData()

        Me.cmbLoadingScn.SelectedIndex = GetSceneNo()
        Me.cmbLoadingScn.SelectedIndex = 0


        '編集元シーンファイルパス
        dlgLoadingFile.FileName = ""
        '一時保存シーンパス
        dlgSavingFolder.FolderName = ""
    End Sub

    ''' <summary>画面初期化.</summary>
    Private Sub InitControl()
        ' Scene source is the default, and its CheckedChanged handler enables the scene combo.
        rdoFromScn.Checked = True       'マスタシーン選択をセット
        ' DropDownList stops free typing, so both the source selection and the save file name come
        ' only from the lists.
        cmbLoadingScn.DropDownStyle = ComboBoxStyle.DropDownList
        cmbSavingScn.DropDownStyle = ComboBoxStyle.DropDownList
        'マスタシーンコンボボックスセット
        FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(cmbLoadingScn)
        If cmbLoadingScn.Items.Count > 0 Then
            ' GetSceneNo is used as the index, which is the mapping btnEdit_Click relies on when
            ' it reads SelectedIndex back as a scene number.
            cmbLoadingScn.SelectedIndex = GetSceneNo()
        End If
        '一時保存シーンコンボボックスセット
        If Me._isInitial = True Then
            '初期化している場合のみ
            MakeCmbList()
        Else
            ' Without a scene-initialize section, only one entry is offered: "Default" followed by
            ' the scene file extension.
            cmbSavingScn.Items.Add("Default" + FZ_SharedClass.GetFileExtension(FZ_SharedClass.FILE_EXT.SCN))
        End If
        If cmbSavingScn.Items.Count > 0 Then
            cmbSavingScn.SelectedIndex = 0
        End If

        'ダイアログフォルダルートセット
        dlgLoadingFile.RootFolder = FZ_SharedClass.GetFolderPath(FZ_SharedClass.FOLDERNAME.ROOT)
        ' Both dialogs start at the application's root folder.
        dlgSavingFolder.RootFolder = FZ_SharedClass.GetFolderPath(FZ_SharedClass.FOLDERNAME.ROOT)

        '編集モードコントロール制御
        SetCtrlEnable()

    End Sub

    '一時保存シーンコンボボックスリストセット
    Private Sub MakeCmbList()
        ' Builds the save-name list from macro system data: a count in "DefaultScene_Count&" and
        ' one "DefaultScene_FileName$(i)" per index. A failed read, or a count of 0 or less, falls
        ' back to 1, and OrElse keeps CInt from running when the read failed.
        Dim defSceneCnt As String = ""
        '前に初期化
        If GetSystemData("Macro_IO", "DefaultScene_Count&", defSceneCnt) <> 0 OrElse CInt(defSceneCnt) <= 0 Then
            defSceneCnt = "1"
        End If
        Dim defSceneCount As Integer = CInt(defSceneCnt)
        For i As Integer = 0 To defSceneCount - 1
            Dim defScene As String = ""
            ' Each name must start with "Default"; otherwise, or if the read fails, "Default" & i
            ' & ".scn" is used. For example, a count of 2 with no stored names gives Default0.scn
            ' and Default1.scn.
            If GetSystemData("Macro_IO", "DefaultScene_FileName$(" & i.ToString & ")", defScene) <> 0 OrElse defScene.StartsWith("Default") = False Then
                defScene = "Default" & i.ToString & ".scn"
            End If
            cmbSavingScn.Items.Add(defScene)
        Next
    End Sub

    'ラジオボタンの選択処理
    Private Sub SetRdoBtnEnable(ByVal rdoBtn As RadioButtonEx, ByVal loadType As Integer)
        ' loadType 1 ties the scene combo to the scene radio button, and 0 ties the file dialog to
        ' the file radio button. Each control is enabled exactly when its radio button is checked.
        Select Case loadType
            Case 1  'マスタシーン選択
                If rdoFromScn.Checked Then
                    cmbLoadingScn.Enabled = True
                Else
                    cmbLoadingScn.Enabled = False
                End If
            Case 0  'ファイル選択
                If rdoFromFile.Checked Then
                    dlgLoadingFile.Enabled = True
                Else
                    dlgLoadingFile.Enabled = False
                End If
        End Select
    End Sub

    '編集モードコントロール制御
    Private Sub SetCtrlEnable()
        ' An empty or "0" state, as on first run, means not editing, and any other value means
        ' editing. Because the state lives in global data, a form opened while an edit is in
        ' progress comes up in edit mode.
        Dim strState As String = ""

        GetGlobalData("editState", strState)
        '初期状態　または　編集OFF状態
        If strState = "" OrElse strState = "0" Then
            editFlg = False     '編集モードOFF
            SetRdoBtnEnable(rdoFromScn, 1)  'マスタシーンコンボ選択
            SetRdoBtnEnable(rdoFromFile, 0) 'ファイルダイアログ選択
            rdoFromFile.Enabled = True      '編集元ファイル選択ON
            rdoFromScn.Enabled = True       '編集元マスタシーン選択ON
            btnEdit.Text = GetText("MenuEdit")    '編集ボタンキャプション"編集"
            cmbSavingScn.Enabled = False            '一時保存シーンコンボボックスOFF
            dlgSavingFolder.Enabled = False         '一時保存シーンフォルダOFF
            btnSave.Enabled = False                 '保存ボタンOFF
        Else  '編集中状態
            ' In edit mode the source inputs are locked and the save inputs unlocked, so the
            ' source cannot change between loading and saving.
            editFlg = True      '編集モードON
            rdoFromFile.Enabled = False     '編集元ファイル選択OFF
            rdoFromScn.Enabled = False      '編集元マスタシーン選択OFF
            cmbLoadingScn.Enabled = False   '編集元マスタシーンコンボボックスOFF
            dlgLoadingFile.Enabled = False  '編集元ファイルOFF
            btnEdit.Text = GetText("MenuCancel")  '編集ボタンキャプション"キャンセル"
            cmbSavingScn.Enabled = True            '一時保存シーンコンボボックスON
            dlgSavingFolder.Enabled = True         '一時保存シーンフォルダON
            btnSave.Enabled = True                 '保存ボタンON
        End If
    End Sub

    'フォルダパスの確認
    Private Function CheckFolderPath(ByVal folderPath As String) As Boolean
        ' Returns False for an empty path or for one that IsExistDirectory reports as missing (0).
        If folderPath = "" Then
            Return False
        End If

        If IsExistDirectory(folderPath) = 0 Then
            Return False
        End If
        Return True
    End Function

    'ファイルの確認
    Private Function CheckFile(ByVal fileName As String) As Int32
        '上書きチェック
        Dim msg As String
        Dim msg2 As String
        ' Only an existing file prompts the user; otherwise Yes is returned and the save goes
        ' ahead.
        If IsExistFile(fileName) Then
            '見出し（タイトル）
            msg = Me.GetText("WarnTitle")
            'メッセージ
            msg2 = """" & fileName & """" & Me.GetText("SaveOverwriteConfirm1") & vbCrLf & Me.GetText("SaveOverwriteConfirm2")
            Dim result As DialogResult = FZ_SharedClass.ShowMsg(msg, msg2)
            ' The dialog result is returned as its numeric value, and the caller compares it with
            ' DialogResult.No.
            Return result
        End If
        Return DialogResult.Yes
    End Function

    '初期化チェック
    Private Sub CheckMacro()
        ' Has the system save the current macro to a temporary file in the core folder, reads the
        ' file, and clears _isInitial if the scene-initialize section text is absent. The
        ' temporary file is deleted afterward.
        Dim sToolPath As String = FZ_FormBase.FZ_FormBase.GetCoreRAPath() & "MacroCodeCheck.mcr"

        ' ToUpper gives "*SCENEINITIALIZE", and IndexOf is case-sensitive, so only that upper-case
        ' form in the saved text counts.
        Dim section As String = "*SceneInitialize".ToUpper()

        ' The "save" request writes the macro to sToolPath, and it has to happen before the reader
        ' opens that file.
        FZ_FormBase.FZ_FormBase.SetSystemData("Macro_IO", "save", sToolPath)

        Dim sr As System.IO.StreamReader = New System.IO.StreamReader(sToolPath)
        Dim s As String = sr.ReadToEnd()
        If s.IndexOf(section) = -1 Then
            _isInitial = False
        End If
        ' The reader is closed before the delete, because Windows will not delete a file that is
        ' still open.
        sr.Close()
        If System.IO.File.Exists(sToolPath) Then
            System.IO.File.Delete(sToolPath)
        End If

    End Sub

    '作業シーンへ新規にロード時に確認
    Private Function LoadWarning() As Int32

        Dim msg As String
        Dim msg2 As String
        '見出し（タイトル）
        msg = Me.GetText("WarnTitle")
        'メッセージ
        msg2 = Me.GetText("WarnMsg1") & vbCrLf & Me.GetText("WarnMsg2")
        ' Returns -1 only when the user picks Cancel in the three-button dialog; any other answer
        ' returns 0 and lets the load go ahead.
        If FZ_SharedClass.ShowMsg(msg, msg2, ConfirmForm.BUTTON_TYPE.Button3) _
           = Windows.Forms.DialogResult.Cancel Then Return -1

        Return 0
    End Function

    ''' <summary>機能へのアクセス制御</summary>
    ''' <param name="functionName">機能名</param>
    ''' <returns>True:機能へのアクセス許可。False:機能へのアクセス不許可</returns>
    ''' <remarks>システムマネージャメニュー、シーン操作補助アプリケーションから呼ばれる機能については、
    ''' 呼出し元では、アクセス制御を行わないことに注意してください。</remarks>
    Private Function CheckAccessFunction(ByVal functionName As String) As Boolean

        'すでにログインしているか
        Dim nRc As Int32 = CheckAccessControl(functionName)

        ' A CheckAccessControl result of 0 means no authorization yet, so a login dialog is shown.
        ' Only Cancel there refuses access, and any nonzero code grants access directly.
        If nRc = 0 Then
            '認可を取得していないのでログインダイアログを表示する
            Dim dRc As DialogResult = LoginDialog.Show(functionName)
            If dRc = DialogResult.Cancel Then
                '機能へのアクセス不許可
                Return False
            End If
        End If

        '機能へのアクセス許可
        Return True

    End Function

#End Region

End Class
