' Drives the dimension-setting and calibration-correction screens of the form. Buttons and radio
' buttons write requests into unit data with SetUnitData, read results back with UnitDataN and
' GetUnitData, and then refresh labels, numeric inputs and the image control. On the dimension
' path, a "tmpCalcCalibPara" request is written and "calcCalibPara" is read as a result code; on
' success the method message and the numeric inputs are updated. The figure buttons move the
' single figSetArea editor into the dimension tab and aim it at one data region, keeping the
' previous image sub-number in subNo. On the correction path, an edit mode swaps labels for
' numeric inputs, clamps the source parameters and rebuilds every label; the makeCalibMethod field
' carries the last message method between RefreshMakeCalibMessage and RefreshAllCalibrationData.
Imports FZ_FormBase
Imports FZ_CustomControl
Imports System.Windows.Forms

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "フィールド"

#End Region

#Region "定数"

#End Region

#Region "コントロール"

#End Region

#Region "画面：寸法設定"

    '*****************************************************
    'Name       :btnMakeCalibDim_Click
    '   
    'Function   :寸法設定ボタンClick
    '
    'Argument   :なし
    '
    'Return     :なし
    '
    'Comment    :なし
    '*****************************************************
    Private Sub btnMakeCalibDim_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMakeCalibDim.Click
        'Calibパラメータ計算
        SetUnitData("tmpCalcCalibPara", 3.0)

        'Calibパラメータ適用
        Dim result As Double = UnitDataN("calcCalibPara")

        ' A result of 0 is the only success case here. Passing 3 makes RefreshMakeCalibMessage
        ' show the lblDimesionData text and also store 3 in makeCalibMethod, so later full
        ' refreshes show the same message again.
        If result = 0 Then
            'メッセージ更新
            RefreshMakeCalibMessage(3)

            'ヌーメリックスに設定値を反映させる
            RefreshNumericCalibration()

        Else
            ' On any non-zero result only the dialog appears; makeCalibMethod, the message label
            ' and the numeric inputs all keep their earlier values.
            MessageDialog.Show(GetText("ErrMakeCalibMessage"), GetText("ErrMsgTitle"), System.Windows.Forms.MessageBoxButtons.OK)

        End If

    End Sub

    '*****************************************************
    'Name       :rioDimMode_CheckedChanged
    '   
    'Function   :寸法設定ラジオボタンChanged時の処理
    '
    'Argument   :なし
    '
    'Return     :なし
    '
    'Comment    :なし
    '*****************************************************
    Private Sub rioDimMode_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rioDimModeWidth.CheckedChanged, rioDimModePoint.CheckedChanged

        'UIのEnable/Disableの値更新
        DimeSubNoChange()

        '寸法設定モードごとのUI処理
        DimRefreshUISetting()

        'グループボックス切り替え
        DispSetDimRefresh()

        ' The order matters. DimeSubNoChange picks imgMain.subNo first, the controls and group
        ' boxes are then switched, and Refresh comes last so the image redraws with the new
        ' sub-number. Moving the selection between the two radio buttons raises CheckedChanged on
        ' both of them, so this handler usually runs twice per switch.
        imgMain.Refresh()

    End Sub

    '*****************************************************
    'Name       :btnModelPoint1_Click
    '   
    'Function   :寸法設定_実測 (1,1)ボタンClick
    '
    'Argument   :なし
    '
    'Return     :なし
    '
    'Comment    :なし
    '*****************************************************
    Private Sub btnModelPoint1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModelPoint1.Click

        'FigureSetControlの設定
        tabDimesion.Controls.Add(figSetArea)
        ' Controls.Add moves the one shared figSetArea instance into the dimension tab, so all
        ' four point buttons reuse the same editor. The display and dimension groups are hidden so
        ' that the editor takes their place.
        figSetArea.Visible = True
        grpDisplay.Visible = False
        grpDimensionSet.Visible = False
        ' FigureMax and DataIdentNum_Figure are both taken from ModelData_Point1, so the figure
        ' limit matches the region being edited. All editor properties are assigned before
        ' SwitchEditMode is called.
        figSetArea.FigureMax = GetFigureMax(ProcLib.ProcParam.DataRegion.ModelData_Point1)
        figSetArea.DataIdentNum_Figure = ProcLib.ProcParam.DataRegion.ModelData_Point1
        figSetArea.LineArrowMode = False
        figSetArea.SwitchEditMode()

        'ユニットイメージの表示を切り替え
        subNo = imgMain.subNo
        ' The current sub-number is copied into the subNo field before it is overwritten. Both
        ' point-1 buttons show SUBNO_UNITIMAGEPOINT1 and differ only in the data region they edit.
        imgMain.subNo = SUBNO_UNITIMAGEPOINT1
        imgMain.Refresh()

    End Sub

    '*****************************************************
    'Name       :btnModelPoint2_Click
    '   
    'Function   :寸法設定_実測 (2,2)ボタンClick
    '
    'Argument   :なし
    '
    'Return     :なし
    '
    'Comment    :なし
    '*****************************************************
    Private Sub btnModelPoint2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModelPoint2.Click

        'FigureSetControlの設定
        tabDimesion.Controls.Add(figSetArea)
        ' Same sequence as btnModelPoint1_Click, aimed at ModelData_Point2, with both the figure
        ' limit and the data identifier taken from that region.
        figSetArea.Visible = True
        grpDisplay.Visible = False
        grpDimensionSet.Visible = False
        figSetArea.FigureMax = GetFigureMax(ProcLib.ProcParam.DataRegion.ModelData_Point2)
        figSetArea.DataIdentNum_Figure = ProcLib.ProcParam.DataRegion.ModelData_Point2
        figSetArea.LineArrowMode = False
        figSetArea.SwitchEditMode()

        'ユニットイメージの表示を切り替え
        subNo = imgMain.subNo
        ' The previous sub-number is saved in subNo, then the view switches to
        ' SUBNO_UNITIMAGEPOINT2, the same image the region point-2 button uses.
        imgMain.subNo = SUBNO_UNITIMAGEPOINT2
        imgMain.Refresh()

    End Sub

    '*****************************************************
    'Name       :btnRegionPoint1_Click
    '   
    'Function   :寸法設定_観察 (1,1)ボタンClick
    '
    'Argument   :なし
    '
    'Return     :なし
    '
    'Comment    :なし
    '*****************************************************
    Private Sub btnRegionPoint1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegionPoint1.Click

        'FigureSetControlの設定
        tabDimesion.Controls.Add(figSetArea)
        ' Same sequence as the model buttons, but the editor works on Region_Point1 instead of the
        ' model data region.
        figSetArea.Visible = True
        grpDisplay.Visible = False
        grpDimensionSet.Visible = False
        figSetArea.FigureMax = GetFigureMax(ProcLib.ProcParam.DataRegion.Region_Point1)
        figSetArea.DataIdentNum_Figure = ProcLib.ProcParam.DataRegion.Region_Point1
        figSetArea.LineArrowMode = False
        figSetArea.SwitchEditMode()

        'ユニットイメージの表示を切り替え
        subNo = imgMain.subNo
        ' Shares SUBNO_UNITIMAGEPOINT1 with btnModelPoint1_Click; the earlier sub-number is kept
        ' in subNo first.
        imgMain.subNo = SUBNO_UNITIMAGEPOINT1
        imgMain.Refresh()

    End Sub

    '*****************************************************
    'Name       :btnRegionPoint2_Click
    '   
    'Function   :寸法設定_観察 (2,2)ボタンClick
    '
    'Argument   :なし
    '
    'Return     :なし
    '
    'Comment    :なし
    '*****************************************************
    Private Sub btnRegionPoint2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegionPoint2.Click

        'FigureSetControlの設定
        tabDimesion.Controls.Add(figSetArea)
        ' Same sequence for Region_Point2. Only the region identifier and the image sub-number
        ' differ from the other three point buttons.
        figSetArea.Visible = True
        grpDisplay.Visible = False
        grpDimensionSet.Visible = False
        figSetArea.FigureMax = GetFigureMax(ProcLib.ProcParam.DataRegion.Region_Point2)
        figSetArea.DataIdentNum_Figure = ProcLib.ProcParam.DataRegion.Region_Point2
        figSetArea.LineArrowMode = False
        figSetArea.SwitchEditMode()

        'ユニットイメージの表示を切り替え
        subNo = imgMain.subNo
        ' Saves the current sub-number in subNo, then shows SUBNO_UNITIMAGEPOINT2.
        imgMain.subNo = SUBNO_UNITIMAGEPOINT2
        imgMain.Refresh()

    End Sub

    '*****************************************************
    'Name       :DimRefreshUISetting
    '   
    'Function   :寸法設定モードごとのUIの設定
    '
    'Argument   :なし
    '
    'Return     :なし
    '
    'Comment    :なし
    '*****************************************************
    Private Sub DimRefreshUISetting()

        'フィギュア設定コントロール表示切り替え
        cmbWidthUnitNo.Visible = rioDimModeWidth.Checked
        ' These visibilities follow the radio buttons' Checked state directly rather than the
        ' "dimMode" unit data. Width-mode controls are shown only while rioDimModeWidth is
        ' checked.
        btnRegionWidth.Visible = rioDimModeWidth.Checked
        lblWidthUnitNo.Visible = rioDimModeWidth.Checked
        btnRegionWidth.Visible = rioDimModeWidth.Checked

        ' Point-mode labels, combos and the four figure buttons are shown only while
        ' rioDimModePoint is checked, so the two sets never appear together when one radio button
        ' is checked.
        lblPointUnitNo1.Visible = rioDimModePoint.Checked
        cmbPointUnitNo1.Visible = rioDimModePoint.Checked
        lblPointUnitNo2.Visible = rioDimModePoint.Checked
        cmbPointUnitNo2.Visible = rioDimModePoint.Checked
        btnModelPoint1.Visible = rioDimModePoint.Checked
        btnRegionPoint1.Visible = rioDimModePoint.Checked
        btnModelPoint2.Visible = rioDimModePoint.Checked
        btnRegionPoint2.Visible = rioDimModePoint.Checked

        'その他設定コントロール表示切り替え
        Dim cameratype As Double
        ' Index 0 in a unit combo disables the actions that need a unit. For example, in width
        ' mode with SelectedIndex 0, the sampling, region and make buttons are all disabled; any
        ' other index enables all three. If neither radio button is checked, no Enabled state is
        ' changed.
        If rioDimModeWidth.Checked Then
            '開口モード
            btnDimSampling.Enabled = Not (cmbWidthUnitNo.SelectedIndex = 0)
            btnRegionWidth.Enabled = Not (cmbWidthUnitNo.SelectedIndex = 0)
            btnMakeCalibDim.Enabled = Not (cmbWidthUnitNo.SelectedIndex = 0)
        ElseIf rioDimModePoint.Checked Then
            '点ごとモード
            btnRegionPoint1.Enabled = Not (cmbPointUnitNo1.SelectedIndex = 0)
            ' A model point button needs two things: a non-zero combo index, and a return of 0
            ' from GetUnitData for "CalibModelNo" on the unit number stored in "dimPointUnit1".
            ' And does not short-circuit, so GetUnitData is called even when the index is 0. With
            ' index 2 and a non-zero return, the button stays disabled.
            btnModelPoint1.Enabled = (Not (cmbPointUnitNo1.SelectedIndex = 0)) And (GetUnitData(CInt(UnitDataN("dimPointUnit1")), "CalibModelNo", cameratype) = 0)
            btnRegionPoint2.Enabled = Not (cmbPointUnitNo2.SelectedIndex = 0)
            btnModelPoint2.Enabled = (Not (cmbPointUnitNo2.SelectedIndex = 0)) And (GetUnitData(CInt(UnitDataN("dimPointUnit2")), "CalibModelNo", cameratype) = 0)
            ' Sampling and making both need a unit in each point combo. With indices 1 and 0, both
            ' buttons are disabled; with 1 and 3, both are enabled.
            btnDimSampling.Enabled = Not (cmbPointUnitNo1.SelectedIndex = 0) And Not (cmbPointUnitNo2.SelectedIndex = 0)
            btnMakeCalibDim.Enabled = Not (cmbPointUnitNo1.SelectedIndex = 0) And Not (cmbPointUnitNo2.SelectedIndex = 0)
        End If

        '原点が「カメラ座標系・指定座標系」の場合は変更後原点がvisible
        'その他はinvisible
        If cmbDimOrigin.SelectedIndex = 3 Then
            ' Only SelectedIndex 3 of the origin combo shows the eight camera and changed-origin
            ' labels and inputs; every other index hides all eight.
            lblDimCameraX.Visible = True
            lblDimCameraY.Visible = True
            lblDimChangeX.Visible = True
            lblDimChangeY.Visible = True
            numDimCameraX.Visible = True
            numDimCameraY.Visible = True
            numDimChangeX.Visible = True
            numDimChangeY.Visible = True
        Else
            lblDimCameraX.Visible = False
            lblDimCameraY.Visible = False
            lblDimChangeX.Visible = False
            lblDimChangeY.Visible = False
            numDimCameraX.Visible = False
            numDimCameraY.Visible = False
            numDimChangeX.Visible = False
            numDimChangeY.Visible = False
        End If

    End Sub

    '*****************************************************
    'Name       :DispSetDimRefresh
    '   
    'Function   :寸法設定方式切替時の、開口モード・点モードグループボックス表示切替
    '
    'Argument   :なし
    '
    'Return     :なし
    '
    'Comment    :なし
    '*****************************************************
    Private Sub DispSetDimRefresh()

        'モードが“開口”のときはvisible
        'その他はinvisible
        grpDispSetWidth.Location = grpDispSetPoint.Location

        ' The width group is first moved onto the point group's location, so the two boxes share
        ' one spot and only one is visible at a time. Any "dimMode" value other than
        ' DimeMode.Width shows the point group.
        If UnitDataN("dimMode") = ProcLib.ProcParam.DimeMode.Width Then
            grpDispSetWidth.Visible = True
            grpDispSetPoint.Visible = False
        Else
            grpDispSetWidth.Visible = False
            grpDispSetPoint.Visible = True
        End If

    End Sub

#End Region

#Region "画面：キャリブレーション補正"

    '*****************************************************
    'Name       :btnEditEnable_Click
    '   
    'Function   :編集ボタンClick
    '
    'Argument   :なし
    '
    'Return     :なし
    '
    'Comment    :なし
    '*****************************************************
    Private Sub btnEditEnable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditEnable.Click

        ' The button's own text serves as the mode flag, compared against two localized strings.
        ' If the text matches neither string, both branches are skipped, but the visibility
        ' toggles below still run.
        If btnEditEnable.Text = GetText("btnEditEnable") Then
            Dim txt As String = GetText("EditAlertMessage1") + ControlChars.NewLine + GetText("EditAlertMessage2") + ControlChars.NewLine + ControlChars.NewLine + GetText("EditAlertMessage3")
            Dim result As DialogResult = MessageDialog.Show(txt, GetText("EditAlertTitle"), MessageBoxButtons.YesNo)
            ' Choosing No returns before any toggle, so the button text, the parameters and the
            ' visibility all stay as they were.
            If result = System.Windows.Forms.DialogResult.No Then
                Return
            End If

            '警告OKの場合、編集に入る
            'ボタン表示切り替え
            btnEditEnable.Text = GetText("btnEditDisable")

            'キャリブレーションパラメータの上限・下限チェック
            CheckCalibrationData("calibParamA_src")
            ' All six source parameters are clamped before RefreshNumericCalibration, so the
            ' numeric inputs receive in-range values. RefreshAllCalibrationData then rebuilds the
            ' labels and messages from the same clamped data.
            CheckCalibrationData("calibParamB_src")
            CheckCalibrationData("calibParamC_src")
            CheckCalibrationData("calibParamD_src")
            CheckCalibrationData("calibParamE_src")
            CheckCalibrationData("calibParamF_src")

            'ヌーメリックスに設定値を反映させる
            RefreshNumericCalibration()

            'キャリブレーションパラメータ更新
            RefreshAllCalibrationData()

        ElseIf btnEditEnable.Text = GetText("btnEditDisable") Then
            'ラベル表示から値を戻す
            lblCalibASrcVal.Text = UnitDataN("calibParamA_src").ToString("0.000000")
            ' On leaving edit mode, the labels are rewritten from stored unit data with six
            ' decimals. For example, a stored 1.5 is shown as "1.500000".
            lblCalibBSrcVal.Text = UnitDataN("calibParamB_src").ToString("0.000000")
            lblCalibCSrcVal.Text = UnitDataN("calibParamC_src").ToString("0.000000")
            lblCalibDSrcVal.Text = UnitDataN("calibParamD_src").ToString("0.000000")
            lblCalibESrcVal.Text = UnitDataN("calibParamE_src").ToString("0.000000")
            lblCalibFSrcVal.Text = UnitDataN("calibParamF_src").ToString("0.000000")

            'ボタン表示切り替え
            btnEditEnable.Text = GetText("btnEditEnable")
        End If

        ' These toggles run after either branch and flip each input and its label. Each pair stays
        ' mutually exclusive only if it starts in opposite states.
        numCalibASrc.Visible = Not (numCalibASrc.Visible)
        numCalibBSrc.Visible = Not (numCalibBSrc.Visible)
        numCalibCSrc.Visible = Not (numCalibCSrc.Visible)
        numCalibDSrc.Visible = Not (numCalibDSrc.Visible)
        numCalibESrc.Visible = Not (numCalibESrc.Visible)
        numCalibFSrc.Visible = Not (numCalibFSrc.Visible)
        lblCalibASrcVal.Visible = Not (lblCalibASrcVal.Visible)
        lblCalibBSrcVal.Visible = Not (lblCalibBSrcVal.Visible)
        lblCalibCSrcVal.Visible = Not (lblCalibCSrcVal.Visible)
        lblCalibDSrcVal.Visible = Not (lblCalibDSrcVal.Visible)
        lblCalibESrcVal.Visible = Not (lblCalibESrcVal.Visible)
        lblCalibFSrcVal.Visible = Not (lblCalibFSrcVal.Visible)


    End Sub

    '*****************************************************
    'Name       :CheckCalibrationData
    '   
    'Function   :キャリブレーションパラメータチェック
    '
    'Argument   :paraString キャリブレーションパラメータ文字列
    '
    'Return     :なし
    '
    'Comment    :なし
    '*****************************************************
    Private Sub CheckCalibrationData(ByVal paraString As String)

        '入力値が上限を越える場合、上限に設定
        If UnitDataN(paraString) > CALIBPARA_MAX Then
            ' Values above CALIBPARA_MAX are written back as the maximum. The lower check then
            ' reads the updated value; a value already within range is left unchanged by both
            ' checks.
            UnitDataN(paraString) = CALIBPARA_MAX
        End If

        '入力値が下限を下回る場合、下限に設定
        If UnitDataN(paraString) < CALIBPARA_MIN Then
            UnitDataN(paraString) = CALIBPARA_MIN
        End If

    End Sub

    '*****************************************************
    'Name       :RefreshCalibrationDataSrc
    '   
    'Function   :見本ユニットのUnitnoのキャリブレーションパラメータ表示を設定
    '
    'Argument   :なし
    '
    'Return     :なし
    '
    'Comment    :なし
    '*****************************************************
    Private Sub RefreshCalibrationDataSrc()
        ' Shows the sample-side "_src" values with the "0.000000" format, which rounds to six
        ' places; for example, 0.1234567 becomes "0.123457".
        lblCalibASrcVal.Text = UnitDataN("calibParamA_src").ToString("0.000000")
        lblCalibBSrcVal.Text = UnitDataN("calibParamB_src").ToString("0.000000")
        lblCalibCSrcVal.Text = UnitDataN("calibParamC_src").ToString("0.000000")
        lblCalibDSrcVal.Text = UnitDataN("calibParamD_src").ToString("0.000000")
        lblCalibESrcVal.Text = UnitDataN("calibParamE_src").ToString("0.000000")
        lblCalibFSrcVal.Text = UnitDataN("calibParamF_src").ToString("0.000000")
        lblScaleXSrcVal.Text = UnitDataN("scaleX_src").ToString("0.000000")
        lblScaleYSrcVal.Text = UnitDataN("scaleY_src").ToString("0.000000")
        lblCenterXSrcVal.Text = UnitDataN("centerX_src").ToString("0.000000")
        lblCenterYSrcVal.Text = UnitDataN("centerY_src").ToString("0.000000")
        lblAngleXSrcVal.Text = UnitDataN("angleX_src").ToString("0.000000")
        lblAngleYSrcVal.Text = UnitDataN("angleY_src").ToString("0.000000")
        lblAngleXYSrcVal.Text = UnitDataN("angleXY_src").ToString("0.000000")
    End Sub

    '*****************************************************
    'Name       :RefreshCalibrationData
    '   
    'Function   :Unitnoのキャリブレーションパラメータ表示を設定
    '
    'Argument   :なし
    '
    'Return     :なし
    '
    'Comment    :なし
    '*****************************************************
    Private Sub RefreshCalibrationData()
        ' Same formatting as RefreshCalibrationDataSrc, but it reads the keys without "_src" and
        ' fills the non-source labels.
        lblCalibAVal.Text = UnitDataN("calibParamA").ToString("0.000000")
        lblCalibBVal.Text = UnitDataN("calibParamB").ToString("0.000000")
        lblCalibCVal.Text = UnitDataN("calibParamC").ToString("0.000000")
        lblCalibDVal.Text = UnitDataN("calibParamD").ToString("0.000000")
        lblCalibEVal.Text = UnitDataN("calibParamE").ToString("0.000000")
        lblCalibFVal.Text = UnitDataN("calibParamF").ToString("0.000000")
        lblScaleXVal.Text = UnitDataN("scaleX").ToString("0.000000")
        lblScaleYVal.Text = UnitDataN("scaleY").ToString("0.000000")
        lblCenterXVal.Text = UnitDataN("centerX").ToString("0.000000")
        lblCenterYVal.Text = UnitDataN("centerY").ToString("0.000000")
        lblAngleXVal.Text = UnitDataN("angleX").ToString("0.000000")
        lblAngleYVal.Text = UnitDataN("angleY").ToString("0.000000")
        lblAngleXYVal.Text = UnitDataN("angleXY").ToString("0.000000")
    End Sub

    '*****************************************************
    'Name       :numCalibParamSrc_ValueChanged
    '   
    'Function   :キャリブレーションパラメータの値が変化したときの処理
    '
    'Argument   :なし
    '
    'Return     :なし
    '
    'Comment    :なし
    '*****************************************************
    Private Sub numCalibParamSrc_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numCalibASrc.ValueChanged, numCalibBSrc.ValueChanged, numCalibCSrc.ValueChanged, numCalibDSrc.ValueChanged, numCalibESrc.ValueChanged, numCalibFSrc.ValueChanged

        'キャリブレーションパラメータ更新
        RefreshAllCalibrationData()

    End Sub

    '*****************************************************
    'Name       :RefreshAllCalibrationData
    '   
    'Function   :キャリブレーションパラメータメッセージ更新
    '
    'Argument   :なし
    '
    'Return     :なし
    '
    'Comment    :なし
    '*****************************************************
    Private Sub RefreshAllCalibrationData()

        '見本ユニットのUnitnoのキャリブレーションパラメータ表示を設定
        RefreshCalibrationDataSrc()

        'キャリブレーションパラメータメッセージ更新
        Select Case CInt(UnitDataN("checkCalibrationData"))
            ' The status is taken from "checkCalibrationData" via CInt. The Error and Cautious
            ' values replace the method message with a status text.
            Case ProcLib.ProcParam.calibCheck.Error
                lblAlreadyEdit.Text = GetText("lblResultError")
                lblAlreadyEdit.Visible = True
            Case ProcLib.ProcParam.calibCheck.Cautious
                lblAlreadyEdit.Text = GetText("lblAlreadyEdit")
                lblAlreadyEdit.Visible = True
            Case Else
                ' Any other status shows the message again for the stored makeCalibMethod.
                ' RefreshMakeCalibMessage writes that same value back into the field.
                RefreshMakeCalibMessage(makeCalibMethod)
        End Select

        'キャリブレーションパラメータ補正チェック。0以外なら補正メッセージを表示
        If UnitDataN("correctCalibParam") <> 0 Then

            ' A non-zero "correctCalibParam" shows both adjustment messages; exactly 0 hides them.
            lblAjustMessage1.Visible = True
            lblAjustMessage2.Visible = True

        Else

            lblAjustMessage1.Visible = False
            lblAjustMessage2.Visible = False

        End If

        'Unitnoのキャリブレーションパラメータ表示を設定
        RefreshCalibrationData()

    End Sub

    '*****************************************************
    'Name       :numCorrectCalibParam_ValueChanged
    '   
    'Function   :キャリブレーションパラメータの補正モジュールで値が変化したときの処理
    '
    'Argument   :なし
    '
    'Return     :なし
    '
    'Comment    :なし
    '*****************************************************
    Private Sub numCorrectCalibParam_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numCorrectScaleX.ValueChanged, numCorrectScaleY.ValueChanged, numCorrectAngleX.ValueChanged, numCorrectAngleY.ValueChanged, numCorrectCenterX.ValueChanged, numCorrectCenterY.ValueChanged

        'キャリブレーションパラメータ補正チェック。0以外なら以降のメッセージを表示
        If UnitDataN("correctCalibParam") <> 0 Then

            ' Uses the same check as RefreshAllCalibrationData. It skips the source labels and the
            ' status message, and only refreshes the non-source labels afterwards.
            lblAjustMessage1.Visible = True
            lblAjustMessage2.Visible = True

        Else

            lblAjustMessage1.Visible = False
            lblAjustMessage2.Visible = False

        End If

        'Unitnoのキャリブレーションパラメータ表示を設定
        RefreshCalibrationData()

    End Sub

    '*****************************************************
    'Name       :btnCorrectClear_Click
    '   
    'Function   :キャリブレーションパラメータ補正クリアボタン押下時の処理
    '
    'Argument   :なし
    '
    'Return     :なし
    '
    'Comment    :なし
    '*****************************************************
    Private Sub btnCorrectClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCorrectClear.Click

        ' Resets scale to 1 and angle and center to 0. The Handles clause wires these controls'
        ' ValueChanged to numCorrectCalibParam_ValueChanged, so clearing can re-run that handler
        ' once for each value that changes.
        numCorrectScaleX.Value = 1
        numCorrectScaleY.Value = 1
        numCorrectAngleX.Value = 0
        numCorrectAngleY.Value = 0
        numCorrectCenterX.Value = 0
        numCorrectCenterY.Value = 0

    End Sub

    '*****************************************************
    'Name       :RefreshMakeCalibMessage
    '   
    'Function   :makeCalibMethodに応じたメッセージ設定
    '
    'Argument   :method MakeCalibの方式
    '
    'Return     :なし
    '
    'Comment    :なし
    '*****************************************************
    Private Sub RefreshMakeCalibMessage(ByVal method As Integer)

        ' The method is stored first so that RefreshAllCalibrationData can show it again later. A
        ' value outside -1 to 3 matches no case and leaves the label untouched.
        makeCalibMethod = method

        Select Case makeCalibMethod
            Case -1
                'Calib計算が未計算の場合、メッセージは表示しない
                lblAlreadyEdit.Visible = False
            Case 0
                lblAlreadyEdit.Text = GetText("lblPointData")
                lblAlreadyEdit.Visible = True
            Case 1
                lblAlreadyEdit.Text = GetText("lblValueData")
                lblAlreadyEdit.Visible = True
            Case 2
                lblAlreadyEdit.Text = GetText("lblSamplingData")
                lblAlreadyEdit.Visible = True
            Case 3
                lblAlreadyEdit.Text = GetText("lblDimesionData")
                lblAlreadyEdit.Visible = True
        End Select

    End Sub

    '*****************************************************
    'Name       :RefreshNumericCalibration
    '   
    'Function   :数値入力コントロールのみカメラキャリブレーションの値を再設定
    '
    'Argument   :なし
    '
    'Return     :なし
    '
    'Comment    :なし
    '*****************************************************
    Private Sub RefreshNumericCalibration()

        ' Each assignment is wrapped in StopChangeEvent True then False, so every control ends
        ' with the flag False. btnEditEnable_Click follows this call with its own
        ' RefreshAllCalibrationData.
        numCalibASrc.StopChangeEvent = True
        numCalibASrc.Value = UnitDataN("calibParamA_src")
        numCalibASrc.StopChangeEvent = False

        numCalibBSrc.StopChangeEvent = True
        numCalibBSrc.Value = UnitDataN("calibParamB_src")
        numCalibBSrc.StopChangeEvent = False

        numCalibCSrc.StopChangeEvent = True
        numCalibCSrc.Value = UnitDataN("calibParamC_src")
        numCalibCSrc.StopChangeEvent = False

        numCalibDSrc.StopChangeEvent = True
        numCalibDSrc.Value = UnitDataN("calibParamD_src")
        numCalibDSrc.StopChangeEvent = False

        numCalibESrc.StopChangeEvent = True
        numCalibESrc.Value = UnitDataN("calibParamE_src")
        numCalibESrc.StopChangeEvent = False

        numCalibFSrc.StopChangeEvent = True
        numCalibFSrc.Value = UnitDataN("calibParamF_src")
        numCalibFSrc.StopChangeEvent = False

    End Sub


    '*****************************************************
    'Name       :SampSubNoChange
    '   
    'Function   :サンプリング方法による更新対象のSubNo設定
    '
    'Argument   :なし
    '
    'Return     :なし
    '
    'Comment    :なし
    '*****************************************************
    Private Sub SampSubNoChange()
        ' Three DispSamp values map to three sub-numbers. Any other value leaves imgMain.subNo
        ' unchanged, and no Refresh is issued here.
        If UnitDataN("dispSettingSampling") = ProcLib.ProcParam.DispSamp.ImageModel Then
            imgMain.subNo = SUBNO_SAMPMEASURE
        ElseIf UnitDataN("dispSettingSampling") = ProcLib.ProcParam.DispSamp.ImageUnitX Then
            imgMain.subNo = SUBNO_SAMPUNITIMAGEX
        ElseIf UnitDataN("dispSettingSampling") = ProcLib.ProcParam.DispSamp.ImageUnitY Then
            imgMain.subNo = SUBNO_SAMPUNITIMAGEY
        End If
    End Sub

    '*****************************************************
    'Name       :dispSettingSampling_CheckedChanged
    '   
    'Function   :サンプリング画面での表示設定ラジオボタンの変更
    '
    'Argument   :なし
    '
    'Return     :なし
    '
    'Comment    :なし
    '*****************************************************
    Private Sub dispSettingSampling_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoYRefUnit.CheckedChanged, rdoXRefUnit.CheckedChanged, rdoInputImage0.CheckedChanged

        ' Shared by three radio buttons. It only picks the sub-number and does not redraw the
        ' image.
        SampSubNoChange()

    End Sub

    '*****************************************************
    'Name       :DimeSubNoChange
    '   
    'Function   :寸法計算/設定時のSubNo選択
    '
    'Argument   :なし
    '
    'Return     :なし
    '
    'Comment    :なし
    '*****************************************************
    Private Sub DimeSubNoChange()
        'SubNo変更を伴う場合その都度更新する
        If UnitDataN("dimMode") = ProcLib.ProcParam.DimeMode.Width And _
            UnitDataN("dispSettingWidth") = 1 Then
            ' The branches are tested in order and the first match wins. Width mode uses
            ' "dispSettingWidth" values 1 and 0; point mode uses "dispSettingWidthPoint" values 1,
            ' 0 and 2. For example, point mode with 2 gives SUBNO_SETPOINTDISP2.
            imgMain.subNo = SUBNO_SETWIDTHDISP
        ElseIf UnitDataN("dimMode") = ProcLib.ProcParam.DimeMode.Width And _
            UnitDataN("dispSettingWidth") = 0 Then
            imgMain.subNo = SUBNO_SETWIDTHIMPT
        ElseIf UnitDataN("dimMode") = ProcLib.ProcParam.DimeMode.Point And _
            UnitDataN("dispSettingWidthPoint") = 1 Then
            imgMain.subNo = SUBNO_SETPOINTDISP1
        ElseIf UnitDataN("dimMode") = ProcLib.ProcParam.DimeMode.Point And _
            UnitDataN("dispSettingWidthPoint") = 0 Then
            imgMain.subNo = SUBNO_SETPOINTIMPT1
        ElseIf UnitDataN("dimMode") = ProcLib.ProcParam.DimeMode.Point And _
            UnitDataN("dispSettingWidthPoint") = 2 Then
            imgMain.subNo = SUBNO_SETPOINTDISP2
        ElseIf UnitDataN("dimMode") = ProcLib.ProcParam.DimeMode.Point And _
            UnitDataN("dispSettingWidthPoint") = 0 Then
            imgMain.subNo = SUBNO_SETPOINTIMPT1
        Else
            ' Any unmatched pair falls through to here. For example, width mode with
            ' "dispSettingWidth" set to 2 gives SUBNO_MEASUREIMAGE.
            imgMain.subNo = SUBNO_MEASUREIMAGE
        End If
    End Sub

    '*****************************************************
    'Name       :dispSettingWidth_CheckedChanged
    '   
    'Function   :幅設定時の画面での表示設定ラジオボタンの変更
    '
    'Argument   :なし
    '
    'Return     :なし
    '
    'Comment    :なし
    '*****************************************************
    Private Sub dispSettingWidth_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoInputImage1.CheckedChanged, rdoWidthRefUnit.CheckedChanged

        ' Unlike rioDimMode_CheckedChanged, this handler only sets the sub-number and calls no
        ' imgMain.Refresh.
        DimeSubNoChange()

    End Sub

    '*****************************************************
    'Name       :dispSettingWidthPoint_CheckedChanged
    '   
    'Function   :幅別点設定時の画面での表示設定ラジオボタンの変更
    '
    'Argument   :なし
    '
    'Return     :なし
    '
    'Comment    :なし
    '*****************************************************
    Private Sub dispSettingWidthPoint_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoInputImage2.CheckedChanged, rdoPointRefUnit1.CheckedChanged, rdoPointRefUnit2.CheckedChanged

        ' Shared by three radio buttons. It only updates imgMain.subNo.
        DimeSubNoChange()

    End Sub

    ''' <summary>
    ''' Returns True when Ident appears in the ";"-separated "editableData" entry for the current
    ''' unitNo.
    ''' </summary>
    Private Function isEditableParam(Ident As String) As Boolean

        '編集可能リスト
        Dim s As String = ""
        GetUnitData(unitNo, "editableData", s)
        Dim editableList() As String = s.Split(";")

        ' Each list entry must equal Ident exactly, including case and any spaces. For example,
        ' "A;B" with Ident "B" gives True, while Ident "b" or " B" gives False.
        If editableList.Contains(Ident) Then
            Return True
        End If

        Return False

    End Function

#End Region

End Class
