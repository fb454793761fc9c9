Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナに必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabModel = New System.Windows.Forms.TabPage
        Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip
        Me.imgMain = New FZ_CustomControl.SetupImageWindow
        Me.grpColorSet = New FZ_CustomControl.GroupPanel
        Me.lblColorSetNotice = New FZ_CustomControl.LabelEx
        Me.colorBack = New FZ_CustomControl.GroupPanel
        Me.colorFront = New FZ_CustomControl.GroupPanel
        Me.numFrontViewValue = New FZ_CustomControl.NumericBox
        Me.btnColorBack = New FZ_CustomControl.ImageButton
        Me.ColorSetCreateImage = New FZ_CustomControl.ColorSetControl
        Me.rdoBackViewSet = New FZ_CustomControl.RadioButtonEx
        Me.rdoFrontViewSet = New FZ_CustomControl.RadioButtonEx
        Me.numBackViewValue = New FZ_CustomControl.NumericBox
        Me.grpInputType = New FZ_CustomControl.GroupPanel
        Me.rdoInputImage = New FZ_CustomControl.RadioButtonEx
        Me.rdoCreateImage = New FZ_CustomControl.RadioButtonEx
        Me.grpShowSetting = New FZ_CustomControl.GroupPanel
        Me.chkImageKind2 = New FZ_CustomControl.CheckBoxEx
        Me.chkImageKind = New FZ_CustomControl.CheckBoxEx
        Me.chkShowInputImage = New FZ_CustomControl.CheckBoxEx
        Me.grpModelDetail = New FZ_CustomControl.GroupPanel
        Me.lblModelRegWarnMsg2 = New FZ_CustomControl.LabelEx
        Me.GroupPanel4 = New FZ_CustomControl.GroupPanel
        Me.sldSubPixelLevel = New FZ_CustomControl.SliderSet
        Me.chkSubPixelAuto = New FZ_CustomControl.CheckBoxEx
        Me.LabelEx2 = New FZ_CustomControl.LabelEx
        Me.GroupPanel3 = New FZ_CustomControl.GroupPanel
        Me.LabelEx5 = New FZ_CustomControl.LabelEx
        Me.sldEdgeLengthLevel = New FZ_CustomControl.SliderSet
        Me.cmbMaskSize = New FZ_CustomControl.ComboBoxEx
        Me.labelMaskSize = New FZ_CustomControl.LabelEx
        Me.chkModelEdgeAuto = New FZ_CustomControl.CheckBoxEx
        Me.sldEdgeLevelModel = New FZ_CustomControl.SliderSet
        Me.LabelEx3 = New FZ_CustomControl.LabelEx
        Me.GroupPanel1 = New FZ_CustomControl.GroupPanel
        Me.chkHighSpeed = New FZ_CustomControl.CheckBoxEx
        Me.chkScale = New FZ_CustomControl.CheckBoxEx
        Me.lblScale = New FZ_CustomControl.LabelEx
        Me.limScale = New FZ_CustomControl.LimitBox
        Me.chkReverse = New FZ_CustomControl.CheckBoxEx
        Me.grpImageRegist = New FZ_CustomControl.GroupPanel
        Me.lblModelRegMes = New FZ_CustomControl.LabelEx
        Me.btnModelDel = New FZ_CustomControl.ImageButton
        Me.btnReRegist = New FZ_CustomControl.ImageButton
        Me.btnModelDisp = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.grpModelCreate = New FZ_CustomControl.GroupPanel
        Me.lblModelRegWarnMsg = New FZ_CustomControl.LabelEx
        Me.chkSaveModelImage2 = New FZ_CustomControl.CheckBoxEx
        Me.grpMidPositionSet = New FZ_CustomControl.GroupPanel
        Me.ValueSetControl1 = New FZ_CustomControl.ValueSetControl
        Me.lbTurnAngle = New FZ_CustomControl.LabelEx
        Me.stdsetMidPosition = New FZ_CustomControl.StandardSet
        Me.btnImageSave = New FZ_CustomControl.ImageButton
        Me.btnRegist = New FZ_CustomControl.ImageButton
        Me.btnImageDetail = New FZ_CustomControl.ImageButton
        Me.grpColour = New FZ_CustomControl.GroupPanel
        Me.numBackViewValue2 = New FZ_CustomControl.NumericBox
        Me.lblBackView = New FZ_CustomControl.LabelEx
        Me.numFrontViewValue2 = New FZ_CustomControl.NumericBox
        Me.lblFrontView = New FZ_CustomControl.LabelEx
        Me.btnColorSet = New FZ_CustomControl.ImageButton
        Me.grpGraphicType = New FZ_CustomControl.GroupPanel
        Me.rdoDiamond = New FZ_CustomControl.RadioButtonEx
        Me.valSmoothCount = New FZ_CustomControl.ValueSetControl
        Me.valOffset = New FZ_CustomControl.ValueSetControl
        Me.lblSmoothCount = New FZ_CustomControl.LabelEx
        Me.lblOffset = New FZ_CustomControl.LabelEx
        Me.chkMidEmpty = New FZ_CustomControl.CheckBoxEx
        Me.rdoRectangle = New FZ_CustomControl.RadioButtonEx
        Me.rdoCircle = New FZ_CustomControl.RadioButtonEx
        Me.rdoCross = New FZ_CustomControl.RadioButtonEx
        Me.grpDiamond = New FZ_CustomControl.GroupPanel
        Me.valDiamondMidLenY = New FZ_CustomControl.ValueSetControl
        Me.valDiamondMidLenX = New FZ_CustomControl.ValueSetControl
        Me.valDiamondOutLenY = New FZ_CustomControl.ValueSetControl
        Me.valDiamondOutLenX = New FZ_CustomControl.ValueSetControl
        Me.chkDiamondEqualXY = New FZ_CustomControl.CheckBoxEx
        Me.grpRectangle = New FZ_CustomControl.GroupPanel
        Me.valRectangleMidLenY = New FZ_CustomControl.ValueSetControl
        Me.valRectangleMidLenX = New FZ_CustomControl.ValueSetControl
        Me.valRectangleOutLenY = New FZ_CustomControl.ValueSetControl
        Me.valRectangleOutLenX = New FZ_CustomControl.ValueSetControl
        Me.chkRectangleEqualXY = New FZ_CustomControl.CheckBoxEx
        Me.grpCircle = New FZ_CustomControl.GroupPanel
        Me.valCircleMidRadius = New FZ_CustomControl.ValueSetControl
        Me.valCircleOutRadius = New FZ_CustomControl.ValueSetControl
        Me.lblCircleMidRadius = New FZ_CustomControl.LabelEx
        Me.lblCircleOutRadius = New FZ_CustomControl.LabelEx
        Me.grpCross = New FZ_CustomControl.GroupPanel
        Me.valCrossMidWidY = New FZ_CustomControl.ValueSetControl
        Me.valCrossMidLenY = New FZ_CustomControl.ValueSetControl
        Me.valCrossMidWidX = New FZ_CustomControl.ValueSetControl
        Me.valCrossMidLenX = New FZ_CustomControl.ValueSetControl
        Me.valCrossOutWidY = New FZ_CustomControl.ValueSetControl
        Me.valCrossOutLenY = New FZ_CustomControl.ValueSetControl
        Me.valCrossOutWidX = New FZ_CustomControl.ValueSetControl
        Me.valCrossOutLenX = New FZ_CustomControl.ValueSetControl
        Me.chkCrossEqualXY = New FZ_CustomControl.CheckBoxEx
        Me.lblMidWidX = New FZ_CustomControl.LabelEx
        Me.lblOutWidX = New FZ_CustomControl.LabelEx
        Me.lblMidWidY = New FZ_CustomControl.LabelEx
        Me.lblMidWid = New FZ_CustomControl.LabelEx
        Me.lblOutWidY = New FZ_CustomControl.LabelEx
        Me.lblOutWid = New FZ_CustomControl.LabelEx
        Me.grpFigsetModel = New FZ_CustomControl.GroupPanel
        Me.chkSaveModelImage = New FZ_CustomControl.CheckBoxEx
        Me.figsetModel = New FZ_CustomControl.FigureSetControl
        Me.btnModelStandard = New FZ_CustomControl.ImageButton
        Me.btnModelDeteil = New FZ_CustomControl.ImageButton
        Me.tabRegion = New System.Windows.Forms.TabPage
        Me.figsetRegion = New FZ_CustomControl.FigureSetControl
        Me.tabDetectPoint = New System.Windows.Forms.TabPage
        Me.grpDetUnit = New FZ_CustomControl.GroupPanel
        Me.ucbDetUnit = New FZ_CustomControl.UnitComboBox
        Me.grpDetType = New FZ_CustomControl.GroupPanel
        Me.rdoDetUnitType = New FZ_CustomControl.RadioButtonEx
        Me.rdoDetDirectType = New FZ_CustomControl.RadioButtonEx
        Me.grpPos = New FZ_CustomControl.GroupPanel
        Me.stdsetPos = New FZ_CustomControl.StandardSet
        Me.tabRefPoint = New System.Windows.Forms.TabPage
        Me.grpOutPutValue = New FZ_CustomControl.GroupPanel
        Me.chkOutPutCoordinate = New FZ_CustomControl.CheckBoxEx
        Me.lblOutPutValueTH = New FZ_CustomControl.LabelEx
        Me.lblOutPutValueY = New FZ_CustomControl.LabelEx
        Me.lblOutPutValueX = New FZ_CustomControl.LabelEx
        Me.lblTH = New FZ_CustomControl.LabelEx
        Me.lblY = New FZ_CustomControl.LabelEx
        Me.lblX = New FZ_CustomControl.LabelEx
        Me.grpRefUnit = New FZ_CustomControl.GroupPanel
        Me.ucbRefUnit = New FZ_CustomControl.UnitComboBox
        Me.chkRefDataSetting = New FZ_CustomControl.CheckBoxEx
        Me.grpRefType = New FZ_CustomControl.GroupPanel
        Me.rdoRefUnitType = New FZ_CustomControl.RadioButtonEx
        Me.rdoRefDirectType = New FZ_CustomControl.RadioButtonEx
        Me.btnMeasureRef = New FZ_CustomControl.ImageButton
        Me.grpRefPos = New FZ_CustomControl.GroupPanel
        Me.vscAngle = New FZ_CustomControl.ValueSetControl
        Me.lblPosition = New FZ_CustomControl.LabelEx
        Me.lblAngle = New FZ_CustomControl.LabelEx
        Me.stdsetRefPos = New FZ_CustomControl.StandardSet
        Me.tabMeasParam = New System.Windows.Forms.TabPage
        Me.grpMeasShowSetting = New FZ_CustomControl.GroupPanel
        Me.lblModelDispError = New FZ_CustomControl.LabelEx
        Me.lblEdgeDispError = New FZ_CustomControl.LabelEx
        Me.chkDispStability = New FZ_CustomControl.CheckBoxEx
        Me.chkEispDdgeImage = New FZ_CustomControl.CheckBoxEx
        Me.grpDetailCondition = New FZ_CustomControl.GroupPanel
        Me.valCandidateLvRough = New FZ_CustomControl.ValueSetControl
        Me.chkMeasEdgeAuto = New FZ_CustomControl.CheckBoxEx
        Me.lblCandidateLvRoughAuto = New FZ_CustomControl.CheckBoxEx
        Me.chkComplexBackGround = New FZ_CustomControl.CheckBoxEx
        Me.lblCandidateLvRough = New FZ_CustomControl.LabelEx
        Me.btnMeasureBack = New FZ_CustomControl.ImageButton
        Me.LabelEx1 = New FZ_CustomControl.LabelEx
        Me.ComboBoxEx1 = New FZ_CustomControl.ComboBoxEx
        Me.LabelEx4 = New FZ_CustomControl.LabelEx
        Me.sldEdgeLevelMeas = New FZ_CustomControl.SliderSet
        Me.GroupPanel2 = New FZ_CustomControl.GroupPanel
        Me.chkDispOverlayArea = New FZ_CustomControl.CheckBoxEx
        Me.btnMeasureDetail = New FZ_CustomControl.ImageButton
        Me.valOverlayAreaPer = New FZ_CustomControl.ValueSetControl
        Me.lblOverlayAreaPer = New FZ_CustomControl.LabelEx
        Me.chkOverlayArea = New FZ_CustomControl.CheckBoxEx
        Me.lblReSortCondition = New FZ_CustomControl.LabelEx
        Me.cmbReSortCondition = New FZ_CustomControl.ComboBoxEx
        Me.chkIsReSort = New FZ_CustomControl.CheckBoxEx
        Me.lblTurnRange1 = New FZ_CustomControl.LabelEx
        Me.limTurnRange = New FZ_CustomControl.LimitBox
        Me.chkRotate = New FZ_CustomControl.CheckBoxEx
        Me.lblCount = New FZ_CustomControl.LabelEx
        Me.valsetCount = New FZ_CustomControl.ValueSetControl
        Me.chkMulti = New FZ_CustomControl.CheckBoxEx
        Me.valSearchNo = New FZ_CustomControl.ValueSetControl
        Me.lblSearchNo = New FZ_CustomControl.LabelEx
        Me.lblSort = New FZ_CustomControl.LabelEx
        Me.cmbSortType = New FZ_CustomControl.ComboBoxEx
        Me.lblCandidateLv = New FZ_CustomControl.LabelEx
        Me.valCandidateLv = New FZ_CustomControl.ValueSetControl
        Me.chkSubPic = New FZ_CustomControl.CheckBoxEx
        Me.btnMeassure = New FZ_CustomControl.ImageButton
        Me.lblMeassurement = New FZ_CustomControl.LabelEx
        Me.grpJudgeCondition = New FZ_CustomControl.GroupPanel
        Me.lblSearchNumVal = New FZ_CustomControl.LabelEx
        Me.limSearchNum = New FZ_CustomControl.LimitBox
        Me.lblSearchNum = New FZ_CustomControl.LabelEx
        Me.limCorr = New FZ_CustomControl.LimitBox
        Me.lblSokanVal = New FZ_CustomControl.LabelEx
        Me.lblCorrVal = New FZ_CustomControl.LabelEx
        Me.lblSearchAngleVal = New FZ_CustomControl.LabelEx
        Me.lblSearchYVal = New FZ_CustomControl.LabelEx
        Me.lblSearchXVal = New FZ_CustomControl.LabelEx
        Me.limSearchAngle = New FZ_CustomControl.LimitBox
        Me.limSearchY = New FZ_CustomControl.LimitBox
        Me.limSearchX = New FZ_CustomControl.LimitBox
        Me.lblSerchAngle = New FZ_CustomControl.LabelEx
        Me.lblSerchY = New FZ_CustomControl.LabelEx
        Me.lblSerchX = New FZ_CustomControl.LabelEx
        Me.tabOutput = New System.Windows.Forms.TabPage
        Me.coordSet = New FZ_CustomControl.CoordinateSetControl
        Me.grpTotalJudge = New FZ_CustomControl.GroupPanel
        Me.rdoUndo = New FZ_CustomControl.RadioButtonEx
        Me.rdoDo = New FZ_CustomControl.RadioButtonEx
        Me.lblMidLenX = New FZ_CustomControl.LabelEx
        Me.lblOutLenX = New FZ_CustomControl.LabelEx
        Me.lblMidLenY = New FZ_CustomControl.LabelEx
        Me.lblMidLen = New FZ_CustomControl.LabelEx
        Me.lblOutLenY = New FZ_CustomControl.LabelEx
        Me.lblOutLen = New FZ_CustomControl.LabelEx
        Me.lblMidSide = New FZ_CustomControl.LabelEx
        Me.lblOutSide = New FZ_CustomControl.LabelEx
        Me.tcNormal.SuspendLayout()
        Me.tabModel.SuspendLayout()
        Me.grpColorSet.SuspendLayout()
        Me.grpInputType.SuspendLayout()
        Me.grpShowSetting.SuspendLayout()
        Me.grpModelDetail.SuspendLayout()
        Me.GroupPanel4.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.grpImageRegist.SuspendLayout()
        Me.grpModelCreate.SuspendLayout()
        Me.grpMidPositionSet.SuspendLayout()
        Me.grpColour.SuspendLayout()
        Me.grpGraphicType.SuspendLayout()
        Me.grpDiamond.SuspendLayout()
        Me.grpRectangle.SuspendLayout()
        Me.grpCircle.SuspendLayout()
        Me.grpCross.SuspendLayout()
        Me.grpFigsetModel.SuspendLayout()
        Me.tabRegion.SuspendLayout()
        Me.tabDetectPoint.SuspendLayout()
        Me.grpDetUnit.SuspendLayout()
        Me.grpDetType.SuspendLayout()
        Me.grpPos.SuspendLayout()
        Me.tabRefPoint.SuspendLayout()
        Me.grpOutPutValue.SuspendLayout()
        Me.grpRefUnit.SuspendLayout()
        Me.grpRefType.SuspendLayout()
        Me.grpRefPos.SuspendLayout()
        Me.tabMeasParam.SuspendLayout()
        Me.grpMeasShowSetting.SuspendLayout()
        Me.grpDetailCondition.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.grpJudgeCondition.SuspendLayout()
        Me.tabOutput.SuspendLayout()
        Me.grpTotalJudge.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 0
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabModel)
        Me.tcNormal.Controls.Add(Me.tabRegion)
        Me.tcNormal.Controls.Add(Me.tabDetectPoint)
        Me.tcNormal.Controls.Add(Me.tabRefPoint)
        Me.tcNormal.Controls.Add(Me.tabMeasParam)
        Me.tcNormal.Controls.Add(Me.tabOutput)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabModel
        '
        Me.tabModel.Controls.Add(Me.imgMainToolStrip)
        Me.tabModel.Controls.Add(Me.grpColorSet)
        Me.tabModel.Controls.Add(Me.grpInputType)
        Me.tabModel.Controls.Add(Me.grpShowSetting)
        Me.tabModel.Controls.Add(Me.grpModelDetail)
        Me.tabModel.Controls.Add(Me.grpImageRegist)
        Me.tabModel.Controls.Add(Me.btnCancel)
        Me.tabModel.Controls.Add(Me.btnOK)
        Me.tabModel.Controls.Add(Me.grpModelCreate)
        Me.tabModel.Controls.Add(Me.grpFigsetModel)
        Me.tabModel.Controls.Add(Me.imgMain)
        Me.tabModel.Location = New System.Drawing.Point(4, 23)
        Me.tabModel.Name = "tabModel"
        Me.tabModel.Size = New System.Drawing.Size(1016, 701)
        Me.tabModel.TabIndex = 0
        Me.tabModel.Text = "モデル登録"
        '
        'imgMainToolStrip
        '
        Me.imgMainToolStrip.DataIdent = ""
        Me.imgMainToolStrip.DataType = FZ_CustomControl.DATATYPE.DATA
        Me.imgMainToolStrip.HandMode = False
        Me.imgMainToolStrip.ImageWindow = Me.imgMain
        Me.imgMainToolStrip.Location = New System.Drawing.Point(373, 483)
        Me.imgMainToolStrip.Margin = New System.Windows.Forms.Padding(48, 24, 48, 24)
        Me.imgMainToolStrip.MoveLength = 20
        Me.imgMainToolStrip.MoveMode = False
        Me.imgMainToolStrip.Name = "imgMainToolStrip"
        Me.imgMainToolStrip.RefreshWindow = Nothing
        Me.imgMainToolStrip.Size = New System.Drawing.Size(640, 31)
        Me.imgMainToolStrip.StopChangeEvent = True
        Me.imgMainToolStrip.TabIndex = 7
        Me.imgMainToolStrip.TextIdent = ""
        Me.imgMainToolStrip.ThumbnailVisible = False
        Me.imgMainToolStrip.TransparentBackground = True
        Me.imgMainToolStrip.UnitNo = -1
        Me.imgMainToolStrip.ZoomMax = 16.0R
        Me.imgMainToolStrip.ZoomMin = 0.01R
        Me.imgMainToolStrip.ZoomRatio = 0.1R
        '
        'imgMain
        '
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.CurrentCursorState = FZ_CustomControl.CursorState.NONE
        Me.imgMain.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgMain.DrawColor = System.Drawing.Color.Green
        Me.imgMain.DrawWidth = 2
        Me.imgMain.FrameColor = System.Drawing.Color.LightBlue
        Me.imgMain.FrameVisible = False
        Me.imgMain.FrameWidth = CType(2, UInteger)
        Me.imgMain.HandMode = False
        Me.imgMain.IgnoreHandMode = False
        Me.imgMain.Image = Nothing
        Me.imgMain.ImageGraphic = Nothing
        Me.imgMain.Location = New System.Drawing.Point(373, 3)
        Me.imgMain.magnification = -1.0R
        Me.imgMain.Name = "imgMain"
        Me.imgMain.origin = New System.Drawing.Point(0, 0)
        Me.imgMain.Size = New System.Drawing.Size(640, 480)
        Me.imgMain.subNo = 0
        Me.imgMain.TabIndex = 0
        Me.imgMain.throughDisp = False
        Me.imgMain.TransparentBackground = True
        Me.imgMain.unitNo = -1
        Me.imgMain.ZoomPosX = 0
        Me.imgMain.ZoomPosY = 0
        Me.imgMain.ZoomRate = 100.0R
        '
        'grpColorSet
        '
        Me.grpColorSet.Controls.Add(Me.lblColorSetNotice)
        Me.grpColorSet.Controls.Add(Me.colorBack)
        Me.grpColorSet.Controls.Add(Me.colorFront)
        Me.grpColorSet.Controls.Add(Me.numFrontViewValue)
        Me.grpColorSet.Controls.Add(Me.btnColorBack)
        Me.grpColorSet.Controls.Add(Me.ColorSetCreateImage)
        Me.grpColorSet.Controls.Add(Me.rdoBackViewSet)
        Me.grpColorSet.Controls.Add(Me.rdoFrontViewSet)
        Me.grpColorSet.Controls.Add(Me.numBackViewValue)
        Me.grpColorSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpColorSet.FrameWidth = 2
        Me.grpColorSet.Location = New System.Drawing.Point(737, 3)
        Me.grpColorSet.Name = "grpColorSet"
        Me.grpColorSet.Size = New System.Drawing.Size(341, 170)
        Me.grpColorSet.TabIndex = 0
        Me.grpColorSet.TextIdent = "SetColor"
        Me.grpColorSet.TitleColor = System.Drawing.Color.Black
        Me.grpColorSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpColorSet.TitleText = "色設定"
        Me.grpColorSet.TransparentBackground = False
        '
        'lblColorSetNotice
        '
        Me.lblColorSetNotice.DataIdent = ""
        Me.lblColorSetNotice.DataType = FZ_CustomControl.DATATYPE.DATA
        Me.lblColorSetNotice.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblColorSetNotice.Location = New System.Drawing.Point(13, 31)
        Me.lblColorSetNotice.Name = "lblColorSetNotice"
        Me.lblColorSetNotice.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblColorSetNotice.RefreshWindow = Nothing
        Me.lblColorSetNotice.Size = New System.Drawing.Size(263, 18)
        Me.lblColorSetNotice.StopChangeEvent = True
        Me.lblColorSetNotice.TabIndex = 67
        Me.lblColorSetNotice.Text = "画像をドラッグすると色を取得します"
        Me.lblColorSetNotice.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblColorSetNotice.TextIdent = "ColorSetNotice"
        Me.lblColorSetNotice.TransparentBackground = True
        Me.lblColorSetNotice.UnitNo = -1
        '
        'colorBack
        '
        Me.colorBack.FrameColor = System.Drawing.Color.Transparent
        Me.colorBack.FrameWidth = 20
        Me.colorBack.Location = New System.Drawing.Point(195, 88)
        Me.colorBack.Name = "colorBack"
        Me.colorBack.Size = New System.Drawing.Size(21, 21)
        Me.colorBack.TabIndex = 68
        Me.colorBack.TextIdent = ""
        Me.colorBack.TitleColor = System.Drawing.Color.Black
        Me.colorBack.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.colorBack.TitleText = ""
        Me.colorBack.TransparentBackground = False
        '
        'colorFront
        '
        Me.colorFront.FrameColor = System.Drawing.Color.Transparent
        Me.colorFront.FrameWidth = 20
        Me.colorFront.Location = New System.Drawing.Point(195, 60)
        Me.colorFront.Name = "colorFront"
        Me.colorFront.Size = New System.Drawing.Size(21, 21)
        Me.colorFront.TabIndex = 69
        Me.colorFront.TextIdent = ""
        Me.colorFront.TitleColor = System.Drawing.Color.Black
        Me.colorFront.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.colorFront.TitleText = ""
        Me.colorFront.TransparentBackground = False
        '
        'numFrontViewValue
        '
        Me.numFrontViewValue.BackColor = System.Drawing.Color.White
        Me.numFrontViewValue.DataIdent = "frontViewValue"
        Me.numFrontViewValue.DataType = FZ_CustomControl.DATATYPE.DATA_INT
        Me.numFrontViewValue.DecimalDigits = 0
        Me.numFrontViewValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numFrontViewValue.ForeColor = System.Drawing.Color.Black
        Me.numFrontViewValue.Location = New System.Drawing.Point(243, 59)
        Me.numFrontViewValue.MaxValue = 255
        Me.numFrontViewValue.Measurement = CType(255, Long)
        Me.numFrontViewValue.MinValue = 1
        Me.numFrontViewValue.Name = "numFrontViewValue"
        Me.numFrontViewValue.RefreshWindow = Me.imgMain
        Me.numFrontViewValue.Size = New System.Drawing.Size(70, 20)
        Me.numFrontViewValue.StopChangeEvent = True
        Me.numFrontViewValue.TabIndex = 51
        Me.numFrontViewValue.TextIdent = ""
        Me.numFrontViewValue.TransparentBackground = False
        Me.numFrontViewValue.UnitNo = -1
        Me.numFrontViewValue.Value = 255
        '
        'btnColorBack
        '
        Me.btnColorBack.BorderColor = System.Drawing.Color.Empty
        Me.btnColorBack.ButtonStyle = FZ_CustomControl.ButtonStyle.BUTTON
        Me.btnColorBack.DataIdent = ""
        Me.btnColorBack.DataType = FZ_CustomControl.DATATYPE.DATA
        Me.btnColorBack.DropDownMenu = Nothing
        Me.btnColorBack.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnColorBack.Icon = Nothing
        Me.btnColorBack.IconDisabled = Nothing
        Me.btnColorBack.ImageDisabled = Nothing
        Me.btnColorBack.ImageEnabledOFF = Nothing
        Me.btnColorBack.ImageEnabledON = Nothing
        Me.btnColorBack.Location = New System.Drawing.Point(216, 121)
        Me.btnColorBack.Name = "btnColorBack"
        Me.btnColorBack.RefreshWindow = Nothing
        Me.btnColorBack.Size = New System.Drawing.Size(97, 29)
        Me.btnColorBack.StopChangeEvent = True
        Me.btnColorBack.TabIndex = 56
        Me.btnColorBack.Text = "戻る"
        Me.btnColorBack.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnColorBack.TextIdent = "ReturnSetting"
        Me.btnColorBack.TransparentBackground = True
        Me.btnColorBack.UnitNo = -1
        '
        'ColorSetCreateImage
        '
        Me.ColorSetCreateImage.B = 0
        Me.ColorSetCreateImage.ColorRangeSupport = True
        Me.ColorSetCreateImage.CompactMode = False
        Me.ColorSetCreateImage.DataIdent = ""
        Me.ColorSetCreateImage.DataIdent_B = ""
        Me.ColorSetCreateImage.DataIdent_G = ""
        Me.ColorSetCreateImage.DataIdent_GB = ""
        Me.ColorSetCreateImage.DataIdent_GG = ""
        Me.ColorSetCreateImage.DataIdent_GR = ""
        Me.ColorSetCreateImage.DataIdent_R = ""
        Me.ColorSetCreateImage.DataType = FZ_CustomControl.DATATYPE.DATA
        Me.ColorSetCreateImage.G = 0
        Me.ColorSetCreateImage.GB = 0
        Me.ColorSetCreateImage.GG = 0
        Me.ColorSetCreateImage.GR = 0
        Me.ColorSetCreateImage.ImageWindow = Me.imgMain
        Me.ColorSetCreateImage.Location = New System.Drawing.Point(-300, 48)
        Me.ColorSetCreateImage.Name = "ColorSetCreateImage"
        Me.ColorSetCreateImage.R = 0
        Me.ColorSetCreateImage.RefreshWindow = Me.imgMain
        Me.ColorSetCreateImage.Size = New System.Drawing.Size(225, 360)
        Me.ColorSetCreateImage.StopChangeEvent = True
        Me.ColorSetCreateImage.TabIndex = 7
        Me.ColorSetCreateImage.Text = "ColorSetControl1"
        Me.ColorSetCreateImage.TextIdent = ""
        Me.ColorSetCreateImage.TransparentBackground = True
        Me.ColorSetCreateImage.UnitNo = -1
        '
        'rdoBackViewSet
        '
        Me.rdoBackViewSet.DataIdent = ""
        Me.rdoBackViewSet.DataType = FZ_CustomControl.DATATYPE.DATA
        Me.rdoBackViewSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoBackViewSet.Location = New System.Drawing.Point(13, 87)
        Me.rdoBackViewSet.Name = "rdoBackViewSet"
        Me.rdoBackViewSet.RefreshWindow = Nothing
        Me.rdoBackViewSet.Size = New System.Drawing.Size(140, 22)
        Me.rdoBackViewSet.TabIndex = 55
        Me.rdoBackViewSet.Text = "背景色指定"
        Me.rdoBackViewSet.TextIdent = "SetBackView"
        Me.rdoBackViewSet.TransparentBackground = True
        Me.rdoBackViewSet.UnitNo = -1
        Me.rdoBackViewSet.Value = 1
        '
        'rdoFrontViewSet
        '
        Me.rdoFrontViewSet.Checked = True
        Me.rdoFrontViewSet.DataIdent = ""
        Me.rdoFrontViewSet.DataType = FZ_CustomControl.DATATYPE.DATA
        Me.rdoFrontViewSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoFrontViewSet.Location = New System.Drawing.Point(13, 59)
        Me.rdoFrontViewSet.Name = "rdoFrontViewSet"
        Me.rdoFrontViewSet.RefreshWindow = Nothing
        Me.rdoFrontViewSet.Size = New System.Drawing.Size(140, 22)
        Me.rdoFrontViewSet.TabIndex = 54
        Me.rdoFrontViewSet.TabStop = True
        Me.rdoFrontViewSet.Text = "前景色指定"
        Me.rdoFrontViewSet.TextIdent = "SetFrontView"
        Me.rdoFrontViewSet.TransparentBackground = True
        Me.rdoFrontViewSet.UnitNo = -1
        Me.rdoFrontViewSet.Value = 0
        '
        'numBackViewValue
        '
        Me.numBackViewValue.BackColor = System.Drawing.Color.White
        Me.numBackViewValue.DataIdent = "backViewValue"
        Me.numBackViewValue.DataType = FZ_CustomControl.DATATYPE.DATA_INT
        Me.numBackViewValue.DecimalDigits = 0
        Me.numBackViewValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numBackViewValue.ForeColor = System.Drawing.Color.Black
        Me.numBackViewValue.Location = New System.Drawing.Point(243, 88)
        Me.numBackViewValue.MaxValue = 255
        Me.numBackViewValue.Measurement = CType(1, Long)
        Me.numBackViewValue.MinValue = 1
        Me.numBackViewValue.Name = "numBackViewValue"
        Me.numBackViewValue.RefreshWindow = Me.imgMain
        Me.numBackViewValue.Size = New System.Drawing.Size(70, 20)
        Me.numBackViewValue.StopChangeEvent = True
        Me.numBackViewValue.TabIndex = 50
        Me.numBackViewValue.TextIdent = ""
        Me.numBackViewValue.TransparentBackground = False
        Me.numBackViewValue.UnitNo = -1
        Me.numBackViewValue.Value = 1
        '
        'grpInputType
        '
        Me.grpInputType.Controls.Add(Me.rdoInputImage)
        Me.grpInputType.Controls.Add(Me.rdoCreateImage)
        Me.grpInputType.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpInputType.FrameWidth = 2
        Me.grpInputType.Location = New System.Drawing.Point(13, 0)
        Me.grpInputType.Name = "grpInputType"
        Me.grpInputType.Size = New System.Drawing.Size(341, 45)
        Me.grpInputType.TabIndex = 1
        Me.grpInputType.TextIdent = "InputType"
        Me.grpInputType.TitleColor = System.Drawing.Color.Black
        Me.grpInputType.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpInputType.TitleText = "入力タイプ"
        Me.grpInputType.TransparentBackground = False
        '
        'rdoInputImage
        '
        Me.rdoInputImage.DataIdent = "inputType"
        Me.rdoInputImage.DataType = FZ_CustomControl.DATATYPE.DATA_INT
        Me.rdoInputImage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoInputImage.Location = New System.Drawing.Point(16, 20)
        Me.rdoInputImage.Name = "rdoInputImage"
        Me.rdoInputImage.RefreshWindow = Me.imgMain
        Me.rdoInputImage.Size = New System.Drawing.Size(120, 22)
        Me.rdoInputImage.TabIndex = 0
        Me.rdoInputImage.Text = "入力画像"
        Me.rdoInputImage.TextIdent = "InputImage"
        Me.rdoInputImage.TransparentBackground = True
        Me.rdoInputImage.UnitNo = -1
        Me.rdoInputImage.Value = 0
        '
        'rdoCreateImage
        '
        Me.rdoCreateImage.DataIdent = "inputType"
        Me.rdoCreateImage.DataType = FZ_CustomControl.DATATYPE.DATA_INT
        Me.rdoCreateImage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoCreateImage.Location = New System.Drawing.Point(200, 20)
        Me.rdoCreateImage.Name = "rdoCreateImage"
        Me.rdoCreateImage.RefreshWindow = Me.imgMain
        Me.rdoCreateImage.Size = New System.Drawing.Size(120, 22)
        Me.rdoCreateImage.TabIndex = 1
        Me.rdoCreateImage.Text = "生成画像"
        Me.rdoCreateImage.TextIdent = "CreateImage"
        Me.rdoCreateImage.TransparentBackground = True
        Me.rdoCreateImage.UnitNo = -1
        Me.rdoCreateImage.Value = 1
        '
        'grpShowSetting
        '
        Me.grpShowSetting.Controls.Add(Me.chkImageKind2)
        Me.grpShowSetting.Controls.Add(Me.chkImageKind)
        Me.grpShowSetting.Controls.Add(Me.chkShowInputImage)
        Me.grpShowSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpShowSetting.FrameWidth = 2
        Me.grpShowSetting.Location = New System.Drawing.Point(716, 520)
        Me.grpShowSetting.Name = "grpShowSetting"
        Me.grpShowSetting.Size = New System.Drawing.Size(297, 121)
        Me.grpShowSetting.TabIndex = 2
        Me.grpShowSetting.TextIdent = "ShowSetting"
        Me.grpShowSetting.TitleColor = System.Drawing.Color.Black
        Me.grpShowSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpShowSetting.TitleText = "表示設定"
        Me.grpShowSetting.TransparentBackground = False
        '
        'chkImageKind2
        '
        Me.chkImageKind2.DataIdent = "searchSubModelImage"
        Me.chkImageKind2.DataType = FZ_CustomControl.DATATYPE.DATA_INT
        Me.chkImageKind2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkImageKind2.Location = New System.Drawing.Point(16, 81)
        Me.chkImageKind2.Name = "chkImageKind2"
        Me.chkImageKind2.RefreshWindow = Nothing
        Me.chkImageKind2.Size = New System.Drawing.Size(206, 22)
        Me.chkImageKind2.TabIndex = 60
        Me.chkImageKind2.Text = "高精度モデル画像表示"
        Me.chkImageKind2.TextIdent = "SearchSubModelImage"
        Me.chkImageKind2.UnitNo = -1
        Me.chkImageKind2.ValueOff = 0
        Me.chkImageKind2.ValueOn = 1
        '
        'chkImageKind
        '
        Me.chkImageKind.DataIdent = "searchModelImage"
        Me.chkImageKind.DataType = FZ_CustomControl.DATATYPE.DATA_INT
        Me.chkImageKind.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkImageKind.Location = New System.Drawing.Point(16, 53)
        Me.chkImageKind.Name = "chkImageKind"
        Me.chkImageKind.RefreshWindow = Nothing
        Me.chkImageKind.Size = New System.Drawing.Size(206, 22)
        Me.chkImageKind.TabIndex = 59
        Me.chkImageKind.Text = "サーチモデル画像表示"
        Me.chkImageKind.TextIdent = "SearchModelImage"
        Me.chkImageKind.UnitNo = -1
        Me.chkImageKind.ValueOff = 0
        Me.chkImageKind.ValueOn = 1
        '
        'chkShowInputImage
        '
        Me.chkShowInputImage.DataIdent = "showInputImage"
        Me.chkShowInputImage.DataType = FZ_CustomControl.DATATYPE.DATA_INT
        Me.chkShowInputImage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkShowInputImage.Location = New System.Drawing.Point(16, 25)
        Me.chkShowInputImage.Name = "chkShowInputImage"
        Me.chkShowInputImage.RefreshWindow = Me.imgMain
        Me.chkShowInputImage.Size = New System.Drawing.Size(166, 22)
        Me.chkShowInputImage.TabIndex = 47
        Me.chkShowInputImage.Text = "入力画像重ねて表示"
        Me.chkShowInputImage.TextIdent = "ShowInputImage"
        Me.chkShowInputImage.UnitNo = -1
        Me.chkShowInputImage.ValueOff = 0
        Me.chkShowInputImage.ValueOn = 1
        '
        'grpModelDetail
        '
        Me.grpModelDetail.Controls.Add(Me.lblModelRegWarnMsg2)
        Me.grpModelDetail.Controls.Add(Me.GroupPanel4)
        Me.grpModelDetail.Controls.Add(Me.GroupPanel3)
        Me.grpModelDetail.Controls.Add(Me.GroupPanel1)
        Me.grpModelDetail.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpModelDetail.FrameWidth = 0
        Me.grpModelDetail.Location = New System.Drawing.Point(375, 0)
        Me.grpModelDetail.Name = "grpModelDetail"
        Me.grpModelDetail.Size = New System.Drawing.Size(359, 499)
        Me.grpModelDetail.TabIndex = 3
        Me.grpModelDetail.TextIdent = ""
        Me.grpModelDetail.TitleColor = System.Drawing.Color.Black
        Me.grpModelDetail.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpModelDetail.TitleText = ""
        Me.grpModelDetail.TransparentBackground = False
        Me.grpModelDetail.Visible = False
        '
        'lblModelRegWarnMsg2
        '
        Me.lblModelRegWarnMsg2.DataIdent = ""
        Me.lblModelRegWarnMsg2.DataType = FZ_CustomControl.DATATYPE.DATA
        Me.lblModelRegWarnMsg2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblModelRegWarnMsg2.ForeColor = System.Drawing.Color.Red
        Me.lblModelRegWarnMsg2.Location = New System.Drawing.Point(181, 480)
        Me.lblModelRegWarnMsg2.Name = "lblModelRegWarnMsg2"
        Me.lblModelRegWarnMsg2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblModelRegWarnMsg2.RefreshWindow = Nothing
        Me.lblModelRegWarnMsg2.Size = New System.Drawing.Size(165, 22)
        Me.lblModelRegWarnMsg2.StopChangeEvent = True
        Me.lblModelRegWarnMsg2.TabIndex = 55
        Me.lblModelRegWarnMsg2.Text = "モデル登録してください"
        Me.lblModelRegWarnMsg2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblModelRegWarnMsg2.TextIdent = "MessageModelRegister"
        Me.lblModelRegWarnMsg2.TransparentBackground = True
        Me.lblModelRegWarnMsg2.UnitNo = -1
        Me.lblModelRegWarnMsg2.Visible = False
        '
        'GroupPanel4
        '
        Me.GroupPanel4.Controls.Add(Me.sldSubPixelLevel)
        Me.GroupPanel4.Controls.Add(Me.chkSubPixelAuto)
        Me.GroupPanel4.Controls.Add(Me.LabelEx2)
        Me.GroupPanel4.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel4.FrameWidth = 2
        Me.GroupPanel4.Location = New System.Drawing.Point(3, 154)
        Me.GroupPanel4.Name = "GroupPanel4"
        Me.GroupPanel4.Size = New System.Drawing.Size(353, 118)
        Me.GroupPanel4.TabIndex = 56
        Me.GroupPanel4.TextIdent = "SubPixelModelParam"
        Me.GroupPanel4.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel4.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel4.TitleText = "高精度モデルパラメータ"
        Me.GroupPanel4.TransparentBackground = True
        '
        'sldSubPixelLevel
        '
        Me.sldSubPixelLevel.DataIdent = "subPixelLevel"
        Me.sldSubPixelLevel.DataType = FZ_CustomControl.DATATYPE.DATA_INT
        Me.sldSubPixelLevel.DecimalDigits = 0
        Me.sldSubPixelLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldSubPixelLevel.Interval = 100
        Me.sldSubPixelLevel.LargeChange = 1.0R
        Me.sldSubPixelLevel.Location = New System.Drawing.Point(12, 51)
        Me.sldSubPixelLevel.MaxValue = 16
        Me.sldSubPixelLevel.Measurement = CType(4, Long)
        Me.sldSubPixelLevel.MinValue = 1
        Me.sldSubPixelLevel.Name = "sldSubPixelLevel"
        Me.sldSubPixelLevel.PushMargin = 500
        Me.sldSubPixelLevel.RefreshWindow = Me.imgMain
        Me.sldSubPixelLevel.Size = New System.Drawing.Size(322, 45)
        Me.sldSubPixelLevel.SliderStyle = FZ_CustomControl.ARRAYSTYLE.HORIZONTAL
        Me.sldSubPixelLevel.SmallChange = 1.0R
        Me.sldSubPixelLevel.StopChangeEvent = True
        Me.sldSubPixelLevel.TabIndex = 68
        Me.sldSubPixelLevel.TabStop = False
        Me.sldSubPixelLevel.TextIdent = ""
        Me.sldSubPixelLevel.TickFrequency = 1.0R
        Me.sldSubPixelLevel.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldSubPixelLevel.Title = ""
        Me.sldSubPixelLevel.TrackBarOnly = False
        Me.sldSubPixelLevel.TransparentBackground = True
        Me.sldSubPixelLevel.UnitNo = -1
        '
        'chkSubPixelAuto
        '
        Me.chkSubPixelAuto.DataIdent = "subPixelLevelAuto"
        Me.chkSubPixelAuto.DataType = FZ_CustomControl.DATATYPE.DATA_INT
        Me.chkSubPixelAuto.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkSubPixelAuto.Location = New System.Drawing.Point(124, 23)
        Me.chkSubPixelAuto.Name = "chkSubPixelAuto"
        Me.chkSubPixelAuto.RefreshWindow = Nothing
        Me.chkSubPixelAuto.Size = New System.Drawing.Size(145, 22)
        Me.chkSubPixelAuto.TabIndex = 67
        Me.chkSubPixelAuto.Text = "自動"
        Me.chkSubPixelAuto.TextIdent = "Auto"
        Me.chkSubPixelAuto.UnitNo = -1
        Me.chkSubPixelAuto.ValueOff = 0
        Me.chkSubPixelAuto.ValueOn = 1
        '
        'LabelEx2
        '
        Me.LabelEx2.DataIdent = "subPixelLevel"
        Me.LabelEx2.DataType = FZ_CustomControl.DATATYPE.DATA
        Me.LabelEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx2.Location = New System.Drawing.Point(12, 27)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx2.RefreshWindow = Nothing
        Me.LabelEx2.Size = New System.Drawing.Size(106, 18)
        Me.LabelEx2.StopChangeEvent = True
        Me.LabelEx2.TabIndex = 66
        Me.LabelEx2.Text = "平滑化レベル :"
        Me.LabelEx2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx2.TextIdent = "SubPixelLevel"
        Me.LabelEx2.TransparentBackground = True
        Me.LabelEx2.UnitNo = -1
        '
        'GroupPanel3
        '
        Me.GroupPanel3.Controls.Add(Me.LabelEx5)
        Me.GroupPanel3.Controls.Add(Me.sldEdgeLengthLevel)
        Me.GroupPanel3.Controls.Add(Me.cmbMaskSize)
        Me.GroupPanel3.Controls.Add(Me.labelMaskSize)
        Me.GroupPanel3.Controls.Add(Me.chkModelEdgeAuto)
        Me.GroupPanel3.Controls.Add(Me.sldEdgeLevelModel)
        Me.GroupPanel3.Controls.Add(Me.LabelEx3)
        Me.GroupPanel3.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel3.FrameWidth = 2
        Me.GroupPanel3.Location = New System.Drawing.Point(3, 270)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(353, 205)
        Me.GroupPanel3.TabIndex = 57
        Me.GroupPanel3.TextIdent = "EdgeSetting"
        Me.GroupPanel3.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel3.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel3.TitleText = "エッジ抽出設定"
        Me.GroupPanel3.TransparentBackground = False
        '
        'LabelEx5
        '
        Me.LabelEx5.DataIdent = ""
        Me.LabelEx5.DataType = FZ_CustomControl.DATATYPE.DATA
        Me.LabelEx5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx5.Location = New System.Drawing.Point(12, 121)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx5.RefreshWindow = Nothing
        Me.LabelEx5.Size = New System.Drawing.Size(134, 20)
        Me.LabelEx5.StopChangeEvent = True
        Me.LabelEx5.TabIndex = 62
        Me.LabelEx5.Text = "ノイズ除去レベル ： "
        Me.LabelEx5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx5.TextIdent = "EdgeLengthLevel"
        Me.LabelEx5.TransparentBackground = True
        Me.LabelEx5.UnitNo = -1
        '
        'sldEdgeLengthLevel
        '
        Me.sldEdgeLengthLevel.DataIdent = "edgeLengthLevel"
        Me.sldEdgeLengthLevel.DataType = FZ_CustomControl.DATATYPE.DATA_INT
        Me.sldEdgeLengthLevel.DecimalDigits = 0
        Me.sldEdgeLengthLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldEdgeLengthLevel.Interval = 100
        Me.sldEdgeLengthLevel.LargeChange = 10.0R
        Me.sldEdgeLengthLevel.Location = New System.Drawing.Point(12, 140)
        Me.sldEdgeLengthLevel.MaxValue = 100
        Me.sldEdgeLengthLevel.Measurement = CType(80, Long)
        Me.sldEdgeLengthLevel.MinValue = 0
        Me.sldEdgeLengthLevel.Name = "sldEdgeLengthLevel"
        Me.sldEdgeLengthLevel.PushMargin = 500
        Me.sldEdgeLengthLevel.RefreshWindow = Me.imgMain
        Me.sldEdgeLengthLevel.Size = New System.Drawing.Size(322, 45)
        Me.sldEdgeLengthLevel.SliderStyle = FZ_CustomControl.ARRAYSTYLE.HORIZONTAL
        Me.sldEdgeLengthLevel.SmallChange = 1.0R
        Me.sldEdgeLengthLevel.StopChangeEvent = True
        Me.sldEdgeLengthLevel.TabIndex = 61
        Me.sldEdgeLengthLevel.TabStop = False
        Me.sldEdgeLengthLevel.TextIdent = ""
        Me.sldEdgeLengthLevel.TickFrequency = 10.0R
        Me.sldEdgeLengthLevel.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldEdgeLengthLevel.Title = ""
        Me.sldEdgeLengthLevel.TrackBarOnly = False
        Me.sldEdgeLengthLevel.TransparentBackground = True
        Me.sldEdgeLengthLevel.UnitNo = -1
        '
        'cmbMaskSize
        '
        Me.cmbMaskSize.DataIdent = "maskSize"
        Me.cmbMaskSize.DataType = FZ_CustomControl.DATATYPE.DATA_INT
        Me.cmbMaskSize.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbMaskSize.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbMaskSize.Items.AddRange(New Object() {"3X3", "5X5", "7X7"})
        Me.cmbMaskSize.Location = New System.Drawing.Point(156, 31)
        Me.cmbMaskSize.Name = "cmbMaskSize"
        Me.cmbMaskSize.RefreshWindow = Me.imgMain
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
