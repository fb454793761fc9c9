' Runs the settings dialog for a search unit: a tabbed form whose captions, figure controls and
' result labels are filled from the unit through GetText, GetUnitFigure and get_UnitDataN. Load
' and UpdateTargetData fill the form. Button and figure-change handlers read action items such as
' autoMeasure, updateUnitModel, deleteModelImage or updateReferencePos, then re-read the position,
' angle and result items so the controls match the unit. The image window and the OK and Cancel
' buttons move to the selected tab. updateRegistImageUI reconciles the model-image buttons, the
' display toggle and the image subNo, so most handlers end by calling it.
Option Explicit On

Imports FZ_CustomControl

Public Class NormalForm

    ''' <summary>
    ''' The subNo values below are assigned to imgMain.subNo. Which one is used depends on the
    ''' selected tab, and on tab 0 also on whether the saved model image is being shown.
    ''' </summary>
    Private Const SUBNO_COMMON As Integer = 10000
    Private Const SUBNO_MODELIMAGE As Integer = 20000
    Private Const SUBNO_MODELDISPLY As Integer = 20004
    Private Const SUBNO_DETECTPOS As Integer = 10008
    Private Const SUBNO_REPOS As Integer = 10016
    Private Const SUBNO_MEASUREPARAM As Integer = 0

    ''' <summary>
    ''' Toggle between 0 and 1 for the model tab. At 1 the saved model image is shown instead of the
    ''' measured image. updateRegistImageUI forces it back to 0 whenever the unit reports no saved
    ''' model image.
    ''' </summary>
    Dim modelImageDisplay As Integer = 0
    ''' <summary>
    ''' These captions are cached by SetMessage, then reused by the caution timer and by
    ''' updateRegistImageUI. SetMessage must therefore run before either of them.
    ''' </summary>
    Dim modelCoutionNoModel As String
    Dim modelCoutionUpdateParam As String
    Dim msg_dispMeasureImage As String
    Dim msg_dispSavedImage As String
    '現品処理項目ユニットの初期化を行います。
    '基準座標や、モデル情報を初期化します。
    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        '計測結果等のコントロールの関連画像は基本的に幾つかのタブ画像のなかでOPEN時の画像を表示します。

        Me.imgMain.magnification = -1
        ' The image window starts on SUBNO_COMMON. This matches tab 0 before updateRegistImageUI
        ' possibly swaps it for the saved model image.
        imgMain.subNo = SUBNO_COMMON
        imgMain.unitNo = Me.unitNo
        ' Both figure controls draw into the same image window, so they are linked to it before
        ' any figure data is loaded into them.
        Me.figureSetControl_Area.ImageWindow = Me.imgMain
        Me.FigureSetControl_model.ImageWindow = Me.imgMain

        '表示されるマクロメータやボタンの表示テキストを設定します。
        Me.SetMessage()

        'モデル初期設定
        Me.modelParamSetting.Initialize()

        '計測パラメータの初期設定
        Me.measureParamSetting.Initialize()

        '基準設定の初期設定
        Me.updateReferenceValue()

        'タブ選択状態の更新
        tsbNormal.TabControl = Me.tcNormal

        ' テスト計測結果の更新
        Me.updateTestMeasureResultValue()


        '図形コントロール、登録図形の設定
        '検索領域の図形コントロールの設定
        Dim figureCnt As Integer = 0
        ' A one-element array is allocated so that figureArray(0) can be read below even if
        ' GetUnitFigure fills nothing.
        Dim figureArray() As Integer = New Integer(0) {}
        ' Figure set 1 feeds the search-area control. It is limited to one figure, and OR/NOT
        ' combinations are turned off.
        Me.GetUnitFigure(1, figureCnt, figureArray)
        Me.figureSetControl_Area.FigureKind = figureCnt
        Me.figureSetControl_Area.OrNotEnabled = False
        Me.figureSetControl_Area.NotOnlyFigureEnabled = False
        Me.figureSetControl_Area.DeleteDisable = False
        Me.figureSetControl_Area.FigureMax = 1     ' 有効図形個数に１を設定する。

        'モデル登録コントロールの図形コントロールの設定
        Me.GetUnitFigure(0, figureCnt, figureArray)
        Me.FigureSetControl_model.FigureKind = figureCnt
        ' When the upper 16 bits of the first figure word are zero, the model UI is put into mode
        ' value 0. Otherwise it keeps its default visibility until ModeChanged fires.
        If figureArray(0) >> 16 = 0 Then
            figureModel_UI_statusUpdate(0)
        End If

        ' モデル登録イメージ関係
        updateRegistImageUI()

    End Sub

    ''' <summary>
    ''' Refreshes the same data as Load, but leaves the figure controls and captions as they are.
    ''' Reference and test-result labels are re-read first, then both parameter panels, and the
    ''' model-image group last.
    ''' </summary>
    Public Overrides Function UpdateTargetData() As Integer

        '基準座標設定の更新
        Me.updateReferenceValue()

        ' テスト計測結果の更新
        Me.updateTestMeasureResultValue()

        'モデル初期設定
        Me.modelParamSetting.Initialize()

        '計測パラメータの初期設定
        Me.measureParamSetting.Initialize()

        'モデル登録イメージの表示・非表示・再取得
        Me.updateRegistImageUI()

    End Function
    ''' <summary>
    ''' 画面ラベル値の設定
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SetMessage()
        Me.btnOK.Text = Me.GetText("OK")
        Me.btnCancel.Text = Me.GetText("Cancel")
        Me.tabMenuModel.Text = Me.GetText("TabTitleModel")
        Me.tabMenuMeasureArea.Text = Me.GetText("TabTitleArea")
        Me.tabMenuDetectPos.Text = Me.GetText("TabTitleDetectPos")
        Me.tabMenuStandardPos.Text = Me.GetText("TabTitleReferencePos")
        Me.tabMenuMeasureParam.Text = Me.GetText("TabTitleMeasureParam")
        Me.tabMenuOutSetting.Text = Me.GetText("TabTitleOutput")

        'モデル登録グループ
        Me.grpImageRegist.TitleText = Me.GetText("ModelRegistImageTitle")
        Me.btnDel.Text = Me.GetText("ModelRegistDelete")
        Me.btnReRegist.Text = Me.GetText("ModelRegistReRegist")
        Me.btnModelDisp.Text = Me.GetText("ModelRegistDispImageSaved")
        Me.chkMakeModel.Text = Me.GetText("ModelRegistEnable")

        '基準設定タブ
        '　計測設定
        Me.grpPos.TitleText = Me.GetText("DetectionCood")
        Me.lblDetectPosTitle.Text = Me.GetText("RefPosition")
        '　基準座標
        Me.grpRefPos.TitleText = Me.GetText("RefCoordSet")
        Me.lblPosition.Text = Me.GetText("RefPosition")
        Me.lblAngle.Text = Me.GetText("RefAngle")
        Me.chkRefDataSetting.Text = Me.GetText("RefreshAngleMes")
        Me.btnMeasureRef.Text = Me.GetText("MeasureRef")
        '   出力
        Me.chkOutPutCoordinate.Text = Me.GetText("MeasData")
        Me.lblX.Text = Me.GetText("PosX")
        Me.lblY.Text = Me.GetText("PosY")
        Me.lblTH.Text = Me.GetText("Angle")


        'テスト計測グループ
        Me.lblMeassurement.Text = Me.GetText("MeasureMsg")
        Me.btnMeasure.Text = Me.GetText("Measure")

        'テスト計測結果グループ
        Me.grpJudgeCondition.TitleText = Me.GetText("JudgeCond")
        Me.lblSearchNum.Text = Me.GetText("SearchNum")
        Me.lblSerchX.Text = Me.GetText("SearchX")
        Me.lblSerchY.Text = Me.GetText("SearchY")
        Me.lblSerchAngle.Text = Me.GetText("SearchAngle")
        Me.lblSearchSoukan.Text = Me.GetText("Correlation")

        'メニュー画面　総合判定反映
        Me.grpTotalJudge.TitleText = Me.GetText("Reflect")
        Me.rdoDo.Text = Me.GetText("Do")
        Me.rdoUndo.Text = Me.GetText("DoNot")

        'モデル登録イメージの表示用ラベル値
        lblModelRegMes.Text = Me.GetText("ModelNoSaveMessage")        'モデル登録イメージがないときに表示するメッセージ
        modelCoutionNoModel = Me.GetText("ModelCautionNoModel")
        modelCoutionUpdateParam = Me.GetText("ModelCautionUpdateParam")
        msg_dispMeasureImage = Me.GetText("ModelRegistDispImageMeasure")
        msg_dispSavedImage = Me.GetText("ModelRegistDispImageSaved")
    End Sub


    'OKボタンのHandlesに追加してフォームを閉じる
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        'DialogResultの変更
        Me.DialogResult = DialogResult.OK
        '閉じる
        Me.Close()
    End Sub

    'キャンセルボタンのときは単純に閉じる
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'DialogResultの設定
        Me.DialogResult = DialogResult.Cancel
        '閉じる
        Me.Close()
    End Sub

    'TabControll切換え
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        ' SelectedIndex is -1 when no tab is selected. In that case nothing is moved and no Case
        ' matches, so subNo keeps its previous value.
        Dim idx As Integer = Me.tcNormal.SelectedIndex

        ' 選択中のタブにOKボタン・キャンセルボタン・画像を表示する。
        If idx >= 0 Then
            ' Adding a control to another page's Controls collection removes it from its previous
            ' parent. This moves the single shared set of buttons, image and toolbar onto the page
            ' being shown.
            Me.tcNormal.TabPages(idx).Controls.Add(Me.btnOK)
            Me.tcNormal.TabPages(idx).Controls.Add(Me.btnCancel)
            Me.tcNormal.TabPages(idx).Controls.Add(Me.imgMain)
            Me.tcNormal.TabPages(idx).Controls.Add(Me.imgMainToolStrip)
        End If

        ' Example: idx 1 gives subNo 10001, while idx 0 and idx 5 both give 10000. For idx 0,
        ' updateRegistImageUI below may then replace this with SUBNO_MODELIMAGE.
        Select Case idx
            Case 0  ' モデル登録
                Me.imgMain.subNo = SUBNO_COMMON
            Case 1  ' 検索領域
                Me.imgMain.subNo = SUBNO_COMMON + 1
            Case 2  ' 検出点
                Me.imgMain.subNo = SUBNO_DETECTPOS
            Case 3  ' 基準設定
                Me.imgMain.subNo = SUBNO_REPOS
            Case 4  ' 計測パラメータ
                Me.imgMain.subNo = SUBNO_MEASUREPARAM
            Case 5  ' 出力パラメータ
                Me.imgMain.subNo = SUBNO_COMMON
        End Select
        'モデル登録イメージの切替
        Me.updateRegistImageUI()
    End Sub


    ''' <summary>
    ''' Runs after the model figure is edited. If the unit's modelStatus is not 1 after the edit, a
    ''' warning is shown and the figure stored in the unit is pushed back into the control, undoing
    ''' the edit on screen.
    ''' </summary>
    Private Sub FigureSetControl_model_FigureChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FigureSetControl_model.FigureChanged
        'モデル登録結果が正常でない場合、警告を表示し図形を戻す
        Dim figureCnt As Integer
        Dim figureArray() As Integer
        If Me.get_UnitDataN("modelStatus") <> 1 Then
            Dim msg As String = Me.GetText("MessageModelRegisterError")
            Dim title As String = Me.GetText("MsgboxTitleWarning")           '警告
            FZ_CustomControl.MessageDialog.Show(msg, title, MessageBoxButtons.OK)
            figureArray = New Integer(0) {}
            Me.GetUnitFigure(0, figureCnt, figureArray)
            Me.FigureSetControl_model.SetFigureData(figureArray)
        End If
        ' The same five-line speed-coefficient warning appears in every handler that changes the
        ' model, area or measurement, whenever checkCoefficient reads exactly -100.
        If Me.get_UnitDataN("checkCoefficient") = -100 Then
            Dim msg As String
            msg = Me.GetText("MessageSpeedCoefficientError1") & vbCrLf & _
                  Me.GetText("MessageSpeedCoefficientError2") & vbCrLf & _
                  Me.GetText("MessageSpeedCoefficientError3") & vbCrLf & _
                  Me.GetText("MessageSpeedCoefficientError4") & vbCrLf & _
                  Me.GetText("MessageSpeedCoefficientError5")
            Dim title As String = Me.GetText("MsgboxTitleWarning")
            FZ_CustomControl.MessageDialog.Show(msg, title, MessageBoxButtons.OK)
        End If

        '自動計測時に基準座標の更新も行うかどうか
        Dim autoRef As Integer = CInt(Me.get_UnitDataN("autoReference"))

        'stdsetPos と stdsetRefPos の StopChangeEvent をTrue　 
        ' （trueの時 、　ControlBase上でイベントが発生しない）
        Me.stdsetPos.StopChangeEvent = True
        Me.stdsetRefPos.StopChangeEvent = True
        ' unitTable->UnitData->detectionPosxeに保存された値をstdsetPosのPositionXとPositionYに設定
        Me.stdsetPos.PositionX = Me.get_UnitDataN("detectionPosX")
        Me.stdsetPos.PositionY = Me.get_UnitDataN("detectionPosY")

        ' SpUnitData->referencePosXとY
        Me.stdsetRefPos.PositionX = Me.get_UnitDataN("referencePosX")
        Me.stdsetRefPos.PositionY = Me.get_UnitDataN("referencePosY")
        'すでにイベントが発生しないことを確認しているため、falseにして、イベント通知を有効にしている
        Me.stdsetPos.StopChangeEvent = False
        Me.stdsetRefPos.StopChangeEvent = False
        ' unitTable->UnitData->referencePosAngleデータに保存された値をvscAngleに設定
        Me.vscAngle.Value = Me.get_UnitDataN("referencePosAngle")

        'Modelに変化があった場合、Parameterを保存する。
        Me.updateSettingData()

        Me.updateReferenceValue()

        Me.updateRegistImageUI()
        Me.imgMain.Refresh()

    End Sub

    Private Sub figureSetControl_Area_FigureChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles figureSetControl_Area.FigureChanged
        ' Changing the search area only triggers the speed-coefficient check. No positions or
        ' results are re-read.
        If Me.get_UnitDataN("checkCoefficient") = -100 Then
            Dim msg As String

            msg = Me.GetText("MessageSpeedCoefficientError1") & vbCrLf & _
                  Me.GetText("MessageSpeedCoefficientError2") & vbCrLf & _
                  Me.GetText("MessageSpeedCoefficientError3") & vbCrLf & _
                  Me.GetText("MessageSpeedCoefficientError4") & vbCrLf & _
                  Me.GetText("MessageSpeedCoefficientError5")

            Dim title As String = Me.GetText("MsgboxTitleWarning")
            FZ_CustomControl.MessageDialog.Show(msg, title, MessageBoxButtons.OK)
        End If
    End Sub

    ''' <summary>
    ''' Keeps the model figure control's caution text in step with modelStatus, using the captions
    ''' cached by SetMessage.
    ''' </summary>
    Private Sub TimerUpdateModelCAUTION_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles timerUpdateModelCAUTION.Tick
        Dim ret As Double

        ret = Me.get_UnitDataN("modelStatus")
        ' Status 0 shows the no-model caution, 2 the update-parameter caution, and 1 clears it. Any other value
        ' leaves the last message in place. This is polled on each timer tick, every 1000 ms.
        If ret = 0 Then
            Me.FigureSetControl_model.CautionMessage = modelCoutionNoModel
            Me.FigureSetControl_model.Caution()
        ElseIf ret = 1 Then
            Me.FigureSetControl_model.CautionMessage = ""
        ElseIf ret = 2 Then
            Me.FigureSetControl_model.CautionMessage = modelCoutionUpdateParam
            Me.FigureSetControl_model.Caution()
        End If
    End Sub

    Private Sub btnMeasure_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMeasure.Click
        Dim ret As Integer
        'テスト計測を実行する
        ret = CInt(Me.get_UnitDataN("autoMeasure"))
        If Me.get_UnitDataN("checkCoefficient") = -100 Then
            Dim msg As String
            msg = Me.GetText("MessageSpeedCoefficientError1") & vbCrLf & _
                  Me.GetText("MessageSpeedCoefficientError2") & vbCrLf & _
                  Me.GetText("MessageSpeedCoefficientError3") & vbCrLf & _
                  Me.GetText("MessageSpeedCoefficientError4") & vbCrLf & _
                  Me.GetText("MessageSpeedCoefficientError5")
            Dim title As String = Me.GetText("MsgboxTitleWarning")
            FZ_CustomControl.MessageDialog.Show(msg, title, MessageBoxButtons.OK)
        End If
        'テスト計測結果の更新
        Me.updateTestMeasureResultValue()
        Me.imgMain.Refresh()

    End Sub

    ''' <summary>
    ''' Counts are shown with CStr, and the other values with four decimals. For example, an X of
    ''' 12.5 is shown as "12.5000".
    ''' </summary>
    Private Sub updateTestMeasureResultValue()
        'テスト計測結果
        '   検出数
        Me.lblSearchNumVal.Text = CStr(Me.get_UnitDataN("C"))
        '   検出相関値
        Me.lblSoukanVal.Text = Me.get_UnitDataN("CR").ToString("0.0000")

        '   検出X座標
        Me.lblSerchXVal.Text = Me.get_UnitDataN("X").ToString("0.0000")

        '   検出Y座標
        Me.lblSerchYVal.Text = Me.get_UnitDataN("Y").ToString("0.0000")

        '   検出角度
        Me.lblSerchAngleVal.Text = Me.get_UnitDataN("TH").ToString("0.0000")

    End Sub

    Private Sub btnModelDisp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModelDisp.Click
        ' Any value other than 1 switches to 1, so the toggle always ends at 0 or 1.
        If modelImageDisplay = 1 Then
            modelImageDisplay = 0
        Else
            modelImageDisplay = 1
        End If
        Me.updateRegistImageUI()
        Me.imgMain.Refresh()
    End Sub

    Private Sub btnReRegist_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReRegist.Click
        '確認メッセージの表示
        'メッセージを表示する
        Dim msg As String = Me.GetText("MessageCautionReRegistModel")
        Dim title As String = Me.GetText("MsgboxTitleWarning")
        Dim ret As Integer
        ' The dialog result is compared as an integer. Any answer other than Yes only refreshes
        ' the image and leaves the model untouched.
        ret = CInt(FZ_CustomControl.MessageDialog.Show(msg, title, MessageBoxButtons.YesNo))
        If ret <> Windows.Forms.DialogResult.Yes Then
            Me.imgMain.Refresh()
            Exit Sub
        End If

        'モデルの再登録を行う
        Dim ret2 As Integer
        ' Reading updateUnitModel re-registers the model. The steps that follow repeat the
        ' FigureChanged sequence: coefficient check, status check, automatic reference, position
        ' sync, parameter save, then the UI refresh.
        ret2 = CInt(Me.get_UnitDataN("updateUnitModel"))

        If Me.get_UnitDataN("checkCoefficient") = -100 Then
            Dim msg2 As String
            msg2 = Me.GetText("MessageSpeedCoefficientError1") & vbCrLf & _
                  Me.GetText("MessageSpeedCoefficientError2") & vbCrLf & _
                  Me.GetText("MessageSpeedCoefficientError3") & vbCrLf & _
                  Me.GetText("MessageSpeedCoefficientError4") & vbCrLf & _
                  Me.GetText("MessageSpeedCoefficientError5")
            Dim title2 As String = Me.GetText("MsgboxTitleWarning")
            FZ_CustomControl.MessageDialog.Show(msg2, title2, MessageBoxButtons.OK)
        End If

        'モデル登録結果が正常でない場合、警告を表示する
        If Me.get_UnitDataN("modelStatus") <> 1 Then
            Dim msgd As String = Me.GetText("MessageModelRegisterError")
            Dim titled As String = Me.GetText("MsgboxTitleWarning")
            FZ_CustomControl.MessageDialog.Show(msgd, titled, MessageBoxButtons.OK)
        End If

        '基準計測を行う
        Dim ref As Integer
        ref = CInt(Me.get_UnitDataN("autoReference"))

        '基準座設定の更新
        'stdsetPos と stdsetRefPos の StopChangeEvent をTrue　 
        ' （trueの時 、　ControlBase上でイベントが発生しない）
        Me.stdsetPos.StopChangeEvent = True
        Me.stdsetRefPos.StopChangeEvent = True
        ' unitTable->UnitData->detectionPosxeに保存された値をstdsetPosのPositionXとPositionYに設定
        Me.stdsetPos.PositionX = Me.get_UnitDataN("detectionPosX")
        Me.stdsetPos.PositionY = Me.get_UnitDataN("detectionPosY")

        ' SpUnitData->referencePosXとY
        Me.stdsetRefPos.PositionX = Me.get_UnitDataN("referencePosX")
        Me.stdsetRefPos.PositionY = Me.get_UnitDataN("referencePosY")
        'すでにイベントが発生しないことを確認しているため、falseにして、イベント通知を有効にしている
        Me.stdsetPos.StopChangeEvent = False
        Me.stdsetRefPos.StopChangeEvent = False
        ' unitTable->UnitData->referencePosAngleデータに保存された値をvscAngleに設定
        Me.vscAngle.Value = Me.get_UnitDataN("referencePosAngle")

        'Modelに変化があった場合、Parameterを保存する。
        Me.updateSettingData()

        Me.updateReferenceValue()

        'モデルイメージの表示
        Me.updateRegistImageUI()
        Me.imgMain.Refresh()
    End Sub


    ''' <summary>
    ''' After a Yes answer, reading deleteModelImage removes the saved image. updateRegistImageUI
    ''' then disables the delete and display buttons and resets the toggle if the image is gone.
    ''' </summary>
    Private Sub btnDel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDel.Click
        'メッセージを表示する
        Dim msg As String = Me.GetText("MessageCautionDeleteModelImage")
        Dim title As String = Me.GetText("MsgboxTitleWarning")
        Dim ret As Integer

        ret = CInt(FZ_CustomControl.MessageDialog.Show(msg, title, MessageBoxButtons.YesNo))
        If ret <> Windows.Forms.DialogResult.Yes Then
            Me.imgMain.Refresh()
            Exit Sub
        End If

        'モデル画像の削除を行う
        Dim ret2 As Integer
        ret2 = CInt(Me.get_UnitDataN("deleteModelImage"))

        'モデルイメージの表示
        Me.updateRegistImageUI()
        Me.imgMain.Refresh()
    End Sub

    Private Sub FigureSetControl_model_ModeChanged(ByVal sender As Object, ByVal e As FigEditModeEventArgs) Handles FigureSetControl_model.ModeChanged
        figureModel_UI_statusUpdate(e.Mode)
    End Sub

    ''' <summary>
    ''' The two Visible values are always opposite. In model_Fix mode the checkbox is shown and the
    ''' image group is hidden; in any other mode the group is shown and the checkbox is hidden.
    ''' </summary>
    Private Sub figureModel_UI_statusUpdate(ByVal mode As FigEditMode)
        'モデル登録画像グループの表示切替
        Me.grpImageRegist.Visible = CBool(IIf(mode = FigEditMode.model_Fix, False, True))

        'モデル登録有効チェックボックスの表示切替
        Me.chkMakeModel.Visible = CBool(IIf(mode = FigEditMode.model_Fix, True, False))
    End Sub


    ''' <summary>
    ''' モデル登録画像グループを更新します。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub updateRegistImageUI()

        ' The method starts from the measured-image defaults: subNo 10000, figure editing allowed,
        ' re-registration off and the button offering the saved image. It changes these only when
        ' a saved image exists and the toggle is 1.
        Dim _subNo As Integer = SUBNO_COMMON         ' 表示する登録イメージのsubNo
        Me.FigureSetControl_model.Enabled = True  '図形設定コントロールは編集可能にする
        Me.btnReRegist.Enabled = False      ' モデル再登録は禁止する（現在計測イメージを表示中のため)
        Me.btnModelDisp.Text = msg_dispSavedImage      ' 登録イメージ表示ボタンの表示文字を計測イメージに設定しておく
        ' 登録イメージがある場合、
        ' モデル登録イメージを削除ボタン、およびモデル登録イメージの表示表示する・しないを有効にする。
        If Me.get_UnitDataN("isExistModelImage") = 1 Then
            Me.lblModelRegMes.Visible = False
            Me.btnDel.Enabled = True
            Me.btnModelDisp.Enabled = True
            ' モデル登録イメージを表示している場合、図形設定コントロールは編集不可にし、再登録を有効にする
            If Me.modelImageDisplay = 1 Then
                _subNo = SUBNO_MODELIMAGE
                Me.FigureSetControl_model.Enabled = False
                Me.btnReRegist.Enabled = True
                Me.btnModelDisp.Text = msg_dispMeasureImage
            End If
        Else
            ' 登録イメージが無い場合
            ' モデル登録画像を表示および削除は禁止 、再登録禁止
            Me.btnReRegist.Enabled = False
            ' モデル登録イメージがないときに表示するメッセージを一番上に表示する
            Me.lblModelRegMes.Visible = True
            Me.btnDel.Enabled = False
            Me.btnModelDisp.Enabled = False
            Me.btnModelDisp.Text = msg_dispSavedImage      ' 登録イメージ表示ボタンの表示文字を計測イメージに設定しておく
            ' Resetting here means that once a new model image appears, the next display click
            ' starts from the saved image.
            modelImageDisplay = 0
        End If

        ' The subNo is written only on the model tab. Other tabs keep the value set in
        ' tcNormal_SelectedIndexChanged.
        If Me.tcNormal.SelectedIndex = 0 Then
            ' subNoを設定する。
            Me.imgMain.subNo = _subNo
        End If

    End Sub

    Private Sub btnMeasureRef_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMeasureRef.Click

        '基準座標を再設定する
        '基準計測を行う
        Dim ref As Integer
        ' Reading updateReferencePos re-measures the reference. Only the reference position and
        ' angle are re-read afterwards; the detection position is left as it is.
        ref = CInt(Me.get_UnitDataN("updateReferencePos"))
        '基準座設定の更新
        'stdsetRefPos の StopChangeEvent をTrue　 
        ' （trueの時 、　ControlBase上でイベントが発生しない）
        Me.stdsetRefPos.StopChangeEvent = True
        ' SpUnitData->referencePosXとY
        Me.stdsetRefPos.PositionX = Me.get_UnitDataN("referencePosX")
        Me.stdsetRefPos.PositionY = Me.get_UnitDataN("referencePosY")
        'すでにイベントが発生しないことを確認しているため、falseにして、イベント通知を有効にしている
        Me.stdsetRefPos.StopChangeEvent = False
        ' 取得した参照角は、vscAngleに表示する。
        ' Tag付のControlの値が変わった場合の表示が自動的になされる前処理
        Me.vscAngle.DataIdent = ""
        Me.vscAngle.Value = Me.get_UnitDataN("referencePosAngle")
        ' 表示処理後、vscAngle.DataIdentを復元する。
        Me.vscAngle.DataIdent = "referencePosAngle"

        Me.updateReferenceValue()
        Me.imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Shows the beforeScroll reference X, Y and angle with four decimals. It is called after every
    ''' path that can change the reference, including the value-change handler below.
    ''' </summary>
    Private Sub updateReferenceValue()
        'データの更新を行う
        Me.lblOutPutValueX.Text = Me.get_UnitDataN("beforeScrollRefPosX").ToString("0.0000")
        Me.lblOutPutValueY.Text = Me.get_UnitDataN("beforeScrollRefPosY").ToString("0.0000")
        Me.lblOutPutValueTH.Text = Me.get_UnitDataN("beforeScrollRefAngle").ToString("0.0000")

    End Sub

    ''' <summary>
    ''' One handler serves both the reference-position control and the angle control, so either
    ''' change refreshes the three output labels.
    ''' </summary>
    Private Sub stdsetRefPos_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles stdsetRefPos.ValueChanged, vscAngle.ValueChanged
        Me.updateReferenceValue()
    End Sub
    ''' <summary>
    ''' Pushes the model panel's values to the unit. It is called only after a model change has been
    ''' re-measured and the positions have been synced.
    ''' </summary>
    Private Sub updateSettingData()
        'モデルコントロール
        modelParamSetting.DataUpdate()

    End Sub

End Class
