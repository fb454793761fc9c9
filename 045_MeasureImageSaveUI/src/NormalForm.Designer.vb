<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'Form は Dispose をオーバーライドしてコンポーネントのリストをクリーンアップします。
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
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.grpImageFormat = New FZ_CustomControl.GroupPanel
        Me.lblImageQuality = New FZ_CustomControl.LabelEx
        Me.lblCompressionLevel = New FZ_CustomControl.LabelEx
        Me.rdImgTypePng = New FZ_CustomControl.RadioButtonEx
        Me.rdImgTypeJpeg = New FZ_CustomControl.RadioButtonEx
        Me.rdImgTypeBmp = New FZ_CustomControl.RadioButtonEx
        Me.sldPNGLevel = New FZ_CustomControl.SliderSet
        Me.sldJpegQuality = New FZ_CustomControl.SliderSet
        Me.pnlLoggingCamera0 = New FZ_CustomControl.GroupPanel
        Me.rdoImgSaveAll0 = New FZ_CustomControl.RadioButtonEx
        Me.rdoImgCaseNG0 = New FZ_CustomControl.RadioButtonEx
        Me.rdoImgNotSave0 = New FZ_CustomControl.RadioButtonEx
        Me.lblImgLogging0 = New FZ_CustomControl.LabelEx
        Me.limitJudge0 = New FZ_CustomControl.LimitBox
        Me.calcboxEdit0 = New FZ_CustomControl.CalculationBox
        Me.lblResultValue0 = New FZ_CustomControl.LabelEx
        Me.lblJudgePara0 = New FZ_CustomControl.LabelEx
        Me.lblResultCaption0 = New FZ_CustomControl.LabelEx
        Me.lblCalculate0 = New FZ_CustomControl.LabelEx
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.pnlFileOptimize = New FZ_CustomControl.GroupPanel
        Me.numFileCount = New FZ_CustomControl.NumericBox
        Me.lblFileCount = New FZ_CustomControl.LabelEx
        Me.pnlImgSaveIn = New FZ_CustomControl.GroupPanel
        Me.FolderBrowser1 = New FZ_CustomControl.FolderBrowser
        Me.skbImagePrefix = New FZ_CustomControl.SoftKeyboard
        Me.lblImagePrefix = New FZ_CustomControl.LabelEx
        Me.lblImageFolder = New FZ_CustomControl.LabelEx
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip
        Me.SetupImageWindow1 = New FZ_CustomControl.SetupImageWindow
        Me.figsetSaveArea = New FZ_CustomControl.FigureSetControl
        Me.tcNormal.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.grpImageFormat.SuspendLayout()
        Me.pnlLoggingCamera0.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.pnlFileOptimize.SuspendLayout()
        Me.pnlImgSaveIn.SuspendLayout()
        Me.TabPage3.SuspendLayout()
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
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.TabPage1)
        Me.tcNormal.Controls.Add(Me.TabPage2)
        Me.tcNormal.Controls.Add(Me.TabPage3)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.grpImageFormat)
        Me.TabPage1.Controls.Add(Me.pnlLoggingCamera0)
        Me.TabPage1.Controls.Add(Me.btnCancel)
        Me.TabPage1.Controls.Add(Me.btnOK)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(1016, 701)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ロギング条件"
        '
        'grpImageFormat
        '
        Me.grpImageFormat.Controls.Add(Me.lblImageQuality)
        Me.grpImageFormat.Controls.Add(Me.lblCompressionLevel)
        Me.grpImageFormat.Controls.Add(Me.rdImgTypePng)
        Me.grpImageFormat.Controls.Add(Me.rdImgTypeJpeg)
        Me.grpImageFormat.Controls.Add(Me.rdImgTypeBmp)
        Me.grpImageFormat.Controls.Add(Me.sldPNGLevel)
        Me.grpImageFormat.Controls.Add(Me.sldJpegQuality)
        Me.grpImageFormat.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpImageFormat.FrameWidth = 2
        Me.grpImageFormat.Location = New System.Drawing.Point(13, 170)
        Me.grpImageFormat.Name = "grpImageFormat"
        Me.grpImageFormat.Size = New System.Drawing.Size(986, 150)
        Me.grpImageFormat.TabIndex = 0
        Me.grpImageFormat.TextIdent = ""
        Me.grpImageFormat.TitleColor = System.Drawing.Color.Black
        Me.grpImageFormat.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpImageFormat.TitleText = "画像フォーマット"
        Me.grpImageFormat.TransparentBackground = False
        '
        'lblImageQuality
        '
        Me.lblImageQuality.DataIdent = ""
        Me.lblImageQuality.DataType = FZ_CustomControl.DATATYPE.DATATYPE_MISC
        Me.lblImageQuality.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblImageQuality.Location = New System.Drawing.Point(288, 64)
        Me.lblImageQuality.Name = "lblImageQuality"
        Me.lblImageQuality.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblImageQuality.RefreshWindow = Nothing
        Me.lblImageQuality.Size = New System.Drawing.Size(137, 18)
        Me.lblImageQuality.StopChangeEvent = True
        Me.lblImageQuality.TabIndex = 26
        Me.lblImageQuality.Text = "画質"
        Me.lblImageQuality.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblImageQuality.TextIdent = ""
        Me.lblImageQuality.TransparentBackground = True
        Me.lblImageQuality.UnitNo = -1
        '
        'lblCompressionLevel
        '
        Me.lblCompressionLevel.DataIdent = ""
        Me.lblCompressionLevel.DataType = FZ_CustomControl.DATATYPE.DATATYPE_MISC
        Me.lblCompressionLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCompressionLevel.Location = New System.Drawing.Point(288, 104)
        Me.lblCompressionLevel.Name = "lblCompressionLevel"
        Me.lblCompressionLevel.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCompressionLevel.RefreshWindow = Nothing
        Me.lblCompressionLevel.Size = New System.Drawing.Size(137, 18)
        Me.lblCompressionLevel.StopChangeEvent = True
        Me.lblCompressionLevel.TabIndex = 25
        Me.lblCompressionLevel.Text = "圧縮レベル"
        Me.lblCompressionLevel.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCompressionLevel.TextIdent = ""
        Me.lblCompressionLevel.TransparentBackground = True
        Me.lblCompressionLevel.UnitNo = -1
        '
        'rdImgTypePng
        '
        Me.rdImgTypePng.DataIdent = "imageFormat"
        Me.rdImgTypePng.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BYTE
        Me.rdImgTypePng.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdImgTypePng.Location = New System.Drawing.Point(188, 104)
        Me.rdImgTypePng.Name = "rdImgTypePng"
        Me.rdImgTypePng.RefreshWindow = Nothing
        Me.rdImgTypePng.Size = New System.Drawing.Size(94, 18)
        Me.rdImgTypePng.TabIndex = 18
        Me.rdImgTypePng.Text = "PNG"
        Me.rdImgTypePng.TextIdent = ""
        Me.rdImgTypePng.TransparentBackground = True
        Me.rdImgTypePng.UnitNo = -1
        Me.rdImgTypePng.Value = 2
        '
        'rdImgTypeJpeg
        '
        Me.rdImgTypeJpeg.DataIdent = "imageFormat"
        Me.rdImgTypeJpeg.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BYTE
        Me.rdImgTypeJpeg.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdImgTypeJpeg.Location = New System.Drawing.Point(188, 64)
        Me.rdImgTypeJpeg.Name = "rdImgTypeJpeg"
        Me.rdImgTypeJpeg.RefreshWindow = Nothing
        Me.rdImgTypeJpeg.Size = New System.Drawing.Size(94, 18)
        Me.rdImgTypeJpeg.TabIndex = 16
        Me.rdImgTypeJpeg.Text = "Jpeg"
        Me.rdImgTypeJpeg.TextIdent = ""
        Me.rdImgTypeJpeg.TransparentBackground = True
        Me.rdImgTypeJpeg.UnitNo = -1
        Me.rdImgTypeJpeg.Value = 1
        '
        'rdImgTypeBmp
        '
        Me.rdImgTypeBmp.Checked = True
        Me.rdImgTypeBmp.DataIdent = "imageFormat"
        Me.rdImgTypeBmp.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BYTE
        Me.rdImgTypeBmp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdImgTypeBmp.Location = New System.Drawing.Point(188, 24)
        Me.rdImgTypeBmp.Name = "rdImgTypeBmp"
        Me.rdImgTypeBmp.RefreshWindow = Nothing
        Me.rdImgTypeBmp.Size = New System.Drawing.Size(128, 18)
        Me.rdImgTypeBmp.TabIndex = 15
        Me.rdImgTypeBmp.TabStop = True
        Me.rdImgTypeBmp.Text = "ビットマップ"
        Me.rdImgTypeBmp.TextIdent = ""
        Me.rdImgTypeBmp.TransparentBackground = True
        Me.rdImgTypeBmp.UnitNo = -1
        Me.rdImgTypeBmp.Value = 0
        '
        'sldPNGLevel
        '
        Me.sldPNGLevel.DataIdent = "pngCompressionLevel"
        Me.sldPNGLevel.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BYTE
        Me.sldPNGLevel.DecimalDigits = 0
        Me.sldPNGLevel.Interval = 100
        Me.sldPNGLevel.LargeChange = 2
        Me.sldPNGLevel.Location = New System.Drawing.Point(325, 101)
        Me.sldPNGLevel.MaxValue = 9
        Me.sldPNGLevel.Measurement = 0
        Me.sldPNGLevel.MinValue = 0
        Me.sldPNGLevel.Name = "sldPNGLevel"
        Me.sldPNGLevel.PushMargin = 500
        Me.sldPNGLevel.RefreshWindow = Nothing
        Me.sldPNGLevel.Size = New System.Drawing.Size(350, 45)
        Me.sldPNGLevel.SliderStyle = FZ_CustomControl.ARRAYSTYLE.TYPE_NORMALARRAY
        Me.sldPNGLevel.SmallChange = 1
        Me.sldPNGLevel.StopChangeEvent = True
        Me.sldPNGLevel.TabIndex = 27
        Me.sldPNGLevel.TabStop = False
        Me.sldPNGLevel.Text = "SliderSet1"
        Me.sldPNGLevel.TextIdent = ""
        Me.sldPNGLevel.TickFrequency = 1
        Me.sldPNGLevel.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldPNGLevel.Title = ""
        Me.sldPNGLevel.TrackBarOnly = False
        Me.sldPNGLevel.TransparentBackground = True
        Me.sldPNGLevel.UnitNo = -1
        '
        'sldJpegQuality
        '
        Me.sldJpegQuality.DataIdent = "jpegQuality"
        Me.sldJpegQuality.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BYTE
        Me.sldJpegQuality.DecimalDigits = 0
        Me.sldJpegQuality.Interval = 100
        Me.sldJpegQuality.LargeChange = 10
        Me.sldJpegQuality.Location = New System.Drawing.Point(325, 61)
        Me.sldJpegQuality.MaxValue = 100
        Me.sldJpegQuality.Measurement = 0
        Me.sldJpegQuality.MinValue = 0
        Me.sldJpegQuality.Name = "sldJpegQuality"
        Me.sldJpegQuality.PushMargin = 500
        Me.sldJpegQuality.RefreshWindow = Nothing
        Me.sldJpegQuality.Size = New System.Drawing.Size(350, 45)
        Me.sldJpegQuality.SliderStyle = FZ_CustomControl.ARRAYSTYLE.TYPE_NORMALARRAY
        Me.sldJpegQuality.SmallChange = 1
        Me.sldJpegQuality.StopChangeEvent = True
        Me.sldJpegQuality.TabIndex = 17
        Me.sldJpegQuality.TabStop = False
        Me.sldJpegQuality.Text = "SliderSet1"
        Me.sldJpegQuality.TextIdent = ""
        Me.sldJpegQuality.TickFrequency = 10
        Me.sldJpegQuality.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldJpegQuality.Title = ""
        Me.sldJpegQuality.TrackBarOnly = False
        Me.sldJpegQuality.TransparentBackground = True
        Me.sldJpegQuality.UnitNo = -1
        '
        'pnlLoggingCamera0
        '
        Me.pnlLoggingCamera0.Controls.Add(Me.rdoImgSaveAll0)
        Me.pnlLoggingCamera0.Controls.Add(Me.rdoImgCaseNG0)
        Me.pnlLoggingCamera0.Controls.Add(Me.rdoImgNotSave0)
        Me.pnlLoggingCamera0.Controls.Add(Me.lblImgLogging0)
        Me.pnlLoggingCamera0.Controls.Add(Me.limitJudge0)
        Me.pnlLoggingCamera0.Controls.Add(Me.calcboxEdit0)
        Me.pnlLoggingCamera0.Controls.Add(Me.lblResultValue0)
        Me.pnlLoggingCamera0.Controls.Add(Me.lblJudgePara0)
        Me.pnlLoggingCamera0.Controls.Add(Me.lblResultCaption0)
        Me.pnlLoggingCamera0.Controls.Add(Me.lblCalculate0)
        Me.pnlLoggingCamera0.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlLoggingCamera0.FrameWidth = 2
        Me.pnlLoggingCamera0.Location = New System.Drawing.Point(13, 15)
        Me.pnlLoggingCamera0.Name = "pnlLoggingCamera0"
        Me.pnlLoggingCamera0.Size = New System.Drawing.Size(986, 149)
        Me.pnlLoggingCamera0.TabIndex = 1
        Me.pnlLoggingCamera0.TextIdent = "SaveConditionTitle"
        Me.pnlLoggingCamera0.TitleColor = System.Drawing.Color.Black
        Me.pnlLoggingCamera0.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlLoggingCamera0.TitleText = "ロギング条件"
        Me.pnlLoggingCamera0.TransparentBackground = False
        '
        'rdoImgSaveAll0
        '
        Me.rdoImgSaveAll0.DataIdent = "imageSaveMode"
        Me.rdoImgSaveAll0.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INT
        Me.rdoImgSaveAll0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoImgSaveAll0.Location = New System.Drawing.Point(524, 24)
        Me.rdoImgSaveAll0.Name = "rdoImgSaveAll0"
        Me.rdoImgSaveAll0.RefreshWindow = Nothing
        Me.rdoImgSaveAll0.Size = New System.Drawing.Size(149, 22)
        Me.rdoImgSaveAll0.TabIndex = 14
        Me.rdoImgSaveAll0.Text = "すべて保存する"
        Me.rdoImgSaveAll0.TextIdent = "SaveALL"
        Me.rdoImgSaveAll0.TransparentBackground = True
        Me.rdoImgSaveAll0.UnitNo = -1
        Me.rdoImgSaveAll0.Value = 2
        '
        'rdoImgCaseNG0
        '
        Me.rdoImgCaseNG0.DataIdent = "imageSaveMode"
        Me.rdoImgCaseNG0.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INT
        Me.rdoImgCaseNG0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoImgCaseNG0.Location = New System.Drawing.Point(342, 24)
        Me.rdoImgCaseNG0.Name = "rdoImgCaseNG0"
        Me.rdoImgCaseNG0.RefreshWindow = Nothing
        Me.rdoImgCaseNG0.Size = New System.Drawing.Size(149, 22)
        Me.rdoImgCaseNG0.TabIndex = 13
        Me.rdoImgCaseNG0.Text = "NGの場合に保存する"
        Me.rdoImgCaseNG0.TextIdent = "SaveCaseNG"
        Me.rdoImgCaseNG0.TransparentBackground = True
        Me.rdoImgCaseNG0.UnitNo = -1
        Me.rdoImgCaseNG0.Value = 1
        '
        'rdoImgNotSave0
        '
        Me.rdoImgNotSave0.Checked = True
        Me.rdoImgNotSave0.DataIdent = "imageSaveMode"
        Me.rdoImgNotSave0.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INT
        Me.rdoImgNotSave0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoImgNotSave0.Location = New System.Drawing.Point(188, 24)
        Me.rdoImgNotSave0.Name = "rdoImgNotSave0"
        Me.rdoImgNotSave0.RefreshWindow = Nothing
        Me.rdoImgNotSave0.Size = New System.Drawing.Size(94, 22)
        Me.rdoImgNotSave0.TabIndex = 12
        Me.rdoImgNotSave0.TabStop = True
        Me.rdoImgNotSave0.Text = "保存しない"
        Me.rdoImgNotSave0.TextIdent = "NotSave"
        Me.rdoImgNotSave0.TransparentBackground = True
        Me.rdoImgNotSave0.UnitNo = -1
        Me.rdoImgNotSave0.Value = 0
        '
        'lblImgLogging0
        '
        Me.lblImgLogging0.DataIdent = ""
        Me.lblImgLogging0.DataType = FZ_CustomControl.DATATYPE.DATATYPE_MISC
        Me.lblImgLogging0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblImgLogging0.Location = New System.Drawing.Point(13, 28)
        Me.lblImgLogging0.Name = "lblImgLogging0"
        Me.lblImgLogging0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblImgLogging0.RefreshWindow = Nothing
        Me.lblImgLogging0.Size = New System.Drawing.Size(170, 16)
        Me.lblImgLogging0.StopChangeEvent = True
        Me.lblImgLogging0.TabIndex = 11
        Me.lblImgLogging0.Text = "条件 :"
        Me.lblImgLogging0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblImgLogging0.TextIdent = "SaveCondition"
        Me.lblImgLogging0.TransparentBackground = True
        Me.lblImgLogging0.UnitNo = -1
        '
        'limitJudge0
        '
        Me.limitJudge0.ArrayMode = FZ_CustomControl.ARRAYSTYLE.TYPE_NORMALARRAY
        Me.limitJudge0.DataIdent = ""
        Me.limitJudge0.DataIdentLow = "lowerJudge"
        Me.limitJudge0.DataIdentUpp = "upperJudge"
        Me.limitJudge0.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BYTE
        Me.limitJudge0.DecimalDigits = 4
        Me.limitJudge0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limitJudge0.Location = New System.Drawing.Point(188, 114)
        Me.limitJudge0.LowValue = -9999999.999R
        Me.limitJudge0.MaxValue = 999999999.9999R
        Me.limitJudge0.MinValue = -999999999.9999R
        Me.limitJudge0.Name = "limitJudge0"
        Me.limitJudge0.RefreshWindow = Nothing
        Me.limitJudge0.Size = New System.Drawing.Size(288, 20)
        Me.limitJudge0.StopChangeEvent = True
        Me.limitJudge0.TabIndex = 10
        Me.limitJudge0.Text = "LimitBox1"
        Me.limitJudge0.TextIdent = ""
        Me.limitJudge0.TransparentBackground = True
        Me.limitJudge0.UnitNo = -1
        Me.limitJudge0.UppValue = 999999999.9999R
        '
        'calcboxEdit0
        '
        Me.calcboxEdit0.CalculateStr = ""
        Me.calcboxEdit0.DataIdent = "expression"
        Me.calcboxEdit0.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BYTE
        Me.calcboxEdit0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.calcboxEdit0.Location = New System.Drawing.Point(188, 52)
        Me.calcboxEdit0.MaxLength = 256
        Me.calcboxEdit0.Name = "calcboxEdit0"
        Me.calcboxEdit0.RefreshWindow = Nothing
        Me.calcboxEdit0.Size = New System.Drawing.Size(775, 20)
        Me.calcboxEdit0.StopChangeEvent = True
        Me.calcboxEdit0.TabIndex = 9
        Me.calcboxEdit0.TextIdent = ""
        Me.calcboxEdit0.TransparentBackground = True
        Me.calcboxEdit0.UnitNo = -1
        '
        'lblResultValue0
        '
        Me.lblResultValue0.DataIdent = ""
        Me.lblResultValue0.DataType = FZ_CustomControl.DATATYPE.DATATYPE_MISC
        Me.lblResultValue0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblResultValue0.Location = New System.Drawing.Point(188, 86)
        Me.lblResultValue0.Name = "lblResultValue0"
        Me.lblResultValue0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblResultValue0.RefreshWindow = Nothing
        Me.lblResultValue0.Size = New System.Drawing.Size(266, 15)
        Me.lblResultValue0.StopChangeEvent = True
        Me.lblResultValue0.TabIndex = 3
        Me.lblResultValue0.Text = "999999999.9999"
        Me.lblResultValue0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblResultValue0.TextIdent = ""
        Me.lblResultValue0.TransparentBackground = True
        Me.lblResultValue0.UnitNo = -1
        '
        'lblJudgePara0
        '
        Me.lblJudgePara0.DataIdent = ""
        Me.lblJudgePara0.DataType = FZ_CustomControl.DATATYPE.DATATYPE_MISC
        Me.lblJudgePara0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgePara0.Location = New System.Drawing.Point(13, 118)
        Me.lblJudgePara0.Name = "lblJudgePara0"
        Me.lblJudgePara0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgePara0.RefreshWindow = Nothing
        Me.lblJudgePara0.Size = New System.Drawing.Size(170, 16)
        Me.lblJudgePara0.StopChangeEvent = True
        Me.lblJudgePara0.TabIndex = 2
        Me.lblJudgePara0.Text = "判定条件 :"
        Me.lblJudgePara0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgePara0.TextIdent = "JudgmentCondition"
        Me.lblJudgePara0.TransparentBackground = True
        Me.lblJudgePara0.UnitNo = -1
        '
        'lblResultCaption0
        '
        Me.lblResultCaption0.DataIdent = ""
        Me.lblResultCaption0.DataType = FZ_CustomControl.DATATYPE.DATATYPE_MISC
        Me.lblResultCaption0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblResultCaption0.Location = New System.Drawing.Point(13, 86)
        Me.lblResultCaption0.Name = "lblResultCaption0"
        Me.lblResultCaption0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblResultCaption0.RefreshWindow = Nothing
        Me.lblResultCaption0.Size = New System.Drawing.Size(170, 16)
        Me.lblResultCaption0.StopChangeEvent = True
        Me.lblResultCaption0.TabIndex = 1
        Me.lblResultCaption0.Text = "演算結果 :"
        Me.lblResultCaption0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblResultCaption0.TextIdent = "ArithmeticResult"
        Me.lblResultCaption0.TransparentBackground = True
        Me.lblResultCaption0.UnitNo = -1
        '
        'lblCalculate0
        '
        Me.lblCalculate0.DataIdent = ""
        Me.lblCalculate0.DataType = FZ_CustomControl.DATATYPE.DATATYPE_MISC
        Me.lblCalculate0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalculate0.Location = New System.Drawing.Point(13, 56)
        Me.lblCalculate0.Name = "lblCalculate0"
        Me.lblCalculate0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalculate0.RefreshWindow = Nothing
        Me.lblCalculate0.Size = New System.Drawing.Size(170, 16)
        Me.lblCalculate0.StopChangeEvent = True
        Me.lblCalculate0.TabIndex = 0
        Me.lblCalculate0.Text = "演算式 :"
        Me.lblCalculate0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCalculate0.TextIdent = "ArithmeticExpression"
        Me.lblCalculate0.TransparentBackground = True
        Me.lblCalculate0.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.decision
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.DATATYPE_MISC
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
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.decision
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.DATATYPE_MISC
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
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.pnlFileOptimize)
        Me.TabPage2.Controls.Add(Me.pnlImgSaveIn)
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(1016, 701)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "保存先"
        '
        'pnlFileOptimize
        '
        Me.pnlFileOptimize.Controls.Add(Me.numFileCount)
        Me.pnlFileOptimize.Controls.Add(Me.lblFileCount)
        Me.pnlFileOptimize.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlFileOptimize.FrameWidth = 2
        Me.pnlFileOptimize.Location = New System.Drawing.Point(13, 121)
        Me.pnlFileOptimize.Name = "pnlFileOptimize"
        Me.pnlFileOptimize.Size = New System.Drawing.Size(492, 63)
        Me.pnlFileOptimize.TabIndex = 0
        Me.pnlFileOptimize.TextIdent = "FileOptimize"
        Me.pnlFileOptimize.TitleColor = System.Drawing.Color.Black
        Me.pnlFileOptimize.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlFileOptimize.TitleText = "書き込み最適化"
        Me.pnlFileOptimize.TransparentBackground = False
        '
        'numFileCount
        '
        Me.numFileCount.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.numFileCount.DataIdent = "fileCount"
        Me.numFileCount.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BYTE
        Me.numFileCount.DecimalDigits = 0
        Me.numFileCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numFileCount.ForeColor = System.Drawing.Color.Black
        Me.numFileCount.Location = New System.Drawing.Point(332, 23)
        Me.numFileCount.MaxValue = 999
        Me.numFileCount.Measurement = 0
        Me.numFileCount.MinValue = 0
        Me.numFileCount.Name = "numFileCount"
        Me.numFileCount.RefreshWindow = Nothing
        Me.numFileCount.Size = New System.Drawing.Size(148, 20)
        Me.numFileCount.StopChangeEvent = True
        Me.numFileCount.TabIndex = 2
        Me.numFileCount.TextIdent = ""
        Me.numFileCount.TransparentBackground = False
        Me.numFileCount.UnitNo = -1
        Me.numFileCount.Value = 0.0!
        '
        'lblFileCount
        '
        Me.lblFileCount.DataIdent = ""
        Me.lblFileCount.DataType = FZ_CustomControl.DATATYPE.DATATYPE_MISC
        Me.lblFileCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFileCount.Location = New System.Drawing.Point(12, 28)
        Me.lblFileCount.Name = "lblFileCount"
        Me.lblFileCount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFileCount.RefreshWindow = Nothing
        Me.lblFileCount.Size = New System.Drawing.Size(172, 15)
        Me.lblFileCount.StopChangeEvent = True
        Me.lblFileCount.TabIndex = 1
        Me.lblFileCount.Text = "フォルダ内ファイル数 :"
        Me.lblFileCount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFileCount.TextIdent = "fileCount"
        Me.lblFileCount.TransparentBackground = True
        Me.lblFileCount.UnitNo = -1
        '
        'pnlImgSaveIn
        '
        Me.pnlImgSaveIn.Controls.Add(Me.FolderBrowser1)
        Me.pnlImgSaveIn.Controls.Add(Me.skbImagePrefix)
        Me.pnlImgSaveIn.Controls.Add(Me.lblImagePrefix)
        Me.pnlImgSaveIn.Controls.Add(Me.lblImageFolder)
        Me.pnlImgSaveIn.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlImgSaveIn.FrameWidth = 2
        Me.pnlImgSaveIn.Location = New System.Drawing.Point(13, 15)
        Me.pnlImgSaveIn.Name = "pnlImgSaveIn"
        Me.pnlImgSaveIn.Size = New System.Drawing.Size(492, 100)
        Me.pnlImgSaveIn.TabIndex = 1
        Me.pnlImgSaveIn.TextIdent = "Destination"
        Me.pnlImgSaveIn.TitleColor = System.Drawing.Color.Black
        Me.pnlImgSaveIn.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlImgSaveIn.TitleText = "保存先"
        Me.pnlImgSaveIn.TransparentBackground = False
        '
        'FolderBrowser1
        '
        Me.FolderBrowser1.ConnectionSelectEnable = False
        Me.FolderBrowser1.DataIdent = "saveFolder"
        Me.FolderBrowser1.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INT
        Me.FolderBrowser1.ExSupportFolder = New String() {"RAMDisk"}
        Me.FolderBrowser1.FolderName = ""
        Me.FolderBrowser1.IsImageFolder = True
        Me.FolderBrowser1.IsLocalPC = True
        Me.FolderBrowser1.IsMemFolder = True
        Me.FolderBrowser1.IsUSBMemory = True
        Me.FolderBrowser1.Location = New System.Drawing.Point(154, 28)
        Me.FolderBrowser1.Name = "FolderBrowser1"
        Me.FolderBrowser1.PathTypesToDisplay = 1
        Me.FolderBrowser1.RefreshWindow = Nothing
        Me.FolderBrowser1.RootFolder = ".\"
        Me.FolderBrowser1.ShowQuickAccess = True
        Me.FolderBrowser1.Size = New System.Drawing.Size(326, 20)
        Me.FolderBrowser1.StopChangeEvent = True
        Me.FolderBrowser1.TabIndex = 16
        Me.FolderBrowser1.Text = "FolderBrowser1"
        Me.FolderBrowser1.TextIdent = ""
        Me.FolderBrowser1.TransparentBackground = True
        Me.FolderBrowser1.UnitNo = -1
        Me.FolderBrowser1.VisibleNewFolder = True
        '
        'skbImagePrefix
        '
        Me.skbImagePrefix.Caption = " "
        Me.skbImagePrefix.DataIdent = "prefix"
        Me.skbImagePrefix.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BYTE
        Me.skbImagePrefix.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbImagePrefix.ForFileName = True
        Me.skbImagePrefix.JapaneseEnabled = True
        Me.skbImagePrefix.Location = New System.Drawing.Point(154, 59)
        Me.skbImagePrefix.MaxLength = 32
        Me.skbImagePrefix.MinLength = 0
        Me.skbImagePrefix.MultiLine = False
        Me.skbImagePrefix.Name = "skbImagePrefix"
        Me.skbImagePrefix.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbImagePrefix.ReadOnly = False
        Me.skbImagePrefix.RefreshWindow = Nothing
        Me.skbImagePrefix.Size = New System.Drawing.Size(326, 20)
        Me.skbImagePrefix.StopChangeEvent = True
        Me.skbImagePrefix.TabIndex = 15
        Me.skbImagePrefix.TextIdent = ""
        Me.skbImagePrefix.TextIdentCaption = ""
        Me.skbImagePrefix.TextString = ""
        Me.skbImagePrefix.TransparentBackground = False
        Me.skbImagePrefix.UnitNo = -1
        '
        'lblImagePrefix
        '
        Me.lblImagePrefix.DataIdent = ""
        Me.lblImagePrefix.DataType = FZ_CustomControl.DATATYPE.DATATYPE_MISC
        Me.lblImagePrefix.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblImagePrefix.Location = New System.Drawing.Point(12, 62)
        Me.lblImagePrefix.Name = "lblImagePrefix"
        Me.lblImagePrefix.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblImagePrefix.RefreshWindow = Nothing
        Me.lblImagePrefix.Size = New System.Drawing.Size(130, 15)
        Me.lblImagePrefix.StopChangeEvent = True
        Me.lblImagePrefix.TabIndex = 2
        Me.lblImagePrefix.Text = "接頭語 :"
        Me.lblImagePrefix.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblImagePrefix.TextIdent = "Prefix"
        Me.lblImagePrefix.TransparentBackground = True
        Me.lblImagePrefix.UnitNo = -1
        '
        'lblImageFolder
        '
        Me.lblImageFolder.DataIdent = ""
        Me.lblImageFolder.DataType = FZ_CustomControl.DATATYPE.DATATYPE_MISC
        Me.lblImageFolder.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblImageFolder.Location = New System.Drawing.Point(12, 28)
        Me.lblImageFolder.Name = "lblImageFolder"
        Me.lblImageFolder.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblImageFolder.RefreshWindow = Nothing
        Me.lblImageFolder.Size = New System.Drawing.Size(130, 15)
        Me.lblImageFolder.StopChangeEvent = True
        Me.lblImageFolder.TabIndex = 1
        Me.lblImageFolder.Text = "サブフォルダ名 :"
        Me.lblImageFolder.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblImageFolder.TextIdent = "FolderName"
        Me.lblImageFolder.TransparentBackground = True
        Me.lblImageFolder.UnitNo = -1
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.imgMainToolStrip)
        Me.TabPage3.Controls.Add(Me.figsetSaveArea)
        Me.TabPage3.Controls.Add(Me.SetupImageWindow1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 23)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1016, 701)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "範囲指定"
        '
        'imgMainToolStrip
        '
        Me.imgMainToolStrip.DataIdent = ""
        Me.imgMainToolStrip.DataType = FZ_CustomControl.DATATYPE.DATATYPE_MISC
        Me.imgMainToolStrip.HandMode = False
        Me.imgMainToolStrip.ImageWindow = Me.SetupImageWindow1
        Me.imgMainToolStrip.Location = New System.Drawing.Point(373, 495)
        Me.imgMainToolStrip.Margin = New System.Windows.Forms.Padding(48, 24, 48, 24)
        Me.imgMainToolStrip.MoveLength = 20
        Me.imgMainToolStrip.MoveMode = False
        Me.imgMainToolStrip.Name = "imgMainToolStrip"
        Me.imgMainToolStrip.RefreshWindow = Nothing
        Me.imgMainToolStrip.Size = New System.Drawing.Size(640, 31)
        Me.imgMainToolStrip.StopChangeEvent = True
        Me.imgMainToolStrip.TabIndex = 9
        Me.imgMainToolStrip.TextIdent = ""
        Me.imgMainToolStrip.ThumbnailVisible = False
        Me.imgMainToolStrip.TransparentBackground = True
        Me.imgMainToolStrip.UnitNo = -1
        Me.imgMainToolStrip.ZoomMax = 16
        Me.imgMainToolStrip.ZoomMin = 0.01
        Me.imgMainToolStrip.ZoomRatio = 0.1
        '
        'SetupImageWindow1
        '
        Me.SetupImageWindow1.BackColor = System.Drawing.Color.Black
        Me.SetupImageWindow1.CurrentCursorState = FZ_CustomControl.CursorState.HAND
        Me.SetupImageWindow1.Cursor = System.Windows.Forms.Cursors.Default
        Me.SetupImageWindow1.DrawColor = System.Drawing.Color.Green
        Me.SetupImageWindow1.DrawWidth = 2
        Me.SetupImageWindow1.FrameColor = System.Drawing.Color.LightBlue
        Me.SetupImageWindow1.FrameVisible = False
        Me.SetupImageWindow1.FrameWidth = CType(2, UInteger)
        Me.SetupImageWindow1.HandMode = False
        Me.SetupImageWindow1.IgnoreHandMode = False
        Me.SetupImageWindow1.Image = Nothing
        Me.SetupImageWindow1.ImageGraphic = Nothing
        Me.SetupImageWindow1.Location = New System.Drawing.Point(373, 15)
        Me.SetupImageWindow1.magnification = 1
        Me.SetupImageWindow1.Name = "SetupImageWindow1"
        Me.SetupImageWindow1.origin = New System.Drawing.Point(0, 0)
        Me.SetupImageWindow1.Size = New System.Drawing.Size(640, 480)
        Me.SetupImageWindow1.subNo = 0
        Me.SetupImageWindow1.TabIndex = 6
        Me.SetupImageWindow1.throughDisp = False
        Me.SetupImageWindow1.TransparentBackground = True
        Me.SetupImageWindow1.unitNo = -1
        Me.SetupImageWindow1.ZoomPosX = 0
        Me.SetupImageWindow1.ZoomPosY = 0
        Me.SetupImageWindow1.ZoomRate = 100
        '
        'figsetSaveArea
        '
        Me.figsetSaveArea.CautionMessage = "Please register the figure."
        Me.figsetSaveArea.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.figsetSaveArea.CircleMode = 0
        Me.figsetSaveArea.DataIdent = "areaFigure"
        Me.figsetSaveArea.DataIdentNum_Figure = -1
        Me.figsetSaveArea.DataType = FZ_CustomControl.DATATYPE.DATATYPE_BYTE
        Me.figsetSaveArea.DeleteDisable = False
        Me.figsetSaveArea.ExclusionMode = True
        Me.figsetSaveArea.FigureKind = FZ_CustomControl.FIGUREKIND.TYPE_CIRCLE
        Me.figsetSaveArea.FigureMax = 1
        Me.figsetSaveArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.figsetSaveArea.ImageWindow = Me.SetupImageWindow1
        Me.figsetSaveArea.LineArrowMode = False
        Me.figsetSaveArea.Location = New System.Drawing.Point(14, 15)
        Me.figsetSaveArea.Name = "figsetSaveArea"
        Me.figsetSaveArea.NotOnlyFigureEnabled = False
        Me.figsetSaveArea.OrNotEnabled = True
        Me.figsetSaveArea.RefreshWindow = Nothing
        Me.figsetSaveArea.SelectedIndex = -1
        Me.figsetSaveArea.Size = New System.Drawing.Size(320, 420)
        Me.figsetSaveArea.StopChangeEvent = True
        Me.figsetSaveArea.TabIndex = 8
        Me.figsetSaveArea.Text = "FigureSetControl1"
        Me.figsetSaveArea.TextIdent = ""
        Me.figsetSaveArea.TransparentBackground = True
        Me.figsetSaveArea.UnitNo = -1
        Me.figsetSaveArea.UnregisteredMessage = "#FullScreen"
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
        Me.TabPage1.ResumeLayout(False)
        Me.grpImageFormat.ResumeLayout(False)
        Me.pnlLoggingCamera0.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.pnlFileOptimize.ResumeLayout(False)
        Me.pnlImgSaveIn.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents pnlLoggingCamera0 As FZ_CustomControl.GroupPanel
    Friend WithEvents lblCalculate0 As FZ_CustomControl.LabelEx
    Friend WithEvents calcboxEdit0 As FZ_CustomControl.CalculationBox
    Friend WithEvents lblResultValue0 As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgePara0 As FZ_CustomControl.LabelEx
    Friend WithEvents lblResultCaption0 As FZ_CustomControl.LabelEx
    Friend WithEvents limitJudge0 As FZ_CustomControl.LimitBox
    Friend WithEvents rdoImgSaveAll0 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoImgCaseNG0 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoImgNotSave0 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblImgLogging0 As FZ_CustomControl.LabelEx
    Friend WithEvents pnlImgSaveIn As FZ_CustomControl.GroupPanel
    Friend WithEvents lblImagePrefix As FZ_CustomControl.LabelEx
    Friend WithEvents lblImageFolder As FZ_CustomControl.LabelEx
    Friend WithEvents skbImagePrefix As FZ_CustomControl.SoftKeyboard
    Friend WithEvents pnlFileOptimize As FZ_CustomControl.GroupPanel
    Friend WithEvents numFileCount As FZ_CustomControl.NumericBox
    Friend WithEvents lblFileCount As FZ_CustomControl.LabelEx
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents SetupImageWindow1 As FZ_CustomControl.SetupImageWindow
    Friend WithEvents grpImageFormat As FZ_CustomControl.GroupPanel
    Friend WithEvents FolderBrowser1 As FZ_CustomControl.FolderBrowser
    Friend WithEvents rdImgTypeJpeg As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdImgTypeBmp As FZ_CustomControl.RadioButtonEx
    Friend WithEvents sldJpegQuality As FZ_CustomControl.SliderSet
    Friend WithEvents figsetSaveArea As FZ_CustomControl.FigureSetControl
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip
    Friend WithEvents lblImageQuality As FZ_CustomControl.LabelEx
    Friend WithEvents lblCompressionLevel As FZ_CustomControl.LabelEx
    Friend WithEvents rdImgTypePng As FZ_CustomControl.RadioButtonEx
    Friend WithEvents sldPNGLevel As FZ_CustomControl.SliderSet
End Class
