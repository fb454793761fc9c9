' Sets up and drives a settings dialog for an edge measurement taken along scan lines around a
' drawn area figure. On load it localizes captions, maps each tab index to an image-window sub
' number, builds the division-angle tables and sizes the edge-level controls and layout from unit
' data and the camera image format. Switching tabs moves the shared OK/Cancel buttons and image
' window onto the selected page, refreshes that page's controls and sets MakeScanArea to 1.
' UpdateTargetData and the area-figure events re-read scan count and width from unit data so the
' controls follow changes made elsewhere.
Option Explicit On
Option Strict On

Imports System.Math

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '描画するImageWindowの設定
        imgMain.subNo = SUBNO_COMMON_REGION
        imgMain.unitNo = unitNo

        tabMenuArea.Text = GetText("MEASAREA")
        tabMenuColor.Text = GetText("EDGECOLOR")
        tabMenuParaC.Text = GetText("MeasParameter")
        tabMenuParaM.Text = GetText("MeasParameter")
        tabMenuJudge.Text = GetText("JudgementPara")
        tabMenuOutput.Text = GetText("OutputParam")

        ' 測定点インデックスリストのヘッダー
        listIndex.Columns.Item(1).Text = GetText("DIVMEAS")
        listIndex.Columns.Item(2).Text = GetText("DIVANGL2")
        listIndex.Columns.Item(3).Text = GetText("DIVMIEAS2")

        'ｴﾘｱ有効・無効
        ContextAreaEnabled.MenuItems(1).Text = GetText("DISABLED") '有効・無効
        ContextAreaEnabled.MenuItems(2).Text = GetText("ENABLED")

        '測定方法
        With cmbKind.Items
            .Add(GetText("CIRCUMFERENCE"))
            .Add(GetText("DIAMETER"))
        End With
        cmbKind.DropDownStyle = ComboBoxStyle.DropDownList

        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")

        ' SubNo is indexed by tab index (0 to 7) in tcNormal_SelectedIndexChanged; slot 8 is an
        ' extra entry used only for tab 0 while chkTransImage is checked.
        SubNo(0) = SUBNO_COMMON_REGION
        SubNo(1) = SUBNO_COMMON
        SubNo(2) = SUBNO_ORIGINAL
        SubNo(3) = SUBNO_ORIGINAL
        SubNo(4) = SUBNO_COMMON_JUDGE
        SubNo(5) = SUBNO_COMMON
        SubNo(6) = SUBNO_COMMON
        SubNo(7) = SUBNO_COMMON_REGION
        SubNo(8) = SUBNO_MASKIMAGE

        coorsetOutput.CalibrationModeSupport = True
        coorsetOutput.ScrollModeSupport = False

        tsbNormal.TabControl = tcNormal
        Dim flg(0) As Integer, fn As Integer
        ' GetUnitFigure fills flg(0); only its upper 16 bits are tested below to tell whether any
        ' area figure exists.
        GetUnitFigure(0, fn, flg)

        figsetArea.OrNotEnabled = False

        If (flg(0) And &HFFFF0000) = 0 Then
            MeasureAreaSetEnable(False) '図形が描かれていない場合の設定
        Else
            MeasureAreaSetEnable(True)
        End If

        '計測領域図形設定の分離
        If UnitDataN("measureRangeFlg") = 1 Then
            figsetMeasureArea.Enabled = True
        Else
            figsetMeasureArea.Enabled = False
        End If

        ' dAngle(n) is half of 360/n rounded to 3 decimals, and dAnglePush(n-1) is the step
        ' between neighbouring entries, e.g. n=2 gives dAngle(2)=90 and dAnglePush(1)=180-90=90,
        ' n=3 gives dAngle(3)=60 and dAnglePush(2)=30.
        dAnglePush(0) = 0.0
        For iCnt As Integer = 2 To 1800
            dAnglePush(iCnt - 1) = Round(360.0 / (2 * (iCnt - 1)), 3) - Round(360.0 / (2 * iCnt), 3)
            ' For large counts rounding makes neighbours equal (n=1800: 0.1 minus 0.1 is 0), so
            ' the step is floored at the smallest representable 0.001 to keep it non-zero.
            If dAnglePush(iCnt - 1) = 0 Then
                dAnglePush(iCnt - 1) = 0.001
            End If
            dAngle(iCnt) = Round(360 / (2 * iCnt), 3)
        Next
        ' The loop writes dAnglePush only up to index 1799, so the last slot gets the 0.001 floor
        ' directly.
        dAnglePush(1800) = 0.001

        SetMeasureData()

        ' edgeLevelKind selects which pair of unit-data keys the slider and limit control read and
        ' write: the 0 to 100 keys, or the "Abs" keys on a 0 to 442 scale.
        If UnitDataN("edgeLevelKind") = 0 Then
            sldEdgeLevel.MaxValue = 100
            sldEdgeLevel.MinValue = 0
            sldEdgeLevel.TickFrequency = 20
            sldEdgeLevel.DataIdent = "edgeLevel"
            limEdgeLevel.MaxValue = 100
            limEdgeLevel.MinValue = 0
            limEdgeLevel.DataIdentUpp = "edgeLevelUpper"
            limEdgeLevel.DataIdentLow = "edgeLevel"
            limEdgeLevel.UppValue = UnitDataN("edgeLevelUpper")
            limEdgeLevel.LowValue = UnitDataN("edgeLevel")
        Else
            sldEdgeLevel.MaxValue = 442
            sldEdgeLevel.MinValue = 0
            sldEdgeLevel.TickFrequency = 50
            sldEdgeLevel.DataIdent = "edgeLevelAbs"
            limEdgeLevel.MaxValue = 442
            limEdgeLevel.MinValue = 0
            limEdgeLevel.DataIdentUpp = "edgeLevelUpperAbs"
            limEdgeLevel.DataIdentLow = "edgeLevelAbs"
            limEdgeLevel.UppValue = UnitDataN("edgeLevelUpperAbs")
            limEdgeLevel.LowValue = UnitDataN("edgeLevelAbs")
        End If

        ' Image format 1 moves the display, noise and region groups onto tabMenuParaM, nests the
        ' color-difference group in grpParameterM and caps the levels at 255.
        SetUnitData("cameraColor", GetImageFormat(unitNo))
        If GetImageFormat(unitNo) = 1 Then
            tabMenuParaM.Controls.Add(grpDispArea)
            tabMenuParaM.Controls.Add(grpNoise)
            grpRegionData.Visible = True
            tabMenuParaM.Controls.Add(grpRegionData)
            grpParameterM.Controls.Add(grpColorDif)
            grpColorDif.Location = New Point(5, 96)
            grpNoise.Top = grpNoise.Top + 7
            grpRegionData.Top = grpRegionData.Top + 5
            sldNoiseLevel.MaxValue = 255
            sldEdgeLevel.MaxValue = 255
            limEdgeLevel.MaxValue = sldEdgeLevel.MaxValue
            ' Hiding the upper/lower limit control leaves a 45-pixel gap, so the containing group
            ' shrinks and every control below it moves up by the same amount.
            If UnitDataN("measureType") = 0 Then
                limEdgeLevel.Visible = False
                lblLower.Visible = False
                lblUpper.Visible = False
                sldEdgeLevel.Visible = True
                grpParameterM.Height = grpParameterM.Height - 45
                grpColorDif.Height = grpColorDif.Height - 45
                lblColorLevel.Top = lblColorLevel.Top - 45
                sldColorLevel.Top = sldColorLevel.Top - 45
                grpNoise.Top = grpNoise.Top - 45
                grpRegionData.Top = grpRegionData.Top - 45
            End If
        Else
            ' Same collapse as above, applied to grpParameter when the image format is not 1.
            If UnitDataN("colorSpecification") = 1 Then
                limEdgeLevel.Visible = False
                lblLower.Visible = False
                lblUpper.Visible = False
                sldEdgeLevel.Visible = True
                grpParameter.Height = grpParameter.Height - 45
                grpColorDif.Height = grpColorDif.Height - 45
                lblColorLevel.Top = lblColorLevel.Top - 45
                sldColorLevel.Top = sldColorLevel.Top - 45
                grpNoise.Top = grpNoise.Top - 45
                grpRegionData.Top = grpRegionData.Top - 45
            End If
        End If

        SetRegionControl()
    End Sub

    ''' <summary>
    ''' _updateFlag stays 1 while the controls are reloaded from unit data, then returns to 0 at the
    ''' end.
    ''' </summary>
    Public Overrides Function UpdateTargetData() As Integer

        _updateFlag = 1

        ' rdoSou picks the relative key pair, otherwise the "Abs" pair, matching the keys chosen
        ' at load.
        If rdoSou.Checked Then
            limEdgeLevel.LowValue = UnitDataN("edgeLevel")
            limEdgeLevel.UppValue = UnitDataN("edgeLevelUpper")
        Else
            limEdgeLevel.LowValue = UnitDataN("edgeLevelAbs")
            limEdgeLevel.UppValue = UnitDataN("edgeLevelUpperAbs")
        End If

        valScanLine.Value = UnitDataN("scan_num")

        valScanWidth.Value = UnitDataN("notch_angle")

        SetMeasureData()

        DisplayLstEdgeInfo(0)

        _updateFlag = 0

    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        DialogResult = Windows.Forms.DialogResult.OK
        Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                                                            Handles btnCancel.Click
        ' Just close the setup form
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()

    End Sub

    ''' <summary>
    ''' Tab index 1 is the edge color page, and 2 and 3 are the two parameter pages; every tab then
    ''' gets its image sub number from SubNo.
    ''' </summary>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim idx As Integer

        ' タブが押されたイメージ窓表示エリアを前面に
        Dim nowIndex As Integer = tcNormal.SelectedIndex
        If nowIndex >= 0 Then
            ' A control has a single parent, so adding these shared controls to the new page also
            ' removes them from the previous one.
            tcNormal.TabPages.Item(nowIndex).Controls.Add(btnOK)
            tcNormal.TabPages.Item(nowIndex).Controls.Add(btnCancel)
            tcNormal.TabPages.Item(nowIndex).Controls.Add(imgMain)
            tcNormal.TabPages.Item(nowIndex).Controls.Add(imgMainToolStrip)
        End If

        idx = tcNormal.SelectedIndex
        Select Case idx
            Case 1
                colsetEdge.ImageWindow = imgMain
                ' The color picker and detection group are only usable while chkSpec is checked.
                colsetEdge.Enabled = chkSpec.Checked
                grpDetection.Enabled = chkSpec.Checked
            Case 2
                sldColorLevel.Enabled = chkSpec.Checked
                sldEdgeLevel.Visible = chkSpec.Checked
                ' The handler is called directly with Nothing arguments to reapply the
                ' measure-type layout.
                If chkSpec.Checked Then rdoMeasureType_CheckedChanged(Nothing, Nothing)

                ' IsLoadFlag is held False while the edge list is refilled and set True again
                ' afterwards.
                IsLoadFlag = False

                ' While chkMeasureArea is checked, per-point check boxes and the reverse controls
                ' are turned off.
                If chkMeasureArea.Checked Then
                    listIndex.CheckBoxes = False
                    limReverse.Enabled = False
                    btnReverse.Enabled = False
                Else
                    listIndex.CheckBoxes = True
                    limReverse.Enabled = True
                    btnReverse.Enabled = True
                End If

                ' The display-direction radio buttons are enabled only when unit data "kind" is 0.
                If UnitDataN("kind") = 0 Then
                    rdoDispDir0.Enabled = True
                    rdoDispDir1.Enabled = True
                Else
                    rdoDispDir0.Enabled = False
                    rdoDispDir1.Enabled = False
                End If

                DisplayLstEdgeInfo(0)
                IsLoadFlag = True

                ' Each visit to a parameter tab sets MakeScanArea to 1 in unit data.
                SetUnitData("MakeScanArea", 1)

            Case 3

                rdoMeasureType_CheckedChanged(Nothing, Nothing)

                ' Only one of the projection and difference groups is shown, chosen by rdoProj.
                If rdoProj.Checked Then
                    grpProj.Visible = True
                    grpDiff.Visible = False
                Else
                    grpProj.Visible = False
                    grpDiff.Visible = True
                End If
                If UnitDataN("kind") = 0 Then
                    rdoDispDir0.Enabled = True
                    rdoDispDir1.Enabled = True
                Else
                    rdoDispDir0.Enabled = False
                    rdoDispDir1.Enabled = False
                End If

                rdoSou.Text = GetText("PosMeassure2")
                rdoZet.Text = GetText("Max255Meassure")

                IsLoadFlag = False

                If chkMeasureArea.Checked Then
                    listIndex.CheckBoxes = False
                    limReverse.Enabled = False
                    btnReverse.Enabled = False
                Else
                    listIndex.CheckBoxes = True
                    limReverse.Enabled = True
                    btnReverse.Enabled = True
                End If

                DisplayLstEdgeInfo(0)
                IsLoadFlag = True

                SetUnitData("MakeScanArea", 1)
        End Select

        ' Tab 0 alone switches between SubNo(8) and SubNo(0) depending on chkTransImage; other
        ' tabs read SubNo at their own index.
        If idx <> 0 Then
            imgMain.subNo = SubNo(idx)
        Else
            If chkTransImage.Checked Then
                imgMain.subNo = SubNo(8)
            Else
                imgMain.subNo = SubNo(0)
            End If
        End If
    End Sub

    ''' <summary>
    ''' After the area figure is edited, scan_num and notch_angle are read back from unit data so
    ''' the value controls show the stored values, then the image is redrawn with the same
    ''' sub-number choice as tab 0.
    ''' </summary>
    Private Sub figsetArea_FigureChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles figsetArea.FigureChanged

        valScanLine.Value = UnitDataN("scan_num")

        valScanWidth.Value = UnitDataN("notch_angle")

        If chkTransImage.Checked Then
            imgMain.subNo = SubNo(8)
        Else
            imgMain.subNo = SubNo(0)
        End If

        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Cancelling a figure edit restores the fixed-scan-width check box from isFixScanLine.
    ''' </summary>
    Private Sub figsetArea_FigureCanceled(ByVal sender As Object, ByVal e As System.EventArgs) Handles figsetArea.FigureCanceled
        chkFixScanWidth.Checked = isFixScanLine
    End Sub

End Class
