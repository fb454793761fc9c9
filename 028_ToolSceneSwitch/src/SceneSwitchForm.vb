''' <summary>
''' Lets the user pick a scene in the current scene group and switch to it, or open a separate
''' dialog to change the group first. On load it works out how many scenes may be offered, sets the
''' captions from the text data, and builds the scene list cut down to that count. The sceneNum
''' field holds that count and is shared by the load handler, MakeSceneList and the group switch
''' handler, so it must be recomputed before each MakeSceneList call. SetupMenuLabel opens the text
''' data and the FormClosed handler closes it.
''' </summary>
Public Class SceneSwitchForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    '--------------------------------------
    'Private変数など
    '--------------------------------------
    Private sceneNum As Integer = 1         'データが存在するシーンの数


    '--------------------------------------
    '初期処理
    '--------------------------------------
    '[メイン処理]
    <System.STAThread()> _
    Public Shared Sub Main()
        ' Runs the default instance from My.Forms as the application's main form.
        System.Windows.Forms.Application.Run(My.Forms.SceneSwitchForm)
    End Sub
    '[コントロール・実行環境の設定]
    Private Sub SceneSwitchForm_Load(ByVal sender As Object, _
                                     ByVal e As System.EventArgs) _
                                     Handles MyBase.Load
        '表示可能なシーンの数を得る
        sceneNum = GetSelectSceneNum()
        '表示スタイルの設定
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        'シーンリストの設定
        '　ドロップダウンリストに設定
        Me.cmbScene.DropDownStyle = ComboBoxStyle.DropDownList
        'メニューボタン・ラベルの設定
        SetupMenuLabel()
        'シーンリストの設定
        MakeSceneList()
        'Switchボタンの設定（運転モードがOJT運転かつ，サブ局の場合，使用不能）
        Dim ra_no As Integer
        Dim mode As FZ_FormBase.FZ_FormBase.OperatingMode
        mode = FZ_FormBase.FZ_FormBase.GetOperatingMode
        ra_no = GetCoreRANo()
        ' The group switch button is only ever disabled here; in every other mode or number it
        ' keeps its designer state.
        If mode = FZ_FormBase.FZ_FormBase.OperatingMode.ojt And ra_no = 1 Then
            Me.btnSwitch.Enabled = False
        End If
    End Sub


    '--------------------------------------
    '操作ボタン
    '--------------------------------------
    '[OKボタン]
    Private Sub btnOK_Click(ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) _
                            Handles btnOK.Click
        Dim ret_sts As Integer
        Dim title As String
        Dim message As String
        Try
            ' If the list is empty, SelectedIndex is -1 and that value is passed on unchanged.
            ret_sts = ChangeScene(Me.cmbScene.SelectedIndex)
            '戻り値のチェック
            If ret_sts <> 0 Then
                title = GetText("SwitchTitle")
                message = GetText("SwitchError1") & vbCrLf & GetText("SwitchError2")
                FZ_PanDA.FZ_SharedClass.ShowMsg(title, message, FZ_PanDA.ConfirmForm.BUTTON_TYPE.OK, False)
            End If
            ' This is reached whether or not ChangeScene reported an error, so a failed switch
            ' still closes the form with OK once the message has been shown.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            '画面を閉じる
            Me.Close()
        Catch ex As Exception
            ' Any exception from the switch or the message box lands here; the form stays open and
            ' DialogResult is left unset.
            title = GetText("ErrorTitle")
            message = GetText("ErrorMemory1") & vbCrLf & GetText("ErrorMemory2")
            FZ_PanDA.FZ_SharedClass.ShowMsg(title, message, FZ_PanDA.ConfirmForm.BUTTON_TYPE.OK, False)
        End Try
    End Sub

    '[Cancelボタン]
    Private Sub btnCancel_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        '画面を閉じる
        Me.Close()
    End Sub

    '[Scene group switchボタン]
    Private Sub btnSwitch_Click(ByVal sender As System.Object, _
                                ByVal e As System.EventArgs) _
                                Handles btnSwitch.Click
        Dim SceneGroupSwitchForm As New DaltaRio.SceneGroupSwitchForm
        ' The list is rebuilt only when the group dialog returns OK, and sceneNum is refreshed
        ' first because MakeSceneList trims against it.
        If FZ_PanDA.MainWindow.FJ_ShowDialog(SceneGroupSwitchForm) = Windows.Forms.DialogResult.OK Then
            'シーン情報リスト更新
            sceneNum = GetSelectSceneNum()
            MakeSceneList()
        End If
        SceneGroupSwitchForm.Dispose()
    End Sub


    '--------------------------------------
    'ラベル表示
    '--------------------------------------
    '[メニュー名称設定]
    Friend Sub SetupMenuLabel()
        ' GetText here and in MakeSceneList depends on this text data, which stays open until the
        ' form closes.
        Me.OpenTextData("FZ-PanDA")
        'フォームタイトル
        Me.Text = GetText("SwitchTitle")
        'ボタン
        Me.lblSceneGroup.Text = GetText("SwitchSceneGroup")
        Me.lblScene.Text = GetText("SwitchScene")
        Me.btnOK.Text = GetText("MenuOK")
        Me.btnCancel.Text = GetText("MenuCancel")
        Me.btnSwitch.Text = GetText("SwitchSwitch")
    End Sub


    '--------------------------------------
    'シーン選択
    '--------------------------------------
    '[シーンリストの作成]
    Friend Sub MakeSceneList()
        Dim set_no As Integer
        Dim cnt As Integer
        Dim igc As Integer
        '表示可能なシーンのみ残しシーンリストを作成
        GetSceneTitle(Me.cmbScene)
        'シーングループ名更新
        set_no = GetSceneGroupNo()
        ' Shows the group as "number.title", for example group 3 with title Main gives "3.Main".
        Me.txtSceneGroup.Text = String.Format("{0}.{1}", _
                                              set_no, _
                                              GetSceneGroupTitle(set_no))
        '表示可能なシーン以外を削除
        cnt = Me.cmbScene.Items.Count
        ' Removing from the end keeps the lower indexes valid. With 8 items and sceneNum 5 it
        ' removes indexes 7, 6 and 5 and leaves 0 to 4. If sceneNum is not below the count,
        ' nothing is removed.
        For igc = cnt - 1 To sceneNum Step -1
            Me.cmbScene.Items.RemoveAt(igc)
        Next
        '現在の設定に変更
        If Me.cmbScene.Items.Count > 0 Then
            set_no = GetSceneNo()
            ' A current scene number outside the offered range falls back to the first entry.
            If set_no >= 0 And set_no < sceneNum Then
                Me.cmbScene.SelectedIndex = set_no
            Else
                Me.cmbScene.SelectedIndex = 0
            End If
        End If
    End Sub


    '　【フォームマネージャが実体を破棄する時】
    Private Sub SceneSwitchForm_FormClosed(ByVal sender As Object, _
                              ByVal e As System.Windows.Forms.FormClosedEventArgs) _
                              Handles Me.FormClosed
        Me.CloseTextData()
    End Sub

    '[表示可能なシーンの数を得る]
    Public Function GetSelectSceneNum() As Integer
        Dim scene_num As Integer
        Dim max_sel As Integer
        scene_num = GetSceneCount()             'シーン数を取得
        max_sel = GetMaxSelectSceneNo() + 1     '選択可能なシーン数を取得
        ' With MaxSelectSceneNo set to 3 and 10 scenes, this gives 4. If the setting is absent (-1
        ' plus 1 is 0) or larger than the scene count, the full scene count is used instead.
        If max_sel > 0 And max_sel <= scene_num Then
            Return max_sel
        End If
        Return scene_num
    End Function

    '[選択可能な最大シーン番号を0ベースで得る]
    Public Function GetMaxSelectSceneNo() As Integer
        Dim wk_str As String = ""
        'MaxSelectSceneNoの設定があればそれに設定
        If FZ_FormBase.FZ_FormBase.GetSystemData("PanDA", _
                           "MaxSelectSceneNo", _
                           wk_str) <> 0 Or _
                 Not IsNumeric(wk_str) Then
            ' Both tests are evaluated because Or does not short-circuit. A failed read or a
            ' non-numeric value yields -1, which the caller treats as no limit.
            Return -1
        End If
        Return CInt(wk_str)
    End Function


End Class
