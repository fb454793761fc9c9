Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabMenuArea = New System.Windows.Forms.TabPage
        Me.lblWarningMessage2 = New FZ_CustomControl.LabelEx
        Me.lblWarningMessage1 = New FZ_CustomControl.LabelEx
        Me.grpFilterSetting = New FZ_CustomControl.GroupPanel
        Me.valScanWidth = New FZ_CustomControl.ValueSetControl
        Me.imgMain = New FZ_CustomControl.SetupImageWindow
        Me.lblScanWidth = New FZ_CustomControl.LabelEx
        Me.grpAreaSet = New FZ_CustomControl.GroupPanel
        Me.lblScanLine = New FZ_CustomControl.LabelEx
        Me.valScanLine = New FZ_CustomControl.ValueSetControl
        Me.grpDisplay = New FZ_CustomControl.GroupPanel
        Me.chkTransImage = New FZ_CustomControl.CheckBoxEx
        Me.grpLineSelect = New FZ_CustomControl.GroupPanel
        Me.rdoLine0 = New FZ_CustomControl.RadioButtonEx
        Me.chkSettingShare = New FZ_CustomControl.CheckBoxEx
        Me.rdoLine1 = New FZ_CustomControl.RadioButtonEx
        Me.chkFixScanWidth = New FZ_CustomControl.CheckBoxEx
        Me.figsetArea = New FZ_CustomControl.FigureSetControl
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
        Me.chkOutPutCoordinate = New FZ_CustomControl.CheckBoxEx
        Me.grpOutPutValue = New FZ_CustomControl.GroupPanel
        Me.lblOutPutValueY = New FZ_CustomControl.LabelEx
        Me.lblOutPutValueX = New FZ_CustomControl.LabelEx
        Me.lblY = New FZ_CustomControl.LabelEx
        Me.lblX = New FZ_CustomControl.LabelEx
        Me.grpRefUnit = New FZ_CustomControl.GroupPanel
        Me.ucbRefUnit = New FZ_CustomControl.UnitComboBox
        Me.grpRefType = New FZ_CustomControl.GroupPanel
        Me.rdoRefUnitType = New FZ_CustomControl.RadioButtonEx
        Me.rdoRefDirectType = New FZ_CustomControl.RadioButtonEx
        Me.btnSetStdPos = New FZ_CustomControl.ImageButton
        Me.grpStandard = New FZ_CustomControl.GroupPanel
        Me.stdReferencePos = New FZ_CustomControl.StandardSet
        Me.tabMenuParaC = New System.Windows.Forms.TabPage
        Me.grpNoiseCansel = New FZ_CustomControl.GroupPanel
        Me.chkCompMode = New FZ_CustomControl.CheckBoxEx
        Me.lblNoiseCancel = New FZ_CustomControl.LabelEx
        Me.valBrusacInlierDist = New FZ_CustomControl.ValueSetControl
        Me.valFncRata = New FZ_CustomControl.ValueSetControl
        Me.lblBrusacInlierDist = New FZ_CustomControl.LabelEx
        Me.lblFncRata = New FZ_CustomControl.LabelEx
        Me.rdoNoiseCutFNC = New FZ_CustomControl.RadioButtonEx
        Me.rdoNoiseCutOFF = New FZ_CustomControl.RadioButtonEx
        Me.grpDispArea = New FZ_CustomControl.GroupPanel
        Me.chkAreaEnabled = New FZ_CustomControl.CheckBoxEx
        Me.lblAreaNo = New FZ_CustomControl.LabelEx
        Me.valAreaNo = New FZ_CustomControl.ValueSetControl
        Me.grpNoise = New FZ_CustomControl.GroupPanel
        Me.sldFilterStrength = New FZ_CustomControl.SliderSet
        Me.picNoise = New System.Windows.Forms.PictureBox
        Me.lblNoiseWidth = New FZ_CustomControl.LabelEx
        Me.sldNoiseLevel = New FZ_CustomControl.SliderSet
        Me.valNoiseWidth = New FZ_CustomControl.ValueSetControl
        Me.grpParameter = New FZ_CustomControl.GroupPanel
        Me.lblColorLevel = New FZ_CustomControl.LabelEx
        Me.grpColorDif = New FZ_CustomControl.GroupPanel
        Me.lblUpper = New FZ_CustomControl.LabelEx
        Me.numEdgeNo = New FZ_CustomControl.ValueSetControl
        Me.limEdgeLevel = New FZ_CustomControl.LimitSlider
        Me.lblLower = New FZ_CustomControl.LabelEx
        Me.picEdge = New System.Windows.Forms.PictureBox
        Me.sldEdgeLevel = New FZ_CustomControl.SliderSet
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
        Me.gprMeasureType = New FZ_CustomControl.GroupPanel
        Me.rdoDiff = New FZ_CustomControl.RadioButtonEx
        Me.rdoProj = New FZ_CustomControl.RadioButtonEx
        Me.lblMeasureMode = New FZ_CustomControl.LabelEx
        Me.lblDetectMode = New FZ_CustomControl.LabelEx
        Me.tabMenuJudge = New System.Windows.Forms.TabPage
        Me.btnMeasure = New FZ_CustomControl.ImageButton
        Me.lblMeasureMsg = New FZ_CustomControl.LabelEx
        Me.grpJudge = New FZ_CustomControl.GroupPanel
        Me.lblMeasLostPoint1 = New FZ_CustomControl.LabelEx
        Me.lblLostPoint1 = New FZ_CustomControl.LabelEx
        Me.limLostPoint1 = New FZ_CustomControl.LimitBox
        Me.lblMeasLostPoint0 = New FZ_CustomControl.LabelEx
        Me.lblLostPoint0 = New FZ_CustomControl.LabelEx
        Me.limLostPoint0 = New FZ_CustomControl.LimitBox
        Me.lblMeasCrossAngle = New FZ_CustomControl.LabelEx
        Me.lblCrossAngle = New FZ_CustomControl.LabelEx
        Me.limCrossAngle = New FZ_CustomControl.LimitBox
        Me.lblMeasCrossY = New FZ_CustomControl.LabelEx
        Me.lblCrossY = New FZ_CustomControl.LabelEx
        Me.limCrossY = New FZ_CustomControl.LimitBox
        Me.lblMeasCrossX = New FZ_CustomControl.LabelEx
        Me.lblCrossX = New FZ_CustomControl.LabelEx
        Me.limCrossX = New FZ_CustomControl.LimitBox
        Me.tabMenuOutput = New System.Windows.Forms.TabPage
        Me.coorsetOutput = New FZ_CustomControl.CoordinateSetControl
        Me.grpTotalJudge = New FZ_CustomControl.GroupPanel
        Me.rdoDoNot = New FZ_CustomControl.RadioButtonEx
        Me.rdoDo = New FZ_CustomControl.RadioButtonEx
        Me.ContextAreaEnabled = New System.Windows.Forms.ContextMenu
        Me.MenuItemTitle = New System.Windows.Forms.MenuItem
        Me.MenuItemOff = New System.Windows.Forms.MenuItem
        Me.MenuItemOn = New System.Windows.Forms.MenuItem
        Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip
        Me.tcNormal.SuspendLayout()
        Me.tabMenuArea.SuspendLayout()
        Me.grpFilterSetting.SuspendLayout()
        Me.grpAreaSet.SuspendLayout()
        Me.grpDisplay.SuspendLayout()
        Me.grpLineSelect.SuspendLayout()
        Me.tabMenuColor.SuspendLayout()
        Me.grpEdgeColor.SuspendLayout()
        Me.grpDetection.SuspendLayout()
        Me.tabMenuStdPos.SuspendLayout()
        Me.grpOutPutValue.SuspendLayout()
        Me.grpRefUnit.SuspendLayout()
        Me.grpRefType.SuspendLayout()
        Me.grpStandard.SuspendLayout()
        Me.tabMenuParaC.SuspendLayout()
        Me.grpNoiseCansel.SuspendLayout()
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
        Me.gprMeasureType.SuspendLayout()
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
        Me.tcNormal.Location = New System.Drawing.Point(0, 15)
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
        Me.tabMenuArea.Controls.Add(Me.grpFilterSetting)
        Me.tabMenuArea.Controls.Add(Me.grpAreaSet)
        Me.tabMenuArea.Controls.Add(Me.grpDisplay)
        Me.tabMenuArea.Controls.Add(Me.grpLineSelect)
        Me.tabMenuArea.Controls.Add(Me.chkFixScanWidth)
        Me.tabMenuArea.Controls.Add(Me.figsetArea)
        Me.tabMenuArea.Controls.Add(Me.btnCancel)
        Me.tabMenuArea.Controls.Add(Me.btnOK)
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
        Me.lblWarningMessage2.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblWarningMessage2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblWarningMessage2.ForeColor = System.Drawing.Color.Red
        Me.lblWarningMessage2.Location = New System.Drawing.Point(23, 640)
        Me.lblWarningMessage2.Name = "lblWarningMessage2"
        Me.lblWarningMessage2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWarningMessage2.RefreshWindow = Nothing
        Me.lblWarningMessage2.Size = New System.Drawing.Size(274, 13)
        Me.lblWarningMessage2.StopChangeEvent = True
        Me.lblWarningMessage2.TabIndex = 13
        Me.lblWarningMessage2.Text = "分割数を100以下に設定してください。"
        Me.lblWarningMessage2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblWarningMessage2.TextIdent = "WarningMessage2"
        Me.lblWarningMessage2.TransparentBackground = True
        Me.lblWarningMessage2.UnitNo = -1
        '
        'lblWarningMessage1
        '
        Me.lblWarningMessage1.DataIdent = ""
        Me.lblWarningMessage1.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblWarningMessage1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblWarningMessage1.ForeColor = System.Drawing.Color.Red
        Me.lblWarningMessage1.Location = New System.Drawing.Point(23, 621)
        Me.lblWarningMessage1.Name = "lblWarningMessage1"
        Me.lblWarningMessage1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWarningMessage1.RefreshWindow = Nothing
        Me.lblWarningMessage1.Size = New System.Drawing.Size(200, 14)
        Me.lblWarningMessage1.StopChangeEvent = True
        Me.lblWarningMessage1.TabIndex = 12
        Me.lblWarningMessage1.Text = "設定が正しくありません。"
        Me.lblWarningMessage1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblWarningMessage1.TextIdent = "WarningMessage1"
        Me.lblWarningMessage1.TransparentBackground = True
        Me.lblWarningMessage1.UnitNo = -1
        '
        'grpFilterSetting
        '
        Me.grpFilterSetting.Controls.Add(Me.valScanWidth)
        Me.grpFilterSetting.Controls.Add(Me.lblScanWidth)
        Me.grpFilterSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFilterSetting.FrameWidth = 2
        Me.grpFilterSetting.Location = New System.Drawing.Point(23, 550)
        Me.grpFilterSetting.Name = "grpFilterSetting"
        Me.grpFilterSetting.Size = New System.Drawing.Size(319, 65)
        Me.grpFilterSetting.TabIndex = 14
        Me.grpFilterSetting.TextIdent = "FILTER"
        Me.grpFilterSetting.TitleColor = System.Drawing.Color.Black
        Me.grpFilterSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpFilterSetting.TitleText = "計測前処理設定"
        Me.grpFilterSetting.TransparentBackground = False
        '
        'valScanWidth
        '
        Me.valScanWidth.AdjustMode = FZ_CustomControl.ARRAYSTYLE.AT_ALL
        Me.valScanWidth.DataIdent = "scanWidth0"
        Me.valScanWidth.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.valScanWidth.DecimalDigits = 0
        Me.valScanWidth.Interval = NormalForm.SMAX
        Me.valScanWidth.Location = New System.Drawing.Point(144, 25)
        Me.valScanWidth.MaxValue = 200
        Me.valScanWidth.MinValue = 0
        Me.valScanWidth.Name = "valScanWidth"
        Me.valScanWidth.PushChange = 1
        Me.valScanWidth.PushMargin = 500
        Me.valScanWidth.RefreshWindow = Me.imgMain
        Me.valScanWidth.Size = New System.Drawing.Size(158, 25)
        Me.valScanWidth.StopChangeEvent = True
        Me.valScanWidth.TabIndex = 7
        Me.valScanWidth.Text = "ValueSetControl2"
        Me.valScanWidth.TextIdent = ""
        Me.valScanWidth.TransparentBackground = True
        Me.valScanWidth.UnitNo = -1
        Me.valScanWidth.Value = CType(5, Long)
        '
        'imgMain
        '
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.CurrentCursorState = FZ_CustomControl.CursorState.CS_NORMAL
        Me.imgMain.DrawColor = System.Drawing.Color.Green
        Me.imgMain.DrawWidth = 2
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
        Me.imgMain.subNo = 0
        Me.imgMain.TabIndex = 0
        Me.imgMain.throughDisp = False
        Me.imgMain.TransparentBackground = True
        Me.imgMain.unitNo = -1
        Me.imgMain.ZoomPosX = 0
        Me.imgMain.ZoomPosY = 0
        Me.imgMain.ZoomRate = 100
        '
        'lblScanWidth
        '
        Me.lblScanWidth.DataIdent = ""
        Me.lblScanWidth.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblScanWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblScanWidth.Location = New System.Drawing.Point(11, 30)
        Me.lblScanWidth.Name = "lblScanWidth"
        Me.lblScanWidth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblScanWidth.RefreshWindow = Nothing
        Me.lblScanWidth.Size = New System.Drawing.Size(123, 19)
        Me.lblScanWidth.StopChangeEvent = True
        Me.lblScanWidth.TabIndex = 9
        Me.lblScanWidth.Text = "領域幅 : "
        Me.lblScanWidth.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblScanWidth.TextIdent = "SCANWIDTH"
        Me.lblScanWidth.TransparentBackground = True
        Me.lblScanWidth.UnitNo = -1
        '
        'grpAreaSet
        '
        Me.grpAreaSet.Controls.Add(Me.lblScanLine)
        Me.grpAreaSet.Controls.Add(Me.valScanLine)
        Me.grpAreaSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpAreaSet.FrameWidth = 2
        Me.grpAreaSet.Location = New System.Drawing.Point(23, 483)
        Me.grpAreaSet.Name = "grpAreaSet"
        Me.grpAreaSet.Size = New System.Drawing.Size(319, 65)
        Me.grpAreaSet.TabIndex = 15
        Me.grpAreaSet.TextIdent = "AREADEVIDE"
        Me.grpAreaSet.TitleColor = System.Drawing.Color.Black
        Me.grpAreaSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpAreaSet.TitleText = "エッジ計測"
        Me.grpAreaSet.TransparentBackground = False
        '
        'lblScanLine
        '
        Me.lblScanLine.DataIdent = ""
        Me.lblScanLine.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblScanLine.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblScanLine.Location = New System.Drawing.Point(11, 30)
        Me.lblScanLine.Name = "lblScanLine"
        Me.lblScanLine.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblScanLine.RefreshWindow = Nothing
        Me.lblScanLine.Size = New System.Drawing.Size(123, 19)
        Me.lblScanLine.StopChangeEvent = True
        Me.lblScanLine.TabIndex = 8
        Me.lblScanLine.Text = "領域分割数 : "
        Me.lblScanLine.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblScanLine.TextIdent = "SCANLINES"
        Me.lblScanLine.TransparentBackground = True
        Me.lblScanLine.UnitNo = -1
        '
        'valScanLine
        '
        Me.valScanLine.AdjustMode = FZ_CustomControl.ARRAYSTYLE.AT_ALL
        Me.valScanLine.DataIdent = "scanLines0"
        Me.valScanLine.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.valScanLine.DecimalDigits = 0
        Me.valScanLine.Interval = NormalForm.SMAX
        Me.valScanLine.Location = New System.Drawing.Point(144, 25)
        Me.valScanLine.MaxValue = 4000
        Me.valScanLine.MinValue = 1
        Me.valScanLine.Name = "valScanLine"
        Me.valScanLine.PushChange = 1
        Me.valScanLine.PushMargin = 500
        Me.valScanLine.RefreshWindow = Me.imgMain
        Me.valScanLine.Size = New System.Drawing.Size(158, 25)
        Me.valScanLine.StopChangeEvent = True
        Me.valScanLine.TabIndex = 6
        Me.valScanLine.Text = "ValueSetControl1"
        Me.valScanLine.TextIdent = ""
        Me.valScanLine.TransparentBackground = True
        Me.valScanLine.UnitNo = -1
        Me.valScanLine.Value = CType(5, Long)
        '
        'grpDisplay
        '
        Me.grpDisplay.Controls.Add(Me.chkTransImage)
        Me.grpDisplay.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDisplay.FrameWidth = 2
        Me.grpDisplay.Location = New System.Drawing.Point(760, 528)
        Me.grpDisplay.Name = "grpDisplay"
        Me.grpDisplay.Size = New System.Drawing.Size(224, 60)
        Me.grpDisplay.TabIndex = 16
        Me.grpDisplay.TextIdent = "DisplaySetting"
        Me.grpDisplay.TitleColor = System.Drawing.Color.Black
        Me.grpDisplay.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDisplay.TitleText = "表示設定"
        Me.grpDisplay.TransparentBackground = True
        '
        'chkTransImage
        '
        Me.chkTransImage.DataIdent = "transImage"
        Me.chkTransImage.DataType = FZ_CustomControl.DATATYPE.TYPE_BOOL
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
        'grpLineSelect
        '
        Me.grpLineSelect.Controls.Add(Me.rdoLine0)
        Me.grpLineSelect.Controls.Add(Me.chkSettingShare)
        Me.grpLineSelect.Controls.Add(Me.rdoLine1)
        Me.grpLineSelect.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLineSelect.FrameWidth = 2
        Me.grpLineSelect.Location = New System.Drawing.Point(13, 11)
        Me.grpLineSelect.Name = "grpLineSelect"
        Me.grpLineSelect.Size = New System.Drawing.Size(341, 54)
        Me.grpLineSelect.TabIndex = 17
        Me.grpLineSelect.TextIdent = "FIGSELECT"
        Me.grpLineSelect.TitleColor = System.Drawing.Color.Black
        Me.grpLineSelect.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpLineSelect.TitleText = "図形選択"
        Me.grpLineSelect.TransparentBackground = False
        '
        'rdoLine0
        '
        Me.rdoLine0.Checked = True
        Me.rdoLine0.DataIdent = "lineNo"
        Me.rdoLine0.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.rdoLine0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoLine0.Location = New System.Drawing.Point(16, 24)
        Me.rdoLine0.Name = "rdoLine0"
        Me.rdoLine0.RefreshWindow = Me.imgMain
        Me.rdoLine0.Size = New System.Drawing.Size(69, 21)
        Me.rdoLine0.TabIndex = 17
        Me.rdoLine0.Text = "直線0"
        Me.rdoLine0.TextIdent = "LINE0"
        Me.rdoLine0.TransparentBackground = True
        Me.rdoLine0.UnitNo = -1
        Me.rdoLine0.Value = 0
        '
        'chkSettingShare
        '
        Me.chkSettingShare.Checked = True
        Me.chkSettingShare.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSettingShare.DataIdent = "shareSetting"
        Me.chkSettingShare.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.chkSettingShare.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkSettingShare.Location = New System.Drawing.Point(191, 24)
        Me.chkSettingShare.Name = "chkSettingShare"
        Me.chkSettingShare.RefreshWindow = Nothing
        Me.chkSettingShare.Size = New System.Drawing.Size(124, 21)
        Me.chkSettingShare.TabIndex = 7
        Me.chkSettingShare.Text = "設定共通化"
        Me.chkSettingShare.TextIdent = "SHARESETTING"
        Me.chkSettingShare.UnitNo = -1
        Me.chkSettingShare.ValueOff = 0
        Me.chkSettingShare.ValueOn = 1
        Me.chkSettingShare.Visible = False
        '
        'rdoLine1
        '
        Me.rdoLine1.DataIdent = "lineNo"
        Me.rdoLine1.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.rdoLine1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoLine1.Location = New System.Drawing.Point(103, 24)
        Me.rdoLine1.Name = "rdoLine1"
        Me.rdoLine1.RefreshWindow = Me.imgMain
        Me.rdoLine1.Size = New System.Drawing.Size(84, 21)
        Me.rdoLine1.TabIndex = 18
        Me.rdoLine1.Text = "直線1"
        Me.rdoLine1.TextIdent = "LINE1"
        Me.rdoLine1.TransparentBackground = True
        Me.rdoLine1.UnitNo = -1
        Me.rdoLine1.Value = 1
        '
        'chkFixScanWidth
        '
        Me.chkFixScanWidth.DataIdent = "separateType0"
        Me.chkFixScanWidth.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.chkFixScanWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkFixScanWidth.Location = New System.Drawing.Point(24, 464)
        Me.chkFixScanWidth.Name = "chkFixScanWidth"
        Me.chkFixScanWidth.RefreshWindow = Nothing
        Me.chkFixScanWidth.Size = New System.Drawing.Size(124, 21)
        Me.chkFixScanWidth.TabIndex = 11
        Me.chkFixScanWidth.Text = "領域分割数固定"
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
        Me.figsetArea.CircleMode = FZ_CustomControl.CircleMode.CM_NORMAL
        Me.figsetArea.DataIdent = "areaFigure"
        Me.figsetArea.DataIdentNum_Figure = 0
        Me.figsetArea.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.figsetArea.DeleteDisable = True
        Me.figsetArea.ExclusionMode = True
        Me.figsetArea.FigureKind = FZ_CustomControl.FIGURE_KIND.KIND_NONE
        Me.figsetArea.FigureMax = 1
        Me.figsetArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.figsetArea.ImageWindow = Me.imgMain
        Me.figsetArea.LineArrowMode = True
        Me.figsetArea.Location = New System.Drawing.Point(23, 68)
        Me.figsetArea.Name = "figsetArea"
        Me.figsetArea.NotOnlyFigureEnabled = False
        Me.figsetArea.OrNotEnabled = False
        Me.figsetArea.RefreshWindow = Me.imgMain
        Me.figsetArea.SelectedIndex = -1
        Me.figsetArea.Size = New System.Drawing.Size(320, 420)
        Me.figsetArea.StopChangeEvent = True
        Me.figsetArea.TabIndex = 9
        Me.figsetArea.Text = "FigureSetControl1"
        Me.figsetArea.TextIdent = ""
        Me.figsetArea.TransparentBackground = True
        Me.figsetArea.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.BS_THREE
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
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
        Me.btnCancel.TextIdent = "Cancel"
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.BS_THREE
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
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
        Me.btnOK.TextIdent = "OK"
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
        Me.grpEdgeColor.Location = New System.Drawing.Point(13, 75)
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
        Me.chkSpec.DataIdent = "colorSpecification0"
        Me.chkSpec.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.chkSpec.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkSpec.Location = New System.Drawing.Point(9, 31)
        Me.chkSpec.Name = "chkSpec"
        Me.chkSpec.RefreshWindow = Nothing
        Me.chkSpec.Size = New System.Drawing.Size(274, 21)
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
        Me.lblEdgeColorMode.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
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
        Me.rdoOut.DataIdent = "detectionMode0"
        Me.rdoOut.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.rdoOut.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoOut.Location = New System.Drawing.Point(147, 6)
        Me.rdoOut.Name = "rdoOut"
        Me.rdoOut.RefreshWindow = Nothing
        Me.rdoOut.Size = New System.Drawing.Size(120, 21)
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
        Me.rdoIN.DataIdent = "detectionMode0"
        Me.rdoIN.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.rdoIN.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoIN.Location = New System.Drawing.Point(19, 6)
        Me.rdoIN.Name = "rdoIN"
        Me.rdoIN.RefreshWindow = Nothing
        Me.rdoIN.Size = New System.Drawing.Size(122, 21)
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
        Me.colsetEdge.DataIdent_B = "colorB0"
        Me.colsetEdge.DataIdent_G = "colorG0"
        Me.colsetEdge.DataIdent_GB = "colorDevB0"
        Me.colsetEdge.DataIdent_GG = "colorDevG0"
        Me.colsetEdge.DataIdent_GR = "colorDevR0"
        Me.colsetEdge.DataIdent_R = "colorR0"
        Me.colsetEdge.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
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
        Me.tabMenuStdPos.Controls.Add(Me.chkOutPutCoordinate)
        Me.tabMenuStdPos.Controls.Add(Me.grpOutPutValue)
        Me.tabMenuStdPos.Controls.Add(Me.grpRefUnit)
        Me.tabMenuStdPos.Controls.Add(Me.grpRefType)
        Me.tabMenuStdPos.Controls.Add(Me.btnSetStdPos)
        Me.tabMenuStdPos.Controls.Add(Me.grpStandard)
        Me.tabMenuStdPos.Location = New System.Drawing.Point(4, 23)
        Me.tabMenuStdPos.Name = "tabMenuStdPos"
        Me.tabMenuStdPos.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenuStdPos.TabIndex = 2
        Me.tabMenuStdPos.Text = "基準位置"
        '
        'chkOutPutCoordinate
        '
        Me.chkOutPutCoordinate.DataIdent = "beforeScrollRefMode"
        Me.chkOutPutCoordinate.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.chkOutPutCoordinate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkOutPutCoordinate.Location = New System.Drawing.Point(22, 418)
        Me.chkOutPutCoordinate.Name = "chkOutPutCoordinate"
        Me.chkOutPutCoordinate.RefreshWindow = Nothing
        Me.chkOutPutCoordinate.Size = New System.Drawing.Size(23, 18)
        Me.chkOutPutCoordinate.TabIndex = 87
        Me.chkOutPutCoordinate.TextIdent = ""
        Me.chkOutPutCoordinate.UnitNo = -1
        Me.chkOutPutCoordinate.ValueOff = 0
        Me.chkOutPutCoordinate.ValueOn = 1
        '
        'grpOutPutValue
        '
        Me.grpOutPutValue.Controls.Add(Me.lblOutPutValueY)
        Me.grpOutPutValue.Controls.Add(Me.lblOutPutValueX)
        Me.grpOutPutValue.Controls.Add(Me.lblY)
        Me.grpOutPutValue.Controls.Add(Me.lblX)
        Me.grpOutPutValue.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpOutPutValue.FrameWidth = 2
        Me.grpOutPutValue.Location = New System.Drawing.Point(13, 416)
        Me.grpOutPutValue.Name = "grpOutPutValue"
        Me.grpOutPutValue.Size = New System.Drawing.Size(345, 89)
        Me.grpOutPutValue.TabIndex = 88
        Me.grpOutPutValue.TextIdent = "MeasData"
        Me.grpOutPutValue.TitleColor = System.Drawing.Color.Black
        Me.grpOutPutValue.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpOutPutValue.TitleText = "    位置ずれ修正前の座標を使用する"
        Me.grpOutPutValue.TransparentBackground = False
        '
        'lblOutPutValueY
        '
        Me.lblOutPutValueY.DataIdent = ""
        Me.lblOutPutValueY.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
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
        Me.lblOutPutValueX.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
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
        Me.lblY.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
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
        Me.lblX.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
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
        Me.grpRefUnit.Location = New System.Drawing.Point(13, 92)
        Me.grpRefUnit.Name = "grpRefUnit"
        Me.grpRefUnit.Size = New System.Drawing.Size(341, 62)
        Me.grpRefUnit.TabIndex = 89
        Me.grpRefUnit.TextIdent = "RefUnit"
        Me.grpRefUnit.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpRefUnit.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpRefUnit.TitleText = "参照ユニット"
        Me.grpRefUnit.TransparentBackground = False
        '
        'ucbRefUnit
        '
        Me.ucbRefUnit.DataIdent = "refUnitNo"
        Me.ucbRefUnit.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.ucbRefUnit.FilterCategories = Nothing
        Me.ucbRefUnit.FilterCategory = FZ_CustomControl.UnitCategory.None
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
        'grpRefType
        '
        Me.grpRefType.Controls.Add(Me.rdoRefUnitType)
        Me.grpRefType.Controls.Add(Me.rdoRefDirectType)
        Me.grpRefType.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpRefType.FrameWidth = 2
        Me.grpRefType.Location = New System.Drawing.Point(13, 15)
        Me.grpRefType.Name = "grpRefType"
        Me.grpRefType.Size = New System.Drawing.Size(341, 60)
        Me.grpRefType.TabIndex = 90
        Me.grpRefType.TextIdent = "SetType"
        Me.grpRefType.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpRefType.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpRefType.TitleText = "指定方法"
        Me.grpRefType.TransparentBackground = False
        '
        'rdoRefUnitType
        '
        Me.rdoRefUnitType.DataIdent = "refSettingType"
        Me.rdoRefUnitType.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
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
        Me.rdoRefDirectType.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.rdoRefDirectType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoRefDirectType.Location = New System.Drawing.Point(15, 26)
        Me.rdoRefDirectType.Name = "rdoRefDirectType"
        Me.rdoRefDirectType.RefreshWindow = Me.imgMain
        Me.rdoRefDirectType.Size = New System.Drawing.Size(125, 21)
        Me.rdoRefDirectType.TabIndex = 0
        Me.rdoRefDirectType.TabStop = True
        Me.rdoRefDirectType.Text = "直接指定"
        Me.rdoRefDirectType.TextIdent = "DirectSet"
        Me.rdoRefDirectType.TransparentBackground = True
        Me.rdoRefDirectType.UnitNo = -1
        Me.rdoRefDirectType.Value = 0
        '
        'btnSetStdPos
        '
        Me.btnSetStdPos.BorderColor = System.Drawing.Color.Empty
        Me.btnSetStdPos.ButtonStyle = FZ_CustomControl.ButtonStyle.BS_THREE
        Me.btnSetStdPos.DataIdent = "measureReference"
        Me.btnSetStdPos.DataType = FZ_CustomControl.DATATYPE.TYPE_BOOL
        Me.btnSetStdPos.DropDownMenu = Nothing
        Me.btnSetStdPos.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnSetStdPos.Icon = Nothing
        Me.btnSetStdPos.IconDisabled = Nothing
        Me.btnSetStdPos.ImageDisabled = Nothing
        Me.btnSetStdPos.ImageEnabledOFF = Nothing
        Me.btnSetStdPos.ImageEnabledON = Nothing
        Me.btnSetStdPos.Location = New System.Drawing.Point(241, 247)
        Me.btnSetStdPos.Name = "btnSetStdPos"
        Me.btnSetStdPos.RefreshWindow = Nothing
        Me.btnSetStdPos.Size = New System.Drawing.Size(94, 24)
        Me.btnSetStdPos.StopChangeEvent = True
        Me.btnSetStdPos.TabIndex = 12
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
        Me.grpStandard.Location = New System.Drawing.Point(13, 92)
        Me.grpStandard.Name = "grpStandard"
        Me.grpStandard.Size = New System.Drawing.Size(341, 138)
        Me.grpStandard.TabIndex = 91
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
        Me.stdReferencePos.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.stdReferencePos.DecimalDigits = 4
        Me.stdReferencePos.ImageWindow = Me.imgMain
        Me.stdReferencePos.Interval = NormalForm.SMAX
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
        Me.tabMenuParaC.Controls.Add(Me.grpNoiseCansel)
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
        'grpNoiseCansel
        '
        Me.grpNoiseCansel.Controls.Add(Me.chkCompMode)
        Me.grpNoiseCansel.Controls.Add(Me.lblNoiseCancel)
        Me.grpNoiseCansel.Controls.Add(Me.valBrusacInlierDist)
        Me.grpNoiseCansel.Controls.Add(Me.valFncRata)
        Me.grpNoiseCansel.Controls.Add(Me.lblBrusacInlierDist)
        Me.grpNoiseCansel.Controls.Add(Me.lblFncRata)
        Me.grpNoiseCansel.Controls.Add(Me.rdoNoiseCutFNC)
        Me.grpNoiseCansel.Controls.Add(Me.rdoNoiseCutOFF)
        Me.grpNoiseCansel.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpNoiseCansel.FrameWidth = 2
        Me.grpNoiseCansel.Location = New System.Drawing.Point(13, 549)
        Me.grpNoiseCansel.Name = "grpNoiseCansel"
        Me.grpNoiseCansel.Size = New System.Drawing.Size(341, 103)
        Me.grpNoiseCansel.TabIndex = 0
        Me.grpNoiseCansel.TextIdent = "approximateLine"
        Me.grpNoiseCansel.TitleColor = System.Drawing.Color.Black
        Me.grpNoiseCansel.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpNoiseCansel.TitleText = "近似直線作成時ノイズ除去"
        Me.grpNoiseCansel.TransparentBackground = False
        '
        'chkCompMode
        '
        Me.chkCompMode.DataIdent = "compMode"
        Me.chkCompMode.DataType = FZ_CustomControl.DATATYPE.TYPE_BOOL
        Me.chkCompMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkCompMode.Location = New System.Drawing.Point(126, 45)
        Me.chkCompMode.Name = "chkCompMode"
        Me.chkCompMode.RefreshWindow = Nothing
        Me.chkCompMode.Size = New System.Drawing.Size(210, 23)
        Me.chkCompMode.TabIndex = 53
        Me.chkCompMode.Text = "互換性モード(Ver5.73以前)"
        Me.chkCompMode.TextIdent = "CompMode"
        Me.chkCompMode.UnitNo = -1
        Me.chkCompMode.ValueOff = 0
        Me.chkCompMode.ValueOn = 1
        '
        'lblNoiseCancel
        '
        Me.lblNoiseCancel.DataIdent = ""
        Me.lblNoiseCancel.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblNoiseCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblNoiseCancel.Location = New System.Drawing.Point(5, 24)
        Me.lblNoiseCancel.Name = "lblNoiseCancel"
        Me.lblNoiseCancel.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblNoiseCancel.RefreshWindow = Nothing
        Me.lblNoiseCancel.Size = New System.Drawing.Size(136, 15)
        Me.lblNoiseCancel.StopChangeEvent = True
        Me.lblNoiseCancel.TabIndex = 50
        Me.lblNoiseCancel.Text = "ノイズ点除去 :"
        Me.lblNoiseCancel.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblNoiseCancel.TextIdent = "NoiseCancel"
        Me.lblNoiseCancel.TransparentBackground = True
        Me.lblNoiseCancel.UnitNo = -1
        '
        'valBrusacInlierDist
        '
        Me.valBrusacInlierDist.AdjustMode = FZ_CustomControl.ARRAYSTYLE.AT_ALL
        Me.valBrusacInlierDist.DataIdent = "inlierDist"
        Me.valBrusacInlierDist.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.valBrusacInlierDist.DecimalDigits = 0
        Me.valBrusacInlierDist.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.valBrusacInlierDist.Interval = NormalForm.SUBNO_COMMON
        Me.valBrusacInlierDist.Location = New System.Drawing.Point(178, 69)
        Me.valBrusacInlierDist.MaxValue = 10000
        Me.valBrusacInlierDist.MinValue = 0
        Me.valBrusacInlierDist.Name = "valBrusacInlierDist"
        Me.valBrusacInlierDist.PushChange = 1
        Me.valBrusacInlierDist.PushMargin = 50000
        Me.valBrusacInlierDist.RefreshWindow = Nothing
        Me.valBrusacInlierDist.Size = New System.Drawing.Size(149, 25)
        Me.valBrusacInlierDist.StopChangeEvent = True
        Me.valBrusacInlierDist.TabIndex = 42
        Me.valBrusacInlierDist.Text = "ValueSetControl1"
        Me.valBrusacInlierDist.TextIdent = ""
        Me.valBrusacInlierDist.TransparentBackground = True
        Me.valBrusacInlierDist.UnitNo = -1
        Me.valBrusacInlierDist.Value = CType(50, Long)
        '
        'valFncRata
        '
        Me.valFncRata.AdjustMode = FZ_CustomControl.ARRAYSTYLE.AT_ALL
        Me.valFncRata.DataIdent = "fncRate"
        Me.valFncRata.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.valFncRata.DecimalDigits = 0
        Me.valFncRata.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.valFncRata.Interval = NormalForm.SMAX
        Me.valFncRata.Location = New System.Drawing.Point(178, 69)
        Me.valFncRata.MaxValue = 100
        Me.valFncRata.MinValue = 0
        Me.valFncRata.Name = "valFncRata"
        Me.valFncRata.PushChange = 1
        Me.valFncRata.PushMargin = 500
        Me.valFncRata.RefreshWindow = Me.imgMain
        Me.valFncRata.Size = New System.Drawing.Size(149, 25)
        Me.valFncRata.StopChangeEvent = True
        Me.valFncRata.TabIndex = 42
        Me.valFncRata.Text = "ValueSetControl1"
        Me.valFncRata.TextIdent = ""
        Me.valFncRata.TransparentBackground = True
        Me.valFncRata.UnitNo = -1
        Me.valFncRata.Value = CType(50, Long)
        '
        'lblBrusacInlierDist
        '
        Me.lblBrusacInlierDist.DataIdent = ""
        Me.lblBrusacInlierDist.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblBrusacInlierDist.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblBrusacInlierDist.Location = New System.Drawing.Point(9, 75)
        Me.lblBrusacInlierDist.Name = "lblBrusacInlierDist"
        Me.lblBrusacInlierDist.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBrusacInlierDist.RefreshWindow = Nothing
        Me.lblBrusacInlierDist.Size = New System.Drawing.Size(168, 21)
        Me.lblBrusacInlierDist.StopChangeEvent = True
        Me.lblBrusacInlierDist.TabIndex = 40
        Me.lblBrusacInlierDist.Text = "判定距離(pix)："
        Me.lblBrusacInlierDist.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBrusacInlierDist.TextIdent = "BscDist"
        Me.lblBrusacInlierDist.TransparentBackground = True
        Me.lblBrusacInlierDist.UnitNo = -1
        '
        'lblFncRata
        '
        Me.lblFncRata.DataIdent = ""
        Me.lblFncRata.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblFncRata.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFncRata.Location = New System.Drawing.Point(9, 75)
        Me.lblFncRata.Name = "lblFncRata"
        Me.lblFncRata.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFncRata.RefreshWindow = Nothing
        Me.lblFncRata.Size = New System.Drawing.Size(168, 21)
        Me.lblFncRata.StopChangeEvent = True
        Me.lblFncRata.TabIndex = 40
        Me.lblFncRata.Text = "抽出率："
        Me.lblFncRata.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFncRata.TextIdent = "FncRate"
        Me.lblFncRata.TransparentBackground = True
        Me.lblFncRata.UnitNo = -1
        '
        'rdoNoiseCutFNC
        '
        Me.rdoNoiseCutFNC.Checked = True
        Me.rdoNoiseCutFNC.DataIdent = "noisePointCut"
        Me.rdoNoiseCutFNC.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.rdoNoiseCutFNC.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoNoiseCutFNC.Location = New System.Drawing.Point(237, 18)
        Me.rdoNoiseCutFNC.Name = "rdoNoiseCutFNC"
        Me.rdoNoiseCutFNC.RefreshWindow = Nothing
        Me.rdoNoiseCutFNC.Size = New System.Drawing.Size(90, 25)
        Me.rdoNoiseCutFNC.TabIndex = 21
        Me.rdoNoiseCutFNC.Text = "する"
        Me.rdoNoiseCutFNC.TextIdent = "Fnc"
        Me.rdoNoiseCutFNC.TransparentBackground = True
        Me.rdoNoiseCutFNC.UnitNo = -1
        Me.rdoNoiseCutFNC.Value = 1
        '
        'rdoNoiseCutOFF
        '
        Me.rdoNoiseCutOFF.Checked = True
        Me.rdoNoiseCutOFF.DataIdent = "noisePointCut"
        Me.rdoNoiseCutOFF.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.rdoNoiseCutOFF.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoNoiseCutOFF.Location = New System.Drawing.Point(143, 18)
        Me.rdoNoiseCutOFF.Name = "rdoNoiseCutOFF"
        Me.rdoNoiseCutOFF.RefreshWindow = Nothing
        Me.rdoNoiseCutOFF.Size = New System.Drawing.Size(90, 25)
        Me.rdoNoiseCutOFF.TabIndex = 20
        Me.rdoNoiseCutOFF.Text = "しない"
        Me.rdoNoiseCutOFF.TextIdent = "NoiseCancleNot"
        Me.rdoNoiseCutOFF.TransparentBackground = True
        Me.rdoNoiseCutOFF.UnitNo = -1
        Me.rdoNoiseCutOFF.Value = 0
        '
        'grpDispArea
        '
        Me.grpDispArea.Controls.Add(Me.chkAreaEnabled)
        Me.grpDispArea.Controls.Add(Me.lblAreaNo)
        Me.grpDispArea.Controls.Add(Me.valAreaNo)
        Me.grpDispArea.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispArea.FrameWidth = 2
        Me.grpDispArea.Location = New System.Drawing.Point(13, 67)
        Me.grpDispArea.Name = "grpDispArea"
        Me.grpDispArea.Size = New System.Drawing.Size(341, 72)
        Me.grpDispArea.TabIndex = 1
        Me.grpDispArea.TextIdent = "DisplayArea"
        Me.grpDispArea.TitleColor = System.Drawing.Color.Black
        Me.grpDispArea.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDispArea.TitleText = "表示領域"
        Me.grpDispArea.TransparentBackground = False
        '
        'chkAreaEnabled
        '
        Me.chkAreaEnabled.DataIdent = "SetAreaEnabled0"
        Me.chkAreaEnabled.DataType = FZ_CustomControl.DATATYPE.TYPE_BOOL
        Me.chkAreaEnabled.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkAreaEnabled.Location = New System.Drawing.Point(184, 46)
        Me.chkAreaEnabled.Name = "chkAreaEnabled"
        Me.chkAreaEnabled.RefreshWindow = Nothing
        Me.chkAreaEnabled.Size = New System.Drawing.Size(145, 21)
        Me.chkAreaEnabled.TabIndex = 51
        Me.chkAreaEnabled.Text = "領域有効"
        Me.chkAreaEnabled.TextIdent = "ENABLED"
        Me.chkAreaEnabled.UnitNo = -1
        Me.chkAreaEnabled.ValueOff = 0
        Me.chkAreaEnabled.ValueOn = 1
        '
        'lblAreaNo
        '
        Me.lblAreaNo.DataIdent = ""
        Me.lblAreaNo.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblAreaNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAreaNo.Location = New System.Drawing.Point(11, 23)
        Me.lblAreaNo.Name = "lblAreaNo"
        Me.lblAreaNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAreaNo.RefreshWindow = Nothing
        Me.lblAreaNo.Size = New System.Drawing.Size(164, 21)
        Me.lblAreaNo.StopChangeEvent = True
        Me.lblAreaNo.TabIndex = 49
        Me.lblAreaNo.Text = "領域番号 : "
        Me.lblAreaNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAreaNo.TextIdent = "DisplayAreaNo"
        Me.lblAreaNo.TransparentBackground = True
        Me.lblAreaNo.UnitNo = -1
        '
        'valAreaNo
        '
        Me.valAreaNo.AdjustMode = FZ_CustomControl.ARRAYSTYLE.AT_ALL
        Me.valAreaNo.DataIdent = "displayRegion0"
        Me.valAreaNo.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.valAreaNo.DecimalDigits = 0
        Me.valAreaNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.valAreaNo.Interval = NormalForm.SMAX
        Me.valAreaNo.Location = New System.Drawing.Point(184, 19)
        Me.valAreaNo.MaxValue = 3999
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
        Me.valAreaNo.Value = CType(0, Long)
        '
        'grpNoise
        '
        Me.grpNoise.Controls.Add(Me.sldFilterStrength)
        Me.grpNoise.Controls.Add(Me.picNoise)
        Me.grpNoise.Controls.Add(Me.lblNoiseWidth)
        Me.grpNoise.Controls.Add(Me.sldNoiseLevel)
        Me.grpNoise.Controls.Add(Me.valNoiseWidth)
        Me.grpNoise.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpNoise.FrameWidth = 2
        Me.grpNoise.Location = New System.Drawing.Point(13, 409)
        Me.grpNoise.Name = "grpNoise"
        Me.grpNoise.Size = New System.Drawing.Size(341, 139)
        Me.grpNoise.TabIndex = 2
        Me.grpNoise.TextIdent = "Noiseremoval"
        Me.grpNoise.TitleColor = System.Drawing.Color.Black
        Me.grpNoise.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpNoise.TitleText = "ノイズ除去"
        Me.grpNoise.TransparentBackground = False
        '
        'sldFilterStrength
        '
        Me.sldFilterStrength.DataIdent = "filterStrength"
        Me.sldFilterStrength.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.sldFilterStrength.DecimalDigits = 0
        Me.sldFilterStrength.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldFilterStrength.Interval = NormalForm.SMAX
        Me.sldFilterStrength.LargeChange = 10
        Me.sldFilterStrength.Location = New System.Drawing.Point(5, 90)
        Me.sldFilterStrength.MaxValue = 100
        Me.sldFilterStrength.Measurement = 0
        Me.sldFilterStrength.MinValue = 0
        Me.sldFilterStrength.Name = "sldFilterStrength"
        Me.sldFilterStrength.PushMargin = 500
        Me.sldFilterStrength.RefreshWindow = Me.imgMain
        Me.sldFilterStrength.Size = New System.Drawing.Size(330, 45)
        Me.sldFilterStrength.SliderStyle = FZ_CustomControl.ARRAYSTYLE.AT_ALL
        Me.sldFilterStrength.SmallChange = 1
        Me.sldFilterStrength.StopChangeEvent = True
        Me.sldFilterStrength.TabIndex = 50
        Me.sldFilterStrength.TabStop = False
        Me.sldFilterStrength.Text = "SliderSet3"
        Me.sldFilterStrength.TextIdent = "FilterStrength"
        Me.sldFilterStrength.TickFrequency = 20
        Me.sldFilterStrength.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldFilterStrength.Title = "ファルタ強度 : "
        Me.sldFilterStrength.TrackBarOnly = False
        Me.sldFilterStrength.TransparentBackground = True
        Me.sldFilterStrength.UnitNo = -1
        '
        'picNoise
        '
        Me.picNoise.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.picNoise.Location = New System.Drawing.Point(13, 45)
        Me.picNoise.Name = "picNoise"
        Me.picNoise.Size = New System.Drawing.Size(57, 4)
        Me.picNoise.TabIndex = 51
        Me.picNoise.TabStop = False
        '
        'lblNoiseWidth
        '
        Me.lblNoiseWidth.DataIdent = ""
        Me.lblNoiseWidth.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblNoiseWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblNoiseWidth.Location = New System.Drawing.Point(5, 68)
        Me.lblNoiseWidth.Name = "lblNoiseWidth"
        Me.lblNoiseWidth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblNoiseWidth.RefreshWindow = Nothing
        Me.lblNoiseWidth.Size = New System.Drawing.Size(143, 14)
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
        Me.sldNoiseLevel.DataIdent = "noiseLevel0"
        Me.sldNoiseLevel.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.sldNoiseLevel.DecimalDigits = 0
        Me.sldNoiseLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldNoiseLevel.Interval = NormalForm.SMAX
        Me.sldNoiseLevel.LargeChange = 10
        Me.sldNoiseLevel.Location = New System.Drawing.Point(5, 19)
        Me.sldNoiseLevel.MaxValue = 442
        Me.sldNoiseLevel.Measurement = 0
        Me.sldNoiseLevel.MinValue = 0
        Me.sldNoiseLevel.Name = "sldNoiseLevel"
        Me.sldNoiseLevel.PushMargin = 500
        Me.sldNoiseLevel.RefreshWindow = Me.imgMain
        Me.sldNoiseLevel.Size = New System.Drawing.Size(330, 45)
        Me.sldNoiseLevel.SliderStyle = FZ_CustomControl.ARRAYSTYLE.AT_ALL
        Me.sldNoiseLevel.SmallChange = 1
        Me.sldNoiseLevel.StopChangeEvent = True
        Me.sldNoiseLevel.TabIndex = 3
        Me.sldNoiseLevel.TabStop = False
        Me.sldNoiseLevel.Text = "SliderSet3"
        Me.sldNoiseLevel.TextIdent = "NoiseLevel"
        Me.sldNoiseLevel.TickFrequency = 50
        Me.sldNoiseLevel.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldNoiseLevel.Title = "ノイズ閾値 : "
        Me.sldNoiseLevel.TrackBarOnly = False
        Me.sldNoiseLevel.TransparentBackground = True
        Me.sldNoiseLevel.UnitNo = -1
        '
        'valNoiseWidth
        '
        Me.valNoiseWidth.AdjustMode = FZ_CustomControl.ARRAYSTYLE.AT_ALL
        Me.valNoiseWidth.DataIdent = "noiseWidth0"
        Me.valNoiseWidth.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.valNoiseWidth.DecimalDigits = 0
        Me.valNoiseWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.valNoiseWidth.Interval = NormalForm.SMAX
        Me.valNoiseWidth.Location = New System.Drawing.Point(187, 64)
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
        Me.valNoiseWidth.Value = CType(0, Long)
        '
        'grpParameter
        '
        Me.grpParameter.Controls.Add(Me.lblColorLevel)
        Me.grpParameter.Controls.Add(Me.grpColorDif)
        Me.grpParameter.Controls.Add(Me.sldColorLevel)
        Me.grpParameter.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpParameter.FrameWidth = 2
        Me.grpParameter.Location = New System.Drawing.Point(13, 141)
        Me.grpParameter.Name = "grpParameter"
        Me.grpParameter.Size = New System.Drawing.Size(341, 263)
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
        Me.lblColorLevel.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblColorLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblColorLevel.Location = New System.Drawing.Point(11, 201)
        Me.lblColorLevel.Name = "lblColorLevel"
        Me.lblColorLevel.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblColorLevel.RefreshWindow = Nothing
        Me.lblColorLevel.Size = New System.Drawing.Size(148, 14)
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
        Me.grpColorDif.Controls.Add(Me.lblUpper)
        Me.grpColorDif.Controls.Add(Me.numEdgeNo)
        Me.grpColorDif.Controls.Add(Me.limEdgeLevel)
        Me.grpColorDif.Controls.Add(Me.lblLower)
        Me.grpColorDif.Controls.Add(Me.picEdge)
        Me.grpColorDif.Controls.Add(Me.sldEdgeLevel)
        Me.grpColorDif.Controls.Add(Me.lblEdgeLevel)
        Me.grpColorDif.Controls.Add(Me.lblEdgeNo)
        Me.grpColorDif.Controls.Add(Me.rdoZet)
        Me.grpColorDif.Controls.Add(Me.rdoSou)
        Me.grpColorDif.FrameColor = System.Drawing.SystemColors.Control
        Me.grpColorDif.FrameWidth = 0
        Me.grpColorDif.Location = New System.Drawing.Point(5, 18)
        Me.grpColorDif.Name = "grpColorDif"
        Me.grpColorDif.Size = New System.Drawing.Size(330, 185)
        Me.grpColorDif.TabIndex = 13
        Me.grpColorDif.TextIdent = ""
        Me.grpColorDif.TitleColor = System.Drawing.Color.Black
        Me.grpColorDif.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 8.0!)
        Me.grpColorDif.TitleText = ""
        Me.grpColorDif.TransparentBackground = True
        '
        'lblUpper
        '
        Me.lblUpper.DataIdent = ""
        Me.lblUpper.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblUpper.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblUpper.Location = New System.Drawing.Point(4, 127)
        Me.lblUpper.Name = "lblUpper"
        Me.lblUpper.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUpper.RefreshWindow = Nothing
        Me.lblUpper.Size = New System.Drawing.Size(96, 20)
        Me.lblUpper.StopChangeEvent = True
        Me.lblUpper.TabIndex = 66
        Me.lblUpper.Text = "エッジ上限："
        Me.lblUpper.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUpper.TextIdent = "EdgeUpper"
        Me.lblUpper.TransparentBackground = True
        Me.lblUpper.UnitNo = -1
        '
        'numEdgeNo
        '
        Me.numEdgeNo.AdjustMode = FZ_CustomControl.ARRAYSTYLE.AT_ALL
        Me.numEdgeNo.DataIdent = "edgeNo0"
        Me.numEdgeNo.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.numEdgeNo.DecimalDigits = 0
        Me.numEdgeNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numEdgeNo.Interval = NormalForm.SMAX
        Me.numEdgeNo.Location = New System.Drawing.Point(174, 2)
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
        Me.numEdgeNo.Value = CType(0, Long)
        '
        'limEdgeLevel
        '
        Me.limEdgeLevel.ArrayMode = FZ_CustomControl.ARRAYSTYLE.AT_ALL
        Me.limEdgeLevel.DataIdent = ""
        Me.limEdgeLevel.DataIdentLow = ""
        Me.limEdgeLevel.DataIdentUpp = ""
        Me.limEdgeLevel.DataType = FZ_CustomControl.DATATYPE.TYPE_BOOL
        Me.limEdgeLevel.DecimalDigits = 0
        Me.limEdgeLevel.Interval = NormalForm.SMAX
        Me.limEdgeLevel.LargeChange = 10
        Me.limEdgeLevel.Location = New System.Drawing.Point(NormalForm.SMAX, 99)
        Me.limEdgeLevel.LowValue = 0
        Me.limEdgeLevel.MaxValue = 255
        Me.limEdgeLevel.MinValue = 0
        Me.limEdgeLevel.Name = "limEdgeLevel"
        Me.limEdgeLevel.PushMargin = 500
        Me.limEdgeLevel.RefreshWindow = Me.imgMain
        Me.limEdgeLevel.Size = New System.Drawing.Size(225, 80)
        Me.limEdgeLevel.SliderPosReverse = False
        Me.limEdgeLevel.SliderStyle = FZ_CustomControl.ARRAYSTYLE.AT_ALL
        Me.limEdgeLevel.SmallChange = 1
        Me.limEdgeLevel.StopChangeEvent = True
        Me.limEdgeLevel.TabIndex = 65
        Me.limEdgeLevel.Text = "LimitSlider2"
        Me.limEdgeLevel.TextIdent = ""
        Me.limEdgeLevel.TickFrequency = 25
        Me.limEdgeLevel.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.limEdgeLevel.TransparentBackground = True
        Me.limEdgeLevel.UnitNo = -1
        Me.limEdgeLevel.UppValue = 255
        '
        'lblLower
        '
        Me.lblLower.DataIdent = ""
        Me.lblLower.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblLower.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLower.Location = New System.Drawing.Point(4, 156)
        Me.lblLower.Name = "lblLower"
        Me.lblLower.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLower.RefreshWindow = Nothing
        Me.lblLower.Size = New System.Drawing.Size(90, 23)
        Me.lblLower.StopChangeEvent = True
        Me.lblLower.TabIndex = 64
        Me.lblLower.Text = "エッジ下限："
        Me.lblLower.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLower.TextIdent = "EdgeLower"
        Me.lblLower.TransparentBackground = True
        Me.lblLower.UnitNo = -1
        '
        'picEdge
        '
        Me.picEdge.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.picEdge.Location = New System.Drawing.Point(NormalForm.SMAX, 37)
        Me.picEdge.Name = "picEdge"
        Me.picEdge.Size = New System.Drawing.Size(57, 4)
        Me.picEdge.TabIndex = 67
        Me.picEdge.TabStop = False
        '
        'sldEdgeLevel
        '
        Me.sldEdgeLevel.DataIdent = "edgeLevel"
        Me.sldEdgeLevel.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.sldEdgeLevel.DecimalDigits = 0
        Me.sldEdgeLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldEdgeLevel.Interval = NormalForm.SMAX
        Me.sldEdgeLevel.LargeChange = 10
        Me.sldEdgeLevel.Location = New System.Drawing.Point(4, 102)
        Me.sldEdgeLevel.MaxValue = 100
        Me.sldEdgeLevel.Measurement = 0
        Me.sldEdgeLevel.MinValue = 0
        Me.sldEdgeLevel.Name = "sldEdgeLevel"
        Me.sldEdgeLevel.PushMargin = 500
        Me.sldEdgeLevel.RefreshWindow = Me.imgMain
        Me.sldEdgeLevel.Size = New System.Drawing.Size(320, 45)
        Me.sldEdgeLevel.SliderStyle = FZ_CustomControl.ARRAYSTYLE.AT_ALL
        Me.sldEdgeLevel.SmallChange = 1
        Me.sldEdgeLevel.StopChangeEvent = True
        Me.sldEdgeLevel.TabIndex = 63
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
        'lblEdgeLevel
        '
        Me.lblEdgeLevel.DataIdent = ""
        Me.lblEdgeLevel.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblEdgeLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblEdgeLevel.Location = New System.Drawing.Point(4, 32)
        Me.lblEdgeLevel.Name = "lblEdgeLevel"
        Me.lblEdgeLevel.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblEdgeLevel.RefreshWindow = Nothing
        Me.lblEdgeLevel.Size = New System.Drawing.Size(NormalForm.SMAX, 16)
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
        Me.lblEdgeNo.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblEdgeNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblEdgeNo.Location = New System.Drawing.Point(4, 7)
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
        Me.rdoZet.DataIdent = "edgeLevelKind0"
        Me.rdoZet.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.rdoZet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoZet.Location = New System.Drawing.Point(21, 75)
        Me.rdoZet.Name = "rdoZet"
        Me.rdoZet.RefreshWindow = Me.imgMain
        Me.rdoZet.Size = New System.Drawing.Size(287, 21)
        Me.rdoZet.TabIndex = 17
        Me.rdoZet.Text = "色差の値(最大442)で計測"
        Me.rdoZet.TextIdent = "Max442Meassure"
        Me.rdoZet.TransparentBackground = True
        Me.rdoZet.UnitNo = -1
        Me.rdoZet.Value = 1
        '
        'rdoSou
        '
        Me.rdoSou.Checked = True
        Me.rdoSou.DataIdent = "edgeLevelKind0"
        Me.rdoSou.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.rdoSou.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoSou.Location = New System.Drawing.Point(21, 52)
        Me.rdoSou.Name = "rdoSou"
        Me.rdoSou.RefreshWindow = Me.imgMain
        Me.rdoSou.Size = New System.Drawing.Size(310, 21)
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
        Me.sldColorLevel.DataIdent = "colorLevel0"
        Me.sldColorLevel.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.sldColorLevel.DecimalDigits = 0
        Me.sldColorLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldColorLevel.Interval = NormalForm.SMAX
        Me.sldColorLevel.LargeChange = 10
        Me.sldColorLevel.Location = New System.Drawing.Point(16, 215)
        Me.sldColorLevel.MaxValue = 442
        Me.sldColorLevel.Measurement = 0
        Me.sldColorLevel.MinValue = 0
        Me.sldColorLevel.Name = "sldColorLevel"
        Me.sldColorLevel.PushMargin = 500
        Me.sldColorLevel.RefreshWindow = Me.imgMain
        Me.sldColorLevel.Size = New System.Drawing.Size(312, 45)
        Me.sldColorLevel.SliderStyle = FZ_CustomControl.ARRAYSTYLE.AT_ALL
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
        Me.tabMenuParaM.TabIndex = 4
        Me.tabMenuParaM.Tag = "MONO"
        Me.tabMenuParaM.Text = "計測パラメータ(モノクロ)"
        '
        'grpParameterM
        '
        Me.grpParameterM.Controls.Add(Me.grpDiff)
        Me.grpParameterM.Controls.Add(Me.grpProj)
        Me.grpParameterM.Controls.Add(Me.gprMeasureType)
        Me.grpParameterM.Controls.Add(Me.lblDetectMode)
        Me.grpParameterM.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpParameterM.FrameWidth = 2
        Me.grpParameterM.Location = New System.Drawing.Point(13, 138)
        Me.grpParameterM.Name = "grpParameterM"
        Me.grpParameterM.Size = New System.Drawing.Size(341, 303)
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
        Me.grpDiff.Location = New System.Drawing.Point(5, 58)
        Me.grpDiff.Name = "grpDiff"
        Me.grpDiff.Size = New System.Drawing.Size(326, 24)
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
        Me.rdoMonoDetectMode3.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.rdoMonoDetectMode3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMonoDetectMode3.Location = New System.Drawing.Point(15, 3)
        Me.rdoMonoDetectMode3.Name = "rdoMonoDetectMode3"
        Me.rdoMonoDetectMode3.RefreshWindow = Me.imgMain
        Me.rdoMonoDetectMode3.Size = New System.Drawing.Size(97, 25)
        Me.rdoMonoDetectMode3.TabIndex = 57
        Me.rdoMonoDetectMode3.Text = "絶対値"
        Me.rdoMonoDetectMode3.TextIdent = "Absolute"
        Me.rdoMonoDetectMode3.TransparentBackground = True
        Me.rdoMonoDetectMode3.UnitNo = -1
        Me.rdoMonoDetectMode3.Value = 0
        '
        'rdoMonoDetectMode4
        '
        Me.rdoMonoDetectMode4.DataIdent = "diffDetectMode"
        Me.rdoMonoDetectMode4.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.rdoMonoDetectMode4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMonoDetectMode4.Location = New System.Drawing.Point(117, 3)
        Me.rdoMonoDetectMode4.Name = "rdoMonoDetectMode4"
        Me.rdoMonoDetectMode4.RefreshWindow = Me.imgMain
        Me.rdoMonoDetectMode4.Size = New System.Drawing.Size(102, 25)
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
        Me.rdoMonoDetectMode5.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.rdoMonoDetectMode5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMonoDetectMode5.Location = New System.Drawing.Point(221, 3)
        Me.rdoMonoDetectMode5.Name = "rdoMonoDetectMode5"
        Me.rdoMonoDetectMode5.RefreshWindow = Me.imgMain
        Me.rdoMonoDetectMode5.Size = New System.Drawing.Size(104, 25)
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
        Me.grpProj.Location = New System.Drawing.Point(5, 58)
        Me.grpProj.Name = "grpProj"
        Me.grpProj.Size = New System.Drawing.Size(326, 24)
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
        Me.rdoLightDark.DataIdent = "monoDetectMode0"
        Me.rdoLightDark.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.rdoLightDark.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoLightDark.Location = New System.Drawing.Point(117, 3)
        Me.rdoLightDark.Name = "rdoLightDark"
        Me.rdoLightDark.RefreshWindow = Me.imgMain
        Me.rdoLightDark.Size = New System.Drawing.Size(104, 25)
        Me.rdoLightDark.TabIndex = 19
        Me.rdoLightDark.Text = "Light→Dark"
        Me.rdoLightDark.TextIdent = "lightdark"
        Me.rdoLightDark.TransparentBackground = True
        Me.rdoLightDark.UnitNo = -1
        Me.rdoLightDark.Value = 0
        '
        'rdoDarkLight
        '
        Me.rdoDarkLight.Checked = True
        Me.rdoDarkLight.DataIdent = "monoDetectMode0"
        Me.rdoDarkLight.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.rdoDarkLight.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDarkLight.Location = New System.Drawing.Point(221, 3)
        Me.rdoDarkLight.Name = "rdoDarkLight"
        Me.rdoDarkLight.RefreshWindow = Me.imgMain
        Me.rdoDarkLight.Size = New System.Drawing.Size(102, 25)
        Me.rdoDarkLight.TabIndex = 20
        Me.rdoDarkLight.Text = "Dark→Light"
        Me.rdoDarkLight.TextIdent = "darklight"
        Me.rdoDarkLight.TransparentBackground = True
        Me.rdoDarkLight.UnitNo = -1
        Me.rdoDarkLight.Value = 1
        '
        'gprMeasureType
        '
        Me.gprMeasureType.Controls.Add(Me.rdoDiff)
        Me.gprMeasureType.Controls.Add(Me.rdoProj)
        Me.gprMeasureType.Controls.Add(Me.lblMeasureMode)
        Me.gprMeasureType.FrameColor = System.Drawing.Color.RoyalBlue
        Me.gprMeasureType.FrameWidth = 0
        Me.gprMeasureType.Location = New System.Drawing.Point(5, 16)
        Me.gprMeasureType.Name = "gprMeasureType"
        Me.gprMeasureType.Size = New System.Drawing.Size(333, 28)
        Me.gprMeasureType.TabIndex = 2
        Me.gprMeasureType.TextIdent = ""
        Me.gprMeasureType.TitleColor = System.Drawing.Color.Black
        Me.gprMeasureType.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.gprMeasureType.TitleText = ""
        Me.gprMeasureType.TransparentBackground = False
        '
        'rdoDiff
        '
        Me.rdoDiff.Checked = True
        Me.rdoDiff.DataIdent = "measureType0"
        Me.rdoDiff.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.rdoDiff.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDiff.Location = New System.Drawing.Point(221, 2)
        Me.rdoDiff.Name = "rdoDiff"
        Me.rdoDiff.RefreshWindow = Me.imgMain
        Me.rdoDiff.Size = New System.Drawing.Size(101, 25)
        Me.rdoDiff.TabIndex = 57
        Me.rdoDiff.Text = "Derivation"
        Me.rdoDiff.TextIdent = "derivation"
        Me.rdoDiff.TransparentBackground = True
        Me.rdoDiff.UnitNo = -1
        Me.rdoDiff.Value = 1
        '
        'rdoProj
        '
        Me.rdoProj.Checked = True
        Me.rdoProj.DataIdent = "measureType0"
        Me.rdoProj.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.rdoProj.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoProj.Location = New System.Drawing.Point(117, 2)
        Me.rdoProj.Name = "rdoProj"
        Me.rdoProj.RefreshWindow = Me.imgMain
        Me.rdoProj.Size = New System.Drawing.Size(104, 25)
        Me.rdoProj.TabIndex = 56
        Me.rdoProj.Text = "Projection"
        Me.rdoProj.TextIdent = "projection"
        Me.rdoProj.TransparentBackground = True
        Me.rdoProj.UnitNo = -1
        Me.rdoProj.Value = 0
        '
        'lblMeasureMode
        '
        Me.lblMeasureMode.DataIdent = ""
        Me.lblMeasureMode.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblMeasureMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeasureMode.Location = New System.Drawing.Point(4, 8)
        Me.lblMeasureMode.Name = "lblMeasureMode"
        Me.lblMeasureMode.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasureMode.RefreshWindow = Nothing
        Me.lblMeasureMode.Size = New System.Drawing.Size(256, 14)
        Me.lblMeasureMode.StopChangeEvent = True
        Me.lblMeasureMode.TabIndex = 55
        Me.lblMeasureMode.Text = "Measure type :"
        Me.lblMeasureMode.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasureMode.TextIdent = "MeasureType"
        Me.lblMeasureMode.TransparentBackground = True
        Me.lblMeasureMode.UnitNo = -1
        '
        'lblDetectMode
        '
        Me.lblDetectMode.DataIdent = ""
        Me.lblDetectMode.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblDetectMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDetectMode.Location = New System.Drawing.Point(9, 44)
        Me.lblDetectMode.Name = "lblDetectMode"
        Me.lblDetectMode.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDetectMode.RefreshWindow = Nothing
        Me.lblDetectMode.Size = New System.Drawing.Size(256, 14)
        Me.lblDetectMode.StopChangeEvent = True
        Me.lblDetectMode.TabIndex = 8
        Me.lblDetectMode.Text = "Density change :"
        Me.lblDetectMode.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDetectMode.TextIdent = "DensityChg"
        Me.lblDetectMode.TransparentBackground = True
        Me.lblDetectMode.UnitNo = -1
        '
        'tabMenuJudge
        '
        Me.tabMenuJudge.Controls.Add(Me.btnMeasure)
        Me.tabMenuJudge.Controls.Add(Me.lblMeasureMsg)
        Me.tabMenuJudge.Controls.Add(Me.grpJudge)
        Me.tabMenuJudge.Location = New System.Drawing.Point(4, 23)
        Me.tabMenuJudge.Name = "tabMenuJudge"
        Me.tabMenuJudge.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenuJudge.TabIndex = 5
        Me.tabMenuJudge.Text = "判定条件"
        '
        'btnMeasure
        '
        Me.btnMeasure.BorderColor = System.Drawing.Color.Empty
        Me.btnMeasure.ButtonStyle = FZ_CustomControl.ButtonStyle.BS_THREE
        Me.btnMeasure.DataIdent = "autoMeasure"
        Me.btnMeasure.DataType = FZ_CustomControl.DATATYPE.TYPE_BOOL
        Me.btnMeasure.DropDownMenu = Nothing
        Me.btnMeasure.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMeasure.Icon = Nothing
        Me.btnMeasure.IconDisabled = Nothing
        Me.btnMeasure.ImageDisabled = Nothing
        Me.btnMeasure.ImageEnabledOFF = Nothing
        Me.btnMeasure.ImageEnabledON = Nothing
        Me.btnMeasure.Location = New System.Drawing.Point(264, 15)
        Me.btnMeasure.Name = "btnMeasure"
        Me.btnMeasure.RefreshWindow = Nothing
        Me.btnMeasure.Size = New System.Drawing.Size(78, 21)
        Me.btnMeasure.StopChangeEvent = True
        Me.btnMeasure.TabIndex = 7
        Me.btnMeasure.Text = "計測"
        Me.btnMeasure.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMeasure.TextIdent = "Measure"
        Me.btnMeasure.TransparentBackground = False
        Me.btnMeasure.UnitNo = -1
        '
        'lblMeasureMsg
        '
        Me.lblMeasureMsg.DataIdent = ""
        Me.lblMeasureMsg.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblMeasureMsg.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeasureMsg.Location = New System.Drawing.Point(13, 20)
        Me.lblMeasureMsg.Name = "lblMeasureMsg"
        Me.lblMeasureMsg.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasureMsg.RefreshWindow = Nothing
        Me.lblMeasureMsg.Size = New System.Drawing.Size(245, 22)
        Me.lblMeasureMsg.StopChangeEvent = True
        Me.lblMeasureMsg.TabIndex = 6
        Me.lblMeasureMsg.Text = "この処理項目をテスト計測する"
        Me.lblMeasureMsg.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasureMsg.TextIdent = "MeasureMsg"
        Me.lblMeasureMsg.TransparentBackground = True
        Me.lblMeasureMsg.UnitNo = -1
        '
        'grpJudge
        '
        Me.grpJudge.Controls.Add(Me.lblMeasLostPoint1)
        Me.grpJudge.Controls.Add(Me.lblLostPoint1)
        Me.grpJudge.Controls.Add(Me.limLostPoint1)
        Me.grpJudge.Controls.Add(Me.lblMeasLostPoint0)
        Me.grpJudge.Controls.Add(Me.lblLostPoint0)
        Me.grpJudge.Controls.Add(Me.limLostPoint0)
        Me.grpJudge.Controls.Add(Me.lblMeasCrossAngle)
        Me.grpJudge.Controls.Add(Me.lblCrossAngle)
        Me.grpJudge.Controls.Add(Me.limCrossAngle)
        Me.grpJudge.Controls.Add(Me.lblMeasCrossY)
        Me.grpJudge.Controls.Add(Me.lblCrossY)
        Me.grpJudge.Controls.Add(Me.limCrossY)
        Me.grpJudge.Controls.Add(Me.lblMeasCrossX)
        Me.grpJudge.Controls.Add(Me.lblCrossX)
        Me.grpJudge.Controls.Add(Me.limCrossX)
        Me.grpJudge.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudge.FrameWidth = 2
        Me.grpJudge.Location = New System.Drawing.Point(13, 45)
        Me.grpJudge.Name = "grpJudge"
        Me.grpJudge.Size = New System.Drawing.Size(341, 280)
        Me.grpJudge.TabIndex = 8
        Me.grpJudge.TextIdent = "JudgementPara"
        Me.grpJudge.TitleColor = System.Drawing.Color.Black
        Me.grpJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpJudge.TitleText = "判定条件"
        Me.grpJudge.TransparentBackground = False
        '
        'lblMeasLostPoint1
        '
        Me.lblMeasLostPoint1.DataIdent = ""
        Me.lblMeasLostPoint1.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblMeasLostPoint1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeasLostPoint1.Location = New System.Drawing.Point(200, 225)
        Me.lblMeasLostPoint1.Name = "lblMeasLostPoint1"
        Me.lblMeasLostPoint1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasLostPoint1.RefreshWindow = Nothing
        Me.lblMeasLostPoint1.Size = New System.Drawing.Size(120, 17)
        Me.lblMeasLostPoint1.StopChangeEvent = True
        Me.lblMeasLostPoint1.TabIndex = 32
        Me.lblMeasLostPoint1.Text = "0"
        Me.lblMeasLostPoint1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasLostPoint1.TextIdent = ""
        Me.lblMeasLostPoint1.TransparentBackground = True
        Me.lblMeasLostPoint1.UnitNo = -1
        '
        'lblLostPoint1
        '
        Me.lblLostPoint1.DataIdent = ""
        Me.lblLostPoint1.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblLostPoint1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLostPoint1.Location = New System.Drawing.Point(17, 225)
        Me.lblLostPoint1.Name = "lblLostPoint1"
        Me.lblLostPoint1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLostPoint1.RefreshWindow = Nothing
        Me.lblLostPoint1.Size = New System.Drawing.Size(175, 17)
        Me.lblLostPoint1.StopChangeEvent = True
        Me.lblLostPoint1.TabIndex = 31
        Me.lblLostPoint1.Text = "非検出点数(直線1) : "
        Me.lblLostPoint1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLostPoint1.TextIdent = "LostPoint1"
        Me.lblLostPoint1.TransparentBackground = True
        Me.lblLostPoint1.UnitNo = -1
        '
        'limLostPoint1
        '
        Me.limLostPoint1.ArrayMode = FZ_CustomControl.ARRAYSTYLE.AT_ALL
        Me.limLostPoint1.DataIdent = ""
        Me.limLostPoint1.DataIdentLow = "lowerLostPoint1"
        Me.limLostPoint1.DataIdentUpp = "upperLostPoint1"
        Me.limLostPoint1.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.limLostPoint1.DecimalDigits = 0
        Me.limLostPoint1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limLostPoint1.Location = New System.Drawing.Point(50, 245)
        Me.limLostPoint1.LowValue = 0
        Me.limLostPoint1.MaxValue = 4000
        Me.limLostPoint1.MinValue = 0
        Me.limLostPoint1.Name = "limLostPoint1"
        Me.limLostPoint1.RefreshWindow = Nothing
        Me.limLostPoint1.Size = New System.Drawing.Size(275, 20)
        Me.limLostPoint1.StopChangeEvent = True
        Me.limLostPoint1.TabIndex = 30
        Me.limLostPoint1.Text = "LimitBox11"
        Me.limLostPoint1.TextIdent = ""
        Me.limLostPoint1.TransparentBackground = True
        Me.limLostPoint1.UnitNo = -1
        Me.limLostPoint1.UppValue = 4000
        '
        'lblMeasLostPoint0
        '
        Me.lblMeasLostPoint0.DataIdent = ""
        Me.lblMeasLostPoint0.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblMeasLostPoint0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeasLostPoint0.Location = New System.Drawing.Point(200, 175)
        Me.lblMeasLostPoint0.Name = "lblMeasLostPoint0"
        Me.lblMeasLostPoint0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasLostPoint0.RefreshWindow = Nothing
        Me.lblMeasLostPoint0.Size = New System.Drawing.Size(120, 17)
        Me.lblMeasLostPoint0.StopChangeEvent = True
        Me.lblMeasLostPoint0.TabIndex = 29
        Me.lblMeasLostPoint0.Text = "0"
        Me.lblMeasLostPoint0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasLostPoint0.TextIdent = ""
        Me.lblMeasLostPoint0.TransparentBackground = True
        Me.lblMeasLostPoint0.UnitNo = -1
        '
        'lblLostPoint0
        '
        Me.lblLostPoint0.DataIdent = ""
        Me.lblLostPoint0.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblLostPoint0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLostPoint0.Location = New System.Drawing.Point(17, 175)
        Me.lblLostPoint0.Name = "lblLostPoint0"
        Me.lblLostPoint0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLostPoint0.RefreshWindow = Nothing
        Me.lblLostPoint0.Size = New System.Drawing.Size(175, 17)
        Me.lblLostPoint0.StopChangeEvent = True
        Me.lblLostPoint0.TabIndex = 28
        Me.lblLostPoint0.Text = "非検出点数(直線0) : "
        Me.lblLostPoint0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLostPoint0.TextIdent = "LostPoint0"
        Me.lblLostPoint0.TransparentBackground = True
        Me.lblLostPoint0.UnitNo = -1
        '
        'limLostPoint0
        '
        Me.limLostPoint0.ArrayMode = FZ_CustomControl.ARRAYSTYLE.AT_ALL
        Me.limLostPoint0.DataIdent = ""
        Me.limLostPoint0.DataIdentLow = "lowerLostPoint0"
        Me.limLostPoint0.DataIdentUpp = "upperLostPoint0"
        Me.limLostPoint0.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.limLostPoint0.DecimalDigits = 0
        Me.limLostPoint0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limLostPoint0.Location = New System.Drawing.Point(50, 195)
        Me.limLostPoint0.LowValue = 0
        Me.limLostPoint0.MaxValue = 4000
        Me.limLostPoint0.MinValue = 0
        Me.limLostPoint0.Name = "limLostPoint0"
        Me.limLostPoint0.RefreshWindow = Nothing
        Me.limLostPoint0.Size = New System.Drawing.Size(275, 20)
        Me.limLostPoint0.StopChangeEvent = True
        Me.limLostPoint0.TabIndex = 27
        Me.limLostPoint0.Text = "LimitBox9"
        Me.limLostPoint0.TextIdent = ""
        Me.limLostPoint0.TransparentBackground = True
        Me.limLostPoint0.UnitNo = -1
        Me.limLostPoint0.UppValue = 4000
        '
        'lblMeasCrossAngle
        '
        Me.lblMeasCrossAngle.DataIdent = ""
        Me.lblMeasCrossAngle.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblMeasCrossAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeasCrossAngle.Location = New System.Drawing.Point(200, 125)
        Me.lblMeasCrossAngle.Name = "lblMeasCrossAngle"
        Me.lblMeasCrossAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasCrossAngle.RefreshWindow = Nothing
        Me.lblMeasCrossAngle.Size = New System.Drawing.Size(120, 17)
        Me.lblMeasCrossAngle.StopChangeEvent = True
        Me.lblMeasCrossAngle.TabIndex = 26
        Me.lblMeasCrossAngle.Text = "0"
        Me.lblMeasCrossAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasCrossAngle.TextIdent = ""
        Me.lblMeasCrossAngle.TransparentBackground = True
        Me.lblMeasCrossAngle.UnitNo = -1
        '
        'lblCrossAngle
        '
        Me.lblCrossAngle.DataIdent = ""
        Me.lblCrossAngle.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblCrossAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCrossAngle.Location = New System.Drawing.Point(17, 125)
        Me.lblCrossAngle.Name = "lblCrossAngle"
        Me.lblCrossAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCrossAngle.RefreshWindow = Nothing
        Me.lblCrossAngle.Size = New System.Drawing.Size(175, 17)
        Me.lblCrossAngle.StopChangeEvent = True
        Me.lblCrossAngle.TabIndex = 25
        Me.lblCrossAngle.Text = "なす角 : "
        Me.lblCrossAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCrossAngle.TextIdent = "CrossAngle"
        Me.lblCrossAngle.TransparentBackground = True
        Me.lblCrossAngle.UnitNo = -1
        '
        'limCrossAngle
        '
        Me.limCrossAngle.ArrayMode = FZ_CustomControl.ARRAYSTYLE.AT_ALL
        Me.limCrossAngle.DataIdent = ""
        Me.limCrossAngle.DataIdentLow = "lowerCrossAngle"
        Me.limCrossAngle.DataIdentUpp = "upperCrossAngle"
        Me.limCrossAngle.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.limCrossAngle.DecimalDigits = 4
        Me.limCrossAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limCrossAngle.Location = New System.Drawing.Point(50, 145)
        Me.limCrossAngle.LowValue = 0
        Me.limCrossAngle.MaxValue = 180
        Me.limCrossAngle.MinValue = 0
        Me.limCrossAngle.Name = "limCrossAngle"
        Me.limCrossAngle.RefreshWindow = Nothing
        Me.limCrossAngle.Size = New System.Drawing.Size(275, 20)
        Me.limCrossAngle.StopChangeEvent = True
        Me.limCrossAngle.TabIndex = 24
        Me.limCrossAngle.Text = "LimitBox10"
        Me.limCrossAngle.TextIdent = ""
        Me.limCrossAngle.TransparentBackground = True
        Me.limCrossAngle.UnitNo = -1
        Me.limCrossAngle.UppValue = 180
        '
        'lblMeasCrossY
        '
        Me.lblMeasCrossY.DataIdent = ""
        Me.lblMeasCrossY.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblMeasCrossY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeasCrossY.Location = New System.Drawing.Point(200, 75)
        Me.lblMeasCrossY.Name = "lblMeasCrossY"
        Me.lblMeasCrossY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasCrossY.RefreshWindow = Nothing
        Me.lblMeasCrossY.Size = New System.Drawing.Size(120, 17)
        Me.lblMeasCrossY.StopChangeEvent = True
        Me.lblMeasCrossY.TabIndex = 5
        Me.lblMeasCrossY.Text = "0"
        Me.lblMeasCrossY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasCrossY.TextIdent = ""
        Me.lblMeasCrossY.TransparentBackground = True
        Me.lblMeasCrossY.UnitNo = -1
        '
        'lblCrossY
        '
        Me.lblCrossY.DataIdent = ""
        Me.lblCrossY.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblCrossY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCrossY.Location = New System.Drawing.Point(17, 75)
        Me.lblCrossY.Name = "lblCrossY"
        Me.lblCrossY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCrossY.RefreshWindow = Nothing
        Me.lblCrossY.Size = New System.Drawing.Size(175, 17)
        Me.lblCrossY.StopChangeEvent = True
        Me.lblCrossY.TabIndex = 4
        Me.lblCrossY.Text = "交点座標Y : "
        Me.lblCrossY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCrossY.TextIdent = "CrossPosY"
        Me.lblCrossY.TransparentBackground = True
        Me.lblCrossY.UnitNo = -1
        '
        'limCrossY
        '
        Me.limCrossY.ArrayMode = FZ_CustomControl.ARRAYSTYLE.AT_ALL
        Me.limCrossY.DataIdent = ""
        Me.limCrossY.DataIdentLow = "lowerCrossPointY"
        Me.limCrossY.DataIdentUpp = "upperCrossPointY"
        Me.limCrossY.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.limCrossY.DecimalDigits = 4
        Me.limCrossY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limCrossY.Location = New System.Drawing.Point(50, 95)
        Me.limCrossY.LowValue = -99999.999
        Me.limCrossY.MaxValue = 99999.9999
        Me.limCrossY.MinValue = -99999.9999
        Me.limCrossY.Name = "limCrossY"
        Me.limCrossY.RefreshWindow = Nothing
        Me.limCrossY.Size = New System.Drawing.Size(275, 20)
        Me.limCrossY.StopChangeEvent = True
        Me.limCrossY.TabIndex = 3
        Me.limCrossY.Text = "LimitBox2"
        Me.limCrossY.TextIdent = ""
        Me.limCrossY.TransparentBackground = True
        Me.limCrossY.UnitNo = -1
        Me.limCrossY.UppValue = 99999.9999
        '
        'lblMeasCrossX
        '
        Me.lblMeasCrossX.DataIdent = ""
        Me.lblMeasCrossX.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblMeasCrossX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeasCrossX.Location = New System.Drawing.Point(200, 25)
        Me.lblMeasCrossX.Name = "lblMeasCrossX"
        Me.lblMeasCrossX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasCrossX.RefreshWindow = Nothing
        Me.lblMeasCrossX.Size = New System.Drawing.Size(120, 17)
        Me.lblMeasCrossX.StopChangeEvent = True
        Me.lblMeasCrossX.TabIndex = 2
        Me.lblMeasCrossX.Text = "0"
        Me.lblMeasCrossX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasCrossX.TextIdent = ""
        Me.lblMeasCrossX.TransparentBackground = True
        Me.lblMeasCrossX.UnitNo = -1
        '
        'lblCrossX
        '
        Me.lblCrossX.DataIdent = ""
        Me.lblCrossX.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.lblCrossX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCrossX.Location = New System.Drawing.Point(17, 25)
        Me.lblCrossX.Name = "lblCrossX"
        Me.lblCrossX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCrossX.RefreshWindow = Nothing
        Me.lblCrossX.Size = New System.Drawing.Size(175, 17)
        Me.lblCrossX.StopChangeEvent = True
        Me.lblCrossX.TabIndex = 1
        Me.lblCrossX.Text = "交点座標X : "
        Me.lblCrossX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCrossX.TextIdent = "CrossPosX"
        Me.lblCrossX.TransparentBackground = True
        Me.lblCrossX.UnitNo = -1
        '
        'limCrossX
        '
        Me.limCrossX.ArrayMode = FZ_CustomControl.ARRAYSTYLE.AT_ALL
        Me.limCrossX.DataIdent = ""
        Me.limCrossX.DataIdentLow = "lowerCrossPointX"
        Me.limCrossX.DataIdentUpp = "upperCrossPointX"
        Me.limCrossX.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.limCrossX.DecimalDigits = 4
        Me.limCrossX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limCrossX.Location = New System.Drawing.Point(50, 45)
        Me.limCrossX.LowValue = -99999.999
        Me.limCrossX.MaxValue = 99999.9999
        Me.limCrossX.MinValue = -99999.9999
        Me.limCrossX.Name = "limCrossX"
        Me.limCrossX.RefreshWindow = Nothing
        Me.limCrossX.Size = New System.Drawing.Size(275, 20)
        Me.limCrossX.StopChangeEvent = True
        Me.limCrossX.TabIndex = 0
        Me.limCrossX.Text = "LimitBox1"
        Me.limCrossX.TextIdent = ""
        Me.limCrossX.TransparentBackground = True
        Me.limCrossX.UnitNo = -1
        Me.limCrossX.UppValue = 99999.9999
        '
        'tabMenuOutput
        '
        Me.tabMenuOutput.Controls.Add(Me.coorsetOutput)
        Me.tabMenuOutput.Controls.Add(Me.grpTotalJudge)
        Me.tabMenuOutput.Location = New System.Drawing.Point(4, 23)
        Me.tabMenuOutput.Name = "tabMenuOutput"
        Me.tabMenuOutput.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenuOutput.TabIndex = 6
        Me.tabMenuOutput.Text = "出力パラメータ"
        '
        'coorsetOutput
        '
        Me.coorsetOutput.CalibrationMode = FZ_CustomControl.CalibrationMode.bNRM_O
        Me.coorsetOutput.CalibrationModeSupport = False
        Me.coorsetOutput.CoordinateData = FZ_CustomControl.CoordinateData.bNUM_O
        Me.coorsetOutput.DataIdent = ""
        Me.coorsetOutput.DataIdentCalibrationMode = "calibration"
        Me.coorsetOutput.DataIdentPositionMode = "outputCoordinate"
        Me.coorsetOutput.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.coorsetOutput.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.coorsetOutput.ForeColor = System.Drawing.Color.Black
        Me.coorsetOutput.Location = New System.Drawing.Point(13, 15)
        Me.coorsetOutput.Name = "coorsetOutput"
        Me.coorsetOutput.RefreshWindow = Nothing
        Me.coorsetOutput.ScrollMode = FZ_CustomControl.ScrollMode.mNORMAL
        Me.coorsetOutput.ScrollModeSupport = False
        Me.coorsetOutput.Size = New System.Drawing.Size(341, 145)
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
        Me.grpTotalJudge.Location = New System.Drawing.Point(13, 166)
        Me.grpTotalJudge.Name = "grpTotalJudge"
        Me.grpTotalJudge.Size = New System.Drawing.Size(341, 74)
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
        Me.rdoDoNot.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.rdoDoNot.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDoNot.Location = New System.Drawing.Point(199, 34)
        Me.rdoDoNot.Name = "rdoDoNot"
        Me.rdoDoNot.RefreshWindow = Nothing
        Me.rdoDoNot.Size = New System.Drawing.Size(139, 25)
        Me.rdoDoNot.TabIndex = 21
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
        Me.rdoDo.DataType = FZ_CustomControl.DATATYPE.TYPE_LONG
        Me.rdoDo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDo.Location = New System.Drawing.Point(15, 34)
        Me.rdoDo.Name = "rdoDo"
        Me.rdoDo.RefreshWindow = Nothing
        Me.rdoDo.Size = New System.Drawing.Size(80, 25)
        Me.rdoDo.TabIndex = 20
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
        Me.MenuItemTitle.Text = "領域"
        '
        'MenuItemOff
        '
        Me.MenuItemOff.Index = 1
        Me.MenuItemOff.Text = "領域無効"
        '
        'MenuItemOn
        '
        Me.MenuItemOn.Index = 2
        Me.MenuItemOn.Text = "領域有効"
        '
        'imgMainToolStrip
        '
        Me.imgMainToolStrip.DataIdent = ""
        Me.imgMainToolStrip.DataType = FZ_CustomControl.DATATYPE.TYPE_STRING
        Me.imgMainToolStrip.HandMode = False
        Me.imgMainToolStrip.ImageWindow = Me.imgMain
        Me.imgMainToolStrip.Location = New System.Drawing.Point(373, 495)
        Me.imgMainToolStrip.Margin = New System.Windows.Forms.Padding(48, 24, 48, 24)
        Me.imgMainToolStrip.MoveLength = 20
        Me.imgMainToolStrip.MoveMode = False
        Me.imgMainToolStrip.Name = "imgMainToolStrip"
        Me.imgMainToolStrip.RefreshWindow = Nothing
        Me.imgMainToolStrip.Size = New System.Drawing.Size(640, 31)
        Me.imgMainToolStrip.StopChangeEvent = True
        Me.imgMainToolStrip.TabIndex = 18
        Me.imgMainToolStrip.TextIdent = ""
        Me.imgMainToolStrip.ThumbnailVisible = False
        Me.imgMainToolStrip.TransparentBackground = True
        Me.imgMainToolStrip.UnitNo = -1
        Me.imgMainToolStrip.ZoomMax = 16
        Me.imgMainToolStrip.ZoomMin = 0.01
        Me.imgMainToolStrip.ZoomRatio = 0.1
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
        Me.grpFilterSetting.ResumeLayout(False)
        Me.grpAreaSet.ResumeLayout(False)
        Me.grpDisplay.ResumeLayout(False)
        Me.grpLineSelect.ResumeLayout(False)
        Me.tabMenuColor.ResumeLayout(False)
        Me.grpEdgeColor.ResumeLayout(False)
        Me.grpDetection.ResumeLayout(False)
        Me.tabMenuStdPos.ResumeLayout(False)
        Me.grpOutPutValue.ResumeLayout(False)
        Me.grpRefUnit.ResumeLayout(False)
        Me.grpRefType.ResumeLayout(False)
        Me.grpStandard.ResumeLayout(False)
        Me.tabMenuParaC.ResumeLayout(False)
        Me.grpNoiseCansel.ResumeLayout(False)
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
        Me.gprMeasureType.ResumeLayout(False)
        Me.tabMenuJudge.ResumeLayout(False)
        Me.grpJudge.ResumeLayout(False)
        Me.tabMenuOutput.ResumeLayout(False)
        Me.grpTotalJudge.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
