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
        Me.tabMenu2 = New System.Windows.Forms.TabPage
        Me.figsetSetting = New FZ_CustomControl.FigureSetControl
        Me.imgMain = New FZ_CustomControl.SetupImageWindow
        Me.tabMenu1 = New System.Windows.Forms.TabPage
        Me.grpFiltRegion = New FZ_CustomControl.GroupPanel
        Me.rdoImage = New FZ_CustomControl.RadioButtonEx
        Me.rdoCamera = New FZ_CustomControl.RadioButtonEx
        Me.grpFilterSetting = New FZ_CustomControl.GroupPanel
        Me.rdoDirectionNormal = New FZ_CustomControl.RadioButtonEx
        Me.lblFilterSizeValue = New FZ_CustomControl.LabelEx
        Me.rdoDirectHorizontal = New FZ_CustomControl.RadioButtonEx
        Me.lblFilterSize = New FZ_CustomControl.LabelEx
        Me.lblDirection = New FZ_CustomControl.LabelEx
        Me.sldFilterSize = New FZ_CustomControl.SliderSet
        Me.rdoDirectVertical = New FZ_CustomControl.RadioButtonEx
        Me.grpAdvancedSetting = New FZ_CustomControl.GroupPanel
        Me.lblGain = New FZ_CustomControl.LabelEx
        Me.sldGain = New FZ_CustomControl.SliderSet
        Me.lblOffset = New FZ_CustomControl.LabelEx
        Me.sldOffset = New FZ_CustomControl.SliderSet
        Me.grpCorrectionMethod = New FZ_CustomControl.GroupPanel
        Me.chkLightingUnevenRemoval = New FZ_CustomControl.CheckBoxEx
        Me.grpDispImage = New FZ_CustomControl.GroupPanel
        Me.chkFilteredImage = New FZ_CustomControl.CheckBoxEx
        Me.btnDispChange = New FZ_CustomControl.ImageButton
        Me.lblthrFreese = New FZ_CustomControl.LabelEx
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip
        Me.tabMenu2.SuspendLayout()
        Me.tabMenu1.SuspendLayout()
        Me.grpFiltRegion.SuspendLayout()
        Me.grpFilterSetting.SuspendLayout()
        Me.grpAdvancedSetting.SuspendLayout()
        Me.grpCorrectionMethod.SuspendLayout()
        Me.grpDispImage.SuspendLayout()
        Me.tcNormal.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 0
        '
        'tabMenu2
        '
        Me.tabMenu2.Controls.Add(Me.figsetSetting)
        Me.tabMenu2.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu2.Name = "tabMenu2"
        Me.tabMenu2.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu2.TabIndex = 1
        Me.tabMenu2.Text = "領域設定"
        '
        'figsetSetting
        '
        Me.figsetSetting.CautionMessage = "図形登録してください。"
        Me.figsetSetting.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.figsetSetting.CircleMode = 0
        Me.figsetSetting.DataIdent = "areaFigure"
        Me.figsetSetting.DataIdentNum_Figure = 0
        Me.figsetSetting.DataType = FZ_CustomControl.DATATYPE.WORD
        Me.figsetSetting.DeleteDisable = False
        Me.figsetSetting.ExclusionMode = True
        Me.figsetSetting.FigureKind = 0
        Me.figsetSetting.FigureMax = 1
        Me.figsetSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.figsetSetting.ImageWindow = Me.imgMain
        Me.figsetSetting.LineArrowMode = False
        Me.figsetSetting.Location = New System.Drawing.Point(13, 15)
        Me.figsetSetting.Name = "figsetSetting"
        Me.figsetSetting.NotOnlyFigureEnabled = False
        Me.figsetSetting.OrNotEnabled = False
        Me.figsetSetting.RefreshWindow = Nothing
        Me.figsetSetting.SelectedIndex = 0
        Me.figsetSetting.Size = New System.Drawing.Size(320, 420)
        Me.figsetSetting.StopChangeEvent = True
        Me.figsetSetting.TabIndex = 7
        Me.figsetSetting.TextIdent = ""
        Me.figsetSetting.TransparentBackground = True
        Me.figsetSetting.UnitNo = -1
        Me.figsetSetting.UnregisteredMessage = "#FullScreen"
        '
        'imgMain
        '
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.CurrentCursorState = FZ_CustomControl.CursorState.None
        Me.imgMain.DrawColor = System.Drawing.Color.Green
        Me.imgMain.DrawWidth = 2
        Me.imgMain.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.imgMain.FrameColor = System.Drawing.Color.LightBlue
        Me.imgMain.FrameVisible = False
        Me.imgMain.FrameWidth = CType(2, UInt32)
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
        'tabMenu1
        '
        Me.tabMenu1.Controls.Add(Me.imgMainToolStrip)
        Me.tabMenu1.Controls.Add(Me.grpFiltRegion)
        Me.tabMenu1.Controls.Add(Me.grpFilterSetting)
        Me.tabMenu1.Controls.Add(Me.grpAdvancedSetting)
        Me.tabMenu1.Controls.Add(Me.grpCorrectionMethod)
        Me.tabMenu1.Controls.Add(Me.grpDispImage)
        Me.tabMenu1.Controls.Add(Me.btnCancel)
        Me.tabMenu1.Controls.Add(Me.btnOK)
        Me.tabMenu1.Controls.Add(Me.imgMain)
        Me.tabMenu1.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu1.Name = "tabMenu1"
        Me.tabMenu1.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu1.TabIndex = 0
        Me.tabMenu1.Text = "フィルタ設定"
        '
        'grpFiltRegion
        '
        Me.grpFiltRegion.Controls.Add(Me.rdoImage)
        Me.grpFiltRegion.Controls.Add(Me.rdoCamera)
        Me.grpFiltRegion.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFiltRegion.FrameWidth = 2
        Me.grpFiltRegion.Location = New System.Drawing.Point(13, 116)
        Me.grpFiltRegion.Name = "grpFiltRegion"
        Me.grpFiltRegion.Size = New System.Drawing.Size(341, 58)
        Me.grpFiltRegion.TabIndex = 0
        Me.grpFiltRegion.TextIdent = "FiltRegion"
        Me.grpFiltRegion.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpFiltRegion.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpFiltRegion.TitleText = "対象画像"
        Me.grpFiltRegion.TransparentBackground = True
        '
        'rdoImage
        '
        Me.rdoImage.Checked = True
        Me.rdoImage.DataIdent = "targetImage"
        Me.rdoImage.DataType = FZ_CustomControl.DATATYPE.WORD
        Me.rdoImage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoImage.Location = New System.Drawing.Point(181, 25)
        Me.rdoImage.Name = "rdoImage"
        Me.rdoImage.RefreshWindow = Me.imgMain
        Me.rdoImage.Size = New System.Drawing.Size(150, 20)
        Me.rdoImage.TabIndex = 11
        Me.rdoImage.Text = "直前処理画像"
        Me.rdoImage.TextIdent = "JustTranImage"
        Me.rdoImage.TransparentBackground = True
        Me.rdoImage.UnitNo = -1
        Me.rdoImage.Value = 1
        '
        'rdoCamera
        '
        Me.rdoCamera.Checked = True
        Me.rdoCamera.DataIdent = "targetImage"
        Me.rdoCamera.DataType = FZ_CustomControl.DATATYPE.WORD
        Me.rdoCamera.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoCamera.Location = New System.Drawing.Point(15, 25)
        Me.rdoCamera.Name = "rdoCamera"
        Me.rdoCamera.RefreshWindow = Me.imgMain
        Me.rdoCamera.Size = New System.Drawing.Size(160, 20)
        Me.rdoCamera.TabIndex = 10
        Me.rdoCamera.Text = "カメラ入力画像"
        Me.rdoCamera.TextIdent = "CameraImage"
        Me.rdoCamera.TransparentBackground = True
        Me.rdoCamera.UnitNo = -1
        Me.rdoCamera.Value = 0
        '
        'grpFilterSetting
        '
        Me.grpFilterSetting.Controls.Add(Me.rdoDirectionNormal)
        Me.grpFilterSetting.Controls.Add(Me.lblFilterSizeValue)
        Me.grpFilterSetting.Controls.Add(Me.rdoDirectHorizontal)
        Me.grpFilterSetting.Controls.Add(Me.lblFilterSize)
        Me.grpFilterSetting.Controls.Add(Me.lblDirection)
        Me.grpFilterSetting.Controls.Add(Me.sldFilterSize)
        Me.grpFilterSetting.Controls.Add(Me.rdoDirectVertical)
        Me.grpFilterSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFilterSetting.FrameWidth = 2
        Me.grpFilterSetting.Location = New System.Drawing.Point(13, 244)
        Me.grpFilterSetting.Name = "grpFilterSetting"
        Me.grpFilterSetting.Size = New System.Drawing.Size(341, 191)
        Me.grpFilterSetting.TabIndex = 1
        Me.grpFilterSetting.TextIdent = "FilterSetting"
        Me.grpFilterSetting.TitleColor = System.Drawing.Color.Black
        Me.grpFilterSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpFilterSetting.TitleText = "フィルタ設定"
        Me.grpFilterSetting.TransparentBackground = True
        '
        'rdoDirectionNormal
        '
        Me.rdoDirectionNormal.DataIdent = "direction"
        Me.rdoDirectionNormal.DataType = FZ_CustomControl.DATATYPE.WORD
        Me.rdoDirectionNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDirectionNormal.Location = New System.Drawing.Point(129, 23)
        Me.rdoDirectionNormal.Name = "rdoDirectionNormal"
        Me.rdoDirectionNormal.RefreshWindow = Me.imgMain
        Me.rdoDirectionNormal.Size = New System.Drawing.Size(100, 21)
        Me.rdoDirectionNormal.TabIndex = 38
        Me.rdoDirectionNormal.Text = "縦横"
        Me.rdoDirectionNormal.TextIdent = "DirectNormal"
        Me.rdoDirectionNormal.TransparentBackground = True
        Me.rdoDirectionNormal.UnitNo = -1
        Me.rdoDirectionNormal.Value = 0
        '
        'lblFilterSizeValue
        '
        Me.lblFilterSizeValue.DataIdent = ""
        Me.lblFilterSizeValue.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblFilterSizeValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFilterSizeValue.Location = New System.Drawing.Point(245, 114)
        Me.lblFilterSizeValue.Name = "lblFilterSizeValue"
        Me.lblFilterSizeValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFilterSizeValue.RefreshWindow = Nothing
        Me.lblFilterSizeValue.Size = New System.Drawing.Size(81, 16)
        Me.lblFilterSizeValue.StopChangeEvent = True
        Me.lblFilterSizeValue.TabIndex = 37
        Me.lblFilterSizeValue.Text = "n X n"
        Me.lblFilterSizeValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblFilterSizeValue.TextIdent = ""
        Me.lblFilterSizeValue.TransparentBackground = True
        Me.lblFilterSizeValue.UnitNo = -1
        '
        'rdoDirectHorizontal
        '
        Me.rdoDirectHorizontal.DataIdent = "direction"
        Me.rdoDirectHorizontal.DataType = FZ_CustomControl.DATATYPE.WORD
        Me.rdoDirectHorizontal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDirectHorizontal.Location = New System.Drawing.Point(129, 77)
        Me.rdoDirectHorizontal.Name = "rdoDirectHorizontal"
        Me.rdoDirectHorizontal.RefreshWindow = Me.imgMain
        Me.rdoDirectHorizontal.Size = New System.Drawing.Size(100, 21)
        Me.rdoDirectHorizontal.TabIndex = 6
        Me.rdoDirectHorizontal.Text = "横"
        Me.rdoDirectHorizontal.TextIdent = "DirectHorizontal"
        Me.rdoDirectHorizontal.TransparentBackground = True
        Me.rdoDirectHorizontal.UnitNo = -1
        Me.rdoDirectHorizontal.Value = 1
        '
        'lblFilterSize
        '
        Me.lblFilterSize.DataIdent = ""
        Me.lblFilterSize.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblFilterSize.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFilterSize.Location = New System.Drawing.Point(15, 114)
        Me.lblFilterSize.Name = "lblFilterSize"
        Me.lblFilterSize.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFilterSize.RefreshWindow = Nothing
        Me.lblFilterSize.Size = New System.Drawing.Size(150, 16)
        Me.lblFilterSize.StopChangeEvent = True
        Me.lblFilterSize.TabIndex = 36
        Me.lblFilterSize.Text = "フィルタサイズ :"
        Me.lblFilterSize.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFilterSize.TextIdent = "FilterSize"
        Me.lblFilterSize.TransparentBackground = True
        Me.lblFilterSize.UnitNo = -1
        '
        'lblDirection
        '
        Me.lblDirection.DataIdent = ""
        Me.lblDirection.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblDirection.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDirection.Location = New System.Drawing.Point(15, 28)
        Me.lblDirection.Name = "lblDirection"
        Me.lblDirection.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDirection.RefreshWindow = Nothing
        Me.lblDirection.Size = New System.Drawing.Size(135, 16)
        Me.lblDirection.StopChangeEvent = True
        Me.lblDirection.TabIndex = 34
        Me.lblDirection.Text = "フィルタ方向 :"
        Me.lblDirection.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDirection.TextIdent = "Direction"
        Me.lblDirection.TransparentBackground = True
        Me.lblDirection.UnitNo = -1
        '
        'sldFilterSize
        '
        Me.sldFilterSize.DataIdent = "filterSize"
        Me.sldFilterSize.DataType = FZ_CustomControl.DATATYPE.WORD
        Me.sldFilterSize.DecimalDigits = 0
        Me.sldFilterSize.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldFilterSize.Interval = 1
        Me.sldFilterSize.LargeChange = 16
        Me.sldFilterSize.Location = New System.Drawing.Point(92, 136)
        Me.sldFilterSize.MaxValue = CType(255, Short)
        Me.sldFilterSize.Measurement = CType(1, Short)
        Me.sldFilterSize.MinValue = CType(3, Short)
        Me.sldFilterSize.Name = "sldFilterSize"
        Me.sldFilterSize.PushMargin = 500
        Me.sldFilterSize.RefreshWindow = Me.imgMain
        Me.sldFilterSize.Size = New System.Drawing.Size(234, 45)
        Me.sldFilterSize.SliderStyle = FZ_CustomControl.ARRAYSTYLE.HORIZONTAL
        Me.sldFilterSize.SmallChange = 2
        Me.sldFilterSize.StopChangeEvent = True
        Me.sldFilterSize.TabIndex = 33
        Me.sldFilterSize.TabStop = False
        Me.sldFilterSize.Text = "%dd"
        Me.sldFilterSize.TextIdent = "FilterSize"
        Me.sldFilterSize.TickFrequency = 16
        Me.sldFilterSize.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldFilterSize.Title = "フィルタサイズ :"
        Me.sldFilterSize.TrackBarOnly = True
        Me.sldFilterSize.TransparentBackground = True
        Me.sldFilterSize.UnitNo = -1
        '
        'rdoDirectVertical
        '
        Me.rdoDirectVertical.DataIdent = "direction"
        Me.rdoDirectVertical.DataType = FZ_CustomControl.DATATYPE.WORD
        Me.rdoDirectVertical.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDirectVertical.Location = New System.Drawing.Point(129, 50)
        Me.rdoDirectVertical.Name = "rdoDirectVertical"
        Me.rdoDirectVertical.RefreshWindow = Me.imgMain
        Me.rdoDirectVertical.Size = New System.Drawing.Size(100, 21)
        Me.rdoDirectVertical.TabIndex = 7
        Me.rdoDirectVertical.Text = "縦"
        Me.rdoDirectVertical.TextIdent = "DirectVertical"
        Me.rdoDirectVertical.TransparentBackground = True
        Me.rdoDirectVertical.UnitNo = -1
        Me.rdoDirectVertical.Value = 2
        '
        'grpAdvancedSetting
        '
        Me.grpAdvancedSetting.Controls.Add(Me.lblGain)
        Me.grpAdvancedSetting.Controls.Add(Me.sldGain)
        Me.grpAdvancedSetting.Controls.Add(Me.lblOffset)
        Me.grpAdvancedSetting.Controls.Add(Me.sldOffset)
        Me.grpAdvancedSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpAdvancedSetting.FrameWidth = 2
        Me.grpAdvancedSetting.Location = New System.Drawing.Point(13, 441)
        Me.grpAdvancedSetting.Name = "grpAdvancedSetting"
        Me.grpAdvancedSetting.Size = New System.Drawing.Size(341, 179)
        Me.grpAdvancedSetting.TabIndex = 2
        Me.grpAdvancedSetting.TextIdent = "AdvancedSetting"
        Me.grpAdvancedSetting.TitleColor = System.Drawing.Color.Black
        Me.grpAdvancedSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpAdvancedSetting.TitleText = "詳細設定"
        Me.grpAdvancedSetting.TransparentBackground = True
        '
        'lblGain
        '
        Me.lblGain.DataIdent = ""
        Me.lblGain.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblGain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblGain.Location = New System.Drawing.Point(15, 27)
        Me.lblGain.Name = "lblGain"
        Me.lblGain.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblGain.RefreshWindow = Nothing
        Me.lblGain.Size = New System.Drawing.Size(180, 17)
        Me.lblGain.StopChangeEvent = True
        Me.lblGain.TabIndex = 35
        Me.lblGain.Text = "ゲイン :"
        Me.lblGain.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblGain.TextIdent = "Gain"
        Me.lblGain.TransparentBackground = True
        Me.lblGain.UnitNo = -1
        '
        'sldGain
        '
        Me.sldGain.DataIdent = "gain"
        Me.sldGain.DataType = FZ_CustomControl.DATATYPE.WORD
        Me.sldGain.DecimalDigits = 0
        Me.sldGain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldGain.Interval = 1
        Me.sldGain.LargeChange = 8
        Me.sldGain.Location = New System.Drawing.Point(92, 25)
        Me.sldGain.MaxValue = CType(63, Short)
        Me.sldGain.Measurement = CType(1, Short)
        Me.sldGain.MinValue = CType(1, Short)
        Me.sldGain.Name = "sldGain"
        Me.sldGain.PushMargin = 500
        Me.sldGain.RefreshWindow = Me.imgMain
        Me.sldGain.Size = New System.Drawing.Size(235, 70)
        Me.sldGain.SliderStyle = FZ_CustomControl.ARRAYSTYLE.HORIZONTAL
        Me.sldGain.SmallChange = 1
        Me.sldGain.StopChangeEvent = True
        Me.sldGain.TabIndex = 34
        Me.sldGain.TabStop = False
        Me.sldGain.TextIdent = ""
        Me.sldGain.TickFrequency = 8
        Me.sldGain.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldGain.Title = ""
        Me.sldGain.TrackBarOnly = False
        Me.sldGain.TransparentBackground = True
        Me.sldGain.UnitNo = -1
        '
        'lblOffset
        '
        Me.lblOffset.DataIdent = ""
        Me.lblOffset.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblOffset.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOffset.Location = New System.Drawing.Point(15, 101)
        Me.lblOffset.Name = "lblOffset"
        Me.lblOffset.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOffset.RefreshWindow = Nothing
        Me.lblOffset.Size = New System.Drawing.Size(180, 17)
        Me.lblOffset.StopChangeEvent = True
        Me.lblOffset.TabIndex = 33
        Me.lblOffset.Text = "オフセット :"
        Me.lblOffset.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOffset.TextIdent = "Offset"
        Me.lblOffset.TransparentBackground = True
        Me.lblOffset.UnitNo = -1
        '
        'sldOffset
        '
        Me.sldOffset.DataIdent = "offset"
        Me.sldOffset.DataType = FZ_CustomControl.DATATYPE.WORD
        Me.sldOffset.DecimalDigits = 0
        Me.sldOffset.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldOffset.Interval = 1
        Me.sldOffset.LargeChange = 32
        Me.sldOffset.Location = New System.Drawing.Point(92, 99)
        Me.sldOffset.MaxValue = CType(255, Short)
        Me.sldOffset.Measurement = CType(128, Short)
        Me.sldOffset.MinValue = CType(0, Short)
        Me.sldOffset.Name = "sldOffset"
        Me.sldOffset.PushMargin = 500
        Me.sldOffset.RefreshWindow = Me.imgMain
        Me.sldOffset.Size = New System.Drawing.Size(235, 70)
        Me.sldOffset.SliderStyle = FZ_CustomControl.ARRAYSTYLE.HORIZONTAL
        Me.sldOffset.SmallChange = 1
        Me.sldOffset.StopChangeEvent = True
        Me.sldOffset.TabIndex = 31
        Me.sldOffset.TabStop = False
        Me.sldOffset.TextIdent = ""
        Me.sldOffset.TickFrequency = 32
        Me.sldOffset.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldOffset.Title = ""
        Me.sldOffset.TrackBarOnly = False
        Me.sldOffset.TransparentBackground = True
        Me.sldOffset.UnitNo = -1
        '
        'grpCorrectionMethod
        '
        Me.grpCorrectionMethod.Controls.Add(Me.chkLightingUnevenRemoval)
        Me.grpCorrectionMethod.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCorrectionMethod.FrameWidth = 2
        Me.grpCorrectionMethod.Location = New System.Drawing.Point(13, 180)
        Me.grpCorrectionMethod.Name = "grpCorrectionMethod"
        Me.grpCorrectionMethod.Size = New System.Drawing.Size(341, 58)
        Me.grpCorrectionMethod.TabIndex = 3
        Me.grpCorrectionMethod.TextIdent = "CorrectionMethod"
        Me.grpCorrectionMethod.TitleColor = System.Drawing.Color.Black
        Me.grpCorrectionMethod.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpCorrectionMethod.TitleText = "補正方法"
        Me.grpCorrectionMethod.TransparentBackground = True
        '
        'chkLightingUnevenRemoval
        '
        Me.chkLightingUnevenRemoval.DataIdent = "unevenRemoval"
        Me.chkLightingUnevenRemoval.DataType = FZ_CustomControl.DATATYPE.WORD
        Me.chkLightingUnevenRemoval.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkLightingUnevenRemoval.Location = New System.Drawing.Point(15, 25)
        Me.chkLightingUnevenRemoval.Name = "chkLightingUnevenRemoval"
        Me.chkLightingUnevenRemoval.RefreshWindow = Me.imgMain
        Me.chkLightingUnevenRemoval.Size = New System.Drawing.Size(200, 22)
        Me.chkLightingUnevenRemoval.TabIndex = 5
        Me.chkLightingUnevenRemoval.Text = "照明ムラ除去"
        Me.chkLightingUnevenRemoval.TextIdent = "LightingUnevenRemoval"
        Me.chkLightingUnevenRemoval.UnitNo = -1
        Me.chkLightingUnevenRemoval.ValueOff = 0
        Me.chkLightingUnevenRemoval.ValueOn = 1
        '
        'grpDispImage
        '
        Me.grpDispImage.Controls.Add(Me.chkFilteredImage)
        Me.grpDispImage.Controls.Add(Me.btnDispChange)
        Me.grpDispImage.Controls.Add(Me.lblthrFreese)
        Me.grpDispImage.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispImage.FrameWidth = 2
        Me.grpDispImage.Location = New System.Drawing.Point(13, 15)
        Me.grpDispImage.Name = "grpDispImage"
        Me.grpDispImage.Size = New System.Drawing.Size(341, 95)
        Me.grpDispImage.TabIndex = 4
        Me.grpDispImage.TextIdent = "Display"
        Me.grpDispImage.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDispImage.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDispImage.TitleText = "表示"
        Me.grpDispImage.TransparentBackground = True
        '
        'chkFilteredImage
        '
        Me.chkFilteredImage.DataIdent = "filteredImage"
        Me.chkFilteredImage.DataType = FZ_CustomControl.DATATYPE.WORD
        Me.chkFilteredImage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkFilteredImage.Location = New System.Drawing.Point(15, 68)
        Me.chkFilteredImage.Name = "chkFilteredImage"
        Me.chkFilteredImage.RefreshWindow = Me.imgMain
        Me.chkFilteredImage.Size = New System.Drawing.Size(152, 21)
        Me.chkFilteredImage.TabIndex = 11
        Me.chkFilteredImage.Text = "Filtered Image"
        Me.chkFilteredImage.TextIdent = "FilteredImage"
        Me.chkFilteredImage.UnitNo = -1
        Me.chkFilteredImage.ValueOff = 0
        Me.chkFilteredImage.ValueOn = 1
        '
        'btnDispChange
        '
        Me.btnDispChange.BorderColor = System.Drawing.Color.Empty
        Me.btnDispChange.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnDispChange.DataIdent = "throughDisp"
        Me.btnDispChange.DataType = FZ_CustomControl.DATATYPE.DWORD
        Me.btnDispChange.DropDownMenu = Nothing
        Me.btnDispChange.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDispChange.Icon = Nothing
        Me.btnDispChange.IconDisabled = Nothing
        Me.btnDispChange.ImageDisabled = Nothing
        Me.btnDispChange.ImageEnabledOFF = Nothing
        Me.btnDispChange.ImageEnabledON = Nothing
        Me.btnDispChange.Location = New System.Drawing.Point(215, 20)
        Me.btnDispChange.Name = "btnDispChange"
        Me.btnDispChange.RefreshWindow = Me.imgMain
        Me.btnDispChange.Size = New System.Drawing.Size(111, 40)
        Me.btnDispChange.StopChangeEvent = True
        Me.btnDispChange.TabIndex = 12
        Me.btnDispChange.Text = "Change display"
        Me.btnDispChange.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDispChange.TextIdent = "DispChange"
        Me.btnDispChange.TransparentBackground = False
        Me.btnDispChange.UnitNo = -1
        '
        'lblthrFreese
        '
        Me.lblthrFreese.DataIdent = ""
        Me.lblthrFreese.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblthrFreese.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblthrFreese.Location = New System.Drawing.Point(15, 34)
        Me.lblthrFreese.Name = "lblthrFreese"
        Me.lblthrFreese.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblthrFreese.RefreshWindow = Nothing
        Me.lblthrFreese.Size = New System.Drawing.Size(194, 15)
        Me.lblthrFreese.StopChangeEvent = True
        Me.lblthrFreese.TabIndex = 11
        Me.lblthrFreese.Text = "フリーズ画像を表示中"
        Me.lblthrFreese.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblthrFreese.TextIdent = ""
        Me.lblthrFreese.TransparentBackground = True
        Me.lblthrFreese.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.NONE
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
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.NONE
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
        'imgMainToolStrip
        '
        Me.imgMainToolStrip.DataIdent = ""
        Me.imgMainToolStrip.DataType = FZ_CustomControl.DATATYPE.NONE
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
        Me.imgMainToolStrip.TabIndex = 5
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
        Me.tabMenu2.ResumeLayout(False)
        Me.tabMenu1.ResumeLayout(False)
        Me.grpFiltRegion.ResumeLayout(False)
        Me.grpFilterSetting.ResumeLayout(False)
        Me.grpAdvancedSetting.ResumeLayout(False)
        Me.grpCorrectionMethod.ResumeLayout(False)
        Me.grpDispImage.ResumeLayout(False)
        Me.tcNormal.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tabMenu2 As System.Windows.Forms.TabPage
    Friend WithEvents figsetSetting As FZ_CustomControl.FigureSetControl
    Friend WithEvents imgMain As FZ_CustomControl.SetupImageWindow
    Friend WithEvents tabMenu1 As System.Windows.Forms.TabPage
    Friend WithEvents grpAdvancedSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents grpDispImage As FZ_CustomControl.GroupPanel
    Friend WithEvents lblthrFreese As FZ_CustomControl.LabelEx
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents sldOffset As FZ_CustomControl.SliderSet
    Friend WithEvents btnDispChange As FZ_CustomControl.ImageButton
    Friend WithEvents grpCorrectionMethod As FZ_CustomControl.GroupPanel
    Friend WithEvents grpFilterSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents lblFilterSizeValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblFilterSize As FZ_CustomControl.LabelEx
    Friend WithEvents lblDirection As FZ_CustomControl.LabelEx
    Friend WithEvents sldFilterSize As FZ_CustomControl.SliderSet
    Friend WithEvents chkFilteredImage As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblOffset As FZ_CustomControl.LabelEx
    Friend WithEvents grpFiltRegion As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoImage As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoCamera As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblGain As FZ_CustomControl.LabelEx
    Friend WithEvents sldGain As FZ_CustomControl.SliderSet
    Friend WithEvents chkLightingUnevenRemoval As FZ_CustomControl.CheckBoxEx
    Friend WithEvents rdoDirectVertical As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoDirectHorizontal As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoDirectionNormal As FZ_CustomControl.RadioButtonEx
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip
End Class
