' Drives the model and reference settings of this form: it keeps figure edits in step with the
' figures stored in the unit, switches the buttons and labels between edit, figure view and model
' display, registers and deletes the model, sets per-area search, color or off through a context
' menu on the image, and shows measured and reference values. All state is exchanged through
' string keys with get_UnitDataN, set_UnitDataN and SetUnitData, and figures pass between
' figsetSetting and the unit through GetUnitFigure and SetUnitFigure. Area-scoped keys act on the
' area last written to tmpAreaNo, and area writes pack the area number and value as areaNo *
' &H10000 + value. bInit gates the parameter handlers, bEdigMode records edit mode, and the text
' of btnModelDisp records whether model display is on.
Imports FZ_CustomControl
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm
    '/// ****************************************************************
    '/// *** ファンクション名 : figsetSetting_FigureChanged
    '/// *** 機能 : 図形の依存関係
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Sub figsetSetting_FigureChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles figsetSetting.FigureChanged
        '1.図形が登録された場合、単位に登録
        '2.図形を削除した場合、単位に登録

        Dim FigureKind As Integer
        ' Starts as a one-element array and is filled by GetUnitFigure before it is pushed back to
        ' the control.
        Dim FigureData(0) As Integer
        Dim i As Integer
        Dim nDisableAreaCount As Integer

        ''表示タブ番号の取得
        Dim selectTaNo As Integer = tcNormal.SelectedIndex

        Dim checkOK As Boolean

        ' Starts True because CheckFigureRegister only ever lowers it, so after the call it
        ' reflects this comparison alone.
        checkOK = True
        ' Tab 1 checks the control against unit figure 1 and, on a mismatch, restores the control
        ' and shows Message3; nothing else is refreshed on this tab, and other tab indexes do
        ' nothing.
        If selectTaNo = 1 Then
            ' The return value is dropped here; only the ByRef checkOK is passed on to the message
            ' step.
            CheckFigureRegister(1, figsetSetting, checkOK)
            CheckFigureRegisterMessage(1, figsetSetting, checkOK, GetText("Message3"))
        ElseIf selectTaNo = 0 Then
            ' Area 0 is selected first because GetAreaItemKind reads the area held in tmpAreaNo,
            ' the same select-then-read order used in imgMain_MouseUp.
            SetUnitData("tmpAreaNo", 0)
            Dim modelData = get_UnitDataN("GetAreaItemKind")
            ' Result_1 is 1 when the control's figure differs from unit figure 0 and 0 when they
            ' match.
            Dim Result_1 = CheckFigureRegister(0, figsetSetting, checkOK)
            Dim b_modeldata As Boolean = modelData = 2

            ' CheckFigureRegister has already run before this test. When the item kind is 2 and
            ' the figures differ, Message2 is shown. Otherwise CheckFigureRegisterMessage resets
            ' the control and warns only on a mismatch.
            If b_modeldata And (Result_1 = 1) Then
                '図形が変更されて異常検出が２の場合
                GetUnitFigure(0, FigureKind, FigureData)
                ' The edit is thrown away: the stored figure 0 is written back to the control,
                ' data first and kind second, before the dialog appears.
                figsetSetting.SetFigureData(FigureData)
                figsetSetting.FigureKind = FigureKind
                MessageDialog.Show(GetText("Message2"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
            Else
                ' With checkOK still True this only reads both figures and shows nothing; with
                ' False it restores the control from the unit and shows Message2.
                CheckFigureRegisterMessage(0, figsetSetting, checkOK, GetText("Message2"))
            End If

            If figsetSetting.FigCount = 0 Then
                '図形が存在しない場合

            End If

            ' The same write-autoReference-then-reload sequence runs in btnReRegist_Click after a
            ' figure is stored, so the two places should stay alike.
            set_UnitDataN("autoReference", 0)
            '2007/05/09 マークサーチ追加
            stdsetPos.StopChangeEvent = True
            stdsetPos.PositionX = get_UnitDataN("detectionPosX")
            stdsetPos.PositionY = get_UnitDataN("detectionPosY")
            stdsetPos.StopChangeEvent = False

            stdsetRefPos.StopChangeEvent = True
            stdsetRefPos.PositionX = get_UnitDataN("referencePosX")
            stdsetRefPos.PositionY = get_UnitDataN("referencePosY")
            stdsetRefPos.StopChangeEvent = False

            ' Unlike btnMeasureRef_Click, DataIdent is left in place while the angle is loaded
            ' here.
            vscAngle.Value = get_UnitDataN("referencePosAngle")
            ' The readouts are refreshed after the positions and angle are loaded so they show
            ' values that match them.
            RefreshReferenceResult()

            GetUnitFigure(0, FigureKind, FigureData)
            ' The whole first element is tested here, not its low 16 bits; when it is 0 or 4 the
            ' caution label keeps whatever visibility it already had.
            If (FigureData(0) <> 0) And (FigureData(0) <> 4) Then
                'レ点は除く
                nDisableAreaCount = get_UnitDataN("DisableAreaCount")
                ' The label warns when the unit reports no disable areas and is hidden as soon as
                ' at least one exists.
                If nDisableAreaCount = 0 Then
                    lblAreaCautionMes.Visible = True
                Else
                    lblAreaCautionMes.Visible = False
                End If
            End If
            ' Shows the Message1 caution when modelState is 0 and clears it otherwise.
            UpdateMessage()
            ' 10004 is the same subNo set in ModeChanged and when leaving model display; with no
            ' figures the current subNo is kept.
            If figsetSetting.FigCount > 0 Then
                imgMain.subNo = 10004
            End If
            imgMain.Refresh()
        End If
    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : figsetSetting_ModeChanged
    '/// *** 機能 : モードの変更場合
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Sub figsetSetting_ModeChanged(ByVal sender As Object, ByVal e As FZ_CustomControl.FigEditModeEventArgs) Handles figsetSetting.ModeChanged
        Dim nDisableAreaCount As Integer
        ''表示タブ番号の取得
        Dim selectTaNo As Integer = tcNormal.SelectedIndex

        ' Mode changes matter only on tab 0; the other tabs leave every control as it is.
        If selectTaNo <> 0 Then
            Exit Sub
        End If

        If e.Mode = FZ_CustomControl.FigEditMode.Edit Then
            '編集モードの場合
            lblAreaCautionMes.Visible = False   '2006/02/16 除外エリア警告メッセージ追加
            ' Model display and re-registration are both locked while editing, so no stored model
            ' can be shown or re-registered during an edit.
            btnModelDisp.Enabled = False        '2006/02/16 編集中はモデル表示ボタンのみ押下不可
            btnReRegist.Enabled = False         '2008/12/18 モデル登録内容が保存されない不具合改善
            chkMakeModel.Visible = True
            chkDisableKeep.Visible = True
            grpImageRegist.Visible = False
            ' imgMain_MouseUp reads this flag and opens no area context menu while editing.
            bEdigMode = True
            ' dispFlag is 1 for the whole edit and is set back to 0 in the other branch when
            ' editing ends.
            set_UnitDataN("dispFlag", 1) ''測定ダイアログが現れたときに表示の有無を設定
            ''画像を保存するかをチェック
            If (get_UnitDataN("savemdlimg") = 1) Then
                bModelReg = True
            Else
                bModelReg = False
            End If
            ' With no figures the common subNo is used instead of 10004, so the image shows no
            ' figure overlay layer.
            If figsetSetting.FigCount > 0 Then
                imgMain.subNo = 10004
            Else
                imgMain.subNo = SUBNO_COMMON
            End If
            imgMain.Refresh()
        Else
            '編集モードから通常モードへ
            nDisableAreaCount = get_UnitDataN("DisableAreaCount")
            ' On leaving edit mode the area warning also needs an existing model, unlike the other
            ' places here that test only DisableAreaCount.
            If nDisableAreaCount = 0 Then
                If CheckExistModelData() Then
                    lblAreaCautionMes.Visible = True
                End If
            Else
                lblAreaCautionMes.Visible = False
            End If
            btnModelDisp.Enabled = True         ''''2006/02/16 編集中はモデル表示ボタンのみ押下不可

            ' Re-registration is offered only while model display is active, which the button text
            ' records.
            If btnModelDisp.Text = GetText("ModelDispEnd") Then
                btnReRegist.Enabled = True
            Else
                btnReRegist.Enabled = False
            End If

            chkMakeModel.Visible = False
            chkDisableKeep.Visible = False
            grpImageRegist.Visible = True
            bEdigMode = False
            ' This choice is overwritten by the model-existence test below, which runs last and so
            ' decides btnModelDisp.Enabled.
            If figsetSetting.FigCount = 0 Then
                btnModelDisp.Enabled = False
            Else
                btnModelDisp.Enabled = True
            End If

            ' No model hides nothing and disables delete and display; an existing model enables
            ' both and hides the registration hint.
            If CheckExistModelData() = False Then
                'モデルが存在しない場合
                lblModelRegMes.Visible = True
                btnDel.Enabled = False
                btnModelDisp.Enabled = False
            Else
                'モデルが存在する場合
                lblModelRegMes.Visible = False
                btnDel.Enabled = True
                btnModelDisp.Enabled = True
            End If
            '編集モードを終了するとき消すため
            set_UnitDataN("dispFlag", 0)                                  ''測定ダイアログが閉じていることを通知
            If figsetSetting.FigCount > 0 Then
                imgMain.subNo = 10004
            End If
            imgMain.Refresh()
        End If

    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : CheckFigureRegister
    '/// *** 機能 : チェックとメッセージの表示
    '/// *** 返り値 : Long
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Function CheckFigureRegister(ByVal figureNo As Integer, ByRef figsetTarget As FigureSetControl, ByRef checkOK As Boolean) As Integer
        ' 0 means the control and unit figures match and 1 means they differ.
        Dim Ret As Integer = 0
        Dim FigureData() As Integer     ''関数から値を受け取る
        Dim FigureDataTemp(0) As Integer    '別単位から値を受け取る
        Dim ControlKind As Integer
        Dim FigureKind As Integer
        Dim i As Integer
        Dim Figureint1 As Integer
        Dim Figureint2 As Integer

        ' Reads the figure currently drawn in the control, to be compared with the stored unit
        ' figure.
        figsetTarget.GetFigureData(FigureDataTemp)
        ReDim FigureData(0)
        GetUnitFigure(figureNo, FigureKind, FigureData)
        ' The low 16 bits of element 0 act as a size; when both sizes match, Ceiling(size / 4)
        ' elements are compared, starting again from element 0. Example: size 10 gives
        ' Ceiling(2.5) = 3, so elements 0 to 2 are checked. A size of 0 compares nothing and
        ' counts as a match.
        Figureint1 = FigureDataTemp(0) And &HFFFF
        Figureint2 = FigureData(0) And &HFFFF
        If Figureint1 = Figureint2 Then
            For i = 0 To CInt(Math.Ceiling(Figureint2 / 4)) - 1
                If FigureDataTemp(i) <> FigureData(i) Then
                    checkOK = False
                    Exit For
                End If
            Next
        Else
            checkOK = False
        End If

        ' Ret follows checkOK after the comparison, so a False passed in by the caller yields 1
        ' even when the figures match.
        If checkOK = False Then
            Ret = 1
        End If
        CheckFigureRegister = Ret

    End Function
    '/// ****************************************************************
    '/// *** ファンクション名 : CheckFigureRegisterMessage
    '/// *** 機能 :
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Sub CheckFigureRegisterMessage(ByVal figureNo As Integer, ByRef figsetTarget As FigureSetControl, ByVal checkOK As Boolean, ByVal message As String)
        Dim FigureKind As Integer
        Dim FigureData() As Integer
        Dim FigureDataTemp(0) As Integer
        Dim i As Integer
        figsetTarget.GetFigureData(FigureDataTemp)
        ReDim FigureData(0)
        ' Only the unit figure is used below; on False the control gets its kind first and its
        ' data second, then the dialog shows the given message.
        GetUnitFigure(figureNo, FigureKind, FigureData)

        If checkOK = False Then
            figsetTarget.FigureKind = FigureKind
            figsetTarget.SetFigureData(FigureData)
            MessageDialog.Show(message, GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If
    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : btnModelDisp_Click
    '/// *** 機能 : モデル表示押下
    '/// *** 返り値 :
    '/// *** 機能説明 : 基板検定エリアの結果、基板検定エリアで登録をするとき
    '/// ***            　画面はモデル表示とモデル登録の機能に
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Sub btnModelDisp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModelDisp.Click
        '2006/01/26 モデル表示からモデル登録に
        If btnModelDisp.Text = GetText("ModelDisp") Then
            ''図形は編集できない
            figsetSetting.Enabled = False
            '表示を変更
            btnModelDisp.Text = GetText("ModelDispEnd")
            '図形の表示場所を変更
            imgMain.subNo = 20004

            'モデル登録図表示
            set_UnitDataN("dispimagekind", 1)
            ' Re-registration is enabled only while the model is displayed, and it is disabled
            ' again when display ends.
            btnReRegist.Enabled = True
        Else
            ''図形は編集できる
            figsetSetting.Enabled = True
            'モデル表示から変更
            btnModelDisp.Text = GetText("ModelDisp")            '図形の表示場所をサーチエリアデータから図形の設定に
            ' 10004 returns the image to the figure view that 20004 replaced, and dispimagekind
            ' goes back to 0 in step with it.
            imgMain.subNo = 10004
            set_UnitDataN("dispimagekind", 0)
            btnReRegist.Enabled = False
        End If
        ''図形を更新
        imgMain.Refresh()
    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : btnReRegist_Click
    '/// *** 機能 : このボタンを押すと、モデル登録の画像を図形にモデルとして登録する
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Sub btnReRegist_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReRegist.Click
        ' Filled from the control, stored in the unit, then reloaded from the unit, so the control
        ' ends up showing what the unit holds.
        Dim FigureData(0) As Integer
        Dim int As Integer
        Dim FigureKind As Integer
        Dim nDisableAreaCount As Integer

        '2006/02/16 確認ダイアログにはいを押すと登録
        If MessageDialog.Show(GetText("CautionMesReReg"), GetText("MsgboxTitleWarning"), MessageBoxButtons.YesNo) = DialogResult.Yes Then
            '除外エリア無しメッセージ
            nDisableAreaCount = get_UnitDataN("DisableAreaCount")
            ' The warning is set before registering and set again from a fresh read after, since
            ' the count is read again once the figure is stored.
            If nDisableAreaCount = 0 Then
                lblAreaCautionMes.Visible = True
            Else
                lblAreaCautionMes.Visible = False
            End If

            ''登録画像を図形として登録
            figsetSetting.GetFigureData(FigureData)

            ' A nonzero result shows Message2, but the reload below still runs, so the control is
            ' always resynchronised with whatever the unit kept.
            If SetUnitFigure(0, FigureData) <> 0 Then
                MessageDialog.Show(GetText("Message2"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
            End If

            ' Reloading from the unit instead of keeping the local array means the control shows
            ' the unit's copy even if storing changed or rejected it.
            GetUnitFigure(0, FigureKind, FigureData)
            figsetSetting.SetFigureData(FigureData)
            ' Same reload of detection position, reference position and angle as in
            ' figsetSetting_FigureChanged after a figure change.
            set_UnitDataN("autoReference", 0)
            stdsetPos.StopChangeEvent = True
            stdsetPos.PositionX = get_UnitDataN("detectionPosX")
            stdsetPos.PositionY = get_UnitDataN("detectionPosY")
            stdsetPos.StopChangeEvent = False

            stdsetRefPos.StopChangeEvent = True
            stdsetRefPos.PositionX = get_UnitDataN("referencePosX")
            stdsetRefPos.PositionY = get_UnitDataN("referencePosY")
            stdsetRefPos.StopChangeEvent = False

            vscAngle.Value = get_UnitDataN("referencePosAngle")
            ' Registering settles the pending change, so the caution text on the figure control is
            ' cleared.
            figsetSetting.CautionMessage = ""

            ' With no figures left, model display is forced off: the button text, dispimagekind
            ' and re-register button all return to the figure-view state.
            If figsetSetting.FigCount = 0 Then
                btnModelDisp.Enabled = False
                figsetSetting.Enabled = True
                btnModelDisp.Text = GetText("ModelDisp")
                set_UnitDataN("dispimagekind", 0)
                btnReRegist.Enabled = False
            Else
                btnModelDisp.Enabled = True
            End If

            ' The model-existence test runs last and so decides btnModelDisp.Enabled, overriding
            ' the figure-count choice just above.
            If CheckExistModelData() = False Then
                'モデルが存在しない場合
                lblModelRegMes.Visible = True
                btnDel.Enabled = False
                btnModelDisp.Enabled = False
            Else
                'モデルが存在する場合
                lblModelRegMes.Visible = False
                btnDel.Enabled = True
                btnModelDisp.Enabled = True
            End If

            ''除外エリアがなし場合
            nDisableAreaCount = get_UnitDataN("DisableAreaCount")
            ' Uses the count read after registration rather than the one read at the top of the
            ' method.
            If nDisableAreaCount = 0 Then
                lblAreaCautionMes.Visible = True
            Else
                lblAreaCautionMes.Visible = False
            End If

            imgMain.Refresh()
        Else
            ' Answering No leaves all data unchanged and only repaints the image.
            imgMain.Refresh()
        End If
    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : chkSerch_CheckStateChanged
    '/// *** 機能 : サーチチェックの設定を変更
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Sub chkSerch_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSerch.CheckStateChanged
        ' Every parameter handler below follows this pattern: nothing happens while bInit is
        ' False, and otherwise Message1 is shown as a caution on the figure control.
        If bInit = False Then Exit Sub
        figsetSetting.CautionMessage = GetText("Message1")
        figsetSetting.Caution()
    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : btnMeassure_Click
    '/// *** 機能 : 計測実行ボタン
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Sub btnMeassure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeassure.Click
        '自動測定フラグの設定
        set_UnitDataN("autoMeasure", 0)
        ' Writing autoMeasure comes first, and the results are then read back and shown to four
        ' decimals; the count is shown with no decimals.
        lblSoukanVal.Text = Format(get_UnitDataN("correlation"), "0.0000")
        lblSerchXVal.Text = Format(get_UnitDataN("searchPositionX"), "0.0000")
        lblSerchYVal.Text = Format(get_UnitDataN("searchPositionY"), "0.0000")
        lblSerchAngleVal.Text = Format(get_UnitDataN("angle"), "0.0000")
        lblDeviationVal.Text = Format(get_UnitDataN("deviation"), "0.0000")
        lblCountVal.Text = Format(get_UnitDataN("count"), "0")
        imgMain.Refresh()

        ' Only a judge of -12 shows MessageMemoryNG2 and returns; any other judge leaves the
        ' displayed results without a dialog.
        If get_UnitDataN("judge") = -12 Then
            Dim Message = GetText("MessageMemoryNG2")
            Dim Title = GetText("MsgboxTitle")
            MessageDialog.Show(Message, Title, MessageBoxButtons.OK)
            Exit Sub
        Else
            '正常終了 or NG
        End If
    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : chkTurn1_CheckStateChanged
    '/// *** 機能 : 精度・安定度２を使用するの変更
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Sub chkTurn1_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTurn1.CheckStateChanged
        If bInit = False Then Exit Sub

        ' grpTurn1 is usable exactly when chkTurn1 is checked.
        If chkTurn1.Checked Then
            grpTurn1.Enabled = True
        Else
            grpTurn1.Enabled = False
        End If

        figsetSetting.CautionMessage = GetText("Message1")
        figsetSetting.Caution()

    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : trkSeido1_ValueChanged
    '/// *** 機能 : 内側領域用安定度の設定
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Sub trkSeido1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkSeido1.ValueChanged
        If bInit = False Then Exit Sub

        figsetSetting.CautionMessage = GetText("Message1")
        figsetSetting.Caution()
        ' The label shows the stability key from unit data rather than the trackbar value, rounded
        ' by CInt with round-half-to-even, so 2.5 shows 2 and 3.5 shows 4.
        lblStabValue.Text = CStr(CInt(get_UnitDataN("stability")))

    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : trkStab_ValueChanged
    '/// *** 機能 : 外側領域用精度の設定
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Sub trkStab_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkStab.ValueChanged
        If bInit = False Then Exit Sub

        figsetSetting.CautionMessage = GetText("Message1")
        figsetSetting.Caution()
        ' This label shows the accuracy key from unit data, rounded by CInt.
        lblSeidoValue.Text = CStr(CInt(get_UnitDataN("accuracy")))
    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : trkSeido2_ValueChanged
    '/// *** 機能 : 内側領域用安定度の設定
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Sub trkSeido2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkSeido2.ValueChanged
        If bInit = False Then Exit Sub

        figsetSetting.CautionMessage = GetText("Message1")
        figsetSetting.Caution()
        ' This label shows the innerStability key from unit data, rounded by CInt.
        lblStabValue2.Text = CStr(CInt(get_UnitDataN("innerStability")))
    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : trkStab2_ValueChanged
    '/// *** 機能 : 内側領域用精度の設定
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Sub trkStab2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkStab2.ValueChanged
        If bInit = False Then Exit Sub

        figsetSetting.CautionMessage = GetText("Message1")
        figsetSetting.Caution()
        ' This label shows the innerAccuracy key from unit data, rounded by CInt.
        lblSeidoValue2.Text = CStr(CInt(get_UnitDataN("innerAccuracy")))
    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : btnDel_Click
    '/// *** 機能 : モデル削除ボタン
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click

        '2006/01/26
        '確認ダイアログを表示かつ、はいを押した場合にモデル画像を削除

        If MessageDialog.Show(GetText("CautionMes"), GetText("MsgboxTitleWarning"), MessageBoxButtons.YesNo) = DialogResult.Yes Then
            'はいを押したら、削除
            set_UnitDataN("autoModelDelete", 0)

            '削除後、モデルが存在するかをチェックして、モデルがない場合Messageを表示する
            If CheckExistModelData() = False Then
                'モデルが存在しない場合
                lblModelRegMes.Visible = True
                ' With the model gone, delete and display are disabled, and if model display was
                ' on, the form drops back to figure editing so it does not stay in display mode.
                btnDel.Enabled = False
                btnModelDisp.Enabled = False
                '図形を表示する
                If btnModelDisp.Text = GetText("ModelDispEnd") Then

                    figsetSetting.Enabled = True
                    btnModelDisp.Text = GetText("ModelDisp")
                    set_UnitDataN("dispimagekind", 0)
                    btnReRegist.Enabled = False
                End If
            Else
                'モデルが存在する場合
                lblModelRegMes.Visible = False
                ' A model still exists after the delete request, so delete and display stay
                ' available.
                btnDel.Enabled = True
                btnModelDisp.Enabled = True
            End If
        End If
        ' The image is repainted whether or not the deletion was confirmed.
        imgMain.Refresh()
    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : UpdateMessage
    '/// *** 機能 : メッセージの削除
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Function GetModelState() As Boolean
        ' Any nonzero modelState counts as True.
        If get_UnitDataN("modelState") = 0 Then
            GetModelState = False
        Else
            GetModelState = True
        End If
    End Function
    ''' <summary>
    ''' Shows the Message1 caution while modelState is 0 and clears the caution once it is nonzero.
    ''' </summary>
    Private Sub UpdateMessage()
        If GetModelState() = False Then
            figsetSetting.CautionMessage = GetText("Message1")
            figsetSetting.Caution()
        Else
            figsetSetting.CautionMessage = ""
        End If
    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : CheckExistModelData
    '/// *** 機能 : モデルの存在をチェック
    '/// *** 返り値 : False     → 存在しない
    '/// ***          True   　　→ 存在する
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Function CheckExistModelData() As Boolean
        ''結果として、モデルがなければ、Falseを返す、モデルがある場合Trueを返す
        If (get_UnitDataN("ModelExistState") = 0) Then
            ' Any nonzero ModelExistState counts as an existing model.
            CheckExistModelData = False
        Else
            CheckExistModelData = True
        End If
    End Function
    '/// ****************************************************************
    '/// *** ファンクション名 : valRotdeg_ValueChanged
    '/// *** 機能 : 回転角補正値
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Sub valRotdeg_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valRotdeg.ValueChanged
        If bInit = False Then Exit Sub

        figsetSetting.CautionMessage = GetText("Message1")
        figsetSetting.Caution()

    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : btnMeasureRef_Click
    '/// *** 機能 : 基準位置(Ref1)(位置決め)設定ボタン
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Sub btnMeasureRef_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMeasureRef.Click
        '自動測定フラグの設定
        set_UnitDataN("measureReference", 0)
        ' StopChangeEvent stays set through the readout refresh and is cleared only at the end of
        ' the update.
        stdsetRefPos.StopChangeEvent = True
        stdsetRefPos.PositionX = get_UnitDataN("referencePosX")
        stdsetRefPos.PositionY = get_UnitDataN("referencePosY")
        ' DataIdent is emptied while the angle is loaded and restored to referencePosAngle
        ' afterwards, so the value is assigned while the control names no key.
        vscAngle.DataIdent = ""
        vscAngle.Value = get_UnitDataN("referencePosAngle")
        vscAngle.DataIdent = "referencePosAngle"
        ' The readouts are refreshed from the just-measured reference values before
        ' StopChangeEvent is cleared.
        RefreshReferenceResult()
        stdsetRefPos.StopChangeEvent = False

        imgMain.Refresh()

    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : btnSensitiveModelSetting_Click
    '/// *** 機能 : 測定モデル登録条件の編集
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Sub btnSensitiveModelSetting_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSensitiveModelSetting.Click
        If bInit = False Then
            Exit Sub
        End If

        ' bInit is False during the page swap so any handler guarded by bInit ignores events
        ' raised by the visibility change; a click that arrives during that window exits at the
        ' check above.
        bInit = False
        grpPanelPage1.Visible = False
        grpPanelPage2.Visible = True
        bInit = True
    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : btnReturn_Click
    '/// *** 機能 : メイン設定へ戻る
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Sub btnReturn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturn.Click
        If bInit = False Then
            Exit Sub
        End If

        ' The same bInit bracket as the page-2 switch, here swapping back to page 1.
        bInit = False
        grpPanelPage1.Visible = True
        grpPanelPage2.Visible = False
        bInit = True
    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : btnClearNotArea_Click
    '/// *** 機能 : モデル登録ＮＧ対象エリア制限の取り消しボタン押下時の動作
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Sub btnClearNotArea_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClearNotArea.Click
        Dim modelDataMessageFlg As Integer = 0
        Dim Largeflg As Integer = 0
        Dim ClearCount As Double
        Dim nDisableAreaCount As Integer
        If bInit = False Then
            Exit Sub
        End If

        bInit = False
        ' With plainInspection at 1 a single ClearAreaDisable call is used and no per-area flags
        ' are raised, so no dialog follows.
        If get_UnitDataN("plainInspection") = 1 Then    ''モデル基板検定時
            ClearCount = SetUnitData("ClearAreaDisable", 0)
        Else
            ' Otherwise areas 1 to 100 are visited; those whose kind is -1 are skipped, and every
            ' other area is set to kind 0 and enabled. Example: area 3 writes &H30000 (196608) for
            ' the kind and &H30001 (196609) for enabled.
            For i As Integer = 1 To 100
                SetUnitData("tmpAreaNo", i)
                If get_UnitDataN("GetAreaItemKind") <> -1 Then
                    SetUnitData("SetAreaItemKind", i * &H10000 + 0)
                    SetUnitData("SetAreaEnabled", i * &H10000 + 1)
                    ' ChangeAreaItem is read after both writes; -5 sets Largeflg, 0 is silent, and
                    ' any other value sets modelDataMessageFlg. The flags keep their value across
                    ' later areas.
                    Select Case get_UnitDataN("ChangeAreaItem")
                        Case -5
                            Largeflg = 1
                        Case 0
                        Case Else
                            modelDataMessageFlg = 1
                    End Select
                End If
            Next
        End If

        '2008/06/06 条件不一致の場合、ダイアログを表示
        If Largeflg = 1 Then
            MessageDialog.Show(GetText("Message5"), GetText("MsgboxTitleWarning"), MessageBoxButtons.OK)
        ElseIf modelDataMessageFlg = 1 Then
            MessageDialog.Show(GetText("Message2"), GetText("MsgboxTitleWarning"), MessageBoxButtons.OK)
        End If
        nDisableAreaCount = get_UnitDataN("DisableAreaCount")
        If nDisableAreaCount = 0 Then
            lblAreaCautionMes.Visible = True
        Else
            lblAreaCautionMes.Visible = False
        End If

        ' bInit is restored before the repaint so that later user changes are handled again.
        bInit = True
        imgMain.Refresh()

    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : imgMain_MouseUp
    '/// *** 機能 : コンテキストメニュー表示処理
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Sub imgMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgMain.MouseUp
        Dim selectedAreaNo As Integer
        Dim getDeviation As Integer
        Dim tabNo As Integer

        ''編集権限なしなら抜ける↓↓
        If (Not (isEditableParam("AreaSetting") Or isEditableParam("allEditable"))) Then
            Exit Sub
        End If

        ''表示タブ番号の取得
        ''コンテキストメニュー表示
        tabNo = tcNormal.SelectedIndex

        ' The context menu exists only on tab 0.
        If tabNo = 0 Then
            '基板検定設定タブのコンテキストメニュー
            If chkPlainAreaInspection.Value = 0 Then
                MenuItemColorData.Enabled = False
            Else
                MenuItemColorData.Enabled = True
            End If

            ' In edit mode the method exits after the color item update and before any area
            ' lookup.
            If bEdigMode = True Then Exit Sub               ''無駄なメニューアイテム捜査停止

            Dim pos As Point
            pos = imgMain.GetLawPoint(e.X, e.Y)
            ' The image point is packed as X * &H10000 + Y before PositionAreaNo is read. Example:
            ' (12, 34) gives 786432 + 34 = 786466.
            SetUnitData("tmpPointData", pos.X * &H10000 + pos.Y)

            selectedAreaNo = get_UnitDataN("PositionAreaNo")

            getDeviation = get_UnitDataN("GetDeviation")

            ' A negative area number means no area under the click, and no menu is shown.
            If selectedAreaNo >= 0 Then
                ' Selecting the area makes the following GetAreaItemKind and GetAreaEnabled reads
                ' refer to it.
                SetUnitData("tmpAreaNo", selectedAreaNo)
                If get_UnitDataN("GetAreaItemKind") = -1 Then
                    MenuItemSearch.Enabled = False
                    MenuItemColorData.Enabled = False
                Else
                    MenuItemSearch.Enabled = True
                End If

                ' The title shows the area number minus 1; the menu handlers parse the text after
                ' the first ':' and add 1 back, so area 5 is shown as 4 and parsed back to 5. This
                ' format and that parsing must change together.
                MenuItemTitle.Text = GetText("AREA") & CStr(selectedAreaNo - 1)
                ' A deviation of -1 shows the result text instead of a number, with the fault text
                ' added when the area kind is -1.
                If getDeviation = -1 Then
                    If get_UnitDataN("GetAreaItemKind") = -1 Then
                        MenuItemDeviation.Text = GetText("DEVIATION") & GetText("RESULT") & GetText("FAULT")
                    Else
                        MenuItemDeviation.Text = GetText("DEVIATION") & GetText("RESULT")
                    End If
                Else
                    MenuItemDeviation.Text = GetText("DEVIATION") & CStr(getDeviation)
                End If

                ' Exactly one item ends up checked: kind -1 or a disabled area gives OFF, kind 0
                ' when enabled gives Search, and kind 1 when enabled gives Color.
                If get_UnitDataN("GetAreaItemKind") = -1 Then
                    MenuItemSearch.Checked = False
                    MenuItemColorData.Checked = False
                    MenuItemOFF.Checked = True
                ElseIf (get_UnitDataN("GetAreaItemKind") = 0 And get_UnitDataN("GetAreaEnabled") = 1) Then
                    MenuItemSearch.Checked = True
                    MenuItemColorData.Checked = False
                    MenuItemOFF.Checked = False
                ElseIf (get_UnitDataN("GetAreaItemKind") = 1 And get_UnitDataN("GetAreaEnabled") = 1) Then
                    MenuItemSearch.Checked = False
                    MenuItemColorData.Checked = True
                    MenuItemOFF.Checked = False
                Else
                    MenuItemSearch.Checked = False
                    MenuItemColorData.Checked = False
                    MenuItemOFF.Checked = True
                End If

                ' The menu opens 35 pixels right of and below the click point, inside imgMain.
                ContextAreaEnabled.Show(imgMain, New Point(e.X + 35, e.Y + 35))
            Else
                '範囲外であれば、なにもしない
            End If
        End If
    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : MenuItemSearch_Click
    '/// *** 機能 : コンテキストメニュー(サーチ)押下時
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Sub MenuItemSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemSearch.Click
        Dim selectAreaNo As Integer
        Dim ret As Double
        ' Recovers the area number from the menu title written in imgMain_MouseUp by taking the
        ' text after ':' and adding 1.
        selectAreaNo = Integer.Parse(MenuItemTitle.Text.Split(":"c)(1)) + 1

        ' Kind 0 and enabled 1 are written for the area, and ChangeAreaItem is read only after
        ' both writes.
        SetUnitData("SetAreaItemKind", selectAreaNo * &H10000 + 0)
        SetUnitData("SetAreaEnabled", selectAreaNo * &H10000 + 1)
        ret = get_UnitDataN("ChangeAreaItem")

        ' 0 is silent, -5 shows Message6, and any other result shows Message2; the warning label
        ' is updated in every case.
        Select Case ret
            Case 0
            Case -5
                MessageDialog.Show(GetText("Message6"), GetText("MsgboxTitleWarning"), MessageBoxButtons.OK)
            Case Else
                MessageDialog.Show(GetText("Message2"), GetText("MsgboxTitleWarning"), MessageBoxButtons.OK)

        End Select

        Dim nDisableAreaCount As Integer

        nDisableAreaCount = get_UnitDataN("DisableAreaCount")
        If nDisableAreaCount = 0 Then
            lblAreaCautionMes.Visible = True
        Else
            lblAreaCautionMes.Visible = False
        End If

        imgMain.Refresh()

    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : MenuItemColorData_Click
    '/// *** 機能 : コンテキストメニュー(カラー)押下時
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Sub MenuItemColorData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemColorData.Click

        Dim selectAreaNo As Integer
        Dim ret As Double
        ''選択エリア
        selectAreaNo = Integer.Parse(MenuItemTitle.Text.Split(":"c)(1)) + 1

        ' Same as the search item but writes kind 1.
        SetUnitData("SetAreaItemKind", selectAreaNo * &H10000 + 1)
        SetUnitData("SetAreaEnabled", selectAreaNo * &H10000 + 1)
        ret = get_UnitDataN("ChangeAreaItem")

        Select Case ret
            Case 0

            Case -5
                MessageDialog.Show(GetText("Message6"), GetText("MsgboxTitleWarning"), MessageBoxButtons.OK)
            Case Else
                MessageDialog.Show(GetText("Message2"), GetText("MsgboxTitleWarning"), MessageBoxButtons.OK)

        End Select

        Dim nDisableAreaCount As Integer

        nDisableAreaCount = get_UnitDataN("DisableAreaCount")
        If nDisableAreaCount = 0 Then
            lblAreaCautionMes.Visible = True
        Else
            lblAreaCautionMes.Visible = False
        End If

        imgMain.Refresh()
    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : MenuItemOFF_Click
    '/// *** 機能 : コンテキストメニュー(解除)押下時
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Sub MenuItemOFF_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemOFF.Click
        Dim selectAreaNo As Integer
        selectAreaNo = Integer.Parse(MenuItemTitle.Text.Split(":"c)(1)) + 1
        ' Only the enabled flag is cleared and the kind is kept, which imgMain_MouseUp then shows
        ' as OFF.
        SetUnitData("SetAreaEnabled", selectAreaNo * &H10000 + 0)
        '***2007/10/04ビーズとたこ焼き対応***
        Dim nDisableAreaCount As Integer

        ' All three menu handlers end by updating the area warning from DisableAreaCount and
        ' repainting.
        nDisableAreaCount = get_UnitDataN("DisableAreaCount")
        If nDisableAreaCount = 0 Then
            lblAreaCautionMes.Visible = True
        Else
            lblAreaCautionMes.Visible = False
        End If
        imgMain.Refresh()
    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : ***_CheckedChanged
    '/// *** 機能 : 直径が変更された
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Sub RadioButtonEx19_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If bInit = False Then Exit Sub
        figsetSetting.CautionMessage = GetText("Message1")
        figsetSetting.Caution()

    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : ***_CheckedChanged
    '/// *** 機能 : 直径が変更された
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Sub RadioButtonEx20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If bInit = False Then Exit Sub
        figsetSetting.CautionMessage = GetText("Message1")
        figsetSetting.Caution()

    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : ***_CheckedChanged
    '/// *** 機能 : 直径が変更された
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Sub CheckBoxEx1_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkPlainAreaInspection.CheckStateChanged

        ' Handles chkPlainAreaInspection, whose Value also decides in imgMain_MouseUp whether the
        ' color item is enabled.
        If bInit = False Then Exit Sub
        figsetSetting.CautionMessage = GetText("Message1")
        figsetSetting.Caution()

    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : ***_ValueChanged
    '/// *** 機能 : 直径が変更された
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Sub ValueSetControl1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ValueSetControl1.ValueChanged

        If bInit = False Then Exit Sub

        figsetSetting.CautionMessage = GetText("Message1")
        figsetSetting.Caution()

    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : ***_ValueChanged
    '/// *** 機能 : 直径が変更された
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Sub ValueSetControl2_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ValueSetControl2.ValueChanged, ValueSetControl1.ValueChanged

        If bInit = False Then Exit Sub

        figsetSetting.CautionMessage = GetText("Message1")
        figsetSetting.Caution()

    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : rdoDirectType_CheckedChanged
    '/// *** 機能 : RefPos設定タイプに変更が入った
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Sub rdoRefDirectType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoRefDirectType.CheckedChanged, rdoRefUnitType.CheckedChanged
        ' Handles both radio buttons, so one switch runs this twice; the visibility follows
        ' refSettingType in unit data rather than which button is checked.
        RefreshRefControl()
    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : rdoDetDirectType_CheckedChanged
    '/// *** 機能 : DetPosタイプの変更
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Sub rdoDetDirectType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDetUnitType.CheckedChanged, rdoDetDirectType.CheckedChanged

        ' Unlike the reference type, the detection type is taken straight from the radio button:
        ' direct shows grpPos and hides grpDetUnit, and the unit type does the reverse.
        If rdoDetDirectType.Checked Then
            grpPos.Visible = True
            grpDetUnit.Visible = False
        Else
            grpPos.Visible = False
            grpDetUnit.Visible = True
        End If

    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : RefreshReferenceResult
    '/// *** 機能 : 送り量を
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Public Sub RefreshReferenceResult()

        ' Shows the three beforeScrollRef values to four decimals, and is called after any
        ' position or angle load in this form.
        lblOutPutValueX.Text = Format(get_UnitDataN("beforeScrollRefPosX"), "0.0000")
        lblOutPutValueY.Text = Format(get_UnitDataN("beforeScrollRefPosY"), "0.0000")
        lblOutPutValueTH.Text = Format(get_UnitDataN("beforeScrollRefAngle"), "0.0000")

    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : stdsetRefPos_ValueChanged
    '/// *** 機能 : 送り量を
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Sub stdsetRefPos_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stdsetRefPos.ValueChanged

        ' Any change to the reference position refreshes the readouts.
        RefreshReferenceResult()

    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : vscAngle_ValueChanged
    '/// *** 機能 : 送り量を
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Private Sub vscAngle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vscAngle.ValueChanged

        ' Any change to the angle refreshes the readouts.
        RefreshReferenceResult()

    End Sub
    '/// ****************************************************************
    '/// *** ファンクション名 : RefreshRefControl
    '/// *** 機能 : Ref設定タイプによるコントロールの表示・非表示
    '/// *** 返り値 :
    '/// *** 機能説明 :
    '/// *** 備考 :
    '/// *** 履歴 :
    Public Sub RefreshRefControl()

        ''直接設定
        If get_UnitDataN("refSettingType") = 0 Then
            ' refSettingType 0 shows the direct-entry controls and hides grpRefUnit; any other
            ' value does the reverse, so the two sets are never shown together.
            grpRefPos.Visible = True
            chkRefDataSetting.Visible = True
            btnMeasureRef.Visible = True

            chkOutPutCoordinate.Visible = True
            grpOutPutValue.Visible = True

            grpRefUnit.Visible = False
        Else
            grpRefPos.Visible = False
            chkRefDataSetting.Visible = False
            btnMeasureRef.Visible = False

            chkOutPutCoordinate.Visible = False
            grpOutPutValue.Visible = False

            grpRefUnit.Visible = True
        End If

    End Sub

End Class
