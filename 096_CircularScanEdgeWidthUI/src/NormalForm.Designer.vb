Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"1", "ON", "0", "0.000"}, -1)
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabMenuArea = New System.Windows.Forms.TabPage
        Me.picLine1 = New System.Windows.Forms.PictureBox
        Me.grpMeasureAreaSet = New FZ_CustomControl.GroupPanel
        Me.chkMeasureArea = New FZ_CustomControl.CheckBoxEx
        Me.figsetMeasureArea = New FZ_CustomControl.FigureSetControl
        Me.imgMain = New FZ_CustomControl.SetupImageWindow
        Me.picLine = New System.Windows.Forms.PictureBox
        Me.grpRegionSet = New FZ_CustomControl.GroupPanel
        Me.chkFixScanWidth = New FZ_CustomControl.CheckBoxEx
        Me.figsetArea = New FZ_CustomControl.FigureSetControl
        Me.grpDisplay = New FZ_CustomControl.GroupPanel
        Me.chkTransImage = New FZ_CustomControl.CheckBoxEx
        Me.grpBeforeMeasure = New FZ_CustomControl.GroupPanel
        Me.valMaskSize = New FZ_CustomControl.ValueSetControl
        Me.lblMaskSize = New FZ_CustomControl.LabelEx
        Me.grpAreaSet = New FZ_CustomControl.GroupPanel
        Me.cmbKind = New FZ_CustomControl.ComboBoxEx
        Me.lblWidthType = New FZ_CustomControl.LabelEx
        Me.picStartLine = New System.Windows.Forms.PictureBox
        Me.grpDirection = New FZ_CustomControl.GroupPanel
        Me.rdoOutToIn = New FZ_CustomControl.RadioButtonEx
        Me.rdoInToOut = New FZ_CustomControl.RadioButtonEx
        Me.lblDirection = New FZ_CustomControl.LabelEx
        Me.lblDivType = New FZ_CustomControl.LabelEx
        Me.valScanStartAngle = New FZ_CustomControl.ValueSetControl
        Me.rdoScanLine = New FZ_CustomControl.RadioButtonEx
        Me.rdoScanWidth = New FZ_CustomControl.RadioButtonEx
        Me.lblScanStartAngle = New FZ_CustomControl.LabelEx
        Me.valScanLine = New FZ_CustomControl.ValueSetControl
        Me.valScanWidth = New FZ_CustomControl.ValueSetControl
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.tabMenuColor = New System.Windows.Forms.TabPage
        Me.grpEdgeColor = New FZ_CustomControl.GroupPanel
        Me.chkSpec = New FZ_CustomControl.CheckBoxEx
        Me.lblEdgeColorMode = New FZ_CustomControl.LabelEx
        Me.grpDetection = New FZ_CustomControl.GroupPanel
        Me.rdoOut = New FZ_CustomControl.RadioButtonEx
        Me.rdoIN = New FZ_CustomControl.RadioButtonEx
        Me.colsetEdge = New FZ_CustomControl.ColorSetControl
        Me.tabMenuParaC = New System.Windows.Forms.TabPage
        Me.grpRegionData = New FZ_CustomControl.GroupPanel
        Me.limReverse = New FZ_CustomControl.LimitBox
        Me.lblReverse = New FZ_CustomControl.LabelEx
        Me.btnReverse = New FZ_CustomControl.ImageButton
        Me.listIndex = New System.Windows.Forms.ListView
        Me.clmNo = New System.Windows.Forms.ColumnHeader
        Me.clmOn = New System.Windows.Forms.ColumnHeader
        Me.clmAngle = New System.Windows.Forms.ColumnHeader
        Me.clmMeas = New System.Windows.Forms.ColumnHeader
        Me.grpDispArea = New FZ_CustomControl.GroupPanel
        Me.rdoDispDir1 = New FZ_CustomControl.RadioButtonEx
        Me.rdoDispDir0 = New FZ_CustomControl.RadioButtonEx
        Me.lblAreaNo = New FZ_CustomControl.LabelEx
        Me.valAreaNo = New FZ_CustomControl.ValueSetControl
        Me.grpNoise = New FZ_CustomControl.GroupPanel
        Me.LabelEx2 = New FZ_CustomControl.LabelEx
        Me.LabelEx1 = New FZ_CustomControl.LabelEx
        Me.SliderSet3 = New FZ_CustomControl.SliderSet
        Me.picNoise = New System.Windows.Forms.PictureBox
        Me.lblNoiseWidth = New FZ_CustomControl.LabelEx
        Me.sldNoiseLevel = New FZ_CustomControl.SliderSet
        Me.valNoiseWidth = New FZ_CustomControl.ValueSetControl
        Me.grpParameter = New FZ_CustomControl.GroupPanel
        Me.lblColorLevel = New FZ_CustomControl.LabelEx
        Me.grpColorDif = New FZ_CustomControl.GroupPanel
        Me.limEdgeLevel = New FZ_CustomControl.LimitSlider
        Me.lblUpper = New FZ_CustomControl.LabelEx
        Me.lblLower = New FZ_CustomControl.LabelEx
        Me.sldEdgeLevel = New FZ_CustomControl.SliderSet
        Me.numEdgeNo = New FZ_CustomControl.ValueSetControl
        Me.picEdge = New System.Windows.Forms.PictureBox
        Me.lblEdgeLevel = New FZ_CustomControl.LabelEx
        Me.lblEdgeNo = New FZ_CustomControl.LabelEx
        Me.rdoZet = New FZ_CustomControl.RadioButtonEx
        Me.rdoSou = New FZ_CustomControl.RadioButtonEx
        Me.sldColorLevel = New FZ_CustomControl.SliderSet
        Me.tabMenuParaM = New System.Windows.Forms.TabPage
        Me.grpParameterM = New FZ_CustomControl.GroupPanel
        Me.grpDiff = New FZ_CustomControl.GroupPanel
        Me.rdoMonoDetectMode3 = New FZ_CustomControl.RadioButtonEx
        Me.rdoMonoDetectMode4 = New FZ_CustomControl.RadioButtonEx
        Me.rdoMonoDetectMode5 = New FZ_CustomControl.RadioButtonEx
        Me.grpProj = New FZ_CustomControl.GroupPanel
        Me.rdoLightDark = New FZ_CustomControl.RadioButtonEx
        Me.rdoDarkLight = New FZ_CustomControl.RadioButtonEx
        Me.grpMeasureType = New FZ_CustomControl.GroupPanel
        Me.rdoDiff = New FZ_CustomControl.RadioButtonEx
        Me.rdoProj = New FZ_CustomControl.RadioButtonEx
        Me.lblMeasureType = New FZ_CustomControl.LabelEx
        Me.lblDensityChange = New FZ_CustomControl.LabelEx
        Me.tabMenuJudge = New System.Windows.Forms.TabPage
        Me.btnMeasure = New FZ_CustomControl.ImageButton
        Me.lblMeasMessage = New FZ_CustomControl.LabelEx
        Me.grpJudge = New FZ_CustomControl.GroupPanel
        Me.lblMeasLostPoint = New FZ_CustomControl.LabelEx
        Me.lblLostPoint = New FZ_CustomControl.LabelEx
        Me.limLostPoint = New FZ_CustomControl.LimitBox
        Me.lblMaxWidth = New FZ_CustomControl.LabelEx
        Me.lblRadius = New FZ_CustomControl.LabelEx
        Me.lblAveWidth = New FZ_CustomControl.LabelEx
        Me.lblMinRadius = New FZ_CustomControl.LabelEx
        Me.limMinWidth = New FZ_CustomControl.LimitBox
        Me.limMaxWidth = New FZ_CustomControl.LimitBox
        Me.limAveWidth = New FZ_CustomControl.LimitBox
        Me.lblMaxRadius = New FZ_CustomControl.LabelEx
        Me.lblMinWidth = New FZ_CustomControl.LabelEx
        Me.tabMenuOutput = New System.Windows.Forms.TabPage
        Me.coorsetOutput = New FZ_CustomControl.CoordinateSetControl
        Me.grpTotalJudge = New FZ_CustomControl.GroupPanel
        Me.rdoDoNot = New FZ_CustomControl.RadioButtonEx
        Me.rdoDo = New FZ_CustomControl.RadioButtonEx
        Me.ContextAreaEnabled = New System.Windows.Forms.ContextMenu
        Me.MenuItemTitle = New System.Windows.Forms.MenuItem
        Me.MenuItemOff = New System.Windows.Forms.MenuItem
        Me.MenuItemOn = New System.Windows.Forms.MenuItem
        Me.ContextAreaEnabled2 = New System.Windows.Forms.ContextMenu
        Me.paramName = New System.Windows.Forms.MenuItem
        Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip
        Me.tcNormal.SuspendLayout()
        Me.tabMenuArea.SuspendLayout()
        CType(Me.picLine1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMeasureAreaSet.SuspendLayout()
        CType(Me.picLine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpRegionSet.SuspendLayout()
        Me.grpDisplay.SuspendLayout()
        Me.grpBeforeMeasure.SuspendLayout()
        Me.grpAreaSet.SuspendLayout()
        CType(Me.picStartLine, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpDirection.SuspendLayout()
        Me.tabMenuColor.SuspendLayout()
        Me.grpEdgeColor.SuspendLayout()
        Me.grpDetection.SuspendLayout()
        Me.tabMenuParaC.SuspendLayout()
        Me.grpRegionData.SuspendLayout()
        Me.grpDispArea.SuspendLayout()
        Me.grpNoise.SuspendLayout()
        CType(Me.picNoise, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpParameter.SuspendLayout()
        Me.grpColorDif.SuspendLayout()
        CType(Me.picEdge, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tabMenuParaM.SuspendLayout()
        Me.grpParameterM.SuspendLayout()
        Me.grpDiff.SuspendLayout()
        Me.grpProj.SuspendLayout()
        Me.grpMeasureType.SuspendLayout()
        Me.tabMenuJudge.SuspendLayout()
        Me.grpJudge.SuspendLayout()
        Me.tabMenuOutput.SuspendLayout()
        Me.grpTotalJudge.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.ButtonWidth = 138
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
        Me.tcNormal.Controls.Add(Me.tabMenuParaC)
        Me.tcNormal.Controls.Add(Me.tabMenuParaM)
        Me.tcNormal.Controls.Add(Me.tabMenuJudge)
        Me.tcNormal.Controls.Add(Me.tabMenuOutput)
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
        Me.tabMenuArea.Controls.Add(Me.picLine1)
        Me.tabMenuArea.Controls.Add(Me.grpMeasureAreaSet)
        Me.tabMenuArea.Controls.Add(Me.picLine)
        Me.tabMenuArea.Controls.Add(Me.grpRegionSet)
        Me.tabMenuArea.Controls.Add(Me.grpDisplay)
        Me.tabMenuArea.Controls.Add(Me.grpBeforeMeasure)
        Me.tabMenuArea.Controls.Add(Me.grpAreaSet)
        Me.tabMenuArea.Controls.Add(Me.btnCancel)
        Me.tabMenuArea.Controls.Add(Me.btnOK)
        Me.tabMenuArea.Controls.Add(Me.imgMain)
        Me.tabMenuArea.Location = New System.Drawing.Point(4, 23)
        Me.tabMenuArea.Name = "tabMenuArea"
        Me.tabMenuArea.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenuArea.TabIndex = 0
        Me.tabMenuArea.Text = "領域設定"
        '
        'picLine1
        '
        Me.picLine1.BackColor = System.Drawing.Color.RoyalBlue
        Me.picLine1.Location = New System.Drawing.Point(19, 567)
        Me.picLine1.Name = "picLine1"
        Me.picLine1.Size = New System.Drawing.Size(325, 2)
        Me.picLine1.TabIndex = 0
        Me.picLine1.TabStop = False
        '
        'grpMeasureAreaSet
        '
        Me.grpMeasureAreaSet.Controls.Add(Me.chkMeasureArea)
        Me.grpMeasureAreaSet.Controls.Add(Me.figsetMeasureArea)
        Me.grpMeasureAreaSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMeasureAreaSet.FrameWidth = 2
        Me.grpMeasureAreaSet.Location = New System.Drawing.Point(13, 450)
        Me.grpMeasureAreaSet.Name = "grpMeasureAreaSet"
        Me.grpMeasureAreaSet.Size = New System.Drawing.Size(341, 120)
        Me.grpMeasureAreaSet.TabIndex = 1
        Me.grpMeasureAreaSet.TextIdent = "grpMeasureAreaSet0"
        Me.grpMeasureAreaSet.TitleColor = System.Drawing.Color.Black
        Me.grpMeasureAreaSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpMeasureAreaSet.TitleText = "　　計測範囲指定"
        Me.grpMeasureAreaSet.TransparentBackground = False
        Me.grpMeasureAreaSet.Visible = False
        '
        'chkMeasureArea
        '
        Me.chkMeasureArea.DataIdent = "measureRangeFlg"
        Me.chkMeasureArea.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.chkMeasureArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkMeasureArea.Location = New System.Drawing.Point(13, 3)
        Me.chkMeasureArea.Name = "chkMeasureArea"
        Me.chkMeasureArea.RefreshWindow = Nothing
        Me.chkMeasureArea.Size = New System.Drawing.Size(18, 22)
        Me.chkMeasureArea.TabIndex = 23
        Me.chkMeasureArea.TextIdent = ""
        Me.chkMeasureArea.UnitNo = -1
        Me.chkMeasureArea.ValueOff = 0
        Me.chkMeasureArea.ValueOn = 1
        '
        'figsetMeasureArea
        '
        Me.figsetMeasureArea.CautionMessage = "図形登録してください。"
        Me.figsetMeasureArea.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.figsetMeasureArea.CircleMode = 0
        Me.figsetMeasureArea.DataIdent = "areaFigure"
        Me.figsetMeasureArea.DataIdentNum_Figure = 2
        Me.figsetMeasureArea.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.figsetMeasureArea.DeleteDisable = False
        Me.figsetMeasureArea.ExclusionMode = True
        Me.figsetMeasureArea.FigureKind = 0
        Me.figsetMeasureArea.FigureMax = 1
        Me.figsetMeasureArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.figsetMeasureArea.ImageWindow = Me.imgMain
        Me.figsetMeasureArea.LineArrowMode = True
        Me.figsetMeasureArea.Location = New System.Drawing.Point(6, 24)
        Me.figsetMeasureArea.Name = "figsetMeasureArea"
        Me.figsetMeasureArea.NotOnlyFigureEnabled = False
        Me.figsetMeasureArea.OrNotEnabled = False
        Me.figsetMeasureArea.RefreshWindow = Me.imgMain
        Me.figsetMeasureArea.SelectedIndex = -1
        Me.figsetMeasureArea.Size = New System.Drawing.Size(320, 420)
        Me.figsetMeasureArea.StopChangeEvent = True
        Me.figsetMeasureArea.TabIndex = 5
        Me.figsetMeasureArea.Text = "FigureSetControl1"
        Me.figsetMeasureArea.TextIdent = ""
        Me.figsetMeasureArea.TransparentBackground = True
        Me.figsetMeasureArea.UnitNo = -1
        '
        'imgMain
        '
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.CurrentCursorState = FZ_CustomControl.CursorState.NORMAL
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
        Me.imgMain.magnification = 1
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
        Me.imgMain.ZoomRate = 100
        '
        'picLine
        '
        Me.picLine.BackColor = System.Drawing.Color.RoyalBlue
        Me.picLine.Location = New System.Drawing.Point(20, 125)
        Me.picLine.Name = "picLine"
        Me.picLine.Size = New System.Drawing.Size(325, 2)
        Me.picLine.TabIndex = 2
        Me.picLine.TabStop = False
        '
        'grpRegionSet
        '
        Me.grpRegionSet.Controls.Add(Me.chkFixScanWidth)
        Me.grpRegionSet.Controls.Add(Me.figsetArea)
        Me.grpRegionSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpRegionSet.FrameWidth = 2
        Me.grpRegionSet.Location = New System.Drawing.Point(13, 8)
        Me.grpRegionSet.Name = "grpRegionSet"
        Me.grpRegionSet.Size = New System.Drawing.Size(341, 120)
        Me.grpRegionSet.TabIndex = 3
        Me.grpRegionSet.TextIdent = "REGIONSET"
        Me.grpRegionSet.TitleColor = System.Drawing.Color.Black
        Me.grpRegionSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpRegionSet.TitleText = "領域登録"
        Me.grpRegionSet.TransparentBackground = False
        '
        'chkFixScanWidth
        '
        Me.chkFixScanWidth.Checked = True
        Me.chkFixScanWidth.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkFixScanWidth.DataIdent = "separateType"
        Me.chkFixScanWidth.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.chkFixScanWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkFixScanWidth.Location = New System.Drawing.Point(10, 422)
        Me.chkFixScanWidth.Name = "chkFixScanWidth"
        Me.chkFixScanWidth.RefreshWindow = Nothing
        Me.chkFixScanWidth.Size = New System.Drawing.Size(124, 20)
        Me.chkFixScanWidth.TabIndex = 8
        Me.chkFixScanWidth.Text = "計測点数固定"
        Me.chkFixScanWidth.TextIdent = "FixScanLines"
        Me.chkFixScanWidth.UnitNo = -1
        Me.chkFixScanWidth.ValueOff = 0
        Me.chkFixScanWidth.ValueOn = 1
        Me.chkFixScanWidth.Visible = False
        '
        'figsetArea
        '
        Me.figsetArea.CautionMessage = "図形登録してください。"
        Me.figsetArea.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.figsetArea.CircleMode = 0
        Me.figsetArea.DataIdent = "areaFigure"
        Me.figsetArea.DataIdentNum_Figure = 0
        Me.figsetArea.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.figsetArea.DeleteDisable = False
        Me.figsetArea.ExclusionMode = True
        Me.figsetArea.FigureKind = 0
        Me.figsetArea.FigureMax = 1
        Me.figsetArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.figsetArea.ImageWindow = Nothing
        Me.figsetArea.LineArrowMode = True
        Me.figsetArea.Location = New System.Drawing.Point(10, 20)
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
        'grpDisplay
        '
        Me.grpDisplay.Controls.Add(Me.chkTransImage)
        Me.grpDisplay.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDisplay.FrameWidth = 2
        Me.grpDisplay.Location = New System.Drawing.Point(760, 528)
        Me.grpDisplay.Name = "grpDisplay"
        Me.grpDisplay.Size = New System.Drawing.Size(224, 60)
        Me.grpDisplay.TabIndex = 4
        Me.grpDisplay.TextIdent = "DisplaySetting"
        Me.grpDisplay.TitleColor = System.Drawing.Color.Black
        Me.grpDisplay.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDisplay.TitleText = "表示設定"
        Me.grpDisplay.TransparentBackground = True
        '
        'chkTransImage
        '
        Me.chkTransImage.DataIdent = "transImage"
        Me.chkTransImage.DataType = CType(4, FZ_CustomControl.DATATYPE)
        Me.chkTransImage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkTransImage.Location = New System.Drawing.Point(8, 28)
        Me.chkTransImage.Name = "chkTransImage"
        Me.chkTransImage.RefreshWindow = Me.imgMain
        Me.chkTransImage.Size = New System.Drawing.Size(198, 20)
        Me.chkTransImage.TabIndex = 14
        Me.chkTransImage.Text = "変換後画像表示"
        Me.chkTransImage.TextIdent = "DispTransImage"
        Me.chkTransImage.UnitNo = -1
        Me.chkTransImage.ValueOff = 0
        Me.chkTransImage.ValueOn = 1
        '
        'grpBeforeMeasure
        '
        Me.grpBeforeMeasure.Controls.Add(Me.valMaskSize)
        Me.grpBeforeMeasure.Controls.Add(Me.lblMaskSize)
        Me.grpBeforeMeasure.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpBeforeMeasure.FrameWidth = 2
        Me.grpBeforeMeasure.Location = New System.Drawing.Point(13, 366)
        Me.grpBeforeMeasure.Name = "grpBeforeMeasure"
        Me.grpBeforeMeasure.Size = New System.Drawing.Size(341, 74)
        Me.grpBeforeMeasure.TabIndex = 5
        Me.grpBeforeMeasure.TextIdent = "grpBeforeMeasure"
        Me.grpBeforeMeasure.TitleColor = System.Drawing.Color.Black
        Me.grpBeforeMeasure.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpBeforeMeasure.TitleText = "計測前処理設定"
        Me.grpBeforeMeasure.TransparentBackground = False
        '
        'valMaskSize
        '
        Me.valMaskSize.AdjustMode = FZ_CustomControl.ARRAYSTYLE.INCREMENT
        Me.valMaskSize.DataIdent = "region_w"
        Me.valMaskSize.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.valMaskSize.DecimalDigits = 0
        Me.valMaskSize.Interval = 100
        Me.valMaskSize.Location = New System.Drawing.Point(180, 27)
        Me.valMaskSize.MaxValue = 1000
        Me.valMaskSize.MinValue = 0
        Me.valMaskSize.Name = "valMaskSize"
        Me.valMaskSize.PushChange = 1
        Me.valMaskSize.PushMargin = 500
        Me.valMaskSize.RefreshWindow = Me.imgMain
        Me.valMaskSize.Size = New System.Drawing.Size(131, 25)
        Me.valMaskSize.StopChangeEvent = True
        Me.valMaskSize.TabIndex = 7
        Me.valMaskSize.TextIdent = ""
        Me.valMaskSize.TransparentBackground = True
        Me.valMaskSize.UnitNo = -1
        Me.valMaskSize.Value = 10
        '
        'lblMaskSize
        '
        Me.lblMaskSize.DataIdent = ""
        Me.lblMaskSize.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblMaskSize.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMaskSize.Location = New System.Drawing.Point(10, 34)
        Me.lblMaskSize.Name = "lblMaskSize"
        Me.lblMaskSize.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMaskSize.RefreshWindow = Nothing
        Me.lblMaskSize.Size = New System.Drawing.Size(158, 19)
        Me.lblMaskSize.StopChangeEvent = True
        Me.lblMaskSize.TabIndex = 0
        Me.lblMaskSize.Text = "マスクサイズ : "
        Me.lblMaskSize.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMaskSize.TextIdent = "lblMaskSize"
        Me.lblMaskSize.TransparentBackground = True
        Me.lblMaskSize.UnitNo = -1
        '
        'grpAreaSet
        '
        Me.grpAreaSet.Controls.Add(Me.cmbKind)
        Me.grpAreaSet.Controls.Add(Me.lblWidthType)
        Me.grpAreaSet.Controls.Add(Me.picStartLine)
        Me.grpAreaSet.Controls.Add(Me.grpDirection)
        Me.grpAreaSet.Controls.Add(Me.lblDivType)
        Me.grpAreaSet.Controls.Add(Me.valScanStartAngle)
        Me.grpAreaSet.Controls.Add(Me.rdoScanLine)
        Me.grpAreaSet.Controls.Add(Me.rdoScanWidth)
        Me.grpAreaSet.Controls.Add(Me.lblScanStartAngle)
        Me.grpAreaSet.Controls.Add(Me.valScanLine)
        Me.grpAreaSet.Controls.Add(Me.valScanWidth)
        Me.grpAreaSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpAreaSet.FrameWidth = 2
        Me.grpAreaSet.Location = New System.Drawing.Point(13, 134)
        Me.grpAreaSet.Name = "grpAreaSet"
        Me.grpAreaSet.Size = New System.Drawing.Size(341, 226)
        Me.grpAreaSet.TabIndex = 6
        Me.grpAreaSet.TextIdent = "AREADEVIDE"
        Me.grpAreaSet.TitleColor = System.Drawing.Color.Black
        Me.grpAreaSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpAreaSet.TitleText = "エッジ計測"
        Me.grpAreaSet.TransparentBackground = False
        '
        'cmbKind
        '
        Me.cmbKind.DataIdent = "kind"
        Me.cmbKind.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.cmbKind.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbKind.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbKind.Location = New System.Drawing.Point(176, 29)
        Me.cmbKind.Name = "cmbKind"
        Me.cmbKind.RefreshWindow = Me.imgMain
        Me.cmbKind.Size = New System.Drawing.Size(145, 21)
        Me.cmbKind.TabIndex = 14
        Me.cmbKind.UnitNo = -1
        '
        'lblWidthType
        '
        Me.lblWidthType.DataIdent = ""
        Me.lblWidthType.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblWidthType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblWidthType.Location = New System.Drawing.Point(10, 33)
        Me.lblWidthType.Name = "lblWidthType"
        Me.lblWidthType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWidthType.RefreshWindow = Nothing
        Me.lblWidthType.Size = New System.Drawing.Size(158, 19)
        Me.lblWidthType.StopChangeEvent = True
        Me.lblWidthType.TabIndex = 13
        Me.lblWidthType.Text = "幅計測対象 : "
        Me.lblWidthType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblWidthType.TextIdent = "lblWidthType"
        Me.lblWidthType.TransparentBackground = True
        Me.lblWidthType.UnitNo = -1
        '
        'picStartLine
        '
        Me.picStartLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.picStartLine.Location = New System.Drawing.Point(89, 188)
        Me.picStartLine.Name = "picStartLine"
        Me.picStartLine.Size = New System.Drawing.Size(57, 4)
        Me.picStartLine.TabIndex = 15
        Me.picStartLine.TabStop = False
        '
        'grpDirection
        '
        Me.grpDirection.Controls.Add(Me.rdoOutToIn)
        Me.grpDirection.Controls.Add(Me.rdoInToOut)
        Me.grpDirection.Controls.Add(Me.lblDirection)
        Me.grpDirection.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDirection.FrameWidth = 0
        Me.grpDirection.Location = New System.Drawing.Point(3, 73)
        Me.grpDirection.Name = "grpDirection"
        Me.grpDirection.Size = New System.Drawing.Size(333, 28)
        Me.grpDirection.TabIndex = 16
        Me.grpDirection.TextIdent = ""
        Me.grpDirection.TitleColor = System.Drawing.Color.Black
        Me.grpDirection.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDirection.TitleText = ""
        Me.grpDirection.TransparentBackground = False
        '
        'rdoOutToIn
        '
        Me.rdoOutToIn.Checked = True
        Me.rdoOutToIn.DataIdent = "direction"
        Me.rdoOutToIn.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoOutToIn.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoOutToIn.Location = New System.Drawing.Point(215, 2)
        Me.rdoOutToIn.Name = "rdoOutToIn"
        Me.rdoOutToIn.RefreshWindow = Me.imgMain
        Me.rdoOutToIn.Size = New System.Drawing.Size(115, 25)
        Me.rdoOutToIn.TabIndex = 57
        Me.rdoOutToIn.TabStop = True
        Me.rdoOutToIn.Text = "外→中心方向"
        Me.rdoOutToIn.TextIdent = "rdoOutToIn"
        Me.rdoOutToIn.TransparentBackground = True
        Me.rdoOutToIn.UnitNo = -1
        Me.rdoOutToIn.Value = 1
        '
        'rdoInToOut
        '
        Me.rdoInToOut.Checked = True
        Me.rdoInToOut.DataIdent = "direction"
        Me.rdoInToOut.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoInToOut.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoInToOut.Location = New System.Drawing.Point(90, 2)
        Me.rdoInToOut.Name = "rdoInToOut"
        Me.rdoInToOut.RefreshWindow = Me.imgMain
        Me.rdoInToOut.Size = New System.Drawing.Size(115, 25)
        Me.rdoInToOut.TabIndex = 56
        Me.rdoInToOut.TabStop = True
        Me.rdoInToOut.Text = "中心→外方向"
        Me.rdoInToOut.TextIdent = "rdoInToOut"
        Me.rdoInToOut.TransparentBackground = True
        Me.rdoInToOut.UnitNo = -1
        Me.rdoInToOut.Value = 0
        '
        'lblDirection
        '
        Me.lblDirection.DataIdent = ""
        Me.lblDirection.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblDirection.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDirection.Location = New System.Drawing.Point(4, 8)
        Me.lblDirection.Name = "lblDirection"
        Me.lblDirection.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDirection.RefreshWindow = Nothing
        Me.lblDirection.Size = New System.Drawing.Size(256, 14)
        Me.lblDirection.StopChangeEvent = True
        Me.lblDirection.TabIndex = 55
        Me.lblDirection.Text = "計測方向 :"
        Me.lblDirection.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDirection.TextIdent = "lblDirection"
        Me.lblDirection.TransparentBackground = True
        Me.lblDirection.UnitNo = -1
        '
        'lblDivType
        '
        Me.lblDivType.DataIdent = ""
        Me.lblDivType.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblDivType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDivType.Location = New System.Drawing.Point(5, 116)
        Me.lblDivType.Name = "lblDivType"
        Me.lblDivType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDivType.RefreshWindow = Nothing
        Me.lblDivType.Size = New System.Drawing.Size(158, 19)
        Me.lblDivType.StopChangeEvent = True
        Me.lblDivType.TabIndex = 11
        Me.lblDivType.Text = "計測点数 : "
        Me.lblDivType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDivType.TextIdent = "AREADEVIDETYPE"
        Me.lblDivType.TransparentBackground = True
        Me.lblDivType.UnitNo = -1
        '
        'valScanStartAngle
        '
        Me.valScanStartAngle.AdjustMode = FZ_CustomControl.ARRAYSTYLE.INCREMENT
        Me.valScanStartAngle.DataIdent = "start_angle"
        Me.valScanStartAngle.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.valScanStartAngle.DecimalDigits = 0
        Me.valScanStartAngle.Interval = 100
        Me.valScanStartAngle.Location = New System.Drawing.Point(176, 182)
        Me.valScanStartAngle.MaxValue = 359
        Me.valScanStartAngle.MinValue = 0
        Me.valScanStartAngle.Name = "valScanStartAngle"
        Me.valScanStartAngle.PushChange = 1
        Me.valScanStartAngle.PushMargin = 500
        Me.valScanStartAngle.RefreshWindow = Me.imgMain
        Me.valScanStartAngle.Size = New System.Drawing.Size(131, 25)
        Me.valScanStartAngle.StopChangeEvent = True
        Me.valScanStartAngle.TabIndex = 6
        Me.valScanStartAngle.TextIdent = ""
        Me.valScanStartAngle.TransparentBackground = True
        Me.valScanStartAngle.UnitNo = -1
        Me.valScanStartAngle.Value = 0
        '
        'rdoScanLine
        '
        Me.rdoScanLine.Checked = True
        Me.rdoScanLine.DataIdent = "div_type"
        Me.rdoScanLine.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoScanLine.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoScanLine.Location = New System.Drawing.Point(10, 136)
        Me.rdoScanLine.Name = "rdoScanLine"
        Me.rdoScanLine.RefreshWindow = Me.imgMain
        Me.rdoScanLine.Size = New System.Drawing.Size(158, 21)
        Me.rdoScanLine.TabIndex = 10
        Me.rdoScanLine.TabStop = True
        Me.rdoScanLine.Text = "分割数を指定 "
        Me.rdoScanLine.TextIdent = "SCANLINES"
        Me.rdoScanLine.TransparentBackground = True
        Me.rdoScanLine.UnitNo = -1
        Me.rdoScanLine.Value = 0
        '
        'rdoScanWidth
        '
        Me.rdoScanWidth.DataIdent = "div_type"
        Me.rdoScanWidth.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoScanWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoScanWidth.Location = New System.Drawing.Point(10, 161)
        Me.rdoScanWidth.Name = "rdoScanWidth"
        Me.rdoScanWidth.RefreshWindow = Me.imgMain
        Me.rdoScanWidth.Size = New System.Drawing.Size(163, 21)
        Me.rdoScanWidth.TabIndex = 10
        Me.rdoScanWidth.Text = "刻み角度を指定 "
        Me.rdoScanWidth.TextIdent = "SCANWIDTH"
        Me.rdoScanWidth.TransparentBackground = True
        Me.rdoScanWidth.UnitNo = -1
        Me.rdoScanWidth.Value = 1
        '
        'lblScanStartAngle
        '
        Me.lblScanStartAngle.DataIdent = ""
        Me.lblScanStartAngle.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblScanStartAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblScanStartAngle.Location = New System.Drawing.Point(5, 187)
        Me.lblScanStartAngle.Name = "lblScanStartAngle"
        Me.lblScanStartAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblScanStartAngle.RefreshWindow = Nothing
        Me.lblScanStartAngle.Size = New System.Drawing.Size(158, 19)
        Me.lblScanStartAngle.StopChangeEvent = True
        Me.lblScanStartAngle.TabIndex = 8
        Me.lblScanStartAngle.Text = "開始角度 : "
        Me.lblScanStartAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblScanStartAngle.TextIdent = "STARTANGLE"
        Me.lblScanStartAngle.TransparentBackground = True
        Me.lblScanStartAngle.UnitNo = -1
        '
        'valScanLine
        '
        Me.valScanLine.AdjustMode = FZ_CustomControl.ARRAYSTYLE.INCREMENT
        Me.valScanLine.DataIdent = "scan_num"
        Me.valScanLine.DataType = CType(4, FZ_CustomControl.DATATYPE)
        Me.valScanLine.DecimalDigits = 0
        Me.valScanLine.Interval = 100
        Me.valScanLine.Location = New System.Drawing.Point(176, 131)
        Me.valScanLine.MaxValue = 3600
        Me.valScanLine.MinValue = 3
        Me.valScanLine.Name = "valScanLine"
        Me.valScanLine.PushChange = 1
        Me.valScanLine.PushMargin = 500
        Me.valScanLine.RefreshWindow = Me.imgMain
        Me.valScanLine.Size = New System.Drawing.Size(131, 25)
        Me.valScanLine.StopChangeEvent = True
        Me.valScanLine.TabIndex = 6
        Me.valScanLine.TextIdent = ""
        Me.valScanLine.TransparentBackground = True
        Me.valScanLine.UnitNo = -1
        Me.valScanLine.Value = 4
        '
        'valScanWidth
        '
        Me.valScanWidth.AdjustMode = FZ_CustomControl.ARRAYSTYLE.INCREMENT
        Me.valScanWidth.DataIdent = "notch_angle"
        Me.valScanWidth.DataType = CType(4, FZ_CustomControl.DATATYPE)
        Me.valScanWidth.DecimalDigits = 3
        Me.valScanWidth.Enabled = False
        Me.valScanWidth.Interval = 100
        Me.valScanWidth.Location = New System.Drawing.Point(176, 156)
        Me.valScanWidth.MaxValue = 179.999
        Me.valScanWidth.MinValue = 0.01
        Me.valScanWidth.Name = "valScanWidth"
        Me.valScanWidth.PushChange = 1
        Me.valScanWidth.PushMargin = 500
        Me.valScanWidth.RefreshWindow = Me.imgMain
        Me.valScanWidth.Size = New System.Drawing.Size(131, 25)
        Me.valScanWidth.StopChangeEvent = True
        Me.valScanWidth.TabIndex = 7
        Me.valScanWidth.TextIdent = ""
        Me.valScanWidth.TransparentBackground = True
        Me.valScanWidth.UnitNo = -1
        Me.valScanWidth.Value = 90
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL_IMAGE
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = CType(resources.GetObject("btnCancel.ImageDisabled"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledOFF = CType(resources.GetObject("btnCancel.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledON = CType(resources.GetObject("btnCancel.ImageEnabledON"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(287, 659)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL_IMAGE
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = CType(resources.GetObject("btnOK.ImageDisabled"), System.Drawing.Image)
        Me.btnOK.ImageEnabledOFF = CType(resources.GetObject("btnOK.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnOK.ImageEnabledON = CType(resources.GetObject("btnOK.ImageEnabledON"), System.Drawing.Image)
        Me.btnOK.Location = New System.Drawing.Point(201, 659)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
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
        Me.grpEdgeColor.Controls.Add(Me.lblEdgeColorMode)
        Me.grpEdgeColor.Controls.Add(Me.grpDetection)
        Me.grpEdgeColor.Controls.Add(Me.colsetEdge)
        Me.grpEdgeColor.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpEdgeColor.FrameWidth = 2
        Me.grpEdgeColor.Location = New System.Drawing.Point(13, 8)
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
        Me.chkSpec.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.chkSpec.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkSpec.Location = New System.Drawing.Point(9, 31)
        Me.chkSpec.Name = "chkSpec"
        Me.chkSpec.RefreshWindow = Nothing
        Me.chkSpec.Size = New System.Drawing.Size(300, 22)
        Me.chkSpec.TabIndex = 14
        Me.chkSpec.Text = "エッジ色指定"
        Me.chkSpec.TextIdent = "ColorSpec"
        Me.chkSpec.UnitNo = -1
        Me.chkSpec.ValueOff = 0
        Me.chkSpec.ValueOn = 1
        '
        'lblEdgeColorMode
        '
        Me.lblEdgeColorMode.DataIdent = ""
        Me.lblEdgeColorMode.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblEdgeColorMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblEdgeColorMode.Location = New System.Drawing.Point(9, 431)
        Me.lblEdgeColorMode.Name = "lblEdgeColorMode"
        Me.lblEdgeColorMode.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblEdgeColorMode.RefreshWindow = Nothing
        Me.lblEdgeColorMode.Size = New System.Drawing.Size(171, 14)
        Me.lblEdgeColorMode.StopChangeEvent = True
        Me.lblEdgeColorMode.TabIndex = 12
        Me.lblEdgeColorMode.Text = "エッジ検出モード : "
        Me.lblEdgeColorMode.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblEdgeColorMode.TextIdent = "DetectMode"
        Me.lblEdgeColorMode.TransparentBackground = True
        Me.lblEdgeColorMode.UnitNo = -1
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
        Me.rdoOut.DataType = CType(1, FZ_CustomControl.DATATYPE)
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
        Me.rdoIN.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoIN.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoIN.Location = New System.Drawing.Point(19, 6)
        Me.rdoIN.Name = "rdoIN"
        Me.rdoIN.RefreshWindow = Nothing
        Me.rdoIN.Size = New System.Drawing.Size(122, 22)
        Me.rdoIN.TabIndex = 15
        Me.rdoIN.TabStop = True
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
        Me.colsetEdge.DataType = CType(1, FZ_CustomControl.DATATYPE)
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
        'tabMenuParaC
        '
        Me.tabMenuParaC.Controls.Add(Me.grpRegionData)
        Me.tabMenuParaC.Controls.Add(Me.grpDispArea)
        Me.tabMenuParaC.Controls.Add(Me.grpNoise)
        Me.tabMenuParaC.Controls.Add(Me.grpParameter)
        Me.tabMenuParaC.Location = New System.Drawing.Point(4, 23)
        Me.tabMenuParaC.Name = "tabMenuParaC"
        Me.tabMenuParaC.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenuParaC.TabIndex = 2
        Me.tabMenuParaC.Tag = "COLOR"
        Me.tabMenuParaC.Text = "計測パラメータ(カラー）"
        '
        'grpRegionData
        '
        Me.grpRegionData.Controls.Add(Me.limReverse)
        Me.grpRegionData.Controls.Add(Me.lblReverse)
        Me.grpRegionData.Controls.Add(Me.btnReverse)
        Me.grpRegionData.Controls.Add(Me.listIndex)
        Me.grpRegionData.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpRegionData.FrameWidth = 2
        Me.grpRegionData.Location = New System.Drawing.Point(13, 466)
        Me.grpRegionData.Name = "grpRegionData"
        Me.grpRegionData.Size = New System.Drawing.Size(341, 187)
        Me.grpRegionData.TabIndex = 0
        Me.grpRegionData.TextIdent = "DETAIL"
        Me.grpRegionData.TitleColor = System.Drawing.Color.Black
        Me.grpRegionData.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpRegionData.TitleText = "エッジ計測詳細"
        Me.grpRegionData.TransparentBackground = False
        '
        'limReverse
        '
        Me.limReverse.ArrayMode = FZ_CustomControl.ARRAYSTYLE.INCREMENT
        Me.limReverse.DataIdent = ""
        Me.limReverse.DataIdentLow = "reverseLow"
        Me.limReverse.DataIdentUpp = "reverseUpp"
        Me.limReverse.DataType = CType(4, FZ_CustomControl.DATATYPE)
        Me.limReverse.DecimalDigits = 0
        Me.limReverse.Location = New System.Drawing.Point(10, 160)
        Me.limReverse.LowValue = 0
        Me.limReverse.MaxValue = 3599
        Me.limReverse.MinValue = 0
        Me.limReverse.Name = "limReverse"
        Me.limReverse.RefreshWindow = Nothing
        Me.limReverse.Size = New System.Drawing.Size(179, 20)
        Me.limReverse.StopChangeEvent = True
        Me.limReverse.TabIndex = 13
        Me.limReverse.TextIdent = ""
        Me.limReverse.TransparentBackground = False
        Me.limReverse.UnitNo = -1
        Me.limReverse.UppValue = 3599
        '
        'lblReverse
        '
        Me.lblReverse.DataIdent = ""
        Me.lblReverse.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblReverse.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblReverse.Location = New System.Drawing.Point(9, 143)
        Me.lblReverse.Name = "lblReverse"
        Me.lblReverse.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblReverse.RefreshWindow = Nothing
        Me.lblReverse.Size = New System.Drawing.Size(123, 19)
        Me.lblReverse.StopChangeEvent = True
        Me.lblReverse.TabIndex = 8
        Me.lblReverse.Text = "チェック反転範囲 : "
        Me.lblReverse.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblReverse.TextIdent = "CHKRANGE"
        Me.lblReverse.TransparentBackground = True
        Me.lblReverse.UnitNo = -1
        '
        'btnReverse
        '
        Me.btnReverse.BorderColor = System.Drawing.Color.Empty
        Me.btnReverse.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL_IMAGE
        Me.btnReverse.DataIdent = "reverseExec"
        Me.btnReverse.DataType = CType(4, FZ_CustomControl.DATATYPE)
        Me.btnReverse.DropDownMenu = Nothing
        Me.btnReverse.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnReverse.Icon = Nothing
        Me.btnReverse.IconDisabled = Nothing
        Me.btnReverse.ImageDisabled = Nothing
        Me.btnReverse.ImageEnabledOFF = Nothing
        Me.btnReverse.ImageEnabledON = Nothing
        Me.btnReverse.Location = New System.Drawing.Point(236, 141)
        Me.btnReverse.Name = "btnReverse"
        Me.btnReverse.RefreshWindow = Nothing
        Me.btnReverse.Size = New System.Drawing.Size(94, 40)
        Me.btnReverse.StopChangeEvent = True
        Me.btnReverse.TabIndex = 9
        Me.btnReverse.Text = "チェック反転"
        Me.btnReverse.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnReverse.TextIdent = "HANTEN"
        Me.btnReverse.TransparentBackground = False
        Me.btnReverse.UnitNo = -1
        '
        'listIndex
        '
        Me.listIndex.CheckBoxes = True
        Me.listIndex.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmNo, Me.clmOn, Me.clmAngle, Me.clmMeas})
        ListViewItem1.Checked = True
        ListViewItem1.StateImageIndex = 1
        Me.listIndex.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1})
        Me.listIndex.Location = New System.Drawing.Point(10, 18)
        Me.listIndex.Name = "listIndex"
        Me.listIndex.Size = New System.Drawing.Size(320, 119)
        Me.listIndex.TabIndex = 12
        Me.listIndex.UseCompatibleStateImageBehavior = False
        Me.listIndex.View = System.Windows.Forms.View.Details
        '
        'clmNo
        '
        Me.clmNo.Text = "No."
        Me.clmNo.Width = 42
        '
        'clmOn
        '
        Me.clmOn.Text = "計測"
        Me.clmOn.Width = 80
        '
        'clmAngle
        '
        Me.clmAngle.Text = "刻み角度"
        Me.clmAngle.Width = 80
        '
        'clmMeas
        '
        Me.clmMeas.Text = "計測参考値"
        Me.clmMeas.Width = 120
        '
        'grpDispArea
        '
        Me.grpDispArea.Controls.Add(Me.rdoDispDir1)
        Me.grpDispArea.Controls.Add(Me.rdoDispDir0)
        Me.grpDispArea.Controls.Add(Me.lblAreaNo)
        Me.grpDispArea.Controls.Add(Me.valAreaNo)
        Me.grpDispArea.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispArea.FrameWidth = 2
        Me.grpDispArea.Location = New System.Drawing.Point(13, 2)
        Me.grpDispArea.Name = "grpDispArea"
        Me.grpDispArea.Size = New System.Drawing.Size(341, 63)
        Me.grpDispArea.TabIndex = 1
        Me.grpDispArea.TextIdent = "DisplayArea"
        Me.grpDispArea.TitleColor = System.Drawing.Color.Black
        Me.grpDispArea.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDispArea.TitleText = "表示位置"
        Me.grpDispArea.TransparentBackground = False
        '
        'rdoDispDir1
        '
        Me.rdoDispDir1.Checked = True
        Me.rdoDispDir1.DataIdent = "displayDirection"
        Me.rdoDispDir1.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoDispDir1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDispDir1.Location = New System.Drawing.Point(168, 37)
        Me.rdoDispDir1.Name = "rdoDispDir1"
        Me.rdoDispDir1.RefreshWindow = Me.imgMain
        Me.rdoDispDir1.Size = New System.Drawing.Size(120, 22)
        Me.rdoDispDir1.TabIndex = 59
        Me.rdoDispDir1.TabStop = True
        Me.rdoDispDir1.Text = "逆方向"
        Me.rdoDispDir1.TextIdent = "oppositeDirection"
        Me.rdoDispDir1.TransparentBackground = True
        Me.rdoDispDir1.UnitNo = -1
        Me.rdoDispDir1.Value = 1
        '
        'rdoDispDir0
        '
        Me.rdoDispDir0.Checked = True
        Me.rdoDispDir0.DataIdent = "displayDirection"
        Me.rdoDispDir0.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoDispDir0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDispDir0.Location = New System.Drawing.Point(64, 37)
        Me.rdoDispDir0.Name = "rdoDispDir0"
        Me.rdoDispDir0.RefreshWindow = Me.imgMain
        Me.rdoDispDir0.Size = New System.Drawing.Size(104, 22)
        Me.rdoDispDir0.TabIndex = 58
        Me.rdoDispDir0.TabStop = True
        Me.rdoDispDir0.Text = "正方向"
        Me.rdoDispDir0.TextIdent = "positiveDirection"
        Me.rdoDispDir0.TransparentBackground = True
        Me.rdoDispDir0.UnitNo = -1
        Me.rdoDispDir0.Value = 0
        '
        'lblAreaNo
        '
        Me.lblAreaNo.DataIdent = ""
        Me.lblAreaNo.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblAreaNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAreaNo.Location = New System.Drawing.Point(11, 18)
        Me.lblAreaNo.Name = "lblAreaNo"
        Me.lblAreaNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAreaNo.RefreshWindow = Nothing
        Me.lblAreaNo.Size = New System.Drawing.Size(164, 21)
        Me.lblAreaNo.StopChangeEvent = True
        Me.lblAreaNo.TabIndex = 49
        Me.lblAreaNo.Text = "エッジ計測番号 : "
        Me.lblAreaNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAreaNo.TextIdent = "DisplayAreaNo"
        Me.lblAreaNo.TransparentBackground = True
        Me.lblAreaNo.UnitNo = -1
        '
        'valAreaNo
        '
        Me.valAreaNo.AdjustMode = FZ_CustomControl.ARRAYSTYLE.INCREMENT
        Me.valAreaNo.DataIdent = "displayRegion"
        Me.valAreaNo.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.valAreaNo.DecimalDigits = 0
        Me.valAreaNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.valAreaNo.Interval = 100
        Me.valAreaNo.Location = New System.Drawing.Point(184, 13)
        Me.valAreaNo.MaxValue = 3599
        Me.valAreaNo.MinValue = 0
        Me.valAreaNo.Name = "valAreaNo"
        Me.valAreaNo.PushChange = 1
        Me.valAreaNo.PushMargin = 500
        Me.valAreaNo.RefreshWindow = Me.imgMain
        Me.valAreaNo.Size = New System.Drawing.Size(144, 25)
        Me.valAreaNo.StopChangeEvent = True
        Me.valAreaNo.TabIndex = 49
        Me.valAreaNo.Text = "ValueSetControl1"
        Me.valAreaNo.TextIdent = ""
        Me.valAreaNo.TransparentBackground = True
        Me.valAreaNo.UnitNo = -1
        Me.valAreaNo.Value = 0
        '
        'grpNoise
        '
        Me.grpNoise.Controls.Add(Me.LabelEx2)
        Me.grpNoise.Controls.Add(Me.LabelEx1)
        Me.grpNoise.Controls.Add(Me.SliderSet3)
        Me.grpNoise.Controls.Add(Me.picNoise)
        Me.grpNoise.Controls.Add(Me.lblNoiseWidth)
        Me.grpNoise.Controls.Add(Me.sldNoiseLevel)
        Me.grpNoise.Controls.Add(Me.valNoiseWidth)
        Me.grpNoise.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpNoise.FrameWidth = 2
        Me.grpNoise.Location = New System.Drawing.Point(13, 326)
        Me.grpNoise.Name = "grpNoise"
        Me.grpNoise.Size = New System.Drawing.Size(341, 139)
        Me.grpNoise.TabIndex = 2
        Me.grpNoise.TextIdent = "Noiseremoval"
        Me.grpNoise.TitleColor = System.Drawing.Color.Black
        Me.grpNoise.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpNoise.TitleText = "ノイズ除去"
        Me.grpNoise.TransparentBackground = False
        '
        'LabelEx2
        '
        Me.LabelEx2.DataIdent = ""
        Me.LabelEx2.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.LabelEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx2.Location = New System.Drawing.Point(5, 95)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx2.RefreshWindow = Nothing
        Me.LabelEx2.Size = New System.Drawing.Size(104, 16)
        Me.LabelEx2.StopChangeEvent = True
        Me.LabelEx2.TabIndex = 4
        Me.LabelEx2.Text = "ファルタ強度 : "
        Me.LabelEx2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx2.TextIdent = "FilterStrength"
        Me.LabelEx2.TransparentBackground = True
        Me.LabelEx2.UnitNo = -1
        '
        'LabelEx1
        '
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx1.Location = New System.Drawing.Point(5, 24)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(104, 16)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 4
        Me.LabelEx1.Text = "ノイズ閾値 : "
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = "NoiseLevel"
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'SliderSet3
        '
        Me.SliderSet3.DataIdent = "filterStrength"
        Me.SliderSet3.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.SliderSet3.DecimalDigits = 0
        Me.SliderSet3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.SliderSet3.Interval = 100
        Me.SliderSet3.LargeChange = 10
        Me.SliderSet3.Location = New System.Drawing.Point(16, 91)
        Me.SliderSet3.MaxValue = 100
        Me.SliderSet3.Measurement = 0
        Me.SliderSet3.MinValue = 0
        Me.SliderSet3.Name = "SliderSet3"
        Me.SliderSet3.PushMargin = 500
        Me.SliderSet3.RefreshWindow = Me.imgMain
        Me.SliderSet3.Size = New System.Drawing.Size(312, 45)
        Me.SliderSet3.SliderStyle = FZ_CustomControl.ARRAYSTYLE.INCREMENT
        Me.SliderSet3.SmallChange = 1
        Me.SliderSet3.StopChangeEvent = True
        Me.SliderSet3.TabIndex = 50
        Me.SliderSet3.TabStop = False
        Me.SliderSet3.Text = "SliderSet3"
        Me.SliderSet3.TextIdent = ""
        Me.SliderSet3.TickFrequency = 20
        Me.SliderSet3.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.SliderSet3.Title = ""
        Me.SliderSet3.TrackBarOnly = False
        Me.SliderSet3.TransparentBackground = True
        Me.SliderSet3.UnitNo = -1
        '
        'picNoise
        '
        Me.picNoise.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.picNoise.Location = New System.Drawing.Point(16, 48)
        Me.picNoise.Name = "picNoise"
        Me.picNoise.Size = New System.Drawing.Size(57, 4)
        Me.picNoise.TabIndex = 51
        Me.picNoise.TabStop = False
        '
        'lblNoiseWidth
        '
        Me.lblNoiseWidth.DataIdent = ""
        Me.lblNoiseWidth.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblNoiseWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblNoiseWidth.Location = New System.Drawing.Point(5, 68)
        Me.lblNoiseWidth.Name = "lblNoiseWidth"
        Me.lblNoiseWidth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblNoiseWidth.RefreshWindow = Nothing
        Me.lblNoiseWidth.Size = New System.Drawing.Size(166, 16)
        Me.lblNoiseWidth.StopChangeEvent = True
        Me.lblNoiseWidth.TabIndex = 37
        Me.lblNoiseWidth.Text = "ノイズ幅 : "
        Me.lblNoiseWidth.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblNoiseWidth.TextIdent = "NoiseWidth"
        Me.lblNoiseWidth.TransparentBackground = True
        Me.lblNoiseWidth.UnitNo = -1
        '
        'sldNoiseLevel
        '
        Me.sldNoiseLevel.DataIdent = "noiseLevel"
        Me.sldNoiseLevel.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.sldNoiseLevel.DecimalDigits = 0
        Me.sldNoiseLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldNoiseLevel.Interval = 100
        Me.sldNoiseLevel.LargeChange = 10
        Me.sldNoiseLevel.Location = New System.Drawing.Point(16, 18)
        Me.sldNoiseLevel.MaxValue = 442
        Me.sldNoiseLevel.Measurement = 0
        Me.sldNoiseLevel.MinValue = 0
        Me.sldNoiseLevel.Name = "sldNoiseLevel"
        Me.sldNoiseLevel.PushMargin = 500
        Me.sldNoiseLevel.RefreshWindow = Me.imgMain
        Me.sldNoiseLevel.Size = New System.Drawing.Size(312, 45)
        Me.sldNoiseLevel.SliderStyle = FZ_CustomControl.ARRAYSTYLE.INCREMENT
        Me.sldNoiseLevel.SmallChange = 1
        Me.sldNoiseLevel.StopChangeEvent = True
        Me.sldNoiseLevel.TabIndex = 3
        Me.sldNoiseLevel.TabStop = False
        Me.sldNoiseLevel.Text = "SliderSet3"
        Me.sldNoiseLevel.TextIdent = ""
        Me.sldNoiseLevel.TickFrequency = 50
        Me.sldNoiseLevel.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldNoiseLevel.Title = ""
        Me.sldNoiseLevel.TrackBarOnly = False
        Me.sldNoiseLevel.TransparentBackground = True
        Me.sldNoiseLevel.UnitNo = -1
        '
        'valNoiseWidth
        '
        Me.valNoiseWidth.AdjustMode = FZ_CustomControl.ARRAYSTYLE.INCREMENT
        Me.valNoiseWidth.DataIdent = "noiseWidth"
        Me.valNoiseWidth.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.valNoiseWidth.DecimalDigits = 0
        Me.valNoiseWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.valNoiseWidth.Interval = 100
        Me.valNoiseWidth.Location = New System.Drawing.Point(180, 63)
        Me.valNoiseWidth.MaxValue = 9999
        Me.valNoiseWidth.MinValue = 0
        Me.valNoiseWidth.Name = "valNoiseWidth"
        Me.valNoiseWidth.PushChange = 1
        Me.valNoiseWidth.PushMargin = 500
        Me.valNoiseWidth.RefreshWindow = Me.imgMain
        Me.valNoiseWidth.Size = New System.Drawing.Size(148, 25)
        Me.valNoiseWidth.StopChangeEvent = True
        Me.valNoiseWidth.TabIndex = 36
        Me.valNoiseWidth.Text = "ValueSetControl1"
        Me.valNoiseWidth.TextIdent = ""
        Me.valNoiseWidth.TransparentBackground = True
        Me.valNoiseWidth.UnitNo = -1
        Me.valNoiseWidth.Value = 0
        '
        'grpParameter
        '
        Me.grpParameter.Controls.Add(Me.lblColorLevel)
        Me.grpParameter.Controls.Add(Me.grpColorDif)
        Me.grpParameter.Controls.Add(Me.sldColorLevel)
        Me.grpParameter.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpParameter.FrameWidth = 2
        Me.grpParameter.Location = New System.Drawing.Point(13, 66)
        Me.grpParameter.Name = "grpParameter"
        Me.grpParameter.Size = New System.Drawing.Size(341, 259)
        Me.grpParameter.TabIndex = 3
        Me.grpParameter.TextIdent = "MeasParameter"
        Me.grpParameter.TitleColor = System.Drawing.Color.Black
        Me.grpParameter.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpParameter.TitleText = "計測パラメータ"
        Me.grpParameter.TransparentBackground = False
        '
        'lblColorLevel
        '
        Me.lblColorLevel.DataIdent = ""
        Me.lblColorLevel.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblColorLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblColorLevel.Location = New System.Drawing.Point(9, 193)
        Me.lblColorLevel.Name = "lblColorLevel"
        Me.lblColorLevel.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblColorLevel.RefreshWindow = Nothing
        Me.lblColorLevel.Size = New System.Drawing.Size(148, 16)
        Me.lblColorLevel.StopChangeEvent = True
        Me.lblColorLevel.TabIndex = 12
        Me.lblColorLevel.Text = "エッジ色強調レベル : "
        Me.lblColorLevel.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblColorLevel.TextIdent = "EdgeColorLevel"
        Me.lblColorLevel.TransparentBackground = True
        Me.lblColorLevel.UnitNo = -1
        '
        'grpColorDif
        '
        Me.grpColorDif.Controls.Add(Me.limEdgeLevel)
        Me.grpColorDif.Controls.Add(Me.lblUpper)
        Me.grpColorDif.Controls.Add(Me.lblLower)
        Me.grpColorDif.Controls.Add(Me.sldEdgeLevel)
        Me.grpColorDif.Controls.Add(Me.numEdgeNo)
        Me.grpColorDif.Controls.Add(Me.picEdge)
        Me.grpColorDif.Controls.Add(Me.lblEdgeLevel)
        Me.grpColorDif.Controls.Add(Me.lblEdgeNo)
        Me.grpColorDif.Controls.Add(Me.rdoZet)
        Me.grpColorDif.Controls.Add(Me.rdoSou)
        Me.grpColorDif.FrameColor = System.Drawing.SystemColors.Control
        Me.grpColorDif.FrameWidth = 0
        Me.grpColorDif.Location = New System.Drawing.Point(5, 18)
        Me.grpColorDif.Name = "grpColorDif"
        Me.grpColorDif.Size = New System.Drawing.Size(330, 173)
        Me.grpColorDif.TabIndex = 13
        Me.grpColorDif.TextIdent = ""
        Me.grpColorDif.TitleColor = System.Drawing.Color.Black
        Me.grpColorDif.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 8.0!)
        Me.grpColorDif.TitleText = ""
        Me.grpColorDif.TransparentBackground = True
        '
        'limEdgeLevel
        '
        Me.limEdgeLevel.ArrayMode = FZ_CustomControl.ARRAYSTYLE.INCREMENT
        Me.limEdgeLevel.DataIdent = ""
        Me.limEdgeLevel.DataIdentLow = ""
        Me.limEdgeLevel.DataIdentUpp = ""
        Me.limEdgeLevel.DataType = CType(4, FZ_CustomControl.DATATYPE)
        Me.limEdgeLevel.DecimalDigits = 0
        Me.limEdgeLevel.Interval = 100
        Me.limEdgeLevel.LargeChange = 10
        Me.limEdgeLevel.Location = New System.Drawing.Point(104, 77)
        Me.limEdgeLevel.LowValue = 0
        Me.limEdgeLevel.MaxValue = 442
        Me.limEdgeLevel.MinValue = 0
        Me.limEdgeLevel.Name = "limEdgeLevel"
        Me.limEdgeLevel.PushMargin = 500
        Me.limEdgeLevel.RefreshWindow = Me.imgMain
        Me.limEdgeLevel.Size = New System.Drawing.Size(220, 80)
        Me.limEdgeLevel.SliderPosReverse = False
        Me.limEdgeLevel.SliderStyle = FZ_CustomControl.ARRAYSTYLE.INCREMENT
        Me.limEdgeLevel.SmallChange = 1
        Me.limEdgeLevel.StopChangeEvent = True
        Me.limEdgeLevel.TabIndex = 74
        Me.limEdgeLevel.Text = "LimitSlider2"
        Me.limEdgeLevel.TextIdent = ""
        Me.limEdgeLevel.TickFrequency = 25
        Me.limEdgeLevel.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.limEdgeLevel.TransparentBackground = True
        Me.limEdgeLevel.UnitNo = -1
        Me.limEdgeLevel.UppValue = 255
        '
        'lblUpper
        '
        Me.lblUpper.DataIdent = ""
        Me.lblUpper.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblUpper.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblUpper.Location = New System.Drawing.Point(12, 105)
        Me.lblUpper.Name = "lblUpper"
        Me.lblUpper.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUpper.RefreshWindow = Nothing
        Me.lblUpper.Size = New System.Drawing.Size(88, 20)
        Me.lblUpper.StopChangeEvent = True
        Me.lblUpper.TabIndex = 75
        Me.lblUpper.Text = "エッジ上限："
        Me.lblUpper.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUpper.TextIdent = "EdgeUpper"
        Me.lblUpper.TransparentBackground = True
        Me.lblUpper.UnitNo = -1
        '
        'lblLower
        '
        Me.lblLower.DataIdent = ""
        Me.lblLower.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblLower.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLower.Location = New System.Drawing.Point(12, 134)
        Me.lblLower.Name = "lblLower"
        Me.lblLower.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLower.RefreshWindow = Nothing
        Me.lblLower.Size = New System.Drawing.Size(88, 23)
        Me.lblLower.StopChangeEvent = True
        Me.lblLower.TabIndex = 73
        Me.lblLower.Text = "エッジ下限："
        Me.lblLower.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLower.TextIdent = "EdgeLower"
        Me.lblLower.TransparentBackground = True
        Me.lblLower.UnitNo = -1
        '
        'sldEdgeLevel
        '
        Me.sldEdgeLevel.DataIdent = "edgeLevel"
        Me.sldEdgeLevel.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.sldEdgeLevel.DecimalDigits = 0
        Me.sldEdgeLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldEdgeLevel.Interval = 100
        Me.sldEdgeLevel.LargeChange = 10
        Me.sldEdgeLevel.Location = New System.Drawing.Point(11, 77)
        Me.sldEdgeLevel.MaxValue = 100
        Me.sldEdgeLevel.Measurement = 0
        Me.sldEdgeLevel.MinValue = 0
        Me.sldEdgeLevel.Name = "sldEdgeLevel"
        Me.sldEdgeLevel.PushMargin = 500
        Me.sldEdgeLevel.RefreshWindow = Me.imgMain
        Me.sldEdgeLevel.Size = New System.Drawing.Size(312, 45)
        Me.sldEdgeLevel.SliderStyle = FZ_CustomControl.ARRAYSTYLE.INCREMENT
        Me.sldEdgeLevel.SmallChange = 1
        Me.sldEdgeLevel.StopChangeEvent = True
        Me.sldEdgeLevel.TabIndex = 52
        Me.sldEdgeLevel.TabStop = False
        Me.sldEdgeLevel.Text = "SliderSet1"
        Me.sldEdgeLevel.TextIdent = "EdgeLower"
        Me.sldEdgeLevel.TickFrequency = 20
        Me.sldEdgeLevel.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldEdgeLevel.Title = "エッジ下限："
        Me.sldEdgeLevel.TrackBarOnly = False
        Me.sldEdgeLevel.TransparentBackground = True
        Me.sldEdgeLevel.UnitNo = -1
        Me.sldEdgeLevel.Visible = False
        '
        'numEdgeNo
        '
        Me.numEdgeNo.AdjustMode = FZ_CustomControl.ARRAYSTYLE.INCREMENT
        Me.numEdgeNo.DataIdent = "edgeNo"
        Me.numEdgeNo.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.numEdgeNo.DecimalDigits = 0
        Me.numEdgeNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numEdgeNo.Interval = 100
        Me.numEdgeNo.Location = New System.Drawing.Point(174, 1)
        Me.numEdgeNo.MaxValue = 99
        Me.numEdgeNo.MinValue = 0
        Me.numEdgeNo.Name = "numEdgeNo"
        Me.numEdgeNo.PushChange = 1
        Me.numEdgeNo.PushMargin = 500
        Me.numEdgeNo.RefreshWindow = Me.imgMain
        Me.numEdgeNo.Size = New System.Drawing.Size(148, 25)
        Me.numEdgeNo.StopChangeEvent = True
        Me.numEdgeNo.TabIndex = 50
        Me.numEdgeNo.Text = "ValueSetControl1"
        Me.numEdgeNo.TextIdent = ""
        Me.numEdgeNo.TransparentBackground = True
        Me.numEdgeNo.UnitNo = -1
        Me.numEdgeNo.Value = 0
        '
        'picEdge
        '
        Me.picEdge.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.picEdge.Location = New System.Drawing.Point(100, 27)
        Me.picEdge.Name = "picEdge"
        Me.picEdge.Size = New System.Drawing.Size(57, 4)
        Me.picEdge.TabIndex = 76
        Me.picEdge.TabStop = False
        '
        'lblEdgeLevel
        '
        Me.lblEdgeLevel.DataIdent = ""
        Me.lblEdgeLevel.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblEdgeLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblEdgeLevel.Location = New System.Drawing.Point(4, 22)
        Me.lblEdgeLevel.Name = "lblEdgeLevel"
        Me.lblEdgeLevel.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblEdgeLevel.RefreshWindow = Nothing
        Me.lblEdgeLevel.Size = New System.Drawing.Size(100, 16)
        Me.lblEdgeLevel.StopChangeEvent = True
        Me.lblEdgeLevel.TabIndex = 49
        Me.lblEdgeLevel.Text = "エッジ閾値 : "
        Me.lblEdgeLevel.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblEdgeLevel.TextIdent = "EdgeLevel"
        Me.lblEdgeLevel.TransparentBackground = True
        Me.lblEdgeLevel.UnitNo = -1
        '
        'lblEdgeNo
        '
        Me.lblEdgeNo.DataIdent = ""
        Me.lblEdgeNo.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblEdgeNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblEdgeNo.Location = New System.Drawing.Point(4, 5)
        Me.lblEdgeNo.Name = "lblEdgeNo"
        Me.lblEdgeNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblEdgeNo.RefreshWindow = Nothing
        Me.lblEdgeNo.Size = New System.Drawing.Size(98, 16)
        Me.lblEdgeNo.StopChangeEvent = True
        Me.lblEdgeNo.TabIndex = 48
        Me.lblEdgeNo.Text = "エッジ番号 : "
        Me.lblEdgeNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblEdgeNo.TextIdent = "EdgeNo"
        Me.lblEdgeNo.TransparentBackground = True
        Me.lblEdgeNo.UnitNo = -1
        '
        'rdoZet
        '
        Me.rdoZet.Checked = True
        Me.rdoZet.DataIdent = "edgeLevelKind"
        Me.rdoZet.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoZet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoZet.Location = New System.Drawing.Point(21, 56)
        Me.rdoZet.Name = "rdoZet"
        Me.rdoZet.RefreshWindow = Me.imgMain
        Me.rdoZet.Size = New System.Drawing.Size(287, 20)
        Me.rdoZet.TabIndex = 17
        Me.rdoZet.TabStop = True
        Me.rdoZet.Text = "色差の値(最大442)で計測"
        Me.rdoZet.TextIdent = "Max442Meassure"
        Me.rdoZet.TransparentBackground = True
        Me.rdoZet.UnitNo = -1
        Me.rdoZet.Value = 1
        '
        'rdoSou
        '
        Me.rdoSou.Checked = True
        Me.rdoSou.DataIdent = "edgeLevelKind"
        Me.rdoSou.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoSou.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoSou.Location = New System.Drawing.Point(21, 37)
        Me.rdoSou.Name = "rdoSou"
        Me.rdoSou.RefreshWindow = Me.imgMain
        Me.rdoSou.Size = New System.Drawing.Size(308, 20)
        Me.rdoSou.TabIndex = 16
        Me.rdoSou.TabStop = True
        Me.rdoSou.Text = "色差の幅に対する相対位置(%)で計測"
        Me.rdoSou.TextIdent = "PosMeassure"
        Me.rdoSou.TransparentBackground = True
        Me.rdoSou.UnitNo = -1
        Me.rdoSou.Value = 0
        '
        'sldColorLevel
        '
        Me.sldColorLevel.DataIdent = "colorLevel"
        Me.sldColorLevel.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.sldColorLevel.DecimalDigits = 0
        Me.sldColorLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldColorLevel.Interval = 100
        Me.sldColorLevel.LargeChange = 10
        Me.sldColorLevel.Location = New System.Drawing.Point(16, 209)
        Me.sldColorLevel.MaxValue = 442
        Me.sldColorLevel.Measurement = 0
        Me.sldColorLevel.MinValue = 0
        Me.sldColorLevel.Name = "sldColorLevel"
        Me.sldColorLevel.PushMargin = 500
        Me.sldColorLevel.RefreshWindow = Me.imgMain
        Me.sldColorLevel.Size = New System.Drawing.Size(312, 45)
        Me.sldColorLevel.SliderStyle = FZ_CustomControl.ARRAYSTYLE.INCREMENT
        Me.sldColorLevel.SmallChange = 1
        Me.sldColorLevel.StopChangeEvent = True
        Me.sldColorLevel.TabIndex = 4
        Me.sldColorLevel.TabStop = False
        Me.sldColorLevel.Text = "SliderSet4"
        Me.sldColorLevel.TextIdent = ""
        Me.sldColorLevel.TickFrequency = 50
        Me.sldColorLevel.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldColorLevel.Title = ""
        Me.sldColorLevel.TrackBarOnly = False
        Me.sldColorLevel.TransparentBackground = True
        Me.sldColorLevel.UnitNo = -1
        '
        'tabMenuParaM
        '
        Me.tabMenuParaM.Controls.Add(Me.grpParameterM)
        Me.tabMenuParaM.Location = New System.Drawing.Point(4, 23)
        Me.tabMenuParaM.Name = "tabMenuParaM"
        Me.tabMenuParaM.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenuParaM.TabIndex = 3
        Me.tabMenuParaM.Tag = "MONO"
        Me.tabMenuParaM.Text = "計測パラメータ(モノクロ）"
        '
        'grpParameterM
        '
        Me.grpParameterM.Controls.Add(Me.grpDiff)
        Me.grpParameterM.Controls.Add(Me.grpProj)
        Me.grpParameterM.Controls.Add(Me.grpMeasureType)
        Me.grpParameterM.Controls.Add(Me.lblDensityChange)
        Me.grpParameterM.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpParameterM.FrameWidth = 2
        Me.grpParameterM.Location = New System.Drawing.Point(13, 64)
        Me.grpParameterM.Name = "grpParameterM"
        Me.grpParameterM.Size = New System.Drawing.Size(341, 272)
        Me.grpParameterM.TabIndex = 0
        Me.grpParameterM.TextIdent = "MeasParameter"
        Me.grpParameterM.TitleColor = System.Drawing.Color.Black
        Me.grpParameterM.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpParameterM.TitleText = "計測パラメータ"
        Me.grpParameterM.TransparentBackground = False
        '
        'grpDiff
        '
        Me.grpDiff.Controls.Add(Me.rdoMonoDetectMode3)
        Me.grpDiff.Controls.Add(Me.rdoMonoDetectMode4)
        Me.grpDiff.Controls.Add(Me.rdoMonoDetectMode5)
        Me.grpDiff.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDiff.FrameWidth = 0
        Me.grpDiff.Location = New System.Drawing.Point(5, 60)
        Me.grpDiff.Name = "grpDiff"
        Me.grpDiff.Size = New System.Drawing.Size(326, 30)
        Me.grpDiff.TabIndex = 0
        Me.grpDiff.TextIdent = ""
        Me.grpDiff.TitleColor = System.Drawing.Color.Black
        Me.grpDiff.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDiff.TitleText = ""
        Me.grpDiff.TransparentBackground = False
        '
        'rdoMonoDetectMode3
        '
        Me.rdoMonoDetectMode3.Checked = True
        Me.rdoMonoDetectMode3.DataIdent = "diffDetectMode"
        Me.rdoMonoDetectMode3.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoMonoDetectMode3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMonoDetectMode3.Location = New System.Drawing.Point(15, 4)
        Me.rdoMonoDetectMode3.Name = "rdoMonoDetectMode3"
        Me.rdoMonoDetectMode3.RefreshWindow = Me.imgMain
        Me.rdoMonoDetectMode3.Size = New System.Drawing.Size(97, 22)
        Me.rdoMonoDetectMode3.TabIndex = 57
        Me.rdoMonoDetectMode3.TabStop = True
        Me.rdoMonoDetectMode3.Text = "絶対値"
        Me.rdoMonoDetectMode3.TextIdent = "Absolute"
        Me.rdoMonoDetectMode3.TransparentBackground = True
        Me.rdoMonoDetectMode3.UnitNo = -1
        Me.rdoMonoDetectMode3.Value = 0
        '
        'rdoMonoDetectMode4
        '
        Me.rdoMonoDetectMode4.DataIdent = "diffDetectMode"
        Me.rdoMonoDetectMode4.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoMonoDetectMode4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMonoDetectMode4.Location = New System.Drawing.Point(121, 4)
        Me.rdoMonoDetectMode4.Name = "rdoMonoDetectMode4"
        Me.rdoMonoDetectMode4.RefreshWindow = Me.imgMain
        Me.rdoMonoDetectMode4.Size = New System.Drawing.Size(93, 22)
        Me.rdoMonoDetectMode4.TabIndex = 57
        Me.rdoMonoDetectMode4.Text = "暗→明"
        Me.rdoMonoDetectMode4.TextIdent = "darklight"
        Me.rdoMonoDetectMode4.TransparentBackground = True
        Me.rdoMonoDetectMode4.UnitNo = -1
        Me.rdoMonoDetectMode4.Value = 1
        '
        'rdoMonoDetectMode5
        '
        Me.rdoMonoDetectMode5.DataIdent = "diffDetectMode"
        Me.rdoMonoDetectMode5.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoMonoDetectMode5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMonoDetectMode5.Location = New System.Drawing.Point(222, 3)
        Me.rdoMonoDetectMode5.Name = "rdoMonoDetectMode5"
        Me.rdoMonoDetectMode5.RefreshWindow = Me.imgMain
        Me.rdoMonoDetectMode5.Size = New System.Drawing.Size(100, 23)
        Me.rdoMonoDetectMode5.TabIndex = 58
        Me.rdoMonoDetectMode5.Text = "明→暗"
        Me.rdoMonoDetectMode5.TextIdent = "lightdark"
        Me.rdoMonoDetectMode5.TransparentBackground = True
        Me.rdoMonoDetectMode5.UnitNo = -1
        Me.rdoMonoDetectMode5.Value = 2
        '
        'grpProj
        '
        Me.grpProj.Controls.Add(Me.rdoLightDark)
        Me.grpProj.Controls.Add(Me.rdoDarkLight)
        Me.grpProj.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpProj.FrameWidth = 0
        Me.grpProj.Location = New System.Drawing.Point(5, 60)
        Me.grpProj.Name = "grpProj"
        Me.grpProj.Size = New System.Drawing.Size(326, 30)
        Me.grpProj.TabIndex = 1
        Me.grpProj.TextIdent = ""
        Me.grpProj.TitleColor = System.Drawing.Color.Black
        Me.grpProj.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpProj.TitleText = ""
        Me.grpProj.TransparentBackground = False
        '
        'rdoLightDark
        '
        Me.rdoLightDark.Checked = True
        Me.rdoLightDark.DataIdent = "monoDetectMode"
        Me.rdoLightDark.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoLightDark.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoLightDark.Location = New System.Drawing.Point(119, 3)
        Me.rdoLightDark.Name = "rdoLightDark"
        Me.rdoLightDark.RefreshWindow = Me.imgMain
        Me.rdoLightDark.Size = New System.Drawing.Size(104, 25)
        Me.rdoLightDark.TabIndex = 19
        Me.rdoLightDark.TabStop = True
        Me.rdoLightDark.Text = "Light→Dark"
        Me.rdoLightDark.TextIdent = "lightdark"
        Me.rdoLightDark.TransparentBackground = True
        Me.rdoLightDark.UnitNo = -1
        Me.rdoLightDark.Value = 0
        '
        'rdoDarkLight
        '
        Me.rdoDarkLight.DataIdent = "monoDetectMode"
        Me.rdoDarkLight.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoDarkLight.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDarkLight.Location = New System.Drawing.Point(223, 3)
        Me.rdoDarkLight.Name = "rdoDarkLight"
        Me.rdoDarkLight.RefreshWindow = Me.imgMain
        Me.rdoDarkLight.Size = New System.Drawing.Size(100, 25)
        Me.rdoDarkLight.TabIndex = 20
        Me.rdoDarkLight.Text = "Dark→Light"
        Me.rdoDarkLight.TextIdent = "darklight"
        Me.rdoDarkLight.TransparentBackground = True
        Me.rdoDarkLight.UnitNo = -1
        Me.rdoDarkLight.Value = 1
        '
        'grpMeasureType
        '
        Me.grpMeasureType.Controls.Add(Me.rdoDiff)
        Me.grpMeasureType.Controls.Add(Me.rdoProj)
        Me.grpMeasureType.Controls.Add(Me.lblMeasureType)
        Me.grpMeasureType.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMeasureType.FrameWidth = 0
        Me.grpMeasureType.Location = New System.Drawing.Point(5, 17)
        Me.grpMeasureType.Name = "grpMeasureType"
        Me.grpMeasureType.Size = New System.Drawing.Size(333, 28)
        Me.grpMeasureType.TabIndex = 2
        Me.grpMeasureType.TextIdent = ""
        Me.grpMeasureType.TitleColor = System.Drawing.Color.Black
        Me.grpMeasureType.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpMeasureType.TitleText = ""
        Me.grpMeasureType.TransparentBackground = False
        '
        'rdoDiff
        '
        Me.rdoDiff.Checked = True
        Me.rdoDiff.DataIdent = "measureType"
        Me.rdoDiff.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoDiff.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDiff.Location = New System.Drawing.Point(225, 2)
        Me.rdoDiff.Name = "rdoDiff"
        Me.rdoDiff.RefreshWindow = Me.imgMain
        Me.rdoDiff.Size = New System.Drawing.Size(101, 25)
        Me.rdoDiff.TabIndex = 57
        Me.rdoDiff.TabStop = True
        Me.rdoDiff.Text = "Derivation"
        Me.rdoDiff.TextIdent = "derivation"
        Me.rdoDiff.TransparentBackground = True
        Me.rdoDiff.UnitNo = -1
        Me.rdoDiff.Value = 1
        '
        'rdoProj
        '
        Me.rdoProj.Checked = True
        Me.rdoProj.DataIdent = "measureType"
        Me.rdoProj.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoProj.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoProj.Location = New System.Drawing.Point(121, 2)
        Me.rdoProj.Name = "rdoProj"
        Me.rdoProj.RefreshWindow = Me.imgMain
        Me.rdoProj.Size = New System.Drawing.Size(104, 25)
        Me.rdoProj.TabIndex = 56
        Me.rdoProj.TabStop = True
        Me.rdoProj.Text = "Projection"
        Me.rdoProj.TextIdent = "projection"
        Me.rdoProj.TransparentBackground = True
        Me.rdoProj.UnitNo = -1
        Me.rdoProj.Value = 0
        '
        'lblMeasureType
        '
        Me.lblMeasureType.DataIdent = ""
        Me.lblMeasureType.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblMeasureType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeasureType.Location = New System.Drawing.Point(4, 7)
        Me.lblMeasureType.Name = "lblMeasureType"
        Me.lblMeasureType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasureType.RefreshWindow = Nothing
        Me.lblMeasureType.Size = New System.Drawing.Size(256, 14)
        Me.lblMeasureType.StopChangeEvent = True
        Me.lblMeasureType.TabIndex = 55
        Me.lblMeasureType.Text = "Measure type :"
        Me.lblMeasureType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasureType.TextIdent = "MeasureType"
        Me.lblMeasureType.TransparentBackground = True
        Me.lblMeasureType.UnitNo = -1
        '
        'lblDensityChange
        '
        Me.lblDensityChange.DataIdent = ""
        Me.lblDensityChange.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblDensityChange.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDensityChange.Location = New System.Drawing.Point(9, 46)
        Me.lblDensityChange.Name = "lblDensityChange"
        Me.lblDensityChange.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDensityChange.RefreshWindow = Nothing
        Me.lblDensityChange.Size = New System.Drawing.Size(121, 14)
        Me.lblDensityChange.StopChangeEvent = True
        Me.lblDensityChange.TabIndex = 8
        Me.lblDensityChange.Text = "Density change :"
        Me.lblDensityChange.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDensityChange.TextIdent = "DensityChg"
        Me.lblDensityChange.TransparentBackground = True
        Me.lblDensityChange.UnitNo = -1
        '
        'tabMenuJudge
        '
        Me.tabMenuJudge.Controls.Add(Me.btnMeasure)
        Me.tabMenuJudge.Controls.Add(Me.lblMeasMessage)
        Me.tabMenuJudge.Controls.Add(Me.grpJudge)
        Me.tabMenuJudge.Location = New System.Drawing.Point(4, 23)
        Me.tabMenuJudge.Name = "tabMenuJudge"
        Me.tabMenuJudge.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenuJudge.TabIndex = 4
        Me.tabMenuJudge.Text = "判定条件"
        '
        'btnMeasure
        '
        Me.btnMeasure.BorderColor = System.Drawing.Color.Empty
        Me.btnMeasure.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL_IMAGE
        Me.btnMeasure.DataIdent = "autoMeasure"
        Me.btnMeasure.DataType = CType(4, FZ_CustomControl.DATATYPE)
        Me.btnMeasure.DropDownMenu = Nothing
        Me.btnMeasure.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMeasure.Icon = Nothing
        Me.btnMeasure.IconDisabled = Nothing
        Me.btnMeasure.ImageDisabled = Nothing
        Me.btnMeasure.ImageEnabledOFF = Nothing
        Me.btnMeasure.ImageEnabledON = Nothing
        Me.btnMeasure.Location = New System.Drawing.Point(264, 364)
        Me.btnMeasure.Name = "btnMeasure"
        Me.btnMeasure.RefreshWindow = Nothing
        Me.btnMeasure.Size = New System.Drawing.Size(78, 21)
        Me.btnMeasure.StopChangeEvent = True
        Me.btnMeasure.TabIndex = 5
        Me.btnMeasure.Text = "計測"
        Me.btnMeasure.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMeasure.TextIdent = "Measure"
        Me.btnMeasure.TransparentBackground = False
        Me.btnMeasure.UnitNo = -1
        '
        'lblMeasMessage
        '
        Me.lblMeasMessage.DataIdent = ""
        Me.lblMeasMessage.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblMeasMessage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeasMessage.Location = New System.Drawing.Point(13, 364)
        Me.lblMeasMessage.Name = "lblMeasMessage"
        Me.lblMeasMessage.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasMessage.RefreshWindow = Nothing
        Me.lblMeasMessage.Size = New System.Drawing.Size(245, 22)
        Me.lblMeasMessage.StopChangeEvent = True
        Me.lblMeasMessage.TabIndex = 4
        Me.lblMeasMessage.Text = "この処理項目をテスト計測する"
        Me.lblMeasMessage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasMessage.TextIdent = "MeasureMsg"
        Me.lblMeasMessage.TransparentBackground = True
        Me.lblMeasMessage.UnitNo = -1
        '
        'grpJudge
        '
        Me.grpJudge.Controls.Add(Me.lblMeasLostPoint)
        Me.grpJudge.Controls.Add(Me.lblLostPoint)
        Me.grpJudge.Controls.Add(Me.limLostPoint)
        Me.grpJudge.Controls.Add(Me.lblMaxWidth)
        Me.grpJudge.Controls.Add(Me.lblRadius)
        Me.grpJudge.Controls.Add(Me.lblAveWidth)
        Me.grpJudge.Controls.Add(Me.lblMinRadius)
        Me.grpJudge.Controls.Add(Me.limMinWidth)
        Me.grpJudge.Controls.Add(Me.limMaxWidth)
        Me.grpJudge.Controls.Add(Me.limAveWidth)
        Me.grpJudge.Controls.Add(Me.lblMaxRadius)
        Me.grpJudge.Controls.Add(Me.lblMinWidth)
        Me.grpJudge.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudge.FrameWidth = 2
        Me.grpJudge.Location = New System.Drawing.Point(13, 391)
        Me.grpJudge.Name = "grpJudge"
        Me.grpJudge.Size = New System.Drawing.Size(341, 248)
        Me.grpJudge.TabIndex = 6
        Me.grpJudge.TextIdent = "JudgementPara"
        Me.grpJudge.TitleColor = System.Drawing.Color.Black
        Me.grpJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpJudge.TitleText = "判定条件"
        Me.grpJudge.TransparentBackground = False
        '
        'lblMeasLostPoint
        '
        Me.lblMeasLostPoint.DataIdent = ""
        Me.lblMeasLostPoint.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblMeasLostPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeasLostPoint.Location = New System.Drawing.Point(193, 186)
        Me.lblMeasLostPoint.Name = "lblMeasLostPoint"
        Me.lblMeasLostPoint.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasLostPoint.RefreshWindow = Nothing
        Me.lblMeasLostPoint.Size = New System.Drawing.Size(120, 17)
        Me.lblMeasLostPoint.StopChangeEvent = True
        Me.lblMeasLostPoint.TabIndex = 32
        Me.lblMeasLostPoint.Text = "0"
        Me.lblMeasLostPoint.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasLostPoint.TextIdent = ""
        Me.lblMeasLostPoint.TransparentBackground = True
        Me.lblMeasLostPoint.UnitNo = -1
        '
        'lblLostPoint
        '
        Me.lblLostPoint.DataIdent = ""
        Me.lblLostPoint.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblLostPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLostPoint.Location = New System.Drawing.Point(10, 186)
        Me.lblLostPoint.Name = "lblLostPoint"
        Me.lblLostPoint.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLostPoint.RefreshWindow = Nothing
        Me.lblLostPoint.Size = New System.Drawing.Size(140, 17)
        Me.lblLostPoint.StopChangeEvent = True
        Me.lblLostPoint.TabIndex = 31
        Me.lblLostPoint.Text = "非検出点数 : "
        Me.lblLostPoint.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLostPoint.TextIdent = "LostPoint"
        Me.lblLostPoint.TransparentBackground = True
        Me.lblLostPoint.UnitNo = -1
        '
        'limLostPoint
        '
        Me.limLostPoint.ArrayMode = FZ_CustomControl.ARRAYSTYLE.INCREMENT
        Me.limLostPoint.DataIdent = ""
        Me.limLostPoint.DataIdentLow = "lowerLostPoint"
        Me.limLostPoint.DataIdentUpp = "upperLostPoint"
        Me.limLostPoint.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.limLostPoint.DecimalDigits = 0
        Me.limLostPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limLostPoint.Location = New System.Drawing.Point(43, 206)
        Me.limLostPoint.LowValue = 0
        Me.limLostPoint.MaxValue = 3600
        Me.limLostPoint.MinValue = 0
        Me.limLostPoint.Name = "limLostPoint"
        Me.limLostPoint.RefreshWindow = Nothing
        Me.limLostPoint.Size = New System.Drawing.Size(275, 20)
        Me.limLostPoint.StopChangeEvent = True
        Me.limLostPoint.TabIndex = 30
        Me.limLostPoint.Text = "LimitBox11"
        Me.limLostPoint.TextIdent = ""
        Me.limLostPoint.TransparentBackground = True
        Me.limLostPoint.UnitNo = -1
        Me.limLostPoint.UppValue = 100
        '
        'lblMaxWidth
        '
        Me.lblMaxWidth.DataIdent = ""
        Me.lblMaxWidth.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblMaxWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMaxWidth.Location = New System.Drawing.Point(193, 30)
        Me.lblMaxWidth.Name = "lblMaxWidth"
        Me.lblMaxWidth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMaxWidth.RefreshWindow = Nothing
        Me.lblMaxWidth.Size = New System.Drawing.Size(120, 17)
        Me.lblMaxWidth.StopChangeEvent = True
        Me.lblMaxWidth.TabIndex = 8
        Me.lblMaxWidth.Text = "0"
        Me.lblMaxWidth.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMaxWidth.TextIdent = ""
        Me.lblMaxWidth.TransparentBackground = True
        Me.lblMaxWidth.UnitNo = -1
        '
        'lblRadius
        '
        Me.lblRadius.DataIdent = ""
        Me.lblRadius.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblRadius.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRadius.Location = New System.Drawing.Point(10, 30)
        Me.lblRadius.Name = "lblRadius"
        Me.lblRadius.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRadius.RefreshWindow = Nothing
        Me.lblRadius.Size = New System.Drawing.Size(140, 17)
        Me.lblRadius.StopChangeEvent = True
        Me.lblRadius.TabIndex = 7
        Me.lblRadius.Text = "最大エッジ幅："
        Me.lblRadius.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRadius.TextIdent = "MaxEdgeWidth"
        Me.lblRadius.TransparentBackground = True
        Me.lblRadius.UnitNo = -1
        '
        'lblAveWidth
        '
        Me.lblAveWidth.DataIdent = ""
        Me.lblAveWidth.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblAveWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAveWidth.Location = New System.Drawing.Point(193, 130)
        Me.lblAveWidth.Name = "lblAveWidth"
        Me.lblAveWidth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAveWidth.RefreshWindow = Nothing
        Me.lblAveWidth.Size = New System.Drawing.Size(120, 17)
        Me.lblAveWidth.StopChangeEvent = True
        Me.lblAveWidth.TabIndex = 5
        Me.lblAveWidth.Text = "0"
        Me.lblAveWidth.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAveWidth.TextIdent = ""
        Me.lblAveWidth.TransparentBackground = True
        Me.lblAveWidth.UnitNo = -1
        '
        'lblMinRadius
        '
        Me.lblMinRadius.DataIdent = ""
        Me.lblMinRadius.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblMinRadius.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMinRadius.Location = New System.Drawing.Point(10, 130)
        Me.lblMinRadius.Name = "lblMinRadius"
        Me.lblMinRadius.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMinRadius.RefreshWindow = Nothing
        Me.lblMinRadius.Size = New System.Drawing.Size(140, 17)
        Me.lblMinRadius.StopChangeEvent = True
        Me.lblMinRadius.TabIndex = 4
        Me.lblMinRadius.Text = "平均エッジ幅 :"
        Me.lblMinRadius.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMinRadius.TextIdent = "AveEdgeWidth"
        Me.lblMinRadius.TransparentBackground = True
        Me.lblMinRadius.UnitNo = -1
        '
        'limMinWidth
        '
        Me.limMinWidth.ArrayMode = FZ_CustomControl.ARRAYSTYLE.INCREMENT
        Me.limMinWidth.DataIdent = ""
        Me.limMinWidth.DataIdentLow = "lower_min_width"
        Me.limMinWidth.DataIdentUpp = "upper_min_width"
        Me.limMinWidth.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.limMinWidth.DecimalDigits = 4
        Me.limMinWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limMinWidth.Location = New System.Drawing.Point(43, 100)
        Me.limMinWidth.LowValue = 0
        Me.limMinWidth.MaxValue = 99999.9999
        Me.limMinWidth.MinValue = 0
        Me.limMinWidth.Name = "limMinWidth"
        Me.limMinWidth.RefreshWindow = Nothing
        Me.limMinWidth.Size = New System.Drawing.Size(275, 20)
        Me.limMinWidth.StopChangeEvent = True
        Me.limMinWidth.TabIndex = 0
        Me.limMinWidth.Text = "LimitBox1"
        Me.limMinWidth.TextIdent = ""
        Me.limMinWidth.TransparentBackground = True
        Me.limMinWidth.UnitNo = -1
        Me.limMinWidth.UppValue = 99999.9999
        '
        'limMaxWidth
        '
        Me.limMaxWidth.ArrayMode = FZ_CustomControl.ARRAYSTYLE.INCREMENT
        Me.limMaxWidth.DataIdent = ""
        Me.limMaxWidth.DataIdentLow = "lower_max_width"
        Me.limMaxWidth.DataIdentUpp = "upper_max_width"
        Me.limMaxWidth.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.limMaxWidth.DecimalDigits = 4
        Me.limMaxWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limMaxWidth.Location = New System.Drawing.Point(43, 50)
        Me.limMaxWidth.LowValue = 0
        Me.limMaxWidth.MaxValue = 99999.9999
        Me.limMaxWidth.MinValue = 0
        Me.limMaxWidth.Name = "limMaxWidth"
        Me.limMaxWidth.RefreshWindow = Nothing
        Me.limMaxWidth.Size = New System.Drawing.Size(275, 20)
        Me.limMaxWidth.StopChangeEvent = True
        Me.limMaxWidth.TabIndex = 6
        Me.limMaxWidth.Text = "LimitBox4"
        Me.limMaxWidth.TextIdent = ""
        Me.limMaxWidth.TransparentBackground = True
        Me.limMaxWidth.UnitNo = -1
        Me.limMaxWidth.UppValue = 99999.9999
        '
        'limAveWidth
        '
        Me.limAveWidth.ArrayMode = FZ_CustomControl.ARRAYSTYLE.INCREMENT
        Me.limAveWidth.DataIdent = ""
        Me.limAveWidth.DataIdentLow = "lower_ave_width"
        Me.limAveWidth.DataIdentUpp = "upper_ave_width"
        Me.limAveWidth.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.limAveWidth.DecimalDigits = 4
        Me.limAveWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limAveWidth.Location = New System.Drawing.Point(43, 150)
        Me.limAveWidth.LowValue = 0
        Me.limAveWidth.MaxValue = 99999.9999
        Me.limAveWidth.MinValue = 0
        Me.limAveWidth.Name = "limAveWidth"
        Me.limAveWidth.RefreshWindow = Nothing
        Me.limAveWidth.Size = New System.Drawing.Size(275, 20)
        Me.limAveWidth.StopChangeEvent = True
        Me.limAveWidth.TabIndex = 3
        Me.limAveWidth.Text = "LimitBox2"
        Me.limAveWidth.TextIdent = ""
        Me.limAveWidth.TransparentBackground = True
        Me.limAveWidth.UnitNo = -1
        Me.limAveWidth.UppValue = 99999.9999
        '
        'lblMaxRadius
        '
        Me.lblMaxRadius.DataIdent = ""
        Me.lblMaxRadius.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblMaxRadius.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMaxRadius.Location = New System.Drawing.Point(10, 80)
        Me.lblMaxRadius.Name = "lblMaxRadius"
        Me.lblMaxRadius.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMaxRadius.RefreshWindow = Nothing
        Me.lblMaxRadius.Size = New System.Drawing.Size(140, 17)
        Me.lblMaxRadius.StopChangeEvent = True
        Me.lblMaxRadius.TabIndex = 1
        Me.lblMaxRadius.Text = "最小エッジ幅 : "
        Me.lblMaxRadius.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMaxRadius.TextIdent = "MinEdgeWidth"
        Me.lblMaxRadius.TransparentBackground = True
        Me.lblMaxRadius.UnitNo = -1
        '
        'lblMinWidth
        '
        Me.lblMinWidth.DataIdent = ""
        Me.lblMinWidth.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblMinWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMinWidth.Location = New System.Drawing.Point(191, 80)
        Me.lblMinWidth.Name = "lblMinWidth"
        Me.lblMinWidth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMinWidth.RefreshWindow = Nothing
        Me.lblMinWidth.Size = New System.Drawing.Size(120, 17)
        Me.lblMinWidth.StopChangeEvent = True
        Me.lblMinWidth.TabIndex = 2
        Me.lblMinWidth.Text = "0"
        Me.lblMinWidth.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMinWidth.TextIdent = ""
        Me.lblMinWidth.TransparentBackground = True
        Me.lblMinWidth.UnitNo = -1
        '
        'tabMenuOutput
        '
        Me.tabMenuOutput.Controls.Add(Me.coorsetOutput)
        Me.tabMenuOutput.Controls.Add(Me.grpTotalJudge)
        Me.tabMenuOutput.Location = New System.Drawing.Point(4, 23)
        Me.tabMenuOutput.Name = "tabMenuOutput"
        Me.tabMenuOutput.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenuOutput.TabIndex = 5
        Me.tabMenuOutput.Text = "出力パラメータ"
        '
        'coorsetOutput
        '
        Me.coorsetOutput.CalibrationMode = 0
        Me.coorsetOutput.CalibrationModeSupport = False
        Me.coorsetOutput.CoordinateData = 0
        Me.coorsetOutput.DataIdent = ""
        Me.coorsetOutput.DataIdentCalibrationMode = "calibration"
        Me.coorsetOutput.DataIdentPositionMode = "outputCoordinate"
        Me.coorsetOutput.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.coorsetOutput.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.coorsetOutput.ForeColor = System.Drawing.Color.Black
        Me.coorsetOutput.Location = New System.Drawing.Point(13, 22)
        Me.coorsetOutput.Name = "coorsetOutput"
        Me.coorsetOutput.RefreshWindow = Nothing
        Me.coorsetOutput.ScrollMode = 0
        Me.coorsetOutput.ScrollModeSupport = False
        Me.coorsetOutput.Size = New System.Drawing.Size(341, 87)
        Me.coorsetOutput.StopChangeEvent = True
        Me.coorsetOutput.TabIndex = 13
        Me.coorsetOutput.TextIdent = ""
        Me.coorsetOutput.TransparentBackground = True
        Me.coorsetOutput.UnitNo = -1
        '
        'grpTotalJudge
        '
        Me.grpTotalJudge.Controls.Add(Me.rdoDoNot)
        Me.grpTotalJudge.Controls.Add(Me.rdoDo)
        Me.grpTotalJudge.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTotalJudge.FrameWidth = 2
        Me.grpTotalJudge.Location = New System.Drawing.Point(13, 105)
        Me.grpTotalJudge.Name = "grpTotalJudge"
        Me.grpTotalJudge.Size = New System.Drawing.Size(341, 78)
        Me.grpTotalJudge.TabIndex = 14
        Me.grpTotalJudge.TextIdent = "Reflect"
        Me.grpTotalJudge.TitleColor = System.Drawing.Color.Black
        Me.grpTotalJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpTotalJudge.TitleText = "総合判定反映"
        Me.grpTotalJudge.TransparentBackground = False
        '
        'rdoDoNot
        '
        Me.rdoDoNot.Checked = True
        Me.rdoDoNot.DataIdent = "overallJudge"
        Me.rdoDoNot.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoDoNot.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDoNot.Location = New System.Drawing.Point(199, 34)
        Me.rdoDoNot.Name = "rdoDoNot"
        Me.rdoDoNot.RefreshWindow = Nothing
        Me.rdoDoNot.Size = New System.Drawing.Size(80, 25)
        Me.rdoDoNot.TabIndex = 21
        Me.rdoDoNot.TabStop = True
        Me.rdoDoNot.Text = "しない"
        Me.rdoDoNot.TextIdent = "DoNot"
        Me.rdoDoNot.TransparentBackground = True
        Me.rdoDoNot.UnitNo = -1
        Me.rdoDoNot.Value = 1
        '
        'rdoDo
        '
        Me.rdoDo.Checked = True
        Me.rdoDo.DataIdent = "overallJudge"
        Me.rdoDo.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoDo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDo.Location = New System.Drawing.Point(15, 34)
        Me.rdoDo.Name = "rdoDo"
        Me.rdoDo.RefreshWindow = Nothing
        Me.rdoDo.Size = New System.Drawing.Size(80, 25)
        Me.rdoDo.TabIndex = 20
        Me.rdoDo.TabStop = True
        Me.rdoDo.Text = "する"
        Me.rdoDo.TextIdent = "Do"
        Me.rdoDo.TransparentBackground = True
        Me.rdoDo.UnitNo = -1
        Me.rdoDo.Value = 0
        '
        'ContextAreaEnabled
        '
        Me.ContextAreaEnabled.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemTitle, Me.MenuItemOff, Me.MenuItemOn})
        '
        'MenuItemTitle
        '
        Me.MenuItemTitle.Enabled = False
        Me.MenuItemTitle.Index = 0
        Me.MenuItemTitle.Text = "エッジ計測"
        '
        'MenuItemOff
        '
        Me.MenuItemOff.Index = 1
        Me.MenuItemOff.Text = "計測無効"
        '
        'MenuItemOn
        '
        Me.MenuItemOn.Index = 2
        Me.MenuItemOn.Text = "計測有効"
        '
        'ContextAreaEnabled2
        '
        Me.ContextAreaEnabled2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.paramName})
        '
        'paramName
        '
        Me.paramName.Index = 0
        Me.paramName.Text = "paramName"
        '
        'imgMainToolStrip
        '
        Me.imgMainToolStrip.DataIdent = ""
        Me.imgMainToolStrip.DataType = CType(0, FZ_CustomControl.DATATYPE)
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
        'NormalForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1022, 743)
        Me.ControlBox = False
        Me.Controls.Add(Me.tcNormal)
        Me.Controls.Add(Me.tsbNormal)
        Me.Name = "NormalForm"
        Me.tcNormal.ResumeLayout(False)
        Me.tabMenuArea.ResumeLayout(False)
        CType(Me.picLine1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMeasureAreaSet.ResumeLayout(False)
        CType(Me.picLine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpRegionSet.ResumeLayout(False)
        Me.grpDisplay.ResumeLayout(False)
        Me.grpBeforeMeasure.ResumeLayout(False)
        Me.grpAreaSet.ResumeLayout(False)
        CType(Me.picStartLine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDirection.ResumeLayout(False)
        Me.tabMenuColor.ResumeLayout(False)
        Me.grpEdgeColor.ResumeLayout(False)
        Me.grpDetection.ResumeLayout(False)
        Me.tabMenuParaC.ResumeLayout(False)
        Me.grpRegionData.ResumeLayout(False)
        Me.grpDispArea.ResumeLayout(False)
        Me.grpNoise.ResumeLayout(False)
        CType(Me.picNoise, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpParameter.ResumeLayout(False)
        Me.grpColorDif.ResumeLayout(False)
        CType(Me.picEdge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMenuParaM.ResumeLayout(False)
        Me.grpParameterM.ResumeLayout(False)
        Me.grpDiff.ResumeLayout(False)
        Me.grpProj.ResumeLayout(False)
        Me.grpMeasureType.ResumeLayout(False)
        Me.tabMenuJudge.ResumeLayout(False)
        Me.grpJudge.ResumeLayout(False)
        Me.tabMenuOutput.ResumeLayout(False)
        Me.grpTotalJudge.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
