' Drives a settings dialog for a search measurement, keeping its controls in step with the shared
' UnitDataN store. On load it connects the figure and coordinate controls to the image window,
' fills captions through GetText, and records the camera format and size. Changing tabs moves the
' single OK, Cancel, image window and tool strip onto the chosen page, then sets up the shared
' figure control and the image window's subNo for that page. UpdateTargetData refreshes result
' labels and model buttons from unit data. bInit is set only at the end of the load handler, so
' the tab and rotation-range handlers do nothing while the form is being set up.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' The order of steps matters here: InitControl must run before the bColorVGA test, and bInit
    ''' is set last, after every control has been configured.
    ''' </summary>
    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' UnitData
        imgMain.magnification = -1I
        ' UpdateTargetData only refreshes the model controls while dispimagekind is not 1, so
        ' starting at 0 lets that refresh run.
        UnitDataN("dispimagekind") = 0 'Search
        imgMain.subNo = SUBNO_COMMON

        ' 表示ユニットのセット
        imgMain.unitNo = unitNo

        ' セットアップ用画像ウィンドウへの接続
        figsetSetting.ImageWindow = imgMain
        ' The same figure control is used for model registration (OR/NOT allowed) and for the
        ' search region (OR/NOT turned off), so the tab handler sets this flag again each time.
        figsetSetting.OrNotEnabled = True
        stdsetPos.ImageWindow = imgMain

        ' 基準点座標設定コントロール
        stdsetRefPos.ImageWindow = imgMain

        ' InitControl is the only place in this file that can set bColorVGA to True, so it must
        ' run before the check below.
        InitControl()
        tsbNormal.TabControl = tcNormal

        ' Worked case: a colour camera at 640x480 keeps its stored searchMode, while a colour
        ' camera at 1280x1024 or any monochrome camera has searchMode reset to 0.
        If bColorVGA = True Then
        Else
            UnitDataN("searchMode") = 0
        End If

        'パラメータ設定
        grpPanelPage1.Visible = True
        grpPanelPage2.Visible = False

        Dim nFigKind As Integer
        Dim nFigData(0) As Integer
        ' Reads figure 0's kind through a one-element data buffer, so the figure control opens
        ' with the stored figure type.
        GetUnitFigure(0, nFigKind, nFigData)
        Me.figsetSetting.FigureKind = nFigKind

        btnModelDisp.Enabled = True

        chkMakeModel.Visible = False

        chkDisableKeep.Visible = False
        grpImageRegist.Visible = True

        ' Events raised by the setup above, such as a tab selection or a limit value change, check
        ' this flag and return early until it is set here.
        bInit = True


    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' A non-zero checkMemory blocks OK. The four message lines are joined with CRLF into one
        ' warning, and the dialog stays open with DialogResult left as it was.
        If (UnitDataN("checkMemory") <> 0) Then
            ' メモリ不足計算中
            Dim strMessageMemoryNG11 As String = GetText("MessageMemoryNG11")
            Dim strMessageMemoryNG12 As String = GetText("MessageMemoryNG12")
            Dim strMessageMemoryNG13 As String = GetText("MessageMemoryNG13")
            Dim strMessageMemoryNG14 As String = GetText("MessageMemoryNG14")
            Dim strMsgboxTitleWarning As String = GetText("MsgboxTitleWarning") '"警告"
            FZ_CustomControl.MessageDialog.Show(strMessageMemoryNG11 & vbCrLf & _
                              strMessageMemoryNG12 & vbCrLf & _
                              strMessageMemoryNG13 & vbCrLf & _
                              strMessageMemoryNG14, _
                              strMsgboxTitleWarning, _
                              MessageBoxButtons.OK)
            Exit Sub
        End If
        ' DialogResult is set before Close so the caller sees OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        UnitDataN("displayParameter") = 0 'Moved to Measure Reg data setup screen

        Me.Close()

    End Sub

    ''' <summary>
    ''' Only the dialog result is set here; this handler changes no UnitDataN entries.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' Ignored until the load handler finishes, so any tab change raised during setup moves no
    ''' controls.
    ''' </summary>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        If bInit = False Then
            Exit Sub
        End If

        '-- OK/Cancel ボタンの移動
        Dim selIndex As Integer
        selIndex = tcNormal.SelectedIndex
        ' SelectedIndex is -1 when no page is selected. Adding a control that already has a parent
        ' moves it, so one set of buttons and one image window follow the active page.
        If (selIndex >= 0) Then
            tcNormal.TabPages(selIndex).Controls.Add(btnOK)
            tcNormal.TabPages(selIndex).Controls.Add(btnCancel)
            tcNormal.TabPages(selIndex).Controls.Add(imgMain)
            tcNormal.TabPages(selIndex).Controls.Add(imgMainToolStrip)
        End If

        Select Case selIndex
            Case 0
                ' Page 0 sets up the figure control for model registration: up to 8 figures,
                ' figure data index 0, placed below the page's other controls.
                tcNormal.TabPages(selIndex).Controls.Add(figsetSetting)
                figsetSetting.Location = New Point(13, 237)
                figsetSetting.DeleteDisable = False
                figsetSetting.FigureMax = 8
                figsetSetting.DataIdentNum_Figure = 0
                figsetSetting.DataIdent = "ModelRegistAct"
                figsetSetting.UnregisteredMessage = "#Unregistered"
                figsetSetting.OrNotEnabled = True

                '登録可否制御
                If btnModelDisp.Text = GetText("ModelDispEnd") Then
                    'モデル表示（終了）のとき
                    figsetSetting.Enabled = False ' グレー表示
                Else
                    ' The figure control can only be edited while the display button does not show
                    ' its end text.
                    figsetSetting.Enabled = True  ' 通常表示
                    'モデル表示（開始）のとき
                End If

                ' With no model data, delete and display are disabled and the area caution is
                ' hidden; once data exists, both buttons become available again.
                Call UpdateMessage()
                If CheckExistModelData() = False Then
                    lblModelRegMes.Visible = True
                    btnDel.Enabled = False
                    btnModelDisp.Enabled = False
                    lblAreaCautionMes.Visible = False
                Else
                    lblModelRegMes.Visible = False
                    btnDel.Enabled = True
                    btnModelDisp.Enabled = True
                End If
                ' With registered figures, subNo follows the display button: 20004 while it shows
                ' the end text, 10004 otherwise. With no figures it falls back to the common view.
                If figsetSetting.FigCount > 0 Then
                    '削除も可能になった時の処理
                    If btnModelDisp.Text = GetText("ModelDispEnd") Then
                        '表示（終了）のとき
                        imgMain.subNo = 20004 'モデル 通常
                    Else
                        '表示（開始）のとき
                        imgMain.subNo = 10004 'モデル選択
                    End If
                Else
                    imgMain.subNo = SUBNO_COMMON
                End If
            Case 1
                ' Page 1 reuses the same control for a single search-region figure at the top of
                ' the page. When no region is drawn it shows the full-screen text, and OR/NOT is
                ' turned off.
                tcNormal.TabPages(selIndex).Controls.Add(figsetSetting)
                figsetSetting.Location = New Point(13, 15)
                figsetSetting.DeleteDisable = False
                figsetSetting.FigureMax = 1
                figsetSetting.DataIdentNum_Figure = 1
                figsetSetting.DataIdent = "areaFigure"
                figsetSetting.UnregisteredMessage = "#FullScreen"
                figsetSetting.Enabled = True
                figsetSetting.CautionMessage = ""
                figsetSetting.OrNotEnabled = False
                imgMain.subNo = SUBNO_COMMON_REGION
            Case 2
                ' Changing to this page resets displayParameter, as OK does.
                UnitDataN("displayParameter") = 0 'Moved to Measure Reg data setup screen
                imgMain.subNo = SUBNO_COMMON_DETECTPOS
            Case 3
                imgMain.subNo = SUBNO_COMMON_REFERENCEPOS
            Case 4
                ' Pages 4 and 5 leave the choice of subNo to SetSubNo, passing the page index.
                SetSubNo(selIndex) '表示タブ
            Case 5
                SetSubNo(selIndex) '結果表示タブ
            Case Else
                ' Any other index, including -1, falls back to the region view.
                imgMain.subNo = SUBNO_COMMON_REGION
        End Select

        ' Redraws the image window so that the subNo chosen above takes effect.
        imgMain.Refresh()
    End Sub

#Region " InitControl メソッド (Object にテキストを登録)"
    ''' <summary>
    ''' Reads the camera format and size into unit data, sets value limits, fills captions from text
    ''' keys, and shows the detection group that matches detSettingType.
    ''' </summary>
    Private Sub InitControl()

        Dim bColor As Boolean = False

        'モノクロ用
        UnitDataN("cameraColor") = GetImageFormat(0)
        ' A format of 2 counts as colour and widens the deviation limit to 0–221; any other format
        ' gets 0–127.
        If GetImageFormat(0) = 2 Then   'Color
            bColor = True
            limDeviation.MaxValue = 221
            limDeviation.MinValue = 0
        Else
            limDeviation.MaxValue = 127
            limDeviation.MinValue = 0
        End If

        ' Captions come from GetText keys; the same key is reused where labels on both judge
        ' panels show the same text.
        Me.rdoDo.Text = GetText("Do") '"する"
        Me.rdoUndo.Text = GetText("DoNot") '"しない"
        '移動先のテキスト
        Me.grpTotalJudge.TitleText = GetText("Reflect") '"反映"
        Me.TabPage2.Text = GetText("OutputParam") '"出力パラメータ"

        Me.lblSerchX.Text = GetText("SearchX") '"サーチＸ"
        Me.lblSerchY.Text = GetText("SearchY") '"サーチＹ"
        Me.lblSerchAngle.Text = GetText("SearchAngle") '"サーチ角度"
        Me.lblCorrelation.Text = GetText("Correlation") '"相関値"
        Me.lblDeviation.Text = GetText("Deviation") '"乖離度"
        Me.lblCount.Text = GetText("Count") '"個数"

        Me.grpJudgeCondition.TitleText = GetText("JudgeCond") '"判定条件"

        '-- 項目移動のため、タブテキストの上書きにて取得
        Me.TabPage1.Text = GetText("MessureParam") '"計 測"

        Me.grpPos.TitleText = GetText("DetectionCood") '"検出座標軸設定"
        Me.tabMenu3.Text = GetText("DetectionPoint") '"検出点設定"

        Me.grpRefPos.TitleText = GetText("RefCoordSet") '"基準点座標軸設定"
        Me.btnMeasureRef.Text = GetText("MeasureRef") '"基準点検査"
        Me.TabPage3.Text = GetText("RefPos") '"基準点設定"

        Me.tabMenu2.Text = GetText("RegionSet") '"領域設定"
        Me.btnOK.Text = GetText("OK") '"ＯＫ"
        Me.btnCancel.Text = GetText("Cancel") '"キャンセル"

        Me.tabMenu1.Text = GetText("ModelRegist") '"モデル登録"
        Me.btnModelDisp.Text = GetText("ModelDisp") '"モデル表示"
        Me.btnReRegist.Text = GetText("ModelReregist") '"モデル再登録"
        Me.grpTurn1.TitleText = GetText("Rotation") '"回転"
        Me.lblTurnRange1.Text = GetText("RotationAngle") '"回転角度"
        Me.chkSerch.Text = GetText("Robust") '"ロバスト"
        Me.chkSubPic.Text = GetText("SubPix") '"サブピクセル"

        Me.lblSeido1.Text = GetText("Precision") '"精度"
        Me.lblHighSpeed1.Text = GetText("HighSp") '"高速"
        Me.lblHighSpeed1A.Text = GetText("HighSp") '"高速"
        Me.lblHighSeido1.Text = GetText("HighPrecision") '"高精度"
        Me.lblAntei1.Text = GetText("Stability") '"安定"
        Me.lblStab.Text = GetText("Stab") ' 没
        Me.lblCandidateLv.Text = GetText("CandidateLv") '"候補レベル"
        Me.chkMakeModel.Text = GetText("MakeModel") '"モデルを登録する"
        Me.lblMeassurement.Text = GetText("MeasureMsg") '"この位置を計測するには、"
        Me.btnMeassure.Text = GetText("Measure") '"実行"
        Me.lblChopAngle.Text = GetText("ChoppingAngle") '"切り出し角度"
        Me.grpPanelPage1.TitleText = GetText("ModelParam") '"モデル検出パラメータ"
        Me.grpPanelPage2.TitleText = GetText("SeparateModelParam") 'セパレート領域モデルパラメータ
        Me.GroupPanel2.TitleText = GetText("MeasureCond") '"計測条件"
        Me.grpImageRegist.TitleText = GetText("ModelRegImage") '"モデル登録画像"

        Me.lblModelRegMes.Text = GetText("ModelNoSaveMessage")
        Me.btnDel.Text = GetText("Del")

        Me.lblDivisionNumberX.Text = GetText("DivisionNumberX")
        Me.lblDivisionNumberY.Text = GetText("DivisionNumberY")
        Me.chkPlainAreaInspection.Text = GetText("PlainAreaInspection")
        Me.btnClearNotArea.Text = GetText("ClearNotArea")
        Me.btnSensitiveModelSetting.Text = GetText("SensitiveModelSetting")
        Me.btnReturn.Text = GetText("Return")
        Me.grpSeparateArea.TitleText = GetText("SeparateAreaSetting")

        Me.lblRegionMargin.Text = GetText("RegionMargin")
        Me.grpDisplaySetting.TitleText = GetText("DisplaySetting")
        Me.lblDisplayKind.Text = GetText("DisplayKind")
        Me.rdoPosition.Text = GetText("MeasurePosition")
        Me.rdoCorrelation.Text = GetText("CorrelationVal")
        Me.rdoDeviation.Text = GetText("DeviationVal")
        Me.rdoAreaNum.Text = GetText("AreaNumber")

        Me.MenuItemTitle.Text = GetText("AREA")
        Me.MenuItemDeviation.Text = GetText("DEVIATION")
        Me.MenuItemSearch.Text = GetText("SEARCH")
        Me.MenuItemColorData.Text = GetText("COLORDATA")
        Me.MenuItemOFF.Text = GetText("DISABLED")

        ' 判定条件
        Me.lblSeido2.Text = GetText("Precision") '"精度"
        Me.lblHighSpeed2.Text = GetText("HighSp") '"高速"
        Me.lblHighSpeed2A.Text = GetText("HighSp") '"高速"
        Me.lblHighSeido2.Text = GetText("HighPrecision") '"高精度"
        Me.lblAntei2.Text = GetText("Stability") '"安定"
        Me.lblStab2.Text = GetText("Stab") '"没"

        ' 出力パラメータ
        Me.lblAreaCautionMes.Text = GetText("Message4") '"※有効判定条件が画面に一つも表示されていません"
        Me.grpOutputPosition.TitleText = GetText("OutputPostionSetting") '"位置決め出力設定"
        Me.lblMeasurePos.Text = GetText("OutputMeasure") '"計測位置を出力する"
        Me.lblSubregionPos.Text = GetText("OutputDiv") '"分割数を出力する"
        Me.rdoDisp1.Text = GetText("Disp") '"表示"
        Me.rdoNotDisp1.Text = GetText("NotDisp") '"非表示"
        Me.rdoDisp2.Text = GetText("Disp") '"表示"
        Me.rdoNotDisp2.Text = GetText("NotDisp") '"非表示"
        Me.chkDisableKeep.Text = GetText("DisableKeep") '無効判定後ホールド

        '画面位置
        Me.grpPanelPage1.Location = New Point(13, 5)
        Me.grpPanelPage2.Location = New Point(13, 5)

        '値設定制限の最大値を設定
        Me.limTurnRange1.MaxValue = 180
        Me.limTurnRange1.MinValue = -180
        Me.limSerchX.MaxValue = 99999.9999
        Me.limSerchX.MinValue = -99999.9999
        Me.limSerchY.MaxValue = 99999.9999
        Me.limSerchY.MinValue = -99999.9999
        Me.limSerchAngle.MaxValue = 180
        Me.limSerchAngle.MinValue = -180

        Me.coorsetpos.CalibrationModeSupport = True
        Me.coorsetpos.ScrollModeSupport = True

        figsetSetting.FigureMax = 8

        '画像の大きさを取得
        Dim width As Integer
        Dim height As Integer
        '画像の大きさを取得
        If (GetImageSize(0, width, height) = 0) Then
            UnitDataN("cameraWidth") = width
            UnitDataN("cameraHeight") = height

            'ユニットデータ計算
            If bColor = True And width = 640 And height = 480 Then
                bColorVGA = True
            End If
        Else
            'エラーの時暫定で解像度を設定
            width = 640
            height = 480
            UnitDataN("cameraWidth") = width
            UnitDataN("cameraHeight") = height
        End If

        ' Re-registration starts disabled; this file never enables it.
        btnReRegist.Enabled = False

        ucbRefUnit.NothingString = GetText("Nothing")
        ucbDetUnit.NothingString = GetText("Nothing")

        '直線呼び出しモードのコード追加
        Call RefreshRefControl()

        '検出座標設定
        If UnitDataN("detSettingType") = 0 Then
            Me.grpPos.Visible = True
            Me.grpDetUnit.Visible = False
        Else
            Me.grpPos.Visible = False
            Me.grpDetUnit.Visible = True
        End If

        '基準点ユニットNo設定
        Me.ucbRefUnit.ItemNo = UnitDataN("refUnitNo")

        '検出点ユニットNo設定
        Me.ucbDetUnit.ItemNo = UnitDataN("detUnitNo")

        ' Runs after both unit combo boxes have their numbers, so the reference result reflects
        ' the stored refUnitNo.
        Call RefreshReferenceResult()

        'メッセージ表示
        Call UpdateMessage()

    End Sub
#End Region

    ''' <summary>
    ''' Copies stored values into the result labels and model controls. It always returns 0.
    ''' </summary>
    Public Overrides Function UpdateTargetData() As Integer

        ' Only a rotation value of exactly 1 ticks the box and enables the rotation group; any
        ' other value disables it.
        If CInt(UnitDataN("rotation")) = 1 Then
            chkTurn1.Checked = True
            grpTurn1.Enabled = True
        Else
            chkTurn1.Checked = False
            grpTurn1.Enabled = False
        End If

        ' Values are shown with four decimals and the count as a whole number; for example, a
        ' correlation of 0.5 shows as "0.5000".
        lblSoukanVal.Text = Format(UnitDataN("correlation"), "0.0000")
        lblSerchXVal.Text = Format(UnitDataN("searchPositionX"), "0.0000")
        lblSerchYVal.Text = Format(UnitDataN("searchPositionY"), "0.0000")
        lblSerchAngleVal.Text = Format(UnitDataN("angle"), "0.0000")
        lblDeviationVal.Text = Format(UnitDataN("deviation"), "0.0000")
        lblCountVal.Text = Format(UnitDataN("count"), "0")

        Dim figNo() As Integer = New Integer() {0}
        figsetSetting.GetFigureData(figNo)

        Dim bEditMode As Boolean = True, intDisableAreaCount As Integer

        If bEditMode = False Then

            '測定モデルが表示されているか
            If figNo(0) <> 4 Then
                '図形情報の中でDisableAreaがなければ、メッセージを表示
                intDisableAreaCount = UnitDataN("DisableAreaCount")
                If intDisableAreaCount = 0 Then
                    lblAreaCautionMes.Visible = True
                Else
                    lblAreaCautionMes.Visible = False
                End If

            Else
                lblAreaCautionMes.Visible = False
            End If

        End If

        ' Model controls are refreshed only when dispimagekind is not 1 and the model page is
        ' showing.
        If UnitDataN("dispimagekind") <> 1 Then
            If tcNormal.SelectedIndex = 0 Then
                If CheckExistModelData() = False Then
                    lblModelRegMes.Visible = True
                    btnDel.Enabled = False
                    btnModelDisp.Enabled = False
                    imgMain.subNo = SUBNO_COMMON
                Else
                    lblModelRegMes.Visible = False
                    btnDel.Enabled = True
                    btnModelDisp.Enabled = True
                    imgMain.subNo = 10004
                End If

                '削除が可能な時
                Dim FigureKind As Integer
                Dim FigureData() As Integer = New Integer() {0}
                ' The subNo set above is overwritten here. If any of the upper 16 bits of figure
                ' 0's first data word is set, subNo becomes 10004, otherwise the common view. For
                ' example, &H00010000 gives 10004, while &H0000FFFF gives the common view.
                GetUnitFigure(0, FigureKind, FigureData)
                If FigureData(0) And &HFFFF0000 Then
                    imgMain.subNo = 10004
                Else
                    imgMain.subNo = SUBNO_COMMON
                End If
                ' Invalidate queues a repaint so the new subNo is drawn.
                imgMain.Invalidate()
            End If

        End If

        'メッセージ表示
        If tcNormal.SelectedIndex = 0 Then
            ' The message is refreshed only while the model page is showing.
            Call UpdateMessage()
        End If

        Return 0

    End Function

    ''' <summary>
    ''' After setup, any change to the rotation range puts a caution on the figure control, using
    ''' the Message1 text.
    ''' </summary>
    Private Sub limTurnRange_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles limTurnRange1.ValueChanged
        If bInit = False Then
            Exit Sub
        End If

        figsetSetting.CautionMessage = GetText("Message1")
        ' 図形設定コントロール
        figsetSetting.Caution()

    End Sub

    Private Sub chkSubPic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSubPic.CheckStateChanged
        If bInit = False Then
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Cancelling a figure on the model page restores the make-model check box from bModelReg; on
    ''' other pages nothing happens.
    ''' </summary>
    Private Sub figsetSetting_FigureCanceled(ByVal sender As Object, ByVal e As System.EventArgs) Handles figsetSetting.FigureCanceled

        'タブごとのOK/Cancelボタンやタブによって操作可能/不能に設定されるControl
        '登録タブ
        Select Case tcNormal.SelectedIndex
            Case 0
                chkMakeModel.Checked = bModelReg
        End Select

    End Sub

End Class
