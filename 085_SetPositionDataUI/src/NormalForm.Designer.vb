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
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabSetting = New System.Windows.Forms.TabPage
        Me.imgPoint = New FZ_CustomControl.SetupImageWindow
        Me.grpAngleRange = New FZ_CustomControl.GroupPanel
        Me.rdoAngleRange360 = New FZ_CustomControl.RadioButtonEx
        Me.rdoAngleRange180 = New FZ_CustomControl.RadioButtonEx
        Me.btnJudge = New FZ_CustomControl.ImageButton
        Me.lbCalcInfo = New FZ_CustomControl.LabelEx
        Me.grpJudge = New FZ_CustomControl.GroupPanel
        Me.lbAngleValue = New FZ_CustomControl.LabelEx
        Me.lbPositonYValue = New FZ_CustomControl.LabelEx
        Me.lbPositionXValue = New FZ_CustomControl.LabelEx
        Me.limJudgeAngle = New FZ_CustomControl.LimitBox
        Me.limJudgePositionY = New FZ_CustomControl.LimitBox
        Me.limJudgePositionX = New FZ_CustomControl.LimitBox
        Me.lbCalPositionAngle = New FZ_CustomControl.LabelEx
        Me.lbCalPositionY = New FZ_CustomControl.LabelEx
        Me.lbCalPositionX = New FZ_CustomControl.LabelEx
        Me.grpAngleCalMethod = New FZ_CustomControl.GroupPanel
        Me.chkIsTwoAngleAverage = New FZ_CustomControl.CheckBoxEx
        Me.lblAngle1 = New FZ_CustomControl.LabelEx
        Me.cmbAngleCalMethod1 = New FZ_CustomControl.ComboBoxEx
        Me.lblAngle0 = New FZ_CustomControl.LabelEx
        Me.cmbAngleCalMethod = New FZ_CustomControl.ComboBoxEx
        Me.grpCamera3 = New FZ_CustomControl.GroupPanel
        Me.calcBoxPositionAngle3 = New FZ_CustomControl.CalculationBox
        Me.calcBoxPositionY3 = New FZ_CustomControl.CalculationBox
        Me.lbAngle3 = New FZ_CustomControl.LabelEx
        Me.lbPositionY3 = New FZ_CustomControl.LabelEx
        Me.calcBoxPositionX3 = New FZ_CustomControl.CalculationBox
        Me.lbPositionX3 = New FZ_CustomControl.LabelEx
        Me.grpPosCalMethod = New FZ_CustomControl.GroupPanel
        Me.chkCamera3 = New FZ_CustomControl.CheckBoxEx
        Me.chkCamera2 = New FZ_CustomControl.CheckBoxEx
        Me.chkCamera1 = New FZ_CustomControl.CheckBoxEx
        Me.chkCamera0 = New FZ_CustomControl.CheckBoxEx
        Me.grpCamera2 = New FZ_CustomControl.GroupPanel
        Me.calcBoxPositionAngle2 = New FZ_CustomControl.CalculationBox
        Me.calcBoxPositionY2 = New FZ_CustomControl.CalculationBox
        Me.lbAngle2 = New FZ_CustomControl.LabelEx
        Me.lbPositionY2 = New FZ_CustomControl.LabelEx
        Me.calcBoxPositionX2 = New FZ_CustomControl.CalculationBox
        Me.lbPositionX2 = New FZ_CustomControl.LabelEx
        Me.grpCamera1 = New FZ_CustomControl.GroupPanel
        Me.calcBoxPositionAngle1 = New FZ_CustomControl.CalculationBox
        Me.calcBoxPositionY1 = New FZ_CustomControl.CalculationBox
        Me.lbAngle1 = New FZ_CustomControl.LabelEx
        Me.lbPositionY1 = New FZ_CustomControl.LabelEx
        Me.calcBoxPositionX1 = New FZ_CustomControl.CalculationBox
        Me.lbPositionX1 = New FZ_CustomControl.LabelEx
        Me.grpCamera0 = New FZ_CustomControl.GroupPanel
        Me.calcBoxPositionAngle0 = New FZ_CustomControl.CalculationBox
        Me.calcBoxPositionY0 = New FZ_CustomControl.CalculationBox
        Me.lbAngle0 = New FZ_CustomControl.LabelEx
        Me.lbPositionY0 = New FZ_CustomControl.LabelEx
        Me.calcBoxPositionX0 = New FZ_CustomControl.CalculationBox
        Me.lbPositionX0 = New FZ_CustomControl.LabelEx
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.tabOutput = New System.Windows.Forms.TabPage
        Me.grpReflect = New FZ_CustomControl.GroupPanel
        Me.rdoDoNot = New FZ_CustomControl.RadioButtonEx
        Me.rdoDo = New FZ_CustomControl.RadioButtonEx
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.tcNormal.SuspendLayout()
        Me.tabSetting.SuspendLayout()
        Me.grpAngleRange.SuspendLayout()
        Me.grpJudge.SuspendLayout()
        Me.grpAngleCalMethod.SuspendLayout()
        Me.grpCamera3.SuspendLayout()
        Me.grpPosCalMethod.SuspendLayout()
        Me.grpCamera2.SuspendLayout()
        Me.grpCamera1.SuspendLayout()
        Me.grpCamera0.SuspendLayout()
        Me.tabOutput.SuspendLayout()
        Me.grpReflect.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabSetting)
        Me.tcNormal.Controls.Add(Me.tabOutput)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabSetting
        '
        Me.tabSetting.Controls.Add(Me.imgPoint)
        Me.tabSetting.Controls.Add(Me.grpAngleRange)
        Me.tabSetting.Controls.Add(Me.btnJudge)
        Me.tabSetting.Controls.Add(Me.lbCalcInfo)
        Me.tabSetting.Controls.Add(Me.grpJudge)
        Me.tabSetting.Controls.Add(Me.grpAngleCalMethod)
        Me.tabSetting.Controls.Add(Me.grpCamera3)
        Me.tabSetting.Controls.Add(Me.grpPosCalMethod)
        Me.tabSetting.Controls.Add(Me.grpCamera2)
        Me.tabSetting.Controls.Add(Me.grpCamera1)
        Me.tabSetting.Controls.Add(Me.grpCamera0)
        Me.tabSetting.Controls.Add(Me.btnCancel)
        Me.tabSetting.Controls.Add(Me.btnOK)
        Me.tabSetting.Location = New System.Drawing.Point(4, 23)
        Me.tabSetting.Name = "tabSetting"
        Me.tabSetting.Size = New System.Drawing.Size(1016, 701)
        Me.tabSetting.Text = "演算設定"
        '
        'imgPoint
        '
        Me.imgPoint.BackColor = System.Drawing.Color.Black
        Me.imgPoint.DrawColor = System.Drawing.Color.Green
        Me.imgPoint.DrawWidth = 2
        Me.imgPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.imgPoint.FrameColor = System.Drawing.Color.LightBlue
        Me.imgPoint.FrameVisible = False
        Me.imgPoint.FrameWidth = CType(2, UInteger)
        Me.imgPoint.Image = Nothing
        Me.imgPoint.ImageGraphic = Nothing
        Me.imgPoint.Location = New System.Drawing.Point(756, 30)
        Me.imgPoint.magnification = 1
        Me.imgPoint.Name = "imgPoint"
        Me.imgPoint.origin = New System.Drawing.Point(0, 0)
        Me.imgPoint.Size = New System.Drawing.Size(200, 200)
        Me.imgPoint.subNo = 1
        Me.imgPoint.TabIndex = 17
        Me.imgPoint.throughDisp = False
        Me.imgPoint.TransparentBackground = True
        Me.imgPoint.unitNo = -1
        Me.imgPoint.ZoomPosX = 0
        Me.imgPoint.ZoomPosY = 0
        Me.imgPoint.ZoomRate = 100
        '
        'grpAngleRange
        '
        Me.grpAngleRange.Controls.Add(Me.rdoAngleRange360)
        Me.grpAngleRange.Controls.Add(Me.rdoAngleRange180)
        Me.grpAngleRange.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpAngleRange.FrameWidth = 2
        Me.grpAngleRange.Location = New System.Drawing.Point(13, 385)
        Me.grpAngleRange.Name = "grpAngleRange"
        Me.grpAngleRange.Size = New System.Drawing.Size(472, 58)
        Me.grpAngleRange.TextIdent = "AngleRange"
        Me.grpAngleRange.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpAngleRange.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAngleRange.TitleText = "角度範囲"
        Me.grpAngleRange.TransparentBackground = False
        '
        'rdoAngleRange360
        '
        Me.rdoAngleRange360.DataIdent = "angleRange"
        Me.rdoAngleRange360.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.rdoAngleRange360.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoAngleRange360.Location = New System.Drawing.Point(245, 25)
        Me.rdoAngleRange360.Name = "rdoAngleRange360"
        Me.rdoAngleRange360.RefreshWindow = Nothing
        Me.rdoAngleRange360.Size = New System.Drawing.Size(125, 21)
        Me.rdoAngleRange360.TabIndex = 1
        Me.rdoAngleRange360.TabStop = False
        Me.rdoAngleRange360.Text = "0°≦θ<360°     "
        Me.rdoAngleRange360.TextIdent = "AngleRange360"
        Me.rdoAngleRange360.TransparentBackground = True
        Me.rdoAngleRange360.UnitNo = -1
        Me.rdoAngleRange360.Value = 1
        '
        'rdoAngleRange180
        '
        Me.rdoAngleRange180.Checked = True
        Me.rdoAngleRange180.DataIdent = "angleRange"
        Me.rdoAngleRange180.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.rdoAngleRange180.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoAngleRange180.Location = New System.Drawing.Point(45, 25)
        Me.rdoAngleRange180.Name = "rdoAngleRange180"
        Me.rdoAngleRange180.RefreshWindow = Nothing
        Me.rdoAngleRange180.Size = New System.Drawing.Size(144, 21)
        Me.rdoAngleRange180.TabIndex = 0
        Me.rdoAngleRange180.Text = "-180°<θ≦180°     "
        Me.rdoAngleRange180.TextIdent = "AngleRange180"
        Me.rdoAngleRange180.TransparentBackground = True
        Me.rdoAngleRange180.UnitNo = -1
        Me.rdoAngleRange180.Value = 0
        '
        'btnJudge
        '
        Me.btnJudge.BorderColor = System.Drawing.Color.Empty
        Me.btnJudge.ButtonStyle = FZ_CustomControl.ButtonStyle.CornerButton_Both
        Me.btnJudge.DataIdent = "autoMeasure"
        Me.btnJudge.DataType = CType(4, FZ_CustomControl.DATATYPE)
        Me.btnJudge.DropDownMenu = Nothing
        Me.btnJudge.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnJudge.Icon = Nothing
        Me.btnJudge.IconDisabled = Nothing
        Me.btnJudge.ImageDisabled = Nothing
        Me.btnJudge.ImageEnabledOFF = Nothing
        Me.btnJudge.ImageEnabledON = Nothing
        Me.btnJudge.Location = New System.Drawing.Point(252, 458)
        Me.btnJudge.Name = "btnJudge"
        Me.btnJudge.RefreshWindow = Nothing
        Me.btnJudge.Size = New System.Drawing.Size(79, 27)
        Me.btnJudge.StopChangeEvent = True
        Me.btnJudge.TabIndex = 9
        Me.btnJudge.Text = "計測"
        Me.btnJudge.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnJudge.TextIdent = "Measure"
        Me.btnJudge.TransparentBackground = False
        Me.btnJudge.UnitNo = -1
        '
        'lbCalcInfo
        '
        Me.lbCalcInfo.DataIdent = ""
        Me.lbCalcInfo.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lbCalcInfo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbCalcInfo.Location = New System.Drawing.Point(22, 460)
        Me.lbCalcInfo.Name = "lbCalcInfo"
        Me.lbCalcInfo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbCalcInfo.RefreshWindow = Nothing
        Me.lbCalcInfo.Size = New System.Drawing.Size(237, 19)
        Me.lbCalcInfo.StopChangeEvent = True
        Me.lbCalcInfo.TabIndex = 8
        Me.lbCalcInfo.Text = "この処理項目をテスト計測する"
        Me.lbCalcInfo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbCalcInfo.TextIdent = "CalcInfo"
        Me.lbCalcInfo.TransparentBackground = True
        Me.lbCalcInfo.UnitNo = -1
        '
        'grpJudge
        '
        Me.grpJudge.Controls.Add(Me.lbAngleValue)
        Me.grpJudge.Controls.Add(Me.lbPositonYValue)
        Me.grpJudge.Controls.Add(Me.lbPositionXValue)
        Me.grpJudge.Controls.Add(Me.limJudgeAngle)
        Me.grpJudge.Controls.Add(Me.limJudgePositionY)
        Me.grpJudge.Controls.Add(Me.limJudgePositionX)
        Me.grpJudge.Controls.Add(Me.lbCalPositionAngle)
        Me.grpJudge.Controls.Add(Me.lbCalPositionY)
        Me.grpJudge.Controls.Add(Me.lbCalPositionX)
        Me.grpJudge.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudge.FrameWidth = 2
        Me.grpJudge.Location = New System.Drawing.Point(13, 490)
        Me.grpJudge.Name = "grpJudge"
        Me.grpJudge.Size = New System.Drawing.Size(341, 163)
        Me.grpJudge.TextIdent = "JudgeCondition"
        Me.grpJudge.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpJudge.TitleText = "判定条件"
        Me.grpJudge.TransparentBackground = False
        '
        'lbAngleValue
        '
        Me.lbAngleValue.DataIdent = ""
        Me.lbAngleValue.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lbAngleValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbAngleValue.Location = New System.Drawing.Point(131, 115)
        Me.lbAngleValue.Name = "lbAngleValue"
        Me.lbAngleValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbAngleValue.RefreshWindow = Nothing
        Me.lbAngleValue.Size = New System.Drawing.Size(78, 12)
        Me.lbAngleValue.StopChangeEvent = True
        Me.lbAngleValue.TabIndex = 75
        Me.lbAngleValue.Text = "0.0000"
        Me.lbAngleValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lbAngleValue.TextIdent = ""
        Me.lbAngleValue.TransparentBackground = True
        Me.lbAngleValue.UnitNo = -1
        '
        'lbPositonYValue
        '
        Me.lbPositonYValue.DataIdent = ""
        Me.lbPositonYValue.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lbPositonYValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbPositonYValue.Location = New System.Drawing.Point(131, 68)
        Me.lbPositonYValue.Name = "lbPositonYValue"
        Me.lbPositonYValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbPositonYValue.RefreshWindow = Nothing
        Me.lbPositonYValue.Size = New System.Drawing.Size(78, 12)
        Me.lbPositonYValue.StopChangeEvent = True
        Me.lbPositonYValue.TabIndex = 74
        Me.lbPositonYValue.Text = "0.0000"
        Me.lbPositonYValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lbPositonYValue.TextIdent = ""
        Me.lbPositonYValue.TransparentBackground = True
        Me.lbPositonYValue.UnitNo = -1
        '
        'lbPositionXValue
        '
        Me.lbPositionXValue.DataIdent = ""
        Me.lbPositionXValue.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lbPositionXValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbPositionXValue.Location = New System.Drawing.Point(131, 25)
        Me.lbPositionXValue.Name = "lbPositionXValue"
        Me.lbPositionXValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbPositionXValue.RefreshWindow = Nothing
        Me.lbPositionXValue.Size = New System.Drawing.Size(78, 12)
        Me.lbPositionXValue.StopChangeEvent = True
        Me.lbPositionXValue.TabIndex = 73
        Me.lbPositionXValue.Text = "0.0000"
        Me.lbPositionXValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lbPositionXValue.TextIdent = ""
        Me.lbPositionXValue.TransparentBackground = True
        Me.lbPositionXValue.UnitNo = -1
        '
        'limJudgeAngle
        '
        Me.limJudgeAngle.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.limJudgeAngle.DataIdent = ""
        Me.limJudgeAngle.DataIdentLow = "lowerAngle"
        Me.limJudgeAngle.DataIdentUpp = "upperAngle"
        Me.limJudgeAngle.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.limJudgeAngle.DecimalDigits = 4
        Me.limJudgeAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limJudgeAngle.Location = New System.Drawing.Point(111, 133)
        Me.limJudgeAngle.LowValue = -180
        Me.limJudgeAngle.MaxValue = 360
        Me.limJudgeAngle.MinValue = -180
        Me.limJudgeAngle.Name = "limJudgeAngle"
        Me.limJudgeAngle.RefreshWindow = Nothing
        Me.limJudgeAngle.Size = New System.Drawing.Size(223, 20)
        Me.limJudgeAngle.StopChangeEvent = True
        Me.limJudgeAngle.TabIndex = 72
        Me.limJudgeAngle.Text = "LimitBox3"
        Me.limJudgeAngle.TextIdent = ""
        Me.limJudgeAngle.TransparentBackground = True
        Me.limJudgeAngle.UnitNo = -1
        Me.limJudgeAngle.UppValue = 360
        '
        'limJudgePositionY
        '
        Me.limJudgePositionY.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.limJudgePositionY.DataIdent = ""
        Me.limJudgePositionY.DataIdentLow = "lowerY"
        Me.limJudgePositionY.DataIdentUpp = "upperY"
        Me.limJudgePositionY.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.limJudgePositionY.DecimalDigits = 4
        Me.limJudgePositionY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limJudgePositionY.Location = New System.Drawing.Point(111, 86)
        Me.limJudgePositionY.LowValue = -99999.9999
        Me.limJudgePositionY.MaxValue = 99999.9999
        Me.limJudgePositionY.MinValue = -99999.9999
        Me.limJudgePositionY.Name = "limJudgePositionY"
        Me.limJudgePositionY.RefreshWindow = Nothing
        Me.limJudgePositionY.Size = New System.Drawing.Size(223, 20)
        Me.limJudgePositionY.StopChangeEvent = True
        Me.limJudgePositionY.TabIndex = 71
        Me.limJudgePositionY.Text = "LimitBox2"
        Me.limJudgePositionY.TextIdent = ""
        Me.limJudgePositionY.TransparentBackground = True
        Me.limJudgePositionY.UnitNo = -1
        Me.limJudgePositionY.UppValue = 99999.9999
        '
        'limJudgePositionX
        '
        Me.limJudgePositionX.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.limJudgePositionX.DataIdent = ""
        Me.limJudgePositionX.DataIdentLow = "lowerX"
        Me.limJudgePositionX.DataIdentUpp = "upperX"
        Me.limJudgePositionX.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.limJudgePositionX.DecimalDigits = 4
        Me.limJudgePositionX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limJudgePositionX.Location = New System.Drawing.Point(111, 43)
        Me.limJudgePositionX.LowValue = -99999.9999
        Me.limJudgePositionX.MaxValue = 99999.9999
        Me.limJudgePositionX.MinValue = -99999.9999
        Me.limJudgePositionX.Name = "limJudgePositionX"
        Me.limJudgePositionX.RefreshWindow = Nothing
        Me.limJudgePositionX.Size = New System.Drawing.Size(223, 20)
        Me.limJudgePositionX.StopChangeEvent = True
        Me.limJudgePositionX.TabIndex = 70
        Me.limJudgePositionX.Text = "LimitBox1"
        Me.limJudgePositionX.TextIdent = ""
        Me.limJudgePositionX.TransparentBackground = True
        Me.limJudgePositionX.UnitNo = -1
        Me.limJudgePositionX.UppValue = 99999.9999
        '
        'lbCalPositionAngle
        '
        Me.lbCalPositionAngle.DataIdent = ""
        Me.lbCalPositionAngle.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lbCalPositionAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbCalPositionAngle.Location = New System.Drawing.Point(3, 115)
        Me.lbCalPositionAngle.Name = "lbCalPositionAngle"
        Me.lbCalPositionAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbCalPositionAngle.RefreshWindow = Nothing
        Me.lbCalPositionAngle.Size = New System.Drawing.Size(122, 17)
        Me.lbCalPositionAngle.StopChangeEvent = True
        Me.lbCalPositionAngle.TabIndex = 69
        Me.lbCalPositionAngle.Text = "演算角度："
        Me.lbCalPositionAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbCalPositionAngle.TextIdent = "CalculationAngle"
        Me.lbCalPositionAngle.TransparentBackground = True
        Me.lbCalPositionAngle.UnitNo = -1
        '
        'lbCalPositionY
        '
        Me.lbCalPositionY.DataIdent = ""
        Me.lbCalPositionY.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lbCalPositionY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbCalPositionY.Location = New System.Drawing.Point(3, 68)
        Me.lbCalPositionY.Name = "lbCalPositionY"
        Me.lbCalPositionY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbCalPositionY.RefreshWindow = Nothing
        Me.lbCalPositionY.Size = New System.Drawing.Size(125, 20)
        Me.lbCalPositionY.StopChangeEvent = True
        Me.lbCalPositionY.TabIndex = 68
        Me.lbCalPositionY.Text = "演算角度Y："
        Me.lbCalPositionY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbCalPositionY.TextIdent = "CalcPositionY"
        Me.lbCalPositionY.TransparentBackground = True
        Me.lbCalPositionY.UnitNo = -1
        '
        'lbCalPositionX
        '
        Me.lbCalPositionX.DataIdent = ""
        Me.lbCalPositionX.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lbCalPositionX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbCalPositionX.Location = New System.Drawing.Point(3, 25)
        Me.lbCalPositionX.Name = "lbCalPositionX"
        Me.lbCalPositionX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbCalPositionX.RefreshWindow = Nothing
        Me.lbCalPositionX.Size = New System.Drawing.Size(125, 20)
        Me.lbCalPositionX.StopChangeEvent = True
        Me.lbCalPositionX.TabIndex = 0
        Me.lbCalPositionX.Text = "演算位置X："
        Me.lbCalPositionX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbCalPositionX.TextIdent = "CalcPositionX"
        Me.lbCalPositionX.TransparentBackground = True
        Me.lbCalPositionX.UnitNo = -1
        '
        'grpAngleCalMethod
        '
        Me.grpAngleCalMethod.Controls.Add(Me.chkIsTwoAngleAverage)
        Me.grpAngleCalMethod.Controls.Add(Me.lblAngle1)
        Me.grpAngleCalMethod.Controls.Add(Me.cmbAngleCalMethod1)
        Me.grpAngleCalMethod.Controls.Add(Me.lblAngle0)
        Me.grpAngleCalMethod.Controls.Add(Me.cmbAngleCalMethod)
        Me.grpAngleCalMethod.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpAngleCalMethod.FrameWidth = 2
        Me.grpAngleCalMethod.Location = New System.Drawing.Point(13, 311)
        Me.grpAngleCalMethod.Name = "grpAngleCalMethod"
        Me.grpAngleCalMethod.Size = New System.Drawing.Size(790, 58)
        Me.grpAngleCalMethod.TextIdent = "AngleCalMethod"
        Me.grpAngleCalMethod.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpAngleCalMethod.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAngleCalMethod.TitleText = "角度演算対象"
        Me.grpAngleCalMethod.TransparentBackground = False
        '
        'chkIsTwoAngleAverage
        '
        Me.chkIsTwoAngleAverage.DataIdent = "isTwoAngleAverage"
        Me.chkIsTwoAngleAverage.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.chkIsTwoAngleAverage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkIsTwoAngleAverage.Location = New System.Drawing.Point(307, 23)
        Me.chkIsTwoAngleAverage.Name = "chkIsTwoAngleAverage"
        Me.chkIsTwoAngleAverage.RefreshWindow = Me.imgPoint
        Me.chkIsTwoAngleAverage.Size = New System.Drawing.Size(209, 20)
        Me.chkIsTwoAngleAverage.TabIndex = 67
        Me.chkIsTwoAngleAverage.Text = "2角度の平均を計算　－"
        Me.chkIsTwoAngleAverage.TextIdent = "IsTwoAngleAverage"
        Me.chkIsTwoAngleAverage.UnitNo = -1
        Me.chkIsTwoAngleAverage.ValueOff = 0
        Me.chkIsTwoAngleAverage.ValueOn = 1
        '
        'lblAngle1
        '
        Me.lblAngle1.DataIdent = ""
        Me.lblAngle1.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblAngle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAngle1.Location = New System.Drawing.Point(522, 27)
        Me.lblAngle1.Name = "lblAngle1"
        Me.lblAngle1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngle1.RefreshWindow = Nothing
        Me.lblAngle1.Size = New System.Drawing.Size(78, 16)
        Me.lblAngle1.StopChangeEvent = True
        Me.lblAngle1.TabIndex = 7
        Me.lblAngle1.Text = "角度1："
        Me.lblAngle1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAngle1.TextIdent = "Angle1"
        Me.lblAngle1.TransparentBackground = True
        Me.lblAngle1.UnitNo = -1
        '
        'cmbAngleCalMethod1
        '
        Me.cmbAngleCalMethod1.DataIdent = "angleCalcType1"
        Me.cmbAngleCalMethod1.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.cmbAngleCalMethod1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbAngleCalMethod1.Items.Add("##AngleCalMethod0")
        Me.cmbAngleCalMethod1.Items.Add("##AngleCalMethod1")
        Me.cmbAngleCalMethod1.Items.Add("##AngleCalMethod2")
        Me.cmbAngleCalMethod1.Items.Add("##AngleCalMethod3")
        Me.cmbAngleCalMethod1.Items.Add("##AngleCalMethod4")
        Me.cmbAngleCalMethod1.Items.Add("##AngleCalMethod5")
        Me.cmbAngleCalMethod1.Items.Add("##AngleCalMethod6")
        Me.cmbAngleCalMethod1.Items.Add("##AngleCalMethod7")
        Me.cmbAngleCalMethod1.Items.Add("##AngleCalMethod8")
        Me.cmbAngleCalMethod1.Items.Add("##AngleCalMethod9")
        Me.cmbAngleCalMethod1.Items.Add("##AngleCalMethod10")
        Me.cmbAngleCalMethod1.Items.Add("##AngleCalMethod11")
        Me.cmbAngleCalMethod1.Items.Add("##AngleCalMethod12")
        Me.cmbAngleCalMethod1.Items.Add("##AngleCalMethod13")
        Me.cmbAngleCalMethod1.Items.Add("##AngleCalMethod14")
        Me.cmbAngleCalMethod1.Items.Add("##AngleCalMethod15")
        Me.cmbAngleCalMethod1.Location = New System.Drawing.Point(614, 23)
        Me.cmbAngleCalMethod1.Name = "cmbAngleCalMethod1"
        Me.cmbAngleCalMethod1.RefreshWindow = Me.imgPoint
        Me.cmbAngleCalMethod1.Size = New System.Drawing.Size(148, 20)
        Me.cmbAngleCalMethod1.TabIndex = 6
        Me.cmbAngleCalMethod1.UnitNo = -1
        '
        'lblAngle0
        '
        Me.lblAngle0.DataIdent = ""
        Me.lblAngle0.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblAngle0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAngle0.Location = New System.Drawing.Point(14, 27)
        Me.lblAngle0.Name = "lblAngle0"
        Me.lblAngle0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngle0.RefreshWindow = Nothing
        Me.lblAngle0.Size = New System.Drawing.Size(78, 16)
        Me.lblAngle0.StopChangeEvent = True
        Me.lblAngle0.TabIndex = 5
        Me.lblAngle0.Text = "角度0："
        Me.lblAngle0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAngle0.TextIdent = "Angle0"
        Me.lblAngle0.TransparentBackground = True
        Me.lblAngle0.UnitNo = -1
        '
        'cmbAngleCalMethod
        '
        Me.cmbAngleCalMethod.DataIdent = "angleCalcType"
        Me.cmbAngleCalMethod.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.cmbAngleCalMethod.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbAngleCalMethod.Items.Add("##AngleCalMethod0")
        Me.cmbAngleCalMethod.Items.Add("##AngleCalMethod1")
        Me.cmbAngleCalMethod.Items.Add("##AngleCalMethod2")
        Me.cmbAngleCalMethod.Items.Add("##AngleCalMethod3")
        Me.cmbAngleCalMethod.Items.Add("##AngleCalMethod4")
        Me.cmbAngleCalMethod.Items.Add("##AngleCalMethod5")
        Me.cmbAngleCalMethod.Items.Add("##AngleCalMethod6")
        Me.cmbAngleCalMethod.Items.Add("##AngleCalMethod7")
        Me.cmbAngleCalMethod.Items.Add("##AngleCalMethod8")
        Me.cmbAngleCalMethod.Items.Add("##AngleCalMethod9")
        Me.cmbAngleCalMethod.Items.Add("##AngleCalMethod10")
        Me.cmbAngleCalMethod.Items.Add("##AngleCalMethod11")
        Me.cmbAngleCalMethod.Items.Add("##AngleCalMethod12")
        Me.cmbAngleCalMethod.Items.Add("##AngleCalMethod13")
        Me.cmbAngleCalMethod.Items.Add("##AngleCalMethod14")
        Me.cmbAngleCalMethod.Items.Add("##AngleCalMethod15")
        Me.cmbAngleCalMethod.Location = New System.Drawing.Point(98, 23)
        Me.cmbAngleCalMethod.Name = "cmbAngleCalMethod"
        Me.cmbAngleCalMethod.RefreshWindow = Me.imgPoint
        Me.cmbAngleCalMethod.Size = New System.Drawing.Size(148, 20)
        Me.cmbAngleCalMethod.TabIndex = 4
        Me.cmbAngleCalMethod.UnitNo = -1
        '
        'grpCamera3
        '
        Me.grpCamera3.Controls.Add(Me.calcBoxPositionAngle3)
        Me.grpCamera3.Controls.Add(Me.calcBoxPositionY3)
        Me.grpCamera3.Controls.Add(Me.lbAngle3)
        Me.grpCamera3.Controls.Add(Me.lbPositionY3)
        Me.grpCamera3.Controls.Add(Me.calcBoxPositionX3)
        Me.grpCamera3.Controls.Add(Me.lbPositionX3)
        Me.grpCamera3.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCamera3.FrameWidth = 2
        Me.grpCamera3.Location = New System.Drawing.Point(370, 129)
        Me.grpCamera3.Name = "grpCamera3"
        Me.grpCamera3.Size = New System.Drawing.Size(320, 101)
        Me.grpCamera3.TextIdent = "Camera3"
        Me.grpCamera3.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCamera3.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCamera3.TitleText = "点3"
        Me.grpCamera3.TransparentBackground = False
        '
        'calcBoxPositionAngle3
        '
        Me.calcBoxPositionAngle3.CalculateStr = ""
        Me.calcBoxPositionAngle3.DataIdent = "expAngle4"
        Me.calcBoxPositionAngle3.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.calcBoxPositionAngle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calcBoxPositionAngle3.Location = New System.Drawing.Point(144, 73)
        Me.calcBoxPositionAngle3.MaxLength = 256
        Me.calcBoxPositionAngle3.Name = "calcBoxPositionAngle3"
        Me.calcBoxPositionAngle3.RefreshWindow = Nothing
        Me.calcBoxPositionAngle3.Size = New System.Drawing.Size(153, 20)
        Me.calcBoxPositionAngle3.StopChangeEvent = True
        Me.calcBoxPositionAngle3.TabIndex = 71
        Me.calcBoxPositionAngle3.TextIdent = ""
        Me.calcBoxPositionAngle3.TransparentBackground = False
        Me.calcBoxPositionAngle3.UnitNo = -1
        '
        'calcBoxPositionY3
        '
        Me.calcBoxPositionY3.CalculateStr = ""
        Me.calcBoxPositionY3.DataIdent = "expPositionY4"
        Me.calcBoxPositionY3.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.calcBoxPositionY3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calcBoxPositionY3.Location = New System.Drawing.Point(144, 47)
        Me.calcBoxPositionY3.MaxLength = 256
        Me.calcBoxPositionY3.Name = "calcBoxPositionY3"
        Me.calcBoxPositionY3.RefreshWindow = Me.imgPoint
        Me.calcBoxPositionY3.Size = New System.Drawing.Size(153, 20)
        Me.calcBoxPositionY3.StopChangeEvent = True
        Me.calcBoxPositionY3.TabIndex = 70
        Me.calcBoxPositionY3.TextIdent = ""
        Me.calcBoxPositionY3.TransparentBackground = False
        Me.calcBoxPositionY3.UnitNo = -1
        '
        'lbAngle3
        '
        Me.lbAngle3.DataIdent = ""
        Me.lbAngle3.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lbAngle3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbAngle3.Location = New System.Drawing.Point(14, 77)
        Me.lbAngle3.Name = "lbAngle3"
        Me.lbAngle3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbAngle3.RefreshWindow = Nothing
        Me.lbAngle3.Size = New System.Drawing.Size(124, 16)
        Me.lbAngle3.StopChangeEvent = True
        Me.lbAngle3.TabIndex = 69
        Me.lbAngle3.Text = "角度："
        Me.lbAngle3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbAngle3.TextIdent = "PositionAngle"
        Me.lbAngle3.TransparentBackground = True
        Me.lbAngle3.UnitNo = -1
        '
        'lbPositionY3
        '
        Me.lbPositionY3.DataIdent = ""
        Me.lbPositionY3.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lbPositionY3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbPositionY3.Location = New System.Drawing.Point(14, 51)
        Me.lbPositionY3.Name = "lbPositionY3"
        Me.lbPositionY3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbPositionY3.RefreshWindow = Nothing
        Me.lbPositionY3.Size = New System.Drawing.Size(124, 16)
        Me.lbPositionY3.StopChangeEvent = True
        Me.lbPositionY3.TabIndex = 68
        Me.lbPositionY3.Text = "位置Y："
        Me.lbPositionY3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbPositionY3.TextIdent = "PositionY"
        Me.lbPositionY3.TransparentBackground = True
        Me.lbPositionY3.UnitNo = -1
        '
        'calcBoxPositionX3
        '
        Me.calcBoxPositionX3.CalculateStr = ""
        Me.calcBoxPositionX3.DataIdent = "expPositionX4"
        Me.calcBoxPositionX3.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.calcBoxPositionX3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calcBoxPositionX3.Location = New System.Drawing.Point(144, 21)
        Me.calcBoxPositionX3.MaxLength = 256
        Me.calcBoxPositionX3.Name = "calcBoxPositionX3"
        Me.calcBoxPositionX3.RefreshWindow = Me.imgPoint
        Me.calcBoxPositionX3.Size = New System.Drawing.Size(153, 20)
        Me.calcBoxPositionX3.StopChangeEvent = True
        Me.calcBoxPositionX3.TabIndex = 67
        Me.calcBoxPositionX3.TextIdent = ""
        Me.calcBoxPositionX3.TransparentBackground = False
        Me.calcBoxPositionX3.UnitNo = -1
        '
        'lbPositionX3
        '
        Me.lbPositionX3.DataIdent = ""
        Me.lbPositionX3.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lbPositionX3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbPositionX3.Location = New System.Drawing.Point(14, 25)
        Me.lbPositionX3.Name = "lbPositionX3"
        Me.lbPositionX3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbPositionX3.RefreshWindow = Nothing
        Me.lbPositionX3.Size = New System.Drawing.Size(124, 16)
        Me.lbPositionX3.StopChangeEvent = True
        Me.lbPositionX3.TabIndex = 0
        Me.lbPositionX3.Text = "位置X："
        Me.lbPositionX3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbPositionX3.TextIdent = "PositionX"
        Me.lbPositionX3.TransparentBackground = True
        Me.lbPositionX3.UnitNo = -1
        '
        'grpPosCalMethod
        '
        Me.grpPosCalMethod.Controls.Add(Me.chkCamera3)
        Me.grpPosCalMethod.Controls.Add(Me.chkCamera2)
        Me.grpPosCalMethod.Controls.Add(Me.chkCamera1)
        Me.grpPosCalMethod.Controls.Add(Me.chkCamera0)
        Me.grpPosCalMethod.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPosCalMethod.FrameWidth = 2
        Me.grpPosCalMethod.Location = New System.Drawing.Point(13, 242)
        Me.grpPosCalMethod.Name = "grpPosCalMethod"
        Me.grpPosCalMethod.Size = New System.Drawing.Size(472, 57)
        Me.grpPosCalMethod.TextIdent = "PosCalMethod"
        Me.grpPosCalMethod.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpPosCalMethod.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpPosCalMethod.TitleText = "位置演算対象"
        Me.grpPosCalMethod.TransparentBackground = False
        '
        'chkCamera3
        '
        Me.chkCamera3.DataIdent = "positionCalcType4"
        Me.chkCamera3.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.chkCamera3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkCamera3.Location = New System.Drawing.Point(345, 29)
        Me.chkCamera3.Name = "chkCamera3"
        Me.chkCamera3.RefreshWindow = Nothing
        Me.chkCamera3.Size = New System.Drawing.Size(66, 20)
        Me.chkCamera3.TabIndex = 69
        Me.chkCamera3.Text = "3点目"
        Me.chkCamera3.TextIdent = "Camera3"
        Me.chkCamera3.UnitNo = -1
        Me.chkCamera3.ValueOff = 0
        Me.chkCamera3.ValueOn = 1
        '
        'chkCamera2
        '
        Me.chkCamera2.DataIdent = "positionCalcType3"
        Me.chkCamera2.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.chkCamera2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkCamera2.Location = New System.Drawing.Point(245, 29)
        Me.chkCamera2.Name = "chkCamera2"
        Me.chkCamera2.RefreshWindow = Nothing
        Me.chkCamera2.Size = New System.Drawing.Size(66, 20)
        Me.chkCamera2.TabIndex = 68
        Me.chkCamera2.Text = "2点目"
        Me.chkCamera2.TextIdent = "Camera2"
        Me.chkCamera2.UnitNo = -1
        Me.chkCamera2.ValueOff = 0
        Me.chkCamera2.ValueOn = 1
        '
        'chkCamera1
        '
        Me.chkCamera1.DataIdent = "positionCalcType2"
        Me.chkCamera1.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.chkCamera1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkCamera1.Location = New System.Drawing.Point(145, 29)
        Me.chkCamera1.Name = "chkCamera1"
        Me.chkCamera1.RefreshWindow = Nothing
        Me.chkCamera1.Size = New System.Drawing.Size(66, 20)
        Me.chkCamera1.TabIndex = 67
        Me.chkCamera1.Text = "1点目"
        Me.chkCamera1.TextIdent = "Camera1"
        Me.chkCamera1.UnitNo = -1
        Me.chkCamera1.ValueOff = 0
        Me.chkCamera1.ValueOn = 1
        '
        'chkCamera0
        '
        Me.chkCamera0.DataIdent = "positionCalcType1"
        Me.chkCamera0.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.chkCamera0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkCamera0.Location = New System.Drawing.Point(45, 29)
        Me.chkCamera0.Name = "chkCamera0"
        Me.chkCamera0.RefreshWindow = Nothing
        Me.chkCamera0.Size = New System.Drawing.Size(66, 20)
        Me.chkCamera0.TabIndex = 66
        Me.chkCamera0.Text = "0点目"
        Me.chkCamera0.TextIdent = "Camera0"
        Me.chkCamera0.UnitNo = -1
        Me.chkCamera0.ValueOff = 0
        Me.chkCamera0.ValueOn = 1
        '
        'grpCamera2
        '
        Me.grpCamera2.Controls.Add(Me.calcBoxPositionAngle2)
        Me.grpCamera2.Controls.Add(Me.calcBoxPositionY2)
        Me.grpCamera2.Controls.Add(Me.lbAngle2)
        Me.grpCamera2.Controls.Add(Me.lbPositionY2)
        Me.grpCamera2.Controls.Add(Me.calcBoxPositionX2)
        Me.grpCamera2.Controls.Add(Me.lbPositionX2)
        Me.grpCamera2.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCamera2.FrameWidth = 2
        Me.grpCamera2.Location = New System.Drawing.Point(370, 15)
        Me.grpCamera2.Name = "grpCamera2"
        Me.grpCamera2.Size = New System.Drawing.Size(320, 101)
        Me.grpCamera2.TextIdent = "Camera2"
        Me.grpCamera2.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCamera2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCamera2.TitleText = "点2"
        Me.grpCamera2.TransparentBackground = False
        '
        'calcBoxPositionAngle2
        '
        Me.calcBoxPositionAngle2.CalculateStr = ""
        Me.calcBoxPositionAngle2.DataIdent = "expAngle3"
        Me.calcBoxPositionAngle2.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.calcBoxPositionAngle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calcBoxPositionAngle2.Location = New System.Drawing.Point(144, 73)
        Me.calcBoxPositionAngle2.MaxLength = 256
        Me.calcBoxPositionAngle2.Name = "calcBoxPositionAngle2"
        Me.calcBoxPositionAngle2.RefreshWindow = Nothing
        Me.calcBoxPositionAngle2.Size = New System.Drawing.Size(153, 20)
        Me.calcBoxPositionAngle2.StopChangeEvent = True
        Me.calcBoxPositionAngle2.TabIndex = 71
        Me.calcBoxPositionAngle2.TextIdent = ""
        Me.calcBoxPositionAngle2.TransparentBackground = False
        Me.calcBoxPositionAngle2.UnitNo = -1
        '
        'calcBoxPositionY2
        '
        Me.calcBoxPositionY2.CalculateStr = ""
        Me.calcBoxPositionY2.DataIdent = "expPositionY3"
        Me.calcBoxPositionY2.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.calcBoxPositionY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calcBoxPositionY2.Location = New System.Drawing.Point(144, 47)
        Me.calcBoxPositionY2.MaxLength = 256
        Me.calcBoxPositionY2.Name = "calcBoxPositionY2"
        Me.calcBoxPositionY2.RefreshWindow = Me.imgPoint
        Me.calcBoxPositionY2.Size = New System.Drawing.Size(153, 20)
        Me.calcBoxPositionY2.StopChangeEvent = True
        Me.calcBoxPositionY2.TabIndex = 70
        Me.calcBoxPositionY2.TextIdent = ""
        Me.calcBoxPositionY2.TransparentBackground = False
        Me.calcBoxPositionY2.UnitNo = -1
        '
        'lbAngle2
        '
        Me.lbAngle2.DataIdent = ""
        Me.lbAngle2.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lbAngle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbAngle2.Location = New System.Drawing.Point(14, 77)
        Me.lbAngle2.Name = "lbAngle2"
        Me.lbAngle2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbAngle2.RefreshWindow = Nothing
        Me.lbAngle2.Size = New System.Drawing.Size(124, 16)
        Me.lbAngle2.StopChangeEvent = True
        Me.lbAngle2.TabIndex = 69
        Me.lbAngle2.Text = "角度："
        Me.lbAngle2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbAngle2.TextIdent = "PositionAngle"
        Me.lbAngle2.TransparentBackground = True
        Me.lbAngle2.UnitNo = -1
        '
        'lbPositionY2
        '
        Me.lbPositionY2.DataIdent = ""
        Me.lbPositionY2.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lbPositionY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbPositionY2.Location = New System.Drawing.Point(14, 51)
        Me.lbPositionY2.Name = "lbPositionY2"
        Me.lbPositionY2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbPositionY2.RefreshWindow = Nothing
        Me.lbPositionY2.Size = New System.Drawing.Size(124, 16)
        Me.lbPositionY2.StopChangeEvent = True
        Me.lbPositionY2.TabIndex = 68
        Me.lbPositionY2.Text = "位置Y："
        Me.lbPositionY2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbPositionY2.TextIdent = "PositionY"
        Me.lbPositionY2.TransparentBackground = True
        Me.lbPositionY2.UnitNo = -1
        '
        'calcBoxPositionX2
        '
        Me.calcBoxPositionX2.CalculateStr = ""
        Me.calcBoxPositionX2.DataIdent = "expPositionX3"
        Me.calcBoxPositionX2.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.calcBoxPositionX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calcBoxPositionX2.Location = New System.Drawing.Point(144, 21)
        Me.calcBoxPositionX2.MaxLength = 256
        Me.calcBoxPositionX2.Name = "calcBoxPositionX2"
        Me.calcBoxPositionX2.RefreshWindow = Me.imgPoint
        Me.calcBoxPositionX2.Size = New System.Drawing.Size(153, 20)
        Me.calcBoxPositionX2.StopChangeEvent = True
        Me.calcBoxPositionX2.TabIndex = 67
        Me.calcBoxPositionX2.TextIdent = ""
        Me.calcBoxPositionX2.TransparentBackground = False
        Me.calcBoxPositionX2.UnitNo = -1
        '
        'lbPositionX2
        '
        Me.lbPositionX2.DataIdent = ""
        Me.lbPositionX2.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lbPositionX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbPositionX2.Location = New System.Drawing.Point(14, 25)
        Me.lbPositionX2.Name = "lbPositionX2"
        Me.lbPositionX2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbPositionX2.RefreshWindow = Nothing
        Me.lbPositionX2.Size = New System.Drawing.Size(124, 16)
        Me.lbPositionX2.StopChangeEvent = True
        Me.lbPositionX2.TabIndex = 0
        Me.lbPositionX2.Text = "位置X："
        Me.lbPositionX2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbPositionX2.TextIdent = "PositionX"
        Me.lbPositionX2.TransparentBackground = True
        Me.lbPositionX2.UnitNo = -1
        '
        'grpCamera1
        '
        Me.grpCamera1.Controls.Add(Me.calcBoxPositionAngle1)
        Me.grpCamera1.Controls.Add(Me.calcBoxPositionY1)
        Me.grpCamera1.Controls.Add(Me.lbAngle1)
        Me.grpCamera1.Controls.Add(Me.lbPositionY1)
        Me.grpCamera1.Controls.Add(Me.calcBoxPositionX1)
        Me.grpCamera1.Controls.Add(Me.lbPositionX1)
        Me.grpCamera1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCamera1.FrameWidth = 2
        Me.grpCamera1.Location = New System.Drawing.Point(13, 129)
        Me.grpCamera1.Name = "grpCamera1"
        Me.grpCamera1.Size = New System.Drawing.Size(320, 101)
        Me.grpCamera1.TextIdent = "Camera1"
        Me.grpCamera1.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCamera1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCamera1.TitleText = "点1"
        Me.grpCamera1.TransparentBackground = False
        '
        'calcBoxPositionAngle1
        '
        Me.calcBoxPositionAngle1.CalculateStr = ""
        Me.calcBoxPositionAngle1.DataIdent = "expAngle2"
        Me.calcBoxPositionAngle1.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.calcBoxPositionAngle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calcBoxPositionAngle1.Location = New System.Drawing.Point(144, 73)
        Me.calcBoxPositionAngle1.MaxLength = 256
        Me.calcBoxPositionAngle1.Name = "calcBoxPositionAngle1"
        Me.calcBoxPositionAngle1.RefreshWindow = Nothing
        Me.calcBoxPositionAngle1.Size = New System.Drawing.Size(153, 20)
        Me.calcBoxPositionAngle1.StopChangeEvent = True
        Me.calcBoxPositionAngle1.TabIndex = 71
        Me.calcBoxPositionAngle1.TextIdent = ""
        Me.calcBoxPositionAngle1.TransparentBackground = False
        Me.calcBoxPositionAngle1.UnitNo = -1
        '
        'calcBoxPositionY1
        '
        Me.calcBoxPositionY1.CalculateStr = ""
        Me.calcBoxPositionY1.DataIdent = "expPositionY2"
        Me.calcBoxPositionY1.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.calcBoxPositionY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calcBoxPositionY1.Location = New System.Drawing.Point(144, 47)
        Me.calcBoxPositionY1.MaxLength = 256
        Me.calcBoxPositionY1.Name = "calcBoxPositionY1"
        Me.calcBoxPositionY1.RefreshWindow = Me.imgPoint
        Me.calcBoxPositionY1.Size = New System.Drawing.Size(153, 20)
        Me.calcBoxPositionY1.StopChangeEvent = True
        Me.calcBoxPositionY1.TabIndex = 70
        Me.calcBoxPositionY1.TextIdent = ""
        Me.calcBoxPositionY1.TransparentBackground = False
        Me.calcBoxPositionY1.UnitNo = -1
        '
        'lbAngle1
        '
        Me.lbAngle1.DataIdent = ""
        Me.lbAngle1.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lbAngle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbAngle1.Location = New System.Drawing.Point(14, 77)
        Me.lbAngle1.Name = "lbAngle1"
        Me.lbAngle1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbAngle1.RefreshWindow = Nothing
        Me.lbAngle1.Size = New System.Drawing.Size(124, 16)
        Me.lbAngle1.StopChangeEvent = True
        Me.lbAngle1.TabIndex = 69
        Me.lbAngle1.Text = "角度："
        Me.lbAngle1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbAngle1.TextIdent = "PositionAngle"
        Me.lbAngle1.TransparentBackground = True
        Me.lbAngle1.UnitNo = -1
        '
        'lbPositionY1
        '
        Me.lbPositionY1.DataIdent = ""
        Me.lbPositionY1.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lbPositionY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbPositionY1.Location = New System.Drawing.Point(14, 51)
        Me.lbPositionY1.Name = "lbPositionY1"
        Me.lbPositionY1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbPositionY1.RefreshWindow = Nothing
        Me.lbPositionY1.Size = New System.Drawing.Size(124, 16)
        Me.lbPositionY1.StopChangeEvent = True
        Me.lbPositionY1.TabIndex = 68
        Me.lbPositionY1.Text = "位置Y："
        Me.lbPositionY1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbPositionY1.TextIdent = "PositionY"
        Me.lbPositionY1.TransparentBackground = True
        Me.lbPositionY1.UnitNo = -1
        '
        'calcBoxPositionX1
        '
        Me.calcBoxPositionX1.CalculateStr = ""
        Me.calcBoxPositionX1.DataIdent = "expPositionX2"
        Me.calcBoxPositionX1.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.calcBoxPositionX1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calcBoxPositionX1.Location = New System.Drawing.Point(144, 21)
        Me.calcBoxPositionX1.MaxLength = 256
        Me.calcBoxPositionX1.Name = "calcBoxPositionX1"
        Me.calcBoxPositionX1.RefreshWindow = Me.imgPoint
        Me.calcBoxPositionX1.Size = New System.Drawing.Size(153, 20)
        Me.calcBoxPositionX1.StopChangeEvent = True
        Me.calcBoxPositionX1.TabIndex = 67
        Me.calcBoxPositionX1.TextIdent = ""
        Me.calcBoxPositionX1.TransparentBackground = False
        Me.calcBoxPositionX1.UnitNo = -1
        '
        'lbPositionX1
        '
        Me.lbPositionX1.DataIdent = ""
        Me.lbPositionX1.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lbPositionX1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbPositionX1.Location = New System.Drawing.Point(14, 25)
        Me.lbPositionX1.Name = "lbPositionX1"
        Me.lbPositionX1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbPositionX1.RefreshWindow = Nothing
        Me.lbPositionX1.Size = New System.Drawing.Size(124, 16)
        Me.lbPositionX1.StopChangeEvent = True
        Me.lbPositionX1.TabIndex = 0
        Me.lbPositionX1.Text = "位置X："
        Me.lbPositionX1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbPositionX1.TextIdent = "PositionX"
        Me.lbPositionX1.TransparentBackground = True
        Me.lbPositionX1.UnitNo = -1
        '
        'grpCamera0
        '
        Me.grpCamera0.Controls.Add(Me.calcBoxPositionAngle0)
        Me.grpCamera0.Controls.Add(Me.calcBoxPositionY0)
        Me.grpCamera0.Controls.Add(Me.lbAngle0)
        Me.grpCamera0.Controls.Add(Me.lbPositionY0)
        Me.grpCamera0.Controls.Add(Me.calcBoxPositionX0)
        Me.grpCamera0.Controls.Add(Me.lbPositionX0)
        Me.grpCamera0.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCamera0.FrameWidth = 2
        Me.grpCamera0.Location = New System.Drawing.Point(13, 15)
        Me.grpCamera0.Name = "grpCamera0"
        Me.grpCamera0.Size = New System.Drawing.Size(320, 101)
        Me.grpCamera0.TextIdent = "Camera0"
        Me.grpCamera0.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCamera0.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCamera0.TitleText = "点0"
        Me.grpCamera0.TransparentBackground = False
        '
        'calcBoxPositionAngle0
        '
        Me.calcBoxPositionAngle0.CalculateStr = ""
        Me.calcBoxPositionAngle0.DataIdent = "expAngle1"
        Me.calcBoxPositionAngle0.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.calcBoxPositionAngle0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calcBoxPositionAngle0.Location = New System.Drawing.Point(144, 73)
        Me.calcBoxPositionAngle0.MaxLength = 256
        Me.calcBoxPositionAngle0.Name = "calcBoxPositionAngle0"
        Me.calcBoxPositionAngle0.RefreshWindow = Nothing
        Me.calcBoxPositionAngle0.Size = New System.Drawing.Size(153, 20)
        Me.calcBoxPositionAngle0.StopChangeEvent = True
        Me.calcBoxPositionAngle0.TabIndex = 71
        Me.calcBoxPositionAngle0.TextIdent = ""
        Me.calcBoxPositionAngle0.TransparentBackground = False
        Me.calcBoxPositionAngle0.UnitNo = -1
        '
        'calcBoxPositionY0
        '
        Me.calcBoxPositionY0.CalculateStr = ""
        Me.calcBoxPositionY0.DataIdent = "expPositionY1"
        Me.calcBoxPositionY0.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.calcBoxPositionY0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calcBoxPositionY0.Location = New System.Drawing.Point(144, 47)
        Me.calcBoxPositionY0.MaxLength = 256
        Me.calcBoxPositionY0.Name = "calcBoxPositionY0"
        Me.calcBoxPositionY0.RefreshWindow = Me.imgPoint
        Me.calcBoxPositionY0.Size = New System.Drawing.Size(153, 20)
        Me.calcBoxPositionY0.StopChangeEvent = True
        Me.calcBoxPositionY0.TabIndex = 70
        Me.calcBoxPositionY0.TextIdent = ""
        Me.calcBoxPositionY0.TransparentBackground = False
        Me.calcBoxPositionY0.UnitNo = -1
        '
        'lbAngle0
        '
        Me.lbAngle0.DataIdent = ""
        Me.lbAngle0.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lbAngle0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbAngle0.Location = New System.Drawing.Point(14, 77)
        Me.lbAngle0.Name = "lbAngle0"
        Me.lbAngle0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbAngle0.RefreshWindow = Nothing
        Me.lbAngle0.Size = New System.Drawing.Size(124, 16)
        Me.lbAngle0.StopChangeEvent = True
        Me.lbAngle0.TabIndex = 69
        Me.lbAngle0.Text = "角度："
        Me.lbAngle0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbAngle0.TextIdent = "PositionAngle"
        Me.lbAngle0.TransparentBackground = True
        Me.lbAngle0.UnitNo = -1
        '
        'lbPositionY0
        '
        Me.lbPositionY0.DataIdent = ""
        Me.lbPositionY0.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lbPositionY0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbPositionY0.Location = New System.Drawing.Point(14, 51)
        Me.lbPositionY0.Name = "lbPositionY0"
        Me.lbPositionY0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbPositionY0.RefreshWindow = Nothing
        Me.lbPositionY0.Size = New System.Drawing.Size(124, 16)
        Me.lbPositionY0.StopChangeEvent = True
        Me.lbPositionY0.TabIndex = 68
        Me.lbPositionY0.Text = "位置Y："
        Me.lbPositionY0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbPositionY0.TextIdent = "PositionY"
        Me.lbPositionY0.TransparentBackground = True
        Me.lbPositionY0.UnitNo = -1
        '
        'calcBoxPositionX0
        '
        Me.calcBoxPositionX0.CalculateStr = ""
        Me.calcBoxPositionX0.DataIdent = "expPositionX1"
        Me.calcBoxPositionX0.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.calcBoxPositionX0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calcBoxPositionX0.Location = New System.Drawing.Point(144, 21)
        Me.calcBoxPositionX0.MaxLength = 256
        Me.calcBoxPositionX0.Name = "calcBoxPositionX0"
        Me.calcBoxPositionX0.RefreshWindow = Me.imgPoint
        Me.calcBoxPositionX0.Size = New System.Drawing.Size(153, 20)
        Me.calcBoxPositionX0.StopChangeEvent = True
        Me.calcBoxPositionX0.TabIndex = 67
        Me.calcBoxPositionX0.TextIdent = ""
        Me.calcBoxPositionX0.TransparentBackground = False
        Me.calcBoxPositionX0.UnitNo = -1
        '
        'lbPositionX0
        '
        Me.lbPositionX0.DataIdent = ""
        Me.lbPositionX0.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lbPositionX0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lbPositionX0.Location = New System.Drawing.Point(14, 25)
        Me.lbPositionX0.Name = "lbPositionX0"
        Me.lbPositionX0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbPositionX0.RefreshWindow = Nothing
        Me.lbPositionX0.Size = New System.Drawing.Size(124, 16)
        Me.lbPositionX0.StopChangeEvent = True
        Me.lbPositionX0.TabIndex = 0
        Me.lbPositionX0.Text = "位置X："
        Me.lbPositionX0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbPositionX0.TextIdent = "PositionX"
        Me.lbPositionX0.TransparentBackground = True
        Me.lbPositionX0.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.CornerButton_Both
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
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
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.CornerButton_Both
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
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
        'tabOutput
        '
        Me.tabOutput.Controls.Add(Me.grpReflect)
        Me.tabOutput.Location = New System.Drawing.Point(4, 23)
        Me.tabOutput.Name = "tabOutput"
        Me.tabOutput.Size = New System.Drawing.Size(1016, 701)
        Me.tabOutput.Text = "出力パラメータ"
        '
        'grpReflect
        '
        Me.grpReflect.Controls.Add(Me.rdoDoNot)
        Me.grpReflect.Controls.Add(Me.rdoDo)
        Me.grpReflect.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpReflect.FrameWidth = 2
        Me.grpReflect.Location = New System.Drawing.Point(13, 15)
        Me.grpReflect.Name = "grpReflect"
        Me.grpReflect.Size = New System.Drawing.Size(341, 74)
        Me.grpReflect.TextIdent = "Reflect"
        Me.grpReflect.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpReflect.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpReflect.TitleText = "総合判定"
        Me.grpReflect.TransparentBackground = False
        '
        'rdoDoNot
        '
        Me.rdoDoNot.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoDoNot.DataIdent = "overallJudge"
        Me.rdoDoNot.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.rdoDoNot.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoDoNot.Location = New System.Drawing.Point(199, 34)
        Me.rdoDoNot.Name = "rdoDoNot"
        Me.rdoDoNot.RefreshWindow = Nothing
        Me.rdoDoNot.Size = New System.Drawing.Size(70, 24)
        Me.rdoDoNot.TabIndex = 9
        Me.rdoDoNot.TabStop = False
        Me.rdoDoNot.Text = "しない"
        Me.rdoDoNot.TextIdent = "DoNot"
        Me.rdoDoNot.TransparentBackground = True
        Me.rdoDoNot.UnitNo = -1
        Me.rdoDoNot.Value = 1
        '
        'rdoDo
        '
        Me.rdoDo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoDo.Checked = True
        Me.rdoDo.DataIdent = "overallJudge"
        Me.rdoDo.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.rdoDo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoDo.Location = New System.Drawing.Point(15, 34)
        Me.rdoDo.Name = "rdoDo"
        Me.rdoDo.RefreshWindow = Nothing
        Me.rdoDo.Size = New System.Drawing.Size(52, 24)
        Me.rdoDo.TabIndex = 10
        Me.rdoDo.TabStop = False
        Me.rdoDo.Text = "する"
        Me.rdoDo.TextIdent = "Do"
        Me.rdoDo.TransparentBackground = True
        Me.rdoDo.UnitNo = -1
        Me.rdoDo.Value = 0
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.ButtonWidth = 120
        Me.tsbNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 0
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
        Me.tabSetting.ResumeLayout(False)
        Me.grpAngleRange.ResumeLayout(False)
        Me.grpJudge.ResumeLayout(False)
        Me.grpAngleCalMethod.ResumeLayout(False)
        Me.grpCamera3.ResumeLayout(False)
        Me.grpPosCalMethod.ResumeLayout(False)
        Me.grpCamera2.ResumeLayout(False)
        Me.grpCamera1.ResumeLayout(False)
        Me.grpCamera0.ResumeLayout(False)
        Me.tabOutput.ResumeLayout(False)
        Me.grpReflect.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tabSetting As System.Windows.Forms.TabPage
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents tabOutput As System.Windows.Forms.TabPage
    Friend WithEvents grpCamera0 As FZ_CustomControl.GroupPanel
    Friend WithEvents cmbAngleCalMethod As FZ_CustomControl.ComboBoxEx
    Friend WithEvents chkCamera0 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lbAngle0 As FZ_CustomControl.LabelEx
    Friend WithEvents lbPositionY0 As FZ_CustomControl.LabelEx
    Friend WithEvents calcBoxPositionX0 As FZ_CustomControl.CalculationBox
    Friend WithEvents lbPositionX0 As FZ_CustomControl.LabelEx
    Friend WithEvents grpCamera3 As FZ_CustomControl.GroupPanel
    Friend WithEvents calcBoxPositionAngle3 As FZ_CustomControl.CalculationBox
    Friend WithEvents calcBoxPositionY3 As FZ_CustomControl.CalculationBox
    Friend WithEvents lbAngle3 As FZ_CustomControl.LabelEx
    Friend WithEvents lbPositionY3 As FZ_CustomControl.LabelEx
    Friend WithEvents calcBoxPositionX3 As FZ_CustomControl.CalculationBox
    Friend WithEvents lbPositionX3 As FZ_CustomControl.LabelEx
    Friend WithEvents grpPosCalMethod As FZ_CustomControl.GroupPanel
    Friend WithEvents grpCamera2 As FZ_CustomControl.GroupPanel
    Friend WithEvents calcBoxPositionAngle2 As FZ_CustomControl.CalculationBox
    Friend WithEvents calcBoxPositionY2 As FZ_CustomControl.CalculationBox
    Friend WithEvents lbAngle2 As FZ_CustomControl.LabelEx
    Friend WithEvents lbPositionY2 As FZ_CustomControl.LabelEx
    Friend WithEvents calcBoxPositionX2 As FZ_CustomControl.CalculationBox
    Friend WithEvents lbPositionX2 As FZ_CustomControl.LabelEx
    Friend WithEvents grpCamera1 As FZ_CustomControl.GroupPanel
    Friend WithEvents calcBoxPositionAngle1 As FZ_CustomControl.CalculationBox
    Friend WithEvents calcBoxPositionY1 As FZ_CustomControl.CalculationBox
    Friend WithEvents lbAngle1 As FZ_CustomControl.LabelEx
    Friend WithEvents lbPositionY1 As FZ_CustomControl.LabelEx
    Friend WithEvents calcBoxPositionX1 As FZ_CustomControl.CalculationBox
    Friend WithEvents lbPositionX1 As FZ_CustomControl.LabelEx
    Friend WithEvents calcBoxPositionAngle0 As FZ_CustomControl.CalculationBox
    Friend WithEvents calcBoxPositionY0 As FZ_CustomControl.CalculationBox
    Friend WithEvents chkCamera3 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkCamera2 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkCamera1 As FZ_CustomControl.CheckBoxEx
    Friend WithEvents grpAngleCalMethod As FZ_CustomControl.GroupPanel
    Friend WithEvents grpReflect As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoDoNot As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoDo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpJudge As FZ_CustomControl.GroupPanel
    Friend WithEvents lbCalPositionAngle As FZ_CustomControl.LabelEx
    Friend WithEvents lbCalPositionY As FZ_CustomControl.LabelEx
    Friend WithEvents lbCalPositionX As FZ_CustomControl.LabelEx
    Friend WithEvents btnJudge As FZ_CustomControl.ImageButton
    Friend WithEvents lbCalcInfo As FZ_CustomControl.LabelEx
    Friend WithEvents limJudgeAngle As FZ_CustomControl.LimitBox
    Friend WithEvents limJudgePositionY As FZ_CustomControl.LimitBox
    Friend WithEvents limJudgePositionX As FZ_CustomControl.LimitBox
    Friend WithEvents lbAngleValue As FZ_CustomControl.LabelEx
    Friend WithEvents lbPositonYValue As FZ_CustomControl.LabelEx
    Friend WithEvents lbPositionXValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblAngle0 As FZ_CustomControl.LabelEx
    Friend WithEvents chkIsTwoAngleAverage As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblAngle1 As FZ_CustomControl.LabelEx
    Friend WithEvents cmbAngleCalMethod1 As FZ_CustomControl.ComboBoxEx
    Friend WithEvents grpAngleRange As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoAngleRange360 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoAngleRange180 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents imgPoint As FZ_CustomControl.SetupImageWindow
End Class
