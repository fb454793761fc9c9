Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.tmrWhiteBalance = New System.Windows.Forms.Timer(Me.components)
        Me.TimerCamParaCheck = New System.Windows.Forms.Timer(Me.components)
        Me.tcNormal = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip()
        Me.imgMain = New FZ_CustomControl.SetupImageWindow()
        Me.btn1Shot = New System.Windows.Forms.Button()
        Me.btnViewChange = New System.Windows.Forms.Button()
        Me.grpStrobeSetting = New FZ_CustomControl.GroupPanel()
        Me.numPulseWidth = New FZ_CustomControl.NumericBox()
        Me.numStepDelay = New FZ_CustomControl.NumericBox()
        Me.lblSTGOUTCameraNoWarning = New FZ_CustomControl.LabelEx()
        Me.cmbSTGOUTCameraNo = New FZ_CustomControl.ComboBoxEx()
        Me.lblSTGOUTCameraNo = New FZ_CustomControl.LabelEx()
        Me.rdoPulseMinus = New FZ_CustomControl.RadioButtonEx()
        Me.rdoPulsePlus = New FZ_CustomControl.RadioButtonEx()
        Me.lblPulseWidthUnit = New FZ_CustomControl.LabelEx()
        Me.lblPulseWidthValue = New FZ_CustomControl.LabelEx()
        Me.lblStepDelayUnit = New FZ_CustomControl.LabelEx()
        Me.lblStepDelayValue = New FZ_CustomControl.LabelEx()
        Me.lblPulseWidth = New FZ_CustomControl.LabelEx()
        Me.lblStepDelay = New FZ_CustomControl.LabelEx()
        Me.lblPulsePolarity = New FZ_CustomControl.LabelEx()
        Me.grpPartial = New FZ_CustomControl.GroupPanel()
        Me.lblPartialEnd = New FZ_CustomControl.LabelEx()
        Me.lblPartialStart = New FZ_CustomControl.LabelEx()
        Me.limsldPartial = New FZ_CustomControl.LimitSlider()
        Me.img1 = New FZ_CustomControl.SetupImageWindow()
        Me.img2 = New FZ_CustomControl.SetupImageWindow()
        Me.img3 = New FZ_CustomControl.SetupImageWindow()
        Me.img4 = New FZ_CustomControl.SetupImageWindow()
        Me.img5 = New FZ_CustomControl.SetupImageWindow()
        Me.img6 = New FZ_CustomControl.SetupImageWindow()
        Me.img7 = New FZ_CustomControl.SetupImageWindow()
        Me.img8 = New FZ_CustomControl.SetupImageWindow()
        Me.img9 = New FZ_CustomControl.SetupImageWindow()
        Me.grpSelectView = New FZ_CustomControl.GroupPanel()
        Me.cmbViewImage = New FZ_CustomControl.ComboBoxEx()
        Me.lblViewImage = New FZ_CustomControl.LabelEx()
        Me.rdoViewOutputList = New FZ_CustomControl.RadioButtonEx()
        Me.rdoIndividualView = New FZ_CustomControl.RadioButtonEx()
        Me.rdoViewInputList = New FZ_CustomControl.RadioButtonEx()
        Me.grpInformation = New FZ_CustomControl.GroupPanel()
        Me.lblInputTimeValue = New FZ_CustomControl.LabelEx()
        Me.lblInputTime = New FZ_CustomControl.LabelEx()
        Me.grpSelectCamera = New FZ_CustomControl.GroupPanel()
        Me.cmbCameraNo = New FZ_CustomControl.ComboBoxEx()
        Me.lblCameraNo = New FZ_CustomControl.LabelEx()
        Me.grpCameraSetting = New FZ_CustomControl.GroupPanel()
        Me.rdoResetModeGlobalReset = New FZ_CustomControl.RadioButtonEx()
        Me.rdoResetModeRollingShutter = New FZ_CustomControl.RadioButtonEx()
        Me.lblResetModeTitle = New FZ_CustomControl.LabelEx()
        Me.lblCameraGainTitle = New FZ_CustomControl.LabelEx()
        Me.lblDirectUnit2 = New FZ_CustomControl.LabelEx()
        Me.numExposureTimeDirect = New FZ_CustomControl.NumericBox()
        Me.lblExposureTimeTitle = New FZ_CustomControl.LabelEx()
        Me.sldCameraGain = New FZ_CustomControl.SliderSet()
        Me.btnHelp = New FZ_CustomControl.ImageButton()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.grpSetInputPattern = New FZ_CustomControl.GroupPanel()
        Me.rboInputPattern8 = New FZ_CustomControl.RadioButtonEx()
        Me.rboInputPattern4 = New FZ_CustomControl.RadioButtonEx()
        Me.lblInputPattern = New FZ_CustomControl.LabelEx()
        Me.grpSetLighting = New FZ_CustomControl.GroupPanel()
        Me.lblChannelOffset = New FZ_CustomControl.LabelEx()
        Me.lblChannelOffsetValue = New FZ_CustomControl.LabelEx()
        Me.sldChannelOffset = New FZ_CustomControl.SliderSet()
        Me.lblTypeWarnMsg = New FZ_CustomControl.LabelEx()
        Me.sldLightGain = New FZ_CustomControl.SliderSet()
        Me.rdoLightWidthTight = New FZ_CustomControl.RadioButtonEx()
        Me.rdoLightWidthNormal = New FZ_CustomControl.RadioButtonEx()
        Me.lblLightWidth = New FZ_CustomControl.LabelEx()
        Me.grpLineBright = New FZ_CustomControl.GroupPanel()
        Me.chkLineBright = New FZ_CustomControl.CheckBoxEx()
        Me.stdPosition = New FZ_CustomControl.StandardSet()
        Me.grpLightSelect = New FZ_CustomControl.GroupPanel()
        Me.cmbBoxLightMode = New FZ_CustomControl.ComboBoxEx()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.tcFilter = New System.Windows.Forms.TabControl()
        Me.tabSetShape1 = New System.Windows.Forms.TabPage()
        Me.grpViewSetting = New FZ_CustomControl.GroupPanel()
        Me.rdoViewGradY = New FZ_CustomControl.RadioButtonEx()
        Me.rdoViewGradX = New FZ_CustomControl.RadioButtonEx()
        Me.ckbViewGrad = New FZ_CustomControl.CheckBoxEx()
        Me.grpShape1Param = New FZ_CustomControl.GroupPanel()
        Me.lblClipping1 = New FZ_CustomControl.LabelEx()
        Me.btnShape1Detail = New FZ_CustomControl.ImageButton()
        Me.sldClipping1 = New FZ_CustomControl.LimitSlider()
        Me.sldShapeRateXY1 = New FZ_CustomControl.SliderSet()
        Me.lblShapeSizeMargin1 = New FZ_CustomControl.LabelEx()
        Me.sldShapeSizeMargin1 = New FZ_CustomControl.SliderSet()
        Me.lblShapeRateY1 = New FZ_CustomControl.LabelEx()
        Me.lblShapeRateX1 = New FZ_CustomControl.LabelEx()
        Me.lblShapeRateXY1 = New FZ_CustomControl.LabelEx()
        Me.btnShape1Return = New FZ_CustomControl.ImageButton()
        Me.lblShapeNoise1 = New FZ_CustomControl.LabelEx()
        Me.lblShapeContrast1 = New FZ_CustomControl.LabelEx()
        Me.sldShapeNoise1 = New FZ_CustomControl.SliderSet()
        Me.sldShapeContrast1 = New FZ_CustomControl.SliderSet()
        Me.lblShapeSize1 = New FZ_CustomControl.LabelEx()
        Me.sldShapeSize1 = New FZ_CustomControl.SliderSet()
        Me.ckbEnableShape1 = New FZ_CustomControl.CheckBoxEx()
        Me.tabSetShape2 = New System.Windows.Forms.TabPage()
        Me.grpShape2Param = New FZ_CustomControl.GroupPanel()
        Me.lblClipping2 = New FZ_CustomControl.LabelEx()
        Me.btnShape2Detail = New FZ_CustomControl.ImageButton()
        Me.sldClipping2 = New FZ_CustomControl.LimitSlider()
        Me.sldShapeRateXY2 = New FZ_CustomControl.SliderSet()
        Me.lblShapeSizeMargin2 = New FZ_CustomControl.LabelEx()
        Me.sldShapeSizeMargin2 = New FZ_CustomControl.SliderSet()
        Me.lblShapeRateY2 = New FZ_CustomControl.LabelEx()
        Me.lblShapeRateX2 = New FZ_CustomControl.LabelEx()
        Me.lblShapeRateXY2 = New FZ_CustomControl.LabelEx()
        Me.btnShape2Return = New FZ_CustomControl.ImageButton()
        Me.lblShapeNoise2 = New FZ_CustomControl.LabelEx()
        Me.lblShapeContrast2 = New FZ_CustomControl.LabelEx()
        Me.sldShapeNoise2 = New FZ_CustomControl.SliderSet()
        Me.sldShapeContrast2 = New FZ_CustomControl.SliderSet()
        Me.lblShapeSize2 = New FZ_CustomControl.LabelEx()
        Me.sldShapeSize2 = New FZ_CustomControl.SliderSet()
        Me.ckbEnableShape2 = New FZ_CustomControl.CheckBoxEx()
        Me.tabSetShape3 = New System.Windows.Forms.TabPage()
        Me.grpShape3Param = New FZ_CustomControl.GroupPanel()
        Me.lblClipping3 = New FZ_CustomControl.LabelEx()
        Me.btnShape3Detail = New FZ_CustomControl.ImageButton()
        Me.sldClipping3 = New FZ_CustomControl.LimitSlider()
        Me.sldShapeRateXY3 = New FZ_CustomControl.SliderSet()
        Me.lblShapeSizeMargin3 = New FZ_CustomControl.LabelEx()
        Me.sldShapeSizeMargin3 = New FZ_CustomControl.SliderSet()
        Me.lblShapeRateY3 = New FZ_CustomControl.LabelEx()
        Me.lblShapeRateX3 = New FZ_CustomControl.LabelEx()
        Me.lblShapeRateXY3 = New FZ_CustomControl.LabelEx()
        Me.btnShape3Return = New FZ_CustomControl.ImageButton()
        Me.lblShapeNoise3 = New FZ_CustomControl.LabelEx()
        Me.lblShapeContrast3 = New FZ_CustomControl.LabelEx()
        Me.sldShapeNoise3 = New FZ_CustomControl.SliderSet()
        Me.sldShapeContrast3 = New FZ_CustomControl.SliderSet()
        Me.lblShapeSize3 = New FZ_CustomControl.LabelEx()
        Me.sldShapeSize3 = New FZ_CustomControl.SliderSet()
        Me.ckbEnableShape3 = New FZ_CustomControl.CheckBoxEx()
        Me.tabSetTexture = New System.Windows.Forms.TabPage()
        Me.grpTextureParam = New FZ_CustomControl.GroupPanel()
        Me.lblTextureHalationCutLev = New FZ_CustomControl.LabelEx()
        Me.sldTextureHalationCutLev = New FZ_CustomControl.SliderSet()
        Me.lblTextureContrast = New FZ_CustomControl.LabelEx()
        Me.sldTextureContrast = New FZ_CustomControl.SliderSet()
        Me.ckbEnableTexture = New FZ_CustomControl.CheckBoxEx()
        Me.tabSetFullLight = New System.Windows.Forms.TabPage()
        Me.grpFullLightParam = New FZ_CustomControl.GroupPanel()
        Me.ckbEnableFullLight = New FZ_CustomControl.CheckBoxEx()
        Me.tsbFilter = New FZ_CustomControl.TabSwitchButtons()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.grpSetOutImage = New FZ_CustomControl.GroupPanel()
        Me.lblOutImage = New FZ_CustomControl.LabelEx()
        Me.grpEnableList = New FZ_CustomControl.GroupPanel()
        Me.lblOutImageTexture = New FZ_CustomControl.LabelEx()
        Me.lblOutImageShape3 = New FZ_CustomControl.LabelEx()
        Me.lblOutImageShape2 = New FZ_CustomControl.LabelEx()
        Me.lblOutImageShape1 = New FZ_CustomControl.LabelEx()
        Me.lblOutImageTitleTexture = New FZ_CustomControl.LabelEx()
        Me.lblOutImageTitleShape3 = New FZ_CustomControl.LabelEx()
        Me.lblOutImageTitleShape2 = New FZ_CustomControl.LabelEx()
        Me.lblOutImageTitleShape1 = New FZ_CustomControl.LabelEx()
        Me.cmbOutImage = New FZ_CustomControl.ComboBoxEx()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.grpLenSet3 = New FZ_CustomControl.GroupPanel()
        Me.lblDensityComment2 = New FZ_CustomControl.LabelEx()
        Me.lblDensityComment1 = New FZ_CustomControl.LabelEx()
        Me.lblIrisDensity = New FZ_CustomControl.LabelEx()
        Me.sldDensity = New FZ_CustomControl.SliderSet()
        Me.lblAdjustArea = New FZ_CustomControl.LabelEx()
        Me.lblAreaComment2 = New FZ_CustomControl.LabelEx()
        Me.lblAreaComment1 = New FZ_CustomControl.LabelEx()
        Me.btnAreaSet = New FZ_CustomControl.ImageButton()
        Me.grppnlImageSetI = New FZ_CustomControl.GroupPanel()
        Me.GroupPanel9 = New FZ_CustomControl.GroupPanel()
        Me.lblAutoSetting = New FZ_CustomControl.LabelEx()
        Me.btnWhiteAutoSet = New FZ_CustomControl.ImageButton()
        Me.sldBlue = New FZ_CustomControl.SliderSet()
        Me.sldGreen = New FZ_CustomControl.SliderSet()
        Me.sldRed = New FZ_CustomControl.SliderSet()
        Me.grppnlFigureSetI = New FZ_CustomControl.GroupPanel()
        Me.figSetArea = New FZ_CustomControl.FigureSetControl()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.grpDispImage = New FZ_CustomControl.GroupPanel()
        Me.RadioButton1 = New FZ_CustomControl.RadioButtonEx()
        Me.rdoSru = New FZ_CustomControl.RadioButtonEx()
        Me.FileDialog1 = New FZ_CustomControl.FileDialog()
        Me.grpCalib = New FZ_CustomControl.GroupPanel()
        Me.lblSiya = New FZ_CustomControl.LabelEx()
        Me.lblCalibFVal = New FZ_CustomControl.LabelEx()
        Me.lblCalibEVal = New FZ_CustomControl.LabelEx()
        Me.lblCalibDVal = New FZ_CustomControl.LabelEx()
        Me.lblCalibCVal = New FZ_CustomControl.LabelEx()
        Me.lblCalibBVal = New FZ_CustomControl.LabelEx()
        Me.lblCalibAVal = New FZ_CustomControl.LabelEx()
        Me.cmbUnitSelect = New System.Windows.Forms.ComboBox()
        Me.LabelEx1 = New FZ_CustomControl.LabelEx()
        Me.lblF = New FZ_CustomControl.LabelEx()
        Me.lblE = New FZ_CustomControl.LabelEx()
        Me.lblD = New FZ_CustomControl.LabelEx()
        Me.lblC = New FZ_CustomControl.LabelEx()
        Me.lblB = New FZ_CustomControl.LabelEx()
        Me.lblA = New FZ_CustomControl.LabelEx()
        Me.grpPointSet = New FZ_CustomControl.GroupPanel()
        Me.btnRegion = New FZ_CustomControl.ImageButton()
        Me.btnSampling = New FZ_CustomControl.ImageButton()
        Me.btnModel = New FZ_CustomControl.ImageButton()
        Me.lstPointSet = New System.Windows.Forms.ListView()
        Me.cmbOriginPoint = New FZ_CustomControl.ComboBoxEx()
        Me.cmbPoint = New FZ_CustomControl.ComboBoxEx()
        Me.btnEdit = New FZ_CustomControl.ImageButton()
        Me.btnMakeCalib = New FZ_CustomControl.ImageButton()
        Me.btnDelete = New FZ_CustomControl.ImageButton()
        Me.numBai = New FZ_CustomControl.NumericBox()
        Me.lblBai = New FZ_CustomControl.LabelEx()
        Me.lblOriginPoint = New FZ_CustomControl.LabelEx()
        Me.lblPintMemo = New FZ_CustomControl.LabelEx()
        Me.lblPoint = New FZ_CustomControl.LabelEx()
        Me.GroupPanel6 = New FZ_CustomControl.GroupPanel()
        Me.rdoVal = New FZ_CustomControl.RadioButtonEx()
        Me.rdoPoint = New FZ_CustomControl.RadioButtonEx()
        Me.rdoSampling = New FZ_CustomControl.RadioButtonEx()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.grppnlImageSetF = New FZ_CustomControl.GroupPanel()
        Me.grppnlFigureSetF = New FZ_CustomControl.GroupPanel()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.grpFocusModelSet = New FZ_CustomControl.GroupPanel()
        Me.cmbLensModel = New FZ_CustomControl.ComboBoxEx()
        Me.FocusNonCont = New FZ_CustomControl.LabelEx()
        Me.FocusSerial = New FZ_CustomControl.LabelEx()
        Me.FocusType = New FZ_CustomControl.LabelEx()
        Me.FocusTitel = New FZ_CustomControl.LabelEx()
        Me.grpLightModelSet = New FZ_CustomControl.GroupPanel()
        Me.cmbInternalLightModel = New FZ_CustomControl.ComboBoxEx()
        Me.LightSerialIn = New FZ_CustomControl.LabelEx()
        Me.LightTypeIn = New FZ_CustomControl.LabelEx()
        Me.LightTypeOut = New FZ_CustomControl.LabelEx()
        Me.LabelEx5 = New FZ_CustomControl.LabelEx()
        Me.LabelEx4 = New FZ_CustomControl.LabelEx()
        Me.grpCameraModelSetFHV = New FZ_CustomControl.GroupPanel()
        Me.lblCameraSerial = New FZ_CustomControl.LabelEx()
        Me.cmbCameraModel = New FZ_CustomControl.ComboBoxEx()
        Me.CameraType = New FZ_CustomControl.LabelEx()
        Me.LabelEx3 = New FZ_CustomControl.LabelEx()
        Me.LabelEx6 = New FZ_CustomControl.LabelEx()
        Me.CameraModelSelectBox2 = New CameraImageFHV_Support.CameraModelSelectBox()
        Me.grpCameraModelSet = New FZ_CustomControl.GroupPanel()
        Me.ctlCameraModelSelect0 = New CameraImageSupport.CameraModelSelectBox()
        Me.lblCameraModelSelectWarnMsg = New FZ_CustomControl.LabelEx()
        Me.clmAngle = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmMeas = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupPanel1 = New FZ_CustomControl.GroupPanel()
        Me.CameraModelSelectBox1 = New CameraImageSupport.CameraModelSelectBox()
        Me.LabelEx2 = New FZ_CustomControl.LabelEx()
        Me.GroupPanel3 = New FZ_CustomControl.GroupPanel()
        Me.ComboBoxEx1 = New FZ_CustomControl.ComboBoxEx()
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons()
        Me.tsbSetFilter = New FZ_CustomControl.TabSwitchButtons()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.tcNormal.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.grpStrobeSetting.SuspendLayout()
        Me.grpPartial.SuspendLayout()
        Me.grpSelectView.SuspendLayout()
        Me.grpInformation.SuspendLayout()
        Me.grpSelectCamera.SuspendLayout()
        Me.grpCameraSetting.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.grpSetInputPattern.SuspendLayout()
        Me.grpSetLighting.SuspendLayout()
        Me.grpLineBright.SuspendLayout()
        Me.grpLightSelect.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.tcFilter.SuspendLayout()
        Me.tabSetShape1.SuspendLayout()
        Me.grpViewSetting.SuspendLayout()
        Me.grpShape1Param.SuspendLayout()
        Me.tabSetShape2.SuspendLayout()
        Me.grpShape2Param.SuspendLayout()
        Me.tabSetShape3.SuspendLayout()
        Me.grpShape3Param.SuspendLayout()
        Me.tabSetTexture.SuspendLayout()
        Me.grpTextureParam.SuspendLayout()
        Me.tabSetFullLight.SuspendLayout()
        Me.grpFullLightParam.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.grpSetOutImage.SuspendLayout()
        Me.grpEnableList.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.grpLenSet3.SuspendLayout()
        Me.grppnlImageSetI.SuspendLayout()
        Me.GroupPanel9.SuspendLayout()
        Me.grppnlFigureSetI.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.grpDispImage.SuspendLayout()
        Me.grpCalib.SuspendLayout()
        Me.grpPointSet.SuspendLayout()
        Me.GroupPanel6.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.grpFocusModelSet.SuspendLayout()
        Me.grpLightModelSet.SuspendLayout()
        Me.grpCameraModelSetFHV.SuspendLayout()
        Me.grpCameraModelSet.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.TabPage1)
        Me.tcNormal.Controls.Add(Me.TabPage8)
        Me.tcNormal.Controls.Add(Me.TabPage2)
        Me.tcNormal.Controls.Add(Me.TabPage3)
        Me.tcNormal.Controls.Add(Me.TabPage4)
        Me.tcNormal.Controls.Add(Me.TabPage5)
        Me.tcNormal.Controls.Add(Me.TabPage7)
        Me.tcNormal.Controls.Add(Me.TabPage6)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tcNormal.Location = New System.Drawing.Point(-4, 7)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 737)
        Me.tcNormal.TabIndex = 40
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.imgMainToolStrip)
        Me.TabPage1.Controls.Add(Me.btn1Shot)
        Me.TabPage1.Controls.Add(Me.btnViewChange)
        Me.TabPage1.Controls.Add(Me.grpStrobeSetting)
        Me.TabPage1.Controls.Add(Me.grpPartial)
        Me.TabPage1.Controls.Add(Me.img1)
        Me.TabPage1.Controls.Add(Me.img2)
        Me.TabPage1.Controls.Add(Me.img3)
        Me.TabPage1.Controls.Add(Me.img4)
        Me.TabPage1.Controls.Add(Me.img5)
        Me.TabPage1.Controls.Add(Me.img6)
        Me.TabPage1.Controls.Add(Me.img7)
        Me.TabPage1.Controls.Add(Me.img8)
        Me.TabPage1.Controls.Add(Me.img9)
        Me.TabPage1.Controls.Add(Me.grpSelectView)
        Me.TabPage1.Controls.Add(Me.grpInformation)
        Me.TabPage1.Controls.Add(Me.grpSelectCamera)
        Me.TabPage1.Controls.Add(Me.grpCameraSetting)
        Me.TabPage1.Controls.Add(Me.btnHelp)
        Me.TabPage1.Controls.Add(Me.btnCancel)
        Me.TabPage1.Controls.Add(Me.btnOK)
        Me.TabPage1.Controls.Add(Me.imgMain)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(1016, 710)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "撮像設定"
        '
        'imgMainToolStrip
        '
        Me.imgMainToolStrip.DataIdent = ""
        Me.imgMainToolStrip.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.imgMainToolStrip.HandMode = False
        Me.imgMainToolStrip.ImageWindow = Me.imgMain
        Me.imgMainToolStrip.Location = New System.Drawing.Point(373, 493)
        Me.imgMainToolStrip.Margin = New System.Windows.Forms.Padding(48, 24, 48, 24)
        Me.imgMainToolStrip.MoveLength = 20
        Me.imgMainToolStrip.MoveMode = False
        Me.imgMainToolStrip.Name = "imgMainToolStrip"
        Me.imgMainToolStrip.RefreshWindow = Nothing
        Me.imgMainToolStrip.Size = New System.Drawing.Size(640, 31)
        Me.imgMainToolStrip.StopChangeEvent = True
        Me.imgMainToolStrip.TabIndex = 56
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
        Me.imgMain.CurrentCursorState = FZ_CustomControl.CursorState.DefaultState
        Me.imgMain.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgMain.DrawColor = System.Drawing.Color.Green
        Me.imgMain.DrawWidth = 2
        Me.imgMain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.imgMain.FrameColor = System.Drawing.Color.LightBlue
        Me.imgMain.FrameVisible = False
        Me.imgMain.FrameWidth = CType(2, UInteger)
        Me.imgMain.HandMode = False
        Me.imgMain.IgnoreHandMode = False
        Me.imgMain.Image = Nothing
        Me.imgMain.ImageGraphic = Nothing
        Me.imgMain.Location = New System.Drawing.Point(373, 13)
        Me.imgMain.magnification = 1.0R
        Me.imgMain.Name = "imgMain"
        Me.imgMain.origin = New System.Drawing.Point(0, 0)
        Me.imgMain.Size = New System.Drawing.Size(640, 480)
        Me.imgMain.subNo = 0
        Me.imgMain.TabIndex = 47
        Me.imgMain.throughDisp = False
        Me.imgMain.TransparentBackground = True
        Me.imgMain.unitNo = -1
        Me.imgMain.ZoomPosX = 0
        Me.imgMain.ZoomPosY = 0
        Me.imgMain.ZoomRate = 100.0R
        '
        'btn1Shot
        '
        Me.btn1Shot.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.btn1Shot.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1Shot.ForeColor = System.Drawing.SystemColors.Control
        Me.btn1Shot.Image = Global.CameraImagePS_UI.My.Resources.Resources.UnitMeasure2
        Me.btn1Shot.Location = New System.Drawing.Point(408, 536)
        Me.btn1Shot.Name = "btn1Shot"
        Me.btn1Shot.Size = New System.Drawing.Size(32, 30)
        Me.btn1Shot.TabIndex = 55
        Me.btn1Shot.UseVisualStyleBackColor = False
        '
        'btnViewChange
        '
        Me.btnViewChange.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.btnViewChange.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnViewChange.ForeColor = System.Drawing.SystemColors.Control
        Me.btnViewChange.Image = Global.CameraImagePS_UI.My.Resources.Resources.Through1
        Me.btnViewChange.Location = New System.Drawing.Point(376, 536)
        Me.btnViewChange.Name = "btnViewChange"
        Me.btnViewChange.Size = New System.Drawing.Size(32, 30)
        Me.btnViewChange.TabIndex = 54
        Me.btnViewChange.UseVisualStyleBackColor = False
        '
        'grpStrobeSetting
        '
        Me.grpStrobeSetting.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.grpStrobeSetting.Controls.Add(Me.numPulseWidth)
        Me.grpStrobeSetting.Controls.Add(Me.numStepDelay)
        Me.grpStrobeSetting.Controls.Add(Me.lblSTGOUTCameraNoWarning)
        Me.grpStrobeSetting.Controls.Add(Me.cmbSTGOUTCameraNo)
        Me.grpStrobeSetting.Controls.Add(Me.lblSTGOUTCameraNo)
        Me.grpStrobeSetting.Controls.Add(Me.rdoPulseMinus)
        Me.grpStrobeSetting.Controls.Add(Me.rdoPulsePlus)
        Me.grpStrobeSetting.Controls.Add(Me.lblPulseWidthUnit)
        Me.grpStrobeSetting.Controls.Add(Me.lblPulseWidthValue)
        Me.grpStrobeSetting.Controls.Add(Me.lblStepDelayUnit)
        Me.grpStrobeSetting.Controls.Add(Me.lblStepDelayValue)
        Me.grpStrobeSetting.Controls.Add(Me.lblPulseWidth)
        Me.grpStrobeSetting.Controls.Add(Me.lblStepDelay)
        Me.grpStrobeSetting.Controls.Add(Me.lblPulsePolarity)
        Me.grpStrobeSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpStrobeSetting.FrameWidth = 2
        Me.grpStrobeSetting.Location = New System.Drawing.Point(3, 315)
        Me.grpStrobeSetting.Name = "grpStrobeSetting"
        Me.grpStrobeSetting.Size = New System.Drawing.Size(361, 158)
        Me.grpStrobeSetting.TabIndex = 0
        Me.grpStrobeSetting.TextIdent = ""
        Me.grpStrobeSetting.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpStrobeSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpStrobeSetting.TitleText = "ストロボ設定"
        Me.grpStrobeSetting.TransparentBackground = True
        '
        'numPulseWidth
        '
        Me.numPulseWidth.BackColor = System.Drawing.SystemColors.Window
        Me.numPulseWidth.DataIdent = "pulseWidth0"
        Me.numPulseWidth.DataType = FZ_CustomControl.DATATYPE.DT_INTEGER
        Me.numPulseWidth.DecimalDigits = 0
        Me.numPulseWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numPulseWidth.ForeColor = System.Drawing.Color.Black
        Me.numPulseWidth.Location = New System.Drawing.Point(281, 99)
        Me.numPulseWidth.MaxValue = 63.0R
        Me.numPulseWidth.Measurement = 1.0R
        Me.numPulseWidth.MinValue = 0.0R
        Me.numPulseWidth.Name = "numPulseWidth"
        Me.numPulseWidth.RefreshWindow = Nothing
        Me.numPulseWidth.Size = New System.Drawing.Size(70, 20)
        Me.numPulseWidth.StopChangeEvent = True
        Me.numPulseWidth.TabIndex = 10
        Me.numPulseWidth.TextIdent = ""
        Me.numPulseWidth.TransparentBackground = False
        Me.numPulseWidth.UnitNo = -1
        Me.numPulseWidth.Value = 1.0R
        '
        'numStepDelay
        '
        Me.numStepDelay.BackColor = System.Drawing.SystemColors.Window
        Me.numStepDelay.DataIdent = "strobeDelay0"
        Me.numStepDelay.DataType = FZ_CustomControl.DATATYPE.DT_INTEGER
        Me.numStepDelay.DecimalDigits = 0
        Me.numStepDelay.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numStepDelay.ForeColor = System.Drawing.Color.Black
        Me.numStepDelay.Location = New System.Drawing.Point(281, 72)
        Me.numStepDelay.MaxValue = 511.0R
        Me.numStepDelay.Measurement = 0.0R
        Me.numStepDelay.MinValue = 0.0R
        Me.numStepDelay.Name = "numStepDelay"
        Me.numStepDelay.RefreshWindow = Nothing
        Me.numStepDelay.Size = New System.Drawing.Size(70, 20)
        Me.numStepDelay.StopChangeEvent = True
        Me.numStepDelay.TabIndex = 9
        Me.numStepDelay.TextIdent = ""
        Me.numStepDelay.TransparentBackground = False
        Me.numStepDelay.UnitNo = -1
        Me.numStepDelay.Value = 0.0R
        '
        'lblSTGOUTCameraNoWarning
        '
        Me.lblSTGOUTCameraNoWarning.DataIdent = ""
        Me.lblSTGOUTCameraNoWarning.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.lblSTGOUTCameraNoWarning.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSTGOUTCameraNoWarning.Location = New System.Drawing.Point(29, 48)
        Me.lblSTGOUTCameraNoWarning.Name = "lblSTGOUTCameraNoWarning"
        Me.lblSTGOUTCameraNoWarning.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSTGOUTCameraNoWarning.RefreshWindow = Nothing
        Me.lblSTGOUTCameraNoWarning.Size = New System.Drawing.Size(312, 20)
        Me.lblSTGOUTCameraNoWarning.StopChangeEvent = True
        Me.lblSTGOUTCameraNoWarning.TabIndex = 32
        Me.lblSTGOUTCameraNoWarning.Text = "FHセンサコントローラでのみ有効です。"
        Me.lblSTGOUTCameraNoWarning.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblSTGOUTCameraNoWarning.TextIdent = ""
        Me.lblSTGOUTCameraNoWarning.TransparentBackground = True
        Me.lblSTGOUTCameraNoWarning.UnitNo = -1
        '
        'cmbSTGOUTCameraNo
        '
        Me.cmbSTGOUTCameraNo.DataIdent = ""
        Me.cmbSTGOUTCameraNo.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.cmbSTGOUTCameraNo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbSTGOUTCameraNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbSTGOUTCameraNo.Location = New System.Drawing.Point(126, 19)
        Me.cmbSTGOUTCameraNo.Name = "cmbSTGOUTCameraNo"
        Me.cmbSTGOUTCameraNo.RefreshWindow = Nothing
        Me.cmbSTGOUTCameraNo.Size = New System.Drawing.Size(225, 21)
        Me.cmbSTGOUTCameraNo.TabIndex = 31
        Me.cmbSTGOUTCameraNo.UnitNo = -1
        '
        'lblSTGOUTCameraNo
        '
        Me.lblSTGOUTCameraNo.DataIdent = ""
        Me.lblSTGOUTCameraNo.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.lblSTGOUTCameraNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSTGOUTCameraNo.Location = New System.Drawing.Point(9, 22)
        Me.lblSTGOUTCameraNo.Name = "lblSTGOUTCameraNo"
        Me.lblSTGOUTCameraNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSTGOUTCameraNo.RefreshWindow = Nothing
        Me.lblSTGOUTCameraNo.Size = New System.Drawing.Size(126, 20)
        Me.lblSTGOUTCameraNo.StopChangeEvent = True
        Me.lblSTGOUTCameraNo.TabIndex = 30
        Me.lblSTGOUTCameraNo.Text = "STGOUT選択 :"
        Me.lblSTGOUTCameraNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSTGOUTCameraNo.TextIdent = ""
        Me.lblSTGOUTCameraNo.TransparentBackground = True
        Me.lblSTGOUTCameraNo.UnitNo = -1
        '
        'rdoPulseMinus
        '
        Me.rdoPulseMinus.Checked = True
        Me.rdoPulseMinus.DataIdent = "pulsePolarity0"
        Me.rdoPulseMinus.DataType = FZ_CustomControl.DATATYPE.DT_INTEGER
        Me.rdoPulseMinus.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoPulseMinus.Location = New System.Drawing.Point(258, 127)
        Me.rdoPulseMinus.Name = "rdoPulseMinus"
        Me.rdoPulseMinus.RefreshWindow = Nothing
        Me.rdoPulseMinus.Size = New System.Drawing.Size(93, 22)
        Me.rdoPulseMinus.TabIndex = 29
        Me.rdoPulseMinus.TabStop = True
        Me.rdoPulseMinus.Text = "負極性"
        Me.rdoPulseMinus.TextIdent = ""
        Me.rdoPulseMinus.TransparentBackground = True
        Me.rdoPulseMinus.UnitNo = -1
        Me.rdoPulseMinus.Value = 0
        '
        'rdoPulsePlus
        '
        Me.rdoPulsePlus.Checked = True
        Me.rdoPulsePlus.DataIdent = "pulsePolarity0"
        Me.rdoPulsePlus.DataType = FZ_CustomControl.DATATYPE.DT_INTEGER
        Me.rdoPulsePlus.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoPulsePlus.Location = New System.Drawing.Point(162, 127)
        Me.rdoPulsePlus.Name = "rdoPulsePlus"
        Me.rdoPulsePlus.RefreshWindow = Nothing
        Me.rdoPulsePlus.Size = New System.Drawing.Size(90, 22)
        Me.rdoPulsePlus.TabIndex = 28
        Me.rdoPulsePlus.TabStop = True
        Me.rdoPulsePlus.Text = "正極性"
        Me.rdoPulsePlus.TextIdent = ""
        Me.rdoPulsePlus.TransparentBackground = True
        Me.rdoPulsePlus.UnitNo = -1
        Me.rdoPulsePlus.Value = 1
        '
        'lblPulseWidthUnit
        '
        Me.lblPulseWidthUnit.DataIdent = ""
        Me.lblPulseWidthUnit.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.lblPulseWidthUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPulseWidthUnit.Location = New System.Drawing.Point(251, 102)
        Me.lblPulseWidthUnit.Name = "lblPulseWidthUnit"
        Me.lblPulseWidthUnit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPulseWidthUnit.RefreshWindow = Nothing
        Me.lblPulseWidthUnit.Size = New System.Drawing.Size(33, 18)
        Me.lblPulseWidthUnit.StopChangeEvent = True
        Me.lblPulseWidthUnit.TabIndex = 27
        Me.lblPulseWidthUnit.Text = "μs"
        Me.lblPulseWidthUnit.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPulseWidthUnit.TextIdent = ""
        Me.lblPulseWidthUnit.TransparentBackground = True
        Me.lblPulseWidthUnit.UnitNo = -1
        '
        'lblPulseWidthValue
        '
        Me.lblPulseWidthValue.DataIdent = ""
        Me.lblPulseWidthValue.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.lblPulseWidthValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPulseWidthValue.Location = New System.Drawing.Point(194, 102)
        Me.lblPulseWidthValue.Name = "lblPulseWidthValue"
        Me.lblPulseWidthValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPulseWidthValue.RefreshWindow = Nothing
        Me.lblPulseWidthValue.Size = New System.Drawing.Size(55, 18)
        Me.lblPulseWidthValue.StopChangeEvent = True
        Me.lblPulseWidthValue.TabIndex = 26
        Me.lblPulseWidthValue.Text = "10000"
        Me.lblPulseWidthValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblPulseWidthValue.TextIdent = ""
        Me.lblPulseWidthValue.TransparentBackground = True
        Me.lblPulseWidthValue.UnitNo = -1
        '
        'lblStepDelayUnit
        '
        Me.lblStepDelayUnit.DataIdent = ""
        Me.lblStepDelayUnit.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.lblStepDelayUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStepDelayUnit.Location = New System.Drawing.Point(251, 75)
        Me.lblStepDelayUnit.Name = "lblStepDelayUnit"
        Me.lblStepDelayUnit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStepDelayUnit.RefreshWindow = Nothing
        Me.lblStepDelayUnit.Size = New System.Drawing.Size(33, 18)
        Me.lblStepDelayUnit.StopChangeEvent = True
        Me.lblStepDelayUnit.TabIndex = 23
        Me.lblStepDelayUnit.Text = "μs"
        Me.lblStepDelayUnit.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStepDelayUnit.TextIdent = ""
        Me.lblStepDelayUnit.TransparentBackground = True
        Me.lblStepDelayUnit.UnitNo = -1
        '
        'lblStepDelayValue
        '
        Me.lblStepDelayValue.DataIdent = ""
        Me.lblStepDelayValue.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.lblStepDelayValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStepDelayValue.Location = New System.Drawing.Point(194, 75)
        Me.lblStepDelayValue.Name = "lblStepDelayValue"
        Me.lblStepDelayValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStepDelayValue.RefreshWindow = Nothing
        Me.lblStepDelayValue.Size = New System.Drawing.Size(55, 18)
        Me.lblStepDelayValue.StopChangeEvent = True
        Me.lblStepDelayValue.TabIndex = 22
        Me.lblStepDelayValue.Text = "10000"
        Me.lblStepDelayValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblStepDelayValue.TextIdent = ""
        Me.lblStepDelayValue.TransparentBackground = True
        Me.lblStepDelayValue.UnitNo = -1
        '
        'lblPulseWidth
        '
        Me.lblPulseWidth.DataIdent = ""
        Me.lblPulseWidth.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.lblPulseWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPulseWidth.Location = New System.Drawing.Point(9, 102)
        Me.lblPulseWidth.Name = "lblPulseWidth"
        Me.lblPulseWidth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPulseWidth.RefreshWindow = Nothing
        Me.lblPulseWidth.Size = New System.Drawing.Size(126, 20)
        Me.lblPulseWidth.StopChangeEvent = True
        Me.lblPulseWidth.TabIndex = 19
        Me.lblPulseWidth.Text = "STGOUTパルス幅："
        Me.lblPulseWidth.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPulseWidth.TextIdent = ""
        Me.lblPulseWidth.TransparentBackground = True
        Me.lblPulseWidth.UnitNo = -1
        '
        'lblStepDelay
        '
        Me.lblStepDelay.DataIdent = ""
        Me.lblStepDelay.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.lblStepDelay.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStepDelay.Location = New System.Drawing.Point(9, 75)
        Me.lblStepDelay.Name = "lblStepDelay"
        Me.lblStepDelay.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStepDelay.RefreshWindow = Nothing
        Me.lblStepDelay.Size = New System.Drawing.Size(183, 20)
        Me.lblStepDelay.StopChangeEvent = True
        Me.lblStepDelay.TabIndex = 17
        Me.lblStepDelay.Text = "STEP - STGOUT間ディレイ："
        Me.lblStepDelay.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStepDelay.TextIdent = ""
        Me.lblStepDelay.TransparentBackground = True
        Me.lblStepDelay.UnitNo = -1
        '
        'lblPulsePolarity
        '
        Me.lblPulsePolarity.DataIdent = ""
        Me.lblPulsePolarity.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.lblPulsePolarity.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPulsePolarity.Location = New System.Drawing.Point(9, 129)
        Me.lblPulsePolarity.Name = "lblPulsePolarity"
        Me.lblPulsePolarity.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPulsePolarity.RefreshWindow = Nothing
        Me.lblPulsePolarity.Size = New System.Drawing.Size(126, 20)
        Me.lblPulsePolarity.StopChangeEvent = True
        Me.lblPulsePolarity.TabIndex = 5
        Me.lblPulsePolarity.Text = "STGOUTパルス極性："
        Me.lblPulsePolarity.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPulsePolarity.TextIdent = ""
        Me.lblPulsePolarity.TransparentBackground = True
        Me.lblPulsePolarity.UnitNo = -1
        '
        'grpPartial
        '
        Me.grpPartial.Controls.Add(Me.lblPartialEnd)
        Me.grpPartial.Controls.Add(Me.lblPartialStart)
        Me.grpPartial.Controls.Add(Me.limsldPartial)
        Me.grpPartial.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPartial.FrameWidth = 2
        Me.grpPartial.Location = New System.Drawing.Point(3, 192)
        Me.grpPartial.Name = "grpPartial"
        Me.grpPartial.Size = New System.Drawing.Size(361, 117)
        Me.grpPartial.TabIndex = 1
        Me.grpPartial.TextIdent = ""
        Me.grpPartial.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpPartial.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpPartial.TitleText = "部分取り込み設定"
        Me.grpPartial.TransparentBackground = True
        '
        'lblPartialEnd
        '
        Me.lblPartialEnd.DataIdent = ""
        Me.lblPartialEnd.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.lblPartialEnd.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPartialEnd.Location = New System.Drawing.Point(9, 84)
        Me.lblPartialEnd.Name = "lblPartialEnd"
        Me.lblPartialEnd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPartialEnd.RefreshWindow = Nothing
        Me.lblPartialEnd.Size = New System.Drawing.Size(85, 20)
        Me.lblPartialEnd.StopChangeEvent = True
        Me.lblPartialEnd.TabIndex = 48
        Me.lblPartialEnd.Text = "終了ライン ："
        Me.lblPartialEnd.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPartialEnd.TextIdent = ""
        Me.lblPartialEnd.TransparentBackground = True
        Me.lblPartialEnd.UnitNo = -1
        '
        'lblPartialStart
        '
        Me.lblPartialStart.DataIdent = ""
        Me.lblPartialStart.DataType = FZ_CustomControl.DATATYPE.DT_REAL
        Me.lblPartialStart.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPartialStart.Location = New System.Drawing.Point(9, 50)
        Me.lblPartialStart.Name = "lblPartialStart"
        Me.lblPartialStart.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPartialStart.RefreshWindow = Nothing
        Me.lblPartialStart.Size = New System.Drawing.Size(85, 20)
        Me.lblPartialStart.StopChangeEvent = True
        Me.lblPartialStart.TabIndex = 47
        Me.lblPartialStart.Text = "開始ライン ："
        Me.lblPartialStart.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPartialStart.TextIdent = ""
        Me.lblPartialStart.TransparentBackground = True
        Me.lblPartialStart.UnitNo = -1
        '
        'limsldPartial
        '
        Me.limsldPartial.ArrayMode = FZ_CustomControl.ARRAYSTYLE.SINGLE
        Me.limsldPartial.BackColor = System.Drawing.SystemColors.Window
        Me.limsldPartial.DataIdent = ""
        Me.limsldPartial.DataIdentLow = ""
        Me.limsldPartial.DataIdentUpp = ""
        Me.limsldPartial.DataType = FZ_CustomControl.DATATYPE.DT_LIMIT_SLIDER
        Me.limsldPartial.DecimalDigits = 0
        Me.limsldPartial.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limsldPartial.Interval = 100
        Me.limsldPartial.LargeChange = 10.0R
        Me.limsldPartial.Location = New System.Drawing.Point(130, 25)
        Me.limsldPartial.LowValue = 0.0R
        Me.limsldPartial.MaxValue = 479.0R
        Me.limsldPartial.MinValue = 0.0R
        Me.limsldPartial.Name = "limsldPartial"
        Me.limsldPartial.PushMargin = 500
        Me.limsldPartial.RefreshWindow = Nothing
        Me.limsldPartial.Size = New System.Drawing.Size(221, 80)
        Me.limsldPartial.SliderPosReverse = True
        Me.limsldPartial.SliderStyle = FZ_CustomControl.ARRAYSTYLE.SINGLE
        Me.limsldPartial.SmallChange = 2.0R
        Me.limsldPartial.StopChangeEvent = True
        Me.limsldPartial.TabIndex = 46
        Me.limsldPartial.TextIdent = ""
        Me.limsldPartial.TickFrequency = 25.0R
        Me.limsldPartial.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.limsldPartial.TransparentBackground = True
        Me.limsldPartial.UnitNo = -1
        Me.limsldPartial.UppValue = 479.0R
        '
        'img1
        '
        Me.img1.BackColor = System.Drawing.Color.Black
        Me.img1.CurrentCursorState = FZ_CustomControl.CursorState.DefaultState
        Me.img1.Cursor = System.Windows.Forms.Cursors.Default
        Me.img1.DrawColor = System.Drawing.Color.Green
        Me.img1.DrawWidth = 2
        Me.img1.FrameColor = System.Drawing.Color.LightBlue
        Me.img1.FrameVisible = False
        Me.img1.FrameWidth = CType(2, UInteger)
        Me.img1.HandMode = False
        Me.img1.IgnoreHandMode = False
        Me.img1.Image = Nothing
        Me.img1.ImageGraphic = Nothing
        Me.img1.Location = New System.Drawing.Point(373, 337)
        Me.img1.magnification = 1.0R
        Me.img1.Name = "img1"
        Me.img1.origin = New System.Drawing.Point(0, 0)
        Me.img1.Size = New System.Drawing.Size(208, 156)
        Me.img1.subNo = 0
        Me.img1.TabIndex = 47
        Me.img1.throughDisp = False
        Me.img1.TransparentBackground = True
        Me.img1.unitNo = -1
        Me.img1.ZoomPosX = 0
        Me.img1.ZoomPosY = 0
        Me.img1.ZoomRate = 100.0R
        '
        'img2
        '
        Me.img2.BackColor = System.Drawing.Color.Black
        Me.img2.CurrentCursorState = FZ_CustomControl.CursorState.DefaultState
        Me.img2.Cursor = System.Windows.Forms.Cursors.Default
        Me.img2.DrawColor = System.Drawing.Color.Green
        Me.img2.DrawWidth = 2
        Me.img2.FrameColor = System.Drawing.Color.LightBlue
        Me.img2.FrameVisible = False
        Me.img2.FrameWidth = CType(2, UInteger)
        Me.img2.HandMode = False
        Me.img2.IgnoreHandMode = False
        Me.img2.Image = Nothing
        Me.img2.ImageGraphic = Nothing
        Me.img2.Location = New System.Drawing.Point(587, 337)
        Me.img2.magnification = 1.0R
        Me.img2.Name = "img2"
        Me.img2.origin = New System.Drawing.Point(0, 0)
        Me.img2.Size = New System.Drawing.Size(208, 156)
        Me.img2.subNo = 0
        Me.img2.TabIndex = 47
        Me.img2.throughDisp = False
        Me.img2.TransparentBackground = True
        Me.img2.unitNo = -1
        Me.img2.ZoomPosX = 0
        Me.img2.ZoomPosY = 0
        Me.img2.ZoomRate = 100.0R
        '
        'img3
        '
        Me.img3.BackColor = System.Drawing.Color.Black
        Me.img3.CurrentCursorState = FZ_CustomControl.CursorState.DefaultState
        Me.img3.Cursor = System.Windows.Forms.Cursors.Default
        Me.img3.DrawColor = System.Drawing.Color.Green
        Me.img3.DrawWidth = 2
        Me.img3.FrameColor = System.Drawing.Color.LightBlue
        Me.img3.FrameVisible = False
        Me.img3.FrameWidth = CType(2, UInteger)
        Me.img3.HandMode = False
        Me.img3.IgnoreHandMode = False
        Me.img3.Image = Nothing
        Me.img3.ImageGraphic = Nothing
        Me.img3.Location = New System.Drawing.Point(801, 337)
        Me.img3.magnification = 1.0R
        Me.img3.Name = "img3"
        Me.img3.origin = New System.Drawing.Point(0, 0)
        Me.img3.Size = New System.Drawing.Size(208, 156)
        Me.img3.subNo = 0
        Me.img3.TabIndex = 47
        Me.img3.throughDisp = False
        Me.img3.TransparentBackground = True
        Me.img3.unitNo = -1
        Me.img3.ZoomPosX = 0
        Me.img3.ZoomPosY = 0
        Me.img3.ZoomRate = 100.0R
        '
        'img4
        '
        Me.img4.BackColor = System.Drawing.Color.Black
        Me.img4.CurrentCursorState = FZ_CustomControl.CursorState.DefaultState
        Me.img4.Cursor = System.Windows.Forms.Cursors.Default
        Me.img4.DrawColor = System.Drawing.Color.Green
        Me.img4.DrawWidth = 2
        Me.img4.FrameColor = System.Drawing.Color.LightBlue
        Me.img4.FrameVisible = False
        Me.img4.FrameWidth = CType(2, UInteger)
        Me.img4.HandMode = False
        Me.img4.IgnoreHandMode = False
        Me.img4.Image = Nothing
        Me.img4.ImageGraphic = Nothing
        Me.img4.Location = New System.Drawing.Point(373, 175)
        Me.img4.magnification = 1.0R
        Me.img4.Name = "img4"
        Me.img4.origin = New System.Drawing.Point(0, 0)
        Me.img4.Size = New System.Drawing.Size(208, 156)
        Me.img4.subNo = 0
        Me.img4.TabIndex = 47
        Me.img4.throughDisp = False
        Me.img4.TransparentBackground = True
        Me.img4.unitNo = -1
        Me.img4.ZoomPosX = 0
        Me.img4.ZoomPosY = 0
        Me.img4.ZoomRate = 100.0R
        '
        'img5
        '
        Me.img5.BackColor = System.Drawing.Color.Black
        Me.img5.CurrentCursorState = FZ_CustomControl.CursorState.DefaultState
        Me.img5.Cursor = System.Windows.Forms.Cursors.Default
        Me.img5.DrawColor = System.Drawing.Color.Green
        Me.img5.DrawWidth = 2
        Me.img5.FrameColor = System.Drawing.Color.LightBlue
        Me.img5.FrameVisible = False
        Me.img5.FrameWidth = CType(2, UInteger)
        Me.img5.HandMode = False
        Me.img5.IgnoreHandMode = False
        Me.img5.Image = Nothing
        Me.img5.ImageGraphic = Nothing
        Me.img5.Location = New System.Drawing.Point(587, 175)
        Me.img5.magnification = 1.0R
        Me.img5.Name = "img5"
        Me.img5.origin = New System.Drawing.Point(0, 0)
        Me.img5.Size = New System.Drawing.Size(208, 156)
        Me.img5.subNo = 0
        Me.img5.TabIndex = 47
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub

End Class
