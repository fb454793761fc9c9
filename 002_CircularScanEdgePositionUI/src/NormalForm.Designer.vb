Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '''<summary>
    '''デザイナ サポートに必要なメソッドです。
    '''このメソッドの中身をコード エディタで変更しないでください。
    '''</summary>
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
        Me.tabMenuStdPos = New System.Windows.Forms.TabPage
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
        Me.stdReferencePos = New FZ_CustomControl.StandardSet
        Me.tabMenuParaC = New System.Windows.Forms.TabPage
        Me.grpRegionData = New FZ_CustomControl.GroupPanel
        Me.limReverse = New FZ_CustomControl.LimitBox
        Me.lblReverse = New FZ_CustomControl.LabelEx
        Me.btnReverse = New FZ_CustomControl.ImageButton
        Me.listIndex = New System.Windows.Forms.ListView
        Me.clmNo = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.clmOn = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.clmAngle = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.clmMeas = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.grpDispArea = New FZ_CustomControl.GroupPanel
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
        Me.lblWarning2 = New FZ_CustomControl.LabelEx
        Me.lblWarning1 = New FZ_CustomControl.LabelEx
        Me.grpCenterCalc = New FZ_CustomControl.GroupPanel
        Me.chkCompMode = New FZ_CustomControl.CheckBoxEx
        Me.rdoAccuracy = New FZ_CustomControl.RadioButtonEx
        Me.rdoSpeed = New FZ_CustomControl.RadioButtonEx
        Me.cmbCircleType = New FZ_CustomControl.ComboBoxEx
        Me.lblCalcType = New FZ_CustomControl.LabelEx
        Me.valIgnor = New FZ_CustomControl.ValueSetControl
        Me.valInlierDist = New FZ_CustomControl.ValueSetControl
        Me.lblIgnor = New FZ_CustomControl.LabelEx
        Me.lblInlierDist = New FZ_CustomControl.LabelEx
        Me.btnMeasure = New FZ_CustomControl.ImageButton
        Me.lblMeasMessage = New FZ_CustomControl.LabelEx
        Me.grpJudge = New FZ_CustomControl.GroupPanel
        Me.lblMeasDecentrationY = New FZ_CustomControl.LabelEx
        Me.lblMeasLostPoint = New FZ_CustomControl.LabelEx
        Me.lblLostPoint = New FZ_CustomControl.LabelEx
        Me.limDecentrationY = New FZ_CustomControl.LimitBox
        Me.lblDecentrationY = New FZ_CustomControl.LabelEx
        Me.limLostPoint = New FZ_CustomControl.LimitBox
        Me.limDecentrationX = New FZ_CustomControl.LimitBox
        Me.limCenterY = New FZ_CustomControl.LimitBox
        Me.lblMeasRadius = New FZ_CustomControl.LabelEx
        Me.lblDecentrationX = New FZ_CustomControl.LabelEx
        Me.lblMeasDecentrationX = New FZ_CustomControl.LabelEx
        Me.lblRadius = New FZ_CustomControl.LabelEx
        Me.lblMeasMinRadius = New FZ_CustomControl.LabelEx
        Me.limCenterX = New FZ_CustomControl.LimitBox
        Me.lblMinRadius = New FZ_CustomControl.LabelEx
        Me.limMaxRadius = New FZ_CustomControl.LimitBox
        Me.limRadius = New FZ_CustomControl.LimitBox
        Me.limMinRadius = New FZ_CustomControl.LimitBox
        Me.lblCenterX = New FZ_CustomControl.LabelEx
        Me.lblMaxRadius = New FZ_CustomControl.LabelEx
        Me.lblMeasCenterX = New FZ_CustomControl.LabelEx
        Me.lblMeasMaxRadius = New FZ_CustomControl.LabelEx
        Me.lblMeasCenterY = New FZ_CustomControl.LabelEx
        Me.lblCenterY = New FZ_CustomControl.LabelEx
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
        Me.tabMenuStdPos.SuspendLayout()
        Me.grpRefType.SuspendLayout()
        Me.grpOutPutValue.SuspendLayout()
        Me.grpRefUnit.SuspendLayout()
        Me.grpStandard.SuspendLayout()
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
        Me.grpCenterCalc.SuspendLayout()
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
        Me.tcNormal.Controls.Add(Me.tabMenuStdPos)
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
        Me.picLine1.Location = New System.Drawing.Point(20, 497)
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
        Me.grpMeasureAreaSet.Location = New System.Drawing.Point(13, 380)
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
        Me.chkMeasureArea.DataType = FZ_CustomControl.DATATYPE.DT_INT
        Me.chkMeasureArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkMeasureArea.Location = New System.Drawing.Point(10, 0)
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
        Me.figsetMeasureArea.DataType = FZ_CustomControl.DATATYPE.DT_INT
        Me.figsetMeasureArea.DeleteDisable = False
        Me.figsetMeasureArea.ExclusionMode = True
        Me.figsetMeasureArea.FigureKind = 0
        Me.figsetMeasureArea.FigureMax = 1
        Me.figsetMeasureArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.figsetMeasureArea.ImageWindow = Me.imgMain
        Me.figsetMeasureArea.LineArrowMode = True
        Me.figsetMeasureArea.Location = New System.Drawing.Point(10, 20)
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
        Me.imgMain.CurrentCursorState = FZ_CustomControl.CursorState.Normal
        Me.imgMain.DrawColor = System.Drawing.Color.Green
        Me.imgMain.DrawWidth = 2
        Me.imgMain.FrameColor = System.Drawing.Color.LightBlue
        Me.imgMain.FrameVisible = False
        Me.imgMain.FrameWidth = CType(2, UInt32)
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
        Me.chkFixScanWidth.DataType = FZ_CustomControl.DATATYPE.DT_INT
        Me.chkFixScanWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkFixScanWidth.Location = New System.Drawing.Point(10, 422)
        Me.chkFixScanWidth.Name = "chkFixScanWidth"
        Me.chkFixScanWidth.RefreshWindow = Nothing
        Me.chkFixScanWidth.Size = New System.Drawing.Size(186, 20)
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
        Me.figsetArea.DataType = FZ_CustomControl.DATATYPE.DT_INT
        Me.figsetArea.DeleteDisable = True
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
        Me.chkTransImage.DataType = FZ_CustomControl.DATATYPE.DT_PRM_JUDGECOLOR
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
        Me.grpBeforeMeasure.Location = New System.Drawing.Point(13, 299)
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
        Me.valMaskSize.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NORMAL
        Me.valMaskSize.DataIdent = "region_w"
        Me.valMaskSize.DataType = FZ_CustomControl.DATATYPE.DT_INT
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
        Me.lblMaskSize.DataType = FZ_CustomControl.DATATYPE.DT_OUT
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
        Me.grpAreaSet.Size = New System.Drawing.Size(341, 159)
        Me.grpAreaSet.TabIndex = 6
        Me.grpAreaSet.TextIdent = "AREADEVIDE"
        Me.grpAreaSet.TitleColor = System.Drawing.Color.Black
        Me.grpAreaSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpAreaSet.TitleText = "エッジ計測"
        Me.grpAreaSet.TransparentBackground = False
        '
        'picStartLine
        '
        Me.picStartLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.picStartLine.Location = New System.Drawing.Point(95, 126)
        Me.picStartLine.Name = "picStartLine"
        Me.picStartLine.Size = New System.Drawing.Size(57, 4)
        Me.picStartLine.TabIndex = 0
        Me.picStartLine.TabStop = False
        '
        'grpDirection
        '
        Me.grpDirection.Controls.Add(Me.rdoOutToIn)
        Me.grpDirection.Controls.Add(Me.rdoInToOut)
        Me.grpDirection.Controls.Add(Me.lblDirection)
        Me.grpDirection.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDirection.FrameWidth = 0
        Me.grpDirection.Location = New System.Drawing.Point(5, 16)
        Me.grpDirection.Name = "grpDirection"
        Me.grpDirection.Size = New System.Drawing.Size(333, 28)
        Me.grpDirection.TabIndex = 1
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
        Me.rdoOutToIn.DataType = FZ_CustomControl.DATATYPE.DT_INT
        Me.rdoOutToIn.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoOutToIn.Location = New System.Drawing.Point(215, 2)
        Me.rdoOutToIn.Name = "rdoOutToIn"
        Me.rdoOutToIn.RefreshWindow = Nothing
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
        Me.rdoInToOut.DataType = FZ_CustomControl.DATATYPE.DT_INT
        Me.rdoInToOut.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoInToOut.Location = New System.Drawing.Point(90, 2)
        Me.rdoInToOut.Name = "rdoInToOut"
        Me.rdoInToOut.RefreshWindow = Nothing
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
        Me.lblDirection.DataType = FZ_CustomControl.DATATYPE.DT_OUT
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
        Me.lblDivType.DataType = FZ_CustomControl.DATATYPE.DT_OUT
        Me.lblDivType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDivType.Location = New System.Drawing.Point(9, 50)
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
        Me.valScanStartAngle.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NORMAL
        Me.valScanStartAngle.DataIdent = "start_angle"
        Me.valScanStartAngle.DataType = FZ_CustomControl.DATATYPE.DT_INT
        Me.valScanStartAngle.DecimalDigits = 0
        Me.valScanStartAngle.Interval = 100
        Me.valScanStartAngle.Location = New System.Drawing.Point(180, 116)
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
        Me.rdoScanLine.DataType = FZ_CustomControl.DATATYPE.DT_INT
        Me.rdoScanLine.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoScanLine.Location = New System.Drawing.Point(14, 70)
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
        Me.rdoScanWidth.DataType = FZ_CustomControl.DATATYPE.DT_INT
        Me.rdoScanWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoScanWidth.Location = New System.Drawing.Point(14, 95)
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
        Me.lblScanStartAngle.DataType = FZ_CustomControl.DATATYPE.DT_OUT
        Me.lblScanStartAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblScanStartAngle.Location = New System.Drawing.Point(9, 121)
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
        Me.valScanLine.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NORMAL
        Me.valScanLine.DataIdent = "scan_num"
        Me.valScanLine.DataType = FZ_CustomControl.DATATYPE.DT_PRM_JUDGECOLOR
        Me.valScanLine.DecimalDigits = 0
        Me.valScanLine.Interval = 100
        Me.valScanLine.Location = New System.Drawing.Point(180, 65)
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
        Me.valScanWidth.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NORMAL
        Me.valScanWidth.DataIdent = "notch_angle"
        Me.valScanWidth.DataType = FZ_CustomControl.DATATYPE.DT_PRM_JUDGECOLOR
        Me.valScanWidth.DecimalDigits = 3
        Me.valScanWidth.Enabled = False
        Me.valScanWidth.Interval = 100
        Me.valScanWidth.Location = New System.Drawing.Point(180, 90)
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
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.DT_OUT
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
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.DT_OUT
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
        Me.chkSpec.DataType = FZ_CustomControl.DATATYPE.DT_INT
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
        Me.lblEdgeColorMode.DataType = FZ_CustomControl.DATATYPE.DT_OUT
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
        Me.rdoOut.DataType = FZ_CustomControl.DATATYPE.DT_INT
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
        Me.rdoIN.DataType = FZ_CustomControl.DATATYPE.DT_INT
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
        Me.colsetEdge.DataType = FZ_CustomControl.DATATYPE.DT_INT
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
        'tabMenuStdPos
        '
        Me.tabMenuStdPos.Controls.Add(Me.grpRefType)
        Me.tabMenuStdPos.Controls.Add(Me.grpOutPutValue)
        Me.tabMenuStdPos.Controls.Add(Me.grpRefUnit)
        Me.tabMenuStdPos.Controls.Add(Me.btnSetStdPos)
        Me.tabMenuStdPos.Controls.Add(Me.grpStandard)
        Me.tabMenuStdPos.Location = New System.Drawing.Point(4, 23)
        Me.tabMenuStdPos.Name = "tabMenuStdPos"
        Me.tabMenuStdPos.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenuStdPos.TabIndex = 2
        Me.tabMenuStdPos.Text = "基準座標"
        '
        'grpRefType
        '
        Me.grpRefType.Controls.Add(Me.rdoRefUnitType)
        Me.grpRefType.Controls.Add(Me.rdoRefDirectType)
        Me.grpRefType.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpRefType.FrameWidth = 2
        Me.grpRefType.Location = New System.Drawing.Point(13, 7)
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
        Me.rdoRefUnitType.DataType = FZ_CustomControl.DATATYPE.DT_INT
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
        Me.rdoRefDirectType.DataType = FZ_CustomControl.DATATYPE.DT_INT
        Me.rdoRefDirectType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoRefDirectType.Location = New System.Drawing.Point(15, 26)
        Me.rdoRefDirectType.Name = "rdoRefDirectType"
        Me.rdoRefDirectType.RefreshWindow = Me.imgMain
        Me.rdoRefDirectType.Size = New System.Drawing.Size(90, 21)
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
        Me.grpOutPutValue.Location = New System.Drawing.Point(13, 443)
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
        Me.chkOutPutCoordinate.DataType = FZ_CustomControl.DATATYPE.DT_INT
        Me.chkOutPutCoordinate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkOutPutCoordinate.Location = New System.Drawing.Point(10, 2)
        Me.chkOutPutCoordinate.Name = "chkOutPutCoordinate"
        Me.chkOutPutCoordinate.RefreshWindow = Nothing
        Me.chkOutPutCoordinate.Size = New System.Drawing.Size(18, 18)
        Me.chkOutPutCoordinate.TabIndex = 81
        Me.chkOutPutCoordinate.TextIdent = ""
        Me.chkOutPutCoordinate.UnitNo = -1
        Me.chkOutPutCoordinate.ValueOff = 0
        Me.chkOutPutCoordinate.ValueOn = 1
        '
        'lblOutPutValueY
        '
        Me.lblOutPutValueY.DataIdent = ""
        Me.lblOutPutValueY.DataType = FZ_CustomControl.DATATYPE.DT_OUT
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
        Me.lblOutPutValueX.DataType = FZ_CustomControl.DATATYPE.DT_OUT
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
        Me.lblY.DataType = FZ_CustomControl.DATATYPE.DT_OUT
        Me.lblY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblY.Location = New System.Drawing.Point(24, 56)
        Me.lblY.Name = "lblY"
        Me.lblY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblY.RefreshWindow = Nothing
        Me.lblY.Size = New System.Drawing.Size(79, 19)
        Me.lblY.StopChangeEvent = True
        Me.lblY.TabIndex = 7
        Me.lblY.Text = "位置Y :"
        Me.lblY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblY.TextIdent = "PosY"
        Me.lblY.TransparentBackground = True
        Me.lblY.UnitNo = -1
        '
        'lblX
        '
        Me.lblX.DataIdent = ""
        Me.lblX.DataType = FZ_CustomControl.DATATYPE.DT_OUT
        Me.lblX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblX.Location = New System.Drawing.Point(24, 32)
        Me.lblX.Name = "lblX"
        Me.lblX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblX.RefreshWindow = Nothing
        Me.lblX.Size = New System.Drawing.Size(79, 19)
        Me.lblX.StopChangeEvent = True
        Me.lblX.TabIndex = 6
        Me.lblX.Text = "位置X :"
        Me.lblX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblX.TextIdent = "PosX"
        Me.lblX.TransparentBackground = True
        Me.lblX.UnitNo = -1
        '
        'grpRefUnit
        '
        Me.grpRefUnit.Controls.Add(Me.ucbRefUnit)
        Me.grpRefUnit.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpRefUnit.FrameWidth = 2
        Me.grpRefUnit.Location = New System.Drawing.Point(13, 73)
        Me.grpRefUnit.Name = "grpRefUnit"
        Me.grpRefUnit.Size = New System.Drawing.Size(341, 62)
        Me.grpRefUnit.TabIndex = 2
        Me.grpRefUnit.TextIdent = "RefUnit"
        Me.grpRefUnit.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpRefUnit.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpRefUnit.TitleText = "参照ユニット"
        Me.grpRefUnit.TransparentBackground = False
        '
        'ucbRefUnit
        '
        Me.ucbRefUnit.DataIdent = "refUnitNo"
        Me.ucbRefUnit.DataType = FZ_CustomControl.DATATYPE.DT_INT
        Me.ucbRefUnit.FilterCategories = Nothing
        Me.ucbRefUnit.FilterCategory = 0
        Me.ucbRefUnit.FilterItemName = "DetectionPoint"
        Me.ucbRefUnit.ItemNo = -1
        Me.ucbRefUnit.Location = New System.Drawing.Point(120, 26)
        Me.ucbRefUnit.MaxUnitNo = -1
        Me.ucbRefUnit.MinUnitNo = -1
        Me.ucbRefUnit.Name = "ucbRefUnit"
        Me.ucbRefUnit.NothingString = "なし"
        Me.ucbRefUnit.RefreshEnabled = True
        Me.ucbRefUnit.RefreshWindow = Me.imgMain
        Me.ucbRefUnit.Size = New System.Drawing.Size(200, 22)
        Me.ucbRefUnit.StopChangeEvent = True
        Me.ucbRefUnit.SupportNothing = True
        Me.ucbRefUnit.TabIndex = 0
        Me.ucbRefUnit.TextIdent = ""
        Me.ucbRefUnit.TransparentBackground = True
        Me.ucbRefUnit.UnitNo = -1
        '
        'btnSetStdPos
        '
        Me.btnSetStdPos.BorderColor = System.Drawing.Color.Empty
        Me.btnSetStdPos.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnSetStdPos.DataIdent = "measureReference"
        Me.btnSetStdPos.DataType = FZ_CustomControl.DATATYPE.DT_PRM_JUDGECOLOR
        Me.btnSetStdPos.DropDownMenu = Nothing
        Me.btnSetStdPos.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnSetStdPos.Icon = Nothing
        Me.btnSetStdPos.IconDisabled = Nothing
        Me.btnSetStdPos.ImageDisabled = Nothing
        Me.btnSetStdPos.ImageEnabledOFF = Nothing
        Me.btnSetStdPos.ImageEnabledON = Nothing
        Me.btnSetStdPos.Location = New System.Drawing.Point(241, 231)
        Me.btnSetStdPos.Name = "btnSetStdPos"
        Me.btnSetStdPos.RefreshWindow = Nothing
        Me.btnSetStdPos.Size = New System.Drawing.Size(94, 24)
        Me.btnSetStdPos.StopChangeEvent = True
        Me.btnSetStdPos.TabIndex = 15
        Me.btnSetStdPos.Text = "基準座標計測"
        Me.btnSetStdPos.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSetStdPos.TextIdent = "MeasRefPosition"
        Me.btnSetStdPos.TransparentBackground = False
        Me.btnSetStdPos.UnitNo = -1
        '
        'grpStandard
        '
        Me.grpStandard.Controls.Add(Me.stdReferencePos)
        Me.grpStandard.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpStandard.FrameWidth = 2
        Me.grpStandard.Location = New System.Drawing.Point(13, 73)
        Me.grpStandard.Name = "grpStandard"
        Me.grpStandard.Size = New System.Drawing.Size(341, 138)
        Me.grpStandard.TabIndex = 16
        Me.grpStandard.TextIdent = "ReferensePosition"
        Me.grpStandard.TitleColor = System.Drawing.Color.Black
        Me.grpStandard.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpStandard.TitleText = "基準座標"
        Me.grpStandard.TransparentBackground = False
        '
        'stdReferencePos
        '
        Me.stdReferencePos.DataIdent = ""
        Me.stdReferencePos.DataIdentPosX = "referencePosX"
        Me.stdReferencePos.DataIdentPosY = "referencePosY"
        Me.stdReferencePos.DataType = FZ_CustomControl.DATATYPE.DT_INT
        Me.stdReferencePos.DecimalDigits = 4
        Me.stdReferencePos.ImageWindow = Me.imgMain
        Me.stdReferencePos.Interval = 100
        Me.stdReferencePos.Location = New System.Drawing.Point(17, 24)
        Me.stdReferencePos.MaxX = 99999.9999
        Me.stdReferencePos.MaxY = 99999.9999
        Me.stdReferencePos.MinX = 0
        Me.stdReferencePos.MinY = 0
        Me.stdReferencePos.Name = "stdReferencePos"
        Me.stdReferencePos.Position = New System.Drawing.Point(0, 0)
        Me.stdReferencePos.PositionX = 0
        Me.stdReferencePos.PositionY = 0
        Me.stdReferencePos.PushChange = 1
        Me.stdReferencePos.PushMargin = 500
        Me.stdReferencePos.RefreshWindow = Nothing
        Me.stdReferencePos.Size = New System.Drawing.Size(307, 90)
        Me.stdReferencePos.StopChangeEvent = True
        Me.stdReferencePos.TabIndex = 0
        Me.stdReferencePos.Text = "StandardSet1"
        Me.stdReferencePos.TextIdent = ""
        Me.stdReferencePos.TransparentBackground = True
        Me.stdReferencePos.UnitNo = -1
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
        Me.tabMenuParaC.TabIndex = 3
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
        Me.grpRegionData.Location = New System.Drawing.Point(13, 445)
        Me.grpRegionData.Name = "grpRegionData"
        Me.grpRegionData.Size = New System.Drawing.Size(341, 205)
        Me.grpRegionData.TabIndex = 0
        Me.grpRegionData.TextIdent = "DETAIL"
        Me.grpRegionData.TitleColor = System.Drawing.Color.Black
        Me.grpRegionData.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpRegionData.TitleText = "エッジ計測詳細"
        Me.grpRegionData.TransparentBackground = False
        '
        'limReverse
        '
        Me.limReverse.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NORMAL
        Me.limReverse.DataIdent = ""
        Me.limReverse.DataIdentLow = "LowerReverse"
        Me.limReverse.DataIdentUpp = "UpperReverse"
        Me.limReverse.DataType = FZ_CustomControl.DATATYPE.DT_PRM_JUDGECOLOR
        Me.limReverse.DecimalDigits = 0
        Me.limReverse.Location = New System.Drawing.Point(10, 179)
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
        Me.lblReverse.DataType = FZ_CustomControl.DATATYPE.DT_OUT
        Me.lblReverse.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblReverse.Location = New System.Drawing.Point(9, 161)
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
        Me.btnReverse.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnReverse.DataIdent = "Reverse"
        Me.btnReverse.DataType = FZ_CustomControl.DATATYPE.DT_PRM_JUDGECOLOR
        Me.btnReverse.DropDownMenu = Nothing
        Me.btnReverse.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnReverse.Icon = Nothing
        Me.btnReverse.IconDisabled = Nothing
        Me.btnReverse.ImageDisabled = Nothing
        Me.btnReverse.ImageEnabledOFF = Nothing
        Me.btnReverse.ImageEnabledON = Nothing
        Me.btnReverse.Location = New System.Drawing.Point(236, 161)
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
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()

    End Sub

End Class
