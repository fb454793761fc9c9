Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使用して変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
  Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabMenu1 = New System.Windows.Forms.TabPage
        Me.grpColorSelectHSV = New FZ_CustomControl.GroupPanel
        Me.btnClear = New FZ_CustomControl.ImageButton
        Me.cmbBackground = New FZ_CustomControl.ComboBoxEx
        Me.imgMain = New FZ_CustomControl.SetupImageWindow
        Me.chkOrNot = New FZ_CustomControl.CheckBoxEx
        Me.lblBackGround = New FZ_CustomControl.LabelEx
        Me.CheckBoxEx9 = New FZ_CustomControl.CheckBoxEx
        Me.chkAutomatic = New FZ_CustomControl.CheckBoxEx
        Me.colextColorArea = New FZ_CustomControl.ColorExtractControl
        Me.grpDispSet = New FZ_CustomControl.GroupPanel
        Me.cmbImageKind = New FZ_CustomControl.ComboBoxEx
        Me.lblImageKind = New FZ_CustomControl.LabelEx
        Me.GroupPanel2 = New FZ_CustomControl.GroupPanel
        Me.chkColorSelect = New FZ_CustomControl.CheckBoxEx
        Me.color7 = New FZ_CustomControl.GroupPanel
        Me.color5 = New FZ_CustomControl.GroupPanel
        Me.color3 = New FZ_CustomControl.GroupPanel
        Me.color1 = New FZ_CustomControl.GroupPanel
        Me.CheckBoxEx5 = New FZ_CustomControl.CheckBoxEx
        Me.CheckBoxEx6 = New FZ_CustomControl.CheckBoxEx
        Me.CheckBoxEx7 = New FZ_CustomControl.CheckBoxEx
        Me.CheckBoxEx8 = New FZ_CustomControl.CheckBoxEx
        Me.CheckBoxEx4 = New FZ_CustomControl.CheckBoxEx
        Me.CheckBoxEx3 = New FZ_CustomControl.CheckBoxEx
        Me.CheckBoxEx2 = New FZ_CustomControl.CheckBoxEx
        Me.color0 = New FZ_CustomControl.GroupPanel
        Me.CheckBoxEx1 = New FZ_CustomControl.CheckBoxEx
        Me.color6 = New FZ_CustomControl.GroupPanel
        Me.color4 = New FZ_CustomControl.GroupPanel
        Me.color2 = New FZ_CustomControl.GroupPanel
        Me.rdArea7 = New FZ_CustomControl.RadioButtonEx
        Me.rdArea6 = New FZ_CustomControl.RadioButtonEx
        Me.rdArea5 = New FZ_CustomControl.RadioButtonEx
        Me.rdArea4 = New FZ_CustomControl.RadioButtonEx
        Me.rdArea3 = New FZ_CustomControl.RadioButtonEx
        Me.rdArea2 = New FZ_CustomControl.RadioButtonEx
        Me.rdArea1 = New FZ_CustomControl.RadioButtonEx
        Me.rdArea0 = New FZ_CustomControl.RadioButtonEx
        Me.btnDispAllTab = New FZ_CustomControl.ImageButton
        Me.btnMonoColor = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.tabMenu2 = New System.Windows.Forms.TabPage
        Me.grptwoValSet = New FZ_CustomControl.GroupPanel
        Me.limTwoValLevel = New FZ_CustomControl.GrayExtractControl
        Me.chkTwoReverse = New FZ_CustomControl.CheckBoxEx
        Me.btnAutoSetting = New FZ_CustomControl.ImageButton
        Me.tabMenu3 = New System.Windows.Forms.TabPage
        Me.figsetColorArea = New FZ_CustomControl.FigureSetControl
        Me.tabMenu6 = New System.Windows.Forms.TabPage
        Me.grpMaskSetting = New FZ_CustomControl.GroupPanel
        Me.btnFreeHandEdit = New FZ_CustomControl.ImageButton
        Me.sliDilateErosion = New FZ_CustomControl.SliderSet
        Me.chkMaskReverse = New FZ_CustomControl.CheckBoxEx
        Me.btnMaskClear = New FZ_CustomControl.ImageButton
        Me.figSetMask = New FZ_CustomControl.FigureSetControl
        Me.grpShowSet = New FZ_CustomControl.GroupPanel
        Me.lblMemoryError = New FZ_CustomControl.LabelEx
        Me.chkExtractImg = New FZ_CustomControl.CheckBoxEx
        Me.cbRegionColor = New FZ_CustomControl.ComboBoxEx
        Me.lblRegionColor = New FZ_CustomControl.LabelEx
        Me.chkchoose = New FZ_CustomControl.ComboBoxEx
        Me.ImageDisplay = New FZ_CustomControl.LabelEx
        Me.pnlFreeHandEdit = New FZ_CustomControl.GroupPanel
        Me.lblFreeHandEdit2 = New FZ_CustomControl.LabelEx
        Me.lblFreeHandEdit1 = New FZ_CustomControl.LabelEx
        Me.grpFreeHandEdit = New FZ_CustomControl.GroupPanel
        Me.ValSetFreeHandEdit = New FZ_CustomControl.ValueSetControl
        Me.lblValFreeHandEdit = New FZ_CustomControl.LabelEx
        Me.rdoFreeHandEditNOT = New FZ_CustomControl.RadioButtonEx
        Me.rdoFreeHandEditOR = New FZ_CustomControl.RadioButtonEx
        Me.btnFreeHandEditFinish = New FZ_CustomControl.ImageButton
        Me.grpStaticMask = New FZ_CustomControl.GroupPanel
        Me.grpManualSet = New FZ_CustomControl.GroupPanel
        Me.lblSelectedRegionType = New FZ_CustomControl.LabelEx
        Me.lblRegion = New FZ_CustomControl.LabelEx
        Me.GroupPanel3 = New FZ_CustomControl.GroupPanel
        Me.rdDeleteOR = New FZ_CustomControl.RadioButtonEx
        Me.rdDeleteNOT = New FZ_CustomControl.RadioButtonEx
        Me.btnMaskUndo = New FZ_CustomControl.ImageButton
        Me.btnMaskEdit = New FZ_CustomControl.ImageButton
        Me.grpStaticImgMask = New FZ_CustomControl.GroupPanel
        Me.lblStaticErrorMes = New FZ_CustomControl.LabelEx
        Me.vscStaticImageNum = New FZ_CustomControl.ValueSetControl
        Me.lblStaticUnitNo = New FZ_CustomControl.LabelEx
        Me.ucbStaticMaskUnit = New FZ_CustomControl.UnitComboBox
        Me.lalStaticImgNo = New FZ_CustomControl.LabelEx
        Me.rdImgMask = New FZ_CustomControl.RadioButtonEx
        Me.rdAnyMask = New FZ_CustomControl.RadioButtonEx
        Me.grpMask = New FZ_CustomControl.GroupPanel
        Me.chkMaskSet = New FZ_CustomControl.CheckBoxEx
        Me.rdStaticMask = New FZ_CustomControl.RadioButtonEx
        Me.rdDynamicMask = New FZ_CustomControl.RadioButtonEx
        Me.grpDynMask = New FZ_CustomControl.GroupPanel
        Me.lblDynErrorMes = New FZ_CustomControl.LabelEx
        Me.vscDynImageNum = New FZ_CustomControl.ValueSetControl
        Me.lblDynUnitNo = New FZ_CustomControl.LabelEx
        Me.lalDynImgNo = New FZ_CustomControl.LabelEx
        Me.ucbDynMaskUnit = New FZ_CustomControl.UnitComboBox
        Me.colorsetMaskMake = New FZ_CustomControl.ColorSetControl
        Me.tabMenu4 = New System.Windows.Forms.TabPage
        Me.grpOutPutValue = New FZ_CustomControl.GroupPanel
        Me.chkOutPutCoordinate = New FZ_CustomControl.CheckBoxEx
        Me.lblOutPutValueY = New FZ_CustomControl.LabelEx
        Me.lblOutPutValueX = New FZ_CustomControl.LabelEx
        Me.lblY = New FZ_CustomControl.LabelEx
        Me.lblX = New FZ_CustomControl.LabelEx
        Me.grpRefUnit = New FZ_CustomControl.GroupPanel
        Me.lblRefUnit = New FZ_CustomControl.LabelEx
        Me.numRefAreaUnit = New FZ_CustomControl.NumericBox
        Me.lblRefAreaUnit = New FZ_CustomControl.LabelEx
        Me.ucbRefUnit = New FZ_CustomControl.UnitComboBox
        Me.grpRefType = New FZ_CustomControl.GroupPanel
        Me.rdoRefUnitType = New FZ_CustomControl.RadioButtonEx
        Me.rdoRefDirectType = New FZ_CustomControl.RadioButtonEx
        Me.grpPosSet = New FZ_CustomControl.GroupPanel
        Me.numRefArea = New FZ_CustomControl.NumericBox
        Me.lblReferenceArea = New FZ_CustomControl.LabelEx
        Me.stdsetColorArea = New FZ_CustomControl.StandardSet
        Me.lblReferencePos = New FZ_CustomControl.LabelEx
        Me.tabMenu5 = New System.Windows.Forms.TabPage
        Me.grpDispSetting = New FZ_CustomControl.GroupPanel
        Me.chkExtractImage = New FZ_CustomControl.CheckBoxEx
        Me.btnMeassure = New FZ_CustomControl.ImageButton
        Me.lblMeassurement = New FZ_CustomControl.LabelEx
        Me.grpJudgeCond = New FZ_CustomControl.GroupPanel
        Me.limArea = New FZ_CustomControl.LimitBox
        Me.lblMeasArea = New FZ_CustomControl.LabelEx
        Me.lmtGravityX = New FZ_CustomControl.LimitBox
        Me.lmtGravityY = New FZ_CustomControl.LimitBox
        Me.lblMeasY = New FZ_CustomControl.LabelEx
        Me.LabelEx6 = New FZ_CustomControl.LabelEx
        Me.lblMeasX = New FZ_CustomControl.LabelEx
        Me.LabelEx4 = New FZ_CustomControl.LabelEx
        Me.LabelEx1 = New FZ_CustomControl.LabelEx
        Me.grpMessureParam = New FZ_CustomControl.GroupPanel
        Me.rdoStopgap = New FZ_CustomControl.RadioButtonEx
        Me.rdoEdgefill = New FZ_CustomControl.RadioButtonEx
        Me.rdoNothing = New FZ_CustomControl.RadioButtonEx
        Me.lblEdgeFill = New FZ_CustomControl.LabelEx
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.coorsetOutput = New FZ_CustomControl.CoordinateSetControl
        Me.GroupPanel1 = New FZ_CustomControl.GroupPanel
        Me.rdoUndo = New FZ_CustomControl.RadioButtonEx
        Me.rdoDo = New FZ_CustomControl.RadioButtonEx
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip
        Me.tcNormal.SuspendLayout()
        Me.tabMenu1.SuspendLayout()
        Me.grpColorSelectHSV.SuspendLayout()
        Me.grpDispSet.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.tabMenu2.SuspendLayout()
        Me.grptwoValSet.SuspendLayout()
        Me.tabMenu3.SuspendLayout()
        Me.tabMenu6.SuspendLayout()
        Me.grpMaskSetting.SuspendLayout()
        Me.grpShowSet.SuspendLayout()
        Me.pnlFreeHandEdit.SuspendLayout()
        Me.grpFreeHandEdit.SuspendLayout()
        Me.grpStaticMask.SuspendLayout()
        Me.grpManualSet.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        Me.grpStaticImgMask.SuspendLayout()
        Me.grpMask.SuspendLayout()
        Me.grpDynMask.SuspendLayout()
        Me.tabMenu4.SuspendLayout()
        Me.grpOutPutValue.SuspendLayout()
        Me.grpRefUnit.SuspendLayout()
        Me.grpRefType.SuspendLayout()
        Me.grpPosSet.SuspendLayout()
        Me.tabMenu5.SuspendLayout()
        Me.grpDispSetting.SuspendLayout()
        Me.grpJudgeCond.SuspendLayout()
        Me.grpMessureParam.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabMenu1)
        Me.tcNormal.Controls.Add(Me.tabMenu2)
        Me.tcNormal.Controls.Add(Me.tabMenu3)
        Me.tcNormal.Controls.Add(Me.tabMenu6)
        Me.tcNormal.Controls.Add(Me.tabMenu4)
        Me.tcNormal.Controls.Add(Me.tabMenu5)
        Me.tcNormal.Controls.Add(Me.TabPage1)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabMenu1
        '
        Me.tabMenu1.Controls.Add(Me.imgMainToolStrip)
        Me.tabMenu1.Controls.Add(Me.grpColorSelectHSV)
        Me.tabMenu1.Controls.Add(Me.grpDispSet)
        Me.tabMenu1.Controls.Add(Me.GroupPanel2)
        Me.tabMenu1.Controls.Add(Me.btnDispAllTab)
        Me.tabMenu1.Controls.Add(Me.btnMonoColor)
        Me.tabMenu1.Controls.Add(Me.btnCancel)
        Me.tabMenu1.Controls.Add(Me.btnOK)
        Me.tabMenu1.Controls.Add(Me.imgMain)
        Me.tabMenu1.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu1.Name = "tabMenu1"
        Me.tabMenu1.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu1.TabIndex = 0
        Me.tabMenu1.Tag = "COLOR"
        Me.tabMenu1.Text = "色指定"
        '
        'grpColorSelectHSV
        '
        Me.grpColorSelectHSV.Controls.Add(Me.btnClear)
        Me.grpColorSelectHSV.Controls.Add(Me.cmbBackground)
        Me.grpColorSelectHSV.Controls.Add(Me.chkOrNot)
        Me.grpColorSelectHSV.Controls.Add(Me.lblBackGround)
        Me.grpColorSelectHSV.Controls.Add(Me.CheckBoxEx9)
        Me.grpColorSelectHSV.Controls.Add(Me.chkAutomatic)
        Me.grpColorSelectHSV.Controls.Add(Me.colextColorArea)
        Me.grpColorSelectHSV.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpColorSelectHSV.FrameWidth = 2
        Me.grpColorSelectHSV.Location = New System.Drawing.Point(13, 162)
        Me.grpColorSelectHSV.Name = "grpColorSelectHSV"
        Me.grpColorSelectHSV.Size = New System.Drawing.Size(341, 392)
        Me.grpColorSelectHSV.TabIndex = 0
        Me.grpColorSelectHSV.TextIdent = "colorSpSetting"
        Me.grpColorSelectHSV.TitleColor = System.Drawing.Color.Black
        Me.grpColorSelectHSV.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpColorSelectHSV.TitleText = "Color specification setting"
        Me.grpColorSelectHSV.TransparentBackground = False
        '
        'btnClear
        '
        Me.btnClear.BorderColor = System.Drawing.Color.Empty
        Me.btnClear.ButtonStyle = FZ_CustomControl.ButtonStyle.SmallBtnStyle
        Me.btnClear.DataIdent = "colorClear0"
        Me.btnClear.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_BUTTON
        Me.btnClear.DropDownMenu = Nothing
        Me.btnClear.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnClear.Icon = Nothing
        Me.btnClear.IconDisabled = Nothing
        Me.btnClear.ImageDisabled = Nothing
        Me.btnClear.ImageEnabledOFF = Nothing
        Me.btnClear.ImageEnabledON = Nothing
        Me.btnClear.Location = New System.Drawing.Point(224, 314)
        Me.btnClear.Name = "btnClear"
        Me.btnClear.RefreshWindow = Nothing
        Me.btnClear.Size = New System.Drawing.Size(83, 24)
        Me.btnClear.StopChangeEvent = True
        Me.btnClear.TabIndex = 16
        Me.btnClear.Text = "クリア"
        Me.btnClear.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClear.TextIdent = "btnClear"
        Me.btnClear.TransparentBackground = False
        Me.btnClear.UnitNo = -1
        '
        'cmbBackground
        '
        Me.cmbBackground.DataIdent = "backGround0"
        Me.cmbBackground.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.cmbBackground.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbBackground.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbBackground.Items.AddRange(New Object() {"##LabelBlack", "##LabelWhite", "##LabelRed", "##LabelGreen", "##LabelBlue"})
        Me.cmbBackground.Location = New System.Drawing.Point(148, 362)
        Me.cmbBackground.Name = "cmbBackground"
        Me.cmbBackground.RefreshWindow = Me.imgMain
        Me.cmbBackground.Size = New System.Drawing.Size(171, 21)
        Me.cmbBackground.TabIndex = 23
        Me.cmbBackground.UnitNo = -1
        '
        'imgMain
        '
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.CurrentCursorState = FZ_CustomControl.CursorState.Rectangle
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
        Me.imgMain.ZoomRate = 100.0R
        '
        'chkOrNot
        '
        Me.chkOrNot.DataIdent = "ornot0"
        Me.chkOrNot.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.chkOrNot.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkOrNot.Location = New System.Drawing.Point(19, 340)
        Me.chkOrNot.Name = "chkOrNot"
        Me.chkOrNot.RefreshWindow = Me.imgMain
        Me.chkOrNot.Size = New System.Drawing.Size(170, 22)
        Me.chkOrNot.TabIndex = 20
        Me.chkOrNot.Text = "この色範囲を除外する"
        Me.chkOrNot.TextIdent = "Not"
        Me.chkOrNot.UnitNo = -1
        Me.chkOrNot.ValueOff = 0
        Me.chkOrNot.ValueOn = 1
        '
        'lblBackGround
        '
        Me.lblBackGround.DataIdent = ""
        Me.lblBackGround.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
        Me.lblBackGround.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblBackGround.Location = New System.Drawing.Point(19, 366)
        Me.lblBackGround.Name = "lblBackGround"
        Me.lblBackGround.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBackGround.RefreshWindow = Nothing
        Me.lblBackGround.Size = New System.Drawing.Size(123, 18)
        Me.lblBackGround.StopChangeEvent = True
        Me.lblBackGround.TabIndex = 21
        Me.lblBackGround.Text = "背景色 :"
        Me.lblBackGround.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBackGround.TextIdent = "lblBackGround"
        Me.lblBackGround.TransparentBackground = True
        Me.lblBackGround.UnitNo = -1
        '
        'CheckBoxEx9
        '
        Me.CheckBoxEx9.DataIdent = "areaInv"
        Me.CheckBoxEx9.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.CheckBoxEx9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.CheckBoxEx9.Location = New System.Drawing.Point(194, 25)
        Me.CheckBoxEx9.Name = "CheckBoxEx9"
        Me.CheckBoxEx9.RefreshWindow = Me.imgMain
        Me.CheckBoxEx9.Size = New System.Drawing.Size(110, 22)
        Me.CheckBoxEx9.TabIndex = 18
        Me.CheckBoxEx9.Text = "Color inv."
        Me.CheckBoxEx9.TextIdent = "Areainv"
        Me.CheckBoxEx9.UnitNo = -1
        Me.CheckBoxEx9.ValueOff = 0
        Me.CheckBoxEx9.ValueOn = 1
        '
        'chkAutomatic
        '
        Me.chkAutomatic.DataIdent = "automatic0"
        Me.chkAutomatic.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_BUTTON
        Me.chkAutomatic.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkAutomatic.Location = New System.Drawing.Point(19, 25)
        Me.chkAutomatic.Name = "chkAutomatic"
        Me.chkAutomatic.RefreshWindow = Nothing
        Me.chkAutomatic.Size = New System.Drawing.Size(169, 22)
        Me.chkAutomatic.TabIndex = 18
        Me.chkAutomatic.Text = "Automatic"
        Me.chkAutomatic.TextIdent = "AutoSet"
        Me.chkAutomatic.UnitNo = -1
        Me.chkAutomatic.ValueOff = 0
        Me.chkAutomatic.ValueOn = 1
        '
        'colextColorArea
        '
        Me.colextColorArea.AutoSetting = False
        Me.colextColorArea.BackColor = System.Drawing.SystemColors.ControlDark
        Me.colextColorArea.DataIdent = "tempPixelColor"
        Me.colextColorArea.DataIdent_HLow = "lowerH0"
        Me.colextColorArea.DataIdent_HUpp = "upperH0"
        Me.colextColorArea.DataIdent_SLow = "lowerS0"
        Me.colextColorArea.DataIdent_SUpp = "upperS0"
        Me.colextColorArea.DataIdent_VLow = "lowerV0"
        Me.colextColorArea.DataIdent_VUpp = "upperV0"
        Me.colextColorArea.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.colextColorArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.colextColorArea.GetColorMode = FZ_CustomControl.ColorMode.HSV
        Me.colextColorArea.H_Low = 0
        Me.colextColorArea.H_Upp = 359
        Me.colextColorArea.ImageWindow = Me.imgMain
        Me.colextColorArea.Location = New System.Drawing.Point(19, 46)
        Me.colextColorArea.Name = "colextColorArea"
        Me.colextColorArea.RefreshWindow = Nothing
        Me.colextColorArea.S_Low = 0
        Me.colextColorArea.S_Upp = 255
        Me.colextColorArea.Size = New System.Drawing.Size(300, 280)
        Me.colextColorArea.StopChangeEvent = False
        Me.colextColorArea.TabIndex = 9
        Me.colextColorArea.TextIdent = ""
        Me.colextColorArea.TransparentBackground = True
        Me.colextColorArea.UnitNo = -1
        Me.colextColorArea.V_Low = 0
        Me.colextColorArea.V_Upp = 255
        '
        'grpDispSet
        '
        Me.grpDispSet.Controls.Add(Me.cmbImageKind)
        Me.grpDispSet.Controls.Add(Me.lblImageKind)
        Me.grpDispSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispSet.FrameWidth = 2
        Me.grpDispSet.Location = New System.Drawing.Point(13, 560)
        Me.grpDispSet.Name = "grpDispSet"
        Me.grpDispSet.Size = New System.Drawing.Size(341, 62)
        Me.grpDispSet.TabIndex = 1
        Me.grpDispSet.TextIdent = "DispSet"
        Me.grpDispSet.TitleColor = System.Drawing.Color.Black
        Me.grpDispSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDispSet.TitleText = "Display setting"
        Me.grpDispSet.TransparentBackground = False
        '
        'cmbImageKind
        '
        Me.cmbImageKind.DataIdent = "imageKind"
        Me.cmbImageKind.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.cmbImageKind.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbImageKind.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbImageKind.Items.AddRange(New Object() {"##MeasureImage", "##ExtractImage", "##ExtractImage_Select", "##ExtractImage_Bin"})
        Me.cmbImageKind.Location = New System.Drawing.Point(148, 27)
        Me.cmbImageKind.Name = "cmbImageKind"
        Me.cmbImageKind.RefreshWindow = Me.imgMain
        Me.cmbImageKind.Size = New System.Drawing.Size(171, 21)
        Me.cmbImageKind.TabIndex = 4
        Me.cmbImageKind.UnitNo = -1
        '
        'lblImageKind
        '
        Me.lblImageKind.DataIdent = ""
        Me.lblImageKind.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
        Me.lblImageKind.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblImageKind.Location = New System.Drawing.Point(19, 31)
        Me.lblImageKind.Name = "lblImageKind"
        Me.lblImageKind.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblImageKind.RefreshWindow = Nothing
        Me.lblImageKind.Size = New System.Drawing.Size(117, 18)
        Me.lblImageKind.StopChangeEvent = True
        Me.lblImageKind.TabIndex = 1
        Me.lblImageKind.Text = "画像種類 :"
        Me.lblImageKind.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblImageKind.TextIdent = "ImageKind"
        Me.lblImageKind.TransparentBackground = True
        Me.lblImageKind.UnitNo = -1
        '
        'GroupPanel2
        '
        Me.GroupPanel2.Controls.Add(Me.chkColorSelect)
        Me.GroupPanel2.Controls.Add(Me.color7)
        Me.GroupPanel2.Controls.Add(Me.color5)
        Me.GroupPanel2.Controls.Add(Me.color3)
        Me.GroupPanel2.Controls.Add(Me.color1)
        Me.GroupPanel2.Controls.Add(Me.CheckBoxEx5)
        Me.GroupPanel2.Controls.Add(Me.CheckBoxEx6)
        Me.GroupPanel2.Controls.Add(Me.CheckBoxEx7)
        Me.GroupPanel2.Controls.Add(Me.CheckBoxEx8)
        Me.GroupPanel2.Controls.Add(Me.CheckBoxEx4)
        Me.GroupPanel2.Controls.Add(Me.CheckBoxEx3)
        Me.GroupPanel2.Controls.Add(Me.CheckBoxEx2)
        Me.GroupPanel2.Controls.Add(Me.color0)
        Me.GroupPanel2.Controls.Add(Me.CheckBoxEx1)
        Me.GroupPanel2.Controls.Add(Me.color6)
        Me.GroupPanel2.Controls.Add(Me.color4)
        Me.GroupPanel2.Controls.Add(Me.color2)
        Me.GroupPanel2.Controls.Add(Me.rdArea7)
        Me.GroupPanel2.Controls.Add(Me.rdArea6)
        Me.GroupPanel2.Controls.Add(Me.rdArea5)
        Me.GroupPanel2.Controls.Add(Me.rdArea4)
        Me.GroupPanel2.Controls.Add(Me.rdArea3)
        Me.GroupPanel2.Controls.Add(Me.rdArea2)
        Me.GroupPanel2.Controls.Add(Me.rdArea1)
        Me.GroupPanel2.Controls.Add(Me.rdArea0)
        Me.GroupPanel2.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel2.FrameWidth = 2
        Me.GroupPanel2.Location = New System.Drawing.Point(13, 15)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(341, 141)
        Me.GroupPanel2.TabIndex = 2
        Me.GroupPanel2.TextIdent = ""
        Me.GroupPanel2.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel2.TitleText = "　　設定範囲複数選択"
        Me.GroupPanel2.TransparentBackground = False
        '
        'chkColorSelect
        '
        Me.chkColorSelect.DataIdent = "multiSelect"
        Me.chkColorSelect.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.chkColorSelect.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkColorSelect.Location = New System.Drawing.Point(8, 2)
        Me.chkColorSelect.Name = "chkColorSelect"
        Me.chkColorSelect.RefreshWindow = Me.imgMain
        Me.chkColorSelect.Size = New System.Drawing.Size(18, 18)
        Me.chkColorSelect.TabIndex = 36
        Me.chkColorSelect.TextIdent = ""
        Me.chkColorSelect.UnitNo = -1
        Me.chkColorSelect.ValueOff = 0
        Me.chkColorSelect.ValueOn = 1
        '
        'color7
        '
        Me.color7.FrameColor = System.Drawing.Color.RoyalBlue
        Me.color7.FrameWidth = 20
        Me.color7.Location = New System.Drawing.Point(302, 106)
        Me.color7.Name = "color7"
        Me.color7.Size = New System.Drawing.Size(21, 21)
        Me.color7.TabIndex = 37
        Me.color7.TextIdent = ""
        Me.color7.TitleColor = System.Drawing.Color.Black
        Me.color7.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.color7.TitleText = ""
        Me.color7.TransparentBackground = True
        '
        'color5
        '
        Me.color5.FrameColor = System.Drawing.Color.RoyalBlue
        Me.color5.FrameWidth = 20
        Me.color5.Location = New System.Drawing.Point(302, 79)
        Me.color5.Name = "color5"
        Me.color5.Size = New System.Drawing.Size(21, 21)
        Me.color5.TabIndex = 38
        Me.color5.TextIdent = ""
        Me.color5.TitleColor = System.Drawing.Color.Black
        Me.color5.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.color5.TitleText = ""
        Me.color5.TransparentBackground = True
        '
        'color3
        '
        Me.color3.FrameColor = System.Drawing.Color.RoyalBlue
        Me.color3.FrameWidth = 20
        Me.color3.Location = New System.Drawing.Point(302, 52)
        Me.color3.Name = "color3"
        Me.color3.Size = New System.Drawing.Size(21, 21)
        Me.color3.TabIndex = 39
        Me.color3.TextIdent = ""
        Me.color3.TitleColor = System.Drawing.Color.Black
        Me.color3.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.color3.TitleText = ""
        Me.color3.TransparentBackground = True
        '
        'color1
        '
        Me.color1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.color1.FrameWidth = 20
        Me.color1.Location = New System.Drawing.Point(302, 25)
        Me.color1.Name = "color1"
        Me.color1.Size = New System.Drawing.Size(21, 21)
        Me.color1.TabIndex = 40
        Me.color1.TextIdent = ""
        Me.color1.TitleColor = System.Drawing.Color.Black
        Me.color1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.color1.TitleText = ""
        Me.color1.TransparentBackground = False
        '
        'CheckBoxEx5
        '
        Me.CheckBoxEx5.DataIdent = "flag7"
        Me.CheckBoxEx5.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.CheckBoxEx5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.CheckBoxEx5.Location = New System.Drawing.Point(279, 106)
        Me.CheckBoxEx5.Name = "CheckBoxEx5"
        Me.CheckBoxEx5.RefreshWindow = Me.imgMain
        Me.CheckBoxEx5.Size = New System.Drawing.Size(25, 21)
        Me.CheckBoxEx5.TabIndex = 31
        Me.CheckBoxEx5.TextIdent = ""
        Me.CheckBoxEx5.UnitNo = -1
        Me.CheckBoxEx5.ValueOff = 0
        Me.CheckBoxEx5.ValueOn = 1
        '
        'CheckBoxEx6
        '
        Me.CheckBoxEx6.DataIdent = "flag5"
        Me.CheckBoxEx6.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.CheckBoxEx6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.CheckBoxEx6.Location = New System.Drawing.Point(279, 79)
        Me.CheckBoxEx6.Name = "CheckBoxEx6"
        Me.CheckBoxEx6.RefreshWindow = Me.imgMain
        Me.CheckBoxEx6.Size = New System.Drawing.Size(25, 21)
        Me.CheckBoxEx6.TabIndex = 30
        Me.CheckBoxEx6.TextIdent = ""
        Me.CheckBoxEx6.UnitNo = -1
        Me.CheckBoxEx6.ValueOff = 0
        Me.CheckBoxEx6.ValueOn = 1
        '
        'CheckBoxEx7
        '
        Me.CheckBoxEx7.DataIdent = "flag3"
        Me.CheckBoxEx7.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.CheckBoxEx7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.CheckBoxEx7.Location = New System.Drawing.Point(279, 52)
        Me.CheckBoxEx7.Name = "CheckBoxEx7"
        Me.CheckBoxEx7.RefreshWindow = Me.imgMain
        Me.CheckBoxEx7.Size = New System.Drawing.Size(25, 21)
        Me.CheckBoxEx7.TabIndex = 29
        Me.CheckBoxEx7.TextIdent = ""
        Me.CheckBoxEx7.UnitNo = -1
        Me.CheckBoxEx7.ValueOff = 0
        Me.CheckBoxEx7.ValueOn = 1
        '
        'CheckBoxEx8
        '
        Me.CheckBoxEx8.DataIdent = "flag1"
        Me.CheckBoxEx8.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.CheckBoxEx8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.CheckBoxEx8.Location = New System.Drawing.Point(279, 25)
        Me.CheckBoxEx8.Name = "CheckBoxEx8"
        Me.CheckBoxEx8.RefreshWindow = Me.imgMain
        Me.CheckBoxEx8.Size = New System.Drawing.Size(25, 21)
        Me.CheckBoxEx8.TabIndex = 28
        Me.CheckBoxEx8.TextIdent = ""
        Me.CheckBoxEx8.UnitNo = -1
        Me.CheckBoxEx8.ValueOff = 0
        Me.CheckBoxEx8.ValueOn = 1
        '
        'CheckBoxEx4
        '
        Me.CheckBoxEx4.DataIdent = "flag6"
        Me.CheckBoxEx4.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.CheckBoxEx4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.CheckBoxEx4.Location = New System.Drawing.Point(117, 106)
        Me.CheckBoxEx4.Name = "CheckBoxEx4"
        Me.CheckBoxEx4.RefreshWindow = Me.imgMain
        Me.CheckBoxEx4.Size = New System.Drawing.Size(25, 21)
        Me.CheckBoxEx4.TabIndex = 27
        Me.CheckBoxEx4.TextIdent = ""
        Me.CheckBoxEx4.UnitNo = -1
        Me.CheckBoxEx4.ValueOff = 0
        Me.CheckBoxEx4.ValueOn = 1
        '
        'CheckBoxEx3
        '
        Me.CheckBoxEx3.DataIdent = "flag4"
        Me.CheckBoxEx3.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.CheckBoxEx3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.CheckBoxEx3.Location = New System.Drawing.Point(117, 79)
        Me.CheckBoxEx3.Name = "CheckBoxEx3"
        Me.CheckBoxEx3.RefreshWindow = Me.imgMain
        Me.CheckBoxEx3.Size = New System.Drawing.Size(25, 21)
        Me.CheckBoxEx3.TabIndex = 26
        Me.CheckBoxEx3.TextIdent = ""
        Me.CheckBoxEx3.UnitNo = -1
        Me.CheckBoxEx3.ValueOff = 0
        Me.CheckBoxEx3.ValueOn = 1
        '
        'CheckBoxEx2
        '
        Me.CheckBoxEx2.DataIdent = "flag2"
        Me.CheckBoxEx2.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.CheckBoxEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.CheckBoxEx2.Location = New System.Drawing.Point(117, 52)
        Me.CheckBoxEx2.Name = "CheckBoxEx2"
        Me.CheckBoxEx2.RefreshWindow = Me.imgMain
        Me.CheckBoxEx2.Size = New System.Drawing.Size(25, 21)
        Me.CheckBoxEx2.TabIndex = 25
        Me.CheckBoxEx2.TextIdent = ""
        Me.CheckBoxEx2.UnitNo = -1
        Me.CheckBoxEx2.ValueOff = 0
        Me.CheckBoxEx2.ValueOn = 1
        '
        'color0
        '
        Me.color0.FrameColor = System.Drawing.Color.Lavender
        Me.color0.FrameWidth = 20
        Me.color0.Location = New System.Drawing.Point(142, 25)
        Me.color0.Name = "color0"
        Me.color0.Size = New System.Drawing.Size(21, 21)
        Me.color0.TabIndex = 41
        Me.color0.TextIdent = ""
        Me.color0.TitleColor = System.Drawing.Color.Black
        Me.color0.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.color0.TitleText = ""
        Me.color0.TransparentBackground = False
        '
        'CheckBoxEx1
        '
        Me.CheckBoxEx1.DataIdent = "flag0"
        Me.CheckBoxEx1.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.CheckBoxEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.CheckBoxEx1.Location = New System.Drawing.Point(117, 25)
        Me.CheckBoxEx1.Name = "CheckBoxEx1"
        Me.CheckBoxEx1.RefreshWindow = Me.imgMain
        Me.CheckBoxEx1.Size = New System.Drawing.Size(25, 21)
        Me.CheckBoxEx1.TabIndex = 24
        Me.CheckBoxEx1.TextIdent = ""
        Me.CheckBoxEx1.UnitNo = -1
        Me.CheckBoxEx1.ValueOff = 0
        Me.CheckBoxEx1.ValueOn = 1
        '
        'color6
        '
        Me.color6.FrameColor = System.Drawing.Color.RoyalBlue
        Me.color6.FrameWidth = 20
        Me.color6.Location = New System.Drawing.Point(142, 106)
        Me.color6.Name = "color6"
        Me.color6.Size = New System.Drawing.Size(21, 21)
        Me.color6.TabIndex = 42
        Me.color6.TextIdent = ""
        Me.color6.TitleColor = System.Drawing.Color.Black
        Me.color6.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.color6.TitleText = ""
        Me.color6.TransparentBackground = True
        '
        'color4
        '
        Me.color4.FrameColor = System.Drawing.Color.RoyalBlue
        Me.color4.FrameWidth = 20
        Me.color4.Location = New System.Drawing.Point(142, 79)
        Me.color4.Name = "color4"
        Me.color4.Size = New System.Drawing.Size(21, 21)
        Me.color4.TabIndex = 43
        Me.color4.TextIdent = ""
        Me.color4.TitleColor = System.Drawing.Color.Black
        Me.color4.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.color4.TitleText = ""
        Me.color4.TransparentBackground = True
        '
        'color2
        '
        Me.color2.FrameColor = System.Drawing.Color.RoyalBlue
        Me.color2.FrameWidth = 20
        Me.color2.Location = New System.Drawing.Point(142, 52)
        Me.color2.Name = "color2"
        Me.color2.Size = New System.Drawing.Size(21, 21)
        Me.color2.TabIndex = 44
        Me.color2.TextIdent = ""
        Me.color2.TitleColor = System.Drawing.Color.Black
        Me.color2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.color2.TitleText = ""
        Me.color2.TransparentBackground = True
        '
        'rdArea7
        '
        Me.rdArea7.DataIdent = "colorSetArea"
        Me.rdArea7.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.rdArea7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdArea7.Location = New System.Drawing.Point(182, 106)
        Me.rdArea7.Name = "rdArea7"
        Me.rdArea7.RefreshWindow = Me.imgMain
        Me.rdArea7.Size = New System.Drawing.Size(125, 21)
        Me.rdArea7.TabIndex = 19
        Me.rdArea7.Text = "色抽出範囲7"
        Me.rdArea7.TextIdent = "ExtractColor7"
        Me.rdArea7.TransparentBackground = True
        Me.rdArea7.UnitNo = -1
        Me.rdArea7.Value = 7
        '
        'rdArea6
        '
        Me.rdArea6.DataIdent = "colorSetArea"
        Me.rdArea6.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.rdArea6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdArea6.Location = New System.Drawing.Point(19, 106)
        Me.rdArea6.Name = "rdArea6"
        Me.rdArea6.RefreshWindow = Me.imgMain
        Me.rdArea6.Size = New System.Drawing.Size(125, 21)
        Me.rdArea6.TabIndex = 18
        Me.rdArea6.Text = "色抽出範囲6"
        Me.rdArea6.TextIdent = "ExtractColor6"
        Me.rdArea6.TransparentBackground = True
        Me.rdArea6.UnitNo = -1
        Me.rdArea6.Value = 6
        '
        'rdArea5
        '
        Me.rdArea5.DataIdent = "colorSetArea"
        Me.rdArea5.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.rdArea5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdArea5.Location = New System.Drawing.Point(182, 79)
        Me.rdArea5.Name = "rdArea5"
        Me.rdArea5.RefreshWindow = Me.imgMain
        Me.rdArea5.Size = New System.Drawing.Size(125, 21)
        Me.rdArea5.TabIndex = 17
        Me.rdArea5.Text = "色抽出範囲5"
        Me.rdArea5.TextIdent = "ExtractColor5"
        Me.rdArea5.TransparentBackground = True
        Me.rdArea5.UnitNo = -1
        Me.rdArea5.Value = 5
        '
        'rdArea4
        '
        Me.rdArea4.DataIdent = "colorSetArea"
        Me.rdArea4.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.rdArea4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdArea4.Location = New System.Drawing.Point(19, 79)
        Me.rdArea4.Name = "rdArea4"
        Me.rdArea4.RefreshWindow = Me.imgMain
        Me.rdArea4.Size = New System.Drawing.Size(125, 21)
        Me.rdArea4.TabIndex = 16
        Me.rdArea4.Text = "色抽出範囲4"
        Me.rdArea4.TextIdent = "ExtractColor4"
        Me.rdArea4.TransparentBackground = True
        Me.rdArea4.UnitNo = -1
        Me.rdArea4.Value = 4
        '
        'rdArea3
        '
        Me.rdArea3.DataIdent = "colorSetArea"
        Me.rdArea3.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.rdArea3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdArea3.Location = New System.Drawing.Point(182, 52)
        Me.rdArea3.Name = "rdArea3"
        Me.rdArea3.RefreshWindow = Me.imgMain
        Me.rdArea3.Size = New System.Drawing.Size(125, 21)
        Me.rdArea3.TabIndex = 15
        Me.rdArea3.Text = "色抽出範囲3"
        Me.rdArea3.TextIdent = "ExtractColor3"
        Me.rdArea3.TransparentBackground = True
        Me.rdArea3.UnitNo = -1
        Me.rdArea3.Value = 3
        '
        'rdArea2
        '
        Me.rdArea2.DataIdent = "colorSetArea"
        Me.rdArea2.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.rdArea2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdArea2.Location = New System.Drawing.Point(19, 52)
        Me.rdArea2.Name = "rdArea2"
        Me.rdArea2.RefreshWindow = Me.imgMain
        Me.rdArea2.Size = New System.Drawing.Size(125, 21)
        Me.rdArea2.TabIndex = 14
        Me.rdArea2.Text = "色抽出範囲2"
        Me.rdArea2.TextIdent = "ExtractColor2"
        Me.rdArea2.TransparentBackground = True
        Me.rdArea2.UnitNo = -1
        Me.rdArea2.Value = 2
        '
        'rdArea1
        '
        Me.rdArea1.DataIdent = "colorSetArea"
        Me.rdArea1.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.rdArea1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdArea1.Location = New System.Drawing.Point(182, 25)
        Me.rdArea1.Name = "rdArea1"
        Me.rdArea1.RefreshWindow = Me.imgMain
        Me.rdArea1.Size = New System.Drawing.Size(125, 21)
        Me.rdArea1.TabIndex = 13
        Me.rdArea1.Text = "色抽出範囲1"
        Me.rdArea1.TextIdent = "ExtractColor1"
        Me.rdArea1.TransparentBackground = True
        Me.rdArea1.UnitNo = -1
        Me.rdArea1.Value = 1
        '
        'rdArea0
        '
        Me.rdArea0.Checked = True
        Me.rdArea0.DataIdent = "colorSetArea"
        Me.rdArea0.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.rdArea0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdArea0.Location = New System.Drawing.Point(19, 25)
        Me.rdArea0.Name = "rdArea0"
        Me.rdArea0.RefreshWindow = Me.imgMain
        Me.rdArea0.Size = New System.Drawing.Size(125, 21)
        Me.rdArea0.TabIndex = 12
        Me.rdArea0.TabStop = True
        Me.rdArea0.Text = "色抽出範囲0"
        Me.rdArea0.TextIdent = "ExtractColor0"
        Me.rdArea0.TransparentBackground = True
        Me.rdArea0.UnitNo = -1
        Me.rdArea0.Value = 0
        '
        'btnDispAllTab
        '
        Me.btnDispAllTab.BorderColor = System.Drawing.Color.Empty
        Me.btnDispAllTab.ButtonStyle = FZ_CustomControl.ButtonStyle.SmallBtnStyle
        Me.btnDispAllTab.DataIdent = ""
        Me.btnDispAllTab.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
        Me.btnDispAllTab.DropDownMenu = Nothing
        Me.btnDispAllTab.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDispAllTab.Icon = Nothing
        Me.btnDispAllTab.IconDisabled = Nothing
        Me.btnDispAllTab.ImageDisabled = Nothing
        Me.btnDispAllTab.ImageEnabledOFF = Nothing
        Me.btnDispAllTab.ImageEnabledON = Nothing
        Me.btnDispAllTab.Location = New System.Drawing.Point(590, 659)
        Me.btnDispAllTab.Name = "btnDispAllTab"
        Me.btnDispAllTab.RefreshWindow = Nothing
        Me.btnDispAllTab.Size = New System.Drawing.Size(120, 40)
        Me.btnDispAllTab.StopChangeEvent = True
        Me.btnDispAllTab.TabIndex = 11
        Me.btnDispAllTab.Text = "全タブ表示"
        Me.btnDispAllTab.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDispAllTab.TextIdent = ""
        Me.btnDispAllTab.TransparentBackground = False
        Me.btnDispAllTab.UnitNo = -1
        Me.btnDispAllTab.Visible = False
        '
        'btnMonoColor
        '
        Me.btnMonoColor.BorderColor = System.Drawing.Color.Empty
        Me.btnMonoColor.ButtonStyle = FZ_CustomControl.ButtonStyle.SmallBtnStyle
        Me.btnMonoColor.DataIdent = ""
        Me.btnMonoColor.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
        Me.btnMonoColor.DropDownMenu = Nothing
        Me.btnMonoColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMonoColor.Icon = Nothing
        Me.btnMonoColor.IconDisabled = Nothing
        Me.btnMonoColor.ImageDisabled = Nothing
        Me.btnMonoColor.ImageEnabledOFF = Nothing
        Me.btnMonoColor.ImageEnabledON = Nothing
        Me.btnMonoColor.Location = New System.Drawing.Point(464, 659)
        Me.btnMonoColor.Name = "btnMonoColor"
        Me.btnMonoColor.RefreshWindow = Nothing
        Me.btnMonoColor.Size = New System.Drawing.Size(120, 40)
        Me.btnMonoColor.StopChangeEvent = True
        Me.btnMonoColor.TabIndex = 6
        Me.btnMonoColor.Text = "モノクロに変更"
        Me.btnMonoColor.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMonoColor.TextIdent = ""
        Me.btnMonoColor.TransparentBackground = False
        Me.btnMonoColor.UnitNo = -1
        Me.btnMonoColor.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.SmallBtnStyle
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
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
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.SmallBtnStyle
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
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
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'tabMenu2
        '
        Me.tabMenu2.Controls.Add(Me.grptwoValSet)
        Me.tabMenu2.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu2.Name = "tabMenu2"
        Me.tabMenu2.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu2.TabIndex = 1
        Me.tabMenu2.Tag = "MONO"
        Me.tabMenu2.Text = "2値化"
        '
        'grptwoValSet
        '
        Me.grptwoValSet.Controls.Add(Me.limTwoValLevel)
        Me.grptwoValSet.Controls.Add(Me.chkTwoReverse)
        Me.grptwoValSet.Controls.Add(Me.btnAutoSetting)
        Me.grptwoValSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grptwoValSet.FrameWidth = 2
        Me.grptwoValSet.Location = New System.Drawing.Point(13, 15)
        Me.grptwoValSet.Name = "grptwoValSet"
        Me.grptwoValSet.Size = New System.Drawing.Size(341, 360)
        Me.grptwoValSet.TabIndex = 0
        Me.grptwoValSet.TextIdent = ""
        Me.grptwoValSet.TitleColor = System.Drawing.Color.Black
        Me.grptwoValSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grptwoValSet.TitleText = "2値化設定"
        Me.grptwoValSet.TransparentBackground = False
        '
        'limTwoValLevel
        '
        Me.limTwoValLevel.DataIdent = ""
        Me.limTwoValLevel.DataIdentLow = "lowerBinary"
        Me.limTwoValLevel.DataIdentUpp = "upperBinary"
        Me.limTwoValLevel.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.limTwoValLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limTwoValLevel.Location = New System.Drawing.Point(76, 28)
        Me.limTwoValLevel.LowValue = 0
        Me.limTwoValLevel.MaxLevel = 255
        Me.limTwoValLevel.Name = "limTwoValLevel"
        Me.limTwoValLevel.RefreshWindow = Me.imgMain
        Me.limTwoValLevel.Size = New System.Drawing.Size(235, 227)
        Me.limTwoValLevel.StopChangeEvent = True
        Me.limTwoValLevel.TabIndex = 1
        Me.limTwoValLevel.TextIdent = ""
        Me.limTwoValLevel.TransparentBackground = True
        Me.limTwoValLevel.UnitNo = -1
        Me.limTwoValLevel.UppValue = 255
        '
        'chkTwoReverse
        '
        Me.chkTwoReverse.DataIdent = "areaInv"
        Me.chkTwoReverse.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.chkTwoReverse.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkTwoReverse.Location = New System.Drawing.Point(9, 325)
        Me.chkTwoReverse.Name = "chkTwoReverse"
        Me.chkTwoReverse.RefreshWindow = Nothing
        Me.chkTwoReverse.Size = New System.Drawing.Size(97, 22)
        Me.chkTwoReverse.TabIndex = 13
        Me.chkTwoReverse.Text = "2値反転 "
        Me.chkTwoReverse.TextIdent = ""
        Me.chkTwoReverse.UnitNo = -1
        Me.chkTwoReverse.ValueOff = 0
        Me.chkTwoReverse.ValueOn = 1
        '
        'btnAutoSetting
        '
        Me.btnAutoSetting.BorderColor = System.Drawing.Color.Empty
        Me.btnAutoSetting.ButtonStyle = FZ_CustomControl.ButtonStyle.SmallBtnStyle
        Me.btnAutoSetting.DataIdent = "autoLevel"
        Me.btnAutoSetting.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_BUTTON
        Me.btnAutoSetting.DropDownMenu = Nothing
        Me.btnAutoSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnAutoSetting.Icon = Nothing
        Me.btnAutoSetting.IconDisabled = Nothing
        Me.btnAutoSetting.ImageDisabled = Nothing
        Me.btnAutoSetting.ImageEnabledOFF = Nothing
        Me.btnAutoSetting.ImageEnabledON = Nothing
        Me.btnAutoSetting.Location = New System.Drawing.Point(231, 270)
        Me.btnAutoSetting.Name = "btnAutoSetting"
        Me.btnAutoSetting.RefreshWindow = Nothing
        Me.btnAutoSetting.Size = New System.Drawing.Size(80, 40)
        Me.btnAutoSetting.StopChangeEvent = True
        Me.btnAutoSetting.TabIndex = 12
        Me.btnAutoSetting.Text = "自動設定"
        Me.btnAutoSetting.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAutoSetting.TextIdent = ""
        Me.btnAutoSetting.TransparentBackground = False
        Me.btnAutoSetting.UnitNo = -1
        '
        'tabMenu3
        '
        Me.tabMenu3.Controls.Add(Me.figsetColorArea)
        Me.tabMenu3.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu3.Name = "tabMenu3"
        Me.tabMenu3.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu3.TabIndex = 2
        Me.tabMenu3.Tag = ""
        Me.tabMenu3.Text = "領域設定"
        '
        'figsetColorArea
        '
        Me.figsetColorArea.CautionMessage = "図形登録してください"
        Me.figsetColorArea.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.figsetColorArea.CircleMode = FZ_CustomControl.FigureSetControl.Mode.RECTANGLE
        Me.figsetColorArea.DataIdent = "areaFigure"
        Me.figsetColorArea.DataIdentNum_Figure = 0
        Me.figsetColorArea.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.figsetColorArea.DeleteDisable = False
        Me.figsetColorArea.ExclusionMode = True
        Me.figsetColorArea.FigureKind = 0
        Me.figsetColorArea.FigureMax = 1
        Me.figsetColorArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.figsetColorArea.ImageWindow = Me.imgMain
        Me.figsetColorArea.LineArrowMode = False
        Me.figsetColorArea.Location = New System.Drawing.Point(13, 15)
        Me.figsetColorArea.Name = "figsetColorArea"
        Me.figsetColorArea.NotOnlyFigureEnabled = False
        Me.figsetColorArea.OrNotEnabled = True
        Me.figsetColorArea.RefreshWindow = Nothing
        Me.figsetColorArea.SelectedIndex = 0
        Me.figsetColorArea.Size = New System.Drawing.Size(320, 420)
        Me.figsetColorArea.StopChangeEvent = True
        Me.figsetColorArea.TabIndex = 1
        Me.figsetColorArea.TextIdent = ""
        Me.figsetColorArea.TransparentBackground = True
        Me.figsetColorArea.UnitNo = -1
        '
        'tabMenu6
        '
        Me.tabMenu6.Controls.Add(Me.grpMaskSetting)
        Me.tabMenu6.Controls.Add(Me.btnMaskClear)
        Me.tabMenu6.Controls.Add(Me.figSetMask)
        Me.tabMenu6.Controls.Add(Me.grpShowSet)
        Me.tabMenu6.Controls.Add(Me.pnlFreeHandEdit)
        Me.tabMenu6.Controls.Add(Me.grpStaticMask)
        Me.tabMenu6.Controls.Add(Me.grpMask)
        Me.tabMenu6.Controls.Add(Me.grpDynMask)
        Me.tabMenu6.Controls.Add(Me.colorsetMaskMake)
        Me.tabMenu6.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu6.Name = "tabMenu6"
        Me.tabMenu6.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu6.TabIndex = 3
        Me.tabMenu6.Text = "マスク生成"
        '
        'grpMaskSetting
        '
        Me.grpMaskSetting.Controls.Add(Me.btnFreeHandEdit)
        Me.grpMaskSetting.Controls.Add(Me.sliDilateErosion)
        Me.grpMaskSetting.Controls.Add(Me.chkMaskReverse)
        Me.grpMaskSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMaskSetting.FrameWidth = 2
        Me.grpMaskSetting.Location = New System.Drawing.Point(349, 388)
        Me.grpMaskSetting.Name = "grpMaskSetting"
        Me.grpMaskSetting.Size = New System.Drawing.Size(341, 173)
        Me.grpMaskSetting.TabIndex = 0
        Me.grpMaskSetting.TextIdent = ""
        Me.grpMaskSetting.TitleColor = System.Drawing.Color.Black
        Me.grpMaskSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpMaskSetting.TitleText = "静的マスク調整"
        Me.grpMaskSetting.TransparentBackground = True
        Me.grpMaskSetting.Visible = False
        '
        'btnFreeHandEdit
        '
        Me.btnFreeHandEdit.BorderColor = System.Drawing.Color.Empty
        Me.btnFreeHandEdit.ButtonStyle = FZ_CustomControl.ButtonStyle.SmallBtnStyle
        Me.btnFreeHandEdit.DataIdent = "freeHandEdit"
        Me.btnFreeHandEdit.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_BUTTON
        Me.btnFreeHandEdit.DropDownMenu = Nothing
        Me.btnFreeHandEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnFreeHandEdit.Icon = Nothing
        Me.btnFreeHandEdit.IconDisabled = Nothing
        Me.btnFreeHandEdit.ImageDisabled = Nothing
        Me.btnFreeHandEdit.ImageEnabledOFF = Nothing
        Me.btnFreeHandEdit.ImageEnabledON = Nothing
        Me.btnFreeHandEdit.Location = New System.Drawing.Point(169, 121)
        Me.btnFreeHandEdit.Name = "btnFreeHandEdit"
        Me.btnFreeHandEdit.RefreshWindow = Nothing
        Me.btnFreeHandEdit.Size = New System.Drawing.Size(147, 40)
        Me.btnFreeHandEdit.StopChangeEvent = True
        Me.btnFreeHandEdit.TabIndex = 19
        Me.btnFreeHandEdit.Text = "フリーハンド編集"
        Me.btnFreeHandEdit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnFreeHandEdit.TextIdent = ""
        Me.btnFreeHandEdit.TransparentBackground = True
        Me.btnFreeHandEdit.UnitNo = -1
        '
        'sliDilateErosion
        '
        Me.sliDilateErosion.DataIdent = "dilateErodeLevel"
        Me.sliDilateErosion.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_BUTTON
        Me.sliDilateErosion.DecimalDigits = 0
        Me.sliDilateErosion.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sliDilateErosion.Interval = 100
        Me.sliDilateErosion.LargeChange = 1.0R
        Me.sliDilateErosion.Location = New System.Drawing.Point(10, 49)
        Me.sliDilateErosion.MaxValue = 10.0R
        Me.sliDilateErosion.Measurement = 0.0R
        Me.sliDilateErosion.MinValue = -10.0R
        Me.sliDilateErosion.Name = "sliDilateErosion"
        Me.sliDilateErosion.PushMargin = 500
        Me.sliDilateErosion.RefreshWindow = Nothing
        Me.sliDilateErosion.Size = New System.Drawing.Size(268, 70)
        Me.sliDilateErosion.SliderStyle = FZ_CustomControl.ARRAYSTYLE.ARRAY_DIRECTION_HORIZONTAL
        Me.sliDilateErosion.SmallChange = 1.0R
        Me.sliDilateErosion.StopChangeEvent = True
        Me.sliDilateErosion.TabIndex = 10
        Me.sliDilateErosion.TabStop = False
        Me.sliDilateErosion.Text = "SliderSet1"
        Me.sliDilateErosion.TextIdent = ""
        Me.sliDilateErosion.TickFrequency = 10.0R
        Me.sliDilateErosion.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sliDilateErosion.Title = "膨張収縮レベル"
        Me.sliDilateErosion.TrackBarOnly = False
        Me.sliDilateErosion.TransparentBackground = True
        Me.sliDilateErosion.UnitNo = -1
        '
        'chkMaskReverse
        '
        Me.chkMaskReverse.DataIdent = "InvertMask"
        Me.chkMaskReverse.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_BUTTON
        Me.chkMaskReverse.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkMaskReverse.Location = New System.Drawing.Point(7, 20)
        Me.chkMaskReverse.Name = "chkMaskReverse"
        Me.chkMaskReverse.RefreshWindow = Nothing
        Me.chkMaskReverse.Size = New System.Drawing.Size(113, 21)
        Me.chkMaskReverse.TabIndex = 6
        Me.chkMaskReverse.Text = "領域反転"
        Me.chkMaskReverse.TextIdent = ""
        Me.chkMaskReverse.UnitNo = -1
        Me.chkMaskReverse.ValueOff = 0
        Me.chkMaskReverse.ValueOn = 1
        '
        'btnMaskClear
        '
        Me.btnMaskClear.BorderColor = System.Drawing.Color.Empty
        Me.btnMaskClear.ButtonStyle = FZ_CustomControl.ButtonStyle.SmallBtnStyle
        Me.btnMaskClear.DataIdent = "clearMask"
        Me.btnMaskClear.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_BUTTON
        Me.btnMaskClear.DropDownMenu = Nothing
        Me.btnMaskClear.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMaskClear.Icon = Nothing
        Me.btnMaskClear.IconDisabled = Nothing
        Me.btnMaskClear.ImageDisabled = Nothing
        Me.btnMaskClear.ImageEnabledOFF = Nothing
        Me.btnMaskClear.ImageEnabledON = Nothing
        Me.btnMaskClear.Location = New System.Drawing.Point(610, 568)
        Me.btnMaskClear.Name = "btnMaskClear"
        Me.btnMaskClear.RefreshWindow = Nothing
        Me.btnMaskClear.Size = New System.Drawing.Size(64, 40)
        Me.btnMaskClear.StopChangeEvent = True
        Me.btnMaskClear.TabIndex = 17
        Me.btnMaskClear.Text = "クリア"
        Me.btnMaskClear.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMaskClear.TextIdent = ""
        Me.btnMaskClear.TransparentBackground = True
        Me.btnMaskClear.UnitNo = -1
        '
        'figSetMask
        '
        Me.figSetMask.CautionMessage = "図形登録してください"
        Me.figSetMask.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.figSetMask.CircleMode = FZ_CustomControl.FigureSetControl.Mode.RECTANGLE
        Me.figSetMask.DataIdent = "MaskSetting"
        Me.figSetMask.DataIdentNum_Figure = 0
        Me.figSetMask.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.figSetMask.DeleteDisable = False
        Me.figSetMask.ExclusionMode = True
        Me.figSetMask.FigureKind = 0
        Me.figSetMask.FigureMax = 1
        Me.figSetMask.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.figSetMask.ImageWindow = Nothing
        Me.figSetMask.LineArrowMode = False
        Me.figSetMask.Location = New System.Drawing.Point(696, 218)
        Me.figSetMask.Name = "figSetMask"
        Me.figSetMask.NotOnlyFigureEnabled = False
        Me.figSetMask.OrNotEnabled = True
        Me.figSetMask.RefreshWindow = Nothing
        Me.figSetMask.SelectedIndex = 0
        Me.figSetMask.Size = New System.Drawing.Size(320, 420)
        Me.figSetMask.StopChangeEvent = True
        Me.figSetMask.TabIndex = 19
        Me.figSetMask.TextIdent = ""
        Me.figSetMask.TransparentBackground = True
        Me.figSetMask.UnitNo = -1
        '
        'grpShowSet
        '
        Me.grpShowSet.Controls.Add(Me.lblMemoryError)
        Me.grpShowSet.Controls.Add(Me.chkExtractImg)
        Me.grpShowSet.Controls.Add(Me.cbRegionColor)
        Me.grpShowSet.Controls.Add(Me.lblRegionColor)
        Me.grpShowSet.Controls.Add(Me.chkchoose)
        Me.grpShowSet.Controls.Add(Me.ImageDisplay)
        Me.grpShowSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpShowSet.FrameWidth = 2
        Me.grpShowSet.Location = New System.Drawing.Point(13, 550)
        Me.grpShowSet.Name = "grpShowSet"
        Me.grpShowSet.Size = New System.Drawing.Size(341, 100)
        Me.grpShowSet.TabIndex = 20
        Me.grpShowSet.TextIdent = ""
        Me.grpShowSet.TitleColor = System.Drawing.Color.Black
        Me.grpShowSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpShowSet.TitleText = "表示設定"
        Me.grpShowSet.TransparentBackground = False
        '
        'lblMemoryError
        '
        Me.lblMemoryError.DataIdent = ""
        Me.lblMemoryError.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
        Me.lblMemoryError.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMemoryError.ForeColor = System.Drawing.Color.Red
        Me.lblMemoryError.Location = New System.Drawing.Point(174, 46)
        Me.lblMemoryError.Name = "lblMemoryError"
        Me.lblMemoryError.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMemoryError.RefreshWindow = Nothing
        Me.lblMemoryError.Size = New System.Drawing.Size(164, 20)
        Me.lblMemoryError.StopChangeEvent = True
        Me.lblMemoryError.TabIndex = 48
        Me.lblMemoryError.Text = "メモリ不足"
        Me.lblMemoryError.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMemoryError.TextIdent = "ImgMemoryError"
        Me.lblMemoryError.TransparentBackground = True
        Me.lblMemoryError.UnitNo = -1
        Me.lblMemoryError.Visible = False
        '
        'chkExtractImg
        '
        Me.chkExtractImg.DataIdent = "extractImage"
        Me.chkExtractImg.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.chkExtractImg.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkExtractImg.Location = New System.Drawing.Point(20, 44)
        Me.chkExtractImg.Name = "chkExtractImg"
        Me.chkExtractImg.RefreshWindow = Me.imgMain
        Me.chkExtractImg.Size = New System.Drawing.Size(150, 22)
        Me.chkExtractImg.TabIndex = 47
        Me.chkExtractImg.Text = "全色抽出画像"
        Me.chkExtractImg.TextIdent = ""
        Me.chkExtractImg.UnitNo = -1
        Me.chkExtractImg.ValueOff = 0
        Me.chkExtractImg.ValueOn = 1
        '
        'cbRegionColor
        '
        Me.cbRegionColor.DataIdent = "maskRegionColor"
        Me.cbRegionColor.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.cbRegionColor.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbRegionColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbRegionColor.Location = New System.Drawing.Point(174, 69)
        Me.cbRegionColor.Name = "cbRegionColor"
        Me.cbRegionColor.RefreshWindow = Me.imgMain
        Me.cbRegionColor.Size = New System.Drawing.Size(138, 21)
        Me.cbRegionColor.TabIndex = 46
        Me.cbRegionColor.UnitNo = -1
        '
        'lblRegionColor
        '
        Me.lblRegionColor.DataIdent = ""
        Me.lblRegionColor.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
        Me.lblRegionColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRegionColor.Location = New System.Drawing.Point(20, 72)
        Me.lblRegionColor.Name = "lblRegionColor"
        Me.lblRegionColor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRegionColor.RefreshWindow = Nothing
        Me.lblRegionColor.Size = New System.Drawing.Size(130, 20)
        Me.lblRegionColor.StopChangeEvent = True
        Me.lblRegionColor.TabIndex = 45
        Me.lblRegionColor.Text = "選択領域色 :"
        Me.lblRegionColor.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRegionColor.TextIdent = ""
        Me.lblRegionColor.TransparentBackground = True
        Me.lblRegionColor.UnitNo = -1
        '
        'chkchoose
        '
        Me.chkchoose.DataIdent = "ChkChoose"
        Me.chkchoose.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_BUTTON
        Me.chkchoose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkchoose.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkchoose.Location = New System.Drawing.Point(174, 20)
        Me.chkchoose.Name = "chkchoose"
        Me.chkchoose.RefreshWindow = Nothing
        Me.chkchoose.Size = New System.Drawing.Size(138, 21)
        Me.chkchoose.TabIndex = 44
        Me.chkchoose.UnitNo = -1
        '
        'ImageDisplay
        '
        Me.ImageDisplay.DataIdent = ""
        Me.ImageDisplay.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
        Me.ImageDisplay.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ImageDisplay.Location = New System.Drawing.Point(20, 23)
        Me.ImageDisplay.Name = "ImageDisplay"
        Me.ImageDisplay.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ImageDisplay.RefreshWindow = Nothing
        Me.ImageDisplay.Size = New System.Drawing.Size(98, 20)
        Me.ImageDisplay.StopChangeEvent = True
        Me.ImageDisplay.TabIndex = 35
        Me.ImageDisplay.Text = "画像種類 :"
        Me.ImageDisplay.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ImageDisplay.TextIdent = ""
        Me.ImageDisplay.TransparentBackground = True
        Me.ImageDisplay.UnitNo = -1
        '
        'pnlFreeHandEdit
        '
        Me.pnlFreeHandEdit.Controls.Add(Me.lblFreeHandEdit2)
        Me.pnlFreeHandEdit.Controls.Add(Me.lblFreeHandEdit1)
        Me.pnlFreeHandEdit.Controls.Add(Me.grpFreeHandEdit)
        Me.pnlFreeHandEdit.Controls.Add(Me.btnFreeHandEditFinish)
        Me.pnlFreeHandEdit.FrameColor = System.Drawing.SystemColors.Control
        Me.pnlFreeHandEdit.FrameWidth = 0
        Me.pnlFreeHandEdit.Location = New System.Drawing.Point(675, 15)
        Me.pnlFreeHandEdit.Name = "pnlFreeHandEdit"
        Me.pnlFreeHandEdit.Size = New System.Drawing.Size(341, 196)
        Me.pnlFreeHandEdit.TabIndex = 21
        Me.pnlFreeHandEdit.TextIdent = ""
        Me.pnlFreeHandEdit.TitleColor = System.Drawing.Color.Black
        Me.pnlFreeHandEdit.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlFreeHandEdit.TitleText = ""
        Me.pnlFreeHandEdit.TransparentBackground = False
        '
        'lblFreeHandEdit2
        '
        Me.lblFreeHandEdit2.DataIdent = ""
        Me.lblFreeHandEdit2.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
        Me.lblFreeHandEdit2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFreeHandEdit2.Location = New System.Drawing.Point(3, 162)
        Me.lblFreeHandEdit2.Name = "lblFreeHandEdit2"
        Me.lblFreeHandEdit2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFreeHandEdit2.RefreshWindow = Nothing
        Me.lblFreeHandEdit2.Size = New System.Drawing.Size(241, 18)
        Me.lblFreeHandEdit2.StopChangeEvent = True
        Me.lblFreeHandEdit2.TabIndex = 21
        Me.lblFreeHandEdit2.Text = "再度マスク生成すると無効になります"
        Me.lblFreeHandEdit2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFreeHandEdit2.TextIdent = ""
        Me.lblFreeHandEdit2.TransparentBackground = True
        Me.lblFreeHandEdit2.UnitNo = -1
        '
        'lblFreeHandEdit1
        '
        Me.lblFreeHandEdit1.DataIdent = ""
        Me.lblFreeHandEdit1.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
        Me.lblFreeHandEdit1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFreeHandEdit1.Location = New System.Drawing.Point(3, 138)
        Me.lblFreeHandEdit1.Name = "lblFreeHandEdit1"
        Me.lblFreeHandEdit1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFreeHandEdit1.RefreshWindow = Nothing
        Me.lblFreeHandEdit1.Size = New System.Drawing.Size(241, 18)
        Me.lblFreeHandEdit1.StopChangeEvent = True
        Me.lblFreeHandEdit1.TabIndex = 19
        Me.lblFreeHandEdit1.Text = "フリーハンドにて編集した内容は"
        Me.lblFreeHandEdit1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFreeHandEdit1.TextIdent = ""
        Me.lblFreeHandEdit1.TransparentBackground = True
        Me.lblFreeHandEdit1.UnitNo = -1
        '
        'grpFreeHandEdit
        '
        Me.grpFreeHandEdit.Controls.Add(Me.ValSetFreeHandEdit)
        Me.grpFreeHandEdit.Controls.Add(Me.lblValFreeHandEdit)
        Me.grpFreeHandEdit.Controls.Add(Me.rdoFreeHandEditNOT)
        Me.grpFreeHandEdit.Controls.Add(Me.rdoFreeHandEditOR)
        Me.grpFreeHandEdit.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFreeHandEdit.FrameWidth = 2
        Me.grpFreeHandEdit.Location = New System.Drawing.Point(3, 3)
        Me.grpFreeHandEdit.Name = "grpFreeHandEdit"
        Me.grpFreeHandEdit.Size = New System.Drawing.Size(335, 127)
        Me.grpFreeHandEdit.TabIndex = 22
        Me.grpFreeHandEdit.TextIdent = ""
        Me.grpFreeHandEdit.TitleColor = System.Drawing.Color.Black
        Me.grpFreeHandEdit.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpFreeHandEdit.TitleText = "フリーハンド編集"
        Me.grpFreeHandEdit.TransparentBackground = False
        '
        'ValSetFreeHandEdit
        '
        Me.ValSetFreeHandEdit.AdjustMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_DIRECTION_VERTICAL
        Me.ValSetFreeHandEdit.DataIdent = "freeHandEditVal"
        Me.ValSetFreeHandEdit.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_BUTTON
        Me.ValSetFreeHandEdit.DecimalDigits = 0
        Me.ValSetFreeHandEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ValSetFreeHandEdit.Interval = 100
        Me.ValSetFreeHandEdit.Location = New System.Drawing.Point(127, 70)
        Me.ValSetFreeHandEdit.MaxValue = 20.0R
        Me.ValSetFreeHandEdit.MinValue = 1.0R
        Me.ValSetFreeHandEdit.Name = "ValSetFreeHandEdit"
        Me.ValSetFreeHandEdit.PushChange = 1.0R
        Me.ValSetFreeHandEdit.PushMargin = 500
        Me.ValSetFreeHandEdit.RefreshWindow = Nothing
        Me.ValSetFreeHandEdit.Size = New System.Drawing.Size(142, 25)
        Me.ValSetFreeHandEdit.StopChangeEvent = True
        Me.ValSetFreeHandEdit.TabIndex = 22
        Me.ValSetFreeHandEdit.Text = "ValueSetControl2"
        Me.ValSetFreeHandEdit.TextIdent = ""
        Me.ValSetFreeHandEdit.TransparentBackground = True
        Me.ValSetFreeHandEdit.UnitNo = -1
        Me.ValSetFreeHandEdit.Value = 1.0R
        '
        'lblValFreeHandEdit
        '
        Me.lblValFreeHandEdit.DataIdent = ""
        Me.lblValFreeHandEdit.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
        Me.lblValFreeHandEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblValFreeHandEdit.Location = New System.Drawing.Point(17, 75)
        Me.lblValFreeHandEdit.Name = "lblValFreeHandEdit"
        Me.lblValFreeHandEdit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblValFreeHandEdit.RefreshWindow = Nothing
        Me.lblValFreeHandEdit.Size = New System.Drawing.Size(104, 20)
        Me.lblValFreeHandEdit.StopChangeEvent = True
        Me.lblValFreeHandEdit.TabIndex = 21
        Me.lblValFreeHandEdit.Text = "ドットサイズ"
        Me.lblValFreeHandEdit.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblValFreeHandEdit.TextIdent = ""
        Me.lblValFreeHandEdit.TransparentBackground = True
        Me.lblValFreeHandEdit.UnitNo = -1
        '
        'rdoFreeHandEditNOT
        '
        Me.rdoFreeHandEditNOT.Checked = True
        Me.rdoFreeHandEditNOT.DataIdent = "freeHandEditMode"
        Me.rdoFreeHandEditNOT.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_BUTTON
        Me.rdoFreeHandEditNOT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoFreeHandEditNOT.Location = New System.Drawing.Point(17, 30)
        Me.rdoFreeHandEditNOT.Name = "rdoFreeHandEditNOT"
        Me.rdoFreeHandEditNOT.RefreshWindow = Nothing
        Me.rdoFreeHandEditNOT.Size = New System.Drawing.Size(126, 21)
        Me.rdoFreeHandEditNOT.TabIndex = 20
        Me.rdoFreeHandEditNOT.TabStop = True
        Me.rdoFreeHandEditNOT.Text = "マスク追加"
        Me.rdoFreeHandEditNOT.TextIdent = ""
        Me.rdoFreeHandEditNOT.TransparentBackground = True
        Me.rdoFreeHandEditNOT.UnitNo = -1
        Me.rdoFreeHandEditNOT.Value = -9999
        '
        'rdoFreeHandEditOR
        '
        Me.rdoFreeHandEditOR.DataIdent = "freeHandEditMode"
        Me.rdoFreeHandEditOR.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_BUTTON
        Me.rdoFreeHandEditOR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoFreeHandEditOR.Location = New System.Drawing.Point(158, 30)
        Me.rdoFreeHandEditOR.Name = "rdoFreeHandEditOR"
        Me.rdoFreeHandEditOR.RefreshWindow = Nothing
        Me.rdoFreeHandEditOR.Size = New System.Drawing.Size(126, 21)
        Me.rdoFreeHandEditOR.TabIndex = 19
        Me.rdoFreeHandEditOR.Text = "マスク削除"
        Me.rdoFreeHandEditOR.TextIdent = ""
        Me.rdoFreeHandEditOR.TransparentBackground = True
        Me.rdoFreeHandEditOR.UnitNo = -1
        Me.rdoFreeHandEditOR.Value = -9999
        '
        'btnFreeHandEditFinish
        '
        Me.btnFreeHandEditFinish.BorderColor = System.Drawing.Color.Empty
        Me.btnFreeHandEditFinish.ButtonStyle = FZ_CustomControl.ButtonStyle.SmallBtnStyle
        Me.btnFreeHandEditFinish.DataIdent = "freeHandEditReturn"
        Me.btnFreeHandEditFinish.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_BUTTON
        Me.btnFreeHandEditFinish.DropDownMenu = Nothing
        Me.btnFreeHandEditFinish.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnFreeHandEditFinish.Icon = Nothing
        Me.btnFreeHandEditFinish.IconDisabled = Nothing
        Me.btnFreeHandEditFinish.ImageDisabled = Nothing
        Me.btnFreeHandEditFinish.ImageEnabledOFF = Nothing
        Me.btnFreeHandEditFinish.ImageEnabledON = Nothing
        Me.btnFreeHandEditFinish.Location = New System.Drawing.Point(250, 145)
        Me.btnFreeHandEditFinish.Name = "btnFreeHandEditFinish"
        Me.btnFreeHandEditFinish.RefreshWindow = Nothing
        Me.btnFreeHandEditFinish.Size = New System.Drawing.Size(64, 40)
        Me.btnFreeHandEditFinish.StopChangeEvent = True
        Me.btnFreeHandEditFinish.TabIndex = 18
        Me.btnFreeHandEditFinish.Text = "戻る"
        Me.btnFreeHandEditFinish.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnFreeHandEditFinish.TextIdent = ""
        Me.btnFreeHandEditFinish.TransparentBackground = True
        Me.btnFreeHandEditFinish.UnitNo = -1
        '
        'grpStaticMask
        '
        Me.grpStaticMask.Controls.Add(Me.grpManualSet)
        Me.grpStaticMask.Controls.Add(Me.grpStaticImgMask)
        Me.grpStaticMask.Controls.Add(Me.rdImgMask)
        Me.grpStaticMask.Controls.Add(Me.rdAnyMask)
        Me.grpStaticMask.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpStaticMask.FrameWidth = 2
        Me.grpStaticMask.Location = New System.Drawing.Point(349, 15)
        Me.grpStaticMask.Name = "grpStaticMask"
        Me.grpStaticMask.Size = New System.Drawing.Size(341, 365)
        Me.grpStaticMask.TabIndex = 22
        Me.grpStaticMask.TextIdent = ""
        Me.grpStaticMask.TitleColor = System.Drawing.Color.Black
        Me.grpStaticMask.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpStaticMask.TitleText = "静的マスク生成"
        Me.grpStaticMask.TransparentBackground = False
        '
        'grpManualSet
        '
        Me.grpManualSet.Controls.Add(Me.lblSelectedRegionType)
        Me.grpManualSet.Controls.Add(Me.lblRegion)
        Me.grpManualSet.Controls.Add(Me.GroupPanel3)
        Me.grpManualSet.Controls.Add(Me.btnMaskUndo)
        Me.grpManualSet.Controls.Add(Me.btnMaskEdit)
        Me.grpManualSet.FrameColor = System.Drawing.SystemColors.Control
        Me.grpManualSet.FrameWidth = 0
        Me.grpManualSet.Location = New System.Drawing.Point(2, 48)
        Me.grpManualSet.Name = "grpManualSet"
        Me.grpManualSet.Size = New System.Drawing.Size(325, 197)
        Me.grpManualSet.TabIndex = 0
        Me.grpManualSet.TextIdent = ""
        Me.grpManualSet.TitleColor = System.Drawing.Color.Black
        Me.grpManualSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpManualSet.TitleText = ""
        Me.grpManualSet.TransparentBackground = False
        '
        'lblSelectedRegionType
        '
        Me.lblSelectedRegionType.DataIdent = ""
        Me.lblSelectedRegionType.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
        Me.lblSelectedRegionType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSelectedRegionType.Location = New System.Drawing.Point(7, 119)
        Me.lblSelectedRegionType.Name = "lblSelectedRegionType"
        Me.lblSelectedRegionType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSelectedRegionType.RefreshWindow = Nothing
        Me.lblSelectedRegionType.Size = New System.Drawing.Size(104, 20)
        Me.lblSelectedRegionType.StopChangeEvent = True
        Me.lblSelectedRegionType.TabIndex = 22
        Me.lblSelectedRegionType.Text = "選択領域種類 :"
        Me.lblSelectedRegionType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSelectedRegionType.TextIdent = ""
        Me.lblSelectedRegionType.TransparentBackground = True
        Me.lblSelectedRegionType.UnitNo = -1
        '
        'lblRegion
        '
        Me.lblRegion.DataIdent = ""
        Me.lblRegion.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
        Me.lblRegion.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRegion.Location = New System.Drawing.Point(8, 3)
        Me.lblRegion.Name = "lblRegion"
        Me.lblRegion.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRegion.RefreshWindow = Nothing
        Me.lblRegion.Size = New System.Drawing.Size(104, 20)
        Me.lblRegion.StopChangeEvent = True
        Me.lblRegion.TabIndex = 25
        Me.lblRegion.Text = "生成範囲 :"
        Me.lblRegion.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRegion.TextIdent = "MakeRegion"
        Me.lblRegion.TransparentBackground = True
        Me.lblRegion.UnitNo = -1
        '
        'GroupPanel3
        '
        Me.GroupPanel3.Controls.Add(Me.rdDeleteOR)
        Me.GroupPanel3.Controls.Add(Me.rdDeleteNOT)
        Me.GroupPanel3.FrameColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.FrameWidth = 0
        Me.GroupPanel3.Location = New System.Drawing.Point(139, 110)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(172, 34)
        Me.GroupPanel3.TabIndex = 26
        Me.GroupPanel3.TextIdent = ""
        Me.GroupPanel3.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel3.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel3.TitleText = ""
        Me.GroupPanel3.TransparentBackground = False
        '
        'rdDeleteOR
        '
        Me.rdDeleteOR.DataIdent = "figure2Type"
        Me.rdDeleteOR.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_BUTTON
        Me.rdDeleteOR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdDeleteOR.Location = New System.Drawing.Point(11, 7)
        Me.rdDeleteOR.Name = "rdDeleteOR"
        Me.rdDeleteOR.RefreshWindow = Nothing
        Me.rdDeleteOR.Size = New System.Drawing.Size(62, 21)
        Me.rdDeleteOR.TabIndex = 14
        Me.rdDeleteOR.Text = "OR"
        Me.rdDeleteOR.TextIdent = ""
        Me.rdDeleteOR.TransparentBackground = True
        Me.rdDeleteOR.UnitNo = -1
        Me.rdDeleteOR.Value = -9999
        '
        'rdDeleteNOT
        '
        Me.rdDeleteNOT.DataIdent = "figure2Type"
        Me.rdDeleteNOT.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_BUTTON
        Me.rdDeleteNOT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdDeleteNOT.Location = New System.Drawing.Point(103, 7)
        Me.rdDeleteNOT.Name = "rdDeleteNOT"
        Me.rdDeleteNOT.RefreshWindow = Nothing
        Me.rdDeleteNOT.Size = New System.Drawing.Size(62, 21)
        Me.rdDeleteNOT.TabIndex = 13
        Me.rdDeleteNOT.Text = "NOT"
        Me.rdDeleteNOT.TextIdent = ""
        Me.rdDeleteNOT.TransparentBackground = True
        Me.rdDeleteNOT.UnitNo = -1
        Me.rdDeleteNOT.Value = -9999
        '
        'btnMaskUndo
        '
        Me.btnMaskUndo.BorderColor = System.Drawing.Color.Empty
        Me.btnMaskUndo.ButtonStyle = FZ_CustomControl.ButtonStyle.SmallBtnStyle
        Me.btnMaskUndo.DataIdent = "maskUndo"
        Me.btnMaskUndo.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_BUTTON
        Me.btnMaskUndo.DropDownMenu = Nothing
        Me.btnMaskUndo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMaskUndo.Icon = Nothing
        Me.btnMaskUndo.IconDisabled = Nothing
        Me.btnMaskUndo.ImageDisabled = Nothing
        Me.btnMaskUndo.ImageEnabledOFF = Nothing
        Me.btnMaskUndo.ImageEnabledON = Nothing
        Me.btnMaskUndo.Location = New System.Drawing.Point(7, 149)
        Me.btnMaskUndo.Name = "btnMaskUndo"
        Me.btnMaskUndo.RefreshWindow = Nothing
        Me.btnMaskUndo.Size = New System.Drawing.Size(147, 40)
        Me.btnMaskUndo.StopChangeEvent = True
        Me.btnMaskUndo.TabIndex = 4
        Me.btnMaskUndo.Text = "直前の選択を元に戻る"
        Me.btnMaskUndo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMaskUndo.TextIdent = ""
        Me.btnMaskUndo.TransparentBackground = True
        Me.btnMaskUndo.UnitNo = -1
        '
        'btnMaskEdit
        '
        Me.btnMaskEdit.BorderColor = System.Drawing.Color.Empty
        Me.btnMaskEdit.ButtonStyle = FZ_CustomControl.ButtonStyle.SmallBtnStyle
        Me.btnMaskEdit.DataIdent = "figure2"
        Me.btnMaskEdit.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_BUTTON
        Me.btnMaskEdit.DropDownMenu = Nothing
        Me.btnMaskEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMaskEdit.Icon = Nothing
        Me.btnMaskEdit.IconDisabled = Nothing
        Me.btnMaskEdit.ImageDisabled = Nothing
        Me.btnMaskEdit.ImageEnabledOFF = Nothing
        Me.btnMaskEdit.ImageEnabledON = Nothing
        Me.btnMaskEdit.Location = New System.Drawing.Point(164, 149)
        Me.btnMaskEdit.Name = "btnMaskEdit"
        Me.btnMaskEdit.RefreshWindow = Nothing
        Me.btnMaskEdit.Size = New System.Drawing.Size(147, 40)
        Me.btnMaskEdit.StopChangeEvent = True
        Me.btnMaskEdit.TabIndex = 5
        Me.btnMaskEdit.Text = "選択領域を編集する"
        Me.btnMaskEdit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMaskEdit.TextIdent = ""
        Me.btnMaskEdit.TransparentBackground = True
        Me.btnMaskEdit.UnitNo = -1
        '
        'grpStaticImgMask
        '
        Me.grpStaticImgMask.Controls.Add(Me.lblStaticErrorMes)
        Me.grpStaticImgMask.Controls.Add(Me.vscStaticImageNum)
        Me.grpStaticImgMask.Controls.Add(Me.lblStaticUnitNo)
        Me.grpStaticImgMask.Controls.Add(Me.ucbStaticMaskUnit)
        Me.grpStaticImgMask.Controls.Add(Me.lalStaticImgNo)
        Me.grpStaticImgMask.FrameColor = System.Drawing.SystemColors.Control
        Me.grpStaticImgMask.FrameWidth = 0
        Me.grpStaticImgMask.Location = New System.Drawing.Point(3, 252)
        Me.grpStaticImgMask.Name = "grpStaticImgMask"
        Me.grpStaticImgMask.Size = New System.Drawing.Size(325, 104)
        Me.grpStaticImgMask.TabIndex = 1
        Me.grpStaticImgMask.TextIdent = ""
        Me.grpStaticImgMask.TitleColor = System.Drawing.Color.Black
        Me.grpStaticImgMask.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpStaticImgMask.TitleText = ""
        Me.grpStaticImgMask.TransparentBackground = False
        '
        'lblStaticErrorMes
        '
        Me.lblStaticErrorMes.DataIdent = ""
        Me.lblStaticErrorMes.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
        Me.lblStaticErrorMes.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStaticErrorMes.Location = New System.Drawing.Point(13, 79)
        Me.lblStaticErrorMes.Name = "lblStaticErrorMes"
        Me.lblStaticErrorMes.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStaticErrorMes.RefreshWindow = Nothing
        Me.lblStaticErrorMes.Size = New System.Drawing.Size(300, 20)
        Me.lblStaticErrorMes.StopChangeEvent = True
        Me.lblStaticErrorMes.TabIndex = 25
        Me.lblStaticErrorMes.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStaticErrorMes.TextIdent = ""
        Me.lblStaticErrorMes.TransparentBackground = True
        Me.lblStaticErrorMes.UnitNo = -1
        '
        'vscStaticImageNum
        '
        Me.vscStaticImageNum.AdjustMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_DIRECTION_VERTICAL
        Me.vscStaticImageNum.DataIdent = "StaticImageNo"
        Me.vscStaticImageNum.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_BUTTON
        Me.vscStaticImageNum.DecimalDigits = 0
        Me.vscStaticImageNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.vscStaticImageNum.Interval = 100
        Me.vscStaticImageNum.Location = New System.Drawing.Point(184, 49)
        Me.vscStaticImageNum.MaxValue = 20.0R
        Me.vscStaticImageNum.MinValue = 0.0R
        Me.vscStaticImageNum.Name = "vscStaticImageNum"
        Me.vscStaticImageNum.PushChange = 1.0R
        Me.vscStaticImageNum.PushMargin = 500
        Me.vscStaticImageNum.RefreshWindow = Nothing
        Me.vscStaticImageNum.Size = New System.Drawing.Size(132, 25)
        Me.vscStaticImageNum.StopChangeEvent = True
        Me.vscStaticImageNum.TabIndex = 24
        Me.vscStaticImageNum.Text = "ValueSetControl2"
        Me.vscStaticImageNum.TextIdent = ""
        Me.vscStaticImageNum.TransparentBackground = True
        Me.vscStaticImageNum.UnitNo = -1
        Me.vscStaticImageNum.Value = 0.0R
        '
        'lblStaticUnitNo
        '
        Me.lblStaticUnitNo.DataIdent = ""
        Me.lblStaticUnitNo.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
        Me.lblStaticUnitNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStaticUnitNo.Location = New System.Drawing.Point(12, 17)
        Me.lblStaticUnitNo.Name = "lblStaticUnitNo"
        Me.lblStaticUnitNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStaticUnitNo.RefreshWindow = Nothing
        Me.lblStaticUnitNo.Size = New System.Drawing.Size(104, 20)
        Me.lblStaticUnitNo.StopChangeEvent = True
        Me.lblStaticUnitNo.TabIndex = 17
        Me.lblStaticUnitNo.Text = "ユニット番号 :"
        Me.lblStaticUnitNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStaticUnitNo.TextIdent = ""
        Me.lblStaticUnitNo.TransparentBackground = True
        Me.lblStaticUnitNo.UnitNo = -1
        '
        'ucbStaticMaskUnit
        '
        Me.ucbStaticMaskUnit.DataIdent = "StaticUnitNo"
        Me.ucbStaticMaskUnit.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.ucbStaticMaskUnit.FilterCategories = New Integer() {2}
        Me.ucbStaticMaskUnit.FilterCategory = 0
        Me.ucbStaticMaskUnit.FilterItemName = "FineMatchingAnalysisAI"
        Me.ucbStaticMaskUnit.ItemNo = -1
        Me.ucbStaticMaskUnit.Location = New System.Drawing.Point(142, 13)
        Me.ucbStaticMaskUnit.MaxUnitNo = -1
        Me.ucbStaticMaskUnit.MinUnitNo = -1
        Me.ucbStaticMaskUnit.Name = "ucbStaticMaskUnit"
        Me.ucbStaticMaskUnit.NothingString = ""
        Me.ucbStaticMaskUnit.RefreshEnabled = True
        Me.ucbStaticMaskUnit.RefreshWindow = Me.imgMain
        Me.ucbStaticMaskUnit.Size = New System.Drawing.Size(174, 22)
        Me.ucbStaticMaskUnit.StopChangeEvent = True
        Me.ucbStaticMaskUnit.SupportNothing = True
        Me.ucbStaticMaskUnit.TabIndex = 15
        Me.ucbStaticMaskUnit.TextIdent = ""
        Me.ucbStaticMaskUnit.TransparentBackground = True
        Me.ucbStaticMaskUnit.UnitNo = -1
        '
        'lalStaticImgNo
        '
        Me.lalStaticImgNo.DataIdent = ""
        Me.lalStaticImgNo.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
        Me.lalStaticImgNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lalStaticImgNo.Location = New System.Drawing.Point(13, 57)
        Me.lalStaticImgNo.Name = "lalStaticImgNo"
        Me.lalStaticImgNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lalStaticImgNo.RefreshWindow = Nothing
        Me.lalStaticImgNo.Size = New System.Drawing.Size(139, 20)
        Me.lalStaticImgNo.StopChangeEvent = True
        Me.lalStaticImgNo.TabIndex = 18
        Me.lalStaticImgNo.Text = "画像データ番号 :"
        Me.lalStaticImgNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lalStaticImgNo.TextIdent = ""
        Me.lalStaticImgNo.TransparentBackground = True
        Me.lalStaticImgNo.UnitNo = -1
        '
        'rdImgMask
        '
        Me.rdImgMask.DataIdent = "staticMaskType"
        Me.rdImgMask.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.rdImgMask.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdImgMask.Location = New System.Drawing.Point(117, 22)
        Me.rdImgMask.Name = "rdImgMask"
        Me.rdImgMask.RefreshWindow = Nothing
        Me.rdImgMask.Size = New System.Drawing.Size(185, 21)
        Me.rdImgMask.TabIndex = 14
        Me.rdImgMask.Text = "他ユニット画像から生成 "
        Me.rdImgMask.TextIdent = ""
        Me.rdImgMask.TransparentBackground = True
        Me.rdImgMask.UnitNo = -1
        Me.rdImgMask.Value = 1
        '
        'rdAnyMask
        '
        Me.rdAnyMask.Checked = True
        Me.rdAnyMask.DataIdent = "staticMaskType"
        Me.rdAnyMask.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.rdAnyMask.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdAnyMask.Location = New System.Drawing.Point(8, 22)
        Me.rdAnyMask.Name = "rdAnyMask"
        Me.rdAnyMask.RefreshWindow = Nothing
        Me.rdAnyMask.Size = New System.Drawing.Size(114, 21)
        Me.rdAnyMask.TabIndex = 13
        Me.rdAnyMask.TabStop = True
        Me.rdAnyMask.Text = "手動で生成"
        Me.rdAnyMask.TextIdent = ""
        Me.rdAnyMask.TransparentBackground = True
        Me.rdAnyMask.UnitNo = -1
        Me.rdAnyMask.Value = 0
        '
        'grpMask
        '
        Me.grpMask.Controls.Add(Me.chkMaskSet)
        Me.grpMask.Controls.Add(Me.rdStaticMask)
        Me.grpMask.Controls.Add(Me.rdDynamicMask)
        Me.grpMask.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMask.FrameWidth = 2
        Me.grpMask.Location = New System.Drawing.Point(13, 15)
        Me.grpMask.Name = "grpMask"
        Me.grpMask.Size = New System.Drawing.Size(341, 54)
        Me.grpMask.TabIndex = 23
        Me.grpMask.TextIdent = ""
        Me.grpMask.TitleColor = System.Drawing.Color.Black
        Me.grpMask.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpMask.TitleText = "　　マスク設定"
        Me.grpMask.TransparentBackground = False
        '
        'chkMaskSet
        '
        Me.chkMaskSet.DataIdent = "isMask"
        Me.chkMaskSet.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.chkMaskSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkMaskSet.Location = New System.Drawing.Point(7, 0)
        Me.chkMaskSet.Name = "chkMaskSet"
        Me.chkMaskSet.RefreshWindow = Me.imgMain
        Me.chkMaskSet.Size = New System.Drawing.Size(21, 21)
        Me.chkMaskSet.TabIndex = 15
        Me.chkMaskSet.TextIdent = ""
        Me.chkMaskSet.UnitNo = -1
        Me.chkMaskSet.ValueOff = 0
        Me.chkMaskSet.ValueOn = 1
        '
        'rdStaticMask
        '
        Me.rdStaticMask.DataIdent = "maskType"
        Me.rdStaticMask.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.rdStaticMask.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdStaticMask.Location = New System.Drawing.Point(8, 22)
        Me.rdStaticMask.Name = "rdStaticMask"
        Me.rdStaticMask.RefreshWindow = Nothing
        Me.rdStaticMask.Size = New System.Drawing.Size(108, 21)
        Me.rdStaticMask.TabIndex = 14
        Me.rdStaticMask.Text = "静的マスク"
        Me.rdStaticMask.TextIdent = ""
        Me.rdStaticMask.TransparentBackground = True
        Me.rdStaticMask.UnitNo = -1
        Me.rdStaticMask.Value = 0
        '
        'rdDynamicMask
        '
        Me.rdDynamicMask.DataIdent = "maskType"
        Me.rdDynamicMask.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.rdDynamicMask.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdDynamicMask.Location = New System.Drawing.Point(167, 22)
        Me.rdDynamicMask.Name = "rdDynamicMask"
        Me.rdDynamicMask.RefreshWindow = Nothing
        Me.rdDynamicMask.Size = New System.Drawing.Size(116, 21)
        Me.rdDynamicMask.TabIndex = 13
        Me.rdDynamicMask.Text = "動的マスク"
        Me.rdDynamicMask.TextIdent = ""
        Me.rdDynamicMask.TransparentBackground = True
        Me.rdDynamicMask.UnitNo = -1
        Me.rdDynamicMask.Value = 1
        '
        'grpDynMask
        '
        Me.grpDynMask.Controls.Add(Me.lblDynErrorMes)
        Me.grpDynMask.Controls.Add(Me.vscDynImageNum)
        Me.grpDynMask.Controls.Add(Me.lblDynUnitNo)
        Me.grpDynMask.Controls.Add(Me.lalDynImgNo)
        Me.grpDynMask.Controls.Add(Me.ucbDynMaskUnit)
        Me.grpDynMask.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDynMask.FrameWidth = 2
        Me.grpDynMask.Location = New System.Drawing.Point(13, 77)
        Me.grpDynMask.Name = "grpDynMask"
        Me.grpDynMask.Size = New System.Drawing.Size(341, 118)
        Me.grpDynMask.TabIndex = 24
        Me.grpDynMask.TextIdent = ""
        Me.grpDynMask.TitleColor = System.Drawing.Color.Black
        Me.grpDynMask.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDynMask.TitleText = "ユニット参照"
        Me.grpDynMask.TransparentBackground = False
        '
        'lblDynErrorMes
        '
        Me.lblDynErrorMes.DataIdent = ""
        Me.lblDynErrorMes.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
        Me.lblDynErrorMes.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDynErrorMes.Location = New System.Drawing.Point(12, 92)
        Me.lblDynErrorMes.Name = "lblDynErrorMes"
        Me.lblDynErrorMes.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDynErrorMes.RefreshWindow = Nothing
        Me.lblDynErrorMes.Size = New System.Drawing.Size(300, 20)
        Me.lblDynErrorMes.StopChangeEvent = True
        Me.lblDynErrorMes.TabIndex = 24
        Me.lblDynErrorMes.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDynErrorMes.TextIdent = ""
        Me.lblDynErrorMes.TransparentBackground = True
        Me.lblDynErrorMes.UnitNo = -1
        '
        'vscDynImageNum
        '
        Me.vscDynImageNum.AdjustMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_DIRECTION_VERTICAL
        Me.vscDynImageNum.DataIdent = "DynImageNo"
        Me.vscDynImageNum.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_BUTTON
        Me.vscDynImageNum.DecimalDigits = 0
        Me.vscDynImageNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.vscDynImageNum.Interval = 100
        Me.vscDynImageNum.Location = New System.Drawing.Point(189, 55)
        Me.vscDynImageNum.MaxValue = 20.0R
        Me.vscDynImageNum.MinValue = 0.0R
        Me.vscDynImageNum.Name = "vscDynImageNum"
        Me.vscDynImageNum.PushChange = 1.0R
        Me.vscDynImageNum.PushMargin = 500
        Me.vscDynImageNum.RefreshWindow = Nothing
        Me.vscDynImageNum.Size = New System.Drawing.Size(132, 25)
        Me.vscDynImageNum.StopChangeEvent = True
        Me.vscDynImageNum.TabIndex = 23
        Me.vscDynImageNum.Text = "ValueSetControl2"
        Me.vscDynImageNum.TextIdent = ""
        Me.vscDynImageNum.TransparentBackground = True
        Me.vscDynImageNum.UnitNo = -1
        Me.vscDynImageNum.Value = 0.0R
        '
        'lblDynUnitNo
        '
        Me.lblDynUnitNo.DataIdent = ""
        Me.lblDynUnitNo.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
        Me.lblDynUnitNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDynUnitNo.Location = New System.Drawing.Point(12, 29)
        Me.lblDynUnitNo.Name = "lblDynUnitNo"
        Me.lblDynUnitNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDynUnitNo.RefreshWindow = Nothing
        Me.lblDynUnitNo.Size = New System.Drawing.Size(120, 20)
        Me.lblDynUnitNo.StopChangeEvent = True
        Me.lblDynUnitNo.TabIndex = 18
        Me.lblDynUnitNo.Text = "ユニット番号 :"
        Me.lblDynUnitNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDynUnitNo.TextIdent = ""
        Me.lblDynUnitNo.TransparentBackground = True
        Me.lblDynUnitNo.UnitNo = -1
        '
        'lalDynImgNo
        '
        Me.lalDynImgNo.DataIdent = ""
        Me.lalDynImgNo.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
        Me.lalDynImgNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lalDynImgNo.Location = New System.Drawing.Point(12, 61)
        Me.lalDynImgNo.Name = "lalDynImgNo"
        Me.lalDynImgNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lalDynImgNo.RefreshWindow = Nothing
        Me.lalDynImgNo.Size = New System.Drawing.Size(138, 20)
        Me.lalDynImgNo.StopChangeEvent = True
        Me.lalDynImgNo.TabIndex = 14
        Me.lalDynImgNo.Text = "画像データ番号 :"
        Me.lalDynImgNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lalDynImgNo.TextIdent = ""
        Me.lalDynImgNo.TransparentBackground = True
        Me.lalDynImgNo.UnitNo = -1
        '
        'ucbDynMaskUnit
        '
        Me.ucbDynMaskUnit.DataIdent = "DynUnitNo"
        Me.ucbDynMaskUnit.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.ucbDynMaskUnit.FilterCategories = New Integer() {2}
        Me.ucbDynMaskUnit.FilterCategory = 0
        Me.ucbDynMaskUnit.FilterItemName = "FineMatchingAnalysisAI"
        Me.ucbDynMaskUnit.ItemNo = -1
        Me.ucbDynMaskUnit.Location = New System.Drawing.Point(147, 25)
        Me.ucbDynMaskUnit.MaxUnitNo = -1
        Me.ucbDynMaskUnit.MinUnitNo = -1
        Me.ucbDynMaskUnit.Name = "ucbDynMaskUnit"
        Me.ucbDynMaskUnit.NothingString = ""
        Me.ucbDynMaskUnit.RefreshEnabled = True
        Me.ucbDynMaskUnit.RefreshWindow = Me.imgMain
        Me.ucbDynMaskUnit.Size = New System.Drawing.Size(174, 22)
        Me.ucbDynMaskUnit.StopChangeEvent = True
        Me.ucbDynMaskUnit.SupportNothing = True
        Me.ucbDynMaskUnit.TabIndex = 12
        Me.ucbDynMaskUnit.TextIdent = ""
        Me.ucbDynMaskUnit.TransparentBackground = True
        Me.ucbDynMaskUnit.UnitNo = -1
        '
        'colorsetMaskMake
        '
        Me.colorsetMaskMake.B = 0
        Me.colorsetMaskMake.ColorRangeSupport = True
        Me.colorsetMaskMake.CompactMode = False
        Me.colorsetMaskMake.DataIdent = ""
        Me.colorsetMaskMake.DataIdent_B = ""
        Me.colorsetMaskMake.DataIdent_G = ""
        Me.colorsetMaskMake.DataIdent_GB = ""
        Me.colorsetMaskMake.DataIdent_GG = ""
        Me.colorsetMaskMake.DataIdent_GR = ""
        Me.colorsetMaskMake.DataIdent_R = ""
        Me.colorsetMaskMake.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
        Me.colorsetMaskMake.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.colorsetMaskMake.G = 0
        Me.colorsetMaskMake.GB = 0
        Me.colorsetMaskMake.GG = 0
        Me.colorsetMaskMake.GR = 0
        Me.colorsetMaskMake.ImageWindow = Me.imgMain
        Me.colorsetMaskMake.Location = New System.Drawing.Point(13, 203)
        Me.colorsetMaskMake.Name = "colorsetMaskMake"
        Me.colorsetMaskMake.R = 0
        Me.colorsetMaskMake.RefreshWindow = Me.imgMain
        Me.colorsetMaskMake.Size = New System.Drawing.Size(225, 360)
        Me.colorsetMaskMake.StopChangeEvent = True
        Me.colorsetMaskMake.TabIndex = 18
        Me.colorsetMaskMake.Text = "ColorSetControl1"
        Me.colorsetMaskMake.TextIdent = ""
        Me.colorsetMaskMake.TransparentBackground = True
        Me.colorsetMaskMake.UnitNo = -1
        '
        'tabMenu4
        '
        Me.tabMenu4.Controls.Add(Me.grpOutPutValue)
        Me.tabMenu4.Controls.Add(Me.grpRefUnit)
        Me.tabMenu4.Controls.Add(Me.grpRefType)
        Me.tabMenu4.Controls.Add(Me.grpPosSet)
        Me.tabMenu4.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu4.Name = "tabMenu4"
        Me.tabMenu4.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu4.TabIndex = 4
        Me.tabMenu4.Tag = ""
        Me.tabMenu4.Text = "基準位置"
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
        Me.grpOutPutValue.Size = New System.Drawing.Size(341, 87)
        Me.grpOutPutValue.TabIndex = 0
        Me.grpOutPutValue.TextIdent = "MeasData"
        Me.grpOutPutValue.TitleColor = System.Drawing.Color.Black
        Me.grpOutPutValue.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpOutPutValue.TitleText = "22"
        Me.grpOutPutValue.TransparentBackground = False
        '
        'chkOutPutCoordinate
        '
        Me.chkOutPutCoordinate.DataIdent = "beforeScrollRefMode"
        Me.chkOutPutCoordinate.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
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
        Me.lblOutPutValueY.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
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
        Me.lblOutPutValueX.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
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
        Me.lblY.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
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
        Me.lblX.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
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
        Me.grpRefUnit.Controls.Add(Me.lblRefUnit)
        Me.grpRefUnit.Controls.Add(Me.numRefAreaUnit)
        Me.grpRefUnit.Controls.Add(Me.lblRefAreaUnit)
        Me.grpRefUnit.Controls.Add(Me.ucbRefUnit)
        Me.grpRefUnit.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpRefUnit.FrameWidth = 2
        Me.grpRefUnit.Location = New System.Drawing.Point(13, 81)
        Me.grpRefUnit.Name = "grpRefUnit"
        Me.grpRefUnit.Size = New System.Drawing.Size(341, 91)
        Me.grpRefUnit.TabIndex = 1
        Me.grpRefUnit.TextIdent = "RefUnit"
        Me.grpRefUnit.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpRefUnit.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpRefUnit.TitleText = "参照ユニット"
        Me.grpRefUnit.TransparentBackground = False
        '
        'lblRefUnit
        '
        Me.lblRefUnit.DataIdent = ""
        Me.lblRefUnit.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
        Me.lblRefUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRefUnit.Location = New System.Drawing.Point(9, 59)
        Me.lblRefUnit.Name = "lblRefUnit"
        Me.lblRefUnit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRefUnit.RefreshWindow = Nothing
        Me.lblRefUnit.Size = New System.Drawing.Size(157, 17)
        Me.lblRefUnit.StopChangeEvent = True
        Me.lblRefUnit.TabIndex = 6
        Me.lblRefUnit.Text = "参照ユニット"
        Me.lblRefUnit.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRefUnit.TextIdent = ""
        Me.lblRefUnit.TransparentBackground = True
        Me.lblRefUnit.UnitNo = -1
        '
        'numRefAreaUnit
        '
        Me.numRefAreaUnit.BackColor = System.Drawing.SystemColors.Window
        Me.numRefAreaUnit.DataIdent = "referenceArea"
        Me.numRefAreaUnit.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.numRefAreaUnit.DecimalDigits = 0
        Me.numRefAreaUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numRefAreaUnit.ForeColor = System.Drawing.Color.Black
        Me.numRefAreaUnit.Location = New System.Drawing.Point(207, 23)
        Me.numRefAreaUnit.MaxValue = 999999999.0R
        Me.numRefAreaUnit.Measurement = 0.0R
        Me.numRefAreaUnit.MinValue = 0.0R
        Me.numRefAreaUnit.Name = "numRefAreaUnit"
        Me.numRefAreaUnit.RefreshWindow = Nothing
        Me.numRefAreaUnit.Size = New System.Drawing.Size(120, 20)
        Me.numRefAreaUnit.StopChangeEvent = True
        Me.numRefAreaUnit.TabIndex = 5
        Me.numRefAreaUnit.TextIdent = ""
        Me.numRefAreaUnit.TransparentBackground = False
        Me.numRefAreaUnit.UnitNo = -1
        Me.numRefAreaUnit.Value = 0.0R
        '
        'lblRefAreaUnit
        '
        Me.lblRefAreaUnit.DataIdent = ""
        Me.lblRefAreaUnit.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
        Me.lblRefAreaUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRefAreaUnit.Location = New System.Drawing.Point(9, 26)
        Me.lblRefAreaUnit.Name = "lblRefAreaUnit"
        Me.lblRefAreaUnit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRefAreaUnit.RefreshWindow = Nothing
        Me.lblRefAreaUnit.Size = New System.Drawing.Size(192, 17)
        Me.lblRefAreaUnit.StopChangeEvent = True
        Me.lblRefAreaUnit.TabIndex = 4
        Me.lblRefAreaUnit.Text = "基準面積"
        Me.lblRefAreaUnit.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRefAreaUnit.TextIdent = ""
        Me.lblRefAreaUnit.TransparentBackground = True
        Me.lblRefAreaUnit.UnitNo = -1
        '
        'ucbRefUnit
        '
        Me.ucbRefUnit.DataIdent = "refUnitNo"
        Me.ucbRefUnit.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.ucbRefUnit.FilterCategories = CType(Nothing, Integer())
        Me.ucbRefUnit.FilterCategory = 0
        Me.ucbRefUnit.FilterItemName = "DetectionPoint"
        Me.ucbRefUnit.ItemNo = -1
        Me.ucbRefUnit.Location = New System.Drawing.Point(167, 56)
        Me.ucbRefUnit.MaxUnitNo = -1
        Me.ucbRefUnit.MinUnitNo = -1
        Me.ucbRefUnit.Name = "ucbRefUnit"
        Me.ucbRefUnit.NothingString = "なし"
        Me.ucbRefUnit.RefreshEnabled = True
        Me.ucbRefUnit.RefreshWindow = Me.imgMain
        Me.ucbRefUnit.Size = New System.Drawing.Size(160, 22)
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
        Me.grpRefType.TabIndex = 2
        Me.grpRefType.TextIdent = "SetType"
        Me.grpRefType.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpRefType.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpRefType.TitleText = "指定方法"
        Me.grpRefType.TransparentBackground = False
        '
        'rdoRefUnitType
        '
        Me.rdoRefUnitType.DataIdent = "refSettingType"
        Me.rdoRefUnitType.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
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
        Me.rdoRefDirectType.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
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
        'grpPosSet
        '
        Me.grpPosSet.Controls.Add(Me.numRefArea)
        Me.grpPosSet.Controls.Add(Me.lblReferenceArea)
        Me.grpPosSet.Controls.Add(Me.stdsetColorArea)
        Me.grpPosSet.Controls.Add(Me.lblReferencePos)
        Me.grpPosSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPosSet.FrameWidth = 2
        Me.grpPosSet.Location = New System.Drawing.Point(13, 81)
        Me.grpPosSet.Name = "grpPosSet"
        Me.grpPosSet.Size = New System.Drawing.Size(341, 213)
        Me.grpPosSet.TabIndex = 3
        Me.grpPosSet.TextIdent = ""
        Me.grpPosSet.TitleColor = System.Drawing.Color.Black
        Me.grpPosSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpPosSet.TitleText = "基準座標設定"
        Me.grpPosSet.TransparentBackground = False
        '
        'numRefArea
        '
        Me.numRefArea.BackColor = System.Drawing.SystemColors.Window
        Me.numRefArea.DataIdent = "referenceArea"
        Me.numRefArea.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.numRefArea.DecimalDigits = 0
        Me.numRefArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numRefArea.ForeColor = System.Drawing.Color.Black
        Me.numRefArea.Location = New System.Drawing.Point(207, 23)
        Me.numRefArea.MaxValue = 999999999.0R
        Me.numRefArea.Measurement = 0.0R
        Me.numRefArea.MinValue = 0.0R
        Me.numRefArea.Name = "numRefArea"
        Me.numRefArea.RefreshWindow = Nothing
        Me.numRefArea.Size = New System.Drawing.Size(120, 20)
        Me.numRefArea.StopChangeEvent = True
        Me.numRefArea.TabIndex = 3
        Me.numRefArea.TextIdent = ""
        Me.numRefArea.TransparentBackground = False
        Me.numRefArea.UnitNo = -1
        Me.numRefArea.Value = 0.0R
        '
        'lblReferenceArea
        '
        Me.lblReferenceArea.DataIdent = ""
        Me.lblReferenceArea.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
        Me.lblReferenceArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblReferenceArea.Location = New System.Drawing.Point(9, 26)
        Me.lblReferenceArea.Name = "lblReferenceArea"
        Me.lblReferenceArea.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblReferenceArea.RefreshWindow = Nothing
        Me.lblReferenceArea.Size = New System.Drawing.Size(192, 17)
        Me.lblReferenceArea.StopChangeEvent = True
        Me.lblReferenceArea.TabIndex = 2
        Me.lblReferenceArea.Text = "基準面積"
        Me.lblReferenceArea.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblReferenceArea.TextIdent = ""
        Me.lblReferenceArea.TransparentBackground = True
        Me.lblReferenceArea.UnitNo = -1
        '
        'stdsetColorArea
        '
        Me.stdsetColorArea.DataIdent = ""
        Me.stdsetColorArea.DataIdentPosX = "referencePosX"
        Me.stdsetColorArea.DataIdentPosY = "referencePosY"
        Me.stdsetColorArea.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.stdsetColorArea.DecimalDigits = 4
        Me.stdsetColorArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.stdsetColorArea.ImageWindow = Me.imgMain
        Me.stdsetColorArea.Interval = 100
        Me.stdsetColorArea.Location = New System.Drawing.Point(9, 103)
        Me.stdsetColorArea.MaxX = 99999.9999R
        Me.stdsetColorArea.MaxY = 99999.9999R
        Me.stdsetColorArea.MinX = 0.0R
        Me.stdsetColorArea.MinY = 0.0R
        Me.stdsetColorArea.Name = "stdsetColorArea"
        Me.stdsetColorArea.Position = New System.Drawing.Point(320, 240)
        Me.stdsetColorArea.PositionX = 320.0R
        Me.stdsetColorArea.PositionY = 240.0R
        Me.stdsetColorArea.PushChange = 1.0R
        Me.stdsetColorArea.PushMargin = 500
        Me.stdsetColorArea.RefreshWindow = Nothing
        Me.stdsetColorArea.Size = New System.Drawing.Size(318, 90)
        Me.stdsetColorArea.StopChangeEvent = False
        Me.stdsetColorArea.TabIndex = 1
        Me.stdsetColorArea.Text = "StandardSet1"
        Me.stdsetColorArea.TextIdent = ""
        Me.stdsetColorArea.TransparentBackground = True
        Me.stdsetColorArea.UnitNo = -1
        '
        'lblReferencePos
        '
        Me.lblReferencePos.DataIdent = ""
        Me.lblReferencePos.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
        Me.lblReferencePos.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblReferencePos.Location = New System.Drawing.Point(9, 76)
        Me.lblReferencePos.Name = "lblReferencePos"
        Me.lblReferencePos.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblReferencePos.RefreshWindow = Nothing
        Me.lblReferencePos.Size = New System.Drawing.Size(130, 21)
        Me.lblReferencePos.StopChangeEvent = True
        Me.lblReferencePos.TabIndex = 0
        Me.lblReferencePos.Text = "基準位置"
        Me.lblReferencePos.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblReferencePos.TextIdent = ""
        Me.lblReferencePos.TransparentBackground = True
        Me.lblReferencePos.UnitNo = -1
        '
        'tabMenu5
        '
        Me.tabMenu5.Controls.Add(Me.grpDispSetting)
        Me.tabMenu5.Controls.Add(Me.btnMeassure)
        Me.tabMenu5.Controls.Add(Me.lblMeassurement)
        Me.tabMenu5.Controls.Add(Me.grpJudgeCond)
        Me.tabMenu5.Controls.Add(Me.grpMessureParam)
        Me.tabMenu5.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu5.Name = "tabMenu5"
        Me.tabMenu5.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu5.TabIndex = 5
        Me.tabMenu5.Tag = ""
        Me.tabMenu5.Text = "計測パラメータ"
        '
        'grpDispSetting
        '
        Me.grpDispSetting.Controls.Add(Me.chkExtractImage)
        Me.grpDispSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispSetting.FrameWidth = 2
        Me.grpDispSetting.Location = New System.Drawing.Point(13, 127)
        Me.grpDispSetting.Name = "grpDispSetting"
        Me.grpDispSetting.Size = New System.Drawing.Size(341, 62)
        Me.grpDispSetting.TabIndex = 0
        Me.grpDispSetting.TextIdent = "DispSet"
        Me.grpDispSetting.TitleColor = System.Drawing.Color.Black
        Me.grpDispSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDispSetting.TitleText = "Display setting"
        Me.grpDispSetting.TransparentBackground = False
        '
        'chkExtractImage
        '
        Me.chkExtractImage.DataIdent = "extractImage"
        Me.chkExtractImage.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.chkExtractImage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkExtractImage.Location = New System.Drawing.Point(15, 29)
        Me.chkExtractImage.Name = "chkExtractImage"
        Me.chkExtractImage.RefreshWindow = Nothing
        Me.chkExtractImage.Size = New System.Drawing.Size(150, 22)
        Me.chkExtractImage.TabIndex = 21
        Me.chkExtractImage.Text = "全色抽出画像"
        Me.chkExtractImage.TextIdent = ""
        Me.chkExtractImage.UnitNo = -1
        Me.chkExtractImage.ValueOff = 0
        Me.chkExtractImage.ValueOn = 1
        '
        'btnMeassure
        '
        Me.btnMeassure.BorderColor = System.Drawing.Color.Empty
        Me.btnMeassure.ButtonStyle = FZ_CustomControl.ButtonStyle.SmallBtnStyle
        Me.btnMeassure.DataIdent = "autoMeasure"
        Me.btnMeassure.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_BUTTON
        Me.btnMeassure.DropDownMenu = Nothing
        Me.btnMeassure.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMeassure.Icon = Nothing
        Me.btnMeassure.IconDisabled = Nothing
        Me.btnMeassure.ImageDisabled = Nothing
        Me.btnMeassure.ImageEnabledOFF = Nothing
        Me.btnMeassure.ImageEnabledON = Nothing
        Me.btnMeassure.Location = New System.Drawing.Point(248, 415)
        Me.btnMeassure.Name = "btnMeassure"
        Me.btnMeassure.RefreshWindow = Nothing
        Me.btnMeassure.Size = New System.Drawing.Size(94, 24)
        Me.btnMeassure.StopChangeEvent = True
        Me.btnMeassure.TabIndex = 52
        Me.btnMeassure.Text = "計測"
        Me.btnMeassure.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMeassure.TextIdent = ""
        Me.btnMeassure.TransparentBackground = False
        Me.btnMeassure.UnitNo = -1
        '
        'lblMeassurement
        '
        Me.lblMeassurement.DataIdent = ""
        Me.lblMeassurement.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
        Me.lblMeassurement.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeassurement.Location = New System.Drawing.Point(22, 422)
        Me.lblMeassurement.Name = "lblMeassurement"
        Me.lblMeassurement.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeassurement.RefreshWindow = Nothing
        Me.lblMeassurement.Size = New System.Drawing.Size(241, 18)
        Me.lblMeassurement.StopChangeEvent = True
        Me.lblMeassurement.TabIndex = 51
        Me.lblMeassurement.Text = "この処理項目をテスト計測する"
        Me.lblMeassurement.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeassurement.TextIdent = ""
        Me.lblMeassurement.TransparentBackground = True
        Me.lblMeassurement.UnitNo = -1
        '
        'grpJudgeCond
        '
        Me.grpJudgeCond.Controls.Add(Me.limArea)
        Me.grpJudgeCond.Controls.Add(Me.lblMeasArea)
        Me.grpJudgeCond.Controls.Add(Me.lmtGravityX)
        Me.grpJudgeCond.Controls.Add(Me.lmtGravityY)
        Me.grpJudgeCond.Controls.Add(Me.lblMeasY)
        Me.grpJudgeCond.Controls.Add(Me.LabelEx6)
        Me.grpJudgeCond.Controls.Add(Me.lblMeasX)
        Me.grpJudgeCond.Controls.Add(Me.LabelEx4)
        Me.grpJudgeCond.Controls.Add(Me.LabelEx1)
        Me.grpJudgeCond.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeCond.FrameWidth = 2
        Me.grpJudgeCond.Location = New System.Drawing.Point(13, 446)
        Me.grpJudgeCond.Name = "grpJudgeCond"
        Me.grpJudgeCond.Size = New System.Drawing.Size(341, 190)
        Me.grpJudgeCond.TabIndex = 53
        Me.grpJudgeCond.TextIdent = ""
        Me.grpJudgeCond.TitleColor = System.Drawing.Color.Black
        Me.grpJudgeCond.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpJudgeCond.TitleText = "判定条件"
        Me.grpJudgeCond.TransparentBackground = False
        '
        'limArea
        '
        Me.limArea.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_DIRECTION_VERTICAL
        Me.limArea.DataIdent = ""
        Me.limArea.DataIdentLow = "lowerArea"
        Me.limArea.DataIdentUpp = "upperArea"
        Me.limArea.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.limArea.DecimalDigits = 4
        Me.limArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limArea.Location = New System.Drawing.Point(71, 46)
        Me.limArea.LowValue = 0.0R
        Me.limArea.MaxValue = 999999999.9999R
        Me.limArea.MinValue = 0.0R
        Me.limArea.Name = "limArea"
        Me.limArea.RefreshWindow = Nothing
        Me.limArea.Size = New System.Drawing.Size(257, 20)
        Me.limArea.StopChangeEvent = True
        Me.limArea.TabIndex = 1
        Me.limArea.Text = "LimitBox1"
        Me.limArea.TextIdent = ""
        Me.limArea.TransparentBackground = True
        Me.limArea.UnitNo = -1
        Me.limArea.UppValue = 999999999.9999R
        '
        'lblMeasArea
        '
        Me.lblMeasArea.DataIdent = "area"
        Me.lblMeasArea.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
        Me.lblMeasArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeasArea.Location = New System.Drawing.Point(93, 26)
        Me.lblMeasArea.Name = "lblMeasArea"
        Me.lblMeasArea.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasArea.RefreshWindow = Nothing
        Me.lblMeasArea.Size = New System.Drawing.Size(232, 16)
        Me.lblMeasArea.StopChangeEvent = True
        Me.lblMeasArea.TabIndex = 2
        Me.lblMeasArea.Text = "-9999999.999"
        Me.lblMeasArea.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasArea.TextIdent = ""
        Me.lblMeasArea.TransparentBackground = True
        Me.lblMeasArea.UnitNo = -1
        '
        'lmtGravityX
        '
        Me.lmtGravityX.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_DIRECTION_VERTICAL
        Me.lmtGravityX.DataIdent = ""
        Me.lmtGravityX.DataIdentLow = "lowerGravityX"
        Me.lmtGravityX.DataIdentUpp = "upperGravityX"
        Me.lmtGravityX.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.lmtGravityX.DecimalDigits = 4
        Me.lmtGravityX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lmtGravityX.Location = New System.Drawing.Point(71, 99)
        Me.lmtGravityX.LowValue = -99999.9999R
        Me.lmtGravityX.MaxValue = 99999.9999R
        Me.lmtGravityX.MinValue = -99999.9999R
        Me.lmtGravityX.Name = "lmtGravityX"
        Me.lmtGravityX.RefreshWindow = Nothing
        Me.lmtGravityX.Size = New System.Drawing.Size(257, 20)
        Me.lmtGravityX.StopChangeEvent = True
        Me.lmtGravityX.TabIndex = 4
        Me.lmtGravityX.Text = "LimitBox1"
        Me.lmtGravityX.TextIdent = ""
        Me.lmtGravityX.TransparentBackground = True
        Me.lmtGravityX.UnitNo = -1
        Me.lmtGravityX.UppValue = 99999.9999R
        '
        'lmtGravityY
        '
        Me.lmtGravityY.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_DIRECTION_VERTICAL
        Me.lmtGravityY.DataIdent = ""
        Me.lmtGravityY.DataIdentLow = "lowerGravityY"
        Me.lmtGravityY.DataIdentUpp = "upperGravityY"
        Me.lmtGravityY.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.lmtGravityY.DecimalDigits = 4
        Me.lmtGravityY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lmtGravityY.Location = New System.Drawing.Point(71, 152)
        Me.lmtGravityY.LowValue = -99999.9999R
        Me.lmtGravityY.MaxValue = 99999.9999R
        Me.lmtGravityY.MinValue = -99999.9999R
        Me.lmtGravityY.Name = "lmtGravityY"
        Me.lmtGravityY.RefreshWindow = Nothing
        Me.lmtGravityY.Size = New System.Drawing.Size(257, 20)
        Me.lmtGravityY.StopChangeEvent = True
        Me.lmtGravityY.TabIndex = 7
        Me.lmtGravityY.Text = "LimitBox2"
        Me.lmtGravityY.TextIdent = ""
        Me.lmtGravityY.TransparentBackground = True
        Me.lmtGravityY.UnitNo = -1
        Me.lmtGravityY.UppValue = 99999.9999R
        '
        'lblMeasY
        '
        Me.lblMeasY.DataIdent = "gravityY"
        Me.lblMeasY.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
        Me.lblMeasY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeasY.Location = New System.Drawing.Point(93, 134)
        Me.lblMeasY.Name = "lblMeasY"
        Me.lblMeasY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasY.RefreshWindow = Nothing
        Me.lblMeasY.Size = New System.Drawing.Size(232, 16)
        Me.lblMeasY.StopChangeEvent = True
        Me.lblMeasY.TabIndex = 8
        Me.lblMeasY.Text = "-9999999.999"
        Me.lblMeasY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasY.TextIdent = ""
        Me.lblMeasY.TransparentBackground = True
        Me.lblMeasY.UnitNo = -1
        '
        'LabelEx6
        '
        Me.LabelEx6.DataIdent = ""
        Me.LabelEx6.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
        Me.LabelEx6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx6.Location = New System.Drawing.Point(9, 134)
        Me.LabelEx6.Name = "LabelEx6"
        Me.LabelEx6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx6.RefreshWindow = Nothing
        Me.LabelEx6.Size = New System.Drawing.Size(78, 16)
        Me.LabelEx6.StopChangeEvent = True
        Me.LabelEx6.TabIndex = 6
        Me.LabelEx6.Text = "重心Y:"
        Me.LabelEx6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx6.TextIdent = ""
        Me.LabelEx6.TransparentBackground = True
        Me.LabelEx6.UnitNo = -1
        '
        'lblMeasX
        '
        Me.lblMeasX.DataIdent = "gravityX"
        Me.lblMeasX.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
        Me.lblMeasX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeasX.Location = New System.Drawing.Point(93, 81)
        Me.lblMeasX.Name = "lblMeasX"
        Me.lblMeasX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasX.RefreshWindow = Nothing
        Me.lblMeasX.Size = New System.Drawing.Size(232, 16)
        Me.lblMeasX.StopChangeEvent = True
        Me.lblMeasX.TabIndex = 5
        Me.lblMeasX.Text = "-9999999.999"
        Me.lblMeasX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasX.TextIdent = ""
        Me.lblMeasX.TransparentBackground = True
        Me.lblMeasX.UnitNo = -1
        '
        'LabelEx4
        '
        Me.LabelEx4.DataIdent = ""
        Me.LabelEx4.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
        Me.LabelEx4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx4.Location = New System.Drawing.Point(9, 81)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx4.RefreshWindow = Nothing
        Me.LabelEx4.Size = New System.Drawing.Size(78, 16)
        Me.LabelEx4.StopChangeEvent = True
        Me.LabelEx4.TabIndex = 3
        Me.LabelEx4.Text = "重心 X："
        Me.LabelEx4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx4.TextIdent = ""
        Me.LabelEx4.TransparentBackground = True
        Me.LabelEx4.UnitNo = -1
        '
        'LabelEx1
        '
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx1.Location = New System.Drawing.Point(9, 26)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(72, 16)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 0
        Me.LabelEx1.Text = "面積:"
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = ""
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'grpMessureParam
        '
        Me.grpMessureParam.Controls.Add(Me.rdoStopgap)
        Me.grpMessureParam.Controls.Add(Me.rdoEdgefill)
        Me.grpMessureParam.Controls.Add(Me.rdoNothing)
        Me.grpMessureParam.Controls.Add(Me.lblEdgeFill)
        Me.grpMessureParam.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMessureParam.FrameWidth = 2
        Me.grpMessureParam.Location = New System.Drawing.Point(13, 15)
        Me.grpMessureParam.Name = "grpMessureParam"
        Me.grpMessureParam.Size = New System.Drawing.Size(341, 106)
        Me.grpMessureParam.TabIndex = 54
        Me.grpMessureParam.TextIdent = ""
        Me.grpMessureParam.TitleColor = System.Drawing.Color.Black
        Me.grpMessureParam.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpMessureParam.TitleText = "計測条件"
        Me.grpMessureParam.TransparentBackground = False
        '
        'rdoStopgap
        '
        Me.rdoStopgap.DataIdent = "edgeFill"
        Me.rdoStopgap.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.rdoStopgap.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoStopgap.Location = New System.Drawing.Point(177, 74)
        Me.rdoStopgap.Name = "rdoStopgap"
        Me.rdoStopgap.RefreshWindow = Nothing
        Me.rdoStopgap.Size = New System.Drawing.Size(134, 22)
        Me.rdoStopgap.TabIndex = 23
        Me.rdoStopgap.Text = "穴埋め"
        Me.rdoStopgap.TextIdent = ""
        Me.rdoStopgap.TransparentBackground = True
        Me.rdoStopgap.UnitNo = -1
        Me.rdoStopgap.Value = 2
        '
        'rdoEdgefill
        '
        Me.rdoEdgefill.DataIdent = "edgeFill"
        Me.rdoEdgefill.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.rdoEdgefill.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoEdgefill.Location = New System.Drawing.Point(177, 50)
        Me.rdoEdgefill.Name = "rdoEdgefill"
        Me.rdoEdgefill.RefreshWindow = Nothing
        Me.rdoEdgefill.Size = New System.Drawing.Size(112, 22)
        Me.rdoEdgefill.TabIndex = 22
        Me.rdoEdgefill.Text = "輪郭塗り潰し"
        Me.rdoEdgefill.TextIdent = ""
        Me.rdoEdgefill.TransparentBackground = True
        Me.rdoEdgefill.UnitNo = -1
        Me.rdoEdgefill.Value = 1
        '
        'rdoNothing
        '
        Me.rdoNothing.DataIdent = "edgeFill"
        Me.rdoNothing.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.rdoNothing.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoNothing.Location = New System.Drawing.Point(177, 26)
        Me.rdoNothing.Name = "rdoNothing"
        Me.rdoNothing.RefreshWindow = Nothing
        Me.rdoNothing.Size = New System.Drawing.Size(52, 22)
        Me.rdoNothing.TabIndex = 21
        Me.rdoNothing.Text = "なし"
        Me.rdoNothing.TextIdent = ""
        Me.rdoNothing.TransparentBackground = True
        Me.rdoNothing.UnitNo = -1
        Me.rdoNothing.Value = 0
        '
        'lblEdgeFill
        '
        Me.lblEdgeFill.DataIdent = ""
        Me.lblEdgeFill.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
        Me.lblEdgeFill.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblEdgeFill.Location = New System.Drawing.Point(9, 26)
        Me.lblEdgeFill.Name = "lblEdgeFill"
        Me.lblEdgeFill.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblEdgeFill.RefreshWindow = Nothing
        Me.lblEdgeFill.Size = New System.Drawing.Size(162, 16)
        Me.lblEdgeFill.StopChangeEvent = True
        Me.lblEdgeFill.TabIndex = 10
        Me.lblEdgeFill.Text = "輪郭塗り潰し : "
        Me.lblEdgeFill.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblEdgeFill.TextIdent = ""
        Me.lblEdgeFill.TransparentBackground = True
        Me.lblEdgeFill.UnitNo = -1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.coorsetOutput)
        Me.TabPage1.Controls.Add(Me.GroupPanel1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(1016, 701)
        Me.TabPage1.TabIndex = 6
        Me.TabPage1.Tag = ""
        Me.TabPage1.Text = "出力パラメータ"
        '
        'coorsetOutput
        '
        Me.coorsetOutput.CalibrationMode = FZ_CustomControl.CoordinateMode.Normal
        Me.coorsetOutput.CalibrationModeSupport = False
        Me.coorsetOutput.CoordinateData = 0
        Me.coorsetOutput.DataIdent = ""
        Me.coorsetOutput.DataIdentCalibrationMode = "calibration"
        Me.coorsetOutput.DataIdentPositionMode = "outputCoordinate"
        Me.coorsetOutput.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.coorsetOutput.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.coorsetOutput.Location = New System.Drawing.Point(13, 15)
        Me.coorsetOutput.Name = "coorsetOutput"
        Me.coorsetOutput.RefreshWindow = Nothing
        Me.coorsetOutput.ScrollMode = 0
        Me.coorsetOutput.ScrollModeSupport = False
        Me.coorsetOutput.Size = New System.Drawing.Size(341, 145)
        Me.coorsetOutput.StopChangeEvent = True
        Me.coorsetOutput.TabIndex = 15
        Me.coorsetOutput.TextIdent = ""
        Me.coorsetOutput.TransparentBackground = True
        Me.coorsetOutput.UnitNo = -1
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Controls.Add(Me.rdoUndo)
        Me.GroupPanel1.Controls.Add(Me.rdoDo)
        Me.GroupPanel1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel1.FrameWidth = 2
        Me.GroupPanel1.Location = New System.Drawing.Point(13, 166)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(341, 74)
        Me.GroupPanel1.TabIndex = 16
        Me.GroupPanel1.TextIdent = ""
        Me.GroupPanel1.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel1.TitleText = "総合判定反映"
        Me.GroupPanel1.TransparentBackground = False
        '
        'rdoUndo
        '
        Me.rdoUndo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoUndo.Checked = True
        Me.rdoUndo.DataIdent = "overallJudge"
        Me.rdoUndo.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.rdoUndo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoUndo.Location = New System.Drawing.Point(199, 34)
        Me.rdoUndo.Name = "rdoUndo"
        Me.rdoUndo.RefreshWindow = Nothing
        Me.rdoUndo.Size = New System.Drawing.Size(70, 22)
        Me.rdoUndo.TabIndex = 4
        Me.rdoUndo.Text = "しない"
        Me.rdoUndo.TextIdent = ""
        Me.rdoUndo.TransparentBackground = True
        Me.rdoUndo.UnitNo = -1
        Me.rdoUndo.UseVisualStyleBackColor = False
        Me.rdoUndo.Value = 1
        '
        'rdoDo
        '
        Me.rdoDo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoDo.Checked = True
        Me.rdoDo.DataIdent = "overallJudge"
        Me.rdoDo.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_CHECKBOX
        Me.rdoDo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDo.Location = New System.Drawing.Point(15, 34)
        Me.rdoDo.Name = "rdoDo"
        Me.rdoDo.RefreshWindow = Nothing
        Me.rdoDo.Size = New System.Drawing.Size(52, 22)
        Me.rdoDo.TabIndex = 3
        Me.rdoDo.Text = "する"
        Me.rdoDo.TextIdent = ""
        Me.rdoDo.TransparentBackground = True
        Me.rdoDo.UnitNo = -1
        Me.rdoDo.UseVisualStyleBackColor = False
        Me.rdoDo.Value = 0
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 0
        '
        'imgMainToolStrip
        '
        Me.imgMainToolStrip.DataIdent = ""
        Me.imgMainToolStrip.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_NULL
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
        Me.imgMainToolStrip.TabIndex = 12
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
        Me.tabMenu1.ResumeLayout(False)
        Me.grpColorSelectHSV.ResumeLayout(False)
        Me.grpDispSet.ResumeLayout(False)
        Me.GroupPanel2.ResumeLayout(False)
        Me.tabMenu2.ResumeLayout(False)
        Me.grptwoValSet.ResumeLayout(False)
        Me.tabMenu3.ResumeLayout(False)
        Me.tabMenu6.ResumeLayout(False)
        Me.grpMaskSetting.ResumeLayout(False)
        Me.grpShowSet.ResumeLayout(False)
        Me.pnlFreeHandEdit.ResumeLayout(False)
        Me.grpFreeHandEdit.ResumeLayout(False)
        Me.grpStaticMask.ResumeLayout(False)
        Me.grpManualSet.ResumeLayout(False)
        Me.GroupPanel3.ResumeLayout(False)
        Me.grpStaticImgMask.ResumeLayout(False)
        Me.grpMask.ResumeLayout(False)
        Me.grpDynMask.ResumeLayout(False)
        Me.tabMenu4.ResumeLayout(False)
        Me.grpOutPutValue.ResumeLayout(False)
        Me.grpRefUnit.ResumeLayout(False)
        Me.grpRefType.ResumeLayout(False)
        Me.grpPosSet.ResumeLayout(False)
        Me.tabMenu5.ResumeLayout(False)
        Me.grpDispSetting.ResumeLayout(False)
        Me.grpJudgeCond.ResumeLayout(False)
        Me.grpMessureParam.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
