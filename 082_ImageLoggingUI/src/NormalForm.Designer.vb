<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'Form は Dispose をオーバーライドしてコンポーネントの一覧をクリーンアップします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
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
        Me.skbSubFolderName = New FZ_CustomControl.SoftKeyboard
        Me.skbImagePrefix = New FZ_CustomControl.SoftKeyboard
        Me.lblImagePrefix = New FZ_CustomControl.LabelEx
        Me.lblImageFolder = New FZ_CustomControl.LabelEx
        Me.tcNormal.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.pnlLoggingCamera0.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.pnlFileOptimize.SuspendLayout()
        Me.pnlImgSaveIn.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.ButtonWidth = 120
        Me.tsbNormal.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular)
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
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.pnlLoggingCamera0)
        Me.TabPage1.Controls.Add(Me.btnCancel)
        Me.TabPage1.Controls.Add(Me.btnOK)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(1016, 702)
        Me.TabPage1.Text = "ロギング条件"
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
        Me.pnlLoggingCamera0.TextIdent = "LoggingConditionTitle"
        Me.pnlLoggingCamera0.TitleColor = System.Drawing.Color.Black
        Me.pnlLoggingCamera0.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.pnlLoggingCamera0.TitleText = "ロギング条件"
        Me.pnlLoggingCamera0.TransparentBackground = False
        '
        'rdoImgSaveAll0
        '
        Me.rdoImgSaveAll0.DataIdent = "imageLogging"
        Me.rdoImgSaveAll0.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_INT
        Me.rdoImgSaveAll0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoImgSaveAll0.Location = New System.Drawing.Point(524, 24)
        Me.rdoImgSaveAll0.Name = "rdoImgSaveAll0"
        Me.rdoImgSaveAll0.RefreshWindow = Nothing
        Me.rdoImgSaveAll0.Size = New System.Drawing.Size(149, 22)
        Me.rdoImgSaveAll0.TabIndex = 14
        Me.rdoImgSaveAll0.TabStop = False
        Me.rdoImgSaveAll0.Text = "すべて保存する"
        Me.rdoImgSaveAll0.TextIdent = "SaveALL"
        Me.rdoImgSaveAll0.TransparentBackground = True
        Me.rdoImgSaveAll0.UnitNo = CType(-1, Short)
        Me.rdoImgSaveAll0.Value = 2
        '
        'rdoImgCaseNG0
        '
        Me.rdoImgCaseNG0.DataIdent = "imageLogging"
        Me.rdoImgCaseNG0.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_INT
        Me.rdoImgCaseNG0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoImgCaseNG0.Location = New System.Drawing.Point(342, 24)
        Me.rdoImgCaseNG0.Name = "rdoImgCaseNG0"
        Me.rdoImgCaseNG0.RefreshWindow = Nothing
        Me.rdoImgCaseNG0.Size = New System.Drawing.Size(149, 22)
        Me.rdoImgCaseNG0.TabIndex = 13
        Me.rdoImgCaseNG0.TabStop = False
        Me.rdoImgCaseNG0.Text = "NGの場合に保存する"
        Me.rdoImgCaseNG0.TextIdent = "SaveCaseNG"
        Me.rdoImgCaseNG0.TransparentBackground = True
        Me.rdoImgCaseNG0.UnitNo = CType(-1, Short)
        Me.rdoImgCaseNG0.Value = 1
        '
        'rdoImgNotSave0
        '
        Me.rdoImgNotSave0.Checked = True
        Me.rdoImgNotSave0.DataIdent = "imageLogging"
        Me.rdoImgNotSave0.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_INT
        Me.rdoImgNotSave0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoImgNotSave0.Location = New System.Drawing.Point(188, 24)
        Me.rdoImgNotSave0.Name = "rdoImgNotSave0"
        Me.rdoImgNotSave0.RefreshWindow = Nothing
        Me.rdoImgNotSave0.Size = New System.Drawing.Size(94, 22)
        Me.rdoImgNotSave0.TabIndex = 12
        Me.rdoImgNotSave0.Text = "保存しない"
        Me.rdoImgNotSave0.TextIdent = "NotSave"
        Me.rdoImgNotSave0.TransparentBackground = True
        Me.rdoImgNotSave0.UnitNo = CType(-1, Short)
        Me.rdoImgNotSave0.Value = 0
        '
        'lblImgLogging0
        '
        Me.lblImgLogging0.DataIdent = ""
        Me.lblImgLogging0.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STR
        Me.lblImgLogging0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblImgLogging0.Location = New System.Drawing.Point(13, 28)
        Me.lblImgLogging0.Name = "lblImgLogging0"
        Me.lblImgLogging0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblImgLogging0.RefreshWindow = Nothing
        Me.lblImgLogging0.Size = New System.Drawing.Size(170, 16)
        Me.lblImgLogging0.StopChangeEvent = True
        Me.lblImgLogging0.TabIndex = 11
        Me.lblImgLogging0.Text = "条件 :"
        Me.lblImgLogging0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblImgLogging0.TextIdent = "LoggingCondition"
        Me.lblImgLogging0.TransparentBackground = True
        Me.lblImgLogging0.UnitNo = CType(-1, Short)
        '
        'limitJudge0
        '
        Me.limitJudge0.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_PER_SINGLE
        Me.limitJudge0.DataIdent = ""
        Me.limitJudge0.DataIdentLow = "lowerJudge"
        Me.limitJudge0.DataIdentUpp = "upperJudge"
        Me.limitJudge0.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_DBL
        Me.limitJudge0.DecimalDigits = 4
        Me.limitJudge0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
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
        Me.limitJudge0.UnitNo = CType(-1, Short)
        Me.limitJudge0.UppValue = 999999999.9999R
        '
        'calcboxEdit0
        '
        Me.calcboxEdit0.CalculateStr = ""
        Me.calcboxEdit0.DataIdent = "expression"
        Me.calcboxEdit0.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_DBL
        Me.calcboxEdit0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calcboxEdit0.Location = New System.Drawing.Point(188, 52)
        Me.calcboxEdit0.MaxLength = 256
        Me.calcboxEdit0.Name = "calcboxEdit0"
        Me.calcboxEdit0.RefreshWindow = Nothing
        Me.calcboxEdit0.Size = New System.Drawing.Size(775, 20)
        Me.calcboxEdit0.StopChangeEvent = True
        Me.calcboxEdit0.TabIndex = 9
        Me.calcboxEdit0.TextIdent = ""
        Me.calcboxEdit0.TransparentBackground = True
        Me.calcboxEdit0.UnitNo = CType(-1, Short)
        '
        'lblResultValue0
        '
        Me.lblResultValue0.DataIdent = ""
        Me.lblResultValue0.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STR
        Me.lblResultValue0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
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
        Me.lblResultValue0.UnitNo = CType(-1, Short)
        '
        'lblJudgePara0
        '
        Me.lblJudgePara0.DataIdent = ""
        Me.lblJudgePara0.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STR
        Me.lblJudgePara0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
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
        Me.lblJudgePara0.UnitNo = CType(-1, Short)
        '
        'lblResultCaption0
        '
        Me.lblResultCaption0.DataIdent = ""
        Me.lblResultCaption0.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STR
        Me.lblResultCaption0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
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
        Me.lblResultCaption0.UnitNo = CType(-1, Short)
        '
        'lblCalculate0
        '
        Me.lblCalculate0.DataIdent = ""
        Me.lblCalculate0.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STR
        Me.lblCalculate0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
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
        Me.lblCalculate0.UnitNo = CType(-1, Short)
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL_BUTTON
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STR
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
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
        Me.btnCancel.UnitNo = CType(-1, Short)
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL_BUTTON
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STR
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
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
        Me.btnOK.UnitNo = CType(-1, Short)
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.pnlFileOptimize)
        Me.TabPage2.Controls.Add(Me.pnlImgSaveIn)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(1016, 702)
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
        Me.pnlFileOptimize.TextIdent = "FileOptimize"
        Me.pnlFileOptimize.TitleColor = System.Drawing.Color.Black
        Me.pnlFileOptimize.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.pnlFileOptimize.TitleText = "書き込み最適化"
        Me.pnlFileOptimize.TransparentBackground = False
        '
        'numFileCount
        '
        Me.numFileCount.DataIdent = "fileCount"
        Me.numFileCount.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_DBL
        Me.numFileCount.DecimalDigits = 0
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
        Me.numFileCount.UnitNo = CType(-1, Short)
        Me.numFileCount.Value = 0
        '
        'lblFileCount
        '
        Me.lblFileCount.DataIdent = ""
        Me.lblFileCount.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STR
        Me.lblFileCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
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
        Me.lblFileCount.UnitNo = CType(-1, Short)
        '
        'pnlImgSaveIn
        '
        Me.pnlImgSaveIn.Controls.Add(Me.skbSubFolderName)
        Me.pnlImgSaveIn.Controls.Add(Me.skbImagePrefix)
        Me.pnlImgSaveIn.Controls.Add(Me.lblImagePrefix)
        Me.pnlImgSaveIn.Controls.Add(Me.lblImageFolder)
        Me.pnlImgSaveIn.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlImgSaveIn.FrameWidth = 2
        Me.pnlImgSaveIn.Location = New System.Drawing.Point(13, 15)
        Me.pnlImgSaveIn.Name = "pnlImgSaveIn"
        Me.pnlImgSaveIn.Size = New System.Drawing.Size(492, 100)
        Me.pnlImgSaveIn.TextIdent = "Destination"
        Me.pnlImgSaveIn.TitleColor = System.Drawing.Color.Black
        Me.pnlImgSaveIn.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.pnlImgSaveIn.TitleText = "保存先"
        Me.pnlImgSaveIn.TransparentBackground = False
        '
        'skbSubFolderName
        '
        Me.skbSubFolderName.Caption = " "
        Me.skbSubFolderName.DataIdent = "saveDirectorySub"
        Me.skbSubFolderName.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_DBL
        Me.skbSubFolderName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.skbSubFolderName.ForFileName = True
        Me.skbSubFolderName.JapaneseEnabled = True
        Me.skbSubFolderName.Location = New System.Drawing.Point(154, 25)
        Me.skbSubFolderName.MaxLength = 32
        Me.skbSubFolderName.MinLength = 0
        Me.skbSubFolderName.MultiLine = False
        Me.skbSubFolderName.Name = "skbSubFolderName"
        Me.skbSubFolderName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbSubFolderName.ReadOnly = False
        Me.skbSubFolderName.RefreshWindow = Nothing
        Me.skbSubFolderName.Size = New System.Drawing.Size(326, 20)
        Me.skbSubFolderName.StopChangeEvent = True
        Me.skbSubFolderName.TabIndex = 16
        Me.skbSubFolderName.TextIdent = ""
        Me.skbSubFolderName.TextIdentCaption = ""
        Me.skbSubFolderName.TextString = ""
        Me.skbSubFolderName.TransparentBackground = False
        Me.skbSubFolderName.UnitNo = CType(-1, Short)
        '
        'skbImagePrefix
        '
        Me.skbImagePrefix.Caption = " "
        Me.skbImagePrefix.DataIdent = "prefix"
        Me.skbImagePrefix.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_DBL
        Me.skbImagePrefix.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.skbImagePrefix.ForFileName = True
        Me.skbImagePrefix.JapaneseEnabled = True
        Me.skbImagePrefix.Location = New System.Drawing.Point(154, 59)
        Me.skbImagePrefix.MaxLength = 31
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
        Me.skbImagePrefix.UnitNo = CType(-1, Short)
        '
        'lblImagePrefix
        '
        Me.lblImagePrefix.DataIdent = ""
        Me.lblImagePrefix.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STR
        Me.lblImagePrefix.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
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
        Me.lblImagePrefix.UnitNo = CType(-1, Short)
        '
        'lblImageFolder
        '
        Me.lblImageFolder.DataIdent = ""
        Me.lblImageFolder.DataType = FZ_CustomControl.DATATYPE.DATA_TYPE_STR
        Me.lblImageFolder.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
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
        Me.lblImageFolder.UnitNo = CType(-1, Short)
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
        Me.pnlLoggingCamera0.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.pnlFileOptimize.ResumeLayout(False)
        Me.pnlImgSaveIn.ResumeLayout(False)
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
    Friend WithEvents skbSubFolderName As FZ_CustomControl.SoftKeyboard
    Friend WithEvents pnlFileOptimize As FZ_CustomControl.GroupPanel
    Friend WithEvents numFileCount As FZ_CustomControl.NumericBox
    Friend WithEvents lblFileCount As FZ_CustomControl.LabelEx
End Class
