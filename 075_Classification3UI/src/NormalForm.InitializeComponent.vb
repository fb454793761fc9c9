' InitializeComponent, which Sub New calls: it creates each declared control and places it on the page its
' name and the code point to, with the unit data the code and the sibling screens (105 ShapeSearch3, 087
' Classification) give the same controls.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Creates every declared control, named after its field (a caption-less control shows that name). The
    ''' tab pages go into tcNormal under tsbNormal in the order of their fields (TAB_MODEL .. TAB_OUTPUT).
    ''' The model page holds the index list (grppnlIndex), the model editing panels that the code shows in
    ''' its place (input type, figure or created image, details, colour set, show setting) and the detection
    ''' and reference point panels, which the code moves 42 pixels above grppnlIndex. The controls that 087's
    ''' designer leaves on no page (sldValue, btnPage1/2, btnPage1_2, chkSerch, GroupPanel1, LabelEx1,
    ''' rdoSou/rdoKei, lblSerchSpeed, trbarSerchSpeed, LabelEx5..8) stand on no page here either.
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
        listIndex.Columns.AddRange(New ColumnHeader() {clmNo, clmNum})
        listModel.Columns.AddRange(New ColumnHeader() {clmModel, clmCenter})
        ContextParamName.MenuItems.Add(paramName)
        tsbNormal.SetBounds(0, 0, 1024, 24)
        tcNormal.SetBounds(0, 24, 1024, 720)
        tcNormal.TabPages.AddRange(New TabPage() {tabMenu1, tabMenu2, tabMenu3, tabMenu4})
        Me.Controls.AddRange(New Control() {tsbNormal, tcNormal})

        ' Model page. Panels that the code shows in one another's place come first (on top).
        tabMenu1.Controls.AddRange(New Control() {grpModelDetail, grpColorSet, grpInputType, grpFigsetModel, grpModelCreate, grppnlIndex, grpDetectPoint, grpRefPoint, btnReturn, imgMain, imgModel, grpPage, zoomMain, grpShowSetting, btnOK, btnCancel})
        imgMain.SetBounds(373, 15, 640, 480)
        imgModel.SetBounds(373, 15, 640, 480)
        grpPage.SetBounds(373, 505, 161, 73)
        grpPage.TextIdent = "Page"
        zoomMain.SetBounds(545, 505, 160, 120)
        btnReturn.SetBounds(13, 640, 120, 30)
        btnOK.SetBounds(830, 652, 85, 30)
        btnCancel.SetBounds(925, 652, 85, 30)

        grpPage.Controls.AddRange(New Control() {lblModelPage, numPageNo, lblMaxPageCount, btnLL, btnL, btnR, btnRR})
        lblModelPage.SetBounds(9, 25, 60, 16)
        lblModelPage.TextIdent = "ModelPage"
        With numPageNo
            .SetBounds(75, 21, 46, 20)
            .MinValue = 1
            .MaxValue = 6
            .Value = 1
        End With
        lblMaxPageCount.SetBounds(123, 25, 33, 16)
        lblMaxPageCount.TextIdent = "MaxPageCount"
        btnLL.SetBounds(7, 45, 27, 20)
        btnLL.Text = "|<"
        btnL.SetBounds(40, 45, 27, 20)
        btnL.Text = "<"
        btnR.SetBounds(96, 45, 27, 20)
        btnR.Text = ">"
        btnRR.SetBounds(129, 45, 27, 20)
        btnRR.Text = ">|"

        grpInputType.SetBounds(13, 0, 347, 45)
        grpInputType.TextIdent = "InputType"
        grpInputType.Controls.AddRange(New Control() {rdoInputImage, rdoCreateImage})
        rdoInputImage.SetBounds(15, 18, 160, 22)
        rdoInputImage.TextIdent = "InputImage"
        rdoInputImage.DataIdent = "inputType"
        rdoInputImage.Value = 0
        rdoCreateImage.SetBounds(190, 18, 150, 22)
        rdoCreateImage.TextIdent = "CreateImage"
        rdoCreateImage.DataIdent = "inputType"
        rdoCreateImage.Value = 1

        grppnlIndex.SetBounds(0, 48, 372, 536)
        grppnlIndex.Controls.AddRange(New Control() {lblRegInfo, lblNo, txtModelNo, pnlModel, lblMessage, lblMessage2})
        lblRegInfo.SetBounds(13, 20, 150, 18)
        lblNo.SetBounds(170, 20, 60, 18)
        txtModelNo.SetBounds(232, 18, 60, 20)
        txtModelNo.Text = ""
        pnlModel.SetBounds(8, 44, 356, 448)
        pnlModel.Controls.AddRange(New Control() {lblIndex, skbIndex, listIndex, lblModel, skbModel, listModel, btnDetectPoint, btnRefPoint, btnEntry, btnEdit, btnDelete})
        lblIndex.SetBounds(6, 20, 200, 18)
        skbIndex.SetBounds(6, 40, 200, 24)
        listIndex.SetBounds(6, 68, 200, 330)
        lblModel.SetBounds(212, 20, 138, 18)
        skbModel.SetBounds(212, 40, 138, 24)
        listModel.SetBounds(212, 68, 138, 150)
        btnDetectPoint.SetBounds(212, 226, 138, 30)
        btnRefPoint.SetBounds(212, 262, 138, 30)
        btnEntry.SetBounds(6, 406, 110, 34)
        btnEdit.SetBounds(122, 406, 110, 34)
        btnDelete.SetBounds(238, 406, 110, 34)
        lblMessage.SetBounds(13, 496, 350, 18)
        lblMessage2.SetBounds(13, 514, 350, 18)

        grpFigsetModel.SetBounds(0, 48, 372, 510)
        grpFigsetModel.Controls.AddRange(New Control() {figsetModel, btnModelStandard, btnModelDeteil})
        figsetModel.SetBounds(13, 15, 346, 420)
        btnModelStandard.SetBounds(226, 452, 130, 40)
        btnModelStandard.TextIdent = "ReturnSetting"
        btnModelStandard.Visible = False
        btnModelDeteil.SetBounds(226, 452, 130, 40)
        btnModelDeteil.TextIdent = "DetailSetting"

        grpModelCreate.SetBounds(13, 46, 347, 520)
        grpModelCreate.Controls.AddRange(New Control() {grpGraphicType, grpColour, grpMidPositionSet, lblModelRegWarnMsg, btnRegist, btnImageDetail})
        grpGraphicType.SetBounds(9, 5, 330, 248)
        grpGraphicType.TextIdent = "GraphicType"
        grpGraphicType.Controls.AddRange(New Control() {rdoCross, rdoCircle, rdoRectangle, rdoDiamond, chkMidEmpty, lblOffset, valOffset, lblSmoothCount, valSmoothCount, grpCross, grpCircle, grpRectangle, grpDiamond})
        rdoCross.SetBounds(5, 18, 78, 22)
        rdoCross.TextIdent = "Cross"
        rdoCross.DataIdent = "graphicType"
        rdoCross.Value = 0
        rdoCircle.SetBounds(83, 18, 78, 22)
        rdoCircle.TextIdent = "Circle"
        rdoCircle.DataIdent = "graphicType"
        rdoCircle.Value = 1
        rdoRectangle.SetBounds(161, 18, 78, 22)
        rdoRectangle.TextIdent = "Rectangle"
        rdoRectangle.DataIdent = "graphicType"
        rdoRectangle.Value = 2
        rdoDiamond.SetBounds(239, 18, 78, 22)
        rdoDiamond.TextIdent = "Diamond"
        rdoDiamond.DataIdent = "graphicType"
        rdoDiamond.Value = 3
        chkMidEmpty.SetBounds(5, 45, 100, 22)
        chkMidEmpty.TextIdent = "MidEmpty"
        chkMidEmpty.DataIdent = "midEmpty"
        lblOffset.SetBounds(110, 45, 95, 18)
        lblOffset.TextIdent = "Offset"
        With valOffset
            .SetBounds(205, 40, 115, 25)
            .DataIdent = "offset"
            .MaxValue = 99
        End With
        lblSmoothCount.SetBounds(110, 73, 95, 18)
        lblSmoothCount.TextIdent = "SmoothCount"
        With valSmoothCount
            .SetBounds(205, 68, 115, 25)
            .DataIdent = "smoothCount"
            .MaxValue = 9
        End With

        ' The four shapes share one place; the side and length labels are moved by the code into the shown one.
        grpCross.SetBounds(5, 94, 317, 150)
        grpCircle.SetBounds(5, 94, 317, 150)
        grpRectangle.SetBounds(5, 94, 317, 150)
        grpDiamond.SetBounds(5, 94, 317, 150)
        grpCross.Controls.AddRange(New Control() {chkCrossEqualXY, lblOutSide, lblOutLen, lblOutLenX, valCrossOutLenX, lblOutLenY, valCrossOutLenY, lblOutWid, lblOutWidX, valCrossOutWidX, lblOutWidY, valCrossOutWidY, lblMidSide, lblMidLen, lblMidLenX, valCrossMidLenX, lblMidLenY, valCrossMidLenY, lblMidWid, lblMidWidX, valCrossMidWidX, lblMidWidY, valCrossMidWidY})
        grpCircle.Controls.AddRange(New Control() {lblCircleOutRadius, valCircleOutRadius, lblCircleMidRadius, valCircleMidRadius})
        grpRectangle.Controls.AddRange(New Control() {chkRectangleEqualXY, valRectangleOutLenX, valRectangleOutLenY, valRectangleMidLenX, valRectangleMidLenY})
        grpDiamond.Controls.AddRange(New Control() {chkDiamondEqualXY, valDiamondOutLenX, valDiamondOutLenY, valDiamondMidLenX, valDiamondMidLenY})
        chkCrossEqualXY.SetBounds(200, 4, 110, 21)
        chkCrossEqualXY.TextIdent = "EqualXY"
        chkCrossEqualXY.DataIdent = "equalXY"
        chkRectangleEqualXY.SetBounds(200, 4, 110, 21)
        chkRectangleEqualXY.TextIdent = "EqualXY"
        chkRectangleEqualXY.DataIdent = "equalXY"
        chkDiamondEqualXY.SetBounds(200, 4, 110, 21)
        chkDiamondEqualXY.TextIdent = "EqualXY"
        chkDiamondEqualXY.DataIdent = "equalXY"
        lblOutSide.SetBounds(5, 7, 90, 15)
        lblMidSide.SetBounds(5, 78, 90, 15)
        lblOutLen.SetBounds(5, 31, 45, 20)
        lblMidLen.SetBounds(5, 102, 45, 20)
        lblOutWid.SetBounds(5, 57, 45, 20)
        lblOutWid.TextIdent = "Wid"
        lblMidWid.SetBounds(5, 128, 45, 20)
        lblMidWid.TextIdent = "Wid"
        lblOutLenX.Text = "X"
        lblOutLenY.Text = "Y"
        lblMidLenX.Text = "X"
        lblMidLenY.Text = "Y"
        lblOutWidX.Text = "X"
        lblOutWidY.Text = "Y"
        lblMidWidX.Text = "X"
        lblMidWidY.Text = "Y"
        lblOutLenX.SetBounds(50, 31, 15, 20)
        lblOutLenY.SetBounds(180, 31, 15, 20)
        lblMidLenX.SetBounds(50, 102, 15, 20)
        lblMidLenY.SetBounds(180, 102, 15, 20)
        lblOutWidX.SetBounds(50, 57, 15, 20)
        lblOutWidY.SetBounds(180, 57, 15, 20)
        lblMidWidX.SetBounds(50, 128, 15, 20)
        lblMidWidY.SetBounds(180, 128, 15, 20)
        lblCircleOutRadius.SetBounds(5, 31, 60, 20)
        lblCircleOutRadius.TextIdent = "Radius"
        lblCircleMidRadius.SetBounds(5, 102, 60, 20)
        lblCircleMidRadius.TextIdent = "Radius"
        ' Outer sizes at 26 and 52, centre sizes at 97 and 123; the cross has its Y column at 195.
        With valCrossOutLenX
            .SetBounds(65, 26, 110, 25)
            .MaxValue = 9999
            .DataIdent = "crossOutLenX"
        End With
        With valCrossOutLenY
            .SetBounds(195, 26, 110, 25)
            .MaxValue = 9999
            .DataIdent = "crossOutLenY"
        End With
        With valCrossOutWidX
            .SetBounds(65, 52, 110, 25)
            .MaxValue = 9999
            .DataIdent = "crossOutWidX"
        End With
        With valCrossOutWidY
            .SetBounds(195, 52, 110, 25)
            .MaxValue = 9999
            .DataIdent = "crossOutWidY"
        End With
        With valCrossMidLenX
            .SetBounds(65, 97, 110, 25)
            .MaxValue = 9999
            .DataIdent = "crossMidLenX"
        End With
        With valCrossMidLenY
            .SetBounds(195, 97, 110, 25)
            .MaxValue = 9999
            .DataIdent = "crossMidLenY"
        End With
        With valCrossMidWidX
            .SetBounds(65, 123, 110, 25)
            .MaxValue = 9999
            .DataIdent = "crossMidWidX"
        End With
        With valCrossMidWidY
            .SetBounds(195, 123, 110, 25)
            .MaxValue = 9999
            .DataIdent = "crossMidWidY"
        End With
        With valCircleOutRadius
            .SetBounds(65, 26, 110, 25)
            .MaxValue = 9999
            .DataIdent = "circleOutRadius"
        End With
        With valCircleMidRadius
            .SetBounds(65, 97, 110, 25)
            .MaxValue = 9999
            .DataIdent = "circleMidRadius"
        End With
        With valRectangleOutLenX
            .SetBounds(65, 26, 110, 25)
            .MaxValue = 9999
            .DataIdent = "rectangleOutLenX"
        End With
        With valRectangleOutLenY
            .SetBounds(65, 52, 110, 25)
            .MaxValue = 9999
            .DataIdent = "rectangleOutLenY"
        End With
        With valRectangleMidLenX
            .SetBounds(65, 97, 110, 25)
            .MaxValue = 9999
            .DataIdent = "rectangleMidLenX"
        End With
        With valRectangleMidLenY
            .SetBounds(65, 123, 110, 25)
            .MaxValue = 9999
            .DataIdent = "rectangleMidLenY"
        End With
        With valDiamondOutLenX
            .SetBounds(65, 26, 110, 25)
            .MaxValue = 9999
            .DataIdent = "diamondOutLenX"
        End With
        With valDiamondOutLenY
            .SetBounds(65, 52, 110, 25)
            .MaxValue = 9999
            .DataIdent = "diamondOutLenY"
        End With
        With valDiamondMidLenX
            .SetBounds(65, 97, 110, 25)
            .MaxValue = 9999
            .DataIdent = "diamondMidLenX"
        End With
        With valDiamondMidLenY
            .SetBounds(65, 123, 110, 25)
            .MaxValue = 9999
            .DataIdent = "diamondMidLenY"
        End With

        grpColour.SetBounds(7, 253, 330, 78)
        grpColour.TextIdent = "Colour"
        grpColour.Controls.AddRange(New Control() {lblFrontView, numFrontViewValue2, lblBackView, numBackViewValue2, btnColorSet})
        lblFrontView.SetBounds(9, 22, 68, 18)
        lblFrontView.TextIdent = "FrontView"
        lblBackView.SetBounds(163, 22, 78, 18)
        lblBackView.TextIdent = "BackView"
        btnColorSet.SetBounds(217, 43, 97, 29)
        btnColorSet.TextIdent = "SetColor"
        grpMidPositionSet.SetBounds(7, 333, 330, 112)
        grpMidPositionSet.TextIdent = "MidPositionSet"
        grpMidPositionSet.Controls.AddRange(New Control() {stdsetMidPosition, lbTurnAngle, ValueSetControl1})
        With stdsetMidPosition
            .SetBounds(9, 24, 304, 26)
            .DataIdentPosX = "midPositionX"
            .DataIdentPosY = "midPositionY"
            .ImageWindow = imgMain
        End With
        lbTurnAngle.SetBounds(12, 80, 125, 18)
        lbTurnAngle.TextIdent = "rotaAngle"
        With ValueSetControl1
            .SetBounds(143, 76, 156, 25)
            .DataIdent = "turnAngle"
            .MinValue = -180
            .MaxValue = 180
            .DecimalDigits = 4
        End With
        lblModelRegWarnMsg.SetBounds(8, 452, 330, 22)
        lblModelRegWarnMsg.TextIdent = "MessageModelRegister"
        lblModelRegWarnMsg.Visible = False
        btnRegist.SetBounds(8, 480, 100, 30)
        btnRegist.TextIdent = "Regist"
        btnImageDetail.SetBounds(237, 480, 100, 30)
        btnImageDetail.TextIdent = "DetailSetting"

        grpModelDetail.SetBounds(13, 0, 359, 499)
        grpModelDetail.Visible = False
        grpModelDetail.Controls.AddRange(New Control() {GroupPanel5, GroupPanel4, GroupPanel2, lblModelRegWarnMsg2})
        GroupPanel5.SetBounds(3, 3, 353, 146)
        GroupPanel5.TextIdent = "ModelParam"
        GroupPanel5.Controls.AddRange(New Control() {chkReverse, chkScale, lblScale, limScale, chkHighSpeed})
        chkReverse.SetBounds(12, 24, 200, 22)
        chkReverse.TextIdent = "BrightReverse"
        chkReverse.DataIdent = "reverse"
        chkScale.SetBounds(12, 52, 200, 22)
        chkScale.TextIdent = "Scaling"
        chkScale.DataIdent = "changeSize"
        lblScale.SetBounds(36, 82, 115, 18)
        lblScale.TextIdent = "ScaleRange"
        With limScale
            .SetBounds(156, 80, 174, 22)
            .DataIdentLow = "lowerChangeSize"
            .DataIdentUpp = "upperChangeSize"
            .MinValue = 50
            .MaxValue = 200
        End With
        chkHighSpeed.SetBounds(12, 114, 300, 22)
        chkHighSpeed.TextIdent = "HighSpeedAliMode"
        chkHighSpeed.DataIdent = "highSpeedMode"
        GroupPanel4.SetBounds(3, 152, 353, 104)
        GroupPanel4.TextIdent = "SubPixelModelParam"
        GroupPanel4.Controls.AddRange(New Control() {LabelEx2, chkSubPixelAuto, sldSubPixelLevel})
        LabelEx2.SetBounds(12, 24, 106, 18)
        LabelEx2.TextIdent = "SubPixelLevel"
        chkSubPixelAuto.SetBounds(124, 22, 200, 22)
        chkSubPixelAuto.TextIdent = "Auto"
        chkSubPixelAuto.DataIdent = "subPixelLevelAuto"
        With sldSubPixelLevel
            .SetBounds(12, 50, 322, 45)
            .DataIdent = "subPixelLevel"
            .MinValue = 1
            .MaxValue = 16
        End With
        GroupPanel2.SetBounds(3, 259, 353, 194)
        GroupPanel2.TextIdent = "EdgeSetting"
        GroupPanel2.Controls.AddRange(New Control() {labelMaskSize, cmbMaskSize, LabelEx3, chkModelEdgeAuto, sldEdgeLevelModel, LabelEx4, sldEdgeLengthLevel})
        labelMaskSize.SetBounds(9, 24, 140, 18)
        labelMaskSize.TextIdent = "MaskSize"
        cmbMaskSize.SetBounds(156, 22, 172, 21)
        cmbMaskSize.Items.AddRange(New Object() {"3X3", "5X5", "7X7"})
        cmbMaskSize.DataIdent = "maskSize"
        LabelEx3.SetBounds(9, 52, 110, 18)
        LabelEx3.TextIdent = "EdgeLevel"
        chkModelEdgeAuto.SetBounds(124, 50, 200, 22)
        chkModelEdgeAuto.TextIdent = "Auto"
        chkModelEdgeAuto.DataIdent = "edgeLevelModelAuto"
        With sldEdgeLevelModel
            .SetBounds(12, 76, 322, 45)
            .DataIdent = "edgeLevelModel"
            .MaxValue = 1024
        End With
        LabelEx4.SetBounds(12, 126, 200, 18)
        LabelEx4.TextIdent = "EdgeLengthLevel"
        With sldEdgeLengthLevel
            .SetBounds(12, 144, 322, 45)
            .DataIdent = "edgeLengthLevel"
            .MaxValue = 100
        End With
        lblModelRegWarnMsg2.SetBounds(181, 476, 165, 20)
        lblModelRegWarnMsg2.TextIdent = "MessageModelRegister"
        lblModelRegWarnMsg2.Visible = False

        grpColorSet.SetBounds(13, 0, 347, 170)
        grpColorSet.TextIdent = "SetColor"
        grpColorSet.Visible = False
        grpColorSet.Controls.AddRange(New Control() {ColorSetCreateImage, lblColorSetNotice, rdoFrontViewSet, colorFront, numFrontViewValue, rdoBackViewSet, colorBack, numBackViewValue, btnColorBack})
        ' The colour is taken from a figure drawn on imgMain; the control itself stands left of the panel, out of sight.
        ColorSetCreateImage.SetBounds(-300, 48, 225, 360)
        ColorSetCreateImage.ColorRangeSupport = True
        ColorSetCreateImage.ImageWindow = imgMain
        lblColorSetNotice.SetBounds(13, 24, 320, 18)
        lblColorSetNotice.TextIdent = "ColorSetNotice"
        rdoFrontViewSet.SetBounds(13, 52, 170, 22)
        rdoFrontViewSet.TextIdent = "SetFrontView"
        rdoFrontViewSet.Value = 0
        rdoFrontViewSet.Checked = True
        rdoBackViewSet.SetBounds(13, 80, 170, 22)
        rdoBackViewSet.TextIdent = "SetBackView"
        rdoBackViewSet.Value = 1
        colorFront.SetBounds(195, 53, 21, 21)
        colorBack.SetBounds(195, 81, 21, 21)
        btnColorBack.SetBounds(216, 121, 97, 29)
        btnColorBack.TextIdent = "ReturnSetting"
        ' Shades of the created image, on the colour set panel and on the created image panel alike.
        With numFrontViewValue
            .SetBounds(243, 52, 70, 20)
            .MinValue = 1
            .MaxValue = 255
            .DataIdent = "frontViewValue"
        End With
        With numBackViewValue
            .SetBounds(243, 80, 70, 20)
            .MinValue = 1
            .MaxValue = 255
            .DataIdent = "backViewValue"
        End With
        With numFrontViewValue2
            .SetBounds(79, 20, 70, 20)
            .MinValue = 1
            .MaxValue = 255
            .DataIdent = "frontViewValue"
        End With
        With numBackViewValue2
            .SetBounds(243, 20, 70, 20)
            .MinValue = 1
            .MaxValue = 255
            .DataIdent = "backViewValue"
        End With

        grpShowSetting.SetBounds(716, 520, 297, 121)
        grpShowSetting.TextIdent = "ShowSetting"
        grpShowSetting.Controls.AddRange(New Control() {chkShowInputImage, chkImageKind, chkImageKind2})
        chkShowInputImage.SetBounds(10, 20, 270, 22)
        chkShowInputImage.TextIdent = "ShowInputImage"
        chkShowInputImage.DataIdent = "showInputImage"
        chkImageKind.SetBounds(10, 42, 270, 22)
        chkImageKind.TextIdent = "SearchModelImage"
        chkImageKind.DataIdent = "searchModelImage"
        chkImageKind2.SetBounds(10, 64, 270, 22)
        chkImageKind2.TextIdent = "SearchSubModelImage"
        chkImageKind2.DataIdent = "searchSubModelImage"

        ' Detection and reference point of the selected model.
        grpDetectPoint.SetBounds(0, 6, 372, 150)
        grpDetectPoint.Controls.AddRange(New Control() {grpDetType, grpPos, grpDetUnit})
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
        grpPos.TextIdent = "DetectionCood"
        grpPos.Controls.Add(stdsetPos)
        With stdsetPos
            .SetBounds(9, 22, 320, 26)
            .DataIdentPosX = "detectionPosX"
            .DataIdentPosY = "detectionPosY"
            .DecimalDigits = 4
            .ImageWindow = imgMain
        End With
        grpDetUnit.SetBounds(13, 76, 347, 62)
        grpDetUnit.TextIdent = "RefUnit"
        grpDetUnit.Controls.Add(ucbDetUnit)
        ucbDetUnit.SetBounds(120, 26, 200, 22)
        ucbDetUnit.DataIdent = "detUnitNo"

        grpRefPoint.SetBounds(0, 6, 372, 346)
        grpRefPoint.Controls.AddRange(New Control() {grpRefType, grpRefPos, grpRefUnit, chkRefDataSetting, btnMeasureRef, chkOutPutCoordinate, grpOutPutValue})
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
        grpRefPos.TextIdent = "RefCoordSet"
        grpRefPos.Controls.AddRange(New Control() {lblPosition, stdsetRefPos, lblAngle, vscAngle})
        lblPosition.SetBounds(9, 20, 150, 18)
        lblPosition.TextIdent = "RefPosition"
        With stdsetRefPos
            .SetBounds(9, 40, 320, 26)
            .DataIdentPosX = "referencePosX"
            .DataIdentPosY = "referencePosY"
            .DecimalDigits = 4
            .ImageWindow = imgMain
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
        btnMeasureRef.TextIdent = "MeasureRef"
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

        ' Measurement page: the conditions (or, in their place, the detailed ones), a measurement, the judge
        ' limits beside the measured values, and what the image shows.
        tabMenu3.Controls.AddRange(New Control() {grpDetailCondition, GroupPanel3, lblMeassurement, btnMeassure, grpJudgeCondition, grpMeasShowSetting})
        GroupPanel3.SetBounds(13, 8, 347, 326)
        GroupPanel3.Controls.AddRange(New Control() {lblCandidateLv, valCandidateLv, chkSubPic, chkRotate, lblTurnRange1, limTurnRange, btnMeasureDetail})
        lblCandidateLv.SetBounds(9, 24, 170, 18)
        With valCandidateLv
            .SetBounds(188, 20, 141, 25)
            .DataIdent = "candidateLevel"
            .MinValue = 0
            .MaxValue = 100
        End With
        chkSubPic.SetBounds(9, 52, 250, 22)
        chkSubPic.TextIdent = "SubPix"
        chkSubPic.DataIdent = "subPixelMeas"
        chkRotate.SetBounds(9, 80, 250, 22)
        chkRotate.TextIdent = "Rotation"
        chkRotate.DataIdent = "rotation"
        lblTurnRange1.SetBounds(24, 108, 150, 18)
        With limTurnRange
            .SetBounds(180, 106, 150, 22)
            .DataIdentLow = "startAngle"
            .DataIdentUpp = "endAngle"
            .MinValue = -180
            .MaxValue = 180
        End With
        btnMeasureDetail.SetBounds(233, 292, 100, 26)
        btnMeasureDetail.TextIdent = "DetailSetting"
        grpDetailCondition.SetBounds(13, 8, 347, 326)
        grpDetailCondition.TextIdent = "MeasureCond"
        grpDetailCondition.Visible = False
        grpDetailCondition.Controls.AddRange(New Control() {LabelEx9, chkMeasEdgeAuto, sldEdgeLevelMeas, LabelEx10, ComboBoxEx1, chkComplexBackGround, lblCandidateLvRough, lblCandidateLvRoughAuto, valCandidateLvRough, btnMeasureBack})
        LabelEx9.SetBounds(8, 24, 200, 18)
        LabelEx9.TextIdent = "EdgeLevel"
        chkMeasEdgeAuto.SetBounds(220, 22, 110, 22)
        chkMeasEdgeAuto.TextIdent = "Auto"
        chkMeasEdgeAuto.DataIdent = "edgeLevelMeasAuto"
        With sldEdgeLevelMeas
            .SetBounds(8, 48, 322, 45)
            .DataIdent = "edgeLevelMeas"
            .MaxValue = 1024
        End With
        LabelEx10.SetBounds(8, 102, 190, 18)
        LabelEx10.TextIdent = "DistLevel"
        ComboBoxEx1.SetBounds(207, 100, 123, 21)
        ComboBoxEx1.Items.AddRange(New Object() {"##Low", "##Middle", "##High"})
        ComboBoxEx1.DataIdent = "distLevel"
        chkComplexBackGround.SetBounds(8, 128, 250, 22)
        chkComplexBackGround.TextIdent = "ComplexBackGround"
        chkComplexBackGround.DataIdent = "complexBackGround"
        lblCandidateLvRough.SetBounds(8, 162, 250, 18)
        lblCandidateLvRough.TextIdent = "CandidateLvRough"
        lblCandidateLvRoughAuto.SetBounds(8, 188, 170, 22)
        lblCandidateLvRoughAuto.TextIdent = "Auto"
        lblCandidateLvRoughAuto.DataIdent = "candidateLevelRoughAuto"
        With valCandidateLvRough
            .SetBounds(188, 186, 141, 25)
            .DataIdent = "candidateLevelRough"
            .MinValue = 0
            .MaxValue = 100
        End With
        btnMeasureBack.SetBounds(236, 292, 94, 26)
        btnMeasureBack.TextIdent = "ReturnSetting"
        lblMeassurement.SetBounds(13, 345, 230, 18)
        btnMeassure.SetBounds(248, 340, 110, 26)
        grpJudgeCondition.SetBounds(13, 372, 347, 216)
        grpJudgeCondition.Controls.AddRange(New Control() {lblSerchX, lblSearchXVal, limSearchX, lblSerchY, lblSearchYVal, limSearchY, lblSerchAngle, lblSearchAngleVal, limSearchAngle, lblSokanVal, lblCorrVal, limCorr})
        lblSerchX.SetBounds(9, 22, 115, 18)
        lblSearchXVal.SetBounds(127, 22, 200, 18)
        With limSearchX
            .SetBounds(111, 42, 217, 22)
            .DataIdentLow = "lowerX"
            .DataIdentUpp = "upperX"
            .MinValue = -99999.9999
            .MaxValue = 99999.9999
            .DecimalDigits = 4
        End With
        lblSerchY.SetBounds(9, 70, 115, 18)
        lblSearchYVal.SetBounds(127, 70, 200, 18)
        With limSearchY
            .SetBounds(111, 90, 217, 22)
            .DataIdentLow = "lowerY"
            .DataIdentUpp = "upperY"
            .MinValue = -99999.9999
            .MaxValue = 99999.9999
            .DecimalDigits = 4
        End With
        lblSerchAngle.SetBounds(9, 118, 115, 18)
        lblSearchAngleVal.SetBounds(127, 118, 200, 18)
        With limSearchAngle
            .SetBounds(111, 138, 217, 22)
            .DataIdentLow = "lowerAngle"
            .DataIdentUpp = "upperAngle"
            .MinValue = -180
            .MaxValue = 180
        End With
        lblSokanVal.SetBounds(9, 166, 115, 18)
        lblSokanVal.TextIdent = "Correlation"
        lblCorrVal.SetBounds(127, 166, 200, 18)
        With limCorr
            .SetBounds(111, 186, 217, 22)
            .DataIdentLow = "lowerCorrelation"
            .DataIdentUpp = "upperCorrelation"
            .MinValue = 0
            .MaxValue = 100
        End With
        grpMeasShowSetting.SetBounds(716, 520, 297, 95)
        grpMeasShowSetting.TextIdent = "ShowSetting"
        grpMeasShowSetting.Controls.AddRange(New Control() {chkEispDdgeImage, lblEdgeDispError, chkDispStability, lblModelDispError})
        chkEispDdgeImage.SetBounds(10, 24, 170, 22)
        chkEispDdgeImage.TextIdent = "TestDispEdgeImage"
        chkEispDdgeImage.DataIdent = "testDispEdgeImage"
        lblEdgeDispError.SetBounds(182, 26, 110, 18)
        lblEdgeDispError.TextIdent = "ImgMemoryError"
        chkDispStability.SetBounds(10, 56, 170, 22)
        chkDispStability.TextIdent = "TestDispStability"
        chkDispStability.DataIdent = "testDispStability"
        lblModelDispError.SetBounds(182, 58, 110, 18)
        lblModelDispError.TextIdent = "ImgMemoryError"

        ' Output page.
        tabMenu4.Controls.AddRange(New Control() {coorsetPoint, grpTotalJudge})
        coorsetPoint.SetBounds(13, 15, 347, 90)
        coorsetPoint.DataIdentCalibrationMode = "calibration"
        coorsetPoint.DataIdentPositionMode = "outputCoordinate"
        grpTotalJudge.SetBounds(13, 112, 347, 60)
        grpTotalJudge.Controls.AddRange(New Control() {rdoDo, rdoUndo})
        rdoDo.SetBounds(15, 26, 150, 22)
        rdoDo.DataIdent = "overallJudge"
        rdoDo.Value = 0
        rdoDo.Checked = True
        rdoUndo.SetBounds(180, 26, 150, 22)
        rdoUndo.DataIdent = "overallJudge"
        rdoUndo.Value = 1

        ' As on 087, where these stand on no page.
        trbarSerchSpeed.DataIdent = "searchSpeed"
        trbarSerchSpeed.MinValue = 1
        trbarSerchSpeed.MaxValue = 10
        chkSerch.DataIdent = "robustMode"
        rdoSou.DataIdent = "searchMode"
        rdoKei.DataIdent = "searchMode"
        rdoKei.Value = 1

        Me.ClientSize = New Size(1024, 744)
        Me.ResumeLayout(False)
    End Sub
End Class
