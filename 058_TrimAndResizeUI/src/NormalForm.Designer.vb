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
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabTrim = New System.Windows.Forms.TabPage
        Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip
        Me.imgMain = New FZ_CustomControl.SetupImageWindow
        Me.grpTrimSettingType = New FZ_CustomControl.GroupPanel
        Me.rdoTrimSettingExp = New FZ_CustomControl.RadioButtonEx
        Me.rdoTrimSettingFigure = New FZ_CustomControl.RadioButtonEx
        Me.grpDisplay = New FZ_CustomControl.GroupPanel
        Me.rdoTrimImage = New FZ_CustomControl.RadioButtonEx
        Me.rdoMeasureImage = New FZ_CustomControl.RadioButtonEx
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.pnlTrimSettingExp = New System.Windows.Forms.Panel
        Me.grpTrimSettingExp = New FZ_CustomControl.GroupPanel
        Me.lblStandard = New FZ_CustomControl.LabelEx
        Me.rdoStandardLT = New FZ_CustomControl.RadioButtonEx
        Me.rdoStandardCenter = New FZ_CustomControl.RadioButtonEx
        Me.lblWidth = New FZ_CustomControl.LabelEx
        Me.lblHeight = New FZ_CustomControl.LabelEx
        Me.calHeight = New FZ_CustomControl.CalculationBox
        Me.lblStandardX = New FZ_CustomControl.LabelEx
        Me.calWidth = New FZ_CustomControl.CalculationBox
        Me.lblStandardY = New FZ_CustomControl.LabelEx
        Me.calStandardY = New FZ_CustomControl.CalculationBox
        Me.calStandardX = New FZ_CustomControl.CalculationBox
        Me.pnlTrimSettingFigure = New System.Windows.Forms.Panel
        Me.fscRect = New FZ_CustomControl.FigureSetControl
        Me.tcNormal.SuspendLayout()
        Me.tabTrim.SuspendLayout()
        Me.grpTrimSettingType.SuspendLayout()
        Me.grpDisplay.SuspendLayout()
        Me.pnlTrimSettingExp.SuspendLayout()
        Me.grpTrimSettingExp.SuspendLayout()
        Me.pnlTrimSettingFigure.SuspendLayout()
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
        Me.tcNormal.Controls.Add(Me.tabTrim)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabTrim
        '
        Me.tabTrim.Controls.Add(Me.imgMainToolStrip)
        Me.tabTrim.Controls.Add(Me.grpTrimSettingType)
        Me.tabTrim.Controls.Add(Me.grpDisplay)
        Me.tabTrim.Controls.Add(Me.btnCancel)
        Me.tabTrim.Controls.Add(Me.btnOK)
        Me.tabTrim.Controls.Add(Me.imgMain)
        Me.tabTrim.Controls.Add(Me.pnlTrimSettingExp)
        Me.tabTrim.Controls.Add(Me.pnlTrimSettingFigure)
        Me.tabTrim.Location = New System.Drawing.Point(4, 23)
        Me.tabTrim.Name = "tabTrim"
        Me.tabTrim.Size = New System.Drawing.Size(1016, 701)
        Me.tabTrim.TabIndex = 1
        Me.tabTrim.Text = "トリミング"
        Me.tabTrim.UseVisualStyleBackColor = True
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
        Me.imgMainToolStrip.TabIndex = 10
        Me.imgMainToolStrip.Text = "SetupImageWindowToolStrip1"
        Me.imgMainToolStrip.TextIdent = ""
        Me.imgMainToolStrip.ThumbnailVisible = False
        Me.imgMainToolStrip.TransparentBackground = True
        Me.imgMainToolStrip.UnitNo = CType(-1, Short)
        Me.imgMainToolStrip.ZoomMax = 16
        Me.imgMainToolStrip.ZoomMin = 0.01
        Me.imgMainToolStrip.ZoomRatio = 0.1
        '
        'imgMain
        '
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.CurrentCursorState = FZ_CustomControl.CursorState.SelectState
        Me.imgMain.Cursor = System.Windows.Forms.Cursors.Default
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
        'grpTrimSettingType
        '
        Me.grpTrimSettingType.Controls.Add(Me.rdoTrimSettingExp)
        Me.grpTrimSettingType.Controls.Add(Me.rdoTrimSettingFigure)
        Me.grpTrimSettingType.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTrimSettingType.FrameWidth = 2
        Me.grpTrimSettingType.Location = New System.Drawing.Point(8, 12)
        Me.grpTrimSettingType.Name = "grpTrimSettingType"
        Me.grpTrimSettingType.Size = New System.Drawing.Size(360, 60)
        Me.grpTrimSettingType.TabIndex = 5
        Me.grpTrimSettingType.TextIdent = "grpTrimSettingType"
        Me.grpTrimSettingType.TitleColor = System.Drawing.Color.Black
        Me.grpTrimSettingType.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpTrimSettingType.TitleText = "トリミング方法"
        Me.grpTrimSettingType.TransparentBackground = False
        '
        'rdoTrimSettingExp
        '
        Me.rdoTrimSettingExp.DataIdent = "trimSettingType"
        Me.rdoTrimSettingExp.DataType = FZ_CustomControl.DATATYPE.Argument
        Me.rdoTrimSettingExp.Location = New System.Drawing.Point(180, 26)
        Me.rdoTrimSettingExp.Name = "rdoTrimSettingExp"
        Me.rdoTrimSettingExp.RefreshWindow = Me.imgMain
        Me.rdoTrimSettingExp.Size = New System.Drawing.Size(150, 22)
        Me.rdoTrimSettingExp.TabIndex = 1
        Me.rdoTrimSettingExp.TabStop = True
        Me.rdoTrimSettingExp.Text = "演算式で指定"
        Me.rdoTrimSettingExp.TextIdent = "rdoTrimSettingExp"
        Me.rdoTrimSettingExp.TransparentBackground = True
        Me.rdoTrimSettingExp.UnitNo = CType(-1, Short)
        Me.rdoTrimSettingExp.Value = 1
        '
        'rdoTrimSettingFigure
        '
        Me.rdoTrimSettingFigure.DataIdent = "trimSettingType"
        Me.rdoTrimSettingFigure.DataType = FZ_CustomControl.DATATYPE.Argument
        Me.rdoTrimSettingFigure.Location = New System.Drawing.Point(16, 26)
        Me.rdoTrimSettingFigure.Name = "rdoTrimSettingFigure"
        Me.rdoTrimSettingFigure.RefreshWindow = Me.imgMain
        Me.rdoTrimSettingFigure.Size = New System.Drawing.Size(150, 22)
        Me.rdoTrimSettingFigure.TabIndex = 0
        Me.rdoTrimSettingFigure.TabStop = True
        Me.rdoTrimSettingFigure.Text = "図形で指定"
        Me.rdoTrimSettingFigure.TextIdent = "rdoTrimSettingFigure"
        Me.rdoTrimSettingFigure.TransparentBackground = True
        Me.rdoTrimSettingFigure.UnitNo = CType(-1, Short)
        Me.rdoTrimSettingFigure.Value = 0
        '
        'grpDisplay
        '
        Me.grpDisplay.Controls.Add(Me.rdoTrimImage)
        Me.grpDisplay.Controls.Add(Me.rdoMeasureImage)
        Me.grpDisplay.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDisplay.FrameWidth = 2
        Me.grpDisplay.Location = New System.Drawing.Point(791, 524)
        Me.grpDisplay.Name = "grpDisplay"
        Me.grpDisplay.Size = New System.Drawing.Size(222, 84)
        Me.grpDisplay.TabIndex = 8
        Me.grpDisplay.TextIdent = "grpDisplay"
        Me.grpDisplay.TitleColor = System.Drawing.Color.Black
        Me.grpDisplay.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDisplay.TitleText = "表示設定"
        Me.grpDisplay.TransparentBackground = False
        '
        'rdoTrimImage
        '
        Me.rdoTrimImage.DataIdent = "displayImage"
        Me.rdoTrimImage.DataType = FZ_CustomControl.DATATYPE.Argument
        Me.rdoTrimImage.Location = New System.Drawing.Point(10, 52)
        Me.rdoTrimImage.Name = "rdoTrimImage"
        Me.rdoTrimImage.RefreshWindow = Me.imgMain
        Me.rdoTrimImage.Size = New System.Drawing.Size(200, 22)
        Me.rdoTrimImage.TabIndex = 1
        Me.rdoTrimImage.TabStop = True
        Me.rdoTrimImage.Text = "変換後画像"
        Me.rdoTrimImage.TextIdent = "rdoTrimImage"
        Me.rdoTrimImage.TransparentBackground = True
        Me.rdoTrimImage.UnitNo = CType(-1, Short)
        Me.rdoTrimImage.Value = 1
        '
        'rdoMeasureImage
        '
        Me.rdoMeasureImage.DataIdent = "displayImage"
        Me.rdoMeasureImage.DataType = FZ_CustomControl.DATATYPE.Argument
        Me.rdoMeasureImage.Location = New System.Drawing.Point(10, 26)
        Me.rdoMeasureImage.Name = "rdoMeasureImage"
        Me.rdoMeasureImage.RefreshWindow = Me.imgMain
        Me.rdoMeasureImage.Size = New System.Drawing.Size(200, 22)
        Me.rdoMeasureImage.TabIndex = 0
        Me.rdoMeasureImage.TabStop = True
        Me.rdoMeasureImage.Text = "計測画像"
        Me.rdoMeasureImage.TextIdent = "rdoMeasureImage"
        Me.rdoMeasureImage.TransparentBackground = True
        Me.rdoMeasureImage.UnitNo = CType(-1, Short)
        Me.rdoMeasureImage.Value = 0
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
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
        Me.btnCancel.TextIdent = "Cancel"
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = CType(-1, Short)
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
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
        Me.btnOK.TextIdent = "OK"
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = CType(-1, Short)
        '
        'pnlTrimSettingExp
        '
        Me.pnlTrimSettingExp.Controls.Add(Me.grpTrimSettingExp)
        Me.pnlTrimSettingExp.Location = New System.Drawing.Point(8, 78)
        Me.pnlTrimSettingExp.Name = "pnlTrimSettingExp"
        Me.pnlTrimSettingExp.Size = New System.Drawing.Size(360, 500)
        Me.pnlTrimSettingExp.TabIndex = 8
        '
        'grpTrimSettingExp
        '
        Me.grpTrimSettingExp.Controls.Add(Me.lblStandard)
        Me.grpTrimSettingExp.Controls.Add(Me.rdoStandardLT)
        Me.grpTrimSettingExp.Controls.Add(Me.rdoStandardCenter)
        Me.grpTrimSettingExp.Controls.Add(Me.lblWidth)
        Me.grpTrimSettingExp.Controls.Add(Me.lblHeight)
        Me.grpTrimSettingExp.Controls.Add(Me.calHeight)
        Me.grpTrimSettingExp.Controls.Add(Me.lblStandardX)
        Me.grpTrimSettingExp.Controls.Add(Me.calWidth)
        Me.grpTrimSettingExp.Controls.Add(Me.lblStandardY)
        Me.grpTrimSettingExp.Controls.Add(Me.calStandardY)
        Me.grpTrimSettingExp.Controls.Add(Me.calStandardX)
        Me.grpTrimSettingExp.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTrimSettingExp.FrameWidth = 2
        Me.grpTrimSettingExp.Location = New System.Drawing.Point(0, 3)
        Me.grpTrimSettingExp.Name = "grpTrimSettingExp"
        Me.grpTrimSettingExp.Size = New System.Drawing.Size(360, 190)
        Me.grpTrimSettingExp.TabIndex = 14
        Me.grpTrimSettingExp.TextIdent = "grpTrimSettingExp"
        Me.grpTrimSettingExp.TitleColor = System.Drawing.Color.Black
        Me.grpTrimSettingExp.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpTrimSettingExp.TitleText = "トリミング範囲"
        Me.grpTrimSettingExp.TransparentBackground = False
        '
        'lblStandard
        '
        Me.lblStandard.BackColor = System.Drawing.SystemColors.Control
        Me.lblStandard.DataIdent = ""
        Me.lblStandard.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblStandard.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStandard.Location = New System.Drawing.Point(3, 26)
        Me.lblStandard.Name = "lblStandard"
        Me.lblStandard.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStandard.RefreshWindow = Nothing
        Me.lblStandard.Size = New System.Drawing.Size(114, 24)
        Me.lblStandard.StopChangeEvent = True
        Me.lblStandard.TabIndex = 14
        Me.lblStandard.Text = "基準位置 :"
        Me.lblStandard.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblStandard.TextIdent = "lblStandard"
        Me.lblStandard.TransparentBackground = True
        Me.lblStandard.UnitNo = CType(-1, Short)
        '
        'rdoStandardLT
        '
        Me.rdoStandardLT.DataIdent = "standardType"
        Me.rdoStandardLT.DataType = FZ_CustomControl.DATATYPE.Argument
        Me.rdoStandardLT.Location = New System.Drawing.Point(127, 23)
        Me.rdoStandardLT.Name = "rdoStandardLT"
        Me.rdoStandardLT.RefreshWindow = Me.imgMain
        Me.rdoStandardLT.Size = New System.Drawing.Size(196, 22)
        Me.rdoStandardLT.TabIndex = 12
        Me.rdoStandardLT.TabStop = True
        Me.rdoStandardLT.Text = "左上"
        Me.rdoStandardLT.TextIdent = "rdoStandardLT"
        Me.rdoStandardLT.TransparentBackground = True
        Me.rdoStandardLT.UnitNo = CType(-1, Short)
        Me.rdoStandardLT.Value = 0
        '
        'rdoStandardCenter
        '
        Me.rdoStandardCenter.DataIdent = "standardType"
        Me.rdoStandardCenter.DataType = FZ_CustomControl.DATATYPE.Argument
        Me.rdoStandardCenter.Location = New System.Drawing.Point(127, 50)
        Me.rdoStandardCenter.Name = "rdoStandardCenter"
        Me.rdoStandardCenter.RefreshWindow = Me.imgMain
        Me.rdoStandardCenter.Size = New System.Drawing.Size(196, 22)
        Me.rdoStandardCenter.TabIndex = 13
        Me.rdoStandardCenter.TabStop = True
        Me.rdoStandardCenter.Text = "中心"
        Me.rdoStandardCenter.TextIdent = "rdoStandardCenter"
        Me.rdoStandardCenter.TransparentBackground = True
        Me.rdoStandardCenter.UnitNo = CType(-1, Short)
        Me.rdoStandardCenter.Value = 1
        '
        'lblWidth
        '
        Me.lblWidth.BackColor = System.Drawing.SystemColors.Control
        Me.lblWidth.DataIdent = ""
        Me.lblWidth.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblWidth.Location = New System.Drawing.Point(3, 134)
        Me.lblWidth.Name = "lblWidth"
        Me.lblWidth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWidth.RefreshWindow = Nothing
        Me.lblWidth.Size = New System.Drawing.Size(114, 24)
        Me.lblWidth.StopChangeEvent = True
        Me.lblWidth.TabIndex = 4
        Me.lblWidth.Text = "幅 :"
        Me.lblWidth.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblWidth.TextIdent = "lblWidth"
        Me.lblWidth.TransparentBackground = True
        Me.lblWidth.UnitNo = CType(-1, Short)
        '
        'lblHeight
        '
        Me.lblHeight.BackColor = System.Drawing.SystemColors.Control
        Me.lblHeight.DataIdent = ""
        Me.lblHeight.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblHeight.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblHeight.Location = New System.Drawing.Point(3, 160)
        Me.lblHeight.Name = "lblHeight"
        Me.lblHeight.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblHeight.RefreshWindow = Nothing
        Me.lblHeight.Size = New System.Drawing.Size(114, 24)
        Me.lblHeight.StopChangeEvent = True
        Me.lblHeight.TabIndex = 5
        Me.lblHeight.Text = "高さ :"
        Me.lblHeight.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblHeight.TextIdent = "lblHeight"
        Me.lblHeight.TransparentBackground = True
        Me.lblHeight.UnitNo = CType(-1, Short)
        '
        'calHeight
        '
        Me.calHeight.CalculateStr = ""
        Me.calHeight.DataIdent = "expHeight"
        Me.calHeight.DataType = FZ_CustomControl.DATATYPE.Argument
        Me.calHeight.Location = New System.Drawing.Point(127, 156)
        Me.calHeight.MaxLength = 256
        Me.calHeight.Name = "calHeight"
        Me.calHeight.RefreshWindow = Me.imgMain
        Me.calHeight.Size = New System.Drawing.Size(224, 20)
        Me.calHeight.StopChangeEvent = True
        Me.calHeight.TabIndex = 11
        Me.calHeight.Text = "CalculationBox1"
        Me.calHeight.TextIdent = ""
        Me.calHeight.TransparentBackground = True
        Me.calHeight.UnitNo = CType(-1, Short)
        '
        'lblStandardX
        '
        Me.lblStandardX.BackColor = System.Drawing.SystemColors.Control
        Me.lblStandardX.DataIdent = ""
        Me.lblStandardX.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblStandardX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStandardX.Location = New System.Drawing.Point(3, 82)
        Me.lblStandardX.Name = "lblStandardX"
        Me.lblStandardX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStandardX.RefreshWindow = Nothing
        Me.lblStandardX.Size = New System.Drawing.Size(114, 24)
        Me.lblStandardX.StopChangeEvent = True
        Me.lblStandardX.TabIndex = 6
        Me.lblStandardX.Text = "基準座標X :"
        Me.lblStandardX.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblStandardX.TextIdent = "lblStandardX"
        Me.lblStandardX.TransparentBackground = True
        Me.lblStandardX.UnitNo = CType(-1, Short)
        '
        'calWidth
        '
        Me.calWidth.CalculateStr = ""
        Me.calWidth.DataIdent = "expWidth"
        Me.calWidth.DataType = FZ_CustomControl.DATATYPE.Argument
        Me.calWidth.Location = New System.Drawing.Point(127, 130)
        Me.calWidth.MaxLength = 256
        Me.calWidth.Name = "calWidth"
        Me.calWidth.RefreshWindow = Me.imgMain
        Me.calWidth.Size = New System.Drawing.Size(224, 20)
        Me.calWidth.StopChangeEvent = True
        Me.calWidth.TabIndex = 10
        Me.calWidth.Text = "CalculationBox1"
        Me.calWidth.TextIdent = ""
        Me.calWidth.TransparentBackground = True
        Me.calWidth.UnitNo = CType(-1, Short)
        '
        'lblStandardY
        '
        Me.lblStandardY.BackColor = System.Drawing.SystemColors.Control
        Me.lblStandardY.DataIdent = ""
        Me.lblStandardY.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblStandardY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStandardY.Location = New System.Drawing.Point(3, 108)
        Me.lblStandardY.Name = "lblStandardY"
        Me.lblStandardY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStandardY.RefreshWindow = Nothing
        Me.lblStandardY.Size = New System.Drawing.Size(114, 24)
        Me.lblStandardY.StopChangeEvent = True
        Me.lblStandardY.TabIndex = 7
        Me.lblStandardY.Text = "基準座標Y :"
        Me.lblStandardY.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblStandardY.TextIdent = "lblStandardY"
        Me.lblStandardY.TransparentBackground = True
        Me.lblStandardY.UnitNo = CType(-1, Short)
        '
        'calStandardY
        '
        Me.calStandardY.CalculateStr = ""
        Me.calStandardY.DataIdent = "expStandardY"
        Me.calStandardY.DataType = FZ_CustomControl.DATATYPE.Argument
        Me.calStandardY.Location = New System.Drawing.Point(127, 104)
        Me.calStandardY.MaxLength = 256
        Me.calStandardY.Name = "calStandardY"
        Me.calStandardY.RefreshWindow = Me.imgMain
        Me.calStandardY.Size = New System.Drawing.Size(224, 20)
        Me.calStandardY.StopChangeEvent = True
        Me.calStandardY.TabIndex = 9
        Me.calStandardY.Text = "CalculationBox1"
        Me.calStandardY.TextIdent = ""
        Me.calStandardY.TransparentBackground = True
        Me.calStandardY.UnitNo = CType(-1, Short)
        '
        'calStandardX
        '
        Me.calStandardX.CalculateStr = ""
        Me.calStandardX.DataIdent = "expStandardX"
        Me.calStandardX.DataType = FZ_CustomControl.DATATYPE.Argument
        Me.calStandardX.Location = New System.Drawing.Point(127, 78)
        Me.calStandardX.MaxLength = 256
        Me.calStandardX.Name = "calStandardX"
        Me.calStandardX.RefreshWindow = Me.imgMain
        Me.calStandardX.Size = New System.Drawing.Size(224, 20)
        Me.calStandardX.StopChangeEvent = True
        Me.calStandardX.TabIndex = 8
        Me.calStandardX.Text = "CalculationBox1"
        Me.calStandardX.TextIdent = ""
        Me.calStandardX.TransparentBackground = True
        Me.calStandardX.UnitNo = CType(-1, Short)
        '
        'pnlTrimSettingFigure
        '
        Me.pnlTrimSettingFigure.Controls.Add(Me.fscRect)
        Me.pnlTrimSettingFigure.Location = New System.Drawing.Point(8, 78)
        Me.pnlTrimSettingFigure.Name = "pnlTrimSettingFigure"
        Me.pnlTrimSettingFigure.Size = New System.Drawing.Size(360, 500)
        Me.pnlTrimSettingFigure.TabIndex = 9
        '
        'fscRect
        '
        Me.fscRect.BackColor = System.Drawing.SystemColors.Control
        Me.fscRect.CautionMessage = "Please register the figure."
        Me.fscRect.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.fscRect.CircleMode = 0
        Me.fscRect.DataIdent = ""
        Me.fscRect.DataIdentNum_Figure = 0
        Me.fscRect.DataType = FZ_CustomControl.DATATYPE.Argument
        Me.fscRect.DeleteDisable = False
        Me.fscRect.ExclusionMode = True
        Me.fscRect.FigureKind = CType(0, Short)
        Me.fscRect.FigureMax = 1
        Me.fscRect.ImageWindow = Nothing
        Me.fscRect.LineArrowMode = False
        Me.fscRect.Location = New System.Drawing.Point(3, 3)
        Me.fscRect.Name = "fscRect"
        Me.fscRect.NotOnlyFigureEnabled = False
        Me.fscRect.OrNotEnabled = True
        Me.fscRect.RefreshWindow = Me.imgMain
        Me.fscRect.SelectedIndex = -1
        Me.fscRect.Size = New System.Drawing.Size(320, 420)
        Me.fscRect.StopChangeEvent = True
        Me.fscRect.TabIndex = 5
        Me.fscRect.Text = "FigureSetControl1"
        Me.fscRect.TextIdent = ""
        Me.fscRect.TransparentBackground = True
        Me.fscRect.UnitNo = CType(-1, Short)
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
        Me.tabTrim.ResumeLayout(False)
        Me.grpTrimSettingType.ResumeLayout(False)
        Me.grpDisplay.ResumeLayout(False)
        Me.pnlTrimSettingExp.ResumeLayout(False)
        Me.grpTrimSettingExp.ResumeLayout(False)
        Me.pnlTrimSettingFigure.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents imgMain As FZ_CustomControl.SetupImageWindow
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents grpDisplay As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoTrimImage As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoMeasureImage As FZ_CustomControl.RadioButtonEx
    Friend WithEvents tabTrim As System.Windows.Forms.TabPage
    Friend WithEvents pnlTrimSettingFigure As System.Windows.Forms.Panel
    Friend WithEvents fscRect As FZ_CustomControl.FigureSetControl
    Friend WithEvents pnlTrimSettingExp As System.Windows.Forms.Panel
    Friend WithEvents rdoStandardCenter As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoStandardLT As FZ_CustomControl.RadioButtonEx
    Friend WithEvents calHeight As FZ_CustomControl.CalculationBox
    Friend WithEvents calWidth As FZ_CustomControl.CalculationBox
    Friend WithEvents calStandardY As FZ_CustomControl.CalculationBox
    Friend WithEvents calStandardX As FZ_CustomControl.CalculationBox
    Friend WithEvents lblStandardY As FZ_CustomControl.LabelEx
    Friend WithEvents lblStandardX As FZ_CustomControl.LabelEx
    Friend WithEvents lblHeight As FZ_CustomControl.LabelEx
    Friend WithEvents lblWidth As FZ_CustomControl.LabelEx
    Friend WithEvents grpTrimSettingType As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoTrimSettingExp As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoTrimSettingFigure As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpTrimSettingExp As FZ_CustomControl.GroupPanel
    Friend WithEvents lblStandard As FZ_CustomControl.LabelEx
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip

End Class
