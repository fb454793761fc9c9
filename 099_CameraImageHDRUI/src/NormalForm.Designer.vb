Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.ImageButton1 = New FZ_CustomControl.ImageButton()
        Me.ImageButton2 = New FZ_CustomControl.ImageButton()
        Me.ImageButton3 = New FZ_CustomControl.ImageButton()
        Me.tmrWhiteBalance = New System.Windows.Forms.Timer(Me.components)
        Me.TimerCamParaCheck = New System.Windows.Forms.Timer(Me.components)
        Me.tsbNormal2 = New FZ_CustomControl.TabSwitchButtons()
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
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.grppnlImageSetI = New FZ_CustomControl.GroupPanel()
        Me.GroupPanel9 = New FZ_CustomControl.GroupPanel()
        Me.lblAutoSetting = New FZ_CustomControl.LabelEx()
        Me.btnWhiteAutoSet = New FZ_CustomControl.ImageButton()
        Me.sldBlue = New FZ_CustomControl.SliderSet()
        Me.sldGreen = New FZ_CustomControl.SliderSet()
        Me.sldRed = New FZ_CustomControl.SliderSet()
        Me.grppnlFigureSetI = New FZ_CustomControl.GroupPanel()
        Me.figSetArea = New FZ_CustomControl.FigureSetControl()
        Me.imgMain = New FZ_CustomControl.SetupImageWindow()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.grpLenSet3 = New FZ_CustomControl.GroupPanel()
        Me.lblAreaComment2 = New FZ_CustomControl.LabelEx()
        Me.lblDensityComment2 = New FZ_CustomControl.LabelEx()
        Me.lblDensityComment1 = New FZ_CustomControl.LabelEx()
        Me.lblIrisDensity = New FZ_CustomControl.LabelEx()
        Me.sldDensity = New FZ_CustomControl.SliderSet()
        Me.lblAdjustArea = New FZ_CustomControl.LabelEx()
        Me.lblAreaComment1 = New FZ_CustomControl.LabelEx()
        Me.btnAreaSet = New FZ_CustomControl.ImageButton()
        Me.grppnlImageSetC = New FZ_CustomControl.GroupPanel()
        Me.lbcLineBright = New CameraImageSupport.LineBrightControl()
        Me.ctrlLightSetting = New CameraImageSupport.LightSettingControlFH()
        Me.grpLenSet2 = New FZ_CustomControl.GroupPanel()
        Me.btnAutoSetFocusC = New FZ_CustomControl.ImageButton()
        Me.sldFocus = New FZ_CustomControl.SliderSet()
        Me.btnAutoSetAilisC = New FZ_CustomControl.ImageButton()
        Me.sldAilis = New FZ_CustomControl.SliderSet()
        Me.sldZoom = New FZ_CustomControl.SliderSet()
        Me.grppnlFigureSetC = New FZ_CustomControl.GroupPanel()
        Me.grpLightSelect = New FZ_CustomControl.GroupPanel()
        Me.cmbBoxLightMode = New FZ_CustomControl.ComboBoxEx()
        Me.TabBright = New System.Windows.Forms.TabPage()
        Me.grppnlAdjustBright = New FZ_CustomControl.GroupPanel()
        Me.grpPnlAdjustBright2 = New FZ_CustomControl.GroupPanel()
        Me.LabelEx3 = New FZ_CustomControl.LabelEx()
        Me.LabelEx4 = New FZ_CustomControl.LabelEx()
        Me.btnAdjustArea = New FZ_CustomControl.ImageButton()
        Me.chkViewAdjustImage = New FZ_CustomControl.CheckBoxEx()
        Me.numBrightAverage = New FZ_CustomControl.NumericBox()
        Me.lblBrightAverage = New FZ_CustomControl.LabelEx()
        Me.btnAutoAdjust = New FZ_CustomControl.ImageButton()
        Me.lmtAdjustBright = New FZ_CustomControl.LimitSlider()
        Me.chkBrightAdjust = New FZ_CustomControl.CheckBoxEx()
        Me.LabelEx5 = New FZ_CustomControl.LabelEx()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupPanel1 = New FZ_CustomControl.GroupPanel()
        Me.SliderSet1 = New FZ_CustomControl.SliderSet()
        Me.rdoHDRMode = New FZ_CustomControl.RadioButtonEx()
        Me.rdoHCMode = New FZ_CustomControl.RadioButtonEx()
        Me.grppnlCombineSetting = New FZ_CustomControl.GroupPanel()
        Me.sldGamma = New FZ_CustomControl.SliderSet()
        Me.radCombineGamma = New FZ_CustomControl.RadioButtonEx()
        Me.radCombineLog = New FZ_CustomControl.RadioButtonEx()
        Me.radCombineColor = New FZ_CustomControl.RadioButtonEx()
        Me.LabelEx2 = New FZ_CustomControl.LabelEx()
        Me.grppnlCombineState = New FZ_CustomControl.GroupPanel()
        Me.lblCombineTime = New FZ_CustomControl.LabelEx()
        Me.lblCombineNum = New FZ_CustomControl.LabelEx()
        Me.lblCombineTimeIdent = New FZ_CustomControl.LabelEx()
        Me.lblCombineNumIdent = New FZ_CustomControl.LabelEx()
        Me.grppnlBrightRange = New FZ_CustomControl.GroupPanel()
        Me.chkShutterNum = New FZ_CustomControl.CheckBoxEx()
        Me.valShutterNum = New FZ_CustomControl.ValueSetControl()
        Me.imgHistgram = New FZ_CustomControl.SetupImageWindow()
        Me.btnAutoBright = New FZ_CustomControl.ImageButton()
        Me.pnlHDRMode = New FZ_CustomControl.ImagePanel()
        Me.lblMaxBright = New FZ_CustomControl.LabelEx()
        Me.lblMinBright = New FZ_CustomControl.LabelEx()
        Me.lmtBrightRange = New FZ_CustomControl.LimitSlider()
        Me.lblBrightRange = New FZ_CustomControl.LabelEx()
        Me.pnlHCMode = New FZ_CustomControl.ImagePanel()
        Me.sldHCBrightRange = New FZ_CustomControl.SliderSet()
        Me.sldHCBrightAve = New FZ_CustomControl.SliderSet()
        Me.colSet = New FZ_CustomControl.ColorSetControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip()
        Me.btn1Shot = New System.Windows.Forms.Button()
        Me.btnViewChange = New System.Windows.Forms.Button()
        Me.grpSelectSet = New FZ_CustomControl.GroupPanel()
        Me.cmbCameraNo = New FZ_CustomControl.ComboBoxEx()
        Me.lblCameraNo = New FZ_CustomControl.LabelEx()
        Me.btnHelp = New FZ_CustomControl.ImageButton()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.tcNormal2 = New System.Windows.Forms.TabControl()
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
        Me.LabelEx6 = New FZ_CustomControl.LabelEx()
        Me.LabelEx7 = New FZ_CustomControl.LabelEx()
        Me.grpCameraModelSetFHV = New FZ_CustomControl.GroupPanel()
        Me.lblCameraSerial = New FZ_CustomControl.LabelEx()
        Me.cmbCameraModel = New FZ_CustomControl.ComboBoxEx()
        Me.CameraType = New FZ_CustomControl.LabelEx()
        Me.LabelEx8 = New FZ_CustomControl.LabelEx()
        Me.LabelEx9 = New FZ_CustomControl.LabelEx()
        Me.grpCameraModelSet = New FZ_CustomControl.GroupPanel()
        Me.lblCameraModelSelectWarnMsg = New FZ_CustomControl.LabelEx()
        Me.ctlCameraModelSelect0 = New CameraImageSupport.CameraModelSelectBox()
        Me.CameraModelSelectBox2 = New CameraImageFHV_Support.CameraModelSelectBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.TabPage5.SuspendLayout()
        Me.grpDispImage.SuspendLayout()
        Me.grpCalib.SuspendLayout()
        Me.grpPointSet.SuspendLayout()
        Me.GroupPanel6.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.grppnlImageSetI.SuspendLayout()
        Me.GroupPanel9.SuspendLayout()
        Me.grppnlFigureSetI.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.grpLenSet3.SuspendLayout()
        Me.grppnlImageSetC.SuspendLayout()
        Me.grpLenSet2.SuspendLayout()
        Me.grpLightSelect.SuspendLayout()
        Me.TabBright.SuspendLayout()
        Me.grppnlAdjustBright.SuspendLayout()
        Me.grpPnlAdjustBright2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.grppnlCombineSetting.SuspendLayout()
        Me.grppnlCombineState.SuspendLayout()
        Me.grppnlBrightRange.SuspendLayout()
        Me.pnlHDRMode.SuspendLayout()
        Me.pnlHCMode.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.grpSelectSet.SuspendLayout()
        Me.tcNormal2.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.grpFocusModelSet.SuspendLayout()
        Me.grpLightModelSet.SuspendLayout()
        Me.grpCameraModelSetFHV.SuspendLayout()
        Me.grpCameraModelSet.SuspendLayout()
        Me.SuspendLayout()
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(131, 27)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(141, 20)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.Text = "数値指定"
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(27, 27)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(81, 20)
        Me.RadioButton4.TabIndex = 1
        Me.RadioButton4.Text = "点指定"
        '
        'ImageButton1
        '
        Me.ImageButton1.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton1.ButtonStyle = FZ_CustomControl.ButtonStyle.Default
        Me.ImageButton1.DataIdent = ""
        Me.ImageButton1.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.ImageButton1.DropDownMenu = Nothing
        Me.ImageButton1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ImageButton1.Icon = Nothing
        Me.ImageButton1.IconDisabled = Nothing
        Me.ImageButton1.ImageDisabled = Nothing
        Me.ImageButton1.ImageEnabledOFF = Nothing
        Me.ImageButton1.ImageEnabledON = Nothing
        Me.ImageButton1.Location = New System.Drawing.Point(0, 0)
        Me.ImageButton1.Name = "ImageButton1"
        Me.ImageButton1.RefreshWindow = Nothing
        Me.ImageButton1.Size = New System.Drawing.Size(200, 200)
        Me.ImageButton1.StopChangeEvent = True
        Me.ImageButton1.TabIndex = 0
        Me.ImageButton1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton1.TextIdent = ""
        Me.ImageButton1.TransparentBackground = False
        Me.ImageButton1.UnitNo = -1
        '
        'ImageButton2
        '
        Me.ImageButton2.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton2.ButtonStyle = FZ_CustomControl.ButtonStyle.Default
        Me.ImageButton2.DataIdent = ""
        Me.ImageButton2.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.ImageButton2.DropDownMenu = Nothing
        Me.ImageButton2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ImageButton2.Icon = Nothing
        Me.ImageButton2.IconDisabled = Nothing
        Me.ImageButton2.ImageDisabled = Nothing
        Me.ImageButton2.ImageEnabledOFF = Nothing
        Me.ImageButton2.ImageEnabledON = Nothing
        Me.ImageButton2.Location = New System.Drawing.Point(0, 0)
        Me.ImageButton2.Name = "ImageButton2"
        Me.ImageButton2.RefreshWindow = Nothing
        Me.ImageButton2.Size = New System.Drawing.Size(200, 200)
        Me.ImageButton2.StopChangeEvent = True
        Me.ImageButton2.TabIndex = 0
        Me.ImageButton2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton2.TextIdent = ""
        Me.ImageButton2.TransparentBackground = False
        Me.ImageButton2.UnitNo = -1
        '
        'ImageButton3
        '
        Me.ImageButton3.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton3.ButtonStyle = FZ_CustomControl.ButtonStyle.Default
        Me.ImageButton3.DataIdent = ""
        Me.ImageButton3.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.ImageButton3.DropDownMenu = Nothing
        Me.ImageButton3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ImageButton3.Icon = Nothing
        Me.ImageButton3.IconDisabled = Nothing
        Me.ImageButton3.ImageDisabled = Nothing
        Me.ImageButton3.ImageEnabledOFF = Nothing
        Me.ImageButton3.ImageEnabledON = Nothing
        Me.ImageButton3.Location = New System.Drawing.Point(0, 0)
        Me.ImageButton3.Name = "ImageButton3"
        Me.ImageButton3.RefreshWindow = Nothing
        Me.ImageButton3.Size = New System.Drawing.Size(200, 200)
        Me.ImageButton3.StopChangeEvent = True
        Me.ImageButton3.TabIndex = 0
        Me.ImageButton3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton3.TextIdent = ""
        Me.ImageButton3.TransparentBackground = False
        Me.ImageButton3.UnitNo = -1
        '
        'tsbNormal2
        '
        Me.tsbNormal2.ButtonImageDisabled = CType(resources.GetObject("tsbNormal2.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal2.ButtonImageOFF = CType(resources.GetObject("tsbNormal2.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal2.ButtonImageON = CType(resources.GetObject("tsbNormal2.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tsbNormal2.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal2.Name = "tsbNormal2"
        Me.tsbNormal2.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal2.TabControl = Nothing
        Me.tsbNormal2.TabIndex = 41
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.grpDispImage)
        Me.TabPage5.Controls.Add(Me.grpCalib)
        Me.TabPage5.Controls.Add(Me.grpPointSet)
        Me.TabPage5.Controls.Add(Me.GroupPanel6)
        Me.TabPage5.Location = New System.Drawing.Point(4, 23)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1016, 701)
        Me.TabPage5.TabIndex = 5
        Me.TabPage5.Text = "キャリブレーション"
        '
        'grpDispImage
        '
        Me.grpDispImage.Controls.Add(Me.RadioButton1)
        Me.grpDispImage.Controls.Add(Me.rdoSru)
        Me.grpDispImage.Controls.Add(Me.FileDialog1)
        Me.grpDispImage.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispImage.FrameWidth = 2
        Me.grpDispImage.Location = New System.Drawing.Point(13, 560)
        Me.grpDispImage.Name = "grpDispImage"
        Me.grpDispImage.Size = New System.Drawing.Size(341, 92)
        Me.grpDispImage.TabIndex = 0
        Me.grpDispImage.TextIdent = ""
        Me.grpDispImage.TitleColor = System.Drawing.Color.Black
        Me.grpDispImage.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDispImage.TitleText = "表示"
        Me.grpDispImage.TransparentBackground = False
        '
        'RadioButton1
        '
        Me.RadioButton1.Checked = True
        Me.RadioButton1.DataIdent = ""
        Me.RadioButton1.DataType = FZ_CustomControl.DATATYPE.HEX
        Me.RadioButton1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.RadioButton1.Location = New System.Drawing.Point(201, 29)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.RefreshWindow = Nothing
        Me.RadioButton1.Size = New System.Drawing.Size(96, 22)
        Me.RadioButton1.TabIndex = 31
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "保存画像"
        Me.RadioButton1.TextIdent = ""
        Me.RadioButton1.TransparentBackground = True
        Me.RadioButton1.UnitNo = -1
        Me.RadioButton1.Value = 0
        '
        'rdoSru
        '
        Me.rdoSru.Checked = True
        Me.rdoSru.DataIdent = ""
        Me.rdoSru.DataType = FZ_CustomControl.DATATYPE.HEX
        Me.rdoSru.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoSru.Location = New System.Drawing.Point(51, 29)
        Me.rdoSru.Name = "rdoSru"
        Me.rdoSru.RefreshWindow = Nothing
        Me.rdoSru.Size = New System.Drawing.Size(66, 22)
        Me.rdoSru.TabIndex = 30
        Me.rdoSru.TabStop = True
        Me.rdoSru.Text = "スルー"
        Me.rdoSru.TextIdent = ""
        Me.rdoSru.TransparentBackground = True
        Me.rdoSru.UnitNo = -1
        Me.rdoSru.Value = 0
        '
        'FileDialog1
        '
        Me.FileDialog1.DataIdent = ""
        Me.FileDialog1.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.FileDialog1.ExSupportFolder = Nothing
        Me.FileDialog1.FileName = ""
        Me.FileDialog1.Filter = "画像ファイル|*.bmp|全てのファイル|*.*"
        Me.FileDialog1.FilterIndex = 0
        Me.FileDialog1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.FileDialog1.IsImage = True
        Me.FileDialog1.IsLocalPC = True
        Me.FileDialog1.IsMem = True
        Me.FileDialog1.IsUSBMemory = True
        Me.FileDialog1.Location = New System.Drawing.Point(141, 55)
        Me.FileDialog1.ModeOpen = False
        Me.FileDialog1.Name = "FileDialog1"
        Me.FileDialog1.PathTypesToDisplay = 0
        Me.FileDialog1.PreviewEnabled = False
        Me.FileDialog1.RefreshWindow = Nothing
        Me.FileDialog1.RootFolder = ".\"
        Me.FileDialog1.ShowQuickAccess = True
        Me.FileDialog1.Size = New System.Drawing.Size(137, 20)
        Me.FileDialog1.StopChangeEvent = True
        Me.FileDialog1.TabIndex = 29
        Me.FileDialog1.TextIdent = ""
        Me.FileDialog1.TextIdentFilter = ""
        Me.FileDialog1.TransparentBackground = True
        Me.FileDialog1.UnitNo = -1
        '
        'grpCalib
        '
        Me.grpCalib.Controls.Add(Me.lblSiya)
        Me.grpCalib.Controls.Add(Me.lblCalibFVal)
        Me.grpCalib.Controls.Add(Me.lblCalibEVal)
        Me.grpCalib.Controls.Add(Me.lblCalibDVal)
        Me.grpCalib.Controls.Add(Me.lblCalibCVal)
        Me.grpCalib.Controls.Add(Me.lblCalibBVal)
        Me.grpCalib.Controls.Add(Me.lblCalibAVal)
        Me.grpCalib.Controls.Add(Me.cmbUnitSelect)
        Me.grpCalib.Controls.Add(Me.LabelEx1)
        Me.grpCalib.Controls.Add(Me.lblF)
        Me.grpCalib.Controls.Add(Me.lblE)
        Me.grpCalib.Controls.Add(Me.lblD)
        Me.grpCalib.Controls.Add(Me.lblC)
        Me.grpCalib.Controls.Add(Me.lblB)
        Me.grpCalib.Controls.Add(Me.lblA)
        Me.grpCalib.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCalib.FrameWidth = 2
        Me.grpCalib.Location = New System.Drawing.Point(13, 406)
        Me.grpCalib.Name = "grpCalib"
        Me.grpCalib.Size = New System.Drawing.Size(341, 148)
        Me.grpCalib.TabIndex = 1
        Me.grpCalib.TextIdent = ""
        Me.grpCalib.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCalib.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpCalib.TitleText = "キャリブレーションパラメータ"
        Me.grpCalib.TransparentBackground = False
        '
        'lblSiya
        '
        Me.lblSiya.DataIdent = ""
        Me.lblSiya.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.lblSiya.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSiya.Location = New System.Drawing.Point(114, 113)
        Me.lblSiya.Name = "lblSiya"
        Me.lblSiya.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSiya.RefreshWindow = Nothing
        Me.lblSiya.Size = New System.Drawing.Size(153, 17)
        Me.lblSiya.StopChangeEvent = True
        Me.lblSiya.TabIndex = 38
        Me.lblSiya.Text = "0.000000"
        Me.lblSiya.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblSiya.TextIdent = ""
        Me.lblSiya.TransparentBackground = True
        Me.lblSiya.UnitNo = -1
        '
        'lblCalibFVal
        '
        Me.lblCalibFVal.DataIdent = ""
        Me.lblCalibFVal.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.lblCalibFVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibFVal.Location = New System.Drawing.Point(207, 84)
        Me.lblCalibFVal.Name = "lblCalibFVal"
        Me.lblCalibFVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibFVal.RefreshWindow = Nothing
        Me.lblCalibFVal.Size = New System.Drawing.Size(120, 19)
        Me.lblCalibFVal.StopChangeEvent = True
        Me.lblCalibFVal.TabIndex = 37
        Me.lblCalibFVal.Text = "0.000000"
        Me.lblCalibFVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCalibFVal.TextIdent = ""
        Me.lblCalibFVal.TransparentBackground = True
        Me.lblCalibFVal.UnitNo = -1
        '
        'lblCalibEVal
        '
        Me.lblCalibEVal.DataIdent = ""
        Me.lblCalibEVal.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.lblCalibEVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibEVal.Location = New System.Drawing.Point(207, 59)
        Me.lblCalibEVal.Name = "lblCalibEVal"
        Me.lblCalibEVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibEVal.RefreshWindow = Nothing
        Me.lblCalibEVal.Size = New System.Drawing.Size(120, 19)
        Me.lblCalibEVal.StopChangeEvent = True
        Me.lblCalibEVal.TabIndex = 36
        Me.lblCalibEVal.Text = "0.000000"
        Me.lblCalibEVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCalibEVal.TextIdent = ""
        Me.lblCalibEVal.TransparentBackground = True
        Me.lblCalibEVal.UnitNo = -1
        '
        'lblCalibDVal
        '
        Me.lblCalibDVal.DataIdent = ""
        Me.lblCalibDVal.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.lblCalibDVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibDVal.Location = New System.Drawing.Point(207, 34)
        Me.lblCalibDVal.Name = "lblCalibDVal"
        Me.lblCalibDVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibDVal.RefreshWindow = Nothing
        Me.lblCalibDVal.Size = New System.Drawing.Size(120, 19)
        Me.lblCalibDVal.StopChangeEvent = True
        Me.lblCalibDVal.TabIndex = 35
        Me.lblCalibDVal.Text = "0.000000"
        Me.lblCalibDVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCalibDVal.TextIdent = ""
        Me.lblCalibDVal.TransparentBackground = True
        Me.lblCalibDVal.UnitNo = -1
        '
        'lblCalibCVal
        '
        Me.lblCalibCVal.DataIdent = ""
        Me.lblCalibCVal.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.lblCalibCVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibCVal.Location = New System.Drawing.Point(38, 84)
        Me.lblCalibCVal.Name = "lblCalibCVal"
        Me.lblCalibCVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibCVal.RefreshWindow = Nothing
        Me.lblCalibCVal.Size = New System.Drawing.Size(120, 19)
        Me.lblCalibCVal.StopChangeEvent = True
        Me.lblCalibCVal.TabIndex = 34
        Me.lblCalibCVal.Text = "0.000000"
        Me.lblCalibCVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCalibCVal.TextIdent = ""
        Me.lblCalibCVal.TransparentBackground = True
        Me.lblCalibCVal.UnitNo = -1
        '
        'lblCalibBVal
        '
        Me.lblCalibBVal.DataIdent = ""
        Me.lblCalibBVal.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.lblCalibBVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibBVal.Location = New System.Drawing.Point(38, 59)
        Me.lblCalibBVal.Name = "lblCalibBVal"
        Me.lblCalibBVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibBVal.RefreshWindow = Nothing
        Me.lblCalibBVal.Size = New System.Drawing.Size(120, 19)
        Me.lblCalibBVal.StopChangeEvent = True
        Me.lblCalibBVal.TabIndex = 33
        Me.lblCalibBVal.Text = "0.000000"
        Me.lblCalibBVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCalibBVal.TextIdent = ""
        Me.lblCalibBVal.TransparentBackground = True
        Me.lblCalibBVal.UnitNo = -1
        '
        'lblCalibAVal
        '
        Me.lblCalibAVal.DataIdent = ""
        Me.lblCalibAVal.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.lblCalibAVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibAVal.Location = New System.Drawing.Point(38, 34)
        Me.lblCalibAVal.Name = "lblCalibAVal"
        Me.lblCalibAVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibAVal.RefreshWindow = Nothing
        Me.lblCalibAVal.Size = New System.Drawing.Size(120, 19)
        Me.lblCalibAVal.StopChangeEvent = True
        Me.lblCalibAVal.TabIndex = 32
        Me.lblCalibAVal.Text = "0.000000"
        Me.lblCalibAVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCalibAVal.TextIdent = ""
        Me.lblCalibAVal.TransparentBackground = True
        Me.lblCalibAVal.UnitNo = -1
        '
        'cmbUnitSelect
        '
        Me.cmbUnitSelect.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbUnitSelect.Location = New System.Drawing.Point(274, 110)
        Me.cmbUnitSelect.Name = "cmbUnitSelect"
        Me.cmbUnitSelect.Size = New System.Drawing.Size(50, 21)
        Me.cmbUnitSelect.TabIndex = 34
        '
        'LabelEx1
        '
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx1.Location = New System.Drawing.Point(16, 113)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(110, 19)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 29
        Me.LabelEx1.Text = "視野 : "
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = ""
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'lblF
        '
        Me.lblF.DataIdent = ""
        Me.lblF.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.lblF.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblF.Location = New System.Drawing.Point(182, 84)
        Me.lblF.Name = "lblF"
        Me.lblF.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblF.RefreshWindow = Nothing
        Me.lblF.Size = New System.Drawing.Size(29, 19)
        Me.lblF.StopChangeEvent = True
        Me.lblF.TabIndex = 28
        Me.lblF.Text = "F:"
        Me.lblF.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblF.TextIdent = ""
        Me.lblF.TransparentBackground = True
        Me.lblF.UnitNo = -1
        '
        'lblE
        '
        Me.lblE.DataIdent = ""
        Me.lblE.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.lblE.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblE.Location = New System.Drawing.Point(182, 59)
        Me.lblE.Name = "lblE"
        Me.lblE.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblE.RefreshWindow = Nothing
        Me.lblE.Size = New System.Drawing.Size(29, 19)
        Me.lblE.StopChangeEvent = True
        Me.lblE.TabIndex = 27
        Me.lblE.Text = "E:"
        Me.lblE.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblE.TextIdent = ""
        Me.lblE.TransparentBackground = True
        Me.lblE.UnitNo = -1
        '
        'lblD
        '
        Me.lblD.DataIdent = ""
        Me.lblD.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.lblD.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblD.Location = New System.Drawing.Point(182, 34)
        Me.lblD.Name = "lblD"
        Me.lblD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblD.RefreshWindow = Nothing
        Me.lblD.Size = New System.Drawing.Size(29, 19)
        Me.lblD.StopChangeEvent = True
        Me.lblD.TabIndex = 26
        Me.lblD.Text = "D:"
        Me.lblD.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblD.TextIdent = ""
        Me.lblD.TransparentBackground = True
        Me.lblD.UnitNo = -1
        '
        'lblC
        '
        Me.lblC.DataIdent = ""
        Me.lblC.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.lblC.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblC.Location = New System.Drawing.Point(16, 84)
        Me.lblC.Name = "lblC"
        Me.lblC.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblC.RefreshWindow = Nothing
        Me.lblC.Size = New System.Drawing.Size(29, 19)
        Me.lblC.StopChangeEvent = True
        Me.lblC.TabIndex = 25
        Me.lblC.Text = "C:"
        Me.lblC.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblC.TextIdent = ""
        Me.lblC.TransparentBackground = True
        Me.lblC.UnitNo = -1
        '
        'lblB
        '
        Me.lblB.DataIdent = ""
        Me.lblB.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.lblB.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblB.Location = New System.Drawing.Point(16, 59)
        Me.lblB.Name = "lblB"
        Me.lblB.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblB.RefreshWindow = Nothing
        Me.lblB.Size = New System.Drawing.Size(29, 19)
        Me.lblB.StopChangeEvent = True
        Me.lblB.TabIndex = 24
        Me.lblB.Text = "B:"
        Me.lblB.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblB.TextIdent = ""
        Me.lblB.TransparentBackground = True
        Me.lblB.UnitNo = -1
        '
        'lblA
        '
        Me.lblA.DataIdent = ""
        Me.lblA.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.lblA.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblA.Location = New System.Drawing.Point(16, 34)
        Me.lblA.Name = "lblA"
        Me.lblA.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblA.RefreshWindow = Nothing
        Me.lblA.Size = New System.Drawing.Size(29, 19)
        Me.lblA.StopChangeEvent = True
        Me.lblA.TabIndex = 23
        Me.lblA.Text = "A:"
        Me.lblA.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblA.TextIdent = ""
        Me.lblA.TransparentBackground = True
        Me.lblA.UnitNo = -1
        '
        'grpPointSet
        '
        Me.grpPointSet.Controls.Add(Me.btnRegion)
        Me.grpPointSet.Controls.Add(Me.btnSampling)
        Me.grpPointSet.Controls.Add(Me.btnModel)
        Me.grpPointSet.Controls.Add(Me.lstPointSet)
        Me.grpPointSet.Controls.Add(Me.cmbOriginPoint)
        Me.grpPointSet.Controls.Add(Me.cmbPoint)
        Me.grpPointSet.Controls.Add(Me.btnEdit)
        Me.grpPointSet.Controls.Add(Me.btnMakeCalib)
        Me.grpPointSet.Controls.Add(Me.btnDelete)
        Me.grpPointSet.Controls.Add(Me.numBai)
        Me.grpPointSet.Controls.Add(Me.lblBai)
        Me.grpPointSet.Controls.Add(Me.lblOriginPoint)
        Me.grpPointSet.Controls.Add(Me.lblPintMemo)
        Me.grpPointSet.Controls.Add(Me.lblPoint)
        Me.grpPointSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPointSet.FrameWidth = 2
        Me.grpPointSet.Location = New System.Drawing.Point(13, 102)
        Me.grpPointSet.Name = "grpPointSet"
        Me.grpPointSet.Size = New System.Drawing.Size(341, 298)
        Me.grpPointSet.TabIndex = 2
        Me.grpPointSet.TextIdent = ""
        Me.grpPointSet.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpPointSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpPointSet.TitleText = "点指定"
        Me.grpPointSet.TransparentBackground = False
        '
        'btnRegion
        '
        Me.btnRegion.BorderColor = System.Drawing.Color.Empty
        Me.btnRegion.ButtonStyle = FZ_CustomControl.ButtonStyle.Default
        Me.btnRegion.DataIdent = ""
        Me.btnRegion.DataType = FZ_CustomControl.DATATYPE.BNR
        Me.btnRegion.DropDownMenu = Nothing
        Me.btnRegion.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnRegion.Icon = Nothing
        Me.btnRegion.IconDisabled = Nothing
        Me.btnRegion.ImageDisabled = Nothing
        Me.btnRegion.ImageEnabledOFF = Nothing
        Me.btnRegion.ImageEnabledON = Nothing
        Me.btnRegion.Location = New System.Drawing.Point(123, 159)
        Me.btnRegion.Name = "btnRegion"
        Me.btnRegion.RefreshWindow = Nothing
        Me.btnRegion.Size = New System.Drawing.Size(109, 40)
        Me.btnRegion.StopChangeEvent = True
        Me.btnRegion.TabIndex = 38
        Me.btnRegion.Text = "サーチ領域"
        Me.btnRegion.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRegion.TextIdent = "btnRegion"
        Me.btnRegion.TransparentBackground = False
        Me.btnRegion.UnitNo = -1
        Me.btnRegion.Visible = False
        '
        'btnSampling
        '
        Me.btnSampling.BorderColor = System.Drawing.Color.Empty
        Me.btnSampling.ButtonStyle = FZ_CustomControl.ButtonStyle.Default
        Me.btnSampling.DataIdent = ""
        Me.btnSampling.DataType = FZ_CustomControl.DATATYPE.BNR
        Me.btnSampling.DropDownMenu = Nothing
        Me.btnSampling.Enabled = False
        Me.btnSampling.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnSampling.Icon = Nothing
        Me.btnSampling.IconDisabled = Nothing
        Me.btnSampling.ImageDisabled = Nothing
        Me.btnSampling.ImageEnabledOFF = Nothing
        Me.btnSampling.ImageEnabledON = Nothing
        Me.btnSampling.Location = New System.Drawing.Point(9, 205)
        Me.btnSampling.Name = "btnSampling"
        Me.btnSampling.RefreshWindow = Nothing
        Me.btnSampling.Size = New System.Drawing.Size(222, 40)
        Me.btnSampling.StopChangeEvent = True
        Me.btnSampling.TabIndex = 37
        Me.btnSampling.Text = "サンプリング計測"
        Me.btnSampling.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSampling.TextIdent = "btnSampling"
        Me.btnSampling.TransparentBackground = False
        Me.btnSampling.UnitNo = -1
        Me.btnSampling.Visible = False
        '
        'btnModel
        '
        Me.btnModel.BorderColor = System.Drawing.Color.Empty
        Me.btnModel.ButtonStyle = FZ_CustomControl.ButtonStyle.Default
        Me.btnModel.DataIdent = ""
        Me.btnModel.DataType = FZ_CustomControl.DATATYPE.BNR
        Me.btnModel.DropDownMenu = Nothing
        Me.btnModel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnModel.Icon = Nothing
        Me.btnModel.IconDisabled = Nothing
        Me.btnModel.ImageDisabled = Nothing
        Me.btnModel.ImageEnabledOFF = Nothing
        Me.btnModel.ImageEnabledON = Nothing
        Me.btnModel.Location = New System.Drawing.Point(8, 159)
        Me.btnModel.Name = "btnModel"
        Me.btnModel.RefreshWindow = Nothing
        Me.btnModel.Size = New System.Drawing.Size(109, 40)
        Me.btnModel.StopChangeEvent = True
        Me.btnModel.TabIndex = 36
        Me.btnModel.Text = "モデル登録"
        Me.btnModel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnModel.TextIdent = "btnModel"
        Me.btnModel.TransparentBackground = False
        Me.btnModel.UnitNo = -1
        Me.btnModel.Visible = False
        '
        'lstPointSet
        '
        Me.lstPointSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lstPointSet.Location = New System.Drawing.Point(8, 23)
        Me.lstPointSet.Name = "lstPointSet"
        Me.lstPointSet.Size = New System.Drawing.Size(323, 130)
        Me.lstPointSet.TabIndex = 30
        Me.lstPointSet.UseCompatibleStateImageBehavior = False
        Me.lstPointSet.View = System.Windows.Forms.View.Details
        '
        'cmbOriginPoint
        '
        Me.cmbOriginPoint.DataIdent = ""
        Me.cmbOriginPoint.DataType = FZ_CustomControl.DATATYPE.BNR
        Me.cmbOriginPoint.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbOriginPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbOriginPoint.Location = New System.Drawing.Point(131, 73)
        Me.cmbOriginPoint.Name = "cmbOriginPoint"
        Me.cmbOriginPoint.RefreshWindow = Nothing
        Me.cmbOriginPoint.Size = New System.Drawing.Size(100, 21)
        Me.cmbOriginPoint.TabIndex = 35
        Me.cmbOriginPoint.UnitNo = -1
        '
        'cmbPoint
        '
        Me.cmbPoint.DataIdent = ""
        Me.cmbPoint.DataType = FZ_CustomControl.DATATYPE.BNR
        Me.cmbPoint.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbPoint.Location = New System.Drawing.Point(131, 38)
        Me.cmbPoint.Name = "cmbPoint"
        Me.cmbPoint.RefreshWindow = Nothing
        Me.cmbPoint.Size = New System.Drawing.Size(100, 21)
        Me.cmbPoint.TabIndex = 34
        Me.cmbPoint.UnitNo = -1
        '
        'btnEdit
        '
        Me.btnEdit.BorderColor = System.Drawing.Color.Empty
        Me.btnEdit.ButtonStyle = FZ_CustomControl.ButtonStyle.Default
        Me.btnEdit.DataIdent = ""
        Me.btnEdit.DataType = FZ_CustomControl.DATATYPE.BNR
        Me.btnEdit.DropDownMenu = Nothing
        Me.btnEdit.Enabled = False
        Me.btnEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnEdit.Icon = Nothing
        Me.btnEdit.IconDisabled = Nothing
        Me.btnEdit.ImageDisabled = Nothing
        Me.btnEdit.ImageEnabledOFF = Nothing
        Me.btnEdit.ImageEnabledON = Nothing
        Me.btnEdit.Location = New System.Drawing.Point(257, 160)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.RefreshWindow = Nothing
        Me.btnEdit.Size = New System.Drawing.Size(74, 40)
        Me.btnEdit.StopChangeEvent = True
        Me.btnEdit.TabIndex = 33
        Me.btnEdit.Text = "編集"
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEdit.TextIdent = ""
        Me.btnEdit.TransparentBackground = False
        Me.btnEdit.UnitNo = -1
        '
        'btnMakeCalib
        '
        Me.btnMakeCalib.BorderColor = System.Drawing.Color.Empty
        Me.btnMakeCalib.ButtonStyle = FZ_CustomControl.ButtonStyle.Default
        Me.btnMakeCalib.DataIdent = ""
        Me.btnMakeCalib.DataType = FZ_CustomControl.DATATYPE.BNR
        Me.btnMakeCalib.DropDownMenu = Nothing
        Me.btnMakeCalib.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMakeCalib.Icon = Nothing
        Me.btnMakeCalib.IconDisabled = Nothing
        Me.btnMakeCalib.ImageDisabled = Nothing
        Me.btnMakeCalib.ImageEnabledOFF = Nothing
        Me.btnMakeCalib.ImageEnabledON = Nothing
        Me.btnMakeCalib.Location = New System.Drawing.Point(9, 251)
        Me.btnMakeCalib.Name = "btnMakeCalib"
        Me.btnMakeCalib.RefreshWindow = Nothing
        Me.btnMakeCalib.Size = New System.Drawing.Size(323, 40)
        Me.btnMakeCalib.StopChangeEvent = True
        Me.btnMakeCalib.TabIndex = 32
        Me.btnMakeCalib.Text = "キャリブレーションパラメータを作成"
        Me.btnMakeCalib.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMakeCalib.TextIdent = ""
        Me.btnMakeCalib.TransparentBackground = False
        Me.btnMakeCalib.UnitNo = -1
        '
        'btnDelete
        '
        Me.btnDelete.BorderColor = System.Drawing.Color.Empty
        Me.btnDelete.ButtonStyle = FZ_CustomControl.ButtonStyle.Default
        Me.btnDelete.DataIdent = ""
        Me.btnDelete.DataType = FZ_CustomControl.DATATYPE.BNR
        Me.btnDelete.DropDownMenu = Nothing
        Me.btnDelete.Enabled = False
        Me.btnDelete.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDelete.Icon = Nothing
        Me.btnDelete.IconDisabled = Nothing
        Me.btnDelete.ImageDisabled = Nothing
        Me.btnDelete.ImageEnabledOFF = Nothing
        Me.btnDelete.ImageEnabledON = Nothing
        Me.btnDelete.Location = New System.Drawing.Point(257, 206)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.RefreshWindow = Nothing
        Me.btnDelete.Size = New System.Drawing.Size(74, 39)
        Me.btnDelete.StopChangeEvent = True
        Me.btnDelete.TabIndex = 31
        Me.btnDelete.Text = "削除"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDelete.TextIdent = ""
        Me.btnDelete.TransparentBackground = False
        Me.btnDelete.UnitNo = -1
        '
        'numBai
        '
        Me.numBai.BackColor = System.Drawing.SystemColors.Window
        Me.numBai.DataIdent = ""
        Me.numBai.DataType = FZ_CustomControl.DATATYPE.BNR
        Me.numBai.DecimalDigits = 5
        Me.numBai.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numBai.ForeColor = System.Drawing.Color.Black
        Me.numBai.Location = New System.Drawing.Point(131, 111)
        Me.numBai.MaxValue = 9.9999899999999997R
        Me.numBai.Measurement = 1.0R
        Me.numBai.MinValue = 9.9999999999999995E-06R
        Me.numBai.Name = "numBai"
        Me.numBai.RefreshWindow = Nothing
        Me.numBai.Size = New System.Drawing.Size(100, 20)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub

End Class
