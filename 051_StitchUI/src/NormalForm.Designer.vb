<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons()
        Me.tabMenu1 = New System.Windows.Forms.TabPage()
        Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip()
        Me.imgMain = New FZ_CustomControl.SetupImageWindow()
        Me.grpImageStitchSetting = New FZ_CustomControl.GroupPanel()
        Me.vscTotalStitchCount = New FZ_CustomControl.ValueSetControl()
        Me.lblTotalStitchCount = New FZ_CustomControl.LabelEx()
        Me.lblStitchDirection = New FZ_CustomControl.LabelEx()
        Me.rdoVertical = New FZ_CustomControl.RadioButtonEx()
        Me.rdoHorizontal = New FZ_CustomControl.RadioButtonEx()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.tcNormal = New System.Windows.Forms.TabControl()
        Me.tabMenu2 = New System.Windows.Forms.TabPage()
        Me.grpDispSetting = New FZ_CustomControl.GroupPanel()
        Me.cmbBackGround = New FZ_CustomControl.ComboBoxEx()
        Me.lblBackGround = New FZ_CustomControl.LabelEx()
        Me.chkExtractImage = New FZ_CustomControl.CheckBoxEx()
        Me.grpPositionAdjustment = New FZ_CustomControl.GroupPanel()
        Me.lmsCorrelationBright = New FZ_CustomControl.LimitSlider()
        Me.valPosAdjustLimitV = New FZ_CustomControl.ValueSetControl()
        Me.lblPosAdjustLimit = New FZ_CustomControl.LabelEx()
        Me.lblPosAdjustLimitV = New FZ_CustomControl.LabelEx()
        Me.lblCorrelationCalculationBrightness = New FZ_CustomControl.LabelEx()
        Me.valPosAdjustLimitH = New FZ_CustomControl.ValueSetControl()
        Me.lblPosAdjustLimitH = New FZ_CustomControl.LabelEx()
        Me.grpCorrelationSearchRange = New FZ_CustomControl.GroupPanel()
        Me.lmtCorrelationSearchRange = New FZ_CustomControl.LimitSlider()
        Me.lblEndPos = New FZ_CustomControl.LabelEx()
        Me.lblStartPos = New FZ_CustomControl.LabelEx()
        Me.rdoAdjustHorizontalAndVertical = New FZ_CustomControl.RadioButtonEx()
        Me.rdoAdjustVertical = New FZ_CustomControl.RadioButtonEx()
        Me.lblAutoPosAdjust = New FZ_CustomControl.LabelEx()
        Me.rdoAdjustHorizontal = New FZ_CustomControl.RadioButtonEx()
        Me.rdoNone = New FZ_CustomControl.RadioButtonEx()
        Me.tabMenu1.SuspendLayout()
        Me.grpImageStitchSetting.SuspendLayout()
        Me.tcNormal.SuspendLayout()
        Me.tabMenu2.SuspendLayout()
        Me.grpDispSetting.SuspendLayout()
        Me.grpPositionAdjustment.SuspendLayout()
        Me.grpCorrelationSearchRange.SuspendLayout()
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
        'tabMenu1
        '
        Me.tabMenu1.Controls.Add(Me.imgMainToolStrip)
        Me.tabMenu1.Controls.Add(Me.grpImageStitchSetting)
        Me.tabMenu1.Controls.Add(Me.btnCancel)
        Me.tabMenu1.Controls.Add(Me.btnOK)
        Me.tabMenu1.Controls.Add(Me.imgMain)
        Me.tabMenu1.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu1.Name = "tabMenu1"
        Me.tabMenu1.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu1.TabIndex = 0
        Me.tabMenu1.Tag = ""
        Me.tabMenu1.Text = "連結設定"
        Me.tabMenu1.UseVisualStyleBackColor = True
        '
        'imgMainToolStrip
        '
        Me.imgMainToolStrip.DataIdent = ""
        Me.imgMainToolStrip.DataType = FZ_CustomControl.DATATYPE.DATATYPE_STRING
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
        Me.imgMainToolStrip.TabIndex = 46
        Me.imgMainToolStrip.Text = "SetupImageWindowToolStrip1"
        Me.imgMainToolStrip.TextIdent = ""
        Me.imgMainToolStrip.ThumbnailVisible = False
        Me.imgMainToolStrip.TransparentBackground = True
        Me.imgMainToolStrip.UnitNo = -1
        Me.imgMainToolStrip.ZoomMax = 16
        Me.imgMainToolStrip.ZoomMin = 0.01
        Me.imgMainToolStrip.ZoomRatio = 0.1
        '
        'imgMain
        '
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.CurrentCursorState = FZ_CustomControl.CursorState.NULLOrMOVE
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
        'grpImageStitchSetting
        '
        Me.grpImageStitchSetting.Controls.Add(Me.vscTotalStitchCount)
        Me.grpImageStitchSetting.Controls.Add(Me.lblTotalStitchCount)
        Me.grpImageStitchSetting.Controls.Add(Me.lblStitchDirection)
        Me.grpImageStitchSetting.Controls.Add(Me.rdoVertical)
        Me.grpImageStitchSetting.Controls.Add(Me.rdoHorizontal)
        Me.grpImageStitchSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpImageStitchSetting.FrameWidth = 2
        Me.grpImageStitchSetting.Location = New System.Drawing.Point(8, 15)
        Me.grpImageStitchSetting.Name = "grpImageStitchSetting"
        Me.grpImageStitchSetting.Size = New System.Drawing.Size(360, 103)
        Me.grpImageStitchSetting.TabIndex = 45
        Me.grpImageStitchSetting.TextIdent = ""
        Me.grpImageStitchSetting.TitleColor = System.Drawing.Color.Black
        Me.grpImageStitchSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpImageStitchSetting.TitleText = "画像連結設定"
        Me.grpImageStitchSetting.TransparentBackground = False
        '
        'vscTotalStitchCount
        '
        Me.vscTotalStitchCount.AdjustMode = FZ_CustomControl.ARRAYSTYLE.INCREASED
        Me.vscTotalStitchCount.BackColor = System.Drawing.SystemColors.Control
        Me.vscTotalStitchCount.DataIdent = "totalStitchCount"
        Me.vscTotalStitchCount.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INT
        Me.vscTotalStitchCount.DecimalDigits = 0
        Me.vscTotalStitchCount.Interval = 1
        Me.vscTotalStitchCount.Location = New System.Drawing.Point(229, 61)
        Me.vscTotalStitchCount.MaxValue = 360
        Me.vscTotalStitchCount.MinValue = 1
        Me.vscTotalStitchCount.Name = "vscTotalStitchCount"
        Me.vscTotalStitchCount.PushChange = 1
        Me.vscTotalStitchCount.PushMargin = 500
        Me.vscTotalStitchCount.RefreshWindow = Nothing
        Me.vscTotalStitchCount.Size = New System.Drawing.Size(118, 25)
        Me.vscTotalStitchCount.StopChangeEvent = True
        Me.vscTotalStitchCount.TabIndex = 16
        Me.vscTotalStitchCount.TextIdent = ""
        Me.vscTotalStitchCount.TransparentBackground = True
        Me.vscTotalStitchCount.UnitNo = -1
        Me.vscTotalStitchCount.Value = CType(10, Long)
        '
        'lblTotalStitchCount
        '
        Me.lblTotalStitchCount.BackColor = System.Drawing.SystemColors.Control
        Me.lblTotalStitchCount.DataIdent = ""
        Me.lblTotalStitchCount.DataType = FZ_CustomControl.DATATYPE.DATATYPE_STRING
        Me.lblTotalStitchCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTotalStitchCount.Location = New System.Drawing.Point(8, 66)
        Me.lblTotalStitchCount.Name = "lblTotalStitchCount"
        Me.lblTotalStitchCount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTotalStitchCount.RefreshWindow = Nothing
        Me.lblTotalStitchCount.Size = New System.Drawing.Size(218, 16)
        Me.lblTotalStitchCount.StopChangeEvent = True
        Me.lblTotalStitchCount.TabIndex = 15
        Me.lblTotalStitchCount.Text = "総連結回数 :"
        Me.lblTotalStitchCount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTotalStitchCount.TextIdent = "lblTotalStitchCount"
        Me.lblTotalStitchCount.TransparentBackground = True
        Me.lblTotalStitchCount.UnitNo = -1
        '
        'lblStitchDirection
        '
        Me.lblStitchDirection.BackColor = System.Drawing.SystemColors.Control
        Me.lblStitchDirection.DataIdent = ""
        Me.lblStitchDirection.DataType = FZ_CustomControl.DATATYPE.DATATYPE_STRING
        Me.lblStitchDirection.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStitchDirection.Location = New System.Drawing.Point(8, 31)
        Me.lblStitchDirection.Name = "lblStitchDirection"
        Me.lblStitchDirection.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStitchDirection.RefreshWindow = Nothing
        Me.lblStitchDirection.Size = New System.Drawing.Size(138, 19)
        Me.lblStitchDirection.StopChangeEvent = True
        Me.lblStitchDirection.TabIndex = 10
        Me.lblStitchDirection.Text = "連結方向 :"
        Me.lblStitchDirection.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStitchDirection.TextIdent = "lblStitchDirection"
        Me.lblStitchDirection.TransparentBackground = True
        Me.lblStitchDirection.UnitNo = -1
        '
        'rdoVertical
        '
        Me.rdoVertical.DataIdent = "stitchDirection"
        Me.rdoVertical.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INT
        Me.rdoVertical.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoVertical.Location = New System.Drawing.Point(258, 30)
        Me.rdoVertical.Name = "rdoVertical"
        Me.rdoVertical.RefreshWindow = Nothing
        Me.rdoVertical.Size = New System.Drawing.Size(89, 20)
        Me.rdoVertical.TabIndex = 1
        Me.rdoVertical.Text = "縦一列"
        Me.rdoVertical.TextIdent = ""
        Me.rdoVertical.TransparentBackground = True
        Me.rdoVertical.UnitNo = -1
        Me.rdoVertical.Value = 1
        '
        'rdoHorizontal
        '
        Me.rdoHorizontal.DataIdent = "stitchDirection"
        Me.rdoHorizontal.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INT
        Me.rdoHorizontal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoHorizontal.Location = New System.Drawing.Point(152, 30)
        Me.rdoHorizontal.Name = "rdoHorizontal"
        Me.rdoHorizontal.RefreshWindow = Nothing
        Me.rdoHorizontal.Size = New System.Drawing.Size(108, 20)
        Me.rdoHorizontal.TabIndex = 0
        Me.rdoHorizontal.Text = "横一列"
        Me.rdoHorizontal.TextIdent = ""
        Me.rdoHorizontal.TransparentBackground = True
        Me.rdoHorizontal.UnitNo = -1
        Me.rdoHorizontal.Value = 0
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Style1_UNUSED
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.DATATYPE_STRING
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
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Style1_UNUSED
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.DATATYPE_STRING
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
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabMenu1)
        Me.tcNormal.Controls.Add(Me.tabMenu2)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabMenu2
        '
        Me.tabMenu2.Controls.Add(Me.grpDispSetting)
        Me.tabMenu2.Controls.Add(Me.grpPositionAdjustment)
        Me.tabMenu2.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu2.Name = "tabMenu2"
        Me.tabMenu2.Padding = New System.Windows.Forms.Padding(3)
        Me.tabMenu2.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu2.TabIndex = 1
        Me.tabMenu2.Text = "位置調整"
        Me.tabMenu2.UseVisualStyleBackColor = True
        '
        'grpDispSetting
        '
        Me.grpDispSetting.Controls.Add(Me.cmbBackGround)
        Me.grpDispSetting.Controls.Add(Me.lblBackGround)
        Me.grpDispSetting.Controls.Add(Me.chkExtractImage)
        Me.grpDispSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispSetting.FrameWidth = 2
        Me.grpDispSetting.Location = New System.Drawing.Point(674, 535)
        Me.grpDispSetting.Name = "grpDispSetting"
        Me.grpDispSetting.Size = New System.Drawing.Size(339, 100)
        Me.grpDispSetting.TabIndex = 44
        Me.grpDispSetting.TextIdent = "DispSet"
        Me.grpDispSetting.TitleColor = System.Drawing.Color.Black
        Me.grpDispSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDispSetting.TitleText = "Display setting"
        Me.grpDispSetting.TransparentBackground = False
        '
        'cmbBackGround
        '
        Me.cmbBackGround.DataIdent = "backGround"
        Me.cmbBackGround.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INT
        Me.cmbBackGround.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbBackGround.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbBackGround.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbBackGround.FormattingEnabled = True
        Me.cmbBackGround.Items.AddRange(New Object() {"##LabelBlack", "##LabelWhite", "##LabelRed", "##LabelGreen", "##LabelBlue"})
        Me.cmbBackGround.Location = New System.Drawing.Point(178, 53)
        Me.cmbBackGround.Name = "cmbBackGround"
        Me.cmbBackGround.RefreshWindow = Me.imgMain
        Me.cmbBackGround.Size = New System.Drawing.Size(154, 21)
        Me.cmbBackGround.TabIndex = 2
        Me.cmbBackGround.UnitNo = -1
        '
        'lblBackGround
        '
        Me.lblBackGround.DataIdent = ""
        Me.lblBackGround.DataType = FZ_CustomControl.DATATYPE.DATATYPE_STRING
        Me.lblBackGround.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblBackGround.Location = New System.Drawing.Point(18, 56)
        Me.lblBackGround.Name = "lblBackGround"
        Me.lblBackGround.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBackGround.RefreshWindow = Nothing
        Me.lblBackGround.Size = New System.Drawing.Size(123, 18)
        Me.lblBackGround.StopChangeEvent = True
        Me.lblBackGround.TabIndex = 1
        Me.lblBackGround.Text = "背景色 :"
        Me.lblBackGround.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBackGround.TextIdent = "lblBackGround"
        Me.lblBackGround.TransparentBackground = True
        Me.lblBackGround.UnitNo = -1
        '
        'chkExtractImage
        '
        Me.chkExtractImage.AutoSize = True
        Me.chkExtractImage.DataIdent = "extractImage"
        Me.chkExtractImage.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INT
        Me.chkExtractImage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkExtractImage.Location = New System.Drawing.Point(18, 32)
        Me.chkExtractImage.Name = "chkExtractImage"
        Me.chkExtractImage.RefreshWindow = Me.imgMain
        Me.chkExtractImage.Size = New System.Drawing.Size(110, 18)
        Me.chkExtractImage.TabIndex = 0
        Me.chkExtractImage.Text = "抽出画像表示"
        Me.chkExtractImage.TextIdent = ""
        Me.chkExtractImage.UnitNo = -1
        Me.chkExtractImage.UseVisualStyleBackColor = True
        Me.chkExtractImage.ValueOff = 0
        Me.chkExtractImage.ValueOn = 1
        '
        'grpPositionAdjustment
        '
        Me.grpPositionAdjustment.Controls.Add(Me.lmsCorrelationBright)
        Me.grpPositionAdjustment.Controls.Add(Me.valPosAdjustLimitV)
        Me.grpPositionAdjustment.Controls.Add(Me.lblPosAdjustLimit)
        Me.grpPositionAdjustment.Controls.Add(Me.lblPosAdjustLimitV)
        Me.grpPositionAdjustment.Controls.Add(Me.lblCorrelationCalculationBrightness)
        Me.grpPositionAdjustment.Controls.Add(Me.valPosAdjustLimitH)
        Me.grpPositionAdjustment.Controls.Add(Me.lblPosAdjustLimitH)
        Me.grpPositionAdjustment.Controls.Add(Me.grpCorrelationSearchRange)
        Me.grpPositionAdjustment.Controls.Add(Me.rdoAdjustHorizontalAndVertical)
        Me.grpPositionAdjustment.Controls.Add(Me.rdoAdjustVertical)
        Me.grpPositionAdjustment.Controls.Add(Me.lblAutoPosAdjust)
        Me.grpPositionAdjustment.Controls.Add(Me.rdoAdjustHorizontal)
        Me.grpPositionAdjustment.Controls.Add(Me.rdoNone)
        Me.grpPositionAdjustment.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPositionAdjustment.FrameWidth = 2
        Me.grpPositionAdjustment.Location = New System.Drawing.Point(8, 8)
        Me.grpPositionAdjustment.Name = "grpPositionAdjustment"
        Me.grpPositionAdjustment.Size = New System.Drawing.Size(360, 430)
        Me.grpPositionAdjustment.TabIndex = 43
        Me.grpPositionAdjustment.TextIdent = ""
        Me.grpPositionAdjustment.TitleColor = System.Drawing.Color.Black
        Me.grpPositionAdjustment.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpPositionAdjustment.TitleText = "位置調整設定"
        Me.grpPositionAdjustment.TransparentBackground = False
        '
        'lmsCorrelationBright
        '
        Me.lmsCorrelationBright.ArrayMode = FZ_CustomControl.ARRAYSTYLE.INCREASED
        Me.lmsCorrelationBright.BackColor = System.Drawing.SystemColors.Control
        Me.lmsCorrelationBright.DataIdent = ""
        Me.lmsCorrelationBright.DataIdentLow = "correlationBrightMin"
        Me.lmsCorrelationBright.DataIdentUpp = "correlationBrightMax"
        Me.lmsCorrelationBright.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INT
        Me.lmsCorrelationBright.DecimalDigits = 0
        Me.lmsCorrelationBright.Interval = 100
        Me.lmsCorrelationBright.LargeChange = CType(10, Long)
        Me.lmsCorrelationBright.Location = New System.Drawing.Point(154, 253)
        Me.lmsCorrelationBright.LowValue = 0
        Me.lmsCorrelationBright.MaxValue = 255
        Me.lmsCorrelationBright.MinValue = 0
        Me.lmsCorrelationBright.Name = "lmsCorrelationBright"
        Me.lmsCorrelationBright.PushMargin = 500
        Me.lmsCorrelationBright.RefreshWindow = Me.imgMain
        Me.lmsCorrelationBright.Size = New System.Drawing.Size(190, 80)
        Me.lmsCorrelationBright.SliderPosReverse = False
        Me.lmsCorrelationBright.SliderStyle = FZ_CustomControl.ARRAYSTYLE.INCREASED
        Me.lmsCorrelationBright.SmallChange = CType(1, Long)
        Me.lmsCorrelationBright.StopChangeEvent = True
        Me.lmsCorrelationBright.TabIndex = 45
        Me.lmsCorrelationBright.Text = "LimitSlider1"
        Me.lmsCorrelationBright.TextIdent = ""
        Me.lmsCorrelationBright.TickFrequency = 25
        Me.lmsCorrelationBright.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.lmsCorrelationBright.TransparentBackground = True
        Me.lmsCorrelationBright.UnitNo = -1
        Me.lmsCorrelationBright.UppValue = 255
        '
        'valPosAdjustLimitV
        '
        Me.valPosAdjustLimitV.AdjustMode = FZ_CustomControl.ARRAYSTYLE.INCREASED
        Me.valPosAdjustLimitV.BackColor = System.Drawing.SystemColors.Control
        Me.valPosAdjustLimitV.DataIdent = "posAdjustLimitV"
        Me.valPosAdjustLimitV.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INT
        Me.valPosAdjustLimitV.DecimalDigits = 0
        Me.valPosAdjustLimitV.Interval = 100
        Me.valPosAdjustLimitV.Location = New System.Drawing.Point(154, 389)
        Me.valPosAdjustLimitV.MaxValue = 1500
        Me.valPosAdjustLimitV.MinValue = 0
        Me.valPosAdjustLimitV.Name = "valPosAdjustLimitV"
        Me.valPosAdjustLimitV.PushChange = 1
        Me.valPosAdjustLimitV.PushMargin = 500
        Me.valPosAdjustLimitV.RefreshWindow = Me.imgMain
        Me.valPosAdjustLimitV.Size = New System.Drawing.Size(190, 25)
        Me.valPosAdjustLimitV.StopChangeEvent = True
        Me.valPosAdjustLimitV.TabIndex = 41
        Me.valPosAdjustLimitV.TextIdent = ""
        Me.valPosAdjustLimitV.TransparentBackground = True
        Me.valPosAdjustLimitV.UnitNo = -1
        Me.valPosAdjustLimitV.Value = CType(100, Long)
        '
        'lblPosAdjustLimit
        '
        Me.lblPosAdjustLimit.BackColor = System.Drawing.SystemColors.Control
        Me.lblPosAdjustLimit.DataIdent = ""
        Me.lblPosAdjustLimit.DataType = FZ_CustomControl.DATATYPE.DATATYPE_STRING
        Me.lblPosAdjustLimit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPosAdjustLimit.Location = New System.Drawing.Point(8, 339)
        Me.lblPosAdjustLimit.Name = "lblPosAdjustLimit"
        Me.lblPosAdjustLimit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPosAdjustLimit.RefreshWindow = Nothing
        Me.lblPosAdjustLimit.Size = New System.Drawing.Size(220, 16)
        Me.lblPosAdjustLimit.StopChangeEvent = True
        Me.lblPosAdjustLimit.TabIndex = 66
        Me.lblPosAdjustLimit.Text = "位置調整許容範囲 : "
        Me.lblPosAdjustLimit.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPosAdjustLimit.TextIdent = "lblPosAdjustLimit"
        Me.lblPosAdjustLimit.TransparentBackground = True
        Me.lblPosAdjustLimit.UnitNo = -1
        '
        'lblPosAdjustLimitV
        '
        Me.lblPosAdjustLimitV.BackColor = System.Drawing.SystemColors.Control
        Me.lblPosAdjustLimitV.DataIdent = ""
        Me.lblPosAdjustLimitV.DataType = FZ_CustomControl.DATATYPE.DATATYPE_STRING
        Me.lblPosAdjustLimitV.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPosAdjustLimitV.Location = New System.Drawing.Point(26, 392)
        Me.lblPosAdjustLimitV.Name = "lblPosAdjustLimitV"
        Me.lblPosAdjustLimitV.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPosAdjustLimitV.RefreshWindow = Nothing
        Me.lblPosAdjustLimitV.Size = New System.Drawing.Size(122, 16)
        Me.lblPosAdjustLimitV.StopChangeEvent = True
        Me.lblPosAdjustLimitV.TabIndex = 40
        Me.lblPosAdjustLimitV.Text = "縦方向(pix) : "
        Me.lblPosAdjustLimitV.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPosAdjustLimitV.TextIdent = "lblPosAdjustLimitV"
        Me.lblPosAdjustLimitV.TransparentBackground = True
        Me.lblPosAdjustLimitV.UnitNo = -1
        '
        'lblCorrelationCalculationBrightness
        '
        Me.lblCorrelationCalculationBrightness.BackColor = System.Drawing.SystemColors.Control
        Me.lblCorrelationCalculationBrightness.DataIdent = ""
        Me.lblCorrelationCalculationBrightness.DataType = FZ_CustomControl.DATATYPE.DATATYPE_STRING
        Me.lblCorrelationCalculationBrightness.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCorrelationCalculationBrightness.Location = New System.Drawing.Point(8, 231)
        Me.lblCorrelationCalculationBrightness.Name = "lblCorrelationCalculationBrightness"
        Me.lblCorrelationCalculationBrightness.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCorrelationCalculationBrightness.RefreshWindow = Nothing
        Me.lblCorrelationCalculationBrightness.Size = New System.Drawing.Size(200, 16)
        Me.lblCorrelationCalculationBrightness.StopChangeEvent = True
        Me.lblCorrelationCalculationBrightness.TabIndex = 65
        Me.lblCorrelationCalculationBrightness.Text = "相関検出明度 :"
        Me.lblCorrelationCalculationBrightness.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCorrelationCalculationBrightness.TextIdent = "lblCorrelationCalculationBrightness"
        Me.lblCorrelationCalculationBrightness.TransparentBackground = True
        Me.lblCorrelationCalculationBrightness.UnitNo = -1
        '
        'valPosAdjustLimitH
        '
        Me.valPosAdjustLimitH.AdjustMode = FZ_CustomControl.ARRAYSTYLE.INCREASED
        Me.valPosAdjustLimitH.BackColor = System.Drawing.SystemColors.Control
        Me.valPosAdjustLimitH.DataIdent = "posAdjustLimitH"
        Me.valPosAdjustLimitH.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INT
        Me.valPosAdjustLimitH.DecimalDigits = 0
        Me.valPosAdjustLimitH.Interval = 100
        Me.valPosAdjustLimitH.Location = New System.Drawing.Point(154, 361)
        Me.valPosAdjustLimitH.MaxValue = 1500
        Me.valPosAdjustLimitH.MinValue = 0
        Me.valPosAdjustLimitH.Name = "valPosAdjustLimitH"
        Me.valPosAdjustLimitH.PushChange = 1
        Me.valPosAdjustLimitH.PushMargin = 500
        Me.valPosAdjustLimitH.RefreshWindow = Me.imgMain
        Me.valPosAdjustLimitH.Size = New System.Drawing.Size(190, 25)
        Me.valPosAdjustLimitH.StopChangeEvent = True
        Me.valPosAdjustLimitH.TabIndex = 39
        Me.valPosAdjustLimitH.TextIdent = ""
        Me.valPosAdjustLimitH.TransparentBackground = True
        Me.valPosAdjustLimitH.UnitNo = -1
        Me.valPosAdjustLimitH.Value = CType(100, Long)
        '
        'lblPosAdjustLimitH
        '
        Me.lblPosAdjustLimitH.BackColor = System.Drawing.SystemColors.Control
        Me.lblPosAdjustLimitH.DataIdent = ""
        Me.lblPosAdjustLimitH.DataType = FZ_CustomControl.DATATYPE.DATATYPE_STRING
        Me.lblPosAdjustLimitH.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPosAdjustLimitH.Location = New System.Drawing.Point(26, 364)
        Me.lblPosAdjustLimitH.Name = "lblPosAdjustLimitH"
        Me.lblPosAdjustLimitH.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPosAdjustLimitH.RefreshWindow = Nothing
        Me.lblPosAdjustLimitH.Size = New System.Drawing.Size(122, 16)
        Me.lblPosAdjustLimitH.StopChangeEvent = True
        Me.lblPosAdjustLimitH.TabIndex = 38
        Me.lblPosAdjustLimitH.Text = "横方向(pix) : "
        Me.lblPosAdjustLimitH.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPosAdjustLimitH.TextIdent = "lblPosAdjustLimitH"
        Me.lblPosAdjustLimitH.TransparentBackground = True
        Me.lblPosAdjustLimitH.UnitNo = -1
        '
        'grpCorrelationSearchRange
        '
        Me.grpCorrelationSearchRange.Controls.Add(Me.lmtCorrelationSearchRange)
        Me.grpCorrelationSearchRange.Controls.Add(Me.lblEndPos)
        Me.grpCorrelationSearchRange.Controls.Add(Me.lblStartPos)
        Me.grpCorrelationSearchRange.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCorrelationSearchRange.FrameWidth = 2
        Me.grpCorrelationSearchRange.Location = New System.Drawing.Point(8, 98)
        Me.grpCorrelationSearchRange.Name = "grpCorrelationSearchRange"
        Me.grpCorrelationSearchRange.Size = New System.Drawing.Size(344, 125)
        Me.grpCorrelationSearchRange.TabIndex = 67
        Me.grpCorrelationSearchRange.Tag = ""
        Me.grpCorrelationSearchRange.TextIdent = "grpCorrelationSearchRange"
        Me.grpCorrelationSearchRange.TitleColor = System.Drawing.Color.Black
        Me.grpCorrelationSearchRange.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpCorrelationSearchRange.TitleText = "相関値検出範囲"
        Me.grpCorrelationSearchRange.TransparentBackground = False
        '
        'lmtCorrelationSearchRange
        '
        Me.lmtCorrelationSearchRange.ArrayMode = FZ_CustomControl.ARRAYSTYLE.INCREASED
        Me.lmtCorrelationSearchRange.BackColor = System.Drawing.SystemColors.Control
        Me.lmtCorrelationSearchRange.DataIdent = ""
        Me.lmtCorrelationSearchRange.DataIdentLow = "correlationSearchRangeStart"
        Me.lmtCorrelationSearchRange.DataIdentUpp = "correlationSearchRangeEnd"
        Me.lmtCorrelationSearchRange.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INT
        Me.lmtCorrelationSearchRange.DecimalDigits = 0
        Me.lmtCorrelationSearchRange.Interval = 100
        Me.lmtCorrelationSearchRange.LargeChange = CType(10, Long)
        Me.lmtCorrelationSearchRange.Location = New System.Drawing.Point(146, 27)
        Me.lmtCorrelationSearchRange.LowValue = 0
        Me.lmtCorrelationSearchRange.MaxValue = 8191
        Me.lmtCorrelationSearchRange.MinValue = 0
        Me.lmtCorrelationSearchRange.Name = "lmtCorrelationSearchRange"
        Me.lmtCorrelationSearchRange.PushMargin = 500
        Me.lmtCorrelationSearchRange.RefreshWindow = Me.imgMain
        Me.lmtCorrelationSearchRange.Size = New System.Drawing.Size(190, 80)
        Me.lmtCorrelationSearchRange.SliderPosReverse = True
        Me.lmtCorrelationSearchRange.SliderStyle = FZ_CustomControl.ARRAYSTYLE.INCREASED
        Me.lmtCorrelationSearchRange.SmallChange = CType(1, Long)
        Me.lmtCorrelationSearchRange.StopChangeEvent = True
        Me.lmtCorrelationSearchRange.TabIndex = 67
        Me.lmtCorrelationSearchRange.TextIdent = ""
        Me.lmtCorrelationSearchRange.TickFrequency = 100
        Me.lmtCorrelationSearchRange.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.lmtCorrelationSearchRange.TransparentBackground = True
        Me.lmtCorrelationSearchRange.UnitNo = -1
        Me.lmtCorrelationSearchRange.UppValue = 2040
        '
        'lblEndPos
        '
        Me.lblEndPos.BackColor = System.Drawing.SystemColors.Control
        Me.lblEndPos.DataIdent = ""
        Me.lblEndPos.DataType = FZ_CustomControl.DATATYPE.DATATYPE_STRING
        Me.lblEndPos.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblEndPos.Location = New System.Drawing.Point(8, 83)
        Me.lblEndPos.Name = "lblEndPos"
        Me.lblEndPos.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblEndPos.RefreshWindow = Nothing
        Me.lblEndPos.Size = New System.Drawing.Size(138, 16)
        Me.lblEndPos.StopChangeEvent = True
        Me.lblEndPos.TabIndex = 65
        Me.lblEndPos.Text = "終了位置 :"
        Me.lblEndPos.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblEndPos.TextIdent = "lblEndPos"
        Me.lblEndPos.TransparentBackground = True
        Me.lblEndPos.UnitNo = -1
        '
        'lblStartPos
        '
        Me.lblStartPos.BackColor = System.Drawing.SystemColors.Control
        Me.lblStartPos.DataIdent = ""
        Me.lblStartPos.DataType = FZ_CustomControl.DATATYPE.DATATYPE_STRING
        Me.lblStartPos.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStartPos.Location = New System.Drawing.Point(8, 52)
        Me.lblStartPos.Name = "lblStartPos"
        Me.lblStartPos.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStartPos.RefreshWindow = Nothing
        Me.lblStartPos.Size = New System.Drawing.Size(138, 16)
        Me.lblStartPos.StopChangeEvent = True
        Me.lblStartPos.TabIndex = 64
        Me.lblStartPos.Text = "開始位置 :"
        Me.lblStartPos.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStartPos.TextIdent = "lblStartPos"
        Me.lblStartPos.TransparentBackground = True
        Me.lblStartPos.UnitNo = -1
        '
        'rdoAdjustHorizontalAndVertical
        '
        Me.rdoAdjustHorizontalAndVertical.DataIdent = "autoPosAdjust"
        Me.rdoAdjustHorizontalAndVertical.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INT
        Me.rdoAdjustHorizontalAndVertical.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoAdjustHorizontalAndVertical.Location = New System.Drawing.Point(250, 73)
        Me.rdoAdjustHorizontalAndVertical.Name = "rdoAdjustHorizontalAndVertical"
        Me.rdoAdjustHorizontalAndVertical.RefreshWindow = Nothing
        Me.rdoAdjustHorizontalAndVertical.Size = New System.Drawing.Size(102, 20)
        Me.rdoAdjustHorizontalAndVertical.TabIndex = 13
        Me.rdoAdjustHorizontalAndVertical.Text = "縦横方向"
        Me.rdoAdjustHorizontalAndVertical.TextIdent = ""
        Me.rdoAdjustHorizontalAndVertical.TransparentBackground = True
        Me.rdoAdjustHorizontalAndVertical.UnitNo = -1
        Me.rdoAdjustHorizontalAndVertical.Value = 3
        '
        'rdoAdjustVertical
        '
        Me.rdoAdjustVertical.DataIdent = "autoPosAdjust"
        Me.rdoAdjustVertical.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INT
        Me.rdoAdjustVertical.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoAdjustVertical.Location = New System.Drawing.Point(154, 73)
        Me.rdoAdjustVertical.Name = "rdoAdjustVertical"
        Me.rdoAdjustVertical.RefreshWindow = Nothing
        Me.rdoAdjustVertical.Size = New System.Drawing.Size(84, 20)
        Me.rdoAdjustVertical.TabIndex = 12
        Me.rdoAdjustVertical.Text = "縦方向"
        Me.rdoAdjustVertical.TextIdent = ""
        Me.rdoAdjustVertical.TransparentBackground = True
        Me.rdoAdjustVertical.UnitNo = -1
        Me.rdoAdjustVertical.Value = 2
        '
        'lblAutoPosAdjust
        '
        Me.lblAutoPosAdjust.BackColor = System.Drawing.SystemColors.Control
        Me.lblAutoPosAdjust.DataIdent = ""
        Me.lblAutoPosAdjust.DataType = FZ_CustomControl.DATATYPE.DATATYPE_STRING
        Me.lblAutoPosAdjust.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAutoPosAdjust.Location = New System.Drawing.Point(8, 30)
        Me.lblAutoPosAdjust.Name = "lblAutoPosAdjust"
        Me.lblAutoPosAdjust.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAutoPosAdjust.RefreshWindow = Nothing
        Me.lblAutoPosAdjust.Size = New System.Drawing.Size(210, 19)
        Me.lblAutoPosAdjust.StopChangeEvent = True
        Me.lblAutoPosAdjust.TabIndex = 11
        Me.lblAutoPosAdjust.Text = "自動位置調整 :"
        Me.lblAutoPosAdjust.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAutoPosAdjust.TextIdent = "lblAutoPosAdjust"
        Me.lblAutoPosAdjust.TransparentBackground = True
        Me.lblAutoPosAdjust.UnitNo = -1
        '
        'rdoAdjustHorizontal
        '
        Me.rdoAdjustHorizontal.DataIdent = "autoPosAdjust"
        Me.rdoAdjustHorizontal.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INT
        Me.rdoAdjustHorizontal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoAdjustHorizontal.Location = New System.Drawing.Point(250, 49)
        Me.rdoAdjustHorizontal.Name = "rdoAdjustHorizontal"
        Me.rdoAdjustHorizontal.RefreshWindow = Nothing
        Me.rdoAdjustHorizontal.Size = New System.Drawing.Size(102, 20)
        Me.rdoAdjustHorizontal.TabIndex = 1
        Me.rdoAdjustHorizontal.Text = "横方向"
        Me.rdoAdjustHorizontal.TextIdent = ""
        Me.rdoAdjustHorizontal.TransparentBackground = True
        Me.rdoAdjustHorizontal.UnitNo = -1
        Me.rdoAdjustHorizontal.Value = 1
        '
        'rdoNone
        '
        Me.rdoNone.DataIdent = "autoPosAdjust"
        Me.rdoNone.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INT
        Me.rdoNone.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoNone.Location = New System.Drawing.Point(154, 49)
        Me.rdoNone.Name = "rdoNone"
        Me.rdoNone.RefreshWindow = Nothing
        Me.rdoNone.Size = New System.Drawing.Size(84, 20)
        Me.rdoNone.TabIndex = 0
        Me.rdoNone.Text = "しない"
        Me.rdoNone.TextIdent = ""
        Me.rdoNone.TransparentBackground = True
        Me.rdoNone.UnitNo = -1
        Me.rdoNone.Value = 0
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
        Me.tabMenu1.ResumeLayout(False)
        Me.grpImageStitchSetting.ResumeLayout(False)
        Me.tcNormal.ResumeLayout(False)
        Me.tabMenu2.ResumeLayout(False)
        Me.grpDispSetting.ResumeLayout(False)
        Me.grpDispSetting.PerformLayout()
        Me.grpPositionAdjustment.ResumeLayout(False)
        Me.grpCorrelationSearchRange.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents imgMain As FZ_CustomControl.SetupImageWindow
    Friend WithEvents tabMenu1 As System.Windows.Forms.TabPage
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tabMenu2 As System.Windows.Forms.TabPage
    Friend WithEvents grpPositionAdjustment As FZ_CustomControl.GroupPanel
    Friend WithEvents valPosAdjustLimitV As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblPosAdjustLimit As FZ_CustomControl.LabelEx
    Friend WithEvents lblPosAdjustLimitV As FZ_CustomControl.LabelEx
    Friend WithEvents lblCorrelationCalculationBrightness As FZ_CustomControl.LabelEx
    Friend WithEvents valPosAdjustLimitH As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblPosAdjustLimitH As FZ_CustomControl.LabelEx
    Friend WithEvents grpCorrelationSearchRange As FZ_CustomControl.GroupPanel
    Friend WithEvents lmtCorrelationSearchRange As FZ_CustomControl.LimitSlider
    Friend WithEvents lblEndPos As FZ_CustomControl.LabelEx
    Friend WithEvents lblStartPos As FZ_CustomControl.LabelEx
    Friend WithEvents rdoAdjustHorizontalAndVertical As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoAdjustVertical As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblAutoPosAdjust As FZ_CustomControl.LabelEx
    Friend WithEvents rdoAdjustHorizontal As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoNone As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpImageStitchSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents vscTotalStitchCount As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblTotalStitchCount As FZ_CustomControl.LabelEx
    Friend WithEvents lblStitchDirection As FZ_CustomControl.LabelEx
    Friend WithEvents rdoVertical As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoHorizontal As FZ_CustomControl.RadioButtonEx
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip
    Friend WithEvents grpDispSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents chkExtractImage As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblBackGround As FZ_CustomControl.LabelEx
    Friend WithEvents cmbBackGround As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lmsCorrelationBright As FZ_CustomControl.LimitSlider
End Class
