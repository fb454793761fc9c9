<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FHV_LightSettingControlLTM_MultiColor
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FHV_LightSettingControlLTM_MultiColor))
        Me.grpLightSetting = New FZ_CustomControl.GroupPanel
        Me.grpPatternSelectColor = New FZ_CustomControl.GroupPanel
        Me.btnTurnOnIR = New FZ_CustomControl.ImageButton
        Me.btnTurnOnCyan = New FZ_CustomControl.ImageButton
        Me.btnTurnOnMagenta = New FZ_CustomControl.ImageButton
        Me.btnTurnOnYellow = New FZ_CustomControl.ImageButton
        Me.btnTurnOff = New FZ_CustomControl.ImageButton
        Me.btnTurnOnBlue = New FZ_CustomControl.ImageButton
        Me.btnTurnOnGreen = New FZ_CustomControl.ImageButton
        Me.btnTurnOnRed = New FZ_CustomControl.ImageButton
        Me.btnTurnOnWhite = New FZ_CustomControl.ImageButton
        Me.lblNotConnected = New FZ_CustomControl.LabelEx
        Me.lstLightSetting = New System.Windows.Forms.ListView
        Me.ColumnChannel = New System.Windows.Forms.ColumnHeader
        Me.ColumnRed = New System.Windows.Forms.ColumnHeader
        Me.ColumnGreen = New System.Windows.Forms.ColumnHeader
        Me.ColumnBlue = New System.Windows.Forms.ColumnHeader
        Me.ColumnIR = New System.Windows.Forms.ColumnHeader
        Me.grpControlRGB = New FZ_CustomControl.GroupPanel
        Me.lblErrorIndication = New FZ_CustomControl.LabelEx
        Me.sldBrightnessValueIR = New FZ_CustomControl.SliderSet
        Me.sldBrightnessValueBlue = New FZ_CustomControl.SliderSet
        Me.sldBrightnessValueGreen = New FZ_CustomControl.SliderSet
        Me.sldBrightnessValueRed = New FZ_CustomControl.SliderSet
        Me.labpercent = New System.Windows.Forms.Label
        Me.sldPatternSelectBrightness = New FZ_CustomControl.SliderSet
        Me.picImage = New System.Windows.Forms.PictureBox
        Me.imglstOnOff = New System.Windows.Forms.ImageList
        Me.imglstMark = New System.Windows.Forms.ImageList
        Me.imglstDirectionOn = New System.Windows.Forms.ImageList
        Me.imglstDirectionOff = New System.Windows.Forms.ImageList
        Me.LimitSliderBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.chbAlwaysLight = New FZ_CustomControl.CheckBoxEx
        Me.grpLightSetting.SuspendLayout()
        Me.grpPatternSelectColor.SuspendLayout()
        Me.grpControlRGB.SuspendLayout()
        CType(Me.LimitSliderBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpLightSetting
        '
        Me.grpLightSetting.Controls.Add(Me.grpPatternSelectColor)
        Me.grpLightSetting.Controls.Add(Me.lblNotConnected)
        Me.grpLightSetting.Controls.Add(Me.lstLightSetting)
        Me.grpLightSetting.Controls.Add(Me.grpControlRGB)
        Me.grpLightSetting.Controls.Add(Me.picImage)
        Me.grpLightSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLightSetting.FrameWidth = 2
        Me.grpLightSetting.Location = New System.Drawing.Point(0, 0)
        Me.grpLightSetting.Name = "grpLightSetting"
        Me.grpLightSetting.Size = New System.Drawing.Size(341, 386)
        Me.grpLightSetting.TextIdent = ""
        Me.grpLightSetting.TitleColor = System.Drawing.Color.Black
        Me.grpLightSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpLightSetting.TitleText = "照明調整設定"
        Me.grpLightSetting.TransparentBackground = True
        '
        'grpPatternSelectColor
        '
        Me.grpPatternSelectColor.Controls.Add(Me.btnTurnOnIR)
        Me.grpPatternSelectColor.Controls.Add(Me.btnTurnOnCyan)
        Me.grpPatternSelectColor.Controls.Add(Me.btnTurnOnMagenta)
        Me.grpPatternSelectColor.Controls.Add(Me.btnTurnOnYellow)
        Me.grpPatternSelectColor.Controls.Add(Me.btnTurnOff)
        Me.grpPatternSelectColor.Controls.Add(Me.btnTurnOnBlue)
        Me.grpPatternSelectColor.Controls.Add(Me.btnTurnOnGreen)
        Me.grpPatternSelectColor.Controls.Add(Me.btnTurnOnRed)
        Me.grpPatternSelectColor.Controls.Add(Me.btnTurnOnWhite)
        Me.grpPatternSelectColor.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPatternSelectColor.FrameWidth = 2
        Me.grpPatternSelectColor.Location = New System.Drawing.Point(142, 76)
        Me.grpPatternSelectColor.Name = "grpPatternSelectColor"
        Me.grpPatternSelectColor.Size = New System.Drawing.Size(187, 76)
        Me.grpPatternSelectColor.TextIdent = ""
        Me.grpPatternSelectColor.TitleColor = System.Drawing.Color.Black
        Me.grpPatternSelectColor.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpPatternSelectColor.TitleText = "Color"
        Me.grpPatternSelectColor.TransparentBackground = True
        '
        'btnTurnOnIR
        '
        Me.btnTurnOnIR.BorderColor = System.Drawing.Color.Black
        Me.btnTurnOnIR.ButtonStyle = FZ_CustomControl.ButtonStyle.LightRed
        Me.btnTurnOnIR.DataIdent = "internalLightGain0"
        Me.btnTurnOnIR.DataType = FZ_CustomControl.DATATYPE.[Integer]
        Me.btnTurnOnIR.DropDownMenu = Nothing
        Me.btnTurnOnIR.Icon = Nothing
        Me.btnTurnOnIR.IconDisabled = Nothing
        Me.btnTurnOnIR.ImageDisabled = Nothing
        Me.btnTurnOnIR.ImageEnabledOFF = Nothing
        Me.btnTurnOnIR.ImageEnabledON = Nothing
        Me.btnTurnOnIR.Location = New System.Drawing.Point(148, 18)
        Me.btnTurnOnIR.Name = "btnTurnOnIR"
        Me.btnTurnOnIR.RefreshWindow = Nothing
        Me.btnTurnOnIR.Size = New System.Drawing.Size(30, 20)
        Me.btnTurnOnIR.StopChangeEvent = True
        Me.btnTurnOnIR.TabIndex = 7
        Me.btnTurnOnIR.Text = "IR"
        Me.btnTurnOnIR.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTurnOnIR.TextIdent = ""
        Me.btnTurnOnIR.TransparentBackground = True
        Me.btnTurnOnIR.UnitNo = -1
        '
        'btnTurnOnCyan
        '
        Me.btnTurnOnCyan.BorderColor = System.Drawing.Color.Cyan
        Me.btnTurnOnCyan.ButtonStyle = FZ_CustomControl.ButtonStyle.LightRed
        Me.btnTurnOnCyan.DataIdent = "internalLightGain0"
        Me.btnTurnOnCyan.DataType = FZ_CustomControl.DATATYPE.[Integer]
        Me.btnTurnOnCyan.DropDownMenu = Nothing
        Me.btnTurnOnCyan.Icon = Nothing
        Me.btnTurnOnCyan.IconDisabled = Nothing
        Me.btnTurnOnCyan.ImageDisabled = Nothing
        Me.btnTurnOnCyan.ImageEnabledOFF = Nothing
        Me.btnTurnOnCyan.ImageEnabledON = Nothing
        Me.btnTurnOnCyan.Location = New System.Drawing.Point(40, 49)
        Me.btnTurnOnCyan.Name = "btnTurnOnCyan"
        Me.btnTurnOnCyan.RefreshWindow = Nothing
        Me.btnTurnOnCyan.Size = New System.Drawing.Size(30, 20)
        Me.btnTurnOnCyan.StopChangeEvent = True
        Me.btnTurnOnCyan.TabIndex = 4
        Me.btnTurnOnCyan.Text = "C"
        Me.btnTurnOnCyan.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTurnOnCyan.TextIdent = ""
        Me.btnTurnOnCyan.TransparentBackground = True
        Me.btnTurnOnCyan.UnitNo = -1
        '
        'btnTurnOnMagenta
        '
        Me.btnTurnOnMagenta.BorderColor = System.Drawing.Color.Magenta
        Me.btnTurnOnMagenta.ButtonStyle = FZ_CustomControl.ButtonStyle.LightRed
        Me.btnTurnOnMagenta.DataIdent = "internalLightGain0"
        Me.btnTurnOnMagenta.DataType = FZ_CustomControl.DATATYPE.[Integer]
        Me.btnTurnOnMagenta.DropDownMenu = Nothing
        Me.btnTurnOnMagenta.Icon = Nothing
        Me.btnTurnOnMagenta.IconDisabled = Nothing
        Me.btnTurnOnMagenta.ImageDisabled = Nothing
        Me.btnTurnOnMagenta.ImageEnabledOFF = Nothing
        Me.btnTurnOnMagenta.ImageEnabledON = Nothing
        Me.btnTurnOnMagenta.Location = New System.Drawing.Point(76, 49)
        Me.btnTurnOnMagenta.Name = "btnTurnOnMagenta"
        Me.btnTurnOnMagenta.RefreshWindow = Nothing
        Me.btnTurnOnMagenta.Size = New System.Drawing.Size(30, 20)
        Me.btnTurnOnMagenta.StopChangeEvent = True
        Me.btnTurnOnMagenta.TabIndex = 5
        Me.btnTurnOnMagenta.Text = "M"
        Me.btnTurnOnMagenta.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTurnOnMagenta.TextIdent = ""
        Me.btnTurnOnMagenta.TransparentBackground = True
        Me.btnTurnOnMagenta.UnitNo = -1
        '
        'btnTurnOnYellow
        '
        Me.btnTurnOnYellow.BorderColor = System.Drawing.Color.Yellow
        Me.btnTurnOnYellow.ButtonStyle = FZ_CustomControl.ButtonStyle.LightRed
        Me.btnTurnOnYellow.DataIdent = "internalLightGain0"
        Me.btnTurnOnYellow.DataType = FZ_CustomControl.DATATYPE.[Integer]
        Me.btnTurnOnYellow.DropDownMenu = Nothing
        Me.btnTurnOnYellow.Icon = Nothing
        Me.btnTurnOnYellow.IconDisabled = Nothing
        Me.btnTurnOnYellow.ImageDisabled = Nothing
        Me.btnTurnOnYellow.ImageEnabledOFF = Nothing
        Me.btnTurnOnYellow.ImageEnabledON = Nothing
        Me.btnTurnOnYellow.Location = New System.Drawing.Point(112, 49)
        Me.btnTurnOnYellow.Name = "btnTurnOnYellow"
        Me.btnTurnOnYellow.RefreshWindow = Nothing
        Me.btnTurnOnYellow.Size = New System.Drawing.Size(30, 20)
        Me.btnTurnOnYellow.StopChangeEvent = True
        Me.btnTurnOnYellow.TabIndex = 6
        Me.btnTurnOnYellow.Text = "Y"
        Me.btnTurnOnYellow.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTurnOnYellow.TextIdent = ""
        Me.btnTurnOnYellow.TransparentBackground = True
        Me.btnTurnOnYellow.UnitNo = -1
        '
        'btnTurnOff
        '
        Me.btnTurnOff.BorderColor = System.Drawing.Color.Black
        Me.btnTurnOff.ButtonStyle = FZ_CustomControl.ButtonStyle.LightRed
        Me.btnTurnOff.DataIdent = "internalLightGain0"
        Me.btnTurnOff.DataType = FZ_CustomControl.DATATYPE.[Integer]
        Me.btnTurnOff.DropDownMenu = Nothing
        Me.btnTurnOff.Icon = Nothing
        Me.btnTurnOff.IconDisabled = Nothing
        Me.btnTurnOff.ImageDisabled = Nothing
        Me.btnTurnOff.ImageEnabledOFF = Nothing
        Me.btnTurnOff.ImageEnabledON = Nothing
        Me.btnTurnOff.Location = New System.Drawing.Point(4, 49)
        Me.btnTurnOff.Name = "btnTurnOff"
        Me.btnTurnOff.RefreshWindow = Nothing
        Me.btnTurnOff.Size = New System.Drawing.Size(30, 20)
        Me.btnTurnOff.StopChangeEvent = True
        Me.btnTurnOff.TabIndex = 8
        Me.btnTurnOff.Text = "OFF"
        Me.btnTurnOff.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTurnOff.TextIdent = ""
        Me.btnTurnOff.TransparentBackground = True
        Me.btnTurnOff.UnitNo = -1
        '
        'btnTurnOnBlue
        '
        Me.btnTurnOnBlue.BorderColor = System.Drawing.Color.Blue
        Me.btnTurnOnBlue.ButtonStyle = FZ_CustomControl.ButtonStyle.LightRed
        Me.btnTurnOnBlue.DataIdent = "internalLightGain0"
        Me.btnTurnOnBlue.DataType = FZ_CustomControl.DATATYPE.[Integer]
        Me.btnTurnOnBlue.DropDownMenu = Nothing
        Me.btnTurnOnBlue.Icon = Nothing
        Me.btnTurnOnBlue.IconDisabled = Nothing
        Me.btnTurnOnBlue.ImageDisabled = Nothing
        Me.btnTurnOnBlue.ImageEnabledOFF = Nothing
        Me.btnTurnOnBlue.ImageEnabledON = Nothing
        Me.btnTurnOnBlue.Location = New System.Drawing.Point(112, 18)
        Me.btnTurnOnBlue.Name = "btnTurnOnBlue"
        Me.btnTurnOnBlue.RefreshWindow = Nothing
        Me.btnTurnOnBlue.Size = New System.Drawing.Size(30, 20)
        Me.btnTurnOnBlue.StopChangeEvent = True
        Me.btnTurnOnBlue.TabIndex = 3
        Me.btnTurnOnBlue.Text = "B"
        Me.btnTurnOnBlue.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTurnOnBlue.TextIdent = ""
        Me.btnTurnOnBlue.TransparentBackground = True
        Me.btnTurnOnBlue.UnitNo = -1
        '
        'btnTurnOnGreen
        '
        Me.btnTurnOnGreen.BorderColor = System.Drawing.Color.Green
        Me.btnTurnOnGreen.ButtonStyle = FZ_CustomControl.ButtonStyle.LightRed
        Me.btnTurnOnGreen.DataIdent = "internalLightGain0"
        Me.btnTurnOnGreen.DataType = FZ_CustomControl.DATATYPE.[Integer]
        Me.btnTurnOnGreen.DropDownMenu = Nothing
        Me.btnTurnOnGreen.Icon = Nothing
        Me.btnTurnOnGreen.IconDisabled = Nothing
        Me.btnTurnOnGreen.ImageDisabled = Nothing
        Me.btnTurnOnGreen.ImageEnabledOFF = Nothing
        Me.btnTurnOnGreen.ImageEnabledON = Nothing
        Me.btnTurnOnGreen.Location = New System.Drawing.Point(76, 18)
        Me.btnTurnOnGreen.Name = "btnTurnOnGreen"
        Me.btnTurnOnGreen.RefreshWindow = Nothing
        Me.btnTurnOnGreen.Size = New System.Drawing.Size(30, 20)
        Me.btnTurnOnGreen.StopChangeEvent = True
        Me.btnTurnOnGreen.TabIndex = 2
        Me.btnTurnOnGreen.Text = "G"
        Me.btnTurnOnGreen.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTurnOnGreen.TextIdent = ""
        Me.btnTurnOnGreen.TransparentBackground = True
        Me.btnTurnOnGreen.UnitNo = -1
        '
        'btnTurnOnRed
        '
        Me.btnTurnOnRed.BorderColor = System.Drawing.Color.Red
        Me.btnTurnOnRed.ButtonStyle = FZ_CustomControl.ButtonStyle.LightRed
        Me.btnTurnOnRed.DataIdent = "internalLightGain0"
        Me.btnTurnOnRed.DataType = FZ_CustomControl.DATATYPE.[Integer]
        Me.btnTurnOnRed.DropDownMenu = Nothing
        Me.btnTurnOnRed.Icon = Nothing
        Me.btnTurnOnRed.IconDisabled = Nothing
        Me.btnTurnOnRed.ImageDisabled = Nothing
        Me.btnTurnOnRed.ImageEnabledOFF = Nothing
        Me.btnTurnOnRed.ImageEnabledON = Nothing
        Me.btnTurnOnRed.Location = New System.Drawing.Point(40, 18)
        Me.btnTurnOnRed.Name = "btnTurnOnRed"
        Me.btnTurnOnRed.RefreshWindow = Nothing
        Me.btnTurnOnRed.Size = New System.Drawing.Size(30, 20)
        Me.btnTurnOnRed.StopChangeEvent = True
        Me.btnTurnOnRed.TabIndex = 1
        Me.btnTurnOnRed.Text = "R"
        Me.btnTurnOnRed.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTurnOnRed.TextIdent = ""
        Me.btnTurnOnRed.TransparentBackground = True
        Me.btnTurnOnRed.UnitNo = -1
        '
        'btnTurnOnWhite
        '
        Me.btnTurnOnWhite.BackColor = System.Drawing.Color.White
        Me.btnTurnOnWhite.BorderColor = System.Drawing.Color.White
        Me.btnTurnOnWhite.ButtonStyle = FZ_CustomControl.ButtonStyle.LightRed
        Me.btnTurnOnWhite.DataIdent = "internalLightGain0"
        Me.btnTurnOnWhite.DataType = FZ_CustomControl.DATATYPE.[Integer]
        Me.btnTurnOnWhite.DropDownMenu = Nothing
        Me.btnTurnOnWhite.ForeColor = System.Drawing.Color.Black
        Me.btnTurnOnWhite.Icon = Nothing
        Me.btnTurnOnWhite.IconDisabled = Nothing
        Me.btnTurnOnWhite.ImageDisabled = Nothing
        Me.btnTurnOnWhite.ImageEnabledOFF = Nothing
        Me.btnTurnOnWhite.ImageEnabledON = Nothing
        Me.btnTurnOnWhite.Location = New System.Drawing.Point(4, 18)
        Me.btnTurnOnWhite.Name = "btnTurnOnWhite"
        Me.btnTurnOnWhite.RefreshWindow = Nothing
        Me.btnTurnOnWhite.Size = New System.Drawing.Size(30, 20)
        Me.btnTurnOnWhite.StopChangeEvent = True
        Me.btnTurnOnWhite.TabIndex = 0
        Me.btnTurnOnWhite.Text = "W"
        Me.btnTurnOnWhite.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnTurnOnWhite.TextIdent = ""
        Me.btnTurnOnWhite.TransparentBackground = True
        Me.btnTurnOnWhite.UnitNo = -1
        '
        'lblNotConnected
        '
        Me.lblNotConnected.DataIdent = ""
        Me.lblNotConnected.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblNotConnected.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblNotConnected.Location = New System.Drawing.Point(19, 33)
        Me.lblNotConnected.Name = "lblNotConnected"
        Me.lblNotConnected.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblNotConnected.RefreshWindow = Nothing
        Me.lblNotConnected.Size = New System.Drawing.Size(301, 16)
        Me.lblNotConnected.StopChangeEvent = True
        Me.lblNotConnected.TabIndex = 4
        Me.lblNotConnected.Text = "調整可能な照明が接続されていません。"
        Me.lblNotConnected.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblNotConnected.TextIdent = ""
        Me.lblNotConnected.TransparentBackground = True
        Me.lblNotConnected.UnitNo = -1
        '
        'lstLightSetting
        '
        Me.lstLightSetting.Columns.Add(Me.ColumnChannel)
        Me.lstLightSetting.Columns.Add(Me.ColumnRed)
        Me.lstLightSetting.Columns.Add(Me.ColumnGreen)
        Me.lstLightSetting.Columns.Add(Me.ColumnBlue)
        Me.lstLightSetting.Columns.Add(Me.ColumnIR)
        Me.lstLightSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lstLightSetting.ForeColor = System.Drawing.SystemColors.WindowFrame
        Me.lstLightSetting.Location = New System.Drawing.Point(142, 20)
        Me.lstLightSetting.Name = "lstLightSetting"
        Me.lstLightSetting.Size = New System.Drawing.Size(186, 50)
        Me.lstLightSetting.TabIndex = 8
        Me.lstLightSetting.View = System.Windows.Forms.View.Details
        '
        'ColumnChannel
        '
        Me.ColumnChannel.Text = " Part"
        Me.ColumnChannel.Width = 0
        '
        'ColumnRed
        '
        Me.ColumnRed.Text = " R"
        Me.ColumnRed.Width = 40
        '
        'ColumnGreen
        '
        Me.ColumnGreen.Text = " G"
        Me.ColumnGreen.Width = 40
        '
        'ColumnBlue
        '
        Me.ColumnBlue.Text = " B"
        Me.ColumnBlue.Width = 40
        '
        'ColumnIR
        '
        Me.ColumnIR.Text = "IR"
        Me.ColumnIR.Width = 40
        '
        'grpControlRGB
        '
        Me.grpControlRGB.Controls.Add(Me.chbAlwaysLight)
        Me.grpControlRGB.Controls.Add(Me.lblErrorIndication)
        Me.grpControlRGB.Controls.Add(Me.sldBrightnessValueIR)
        Me.grpControlRGB.Controls.Add(Me.sldBrightnessValueBlue)
        Me.grpControlRGB.Controls.Add(Me.sldBrightnessValueGreen)
        Me.grpControlRGB.Controls.Add(Me.sldBrightnessValueRed)
        Me.grpControlRGB.Controls.Add(Me.labpercent)
        Me.grpControlRGB.Controls.Add(Me.sldPatternSelectBrightness)
        Me.grpControlRGB.Enabled = False
        Me.grpControlRGB.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpControlRGB.FrameWidth = 2
        Me.grpControlRGB.Location = New System.Drawing.Point(8, 158)
        Me.grpControlRGB.Name = "grpControlRGB"
        Me.grpControlRGB.Size = New System.Drawing.Size(330, 223)
        Me.grpControlRGB.TextIdent = ""
        Me.grpControlRGB.TitleColor = System.Drawing.Color.Black
        Me.grpControlRGB.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpControlRGB.TitleText = "Intensity Adjustment"
        Me.grpControlRGB.TransparentBackground = False
        '
        'lblErrorIndication
        '
        Me.lblErrorIndication.DataIdent = ""
        Me.lblErrorIndication.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblErrorIndication.ForeColor = System.Drawing.Color.Red
        Me.lblErrorIndication.Location = New System.Drawing.Point(3, 52)
        Me.lblErrorIndication.Name = "lblErrorIndication"
        Me.lblErrorIndication.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblErrorIndication.RefreshWindow = Nothing
        Me.lblErrorIndication.Size = New System.Drawing.Size(319, 24)
        Me.lblErrorIndication.StopChangeEvent = True
        Me.lblErrorIndication.TabIndex = 8
        Me.lblErrorIndication.Text = "lblErrorIndication"
        Me.lblErrorIndication.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblErrorIndication.TextIdent = ""
        Me.lblErrorIndication.TransparentBackground = True
        Me.lblErrorIndication.UnitNo = -1
        '
        'sldBrightnessValueIR
        '
        Me.sldBrightnessValueIR.DataIdent = ""
        Me.sldBrightnessValueIR.DataType = FZ_CustomControl.DATATYPE.[Integer]
        Me.sldBrightnessValueIR.DecimalDigits = 0
        Me.sldBrightnessValueIR.Enabled = False
        Me.sldBrightnessValueIR.Interval = 10
        Me.sldBrightnessValueIR.LargeChange = 10
        Me.sldBrightnessValueIR.Location = New System.Drawing.Point(30, 175)
        Me.sldBrightnessValueIR.MaxValue = 255
        Me.sldBrightnessValueIR.Measurement = 0
        Me.sldBrightnessValueIR.MinValue = 0
        Me.sldBrightnessValueIR.Name = "sldBrightnessValueIR"
        Me.sldBrightnessValueIR.PushMargin = 500
        Me.sldBrightnessValueIR.RefreshWindow = Nothing
        Me.sldBrightnessValueIR.Size = New System.Drawing.Size(287, 45)
        Me.sldBrightnessValueIR.SliderStyle = FZ_CustomControl.ARRAYSTYLE.[Default]
        Me.sldBrightnessValueIR.SmallChange = 1
        Me.sldBrightnessValueIR.StopChangeEvent = True
        Me.sldBrightnessValueIR.TabIndex = 6
        Me.sldBrightnessValueIR.TabStop = False
        Me.sldBrightnessValueIR.TextIdent = ""
        Me.sldBrightnessValueIR.TickFrequency = 10
        Me.sldBrightnessValueIR.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldBrightnessValueIR.Title = "IR:"
        Me.sldBrightnessValueIR.TrackBarOnly = False
        Me.sldBrightnessValueIR.TransparentBackground = True
        Me.sldBrightnessValueIR.UnitNo = -1
        '
        'sldBrightnessValueBlue
        '
        Me.sldBrightnessValueBlue.DataIdent = ""
        Me.sldBrightnessValueBlue.DataType = FZ_CustomControl.DATATYPE.[Integer]
        Me.sldBrightnessValueBlue.DecimalDigits = 0
        Me.sldBrightnessValueBlue.Enabled = False
        Me.sldBrightnessValueBlue.Interval = 10
        Me.sldBrightnessValueBlue.LargeChange = 10
        Me.sldBrightnessValueBlue.Location = New System.Drawing.Point(30, 145)
        Me.sldBrightnessValueBlue.MaxValue = 255
        Me.sldBrightnessValueBlue.Measurement = 0
        Me.sldBrightnessValueBlue.MinValue = 0
        Me.sldBrightnessValueBlue.Name = "sldBrightnessValueBlue"
        Me.sldBrightnessValueBlue.PushMargin = 500
        Me.sldBrightnessValueBlue.RefreshWindow = Nothing
        Me.sldBrightnessValueBlue.Size = New System.Drawing.Size(287, 45)
        Me.sldBrightnessValueBlue.SliderStyle = FZ_CustomControl.ARRAYSTYLE.[Default]
        Me.sldBrightnessValueBlue.SmallChange = 1
        Me.sldBrightnessValueBlue.StopChangeEvent = True
        Me.sldBrightnessValueBlue.TabIndex = 3
        Me.sldBrightnessValueBlue.TabStop = False
        Me.sldBrightnessValueBlue.TextIdent = ""
        Me.sldBrightnessValueBlue.TickFrequency = 10
        Me.sldBrightnessValueBlue.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldBrightnessValueBlue.Title = "B:"
        Me.sldBrightnessValueBlue.TrackBarOnly = False
        Me.sldBrightnessValueBlue.TransparentBackground = True
        Me.sldBrightnessValueBlue.UnitNo = -1
        '
        'sldBrightnessValueGreen
        '
        Me.sldBrightnessValueGreen.DataIdent = ""
        Me.sldBrightnessValueGreen.DataType = FZ_CustomControl.DATATYPE.[Integer]
        Me.sldBrightnessValueGreen.DecimalDigits = 0
        Me.sldBrightnessValueGreen.Enabled = False
        Me.sldBrightnessValueGreen.Interval = 10
        Me.sldBrightnessValueGreen.LargeChange = 10
        Me.sldBrightnessValueGreen.Location = New System.Drawing.Point(30, 113)
        Me.sldBrightnessValueGreen.MaxValue = 255
        Me.sldBrightnessValueGreen.Measurement = 0
        Me.sldBrightnessValueGreen.MinValue = 0
        Me.sldBrightnessValueGreen.Name = "sldBrightnessValueGreen"
        Me.sldBrightnessValueGreen.PushMargin = 500
        Me.sldBrightnessValueGreen.RefreshWindow = Nothing
        Me.sldBrightnessValueGreen.Size = New System.Drawing.Size(287, 45)
        Me.sldBrightnessValueGreen.SliderStyle = FZ_CustomControl.ARRAYSTYLE.[Default]
        Me.sldBrightnessValueGreen.SmallChange = 1
        Me.sldBrightnessValueGreen.StopChangeEvent = True
        Me.sldBrightnessValueGreen.TabIndex = 2
        Me.sldBrightnessValueGreen.TabStop = False
        Me.sldBrightnessValueGreen.TextIdent = ""
        Me.sldBrightnessValueGreen.TickFrequency = 10
        Me.sldBrightnessValueGreen.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldBrightnessValueGreen.Title = "G : "
        Me.sldBrightnessValueGreen.TrackBarOnly = False
        Me.sldBrightnessValueGreen.TransparentBackground = True
        Me.sldBrightnessValueGreen.UnitNo = -1
        '
        'sldBrightnessValueRed
        '
        Me.sldBrightnessValueRed.DataIdent = ""
        Me.sldBrightnessValueRed.DataType = FZ_CustomControl.DATATYPE.[Integer]
        Me.sldBrightnessValueRed.DecimalDigits = 0
        Me.sldBrightnessValueRed.Enabled = False
        Me.sldBrightnessValueRed.Interval = 10
        Me.sldBrightnessValueRed.LargeChange = 10
        Me.sldBrightnessValueRed.Location = New System.Drawing.Point(30, 82)
        Me.sldBrightnessValueRed.MaxValue = 255
        Me.sldBrightnessValueRed.Measurement = 0
        Me.sldBrightnessValueRed.MinValue = 0
        Me.sldBrightnessValueRed.Name = "sldBrightnessValueRed"
        Me.sldBrightnessValueRed.PushMargin = 500
        Me.sldBrightnessValueRed.RefreshWindow = Nothing
        Me.sldBrightnessValueRed.Size = New System.Drawing.Size(287, 45)
        Me.sldBrightnessValueRed.SliderStyle = FZ_CustomControl.ARRAYSTYLE.[Default]
        Me.sldBrightnessValueRed.SmallChange = 1
        Me.sldBrightnessValueRed.StopChangeEvent = True
        Me.sldBrightnessValueRed.TabIndex = 3
        Me.sldBrightnessValueRed.TabStop = False
        Me.sldBrightnessValueRed.TextIdent = ""
        Me.sldBrightnessValueRed.TickFrequency = 10
        Me.sldBrightnessValueRed.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldBrightnessValueRed.Title = "R :"
        Me.sldBrightnessValueRed.TrackBarOnly = False
        Me.sldBrightnessValueRed.TransparentBackground = True
        Me.sldBrightnessValueRed.UnitNo = -1
        '
        'labpercent
        '
        Me.labpercent.Font = New System.Drawing.Font("Tahoma", 11.0!, System.Drawing.FontStyle.Regular)
        Me.labpercent.Location = New System.Drawing.Point(74, 44)
        Me.labpercent.Name = "labpercent"
        Me.labpercent.Size = New System.Drawing.Size(19, 25)
        Me.labpercent.Text = "%"
        Me.labpercent.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.labpercent.Visible = False
        '
        'sldPatternSelectBrightness
        '
        Me.sldPatternSelectBrightness.DataIdent = ""
        Me.sldPatternSelectBrightness.DataType = FZ_CustomControl.DATATYPE.String
        Me.sldPatternSelectBrightness.DecimalDigits = 0
        Me.sldPatternSelectBrightness.Enabled = False
        Me.sldPatternSelectBrightness.Interval = 10
        Me.sldPatternSelectBrightness.LargeChange = 10
        Me.sldPatternSelectBrightness.Location = New System.Drawing.Point(4, 44)
        Me.sldPatternSelectBrightness.MaxValue = 100
        Me.sldPatternSelectBrightness.Measurement = 0
        Me.sldPatternSelectBrightness.MinValue = 0
        Me.sldPatternSelectBrightness.Name = "sldPatternSelectBrightness"
        Me.sldPatternSelectBrightness.PushMargin = 500
        Me.sldPatternSelectBrightness.RefreshWindow = Nothing
        Me.sldPatternSelectBrightness.Size = New System.Drawing.Size(316, 45)
        Me.sldPatternSelectBrightness.SliderStyle = FZ_CustomControl.ARRAYSTYLE.[Default]
        Me.sldPatternSelectBrightness.SmallChange = 10
        Me.sldPatternSelectBrightness.StopChangeEvent = True
        Me.sldPatternSelectBrightness.TabIndex = 4
        Me.sldPatternSelectBrightness.TabStop = False
        Me.sldPatternSelectBrightness.TextIdent = ""
        Me.sldPatternSelectBrightness.TickFrequency = 10
        Me.sldPatternSelectBrightness.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldPatternSelectBrightness.Title = "Intensity :"
        Me.sldPatternSelectBrightness.TrackBarOnly = False
        Me.sldPatternSelectBrightness.TransparentBackground = True
        Me.sldPatternSelectBrightness.UnitNo = -1
        Me.sldPatternSelectBrightness.Visible = False
        '
        'picImage
        '
        Me.picImage.Location = New System.Drawing.Point(11, 20)
        Me.picImage.Name = "picImage"
        Me.picImage.Size = New System.Drawing.Size(125, 132)
        '
        'imglstOnOff
        '
        Me.imglstOnOff.ImageSize = New System.Drawing.Size(25, 25)
        Me.imglstOnOff.Images.Clear()
        Me.imglstOnOff.Images.Add(CType(resources.GetObject("resource"), System.Drawing.Image))
        Me.imglstOnOff.Images.Add(CType(resources.GetObject("resource1"), System.Drawing.Image))
        Me.imglstOnOff.Images.Add(CType(resources.GetObject("resource2"), System.Drawing.Image))
        Me.imglstOnOff.Images.Add(CType(resources.GetObject("resource3"), System.Drawing.Image))
        Me.imglstOnOff.Images.Add(CType(resources.GetObject("resource4"), System.Drawing.Image))
        Me.imglstOnOff.Images.Add(CType(resources.GetObject("resource5"), System.Drawing.Image))
        Me.imglstOnOff.Images.Add(CType(resources.GetObject("resource6"), System.Drawing.Image))
        Me.imglstOnOff.Images.Add(CType(resources.GetObject("resource7"), System.Drawing.Image))
        Me.imglstOnOff.Images.Add(CType(resources.GetObject("resource8"), System.Drawing.Image))
        '
        'imglstMark
        '
        Me.imglstMark.ImageSize = New System.Drawing.Size(14, 9)
        Me.imglstMark.Images.Clear()
        Me.imglstMark.Images.Add(CType(resources.GetObject("resource9"), System.Drawing.Image))
        '
        'imglstDirectionOn
        '
        Me.imglstDirectionOn.ImageSize = New System.Drawing.Size(30, 30)
        Me.imglstDirectionOn.Images.Clear()
        Me.imglstDirectionOn.Images.Add(CType(resources.GetObject("resource10"), System.Drawing.Image))
        Me.imglstDirectionOn.Images.Add(CType(resources.GetObject("resource11"), System.Drawing.Image))
        Me.imglstDirectionOn.Images.Add(CType(resources.GetObject("resource12"), System.Drawing.Image))
        Me.imglstDirectionOn.Images.Add(CType(resources.GetObject("resource13"), System.Drawing.Image))
        Me.imglstDirectionOn.Images.Add(CType(resources.GetObject("resource14"), System.Drawing.Image))
        Me.imglstDirectionOn.Images.Add(CType(resources.GetObject("resource15"), System.Drawing.Image))
        Me.imglstDirectionOn.Images.Add(CType(resources.GetObject("resource16"), System.Drawing.Image))
        '
        'imglstDirectionOff
        '
        Me.imglstDirectionOff.ImageSize = New System.Drawing.Size(30, 30)
        Me.imglstDirectionOff.Images.Clear()
        Me.imglstDirectionOff.Images.Add(CType(resources.GetObject("resource17"), System.Drawing.Image))
        Me.imglstDirectionOff.Images.Add(CType(resources.GetObject("resource18"), System.Drawing.Image))
        Me.imglstDirectionOff.Images.Add(CType(resources.GetObject("resource19"), System.Drawing.Image))
        Me.imglstDirectionOff.Images.Add(CType(resources.GetObject("resource20"), System.Drawing.Image))
        Me.imglstDirectionOff.Images.Add(CType(resources.GetObject("resource21"), System.Drawing.Image))
        Me.imglstDirectionOff.Images.Add(CType(resources.GetObject("resource22"), System.Drawing.Image))
        Me.imglstDirectionOff.Images.Add(CType(resources.GetObject("resource23"), System.Drawing.Image))
        '
        'LimitSliderBindingSource
        '
        Me.LimitSliderBindingSource.DataSource = GetType(FZ_CustomControl.LimitSlider)
        '
        'chbAlwaysLight
        '
        Me.chbAlwaysLight.DataIdent = ""
        Me.chbAlwaysLight.DataType = FZ_CustomControl.DATATYPE.String
        Me.chbAlwaysLight.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chbAlwaysLight.Location = New System.Drawing.Point(4, 25)
        Me.chbAlwaysLight.Name = "chbAlwaysLight"
        Me.chbAlwaysLight.RefreshWindow = Nothing
        Me.chbAlwaysLight.Size = New System.Drawing.Size(211, 21)
        Me.chbAlwaysLight.TabIndex = 43
        Me.chbAlwaysLight.Text = "常時点灯する　"
        Me.chbAlwaysLight.TextIdent = ""
        Me.chbAlwaysLight.UnitNo = -1
        Me.chbAlwaysLight.ValueOff = 0
        Me.chbAlwaysLight.ValueOn = 1
        '
        'FHV_LightSettingControlLTM_MultiColor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.grpLightSetting)
        Me.Name = "FHV_LightSettingControlLTM_MultiColor"
        Me.Size = New System.Drawing.Size(341, 388)
        Me.grpLightSetting.ResumeLayout(False)
        Me.grpPatternSelectColor.ResumeLayout(False)
        Me.grpControlRGB.ResumeLayout(False)
        CType(Me.LimitSliderBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpLightSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents picImage As System.Windows.Forms.PictureBox
    Friend WithEvents grpControlRGB As FZ_CustomControl.GroupPanel
    Friend WithEvents sldBrightnessValueBlue As FZ_CustomControl.SliderSet
    Friend WithEvents sldBrightnessValueGreen As FZ_CustomControl.SliderSet
    Friend WithEvents sldBrightnessValueRed As FZ_CustomControl.SliderSet
    Friend WithEvents lstLightSetting As System.Windows.Forms.ListView
    Friend WithEvents ColumnChannel As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnRed As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnGreen As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnBlue As System.Windows.Forms.ColumnHeader
    Friend WithEvents grpPatternSelectColor As FZ_CustomControl.GroupPanel
    Friend WithEvents btnTurnOnCyan As FZ_CustomControl.ImageButton
    Friend WithEvents btnTurnOnMagenta As FZ_CustomControl.ImageButton
    Friend WithEvents btnTurnOnYellow As FZ_CustomControl.ImageButton
    Friend WithEvents btnTurnOff As FZ_CustomControl.ImageButton
    Friend WithEvents btnTurnOnBlue As FZ_CustomControl.ImageButton
    Friend WithEvents btnTurnOnGreen As FZ_CustomControl.ImageButton
    Friend WithEvents btnTurnOnRed As FZ_CustomControl.ImageButton
    Friend WithEvents btnTurnOnWhite As FZ_CustomControl.ImageButton
    Friend WithEvents sldPatternSelectBrightness As FZ_CustomControl.SliderSet
    Friend WithEvents lblNotConnected As FZ_CustomControl.LabelEx
    Friend WithEvents imglstOnOff As System.Windows.Forms.ImageList
    Friend WithEvents imglstMark As System.Windows.Forms.ImageList
    Friend WithEvents imglstDirectionOn As System.Windows.Forms.ImageList
    Friend WithEvents imglstDirectionOff As System.Windows.Forms.ImageList
    Friend WithEvents ColumnIR As System.Windows.Forms.ColumnHeader
    Friend WithEvents sldBrightnessValueIR As FZ_CustomControl.SliderSet
    Friend WithEvents labpercent As System.Windows.Forms.Label
    Friend WithEvents btnTurnOnIR As FZ_CustomControl.ImageButton
    Friend WithEvents LimitSliderBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents lblErrorIndication As FZ_CustomControl.LabelEx
    Friend WithEvents chbAlwaysLight As FZ_CustomControl.CheckBoxEx

End Class
