' Handles the per-line settings of a two-line measurement form: edge thresholds, measurement mode
' layout, noise clustering options, reference position display, image sub numbers and a scan-line
' warning. Settings are read and written in UnitDataN under keys ending in the current "lineNo"
' value, so the same controls serve line A and line B. When a line radio button is checked,
' ShowSettingLine points every control's DataIdent at that line's keys. It then calls the mode
' handlers with a Nothing sender, so the layout is rebuilt without resetting stored thresholds or
' starting a measurement. The threshold handlers keep the lower and upper limits in order and
' store them under relative or absolute keys, chosen by rdoSou. SetSubNo picks the imgMain sub
' numbers for each line, and DispWarningMsg moves the shared warning labels onto the selected tab.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "imgMainに合わせるサブ番号"
    'ラインA
    Private Const SUBNO_COMMON_REGION0 As Integer = 10256                      '共通照会　領域
    ''' <summary>
    ''' Each line has its own set of imgMain sub numbers; SetSubNo and SetSubNoL copy them into the
    ''' SubNo array.
    ''' </summary>
    Private Const SUBNO_COMMON_EDIT_REGION0 As Integer = 11024                 '共通照会　領域修正
    Private Const SUBNO_MASKIMAGE_REGION0 As Integer = 31280                   'マスク画像(色)画面_領域
    Private Const SUBNO_ORIGINAL_REGION0 As Integer = 100001                   'オリジナル画像
    'ラインB
    Private Const SUBNO_COMMON_REGION1 As Integer = 10512                      '共通照会　領域
    Private Const SUBNO_COMMON_EDIT_REGION1 As Integer = 12048                 '共通照会　領域修正
    Private Const SUBNO_MASKIMAGE_REGION1 As Integer = 32560                   'マスク画像(色)画面_領域
    Private Const SUBNO_ORIGINAL_REGION1 As Integer = 100002                   'オリジナル画像


    ''' <summary>
    ''' Scan-line limit used by DispWarningMsg; the warning needs strictly more lines than this.
    ''' </summary>
    Private Const SMAX As Integer = 100
#End Region

#Region " 測定領域設定静的解析回避ダミー変数 "
#End Region

#Region " 測定モード "
    ''' <summary>
    ''' A stored measureType of 1 shows grpDiff with the two-handle limit slider; any other value
    ''' shows grpProj with the single slider sldEdgeLevel.
    ''' </summary>
    Private Sub rdoMeasureMode_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdoProj.CheckedChanged, rdoDiff.CheckedChanged
        If UnitDataN("measureType" & UnitDataN("lineNo").ToString) = 1 Then

            ' Defaults are written only on a real click (sender not Nothing) and not during a line
            ' switch, so calls from ShowSettingLine leave the stored thresholds alone.
            If Not IsNothing(sender) And Not IsLinesFlag Then
                ' Resets the current line to a relative range of 50–100 and an absolute range of
                ' 20–255 before loading the slider.
                UnitDataN("edgeLevel" & UnitDataN("lineNo").ToString) = 50
                UnitDataN("edgeLevelUpper" & UnitDataN("lineNo").ToString) = 100
                UnitDataN("edgeLevelAbs" & UnitDataN("lineNo").ToString) = 20
                UnitDataN("edgeLevelUpperAbs" & UnitDataN("lineNo").ToString) = 255

                ' rdoSou selects the relative scale of 0–100; otherwise the absolute scale of
                ' 0–255 is loaded from the Abs keys.
                If rdoSou.Checked Then
                    limEdgeLevel.MinValue = 0
                    limEdgeLevel.MaxValue = 100
                    limEdgeLevel.LowValue = UnitDataN("edgeLevel" & UnitDataN("lineNo").ToString)
                    limEdgeLevel.UppValue = UnitDataN("edgeLevelUpper" & UnitDataN("lineNo").ToString)
                Else
                    limEdgeLevel.MinValue = 0
                    limEdgeLevel.MaxValue = 255
                    limEdgeLevel.LowValue = UnitDataN("edgeLevelAbs" & UnitDataN("lineNo").ToString)
                    limEdgeLevel.UppValue = UnitDataN("edgeLevelUpperAbs" & UnitDataN("lineNo").ToString)
                End If
            End If

            grpProj.Visible = False
            grpDiff.Visible = True
            sldEdgeLevel.Visible = False
            limEdgeLevel.Visible = True
            lblUpper.Visible = True
            lblLower.Visible = True
            ' Stacks the groups vertically: grpColorDif ends at the bottom of the slider, and
            ' grpParameterM gets a 5 px margin. For example, with the slider at Top 40 and Height
            ' 30, grpColorDif is 70 high; with grpColorDif at Top 20, grpParameterM is 95 high.
            ' The noise groups follow below it at x = 13.
            grpColorDif.Height = limEdgeLevel.Top + limEdgeLevel.Height
            grpParameterM.Height = grpColorDif.Top + grpColorDif.Height + 5
            grpNoise.Location = New Point(13, grpParameterM.Top + grpParameterM.Height)
            grpNoiseCansel.Location = New Point(13, grpNoise.Top + grpNoise.Height)
        Else
            ' Only the lower levels are reset in this branch, because the single slider has no
            ' upper value.
            If Not IsNothing(sender) And Not IsLinesFlag Then
                UnitDataN("edgeLevel" & UnitDataN("lineNo").ToString) = 50
                UnitDataN("edgeLevelAbs" & UnitDataN("lineNo").ToString) = 20

                If rdoSou.Checked Then
                    ' The slider is rebound to the relative or the absolute key instead of being
                    ' given a value directly.
                    sldEdgeLevel.DataIdent = "edgeLevel" & UnitDataN("lineNo").ToString
                    sldEdgeLevel.MinValue = 0
                    sldEdgeLevel.MaxValue = 100
                Else
                    sldEdgeLevel.DataIdent = "edgeLevelAbs" & UnitDataN("lineNo").ToString
                    sldEdgeLevel.MinValue = 0
                    sldEdgeLevel.MaxValue = 255
                End If
            End If

            grpProj.Visible = True
            grpDiff.Visible = False
            sldEdgeLevel.Visible = True
            limEdgeLevel.Visible = False
            lblUpper.Visible = False
            lblLower.Visible = False
            ' Same stacking as the other branch, but measured from the bottom of the single
            ' slider.
            grpColorDif.Height = sldEdgeLevel.Top + sldEdgeLevel.Height
            grpParameterM.Height = grpColorDif.Top + grpColorDif.Height + 5
            grpNoise.Location = New Point(13, grpParameterM.Top + grpParameterM.Height)
            grpNoiseCansel.Location = New Point(13, grpNoise.Top + grpNoise.Height)
        End If

        ' Only a user click sets autoMeasure and refreshes the result labels; calls with a Nothing
        ' sender skip this.
        If Not IsNothing(sender) Then
            UnitDataN("autoMeasure") = 1
            SetMeasureData()
        End If
    End Sub
#End Region

#Region " 測定ライン設定ラジオボタン "
    Private Sub rdoLines_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdoLine0.CheckedChanged, rdoLine1.CheckedChanged

        ' IsLinesFlag stays set while the controls are rebound, so any rdoProj/rdoDiff change
        ' raised during the switch skips the default-threshold reset in
        ' rdoMeasureMode_CheckedChanged.
        IsLinesFlag = True
        ' The event fires for both the button being unchecked and the one being checked; only the
        ' checked one triggers the rebind. The cast assumes the sender is a RadioButtonEx.
        If CType(sender, FZ_CustomControl.RadioButtonEx).Checked Then
            '共通設定 設定データの切り替え
            ShowSettingLine(UnitDataN("lineNo").ToString)
        End If
        IsLinesFlag = False

        ' The new line has its own scan-line, compMode and noise-cut values, so the warning is
        ' recomputed for the current tab.
        Dim tabIndex As Integer = tcNormal.SelectedIndex
        DispWarningMsg(tabIndex)

    End Sub
#End Region

#Region " 基準位置データ復元時の、ラジオボタンの状態変化処理 "
    Private Sub rdoRefDirectType_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdoRefUnitType.CheckedChanged, rdoRefDirectType.CheckedChanged
        ' RefreshRefControl decides visibility from the stored refSettingType, not from which
        ' button raised the event.
        RefreshRefControl()
    End Sub
#End Region

#Region " 基準位置設定時のボタン押下処理 "
    Private Sub stdReferencePos_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles stdReferencePos.ValueChanged
        ' Copies the stored reference position into the output labels whenever the position
        ' setting changes.
        RefreshReferenceResult()
    End Sub
#End Region

#Region " ｽｷｬﾝ幅値を変更時の値反映処理 "
    Private Sub valsetScanLine_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles valScanWidth.ValueChanged, valScanLine.ValueChanged
        ' A scan-line change can cross the SMAX limit, so the warning is recomputed and the image
        ' is repainted.
        Dim tabIndex As Integer = tcNormal.SelectedIndex
        DispWarningMsg(tabIndex)
        imgMain.Refresh()
    End Sub
#End Region

#Region " 領域番号選択処理 "
    Private Sub valAreaNo_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles valAreaNo.ValueChanged

        ' Records the selected area number for the current line before the enabled state is read
        ' back.
        SetUnitData("tmpAreaNo" & UnitDataN("lineNo").ToString, valAreaNo.Value)

        ' The checkbox state comes from the GetAreaEnabled key, while the DataIdent below points
        ' to a different, per-area key.
        If UnitDataN("GetAreaEnabled" & UnitDataN("lineNo").ToString) = 1 Then
            chkAreaEnabled.Checked = True
        Else
            chkAreaEnabled.Checked = False
        End If

        If rdoLine0.Checked Then
            ' The key is built from the line prefix and a four-digit area number. For example,
            ' area 7 on line A gives "lineA_area_enabled0007".
            chkAreaEnabled.DataIdent = "lineA_area_enabled" & valAreaNo.Value.ToString("0000")
        Else
            chkAreaEnabled.DataIdent = "lineB_area_enabled" & valAreaNo.Value.ToString("0000")
        End If

    End Sub
#End Region

#Region " しきい値(上)設定処理 "
    ''' <summary>
    ''' For a colour camera (image format 2), the upper limit is kept above the lower one unless
    ''' chkSpec is checked. For other formats this rule applies only when rdoDiff is checked.
    ''' Example: with Low 50, moving Upp to 50 makes it 51.
    ''' </summary>
    Private Sub LimitSlider2_ValueChangedUpp(ByVal sender As Object, ByVal e As EventArgs) Handles limEdgeLevel.ValueChangedUpp

        'カラーカメラ
        If GetImageFormat(0) = 2 Then

            If chkSpec.Checked = False Then
                If limEdgeLevel.UppValue <= limEdgeLevel.LowValue Then
                    limEdgeLevel.UppValue = limEdgeLevel.LowValue + 1
                End If
            End If

            ' rdoSou decides whether the value goes to the relative or the absolute upper key for
            ' the current line.
            If rdoSou.Checked Then
                UnitDataN("edgeLevelUpper" & UnitDataN("lineNo").ToString) = limEdgeLevel.UppValue
            Else
                UnitDataN("edgeLevelUpperAbs" & UnitDataN("lineNo").ToString) = limEdgeLevel.UppValue
            End If

            'モノクロカメラ&明暗差
        Else
            If rdoDiff.Checked Then
                If limEdgeLevel.UppValue <= limEdgeLevel.LowValue Then
                    limEdgeLevel.UppValue = limEdgeLevel.LowValue + 1
                End If
            End If

            If rdoSou.Checked Then
                UnitDataN("edgeLevelUpper" & UnitDataN("lineNo").ToString) = limEdgeLevel.UppValue
            Else
                UnitDataN("edgeLevelUpperAbs" & UnitDataN("lineNo").ToString) = limEdgeLevel.UppValue
            End If
        End If

        imgMain.Refresh()

    End Sub
#End Region

#Region " しきい値(下)設定処理 "
    ''' <summary>
    ''' Mirrors the upper handler: when the rule applies, the lower limit is pushed just below the
    ''' upper one. Example: with Upp 100, moving Low to 100 makes it 99.
    ''' </summary>
    Private Sub LimitSlider2_ValueChangedLow(ByVal sender As Object, ByVal e As EventArgs) Handles limEdgeLevel.ValueChangedLow

        If GetImageFormat(0) = 2 Then

            If chkSpec.Checked = False Then
                If limEdgeLevel.UppValue <= limEdgeLevel.LowValue Then
                    limEdgeLevel.LowValue = limEdgeLevel.UppValue - 1
                End If
            End If

            ' The lower value is stored under edgeLevel or edgeLevelAbs, matching the scale chosen
            ' in rdoMeasureMode_CheckedChanged.
            If rdoSou.Checked Then
                UnitDataN("edgeLevel" & UnitDataN("lineNo").ToString) = limEdgeLevel.LowValue
            Else
                UnitDataN("edgeLevelAbs" & UnitDataN("lineNo").ToString) = limEdgeLevel.LowValue
            End If

        Else

            If rdoDiff.Checked Then
                If limEdgeLevel.UppValue <= limEdgeLevel.LowValue Then
                    limEdgeLevel.LowValue = limEdgeLevel.UppValue - 1
                End If
            End If

            If rdoSou.Checked Then
                UnitDataN("edgeLevel" & UnitDataN("lineNo").ToString) = limEdgeLevel.LowValue
            Else
                UnitDataN("edgeLevelAbs" & UnitDataN("lineNo").ToString) = limEdgeLevel.LowValue
            End If
        End If

        imgMain.Refresh()

    End Sub
#End Region

#Region "設定画面を更新し表示する"
    Private Sub ShowSettingLine(ByVal lineNo As String)

        chkSpec.DataIdent = "colorSpecification" & lineNo
        colsetEdge.DataIdent_R = "colorR" & lineNo
        colsetEdge.DataIdent_G = "colorG" & lineNo
        colsetEdge.DataIdent_B = "colorB" & lineNo
        colsetEdge.DataIdent_GR = "colorDevR" & lineNo
        colsetEdge.DataIdent_GG = "colorDevG" & lineNo
        colsetEdge.DataIdent_GB = "colorDevB" & lineNo
        rdoIN.DataIdent = "detectionMode" & lineNo
        rdoOut.DataIdent = "detectionMode" & lineNo
        rdoSou.DataIdent = "edgeLevelKind" & lineNo
        rdoZet.DataIdent = "edgeLevelKind" & lineNo
        rdoProj.DataIdent = "measureType" & lineNo
        rdoDiff.DataIdent = "measureType" & lineNo
        rdoLightDark.DataIdent = "monoDetectMode" & lineNo
        rdoDarkLight.DataIdent = "monoDetectMode" & lineNo
        rdoNoiseCutOFF.DataIdent = "noisePointCut" & lineNo
        sldFilterStrength.DataIdent = "filterStrength" & lineNo
        rdoNoiseCutFNC.DataIdent = "noisePointCut" & lineNo
        valFncRata.DataIdent = "fncRate" & lineNo
        chkCompMode.DataIdent = "compMode" & lineNo
        valBrusacInlierDist.DataIdent = "inlierDist" & lineNo
        rdoMonoDetectMode3.DataIdent = "diffDetectMode" & lineNo
        rdoMonoDetectMode4.DataIdent = "diffDetectMode" & lineNo
        rdoMonoDetectMode5.DataIdent = "diffDetectMode" & lineNo
        figsetArea.DataIdentNum_Figure = CType(lineNo, Integer) * 2
        chkFixScanWidth.DataIdent = "separateType" & lineNo
        valScanLine.DataIdent = "scanLines" & lineNo
        valScanWidth.DataIdent = "scanWidth" & lineNo
        valAreaNo.DataIdent = "displayRegion" & lineNo
        ' valAreaNo_ValueChanged, called below, overwrites this DataIdent with the per-area key.
        chkAreaEnabled.DataIdent = "SetAreaEnabled" & lineNo
        numEdgeNo.DataIdent = "edgeNo" & lineNo
        sldColorLevel.DataIdent = "colorLevel" & lineNo
        sldNoiseLevel.DataIdent = "noiseLevel" & lineNo    'ノイズレベル
        valNoiseWidth.DataIdent = "noiseWidth" & lineNo    'ノイズ幅

        ' With every control rebound, these handlers are called with a Nothing sender to rebuild
        ' the layout only. The measure-mode handler runs only for image format 1, and the chkSpec
        ' handler only for format 2.
        rdoMeasureType_CheckedChanged(Nothing, Nothing)
        If GetImageFormat(0) = 1 Then
            rdoMeasureMode_CheckedChanged(Nothing, Nothing)    '測定モード
        End If
        valAreaNo_ValueChanged(Nothing, Nothing)

        If GetImageFormat(0) = 2 Then
            chkSpec_CheckStateChanged(Nothing, Nothing)
        End If

        ' lineNo is converted to Integer for SetSubNo. The selected tab index then picks which
        ' SubNo entry imgMain shows.
        SetSubNo(lineNo)
        Dim tabIndex As Integer = tcNormal.SelectedIndex

        imgMain.SubNo = Me.SubNo(tabIndex)
        imgMain.Refresh()

    End Sub
#End Region

#Region "測定結果表示処理"
    '***********************************************************************
    '   機能      :   全ての測定結果を表示
    '   返り値    :       ---
    '***********************************************************************
    Private Sub SetMeasureData()

        'X座標
        lblMeasCrossX.Text = Format(UnitDataN("X"), "0.0000")
        'Y座標
        lblMeasCrossY.Text = Format(UnitDataN("Y"), "0.0000")
        'Θ(セータ)
        lblMeasCrossAngle.Text = Format(UnitDataN("TH"), "0.0000")
        'ラインAの欠点数
        lblMeasLostPoint0.Text = Format(UnitDataN("LOST0"), "0")
        'ラインBの欠点数
        lblMeasLostPoint1.Text = Format(UnitDataN("LOST1"), "0")

    End Sub
#End Region

#Region " ノイズのクラスタリング設定処理 "
    ''' <summary>
    ''' OFF disables all clustering inputs. FNC enables them and shows either the rate or the inlier
    ''' distance, following the line's stored compMode; a compMode of 0 shows the inlier distance.
    ''' </summary>
    Private Sub noiseCluster(ByVal sender As Object, ByVal e As EventArgs) Handles rdoNoiseCutFNC.CheckedChanged, rdoNoiseCutOFF.CheckedChanged
        If rdoNoiseCutOFF.Checked = True Then
            valFncRata.Enabled = False
            valBrusacInlierDist.Enabled = False
            chkCompMode.Enabled = False
        ElseIf rdoNoiseCutFNC.Checked = True Then
            valFncRata.Enabled = True
            chkCompMode.Enabled = True
            valBrusacInlierDist.Enabled = True

            If UnitDataN("compMode" & UnitDataN("lineNo").ToString) = 0 Then
                lblFncRata.Visible = False
                valFncRata.Visible = False
                lblBrusacInlierDist.Visible = True
                valBrusacInlierDist.Visible = True
            Else
                lblFncRata.Visible = True
                valFncRata.Visible = True
                lblBrusacInlierDist.Visible = False
                valBrusacInlierDist.Visible = False
            End If
        End If

        ' The noise-cut setting is one of the three warning conditions, so the warning is
        ' refreshed.
        Dim tabIndex As Integer = tcNormal.SelectedIndex
        DispWarningMsg(tabIndex)

    End Sub
#End Region

#Region " 基準位置設定の算出時に基準位置ラベルに設定する事 "
    Public Sub RefreshReferenceResult()

        ' Shows the stored reference position before scrolling, with four decimals.
        lblOutPutValueX.Text = Format(UnitDataN("beforeScrollRefPosX"), "0.0000")
        lblOutPutValueY.Text = Format(UnitDataN("beforeScrollRefPosY"), "0.0000")

    End Sub
#End Region

#Region " 基準位置データ復元時の、ラジオボタンの状態変化処理下請け "
    Private Sub RefreshRefControl()

        ' A refSettingType of 0 shows the standard-position controls; any other value shows only
        ' grpRefUnit.
        If UnitDataN("refSettingType") = 0 Then
            grpStandard.Visible = True
            btnSetStdPos.Visible = True
            chkOutPutCoordinate.Visible = True
            grpOutPutValue.Visible = True
            grpRefUnit.Visible = False
        Else
            grpStandard.Visible = False
            btnSetStdPos.Visible = False
            chkOutPutCoordinate.Visible = False
            grpOutPutValue.Visible = False
            grpRefUnit.Visible = True
        End If

    End Sub
#End Region

#Region " 表示するサブ番号選択 "
    ''' <summary>
    ''' Fills only slots 0, 3, 4 and 7 for the given line; the other slots, and any lineNo other
    ''' than 0 or 1, leave the array unchanged.
    ''' </summary>
    Private Sub SetSubNo(ByVal lineNo As Integer)

        'SubNo配列
        '0    測定1 
        '1    測定2
        '2    測定X
        '3    オリジナル画像
        '4    オリジナル画像
        '5    測定2
        '6    測定X
        '7    領域

        If lineNo = 0 Then
            ' When chkTransImage is checked, slot 0 shows the mask-image region instead of the
            ' common region.
            If chkTransImage.Checked Then
                SubNo(0) = SUBNO_MASKIMAGE_REGION0
            Else
                SubNo(0) = SUBNO_COMMON_REGION0
            End If
            SubNo(3) = SUBNO_ORIGINAL_REGION0
            SubNo(4) = SUBNO_ORIGINAL_REGION0
            SubNo(7) = SUBNO_COMMON_EDIT_REGION0

        ElseIf lineNo = 1 Then
            If chkTransImage.Checked Then
                SubNo(0) = SUBNO_MASKIMAGE_REGION1
            Else
                SubNo(0) = SUBNO_COMMON_REGION1
            End If
            SubNo(3) = SUBNO_ORIGINAL_REGION1
            SubNo(4) = SUBNO_ORIGINAL_REGION1
            SubNo(7) = SUBNO_COMMON_EDIT_REGION1

        End If

    End Sub
#End Region

    ''' <summary>
    ''' Same slot mapping as SetSubNo, except that slot 0 always takes the common region whatever
    ''' chkTransImage shows.
    ''' </summary>
    Private Sub SetSubNoL(ByVal lineNo As Integer)
        'SubNo配列
        '0    測定1 
        '1    測定2
        '2    測定X
        '3    オリジナル画像
        '4    オリジナル画像
        '5    測定2
        '6    測定X
        '7    領域

        If lineNo = 0 Then
            SubNo(0) = SUBNO_COMMON_REGION0
            SubNo(3) = SUBNO_ORIGINAL_REGION0
            SubNo(4) = SUBNO_ORIGINAL_REGION0
            SubNo(7) = SUBNO_COMMON_EDIT_REGION0

        ElseIf lineNo = 1 Then
            SubNo(0) = SUBNO_COMMON_REGION1
            SubNo(3) = SUBNO_ORIGINAL_REGION1
            SubNo(4) = SUBNO_ORIGINAL_REGION1
            SubNo(7) = SUBNO_COMMON_EDIT_REGION1

        End If
    End Sub

#Region "警告メッセージ処理 "
    ''' <summary>
    ''' Reads the current line's noise cut, compMode and scan-line count, then moves the two shared
    ''' labels onto tab 0, 3 or 4. On any other tab the labels stay where they were.
    ''' </summary>
    Private Sub DispWarningMsg(ByVal indexNo As Integer)
        Dim tmpNoisePointCut As Integer
        Dim tmpScanLine As Integer
        Dim tmpscanMode As Integer

        tmpNoisePointCut = CType(UnitDataN("noisePointCut" & UnitDataN("lineNo").ToString), Integer)
        tmpscanMode = CType(UnitDataN("compMode" & UnitDataN("lineNo").ToString), Integer)
        tmpScanLine = CType(UnitDataN("scanLines" & UnitDataN("lineNo").ToString), Integer)


        If indexNo = 0 Then
            ' In Windows Forms, adding a control to another Controls collection removes it from
            ' its previous parent, so the labels move rather than being duplicated.
            tabMenuArea.Controls.Add(lblWarningMessage1)
            tabMenuArea.Controls.Add(lblWarningMessage2)
            lblWarningMessage1.Location = New Point(23, 621)
            lblWarningMessage2.Location = New Point(23, 638)
        ElseIf indexNo = 3 Then
            tabMenuParaC.Controls.Add(lblWarningMessage1)
            tabMenuParaC.Controls.Add(lblWarningMessage2)
            lblWarningMessage1.Location = New Point(690, 515)
            lblWarningMessage2.Location = New Point(690, 536)
        ElseIf indexNo = 4 Then
            tabMenuParaM.Controls.Add(lblWarningMessage1)
            tabMenuParaM.Controls.Add(lblWarningMessage2)
            lblWarningMessage1.Location = New Point(690, 515)
            lblWarningMessage2.Location = New Point(690, 536)
        End If

        ' All three must hold. For example, 120 scan lines with compMode 1 and noisePointCut 1
        ' shows the warning, while exactly 100 lines hides it because the test is strictly
        ' greater.
        If tmpScanLine > SMAX And tmpscanMode = 1 And tmpNoisePointCut = 1 Then
            lblWarningMessage1.Visible = True
            lblWarningMessage2.Visible = True
        Else
            lblWarningMessage1.Visible = False
            lblWarningMessage2.Visible = False
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Stores the checkbox as 0 or 1 in the line's compMode. It swaps which parameter is visible,
    ''' using the same rule as noiseCluster, then refreshes the warning, which depends on compMode.
    ''' </summary>
    Private Sub chkCompMode_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkCompMode.CheckStateChanged
        Dim valCheck As Integer
        Dim tabIndex As Integer

        If chkCompMode.Checked Then
            valCheck = 1
            lblFncRata.Visible = True
            valFncRata.Visible = True
            lblBrusacInlierDist.Visible = False
            valBrusacInlierDist.Visible = False
        Else
            valCheck = 0
            lblFncRata.Visible = False
            valFncRata.Visible = False
            lblBrusacInlierDist.Visible = True
            valBrusacInlierDist.Visible = True
        End If

        SetUnitData("compMode" & UnitDataN("lineNo").ToString, CType(valCheck, Double))

        tabIndex = tcNormal.SelectedIndex
        DispWarningMsg(tabIndex)

    End Sub

    ''' <summary>
    ''' Also handles the line radio buttons, so the checkbox follows the newly selected line's
    ''' stored compMode. Any nonzero value counts as checked.
    ''' </summary>
    Private Sub chkCompMode_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdoLine0.CheckedChanged, rdoLine1.CheckedChanged
        Dim tmpCheckState As Integer

        tmpCheckState = CType(UnitDataN("compMode" & UnitDataN("lineNo").ToString), Integer)

        If tmpCheckState = 0 Then
            chkCompMode.Checked = False
        Else
            chkCompMode.Checked = True
        End If

    End Sub

End Class
