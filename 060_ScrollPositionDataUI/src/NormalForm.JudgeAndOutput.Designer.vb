Partial Public Class NormalForm
	Inherits ProcItemForm.ProcItemForm

	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponentPart9()
		'
		'calBoxUVWRSrcW
		'
		Me.calBoxUVWRSrcW.TabIndex = 91
		Me.calBoxUVWRSrcW.TextIdent = ""
		Me.calBoxUVWRSrcW.TransparentBackground = False
		Me.calBoxUVWRSrcW.UnitNo = -1
		'
		'lblBFAxisWW
		'
		Me.lblBFAxisWW.DataIdent = ""
		Me.lblBFAxisWW.DataType = FZ_CustomControl.DATATYPE.SINGLE_CHAR
		Me.lblBFAxisWW.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.lblBFAxisWW.Location = New System.Drawing.Point(14, 91)
		Me.lblBFAxisWW.Name = "lblBFAxisWW"
		Me.lblBFAxisWW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblBFAxisWW.RefreshWindow = Nothing
		Me.lblBFAxisWW.Size = New System.Drawing.Size(47, 16)
		Me.lblBFAxisWW.StopChangeEvent = True
		Me.lblBFAxisWW.TabIndex = 5
		Me.lblBFAxisWW.Text = "W軸："
		Me.lblBFAxisWW.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblBFAxisWW.TextIdent = "AxisW"
		Me.lblBFAxisWW.TransparentBackground = True
		Me.lblBFAxisWW.UnitNo = -1
		'
		'calBoxUVWRSrcV
		'
		Me.calBoxUVWRSrcV.CalculateStr = ""
		Me.calBoxUVWRSrcV.DataIdent = "srcAxisV"
		Me.calBoxUVWRSrcV.DataType = FZ_CustomControl.DATATYPE.DOUBLE_PRECISION
		Me.calBoxUVWRSrcV.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.calBoxUVWRSrcV.Location = New System.Drawing.Point(144, 56)
		Me.calBoxUVWRSrcV.MaxLength = 256
		Me.calBoxUVWRSrcV.Name = "calBoxUVWRSrcV"
		Me.calBoxUVWRSrcV.RefreshWindow = Nothing
		Me.calBoxUVWRSrcV.Size = New System.Drawing.Size(174, 20)
		Me.calBoxUVWRSrcV.StopChangeEvent = True
		Me.calBoxUVWRSrcV.TabIndex = 90
		Me.calBoxUVWRSrcV.TextIdent = ""
		Me.calBoxUVWRSrcV.TransparentBackground = False
		Me.calBoxUVWRSrcV.UnitNo = -1
		'
		'lblBFAxisVV
		'
		Me.lblBFAxisVV.DataIdent = ""
		Me.lblBFAxisVV.DataType = FZ_CustomControl.DATATYPE.SINGLE_CHAR
		Me.lblBFAxisVV.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.lblBFAxisVV.Location = New System.Drawing.Point(14, 60)
		Me.lblBFAxisVV.Name = "lblBFAxisVV"
		Me.lblBFAxisVV.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblBFAxisVV.RefreshWindow = Nothing
		Me.lblBFAxisVV.Size = New System.Drawing.Size(47, 16)
		Me.lblBFAxisVV.StopChangeEvent = True
		Me.lblBFAxisVV.TabIndex = 4
		Me.lblBFAxisVV.Text = "V軸："
		Me.lblBFAxisVV.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblBFAxisVV.TextIdent = "AxisV"
		Me.lblBFAxisVV.TransparentBackground = True
		Me.lblBFAxisVV.UnitNo = -1
		'
		'calBoxUVWRSrcU
		'
		Me.calBoxUVWRSrcU.CalculateStr = ""
		Me.calBoxUVWRSrcU.DataIdent = "srcAxisU"
		Me.calBoxUVWRSrcU.DataType = FZ_CustomControl.DATATYPE.DOUBLE_PRECISION
		Me.calBoxUVWRSrcU.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.calBoxUVWRSrcU.Location = New System.Drawing.Point(144, 25)
		Me.calBoxUVWRSrcU.MaxLength = 256
		Me.calBoxUVWRSrcU.Name = "calBoxUVWRSrcU"
		Me.calBoxUVWRSrcU.RefreshWindow = Nothing
		Me.calBoxUVWRSrcU.Size = New System.Drawing.Size(174, 20)
		Me.calBoxUVWRSrcU.StopChangeEvent = True
		Me.calBoxUVWRSrcU.TabIndex = 89
		Me.calBoxUVWRSrcU.TextIdent = ""
		Me.calBoxUVWRSrcU.TransparentBackground = False
		Me.calBoxUVWRSrcU.UnitNo = -1
		'
		'lblBFAxisUU
		'
		Me.lblBFAxisUU.DataIdent = ""
		Me.lblBFAxisUU.DataType = FZ_CustomControl.DATATYPE.SINGLE_CHAR
		Me.lblBFAxisUU.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.lblBFAxisUU.Location = New System.Drawing.Point(14, 29)
		Me.lblBFAxisUU.Name = "lblBFAxisUU"
		Me.lblBFAxisUU.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblBFAxisUU.RefreshWindow = Nothing
		Me.lblBFAxisUU.Size = New System.Drawing.Size(47, 16)
		Me.lblBFAxisUU.StopChangeEvent = True
		Me.lblBFAxisUU.TabIndex = 3
		Me.lblBFAxisUU.Text = "U軸："
		Me.lblBFAxisUU.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblBFAxisUU.TextIdent = "AxisU"
		Me.lblBFAxisUU.TransparentBackground = True
		Me.lblBFAxisUU.UnitNo = -1
		'
		'grpJudge
		'
		Me.grpJudge.Controls.Add(Me.lbAngleValue)
		Me.grpJudge.Controls.Add(Me.lbPositionYValue)
		Me.grpJudge.Controls.Add(Me.lbPositionXValue)
		Me.grpJudge.Controls.Add(Me.limJudgeAngle)
		Me.grpJudge.Controls.Add(Me.limJudgePositionY)
		Me.grpJudge.Controls.Add(Me.limJudgePositionX)
		Me.grpJudge.Controls.Add(Me.lbCalPositionAngle)
		Me.grpJudge.Controls.Add(Me.lbCalPositionY)
		Me.grpJudge.Controls.Add(Me.lbCalPositionX)
		Me.grpJudge.FrameColor = System.Drawing.Color.RoyalBlue
		Me.grpJudge.FrameWidth = 2
		Me.grpJudge.Location = New System.Drawing.Point(13, 485)
		Me.grpJudge.Name = "grpJudge"
		Me.grpJudge.Size = New System.Drawing.Size(341, 165)
		Me.grpJudge.TextIdent = "grpJudge"
		Me.grpJudge.TitleColor = System.Drawing.SystemColors.WindowText
		Me.grpJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.grpJudge.TitleText = "判定条件"
		Me.grpJudge.TransparentBackground = False
		'
		'lbAngleValue
		'
		Me.lbAngleValue.DataIdent = ""
		Me.lbAngleValue.DataType = FZ_CustomControl.DATATYPE.SINGLE_CHAR
		Me.lbAngleValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.lbAngleValue.Location = New System.Drawing.Point(170, 113)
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
		'lbPositionYValue
		'
		Me.lbPositionYValue.DataIdent = ""
		Me.lbPositionYValue.DataType = FZ_CustomControl.DATATYPE.SINGLE_CHAR
		Me.lbPositionYValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.lbPositionYValue.Location = New System.Drawing.Point(170, 68)
		Me.lbPositionYValue.Name = "lbPositionYValue"
		Me.lbPositionYValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lbPositionYValue.RefreshWindow = Nothing
		Me.lbPositionYValue.Size = New System.Drawing.Size(78, 12)
		Me.lbPositionYValue.StopChangeEvent = True
		Me.lbPositionYValue.TabIndex = 74
		Me.lbPositionYValue.Text = "0.0000"
		Me.lbPositionYValue.TextAlign = System.Drawing.ContentAlignment.TopRight
		Me.lbPositionYValue.TextIdent = ""
		Me.lbPositionYValue.TransparentBackground = True
		Me.lbPositionYValue.UnitNo = -1
		'
		'lbPositionXValue
		'
		Me.lbPositionXValue.DataIdent = ""
		Me.lbPositionXValue.DataType = FZ_CustomControl.DATATYPE.SINGLE_CHAR
		Me.lbPositionXValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.lbPositionXValue.Location = New System.Drawing.Point(170, 25)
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
		Me.limJudgeAngle.ArrayMode = FZ_CustomControl.ARRAYSTYLE.SINGLE_VALUE
		Me.limJudgeAngle.DataIdent = ""
		Me.limJudgeAngle.DataIdentLow = "lowerDestAngle"
		Me.limJudgeAngle.DataIdentUpp = "upperDestAngle"
		Me.limJudgeAngle.DataType = FZ_CustomControl.DATATYPE.DOUBLE_PRECISION
		Me.limJudgeAngle.DecimalDigits = 4
		Me.limJudgeAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.limJudgeAngle.Location = New System.Drawing.Point(72, 133)
		Me.limJudgeAngle.LowValue = -180.0R
		Me.limJudgeAngle.MaxValue = 180.0R
		Me.limJudgeAngle.MinValue = -180.0R
		Me.limJudgeAngle.Name = "limJudgeAngle"
		Me.limJudgeAngle.RefreshWindow = Nothing
		Me.limJudgeAngle.Size = New System.Drawing.Size(246, 20)
		Me.limJudgeAngle.StopChangeEvent = True
		Me.limJudgeAngle.TabIndex = 72
		Me.limJudgeAngle.Text = "LimitBox3"
		Me.limJudgeAngle.TextIdent = ""
		Me.limJudgeAngle.TransparentBackground = True
		Me.limJudgeAngle.UnitNo = -1
		Me.limJudgeAngle.UppValue = 180.0R
		'
		'limJudgePositionY
		'
		Me.limJudgePositionY.ArrayMode = FZ_CustomControl.ARRAYSTYLE.SINGLE_VALUE
		Me.limJudgePositionY.DataIdent = ""
		Me.limJudgePositionY.DataIdentLow = "lowerDestPosY"
		Me.limJudgePositionY.DataIdentUpp = "upperDestPosY"
		Me.limJudgePositionY.DataType = FZ_CustomControl.DATATYPE.DOUBLE_PRECISION
		Me.limJudgePositionY.DecimalDigits = 4
		Me.limJudgePositionY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.limJudgePositionY.Location = New System.Drawing.Point(72, 86)
		Me.limJudgePositionY.LowValue = -99999.9999R
		Me.limJudgePositionY.MaxValue = 99999.9999R
		Me.limJudgePositionY.MinValue = -99999.9999R
		Me.limJudgePositionY.Name = "limJudgePositionY"
		Me.limJudgePositionY.RefreshWindow = Nothing
		Me.limJudgePositionY.Size = New System.Drawing.Size(246, 20)
		Me.limJudgePositionY.StopChangeEvent = True
		Me.limJudgePositionY.TabIndex = 71
		Me.limJudgePositionY.Text = "LimitBox2"
		Me.limJudgePositionY.TextIdent = ""
		Me.limJudgePositionY.TransparentBackground = True
		Me.limJudgePositionY.UnitNo = -1
		Me.limJudgePositionY.UppValue = 99999.9999R
		'
		'limJudgePositionX
		'
		Me.limJudgePositionX.ArrayMode = FZ_CustomControl.ARRAYSTYLE.SINGLE_VALUE
		Me.limJudgePositionX.DataIdent = ""
		Me.limJudgePositionX.DataIdentLow = "lowerDestPosX"
		Me.limJudgePositionX.DataIdentUpp = "upperDestPosX"
		Me.limJudgePositionX.DataType = FZ_CustomControl.DATATYPE.DOUBLE_PRECISION
		Me.limJudgePositionX.DecimalDigits = 4
		Me.limJudgePositionX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.limJudgePositionX.Location = New System.Drawing.Point(72, 43)
		Me.limJudgePositionX.LowValue = -99999.9999R
		Me.limJudgePositionX.MaxValue = 99999.9999R
		Me.limJudgePositionX.MinValue = -99999.9999R
		Me.limJudgePositionX.Name = "limJudgePositionX"
		Me.limJudgePositionX.RefreshWindow = Nothing
		Me.limJudgePositionX.Size = New System.Drawing.Size(246, 20)
		Me.limJudgePositionX.StopChangeEvent = True
		Me.limJudgePositionX.TabIndex = 70
		Me.limJudgePositionX.Text = "LimitBox1"
		Me.limJudgePositionX.TextIdent = ""
		Me.limJudgePositionX.TransparentBackground = True
		Me.limJudgePositionX.UnitNo = -1
		Me.limJudgePositionX.UppValue = 99999.9999R
		'
		'lbCalPositionAngle
		'
		Me.lbCalPositionAngle.DataIdent = ""
		Me.lbCalPositionAngle.DataType = FZ_CustomControl.DATATYPE.SINGLE_CHAR
		Me.lbCalPositionAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.lbCalPositionAngle.Location = New System.Drawing.Point(14, 110)
		Me.lbCalPositionAngle.Name = "lbCalPositionAngle"
		Me.lbCalPositionAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lbCalPositionAngle.RefreshWindow = Nothing
		Me.lbCalPositionAngle.Size = New System.Drawing.Size(110, 17)
		Me.lbCalPositionAngle.StopChangeEvent = True
		Me.lbCalPositionAngle.TabIndex = 69
		Me.lbCalPositionAngle.Text = "補正後角度："
		Me.lbCalPositionAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lbCalPositionAngle.TextIdent = "lbCalPositionAngle"
		Me.lbCalPositionAngle.TransparentBackground = True
		Me.lbCalPositionAngle.UnitNo = -1
		'
		'lbCalPositionY
		'
		Me.lbCalPositionY.DataIdent = ""
		Me.lbCalPositionY.DataType = FZ_CustomControl.DATATYPE.SINGLE_CHAR
		Me.lbCalPositionY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.lbCalPositionY.Location = New System.Drawing.Point(14, 68)
		Me.lbCalPositionY.Name = "lbCalPositionY"
		Me.lbCalPositionY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lbCalPositionY.RefreshWindow = Nothing
		Me.lbCalPositionY.Size = New System.Drawing.Size(137, 20)
		Me.lbCalPositionY.StopChangeEvent = True
		Me.lbCalPositionY.TabIndex = 68
		Me.lbCalPositionY.Text = "補正後位置Y："
		Me.lbCalPositionY.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lbCalPositionY.TextIdent = "lbCalPositionY"
		Me.lbCalPositionY.TransparentBackground = True
		Me.lbCalPositionY.UnitNo = -1
		'
		'lbCalPositionX
		'
		Me.lbCalPositionX.DataIdent = ""
		Me.lbCalPositionX.DataType = FZ_CustomControl.DATATYPE.SINGLE_CHAR
		Me.lbCalPositionX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.lbCalPositionX.Location = New System.Drawing.Point(14, 25)
		Me.lbCalPositionX.Name = "lbCalPositionX"
		Me.lbCalPositionX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lbCalPositionX.RefreshWindow = Nothing
		Me.lbCalPositionX.Size = New System.Drawing.Size(137, 20)
		Me.lbCalPositionX.StopChangeEvent = True
		Me.lbCalPositionX.TabIndex = 0
		Me.lbCalPositionX.Text = "補正後位置X："
		Me.lbCalPositionX.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lbCalPositionX.TextIdent = "lbCalPositionX"
		Me.lbCalPositionX.TransparentBackground = True
		Me.lbCalPositionX.UnitNo = -1
		'
		'btnMeasure
		'
		Me.btnMeasure.BorderColor = System.Drawing.Color.Empty
		Me.btnMeasure.ButtonStyle = FZ_CustomControl.ButtonStyle.NoImage
		Me.btnMeasure.DataIdent = "autoMeasure"
		Me.btnMeasure.DataType = FZ_CustomControl.DATATYPE.UNIT_NAME
		Me.btnMeasure.DropDownMenu = Nothing
		Me.btnMeasure.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.btnMeasure.Icon = Nothing
		Me.btnMeasure.IconDisabled = Nothing
		Me.btnMeasure.ImageDisabled = Nothing
		Me.btnMeasure.ImageEnabledOFF = Nothing
		Me.btnMeasure.ImageEnabledON = Nothing
		Me.btnMeasure.Location = New System.Drawing.Point(267, 455)
		Me.btnMeasure.Name = "btnMeasure"
		Me.btnMeasure.RefreshWindow = Nothing
		Me.btnMeasure.Size = New System.Drawing.Size(79, 27)
		Me.btnMeasure.StopChangeEvent = True
		Me.btnMeasure.TabIndex = 10
		Me.btnMeasure.Text = "計測"
		Me.btnMeasure.TextAlign = System.Drawing.ContentAlignment.TopCenter
		Me.btnMeasure.TextIdent = "AutoMeasure"
		Me.btnMeasure.TransparentBackground = False
		Me.btnMeasure.UnitNo = -1
		'
		'lbCalcInfo
		'
		Me.lbCalcInfo.DataIdent = ""
		Me.lbCalcInfo.DataType = FZ_CustomControl.DATATYPE.SINGLE_CHAR
		Me.lbCalcInfo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.lbCalcInfo.Location = New System.Drawing.Point(12, 460)
		Me.lbCalcInfo.Name = "lbCalcInfo"
		Me.lbCalcInfo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lbCalcInfo.RefreshWindow = Nothing
		Me.lbCalcInfo.Size = New System.Drawing.Size(237, 19)
		Me.lbCalcInfo.StopChangeEvent = True
		Me.lbCalcInfo.TabIndex = 9
		Me.lbCalcInfo.Text = "この処理項目をテスト計測する"
		Me.lbCalcInfo.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lbCalcInfo.TextIdent = "lbCalcInfo"
		Me.lbCalcInfo.TransparentBackground = True
		Me.lbCalcInfo.UnitNo = -1
		'
		'grpPosition
		'
		Me.grpPosition.Controls.Add(Me.calcBoxPositionAngle)
		Me.grpPosition.Controls.Add(Me.calcBoxPositionY)
		Me.grpPosition.Controls.Add(Me.lbTheta)
		Me.grpPosition.Controls.Add(Me.lbPositionY)
		Me.grpPosition.Controls.Add(Me.calcBoxPositionX)
		Me.grpPosition.Controls.Add(Me.lbPositionX)
		Me.grpPosition.FrameColor = System.Drawing.Color.RoyalBlue
		Me.grpPosition.FrameWidth = 2
		Me.grpPosition.Location = New System.Drawing.Point(13, 15)
		Me.grpPosition.Name = "grpPosition"
		Me.grpPosition.Size = New System.Drawing.Size(341, 100)
		Me.grpPosition.TextIdent = "grpPosition"
		Me.grpPosition.TitleColor = System.Drawing.SystemColors.WindowText
		Me.grpPosition.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.grpPosition.TitleText = "補正前位置"
		Me.grpPosition.TransparentBackground = False
		'
		'calcBoxPositionAngle
		'
		Me.calcBoxPositionAngle.CalculateStr = ""
		Me.calcBoxPositionAngle.DataIdent = "srcAngle"
		Me.calcBoxPositionAngle.DataType = FZ_CustomControl.DATATYPE.DOUBLE_PRECISION
		Me.calcBoxPositionAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.calcBoxPositionAngle.Location = New System.Drawing.Point(144, 73)
		Me.calcBoxPositionAngle.MaxLength = 256
		Me.calcBoxPositionAngle.Name = "calcBoxPositionAngle"
		Me.calcBoxPositionAngle.RefreshWindow = Nothing
		Me.calcBoxPositionAngle.Size = New System.Drawing.Size(174, 20)
		Me.calcBoxPositionAngle.StopChangeEvent = True
		Me.calcBoxPositionAngle.TabIndex = 71
		Me.calcBoxPositionAngle.TextIdent = ""
		Me.calcBoxPositionAngle.TransparentBackground = False
		Me.calcBoxPositionAngle.UnitNo = -1
		'
		'calcBoxPositionY
		'
		Me.calcBoxPositionY.CalculateStr = ""
		Me.calcBoxPositionY.DataIdent = "srcPositionY"
		Me.calcBoxPositionY.DataType = FZ_CustomControl.DATATYPE.DOUBLE_PRECISION
		Me.calcBoxPositionY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.calcBoxPositionY.Location = New System.Drawing.Point(144, 47)
		Me.calcBoxPositionY.MaxLength = 256
		Me.calcBoxPositionY.Name = "calcBoxPositionY"
		Me.calcBoxPositionY.RefreshWindow = Nothing
		Me.calcBoxPositionY.Size = New System.Drawing.Size(174, 20)
		Me.calcBoxPositionY.StopChangeEvent = True
		Me.calcBoxPositionY.TabIndex = 70
		Me.calcBoxPositionY.TextIdent = ""
		Me.calcBoxPositionY.TransparentBackground = False
		Me.calcBoxPositionY.UnitNo = -1
		'
		'lbTheta
		'
		Me.lbTheta.DataIdent = ""
		Me.lbTheta.DataType = FZ_CustomControl.DATATYPE.SINGLE_CHAR
		Me.lbTheta.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.lbTheta.Location = New System.Drawing.Point(14, 77)
		Me.lbTheta.Name = "lbTheta"
		Me.lbTheta.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lbTheta.RefreshWindow = Nothing
		Me.lbTheta.Size = New System.Drawing.Size(98, 16)
		Me.lbTheta.StopChangeEvent = True
		Me.lbTheta.TabIndex = 69
		Me.lbTheta.Text = "角度："
		Me.lbTheta.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lbTheta.TextIdent = "lbAngle"
		Me.lbTheta.TransparentBackground = True
		Me.lbTheta.UnitNo = -1
		'
		'lbPositionY
		'
		Me.lbPositionY.DataIdent = ""
		Me.lbPositionY.DataType = FZ_CustomControl.DATATYPE.SINGLE_CHAR
		Me.lbPositionY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.lbPositionY.Location = New System.Drawing.Point(14, 51)
		Me.lbPositionY.Name = "lbPositionY"
		Me.lbPositionY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lbPositionY.RefreshWindow = Nothing
		Me.lbPositionY.Size = New System.Drawing.Size(80, 16)
		Me.lbPositionY.StopChangeEvent = True
		Me.lbPositionY.TabIndex = 68
		Me.lbPositionY.Text = "位置Y："
		Me.lbPositionY.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lbPositionY.TextIdent = "lbPositionY"
		Me.lbPositionY.TransparentBackground = True
		Me.lbPositionY.UnitNo = -1
		'
		'calcBoxPositionX
		'
		Me.calcBoxPositionX.CalculateStr = ""
		Me.calcBoxPositionX.DataIdent = "srcPositionX"
		Me.calcBoxPositionX.DataType = FZ_CustomControl.DATATYPE.DOUBLE_PRECISION
		Me.calcBoxPositionX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.calcBoxPositionX.Location = New System.Drawing.Point(144, 21)
		Me.calcBoxPositionX.MaxLength = 256
		Me.calcBoxPositionX.Name = "calcBoxPositionX"
		Me.calcBoxPositionX.RefreshWindow = Nothing
		Me.calcBoxPositionX.Size = New System.Drawing.Size(174, 20)
		Me.calcBoxPositionX.StopChangeEvent = True
		Me.calcBoxPositionX.TabIndex = 67
		Me.calcBoxPositionX.TextIdent = ""
		Me.calcBoxPositionX.TransparentBackground = False
		Me.calcBoxPositionX.UnitNo = -1
		'
		'lbPositionX
		'
		Me.lbPositionX.DataIdent = ""
		Me.lbPositionX.DataType = FZ_CustomControl.DATATYPE.SINGLE_CHAR
		Me.lbPositionX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.lbPositionX.Location = New System.Drawing.Point(14, 25)
		Me.lbPositionX.Name = "lbPositionX"
		Me.lbPositionX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lbPositionX.RefreshWindow = Nothing
		Me.lbPositionX.Size = New System.Drawing.Size(80, 16)
		Me.lbPositionX.StopChangeEvent = True
		Me.lbPositionX.TabIndex = 0
		Me.lbPositionX.Text = "位置X："
		Me.lbPositionX.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lbPositionX.TextIdent = "lbPositionX"
		Me.lbPositionX.TransparentBackground = True
		Me.lbPositionX.UnitNo = -1
		'
		'apOutputPara
		'
		Me.apOutputPara.Controls.Add(Me.grpReflect)
		Me.apOutputPara.Location = New System.Drawing.Point(4, 23)
		Me.apOutputPara.Name = "apOutputPara"
		Me.apOutputPara.Size = New System.Drawing.Size(1016, 701)
		Me.apOutputPara.Text = "出力パラメータ"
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
		Me.grpReflect.TextIdent = "grpReflect"
		Me.grpReflect.TitleColor = System.Drawing.SystemColors.WindowText
		Me.grpReflect.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.grpReflect.TitleText = "総合判定反映"
		Me.grpReflect.TransparentBackground = False
		'
		'rdoDoNot
		'
		Me.rdoDoNot.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.rdoDoNot.DataIdent = "overallJudge"
		Me.rdoDoNot.DataType = FZ_CustomControl.DATATYPE.DOUBLE_PRECISION
		Me.rdoDoNot.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.rdoDoNot.Location = New System.Drawing.Point(199, 34)
		Me.rdoDoNot.Name = "rdoDoNot"
		Me.rdoDoNot.RefreshWindow = Nothing
		Me.rdoDoNot.Size = New System.Drawing.Size(70, 20)
		Me.rdoDoNot.TabIndex = 9
		Me.rdoDoNot.TabStop = False
		Me.rdoDoNot.Text = "しない"
		Me.rdoDoNot.TextIdent = "rdoDoNot"
		Me.rdoDoNot.TransparentBackground = True
		Me.rdoDoNot.UnitNo = -1
		Me.rdoDoNot.Value = 1
		'
		'rdoDo
		'
		Me.rdoDo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.rdoDo.Checked = True
		Me.rdoDo.DataIdent = "overallJudge"
		Me.rdoDo.DataType = FZ_CustomControl.DATATYPE.DOUBLE_PRECISION
		Me.rdoDo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.rdoDo.Location = New System.Drawing.Point(15, 34)
		Me.rdoDo.Name = "rdoDo"
		Me.rdoDo.RefreshWindow = Nothing
		Me.rdoDo.Size = New System.Drawing.Size(52, 20)
		Me.rdoDo.TabIndex = 10
		Me.rdoDo.TabStop = False
		Me.rdoDo.Text = "する"
		Me.rdoDo.TextIdent = "rdoDo"
		Me.rdoDo.TransparentBackground = True
		Me.rdoDo.UnitNo = -1
		Me.rdoDo.Value = 0
		'
		'lblNoRef
		'
		Me.lblNoRef.DataIdent = ""
		Me.lblNoRef.DataType = FZ_CustomControl.DATATYPE.SINGLE_CHAR
		Me.lblNoRef.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.lblNoRef.Location = New System.Drawing.Point(15, 25)
		Me.lblNoRef.Name = "lblNoRef"
		Me.lblNoRef.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblNoRef.RefreshWindow = Nothing
		Me.lblNoRef.Size = New System.Drawing.Size(392, 19)
		Me.lblNoRef.StopChangeEvent = True
		Me.lblNoRef.TabIndex = 44
		Me.lblNoRef.Text = "未参照"
		Me.lblNoRef.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblNoRef.TextIdent = "lblNoRef"
		Me.lblNoRef.TransparentBackground = True
		Me.lblNoRef.UnitNo = -1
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
		Me.apRobotSetting.ResumeLayout(False)
		Me.grpDataXYZR.ResumeLayout(False)
		Me.grpPickPlaceParamXYZR.ResumeLayout(False)
		Me.grpGripCorrectParamXYZR.ResumeLayout(False)
		Me.grpDataXYZWPR.ResumeLayout(False)
		Me.grpParamXYZWPR.ResumeLayout(False)
		Me.grpDataXorY.ResumeLayout(False)
		Me.grpDataXL.ResumeLayout(False)
		Me.grpParam7.ResumeLayout(False)
		Me.grpDataXT.ResumeLayout(False)
		Me.grpDataXYT.ResumeLayout(False)
		Me.grpDataXYL.ResumeLayout(False)
		Me.grpParam1.ResumeLayout(False)
		Me.grpDataUVWR.ResumeLayout(False)
		Me.grpAxisKind2.ResumeLayout(False)
		Me.grpAxisSetting2.ResumeLayout(False)
		Me.grpCoordSetting2.ResumeLayout(False)
		Me.grpDataXY.ResumeLayout(False)
		Me.grpMachineSetting.ResumeLayout(False)
		Me.grpDataUVW.ResumeLayout(False)
		Me.grpAxisKind1.ResumeLayout(False)
		Me.grpAxisSetting1.ResumeLayout(False)
		Me.grpCoordSetting1.ResumeLayout(False)
		Me.grpDataXYZ.ResumeLayout(False)
		Me.apAmendPara.ResumeLayout(False)
		Me.grpafAmendXYZWPR.ResumeLayout(False)
		Me.grpbfAmendXYZWPR.ResumeLayout(False)
		Me.grpafAmendXorY.ResumeLayout(False)
		Me.grpbfAmendXorY.ResumeLayout(False)
		Me.grpafAmendXT.ResumeLayout(False)
		Me.grpbfAmendXT.ResumeLayout(False)
		Me.grpafAmendXY.ResumeLayout(False)
		Me.grpafAmendUVW.ResumeLayout(False)
		Me.grpafAmendXYθ.ResumeLayout(False)
		Me.grpbfAmendUVW.ResumeLayout(False)
		Me.grpbfAmendXYθ.ResumeLayout(False)
		Me.grpbfAmendXY.ResumeLayout(False)
		Me.grpafAmendUVWR.ResumeLayout(False)
		Me.grpbfAmendUVWR.ResumeLayout(False)
		Me.grpJudge.ResumeLayout(False)
		Me.grpPosition.ResumeLayout(False)
		Me.apOutputPara.ResumeLayout(False)
		Me.grpReflect.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

End Class
