Option Strict Off
Option Explicit On

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ' メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    ' Windows フォーム デザイナーを使用して変更できます。  
    ' コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tcNormal = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip()
        Me.imgMain = New FZ_CustomControl.SetupImageWindow()
        Me.ckGainSetting = New FZ_CustomControl.CheckBoxEx()
        Me.lblGainWarnMsg = New FZ_CustomControl.LabelEx()
        Me.btnHelp = New FZ_CustomControl.ImageButton()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.grpLenSet3 = New FZ_CustomControl.GroupPanel()
        Me.lblDensityComment1 = New FZ_CustomControl.LabelEx()
        Me.lblAdjustArea = New FZ_CustomControl.LabelEx()
        Me.lblAreaComment2 = New FZ_CustomControl.LabelEx()
        Me.lblAreaComment1 = New FZ_CustomControl.LabelEx()
        Me.btnAreaSet = New FZ_CustomControl.ImageButton()
        Me.grppnlImageSetC = New FZ_CustomControl.GroupPanel()
        Me.grppnlFigureSetC = New FZ_CustomControl.GroupPanel()
        Me.GroupPanel2 = New FZ_CustomControl.GroupPanel()
        Me.cmbBoxLightMode = New FZ_CustomControl.ComboBoxEx()
        Me.imgGraph2 = New FZ_CustomControl.SetupImageWindow()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.grppnlImageSetI = New FZ_CustomControl.GroupPanel()
        Me.GroupPanel9 = New FZ_CustomControl.GroupPanel()
        Me.btnWhiteAutoSet = New FZ_CustomControl.ImageButton()
        Me.sldBlue = New FZ_CustomControl.SliderSet()
        Me.sldGleen = New FZ_CustomControl.SliderSet()
        Me.sldRed = New FZ_CustomControl.SliderSet()
        Me.lblAutoSetting = New FZ_CustomControl.LabelEx()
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
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.grppnlImageSetF = New FZ_CustomControl.GroupPanel()
        Me.grppnlFigureSetF = New FZ_CustomControl.GroupPanel()
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons()
        Me.tsbNormal2 = New FZ_CustomControl.TabSwitchButtons()
        Me.tabmenuCameraSelect = New System.Windows.Forms.TabPage()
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
        Me.grpCameraModelSet = New FZ_CustomControl.GroupPanel()
        Me.lblCameraSerial = New FZ_CustomControl.LabelEx()
        Me.cmbCameraModel = New FZ_CustomControl.ComboBoxEx()
        Me.CameraType = New FZ_CustomControl.LabelEx()
        Me.LabelEx3 = New FZ_CustomControl.LabelEx()
        Me.lblCameraModelSelectWarnMsg = New FZ_CustomControl.LabelEx()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.ImageButton1 = New FZ_CustomControl.ImageButton()
        Me.ImageButton2 = New FZ_CustomControl.ImageButton()
        Me.ImageButton3 = New FZ_CustomControl.ImageButton()
        Me.tmrWhiteBalance = New System.Windows.Forms.Timer(Me.components)
        Me.tabTop = New System.Windows.Forms.TabControl()
        Me.tabpageCamera = New System.Windows.Forms.TabPage()
        Me.tsbTop = New FZ_CustomControl.TabSwitchButtons()
        Me.lblCommentCameraModelSet = New FZ_CustomControl.LabelEx()
        Me.LabelEx2 = New FZ_CustomControl.LabelEx()
        Me.ComboBoxEx1 = New FZ_CustomControl.ComboBoxEx()
        Me.cmbboBoxEx1 = New FZ_CustomControl.ComboBoxEx()
        Me.LabelEx6 = New FZ_CustomControl.LabelEx()
        Me.lbcLineBright = New CameraImageFHV_Support.LineBrightControl()
        Me.ctlCameraModelSelect0 = New CameraImageFHV_Support.CameraModelSelectBox()
        Me.tcNormal.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.grpLenSet3.SuspendLayout()
        Me.grppnlImageSetC.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.grppnlImageSetI.SuspendLayout()
        Me.GroupPanel9.SuspendLayout()
        Me.grppnlFigureSetI.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.grpDispImage.SuspendLayout()
        Me.grpCalib.SuspendLayout()
        Me.grpPointSet.SuspendLayout()
        Me.GroupPanel6.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.tabmenuCameraSelect.SuspendLayout()
        Me.grpFocusModelSet.SuspendLayout()
        Me.grpLightModelSet.SuspendLayout()
        Me.grpCameraModelSet.SuspendLayout()
        Me.tabTop.SuspendLayout()
        Me.tabpageCamera.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.TabPage1)
        Me.tcNormal.Controls.Add(Me.TabPage3)
        Me.tcNormal.Controls.Add(Me.TabPage4)
        Me.tcNormal.Controls.Add(Me.TabPage5)
        Me.tcNormal.Controls.Add(Me.TabPage6)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tcNormal.Location = New System.Drawing.Point(-4, 7)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 714)
        Me.tcNormal.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.imgMainToolStrip)
        Me.TabPage1.Controls.Add(Me.ckGainSetting)
        Me.TabPage1.Controls.Add(Me.lblGainWarnMsg)
        Me.TabPage1.Controls.Add(Me.btnHelp)
        Me.TabPage1.Controls.Add(Me.imgMain)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(1016, 687)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Tag = ""
        Me.TabPage1.Text = "カメラ設定 "
        '
        'imgMainToolStrip
        '
        Me.imgMainToolStrip.DataIdent = ""
        Me.imgMainToolStrip.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.imgMainToolStrip.HandMode = False
        Me.imgMainToolStrip.ImageWindow = Me.imgMain
        Me.imgMainToolStrip.Location = New System.Drawing.Point(373, 490)
        Me.imgMainToolStrip.Margin = New System.Windows.Forms.Padding(48, 24, 48, 24)
        Me.imgMainToolStrip.MoveLength = 20
        Me.imgMainToolStrip.MoveMode = False
        Me.imgMainToolStrip.Name = "imgMainToolStrip"
        Me.imgMainToolStrip.RefreshWindow = Nothing
        Me.imgMainToolStrip.Size = New System.Drawing.Size(640, 31)
        Me.imgMainToolStrip.StopChangeEvent = True
        Me.imgMainToolStrip.TabIndex = 48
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
        Me.imgMain.CurrentCursorState = CType(0, FZ_CustomControl.CursorState)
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
        Me.imgMain.Location = New System.Drawing.Point(373, 10)
        Me.imgMain.magnification = 1.0R
        Me.imgMain.Name = "imgMain"
        Me.imgMain.origin = New System.Drawing.Point(0, 0)
        Me.imgMain.Size = New System.Drawing.Size(640, 480)
        Me.imgMain.subNo = 0
        Me.imgMain.TabIndex = 11
        Me.imgMain.throughDisp = False
        Me.imgMain.TransparentBackground = True
        Me.imgMain.unitNo = -1
        Me.imgMain.ZoomPosX = 0
        Me.imgMain.ZoomPosY = 0
        Me.imgMain.ZoomRate = 100.0R
        '
        'ckGainSetting
        '
        Me.ckGainSetting.DataIdent = ""
        Me.ckGainSetting.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.ckGainSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ckGainSetting.Location = New System.Drawing.Point(13, 526)
        Me.ckGainSetting.Name = "ckGainSetting"
        Me.ckGainSetting.RefreshWindow = Nothing
        Me.ckGainSetting.Size = New System.Drawing.Size(341, 22)
        Me.ckGainSetting.TabIndex = 47
        Me.ckGainSetting.Text = "ゲイン設定可否"
        Me.ckGainSetting.TextIdent = ""
        Me.ckGainSetting.UnitNo = -1
        Me.ckGainSetting.ValueOff = 0
        Me.ckGainSetting.ValueOn = 1
        Me.ckGainSetting.Visible = False
        '
        'lblGainWarnMsg
        '
        Me.lblGainWarnMsg.DataIdent = ""
        Me.lblGainWarnMsg.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.lblGainWarnMsg.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblGainWarnMsg.Location = New System.Drawing.Point(13, 551)
        Me.lblGainWarnMsg.Name = "lblGainWarnMsg"
        Me.lblGainWarnMsg.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblGainWarnMsg.RefreshWindow = Nothing
        Me.lblGainWarnMsg.Size = New System.Drawing.Size(341, 48)
        Me.lblGainWarnMsg.StopChangeEvent = True
        Me.lblGainWarnMsg.TabIndex = 46
        Me.lblGainWarnMsg.Text = "(ゲイン設定の警告文)"
        Me.lblGainWarnMsg.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblGainWarnMsg.TextIdent = ""
        Me.lblGainWarnMsg.TransparentBackground = True
        Me.lblGainWarnMsg.UnitNo = -1
        Me.lblGainWarnMsg.Visible = False
        '
        'btnHelp
        '
        Me.btnHelp.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnHelp.BorderColor = System.Drawing.Color.Empty
        Me.btnHelp.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnHelp.DataIdent = ""
        Me.btnHelp.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.btnHelp.DropDownMenu = Nothing
        Me.btnHelp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnHelp.Icon = Nothing
        Me.btnHelp.IconDisabled = Nothing
        Me.btnHelp.ImageDisabled = Nothing
        Me.btnHelp.ImageEnabledOFF = Nothing
        Me.btnHelp.ImageEnabledON = Nothing
        Me.btnHelp.Location = New System.Drawing.Point(3, 629)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.RefreshWindow = Nothing
        Me.btnHelp.Size = New System.Drawing.Size(80, 40)
        Me.btnHelp.StopChangeEvent = True
        Me.btnHelp.TabIndex = 40
        Me.btnHelp.Text = "ヘルプ"
        Me.btnHelp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnHelp.TextIdent = ""
        Me.btnHelp.TransparentBackground = False
        Me.btnHelp.UnitNo = -1
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.grpLenSet3)
        Me.TabPage3.Controls.Add(Me.grppnlImageSetC)
        Me.TabPage3.Controls.Add(Me.grppnlFigureSetC)
        Me.TabPage3.Controls.Add(Me.GroupPanel2)
        Me.TabPage3.Location = New System.Drawing.Point(4, 23)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1016, 687)
        Me.TabPage3.TabIndex = 1
        Me.TabPage3.Text = "画像調整設定"
        '
        'grpLenSet3
        '
        Me.grpLenSet3.Controls.Add(Me.lblDensityComment1)
        Me.grpLenSet3.Controls.Add(Me.lblAdjustArea)
        Me.grpLenSet3.Controls.Add(Me.lblAreaComment2)
        Me.grpLenSet3.Controls.Add(Me.lblAreaComment1)
        Me.grpLenSet3.Controls.Add(Me.btnAreaSet)
        Me.grpLenSet3.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLenSet3.FrameWidth = 2
        Me.grpLenSet3.Location = New System.Drawing.Point(672, 520)
        Me.grpLenSet3.Name = "grpLenSet3"
        Me.grpLenSet3.Size = New System.Drawing.Size(339, 153)
        Me.grpLenSet3.TabIndex = 0
        Me.grpLenSet3.TextIdent = ""
        Me.grpLenSet3.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpLenSet3.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpLenSet3.TitleText = "カメラ共通設定"
        Me.grpLenSet3.TransparentBackground = False
        Me.grpLenSet3.Visible = False
        '
        'lblDensityComment1
        '
        Me.lblDensityComment1.DataIdent = ""
        Me.lblDensityComment1.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.lblDensityComment1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDensityComment1.Location = New System.Drawing.Point(15, 119)
        Me.lblDensityComment1.Name = "lblDensityComment1"
        Me.lblDensityComment1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDensityComment1.RefreshWindow = Nothing
        Me.lblDensityComment1.Size = New System.Drawing.Size(318, 18)
        Me.lblDensityComment1.StopChangeEvent = True
        Me.lblDensityComment1.TabIndex = 19
        Me.lblDensityComment1.Text = "自動設定の結果が暗いとき数値を大きくします。"
        Me.lblDensityComment1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDensityComment1.TextIdent = ""
        Me.lblDensityComment1.TransparentBackground = True
        Me.lblDensityComment1.UnitNo = -1
        '
        'lblAdjustArea
        '
        Me.lblAdjustArea.DataIdent = ""
        Me.lblAdjustArea.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.lblAdjustArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAdjustArea.Location = New System.Drawing.Point(6, 21)
        Me.lblAdjustArea.Name = "lblAdjustArea"
        Me.lblAdjustArea.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAdjustArea.RefreshWindow = Nothing
        Me.lblAdjustArea.Size = New System.Drawing.Size(138, 18)
        Me.lblAdjustArea.StopChangeEvent = True
        Me.lblAdjustArea.TabIndex = 29
        Me.lblAdjustArea.Text = "カメラ調整領域 :"
        Me.lblAdjustArea.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAdjustArea.TextIdent = ""
        Me.lblAdjustArea.TransparentBackground = True
        Me.lblAdjustArea.UnitNo = -1
        '
        'lblAreaComment2
        '
        Me.lblAreaComment2.DataIdent = ""
        Me.lblAreaComment2.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.lblAreaComment2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAreaComment2.Location = New System.Drawing.Point(15, 60)
        Me.lblAreaComment2.Name = "lblAreaComment2"
        Me.lblAreaComment2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAreaComment2.RefreshWindow = Nothing
        Me.lblAreaComment2.Size = New System.Drawing.Size(318, 18)
        Me.lblAreaComment2.StopChangeEvent = True
        Me.lblAreaComment2.TabIndex = 27
        Me.lblAreaComment2.Text = "自動設定の対象領域を設定します。"
        Me.lblAreaComment2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAreaComment2.TextIdent = ""
        Me.lblAreaComment2.TransparentBackground = True
        Me.lblAreaComment2.UnitNo = -1
        '
        'lblAreaComment1
        '
        Me.lblAreaComment1.DataIdent = ""
        Me.lblAreaComment1.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.lblAreaComment1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAreaComment1.Location = New System.Drawing.Point(15, 42)
        Me.lblAreaComment1.Name = "lblAreaComment1"
        Me.lblAreaComment1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAreaComment1.RefreshWindow = Nothing
        Me.lblAreaComment1.Size = New System.Drawing.Size(318, 18)
        Me.lblAreaComment1.StopChangeEvent = True
        Me.lblAreaComment1.TabIndex = 26
        Me.lblAreaComment1.Text = "フォーカス、アイリス、ホワイトバランスの"
        Me.lblAreaComment1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAreaComment1.TextIdent = ""
        Me.lblAreaComment1.TransparentBackground = True
        Me.lblAreaComment1.UnitNo = -1
        '
        'btnAreaSet
        '
        Me.btnAreaSet.BorderColor = System.Drawing.Color.Empty
        Me.btnAreaSet.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnAreaSet.DataIdent = "areaFigure"
        Me.btnAreaSet.DataType = CType(FZ_CustomControl.DATATYPE.[String], FZ_CustomControl.DATATYPE)
        Me.btnAreaSet.DropDownMenu = Nothing
        Me.btnAreaSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnAreaSet.Icon = Nothing
        Me.btnAreaSet.IconDisabled = Nothing
        Me.btnAreaSet.ImageDisabled = Nothing
        Me.btnAreaSet.ImageEnabledOFF = Nothing
        Me.btnAreaSet.ImageEnabledON = Nothing
        Me.btnAreaSet.Location = New System.Drawing.Point(246, 14)
        Me.btnAreaSet.Name = "btnAreaSet"
        Me.btnAreaSet.RefreshWindow = Nothing
        Me.btnAreaSet.Size = New System.Drawing.Size(80, 25)
        Me.btnAreaSet.StopChangeEvent = True
        Me.btnAreaSet.TabIndex = 25
        Me.btnAreaSet.Text = "設定"
        Me.btnAreaSet.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAreaSet.TextIdent = ""
        Me.btnAreaSet.TransparentBackground = False
        Me.btnAreaSet.UnitNo = -1
        '
        'grppnlImageSetC
        '
        Me.grppnlImageSetC.Controls.Add(Me.lbcLineBright)
        Me.grppnlImageSetC.FrameColor = System.Drawing.SystemColors.Control
        Me.grppnlImageSetC.FrameWidth = 0
        Me.grppnlImageSetC.Location = New System.Drawing.Point(0, 0)
        Me.grppnlImageSetC.Name = "grppnlImageSetC"
        Me.grppnlImageSetC.Size = New System.Drawing.Size(369, 598)
        Me.grppnlImageSetC.TabIndex = 1
        Me.grppnlImageSetC.TextIdent = ""
        Me.grppnlImageSetC.TitleColor = System.Drawing.SystemColors.Control
        Me.grppnlImageSetC.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grppnlImageSetC.TitleText = ""
        Me.grppnlImageSetC.TransparentBackground = True
        '
        'grppnlFigureSetC
        '
        Me.grppnlFigureSetC.FrameColor = System.Drawing.SystemColors.Control
        Me.grppnlFigureSetC.FrameWidth = 0
        Me.grppnlFigureSetC.Location = New System.Drawing.Point(0, 0)
        Me.grppnlFigureSetC.Name = "grppnlFigureSetC"
        Me.grppnlFigureSetC.Size = New System.Drawing.Size(369, 585)
        Me.grppnlFigureSetC.TabIndex = 2
        Me.grppnlFigureSetC.TextIdent = ""
        Me.grppnlFigureSetC.TitleColor = System.Drawing.SystemColors.Control
        Me.grppnlFigureSetC.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grppnlFigureSetC.TitleText = ""
        Me.grppnlFigureSetC.TransparentBackground = True
        '
        'GroupPanel2
        '
        Me.GroupPanel2.Controls.Add(Me.cmbBoxLightMode)
        Me.GroupPanel2.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel2.FrameWidth = 2
        Me.GroupPanel2.Location = New System.Drawing.Point(668, 528)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(192, 51)
        Me.GroupPanel2.TabIndex = 3
        Me.GroupPanel2.TextIdent = ""
        Me.GroupPanel2.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel2.TitleText = "照明選択"
        Me.GroupPanel2.TransparentBackground = False
        '
        'cmbBoxLightMode
        '
        Me.cmbBoxLightMode.DataIdent = "lightMode0"
        Me.cmbBoxLightMode.DataType = CType(FZ_CustomControl.DATATYPE.[String], FZ_CustomControl.DATATYPE)
        Me.cmbBoxLightMode.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbBoxLightMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbBoxLightMode.Items.AddRange(New Object() {"外部照明", "内部照明"})
        Me.cmbBoxLightMode.Location = New System.Drawing.Point(13, 18)
        Me.cmbBoxLightMode.Name = "cmbBoxLightMode"
        Me.cmbBoxLightMode.RefreshWindow = Me.imgGraph2
        Me.cmbBoxLightMode.Size = New System.Drawing.Size(164, 21)
        Me.cmbBoxLightMode.TabIndex = 0
        Me.cmbBoxLightMode.UnitNo = -1
        '
        'imgGraph2
        '
        Me.imgGraph2.BackColor = System.Drawing.Color.White
        Me.imgGraph2.CurrentCursorState = CType(0, FZ_CustomControl.CursorState)
        Me.imgGraph2.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgGraph2.DrawColor = System.Drawing.Color.Green
        Me.imgGraph2.DrawWidth = 2
        Me.imgGraph2.ForeColor = System.Drawing.Color.White
        Me.imgGraph2.FrameColor = System.Drawing.Color.LightBlue
        Me.imgGraph2.FrameVisible = False
        Me.imgGraph2.FrameWidth = CType(2, UInteger)
        Me.imgGraph2.HandMode = False
        Me.imgGraph2.IgnoreHandMode = False
        Me.imgGraph2.Image = Nothing
        Me.imgGraph2.ImageGraphic = Nothing
        Me.imgGraph2.Location = New System.Drawing.Point(28, 64)
        Me.imgGraph2.magnification = 1.0R
        Me.imgGraph2.Name = "imgGraph2"
        Me.imgGraph2.origin = New System.Drawing.Point(0, 0)
        Me.imgGraph2.Size = New System.Drawing.Size(192, 166)
        Me.imgGraph2.subNo = 0
        Me.imgGraph2.TabIndex = 0
        Me.imgGraph2.throughDisp = False
        Me.imgGraph2.TransparentBackground = True
        Me.imgGraph2.unitNo = -1
        Me.imgGraph2.ZoomPosX = 0
        Me.imgGraph2.ZoomPosY = 0
        Me.imgGraph2.ZoomRate = 100.0R
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.grppnlImageSetI)
        Me.TabPage4.Controls.Add(Me.grppnlFigureSetI)
        Me.TabPage4.Location = New System.Drawing.Point(4, 23)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1016, 687)
        Me.TabPage4.TabIndex = 2
        Me.TabPage4.Tag = ""
        Me.TabPage4.Text = "ホワイトバランス"
        '
        'grppnlImageSetI
        '
        Me.grppnlImageSetI.Controls.Add(Me.GroupPanel9)
        Me.grppnlImageSetI.FrameColor = System.Drawing.SystemColors.Control
        Me.grppnlImageSetI.FrameWidth = 0
        Me.grppnlImageSetI.Location = New System.Drawing.Point(0, 0)
        Me.grppnlImageSetI.Name = "grppnlImageSetI"
        Me.grppnlImageSetI.Size = New System.Drawing.Size(369, 585)
        Me.grppnlImageSetI.TabIndex = 0
        Me.grppnlImageSetI.TextIdent = ""
        Me.grppnlImageSetI.TitleColor = System.Drawing.SystemColors.Control
        Me.grppnlImageSetI.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grppnlImageSetI.TitleText = ""
        Me.grppnlImageSetI.TransparentBackground = True
        '
        'GroupPanel9
        '
        Me.GroupPanel9.Controls.Add(Me.btnWhiteAutoSet)
        Me.GroupPanel9.Controls.Add(Me.sldBlue)
        Me.GroupPanel9.Controls.Add(Me.sldGleen)
        Me.GroupPanel9.Controls.Add(Me.sldRed)
        Me.GroupPanel9.Controls.Add(Me.lblAutoSetting)
        Me.GroupPanel9.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel9.FrameWidth = 2
        Me.GroupPanel9.Location = New System.Drawing.Point(13, 20)
        Me.GroupPanel9.Name = "GroupPanel9"
        Me.GroupPanel9.Size = New System.Drawing.Size(341, 217)
        Me.GroupPanel9.TabIndex = 0
        Me.GroupPanel9.TextIdent = ""
        Me.GroupPanel9.TitleColor = System.Drawing.SystemColors.WindowText
        Me.GroupPanel9.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel9.TitleText = "ホワイトバランス設定"
        Me.GroupPanel9.TransparentBackground = False
        '
        'btnWhiteAutoSet
        '
        Me.btnWhiteAutoSet.BorderColor = System.Drawing.Color.Empty
        Me.btnWhiteAutoSet.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnWhiteAutoSet.DataIdent = "whiteBalance0"
        Me.btnWhiteAutoSet.DataType = CType(FZ_CustomControl.DATATYPE.[String], FZ_CustomControl.DATATYPE)
        Me.btnWhiteAutoSet.DropDownMenu = Nothing
        Me.btnWhiteAutoSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnWhiteAutoSet.Icon = Nothing
        Me.btnWhiteAutoSet.IconDisabled = Nothing
        Me.btnWhiteAutoSet.ImageDisabled = Nothing
        Me.btnWhiteAutoSet.ImageEnabledOFF = Nothing
        Me.btnWhiteAutoSet.ImageEnabledON = Nothing
        Me.btnWhiteAutoSet.Location = New System.Drawing.Point(246, 173)
        Me.btnWhiteAutoSet.Name = "btnWhiteAutoSet"
        Me.btnWhiteAutoSet.RefreshWindow = Nothing
        Me.btnWhiteAutoSet.Size = New System.Drawing.Size(80, 25)
        Me.btnWhiteAutoSet.StopChangeEvent = True
        Me.btnWhiteAutoSet.TabIndex = 15
        Me.btnWhiteAutoSet.Text = "自動設定"
        Me.btnWhiteAutoSet.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnWhiteAutoSet.TextIdent = ""
        Me.btnWhiteAutoSet.TransparentBackground = False
        Me.btnWhiteAutoSet.UnitNo = -1
        '
        'sldBlue
        '
        Me.sldBlue.DataIdent = "whiteBalance0"
        Me.sldBlue.DataType = CType(FZ_CustomControl.DATATYPE.[String], FZ_CustomControl.DATATYPE)
        Me.sldBlue.DecimalDigits = 3
        Me.sldBlue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldBlue.Interval = 100
        Me.sldBlue.LargeChange = 0.01R
        Me.sldBlue.Location = New System.Drawing.Point(13, 131)
        Me.sldBlue.MaxValue = 7.999R
        Me.sldBlue.Measurement = 0.001R
        Me.sldBlue.MinValue = 0.001R
        Me.sldBlue.Name = "sldBlue"
        Me.sldBlue.PushMargin = 500
        Me.sldBlue.RefreshWindow = Nothing
        Me.sldBlue.Size = New System.Drawing.Size(313, 45)
        Me.sldBlue.SliderStyle = FZ_CustomControl.ARRAYSTYLE.ValueNum
        Me.sldBlue.SmallChange = 0.001R
        Me.sldBlue.StopChangeEvent = True
        Me.sldBlue.TabIndex = 25
        Me.sldBlue.TabStop = False
        Me.sldBlue.Text = "SliderSet4"
        Me.sldBlue.TextIdent = ""
        Me.sldBlue.TickFrequency = 1.0R
        Me.sldBlue.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldBlue.Title = "    B : "
        Me.sldBlue.TrackBarOnly = False
        Me.sldBlue.TransparentBackground = True
        Me.sldBlue.UnitNo = -1
        '
        'sldGleen
        '
        Me.sldGleen.DataIdent = "whiteBalance0"
        Me.sldGleen.DataType = CType(FZ_CustomControl.DATATYPE.[String], FZ_CustomControl.DATATYPE)
        Me.sldGleen.DecimalDigits = 3
        Me.sldGleen.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldGleen.Interval = 100
        Me.sldGleen.LargeChange = 0.01R
        Me.sldGleen.Location = New System.Drawing.Point(13, 83)
        Me.sldGleen.MaxValue = 7.999R
        Me.sldGleen.Measurement = 0.001R
        Me.sldGleen.MinValue = 0.001R
        Me.sldGleen.Name = "sldGleen"
        Me.sldGleen.PushMargin = 500
        Me.sldGleen.RefreshWindow = Nothing
        Me.sldGleen.Size = New System.Drawing.Size(313, 45)
        Me.sldGleen.SliderStyle = FZ_CustomControl.ARRAYSTYLE.ValueNum
        Me.sldGleen.SmallChange = 0.001R
        Me.sldGleen.StopChangeEvent = True
        Me.sldGleen.TabIndex = 24
        Me.sldGleen.TabStop = False
        Me.sldGleen.Text = "SliderSet3"
        Me.sldGleen.TextIdent = ""
        Me.sldGleen.TickFrequency = 1.0R
        Me.sldGleen.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldGleen.Title = "    G :"
        Me.sldGleen.TrackBarOnly = False
        Me.sldGleen.TransparentBackground = True
        Me.sldGleen.UnitNo = -1
        '
        'sldRed
        '
        Me.sldRed.DataIdent = "whiteBalance0"
        Me.sldRed.DataType = CType(FZ_CustomControl.DATATYPE.[String], FZ_CustomControl.DATATYPE)
        Me.sldRed.DecimalDigits = 3
        Me.sldRed.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldRed.Interval = 100
        Me.sldRed.LargeChange = 0.01R
        Me.sldRed.Location = New System.Drawing.Point(13, 35)
        Me.sldRed.MaxValue = 7.999R
        Me.sldRed.Measurement = 0.001R
        Me.sldRed.MinValue = 0.001R
        Me.sldRed.Name = "sldRed"
        Me.sldRed.PushMargin = 500
        Me.sldRed.RefreshWindow = Nothing
        Me.sldRed.Size = New System.Drawing.Size(313, 45)
        Me.sldRed.SliderStyle = FZ_CustomControl.ARRAYSTYLE.ValueNum
        Me.sldRed.SmallChange = 0.001R
        Me.sldRed.StopChangeEvent = True
        Me.sldRed.TabIndex = 23
        Me.sldRed.TabStop = False
        Me.sldRed.TextIdent = ""
        Me.sldRed.TickFrequency = 1.0R
        Me.sldRed.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldRed.Title = "    R :"
        Me.sldRed.TrackBarOnly = False
        Me.sldRed.TransparentBackground = True
        Me.sldRed.UnitNo = -1
        '
        'lblAutoSetting
        '
        Me.lblAutoSetting.DataIdent = ""
        Me.lblAutoSetting.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.lblAutoSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAutoSetting.Location = New System.Drawing.Point(17, 182)
        Me.lblAutoSetting.Name = "lblAutoSetting"
        Me.lblAutoSetting.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAutoSetting.RefreshWindow = Nothing
        Me.lblAutoSetting.Size = New System.Drawing.Size(223, 16)
        Me.lblAutoSetting.StopChangeEvent = True
        Me.lblAutoSetting.TabIndex = 12
        Me.lblAutoSetting.Text = "Automatic adjustment is possible"
        Me.lblAutoSetting.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblAutoSetting.TextIdent = ""
        Me.lblAutoSetting.TransparentBackground = True
        Me.lblAutoSetting.UnitNo = -1
        '
        'grppnlFigureSetI
        '
        Me.grppnlFigureSetI.Controls.Add(Me.figSetArea)
        Me.grppnlFigureSetI.FrameColor = System.Drawing.SystemColors.Control
        Me.grppnlFigureSetI.FrameWidth = 0
        Me.grppnlFigureSetI.Location = New System.Drawing.Point(0, 0)
        Me.grppnlFigureSetI.Name = "grppnlFigureSetI"
        Me.grppnlFigureSetI.Size = New System.Drawing.Size(369, 585)
        Me.grppnlFigureSetI.TabIndex = 1
        Me.grppnlFigureSetI.TextIdent = ""
        Me.grppnlFigureSetI.TitleColor = System.Drawing.SystemColors.Control
        Me.grppnlFigureSetI.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grppnlFigureSetI.TitleText = ""
        Me.grppnlFigureSetI.TransparentBackground = True
        '
        'figSetArea
        '
        Me.figSetArea.CautionMessage = "図形登録してください。"
        Me.figSetArea.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.figSetArea.CircleMode = 0
        Me.figSetArea.DataIdent = ""
        Me.figSetArea.DataIdentNum_Figure = 0
        Me.figSetArea.DataType = CType(FZ_CustomControl.DATATYPE.Bool, FZ_CustomControl.DATATYPE)
        Me.figSetArea.DeleteDisable = True
        Me.figSetArea.ExclusionMode = True
        Me.figSetArea.FigureKind = 0
        Me.figSetArea.FigureMax = 1
        Me.figSetArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.figSetArea.ImageWindow = Me.imgMain
        Me.figSetArea.LineArrowMode = False
        Me.figSetArea.Location = New System.Drawing.Point(13, 20)
        Me.figSetArea.Name = "figSetArea"
        Me.figSetArea.NotOnlyFigureEnabled = False
        Me.figSetArea.OrNotEnabled = False
        Me.figSetArea.RefreshWindow = Nothing
        Me.figSetArea.SelectedIndex = 0
        Me.figSetArea.Size = New System.Drawing.Size(320, 420)
        Me.figSetArea.StopChangeEvent = False
        Me.figSetArea.TabIndex = 0
        Me.figSetArea.Text = "FigureSetControl2"
        Me.figSetArea.TextIdent = ""
        Me.figSetArea.TransparentBackground = True
        Me.figSetArea.UnitNo = -1
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.grpDispImage)
        Me.TabPage5.Controls.Add(Me.grpCalib)
        Me.TabPage5.Controls.Add(Me.grpPointSet)
        Me.TabPage5.Controls.Add(Me.GroupPanel6)
        Me.TabPage5.Location = New System.Drawing.Point(4, 23)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1016, 687)
        Me.TabPage5.TabIndex = 3
        Me.TabPage5.Text = "キャリブレーション"
        '
        'grpDispImage
        '
        Me.grpDispImage.Controls.Add(Me.RadioButton1)
        Me.grpDispImage.Controls.Add(Me.rdoSru)
        Me.grpDispImage.Controls.Add(Me.FileDialog1)
        Me.grpDispImage.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispImage.FrameWidth = 2
        Me.grpDispImage.Location = New System.Drawing.Point(13, 547)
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
        Me.RadioButton1.DataType = CType(FZ_CustomControl.DATATYPE.Bool, FZ_CustomControl.DATATYPE)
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
        Me.rdoSru.DataType = CType(FZ_CustomControl.DATATYPE.Bool, FZ_CustomControl.DATATYPE)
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
        Me.FileDialog1.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.FileDialog1.ExSupportFolder = Nothing
        Me.FileDialog1.FileName = ""
        Me.FileDialog1.Filter = "画像ファイル|*.bmp|全てのファイル|*.*"
        Me.FileDialog1.FilterIndex = 0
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
        Me.grpCalib.Location = New System.Drawing.Point(13, 410)
        Me.grpCalib.Name = "grpCalib"
        Me.grpCalib.Size = New System.Drawing.Size(341, 146)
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
        Me.lblSiya.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.lblSiya.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSiya.Location = New System.Drawing.Point(131, 114)
        Me.lblSiya.Name = "lblSiya"
        Me.lblSiya.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSiya.RefreshWindow = Nothing
        Me.lblSiya.Size = New System.Drawing.Size(192, 16)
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
        Me.lblCalibFVal.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.lblCalibFVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibFVal.Location = New System.Drawing.Point(198, 84)
        Me.lblCalibFVal.Name = "lblCalibFVal"
        Me.lblCalibFVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibFVal.RefreshWindow = Nothing
        Me.lblCalibFVal.Size = New System.Drawing.Size(125, 19)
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
        Me.lblCalibEVal.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.lblCalibEVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibEVal.Location = New System.Drawing.Point(198, 59)
        Me.lblCalibEVal.Name = "lblCalibEVal"
        Me.lblCalibEVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibEVal.RefreshWindow = Nothing
        Me.lblCalibEVal.Size = New System.Drawing.Size(125, 19)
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
        Me.lblCalibDVal.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.lblCalibDVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibDVal.Location = New System.Drawing.Point(198, 34)
        Me.lblCalibDVal.Name = "lblCalibDVal"
        Me.lblCalibDVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibDVal.RefreshWindow = Nothing
        Me.lblCalibDVal.Size = New System.Drawing.Size(125, 19)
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
        Me.lblCalibCVal.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.lblCalibCVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibCVal.Location = New System.Drawing.Point(38, 84)
        Me.lblCalibCVal.Name = "lblCalibCVal"
        Me.lblCalibCVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibCVal.RefreshWindow = Nothing
        Me.lblCalibCVal.Size = New System.Drawing.Size(125, 19)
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
        Me.lblCalibBVal.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.lblCalibBVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibBVal.Location = New System.Drawing.Point(38, 59)
        Me.lblCalibBVal.Name = "lblCalibBVal"
        Me.lblCalibBVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibBVal.RefreshWindow = Nothing
        Me.lblCalibBVal.Size = New System.Drawing.Size(125, 19)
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
        Me.lblCalibAVal.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.lblCalibAVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibAVal.Location = New System.Drawing.Point(38, 34)
        Me.lblCalibAVal.Name = "lblCalibAVal"
        Me.lblCalibAVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibAVal.RefreshWindow = Nothing
        Me.lblCalibAVal.Size = New System.Drawing.Size(125, 19)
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
        Me.LabelEx1.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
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
        Me.lblF.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.lblF.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblF.Location = New System.Drawing.Point(176, 84)
        Me.lblF.Name = "lblF"
        Me.lblF.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblF.RefreshWindow = Nothing
        Me.lblF.Size = New System.Drawing.Size(20, 19)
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
        Me.lblE.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.lblE.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblE.Location = New System.Drawing.Point(176, 59)
        Me.lblE.Name = "lblE"
        Me.lblE.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblE.RefreshWindow = Nothing
        Me.lblE.Size = New System.Drawing.Size(20, 19)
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
        Me.lblD.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.lblD.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblD.Location = New System.Drawing.Point(176, 34)
        Me.lblD.Name = "lblD"
        Me.lblD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblD.RefreshWindow = Nothing
        Me.lblD.Size = New System.Drawing.Size(20, 19)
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
        Me.lblC.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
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
        Me.lblB.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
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
        Me.lblA.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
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
        Me.grpPointSet.Location = New System.Drawing.Point(13, 106)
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
        Me.btnRegion.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnRegion.DataIdent = ""
        Me.btnRegion.DataType = CType(FZ_CustomControl.DATATYPE.[String], FZ_CustomControl.DATATYPE)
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
        Me.btnSampling.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnSampling.DataIdent = ""
        Me.btnSampling.DataType = CType(FZ_CustomControl.DATATYPE.[String], FZ_CustomControl.DATATYPE)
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
        Me.btnModel.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnModel.DataIdent = ""
        Me.btnModel.DataType = CType(FZ_CustomControl.DATATYPE.[String], FZ_CustomControl.DATATYPE)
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
        Me.cmbOriginPoint.DataType = CType(FZ_CustomControl.DATATYPE.[String], FZ_CustomControl.DATATYPE)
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
        Me.cmbPoint.DataType = CType(FZ_CustomControl.DATATYPE.[String], FZ_CustomControl.DATATYPE)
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
        Me.btnEdit.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnEdit.DataIdent = ""
        Me.btnEdit.DataType = CType(FZ_CustomControl.DATATYPE.[String], FZ_CustomControl.DATATYPE)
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
        Me.btnMakeCalib.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnMakeCalib.DataIdent = ""
        Me.btnMakeCalib.DataType = CType(FZ_CustomControl.DATATYPE.[String], FZ_CustomControl.DATATYPE)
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
        Me.btnDelete.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnDelete.DataIdent = ""
        Me.btnDelete.DataType = CType(FZ_CustomControl.DATATYPE.[String], FZ_CustomControl.DATATYPE)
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
        Me.numBai.DataType = CType(FZ_CustomControl.DATATYPE.[String], FZ_CustomControl.DATATYPE)
        Me.numBai.DecimalDigits = 5
        Me.numBai.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numBai.ForeColor = System.Drawing.Color.Black
        Me.numBai.Location = New System.Drawing.Point(131, 111)
        Me.numBai.MaxValue = 9.99999R
        Me.numBai.Measurement = 1.0R
        Me.numBai.MinValue = 0.00001R
        Me.numBai.Name = "numBai"
        Me.numBai.RefreshWindow = Nothing
        Me.numBai.Size = New System.Drawing.Size(100, 20)
        Me.numBai.StopChangeEvent = True
        Me.numBai.TabIndex = 29
        Me.numBai.TextIdent = ""
        Me.numBai.TransparentBackground = False
        Me.numBai.UnitNo = -1
        Me.numBai.Value = 1.0R
        '
        'lblBai
        '
        Me.lblBai.DataIdent = ""
        Me.lblBai.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.lblBai.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblBai.Location = New System.Drawing.Point(17, 113)
        Me.lblBai.Name = "lblBai"
        Me.lblBai.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBai.RefreshWindow = Nothing
        Me.lblBai.Size = New System.Drawing.Size(108, 16)
        Me.lblBai.StopChangeEvent = True
        Me.lblBai.TabIndex = 25
        Me.lblBai.Text = "倍率："
        Me.lblBai.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBai.TextIdent = ""
        Me.lblBai.TransparentBackground = True
        Me.lblBai.UnitNo = -1
        '
        'lblOriginPoint
        '
        Me.lblOriginPoint.DataIdent = ""
        Me.lblOriginPoint.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.lblOriginPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOriginPoint.Location = New System.Drawing.Point(17, 77)
        Me.lblOriginPoint.Name = "lblOriginPoint"
        Me.lblOriginPoint.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOriginPoint.RefreshWindow = Nothing
        Me.lblOriginPoint.Size = New System.Drawing.Size(108, 16)
        Me.lblOriginPoint.StopChangeEvent = True
        Me.lblOriginPoint.TabIndex = 24
        Me.lblOriginPoint.Text = "原点座標："
        Me.lblOriginPoint.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOriginPoint.TextIdent = ""
        Me.lblOriginPoint.TransparentBackground = True
        Me.lblOriginPoint.UnitNo = -1
        '
        'lblPintMemo
        '
        Me.lblPintMemo.DataIdent = ""
        Me.lblPintMemo.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.lblPintMemo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPintMemo.Location = New System.Drawing.Point(8, 168)
        Me.lblPintMemo.Name = "lblPintMemo"
        Me.lblPintMemo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPintMemo.RefreshWindow = Nothing
        Me.lblPintMemo.Size = New System.Drawing.Size(253, 16)
        Me.lblPintMemo.StopChangeEvent = True
        Me.lblPintMemo.TabIndex = 23
        Me.lblPintMemo.Text = "画像をクリックすると点が追加されます"
        Me.lblPintMemo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPintMemo.TextIdent = "PointClickMes"
        Me.lblPintMemo.TransparentBackground = True
        Me.lblPintMemo.UnitNo = -1
        '
        'lblPoint
        '
        Me.lblPoint.DataIdent = ""
        Me.lblPoint.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.lblPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPoint.Location = New System.Drawing.Point(17, 42)
        Me.lblPoint.Name = "lblPoint"
        Me.lblPoint.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPoint.RefreshWindow = Nothing
        Me.lblPoint.Size = New System.Drawing.Size(108, 16)
        Me.lblPoint.StopChangeEvent = True
        Me.lblPoint.TabIndex = 23
        Me.lblPoint.Text = "座標系："
        Me.lblPoint.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPoint.TextIdent = ""
        Me.lblPoint.TransparentBackground = True
        Me.lblPoint.UnitNo = -1
        '
        'GroupPanel6
        '
        Me.GroupPanel6.Controls.Add(Me.rdoVal)
        Me.GroupPanel6.Controls.Add(Me.rdoPoint)
        Me.GroupPanel6.Controls.Add(Me.rdoSampling)
        Me.GroupPanel6.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel6.FrameWidth = 2
        Me.GroupPanel6.Location = New System.Drawing.Point(13, 19)
        Me.GroupPanel6.Name = "GroupPanel6"
        Me.GroupPanel6.Size = New System.Drawing.Size(341, 81)
        Me.GroupPanel6.TabIndex = 3
        Me.GroupPanel6.TextIdent = ""
        Me.GroupPanel6.TitleColor = System.Drawing.SystemColors.WindowText
        Me.GroupPanel6.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel6.TitleText = "キャリブレーション指定方法"
        Me.GroupPanel6.TransparentBackground = False
        '
        'rdoVal
        '
        Me.rdoVal.Checked = True
        Me.rdoVal.DataIdent = ""
        Me.rdoVal.DataType = CType(FZ_CustomControl.DATATYPE.[String], FZ_CustomControl.DATATYPE)
        Me.rdoVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoVal.Location = New System.Drawing.Point(199, 23)
        Me.rdoVal.Name = "rdoVal"
        Me.rdoVal.RefreshWindow = Nothing
        Me.rdoVal.Size = New System.Drawing.Size(124, 22)
        Me.rdoVal.TabIndex = 29
        Me.rdoVal.TabStop = True
        Me.rdoVal.Text = "数値指定"
        Me.rdoVal.TextIdent = ""
        Me.rdoVal.TransparentBackground = True
        Me.rdoVal.UnitNo = -1
        Me.rdoVal.Value = 0
        '
        'rdoPoint
        '
        Me.rdoPoint.Checked = True
        Me.rdoPoint.DataIdent = ""
        Me.rdoPoint.DataType = CType(FZ_CustomControl.DATATYPE.[String], FZ_CustomControl.DATATYPE)
        Me.rdoPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoPoint.Location = New System.Drawing.Point(15, 23)
        Me.rdoPoint.Name = "rdoPoint"
        Me.rdoPoint.RefreshWindow = Nothing
        Me.rdoPoint.Size = New System.Drawing.Size(148, 22)
        Me.rdoPoint.TabIndex = 4
        Me.rdoPoint.TabStop = True
        Me.rdoPoint.Text = "点指定"
        Me.rdoPoint.TextIdent = ""
        Me.rdoPoint.TransparentBackground = True
        Me.rdoPoint.UnitNo = -1
        Me.rdoPoint.Value = 0
        '
        'rdoSampling
        '
        Me.rdoSampling.Checked = True
        Me.rdoSampling.DataIdent = ""
        Me.rdoSampling.DataType = CType(FZ_CustomControl.DATATYPE.[String], FZ_CustomControl.DATATYPE)
        Me.rdoSampling.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoSampling.Location = New System.Drawing.Point(15, 47)
        Me.rdoSampling.Name = "rdoSampling"
        Me.rdoSampling.RefreshWindow = Nothing
        Me.rdoSampling.Size = New System.Drawing.Size(148, 22)
        Me.rdoSampling.TabIndex = 28
        Me.rdoSampling.TabStop = True
        Me.rdoSampling.Text = "サンプリング"
        Me.rdoSampling.TextIdent = "Sampling"
        Me.rdoSampling.TransparentBackground = True
        Me.rdoSampling.UnitNo = -1
        Me.rdoSampling.Value = 0
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.grppnlImageSetF)
        Me.TabPage6.Controls.Add(Me.grppnlFigureSetF)
        Me.TabPage6.Location = New System.Drawing.Point(4, 23)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(1016, 687)
        Me.TabPage6.TabIndex = 4
        Me.TabPage6.Text = "Lens調整"
        '
        'grppnlImageSetF
        '
        Me.grppnlImageSetF.FrameColor = System.Drawing.SystemColors.Control
        Me.grppnlImageSetF.FrameWidth = 0
        Me.grppnlImageSetF.Location = New System.Drawing.Point(0, 0)
        Me.grppnlImageSetF.Name = "grppnlImageSetF"
        Me.grppnlImageSetF.Size = New System.Drawing.Size(369, 585)
        Me.grppnlImageSetF.TabIndex = 0
        Me.grppnlImageSetF.TextIdent = ""
        Me.grppnlImageSetF.TitleColor = System.Drawing.SystemColors.Control
        Me.grppnlImageSetF.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grppnlImageSetF.TitleText = ""
        Me.grppnlImageSetF.TransparentBackground = True
        '
        'grppnlFigureSetF
        '
        Me.grppnlFigureSetF.FrameColor = System.Drawing.SystemColors.Control
        Me.grppnlFigureSetF.FrameWidth = 0
        Me.grppnlFigureSetF.Location = New System.Drawing.Point(0, 0)
        Me.grppnlFigureSetF.Name = "grppnlFigureSetF"
        Me.grppnlFigureSetF.Size = New System.Drawing.Size(369, 585)
        Me.grppnlFigureSetF.TabIndex = 1
        Me.grppnlFigureSetF.TextIdent = ""
        Me.grppnlFigureSetF.TitleColor = System.Drawing.SystemColors.Control
        Me.grppnlFigureSetF.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grppnlFigureSetF.TitleText = ""
        Me.grppnlFigureSetF.TransparentBackground = True
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.ButtonWidth = 126
        Me.tsbNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tsbNormal.Location = New System.Drawing.Point(-1, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 30)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 1
        '
        'tsbNormal2
        '
        Me.tsbNormal2.ButtonImageDisabled = CType(resources.GetObject("tsbNormal2.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal2.ButtonImageOFF = CType(resources.GetObject("tsbNormal2.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal2.ButtonImageON = CType(resources.GetObject("tsbNormal2.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal2.ButtonWidth = 126
        Me.tsbNormal2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tsbNormal2.Location = New System.Drawing.Point(-2, 0)
        Me.tsbNormal2.Name = "tsbNormal2"
        Me.tsbNormal2.Size = New System.Drawing.Size(1024, 30)
        Me.tsbNormal2.TabControl = Nothing
        Me.tsbNormal2.TabIndex = 41
        '
        'tabmenuCameraSelect
        '
        Me.tabmenuCameraSelect.Controls.Add(Me.grpFocusModelSet)
        Me.tabmenuCameraSelect.Controls.Add(Me.grpLightModelSet)
        Me.tabmenuCameraSelect.Controls.Add(Me.grpCameraModelSet)
        Me.tabmenuCameraSelect.Location = New System.Drawing.Point(4, 23)
        Me.tabmenuCameraSelect.Name = "tabmenuCameraSelect"
        Me.tabmenuCameraSelect.Size = New System.Drawing.Size(1016, 717)
        Me.tabmenuCameraSelect.TabIndex = 1
        Me.tabmenuCameraSelect.Text = "カメラ選択"
        '
        'grpFocusModelSet
        '
        Me.grpFocusModelSet.Controls.Add(Me.cmbLensModel)
        Me.grpFocusModelSet.Controls.Add(Me.FocusNonCont)
        Me.grpFocusModelSet.Controls.Add(Me.FocusSerial)
        Me.grpFocusModelSet.Controls.Add(Me.FocusType)
        Me.grpFocusModelSet.Controls.Add(Me.FocusTitel)
        Me.grpFocusModelSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFocusModelSet.FrameWidth = 2
        Me.grpFocusModelSet.Location = New System.Drawing.Point(16, 239)
        Me.grpFocusModelSet.Name = "grpFocusModelSet"
        Me.grpFocusModelSet.Size = New System.Drawing.Size(341, 100)
        Me.grpFocusModelSet.TabIndex = 0
        Me.grpFocusModelSet.TextIdent = ""
        Me.grpFocusModelSet.TitleColor = System.Drawing.Color.Black
        Me.grpFocusModelSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpFocusModelSet.TitleText = "フォーカス機種"
        Me.grpFocusModelSet.TransparentBackground = False
        '
        'cmbLensModel
        '
        Me.cmbLensModel.DataIdent = "lensModelInfo0"
        Me.cmbLensModel.DataType = CType(FZ_CustomControl.DATATYPE.[String], FZ_CustomControl.DATATYPE)
        Me.cmbLensModel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbLensModel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbLensModel.Location = New System.Drawing.Point(148, 24)
        Me.cmbLensModel.Name = "cmbLensModel"
        Me.cmbLensModel.RefreshWindow = Nothing
        Me.cmbLensModel.Size = New System.Drawing.Size(152, 21)
        Me.cmbLensModel.TabIndex = 10
        Me.cmbLensModel.TabStop = False
        Me.cmbLensModel.UnitNo = -1
        '
        'FocusNonCont
        '
        Me.FocusNonCont.DataIdent = ""
        Me.FocusNonCont.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.FocusNonCont.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.FocusNonCont.Location = New System.Drawing.Point(71, 46)
        Me.FocusNonCont.Name = "FocusNonCont"
        Me.FocusNonCont.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.FocusNonCont.RefreshWindow = Nothing
        Me.FocusNonCont.Size = New System.Drawing.Size(267, 24)
        Me.FocusNonCont.StopChangeEvent = True
        Me.FocusNonCont.TabIndex = 9
        Me.FocusNonCont.Text = "調整可能なレンズが接続されていません"
        Me.FocusNonCont.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.FocusNonCont.TextIdent = ""
        Me.FocusNonCont.TransparentBackground = True
        Me.FocusNonCont.UnitNo = -1
        Me.FocusNonCont.Visible = False
        '
        'FocusSerial
        '
        Me.FocusSerial.DataIdent = ""
        Me.FocusSerial.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.FocusSerial.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.FocusSerial.Location = New System.Drawing.Point(71, 71)
        Me.FocusSerial.Name = "FocusSerial"
        Me.FocusSerial.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.FocusSerial.RefreshWindow = Nothing
        Me.FocusSerial.Size = New System.Drawing.Size(202, 26)
        Me.FocusSerial.StopChangeEvent = True
        Me.FocusSerial.TabIndex = 8
        Me.FocusSerial.Text = "SerialNo.  012345XY"
        Me.FocusSerial.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.FocusSerial.TextIdent = ""
        Me.FocusSerial.TransparentBackground = True
        Me.FocusSerial.UnitNo = -1
        '
        'FocusType
        '
        Me.FocusType.DataIdent = ""
        Me.FocusType.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.FocusType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.FocusType.Location = New System.Drawing.Point(71, 46)
        Me.FocusType.Name = "FocusType"
        Me.FocusType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.FocusType.RefreshWindow = Nothing
        Me.FocusType.Size = New System.Drawing.Size(188, 24)
        Me.FocusType.StopChangeEvent = True
        Me.FocusType.TabIndex = 1
        Me.FocusType.Text = "LabelEx6"
        Me.FocusType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.FocusType.TextIdent = ""
        Me.FocusType.TransparentBackground = True
        Me.FocusType.UnitNo = -1
        '
        'FocusTitel
        '
        Me.FocusTitel.DataIdent = ""
        Me.FocusTitel.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.FocusTitel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.FocusTitel.Location = New System.Drawing.Point(19, 24)
        Me.FocusTitel.Name = "FocusTitel"
        Me.FocusTitel.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.FocusTitel.RefreshWindow = Nothing
        Me.FocusTitel.Size = New System.Drawing.Size(74, 24)
        Me.FocusTitel.StopChangeEvent = True
        Me.FocusTitel.TabIndex = 0
        Me.FocusTitel.Text = "型式："
        Me.FocusTitel.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.FocusTitel.TextIdent = ""
        Me.FocusTitel.TransparentBackground = True
        Me.FocusTitel.UnitNo = -1
        '
        'grpLightModelSet
        '
        Me.grpLightModelSet.Controls.Add(Me.cmbInternalLightModel)
        Me.grpLightModelSet.Controls.Add(Me.LightSerialIn)
        Me.grpLightModelSet.Controls.Add(Me.LightTypeIn)
        Me.grpLightModelSet.Controls.Add(Me.LightTypeOut)
        Me.grpLightModelSet.Controls.Add(Me.LabelEx5)
        Me.grpLightModelSet.Controls.Add(Me.LabelEx4)
        Me.grpLightModelSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLightModelSet.FrameWidth = 2
        Me.grpLightModelSet.Location = New System.Drawing.Point(16, 141)
        Me.grpLightModelSet.Name = "grpLightModelSet"
        Me.grpLightModelSet.Size = New System.Drawing.Size(341, 92)
        Me.grpLightModelSet.TabIndex = 1
        Me.grpLightModelSet.TextIdent = ""
        Me.grpLightModelSet.TitleColor = System.Drawing.Color.Black
        Me.grpLightModelSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpLightModelSet.TitleText = "照明機種"
        Me.grpLightModelSet.TransparentBackground = False
        '
        'cmbInternalLightModel
        '
        Me.cmbInternalLightModel.DataIdent = "internalLightModelInfo0"
        Me.cmbInternalLightModel.DataType = CType(FZ_CustomControl.DATATYPE.[String], FZ_CustomControl.DATATYPE)
        Me.cmbInternalLightModel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbInternalLightModel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbInternalLightModel.Location = New System.Drawing.Point(148, 20)
        Me.cmbInternalLightModel.Name = "cmbInternalLightModel"
        Me.cmbInternalLightModel.RefreshWindow = Nothing
        Me.cmbInternalLightModel.Size = New System.Drawing.Size(152, 21)
        Me.cmbInternalLightModel.TabIndex = 7
        Me.cmbInternalLightModel.TabStop = False
        Me.cmbInternalLightModel.UnitNo = -1
        '
        'LightSerialIn
        '
        Me.LightSerialIn.DataIdent = ""
        Me.LightSerialIn.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.LightSerialIn.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LightSerialIn.Location = New System.Drawing.Point(71, 64)
        Me.LightSerialIn.Name = "LightSerialIn"
        Me.LightSerialIn.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LightSerialIn.RefreshWindow = Nothing
        Me.LightSerialIn.Size = New System.Drawing.Size(202, 24)
        Me.LightSerialIn.StopChangeEvent = True
        Me.LightSerialIn.TabIndex = 6
        Me.LightSerialIn.Text = "SerialNo.  012345XY"
        Me.LightSerialIn.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LightSerialIn.TextIdent = ""
        Me.LightSerialIn.TransparentBackground = True
        Me.LightSerialIn.UnitNo = -1
        '
        'LightTypeIn
        '
        Me.LightTypeIn.DataIdent = ""
        Me.LightTypeIn.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.LightTypeIn.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LightTypeIn.Location = New System.Drawing.Point(71, 40)
        Me.LightTypeIn.Name = "LightTypeIn"
        Me.LightTypeIn.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LightTypeIn.RefreshWindow = Nothing
        Me.LightTypeIn.Size = New System.Drawing.Size(242, 26)
        Me.LightTypeIn.StopChangeEvent = True
        Me.LightTypeIn.TabIndex = 5
        Me.LightTypeIn.Text = "LabelEx5"
        Me.LightTypeIn.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LightTypeIn.TextIdent = ""
        Me.LightTypeIn.TransparentBackground = True
        Me.LightTypeIn.UnitNo = -1
        '
        'LightTypeOut
        '
        Me.LightTypeOut.DataIdent = ""
        Me.LightTypeOut.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.LightTypeOut.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LightTypeOut.Location = New System.Drawing.Point(107, 94)
        Me.LightTypeOut.Name = "LightTypeOut"
        Me.LightTypeOut.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LightTypeOut.RefreshWindow = Nothing
        Me.LightTypeOut.Size = New System.Drawing.Size(217, 26)
        Me.LightTypeOut.StopChangeEvent = True
        Me.LightTypeOut.TabIndex = 4
        Me.LightTypeOut.Text = "LabelEx5"
        Me.LightTypeOut.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LightTypeOut.TextIdent = ""
        Me.LightTypeOut.TransparentBackground = True
        Me.LightTypeOut.UnitNo = -1
        Me.LightTypeOut.Visible = False
        '
        'LabelEx5
        '
        Me.LabelEx5.DataIdent = ""
        Me.LabelEx5.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.LabelEx5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx5.Location = New System.Drawing.Point(19, 94)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx5.RefreshWindow = Nothing
        Me.LabelEx5.Size = New System.Drawing.Size(74, 24)
        Me.LabelEx5.StopChangeEvent = True
        Me.LabelEx5.TabIndex = 3
        Me.LabelEx5.Text = "型式："
        Me.LabelEx5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx5.TextIdent = ""
        Me.LabelEx5.TransparentBackground = True
        Me.LabelEx5.UnitNo = -1
        Me.LabelEx5.Visible = False
        '
        'LabelEx4
        '
        Me.LabelEx4.DataIdent = ""
        Me.LabelEx4.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.LabelEx4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx4.Location = New System.Drawing.Point(19, 20)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx4.RefreshWindow = Nothing
        Me.LabelEx4.Size = New System.Drawing.Size(80, 26)
        Me.LabelEx4.StopChangeEvent = True
        Me.LabelEx4.TabIndex = 0
        Me.LabelEx4.Text = "型式："
        Me.LabelEx4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx4.TextIdent = ""
        Me.LabelEx4.TransparentBackground = True
        Me.LabelEx4.UnitNo = -1
        '
        'grpCameraModelSet
        '
        Me.grpCameraModelSet.Controls.Add(Me.lblCameraSerial)
        Me.grpCameraModelSet.Controls.Add(Me.cmbCameraModel)
        Me.grpCameraModelSet.Controls.Add(Me.CameraType)
        Me.grpCameraModelSet.Controls.Add(Me.LabelEx3)
        Me.grpCameraModelSet.Controls.Add(Me.lblCameraModelSelectWarnMsg)
        Me.grpCameraModelSet.Controls.Add(Me.ctlCameraModelSelect0)
        Me.grpCameraModelSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCameraModelSet.FrameWidth = 2
        Me.grpCameraModelSet.Location = New System.Drawing.Point(16, 27)
        Me.grpCameraModelSet.Name = "grpCameraModelSet"
        Me.grpCameraModelSet.Size = New System.Drawing.Size(341, 108)
        Me.grpCameraModelSet.TabIndex = 2
        Me.grpCameraModelSet.TextIdent = ""
        Me.grpCameraModelSet.TitleColor = System.Drawing.Color.Black
        Me.grpCameraModelSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpCameraModelSet.TitleText = "カメラ機種"
        Me.grpCameraModelSet.TransparentBackground = False
        '
        'lblCameraSerial
        '
        Me.lblCameraSerial.DataIdent = ""
        Me.lblCameraSerial.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.lblCameraSerial.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCameraSerial.Location = New System.Drawing.Point(71, 80)
        Me.lblCameraSerial.Name = "lblCameraSerial"
        Me.lblCameraSerial.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCameraSerial.RefreshWindow = Nothing
        Me.lblCameraSerial.Size = New System.Drawing.Size(202, 25)
        Me.lblCameraSerial.StopChangeEvent = True
        Me.lblCameraSerial.TabIndex = 8
        Me.lblCameraSerial.Text = "SerialNo.  012345XY"
        Me.lblCameraSerial.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCameraSerial.TextIdent = ""
        Me.lblCameraSerial.TransparentBackground = True
        Me.lblCameraSerial.UnitNo = -1
        '
        'cmbCameraModel
        '
        Me.cmbCameraModel.DataIdent = "cameraModel0"
        Me.cmbCameraModel.DataType = CType(FZ_CustomControl.DATATYPE.[String], FZ_CustomControl.DATATYPE)
        Me.cmbCameraModel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbCameraModel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbCameraModel.Location = New System.Drawing.Point(148, 30)
        Me.cmbCameraModel.Name = "cmbCameraModel"
        Me.cmbCameraModel.RefreshWindow = Nothing
        Me.cmbCameraModel.Size = New System.Drawing.Size(152, 21)
        Me.cmbCameraModel.TabIndex = 11
        Me.cmbCameraModel.TabStop = False
        Me.cmbCameraModel.UnitNo = -1
        '
        'CameraType
        '
        Me.CameraType.DataIdent = ""
        Me.CameraType.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.CameraType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.CameraType.Location = New System.Drawing.Point(71, 49)
        Me.CameraType.Name = "CameraType"
        Me.CameraType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.CameraType.RefreshWindow = Nothing
        Me.CameraType.Size = New System.Drawing.Size(199, 26)
        Me.CameraType.StopChangeEvent = True
        Me.CameraType.TabIndex = 10
        Me.CameraType.Text = "CAMERA　TYPE"
        Me.CameraType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CameraType.TextIdent = ""
        Me.CameraType.TransparentBackground = True
        Me.CameraType.UnitNo = -1
        '
        'LabelEx3
        '
        Me.LabelEx3.DataIdent = ""
        Me.LabelEx3.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.LabelEx3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx3.Location = New System.Drawing.Point(19, 30)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx3.RefreshWindow = Nothing
        Me.LabelEx3.Size = New System.Drawing.Size(101, 20)
        Me.LabelEx3.StopChangeEvent = True
        Me.LabelEx3.TabIndex = 9
        Me.LabelEx3.Text = "カメラ："
        Me.LabelEx3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx3.TextIdent = ""
        Me.LabelEx3.TransparentBackground = True
        Me.LabelEx3.UnitNo = -1
        '
        'lblCameraModelSelectWarnMsg
        '
        Me.lblCameraModelSelectWarnMsg.DataIdent = ""
        Me.lblCameraModelSelectWarnMsg.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.lblCameraModelSelectWarnMsg.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCameraModelSelectWarnMsg.ForeColor = System.Drawing.Color.Red
        Me.lblCameraModelSelectWarnMsg.Location = New System.Drawing.Point(9, 84)
        Me.lblCameraModelSelectWarnMsg.Name = "lblCameraModelSelectWarnMsg"
        Me.lblCameraModelSelectWarnMsg.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCameraModelSelectWarnMsg.RefreshWindow = Nothing
        Me.lblCameraModelSelectWarnMsg.Size = New System.Drawing.Size(315, 50)
        Me.lblCameraModelSelectWarnMsg.StopChangeEvent = True
        Me.lblCameraModelSelectWarnMsg.TabIndex = 8
        Me.lblCameraModelSelectWarnMsg.Text = "カメラ機種変更警告"
        Me.lblCameraModelSelectWarnMsg.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCameraModelSelectWarnMsg.TextIdent = ""
        Me.lblCameraModelSelectWarnMsg.TransparentBackground = True
        Me.lblCameraModelSelectWarnMsg.UnitNo = -1
        Me.lblCameraModelSelectWarnMsg.Visible = False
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
        Me.ImageButton1.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.ImageButton1.DataIdent = ""
        Me.ImageButton1.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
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
        Me.ImageButton2.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.ImageButton2.DataIdent = ""
        Me.ImageButton2.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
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
        Me.ImageButton3.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.ImageButton3.DataIdent = ""
        Me.ImageButton3.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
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
        'tabTop
        '
        Me.tabTop.Controls.Add(Me.tabpageCamera)
        Me.tabTop.Controls.Add(Me.tabmenuCameraSelect)
        Me.tabTop.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tabTop.Location = New System.Drawing.Point(-4, 7)
        Me.tabTop.Name = "tabTop"
        Me.tabTop.SelectedIndex = 0
        Me.tabTop.Size = New System.Drawing.Size(1024, 744)
        Me.tabTop.TabIndex = 3
        '
        'tabpageCamera
        '
        Me.tabpageCamera.Controls.Add(Me.tcNormal)
        Me.tabpageCamera.Controls.Add(Me.tsbNormal)
        Me.tabpageCamera.Location = New System.Drawing.Point(4, 23)
        Me.tabpageCamera.Name = "tabpageCamera"
        Me.tabpageCamera.Size = New System.Drawing.Size(1016, 717)
        Me.tabpageCamera.TabIndex = 0
        Me.tabpageCamera.Text = "カメラ"
        '
        'tsbTop
        '
        Me.tsbTop.ButtonImageDisabled = CType(resources.GetObject("tsbTop.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbTop.ButtonImageOFF = CType(resources.GetObject("tsbTop.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbTop.ButtonImageON = CType(resources.GetObject("tsbTop.ButtonImageON"), System.Drawing.Image)
        Me.tsbTop.ButtonWidth = 126
        Me.tsbTop.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tsbTop.Location = New System.Drawing.Point(0, 0)
        Me.tsbTop.Name = "tsbTop"
        Me.tsbTop.Size = New System.Drawing.Size(1024, 30)
        Me.tsbTop.TabControl = Nothing
        Me.tsbTop.TabIndex = 4
        '
        'lblCommentCameraModelSet
        '
        Me.lblCommentCameraModelSet.DataIdent = ""
        Me.lblCommentCameraModelSet.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.lblCommentCameraModelSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCommentCameraModelSet.Location = New System.Drawing.Point(9, 231)
        Me.lblCommentCameraModelSet.Name = "lblCommentCameraModelSet"
        Me.lblCommentCameraModelSet.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCommentCameraModelSet.RefreshWindow = Nothing
        Me.lblCommentCameraModelSet.Size = New System.Drawing.Size(315, 50)
        Me.lblCommentCameraModelSet.StopChangeEvent = True
        Me.lblCommentCameraModelSet.TabIndex = 8
        Me.lblCommentCameraModelSet.Text = "カメラ機種変更警告"
        Me.lblCommentCameraModelSet.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCommentCameraModelSet.TextIdent = ""
        Me.lblCommentCameraModelSet.TransparentBackground = True
        Me.lblCommentCameraModelSet.UnitNo = -1
        '
        'LabelEx2
        '
        Me.LabelEx2.DataIdent = ""
        Me.LabelEx2.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.LabelEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx2.Location = New System.Drawing.Point(70, 263)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx2.RefreshWindow = Nothing
        Me.LabelEx2.Size = New System.Drawing.Size(323, 34)
        Me.LabelEx2.StopChangeEvent = True
        Me.LabelEx2.TabIndex = 6
        Me.LabelEx2.Text = "LabelEx2"
        Me.LabelEx2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx2.TextIdent = ""
        Me.LabelEx2.TransparentBackground = True
        Me.LabelEx2.UnitNo = -1
        '
        'ComboBoxEx1
        '
        Me.ComboBoxEx1.DataIdent = ""
        Me.ComboBoxEx1.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.ComboBoxEx1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ComboBoxEx1.Location = New System.Drawing.Point(148, 37)
        Me.ComboBoxEx1.Name = "ComboBoxEx1"
        Me.ComboBoxEx1.RefreshWindow = Nothing
        Me.ComboBoxEx1.Size = New System.Drawing.Size(152, 21)
        Me.ComboBoxEx1.TabIndex = 11
        Me.ComboBoxEx1.UnitNo = -1
        '
        'cmbboBoxEx1
        '
        Me.cmbboBoxEx1.DataIdent = ""
        Me.cmbboBoxEx1.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.cmbboBoxEx1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbboBoxEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbboBoxEx1.Location = New System.Drawing.Point(148, 37)
        Me.cmbboBoxEx1.Name = "cmbboBoxEx1"
        Me.cmbboBoxEx1.RefreshWindow = Nothing
        Me.cmbboBoxEx1.Size = New System.Drawing.Size(152, 21)
        Me.cmbboBoxEx1.TabIndex = 11
        Me.cmbboBoxEx1.UnitNo = -1
        '
        'LabelEx6
        '
        Me.LabelEx6.DataIdent = ""
        Me.LabelEx6.DataType = CType(FZ_CustomControl.DATATYPE.Unkown, FZ_CustomControl.DATATYPE)
        Me.LabelEx6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx6.Location = New System.Drawing.Point(107, 69)
        Me.LabelEx6.Name = "LabelEx6"
        Me.LabelEx6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx6.RefreshWindow = Nothing
        Me.LabelEx6.Size = New System.Drawing.Size(177, 25)
        Me.LabelEx6.StopChangeEvent = True
        Me.LabelEx6.TabIndex = 8
        Me.LabelEx6.Text = "SerialNo.  012345XY"
        Me.LabelEx6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx6.TextIdent = ""
        Me.LabelEx6.TransparentBackground = True
        Me.LabelEx6.UnitNo = -1
        '
        'lbcLineBright
        '
        Me.lbcLineBright.Location = New System.Drawing.Point(13, 488)
        Me.lbcLineBright.Name = "lbcLineBright"
        Me.lbcLineBright.Size = New System.Drawing.Size(341, 115)
        Me.lbcLineBright.TabIndex = 3
        '
        'ctlCameraModelSelect0
        '
        Me.ctlCameraModelSelect0.Location = New System.Drawing.Point(9, 23)
        Me.ctlCameraModelSelect0.Name = "ctlCameraModelSelect0"
        Me.ctlCameraModelSelect0.Size = New System.Drawing.Size(315, 20)
        Me.ctlCameraModelSelect0.TabIndex = 0
        Me.ctlCameraModelSelect0.Visible = False
        '
        'NormalForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1022, 743)
        Me.ControlBox = False
        Me.Controls.Add(Me.tabTop)
        Me.Controls.Add(Me.tsbTop)
        Me.Name = "NormalForm"
        Me.tcNormal.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.grpLenSet3.ResumeLayout(False)
        Me.grppnlImageSetC.ResumeLayout(False)
        Me.GroupPanel2.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.grppnlImageSetI.ResumeLayout(False)
        Me.GroupPanel9.ResumeLayout(False)
        Me.grppnlFigureSetI.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.grpDispImage.ResumeLayout(False)
        Me.grpCalib.ResumeLayout(False)
        Me.grpPointSet.ResumeLayout(False)
        Me.GroupPanel6.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.tabmenuCameraSelect.ResumeLayout(False)
        Me.grpFocusModelSet.ResumeLayout(False)
        Me.grpLightModelSet.ResumeLayout(False)
        Me.grpCameraModelSet.ResumeLayout(False)
        Me.tabTop.ResumeLayout(False)
        Me.tabpageCamera.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
