' InitializeComponent, which Sub New calls: it creates each declared control, places it on the page its
' name and the code point to, and binds it to its unit data.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Creates every declared control, named after its field (a caption-less control shows that name). The
    ''' tab pages go into tcNormal under tsbNormal in the order tcNormal_SelectedIndexChanged serves them
    ''' (model, region, detection point, reference point, measurement and display, output); imgMain, its
    ''' tool strip and OK/Cancel stand on the first page, where that handler takes them from. The numbered
    ''' controls that no code and no caption name (LabelEx1.., RadioButtonEx1.., CheckBoxEx4..7,
    ''' GroupPanel3..6, CoordinateSetControl1/2) stand on no page.
    ''' </summary>
    Private Sub InitializeComponent()
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.DeclaredOnly
        For Each p As Reflection.PropertyInfo In GetType(NormalForm).GetProperties(flags).OrderBy(Function(d) d.MetadataToken)
            If Not p.CanWrite OrElse Not GetType(System.ComponentModel.Component).IsAssignableFrom(p.PropertyType) Then Continue For
            Dim item As Object = Activator.CreateInstance(p.PropertyType)
            p.SetValue(Me, item, Nothing)
            Dim c As Control = TryCast(item, Control)
            If c Is Nothing Then Continue For
            c.Name = p.Name
            If c.Text = "" Then c.Text = p.Name
        Next
        Me.SuspendLayout()
        ContextAreaEnabled.MenuItems.AddRange(New MenuItem() {MenuItemTitle, MenuItemDeviation, MenuItemSearch, MenuItemColorData, MenuItemOFF})
        tsbNormal.SetBounds(0, 0, 1024, 24)
        tcNormal.SetBounds(0, 24, 1024, 720)
        tcNormal.TabPages.AddRange(New TabPage() {tabMenu1, tabMenu2, tabMenu3, TabPage3, TabPage1, TabPage2})
        Me.Controls.AddRange(New Control() {tsbNormal, tcNormal})

        ' Model page: the model parameters (page 1, or the separate-area page 2 that btnSensitiveModelSetting
        ' shows in its place), the model figures below them, the image on the right.
        tabMenu1.Controls.AddRange(New Control() {grpPanelPage1, grpPanelPage2, figsetSetting, lblAreaCautionMes, lblModelRegMes, imgMain, imgMainToolStrip, chkMakeModel, chkDisableKeep, grpImageRegist, btnClearNotArea, btnOK, btnCancel})
        grpPanelPage1.SetBounds(13, 5, 347, 228)
        grpPanelPage2.SetBounds(13, 5, 347, 228)
        figsetSetting.SetBounds(13, 237, 347, 330)
        figsetSetting.FigureMax = 8
        figsetSetting.DataIdentNum_Figure = 0
        figsetSetting.DataIdent = "ModelRegistAct"
        lblAreaCautionMes.SetBounds(13, 572, 347, 34)
        lblModelRegMes.SetBounds(13, 610, 347, 18)
        imgMain.SetBounds(373, 15, 640, 480)
        imgMainToolStrip.SetBounds(373, 497, 640, 28)
        imgMainToolStrip.ImageWindow = imgMain
        chkMakeModel.SetBounds(373, 536, 330, 22)
        chkMakeModel.DataIdent = "savemdlimg"
        chkDisableKeep.SetBounds(373, 562, 330, 22)
        grpImageRegist.SetBounds(373, 532, 340, 60)
        grpImageRegist.Controls.AddRange(New Control() {btnModelDisp, btnReRegist, btnDel})
        btnModelDisp.SetBounds(8, 20, 104, 30)
        btnReRegist.SetBounds(118, 20, 104, 30)
        btnDel.SetBounds(228, 20, 104, 30)
        btnClearNotArea.SetBounds(723, 536, 150, 30)
        btnOK.SetBounds(830, 652, 85, 30)
        btnCancel.SetBounds(925, 652, 85, 30)

        grpPanelPage1.Controls.AddRange(New Control() {chkTurn1, btnSensitiveModelSetting, grpTurn1, lblAntei1, lblStabValue, lblHighSpeed1A, trkSeido1, lblStab, lblSeido1, lblSeidoValue, lblHighSpeed1, trkStab, lblHighSeido1})
        chkTurn1.SetBounds(8, 46, 20, 20)
        chkTurn1.Text = ""
        chkTurn1.DataIdent = "rotation"
        btnSensitiveModelSetting.SetBounds(196, 16, 143, 26)
        grpTurn1.SetBounds(28, 46, 311, 86)
        grpTurn1.Controls.AddRange(New Control() {lblTurnRange1, limTurnRange1, lblChopAngle, valRotdeg, chkSerch})
        lblTurnRange1.SetBounds(8, 20, 100, 18)
        With limTurnRange1
            .SetBounds(110, 18, 190, 22)
            .DataIdentLow = "startAngle"
            .DataIdentUpp = "endAngle"
        End With
        lblChopAngle.SetBounds(8, 50, 100, 18)
        With valRotdeg
            .SetBounds(110, 46, 100, 25)
            .DataIdent = "angleSkip"
            .MinValue = 1
            .MaxValue = 30
        End With
        chkSerch.SetBounds(216, 48, 90, 22)
        chkSerch.DataIdent = "smartMode"
        lblAntei1.SetBounds(8, 146, 56, 18)
        lblStabValue.SetBounds(64, 146, 24, 18)
        lblStabValue.Text = ""
        lblStabValue.DataIdent = "stability"
        lblHighSpeed1A.SetBounds(88, 146, 44, 18)
        With trkSeido1
            .SetBounds(132, 136, 150, 40)
            .DataIdent = "stability"
            .MinValue = 1
            .MaxValue = 15
        End With
        lblStab.SetBounds(286, 146, 56, 18)
        lblSeido1.SetBounds(8, 190, 56, 18)
        lblSeidoValue.SetBounds(64, 190, 24, 18)
        lblSeidoValue.Text = ""
        lblSeidoValue.DataIdent = "accuracy"
        lblHighSpeed1.SetBounds(88, 190, 44, 18)
        With trkStab
            .SetBounds(132, 180, 150, 40)
            .DataIdent = "accuracy"
            .MinValue = 1
            .MaxValue = 3
        End With
        lblHighSeido1.SetBounds(286, 190, 56, 18)

        grpPanelPage2.Controls.AddRange(New Control() {btnReturn, chkPlainAreaInspection, grpSeparateArea, lblAntei2, lblStabValue2, lblHighSpeed2A, trkSeido2, lblStab2, lblSeido2, lblSeidoValue2, lblHighSpeed2, trkStab2, lblHighSeido2})
        btnReturn.SetBounds(8, 16, 104, 26)
        chkPlainAreaInspection.SetBounds(118, 18, 221, 22)
        chkPlainAreaInspection.DataIdent = "plainInspection"
        grpSeparateArea.SetBounds(8, 44, 331, 96)
        grpSeparateArea.Controls.AddRange(New Control() {lblDivisionNumberX, ValueSetControl1, lblDivisionNumberY, ValueSetControl2, lblRegionMargin, ValAreaMargin})
        lblDivisionNumberX.SetBounds(8, 20, 150, 18)
        ValueSetControl1.SetBounds(160, 16, 110, 25)
        lblDivisionNumberY.SetBounds(8, 46, 150, 18)
        ValueSetControl2.SetBounds(160, 42, 110, 25)
        lblRegionMargin.SetBounds(8, 72, 150, 18)
        ValAreaMargin.SetBounds(160, 68, 110, 25)
        lblAntei2.SetBounds(8, 152, 56, 18)
        lblStabValue2.SetBounds(64, 152, 24, 18)
        lblStabValue2.Text = ""
        lblStabValue2.DataIdent = "innerStability"
        lblHighSpeed2A.SetBounds(88, 152, 44, 18)
        With trkSeido2
            .SetBounds(132, 142, 150, 40)
            .DataIdent = "innerStability"
            .MinValue = 1
            .MaxValue = 15
        End With
        lblStab2.SetBounds(286, 152, 56, 18)
        lblSeido2.SetBounds(8, 194, 56, 18)
        lblSeidoValue2.SetBounds(64, 194, 24, 18)
        lblSeidoValue2.Text = ""
        lblSeidoValue2.DataIdent = "innerAccuracy"
        lblHighSpeed2.SetBounds(88, 194, 44, 18)
        With trkStab2
            .SetBounds(132, 184, 150, 40)
            .DataIdent = "innerAccuracy"
            .MinValue = 1
            .MaxValue = 3
        End With
        lblHighSeido2.SetBounds(286, 194, 56, 18)

        ' Detection point page: direct coordinates or another unit's.
        tabMenu3.Controls.AddRange(New Control() {grpDetType, grpPos, grpDetUnit})
        grpDetType.SetBounds(13, 7, 347, 60)
        grpDetType.TextIdent = "SetType"
        grpDetType.Controls.AddRange(New Control() {rdoDetDirectType, rdoDetUnitType})
        rdoDetDirectType.SetBounds(15, 26, 160, 22)
        rdoDetDirectType.TextIdent = "DirectSet"
        rdoDetDirectType.DataIdent = "detSettingType"
        rdoDetDirectType.Value = 0
        rdoDetDirectType.Checked = True
        rdoDetUnitType.SetBounds(180, 26, 160, 22)
        rdoDetUnitType.TextIdent = "UnitSet"
        rdoDetUnitType.DataIdent = "detSettingType"
        rdoDetUnitType.Value = 1
        grpPos.SetBounds(13, 76, 347, 56)
        grpPos.Controls.Add(stdsetPos)
        With stdsetPos
            .SetBounds(9, 22, 320, 26)
            .DataIdentPosX = "detectionPosX"
            .DataIdentPosY = "detectionPosY"
            .DecimalDigits = 4
        End With
        grpDetUnit.SetBounds(13, 76, 347, 62)
        grpDetUnit.TextIdent = "RefUnit"
        grpDetUnit.Controls.Add(ucbDetUnit)
        ucbDetUnit.SetBounds(120, 26, 200, 22)
        ucbDetUnit.DataIdent = "detUnitNo"

        ' Reference point page: direct coordinates and angle, or another unit's.
        TabPage3.Controls.AddRange(New Control() {grpRefType, grpRefPos, grpRefUnit, chkRefDataSetting, btnMeasureRef, chkOutPutCoordinate, grpOutPutValue})
        grpRefType.SetBounds(13, 7, 347, 60)
        grpRefType.TextIdent = "SetType"
        grpRefType.Controls.AddRange(New Control() {rdoRefDirectType, rdoRefUnitType})
        rdoRefDirectType.SetBounds(15, 26, 160, 22)
        rdoRefDirectType.TextIdent = "DirectSet"
        rdoRefDirectType.DataIdent = "refSettingType"
        rdoRefDirectType.Value = 0
        rdoRefDirectType.Checked = True
        rdoRefUnitType.SetBounds(180, 26, 160, 22)
        rdoRefUnitType.TextIdent = "UnitSet"
        rdoRefUnitType.DataIdent = "refSettingType"
        rdoRefUnitType.Value = 1
        grpRefPos.SetBounds(13, 76, 347, 108)
        grpRefPos.Controls.AddRange(New Control() {lblPosition, stdsetRefPos, lblAngle, vscAngle})
        lblPosition.SetBounds(9, 20, 150, 18)
        lblPosition.TextIdent = "RefPosition"
        With stdsetRefPos
            .SetBounds(9, 40, 320, 26)
            .DataIdentPosX = "referencePosX"
            .DataIdentPosY = "referencePosY"
            .DecimalDigits = 4
        End With
        lblAngle.SetBounds(9, 78, 140, 18)
        lblAngle.TextIdent = "RefAngle"
        With vscAngle
            .SetBounds(162, 74, 164, 25)
            .MinValue = -180
            .MaxValue = 180
            .DecimalDigits = 4
            .DataIdent = "referencePosAngle"
        End With
        grpRefUnit.SetBounds(13, 76, 347, 62)
        grpRefUnit.TextIdent = "RefUnit"
        grpRefUnit.Controls.Add(ucbRefUnit)
        ucbRefUnit.SetBounds(120, 26, 200, 22)
        ucbRefUnit.DataIdent = "refUnitNo"
        chkRefDataSetting.SetBounds(13, 192, 240, 22)
        chkRefDataSetting.TextIdent = "RefreshAngleMes"
        chkRefDataSetting.DataIdent = "updateAngleFlg"
        btnMeasureRef.SetBounds(260, 189, 100, 26)
        grpOutPutValue.SetBounds(33, 222, 327, 116)
        grpOutPutValue.TextIdent = "MeasData"
        grpOutPutValue.Controls.AddRange(New Control() {lblX, lblOutPutValueX, lblY, lblOutPutValueY, lblTH, lblOutPutValueTH})
        chkOutPutCoordinate.SetBounds(13, 222, 20, 20)
        chkOutPutCoordinate.Text = ""
        chkOutPutCoordinate.DataIdent = "beforeScrollRefMode"
        lblX.SetBounds(24, 46, 79, 18)
        lblX.TextIdent = "PosX"
        lblOutPutValueX.SetBounds(109, 46, 200, 18)
        lblY.SetBounds(24, 68, 79, 18)
        lblY.TextIdent = "PosY"
        lblOutPutValueY.SetBounds(109, 68, 200, 18)
        lblTH.SetBounds(24, 90, 79, 18)
        lblTH.TextIdent = "Angle"
        lblOutPutValueTH.SetBounds(109, 90, 200, 18)

        ' Measurement page (also the display page of SetSubNo): conditions, a measurement, the judge limits
        ' beside the measured values, and the kind of value the image shows.
        TabPage1.Controls.AddRange(New Control() {GroupPanel2, lblMeassurement, btnMeassure, grpJudgeCondition, grpDisplaySetting})
        GroupPanel2.SetBounds(13, 7, 347, 84)
        GroupPanel2.Controls.AddRange(New Control() {chkSubPic, lblCandidateLv, valCandidateLv})
        chkSubPic.SetBounds(9, 22, 200, 22)
        chkSubPic.DataIdent = "subPixel"
        lblCandidateLv.SetBounds(9, 54, 170, 18)
        With valCandidateLv
            .SetBounds(188, 50, 141, 25)
            .DataIdent = "candidateLevel"
            .MinValue = 0
            .MaxValue = 100
        End With
        lblMeassurement.SetBounds(13, 100, 240, 18)
        btnMeassure.SetBounds(260, 96, 100, 26)
        grpJudgeCondition.SetBounds(13, 128, 347, 310)
        grpJudgeCondition.Controls.AddRange(New Control() {lblSerchX, lblSerchXVal, limSerchX, lblSerchY, lblSerchYVal, limSerchY, lblSerchAngle, lblSerchAngleVal, limSerchAngle, lblCorrelation, lblSoukanVal, limValue, lblDeviation, lblDeviationVal, limDeviation, lblCount, lblCountVal, limCount})
        lblSerchX.SetBounds(9, 22, 115, 18)
        lblSerchXVal.SetBounds(127, 22, 200, 18)
        With limSerchX
            .SetBounds(111, 42, 217, 22)
            .DataIdentLow = "lowerX"
            .DataIdentUpp = "upperX"
            .DecimalDigits = 4
        End With
        lblSerchY.SetBounds(9, 70, 115, 18)
        lblSerchYVal.SetBounds(127, 70, 200, 18)
        With limSerchY
            .SetBounds(111, 90, 217, 22)
            .DataIdentLow = "lowerY"
            .DataIdentUpp = "upperY"
            .DecimalDigits = 4
        End With
        lblSerchAngle.SetBounds(9, 118, 115, 18)
        lblSerchAngleVal.SetBounds(127, 118, 200, 18)
        limSerchAngle.SetBounds(111, 138, 217, 22)
        limSerchAngle.DataIdentLow = "lowerAngle"
        limSerchAngle.DataIdentUpp = "upperAngle"
        lblCorrelation.SetBounds(9, 166, 115, 18)
        lblSoukanVal.SetBounds(127, 166, 200, 18)
        With limValue
            .SetBounds(111, 186, 217, 22)
            .DataIdentLow = "lowerCorrelation"
            .DataIdentUpp = "upperCorrelation"
            .MinValue = 0
            .MaxValue = 100
        End With
        lblDeviation.SetBounds(9, 214, 115, 18)
        lblDeviationVal.SetBounds(127, 214, 200, 18)
        limDeviation.SetBounds(111, 234, 217, 22)
        limDeviation.DataIdentLow = "lowerDeviation"
        limDeviation.DataIdentUpp = "upperDeviation"
        lblCount.SetBounds(9, 262, 115, 18)
        lblCountVal.SetBounds(127, 262, 200, 18)
        With limCount
            .SetBounds(111, 282, 217, 22)
            .DataIdentLow = "lowerCount"
            .DataIdentUpp = "upperCount"
            .MinValue = 0
            .MaxValue = 128
        End With
        grpDisplaySetting.SetBounds(13, 444, 347, 76)
        grpDisplaySetting.Controls.AddRange(New Control() {lblDisplayKind, rdoPosition, rdoCorrelation, rdoDeviation, rdoAreaNum})
        lblDisplayKind.SetBounds(9, 22, 200, 18)
        rdoPosition.SetBounds(9, 46, 80, 22)
        rdoPosition.Checked = True
        rdoCorrelation.SetBounds(92, 46, 80, 22)
        rdoDeviation.SetBounds(175, 46, 80, 22)
        rdoAreaNum.SetBounds(258, 46, 80, 22)

        ' Output page: the output coordinates, whether the judgement counts in the overall one, and which
        ' positions the result shows.
        TabPage2.Controls.AddRange(New Control() {coorsetpos, grpTotalJudge, grpOutputPosition, GroupPanel1})
        coorsetpos.SetBounds(13, 15, 347, 90)
        coorsetpos.DataIdentCalibrationMode = "calibration"
        coorsetpos.DataIdentPositionMode = "outputCoordinate"
        grpTotalJudge.SetBounds(13, 112, 347, 60)
        grpTotalJudge.Controls.AddRange(New Control() {rdoDo, rdoUndo})
        rdoDo.SetBounds(15, 26, 150, 22)
        rdoDo.DataIdent = "overallJudge"
        rdoDo.Value = 0
        rdoUndo.SetBounds(180, 26, 150, 22)
        rdoUndo.DataIdent = "overallJudge"
        rdoUndo.Value = 1
        grpOutputPosition.SetBounds(13, 180, 347, 56)
        grpOutputPosition.Controls.AddRange(New Control() {lblMeasurePos, rdoDisp1, rdoNotDisp1})
        lblMeasurePos.SetBounds(9, 26, 160, 18)
        rdoDisp1.SetBounds(175, 24, 80, 22)
        rdoNotDisp1.SetBounds(258, 24, 80, 22)
        GroupPanel1.SetBounds(13, 244, 347, 56)
        GroupPanel1.Controls.AddRange(New Control() {lblSubregionPos, rdoDisp2, rdoNotDisp2})
        lblSubregionPos.SetBounds(9, 26, 160, 18)
        rdoDisp2.SetBounds(175, 24, 80, 22)
        rdoNotDisp2.SetBounds(258, 24, 80, 22)

        Me.ClientSize = New Size(1024, 744)
        Me.ResumeLayout(False)
    End Sub
End Class
