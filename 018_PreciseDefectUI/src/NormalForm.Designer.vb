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
		Me.tabRegion = New System.Windows.Forms.TabPage
		Me.grpMeasureMode = New FZ_CustomControl.GroupPanel
		Me.chkCheckMode = New FZ_CustomControl.CheckBoxEx
		Me.imgMain = New FZ_CustomControl.SetupImageWindow
		Me.figRegion = New FZ_CustomControl.FigureSetControl
		Me.btnCancel = New FZ_CustomControl.ImageButton
		Me.btnOK = New FZ_CustomControl.ImageButton
		Me.tabMask = New System.Windows.Forms.TabPage
		Me.lblMakeMaskCaution = New FZ_CustomControl.LabelEx
		Me.grpMaskSetting = New FZ_CustomControl.GroupPanel
		Me.btnFreeHandEdit = New FZ_CustomControl.ImageButton
		Me.sliDilateErosion = New FZ_CustomControl.SliderSet
		Me.chkMaskReverse = New FZ_CustomControl.CheckBoxEx
		Me.btnMaskClear = New FZ_CustomControl.ImageButton
		Me.figSetMask = New FZ_CustomControl.FigureSetControl
		Me.grpShowSet = New FZ_CustomControl.GroupPanel
		Me.lblMemoryError = New FZ_CustomControl.LabelEx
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
		Me.GroupPanel4 = New FZ_CustomControl.GroupPanel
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
		Me.tabParam = New System.Windows.Forms.TabPage
		Me.grpDisplay = New FZ_CustomControl.GroupPanel
		Me.grpDispRegion = New FZ_CustomControl.GroupPanel
		Me.rdoDispRegionLow = New FZ_CustomControl.RadioButtonEx
		Me.chkDispRegion = New FZ_CustomControl.CheckBoxEx
		Me.rdoDispRegionHigh = New FZ_CustomControl.RadioButtonEx
		Me.chkDispElement = New FZ_CustomControl.CheckBoxEx
		Me.chkDispProfile = New FZ_CustomControl.CheckBoxEx
		Me.grpMeasParam = New FZ_CustomControl.GroupPanel
		Me.cmbColor = New FZ_CustomControl.ComboBoxEx
		Me.lblcolor = New FZ_CustomControl.LabelEx
		Me.sldAreaJudge = New FZ_CustomControl.SliderSet
		Me.chkMeasArea = New FZ_CustomControl.CheckBoxEx
		Me.lblMeasAreaCaution = New FZ_CustomControl.LabelEx
		Me.pnlDefect = New FZ_CustomControl.GroupPanel
		Me.cbdirection8 = New FZ_CustomControl.CheckBoxEx
		Me.cbdirectionY = New FZ_CustomControl.CheckBoxEx
		Me.cbdirectionX = New FZ_CustomControl.CheckBoxEx
		Me.lbldirection = New FZ_CustomControl.LabelEx
		Me.vsyCompPitch = New FZ_CustomControl.ValueSetControl
		Me.lblyCompPitch = New FZ_CustomControl.LabelEx
		Me.vsxCompPitch = New FZ_CustomControl.ValueSetControl
		Me.lblxCompPitch = New FZ_CustomControl.LabelEx
		Me.vsyElmPitch = New FZ_CustomControl.ValueSetControl
		Me.lblyElmPitch = New FZ_CustomControl.LabelEx
		Me.vsxElmPitch = New FZ_CustomControl.ValueSetControl
		Me.lblxElmPitch = New FZ_CustomControl.LabelEx
		Me.vsyElmSize = New FZ_CustomControl.ValueSetControl
		Me.lblyElmSize = New FZ_CustomControl.LabelEx
		Me.vsxElmSize = New FZ_CustomControl.ValueSetControl
		Me.lblxElmSize = New FZ_CustomControl.LabelEx
		Me.tabJudge = New System.Windows.Forms.TabPage
		Me.lblMeassurement = New FZ_CustomControl.LabelEx
		Me.btnMease = New FZ_CustomControl.ImageButton
		Me.pnlJudge = New FZ_CustomControl.GroupPanel
		Me.LabelEx10 = New FZ_CustomControl.LabelEx
		Me.lblLowerAreaValue = New FZ_CustomControl.LabelEx
		Me.limDefNumM = New FZ_CustomControl.LimitBox
		Me.lblCondDefNum = New FZ_CustomControl.LabelEx
		Me.lblDefNum = New FZ_CustomControl.LabelEx
		Me.limNumJudgeM = New FZ_CustomControl.LimitBox
		Me.limUpperAreaM = New FZ_CustomControl.LimitBox
		Me.LabelEx9 = New FZ_CustomControl.LabelEx
		Me.lblCondDefValue = New FZ_CustomControl.LabelEx
		Me.lblCondAreaValue = New FZ_CustomControl.LabelEx
		Me.lblAreaJudge = New FZ_CustomControl.LabelEx
		Me.tabOutput = New System.Windows.Forms.TabPage
		Me.pnlTotalJudge = New FZ_CustomControl.GroupPanel
		Me.rbNo = New FZ_CustomControl.RadioButtonEx
		Me.rbYes = New FZ_CustomControl.RadioButtonEx
		Me.RadioButtonEx1 = New FZ_CustomControl.RadioButtonEx
		Me.RadioButtonEx2 = New FZ_CustomControl.RadioButtonEx
		Me.RadioButtonEx3 = New FZ_CustomControl.RadioButtonEx
		Me.RadioButtonEx4 = New FZ_CustomControl.RadioButtonEx
		Me.RadioButtonEx5 = New FZ_CustomControl.RadioButtonEx
		Me.LabelEx1 = New FZ_CustomControl.LabelEx
		Me.RadioButtonEx6 = New FZ_CustomControl.RadioButtonEx
		Me.RadioButtonEx7 = New FZ_CustomControl.RadioButtonEx
		Me.RadioButtonEx8 = New FZ_CustomControl.RadioButtonEx
		Me.CheckBoxEx1 = New FZ_CustomControl.CheckBoxEx
		Me.CheckBoxEx2 = New FZ_CustomControl.CheckBoxEx
		Me.CheckBoxEx3 = New FZ_CustomControl.CheckBoxEx
		Me.LabelEx2 = New FZ_CustomControl.LabelEx
		Me.ValueSetControl1 = New FZ_CustomControl.ValueSetControl
		Me.LabelEx3 = New FZ_CustomControl.LabelEx
		Me.ValueSetControl2 = New FZ_CustomControl.ValueSetControl
		Me.LabelEx4 = New FZ_CustomControl.LabelEx
		Me.ValueSetControl3 = New FZ_CustomControl.ValueSetControl
		Me.LabelEx5 = New FZ_CustomControl.LabelEx
		Me.ValueSetControl4 = New FZ_CustomControl.ValueSetControl
		Me.LabelEx6 = New FZ_CustomControl.LabelEx
		Me.ValueSetControl5 = New FZ_CustomControl.ValueSetControl
		Me.LabelEx7 = New FZ_CustomControl.LabelEx
		Me.ValueSetControl6 = New FZ_CustomControl.ValueSetControl
		Me.LabelEx8 = New FZ_CustomControl.LabelEx
		Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip
		Me.tcNormal.SuspendLayout()
		Me.tabRegion.SuspendLayout()
		Me.grpMeasureMode.SuspendLayout()
		Me.tabMask.SuspendLayout()
		Me.grpMaskSetting.SuspendLayout()
		Me.grpShowSet.SuspendLayout()
		Me.pnlFreeHandEdit.SuspendLayout()
		Me.grpFreeHandEdit.SuspendLayout()
		Me.grpStaticMask.SuspendLayout()
		Me.grpManualSet.SuspendLayout()
		Me.GroupPanel4.SuspendLayout()
		Me.grpStaticImgMask.SuspendLayout()
		Me.grpMask.SuspendLayout()
		Me.grpDynMask.SuspendLayout()
		Me.tabParam.SuspendLayout()
		Me.grpDisplay.SuspendLayout()
		Me.grpDispRegion.SuspendLayout()
		Me.grpMeasParam.SuspendLayout()
		Me.pnlDefect.SuspendLayout()
		Me.tabJudge.SuspendLayout()
		Me.pnlJudge.SuspendLayout()
		Me.tabOutput.SuspendLayout()
		Me.pnlTotalJudge.SuspendLayout()
		Me.SuspendLayout()
		'
		'tsbNormal
		'
		Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
		Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
		Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
		Me.tsbNormal.ButtonWidth = 126
		Me.tsbNormal.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
		Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
		Me.tsbNormal.Name = "tsbNormal"
		Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
		Me.tsbNormal.TabControl = Nothing
		Me.tsbNormal.TabIndex = 0
		'
		'tcNormal
		'
		Me.tcNormal.Controls.Add(Me.tabRegion)
		Me.tcNormal.Controls.Add(Me.tabMask)
		Me.tcNormal.Controls.Add(Me.tabParam)
		Me.tcNormal.Controls.Add(Me.tabJudge)
		Me.tcNormal.Controls.Add(Me.tabOutput)
		Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.tcNormal.Location = New System.Drawing.Point(0, 16)
		Me.tcNormal.Name = "tcNormal"
		Me.tcNormal.SelectedIndex = 0
		Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
		Me.tcNormal.TabIndex = 1
		'
		'tabRegion
		'
		Me.tabRegion.Controls.Add(Me.imgMainToolStrip)
		Me.tabRegion.Controls.Add(Me.grpMeasureMode)
		Me.tabRegion.Controls.Add(Me.figRegion)
		Me.tabRegion.Controls.Add(Me.btnCancel)
		Me.tabRegion.Controls.Add(Me.btnOK)
		Me.tabRegion.Controls.Add(Me.imgMain)
		Me.tabRegion.Location = New System.Drawing.Point(4, 23)
		Me.tabRegion.Name = "tabRegion"
		Me.tabRegion.Size = New System.Drawing.Size(1016, 701)
		Me.tabRegion.TabIndex = 0
		Me.tabRegion.Text = "領域設定"
		'
		'grpMeasureMode
		'
		Me.grpMeasureMode.Controls.Add(Me.chkCheckMode)
		Me.grpMeasureMode.FrameColor = System.Drawing.Color.RoyalBlue
		Me.grpMeasureMode.FrameWidth = 2
		Me.grpMeasureMode.Location = New System.Drawing.Point(13, 462)
		Me.grpMeasureMode.Name = "grpMeasureMode"
		Me.grpMeasureMode.Size = New System.Drawing.Size(320, 59)
		Me.grpMeasureMode.TabIndex = 0
		Me.grpMeasureMode.TextIdent = "pnlMeasureMode"
		Me.grpMeasureMode.TitleColor = System.Drawing.Color.Black
		Me.grpMeasureMode.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.grpMeasureMode.TitleText = "計測モード"
		Me.grpMeasureMode.TransparentBackground = False
		'
		'chkCheckMode
		'
		Me.chkCheckMode.DataIdent = "checkMode"
		Me.chkCheckMode.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.chkCheckMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.chkCheckMode.Location = New System.Drawing.Point(14, 27)
		Me.chkCheckMode.Name = "chkCheckMode"
		Me.chkCheckMode.RefreshWindow = Me.imgMain
		Me.chkCheckMode.Size = New System.Drawing.Size(176, 22)
		Me.chkCheckMode.TabIndex = 45
		Me.chkCheckMode.Text = "領域モードで計測する"
		Me.chkCheckMode.TextIdent = "CheckMode"
		Me.chkCheckMode.UnitNo = -1
		Me.chkCheckMode.ValueOff = 0
		Me.chkCheckMode.ValueOn = 1
		'
		'imgMain
		'
		Me.imgMain.BackColor = System.Drawing.Color.Black
		Me.imgMain.CurrentCursorState = FZ_CustomControl.CursorState.Create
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
		Me.imgMain.magnification = -1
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
		'figRegion
		'
		Me.figRegion.BackColor = System.Drawing.SystemColors.Control
		Me.figRegion.CautionMessage = "図形登録してください。"
		Me.figRegion.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
		Me.figRegion.CircleMode = 1
		Me.figRegion.DataIdent = "areaFigure"
		Me.figRegion.DataIdentNum_Figure = 0
		Me.figRegion.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.figRegion.DeleteDisable = True
		Me.figRegion.ExclusionMode = True
		Me.figRegion.FigureKind = CType(3, Byte)
		Me.figRegion.FigureMax = 8
		Me.figRegion.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.figRegion.ImageWindow = Me.imgMain
		Me.figRegion.LineArrowMode = False
		Me.figRegion.Location = New System.Drawing.Point(13, 15)
		Me.figRegion.Name = "figRegion"
		Me.figRegion.NotOnlyFigureEnabled = False
		Me.figRegion.OrNotEnabled = True
		Me.figRegion.RefreshWindow = Nothing
		Me.figRegion.SelectedIndex = -1
		Me.figRegion.Size = New System.Drawing.Size(320, 420)
		Me.figRegion.StopChangeEvent = True
		Me.figRegion.TabIndex = 6
		Me.figRegion.Text = "FigureSetControl1"
		Me.figRegion.TextIdent = ""
		Me.figRegion.TransparentBackground = True
		Me.figRegion.UnitNo = -1
		'
		'btnCancel
		'
		Me.btnCancel.BorderColor = System.Drawing.Color.Empty
		Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Flat
		Me.btnCancel.DataIdent = ""
		Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.TF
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
		Me.btnCancel.TextIdent = "Cancel"
		Me.btnCancel.TransparentBackground = False
		Me.btnCancel.UnitNo = -1
		'
		'btnOK
		'
		Me.btnOK.BorderColor = System.Drawing.Color.Empty
		Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Flat
		Me.btnOK.DataIdent = ""
		Me.btnOK.DataType = FZ_CustomControl.DATATYPE.TF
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
		'tabMask
		'
		Me.tabMask.Controls.Add(Me.lblMakeMaskCaution)
		Me.tabMask.Controls.Add(Me.grpMaskSetting)
		Me.tabMask.Controls.Add(Me.btnMaskClear)
		Me.tabMask.Controls.Add(Me.figSetMask)
		Me.tabMask.Controls.Add(Me.grpShowSet)
		Me.tabMask.Controls.Add(Me.pnlFreeHandEdit)
		Me.tabMask.Controls.Add(Me.grpStaticMask)
		Me.tabMask.Controls.Add(Me.grpMask)
		Me.tabMask.Controls.Add(Me.grpDynMask)
		Me.tabMask.Controls.Add(Me.colorsetMaskMake)
		Me.tabMask.Location = New System.Drawing.Point(4, 23)
		Me.tabMask.Name = "tabMask"
		Me.tabMask.Size = New System.Drawing.Size(1016, 701)
		Me.tabMask.TabIndex = 1
		Me.tabMask.Text = "マスク生成"
		'
		'lblMakeMaskCaution
		'
		Me.lblMakeMaskCaution.BackColor = System.Drawing.SystemColors.Control
		Me.lblMakeMaskCaution.DataIdent = ""
		Me.lblMakeMaskCaution.DataType = FZ_CustomControl.DATATYPE.TF
		Me.lblMakeMaskCaution.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblMakeMaskCaution.ForeColor = System.Drawing.Color.Black
		Me.lblMakeMaskCaution.Location = New System.Drawing.Point(13, 75)
		Me.lblMakeMaskCaution.Name = "lblMakeMaskCaution"
		Me.lblMakeMaskCaution.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblMakeMaskCaution.RefreshWindow = Nothing
		Me.lblMakeMaskCaution.Size = New System.Drawing.Size(341, 20)
		Me.lblMakeMaskCaution.StopChangeEvent = True
		Me.lblMakeMaskCaution.TabIndex = 43
		Me.lblMakeMaskCaution.Text = "マスク生成は領域検査モードのとき設定可能です。"
		Me.lblMakeMaskCaution.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lblMakeMaskCaution.TextIdent = "MakeMaskCaution"
		Me.lblMakeMaskCaution.TransparentBackground = True
		Me.lblMakeMaskCaution.UnitNo = -1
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
		Me.grpMaskSetting.TabIndex = 44
		Me.grpMaskSetting.TextIdent = ""
		Me.grpMaskSetting.TitleColor = System.Drawing.Color.Black
		Me.grpMaskSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.grpMaskSetting.TitleText = "静的マスク調整"
		Me.grpMaskSetting.TransparentBackground = False
		Me.grpMaskSetting.Visible = False
		'
		'btnFreeHandEdit
		'
		Me.btnFreeHandEdit.BorderColor = System.Drawing.Color.Empty
		Me.btnFreeHandEdit.ButtonStyle = FZ_CustomControl.ButtonStyle.Flat
		Me.btnFreeHandEdit.DataIdent = "freeHandEdit"
		Me.btnFreeHandEdit.DataType = FZ_CustomControl.DATATYPE.Momentary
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
		Me.sliDilateErosion.BackColor = System.Drawing.SystemColors.Control
		Me.sliDilateErosion.DataIdent = "dilateErodeLevel"
		Me.sliDilateErosion.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.sliDilateErosion.DecimalDigits = 0
		Me.sliDilateErosion.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.sliDilateErosion.Interval = 100
		Me.sliDilateErosion.LargeChange = 1.0R
		Me.sliDilateErosion.Location = New System.Drawing.Point(10, 49)
		Me.sliDilateErosion.MaxValue = 10.0R
		Me.sliDilateErosion.Measurement = 0.0R
		Me.sliDilateErosion.MinValue = -10.0R
		Me.sliDilateErosion.Name = "sliDilateErosion"
		Me.sliDilateErosion.PushMargin = CType(500, Short)
		Me.sliDilateErosion.RefreshWindow = Me.imgMain
		Me.sliDilateErosion.Size = New System.Drawing.Size(268, 70)
		Me.sliDilateErosion.SliderStyle = FZ_CustomControl.ARRAYSTYLE.ARRAY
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
		Me.chkMaskReverse.DataIdent = "invertMask"
		Me.chkMaskReverse.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.chkMaskReverse.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.chkMaskReverse.Location = New System.Drawing.Point(7, 20)
		Me.chkMaskReverse.Name = "chkMaskReverse"
		Me.chkMaskReverse.RefreshWindow = Me.imgMain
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
		Me.btnMaskClear.ButtonStyle = FZ_CustomControl.ButtonStyle.Flat
		Me.btnMaskClear.DataIdent = "clearMask"
		Me.btnMaskClear.DataType = FZ_CustomControl.DATATYPE.Momentary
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
		Me.btnMaskClear.TabIndex = 35
		Me.btnMaskClear.Text = "クリア"
		Me.btnMaskClear.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btnMaskClear.TextIdent = ""
		Me.btnMaskClear.TransparentBackground = True
		Me.btnMaskClear.UnitNo = -1
		'
		'figSetMask
		'
		Me.figSetMask.BackColor = System.Drawing.SystemColors.Control
		Me.figSetMask.CautionMessage = "図形登録してください"
		Me.figSetMask.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
		Me.figSetMask.CircleMode = 0
		Me.figSetMask.DataIdent = "MaskSetting"
		Me.figSetMask.DataIdentNum_Figure = 0
		Me.figSetMask.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.figSetMask.DeleteDisable = False
		Me.figSetMask.ExclusionMode = True
		Me.figSetMask.FigureKind = CType(0, Byte)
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
		Me.figSetMask.TabIndex = 37
		Me.figSetMask.TextIdent = ""
		Me.figSetMask.TransparentBackground = True
		Me.figSetMask.UnitNo = -1
		'
		'grpShowSet
		'
		Me.grpShowSet.Controls.Add(Me.lblMemoryError)
		Me.grpShowSet.Controls.Add(Me.cbRegionColor)
		Me.grpShowSet.Controls.Add(Me.lblRegionColor)
		Me.grpShowSet.Controls.Add(Me.chkchoose)
		Me.grpShowSet.Controls.Add(Me.ImageDisplay)
		Me.grpShowSet.FrameColor = System.Drawing.Color.RoyalBlue
		Me.grpShowSet.FrameWidth = 2
		Me.grpShowSet.Location = New System.Drawing.Point(13, 550)
		Me.grpShowSet.Name = "grpShowSet"
		Me.grpShowSet.Size = New System.Drawing.Size(341, 100)
		Me.grpShowSet.TabIndex = 45
		Me.grpShowSet.TextIdent = ""
		Me.grpShowSet.TitleColor = System.Drawing.Color.Black
		Me.grpShowSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.grpShowSet.TitleText = "表示設定"
		Me.grpShowSet.TransparentBackground = False
		'
		'lblMemoryError
		'
		Me.lblMemoryError.BackColor = System.Drawing.SystemColors.Control
		Me.lblMemoryError.DataIdent = ""
		Me.lblMemoryError.DataType = FZ_CustomControl.DATATYPE.TF
		Me.lblMemoryError.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblMemoryError.ForeColor = System.Drawing.Color.Red
		Me.lblMemoryError.Location = New System.Drawing.Point(174, 46)
		Me.lblMemoryError.Name = "lblMemoryError"
		Me.lblMemoryError.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblMemoryError.RefreshWindow = Nothing
		Me.lblMemoryError.Size = New System.Drawing.Size(164, 20)
		Me.lblMemoryError.StopChangeEvent = True
		Me.lblMemoryError.TabIndex = 47
		Me.lblMemoryError.Text = "メモリ不足"
		Me.lblMemoryError.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblMemoryError.TextIdent = "ImgMemoryError"
		Me.lblMemoryError.TransparentBackground = True
		Me.lblMemoryError.UnitNo = -1
		'
		'cbRegionColor
		'
		Me.cbRegionColor.DataIdent = "maskRegionColor"
		Me.cbRegionColor.DataType = FZ_CustomControl.DATATYPE.[Single]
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
		Me.lblRegionColor.BackColor = System.Drawing.SystemColors.Control
		Me.lblRegionColor.DataIdent = ""
		Me.lblRegionColor.DataType = FZ_CustomControl.DATATYPE.TF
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
		Me.chkchoose.DataIdent = "chkChoose"
		Me.chkchoose.DataType = FZ_CustomControl.DATATYPE.[Single]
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
		Me.ImageDisplay.BackColor = System.Drawing.SystemColors.Control
		Me.ImageDisplay.DataIdent = ""
		Me.ImageDisplay.DataType = FZ_CustomControl.DATATYPE.TF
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
		Me.pnlFreeHandEdit.TabIndex = 46
		Me.pnlFreeHandEdit.TextIdent = ""
		Me.pnlFreeHandEdit.TitleColor = System.Drawing.Color.Black
		Me.pnlFreeHandEdit.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.pnlFreeHandEdit.TitleText = ""
		Me.pnlFreeHandEdit.TransparentBackground = False
		'
		'lblFreeHandEdit2
		'
		Me.lblFreeHandEdit2.BackColor = System.Drawing.SystemColors.Control
		Me.lblFreeHandEdit2.DataIdent = ""
		Me.lblFreeHandEdit2.DataType = FZ_CustomControl.DATATYPE.TF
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
		Me.lblFreeHandEdit1.BackColor = System.Drawing.SystemColors.Control
		Me.lblFreeHandEdit1.DataIdent = ""
		Me.lblFreeHandEdit1.DataType = FZ_CustomControl.DATATYPE.TF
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
		Me.ValSetFreeHandEdit.AdjustMode = FZ_CustomControl.ARRAYSTYLE.VALUE
		Me.ValSetFreeHandEdit.BackColor = System.Drawing.SystemColors.Control
		Me.ValSetFreeHandEdit.DataIdent = "freeHandEditVal"
		Me.ValSetFreeHandEdit.DataType = FZ_CustomControl.DATATYPE.Momentary
		Me.ValSetFreeHandEdit.DecimalDigits = 0
		Me.ValSetFreeHandEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.ValSetFreeHandEdit.Interval = 100
		Me.ValSetFreeHandEdit.Location = New System.Drawing.Point(127, 70)
		Me.ValSetFreeHandEdit.MaxValue = 20.0R
		Me.ValSetFreeHandEdit.MinValue = 1.0R
		Me.ValSetFreeHandEdit.Name = "ValSetFreeHandEdit"
		Me.ValSetFreeHandEdit.PushChange = 1.0R
		Me.ValSetFreeHandEdit.PushMargin = CType(500, Short)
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
		Me.lblValFreeHandEdit.BackColor = System.Drawing.SystemColors.Control
		Me.lblValFreeHandEdit.DataIdent = ""
		Me.lblValFreeHandEdit.DataType = FZ_CustomControl.DATATYPE.TF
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
		Me.rdoFreeHandEditNOT.DataType = FZ_CustomControl.DATATYPE.Momentary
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
		Me.rdoFreeHandEditOR.DataType = FZ_CustomControl.DATATYPE.Momentary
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
		Me.btnFreeHandEditFinish.ButtonStyle = FZ_CustomControl.ButtonStyle.Flat
		Me.btnFreeHandEditFinish.DataIdent = "freeHandEditReturn"
		Me.btnFreeHandEditFinish.DataType = FZ_CustomControl.DATATYPE.Momentary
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
		Me.grpStaticMask.TabIndex = 47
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
		Me.grpManualSet.Controls.Add(Me.GroupPanel4)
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
		Me.lblSelectedRegionType.BackColor = System.Drawing.SystemColors.Control
		Me.lblSelectedRegionType.DataIdent = ""
		Me.lblSelectedRegionType.DataType = FZ_CustomControl.DATATYPE.TF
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
		Me.lblRegion.BackColor = System.Drawing.SystemColors.Control
		Me.lblRegion.DataIdent = ""
		Me.lblRegion.DataType = FZ_CustomControl.DATATYPE.TF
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
		'GroupPanel4
		'
		Me.GroupPanel4.Controls.Add(Me.rdDeleteOR)
		Me.GroupPanel4.Controls.Add(Me.rdDeleteNOT)
		Me.GroupPanel4.FrameColor = System.Drawing.SystemColors.Control
		Me.GroupPanel4.FrameWidth = 0
		Me.GroupPanel4.Location = New System.Drawing.Point(139, 110)
		Me.GroupPanel4.Name = "GroupPanel4"
		Me.GroupPanel4.Size = New System.Drawing.Size(172, 34)
		Me.GroupPanel4.TabIndex = 26
		Me.GroupPanel4.TextIdent = ""
		Me.GroupPanel4.TitleColor = System.Drawing.Color.Black
		Me.GroupPanel4.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.GroupPanel4.TitleText = ""
		Me.GroupPanel4.TransparentBackground = False
		'
		'rdDeleteOR
		'
		Me.rdDeleteOR.DataIdent = "figure2Type"
		Me.rdDeleteOR.DataType = FZ_CustomControl.DATATYPE.Momentary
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
		Me.rdDeleteNOT.DataType = FZ_CustomControl.DATATYPE.Momentary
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
		Me.btnMaskUndo.ButtonStyle = FZ_CustomControl.ButtonStyle.Flat
		Me.btnMaskUndo.DataIdent = "maskUndo"
		Me.btnMaskUndo.DataType = FZ_CustomControl.DATATYPE.Momentary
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
		Me.btnMaskEdit.ButtonStyle = FZ_CustomControl.ButtonStyle.Flat
		Me.btnMaskEdit.DataIdent = "figure2"
		Me.btnMaskEdit.DataType = FZ_CustomControl.DATATYPE.Momentary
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
		Me.lblStaticErrorMes.BackColor = System.Drawing.SystemColors.Control
		Me.lblStaticErrorMes.DataIdent = ""
		Me.lblStaticErrorMes.DataType = FZ_CustomControl.DATATYPE.TF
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
		Me.vscStaticImageNum.AdjustMode = FZ_CustomControl.ARRAYSTYLE.VALUE
		Me.vscStaticImageNum.BackColor = System.Drawing.SystemColors.Control
		Me.vscStaticImageNum.DataIdent = "StaticImageNo"
		Me.vscStaticImageNum.DataType = FZ_CustomControl.DATATYPE.Momentary
		Me.vscStaticImageNum.DecimalDigits = 0
		Me.vscStaticImageNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.vscStaticImageNum.Interval = 100
		Me.vscStaticImageNum.Location = New System.Drawing.Point(184, 49)
		Me.vscStaticImageNum.MaxValue = 20.0R
		Me.vscStaticImageNum.MinValue = 0.0R
		Me.vscStaticImageNum.Name = "vscStaticImageNum"
		Me.vscStaticImageNum.PushChange = 1.0R
		Me.vscStaticImageNum.PushMargin = CType(500, Short)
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
		Me.lblStaticUnitNo.BackColor = System.Drawing.SystemColors.Control
		Me.lblStaticUnitNo.DataIdent = ""
		Me.lblStaticUnitNo.DataType = FZ_CustomControl.DATATYPE.TF
		Me.lblStaticUnitNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblStaticUnitNo.Location = New System.Drawing.Point(12, 17)
		Me.lblStaticUnitNo.Name = "lblStaticUnitNo"
		Me.lblStaticUnitNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblStaticUnitNo.RefreshWindow = Nothing
		Me.lblStaticUnitNo.Size = New System.Drawing.Size(120, 20)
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
		Me.ucbStaticMaskUnit.DataType = FZ_CustomControl.DATATYPE.[Single]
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
		Me.lalStaticImgNo.BackColor = System.Drawing.SystemColors.Control
		Me.lalStaticImgNo.DataIdent = ""
		Me.lalStaticImgNo.DataType = FZ_CustomControl.DATATYPE.TF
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
		Me.rdImgMask.DataType = FZ_CustomControl.DATATYPE.[Single]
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
		Me.rdAnyMask.DataType = FZ_CustomControl.DATATYPE.[Single]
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
		Me.grpMask.TabIndex = 48
		Me.grpMask.TextIdent = ""
		Me.grpMask.TitleColor = System.Drawing.Color.Black
		Me.grpMask.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.grpMask.TitleText = "　　マスク設定"
		Me.grpMask.TransparentBackground = False
		'
		'chkMaskSet
		'
		Me.chkMaskSet.DataIdent = "isMask"
		Me.chkMaskSet.DataType = FZ_CustomControl.DATATYPE.[Single]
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
		Me.rdStaticMask.DataType = FZ_CustomControl.DATATYPE.[Single]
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
		Me.rdDynamicMask.DataType = FZ_CustomControl.DATATYPE.[Single]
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
		Me.grpDynMask.TabIndex = 49
		Me.grpDynMask.TextIdent = ""
		Me.grpDynMask.TitleColor = System.Drawing.Color.Black
		Me.grpDynMask.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.grpDynMask.TitleText = "ユニット参照"
		Me.grpDynMask.TransparentBackground = False
		'
		'lblDynErrorMes
		'
		Me.lblDynErrorMes.BackColor = System.Drawing.SystemColors.Control
		Me.lblDynErrorMes.DataIdent = ""
		Me.lblDynErrorMes.DataType = FZ_CustomControl.DATATYPE.TF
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
		Me.vscDynImageNum.AdjustMode = FZ_CustomControl.ARRAYSTYLE.VALUE
		Me.vscDynImageNum.BackColor = System.Drawing.SystemColors.Control
		Me.vscDynImageNum.DataIdent = "dynImageNo"
		Me.vscDynImageNum.DataType = FZ_CustomControl.DATATYPE.Momentary
		Me.vscDynImageNum.DecimalDigits = 0
		Me.vscDynImageNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.vscDynImageNum.Interval = 100
		Me.vscDynImageNum.Location = New System.Drawing.Point(189, 55)
		Me.vscDynImageNum.MaxValue = 20.0R
		Me.vscDynImageNum.MinValue = 0.0R
		Me.vscDynImageNum.Name = "vscDynImageNum"
		Me.vscDynImageNum.PushChange = 1.0R
		Me.vscDynImageNum.PushMargin = CType(500, Short)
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
		Me.lblDynUnitNo.BackColor = System.Drawing.SystemColors.Control
		Me.lblDynUnitNo.DataIdent = ""
		Me.lblDynUnitNo.DataType = FZ_CustomControl.DATATYPE.TF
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
		Me.lalDynImgNo.BackColor = System.Drawing.SystemColors.Control
		Me.lalDynImgNo.DataIdent = ""
		Me.lalDynImgNo.DataType = FZ_CustomControl.DATATYPE.TF
		Me.lalDynImgNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lalDynImgNo.Location = New System.Drawing.Point(12, 61)
		Me.lalDynImgNo.Name = "lalDynImgNo"
		Me.lalDynImgNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lalDynImgNo.RefreshWindow = Nothing
		Me.lalDynImgNo.Size = New System.Drawing.Size(140, 20)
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
		Me.ucbDynMaskUnit.DataIdent = "dynUnitNo"
		Me.ucbDynMaskUnit.DataType = FZ_CustomControl.DATATYPE.[Single]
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
		Me.colorsetMaskMake.BackColor = System.Drawing.SystemColors.Control
		Me.colorsetMaskMake.ColorRangeSupport = True
		Me.colorsetMaskMake.CompactMode = False
		Me.colorsetMaskMake.DataIdent = ""
		Me.colorsetMaskMake.DataIdent_B = ""
		Me.colorsetMaskMake.DataIdent_G = ""
		Me.colorsetMaskMake.DataIdent_GB = ""
		Me.colorsetMaskMake.DataIdent_GG = ""
		Me.colorsetMaskMake.DataIdent_GR = ""
		Me.colorsetMaskMake.DataIdent_R = ""
		Me.colorsetMaskMake.DataType = FZ_CustomControl.DATATYPE.TF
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
		Me.colorsetMaskMake.TabIndex = 36
		Me.colorsetMaskMake.Text = "ColorSetControl1"
		Me.colorsetMaskMake.TextIdent = ""
		Me.colorsetMaskMake.TransparentBackground = True
		Me.colorsetMaskMake.UnitNo = -1
		'
		'tabParam
		'
		Me.tabParam.Controls.Add(Me.grpDisplay)
		Me.tabParam.Controls.Add(Me.grpMeasParam)
		Me.tabParam.Controls.Add(Me.lblMeasAreaCaution)
		Me.tabParam.Controls.Add(Me.pnlDefect)
		Me.tabParam.Location = New System.Drawing.Point(4, 23)
		Me.tabParam.Name = "tabParam"
		Me.tabParam.Size = New System.Drawing.Size(1016, 701)
		Me.tabParam.TabIndex = 2
		Me.tabParam.Text = "計測パラメータ"
		'
		'grpDisplay
		'
		Me.grpDisplay.Controls.Add(Me.grpDispRegion)
		Me.grpDisplay.Controls.Add(Me.chkDispElement)
		Me.grpDisplay.Controls.Add(Me.chkDispProfile)
		Me.grpDisplay.FrameColor = System.Drawing.Color.RoyalBlue
		Me.grpDisplay.FrameWidth = 2
		Me.grpDisplay.Location = New System.Drawing.Point(712, 528)
		Me.grpDisplay.Name = "grpDisplay"
		Me.grpDisplay.Size = New System.Drawing.Size(250, 144)
		Me.grpDisplay.TabIndex = 0
		Me.grpDisplay.TextIdent = "DisplaySetting"
		Me.grpDisplay.TitleColor = System.Drawing.Color.Black
		Me.grpDisplay.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.grpDisplay.TitleText = "表示設定"
		Me.grpDisplay.TransparentBackground = True
		'
		'grpDispRegion
		'
		Me.grpDispRegion.Controls.Add(Me.rdoDispRegionLow)
		Me.grpDispRegion.Controls.Add(Me.chkDispRegion)
		Me.grpDispRegion.Controls.Add(Me.rdoDispRegionHigh)
		Me.grpDispRegion.FrameColor = System.Drawing.SystemColors.Control
		Me.grpDispRegion.FrameWidth = 0
		Me.grpDispRegion.Location = New System.Drawing.Point(8, 64)
		Me.grpDispRegion.Name = "grpDispRegion"
		Me.grpDispRegion.Size = New System.Drawing.Size(235, 76)
		Me.grpDispRegion.TabIndex = 0
		Me.grpDispRegion.TextIdent = ""
		Me.grpDispRegion.TitleColor = System.Drawing.SystemColors.Control
		Me.grpDispRegion.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.grpDispRegion.TitleText = ""
		Me.grpDispRegion.TransparentBackground = True
		'
		'rdoDispRegionLow
		'
		Me.rdoDispRegionLow.DataIdent = "dispDefectKind"
		Me.rdoDispRegionLow.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.rdoDispRegionLow.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.rdoDispRegionLow.Location = New System.Drawing.Point(17, 51)
		Me.rdoDispRegionLow.Name = "rdoDispRegionLow"
		Me.rdoDispRegionLow.RefreshWindow = Me.imgMain
		Me.rdoDispRegionLow.Size = New System.Drawing.Size(209, 21)
		Me.rdoDispRegionLow.TabIndex = 61
		Me.rdoDispRegionLow.Text = "下限以上（模様表示）"
		Me.rdoDispRegionLow.TextIdent = "DispLower"
		Me.rdoDispRegionLow.TransparentBackground = True
		Me.rdoDispRegionLow.UnitNo = -1
		Me.rdoDispRegionLow.Value = 1
		'
		'chkDispRegion
		'
		Me.chkDispRegion.DataIdent = "dispRegion"
		Me.chkDispRegion.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.chkDispRegion.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.chkDispRegion.Location = New System.Drawing.Point(3, 3)
		Me.chkDispRegion.Name = "chkDispRegion"
		Me.chkDispRegion.RefreshWindow = Me.imgMain
		Me.chkDispRegion.Size = New System.Drawing.Size(166, 22)
		Me.chkDispRegion.TabIndex = 16
		Me.chkDispRegion.Text = "欠陥領域表示"
		Me.chkDispRegion.TextIdent = "DispRegion"
		Me.chkDispRegion.UnitNo = -1
		Me.chkDispRegion.ValueOff = 0
		Me.chkDispRegion.ValueOn = 1
		'
		'rdoDispRegionHigh
		'
		Me.rdoDispRegionHigh.DataIdent = "dispDefectKind"
		Me.rdoDispRegionHigh.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.rdoDispRegionHigh.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.rdoDispRegionHigh.Location = New System.Drawing.Point(17, 24)
		Me.rdoDispRegionHigh.Name = "rdoDispRegionHigh"
		Me.rdoDispRegionHigh.RefreshWindow = Me.imgMain
		Me.rdoDispRegionHigh.Size = New System.Drawing.Size(209, 21)
		Me.rdoDispRegionHigh.TabIndex = 60
		Me.rdoDispRegionHigh.Text = "上限以上（欠陥表示）"
		Me.rdoDispRegionHigh.TextIdent = "DispUpper"
		Me.rdoDispRegionHigh.TransparentBackground = True
		Me.rdoDispRegionHigh.UnitNo = -1
		Me.rdoDispRegionHigh.Value = 0
		'
		'chkDispElement
		'
		Me.chkDispElement.DataIdent = "dispElement"
		Me.chkDispElement.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.chkDispElement.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.chkDispElement.Location = New System.Drawing.Point(8, 44)
		Me.chkDispElement.Name = "chkDispElement"
		Me.chkDispElement.RefreshWindow = Me.imgMain
		Me.chkDispElement.Size = New System.Drawing.Size(166, 22)
		Me.chkDispElement.TabIndex = 15
		Me.chkDispElement.Text = "比較エレメント表示"
		Me.chkDispElement.TextIdent = "DispElement"
		Me.chkDispElement.UnitNo = -1
		Me.chkDispElement.ValueOff = 0
		Me.chkDispElement.ValueOn = 1
		'
		'chkDispProfile
		'
		Me.chkDispProfile.Checked = True
		Me.chkDispProfile.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkDispProfile.DataIdent = "dispProfile"
		Me.chkDispProfile.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.chkDispProfile.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.chkDispProfile.Location = New System.Drawing.Point(8, 20)
		Me.chkDispProfile.Name = "chkDispProfile"
		Me.chkDispProfile.RefreshWindow = Me.imgMain
		Me.chkDispProfile.Size = New System.Drawing.Size(149, 22)
		Me.chkDispProfile.TabIndex = 14
		Me.chkDispProfile.Text = "プロファイル表示"
		Me.chkDispProfile.TextIdent = "DispProfile"
		Me.chkDispProfile.UnitNo = -1
		Me.chkDispProfile.ValueOff = 0
		Me.chkDispProfile.ValueOn = 1
		'
		'grpMeasParam
		'
		Me.grpMeasParam.Controls.Add(Me.cmbColor)
		Me.grpMeasParam.Controls.Add(Me.lblcolor)
		Me.grpMeasParam.Controls.Add(Me.sldAreaJudge)
		Me.grpMeasParam.Controls.Add(Me.chkMeasArea)
		Me.grpMeasParam.FrameColor = System.Drawing.Color.RoyalBlue
		Me.grpMeasParam.FrameWidth = 2
		Me.grpMeasParam.Location = New System.Drawing.Point(13, 274)
		Me.grpMeasParam.Name = "grpMeasParam"
		Me.grpMeasParam.Size = New System.Drawing.Size(351, 163)
		Me.grpMeasParam.TabIndex = 1
		Me.grpMeasParam.TextIdent = "pnlMeas"
		Me.grpMeasParam.TitleColor = System.Drawing.Color.Black
		Me.grpMeasParam.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.grpMeasParam.TitleText = "計測パラメータ"
		Me.grpMeasParam.TransparentBackground = True
		'
		'cmbColor
		'
		Me.cmbColor.DataIdent = "color"
		Me.cmbColor.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.cmbColor.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.cmbColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.cmbColor.Items.AddRange(New Object() {"##rbcolor0", "##rbcolor1", "##rbcolor2"})
		Me.cmbColor.Location = New System.Drawing.Point(156, 29)
		Me.cmbColor.Name = "cmbColor"
		Me.cmbColor.RefreshWindow = Me.imgMain
		Me.cmbColor.Size = New System.Drawing.Size(178, 21)
		Me.cmbColor.TabIndex = 32
		Me.cmbColor.UnitNo = -1
		'
		'lblcolor
		'
		Me.lblcolor.BackColor = System.Drawing.SystemColors.Control
		Me.lblcolor.DataIdent = ""
		Me.lblcolor.DataType = FZ_CustomControl.DATATYPE.TF
		Me.lblcolor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblcolor.Location = New System.Drawing.Point(12, 29)
		Me.lblcolor.Name = "lblcolor"
		Me.lblcolor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblcolor.RefreshWindow = Nothing
		Me.lblcolor.Size = New System.Drawing.Size(140, 20)
		Me.lblcolor.StopChangeEvent = True
		Me.lblcolor.TabIndex = 31
		Me.lblcolor.Text = "検出対象色:"
		Me.lblcolor.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblcolor.TextIdent = "lblcolor"
		Me.lblcolor.TransparentBackground = True
		Me.lblcolor.UnitNo = -1
		'
		'sldAreaJudge
		'
		Me.sldAreaJudge.BackColor = System.Drawing.SystemColors.Control
		Me.sldAreaJudge.DataIdent = "areaJudge"
		Me.sldAreaJudge.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.sldAreaJudge.DecimalDigits = 0
		Me.sldAreaJudge.Interval = 10
		Me.sldAreaJudge.LargeChange = 5.0R
		Me.sldAreaJudge.Location = New System.Drawing.Point(31, 79)
		Me.sldAreaJudge.MaxValue = 999.0R
		Me.sldAreaJudge.Measurement = 0.0R
		Me.sldAreaJudge.MinValue = 0.0R
		Me.sldAreaJudge.Name = "sldAreaJudge"
		Me.sldAreaJudge.PushMargin = CType(500, Short)
		Me.sldAreaJudge.RefreshWindow = Me.imgMain
		Me.sldAreaJudge.Size = New System.Drawing.Size(310, 70)
		Me.sldAreaJudge.SliderStyle = FZ_CustomControl.ARRAYSTYLE.ARRAY
		Me.sldAreaJudge.SmallChange = 1.0R
		Me.sldAreaJudge.StopChangeEvent = True
		Me.sldAreaJudge.TabIndex = 14
		Me.sldAreaJudge.TabStop = False
		Me.sldAreaJudge.Text = "SliderSet1"
		Me.sldAreaJudge.TextIdent = "JudgeArea"
		Me.sldAreaJudge.TickFrequency = 100.0R
		Me.sldAreaJudge.TickStyle = System.Windows.Forms.TickStyle.BottomRight
		Me.sldAreaJudge.Title = "面積判定欠陥度："
		Me.sldAreaJudge.TrackBarOnly = False
		Me.sldAreaJudge.TransparentBackground = True
		Me.sldAreaJudge.UnitNo = -1
		'
		'chkMeasArea
		'
		Me.chkMeasArea.DataIdent = "measArea"
		Me.chkMeasArea.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.chkMeasArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.chkMeasArea.Location = New System.Drawing.Point(12, 55)
		Me.chkMeasArea.Name = "chkMeasArea"
		Me.chkMeasArea.RefreshWindow = Me.imgMain
		Me.chkMeasArea.Size = New System.Drawing.Size(190, 22)
		Me.chkMeasArea.TabIndex = 9
		Me.chkMeasArea.Text = "面積計測"
		Me.chkMeasArea.TextIdent = "MeasureArea"
		Me.chkMeasArea.UnitNo = -1
		Me.chkMeasArea.ValueOff = 0
		Me.chkMeasArea.ValueOn = 1
		'
		'lblMeasAreaCaution
		'
		Me.lblMeasAreaCaution.BackColor = System.Drawing.SystemColors.Control
		Me.lblMeasAreaCaution.DataIdent = ""
		Me.lblMeasAreaCaution.DataType = FZ_CustomControl.DATATYPE.TF
		Me.lblMeasAreaCaution.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblMeasAreaCaution.ForeColor = System.Drawing.Color.Black
		Me.lblMeasAreaCaution.Location = New System.Drawing.Point(13, 443)
		Me.lblMeasAreaCaution.Name = "lblMeasAreaCaution"
		Me.lblMeasAreaCaution.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblMeasAreaCaution.RefreshWindow = Nothing
		Me.lblMeasAreaCaution.Size = New System.Drawing.Size(354, 20)
		Me.lblMeasAreaCaution.StopChangeEvent = True
		Me.lblMeasAreaCaution.TabIndex = 17
		Me.lblMeasAreaCaution.Text = "面積計測は領域検査モードのとき設定可能です。"
		Me.lblMeasAreaCaution.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lblMeasAreaCaution.TextIdent = "MeasAreaCaution"
		Me.lblMeasAreaCaution.TransparentBackground = True
		Me.lblMeasAreaCaution.UnitNo = -1
		'
		'pnlDefect
		'
		Me.pnlDefect.Controls.Add(Me.cbdirection8)
		Me.pnlDefect.Controls.Add(Me.cbdirectionY)
		Me.pnlDefect.Controls.Add(Me.cbdirectionX)
		Me.pnlDefect.Controls.Add(Me.lbldirection)
		Me.pnlDefect.Controls.Add(Me.vsyCompPitch)
		Me.pnlDefect.Controls.Add(Me.lblyCompPitch)
		Me.pnlDefect.Controls.Add(Me.vsxCompPitch)
		Me.pnlDefect.Controls.Add(Me.lblxCompPitch)
		Me.pnlDefect.Controls.Add(Me.vsyElmPitch)
		Me.pnlDefect.Controls.Add(Me.lblyElmPitch)
		Me.pnlDefect.Controls.Add(Me.vsxElmPitch)
		Me.pnlDefect.Controls.Add(Me.lblxElmPitch)
		Me.pnlDefect.Controls.Add(Me.vsyElmSize)
		Me.pnlDefect.Controls.Add(Me.lblyElmSize)
		Me.pnlDefect.Controls.Add(Me.vsxElmSize)
		Me.pnlDefect.Controls.Add(Me.lblxElmSize)
		Me.pnlDefect.FrameColor = System.Drawing.Color.RoyalBlue
		Me.pnlDefect.FrameWidth = 2
		Me.pnlDefect.Location = New System.Drawing.Point(13, 15)
		Me.pnlDefect.Name = "pnlDefect"
		Me.pnlDefect.Size = New System.Drawing.Size(351, 253)
		Me.pnlDefect.TabIndex = 18
		Me.pnlDefect.TextIdent = "pnlDefect"
		Me.pnlDefect.TitleColor = System.Drawing.Color.Black
		Me.pnlDefect.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.pnlDefect.TitleText = "検出パラメータ"
		Me.pnlDefect.TransparentBackground = True
		'
		'cbdirection8
		'
		Me.cbdirection8.DataIdent = "direction8"
		Me.cbdirection8.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.cbdirection8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.cbdirection8.Location = New System.Drawing.Point(180, 226)
		Me.cbdirection8.Name = "cbdirection8"
		Me.cbdirection8.RefreshWindow = Nothing
		Me.cbdirection8.Size = New System.Drawing.Size(124, 22)
		Me.cbdirection8.TabIndex = 16
		Me.cbdirection8.Text = "斜め方向"
		Me.cbdirection8.TextIdent = "cbdirection8"
		Me.cbdirection8.UnitNo = -1
		Me.cbdirection8.ValueOff = 0
		Me.cbdirection8.ValueOn = 1
		'
		'cbdirectionY
		'
		Me.cbdirectionY.DataIdent = "directionY"
		Me.cbdirectionY.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.cbdirectionY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.cbdirectionY.Location = New System.Drawing.Point(180, 204)
		Me.cbdirectionY.Name = "cbdirectionY"
		Me.cbdirectionY.RefreshWindow = Nothing
		Me.cbdirectionY.Size = New System.Drawing.Size(154, 22)
		Me.cbdirectionY.TabIndex = 15
		Me.cbdirectionY.Text = "Y方向（半径方向）"
		Me.cbdirectionY.TextIdent = "cbdirectionY"
		Me.cbdirectionY.UnitNo = -1
		Me.cbdirectionY.ValueOff = 0
		Me.cbdirectionY.ValueOn = 1
		'
		'cbdirectionX
		'
		Me.cbdirectionX.DataIdent = "directionX"
		Me.cbdirectionX.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.cbdirectionX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.cbdirectionX.Location = New System.Drawing.Point(180, 182)
		Me.cbdirectionX.Name = "cbdirectionX"
		Me.cbdirectionX.RefreshWindow = Nothing
		Me.cbdirectionX.Size = New System.Drawing.Size(154, 22)
		Me.cbdirectionX.TabIndex = 14
		Me.cbdirectionX.Text = "X方向（円周方向）"
		Me.cbdirectionX.TextIdent = "cbdirectionX"
		Me.cbdirectionX.UnitNo = -1
		Me.cbdirectionX.ValueOff = 0
		Me.cbdirectionX.ValueOn = 1
		'
		'lbldirection
		'
		Me.lbldirection.BackColor = System.Drawing.SystemColors.Control
		Me.lbldirection.DataIdent = ""
		Me.lbldirection.DataType = FZ_CustomControl.DATATYPE.TF
		Me.lbldirection.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lbldirection.Location = New System.Drawing.Point(12, 177)
		Me.lbldirection.Name = "lbldirection"
		Me.lbldirection.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lbldirection.RefreshWindow = Nothing
		Me.lbldirection.Size = New System.Drawing.Size(162, 20)
		Me.lbldirection.StopChangeEvent = True
		Me.lbldirection.TabIndex = 12
		Me.lbldirection.Text = "欠陥検出方向:"
		Me.lbldirection.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lbldirection.TextIdent = "lbldirection"
		Me.lbldirection.TransparentBackground = True
		Me.lbldirection.UnitNo = -1
		'
		'vsyCompPitch
		'
		Me.vsyCompPitch.AdjustMode = FZ_CustomControl.ARRAYSTYLE.VALUE
		Me.vsyCompPitch.BackColor = System.Drawing.SystemColors.Control
		Me.vsyCompPitch.DataIdent = "yCompPitch"
		Me.vsyCompPitch.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.vsyCompPitch.DecimalDigits = 0
		Me.vsyCompPitch.Interval = 100
		Me.vsyCompPitch.Location = New System.Drawing.Point(188, 151)
		Me.vsyCompPitch.MaxValue = 32.0R
		Me.vsyCompPitch.MinValue = 1.0R
		Me.vsyCompPitch.Name = "vsyCompPitch"
		Me.vsyCompPitch.PushChange = 1.0R
		Me.vsyCompPitch.PushMargin = CType(500, Short)
		Me.vsyCompPitch.RefreshWindow = Nothing
		Me.vsyCompPitch.Size = New System.Drawing.Size(149, 25)
		Me.vsyCompPitch.StopChangeEvent = True
		Me.vsyCompPitch.TabIndex = 11
		Me.vsyCompPitch.Text = "ValueSetControl1"
		Me.vsyCompPitch.TextIdent = ""
		Me.vsyCompPitch.TransparentBackground = True
		Me.vsyCompPitch.UnitNo = -1
		Me.vsyCompPitch.Value = 1.0R
		'
		'lblyCompPitch
		'
		Me.lblyCompPitch.BackColor = System.Drawing.SystemColors.Control
		Me.lblyCompPitch.DataIdent = ""
		Me.lblyCompPitch.DataType = FZ_CustomControl.DATATYPE.TF
		Me.lblyCompPitch.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblyCompPitch.Location = New System.Drawing.Point(12, 151)
		Me.lblyCompPitch.Name = "lblyCompPitch"
		Me.lblyCompPitch.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblyCompPitch.RefreshWindow = Nothing
		Me.lblyCompPitch.Size = New System.Drawing.Size(162, 20)
		Me.lblyCompPitch.StopChangeEvent = True
		Me.lblyCompPitch.TabIndex = 10
		Me.lblyCompPitch.Text = "比較間隔Y:"
		Me.lblyCompPitch.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblyCompPitch.TextIdent = "lblyCompPitch"
		Me.lblyCompPitch.TransparentBackground = True
		Me.lblyCompPitch.UnitNo = -1
		'
		'vsxCompPitch
		'
		Me.vsxCompPitch.AdjustMode = FZ_CustomControl.ARRAYSTYLE.VALUE
		Me.vsxCompPitch.BackColor = System.Drawing.SystemColors.Control
		Me.vsxCompPitch.DataIdent = "xCompPitch"
		Me.vsxCompPitch.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.vsxCompPitch.DecimalDigits = 0
		Me.vsxCompPitch.Interval = 100
		Me.vsxCompPitch.Location = New System.Drawing.Point(188, 125)
		Me.vsxCompPitch.MaxValue = 32.0R
		Me.vsxCompPitch.MinValue = 1.0R
		Me.vsxCompPitch.Name = "vsxCompPitch"
		Me.vsxCompPitch.PushChange = 1.0R
		Me.vsxCompPitch.PushMargin = CType(500, Short)
		Me.vsxCompPitch.RefreshWindow = Nothing
		Me.vsxCompPitch.Size = New System.Drawing.Size(149, 25)
		Me.vsxCompPitch.StopChangeEvent = True
		Me.vsxCompPitch.TabIndex = 9
		Me.vsxCompPitch.Text = "ValueSetControl1"
		Me.vsxCompPitch.TextIdent = ""
		Me.vsxCompPitch.TransparentBackground = True
		Me.vsxCompPitch.UnitNo = -1
		Me.vsxCompPitch.Value = 1.0R
		'
		'lblxCompPitch
		'
		Me.lblxCompPitch.BackColor = System.Drawing.SystemColors.Control
		Me.lblxCompPitch.DataIdent = ""
		Me.lblxCompPitch.DataType = FZ_CustomControl.DATATYPE.TF
		Me.lblxCompPitch.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblxCompPitch.Location = New System.Drawing.Point(12, 125)
		Me.lblxCompPitch.Name = "lblxCompPitch"
		Me.lblxCompPitch.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblxCompPitch.RefreshWindow = Nothing
		Me.lblxCompPitch.Size = New System.Drawing.Size(162, 20)
		Me.lblxCompPitch.StopChangeEvent = True
		Me.lblxCompPitch.TabIndex = 8
		Me.lblxCompPitch.Text = "比較間隔X:"
		Me.lblxCompPitch.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblxCompPitch.TextIdent = "lblxCompPitch"
		Me.lblxCompPitch.TransparentBackground = True
		Me.lblxCompPitch.UnitNo = -1
		'
		'vsyElmPitch
		'
		Me.vsyElmPitch.AdjustMode = FZ_CustomControl.ARRAYSTYLE.VALUE
		Me.vsyElmPitch.BackColor = System.Drawing.SystemColors.Control
		Me.vsyElmPitch.DataIdent = "yElmPitch"
		Me.vsyElmPitch.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.vsyElmPitch.DecimalDigits = 0
		Me.vsyElmPitch.Interval = 100
		Me.vsyElmPitch.Location = New System.Drawing.Point(188, 99)
		Me.vsyElmPitch.MaxValue = 64.0R
		Me.vsyElmPitch.MinValue = 1.0R
		Me.vsyElmPitch.Name = "vsyElmPitch"
		Me.vsyElmPitch.PushChange = 1.0R
		Me.vsyElmPitch.PushMargin = CType(500, Short)
		Me.vsyElmPitch.RefreshWindow = Nothing
		Me.vsyElmPitch.Size = New System.Drawing.Size(149, 25)
		Me.vsyElmPitch.StopChangeEvent = True
		Me.vsyElmPitch.TabIndex = 7
		Me.vsyElmPitch.Text = "ValueSetControl1"
		Me.vsyElmPitch.TextIdent = ""
		Me.vsyElmPitch.TransparentBackground = True
		Me.vsyElmPitch.UnitNo = -1
		Me.vsyElmPitch.Value = 1.0R
		'
		'lblyElmPitch
		'
		Me.lblyElmPitch.BackColor = System.Drawing.SystemColors.Control
		Me.lblyElmPitch.DataIdent = ""
		Me.lblyElmPitch.DataType = FZ_CustomControl.DATATYPE.TF
		Me.lblyElmPitch.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblyElmPitch.Location = New System.Drawing.Point(12, 99)
		Me.lblyElmPitch.Name = "lblyElmPitch"
		Me.lblyElmPitch.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblyElmPitch.RefreshWindow = Nothing
		Me.lblyElmPitch.Size = New System.Drawing.Size(162, 20)
		Me.lblyElmPitch.StopChangeEvent = True
		Me.lblyElmPitch.TabIndex = 6
		Me.lblyElmPitch.Text = "エレメント作成間隔Y:"
		Me.lblyElmPitch.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblyElmPitch.TextIdent = "lblyElmPitch"
		Me.lblyElmPitch.TransparentBackground = True
		Me.lblyElmPitch.UnitNo = -1
		'
		'vsxElmPitch
		'
		Me.vsxElmPitch.AdjustMode = FZ_CustomControl.ARRAYSTYLE.VALUE
		Me.vsxElmPitch.BackColor = System.Drawing.SystemColors.Control
		Me.vsxElmPitch.DataIdent = "xElmPitch"
		Me.vsxElmPitch.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.vsxElmPitch.DecimalDigits = 0
		Me.vsxElmPitch.Interval = 100
		Me.vsxElmPitch.Location = New System.Drawing.Point(188, 73)
		Me.vsxElmPitch.MaxValue = 64.0R
		Me.vsxElmPitch.MinValue = 1.0R
		Me.vsxElmPitch.Name = "vsxElmPitch"
		Me.vsxElmPitch.PushChange = 1.0R
		Me.vsxElmPitch.PushMargin = CType(500, Short)
		Me.vsxElmPitch.RefreshWindow = Nothing
		Me.vsxElmPitch.Size = New System.Drawing.Size(149, 25)
		Me.vsxElmPitch.StopChangeEvent = True
		Me.vsxElmPitch.TabIndex = 5
		Me.vsxElmPitch.Text = "ValueSetControl1"
		Me.vsxElmPitch.TextIdent = ""
		Me.vsxElmPitch.TransparentBackground = True
		Me.vsxElmPitch.UnitNo = -1
		Me.vsxElmPitch.Value = 1.0R
		'
		'lblxElmPitch
		'
		Me.lblxElmPitch.BackColor = System.Drawing.SystemColors.Control
		Me.lblxElmPitch.DataIdent = ""
		Me.lblxElmPitch.DataType = FZ_CustomControl.DATATYPE.TF
		Me.lblxElmPitch.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblxElmPitch.Location = New System.Drawing.Point(12, 73)
		Me.lblxElmPitch.Name = "lblxElmPitch"
		Me.lblxElmPitch.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblxElmPitch.RefreshWindow = Nothing
		Me.lblxElmPitch.Size = New System.Drawing.Size(162, 20)
		Me.lblxElmPitch.StopChangeEvent = True
		Me.lblxElmPitch.TabIndex = 4
		Me.lblxElmPitch.Text = "エレメント作成間隔X:"
		Me.lblxElmPitch.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblxElmPitch.TextIdent = "lblxElmPitch"
		Me.lblxElmPitch.TransparentBackground = True
		Me.lblxElmPitch.UnitNo = -1
		'
		'vsyElmSize
		'
		Me.vsyElmSize.AdjustMode = FZ_CustomControl.ARRAYSTYLE.VALUE
		Me.vsyElmSize.BackColor = System.Drawing.SystemColors.Control
		Me.vsyElmSize.DataIdent = "yElmSize"
		Me.vsyElmSize.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.vsyElmSize.DecimalDigits = 0
		Me.vsyElmSize.Interval = 100
		Me.vsyElmSize.Location = New System.Drawing.Point(188, 47)
		Me.vsyElmSize.MaxValue = 64.0R
		Me.vsyElmSize.MinValue = 4.0R
		Me.vsyElmSize.Name = "vsyElmSize"
		Me.vsyElmSize.PushChange = 1.0R
		Me.vsyElmSize.PushMargin = CType(500, Short)
		Me.vsyElmSize.RefreshWindow = Nothing
		Me.vsyElmSize.Size = New System.Drawing.Size(149, 25)
		Me.vsyElmSize.StopChangeEvent = True
		Me.vsyElmSize.TabIndex = 3
		Me.vsyElmSize.Text = "ValueSetControl1"
		Me.vsyElmSize.TextIdent = ""
		Me.vsyElmSize.TransparentBackground = True
		Me.vsyElmSize.UnitNo = -1
		Me.vsyElmSize.Value = 4.0R
		'
		'lblyElmSize
		'
		Me.lblyElmSize.BackColor = System.Drawing.SystemColors.Control
		Me.lblyElmSize.DataIdent = ""
		Me.lblyElmSize.DataType = FZ_CustomControl.DATATYPE.TF
		Me.lblyElmSize.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblyElmSize.Location = New System.Drawing.Point(12, 47)
		Me.lblyElmSize.Name = "lblyElmSize"
		Me.lblyElmSize.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblyElmSize.RefreshWindow = Nothing
		Me.lblyElmSize.Size = New System.Drawing.Size(162, 20)
		Me.lblyElmSize.StopChangeEvent = True
		Me.lblyElmSize.TabIndex = 2
		Me.lblyElmSize.Text = "エレメントサイズY:"
		Me.lblyElmSize.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblyElmSize.TextIdent = "lblyElmSize"
		Me.lblyElmSize.TransparentBackground = True
		Me.lblyElmSize.UnitNo = -1
		'
		'vsxElmSize
		'
		Me.vsxElmSize.AdjustMode = FZ_CustomControl.ARRAYSTYLE.VALUE
		Me.vsxElmSize.BackColor = System.Drawing.SystemColors.Control
		Me.vsxElmSize.DataIdent = "xElmSize"
		Me.vsxElmSize.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.vsxElmSize.DecimalDigits = 0
		Me.vsxElmSize.Interval = 100
		Me.vsxElmSize.Location = New System.Drawing.Point(188, 21)
		Me.vsxElmSize.MaxValue = 64.0R
		Me.vsxElmSize.MinValue = 4.0R
		Me.vsxElmSize.Name = "vsxElmSize"
		Me.vsxElmSize.PushChange = 1.0R
		Me.vsxElmSize.PushMargin = CType(500, Short)
		Me.vsxElmSize.RefreshWindow = Nothing
		Me.vsxElmSize.Size = New System.Drawing.Size(149, 25)
		Me.vsxElmSize.StopChangeEvent = True
		Me.vsxElmSize.TabIndex = 1
		Me.vsxElmSize.Text = "ValueSetControl1"
		Me.vsxElmSize.TextIdent = ""
		Me.vsxElmSize.TransparentBackground = True
		Me.vsxElmSize.UnitNo = -1
		Me.vsxElmSize.Value = 4.0R
		'
		'lblxElmSize
		'
		Me.lblxElmSize.BackColor = System.Drawing.SystemColors.Control
		Me.lblxElmSize.DataIdent = ""
		Me.lblxElmSize.DataType = FZ_CustomControl.DATATYPE.TF
		Me.lblxElmSize.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblxElmSize.Location = New System.Drawing.Point(12, 21)
		Me.lblxElmSize.Name = "lblxElmSize"
		Me.lblxElmSize.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblxElmSize.RefreshWindow = Nothing
		Me.lblxElmSize.Size = New System.Drawing.Size(162, 20)
		Me.lblxElmSize.StopChangeEvent = True
		Me.lblxElmSize.TabIndex = 0
		Me.lblxElmSize.Text = "エレメントサイズX:"
		Me.lblxElmSize.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblxElmSize.TextIdent = "lblxElmSize"
		Me.lblxElmSize.TransparentBackground = True
		Me.lblxElmSize.UnitNo = -1
		'
		'tabJudge
		'
		Me.tabJudge.Controls.Add(Me.lblMeassurement)
		Me.tabJudge.Controls.Add(Me.btnMease)
		Me.tabJudge.Controls.Add(Me.pnlJudge)
		Me.tabJudge.Location = New System.Drawing.Point(4, 23)
		Me.tabJudge.Name = "tabJudge"
		Me.tabJudge.Size = New System.Drawing.Size(1016, 701)
		Me.tabJudge.TabIndex = 3
		Me.tabJudge.Text = "判定条件"
		'
		'lblMeassurement
		'
		Me.lblMeassurement.DataIdent = ""
		Me.lblMeassurement.DataType = FZ_CustomControl.DATATYPE.TF
		Me.lblMeassurement.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblMeassurement.Location = New System.Drawing.Point(12, 8)
		Me.lblMeassurement.Name = "lblMeassurement"
		Me.lblMeassurement.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblMeassurement.RefreshWindow = Nothing
		Me.lblMeassurement.Size = New System.Drawing.Size(238, 23)
		Me.lblMeassurement.StopChangeEvent = True
		Me.lblMeassurement.TabIndex = 31
		Me.lblMeassurement.Text = "この処理項目をテスト計測する"
		Me.lblMeassurement.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblMeassurement.TextIdent = "MeasureMsg"
		Me.lblMeassurement.TransparentBackground = True
		Me.lblMeassurement.UnitNo = -1
		'
		'btnMease
		'
		Me.btnMease.BorderColor = System.Drawing.Color.Empty
		Me.btnMease.ButtonStyle = FZ_CustomControl.ButtonStyle.Flat
		Me.btnMease.DataIdent = "autoMeasure"
		Me.btnMease.DataType = FZ_CustomControl.DATATYPE.Momentary
		Me.btnMease.DropDownMenu = Nothing
		Me.btnMease.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.btnMease.Icon = Nothing
		Me.btnMease.IconDisabled = Nothing
		Me.btnMease.ImageDisabled = Nothing
		Me.btnMease.ImageEnabledOFF = Nothing
		Me.btnMease.ImageEnabledON = Nothing
		Me.btnMease.Location = New System.Drawing.Point(265, 5)
		Me.btnMease.Name = "btnMease"
		Me.btnMease.RefreshWindow = Nothing
		Me.btnMease.Size = New System.Drawing.Size(98, 26)
		Me.btnMease.StopChangeEvent = True
		Me.btnMease.TabIndex = 30
		Me.btnMease.Text = "計測"
		Me.btnMease.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btnMease.TextIdent = "Measure"
		Me.btnMease.TransparentBackground = False
		Me.btnMease.UnitNo = -1
		'
		'pnlJudge
		'
		Me.pnlJudge.Controls.Add(Me.LabelEx10)
		Me.pnlJudge.Controls.Add(Me.lblLowerAreaValue)
		Me.pnlJudge.Controls.Add(Me.limDefNumM)
		Me.pnlJudge.Controls.Add(Me.lblCondDefNum)
		Me.pnlJudge.Controls.Add(Me.lblDefNum)
		Me.pnlJudge.Controls.Add(Me.limNumJudgeM)
		Me.pnlJudge.Controls.Add(Me.limUpperAreaM)
		Me.pnlJudge.Controls.Add(Me.LabelEx9)
		Me.pnlJudge.Controls.Add(Me.lblCondDefValue)
		Me.pnlJudge.Controls.Add(Me.lblCondAreaValue)
		Me.pnlJudge.Controls.Add(Me.lblAreaJudge)
		Me.pnlJudge.FrameColor = System.Drawing.Color.RoyalBlue
		Me.pnlJudge.FrameWidth = 2
		Me.pnlJudge.Location = New System.Drawing.Point(12, 36)
		Me.pnlJudge.Name = "pnlJudge"
		Me.pnlJudge.Size = New System.Drawing.Size(354, 200)
		Me.pnlJudge.TabIndex = 32
		Me.pnlJudge.TextIdent = "pnlJudge"
		Me.pnlJudge.TitleColor = System.Drawing.Color.Black
		Me.pnlJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.pnlJudge.TitleText = "判定条件"
		Me.pnlJudge.TransparentBackground = False
		'
		'LabelEx10
		'
		Me.LabelEx10.DataIdent = ""
		Me.LabelEx10.DataType = FZ_CustomControl.DATATYPE.TF
		Me.LabelEx10.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.LabelEx10.Location = New System.Drawing.Point(205, 79)
		Me.LabelEx10.Name = "LabelEx10"
		Me.LabelEx10.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.LabelEx10.RefreshWindow = Nothing
		Me.LabelEx10.Size = New System.Drawing.Size(22, 20)
		Me.LabelEx10.StopChangeEvent = True
		Me.LabelEx10.TabIndex = 64
		Me.LabelEx10.Text = "-"
		Me.LabelEx10.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.LabelEx10.TextIdent = ""
		Me.LabelEx10.TransparentBackground = True
		Me.LabelEx10.UnitNo = -1
		'
		'lblLowerAreaValue
		'
		Me.lblLowerAreaValue.DataIdent = ""
		Me.lblLowerAreaValue.DataType = FZ_CustomControl.DATATYPE.TF
		Me.lblLowerAreaValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblLowerAreaValue.Location = New System.Drawing.Point(100, 79)
		Me.lblLowerAreaValue.Name = "lblLowerAreaValue"
		Me.lblLowerAreaValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblLowerAreaValue.RefreshWindow = Nothing
		Me.lblLowerAreaValue.Size = New System.Drawing.Size(105, 20)
		Me.lblLowerAreaValue.StopChangeEvent = True
		Me.lblLowerAreaValue.TabIndex = 63
		Me.lblLowerAreaValue.Text = "000000000.0000"
		Me.lblLowerAreaValue.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lblLowerAreaValue.TextIdent = ""
		Me.lblLowerAreaValue.TransparentBackground = True
		Me.lblLowerAreaValue.UnitNo = -1
		'
		'limDefNumM
		'
		Me.limDefNumM.ArrayMode = FZ_CustomControl.ARRAYSTYLE.VALUE
		Me.limDefNumM.DataIdent = ""
		Me.limDefNumM.DataIdentLow = "lowerNum"
		Me.limDefNumM.DataIdentUpp = "upperNum"
		Me.limDefNumM.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.limDefNumM.DecimalDigits = 0
		Me.limDefNumM.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.limDefNumM.Location = New System.Drawing.Point(67, 165)
		Me.limDefNumM.LowValue = 0.0R
		Me.limDefNumM.MaxValue = 2500.0R
		Me.limDefNumM.MinValue = 0.0R
		Me.limDefNumM.Name = "limDefNumM"
		Me.limDefNumM.RefreshWindow = Nothing
		Me.limDefNumM.Size = New System.Drawing.Size(274, 20)
		Me.limDefNumM.StopChangeEvent = True
		Me.limDefNumM.TabIndex = 62
		Me.limDefNumM.Text = "LimitBox1"
		Me.limDefNumM.TextIdent = ""
		Me.limDefNumM.TransparentBackground = True
		Me.limDefNumM.UnitNo = -1
		Me.limDefNumM.UppValue = 2500.0R
		'
		'lblCondDefNum
		'
		Me.lblCondDefNum.DataIdent = ""
		Me.lblCondDefNum.DataType = FZ_CustomControl.DATATYPE.TF
		Me.lblCondDefNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblCondDefNum.Location = New System.Drawing.Point(150, 139)
		Me.lblCondDefNum.Name = "lblCondDefNum"
		Me.lblCondDefNum.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblCondDefNum.RefreshWindow = Nothing
		Me.lblCondDefNum.Size = New System.Drawing.Size(117, 20)
		Me.lblCondDefNum.StopChangeEvent = True
		Me.lblCondDefNum.TabIndex = 61
		Me.lblCondDefNum.Text = "000000000.0000"
		Me.lblCondDefNum.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblCondDefNum.TextIdent = ""
		Me.lblCondDefNum.TransparentBackground = True
		Me.lblCondDefNum.UnitNo = -1
		'
		'lblDefNum
		'
		Me.lblDefNum.DataIdent = ""
		Me.lblDefNum.DataType = FZ_CustomControl.DATATYPE.TF
		Me.lblDefNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblDefNum.Location = New System.Drawing.Point(12, 142)
		Me.lblDefNum.Name = "lblDefNum"
		Me.lblDefNum.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblDefNum.RefreshWindow = Nothing
		Me.lblDefNum.Size = New System.Drawing.Size(125, 17)
		Me.lblDefNum.StopChangeEvent = True
		Me.lblDefNum.TabIndex = 60
		Me.lblDefNum.Text = "欠陥数："
		Me.lblDefNum.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblDefNum.TextIdent = "DefNum:"
		Me.lblDefNum.TransparentBackground = True
		Me.lblDefNum.UnitNo = -1
		'
		'limNumJudgeM
		'
		Me.limNumJudgeM.ArrayMode = FZ_CustomControl.ARRAYSTYLE.VALUE
		Me.limNumJudgeM.DataIdent = ""
		Me.limNumJudgeM.DataIdentLow = "lowerCriteriaValue"
		Me.limNumJudgeM.DataIdentUpp = "criteriaValue"
		Me.limNumJudgeM.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.limNumJudgeM.DecimalDigits = 0
		Me.limNumJudgeM.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.limNumJudgeM.Location = New System.Drawing.Point(67, 49)
		Me.limNumJudgeM.LowValue = 0.0R
		Me.limNumJudgeM.MaxValue = 999.0R
		Me.limNumJudgeM.MinValue = 0.0R
		Me.limNumJudgeM.Name = "limNumJudgeM"
		Me.limNumJudgeM.RefreshWindow = Me.imgMain
		Me.limNumJudgeM.Size = New System.Drawing.Size(274, 20)
		Me.limNumJudgeM.StopChangeEvent = True
		Me.limNumJudgeM.TabIndex = 59
		Me.limNumJudgeM.TextIdent = ""
		Me.limNumJudgeM.TransparentBackground = True
		Me.limNumJudgeM.UnitNo = -1
		Me.limNumJudgeM.UppValue = 999.0R
		'
		'limUpperAreaM
		'
		Me.limUpperAreaM.ArrayMode = FZ_CustomControl.ARRAYSTYLE.VALUE
		Me.limUpperAreaM.DataIdent = ""
		Me.limUpperAreaM.DataIdentLow = "lowerArea"
		Me.limUpperAreaM.DataIdentUpp = "upperArea"
		Me.limUpperAreaM.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.limUpperAreaM.DecimalDigits = 4
		Me.limUpperAreaM.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.limUpperAreaM.Location = New System.Drawing.Point(67, 105)
		Me.limUpperAreaM.LowValue = 0.0R
		Me.limUpperAreaM.MaxValue = 999999999.9999R
		Me.limUpperAreaM.MinValue = 0.0R
		Me.limUpperAreaM.Name = "limUpperAreaM"
		Me.limUpperAreaM.RefreshWindow = Nothing
		Me.limUpperAreaM.Size = New System.Drawing.Size(274, 20)
		Me.limUpperAreaM.StopChangeEvent = True
		Me.limUpperAreaM.TabIndex = 58
		Me.limUpperAreaM.Text = "LimitBox1"
		Me.limUpperAreaM.TextIdent = ""
		Me.limUpperAreaM.TransparentBackground = True
		Me.limUpperAreaM.UnitNo = -1
		Me.limUpperAreaM.UppValue = 999999999.9999R
		'
		'LabelEx9
		'
		Me.LabelEx9.DataIdent = ""
		Me.LabelEx9.DataType = FZ_CustomControl.DATATYPE.TF
		Me.LabelEx9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.LabelEx9.Location = New System.Drawing.Point(12, 26)
		Me.LabelEx9.Name = "LabelEx9"
		Me.LabelEx9.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.LabelEx9.RefreshWindow = Nothing
		Me.LabelEx9.Size = New System.Drawing.Size(125, 20)
		Me.LabelEx9.StopChangeEvent = True
		Me.LabelEx9.TabIndex = 20
		Me.LabelEx9.Text = "欠陥度判定値："
		Me.LabelEx9.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.LabelEx9.TextIdent = "DefectJudge:"
		Me.LabelEx9.TransparentBackground = True
		Me.LabelEx9.UnitNo = -1
		'
		'lblCondDefValue
		'
		Me.lblCondDefValue.DataIdent = ""
		Me.lblCondDefValue.DataType = FZ_CustomControl.DATATYPE.TF
		Me.lblCondDefValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblCondDefValue.Location = New System.Drawing.Point(150, 24)
		Me.lblCondDefValue.Name = "lblCondDefValue"
		Me.lblCondDefValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblCondDefValue.RefreshWindow = Nothing
		Me.lblCondDefValue.Size = New System.Drawing.Size(65, 22)
		Me.lblCondDefValue.StopChangeEvent = True
		Me.lblCondDefValue.TabIndex = 19
		Me.lblCondDefValue.Text = "000.0000"
		Me.lblCondDefValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblCondDefValue.TextIdent = ""
		Me.lblCondDefValue.TransparentBackground = True
		Me.lblCondDefValue.UnitNo = -1
		'
		'lblCondAreaValue
		'
		Me.lblCondAreaValue.DataIdent = ""
		Me.lblCondAreaValue.DataType = FZ_CustomControl.DATATYPE.TF
		Me.lblCondAreaValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblCondAreaValue.Location = New System.Drawing.Point(227, 79)
		Me.lblCondAreaValue.Name = "lblCondAreaValue"
		Me.lblCondAreaValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblCondAreaValue.RefreshWindow = Nothing
		Me.lblCondAreaValue.Size = New System.Drawing.Size(105, 20)
		Me.lblCondAreaValue.StopChangeEvent = True
		Me.lblCondAreaValue.TabIndex = 17
		Me.lblCondAreaValue.Text = "000000000.0000"
		Me.lblCondAreaValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblCondAreaValue.TextIdent = ""
		Me.lblCondAreaValue.TransparentBackground = True
		Me.lblCondAreaValue.UnitNo = -1
		'
		'lblAreaJudge
		'
		Me.lblAreaJudge.DataIdent = ""
		Me.lblAreaJudge.DataType = FZ_CustomControl.DATATYPE.TF
		Me.lblAreaJudge.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblAreaJudge.Location = New System.Drawing.Point(12, 82)
		Me.lblAreaJudge.Name = "lblAreaJudge"
		Me.lblAreaJudge.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblAreaJudge.RefreshWindow = Nothing
		Me.lblAreaJudge.Size = New System.Drawing.Size(125, 17)
		Me.lblAreaJudge.StopChangeEvent = True
		Me.lblAreaJudge.TabIndex = 16
		Me.lblAreaJudge.Text = "面積判定値："
		Me.lblAreaJudge.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblAreaJudge.TextIdent = "AreaJudge:"
		Me.lblAreaJudge.TransparentBackground = True
		Me.lblAreaJudge.UnitNo = -1
		'
		'tabOutput
		'
		Me.tabOutput.Controls.Add(Me.pnlTotalJudge)
		Me.tabOutput.Location = New System.Drawing.Point(4, 23)
		Me.tabOutput.Name = "tabOutput"
		Me.tabOutput.Size = New System.Drawing.Size(1016, 701)
		Me.tabOutput.TabIndex = 4
		Me.tabOutput.Text = "出力パラメータ"
		'
		'pnlTotalJudge
		'
		Me.pnlTotalJudge.Controls.Add(Me.rbNo)
		Me.pnlTotalJudge.Controls.Add(Me.rbYes)
		Me.pnlTotalJudge.FrameColor = System.Drawing.Color.RoyalBlue
		Me.pnlTotalJudge.FrameWidth = 2
		Me.pnlTotalJudge.Location = New System.Drawing.Point(13, 15)
		Me.pnlTotalJudge.Name = "pnlTotalJudge"
		Me.pnlTotalJudge.Size = New System.Drawing.Size(351, 74)
		Me.pnlTotalJudge.TabIndex = 0
		Me.pnlTotalJudge.TextIdent = "pnlTotalJudge"
		Me.pnlTotalJudge.TitleColor = System.Drawing.SystemColors.WindowText
		Me.pnlTotalJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.pnlTotalJudge.TitleText = "総合判定反映"
		Me.pnlTotalJudge.TransparentBackground = True
		'
		'rbNo
		'
		Me.rbNo.Checked = True
		Me.rbNo.DataIdent = "overallJudge"
		Me.rbNo.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.rbNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.rbNo.Location = New System.Drawing.Point(199, 34)
		Me.rbNo.Name = "rbNo"
		Me.rbNo.RefreshWindow = Nothing
		Me.rbNo.Size = New System.Drawing.Size(88, 22)
		Me.rbNo.TabIndex = 2
		Me.rbNo.TabStop = True
		Me.rbNo.Text = "しない"
		Me.rbNo.TextIdent = "rbNo"
		Me.rbNo.TransparentBackground = True
		Me.rbNo.UnitNo = -1
		Me.rbNo.Value = 1
		'
		'rbYes
		'
		Me.rbYes.Checked = True
		Me.rbYes.DataIdent = "overallJudge"
		Me.rbYes.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.rbYes.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.rbYes.Location = New System.Drawing.Point(15, 34)
		Me.rbYes.Name = "rbYes"
		Me.rbYes.RefreshWindow = Nothing
		Me.rbYes.Size = New System.Drawing.Size(52, 22)
		Me.rbYes.TabIndex = 1
		Me.rbYes.TabStop = True
		Me.rbYes.Text = "する"
		Me.rbYes.TextIdent = "rbYes"
		Me.rbYes.TransparentBackground = True
		Me.rbYes.UnitNo = -1
		Me.rbYes.Value = 0
		'
		'RadioButtonEx1
		'
		Me.RadioButtonEx1.Checked = True
		Me.RadioButtonEx1.DataIdent = "figType"
		Me.RadioButtonEx1.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.RadioButtonEx1.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
		Me.RadioButtonEx1.Location = New System.Drawing.Point(19, 28)
		Me.RadioButtonEx1.Name = "RadioButtonEx1"
		Me.RadioButtonEx1.RefreshWindow = Nothing
		Me.RadioButtonEx1.Size = New System.Drawing.Size(90, 22)
		Me.RadioButtonEx1.TabIndex = 5
		Me.RadioButtonEx1.TabStop = True
		Me.RadioButtonEx1.Text = "直線"
		Me.RadioButtonEx1.TextIdent = "rbFigLine"
		Me.RadioButtonEx1.TransparentBackground = True
		Me.RadioButtonEx1.UnitNo = -1
		Me.RadioButtonEx1.Value = 0
		'
		'RadioButtonEx2
		'
		Me.RadioButtonEx2.Checked = True
		Me.RadioButtonEx2.DataIdent = "figType"
		Me.RadioButtonEx2.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.RadioButtonEx2.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
		Me.RadioButtonEx2.Location = New System.Drawing.Point(126, 52)
		Me.RadioButtonEx2.Name = "RadioButtonEx2"
		Me.RadioButtonEx2.RefreshWindow = Nothing
		Me.RadioButtonEx2.Size = New System.Drawing.Size(90, 22)
		Me.RadioButtonEx2.TabIndex = 4
		Me.RadioButtonEx2.TabStop = True
		Me.RadioButtonEx2.Text = "任意領域"
		Me.RadioButtonEx2.TextIdent = "rbFigRegion"
		Me.RadioButtonEx2.TransparentBackground = True
		Me.RadioButtonEx2.UnitNo = -1
		Me.RadioButtonEx2.Value = 4
		'
		'RadioButtonEx3
		'
		Me.RadioButtonEx3.Checked = True
		Me.RadioButtonEx3.DataIdent = "figType"
		Me.RadioButtonEx3.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.RadioButtonEx3.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
		Me.RadioButtonEx3.Location = New System.Drawing.Point(19, 52)
		Me.RadioButtonEx3.Name = "RadioButtonEx3"
		Me.RadioButtonEx3.RefreshWindow = Nothing
		Me.RadioButtonEx3.Size = New System.Drawing.Size(90, 22)
		Me.RadioButtonEx3.TabIndex = 3
		Me.RadioButtonEx3.TabStop = True
		Me.RadioButtonEx3.Text = "矩形"
		Me.RadioButtonEx3.TextIdent = "rbFigBox"
		Me.RadioButtonEx3.TransparentBackground = True
		Me.RadioButtonEx3.UnitNo = -1
		Me.RadioButtonEx3.Value = 3
		'
		'RadioButtonEx4
		'
		Me.RadioButtonEx4.Checked = True
		Me.RadioButtonEx4.DataIdent = "figType"
		Me.RadioButtonEx4.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.RadioButtonEx4.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
		Me.RadioButtonEx4.Location = New System.Drawing.Point(233, 28)
		Me.RadioButtonEx4.Name = "RadioButtonEx4"
		Me.RadioButtonEx4.RefreshWindow = Nothing
		Me.RadioButtonEx4.Size = New System.Drawing.Size(90, 22)
		Me.RadioButtonEx4.TabIndex = 2
		Me.RadioButtonEx4.TabStop = True
		Me.RadioButtonEx4.Text = "円弧"
		Me.RadioButtonEx4.TextIdent = "rbFigArc"
		Me.RadioButtonEx4.TransparentBackground = True
		Me.RadioButtonEx4.UnitNo = -1
		Me.RadioButtonEx4.Value = 2
		'
		'RadioButtonEx5
		'
		Me.RadioButtonEx5.Checked = True
		Me.RadioButtonEx5.DataIdent = "figType"
		Me.RadioButtonEx5.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.RadioButtonEx5.Font = New System.Drawing.Font("MS UI Gothic", 10.0!)
		Me.RadioButtonEx5.Location = New System.Drawing.Point(126, 28)
		Me.RadioButtonEx5.Name = "RadioButtonEx5"
		Me.RadioButtonEx5.RefreshWindow = Nothing
		Me.RadioButtonEx5.Size = New System.Drawing.Size(90, 22)
		Me.RadioButtonEx5.TabIndex = 1
		Me.RadioButtonEx5.TabStop = True
		Me.RadioButtonEx5.Text = "円周"
		Me.RadioButtonEx5.TextIdent = "rbFigCircle"
		Me.RadioButtonEx5.TransparentBackground = True
		Me.RadioButtonEx5.UnitNo = -1
		Me.RadioButtonEx5.Value = 1
		'
		'LabelEx1
		'
		Me.LabelEx1.DataIdent = ""
		Me.LabelEx1.DataType = FZ_CustomControl.DATATYPE.TF
		Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.LabelEx1.Location = New System.Drawing.Point(3, 254)
		Me.LabelEx1.Name = "LabelEx1"
		Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.LabelEx1.RefreshWindow = Nothing
		Me.LabelEx1.Size = New System.Drawing.Size(126, 20)
		Me.LabelEx1.StopChangeEvent = True
		Me.LabelEx1.TabIndex = 21
		Me.LabelEx1.Text = "欠陥色:"
		Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.LabelEx1.TextIdent = "lblcolor"
		Me.LabelEx1.TransparentBackground = True
		Me.LabelEx1.UnitNo = -1
		'
		'RadioButtonEx6
		'
		Me.RadioButtonEx6.DataIdent = "color"
		Me.RadioButtonEx6.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.RadioButtonEx6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.RadioButtonEx6.Location = New System.Drawing.Point(283, 254)
		Me.RadioButtonEx6.Name = "RadioButtonEx6"
		Me.RadioButtonEx6.RefreshWindow = Nothing
		Me.RadioButtonEx6.Size = New System.Drawing.Size(68, 22)
		Me.RadioButtonEx6.TabIndex = 20
		Me.RadioButtonEx6.Text = "黒"
		Me.RadioButtonEx6.TextIdent = "rbcolor2"
		Me.RadioButtonEx6.TransparentBackground = True
		Me.RadioButtonEx6.UnitNo = -1
		Me.RadioButtonEx6.Value = 2
		'
		'RadioButtonEx7
		'
		Me.RadioButtonEx7.DataIdent = "color"
		Me.RadioButtonEx7.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.RadioButtonEx7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.RadioButtonEx7.Location = New System.Drawing.Point(209, 254)
		Me.RadioButtonEx7.Name = "RadioButtonEx7"
		Me.RadioButtonEx7.RefreshWindow = Nothing
		Me.RadioButtonEx7.Size = New System.Drawing.Size(68, 22)
		Me.RadioButtonEx7.TabIndex = 19
		Me.RadioButtonEx7.Text = "白"
		Me.RadioButtonEx7.TextIdent = "rbcolor1"
		Me.RadioButtonEx7.TransparentBackground = True
		Me.RadioButtonEx7.UnitNo = -1
		Me.RadioButtonEx7.Value = 1
		'
		'RadioButtonEx8
		'
		Me.RadioButtonEx8.DataIdent = "color"
		Me.RadioButtonEx8.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.RadioButtonEx8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.RadioButtonEx8.Location = New System.Drawing.Point(135, 254)
		Me.RadioButtonEx8.Name = "RadioButtonEx8"
		Me.RadioButtonEx8.RefreshWindow = Nothing
		Me.RadioButtonEx8.Size = New System.Drawing.Size(68, 22)
		Me.RadioButtonEx8.TabIndex = 18
		Me.RadioButtonEx8.Text = "両方"
		Me.RadioButtonEx8.TextIdent = "rbcolor0"
		Me.RadioButtonEx8.TransparentBackground = True
		Me.RadioButtonEx8.UnitNo = -1
		Me.RadioButtonEx8.Value = 0
		'
		'CheckBoxEx1
		'
		Me.CheckBoxEx1.DataIdent = "direction8"
		Me.CheckBoxEx1.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.CheckBoxEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.CheckBoxEx1.Location = New System.Drawing.Point(202, 230)
		Me.CheckBoxEx1.Name = "CheckBoxEx1"
		Me.CheckBoxEx1.RefreshWindow = Nothing
		Me.CheckBoxEx1.Size = New System.Drawing.Size(149, 22)
		Me.CheckBoxEx1.TabIndex = 16
		Me.CheckBoxEx1.Text = "斜め方向"
		Me.CheckBoxEx1.TextIdent = "cbdirection8"
		Me.CheckBoxEx1.UnitNo = -1
		Me.CheckBoxEx1.ValueOff = 0
		Me.CheckBoxEx1.ValueOn = 1
		'
		'CheckBoxEx2
		'
		Me.CheckBoxEx2.DataIdent = "directionY"
		Me.CheckBoxEx2.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.CheckBoxEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.CheckBoxEx2.Location = New System.Drawing.Point(202, 206)
		Me.CheckBoxEx2.Name = "CheckBoxEx2"
		Me.CheckBoxEx2.RefreshWindow = Nothing
		Me.CheckBoxEx2.Size = New System.Drawing.Size(149, 22)
		Me.CheckBoxEx2.TabIndex = 15
		Me.CheckBoxEx2.Text = "Y方向"
		Me.CheckBoxEx2.TextIdent = "cbdirectionY"
		Me.CheckBoxEx2.UnitNo = -1
		Me.CheckBoxEx2.ValueOff = 0
		Me.CheckBoxEx2.ValueOn = 1
		'
		'CheckBoxEx3
		'
		Me.CheckBoxEx3.DataIdent = "directionX"
		Me.CheckBoxEx3.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.CheckBoxEx3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.CheckBoxEx3.Location = New System.Drawing.Point(202, 182)
		Me.CheckBoxEx3.Name = "CheckBoxEx3"
		Me.CheckBoxEx3.RefreshWindow = Nothing
		Me.CheckBoxEx3.Size = New System.Drawing.Size(149, 22)
		Me.CheckBoxEx3.TabIndex = 14
		Me.CheckBoxEx3.Text = "X方向"
		Me.CheckBoxEx3.TextIdent = "cbdirectionX"
		Me.CheckBoxEx3.UnitNo = -1
		Me.CheckBoxEx3.ValueOff = 0
		Me.CheckBoxEx3.ValueOn = 1
		'
		'LabelEx2
		'
		Me.LabelEx2.DataIdent = ""
		Me.LabelEx2.DataType = FZ_CustomControl.DATATYPE.TF
		Me.LabelEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.LabelEx2.Location = New System.Drawing.Point(3, 182)
		Me.LabelEx2.Name = "LabelEx2"
		Me.LabelEx2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.LabelEx2.RefreshWindow = Nothing
		Me.LabelEx2.Size = New System.Drawing.Size(193, 20)
		Me.LabelEx2.StopChangeEvent = True
		Me.LabelEx2.TabIndex = 12
		Me.LabelEx2.Text = "欠陥検出方向:"
		Me.LabelEx2.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.LabelEx2.TextIdent = "lbldirection"
		Me.LabelEx2.TransparentBackground = True
		Me.LabelEx2.UnitNo = -1
		'
		'ValueSetControl1
		'
		Me.ValueSetControl1.AdjustMode = FZ_CustomControl.ARRAYSTYLE.VALUE
		Me.ValueSetControl1.DataIdent = "yCompPitch"
		Me.ValueSetControl1.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.ValueSetControl1.DecimalDigits = 0
		Me.ValueSetControl1.Interval = 100
		Me.ValueSetControl1.Location = New System.Drawing.Point(202, 151)
		Me.ValueSetControl1.MaxValue = 32.0R
		Me.ValueSetControl1.MinValue = 1.0R
		Me.ValueSetControl1.Name = "ValueSetControl1"
		Me.ValueSetControl1.PushChange = 1.0R
		Me.ValueSetControl1.PushMargin = CType(500, Short)
		Me.ValueSetControl1.RefreshWindow = Nothing
		Me.ValueSetControl1.Size = New System.Drawing.Size(149, 25)
		Me.ValueSetControl1.StopChangeEvent = True
		Me.ValueSetControl1.TabIndex = 11
		Me.ValueSetControl1.Text = "ValueSetControl1"
		Me.ValueSetControl1.TextIdent = ""
		Me.ValueSetControl1.TransparentBackground = False
		Me.ValueSetControl1.UnitNo = -1
		Me.ValueSetControl1.Value = 1.0R
		'
		'LabelEx3
		'
		Me.LabelEx3.DataIdent = ""
		Me.LabelEx3.DataType = FZ_CustomControl.DATATYPE.TF
		Me.LabelEx3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.LabelEx3.Location = New System.Drawing.Point(3, 156)
		Me.LabelEx3.Name = "LabelEx3"
		Me.LabelEx3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.LabelEx3.RefreshWindow = Nothing
		Me.LabelEx3.Size = New System.Drawing.Size(193, 20)
		Me.LabelEx3.StopChangeEvent = True
		Me.LabelEx3.TabIndex = 10
		Me.LabelEx3.Text = "比較間隔Y:"
		Me.LabelEx3.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.LabelEx3.TextIdent = "lblyCompPitch"
		Me.LabelEx3.TransparentBackground = True
		Me.LabelEx3.UnitNo = -1
		'
		'ValueSetControl2
		'
		Me.ValueSetControl2.AdjustMode = FZ_CustomControl.ARRAYSTYLE.VALUE
		Me.ValueSetControl2.DataIdent = "xCompPitch"
		Me.ValueSetControl2.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.ValueSetControl2.DecimalDigits = 0
		Me.ValueSetControl2.Interval = 100
		Me.ValueSetControl2.Location = New System.Drawing.Point(202, 125)
		Me.ValueSetControl2.MaxValue = 32.0R
		Me.ValueSetControl2.MinValue = 1.0R
		Me.ValueSetControl2.Name = "ValueSetControl2"
		Me.ValueSetControl2.PushChange = 1.0R
		Me.ValueSetControl2.PushMargin = CType(500, Short)
		Me.ValueSetControl2.RefreshWindow = Nothing
		Me.ValueSetControl2.Size = New System.Drawing.Size(149, 25)
		Me.ValueSetControl2.StopChangeEvent = True
		Me.ValueSetControl2.TabIndex = 9
		Me.ValueSetControl2.Text = "ValueSetControl1"
		Me.ValueSetControl2.TextIdent = ""
		Me.ValueSetControl2.TransparentBackground = False
		Me.ValueSetControl2.UnitNo = -1
		Me.ValueSetControl2.Value = 1.0R
		'
		'LabelEx4
		'
		Me.LabelEx4.DataIdent = ""
		Me.LabelEx4.DataType = FZ_CustomControl.DATATYPE.TF
		Me.LabelEx4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.LabelEx4.Location = New System.Drawing.Point(3, 130)
		Me.LabelEx4.Name = "LabelEx4"
		Me.LabelEx4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.LabelEx4.RefreshWindow = Nothing
		Me.LabelEx4.Size = New System.Drawing.Size(193, 20)
		Me.LabelEx4.StopChangeEvent = True
		Me.LabelEx4.TabIndex = 8
		Me.LabelEx4.Text = "比較間隔X:"
		Me.LabelEx4.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.LabelEx4.TextIdent = "lblxCompPitch"
		Me.LabelEx4.TransparentBackground = True
		Me.LabelEx4.UnitNo = -1
		'
		'ValueSetControl3
		'
		Me.ValueSetControl3.AdjustMode = FZ_CustomControl.ARRAYSTYLE.VALUE
		Me.ValueSetControl3.DataIdent = "yElmPitch"
		Me.ValueSetControl3.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.ValueSetControl3.DecimalDigits = 0
		Me.ValueSetControl3.Interval = 100
		Me.ValueSetControl3.Location = New System.Drawing.Point(202, 99)
		Me.ValueSetControl3.MaxValue = 64.0R
		Me.ValueSetControl3.MinValue = 1.0R
		Me.ValueSetControl3.Name = "ValueSetControl3"
		Me.ValueSetControl3.PushChange = 1.0R
		Me.ValueSetControl3.PushMargin = CType(500, Short)
		Me.ValueSetControl3.RefreshWindow = Nothing
		Me.ValueSetControl3.Size = New System.Drawing.Size(149, 25)
		Me.ValueSetControl3.StopChangeEvent = True
		Me.ValueSetControl3.TabIndex = 7
		Me.ValueSetControl3.Text = "ValueSetControl1"
		Me.ValueSetControl3.TextIdent = ""
		Me.ValueSetControl3.TransparentBackground = False
		Me.ValueSetControl3.UnitNo = -1
		Me.ValueSetControl3.Value = 1.0R
		'
		'LabelEx5
		'
		Me.LabelEx5.DataIdent = ""
		Me.LabelEx5.DataType = FZ_CustomControl.DATATYPE.TF
		Me.LabelEx5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.LabelEx5.Location = New System.Drawing.Point(3, 104)
		Me.LabelEx5.Name = "LabelEx5"
		Me.LabelEx5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.LabelEx5.RefreshWindow = Nothing
		Me.LabelEx5.Size = New System.Drawing.Size(193, 20)
		Me.LabelEx5.StopChangeEvent = True
		Me.LabelEx5.TabIndex = 6
		Me.LabelEx5.Text = "エレメント作成間隔Y:"
		Me.LabelEx5.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.LabelEx5.TextIdent = "lblyElmPitch"
		Me.LabelEx5.TransparentBackground = True
		Me.LabelEx5.UnitNo = -1
		'
		'ValueSetControl4
		'
		Me.ValueSetControl4.AdjustMode = FZ_CustomControl.ARRAYSTYLE.VALUE
		Me.ValueSetControl4.DataIdent = "xElmPitch"
		Me.ValueSetControl4.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.ValueSetControl4.DecimalDigits = 0
		Me.ValueSetControl4.Interval = 100
		Me.ValueSetControl4.Location = New System.Drawing.Point(202, 73)
		Me.ValueSetControl4.MaxValue = 64.0R
		Me.ValueSetControl4.MinValue = 1.0R
		Me.ValueSetControl4.Name = "ValueSetControl4"
		Me.ValueSetControl4.PushChange = 1.0R
		Me.ValueSetControl4.PushMargin = CType(500, Short)
		Me.ValueSetControl4.RefreshWindow = Nothing
		Me.ValueSetControl4.Size = New System.Drawing.Size(149, 25)
		Me.ValueSetControl4.StopChangeEvent = True
		Me.ValueSetControl4.TabIndex = 5
		Me.ValueSetControl4.Text = "ValueSetControl1"
		Me.ValueSetControl4.TextIdent = ""
		Me.ValueSetControl4.TransparentBackground = False
		Me.ValueSetControl4.UnitNo = -1
		Me.ValueSetControl4.Value = 1.0R
		'
		'LabelEx6
		'
		Me.LabelEx6.DataIdent = ""
		Me.LabelEx6.DataType = FZ_CustomControl.DATATYPE.TF
		Me.LabelEx6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.LabelEx6.Location = New System.Drawing.Point(3, 78)
		Me.LabelEx6.Name = "LabelEx6"
		Me.LabelEx6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.LabelEx6.RefreshWindow = Nothing
		Me.LabelEx6.Size = New System.Drawing.Size(193, 20)
		Me.LabelEx6.StopChangeEvent = True
		Me.LabelEx6.TabIndex = 4
		Me.LabelEx6.Text = "エレメント作成間隔X:"
		Me.LabelEx6.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.LabelEx6.TextIdent = "lblxElmPitch"
		Me.LabelEx6.TransparentBackground = True
		Me.LabelEx6.UnitNo = -1
		'
		'ValueSetControl5
		'
		Me.ValueSetControl5.AdjustMode = FZ_CustomControl.ARRAYSTYLE.VALUE
		Me.ValueSetControl5.DataIdent = "yElmSize"
		Me.ValueSetControl5.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.ValueSetControl5.DecimalDigits = 0
		Me.ValueSetControl5.Interval = 100
		Me.ValueSetControl5.Location = New System.Drawing.Point(202, 47)
		Me.ValueSetControl5.MaxValue = 64.0R
		Me.ValueSetControl5.MinValue = 4.0R
		Me.ValueSetControl5.Name = "ValueSetControl5"
		Me.ValueSetControl5.PushChange = 1.0R
		Me.ValueSetControl5.PushMargin = CType(500, Short)
		Me.ValueSetControl5.RefreshWindow = Nothing
		Me.ValueSetControl5.Size = New System.Drawing.Size(149, 25)
		Me.ValueSetControl5.StopChangeEvent = True
		Me.ValueSetControl5.TabIndex = 3
		Me.ValueSetControl5.Text = "ValueSetControl1"
		Me.ValueSetControl5.TextIdent = ""
		Me.ValueSetControl5.TransparentBackground = False
		Me.ValueSetControl5.UnitNo = -1
		Me.ValueSetControl5.Value = 4.0R
		'
		'LabelEx7
		'
		Me.LabelEx7.DataIdent = ""
		Me.LabelEx7.DataType = FZ_CustomControl.DATATYPE.TF
		Me.LabelEx7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.LabelEx7.Location = New System.Drawing.Point(3, 52)
		Me.LabelEx7.Name = "LabelEx7"
		Me.LabelEx7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.LabelEx7.RefreshWindow = Nothing
		Me.LabelEx7.Size = New System.Drawing.Size(193, 20)
		Me.LabelEx7.StopChangeEvent = True
		Me.LabelEx7.TabIndex = 2
		Me.LabelEx7.Text = "エレメントサイズX:"
		Me.LabelEx7.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.LabelEx7.TextIdent = "lblyElmSize"
		Me.LabelEx7.TransparentBackground = True
		Me.LabelEx7.UnitNo = -1
		'
		'ValueSetControl6
		'
		Me.ValueSetControl6.AdjustMode = FZ_CustomControl.ARRAYSTYLE.VALUE
		Me.ValueSetControl6.DataIdent = "xElmSize"
		Me.ValueSetControl6.DataType = FZ_CustomControl.DATATYPE.[Single]
		Me.ValueSetControl6.DecimalDigits = 0
		Me.ValueSetControl6.Interval = 100
		Me.ValueSetControl6.Location = New System.Drawing.Point(202, 21)
		Me.ValueSetControl6.MaxValue = 64.0R
		Me.ValueSetControl6.MinValue = 4.0R
		Me.ValueSetControl6.Name = "ValueSetControl6"
		Me.ValueSetControl6.PushChange = 1.0R
		Me.ValueSetControl6.PushMargin = CType(500, Short)
		Me.ValueSetControl6.RefreshWindow = Nothing
		Me.ValueSetControl6.Size = New System.Drawing.Size(149, 25)
		Me.ValueSetControl6.StopChangeEvent = True
		Me.ValueSetControl6.TabIndex = 1
		Me.ValueSetControl6.Text = "ValueSetControl1"
		Me.ValueSetControl6.TextIdent = ""
		Me.ValueSetControl6.TransparentBackground = False
		Me.ValueSetControl6.UnitNo = -1
		Me.ValueSetControl6.Value = 4.0R
		'
		'LabelEx8
		'
		Me.LabelEx8.DataIdent = ""
		Me.LabelEx8.DataType = FZ_CustomControl.DATATYPE.TF
		Me.LabelEx8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.LabelEx8.Location = New System.Drawing.Point(3, 26)
		Me.LabelEx8.Name = "LabelEx8"
		Me.LabelEx8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.LabelEx8.RefreshWindow = Nothing
		Me.LabelEx8.Size = New System.Drawing.Size(193, 20)
		Me.LabelEx8.StopChangeEvent = True
		Me.LabelEx8.TabIndex = 0
		Me.LabelEx8.Text = "エレメントサイズX:"
		Me.LabelEx8.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.LabelEx8.TextIdent = "lblxElmSize"
		Me.LabelEx8.TransparentBackground = True
		Me.LabelEx8.UnitNo = -1
		'
		'imgMainToolStrip
		'
		Me.imgMainToolStrip.DataIdent = ""
		Me.imgMainToolStrip.DataType = FZ_CustomControl.DATATYPE.TF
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
		Me.tabRegion.ResumeLayout(False)
		Me.grpMeasureMode.ResumeLayout(False)
		Me.tabMask.ResumeLayout(False)
		Me.grpMaskSetting.ResumeLayout(False)
		Me.grpShowSet.ResumeLayout(False)
		Me.pnlFreeHandEdit.ResumeLayout(False)
		Me.grpFreeHandEdit.ResumeLayout(False)
		Me.grpStaticMask.ResumeLayout(False)
		Me.grpManualSet.ResumeLayout(False)
		Me.GroupPanel4.ResumeLayout(False)
		Me.grpStaticImgMask.ResumeLayout(False)
		Me.grpMask.ResumeLayout(False)
		Me.grpDynMask.ResumeLayout(False)
		Me.tabParam.ResumeLayout(False)
		Me.grpDisplay.ResumeLayout(False)
		Me.grpDispRegion.ResumeLayout(False)
		Me.grpMeasParam.ResumeLayout(False)
		Me.pnlDefect.ResumeLayout(False)
		Me.tabJudge.ResumeLayout(False)
		Me.pnlJudge.ResumeLayout(False)
		Me.tabOutput.ResumeLayout(False)
		Me.pnlTotalJudge.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub
End Class
