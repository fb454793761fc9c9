Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '''<summary>
    '''デザイナー サポートに必要なメソッドです。
    '''このメソッドの内容をコード エディタで変更しないでください。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
		Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons()
		Me.tcNormal = New System.Windows.Forms.TabControl()
		Me.tabMenu1 = New System.Windows.Forms.TabPage()
		Me.GroupPanel4 = New FZ_CustomControl.GroupPanel()
		Me.cmbImageKind = New FZ_CustomControl.ComboBoxEx()
		Me.imgMain = New FZ_CustomControl.SetupImageWindow()
		Me.lblImageKind = New FZ_CustomControl.LabelEx()
		Me.GroupPanel2 = New FZ_CustomControl.GroupPanel()
		Me.chkColorSelect = New FZ_CustomControl.CheckBoxEx()
		Me.color7 = New FZ_CustomControl.GroupPanel()
		Me.color5 = New FZ_CustomControl.GroupPanel()
		Me.color3 = New FZ_CustomControl.GroupPanel()
		Me.color1 = New FZ_CustomControl.GroupPanel()
		Me.CheckBoxEx5 = New FZ_CustomControl.CheckBoxEx()
		Me.CheckBoxEx6 = New FZ_CustomControl.CheckBoxEx()
		Me.CheckBoxEx7 = New FZ_CustomControl.CheckBoxEx()
		Me.CheckBoxEx8 = New FZ_CustomControl.CheckBoxEx()
		Me.CheckBoxEx4 = New FZ_CustomControl.CheckBoxEx()
		Me.CheckBoxEx3 = New FZ_CustomControl.CheckBoxEx()
		Me.CheckBoxEx2 = New FZ_CustomControl.CheckBoxEx()
		Me.color0 = New FZ_CustomControl.GroupPanel()
		Me.CheckBoxEx1 = New FZ_CustomControl.CheckBoxEx()
		Me.color6 = New FZ_CustomControl.GroupPanel()
		Me.color4 = New FZ_CustomControl.GroupPanel()
		Me.color2 = New FZ_CustomControl.GroupPanel()
		Me.rdArea7 = New FZ_CustomControl.RadioButtonEx()
		Me.rdArea6 = New FZ_CustomControl.RadioButtonEx()
		Me.rdArea5 = New FZ_CustomControl.RadioButtonEx()
		Me.rdArea4 = New FZ_CustomControl.RadioButtonEx()
		Me.rdArea3 = New FZ_CustomControl.RadioButtonEx()
		Me.rdArea2 = New FZ_CustomControl.RadioButtonEx()
		Me.rdArea1 = New FZ_CustomControl.RadioButtonEx()
		Me.rdArea0 = New FZ_CustomControl.RadioButtonEx()
		Me.grpColorSelect = New FZ_CustomControl.GroupPanel()
		Me.cmbBackground = New FZ_CustomControl.ComboBoxEx()
		Me.lblBackColor = New FZ_CustomControl.LabelEx()
		Me.chkOrNot = New FZ_CustomControl.CheckBoxEx()
		Me.btnClear = New FZ_CustomControl.ImageButton()
		Me.chkAreaInv = New FZ_CustomControl.CheckBoxEx()
		Me.chkImageSelect = New FZ_CustomControl.CheckBoxEx()
		Me.colextEmbrocationTrack = New FZ_CustomControl.ColorExtractControl()
		Me.btnCancel = New FZ_CustomControl.ImageButton()
		Me.btnOK = New FZ_CustomControl.ImageButton()
		Me.tabMenu2 = New System.Windows.Forms.TabPage()
		Me.grptwoValSet = New FZ_CustomControl.GroupPanel()
		Me.limTwoValLevel = New FZ_CustomControl.GrayExtractControl()
		Me.chkTwoReverse = New FZ_CustomControl.CheckBoxEx()
		Me.btnAutoSetting = New FZ_CustomControl.ImageButton()
		Me.tabMenu3 = New System.Windows.Forms.TabPage()
		Me.btnEndLine = New FZ_CustomControl.ImageButton()
		Me.btnIgnore = New FZ_CustomControl.ImageButton()
		Me.btnCreateMask = New FZ_CustomControl.ImageButton()
		Me.btnArea = New FZ_CustomControl.ImageButton()
		Me.btnLine = New FZ_CustomControl.ImageButton()
		Me.GroupPanel3 = New FZ_CustomControl.GroupPanel()
		Me.LabelEx5 = New FZ_CustomControl.LabelEx()
		Me.numRouteWidth = New FZ_CustomControl.NumericBox()
		Me.figsetEmbrocationTrack = New FZ_CustomControl.FigureSetControl()
		Me.tabMenu5 = New System.Windows.Forms.TabPage()
		Me.grpDispSetting = New FZ_CustomControl.GroupPanel()
		Me.CheckBoxEx10 = New FZ_CustomControl.CheckBoxEx()
		Me.btnMeassure = New FZ_CustomControl.ImageButton()
		Me.lblMeassurement = New FZ_CustomControl.LabelEx()
		Me.grpJudgeCond = New FZ_CustomControl.GroupPanel()
		Me.lblLenShortValue = New FZ_CustomControl.LabelEx()
		Me.lmtLenShort = New FZ_CustomControl.LimitBox()
		Me.lmtLenLong = New FZ_CustomControl.LimitBox()
		Me.lblShortLen = New FZ_CustomControl.LabelEx()
		Me.lblLenLongValue = New FZ_CustomControl.LabelEx()
		Me.lblLongLen = New FZ_CustomControl.LabelEx()
		Me.lmtLackWidth = New FZ_CustomControl.LimitBox()
		Me.lblLackWidthValue = New FZ_CustomControl.LabelEx()
		Me.lblLackWidth = New FZ_CustomControl.LabelEx()
		Me.lmtMinWidth = New FZ_CustomControl.LimitBox()
		Me.lblMinWidthValue = New FZ_CustomControl.LabelEx()
		Me.lblMaxWidthValue = New FZ_CustomControl.LabelEx()
		Me.lmtMaxWidth = New FZ_CustomControl.LimitBox()
		Me.lmtAveWidth = New FZ_CustomControl.LimitBox()
		Me.lblAveWidthValue = New FZ_CustomControl.LabelEx()
		Me.lblAveWidth = New FZ_CustomControl.LabelEx()
		Me.lblMaxWidth = New FZ_CustomControl.LabelEx()
		Me.lblMinWidth = New FZ_CustomControl.LabelEx()
		Me.grpMessureParam = New FZ_CustomControl.GroupPanel()
		Me.cmbInspectionKind = New FZ_CustomControl.ComboBoxEx()
		Me.lblInspectionKind = New FZ_CustomControl.LabelEx()
		Me.GroupPanel7 = New FZ_CustomControl.GroupPanel()
		Me.rdoEdgefill = New FZ_CustomControl.RadioButtonEx()
		Me.rdoNothing = New FZ_CustomControl.RadioButtonEx()
		Me.rdoStopgap = New FZ_CustomControl.RadioButtonEx()
		Me.LimitBox1 = New FZ_CustomControl.LimitBox()
		Me.LabelEx2 = New FZ_CustomControl.LabelEx()
		Me.GroupPanel6 = New FZ_CustomControl.GroupPanel()
		Me.RadioButtonEx4 = New FZ_CustomControl.RadioButtonEx()
		Me.RadioButtonEx2 = New FZ_CustomControl.RadioButtonEx()
		Me.GroupPanel5 = New FZ_CustomControl.GroupPanel()
		Me.RadioButtonEx1 = New FZ_CustomControl.RadioButtonEx()
		Me.RadioButtonEx3 = New FZ_CustomControl.RadioButtonEx()
		Me.LabelEx1 = New FZ_CustomControl.LabelEx()
		Me.LabelEx7 = New FZ_CustomControl.LabelEx()
		Me.lblEdgeFill = New FZ_CustomControl.LabelEx()
		Me.TabPage1 = New System.Windows.Forms.TabPage()
		Me.coorsetOutput = New FZ_CustomControl.CoordinateSetControl()
		Me.GroupPanel1 = New FZ_CustomControl.GroupPanel()
		Me.rdoUndo = New FZ_CustomControl.RadioButtonEx()
		Me.rdoDo = New FZ_CustomControl.RadioButtonEx()
		Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip()
		Me.tcNormal.SuspendLayout()
		Me.tabMenu1.SuspendLayout()
		Me.GroupPanel4.SuspendLayout()
		Me.GroupPanel2.SuspendLayout()
		Me.grpColorSelect.SuspendLayout()
		Me.tabMenu2.SuspendLayout()
		Me.grptwoValSet.SuspendLayout()
		Me.tabMenu3.SuspendLayout()
		Me.GroupPanel3.SuspendLayout()
		Me.tabMenu5.SuspendLayout()
		Me.grpDispSetting.SuspendLayout()
		Me.grpJudgeCond.SuspendLayout()
		Me.grpMessureParam.SuspendLayout()
		Me.GroupPanel7.SuspendLayout()
		Me.GroupPanel6.SuspendLayout()
		Me.GroupPanel5.SuspendLayout()
		Me.TabPage1.SuspendLayout()
		Me.GroupPanel1.SuspendLayout()
		Me.SuspendLayout()
		'
		'tsbNormal
		'
		Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"),System.Drawing.Image)
		Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"),System.Drawing.Image)
		Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"),System.Drawing.Image)
		Me.tsbNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
		Me.tsbNormal.Name = "tsbNormal"
		Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
		Me.tsbNormal.TabControl = Nothing
		Me.tsbNormal.TabIndex = 0
		'
		'tcNormal
		'
		Me.tcNormal.Controls.Add(Me.tabMenu1)
		Me.tcNormal.Controls.Add(Me.tabMenu2)
		Me.tcNormal.Controls.Add(Me.tabMenu3)
		Me.tcNormal.Controls.Add(Me.tabMenu5)
		Me.tcNormal.Controls.Add(Me.TabPage1)
		Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.tcNormal.Location = New System.Drawing.Point(0, 18)
		Me.tcNormal.Name = "tcNormal"
		Me.tcNormal.SelectedIndex = 0
		Me.tcNormal.Size = New System.Drawing.Size(1024, 725)
		Me.tcNormal.TabIndex = 1
		'
		'tabMenu1
		'
		Me.tabMenu1.Controls.Add(Me.imgMainToolStrip)
		Me.tabMenu1.Controls.Add(Me.GroupPanel4)
		Me.tabMenu1.Controls.Add(Me.GroupPanel2)
		Me.tabMenu1.Controls.Add(Me.grpColorSelect)
		Me.tabMenu1.Controls.Add(Me.btnCancel)
		Me.tabMenu1.Controls.Add(Me.btnOK)
		Me.tabMenu1.Controls.Add(Me.imgMain)
		Me.tabMenu1.Location = New System.Drawing.Point(4, 23)
		Me.tabMenu1.Name = "tabMenu1"
		Me.tabMenu1.Size = New System.Drawing.Size(1016, 698)
		Me.tabMenu1.TabIndex = 0
		Me.tabMenu1.Tag = "COLOR"
		Me.tabMenu1.Text = "色指定"
		'
		'GroupPanel4
		'
		Me.GroupPanel4.Controls.Add(Me.cmbImageKind)
		Me.GroupPanel4.Controls.Add(Me.lblImageKind)
		Me.GroupPanel4.FrameColor = System.Drawing.Color.RoyalBlue
		Me.GroupPanel4.FrameWidth = 2
		Me.GroupPanel4.Location = New System.Drawing.Point(13, 560)
		Me.GroupPanel4.Name = "GroupPanel4"
		Me.GroupPanel4.Size = New System.Drawing.Size(341, 62)
		Me.GroupPanel4.TabIndex = 0
		Me.GroupPanel4.TextIdent = "DispSet"
		Me.GroupPanel4.TitleColor = System.Drawing.Color.Black
		Me.GroupPanel4.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.GroupPanel4.TitleText = "Display setting"
		Me.GroupPanel4.TransparentBackground = false
		'
		'cmbImageKind
		'
		Me.cmbImageKind.DataIdent = "imageKind"
		Me.cmbImageKind.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.cmbImageKind.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.cmbImageKind.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.cmbImageKind.Items.AddRange(New Object() {"##MeasureImage", "##ExtractImage", "##ExtractImage_Select", "##ExtractImage_Bin"})
		Me.cmbImageKind.Location = New System.Drawing.Point(148, 27)
		Me.cmbImageKind.Name = "cmbImageKind"
		Me.cmbImageKind.RefreshWindow = Me.imgMain
		Me.cmbImageKind.Size = New System.Drawing.Size(171, 21)
		Me.cmbImageKind.TabIndex = 4
		Me.cmbImageKind.UnitNo = -1
		'
		'imgMain
		'
		Me.imgMain.BackColor = System.Drawing.Color.Black
		Me.imgMain.CurrentCursorState = FZ_CustomControl.CursorState.[Default]
		Me.imgMain.DrawColor = System.Drawing.Color.Green
		Me.imgMain.DrawWidth = 2
		Me.imgMain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.imgMain.FrameColor = System.Drawing.Color.LightBlue
		Me.imgMain.FrameVisible = false
		Me.imgMain.FrameWidth = CType(2,UInteger)
		Me.imgMain.HandMode = false
		Me.imgMain.IgnoreHandMode = false
		Me.imgMain.Image = Nothing
		Me.imgMain.ImageGraphic = Nothing
		Me.imgMain.Location = New System.Drawing.Point(373, 15)
		Me.imgMain.magnification = 1R
		Me.imgMain.Name = "imgMain"
		Me.imgMain.origin = New System.Drawing.Point(0, 0)
		Me.imgMain.Size = New System.Drawing.Size(640, 480)
		Me.imgMain.subNo = 0
		Me.imgMain.TabIndex = 0
		Me.imgMain.throughDisp = false
		Me.imgMain.TransparentBackground = true
		Me.imgMain.unitNo = -1
		Me.imgMain.ZoomPosX = 0
		Me.imgMain.ZoomPosY = 0
		Me.imgMain.ZoomRate = 100R
		'
		'lblImageKind
		'
		Me.lblImageKind.DataIdent = ""
		Me.lblImageKind.DataType = FZ_CustomControl.DATATYPE.STRING_0
		Me.lblImageKind.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.lblImageKind.Location = New System.Drawing.Point(19, 31)
		Me.lblImageKind.Name = "lblImageKind"
		Me.lblImageKind.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblImageKind.RefreshWindow = Nothing
		Me.lblImageKind.Size = New System.Drawing.Size(117, 18)
		Me.lblImageKind.StopChangeEvent = true
		Me.lblImageKind.TabIndex = 1
		Me.lblImageKind.Text = "画像種類 :"
		Me.lblImageKind.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblImageKind.TextIdent = "ImageKind"
		Me.lblImageKind.TransparentBackground = true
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
		Me.GroupPanel2.TabIndex = 1
		Me.GroupPanel2.TextIdent = ""
		Me.GroupPanel2.TitleColor = System.Drawing.Color.Black
		Me.GroupPanel2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.GroupPanel2.TitleText = "　　設定範囲複数選択"
		Me.GroupPanel2.TransparentBackground = false
		'
		'chkColorSelect
		'
		Me.chkColorSelect.DataIdent = "multiSelect"
		Me.chkColorSelect.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.chkColorSelect.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.chkColorSelect.Location = New System.Drawing.Point(8, 2)
		Me.chkColorSelect.Name = "chkColorSelect"
		Me.chkColorSelect.RefreshWindow = Me.imgMain
		Me.chkColorSelect.Size = New System.Drawing.Size(18, 18)
		Me.chkColorSelect.TabIndex = 37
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
		Me.color7.TabIndex = 38
		Me.color7.TextIdent = ""
		Me.color7.TitleColor = System.Drawing.Color.Black
		Me.color7.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.color7.TitleText = ""
		Me.color7.TransparentBackground = true
		'
		'color5
		'
		Me.color5.FrameColor = System.Drawing.Color.RoyalBlue
		Me.color5.FrameWidth = 20
		Me.color5.Location = New System.Drawing.Point(302, 79)
		Me.color5.Name = "color5"
		Me.color5.Size = New System.Drawing.Size(21, 21)
		Me.color5.TabIndex = 39
		Me.color5.TextIdent = ""
		Me.color5.TitleColor = System.Drawing.Color.Black
		Me.color5.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.color5.TitleText = ""
		Me.color5.TransparentBackground = true
		'
		'color3
		'
		Me.color3.FrameColor = System.Drawing.Color.RoyalBlue
		Me.color3.FrameWidth = 20
		Me.color3.Location = New System.Drawing.Point(302, 52)
		Me.color3.Name = "color3"
		Me.color3.Size = New System.Drawing.Size(21, 21)
		Me.color3.TabIndex = 40
		Me.color3.TextIdent = ""
		Me.color3.TitleColor = System.Drawing.Color.Black
		Me.color3.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.color3.TitleText = ""
		Me.color3.TransparentBackground = true
		'
		'color1
		'
		Me.color1.FrameColor = System.Drawing.Color.RoyalBlue
		Me.color1.FrameWidth = 20
		Me.color1.Location = New System.Drawing.Point(302, 25)
		Me.color1.Name = "color1"
		Me.color1.Size = New System.Drawing.Size(21, 21)
		Me.color1.TabIndex = 41
		Me.color1.TextIdent = ""
		Me.color1.TitleColor = System.Drawing.Color.Black
		Me.color1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.color1.TitleText = ""
		Me.color1.TransparentBackground = false
		'
		'CheckBoxEx5
		'
		Me.CheckBoxEx5.DataIdent = "flag7"
		Me.CheckBoxEx5.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.CheckBoxEx5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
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
		Me.CheckBoxEx6.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.CheckBoxEx6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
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
		Me.CheckBoxEx7.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.CheckBoxEx7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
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
		Me.CheckBoxEx8.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.CheckBoxEx8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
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
		Me.CheckBoxEx4.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.CheckBoxEx4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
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
		Me.CheckBoxEx3.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.CheckBoxEx3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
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
		Me.CheckBoxEx2.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.CheckBoxEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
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
		Me.color0.TabIndex = 42
		Me.color0.TextIdent = ""
		Me.color0.TitleColor = System.Drawing.Color.Black
		Me.color0.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.color0.TitleText = ""
		Me.color0.TransparentBackground = false
		'
		'CheckBoxEx1
		'
		Me.CheckBoxEx1.DataIdent = "flag0"
		Me.CheckBoxEx1.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.CheckBoxEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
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
		Me.color6.TabIndex = 43
		Me.color6.TextIdent = ""
		Me.color6.TitleColor = System.Drawing.Color.Black
		Me.color6.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.color6.TitleText = ""
		Me.color6.TransparentBackground = true
		'
		'color4
		'
		Me.color4.FrameColor = System.Drawing.Color.RoyalBlue
		Me.color4.FrameWidth = 20
		Me.color4.Location = New System.Drawing.Point(142, 79)
		Me.color4.Name = "color4"
		Me.color4.Size = New System.Drawing.Size(21, 21)
		Me.color4.TabIndex = 44
		Me.color4.TextIdent = ""
		Me.color4.TitleColor = System.Drawing.Color.Black
		Me.color4.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.color4.TitleText = ""
		Me.color4.TransparentBackground = true
		'
		'color2
		'
		Me.color2.FrameColor = System.Drawing.Color.RoyalBlue
		Me.color2.FrameWidth = 20
		Me.color2.Location = New System.Drawing.Point(142, 52)
		Me.color2.Name = "color2"
		Me.color2.Size = New System.Drawing.Size(21, 21)
		Me.color2.TabIndex = 45
		Me.color2.TextIdent = ""
		Me.color2.TitleColor = System.Drawing.Color.Black
		Me.color2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.color2.TitleText = ""
		Me.color2.TransparentBackground = true
		'
		'rdArea7
		'
		Me.rdArea7.DataIdent = "colorSetArea"
		Me.rdArea7.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.rdArea7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.rdArea7.Location = New System.Drawing.Point(182, 106)
		Me.rdArea7.Name = "rdArea7"
		Me.rdArea7.RefreshWindow = Me.imgMain
		Me.rdArea7.Size = New System.Drawing.Size(125, 21)
		Me.rdArea7.TabIndex = 19
		Me.rdArea7.Text = "色抽出範囲7"
		Me.rdArea7.TextIdent = "ExtractColor7"
		Me.rdArea7.TransparentBackground = true
		Me.rdArea7.UnitNo = -1
		Me.rdArea7.Value = 7
		'
		'rdArea6
		'
		Me.rdArea6.DataIdent = "colorSetArea"
		Me.rdArea6.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.rdArea6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.rdArea6.Location = New System.Drawing.Point(19, 106)
		Me.rdArea6.Name = "rdArea6"
		Me.rdArea6.RefreshWindow = Me.imgMain
		Me.rdArea6.Size = New System.Drawing.Size(125, 21)
		Me.rdArea6.TabIndex = 18
		Me.rdArea6.Text = "色抽出範囲6"
		Me.rdArea6.TextIdent = "ExtractColor6"
		Me.rdArea6.TransparentBackground = true
		Me.rdArea6.UnitNo = -1
		Me.rdArea6.Value = 6
		'
		'rdArea5
		'
		Me.rdArea5.DataIdent = "colorSetArea"
		Me.rdArea5.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.rdArea5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.rdArea5.Location = New System.Drawing.Point(182, 79)
		Me.rdArea5.Name = "rdArea5"
		Me.rdArea5.RefreshWindow = Me.imgMain
		Me.rdArea5.Size = New System.Drawing.Size(125, 21)
		Me.rdArea5.TabIndex = 17
		Me.rdArea5.Text = "色抽出範囲5"
		Me.rdArea5.TextIdent = "ExtractColor5"
		Me.rdArea5.TransparentBackground = true
		Me.rdArea5.UnitNo = -1
		Me.rdArea5.Value = 5
		'
		'rdArea4
		'
		Me.rdArea4.DataIdent = "colorSetArea"
		Me.rdArea4.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.rdArea4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.rdArea4.Location = New System.Drawing.Point(19, 79)
		Me.rdArea4.Name = "rdArea4"
		Me.rdArea4.RefreshWindow = Me.imgMain
		Me.rdArea4.Size = New System.Drawing.Size(125, 21)
		Me.rdArea4.TabIndex = 16
		Me.rdArea4.Text = "色抽出範囲4"
		Me.rdArea4.TextIdent = "ExtractColor4"
		Me.rdArea4.TransparentBackground = true
		Me.rdArea4.UnitNo = -1
		Me.rdArea4.Value = 4
		'
		'rdArea3
		'
		Me.rdArea3.DataIdent = "colorSetArea"
		Me.rdArea3.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.rdArea3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.rdArea3.Location = New System.Drawing.Point(182, 52)
		Me.rdArea3.Name = "rdArea3"
		Me.rdArea3.RefreshWindow = Me.imgMain
		Me.rdArea3.Size = New System.Drawing.Size(125, 21)
		Me.rdArea3.TabIndex = 15
		Me.rdArea3.Text = "色抽出範囲3"
		Me.rdArea3.TextIdent = "ExtractColor3"
		Me.rdArea3.TransparentBackground = true
		Me.rdArea3.UnitNo = -1
		Me.rdArea3.Value = 3
		'
		'rdArea2
		'
		Me.rdArea2.DataIdent = "colorSetArea"
		Me.rdArea2.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.rdArea2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.rdArea2.Location = New System.Drawing.Point(19, 52)
		Me.rdArea2.Name = "rdArea2"
		Me.rdArea2.RefreshWindow = Me.imgMain
		Me.rdArea2.Size = New System.Drawing.Size(125, 21)
		Me.rdArea2.TabIndex = 14
		Me.rdArea2.Text = "色抽出範囲2"
		Me.rdArea2.TextIdent = "ExtractColor2"
		Me.rdArea2.TransparentBackground = true
		Me.rdArea2.UnitNo = -1
		Me.rdArea2.Value = 2
		'
		'rdArea1
		'
		Me.rdArea1.DataIdent = "colorSetArea"
		Me.rdArea1.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.rdArea1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.rdArea1.Location = New System.Drawing.Point(182, 25)
		Me.rdArea1.Name = "rdArea1"
		Me.rdArea1.RefreshWindow = Me.imgMain
		Me.rdArea1.Size = New System.Drawing.Size(125, 21)
		Me.rdArea1.TabIndex = 13
		Me.rdArea1.Text = "色抽出範囲1"
		Me.rdArea1.TextIdent = "ExtractColor1"
		Me.rdArea1.TransparentBackground = true
		Me.rdArea1.UnitNo = -1
		Me.rdArea1.Value = 1
		'
		'rdArea0
		'
		Me.rdArea0.Checked = true
		Me.rdArea0.DataIdent = "colorSetArea"
		Me.rdArea0.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.rdArea0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.rdArea0.Location = New System.Drawing.Point(19, 25)
		Me.rdArea0.Name = "rdArea0"
		Me.rdArea0.RefreshWindow = Me.imgMain
		Me.rdArea0.Size = New System.Drawing.Size(125, 21)
		Me.rdArea0.TabIndex = 12
		Me.rdArea0.TabStop = true
		Me.rdArea0.Text = "色抽出範囲0"
		Me.rdArea0.TextIdent = "ExtractColor0"
		Me.rdArea0.TransparentBackground = true
		Me.rdArea0.UnitNo = -1
		Me.rdArea0.Value = 0
		'
		'grpColorSelect
		'
		Me.grpColorSelect.Controls.Add(Me.cmbBackground)
		Me.grpColorSelect.Controls.Add(Me.lblBackColor)
		Me.grpColorSelect.Controls.Add(Me.chkOrNot)
		Me.grpColorSelect.Controls.Add(Me.btnClear)
		Me.grpColorSelect.Controls.Add(Me.chkAreaInv)
		Me.grpColorSelect.Controls.Add(Me.chkImageSelect)
		Me.grpColorSelect.Controls.Add(Me.colextEmbrocationTrack)
		Me.grpColorSelect.FrameColor = System.Drawing.Color.RoyalBlue
		Me.grpColorSelect.FrameWidth = 2
		Me.grpColorSelect.Location = New System.Drawing.Point(13, 162)
		Me.grpColorSelect.Name = "grpColorSelect"
		Me.grpColorSelect.Size = New System.Drawing.Size(341, 392)
		Me.grpColorSelect.TabIndex = 2
		Me.grpColorSelect.TextIdent = ""
		Me.grpColorSelect.TitleColor = System.Drawing.Color.Black
		Me.grpColorSelect.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.grpColorSelect.TitleText = "色指定設定"
		Me.grpColorSelect.TransparentBackground = false
		'
		'cmbBackground
		'
		Me.cmbBackground.DataIdent = "backGround0"
		Me.cmbBackground.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.cmbBackground.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.cmbBackground.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.cmbBackground.Items.AddRange(New Object() {"##LabelBlack", "##LabelWhite", "##LabelRed", "##LabelGreen", "##LabelBlue"})
		Me.cmbBackground.Location = New System.Drawing.Point(148, 362)
		Me.cmbBackground.Name = "cmbBackground"
		Me.cmbBackground.RefreshWindow = Me.imgMain
		Me.cmbBackground.Size = New System.Drawing.Size(171, 21)
		Me.cmbBackground.TabIndex = 24
		Me.cmbBackground.UnitNo = -1
		'
		'lblBackColor
		'
		Me.lblBackColor.DataIdent = ""
		Me.lblBackColor.DataType = FZ_CustomControl.DATATYPE.STRING_0
		Me.lblBackColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.lblBackColor.Location = New System.Drawing.Point(19, 366)
		Me.lblBackColor.Name = "lblBackColor"
		Me.lblBackColor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblBackColor.RefreshWindow = Nothing
		Me.lblBackColor.Size = New System.Drawing.Size(123, 18)
		Me.lblBackColor.StopChangeEvent = true
		Me.lblBackColor.TabIndex = 22
		Me.lblBackColor.Text = "背景色 :"
		Me.lblBackColor.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblBackColor.TextIdent = "lblBackGround"
		Me.lblBackColor.TransparentBackground = true
		Me.lblBackColor.UnitNo = -1
		'
		'chkOrNot
		'
		Me.chkOrNot.DataIdent = "ornot0"
		Me.chkOrNot.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.chkOrNot.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.chkOrNot.Location = New System.Drawing.Point(19, 340)
		Me.chkOrNot.Name = "chkOrNot"
		Me.chkOrNot.RefreshWindow = Me.imgMain
		Me.chkOrNot.Size = New System.Drawing.Size(170, 20)
		Me.chkOrNot.TabIndex = 21
		Me.chkOrNot.Text = "この色範囲を除外する"
		Me.chkOrNot.TextIdent = "Not"
		Me.chkOrNot.UnitNo = -1
		Me.chkOrNot.ValueOff = 0
		Me.chkOrNot.ValueOn = 1
		'
		'btnClear
		'
		Me.btnClear.BorderColor = System.Drawing.Color.Empty
		Me.btnClear.ButtonStyle = FZ_CustomControl.ButtonStyle.[Default]
		Me.btnClear.DataIdent = "colorClear0"
		Me.btnClear.DataType = FZ_CustomControl.DATATYPE.BUTTON
		Me.btnClear.DropDownMenu = Nothing
		Me.btnClear.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.btnClear.Icon = Nothing
		Me.btnClear.IconDisabled = Nothing
		Me.btnClear.ImageDisabled = Nothing
		Me.btnClear.ImageEnabledOFF = Nothing
		Me.btnClear.ImageEnabledON = Nothing
		Me.btnClear.Location = New System.Drawing.Point(224, 314)
		Me.btnClear.Name = "btnClear"
		Me.btnClear.RefreshWindow = Nothing
		Me.btnClear.Size = New System.Drawing.Size(83, 24)
		Me.btnClear.StopChangeEvent = true
		Me.btnClear.TabIndex = 17
		Me.btnClear.Text = "クリア"
		Me.btnClear.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btnClear.TextIdent = "btnClear"
		Me.btnClear.TransparentBackground = false
		Me.btnClear.UnitNo = -1
		'
		'chkAreaInv
		'
		Me.chkAreaInv.Checked = true
		Me.chkAreaInv.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkAreaInv.DataIdent = "areaInv"
		Me.chkAreaInv.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.chkAreaInv.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.chkAreaInv.Location = New System.Drawing.Point(194, 25)
		Me.chkAreaInv.Name = "chkAreaInv"
		Me.chkAreaInv.RefreshWindow = Nothing
		Me.chkAreaInv.Size = New System.Drawing.Size(135, 20)
		Me.chkAreaInv.TabIndex = 18
		Me.chkAreaInv.Text = "面積反転"
		Me.chkAreaInv.TextIdent = ""
		Me.chkAreaInv.UnitNo = -1
		Me.chkAreaInv.ValueOff = 0
		Me.chkAreaInv.ValueOn = 1
		'
		'chkImageSelect
		'
		Me.chkImageSelect.Checked = true
		Me.chkImageSelect.CheckState = System.Windows.Forms.CheckState.Checked
		Me.chkImageSelect.DataIdent = "automatic0"
		Me.chkImageSelect.DataType = FZ_CustomControl.DATATYPE.BUTTON
		Me.chkImageSelect.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.chkImageSelect.Location = New System.Drawing.Point(19, 25)
		Me.chkImageSelect.Name = "chkImageSelect"
		Me.chkImageSelect.RefreshWindow = Nothing
		Me.chkImageSelect.Size = New System.Drawing.Size(110, 20)
		Me.chkImageSelect.TabIndex = 17
		Me.chkImageSelect.Text = "画像指定"
		Me.chkImageSelect.TextIdent = ""
		Me.chkImageSelect.UnitNo = -1
		Me.chkImageSelect.ValueOff = 0
		Me.chkImageSelect.ValueOn = 1
		'
		'colextEmbrocationTrack
		'
		Me.colextEmbrocationTrack.AutoSetting = false
		Me.colextEmbrocationTrack.BackColor = System.Drawing.SystemColors.ControlDark
		Me.colextEmbrocationTrack.DataIdent = "tempPixelColor"
		Me.colextEmbrocationTrack.DataIdent_HLow = "lowerH0"
		Me.colextEmbrocationTrack.DataIdent_HUpp = "upperH0"
		Me.colextEmbrocationTrack.DataIdent_SLow = "lowerS0"
		Me.colextEmbrocationTrack.DataIdent_SUpp = "upperS0"
		Me.colextEmbrocationTrack.DataIdent_VLow = "lowerV0"
		Me.colextEmbrocationTrack.DataIdent_VUpp = "upperV0"
		Me.colextEmbrocationTrack.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.colextEmbrocationTrack.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.colextEmbrocationTrack.GetColorMode = FZ_CustomControl.ColorMode.Discrete_value_mode
		Me.colextEmbrocationTrack.H_Low = 0
		Me.colextEmbrocationTrack.H_Upp = 359
		Me.colextEmbrocationTrack.ImageWindow = Nothing
		Me.colextEmbrocationTrack.Location = New System.Drawing.Point(19, 46)
		Me.colextEmbrocationTrack.Name = "colextEmbrocationTrack"
		Me.colextEmbrocationTrack.RefreshWindow = Nothing
		Me.colextEmbrocationTrack.S_Low = 0
		Me.colextEmbrocationTrack.S_Upp = 255
		Me.colextEmbrocationTrack.Size = New System.Drawing.Size(300, 280)
		Me.colextEmbrocationTrack.StopChangeEvent = false
		Me.colextEmbrocationTrack.TabIndex = 9
		Me.colextEmbrocationTrack.TextIdent = ""
		Me.colextEmbrocationTrack.TransparentBackground = true
		Me.colextEmbrocationTrack.UnitNo = -1
		Me.colextEmbrocationTrack.V_Low = 0
		Me.colextEmbrocationTrack.V_Upp = 255
		'
		'btnCancel
		'
		Me.btnCancel.BorderColor = System.Drawing.Color.Empty
		Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.[Default]
		Me.btnCancel.DataIdent = ""
		Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.STRING_0
		Me.btnCancel.DropDownMenu = Nothing
		Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.btnCancel.Icon = Nothing
		Me.btnCancel.IconDisabled = Nothing
		Me.btnCancel.ImageDisabled = CType(resources.GetObject("btnCancel.ImageDisabled"),System.Drawing.Image)
		Me.btnCancel.ImageEnabledOFF = CType(resources.GetObject("btnCancel.ImageEnabledOFF"),System.Drawing.Image)
		Me.btnCancel.ImageEnabledON = CType(resources.GetObject("btnCancel.ImageEnabledON"),System.Drawing.Image)
		Me.btnCancel.Location = New System.Drawing.Point(287, 659)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.RefreshWindow = Nothing
		Me.btnCancel.Size = New System.Drawing.Size(80, 40)
		Me.btnCancel.StopChangeEvent = true
		Me.btnCancel.TabIndex = 3
		Me.btnCancel.Text = "キャンセル"
		Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btnCancel.TextIdent = ""
		Me.btnCancel.TransparentBackground = false
		Me.btnCancel.UnitNo = -1
		'
		'btnOK
		'
		Me.btnOK.BorderColor = System.Drawing.Color.Empty
		Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.[Default]
		Me.btnOK.DataIdent = ""
		Me.btnOK.DataType = FZ_CustomControl.DATATYPE.STRING_0
		Me.btnOK.DropDownMenu = Nothing
		Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.btnOK.Icon = Nothing
		Me.btnOK.IconDisabled = Nothing
		Me.btnOK.ImageDisabled = CType(resources.GetObject("btnOK.ImageDisabled"),System.Drawing.Image)
		Me.btnOK.ImageEnabledOFF = CType(resources.GetObject("btnOK.ImageEnabledOFF"),System.Drawing.Image)
		Me.btnOK.ImageEnabledON = CType(resources.GetObject("btnOK.ImageEnabledON"),System.Drawing.Image)
		Me.btnOK.Location = New System.Drawing.Point(201, 659)
		Me.btnOK.Name = "btnOK"
		Me.btnOK.RefreshWindow = Nothing
		Me.btnOK.Size = New System.Drawing.Size(80, 40)
		Me.btnOK.StopChangeEvent = true
		Me.btnOK.TabIndex = 2
		Me.btnOK.Text = "OK"
		Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btnOK.TextIdent = ""
		Me.btnOK.TransparentBackground = false
		Me.btnOK.UnitNo = -1
		'
		'tabMenu2
		'
		Me.tabMenu2.Controls.Add(Me.grptwoValSet)
		Me.tabMenu2.Location = New System.Drawing.Point(4, 23)
		Me.tabMenu2.Name = "tabMenu2"
		Me.tabMenu2.Size = New System.Drawing.Size(1016, 698)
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
		Me.grptwoValSet.TextIdent = "twovalSet"
		Me.grptwoValSet.TitleColor = System.Drawing.Color.Black
		Me.grptwoValSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.grptwoValSet.TitleText = "2値化設定"
		Me.grptwoValSet.TransparentBackground = false
		'
		'limTwoValLevel
		'
		Me.limTwoValLevel.DataIdent = ""
		Me.limTwoValLevel.DataIdentLow = "lowerBinary"
		Me.limTwoValLevel.DataIdentUpp = "upperBinary"
		Me.limTwoValLevel.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.limTwoValLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.limTwoValLevel.Location = New System.Drawing.Point(76, 28)
		Me.limTwoValLevel.LowValue = 0R
		Me.limTwoValLevel.MaxLevel = 255
		Me.limTwoValLevel.Name = "limTwoValLevel"
		Me.limTwoValLevel.RefreshWindow = Me.imgMain
		Me.limTwoValLevel.Size = New System.Drawing.Size(235, 227)
		Me.limTwoValLevel.StopChangeEvent = true
		Me.limTwoValLevel.TabIndex = 1
		Me.limTwoValLevel.TextIdent = "twovalLevel"
		Me.limTwoValLevel.TransparentBackground = true
		Me.limTwoValLevel.UnitNo = -1
		Me.limTwoValLevel.UppValue = 255R
		'
		'chkTwoReverse
		'
		Me.chkTwoReverse.DataIdent = "areaInv"
		Me.chkTwoReverse.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.chkTwoReverse.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.chkTwoReverse.Location = New System.Drawing.Point(9, 325)
		Me.chkTwoReverse.Name = "chkTwoReverse"
		Me.chkTwoReverse.RefreshWindow = Nothing
		Me.chkTwoReverse.Size = New System.Drawing.Size(105, 20)
		Me.chkTwoReverse.TabIndex = 13
		Me.chkTwoReverse.Text = "2値反転 "
		Me.chkTwoReverse.TextIdent = "twoturnover"
		Me.chkTwoReverse.UnitNo = -1
		Me.chkTwoReverse.ValueOff = 0
		Me.chkTwoReverse.ValueOn = 1
		'
		'btnAutoSetting
		'
		Me.btnAutoSetting.BorderColor = System.Drawing.Color.Empty
		Me.btnAutoSetting.ButtonStyle = FZ_CustomControl.ButtonStyle.[Default]
		Me.btnAutoSetting.DataIdent = "autoLevel"
		Me.btnAutoSetting.DataType = FZ_CustomControl.DATATYPE.BUTTON
		Me.btnAutoSetting.DropDownMenu = Nothing
		Me.btnAutoSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.btnAutoSetting.Icon = Nothing
		Me.btnAutoSetting.IconDisabled = Nothing
		Me.btnAutoSetting.ImageDisabled = CType(resources.GetObject("btnAutoSetting.ImageDisabled"),System.Drawing.Image)
		Me.btnAutoSetting.ImageEnabledOFF = CType(resources.GetObject("btnAutoSetting.ImageEnabledOFF"),System.Drawing.Image)
		Me.btnAutoSetting.ImageEnabledON = CType(resources.GetObject("btnAutoSetting.ImageEnabledON"),System.Drawing.Image)
		Me.btnAutoSetting.Location = New System.Drawing.Point(231, 270)
		Me.btnAutoSetting.Name = "btnAutoSetting"
		Me.btnAutoSetting.RefreshWindow = Nothing
		Me.btnAutoSetting.Size = New System.Drawing.Size(80, 40)
		Me.btnAutoSetting.StopChangeEvent = true
		Me.btnAutoSetting.TabIndex = 12
		Me.btnAutoSetting.Text = "自動設定"
		Me.btnAutoSetting.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btnAutoSetting.TextIdent = "AutoSet"
		Me.btnAutoSetting.TransparentBackground = false
		Me.btnAutoSetting.UnitNo = -1
		'
		'tabMenu3
		'
		Me.tabMenu3.Controls.Add(Me.btnEndLine)
		Me.tabMenu3.Controls.Add(Me.btnIgnore)
		Me.tabMenu3.Controls.Add(Me.btnCreateMask)
		Me.tabMenu3.Controls.Add(Me.btnArea)
		Me.tabMenu3.Controls.Add(Me.btnLine)
		Me.tabMenu3.Controls.Add(Me.GroupPanel3)
		Me.tabMenu3.Controls.Add(Me.figsetEmbrocationTrack)
		Me.tabMenu3.Location = New System.Drawing.Point(4, 23)
		Me.tabMenu3.Name = "tabMenu3"
		Me.tabMenu3.Size = New System.Drawing.Size(1016, 698)
		Me.tabMenu3.TabIndex = 2
		Me.tabMenu3.Tag = ""
		Me.tabMenu3.Text = "領域設定"
		'
		'btnEndLine
		'
		Me.btnEndLine.BorderColor = System.Drawing.Color.Empty
		Me.btnEndLine.ButtonStyle = FZ_CustomControl.ButtonStyle.[Default]
		Me.btnEndLine.DataIdent = "figure3"
		Me.btnEndLine.DataType = FZ_CustomControl.DATATYPE.BUTTON
		Me.btnEndLine.DropDownMenu = Nothing
		Me.btnEndLine.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.btnEndLine.Icon = Nothing
		Me.btnEndLine.IconDisabled = Nothing
		Me.btnEndLine.ImageDisabled = CType(resources.GetObject("btnEndLine.ImageDisabled"),System.Drawing.Image)
		Me.btnEndLine.ImageEnabledOFF = CType(resources.GetObject("btnEndLine.ImageEnabledOFF"),System.Drawing.Image)
		Me.btnEndLine.ImageEnabledON = CType(resources.GetObject("btnEndLine.ImageEnabledON"),System.Drawing.Image)
		Me.btnEndLine.Location = New System.Drawing.Point(213, 225)
		Me.btnEndLine.Name = "btnEndLine"
		Me.btnEndLine.RefreshWindow = Nothing
		Me.btnEndLine.Size = New System.Drawing.Size(120, 40)
		Me.btnEndLine.StopChangeEvent = true
		Me.btnEndLine.TabIndex = 19
		Me.btnEndLine.Text = "終了直線登録"
		Me.btnEndLine.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btnEndLine.TextIdent = "EndLine"
		Me.btnEndLine.TransparentBackground = true
		Me.btnEndLine.UnitNo = -1
		'
		'btnIgnore
		'
		Me.btnIgnore.BorderColor = System.Drawing.Color.Empty
		Me.btnIgnore.ButtonStyle = FZ_CustomControl.ButtonStyle.[Default]
		Me.btnIgnore.DataIdent = "figure2"
		Me.btnIgnore.DataType = FZ_CustomControl.DATATYPE.BUTTON
		Me.btnIgnore.DropDownMenu = Nothing
		Me.btnIgnore.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.btnIgnore.Icon = Nothing
		Me.btnIgnore.IconDisabled = Nothing
		Me.btnIgnore.ImageDisabled = CType(resources.GetObject("btnIgnore.ImageDisabled"),System.Drawing.Image)
		Me.btnIgnore.ImageEnabledOFF = CType(resources.GetObject("btnIgnore.ImageEnabledOFF"),System.Drawing.Image)
		Me.btnIgnore.ImageEnabledON = CType(resources.GetObject("btnIgnore.ImageEnabledON"),System.Drawing.Image)
		Me.btnIgnore.Location = New System.Drawing.Point(213, 271)
		Me.btnIgnore.Name = "btnIgnore"
		Me.btnIgnore.RefreshWindow = Nothing
		Me.btnIgnore.Size = New System.Drawing.Size(120, 40)
		Me.btnIgnore.StopChangeEvent = true
		Me.btnIgnore.TabIndex = 17
		Me.btnIgnore.Text = "判定外領域登録"
		Me.btnIgnore.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btnIgnore.TextIdent = "IgnoreRegion"
		Me.btnIgnore.TransparentBackground = true
		Me.btnIgnore.UnitNo = -1
		'
		'btnCreateMask
		'
		Me.btnCreateMask.BorderColor = System.Drawing.Color.Empty
		Me.btnCreateMask.ButtonStyle = FZ_CustomControl.ButtonStyle.[Default]
		Me.btnCreateMask.DataIdent = "createMask"
		Me.btnCreateMask.DataType = FZ_CustomControl.DATATYPE.BUTTON
		Me.btnCreateMask.DropDownMenu = Nothing
		Me.btnCreateMask.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.btnCreateMask.Icon = Nothing
		Me.btnCreateMask.IconDisabled = Nothing
		Me.btnCreateMask.ImageDisabled = CType(resources.GetObject("btnCreateMask.ImageDisabled"),System.Drawing.Image)
		Me.btnCreateMask.ImageEnabledOFF = CType(resources.GetObject("btnCreateMask.ImageEnabledOFF"),System.Drawing.Image)
		Me.btnCreateMask.ImageEnabledON = CType(resources.GetObject("btnCreateMask.ImageEnabledON"),System.Drawing.Image)
		Me.btnCreateMask.Location = New System.Drawing.Point(213, 343)
		Me.btnCreateMask.Name = "btnCreateMask"
		Me.btnCreateMask.RefreshWindow = Nothing
		Me.btnCreateMask.Size = New System.Drawing.Size(120, 40)
		Me.btnCreateMask.StopChangeEvent = true
		Me.btnCreateMask.TabIndex = 15
		Me.btnCreateMask.Text = "径路マスク作成"
		Me.btnCreateMask.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btnCreateMask.TextIdent = "MakeMask"
		Me.btnCreateMask.TransparentBackground = true
		Me.btnCreateMask.UnitNo = -1
		'
		'btnArea
		'
		Me.btnArea.BorderColor = System.Drawing.Color.Empty
		Me.btnArea.ButtonStyle = FZ_CustomControl.ButtonStyle.[Default]
		Me.btnArea.DataIdent = "figure0"
		Me.btnArea.DataType = FZ_CustomControl.DATATYPE.BUTTON
		Me.btnArea.DropDownMenu = Nothing
		Me.btnArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.btnArea.Icon = Nothing
		Me.btnArea.IconDisabled = Nothing
		Me.btnArea.ImageDisabled = CType(resources.GetObject("btnArea.ImageDisabled"),System.Drawing.Image)
		Me.btnArea.ImageEnabledOFF = CType(resources.GetObject("btnArea.ImageEnabledOFF"),System.Drawing.Image)
		Me.btnArea.ImageEnabledON = CType(resources.GetObject("btnArea.ImageEnabledON"),System.Drawing.Image)
		Me.btnArea.Location = New System.Drawing.Point(213, 134)
		Me.btnArea.Name = "btnArea"
		Me.btnArea.RefreshWindow = Nothing
		Me.btnArea.Size = New System.Drawing.Size(120, 40)
		Me.btnArea.StopChangeEvent = true
		Me.btnArea.TabIndex = 13
		Me.btnArea.Text = "計測領域登録"
		Me.btnArea.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btnArea.TextIdent = "ProcRegion"
		Me.btnArea.TransparentBackground = true
		Me.btnArea.UnitNo = -1
		'
		'btnLine
		'
		Me.btnLine.BorderColor = System.Drawing.Color.Empty
		Me.btnLine.ButtonStyle = FZ_CustomControl.ButtonStyle.[Default]
		Me.btnLine.DataIdent = "figure1"
		Me.btnLine.DataType = FZ_CustomControl.DATATYPE.BUTTON
		Me.btnLine.DropDownMenu = Nothing
		Me.btnLine.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.btnLine.Icon = Nothing
		Me.btnLine.IconDisabled = Nothing
		Me.btnLine.ImageDisabled = CType(resources.GetObject("btnLine.ImageDisabled"),System.Drawing.Image)
		Me.btnLine.ImageEnabledOFF = CType(resources.GetObject("btnLine.ImageEnabledOFF"),System.Drawing.Image)
		Me.btnLine.ImageEnabledON = CType(resources.GetObject("btnLine.ImageEnabledON"),System.Drawing.Image)
		Me.btnLine.Location = New System.Drawing.Point(213, 180)
		Me.btnLine.Name = "btnLine"
		Me.btnLine.RefreshWindow = Nothing
		Me.btnLine.Size = New System.Drawing.Size(120, 40)
		Me.btnLine.StopChangeEvent = true
		Me.btnLine.TabIndex = 12
		Me.btnLine.Text = "開始直線登録"
		Me.btnLine.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btnLine.TextIdent = "StartLine"
		Me.btnLine.TransparentBackground = true
		Me.btnLine.UnitNo = -1
		'
		'GroupPanel3
		'
		Me.GroupPanel3.Controls.Add(Me.LabelEx5)
		Me.GroupPanel3.Controls.Add(Me.numRouteWidth)
		Me.GroupPanel3.FrameColor = System.Drawing.Color.RoyalBlue
		Me.GroupPanel3.FrameWidth = 2
		Me.GroupPanel3.Location = New System.Drawing.Point(13, 18)
		Me.GroupPanel3.Name = "GroupPanel3"
		Me.GroupPanel3.Size = New System.Drawing.Size(320, 72)
		Me.GroupPanel3.TabIndex = 20
		Me.GroupPanel3.TextIdent = "ModelParam"
		Me.GroupPanel3.TitleColor = System.Drawing.Color.Black
		Me.GroupPanel3.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.GroupPanel3.TitleText = "モデルパラメータ"
		Me.GroupPanel3.TransparentBackground = false
		'
		'LabelEx5
		'
		Me.LabelEx5.DataIdent = ""
		Me.LabelEx5.DataType = FZ_CustomControl.DATATYPE.STRING_0
		Me.LabelEx5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.LabelEx5.Location = New System.Drawing.Point(13, 36)
		Me.LabelEx5.Name = "LabelEx5"
		Me.LabelEx5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.LabelEx5.RefreshWindow = Nothing
		Me.LabelEx5.Size = New System.Drawing.Size(131, 16)
		Me.LabelEx5.StopChangeEvent = true
		Me.LabelEx5.TabIndex = 11
		Me.LabelEx5.Text = "経路許容幅 : "
		Me.LabelEx5.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.LabelEx5.TextIdent = "MaskWidth"
		Me.LabelEx5.TransparentBackground = true
		Me.LabelEx5.UnitNo = -1
		'
		'numRouteWidth
		'
		Me.numRouteWidth.BackColor = System.Drawing.Color.White
		Me.numRouteWidth.DataIdent = "maskWidth"
		Me.numRouteWidth.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.numRouteWidth.DecimalDigits = 0
		Me.numRouteWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.numRouteWidth.ForeColor = System.Drawing.Color.Black
		Me.numRouteWidth.Location = New System.Drawing.Point(169, 32)
		Me.numRouteWidth.MaxValue = 100R
		Me.numRouteWidth.Measurement = 10R
		Me.numRouteWidth.MinValue = 2R
		Me.numRouteWidth.Name = "numRouteWidth"
		Me.numRouteWidth.RefreshWindow = Nothing
		Me.numRouteWidth.Size = New System.Drawing.Size(129, 20)
		Me.numRouteWidth.StopChangeEvent = true
		Me.numRouteWidth.TabIndex = 0
		Me.numRouteWidth.TextIdent = ""
		Me.numRouteWidth.TransparentBackground = false
		Me.numRouteWidth.UnitNo = -1
		Me.numRouteWidth.Value = 10R
		'
		'figsetEmbrocationTrack
		'
		Me.figsetEmbrocationTrack.CautionMessage = "図形登録してください"
		Me.figsetEmbrocationTrack.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 10!, System.Drawing.FontStyle.Bold)
		Me.figsetEmbrocationTrack.CircleMode = FZ_CustomControl.CircleType.[Default]
		Me.figsetEmbrocationTrack.DataIdent = "areaFigure"
		Me.figsetEmbrocationTrack.DataIdentNum_Figure = 0
		Me.figsetEmbrocationTrack.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.figsetEmbrocationTrack.DeleteDisable = false
		Me.figsetEmbrocationTrack.ExclusionMode = true
		Me.figsetEmbrocationTrack.FigureKind = FZ_CustomControl.FigureKind.Area
		Me.figsetEmbrocationTrack.FigureMax = 1
		Me.figsetEmbrocationTrack.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.figsetEmbrocationTrack.ImageWindow = Me.imgMain
		Me.figsetEmbrocationTrack.LineArrowMode = false
		Me.figsetEmbrocationTrack.Location = New System.Drawing.Point(13, 134)
		Me.figsetEmbrocationTrack.Name = "figsetEmbrocationTrack"
		Me.figsetEmbrocationTrack.NotOnlyFigureEnabled = false
		Me.figsetEmbrocationTrack.OrNotEnabled = true
		Me.figsetEmbrocationTrack.RefreshWindow = Nothing
		Me.figsetEmbrocationTrack.SelectedIndex = 0
		Me.figsetEmbrocationTrack.Size = New System.Drawing.Size(320, 420)
		Me.figsetEmbrocationTrack.StopChangeEvent = true
		Me.figsetEmbrocationTrack.TabIndex = 1
		Me.figsetEmbrocationTrack.TextIdent = ""
		Me.figsetEmbrocationTrack.TransparentBackground = true
		Me.figsetEmbrocationTrack.UnitNo = -1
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
		Me.tabMenu5.Size = New System.Drawing.Size(1016, 698)
		Me.tabMenu5.TabIndex = 3
		Me.tabMenu5.Tag = ""
		Me.tabMenu5.Text = "計測パラメータ"
		'
		'grpDispSetting
		'
		Me.grpDispSetting.Controls.Add(Me.CheckBoxEx10)
		Me.grpDispSetting.FrameColor = System.Drawing.Color.RoyalBlue
		Me.grpDispSetting.FrameWidth = 2
		Me.grpDispSetting.Location = New System.Drawing.Point(13, 248)
		Me.grpDispSetting.Name = "grpDispSetting"
		Me.grpDispSetting.Size = New System.Drawing.Size(341, 50)
		Me.grpDispSetting.TabIndex = 0
		Me.grpDispSetting.TextIdent = ""
		Me.grpDispSetting.TitleColor = System.Drawing.Color.Black
		Me.grpDispSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.grpDispSetting.TitleText = "表示設定"
		Me.grpDispSetting.TransparentBackground = false
		'
		'CheckBoxEx10
		'
		Me.CheckBoxEx10.DataIdent = "binaryImage"
		Me.CheckBoxEx10.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.CheckBoxEx10.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.CheckBoxEx10.Location = New System.Drawing.Point(15, 22)
		Me.CheckBoxEx10.Name = "CheckBoxEx10"
		Me.CheckBoxEx10.RefreshWindow = Me.imgMain
		Me.CheckBoxEx10.Size = New System.Drawing.Size(200, 20)
		Me.CheckBoxEx10.TabIndex = 16
		Me.CheckBoxEx10.Text = "2値画像表示"
		Me.CheckBoxEx10.TextIdent = "BinaryImg"
		Me.CheckBoxEx10.UnitNo = -1
		Me.CheckBoxEx10.ValueOff = 0
		Me.CheckBoxEx10.ValueOn = 1
		'
		'btnMeassure
		'
		Me.btnMeassure.BorderColor = System.Drawing.Color.Empty
		Me.btnMeassure.ButtonStyle = FZ_CustomControl.ButtonStyle.[Default]
		Me.btnMeassure.DataIdent = "autoMeasure"
		Me.btnMeassure.DataType = FZ_CustomControl.DATATYPE.BUTTON
		Me.btnMeassure.DropDownMenu = Nothing
		Me.btnMeassure.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.btnMeassure.Icon = Nothing
		Me.btnMeassure.IconDisabled = Nothing
		Me.btnMeassure.ImageDisabled = CType(resources.GetObject("btnMeassure.ImageDisabled"),System.Drawing.Image)
		Me.btnMeassure.ImageEnabledOFF = CType(resources.GetObject("btnMeassure.ImageEnabledOFF"),System.Drawing.Image)
		Me.btnMeassure.ImageEnabledON = CType(resources.GetObject("btnMeassure.ImageEnabledON"),System.Drawing.Image)
		Me.btnMeassure.Location = New System.Drawing.Point(260, 299)
		Me.btnMeassure.Name = "btnMeassure"
		Me.btnMeassure.RefreshWindow = Nothing
		Me.btnMeassure.Size = New System.Drawing.Size(94, 24)
		Me.btnMeassure.StopChangeEvent = true
		Me.btnMeassure.TabIndex = 52
		Me.btnMeassure.Text = "計測"
		Me.btnMeassure.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btnMeassure.TextIdent = ""
		Me.btnMeassure.TransparentBackground = false
		Me.btnMeassure.UnitNo = -1
		'
		'lblMeassurement
		'
		Me.lblMeassurement.DataIdent = ""
		Me.lblMeassurement.DataType = FZ_CustomControl.DATATYPE.STRING_0
		Me.lblMeassurement.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.lblMeassurement.Location = New System.Drawing.Point(34, 303)
		Me.lblMeassurement.Name = "lblMeassurement"
		Me.lblMeassurement.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblMeassurement.RefreshWindow = Nothing
		Me.lblMeassurement.Size = New System.Drawing.Size(241, 18)
		Me.lblMeassurement.StopChangeEvent = true
		Me.lblMeassurement.TabIndex = 51
		Me.lblMeassurement.Text = "この処理項目をテスト計測する"
		Me.lblMeassurement.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblMeassurement.TextIdent = ""
		Me.lblMeassurement.TransparentBackground = true
		Me.lblMeassurement.UnitNo = -1
		'
		'grpJudgeCond
		'
		Me.grpJudgeCond.Controls.Add(Me.lblLenShortValue)
		Me.grpJudgeCond.Controls.Add(Me.lmtLenShort)
		Me.grpJudgeCond.Controls.Add(Me.lmtLenLong)
		Me.grpJudgeCond.Controls.Add(Me.lblShortLen)
		Me.grpJudgeCond.Controls.Add(Me.lblLenLongValue)
		Me.grpJudgeCond.Controls.Add(Me.lblLongLen)
		Me.grpJudgeCond.Controls.Add(Me.lmtLackWidth)
		Me.grpJudgeCond.Controls.Add(Me.lblLackWidthValue)
		Me.grpJudgeCond.Controls.Add(Me.lblLackWidth)
		Me.grpJudgeCond.Controls.Add(Me.lmtMinWidth)
		Me.grpJudgeCond.Controls.Add(Me.lblMinWidthValue)
		Me.grpJudgeCond.Controls.Add(Me.lblMaxWidthValue)
		Me.grpJudgeCond.Controls.Add(Me.lmtMaxWidth)
		Me.grpJudgeCond.Controls.Add(Me.lmtAveWidth)
		Me.grpJudgeCond.Controls.Add(Me.lblAveWidthValue)
		Me.grpJudgeCond.Controls.Add(Me.lblAveWidth)
		Me.grpJudgeCond.Controls.Add(Me.lblMaxWidth)
		Me.grpJudgeCond.Controls.Add(Me.lblMinWidth)
		Me.grpJudgeCond.FrameColor = System.Drawing.Color.RoyalBlue
		Me.grpJudgeCond.FrameWidth = 2
		Me.grpJudgeCond.Location = New System.Drawing.Point(13, 323)
		Me.grpJudgeCond.Name = "grpJudgeCond"
		Me.grpJudgeCond.Size = New System.Drawing.Size(341, 313)
		Me.grpJudgeCond.TabIndex = 53
		Me.grpJudgeCond.TextIdent = ""
		Me.grpJudgeCond.TitleColor = System.Drawing.Color.Black
		Me.grpJudgeCond.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.grpJudgeCond.TitleText = "判定条件"
		Me.grpJudgeCond.TransparentBackground = false
		'
		'lblLenShortValue
		'
		Me.lblLenShortValue.DataIdent = "lenShort"
		Me.lblLenShortValue.DataType = FZ_CustomControl.DATATYPE.STRING_0
		Me.lblLenShortValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.lblLenShortValue.Location = New System.Drawing.Point(173, 69)
		Me.lblLenShortValue.Name = "lblLenShortValue"
		Me.lblLenShortValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblLenShortValue.RefreshWindow = Nothing
		Me.lblLenShortValue.Size = New System.Drawing.Size(156, 14)
		Me.lblLenShortValue.StopChangeEvent = true
		Me.lblLenShortValue.TabIndex = 63
		Me.lblLenShortValue.Text = "9999999.999"
		Me.lblLenShortValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblLenShortValue.TextIdent = ""
		Me.lblLenShortValue.TransparentBackground = true
		Me.lblLenShortValue.UnitNo = -1
		'
		'lmtLenShort
		'
		Me.lmtLenShort.ArrayMode = FZ_CustomControl.ARRAYSTYLE.STRAIGHT
		Me.lmtLenShort.DataIdent = ""
		Me.lmtLenShort.DataIdentLow = "lowerLenShort"
		Me.lmtLenShort.DataIdentUpp = "upperLenShort"
		Me.lmtLenShort.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.lmtLenShort.DecimalDigits = 4
		Me.lmtLenShort.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.lmtLenShort.Location = New System.Drawing.Point(71, 88)
		Me.lmtLenShort.LowValue = 0R
		Me.lmtLenShort.MaxValue = 99999.9999R
		Me.lmtLenShort.MinValue = 0R
		Me.lmtLenShort.Name = "lmtLenShort"
		Me.lmtLenShort.RefreshWindow = Nothing
		Me.lmtLenShort.Size = New System.Drawing.Size(257, 20)
		Me.lmtLenShort.StopChangeEvent = true
		Me.lmtLenShort.TabIndex = 65
		Me.lmtLenShort.Text = "LimitBox1"
		Me.lmtLenShort.TextIdent = ""
		Me.lmtLenShort.TransparentBackground = true
		Me.lmtLenShort.UnitNo = -1
		Me.lmtLenShort.UppValue = 99999.9999R
		'
		'lmtLenLong
		'
		Me.lmtLenLong.ArrayMode = FZ_CustomControl.ARRAYSTYLE.STRAIGHT
		Me.lmtLenLong.DataIdent = ""
		Me.lmtLenLong.DataIdentLow = "lowerLenLong"
		Me.lmtLenLong.DataIdentUpp = "upperLenLong"
		Me.lmtLenLong.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.lmtLenLong.DecimalDigits = 4
		Me.lmtLenLong.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.lmtLenLong.Location = New System.Drawing.Point(71, 42)
		Me.lmtLenLong.LowValue = 0R
		Me.lmtLenLong.MaxValue = 99999.9999R
		Me.lmtLenLong.MinValue = 0R
		Me.lmtLenLong.Name = "lmtLenLong"
		Me.lmtLenLong.RefreshWindow = Nothing
		Me.lmtLenLong.Size = New System.Drawing.Size(257, 20)
		Me.lmtLenLong.StopChangeEvent = true
		Me.lmtLenLong.TabIndex = 62
		Me.lmtLenLong.Text = "LimitBox1"
		Me.lmtLenLong.TextIdent = ""
		Me.lmtLenLong.TransparentBackground = true
		Me.lmtLenLong.UnitNo = -1
		Me.lmtLenLong.UppValue = 99999.9999R
		'
		'lblShortLen
		'
		Me.lblShortLen.DataIdent = ""
		Me.lblShortLen.DataType = FZ_CustomControl.DATATYPE.STRING_0
		Me.lblShortLen.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.lblShortLen.Location = New System.Drawing.Point(9, 70)
		Me.lblShortLen.Name = "lblShortLen"
		Me.lblShortLen.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblShortLen.RefreshWindow = Nothing
		Me.lblShortLen.Size = New System.Drawing.Size(153, 15)
		Me.lblShortLen.StopChangeEvent = true
		Me.lblShortLen.TabIndex = 64
		Me.lblShortLen.Text = "経路長（短）："
		Me.lblShortLen.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblShortLen.TextIdent = "LenShort"
		Me.lblShortLen.TransparentBackground = true
		Me.lblShortLen.UnitNo = -1
		'
		'lblLenLongValue
		'
		Me.lblLenLongValue.DataIdent = "lenLong"
		Me.lblLenLongValue.DataType = FZ_CustomControl.DATATYPE.STRING_0
		Me.lblLenLongValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.lblLenLongValue.Location = New System.Drawing.Point(173, 24)
		Me.lblLenLongValue.Name = "lblLenLongValue"
		Me.lblLenLongValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblLenLongValue.RefreshWindow = Nothing
		Me.lblLenLongValue.Size = New System.Drawing.Size(157, 12)
		Me.lblLenLongValue.StopChangeEvent = true
		Me.lblLenLongValue.TabIndex = 66
		Me.lblLenLongValue.Text = "9999999.999"
		Me.lblLenLongValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblLenLongValue.TextIdent = ""
		Me.lblLenLongValue.TransparentBackground = true
		Me.lblLenLongValue.UnitNo = -1
		'
		'lblLongLen
		'
		Me.lblLongLen.DataIdent = ""
		Me.lblLongLen.DataType = FZ_CustomControl.DATATYPE.STRING_0
		Me.lblLongLen.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.lblLongLen.Location = New System.Drawing.Point(9, 24)
		Me.lblLongLen.Name = "lblLongLen"
		Me.lblLongLen.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblLongLen.RefreshWindow = Nothing
		Me.lblLongLen.Size = New System.Drawing.Size(153, 14)
		Me.lblLongLen.StopChangeEvent = true
		Me.lblLongLen.TabIndex = 61
		Me.lblLongLen.Text = "経路長（長）:"
		Me.lblLongLen.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblLongLen.TextIdent = "LenLong"
		Me.lblLongLen.TransparentBackground = true
		Me.lblLongLen.UnitNo = -1
		'
		'lmtLackWidth
		'
		Me.lmtLackWidth.ArrayMode = FZ_CustomControl.ARRAYSTYLE.STRAIGHT
		Me.lmtLackWidth.DataIdent = ""
		Me.lmtLackWidth.DataIdentLow = "lowerLackWidth"
		Me.lmtLackWidth.DataIdentUpp = "upperLackWidth"
		Me.lmtLackWidth.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.lmtLackWidth.DecimalDigits = 4
		Me.lmtLackWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.lmtLackWidth.Location = New System.Drawing.Point(71, 273)
		Me.lmtLackWidth.LowValue = 0R
		Me.lmtLackWidth.MaxValue = 99999.9999R
		Me.lmtLackWidth.MinValue = 0R
		Me.lmtLackWidth.Name = "lmtLackWidth"
		Me.lmtLackWidth.RefreshWindow = Nothing
		Me.lmtLackWidth.Size = New System.Drawing.Size(257, 20)
		Me.lmtLackWidth.StopChangeEvent = true
		Me.lmtLackWidth.TabIndex = 10
		Me.lmtLackWidth.Text = "LimitBox2"
		Me.lmtLackWidth.TextIdent = ""
		Me.lmtLackWidth.TransparentBackground = true
		Me.lmtLackWidth.UnitNo = -1
		Me.lmtLackWidth.UppValue = 99999.9999R
		'
		'lblLackWidthValue
		'
		Me.lblLackWidthValue.DataIdent = "lackWidth"
		Me.lblLackWidthValue.DataType = FZ_CustomControl.DATATYPE.STRING_0
		Me.lblLackWidthValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.lblLackWidthValue.Location = New System.Drawing.Point(177, 253)
		Me.lblLackWidthValue.Name = "lblLackWidthValue"
		Me.lblLackWidthValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblLackWidthValue.RefreshWindow = Nothing
		Me.lblLackWidthValue.Size = New System.Drawing.Size(151, 16)
		Me.lblLackWidthValue.StopChangeEvent = true
		Me.lblLackWidthValue.TabIndex = 11
		Me.lblLackWidthValue.Text = "9999999.999"
		Me.lblLackWidthValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblLackWidthValue.TextIdent = ""
		Me.lblLackWidthValue.TransparentBackground = true
		Me.lblLackWidthValue.UnitNo = -1
		'
		'lblLackWidth
		'
		Me.lblLackWidth.DataIdent = ""
		Me.lblLackWidth.DataType = FZ_CustomControl.DATATYPE.STRING_0
		Me.lblLackWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.lblLackWidth.Location = New System.Drawing.Point(9, 255)
		Me.lblLackWidth.Name = "lblLackWidth"
		Me.lblLackWidth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblLackWidth.RefreshWindow = Nothing
		Me.lblLackWidth.Size = New System.Drawing.Size(97, 16)
		Me.lblLackWidth.StopChangeEvent = true
		Me.lblLackWidth.TabIndex = 9
		Me.lblLackWidth.Text = "途切れ幅:"
		Me.lblLackWidth.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblLackWidth.TextIdent = "LackWidth"
		Me.lblLackWidth.TransparentBackground = true
		Me.lblLackWidth.UnitNo = -1
		'
		'lmtMinWidth
		'
		Me.lmtMinWidth.ArrayMode = FZ_CustomControl.ARRAYSTYLE.STRAIGHT
		Me.lmtMinWidth.DataIdent = ""
		Me.lmtMinWidth.DataIdentLow = "lowerMinWidth"
		Me.lmtMinWidth.DataIdentUpp = "upperMinWidth"
		Me.lmtMinWidth.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.lmtMinWidth.DecimalDigits = 4
		Me.lmtMinWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.lmtMinWidth.Location = New System.Drawing.Point(71, 132)
		Me.lmtMinWidth.LowValue = 0R
		Me.lmtMinWidth.MaxValue = 99999.9999R
		Me.lmtMinWidth.MinValue = 0R
		Me.lmtMinWidth.Name = "lmtMinWidth"
		Me.lmtMinWidth.RefreshWindow = Nothing
		Me.lmtMinWidth.Size = New System.Drawing.Size(257, 20)
		Me.lmtMinWidth.StopChangeEvent = true
		Me.lmtMinWidth.TabIndex = 1
		Me.lmtMinWidth.Text = "LimitBox1"
		Me.lmtMinWidth.TextIdent = ""
		Me.lmtMinWidth.TransparentBackground = true
		Me.lmtMinWidth.UnitNo = -1
		Me.lmtMinWidth.UppValue = 99999.9999R
		'
		'lblMinWidthValue
		'
		Me.lblMinWidthValue.DataIdent = "gravityX"
		Me.lblMinWidthValue.DataType = FZ_CustomControl.DATATYPE.STRING_0
		Me.lblMinWidthValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.lblMinWidthValue.Location = New System.Drawing.Point(173, 114)
		Me.lblMinWidthValue.Name = "lblMinWidthValue"
		Me.lblMinWidthValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblMinWidthValue.RefreshWindow = Nothing
		Me.lblMinWidthValue.Size = New System.Drawing.Size(155, 12)
		Me.lblMinWidthValue.StopChangeEvent = true
		Me.lblMinWidthValue.TabIndex = 5
		Me.lblMinWidthValue.Text = "9999999.999"
		Me.lblMinWidthValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblMinWidthValue.TextIdent = ""
		Me.lblMinWidthValue.TransparentBackground = true
		Me.lblMinWidthValue.UnitNo = -1
		'
		'lblMaxWidthValue
		'
		Me.lblMaxWidthValue.DataIdent = "area"
		Me.lblMaxWidthValue.DataType = FZ_CustomControl.DATATYPE.STRING_0
		Me.lblMaxWidthValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.lblMaxWidthValue.Location = New System.Drawing.Point(171, 158)
		Me.lblMaxWidthValue.Name = "lblMaxWidthValue"
		Me.lblMaxWidthValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblMaxWidthValue.RefreshWindow = Nothing
		Me.lblMaxWidthValue.Size = New System.Drawing.Size(157, 12)
		Me.lblMaxWidthValue.StopChangeEvent = true
		Me.lblMaxWidthValue.TabIndex = 2
		Me.lblMaxWidthValue.Text = "9999999.999"
		Me.lblMaxWidthValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblMaxWidthValue.TextIdent = ""
		Me.lblMaxWidthValue.TransparentBackground = true
		Me.lblMaxWidthValue.UnitNo = -1
		'
		'lmtMaxWidth
		'
		Me.lmtMaxWidth.ArrayMode = FZ_CustomControl.ARRAYSTYLE.STRAIGHT
		Me.lmtMaxWidth.DataIdent = ""
		Me.lmtMaxWidth.DataIdentLow = "lowerMaxWidth"
		Me.lmtMaxWidth.DataIdentUpp = "upperMaxWidth"
		Me.lmtMaxWidth.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.lmtMaxWidth.DecimalDigits = 4
		Me.lmtMaxWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.lmtMaxWidth.Location = New System.Drawing.Point(71, 178)
		Me.lmtMaxWidth.LowValue = 0R
		Me.lmtMaxWidth.MaxValue = 99999.9999R
		Me.lmtMaxWidth.MinValue = 0R
		Me.lmtMaxWidth.Name = "lmtMaxWidth"
		Me.lmtMaxWidth.RefreshWindow = Nothing
		Me.lmtMaxWidth.Size = New System.Drawing.Size(257, 20)
		Me.lmtMaxWidth.StopChangeEvent = true
		Me.lmtMaxWidth.TabIndex = 4
		Me.lmtMaxWidth.Text = "LimitBox1"
		Me.lmtMaxWidth.TextIdent = ""
		Me.lmtMaxWidth.TransparentBackground = true
		Me.lmtMaxWidth.UnitNo = -1
		Me.lmtMaxWidth.UppValue = 99999.9999R
		'
		'lmtAveWidth
		'
		Me.lmtAveWidth.ArrayMode = FZ_CustomControl.ARRAYSTYLE.STRAIGHT
		Me.lmtAveWidth.DataIdent = ""
		Me.lmtAveWidth.DataIdentLow = "lowerAveWidth"
		Me.lmtAveWidth.DataIdentUpp = "upperAveWidth"
		Me.lmtAveWidth.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.lmtAveWidth.DecimalDigits = 4
		Me.lmtAveWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.lmtAveWidth.Location = New System.Drawing.Point(71, 225)
		Me.lmtAveWidth.LowValue = 0R
		Me.lmtAveWidth.MaxValue = 99999.9999R
		Me.lmtAveWidth.MinValue = 0R
		Me.lmtAveWidth.Name = "lmtAveWidth"
		Me.lmtAveWidth.RefreshWindow = Nothing
		Me.lmtAveWidth.Size = New System.Drawing.Size(257, 20)
		Me.lmtAveWidth.StopChangeEvent = true
		Me.lmtAveWidth.TabIndex = 7
		Me.lmtAveWidth.Text = "LimitBox2"
		Me.lmtAveWidth.TextIdent = ""
		Me.lmtAveWidth.TransparentBackground = true
		Me.lmtAveWidth.UnitNo = -1
		Me.lmtAveWidth.UppValue = 99999.9999R
		'
		'lblAveWidthValue
		'
		Me.lblAveWidthValue.DataIdent = "gravityY"
		Me.lblAveWidthValue.DataType = FZ_CustomControl.DATATYPE.STRING_0
		Me.lblAveWidthValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.lblAveWidthValue.Location = New System.Drawing.Point(173, 207)
		Me.lblAveWidthValue.Name = "lblAveWidthValue"
		Me.lblAveWidthValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblAveWidthValue.RefreshWindow = Nothing
		Me.lblAveWidthValue.Size = New System.Drawing.Size(155, 12)
		Me.lblAveWidthValue.StopChangeEvent = true
		Me.lblAveWidthValue.TabIndex = 8
		Me.lblAveWidthValue.Text = "9999999.999"
		Me.lblAveWidthValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblAveWidthValue.TextIdent = ""
		Me.lblAveWidthValue.TransparentBackground = true
		Me.lblAveWidthValue.UnitNo = -1
		'
		'lblAveWidth
		'
		Me.lblAveWidth.DataIdent = ""
		Me.lblAveWidth.DataType = FZ_CustomControl.DATATYPE.STRING_0
		Me.lblAveWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.lblAveWidth.Location = New System.Drawing.Point(9, 209)
		Me.lblAveWidth.Name = "lblAveWidth"
		Me.lblAveWidth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblAveWidth.RefreshWindow = Nothing
		Me.lblAveWidth.Size = New System.Drawing.Size(97, 16)
		Me.lblAveWidth.StopChangeEvent = true
		Me.lblAveWidth.TabIndex = 6
		Me.lblAveWidth.Text = "平均幅:"
		Me.lblAveWidth.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblAveWidth.TextIdent = "AveWidth"
		Me.lblAveWidth.TransparentBackground = true
		Me.lblAveWidth.UnitNo = -1
		'
		'lblMaxWidth
		'
		Me.lblMaxWidth.DataIdent = ""
		Me.lblMaxWidth.DataType = FZ_CustomControl.DATATYPE.STRING_0
		Me.lblMaxWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.lblMaxWidth.Location = New System.Drawing.Point(9, 160)
		Me.lblMaxWidth.Name = "lblMaxWidth"
		Me.lblMaxWidth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblMaxWidth.RefreshWindow = Nothing
		Me.lblMaxWidth.Size = New System.Drawing.Size(97, 14)
		Me.lblMaxWidth.StopChangeEvent = true
		Me.lblMaxWidth.TabIndex = 3
		Me.lblMaxWidth.Text = "最大幅："
		Me.lblMaxWidth.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblMaxWidth.TextIdent = "MaxWidth"
		Me.lblMaxWidth.TransparentBackground = true
		Me.lblMaxWidth.UnitNo = -1
		'
		'lblMinWidth
		'
		Me.lblMinWidth.DataIdent = ""
		Me.lblMinWidth.DataType = FZ_CustomControl.DATATYPE.STRING_0
		Me.lblMinWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.lblMinWidth.Location = New System.Drawing.Point(9, 115)
		Me.lblMinWidth.Name = "lblMinWidth"
		Me.lblMinWidth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblMinWidth.RefreshWindow = Nothing
		Me.lblMinWidth.Size = New System.Drawing.Size(97, 14)
		Me.lblMinWidth.StopChangeEvent = true
		Me.lblMinWidth.TabIndex = 0
		Me.lblMinWidth.Text = "最小幅:"
		Me.lblMinWidth.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblMinWidth.TextIdent = "MinWidth"
		Me.lblMinWidth.TransparentBackground = true
		Me.lblMinWidth.UnitNo = -1
		'
		'grpMessureParam
		'
		Me.grpMessureParam.Controls.Add(Me.cmbInspectionKind)
		Me.grpMessureParam.Controls.Add(Me.lblInspectionKind)
		Me.grpMessureParam.Controls.Add(Me.GroupPanel7)
		Me.grpMessureParam.Controls.Add(Me.LimitBox1)
		Me.grpMessureParam.Controls.Add(Me.LabelEx2)
		Me.grpMessureParam.Controls.Add(Me.GroupPanel6)
		Me.grpMessureParam.Controls.Add(Me.GroupPanel5)
		Me.grpMessureParam.Controls.Add(Me.LabelEx1)
		Me.grpMessureParam.Controls.Add(Me.LabelEx7)
		Me.grpMessureParam.Controls.Add(Me.lblEdgeFill)
		Me.grpMessureParam.FrameColor = System.Drawing.Color.RoyalBlue
		Me.grpMessureParam.FrameWidth = 2
		Me.grpMessureParam.Location = New System.Drawing.Point(13, 15)
		Me.grpMessureParam.Name = "grpMessureParam"
		Me.grpMessureParam.Size = New System.Drawing.Size(341, 233)
		Me.grpMessureParam.TabIndex = 54
		Me.grpMessureParam.TextIdent = ""
		Me.grpMessureParam.TitleColor = System.Drawing.Color.Black
		Me.grpMessureParam.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.grpMessureParam.TitleText = "計測条件"
		Me.grpMessureParam.TransparentBackground = false
		'
		'cmbInspectionKind
		'
		Me.cmbInspectionKind.DataIdent = "inspectionKind"
		Me.cmbInspectionKind.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.cmbInspectionKind.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.cmbInspectionKind.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.cmbInspectionKind.Items.AddRange(New Object() {"##LabelWidth", "##LabelRoute", "##LabelBoth"})
		Me.cmbInspectionKind.Location = New System.Drawing.Point(146, 17)
		Me.cmbInspectionKind.Name = "cmbInspectionKind"
		Me.cmbInspectionKind.RefreshWindow = Nothing
		Me.cmbInspectionKind.Size = New System.Drawing.Size(184, 21)
		Me.cmbInspectionKind.TabIndex = 67
		Me.cmbInspectionKind.UnitNo = -1
		'
		'lblInspectionKind
		'
		Me.lblInspectionKind.DataIdent = ""
		Me.lblInspectionKind.DataType = FZ_CustomControl.DATATYPE.STRING_0
		Me.lblInspectionKind.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.lblInspectionKind.Location = New System.Drawing.Point(11, 21)
		Me.lblInspectionKind.Name = "lblInspectionKind"
		Me.lblInspectionKind.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblInspectionKind.RefreshWindow = Nothing
		Me.lblInspectionKind.Size = New System.Drawing.Size(129, 16)
		Me.lblInspectionKind.StopChangeEvent = true
		Me.lblInspectionKind.TabIndex = 66
		Me.lblInspectionKind.Text = "InspectionKind"
		Me.lblInspectionKind.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblInspectionKind.TextIdent = "InspectionKind"
		Me.lblInspectionKind.TransparentBackground = true
		Me.lblInspectionKind.UnitNo = -1
		'
		'GroupPanel7
		'
		Me.GroupPanel7.BackColor = System.Drawing.SystemColors.Window
		Me.GroupPanel7.Controls.Add(Me.rdoEdgefill)
		Me.GroupPanel7.Controls.Add(Me.rdoNothing)
		Me.GroupPanel7.Controls.Add(Me.rdoStopgap)
		Me.GroupPanel7.FrameColor = System.Drawing.Color.Transparent
		Me.GroupPanel7.FrameWidth = 0
		Me.GroupPanel7.Location = New System.Drawing.Point(168, 154)
		Me.GroupPanel7.Name = "GroupPanel7"
		Me.GroupPanel7.Size = New System.Drawing.Size(156, 72)
		Me.GroupPanel7.TabIndex = 68
		Me.GroupPanel7.TextIdent = ""
		Me.GroupPanel7.TitleColor = System.Drawing.Color.Black
		Me.GroupPanel7.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.GroupPanel7.TitleText = ""
		Me.GroupPanel7.TransparentBackground = false
		'
		'rdoEdgefill
		'
		Me.rdoEdgefill.DataIdent = "edgeFill"
		Me.rdoEdgefill.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.rdoEdgefill.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.rdoEdgefill.Location = New System.Drawing.Point(3, 28)
		Me.rdoEdgefill.Name = "rdoEdgefill"
		Me.rdoEdgefill.RefreshWindow = Nothing
		Me.rdoEdgefill.Size = New System.Drawing.Size(112, 20)
		Me.rdoEdgefill.TabIndex = 22
		Me.rdoEdgefill.Text = "輪郭塗り潰し"
		Me.rdoEdgefill.TextIdent = ""
		Me.rdoEdgefill.TransparentBackground = true
		Me.rdoEdgefill.UnitNo = -1
		Me.rdoEdgefill.Value = 1
		'
		'rdoNothing
		'
		Me.rdoNothing.DataIdent = "edgeFill"
		Me.rdoNothing.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.rdoNothing.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.rdoNothing.Location = New System.Drawing.Point(3, 4)
		Me.rdoNothing.Name = "rdoNothing"
		Me.rdoNothing.RefreshWindow = Nothing
		Me.rdoNothing.Size = New System.Drawing.Size(52, 20)
		Me.rdoNothing.TabIndex = 21
		Me.rdoNothing.Text = "なし"
		Me.rdoNothing.TextIdent = ""
		Me.rdoNothing.TransparentBackground = true
		Me.rdoNothing.UnitNo = -1
		Me.rdoNothing.Value = 0
		'
		'rdoStopgap
		'
		Me.rdoStopgap.DataIdent = "edgeFill"
		Me.rdoStopgap.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.rdoStopgap.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.rdoStopgap.Location = New System.Drawing.Point(3, 52)
		Me.rdoStopgap.Name = "rdoStopgap"
		Me.rdoStopgap.RefreshWindow = Nothing
		Me.rdoStopgap.Size = New System.Drawing.Size(134, 20)
		Me.rdoStopgap.TabIndex = 23
		Me.rdoStopgap.Text = "穴埋め"
		Me.rdoStopgap.TextIdent = ""
		Me.rdoStopgap.TransparentBackground = true
		Me.rdoStopgap.UnitNo = -1
		Me.rdoStopgap.Value = 2
		'
		'LimitBox1
		'
		Me.LimitBox1.ArrayMode = FZ_CustomControl.ARRAYSTYLE.STRAIGHT
		Me.LimitBox1.DataIdent = ""
		Me.LimitBox1.DataIdentLow = "lowerFillLabelArea"
		Me.LimitBox1.DataIdentUpp = "upperFillLabelArea"
		Me.LimitBox1.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.LimitBox1.DecimalDigits = 0
		Me.LimitBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.LimitBox1.Location = New System.Drawing.Point(71, 125)
		Me.LimitBox1.LowValue = 100R
		Me.LimitBox1.MaxValue = 999999999R
		Me.LimitBox1.MinValue = 0R
		Me.LimitBox1.Name = "LimitBox1"
		Me.LimitBox1.RefreshWindow = Nothing
		Me.LimitBox1.Size = New System.Drawing.Size(257, 20)
		Me.LimitBox1.StopChangeEvent = true
		Me.LimitBox1.TabIndex = 56
		Me.LimitBox1.Text = "LimitBox1"
		Me.LimitBox1.TextIdent = ""
		Me.LimitBox1.TransparentBackground = true
		Me.LimitBox1.UnitNo = -1
		Me.LimitBox1.UppValue = 999999999R
		'
		'LabelEx2
		'
		Me.LabelEx2.DataIdent = ""
		Me.LabelEx2.DataType = FZ_CustomControl.DATATYPE.STRING_0
		Me.LabelEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.LabelEx2.Location = New System.Drawing.Point(9, 103)
		Me.LabelEx2.Name = "LabelEx2"
		Me.LabelEx2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.LabelEx2.RefreshWindow = Nothing
		Me.LabelEx2.Size = New System.Drawing.Size(129, 16)
		Me.LabelEx2.StopChangeEvent = true
		Me.LabelEx2.TabIndex = 55
		Me.LabelEx2.Text = "対象面積範囲 : "
		Me.LabelEx2.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.LabelEx2.TextIdent = "objarearange"
		Me.LabelEx2.TransparentBackground = true
		Me.LabelEx2.UnitNo = -1
		'
		'GroupPanel6
		'
		Me.GroupPanel6.BackColor = System.Drawing.SystemColors.Window
		Me.GroupPanel6.Controls.Add(Me.RadioButtonEx4)
		Me.GroupPanel6.Controls.Add(Me.RadioButtonEx2)
		Me.GroupPanel6.FrameColor = System.Drawing.Color.Transparent
		Me.GroupPanel6.FrameWidth = 0
		Me.GroupPanel6.Location = New System.Drawing.Point(168, 75)
		Me.GroupPanel6.Name = "GroupPanel6"
		Me.GroupPanel6.Size = New System.Drawing.Size(160, 21)
		Me.GroupPanel6.TabIndex = 69
		Me.GroupPanel6.TextIdent = ""
		Me.GroupPanel6.TitleColor = System.Drawing.Color.Black
		Me.GroupPanel6.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.GroupPanel6.TitleText = ""
		Me.GroupPanel6.TransparentBackground = false
		'
		'RadioButtonEx4
		'
		Me.RadioButtonEx4.DataIdent = "labelingOnOff"
		Me.RadioButtonEx4.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.RadioButtonEx4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.RadioButtonEx4.Location = New System.Drawing.Point(9, 1)
		Me.RadioButtonEx4.Name = "RadioButtonEx4"
		Me.RadioButtonEx4.RefreshWindow = Nothing
		Me.RadioButtonEx4.Size = New System.Drawing.Size(69, 20)
		Me.RadioButtonEx4.TabIndex = 30
		Me.RadioButtonEx4.Text = "しない"
		Me.RadioButtonEx4.TextIdent = "DoNot"
		Me.RadioButtonEx4.TransparentBackground = true
		Me.RadioButtonEx4.UnitNo = -1
		Me.RadioButtonEx4.Value = 0
		'
		'RadioButtonEx2
		'
		Me.RadioButtonEx2.DataIdent = "labelingOnOff"
		Me.RadioButtonEx2.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.RadioButtonEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.RadioButtonEx2.Location = New System.Drawing.Point(95, 1)
		Me.RadioButtonEx2.Name = "RadioButtonEx2"
		Me.RadioButtonEx2.RefreshWindow = Nothing
		Me.RadioButtonEx2.Size = New System.Drawing.Size(53, 20)
		Me.RadioButtonEx2.TabIndex = 31
		Me.RadioButtonEx2.Text = "する"
		Me.RadioButtonEx2.TextIdent = "Do"
		Me.RadioButtonEx2.TransparentBackground = true
		Me.RadioButtonEx2.UnitNo = -1
		Me.RadioButtonEx2.Value = 1
		'
		'GroupPanel5
		'
		Me.GroupPanel5.BackColor = System.Drawing.SystemColors.Window
		Me.GroupPanel5.Controls.Add(Me.RadioButtonEx1)
		Me.GroupPanel5.Controls.Add(Me.RadioButtonEx3)
		Me.GroupPanel5.FrameColor = System.Drawing.Color.Transparent
		Me.GroupPanel5.FrameWidth = 0
		Me.GroupPanel5.Location = New System.Drawing.Point(168, 47)
		Me.GroupPanel5.Name = "GroupPanel5"
		Me.GroupPanel5.Size = New System.Drawing.Size(160, 20)
		Me.GroupPanel5.TabIndex = 70
		Me.GroupPanel5.TextIdent = ""
		Me.GroupPanel5.TitleColor = System.Drawing.Color.Black
		Me.GroupPanel5.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.GroupPanel5.TitleText = ""
		Me.GroupPanel5.TransparentBackground = false
		'
		'RadioButtonEx1
		'
		Me.RadioButtonEx1.DataIdent = "noiseCut"
		Me.RadioButtonEx1.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.RadioButtonEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.RadioButtonEx1.Location = New System.Drawing.Point(95, 1)
		Me.RadioButtonEx1.Name = "RadioButtonEx1"
		Me.RadioButtonEx1.RefreshWindow = Nothing
		Me.RadioButtonEx1.Size = New System.Drawing.Size(53, 20)
		Me.RadioButtonEx1.TabIndex = 28
		Me.RadioButtonEx1.Text = "する"
		Me.RadioButtonEx1.TextIdent = "Do"
		Me.RadioButtonEx1.TransparentBackground = true
		Me.RadioButtonEx1.UnitNo = -1
		Me.RadioButtonEx1.Value = 1
		'
		'RadioButtonEx3
		'
		Me.RadioButtonEx3.DataIdent = "noiseCut"
		Me.RadioButtonEx3.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.RadioButtonEx3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.RadioButtonEx3.Location = New System.Drawing.Point(9, 1)
		Me.RadioButtonEx3.Name = "RadioButtonEx3"
		Me.RadioButtonEx3.RefreshWindow = Nothing
		Me.RadioButtonEx3.Size = New System.Drawing.Size(69, 20)
		Me.RadioButtonEx3.TabIndex = 27
		Me.RadioButtonEx3.Text = "しない"
		Me.RadioButtonEx3.TextIdent = "DoNot"
		Me.RadioButtonEx3.TransparentBackground = true
		Me.RadioButtonEx3.UnitNo = -1
		Me.RadioButtonEx3.Value = 0
		'
		'LabelEx1
		'
		Me.LabelEx1.DataIdent = ""
		Me.LabelEx1.DataType = FZ_CustomControl.DATATYPE.STRING_0
		Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.LabelEx1.Location = New System.Drawing.Point(9, 76)
		Me.LabelEx1.Name = "LabelEx1"
		Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.LabelEx1.RefreshWindow = Nothing
		Me.LabelEx1.Size = New System.Drawing.Size(129, 16)
		Me.LabelEx1.StopChangeEvent = true
		Me.LabelEx1.TabIndex = 32
		Me.LabelEx1.Text = "ラベリング : "
		Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.LabelEx1.TextIdent = "Labeling"
		Me.LabelEx1.TransparentBackground = true
		Me.LabelEx1.UnitNo = -1
		'
		'LabelEx7
		'
		Me.LabelEx7.DataIdent = ""
		Me.LabelEx7.DataType = FZ_CustomControl.DATATYPE.STRING_0
		Me.LabelEx7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.LabelEx7.Location = New System.Drawing.Point(9, 47)
		Me.LabelEx7.Name = "LabelEx7"
		Me.LabelEx7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.LabelEx7.RefreshWindow = Nothing
		Me.LabelEx7.Size = New System.Drawing.Size(129, 16)
		Me.LabelEx7.StopChangeEvent = true
		Me.LabelEx7.TabIndex = 29
		Me.LabelEx7.Text = "ノイズ除去 : "
		Me.LabelEx7.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.LabelEx7.TextIdent = "NoiseCut"
		Me.LabelEx7.TransparentBackground = true
		Me.LabelEx7.UnitNo = -1
		'
		'lblEdgeFill
		'
		Me.lblEdgeFill.DataIdent = ""
		Me.lblEdgeFill.DataType = FZ_CustomControl.DATATYPE.STRING_0
		Me.lblEdgeFill.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.lblEdgeFill.Location = New System.Drawing.Point(9, 154)
		Me.lblEdgeFill.Name = "lblEdgeFill"
		Me.lblEdgeFill.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblEdgeFill.RefreshWindow = Nothing
		Me.lblEdgeFill.Size = New System.Drawing.Size(162, 16)
		Me.lblEdgeFill.StopChangeEvent = true
		Me.lblEdgeFill.TabIndex = 10
		Me.lblEdgeFill.Text = "輪郭塗り潰し : "
		Me.lblEdgeFill.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblEdgeFill.TextIdent = ""
		Me.lblEdgeFill.TransparentBackground = true
		Me.lblEdgeFill.UnitNo = -1
		'
		'TabPage1
		'
		Me.TabPage1.Controls.Add(Me.coorsetOutput)
		Me.TabPage1.Controls.Add(Me.GroupPanel1)
		Me.TabPage1.Location = New System.Drawing.Point(4, 23)
		Me.TabPage1.Name = "TabPage1"
		Me.TabPage1.Size = New System.Drawing.Size(1016, 698)
		Me.TabPage1.TabIndex = 4
		Me.TabPage1.Tag = ""
		Me.TabPage1.Text = "出力パラメータ"
		'
		'coorsetOutput
		'
		Me.coorsetOutput.CalibrationMode = FZ_CustomControl.CoordinateSetControlBase.CalibrationMode_Enum.Not_Support
		Me.coorsetOutput.CalibrationModeSupport = false
		Me.coorsetOutput.CoordinateData = FZ_CustomControl.CoordinateSetControlBase.CoordinateData_Enum.System_coordinate
		Me.coorsetOutput.DataIdent = ""
		Me.coorsetOutput.DataIdentCalibrationMode = "calibration"
		Me.coorsetOutput.DataIdentPositionMode = "outputCoordinate"
		Me.coorsetOutput.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.coorsetOutput.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.coorsetOutput.Location = New System.Drawing.Point(13, 15)
		Me.coorsetOutput.Name = "coorsetOutput"
		Me.coorsetOutput.RefreshWindow = Nothing
		Me.coorsetOutput.ScrollMode = FZ_CustomControl.CoordinateSetControlBase.PositionMode_Enum.Center
		Me.coorsetOutput.ScrollModeSupport = false
		Me.coorsetOutput.Size = New System.Drawing.Size(341, 145)
		Me.coorsetOutput.StopChangeEvent = true
		Me.coorsetOutput.TabIndex = 15
		Me.coorsetOutput.TextIdent = ""
		Me.coorsetOutput.TransparentBackground = true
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
		Me.GroupPanel1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.GroupPanel1.TitleText = "総合判定反映"
		Me.GroupPanel1.TransparentBackground = false
		'
		'rdoUndo
		'
		Me.rdoUndo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
		Me.rdoUndo.Checked = true
		Me.rdoUndo.DataIdent = "overallJudge"
		Me.rdoUndo.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.rdoUndo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.rdoUndo.Location = New System.Drawing.Point(199, 34)
		Me.rdoUndo.Name = "rdoUndo"
		Me.rdoUndo.RefreshWindow = Nothing
		Me.rdoUndo.Size = New System.Drawing.Size(70, 20)
		Me.rdoUndo.TabIndex = 4
		Me.rdoUndo.Text = "しない"
		Me.rdoUndo.TextIdent = ""
		Me.rdoUndo.TransparentBackground = true
		Me.rdoUndo.UnitNo = -1
		Me.rdoUndo.UseVisualStyleBackColor = false
		Me.rdoUndo.Value = 1
		'
		'rdoDo
		'
		Me.rdoDo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
		Me.rdoDo.Checked = true
		Me.rdoDo.DataIdent = "overallJudge"
		Me.rdoDo.DataType = FZ_CustomControl.DATATYPE.INT32_1
		Me.rdoDo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
		Me.rdoDo.Location = New System.Drawing.Point(15, 34)
		Me.rdoDo.Name = "rdoDo"
		Me.rdoDo.RefreshWindow = Nothing
		Me.rdoDo.Size = New System.Drawing.Size(52, 20)
		Me.rdoDo.TabIndex = 3
		Me.rdoDo.Text = "する"
		Me.rdoDo.TextIdent = ""
		Me.rdoDo.TransparentBackground = true
		Me.rdoDo.UnitNo = -1
		Me.rdoDo.UseVisualStyleBackColor = false
		Me.rdoDo.Value = 0
		'
		'imgMainToolStrip
		'
		Me.imgMainToolStrip.DataIdent = ""
		Me.imgMainToolStrip.DataType = FZ_CustomControl.DATATYPE.STRING_0
		Me.imgMainToolStrip.HandMode = false
		Me.imgMainToolStrip.ImageWindow = Me.imgMain
		Me.imgMainToolStrip.Location = New System.Drawing.Point(373, 495)
		Me.imgMainToolStrip.Margin = New System.Windows.Forms.Padding(48, 24, 48, 24)
		Me.imgMainToolStrip.MoveLength = 20
		Me.imgMainToolStrip.MoveMode = false
		Me.imgMainToolStrip.Name = "imgMainToolStrip"
		Me.imgMainToolStrip.RefreshWindow = Nothing
		Me.imgMainToolStrip.Size = New System.Drawing.Size(640, 31)
		Me.imgMainToolStrip.StopChangeEvent = true
		Me.imgMainToolStrip.TabIndex = 4
		Me.imgMainToolStrip.TextIdent = ""
		Me.imgMainToolStrip.ThumbnailVisible = false
		Me.imgMainToolStrip.TransparentBackground = true
		Me.imgMainToolStrip.UnitNo = -1
		Me.imgMainToolStrip.ZoomMax = 16R
		Me.imgMainToolStrip.ZoomMin = 0.01R
		Me.imgMainToolStrip.ZoomRatio = 0.1R
		'
		'NormalForm
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(96!, 96!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.ClientSize = New System.Drawing.Size(1022, 743)
		Me.ControlBox = false
		Me.Controls.Add(Me.tcNormal)
		Me.Controls.Add(Me.tsbNormal)
		Me.Name = "NormalForm"
		Me.tcNormal.ResumeLayout(false)
		Me.tabMenu1.ResumeLayout(false)
		Me.GroupPanel4.ResumeLayout(false)
		Me.GroupPanel2.ResumeLayout(false)
		Me.grpColorSelect.ResumeLayout(false)
		Me.tabMenu2.ResumeLayout(false)
		Me.grptwoValSet.ResumeLayout(false)
		Me.tabMenu3.ResumeLayout(false)
		Me.GroupPanel3.ResumeLayout(false)
		Me.tabMenu5.ResumeLayout(false)
		Me.grpDispSetting.ResumeLayout(false)
		Me.grpJudgeCond.ResumeLayout(false)
		Me.grpMessureParam.ResumeLayout(false)
		Me.GroupPanel7.ResumeLayout(false)
		Me.GroupPanel6.ResumeLayout(false)
		Me.GroupPanel5.ResumeLayout(false)
		Me.TabPage1.ResumeLayout(false)
		Me.GroupPanel1.ResumeLayout(false)
		Me.ResumeLayout(false)

	End Sub
End Class
