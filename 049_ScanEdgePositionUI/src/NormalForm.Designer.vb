Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabMenuArea = New System.Windows.Forms.TabPage
        Me.lblWarningMessage2 = New FZ_CustomControl.LabelEx
        Me.lblWarningMessage1 = New FZ_CustomControl.LabelEx
        Me.grpDisplay = New FZ_CustomControl.GroupPanel
        Me.chkTransImage = New FZ_CustomControl.CheckBoxEx
        Me.imgMain = New FZ_CustomControl.SetupImageWindow
        Me.grpFilterSetting = New FZ_CustomControl.GroupPanel
        Me.lblMasksize = New FZ_CustomControl.LabelEx
        Me.valsetScanWidth = New FZ_CustomControl.ValueSetControl
        Me.chkFixScanWidth = New FZ_CustomControl.CheckBoxEx
        Me.figsetArea = New FZ_CustomControl.FigureSetControl
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.grpAreaSet = New FZ_CustomControl.GroupPanel
        Me.lblEdgeNum = New FZ_CustomControl.LabelEx
        Me.valsetScanLine = New FZ_CustomControl.ValueSetControl
        Me.tabMenuColor = New System.Windows.Forms.TabPage
        Me.grpEdgeColor = New FZ_CustomControl.GroupPanel
        Me.chkSpec = New FZ_CustomControl.CheckBoxEx
        Me.LabelEx3 = New FZ_CustomControl.LabelEx
        Me.grpDetection = New FZ_CustomControl.GroupPanel
        Me.rdoOut = New FZ_CustomControl.RadioButtonEx
        Me.rdoIN = New FZ_CustomControl.RadioButtonEx
        Me.colsetEdge = New FZ_CustomControl.ColorSetControl
        Me.TabPageStdPos = New System.Windows.Forms.TabPage
        Me.grpRefType = New FZ_CustomControl.GroupPanel
        Me.rdoRefUnitType = New FZ_CustomControl.RadioButtonEx
        Me.rdoRefDirectType = New FZ_CustomControl.RadioButtonEx
        Me.grpOutPutValue = New FZ_CustomControl.GroupPanel
        Me.chkOutPutCoordinate = New FZ_CustomControl.CheckBoxEx
        Me.lblOutPutValueY = New FZ_CustomControl.LabelEx
        Me.lblOutPutValueX = New FZ_CustomControl.LabelEx
        Me.lblY = New FZ_CustomControl.LabelEx
        Me.lblX = New FZ_CustomControl.LabelEx
        Me.grpRefUnit = New FZ_CustomControl.GroupPanel
        Me.ucbRefUnit = New FZ_CustomControl.UnitComboBox
        Me.btnSetStdPos = New FZ_CustomControl.ImageButton
        Me.grpStandard = New FZ_CustomControl.GroupPanel
        Me.StandardSet1 = New FZ_CustomControl.StandardSet
        Me.TabPageParaC = New System.Windows.Forms.TabPage
        Me.grpNoiseCancel = New FZ_CustomControl.GroupPanel
        Me.chkCompMode = New FZ_CustomControl.CheckBoxEx
        Me.lblNoiseCancel = New FZ_CustomControl.LabelEx
        Me.valBrusacInlierDist = New FZ_CustomControl.ValueSetControl
        Me.valFncRata = New FZ_CustomControl.ValueSetControl
        Me.lblBrusacInlierDist = New FZ_CustomControl.LabelEx
        Me.lblFncRata = New FZ_CustomControl.LabelEx
        Me.rdoFNC = New FZ_CustomControl.RadioButtonEx
        Me.rdoDoNot = New FZ_CustomControl.RadioButtonEx
        Me.grpDispArea = New FZ_CustomControl.GroupPanel
        Me.chkAreaEnabledC = New FZ_CustomControl.CheckBoxEx
        Me.LabelEx18 = New FZ_CustomControl.LabelEx
        Me.valAreaNoC = New FZ_CustomControl.ValueSetControl
        Me.grpNoise = New FZ_CustomControl.GroupPanel
        Me.LabelEx16 = New FZ_CustomControl.LabelEx
        Me.LabelEx2 = New FZ_CustomControl.LabelEx
        Me.SliderSet1 = New FZ_CustomControl.SliderSet
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.LabelEx4 = New FZ_CustomControl.LabelEx
        Me.sldNoiseLevel = New FZ_CustomControl.SliderSet
        Me.valNoiseWidth = New FZ_CustomControl.ValueSetControl
        Me.grpParameter = New FZ_CustomControl.GroupPanel
        Me.limEdgeLevel = New FZ_CustomControl.LimitSlider
        Me.lblUpper = New FZ_CustomControl.LabelEx
        Me.lblLower = New FZ_CustomControl.LabelEx
        Me.numEdgeNo = New FZ_CustomControl.ValueSetControl
        Me.picEdge = New System.Windows.Forms.PictureBox
        Me.LabelEx10 = New FZ_CustomControl.LabelEx
        Me.LabelEx5 = New FZ_CustomControl.LabelEx
        Me.grpColorDif = New FZ_CustomControl.GroupPanel
        Me.rdoZet = New FZ_CustomControl.RadioButtonEx
        Me.rdoSou = New FZ_CustomControl.RadioButtonEx
        Me.lblEdgeNo = New FZ_CustomControl.LabelEx
        Me.sldColorLevel = New FZ_CustomControl.SliderSet
        Me.sldEdgeLevel = New FZ_CustomControl.SliderSet
        Me.TabPageParaM = New System.Windows.Forms.TabPage
        Me.grpNoiseM = New FZ_CustomControl.GroupPanel
        Me.LabelEx22 = New FZ_CustomControl.LabelEx
        Me.LabelEx11 = New FZ_CustomControl.LabelEx
        Me.SliderSet3 = New FZ_CustomControl.SliderSet
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.LabelEx17 = New FZ_CustomControl.LabelEx
        Me.SliderSet2 = New FZ_CustomControl.SliderSet
        Me.ValueSetControl2 = New FZ_CustomControl.ValueSetControl
        Me.grpParameterM = New FZ_CustomControl.GroupPanel
        Me.limEdgeLevelMono = New FZ_CustomControl.LimitSlider
        Me.lblUpperMono = New FZ_CustomControl.LabelEx
        Me.grpDiff = New FZ_CustomControl.GroupPanel
        Me.rdoMonoDetectMode3 = New FZ_CustomControl.RadioButtonEx
        Me.rdoMonoDetectMode4 = New FZ_CustomControl.RadioButtonEx
        Me.rdoMonoDetectMode5 = New FZ_CustomControl.RadioButtonEx
        Me.lblLowerMono = New FZ_CustomControl.LabelEx
        Me.grpProj = New FZ_CustomControl.GroupPanel
        Me.RadioButtonEx1 = New FZ_CustomControl.RadioButtonEx
        Me.RadioButtonEx2 = New FZ_CustomControl.RadioButtonEx
        Me.GroupPanel1 = New FZ_CustomControl.GroupPanel
        Me.rdoDiff = New FZ_CustomControl.RadioButtonEx
        Me.rdoProj = New FZ_CustomControl.RadioButtonEx
        Me.lblMeasureMode = New FZ_CustomControl.LabelEx
        Me.ValueSetControl1 = New FZ_CustomControl.ValueSetControl
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.LabelEx13 = New FZ_CustomControl.LabelEx
        Me.GroupPanel3 = New FZ_CustomControl.GroupPanel
        Me.rdoEdgeModeM1 = New FZ_CustomControl.RadioButtonEx
        Me.rdoEdgeModeM0 = New FZ_CustomControl.RadioButtonEx
        Me.LabelEx14 = New FZ_CustomControl.LabelEx
        Me.LabelEx15 = New FZ_CustomControl.LabelEx
        Me.sldEdgeLevelMono = New FZ_CustomControl.SliderSet
        Me.grpNoiseCanselM = New FZ_CustomControl.GroupPanel
        Me.chkCompModeM = New FZ_CustomControl.CheckBoxEx
        Me.valBrusacInlierDistM = New FZ_CustomControl.ValueSetControl
        Me.lblBrusacInlierDistM = New FZ_CustomControl.LabelEx
        Me.LabelEx1 = New FZ_CustomControl.LabelEx
        Me.valFncRataM = New FZ_CustomControl.ValueSetControl
        Me.lblFncRataM = New FZ_CustomControl.LabelEx
        Me.rdoFNCM = New FZ_CustomControl.RadioButtonEx
        Me.rdoDoNotM = New FZ_CustomControl.RadioButtonEx
        Me.grpDispAreaM = New FZ_CustomControl.GroupPanel
        Me.chkAreaEnabledM = New FZ_CustomControl.CheckBoxEx
        Me.LabelEx42 = New FZ_CustomControl.LabelEx
        Me.valAreaNoM = New FZ_CustomControl.ValueSetControl
        Me.TabPageJudge = New System.Windows.Forms.TabPage
        Me.btnMeasure = New FZ_CustomControl.ImageButton
        Me.LabelEx43 = New FZ_CustomControl.LabelEx
        Me.grpJudge = New FZ_CustomControl.GroupPanel
        Me.LimitBox9 = New FZ_CustomControl.LimitBox
        Me.lblLostPoint = New FZ_CustomControl.LabelEx
        Me.LimitBox10 = New FZ_CustomControl.LimitBox
        Me.LabelEx41 = New FZ_CustomControl.LabelEx
        Me.LimitBox11 = New FZ_CustomControl.LimitBox
        Me.lblAngle = New FZ_CustomControl.LabelEx
        Me.LabelEx37 = New FZ_CustomControl.LabelEx
        Me.lblDev = New FZ_CustomControl.LabelEx
        Me.LabelEx39 = New FZ_CustomControl.LabelEx
        Me.lblShortD = New FZ_CustomControl.LabelEx
        Me.LabelEx33 = New FZ_CustomControl.LabelEx
        Me.LimitBox7 = New FZ_CustomControl.LimitBox
        Me.lblLongD = New FZ_CustomControl.LabelEx
        Me.LabelEx35 = New FZ_CustomControl.LabelEx
        Me.LimitBox8 = New FZ_CustomControl.LimitBox
        Me.lblAveY = New FZ_CustomControl.LabelEx
        Me.LabelEx29 = New FZ_CustomControl.LabelEx
        Me.LimitBox5 = New FZ_CustomControl.LimitBox
        Me.lblAveX = New FZ_CustomControl.LabelEx
        Me.LabelEx31 = New FZ_CustomControl.LabelEx
        Me.LimitBox6 = New FZ_CustomControl.LimitBox
        Me.lblMinY = New FZ_CustomControl.LabelEx
        Me.LabelEx25 = New FZ_CustomControl.LabelEx
        Me.LimitBox3 = New FZ_CustomControl.LimitBox
        Me.lblMinX = New FZ_CustomControl.LabelEx
        Me.LabelEx27 = New FZ_CustomControl.LabelEx
        Me.LimitBox4 = New FZ_CustomControl.LimitBox
        Me.lblMaxY = New FZ_CustomControl.LabelEx
        Me.LabelEx23 = New FZ_CustomControl.LabelEx
        Me.LimitBox2 = New FZ_CustomControl.LimitBox
        Me.lblMaxX = New FZ_CustomControl.LabelEx
        Me.LabelEx20 = New FZ_CustomControl.LabelEx
        Me.LimitBox1 = New FZ_CustomControl.LimitBox
        Me.TabPageOutput = New System.Windows.Forms.TabPage
        Me.coorsetOutput = New FZ_CustomControl.CoordinateSetControl
        Me.grpTotalJudge = New FZ_CustomControl.GroupPanel
        Me.RadioButtonEx5 = New FZ_CustomControl.RadioButtonEx
        Me.RadioButtonEx6 = New FZ_CustomControl.RadioButtonEx
        Me.ContextAreaEnabled = New System.Windows.Forms.ContextMenu
        Me.MenuItemTitle = New System.Windows.Forms.MenuItem
        Me.MenuItemOff = New System.Windows.Forms.MenuItem
        Me.MenuItemOn = New System.Windows.Forms.MenuItem
        Me.numEdgeNoMono = New FZ_CustomControl.ValueSetControl
        Me.rdoMonoDetectMode2 = New FZ_CustomControl.RadioButtonEx
        Me.rdoMonoDetectMode1 = New FZ_CustomControl.RadioButtonEx
        Me.picEdgeMono = New System.Windows.Forms.PictureBox
        Me.LabelEx9 = New FZ_CustomControl.LabelEx
        Me.grpNoizeLevel = New FZ_CustomControl.GroupPanel
        Me.rdoZetMono = New FZ_CustomControl.RadioButtonEx
        Me.rdoSouMono = New FZ_CustomControl.RadioButtonEx
        Me.LabelEx6 = New FZ_CustomControl.LabelEx
        Me.LabelEx7 = New FZ_CustomControl.LabelEx
        Me.picNoiseMono = New System.Windows.Forms.PictureBox
        Me.LabelEx12 = New FZ_CustomControl.LabelEx
        Me.LabelEx8 = New FZ_CustomControl.LabelEx
        Me.sldNoiseLevelMono = New FZ_CustomControl.SliderSet
        Me.valNoiseWidthMono = New FZ_CustomControl.ValueSetControl
        Me.rdoUndo = New FZ_CustomControl.RadioButtonEx
        Me.rdoDo = New FZ_CustomControl.RadioButtonEx
        Me.LabelEx19 = New FZ_CustomControl.LabelEx
        Me.ValueSetControl4 = New FZ_CustomControl.ValueSetControl
        Me.RadioButtonEx3 = New FZ_CustomControl.RadioButtonEx
        Me.RadioButtonEx4 = New FZ_CustomControl.RadioButtonEx
        Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip
        Me.tcNormal.SuspendLayout()
        Me.tabMenuArea.SuspendLayout()
        Me.grpDisplay.SuspendLayout()
        Me.grpFilterSetting.SuspendLayout()
        Me.grpAreaSet.SuspendLayout()
        Me.tabMenuColor.SuspendLayout()
        Me.grpEdgeColor.SuspendLayout()
        Me.grpDetection.SuspendLayout()
        Me.TabPageStdPos.SuspendLayout()
        Me.grpRefType.SuspendLayout()
        Me.grpOutPutValue.SuspendLayout()
        Me.grpRefUnit.SuspendLayout()
        Me.grpStandard.SuspendLayout()
        Me.TabPageParaC.SuspendLayout()
        Me.grpNoiseCancel.SuspendLayout()
        Me.grpDispArea.SuspendLayout()
        Me.grpNoise.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpParameter.SuspendLayout()
        CType(Me.picEdge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpColorDif.SuspendLayout()
        Me.TabPageParaM.SuspendLayout()
        Me.grpNoiseM.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpParameterM.SuspendLayout()
        Me.grpDiff.SuspendLayout()
        Me.grpProj.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupPanel3.SuspendLayout()
        Me.grpNoiseCanselM.SuspendLayout()
        Me.grpDispAreaM.SuspendLayout()
        Me.TabPageJudge.SuspendLayout()
        Me.grpJudge.SuspendLayout()
        Me.TabPageOutput.SuspendLayout()
        Me.grpTotalJudge.SuspendLayout()
        CType(Me.picEdgeMono, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpNoizeLevel.SuspendLayout()
        CType(Me.picNoiseMono, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 0
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabMenuArea)
        Me.tcNormal.Controls.Add(Me.tabMenuColor)
        Me.tcNormal.Controls.Add(Me.TabPageStdPos)
        Me.tcNormal.Controls.Add(Me.TabPageParaC)
        Me.tcNormal.Controls.Add(Me.TabPageParaM)
        Me.tcNormal.Controls.Add(Me.TabPageJudge)
        Me.tcNormal.Controls.Add(Me.TabPageOutput)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabMenuArea
        '
        Me.tabMenuArea.Controls.Add(Me.imgMainToolStrip)
        Me.tabMenuArea.Controls.Add(Me.lblWarningMessage2)
        Me.tabMenuArea.Controls.Add(Me.lblWarningMessage1)
        Me.tabMenuArea.Controls.Add(Me.grpDisplay)
        Me.tabMenuArea.Controls.Add(Me.grpFilterSetting)
        Me.tabMenuArea.Controls.Add(Me.chkFixScanWidth)
        Me.tabMenuArea.Controls.Add(Me.figsetArea)
        Me.tabMenuArea.Controls.Add(Me.btnCancel)
        Me.tabMenuArea.Controls.Add(Me.btnOK)
        Me.tabMenuArea.Controls.Add(Me.grpAreaSet)
        Me.tabMenuArea.Controls.Add(Me.imgMain)
        Me.tabMenuArea.Location = New System.Drawing.Point(4, 23)
        Me.tabMenuArea.Name = "tabMenuArea"
        Me.tabMenuArea.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenuArea.TabIndex = 0
        Me.tabMenuArea.Text = "計測領域"
        '
        'lblWarningMessage2
        '
        Me.lblWarningMessage2.DataIdent = ""
        Me.lblWarningMessage2.DataType = FZ_CustomControl.DATATYPE.DT_NOTYPE
        Me.lblWarningMessage2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblWarningMessage2.ForeColor = System.Drawing.Color.Red
        Me.lblWarningMessage2.Location = New System.Drawing.Point(13, 618)
        Me.lblWarningMessage2.Name = "lblWarningMessage2"
        Me.lblWarningMessage2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWarningMessage2.RefreshWindow = Nothing
        Me.lblWarningMessage2.Size = New System.Drawing.Size(280, 17)
        Me.lblWarningMessage2.StopChangeEvent = True
        Me.lblWarningMessage2.TabIndex = 10
        Me.lblWarningMessage2.Text = "計測点数を100点以下に設定してください。"
        Me.lblWarningMessage2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblWarningMessage2.TextIdent = "WarningMessage2"
        Me.lblWarningMessage2.TransparentBackground = True
        Me.lblWarningMessage2.UnitNo = -1
        '
        'lblWarningMessage1
        '
        Me.lblWarningMessage1.DataIdent = ""
        Me.lblWarningMessage1.DataType = FZ_CustomControl.DATATYPE.DT_NOTYPE
        Me.lblWarningMessage1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblWarningMessage1.ForeColor = System.Drawing.Color.Red
        Me.lblWarningMessage1.Location = New System.Drawing.Point(14, 599)
        Me.lblWarningMessage1.Name = "lblWarningMessage1"
        Me.lblWarningMessage1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWarningMessage1.RefreshWindow = Nothing
        Me.lblWarningMessage1.Size = New System.Drawing.Size(200, 21)
        Me.lblWarningMessage1.StopChangeEvent = True
        Me.lblWarningMessage1.TabIndex = 9
        Me.lblWarningMessage1.Text = "設定が正しくありません。"
        Me.lblWarningMessage1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblWarningMessage1.TextIdent = "WarningMessage1"
        Me.lblWarningMessage1.TransparentBackground = True
        Me.lblWarningMessage1.UnitNo = -1
        '
        'grpDisplay
        '
        Me.grpDisplay.Controls.Add(Me.chkTransImage)
        Me.grpDisplay.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDisplay.FrameWidth = 2
        Me.grpDisplay.Location = New System.Drawing.Point(760, 536)
        Me.grpDisplay.Name = "grpDisplay"
        Me.grpDisplay.Size = New System.Drawing.Size(224, 60)
        Me.grpDisplay.TabIndex = 11
        Me.grpDisplay.TextIdent = "DisplaySetting"
        Me.grpDisplay.TitleColor = System.Drawing.Color.Black
        Me.grpDisplay.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDisplay.TitleText = "表示設定"
        Me.grpDisplay.TransparentBackground = True
        '
        'chkTransImage
        '
        Me.chkTransImage.DataIdent = "transImage"
        Me.chkTransImage.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.chkTransImage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkTransImage.Location = New System.Drawing.Point(8, 28)
        Me.chkTransImage.Name = "chkTransImage"
        Me.chkTransImage.RefreshWindow = Me.imgMain
        Me.chkTransImage.Size = New System.Drawing.Size(198, 20)
        Me.chkTransImage.TabIndex = 14
        Me.chkTransImage.Text = "変換後画像表示"
        Me.chkTransImage.TextIdent = "DispTransImage"
        Me.chkTransImage.UnitNo = -1
        Me.chkTransImage.ValueOff = CType(0, Long)
        Me.chkTransImage.ValueOn = CType(1, Long)
        '
        'imgMain
        '
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.CurrentCursorState = FZ_CustomControl.CursorState.CS_NULL
        Me.imgMain.DrawColor = System.Drawing.Color.Green
        Me.imgMain.DrawWidth = 2
        Me.imgMain.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.imgMain.FrameColor = System.Drawing.Color.LightBlue
        Me.imgMain.FrameVisible = False
        Me.imgMain.FrameWidth = CType(2, UInteger)
        Me.imgMain.HandMode = False
        Me.imgMain.IgnoreHandMode = False
        Me.imgMain.Image = Nothing
        Me.imgMain.ImageGraphic = Nothing
        Me.imgMain.Location = New System.Drawing.Point(373, 15)
        Me.imgMain.magnification = 1
        Me.imgMain.Name = "imgMain"
        Me.imgMain.origin = New System.Drawing.Point(0, 0)
        Me.imgMain.Size = New System.Drawing.Size(640, 480)
        Me.imgMain.subNo = 1
        Me.imgMain.TabIndex = 0
        Me.imgMain.throughDisp = False
        Me.imgMain.TransparentBackground = True
        Me.imgMain.unitNo = -1
        Me.imgMain.ZoomPosX = 0
        Me.imgMain.ZoomPosY = 0
        Me.imgMain.ZoomRate = 100
        '
        'grpFilterSetting
        '
        Me.grpFilterSetting.Controls.Add(Me.lblMasksize)
        Me.grpFilterSetting.Controls.Add(Me.valsetScanWidth)
        Me.grpFilterSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFilterSetting.FrameWidth = 2
        Me.grpFilterSetting.Location = New System.Drawing.Point(13, 525)
        Me.grpFilterSetting.Name = "grpFilterSetting"
        Me.grpFilterSetting.Size = New System.Drawing.Size(319, 65)
        Me.grpFilterSetting.TabIndex = 12
        Me.grpFilterSetting.TextIdent = "FILTER"
        Me.grpFilterSetting.TitleColor = System.Drawing.Color.Black
        Me.grpFilterSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpFilterSetting.TitleText = "計測前処理設定"
        Me.grpFilterSetting.TransparentBackground = False
        '
        'lblMasksize
        '
        Me.lblMasksize.DataIdent = ""
        Me.lblMasksize.DataType = FZ_CustomControl.DATATYPE.DT_NOTYPE
        Me.lblMasksize.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMasksize.Location = New System.Drawing.Point(11, 30)
        Me.lblMasksize.Name = "lblMasksize"
        Me.lblMasksize.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMasksize.RefreshWindow = Nothing
        Me.lblMasksize.Size = New System.Drawing.Size(123, 19)
        Me.lblMasksize.StopChangeEvent = True
        Me.lblMasksize.TabIndex = 9
        Me.lblMasksize.Text = "マスクサイズ : "
        Me.lblMasksize.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMasksize.TextIdent = "SCANWIDTH"
        Me.lblMasksize.TransparentBackground = True
        Me.lblMasksize.UnitNo = -1
        '
        'valsetScanWidth
        '
        Me.valsetScanWidth.AdjustMode = FZ_CustomControl.ARRAYSTYLE.AS_SELECT
        Me.valsetScanWidth.DataIdent = "scanWidth"
        Me.valsetScanWidth.DataType = FZ_CustomControl.DATATYPE.DT_LONG
        Me.valsetScanWidth.DecimalDigits = 0
        Me.valsetScanWidth.Interval = SMAX
        Me.valsetScanWidth.Location = New System.Drawing.Point(144, 25)
        Me.valsetScanWidth.MaxValue = 200
        Me.valsetScanWidth.MinValue = 0
        Me.valsetScanWidth.Name = "valsetScanWidth"
        Me.valsetScanWidth.PushChange = 1
        Me.valsetScanWidth.PushMargin = 500
        Me.valsetScanWidth.RefreshWindow = Me.imgMain
        Me.valsetScanWidth.Size = New System.Drawing.Size(158, 25)
        Me.valsetScanWidth.StopChangeEvent = True
        Me.valsetScanWidth.TabIndex = 7
        Me.valsetScanWidth.Text = "ValueSetControl2"
        Me.valsetScanWidth.TextIdent = ""
        Me.valsetScanWidth.TransparentBackground = True
        Me.valsetScanWidth.UnitNo = -1
        Me.valsetScanWidth.Value = 5
        '
        'chkFixScanWidth
        '
        Me.chkFixScanWidth.DataIdent = "separateType"
        Me.chkFixScanWidth.DataType = FZ_CustomControl.DATATYPE.DT_LONG
        Me.chkFixScanWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkFixScanWidth.Location = New System.Drawing.Point(14, 415)
        Me.chkFixScanWidth.Name = "chkFixScanWidth"
        Me.chkFixScanWidth.RefreshWindow = Nothing
        Me.chkFixScanWidth.Size = New System.Drawing.Size(145, 20)
        Me.chkFixScanWidth.TabIndex = 7
        Me.chkFixScanWidth.Text = "領域分割数固定"
        Me.chkFixScanWidth.TextIdent = "FixScanLines"
        Me.chkFixScanWidth.UnitNo = -1
        Me.chkFixScanWidth.ValueOff = CType(0, Long)
        Me.chkFixScanWidth.ValueOn = CType(1, Long)
        Me.chkFixScanWidth.Visible = False
        '
        'figsetArea
        '
        Me.figsetArea.CautionMessage = "図形登録してください。"
        Me.figsetArea.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.figsetArea.CircleMode = 0
        Me.figsetArea.DataIdent = "areaFigure"
        Me.figsetArea.DataIdentNum_Figure = 0
        Me.figsetArea.DataType = FZ_CustomControl.DATATYPE.DT_LONG
        Me.figsetArea.DeleteDisable = True
        Me.figsetArea.ExclusionMode = True
        Me.figsetArea.FigureKind = 0
        Me.figsetArea.FigureMax = 1
        Me.figsetArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.figsetArea.ImageWindow = Me.imgMain
        Me.figsetArea.LineArrowMode = True
        Me.figsetArea.Location = New System.Drawing.Point(13, 15)
        Me.figsetArea.Name = "figsetArea"
        Me.figsetArea.NotOnlyFigureEnabled = False
        Me.figsetArea.OrNotEnabled = False
        Me.figsetArea.RefreshWindow = Me.imgMain
        Me.figsetArea.SelectedIndex = -1
        Me.figsetArea.Size = New System.Drawing.Size(320, 420)
        Me.figsetArea.StopChangeEvent = True
        Me.figsetArea.TabIndex = 5
        Me.figsetArea.Text = "FigureSetControl1"
        Me.figsetArea.TextIdent = ""
        Me.figsetArea.TransparentBackground = True
        Me.figsetArea.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.ST_TOP
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.DT_NOTYPE
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(287, 659)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = "CANCEL"
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.ST_TOP
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.DT_NOTYPE
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(201, 659)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = "OK"
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'grpAreaSet
        '
        Me.grpAreaSet.Controls.Add(Me.lblEdgeNum)
        Me.grpAreaSet.Controls.Add(Me.valsetScanLine)
        Me.grpAreaSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpAreaSet.FrameWidth = 2
        Me.grpAreaSet.Location = New System.Drawing.Point(13, 456)
        Me.grpAreaSet.Name = "grpAreaSet"
        Me.grpAreaSet.Size = New System.Drawing.Size(319, 65)
        Me.grpAreaSet.TabIndex = 13
        Me.grpAreaSet.TextIdent = "AREADEVIDE"
        Me.grpAreaSet.TitleColor = System.Drawing.Color.Black
        Me.grpAreaSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpAreaSet.TitleText = "エッジ計測"
        Me.grpAreaSet.TransparentBackground = False
        '
        'lblEdgeNum
        '
        Me.lblEdgeNum.DataIdent = ""
        Me.lblEdgeNum.DataType = FZ_CustomControl.DATATYPE.DT_NOTYPE
        Me.lblEdgeNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblEdgeNum.Location = New System.Drawing.Point(11, 30)
        Me.lblEdgeNum.Name = "lblEdgeNum"
        Me.lblEdgeNum.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblEdgeNum.RefreshWindow = Nothing
        Me.lblEdgeNum.Size = New System.Drawing.Size(123, 19)
        Me.lblEdgeNum.StopChangeEvent = True
        Me.lblEdgeNum.TabIndex = 8
        Me.lblEdgeNum.Text = "計測点数 : "
        Me.lblEdgeNum.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblEdgeNum.TextIdent = "SCANLINES"
        Me.lblEdgeNum.TransparentBackground = True
        Me.lblEdgeNum.UnitNo = -1
        '
        'valsetScanLine
        '
        Me.valsetScanLine.AdjustMode = FZ_CustomControl.ARRAYSTYLE.AS_SELECT
        Me.valsetScanLine.DataIdent = "scanLines"
        Me.valsetScanLine.DataType = FZ_CustomControl.DATATYPE.DT_LONG
        Me.valsetScanLine.DecimalDigits = 0
        Me.valsetScanLine.Interval = 1000
        Me.valsetScanLine.Location = New System.Drawing.Point(144, 25)
        Me.valsetScanLine.MaxValue = 4000
        Me.valsetScanLine.MinValue = 1
        Me.valsetScanLine.Name = "valsetScanLine"
        Me.valsetScanLine.PushChange = 1
        Me.valsetScanLine.PushMargin = 500
        Me.valsetScanLine.RefreshWindow = Me.imgMain
        Me.valsetScanLine.Size = New System.Drawing.Size(158, 25)
        Me.valsetScanLine.StopChangeEvent = True
        Me.valsetScanLine.TabIndex = 6
        Me.valsetScanLine.Text = "ValueSetControl1"
        Me.valsetScanLine.TextIdent = ""
        Me.valsetScanLine.TransparentBackground = True
        Me.valsetScanLine.UnitNo = -1
        Me.valsetScanLine.Value = 5
        '
        'tabMenuColor
        '
        Me.tabMenuColor.Controls.Add(Me.grpEdgeColor)
        Me.tabMenuColor.Location = New System.Drawing.Point(4, 23)
        Me.tabMenuColor.Name = "tabMenuColor"
        Me.tabMenuColor.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenuColor.TabIndex = 1
        Me.tabMenuColor.Tag = "COLOR"
        Me.tabMenuColor.Text = "エッジ色指定"
        '
        'grpEdgeColor
        '
        Me.grpEdgeColor.Controls.Add(Me.chkSpec)
        Me.grpEdgeColor.Controls.Add(Me.LabelEx3)
        Me.grpEdgeColor.Controls.Add(Me.grpDetection)
        Me.grpEdgeColor.Controls.Add(Me.colsetEdge)
        Me.grpEdgeColor.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpEdgeColor.FrameWidth = 2
        Me.grpEdgeColor.Location = New System.Drawing.Point(13, 15)
        Me.grpEdgeColor.Name = "grpEdgeColor"
        Me.grpEdgeColor.Size = New System.Drawing.Size(341, 493)
        Me.grpEdgeColor.TabIndex = 0
        Me.grpEdgeColor.TextIdent = "COLORSETTING"
        Me.grpEdgeColor.TitleColor = System.Drawing.Color.Black
        Me.grpEdgeColor.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpEdgeColor.TitleText = "色指定設定"
        Me.grpEdgeColor.TransparentBackground = False
        '
        'chkSpec
        '
        Me.chkSpec.DataIdent = "colorSpecification"
        Me.chkSpec.DataType = FZ_CustomControl.DATATYPE.DT_LONG
        Me.chkSpec.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkSpec.Location = New System.Drawing.Point(9, 31)
        Me.chkSpec.Name = "chkSpec"
        Me.chkSpec.RefreshWindow = Nothing
        Me.chkSpec.Size = New System.Drawing.Size(274, 22)
        Me.chkSpec.TabIndex = 14
        Me.chkSpec.Text = "エッジ色指定"
        Me.chkSpec.TextIdent = "ColorSpec"
        Me.chkSpec.UnitNo = -1
        Me.chkSpec.ValueOff = CType(0, Long)
        Me.chkSpec.ValueOn = CType(1, Long)
        '
        'LabelEx3
        '
        Me.LabelEx3.DataIdent = ""
        Me.LabelEx3.DataType = FZ_CustomControl.DATATYPE.DT_NOTYPE
        Me.LabelEx3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx3.Location = New System.Drawing.Point(9, 431)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx3.RefreshWindow = Nothing
        Me.LabelEx3.Size = New System.Drawing.Size(171, 14)
        Me.LabelEx3.StopChangeEvent = True
        Me.LabelEx3.TabIndex = 12
        Me.LabelEx3.Text = "エッジ検出モード : "
        Me.LabelEx3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx3.TextIdent = "DetectMode"
        Me.LabelEx3.TransparentBackground = True
        Me.LabelEx3.UnitNo = -1
        '
        'grpDetection
        '
        Me.grpDetection.Controls.Add(Me.rdoOut)
        Me.grpDetection.Controls.Add(Me.rdoIN)
        Me.grpDetection.FrameColor = System.Drawing.SystemColors.Control
        Me.grpDetection.FrameWidth = 0
        Me.grpDetection.Location = New System.Drawing.Point(16, 448)
        Me.grpDetection.Name = "grpDetection"
        Me.grpDetection.Size = New System.Drawing.Size(293, 39)
        Me.grpDetection.TabIndex = 15
        Me.grpDetection.TextIdent = ""
        Me.grpDetection.TitleColor = System.Drawing.SystemColors.Control
        Me.grpDetection.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDetection.TitleText = ""
        Me.grpDetection.TransparentBackground = True
        '
        'rdoOut
        '
        Me.rdoOut.DataIdent = "detectionMode"
        Me.rdoOut.DataType = FZ_CustomControl.DATATYPE.DT_LONG
        Me.rdoOut.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoOut.Location = New System.Drawing.Point(147, 6)
        Me.rdoOut.Name = "rdoOut"
        Me.rdoOut.RefreshWindow = Nothing
        Me.rdoOut.Size = New System.Drawing.Size(120, 22)
        Me.rdoOut.TabIndex = 16
        Me.rdoOut.Text = "指定色ＯＵＴ"
        Me.rdoOut.TextIdent = "ColorOUT"
        Me.rdoOut.TransparentBackground = True
        Me.rdoOut.UnitNo = -1
        Me.rdoOut.Value = 1
        '
        'rdoIN
        '
        Me.rdoIN.Checked = True
        Me.rdoIN.DataIdent = "detectionMode"
        Me.rdoIN.DataType = FZ_CustomControl.DATATYPE.DT_LONG
        Me.rdoIN.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoIN.Location = New System.Drawing.Point(19, 6)
        Me.rdoIN.Name = "rdoIN"
        Me.rdoIN.RefreshWindow = Nothing
        Me.rdoIN.Size = New System.Drawing.Size(122, 22)
        Me.rdoIN.TabIndex = 15
        Me.rdoIN.Text = "指定色ＩＮ"
        Me.rdoIN.TextIdent = "ColorIN"
        Me.rdoIN.TransparentBackground = True
        Me.rdoIN.UnitNo = -1
        Me.rdoIN.Value = 0
        '
        'colsetEdge
        '
        Me.colsetEdge.B = 0
        Me.colsetEdge.ColorRangeSupport = True
        Me.colsetEdge.CompactMode = False
        Me.colsetEdge.DataIdent = ""
        Me.colsetEdge.DataIdent_B = "colorB"
        Me.colsetEdge.DataIdent_G = "colorG"
        Me.colsetEdge.DataIdent_GB = "colorDevB"
        Me.colsetEdge.DataIdent_GG = "colorDevG"
        Me.colsetEdge.DataIdent_GR = "colorDevR"
        Me.colsetEdge.DataIdent_R = "colorR"
        Me.colsetEdge.DataType = FZ_CustomControl.DATATYPE.DT_LONG
        Me.colsetEdge.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.colsetEdge.G = 0
        Me.colsetEdge.GB = 0
        Me.colsetEdge.GG = 0
        Me.colsetEdge.GR = 0
        Me.colsetEdge.ImageWindow = Nothing
        Me.colsetEdge.Location = New System.Drawing.Point(58, 55)
        Me.colsetEdge.Name = "colsetEdge"
        Me.colsetEdge.R = 0
        Me.colsetEdge.RefreshWindow = Nothing
        Me.colsetEdge.Size = New System.Drawing.Size(225, 360)
        Me.colsetEdge.StopChangeEvent = True
        Me.colsetEdge.TabIndex = 7
        Me.colsetEdge.TextIdent = ""
        Me.colsetEdge.TransparentBackground = True
        Me.colsetEdge.UnitNo = -1
        '
        'TabPageStdPos
        '
        Me.TabPageStdPos.Controls.Add(Me.grpRefType)
        Me.TabPageStdPos.Controls.Add(Me.grpOutPutValue)
        Me.TabPageStdPos.Controls.Add(Me.grpRefUnit)
        Me.TabPageStdPos.Controls.Add(Me.btnSetStdPos)
        Me.TabPageStdPos.Controls.Add(Me.grpStandard)
        Me.TabPageStdPos.Location = New System.Drawing.Point(4, 23)
        Me.TabPageStdPos.Name = "TabPageStdPos"
        Me.TabPageStdPos.Size = New System.Drawing.Size(1016, 701)
        Me.TabPageStdPos.TabIndex = 2
        Me.TabPageStdPos.Text = "基準位置"
        '
        'grpRefType
        '
        Me.grpRefType.Controls.Add(Me.rdoRefUnitType)
        Me.grpRefType.Controls.Add(Me.rdoRefDirectType)
        Me.grpRefType.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpRefType.FrameWidth = 2
        Me.grpRefType.Location = New System.Drawing.Point(13, 15)
        Me.grpRefType.Name = "grpRefType"
        Me.grpRefType.Size = New System.Drawing.Size(341, 60)
        Me.grpRefType.TabIndex = 0
        Me.grpRefType.TextIdent = "SetType"
        Me.grpRefType.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpRefType.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpRefType.TitleText = "指定方法"
        Me.grpRefType.TransparentBackground = False
        '
        'rdoRefUnitType
        '
        Me.rdoRefUnitType.DataIdent = "refSettingType"
        Me.rdoRefUnitType.DataType = FZ_CustomControl.DATATYPE.DT_LONG
        Me.rdoRefUnitType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoRefUnitType.Location = New System.Drawing.Point(199, 26)
        Me.rdoRefUnitType.Name = "rdoRefUnitType"
        Me.rdoRefUnitType.RefreshWindow = Me.imgMain
        Me.rdoRefUnitType.Size = New System.Drawing.Size(125, 21)
        Me.rdoRefUnitType.TabIndex = 1
        Me.rdoRefUnitType.Text = "ユニット参照"
        Me.rdoRefUnitType.TextIdent = "UnitSet"
        Me.rdoRefUnitType.TransparentBackground = True
        Me.rdoRefUnitType.UnitNo = -1
        Me.rdoRefUnitType.Value = 1
        '
        'rdoRefDirectType
        '
        Me.rdoRefDirectType.Checked = True
        Me.rdoRefDirectType.DataIdent = "refSettingType"
        Me.rdoRefDirectType.DataType = FZ_CustomControl.DATATYPE.DT_LONG
        Me.rdoRefDirectType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoRefDirectType.Location = New System.Drawing.Point(15, 26)
        Me.rdoRefDirectType.Name = "rdoRefDirectType"
        Me.rdoRefDirectType.RefreshWindow = Me.imgMain
        Me.rdoRefDirectType.Size = New System.Drawing.Size(86, 21)
        Me.rdoRefDirectType.TabIndex = 0
        Me.rdoRefDirectType.TabStop = True
        Me.rdoRefDirectType.Text = "直接指定"
        Me.rdoRefDirectType.TextIdent = "DirectSet"
        Me.rdoRefDirectType.TransparentBackground = True
        Me.rdoRefDirectType.UnitNo = -1
        Me.rdoRefDirectType.Value = 0
        '
        'grpOutPutValue
        '
        Me.grpOutPutValue.Controls.Add(Me.chkOutPutCoordinate)
        Me.grpOutPutValue.Controls.Add(Me.lblOutPutValueY)
        Me.grpOutPutValue.Controls.Add(Me.lblOutPutValueX)
        Me.grpOutPutValue.Controls.Add(Me.lblY)
        Me.grpOutPutValue.Controls.Add(Me.lblX)
        Me.grpOutPutValue.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpOutPutValue.FrameWidth = 2
        Me.grpOutPutValue.Location = New System.Drawing.Point(13, 451)
        Me.grpOutPutValue.Name = "grpOutPutValue"
        Me.grpOutPutValue.Size = New System.Drawing.Size(341, 85)
        Me.grpOutPutValue.TabIndex = 1
        Me.grpOutPutValue.TextIdent = "MeasData"
        Me.grpOutPutValue.TitleColor = System.Drawing.Color.Black
        Me.grpOutPutValue.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpOutPutValue.TitleText = "22"
        Me.grpOutPutValue.TransparentBackground = False
        '
        'chkOutPutCoordinate
        '
        Me.chkOutPutCoordinate.DataIdent = "beforeScrollRefMode"
        Me.chkOutPutCoordinate.DataType = FZ_CustomControl.DATATYPE.DT_LONG
        Me.chkOutPutCoordinate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkOutPutCoordinate.Location = New System.Drawing.Point(10, 2)
        Me.chkOutPutCoordinate.Name = "chkOutPutCoordinate"
        Me.chkOutPutCoordinate.RefreshWindow = Nothing
        Me.chkOutPutCoordinate.Size = New System.Drawing.Size(18, 18)
        Me.chkOutPutCoordinate.TabIndex = 81
        Me.chkOutPutCoordinate.TextIdent = ""
        Me.chkOutPutCoordinate.UnitNo = -1
        Me.chkOutPutCoordinate.ValueOff = CType(0, Long)
        Me.chkOutPutCoordinate.ValueOn = CType(1, Long)
        '
        'lblOutPutValueY
        '
        Me.lblOutPutValueY.DataIdent = ""
        Me.lblOutPutValueY.DataType = FZ_CustomControl.DATATYPE.DT_NOTYPE
        Me.lblOutPutValueY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOutPutValueY.Location = New System.Drawing.Point(109, 56)
        Me.lblOutPutValueY.Name = "lblOutPutValueY"
        Me.lblOutPutValueY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutPutValueY.RefreshWindow = Nothing
        Me.lblOutPutValueY.Size = New System.Drawing.Size(219, 15)
        Me.lblOutPutValueY.StopChangeEvent = True
        Me.lblOutPutValueY.TabIndex = 11
        Me.lblOutPutValueY.Text = "1.0000"
        Me.lblOutPutValueY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutPutValueY.TextIdent = ""
        Me.lblOutPutValueY.TransparentBackground = True
        Me.lblOutPutValueY.UnitNo = -1
        '
        'lblOutPutValueX
        '
        Me.lblOutPutValueX.DataIdent = ""
        Me.lblOutPutValueX.DataType = FZ_CustomControl.DATATYPE.DT_NOTYPE
        Me.lblOutPutValueX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOutPutValueX.Location = New System.Drawing.Point(109, 32)
        Me.lblOutPutValueX.Name = "lblOutPutValueX"
        Me.lblOutPutValueX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutPutValueX.RefreshWindow = Nothing
        Me.lblOutPutValueX.Size = New System.Drawing.Size(219, 15)
        Me.lblOutPutValueX.StopChangeEvent = True
        Me.lblOutPutValueX.TabIndex = 10
        Me.lblOutPutValueX.Text = "1.0000"
        Me.lblOutPutValueX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutPutValueX.TextIdent = ""
        Me.lblOutPutValueX.TransparentBackground = True
        Me.lblOutPutValueX.UnitNo = -1
        '
        'lblY
        '
        Me.lblY.DataIdent = ""
        Me.lblY.DataType = FZ_CustomControl.DATATYPE.DT_NOTYPE
        Me.lblY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblY.Location = New System.Drawing.Point(24, 56)
        Me.lblY.Name = "lblY"
        Me.lblY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblY.RefreshWindow = Nothing
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()

    End Sub

#End Region

End Class
