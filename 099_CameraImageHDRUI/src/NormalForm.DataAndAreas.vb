' Loads one camera's stored settings into the form's controls, refreshes them on data updates, and
' runs the area-figure editing flow across the tab pages. Changing the camera list first saves the
' current zoom under the previous camera number, writes the new number to unit data, then calls
' DataLoad and the other display setters, and finally restores that camera's zoom. A camera-model
' change re-runs the same camera-change handler with bIsCameraModelChanging set, so the model
' selector is not reinitialised. The single figSetArea control is moved into a tab's figure panel
' when area setting starts. Its ModeChanged handler switches between drawing state and the
' end-of-edit restore done by figSetArea_EditFinished.
Imports FZ_FormBase
Imports FZ_CustomControl
Imports CameraImageSupport
Imports CameraImageFHV_Support


Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "データロード時の処理"

    'データロード処理（追加処理）
    Private Sub DataLoad()

        ' All load steps share this one Try; an exception at any step ends the load there and is
        ' absorbed by the empty Catch, so controls after that step keep their previous contents.
        Try
            ' SetUnitFigure takes an array, so the single value UNIT_NUM_LINE is wrapped in a
            ' one-element array and stored as figure 0.
            Dim cNo(0) As Integer
            cNo(0) = UNIT_NUM_LINE
            SetUnitFigure(0, cNo)

            Dim dt() As String

            'カメラ設定の表示制御---CUI-56対応
            Select Case iMachineKind
                ' Exactly one camera-setting control is loaded: kind 1 uses the analog control,
                ' kind 2 the IEEE1394 control, and every other value uses the digital control with
                ' its shutter speed hidden before loading.
                Case 1
                    ctrlCameraSettingAnalog.DataLoad(iCameraNo)
                Case 2
                    ctrlCameraSettingIEEE1394.DataLoad(iCameraNo)
                Case Else
                    ctrlCameraSettingDigital.HideShutterSpeed()
                    ctrlCameraSettingDigital.DataLoad(iCameraNo, True)
            End Select

            ' When actMode is negative, the type, serial and focus items are hidden and the three
            ' model combos are filled and stacked instead; otherwise the three combos are hidden.
            Me.grpSelectSet.Visible = False

            'cmbCameraModel/cmbInternalLightModel/cmbLensModelの処理
            If actMode < 0 Then
                Me.CameraType.Visible = False
                Me.lblCameraSerial.Visible = False
                Me.LightTypeIn.Visible = False
                Me.LightSerialIn.Visible = False
                Me.FocusType.Visible = False
                Me.FocusNonCont.Visible = False
                Me.FocusSerial.Visible = False

                'cmbCameraModelの設定
                dt = Split(UnitDataS("cameraModel" & iCameraNo), ",")
                ' Unit keys take the camera number as a suffix, so camera 2 reads "cameraModel2";
                ' only the text before the first comma is shown.
                cmbCameraModel.Text = dt(0)
                cmbCameraModel.Refresh()

                'cmbInternalLightModelの設定
                Dim tmpStr As String = UnitDataS("internalLightModelInfo" & iCameraNo)
                dt = Nothing
                dt = Split(tmpStr, ",")
                cmbInternalLightModel.Text = dt(0)
                cmbInternalLightModel.Refresh()

                'cmbLensModelの設定
                tmpStr = UnitDataS("lensModelInfo" & iCameraNo)
                dt = Nothing
                dt = Split(tmpStr, ",")
                cmbLensModel.Text = dt(0)
                cmbLensModel.Refresh()

                ' The three group boxes share the same X, width and height and are stacked without
                ' gaps: with height 50 they land at Y 10, 60 and 110, each with its label at X 20
                ' and its combo at X 150, both at Y 20.
                Dim FormPosiX As Integer = 10       'X座標
                Dim FormPosiY As Integer = 10       'Y座標
                Dim FormSizeW As Integer = 340      'フォームの幅
                Dim FormSizeH As Integer = 50       'フォームの高さ
                Dim ComboX As Integer = 150         'コンボボックスのX座標
                Dim LabelPosX As Integer = 20       'ラベルのX座標
                Dim BaseY As Integer = 20           'Y座標基点

                Me.grpCameraModelSetFHV.Bounds = New Rectangle(FormPosiX, FormPosiY, FormSizeW, FormSizeH)
                Me.cmbCameraModel.Location = New Point(ComboX, BaseY)
                Me.LabelEx8.Location = New Point(LabelPosX, BaseY)
                ' Advancing Y by one group height puts the next group directly under this one.
                FormPosiY += FormSizeH

                Me.grpLightModelSet.Bounds = New Rectangle(FormPosiX, FormPosiY, FormSizeW, FormSizeH)
                Me.cmbInternalLightModel.Location = New Point(ComboX, BaseY)
                Me.LabelEx7.Location = New Point(LabelPosX, BaseY)
                FormPosiY += FormSizeH

                Me.grpFocusModelSet.Bounds = New Rectangle(FormPosiX, FormPosiY, FormSizeW, FormSizeH)
                Me.cmbLensModel.Location = New Point(ComboX, BaseY)
                Me.FocusTitel.Location = New Point(LabelPosX, BaseY)

            Else
                Me.cmbCameraModel.Visible = False
                Me.cmbInternalLightModel.Visible = False
                Me.cmbLensModel.Visible = False
            End If

            ' lightMode 0 takes the outside light's type name and any other value takes the
            ' internal light's name; the name is cached per camera in lightTypeName.
            lightMode = UnitDataN("lightMode" & iCameraNo.ToString())
            If lightMode = 0 Then
                lightTypeName(iCameraNo) = GetOutsideLightTypeName(iCameraNo)
            Else
                lightTypeName(iCameraNo) = GetInternalLightTypeName(iCameraNo)
            End If

            ' Exactly one of the three light-setting controls ends up visible and loaded.
            ' UpdateTargetData repeats this same selection, so the two copies must be changed
            ' together.
            Select Case lightTypeName(iCameraNo)
                Case "FHV-LTM-R", "FHV-LTM-W", "FHV-LTM-IR"
                    Me.ctrlLightSetting.Visible = False
                    Me.ctrlLightSettingLTMFull.Visible = False
                    Me.ctrlLightSettingLTMSingle.Visible = True
                    Me.ctrlLightSettingLTMSingle.DataLoad(iCameraNo, False)
                Case "FHV-LTM-MC"
                    Me.ctrlLightSetting.Visible = False
                    Me.ctrlLightSettingLTMFull.Visible = True
                    Me.ctrlLightSettingLTMSingle.Visible = False
                    Me.ctrlLightSettingLTMFull.DataLoad(iCameraNo, False)
                Case Else
                    ' For names not listed above, lightMode 1 still uses the Single control, and
                    ' only lightMode 0 uses the general control, which is loaded with True instead
                    ' of False.
                    If lightMode = 1 Then
                        Me.ctrlLightSetting.Visible = False
                        Me.ctrlLightSettingLTMFull.Visible = False
                        Me.ctrlLightSettingLTMSingle.Visible = True
                        Me.ctrlLightSettingLTMSingle.DataLoad(iCameraNo, False)
                    Else
                        Me.ctrlLightSetting.Visible = True
                        Me.ctrlLightSettingLTMFull.Visible = False
                        Me.ctrlLightSettingLTMSingle.Visible = False
                        Me.ctrlLightSetting.DataLoad(iCameraNo, True)
                    End If
            End Select

            Me.lbcLineBright.DataLoad(iCameraNo)

            ' This reads the camera-suffixed "checkLenz" key, but the camera-change handler then
            ' overwrites iLenzkind with the unsuffixed key after DataLoad returns.
            iLenzkind = UnitDataN("checkLenz" & iCameraNo)

            'ホワイトバランス
            dt = Split(UnitDataS("whiteBalance" & iCameraNo), ",")
            ' The sliders change only when exactly three fields are present. For example,
            ' "1.0,0.9,1.2" sets red 1.0, green 0.9 and blue 1.2; any other count leaves the
            ' previous slider values. Parsing uses ci, so the decimal separator follows that
            ' culture and not the current one.
            If dt.Length = 3 Then  '3値なら更新
                sldRed.Measurement = Double.Parse(dt(0), ci)
                sldGreen.Measurement = Double.Parse(dt(1), ci)
                sldBlue.Measurement = Double.Parse(dt(2), ci)
            End If

            '2011/4/16　レンズ情報の設定
            Me.ctrLensSetting.DataLoad(iCameraNo, ITEM_NAME)

            'チェック済のトレジャー画像CheckBoxの設定
            GetChkTrasfarImage()

            ' The calibration group always starts in point-specification mode: the point list,
            ' delete button and memo are shown, and the point, origin and multiplier inputs are
            ' hidden.
            rdoPoint.Checked = True
            grpPointSet.TitleText = GetText("PointAppointment")

            lblPintMemo.Visible = True
            btnDelete.Visible = True
            lstPointSet.Visible = True

            lblPoint.Visible = False
            lblOriginPoint.Visible = False
            lblBai.Visible = False
            cmbPoint.Visible = False
            cmbOriginPoint.Visible = False
            numBai.Visible = False

            UpdateCalibPara()

            ' The same DataIdent is assigned to every calibration button, combo, numeric input and
            ' radio button on each load, after UpdateCalibPara has run.
            btnRegion.DataIdent = "calibParameter"
            btnSampling.DataIdent = "calibParameter"
            btnModel.DataIdent = "calibParameter"
            cmbOriginPoint.DataIdent = "calibParameter"
            cmbPoint.DataIdent = "calibParameter"
            btnEdit.DataIdent = "calibParameter"
            btnMakeCalib.DataIdent = "calibParameter"
            btnDelete.DataIdent = "calibParameter"
            numBai.DataIdent = "calibParameter"
            rdoVal.DataIdent = "calibParameter"
            rdoPoint.DataIdent = "calibParameter"
            rdoSampling.DataIdent = "calibParameter"

        Catch ex As Exception

        End Try
    End Sub

#End Region

#Region "データ更新時の処理"

    ''' <summary>
    ''' Reloads the camera, light, lens, model-combo and calibration displays while _updateFlag is
    ''' 1, then clears the flag. Unlike DataLoad, it does not touch white balance, layout or
    ''' visibility of the model items, and it has no Try. With no Return statement, the Integer
    ''' result is always the default 0.
    ''' </summary>
    Public Overrides Function UpdateTargetData() As Integer
        _updateFlag = 1

        'カメラ設定の表示制御---CUI-56対応
        Select Case iMachineKind
            Case 1
                ctrlCameraSettingAnalog.DataLoad(iCameraNo)
            Case 2
                ctrlCameraSettingIEEE1394.DataLoad(iCameraNo)
            Case Else
                ctrlCameraSettingDigital.HideShutterSpeed()
                ctrlCameraSettingDigital.DataLoad(iCameraNo, True)
        End Select

        ' Same light-type selection as in DataLoad; keep both in step.
        lightMode = UnitDataN("lightMode" & iCameraNo.ToString())
        If lightMode = 0 Then
            lightTypeName(iCameraNo) = GetOutsideLightTypeName(iCameraNo)
        Else
            lightTypeName(iCameraNo) = GetInternalLightTypeName(iCameraNo)
        End If

        Select Case lightTypeName(iCameraNo)
            Case "FHV-LTM-R", "FHV-LTM-W", "FHV-LTM-IR"
                Me.ctrlLightSetting.Visible = False
                Me.ctrlLightSettingLTMFull.Visible = False
                Me.ctrlLightSettingLTMSingle.Visible = True
                Me.ctrlLightSettingLTMSingle.DataLoad(iCameraNo, False)
            Case "FHV-LTM-MC"
                Me.ctrlLightSetting.Visible = False
                Me.ctrlLightSettingLTMFull.Visible = True
                Me.ctrlLightSettingLTMSingle.Visible = False
                Me.ctrlLightSettingLTMFull.DataLoad(iCameraNo, False)
            Case Else
                If lightMode = 1 Then
                    Me.ctrlLightSetting.Visible = False
                    Me.ctrlLightSettingLTMFull.Visible = False
                    Me.ctrlLightSettingLTMSingle.Visible = True
                    Me.ctrlLightSettingLTMSingle.DataLoad(iCameraNo, False)
                Else
                    Me.ctrlLightSetting.Visible = True
                    Me.ctrlLightSettingLTMFull.Visible = False
                    Me.ctrlLightSettingLTMSingle.Visible = False
                    Me.ctrlLightSetting.DataLoad(iCameraNo, True)
                End If
        End Select

        '2011/4/16　レンズ情報の設定
        Me.ctrLensSetting.DataLoad(iCameraNo, ITEM_NAME)

        '置き換え後のcmbCameraModel.Textをセットする
        If actMode < 0 Then
            Dim dt() As String
            'cmbCameraModelの設定
            dt = Split(UnitDataS("cameraModel" & iCameraNo), ",")
            cmbCameraModel.Text = dt(0)
            cmbCameraModel.Refresh()

            'cmbInternalLightModelの設定
            Dim tmpStr As String = UnitDataS("internalLightModelInfo" & iCameraNo)
            dt = Nothing
            dt = Split(tmpStr, ",")
            cmbInternalLightModel.Text = dt(0)
            cmbInternalLightModel.Refresh()

            'cmbLensModelの設定
            tmpStr = UnitDataS("lensModelInfo" & iCameraNo)
            dt = Nothing
            dt = Split(tmpStr, ",")
            cmbLensModel.Text = dt(0)
            cmbLensModel.Refresh()
        End If

        UpdateCalibPara()

        _updateFlag = 0
    End Function


    'Tabの使用によって追加
    Private Sub ChangeTabDispay()
        Dim iCameraNoF As Integer = UnitDataN("cameraNo")

        ' Tags of pages 0, 3, 4 and 5 are reset on each camera change, so a "NODISP" left over
        ' from a previous camera is cleared before page 4 is re-evaluated.
        tcNormal2.TabPages(0).Tag = ""   '創意工夫ボタンの表示制御
        tcNormal2.TabPages(3).Tag = ""   '創意工夫ボタンの表示制御
        tcNormal2.TabPages(4).Tag = ""   '創意工夫ボタンの表示制御
        tcNormal2.TabPages(5).Tag = ""   '創意工夫ボタンの表示制御

        'ホワイトバランス調整、補色結合、カラーキャリブレーション使用ならカラータブに移る
        Dim colorMode = False  'カラー使用ならTrue
        ' The first "/"-separated group of _whiteBalance is split on commas, and its fourth field
        ' is compared as text with "0.000". For example, "1.000,1.000,1.000,0.250/..." turns
        ' colour mode on. Any other spelling of zero, such as "0", also counts as colour. A
        ' non-empty value needs at least four fields in that group, or the indexing throws.
        Dim wb = UnitDataS("_whiteBalance")
        If wb <> "" Then
            'ホワイトバランスAのオフセット値取得
            Dim dt = wb.Split("/")
            Dim offSet = dt(0).Split(",")
            If offSet(3) <> "0.000" Then
                colorMode = True
            End If
        End If

        If colorMode = False Then
            tcNormal2.TabPages(4).Tag = "NODISP"
        End If

        ' The tab control is assigned to the toolbar only after all page tags are final.
        tsbNormal2.TabControl = tcNormal2
    End Sub

#End Region

#Region "領域設定の処理"

    '.Net2010　領域設定タブに移動
    '領域設定/選択エリア変更/() ボタンクリック処理
    Private Sub btnAdjustArea_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdjustArea.Click

        ' Figure number 2 is the brightness-adjustment area. Deletion is blocked, and the
        ' brightness panel is hidden while editing; figSetArea_EditFinished shows it again when
        ' tab 2 is selected.
        Me.figSetArea.DataIdentNum_Figure = 2 '領域設定/明るさ調整/選択エリア変更図形番号
        Me.figSetArea.DeleteDisable = True
        Me.figSetArea.SwitchEditMode()
        Me.figSetArea.Visible = True

        Me.grppnlAdjustBright.Visible = False

    End Sub

    '明るさ自動調整ボタンクリック処理
    Private Sub btnAutoBright_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoBright.Click

        Dim brAve As Double = UnitDataN("AutoBrightAll")    '明るさ平均
        Dim minBr As Double = UnitDataN("minBright")        '明るさ最小
        Dim maxBr As Double = UnitDataN("maxBright")        '明るさ最大

        ' The order of the two assignments depends on the new range, so the low value never passes
        ' the upper value between them. For example, with a current range of 10–50 and a new range
        ' of 80–120, the upper value becomes 120 before the lower becomes 80.
        If minBr > lmtBrightRange.UppValue Then
            lmtBrightRange.UppValue = maxBr
            lmtBrightRange.LowValue = minBr
        Else
            lmtBrightRange.LowValue = minBr
            lmtBrightRange.UppValue = maxBr
        End If

    End Sub

    '明るさ調整自動調整ボタンクリック処理
    Private Sub btnAutoAdjust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoAdjust.Click

        Dim brAverage As Double = UnitDataN("AutoAdjust")   '移動平均輝度
        Dim bright As Double = UnitDataN("brightAverage")   '平均輝度

        ' Only the brightAverage value reaches the control.
        numBrightAverage.Value = bright

    End Sub

#End Region

#Region "カメラリストを変更したときの処理"

    'カメラリストを変更したときの処理
    Private Sub cmbCameraNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCameraNo.SelectedIndexChanged
        ' prevCameraNo still holds the camera being left, so the image zoom and origin are saved
        ' under that number before the new number is read. The bounds check keeps the per-camera
        ' arrays inside maxCameraCount.
        Dim afterCameraNo As Integer = prevCameraNo

        '2019.09.25　カメラ番号0から1に変えた場合になぜか0の状態でも1のように扱ってしまう
        '原因はわからない。ifで個別に指定して処理する
        If afterCameraNo >= 0 And afterCameraNo < maxCameraCount Then
            magnification(afterCameraNo) = imgMain.GetMagnification
            pointOrigin(afterCameraNo) = imgMain.origin
            bSetMagnification(afterCameraNo) = True
        End If

        ' The new number is written to unit data and read back before DataLoad, because every load
        ' step builds its unit keys from iCameraNo.
        UnitDataN("cameraNo") = CInt(cmbCameraNo.SelectedValue)
        iCameraNo = CInt(UnitDataN("cameraNo"))
        DispCommonParam()
        ImageUpdate()
        Call DataLoad()
        setRadCombineEnable()
        imgMain.Refresh()
        imgHistgram.Refresh()

        '.Net2010　明るさ設定/カメラ格納位置変更
        '.Net2010　_whiteBalance　がnoteのホワイトバランスオフセットA値に対応
        '処理追加
        'タブページの表示設定
        ChangeTabDispay()

        ' Reads the unsuffixed "checkLenz" key after DataLoad, replacing the value DataLoad
        ' stored.
        iLenzkind = UnitDataN("checkLenz")
        InitLenz()
        setWhiteBalanceLimit()
        ' Receives the list index, not SelectedValue; that index restores the zoom and becomes the
        ' new prevCameraNo.
        SelectedCameraChanged(cmbCameraNo.SelectedIndex)
        '.Net2010　デバッグをして初めて気づいた
        Dim adjDmy = UnitDataN("SetupBrightAdjustArea")

        ' The flag is set while the model-change handler drives this method, so the selector that
        ' raised that event is not reinitialised inside its own event.
        If bIsCameraModelChanging = False Then
            ctlCameraModelSelect0.InitControl(Me, Integer.MinValue)
        End If

    End Sub

#End Region

#Region "カラー抽出処理"

    '// カラー抽出処理

    Private Sub colSet_ColorExtracted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles colSet.ColorExtracted
        ' The extracted colour is stored as unit figure UNIT_NUM_COLORSET. Through display is
        ' turned off while the brightness values are read, and it is always turned back on at the
        ' end, whatever its earlier state.
        Dim colSetCtrl As ColorSetControl = CType(sender, ColorSetControl)
        Dim lblCol(0) As Integer
        colSetCtrl.GetFigureColor(lblCol)
        SetUnitFigure(UNIT_NUM_COLORSET, lblCol)

        'スルー表示の解除
        imgMain.throughDisp = False

        Dim autoBright As Double = UnitDataN("AutoBright")

        Dim brMin As Double = UnitDataN("minBright") '明るさ最小
        Dim brMax As Double = UnitDataN("maxBright") '明るさ最大


        ' Same ordering as in btnAutoBright_Click, so the low value never passes the upper value
        ' between the two assignments.
        If brMin > lmtBrightRange.UppValue Then
            lmtBrightRange.UppValue = brMax
            lmtBrightRange.LowValue = brMin
        Else
            lmtBrightRange.LowValue = brMin
            lmtBrightRange.UppValue = brMax
        End If

        Dim brAve As Double = UnitDataN("hcAveBright")     '明るさ仮平均
        Dim brRange As Double = UnitDataN("hcBrightRange") '明るさ幅

        '手動設定用に明るさ仮平均と明るさ幅の取得
        sldHCBrightAve.Measurement = brAve
        sldHCBrightRange.Measurement = brRange

        'スルー表示
        imgMain.throughDisp = True

    End Sub


#End Region

#Region "明るさ設定処理"


    '.Net2010  明るさ設定/カメラ格納位置変更
    '.Net2010  highContrastModeがRadioボタンに対応
    '処理追加

    Private Sub setModePanelVisible()
        ' highContrastMode 0 shows the HDR panel, and any other value shows the high-contrast
        ' panel. The choice follows the unit value, not the radio buttons themselves.
        If UnitDataN("highContrastMode") = 0.0 Then
            pnlHDRMode.Visible = True
            pnlHCMode.Visible = False
        Else
            pnlHDRMode.Visible = False
            pnlHCMode.Visible = True
        End If
    End Sub

    'モード設定（HDRモード/高コントラストモード）選択時処理
    Private Sub rdoHDRMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoHDRMode.CheckedChanged, rdoHCMode.CheckedChanged
        '.Net2010　明るさ設定/カメラ格納位置変更
        '.Net2010　highContrastModeがRadioボタンに対応
        '処理追加
        setModePanelVisible()

    End Sub

    '.Net2010　明るさ設定/カメラ格納位置変更
    '.Net2010　明るさ調整チェック有りで、明るさ調整に関わる項目を活性化するロジック追加

    Private Sub setAdjustEnable()
        ' adjustBright 0 disables all four brightness-adjustment controls, and any other value
        ' enables them.
        If UnitDataN("adjustBright") = 0.0 Then
            lmtAdjustBright.Enabled = False
            numBrightAverage.Enabled = False
            btnAutoAdjust.Enabled = False
            btnAdjustArea.Enabled = False
        Else
            lmtAdjustBright.Enabled = True
            numBrightAverage.Enabled = True
            btnAutoAdjust.Enabled = True
            btnAdjustArea.Enabled = True
        End If
    End Sub

    '明るさ調整チェック
    Private Sub chkBrightAdjust_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkBrightAdjust.CheckStateChanged
        setAdjustEnable()
    End Sub


    'チャネル合成モードのラジオボタンを設定する
    Private Sub setRadCombineEnable()
        ' Uses the same white-balance test as ChangeTabDispay to decide whether colour combining
        ' can be offered.
        Dim combineMode As Double = UnitDataN("combineMode") 'チャネル合成モード

        Dim hasColor = False
        Dim wb = UnitDataS("_whiteBalance")
        If wb <> "" Then
            Dim dt = wb.Split("/")
            Dim offSet = dt(0).Split(",")
            If offSet(3) <> "0.000" Then '色味のある設定
                hasColor = True
            End If
        End If

        If hasColor = False Then
            ' If colour combining (mode 1.0) is selected, the choice is switched to logarithmic
            ' before the colour button is disabled, so the disabled button is not left as the
            ' selection.
            If combineMode = 1.0 Then 'カラーが選択されていたら対数に変える
                radCombineLog.Checked = True
            End If
            radCombineColor.Enabled = False
            Exit Sub
        End If
        radCombineColor.Enabled = True
    End Sub

    'シャッター速度変更値の活性・非活性制御
    Private Sub setValShutterEnable()
        Dim setShutterNum As Double = UnitDataN("setShutterNum")

        ' setShutterNum 0 disables the shutter value input, and any other value enables it.
        If setShutterNum = 0.0 Then
            valShutterNum.Enabled = False
        Else
            valShutterNum.Enabled = True
        End If

    End Sub

    'シャッター速度変更チェック処理
    Private Sub chkShutterNum_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkShutterNum.CheckStateChanged

        setValShutterEnable()

    End Sub

#End Region

#Region " 機種選択エリアで機種が変わったら "

    Private Sub ctlCameraModelSelect_CameraModelChanged( _
            ByVal sender As CameraImageSupport.CameraModelSelectBox, _
            ByVal beforeCameraModel As CameraImageSupport.CameraModel, _
            ByVal afterCameraModel As CameraImageSupport.CameraModel) _
            Handles ctlCameraModelSelect0.CameraModelChanged

        ' A model of Nothing is stored as an empty string.
        Dim newCameraModel As String = ""
        If Not afterCameraModel Is Nothing Then
            newCameraModel = afterCameraModel.Model
        End If

        SetUnitData("cameraModel", newCameraModel)

        ' The camera-change handler is called directly with empty event arguments, so the current
        ' camera is reloaded with the new model. The flag is set only for that call.
        bIsCameraModelChanging = True
        cmbCameraNo_SelectedIndexChanged(cmbCameraNo, System.EventArgs.Empty)
        bIsCameraModelChanging = False

    End Sub

#End Region

#Region "チェック済のトレジャー画像保持用の処理"

    '// チェック済のトレジャー画像保持用
    Private Sub GetChkTrasfarImage()
        ' Copies the unit value "cameraMask" into iCameraMask.
        iCameraMask = UnitDataN("cameraMask")
    End Sub

#End Region

#Region "他のカメラ番号に変更した時及びシートデータ受信時のみ呼ばれる（ここがスルーのときはそれにしたがうと考えている）"
    '他のカメラ番号に変更した時及びシートデータ受信時のみ呼ばれる（ここがスルーのときはそれにしたがうと考えている）

    Private Sub SelectedCameraChanged(ByVal afterCameraNo As Integer)

        ' On a camera's first visit the image is fitted and the camera is marked. Later visits
        ' restore the magnification and origin saved by the camera-change handler. An out-of-range
        ' index changes nothing, not even prevCameraNo.
        If afterCameraNo >= 0 And afterCameraNo < maxCameraCount Then
            If bSetMagnification(afterCameraNo) = False Then
                imgMain.SetZoomFit()
                bSetMagnification(afterCameraNo) = True
            Else
                imgMain.magnification = magnification(afterCameraNo)
                imgMain.origin = pointOrigin(afterCameraNo)
            End If

            prevCameraNo = afterCameraNo
        End If

    End Sub

#End Region

#Region "領域設定/選択エリア変更による図形が書き換わった時"

    Private Sub figSetArea_FigureChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles figSetArea.FigureChanged, figSetArea.FigureCanceled
        '.Net2010　領域設定で設定
        'カメラ設定/明るさ調整/調整エリアのFigureSetの描画に設定
        If figSetArea.DataIdentNum_Figure = 0 Then
            CheckFigureRegister(0, figSetArea, GetText("FailedRegisterModel"))
        End If
    End Sub

    ''' <summary>
    ''' Not bound with Handles; figSetArea_ModeChanged calls it when editing ends. It returns before
    ''' initialisation, hides the figure, and shows the panels belonging to the selected tab.
    ''' </summary>
    Private Sub figSetArea_EditFinished(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If Not bInit Then
            Exit Sub
        End If

        Dim tabIndex = tcNormal2.SelectedIndex
        figSetArea.Visible = False

        If tabIndex = 3 Then
            Me.grppnlFigureSetC.Visible = False
            Me.grppnlImageSetC.Visible = True

        ElseIf tabIndex = 4 Then
            Me.grppnlFigureSetI.Visible = False
            Me.grppnlImageSetI.Visible = True

        ElseIf tabIndex = 6 Then
            Me.grppnlFigureSetF.Visible = False
            Me.grppnlImageSetF.Visible = True

        ElseIf tabIndex = 5 Then
            Me.GroupPanel6.Visible = True
            Me.grpCalib.Visible = True
            Me.grpPointSet.Visible = True
            ' In sampling mode the point list gets focus before CheckSamplingFase runs.
            ' operateSamplingNo is reset to 0 whichever radio button is selected.
            If rdoSampling.Checked Then '判定を入れる
                lstPointSet.Focus()

                CheckSamplingFase()
            End If

            UnitDataN("operateSamplingNo") = 0


        ElseIf tabIndex = 2 Then
            '明るさ調整エリア領域設定用パネルを再表示
            Me.grppnlAdjustBright.Visible = True
        End If

        ' Re-enables the toolbar and lens group that btnAreaSet_Click disabled.
        Me.tsbNormal2.Enabled = True   '領域設定確定後創意工夫ボタンを押せるように
        Me.grpLenSet3.Enabled = True
    End Sub

    ''' <summary>
    ''' Compares the figure being edited with registered unit figure figureNo. On any difference it
    ''' puts back the registered kind and data and shows the message.
    ''' </summary>
    Private Sub CheckFigureRegister(ByVal figureNo As Integer, ByRef figsetTarget As FigureSetControl, ByVal message As String)

        Dim figDataG(0) As Integer
        figsetTarget.GetFigureData(figDataG)

        Dim figureKind As Integer     '図形の種類
        Dim figureData(0) As Integer  '図形データ
        GetUnitFigure(figureNo, figureKind, figureData)

        '図形データ比較
        Dim figureDataComp As Boolean = True

        ' The low 16 bits of the first element hold a count, and the two figures must have equal
        ' counts before any element is compared.
        Dim figureDataCount1 As Integer = figDataG(0) And &HFFFF
        Dim figureDataCount2 As Integer = figureData(0) And &HFFFF

        If figureDataCount1 = figureDataCount2 Then
            ' Compares Ceiling(count / 4) elements. For example, a count of 10 gives Ceiling(2.5)
            ' = 3 elements (indices 0 to 2). A count of 0 gives -1, the loop does not run, and the
            ' figures count as equal.
            Dim intData1 As Integer = CType(Math.Ceiling(CType(figureDataCount2, Double) / 4), Integer) - 1

            For intCnt As Integer = 0 To intData1
                If figDataG(intCnt) <> figureData(intCnt) Then
                    figureDataComp = False
                    Exit For
                End If
            Next
        Else
            figureDataComp = False
        End If

        If Not figureDataComp Then
            figsetTarget.FigureKind = figureKind
            figsetTarget.SetFigureData(figureData)
            Call MessageDialog.Show(message, GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If

    End Sub

#End Region

#Region "領域選択/編集モード変更によるパネルの見え隠れ"

    Private Sub figSetArea_ModeChanged(ByVal sender As System.Object, ByVal e As FigEditModeEventArgs) Handles figSetArea.ModeChanged
        ' Entering drawing mode stops through display, disables view change, single shot and the
        ' toolbar, and attaches the main image window to the figure. Leaving it restores the
        ' panels, re-enables those controls, sets through display back to bMode and detaches the
        ' window.
        If e.Mode = FigEditMode.DrawingMode Then

            ChangeThroughDisp(False)
            Me.btnViewChange.Enabled = False
            Me.btn1Shot.Enabled = False

            Me.figSetArea.ImageWindow = imgMain

            imgMain.Refresh()
            imgHistgram.Refresh()

            tsbNormal2.Enabled = False
        Else
            figSetArea_EditFinished(sender, e)  '編集が終了したということなのでここで必要なパネルの復活
            Me.btnViewChange.Enabled = True
            Me.btn1Shot.Enabled = True

            ChangeThroughDisp(Me.bMode)

            figSetArea.ImageWindow = Nothing
            tsbNormal2.Enabled = True
        End If
    End Sub

#End Region

#Region "領域設定の各ボタンが押されたとき"

    ''' <summary>
    ''' Returns before initialisation. Adding figSetArea to a panel's Controls moves it out of its
    ''' previous parent, so the one figure control follows tab 3, 4 or 6. On other tabs the figure
    ''' is still shown with number 3 and editing is switched, but no panel changes and the toolbar
    ''' stays enabled.
    ''' </summary>
    Private Sub btnAreaSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAreaSet.Click
        If bInit = False Then
            Exit Sub
        End If

        Dim tabIndex = tcNormal2.SelectedIndex
        If tabIndex = 3 Then
            Me.grppnlFigureSetC.Controls.Add(Me.figSetArea)

            Me.grppnlFigureSetC.Visible = True
            Me.grppnlImageSetC.Visible = False
            tsbNormal2.Enabled = False   '領域設定中創意工夫ボタンを押せないように
            Me.grpLenSet3.Enabled = False   '.Net2012 領域設定中レンズ関連を押せないように
        ElseIf tabIndex = 4 Then '図形設定/画像調整
            Me.grppnlFigureSetI.Controls.Add(Me.figSetArea)

            Me.grppnlFigureSetI.Visible = True
            Me.grppnlImageSetI.Visible = False
            tsbNormal2.Enabled = False   '領域設定中創意工夫ボタンを押せないように
            Me.grpLenSet3.Enabled = False   '.Net2012 領域設定中レンズ関連を押せないように
        ElseIf tabIndex = 6 Then   '図形設定/フィルター(新)
            Me.grppnlFigureSetF.Controls.Add(Me.figSetArea)

            Me.grppnlFigureSetF.Visible = True
            Me.grppnlImageSetF.Visible = False
            tsbNormal2.Enabled = False   '領域設定中創意工夫ボタンを押せないように
            Me.grpLenSet3.Enabled = False   '.Net2012 領域設定中レンズ関連を押せないように
        End If

        ' Deletion is allowed here, unlike the brightness-area edit that uses figure number 2.
        figSetArea.DeleteDisable = False

        '領域描画（図形は消えているので再描画）
        figSetArea.Visible = True
        figSetArea.DataIdentNum_Figure = 3
        figSetArea.SwitchEditMode()

    End Sub

#End Region

End Class
