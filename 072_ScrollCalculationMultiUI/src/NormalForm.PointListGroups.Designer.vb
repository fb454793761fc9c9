Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart7()
        '
        'valPointNum
        '
        Me.valPointNum.RefreshWindow = Nothing
        Me.valPointNum.Size = New System.Drawing.Size(141, 25)
        Me.valPointNum.StopChangeEvent = True
        Me.valPointNum.TabIndex = 60
        Me.valPointNum.TextIdent = ""
        Me.valPointNum.TransparentBackground = True
        Me.valPointNum.UnitNo = -1
        Me.valPointNum.Value = 5
        '
        'lblPointNum
        '
        Me.lblPointNum.DataIdent = ""
        Me.lblPointNum.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblPointNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblPointNum.Location = New System.Drawing.Point(13, 28)
        Me.lblPointNum.Name = "lblPointNum"
        Me.lblPointNum.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPointNum.RefreshWindow = Nothing
        Me.lblPointNum.Size = New System.Drawing.Size(127, 20)
        Me.lblPointNum.StopChangeEvent = True
        Me.lblPointNum.TabIndex = 59
        Me.lblPointNum.Text = "点数："
        Me.lblPointNum.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPointNum.TextIdent = "lblPointNum"
        Me.lblPointNum.TransparentBackground = True
        Me.lblPointNum.UnitNo = -1
        '
        'lblStdY
        '
        Me.lblStdY.DataIdent = ""
        Me.lblStdY.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblStdY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStdY.Location = New System.Drawing.Point(419, 249)
        Me.lblStdY.Name = "lblStdY"
        Me.lblStdY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStdY.RefreshWindow = Nothing
        Me.lblStdY.Size = New System.Drawing.Size(47, 20)
        Me.lblStdY.StopChangeEvent = True
        Me.lblStdY.TabIndex = 42
        Me.lblStdY.Text = "Y :"
        Me.lblStdY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStdY.TextIdent = "PosY"
        Me.lblStdY.TransparentBackground = True
        Me.lblStdY.UnitNo = -1
        '
        'lblStdX
        '
        Me.lblStdX.DataIdent = ""
        Me.lblStdX.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblStdX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStdX.Location = New System.Drawing.Point(419, 222)
        Me.lblStdX.Name = "lblStdX"
        Me.lblStdX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStdX.RefreshWindow = Nothing
        Me.lblStdX.Size = New System.Drawing.Size(47, 20)
        Me.lblStdX.StopChangeEvent = True
        Me.lblStdX.TabIndex = 41
        Me.lblStdX.Text = "X :"
        Me.lblStdX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStdX.TextIdent = "PosX"
        Me.lblStdX.TransparentBackground = True
        Me.lblStdX.UnitNo = -1
        '
        'lblMeasY
        '
        Me.lblMeasY.DataIdent = ""
        Me.lblMeasY.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblMeasY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasY.Location = New System.Drawing.Point(719, 250)
        Me.lblMeasY.Name = "lblMeasY"
        Me.lblMeasY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasY.RefreshWindow = Nothing
        Me.lblMeasY.Size = New System.Drawing.Size(47, 20)
        Me.lblMeasY.StopChangeEvent = True
        Me.lblMeasY.TabIndex = 40
        Me.lblMeasY.Text = "Y :"
        Me.lblMeasY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasY.TextIdent = "PosY"
        Me.lblMeasY.TransparentBackground = True
        Me.lblMeasY.UnitNo = -1
        '
        'lblMeasX
        '
        Me.lblMeasX.DataIdent = ""
        Me.lblMeasX.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblMeasX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasX.Location = New System.Drawing.Point(719, 223)
        Me.lblMeasX.Name = "lblMeasX"
        Me.lblMeasX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasX.RefreshWindow = Nothing
        Me.lblMeasX.Size = New System.Drawing.Size(47, 20)
        Me.lblMeasX.StopChangeEvent = True
        Me.lblMeasX.TabIndex = 39
        Me.lblMeasX.Text = "X :"
        Me.lblMeasX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasX.TextIdent = "PosX"
        Me.lblMeasX.TransparentBackground = True
        Me.lblMeasX.UnitNo = -1
        '
        'calcMeasY
        '
        Me.calcMeasY.CalculateStr = ""
        Me.calcMeasY.DataIdent = "expMeasY0"
        Me.calcMeasY.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.calcMeasY.Location = New System.Drawing.Point(772, 247)
        Me.calcMeasY.MaxLength = 256
        Me.calcMeasY.Name = "calcMeasY"
        Me.calcMeasY.RefreshWindow = Nothing
        Me.calcMeasY.Size = New System.Drawing.Size(179, 20)
        Me.calcMeasY.StopChangeEvent = True
        Me.calcMeasY.TabIndex = 38
        Me.calcMeasY.Text = "CalculationBox3"
        Me.calcMeasY.TextIdent = ""
        Me.calcMeasY.TransparentBackground = True
        Me.calcMeasY.UnitNo = -1
        '
        'calcMeasX
        '
        Me.calcMeasX.CalculateStr = ""
        Me.calcMeasX.DataIdent = "expMeasX0"
        Me.calcMeasX.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.calcMeasX.Location = New System.Drawing.Point(772, 220)
        Me.calcMeasX.MaxLength = 256
        Me.calcMeasX.Name = "calcMeasX"
        Me.calcMeasX.RefreshWindow = Nothing
        Me.calcMeasX.Size = New System.Drawing.Size(179, 20)
        Me.calcMeasX.StopChangeEvent = True
        Me.calcMeasX.TabIndex = 37
        Me.calcMeasX.Text = "CalculationBox4"
        Me.calcMeasX.TextIdent = ""
        Me.calcMeasX.TransparentBackground = True
        Me.calcMeasX.UnitNo = -1
        '
        'lblMeasPos
        '
        Me.lblMeasPos.DataIdent = ""
        Me.lblMeasPos.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblMeasPos.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasPos.Location = New System.Drawing.Point(709, 203)
        Me.lblMeasPos.Name = "lblMeasPos"
        Me.lblMeasPos.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasPos.RefreshWindow = Nothing
        Me.lblMeasPos.Size = New System.Drawing.Size(119, 20)
        Me.lblMeasPos.StopChangeEvent = True
        Me.lblMeasPos.TabIndex = 36
        Me.lblMeasPos.Text = "計測位置"
        Me.lblMeasPos.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasPos.TextIdent = "MeasPos"
        Me.lblMeasPos.TransparentBackground = True
        Me.lblMeasPos.UnitNo = -1
        '
        'calcStandY
        '
        Me.calcStandY.CalculateStr = ""
        Me.calcStandY.DataIdent = "expStdY0"
        Me.calcStandY.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.calcStandY.Location = New System.Drawing.Point(470, 247)
        Me.calcStandY.MaxLength = 256
        Me.calcStandY.Name = "calcStandY"
        Me.calcStandY.RefreshWindow = Nothing
        Me.calcStandY.Size = New System.Drawing.Size(178, 20)
        Me.calcStandY.StopChangeEvent = True
        Me.calcStandY.TabIndex = 35
        Me.calcStandY.Text = "CalculationBox2"
        Me.calcStandY.TextIdent = ""
        Me.calcStandY.TransparentBackground = True
        Me.calcStandY.UnitNo = -1
        '
        'calcStandX
        '
        Me.calcStandX.CalculateStr = ""
        Me.calcStandX.DataIdent = "expStdX0"
        Me.calcStandX.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.calcStandX.Location = New System.Drawing.Point(470, 220)
        Me.calcStandX.MaxLength = 256
        Me.calcStandX.Name = "calcStandX"
        Me.calcStandX.RefreshWindow = Nothing
        Me.calcStandX.Size = New System.Drawing.Size(178, 20)
        Me.calcStandX.StopChangeEvent = True
        Me.calcStandX.TabIndex = 34
        Me.calcStandX.Text = "CalculationBox1"
        Me.calcStandX.TextIdent = ""
        Me.calcStandX.TransparentBackground = True
        Me.calcStandX.UnitNo = -1
        '
        'lblStanddPos
        '
        Me.lblStanddPos.DataIdent = ""
        Me.lblStanddPos.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblStanddPos.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStanddPos.Location = New System.Drawing.Point(405, 203)
        Me.lblStanddPos.Name = "lblStanddPos"
        Me.lblStanddPos.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStanddPos.RefreshWindow = Nothing
        Me.lblStanddPos.Size = New System.Drawing.Size(127, 20)
        Me.lblStanddPos.StopChangeEvent = True
        Me.lblStanddPos.TabIndex = 33
        Me.lblStanddPos.Text = "基準位置"
        Me.lblStanddPos.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStanddPos.TextIdent = "StdPos"
        Me.lblStanddPos.TransparentBackground = True
        Me.lblStanddPos.UnitNo = -1
        '
        'rdbAxisPosY1
        '
        Me.rdbAxisPosY1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdbAxisPosY1.DataIdent = "measAxis0"
        Me.rdbAxisPosY1.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.rdbAxisPosY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdbAxisPosY1.Location = New System.Drawing.Point(264, 247)
        Me.rdbAxisPosY1.Name = "rdbAxisPosY1"
        Me.rdbAxisPosY1.RefreshWindow = Nothing
        Me.rdbAxisPosY1.Size = New System.Drawing.Size(111, 20)
        Me.rdbAxisPosY1.TabIndex = 32
        Me.rdbAxisPosY1.TabStop = False
        Me.rdbAxisPosY1.Text = "Y軸辺2"
        Me.rdbAxisPosY1.TextIdent = "AxisY1"
        Me.rdbAxisPosY1.TransparentBackground = True
        Me.rdbAxisPosY1.UnitNo = -1
        Me.rdbAxisPosY1.Value = 3
        '
        'rdbAxisPosY0
        '
        Me.rdbAxisPosY0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdbAxisPosY0.DataIdent = "measAxis0"
        Me.rdbAxisPosY0.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.rdbAxisPosY0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdbAxisPosY0.Location = New System.Drawing.Point(118, 247)
        Me.rdbAxisPosY0.Name = "rdbAxisPosY0"
        Me.rdbAxisPosY0.RefreshWindow = Nothing
        Me.rdbAxisPosY0.Size = New System.Drawing.Size(111, 20)
        Me.rdbAxisPosY0.TabIndex = 32
        Me.rdbAxisPosY0.TabStop = False
        Me.rdbAxisPosY0.Text = "Y軸辺1"
        Me.rdbAxisPosY0.TextIdent = "AxisY0"
        Me.rdbAxisPosY0.TransparentBackground = True
        Me.rdbAxisPosY0.UnitNo = -1
        Me.rdbAxisPosY0.Value = 2
        '
        'rdbAxisPosX1
        '
        Me.rdbAxisPosX1.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdbAxisPosX1.Checked = True
        Me.rdbAxisPosX1.DataIdent = "measAxis0"
        Me.rdbAxisPosX1.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.rdbAxisPosX1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdbAxisPosX1.Location = New System.Drawing.Point(264, 223)
        Me.rdbAxisPosX1.Name = "rdbAxisPosX1"
        Me.rdbAxisPosX1.RefreshWindow = Nothing
        Me.rdbAxisPosX1.Size = New System.Drawing.Size(113, 20)
        Me.rdbAxisPosX1.TabIndex = 31
        Me.rdbAxisPosX1.TabStop = False
        Me.rdbAxisPosX1.Text = "X軸辺2"
        Me.rdbAxisPosX1.TextIdent = "AxisX1"
        Me.rdbAxisPosX1.TransparentBackground = True
        Me.rdbAxisPosX1.UnitNo = -1
        Me.rdbAxisPosX1.Value = 1
        '
        'rdbAxisPosX0
        '
        Me.rdbAxisPosX0.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdbAxisPosX0.Checked = True
        Me.rdbAxisPosX0.DataIdent = "measAxis0"
        Me.rdbAxisPosX0.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.rdbAxisPosX0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdbAxisPosX0.Location = New System.Drawing.Point(118, 223)
        Me.rdbAxisPosX0.Name = "rdbAxisPosX0"
        Me.rdbAxisPosX0.RefreshWindow = Nothing
        Me.rdbAxisPosX0.Size = New System.Drawing.Size(113, 20)
        Me.rdbAxisPosX0.TabIndex = 31
        Me.rdbAxisPosX0.TabStop = False
        Me.rdbAxisPosX0.Text = "X軸辺1"
        Me.rdbAxisPosX0.TextIdent = "AxisX0"
        Me.rdbAxisPosX0.TransparentBackground = True
        Me.rdbAxisPosX0.UnitNo = -1
        Me.rdbAxisPosX0.Value = 0
        '
        'lblAxisPos
        '
        Me.lblAxisPos.DataIdent = ""
        Me.lblAxisPos.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblAxisPos.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisPos.Location = New System.Drawing.Point(91, 203)
        Me.lblAxisPos.Name = "lblAxisPos"
        Me.lblAxisPos.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisPos.RefreshWindow = Nothing
        Me.lblAxisPos.Size = New System.Drawing.Size(100, 20)
        Me.lblAxisPos.StopChangeEvent = True
        Me.lblAxisPos.TabIndex = 30
        Me.lblAxisPos.Text = "計測軸 :"
        Me.lblAxisPos.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisPos.TextIdent = "Axis"
        Me.lblAxisPos.TransparentBackground = True
        Me.lblAxisPos.UnitNo = -1
        '
        'lblNo
        '
        Me.lblNo.DataIdent = ""
        Me.lblNo.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblNo.Location = New System.Drawing.Point(29, 203)
        Me.lblNo.Name = "lblNo"
        Me.lblNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblNo.RefreshWindow = Nothing
        Me.lblNo.Size = New System.Drawing.Size(42, 20)
        Me.lblNo.StopChangeEvent = True
        Me.lblNo.TabIndex = 29
        Me.lblNo.Text = "No.0"
        Me.lblNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblNo.TextIdent = "No"
        Me.lblNo.TransparentBackground = True
        Me.lblNo.UnitNo = -1
        '
        'lstPosition
        '
        Me.lstPosition.Columns.Add(Me.No)
        Me.lstPosition.Columns.Add(Me.Axis)
        Me.lstPosition.Columns.Add(Me.StdX)
        Me.lstPosition.Columns.Add(Me.stdY)
        Me.lstPosition.Columns.Add(Me.MeasX)
        Me.lstPosition.Columns.Add(Me.MeasY)
        Me.lstPosition.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lstPosition.FullRowSelect = True
        Me.lstPosition.Location = New System.Drawing.Point(13, 57)
        Me.lstPosition.Name = "lstPosition"
        Me.lstPosition.Size = New System.Drawing.Size(957, 140)
        Me.lstPosition.TabIndex = 28
        Me.lstPosition.View = System.Windows.Forms.View.Details
        '
        'No
        '
        Me.No.Text = "No."
        Me.No.Width = 79
        '
        'Axis
        '
        Me.Axis.Text = "計測軸"
        Me.Axis.Width = 95
        '
        'StdX
        '
        Me.StdX.Text = "基準位置X"
        Me.StdX.Width = 189
        '
        'stdY
        '
        Me.stdY.Text = "基準位置Y"
        Me.stdY.Width = 202
        '
        'MeasX
        '
        Me.MeasX.Text = "計測位置X"
        Me.MeasX.Width = 192
        '
        'MeasY
        '
        Me.MeasY.Text = "計測位置Y"
        Me.MeasY.Width = 195
        '
        'grpNoiseIgnoreSetting
        '
        Me.grpNoiseIgnoreSetting.Controls.Add(Me.lblDiviationPermit)
        Me.grpNoiseIgnoreSetting.Controls.Add(Me.lblPointNumMin)
        Me.grpNoiseIgnoreSetting.Controls.Add(Me.valDiviationPermit)
        Me.grpNoiseIgnoreSetting.Controls.Add(Me.valPointNumMin)
        Me.grpNoiseIgnoreSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpNoiseIgnoreSetting.FrameWidth = 2
        Me.grpNoiseIgnoreSetting.Location = New System.Drawing.Point(13, 421)
        Me.grpNoiseIgnoreSetting.Name = "grpNoiseIgnoreSetting"
        Me.grpNoiseIgnoreSetting.Size = New System.Drawing.Size(456, 83)
        Me.grpNoiseIgnoreSetting.TextIdent = "grpNoiseIgnoreSetting"
        Me.grpNoiseIgnoreSetting.TitleColor = System.Drawing.Color.Black
        Me.grpNoiseIgnoreSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpNoiseIgnoreSetting.TitleText = "ノイズ除去設定"
        Me.grpNoiseIgnoreSetting.TransparentBackground = False
        '
        'lblDiviationPermit
        '
        Me.lblDiviationPermit.DataIdent = ""
        Me.lblDiviationPermit.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblDiviationPermit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDiviationPermit.Location = New System.Drawing.Point(13, 53)
        Me.lblDiviationPermit.Name = "lblDiviationPermit"
        Me.lblDiviationPermit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDiviationPermit.RefreshWindow = Nothing
        Me.lblDiviationPermit.Size = New System.Drawing.Size(260, 20)
        Me.lblDiviationPermit.StopChangeEvent = True
        Me.lblDiviationPermit.TabIndex = 91
        Me.lblDiviationPermit.Text = "許容誤差 ："
        Me.lblDiviationPermit.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDiviationPermit.TextIdent = "lblDiviationPermit"
        Me.lblDiviationPermit.TransparentBackground = True
        Me.lblDiviationPermit.UnitNo = -1
        '
        'lblPointNumMin
        '
        Me.lblPointNumMin.DataIdent = ""
        Me.lblPointNumMin.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblPointNumMin.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblPointNumMin.Location = New System.Drawing.Point(13, 26)
        Me.lblPointNumMin.Name = "lblPointNumMin"
        Me.lblPointNumMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPointNumMin.RefreshWindow = Nothing
        Me.lblPointNumMin.Size = New System.Drawing.Size(260, 20)
        Me.lblPointNumMin.StopChangeEvent = True
        Me.lblPointNumMin.TabIndex = 91
        Me.lblPointNumMin.Text = "The number of min. necessary points :"
        Me.lblPointNumMin.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPointNumMin.TextIdent = "lblPointNumMin"
        Me.lblPointNumMin.TransparentBackground = True
        Me.lblPointNumMin.UnitNo = -1
        '
        'valDiviationPermit
        '
        Me.valDiviationPermit.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TOKEI
        Me.valDiviationPermit.DataIdent = "errorPermit"
        Me.valDiviationPermit.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.valDiviationPermit.DecimalDigits = 4
        Me.valDiviationPermit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valDiviationPermit.Interval = 100
        Me.valDiviationPermit.Location = New System.Drawing.Point(280, 48)
        Me.valDiviationPermit.MaxValue = 99999.9999R
        Me.valDiviationPermit.MinValue = 0R
        Me.valDiviationPermit.Name = "valDiviationPermit"
        Me.valDiviationPermit.PushChange = 1.0R
        Me.valDiviationPermit.PushMargin = 500
        Me.valDiviationPermit.RefreshWindow = Nothing
        Me.valDiviationPermit.Size = New System.Drawing.Size(160, 25)
        Me.valDiviationPermit.StopChangeEvent = True
        Me.valDiviationPermit.TabIndex = 90
        Me.valDiviationPermit.TextIdent = ""
        Me.valDiviationPermit.TransparentBackground = True
        Me.valDiviationPermit.UnitNo = -1
        Me.valDiviationPermit.Value = 0.0R
        '
        'valPointNumMin
        '
        Me.valPointNumMin.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TOKEI
        Me.valPointNumMin.DataIdent = "pointNumMin"
        Me.valPointNumMin.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.valPointNumMin.DecimalDigits = 0
        Me.valPointNumMin.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valPointNumMin.Interval = 100
        Me.valPointNumMin.Location = New System.Drawing.Point(280, 20)
        Me.valPointNumMin.MaxValue = 8.0R
        Me.valPointNumMin.MinValue = 2.0R
        Me.valPointNumMin.Name = "valPointNumMin"
        Me.valPointNumMin.PushChange = 1.0R
        Me.valPointNumMin.PushMargin = 500
        Me.valPointNumMin.RefreshWindow = Nothing
        Me.valPointNumMin.Size = New System.Drawing.Size(160, 25)
        Me.valPointNumMin.StopChangeEvent = True
        Me.valPointNumMin.TabIndex = 90
        Me.valPointNumMin.TextIdent = ""
        Me.valPointNumMin.TransparentBackground = True
        Me.valPointNumMin.UnitNo = -1
        Me.valPointNumMin.Value = 4.0R
        '
        'grpMatchingMethod
        '
        Me.grpMatchingMethod.Controls.Add(Me.rdoMinMax)
        Me.grpMatchingMethod.Controls.Add(Me.rdoLeastSquare)
        Me.grpMatchingMethod.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMatchingMethod.FrameWidth = 2
        Me.grpMatchingMethod.Location = New System.Drawing.Point(13, 369)
        Me.grpMatchingMethod.Name = "grpMatchingMethod"
        Me.grpMatchingMethod.Size = New System.Drawing.Size(456, 51)
        Me.grpMatchingMethod.TextIdent = "grpMatchingMethod"
        Me.grpMatchingMethod.TitleColor = System.Drawing.Color.Black
        Me.grpMatchingMethod.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpMatchingMethod.TitleText = "合わせ込み方法"
        Me.grpMatchingMethod.TransparentBackground = False
        '
        'rdoMinMax
        '
        Me.rdoMinMax.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoMinMax.DataIdent = "matchingMethod"
        Me.rdoMinMax.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.rdoMinMax.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoMinMax.Location = New System.Drawing.Point(187, 25)
        Me.rdoMinMax.Name = "rdoMinMax"
        Me.rdoMinMax.RefreshWindow = Nothing
        Me.rdoMinMax.Size = New System.Drawing.Size(265, 20)
        Me.rdoMinMax.TabIndex = 9
        Me.rdoMinMax.TabStop = False
        Me.rdoMinMax.Text = "最大誤差の最小化"
        Me.rdoMinMax.TextIdent = "rdoMinMax"
        Me.rdoMinMax.TransparentBackground = True
        Me.rdoMinMax.UnitNo = -1
        Me.rdoMinMax.Value = 1
        '
        'rdoLeastSquare
        '
        Me.rdoLeastSquare.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoLeastSquare.Checked = True
        Me.rdoLeastSquare.DataIdent = "matchingMethod"
        Me.rdoLeastSquare.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.rdoLeastSquare.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoLeastSquare.Location = New System.Drawing.Point(29, 25)
        Me.rdoLeastSquare.Name = "rdoLeastSquare"
        Me.rdoLeastSquare.RefreshWindow = Nothing
        Me.rdoLeastSquare.Size = New System.Drawing.Size(152, 20)
        Me.rdoLeastSquare.TabIndex = 8
        Me.rdoLeastSquare.Text = "最小二乗法"
        Me.rdoLeastSquare.TextIdent = "rdoLeastSquare"
        Me.rdoLeastSquare.TransparentBackground = True
        Me.rdoLeastSquare.UnitNo = -1
        Me.rdoLeastSquare.Value = 0
        '
        'grpPosSetM
        '
        Me.grpPosSetM.Controls.Add(Me.valPointNumM)
        Me.grpPosSetM.Controls.Add(Me.lblPointNumM)
        Me.grpPosSetM.Controls.Add(Me.lblStdYM)
        Me.grpPosSetM.Controls.Add(Me.lblStdXM)
        Me.grpPosSetM.Controls.Add(Me.lblMeasYM)
        Me.grpPosSetM.Controls.Add(Me.lblMeasXM)
        Me.grpPosSetM.Controls.Add(Me.calcMeasYM)
        Me.grpPosSetM.Controls.Add(Me.calcMeasXM)
        Me.grpPosSetM.Controls.Add(Me.lblMeasPosM)
        Me.grpPosSetM.Controls.Add(Me.calcStandYM)
        Me.grpPosSetM.Controls.Add(Me.calcStandXM)
        Me.grpPosSetM.Controls.Add(Me.lblStanddPosM)
        Me.grpPosSetM.Controls.Add(Me.lblNoM)
        Me.grpPosSetM.Controls.Add(Me.lstPositionM)
        Me.grpPosSetM.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPosSetM.FrameWidth = 2
        Me.grpPosSetM.Location = New System.Drawing.Point(13, 83)
        Me.grpPosSetM.Name = "grpPosSetM"
        Me.grpPosSetM.Size = New System.Drawing.Size(984, 280)
        Me.grpPosSetM.TextIdent = "PosSet"
        Me.grpPosSetM.TitleColor = System.Drawing.Color.Black
        Me.grpPosSetM.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpPosSetM.TitleText = "位置設定"
        Me.grpPosSetM.TransparentBackground = False
        '
        'valPointNumM
        '
        Me.valPointNumM.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TOKEI
        Me.valPointNumM.DataIdent = "pointNumMulti"
        Me.valPointNumM.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.valPointNumM.DecimalDigits = 0
        Me.valPointNumM.Interval = 100
        Me.valPointNumM.Location = New System.Drawing.Point(146, 23)
        Me.valPointNumM.MaxValue = 8.0R
        Me.valPointNumM.MinValue = 2.0R
        Me.valPointNumM.Name = "valPointNumM"
        Me.valPointNumM.PushChange = 1.0R
        Me.valPointNumM.PushMargin = 500
        Me.valPointNumM.RefreshWindow = Nothing
        Me.valPointNumM.Size = New System.Drawing.Size(141, 25)
        Me.valPointNumM.StopChangeEvent = True
        Me.valPointNumM.TabIndex = 58
        Me.valPointNumM.TextIdent = ""
        Me.valPointNumM.TransparentBackground = True
        Me.valPointNumM.UnitNo = -1
        Me.valPointNumM.Value = 4.0R
        '
        'lblPointNumM
        '
        Me.lblPointNumM.DataIdent = ""
        Me.lblPointNumM.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblPointNumM.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblPointNumM.Location = New System.Drawing.Point(13, 28)
        Me.lblPointNumM.Name = "lblPointNumM"
        Me.lblPointNumM.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPointNumM.RefreshWindow = Nothing
        Me.lblPointNumM.Size = New System.Drawing.Size(127, 20)
        Me.lblPointNumM.StopChangeEvent = True
        Me.lblPointNumM.TabIndex = 43
        Me.lblPointNumM.Text = "点数："
        Me.lblPointNumM.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPointNumM.TextIdent = "lblPointNum"
        Me.lblPointNumM.TransparentBackground = True
        Me.lblPointNumM.UnitNo = -1
        '
        'lblStdYM
        '
        Me.lblStdYM.DataIdent = ""
        Me.lblStdYM.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblStdYM.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStdYM.Location = New System.Drawing.Point(105, 249)
        Me.lblStdYM.Name = "lblStdYM"
        Me.lblStdYM.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStdYM.RefreshWindow = Nothing
        Me.lblStdYM.Size = New System.Drawing.Size(47, 20)
        Me.lblStdYM.StopChangeEvent = True
        Me.lblStdYM.TabIndex = 42
        Me.lblStdYM.Text = "Y :"
        Me.lblStdYM.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStdYM.TextIdent = "PosY"
        Me.lblStdYM.TransparentBackground = True
        Me.lblStdYM.UnitNo = -1
        '
        'lblStdXM
        '
        Me.lblStdXM.DataIdent = ""
        Me.lblStdXM.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblStdXM.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStdXM.Location = New System.Drawing.Point(105, 222)
        Me.lblStdXM.Name = "lblStdXM"
        Me.lblStdXM.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStdXM.RefreshWindow = Nothing
        Me.lblStdXM.Size = New System.Drawing.Size(47, 20)
        Me.lblStdXM.StopChangeEvent = True
        Me.lblStdXM.TabIndex = 41
        Me.lblStdXM.Text = "X :"
        Me.lblStdXM.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStdXM.TextIdent = "PosX"
        Me.lblStdXM.TransparentBackground = True
        Me.lblStdXM.UnitNo = -1
        '
        'lblMeasYM
        '
        Me.lblMeasYM.DataIdent = ""
        Me.lblMeasYM.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblMeasYM.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasYM.Location = New System.Drawing.Point(405, 250)
        Me.lblMeasYM.Name = "lblMeasYM"
        Me.lblMeasYM.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasYM.RefreshWindow = Nothing
        Me.lblMeasYM.Size = New System.Drawing.Size(47, 20)
        Me.lblMeasYM.StopChangeEvent = True
        Me.lblMeasYM.TabIndex = 40
        Me.lblMeasYM.Text = "Y :"
        Me.lblMeasYM.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasYM.TextIdent = "PosY"
        Me.lblMeasYM.TransparentBackground = True
        Me.lblMeasYM.UnitNo = -1
        '
        'lblMeasXM
        '
        Me.lblMeasXM.DataIdent = ""
        Me.lblMeasXM.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblMeasXM.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasXM.Location = New System.Drawing.Point(405, 223)
        Me.lblMeasXM.Name = "lblMeasXM"
        Me.lblMeasXM.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasXM.RefreshWindow = Nothing
        Me.lblMeasXM.Size = New System.Drawing.Size(47, 20)
        Me.lblMeasXM.StopChangeEvent = True
        Me.lblMeasXM.TabIndex = 39
        Me.lblMeasXM.Text = "X :"
        Me.lblMeasXM.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasXM.TextIdent = "PosX"
        Me.lblMeasXM.TransparentBackground = True
        Me.lblMeasXM.UnitNo = -1
        '
        'calcMeasYM
        '
        Me.calcMeasYM.CalculateStr = ""
        Me.calcMeasYM.DataIdent = "expMeasY0"
        Me.calcMeasYM.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.calcMeasYM.Location = New System.Drawing.Point(458, 247)
        Me.calcMeasYM.MaxLength = 256
        Me.calcMeasYM.Name = "calcMeasYM"
        Me.calcMeasYM.RefreshWindow = Nothing
        Me.calcMeasYM.Size = New System.Drawing.Size(179, 20)
        Me.calcMeasYM.StopChangeEvent = True
        Me.calcMeasYM.TabIndex = 38
        Me.calcMeasYM.Text = "CalculationBox3"
        Me.calcMeasYM.TextIdent = ""
        Me.calcMeasYM.TransparentBackground = True
        Me.calcMeasYM.UnitNo = -1
        '
        'calcMeasXM
        '
        Me.calcMeasXM.CalculateStr = ""
        Me.calcMeasXM.DataIdent = "expMeasX0"
        Me.calcMeasXM.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.calcMeasXM.Location = New System.Drawing.Point(458, 220)
        Me.calcMeasXM.MaxLength = 256
        Me.calcMeasXM.Name = "calcMeasXM"
        Me.calcMeasXM.RefreshWindow = Nothing
        Me.calcMeasXM.Size = New System.Drawing.Size(179, 20)
        Me.calcMeasXM.StopChangeEvent = True
        Me.calcMeasXM.TabIndex = 37
        Me.calcMeasXM.Text = "CalculationBox4"
        Me.calcMeasXM.TextIdent = ""
        Me.calcMeasXM.TransparentBackground = True
        Me.calcMeasXM.UnitNo = -1
        '
        'lblMeasPosM
        '
        Me.lblMeasPosM.DataIdent = ""
        Me.lblMeasPosM.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblMeasPosM.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasPosM.Location = New System.Drawing.Point(395, 203)
        Me.lblMeasPosM.Name = "lblMeasPosM"
        Me.lblMeasPosM.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasPosM.RefreshWindow = Nothing
        Me.lblMeasPosM.Size = New System.Drawing.Size(138, 20)
        Me.lblMeasPosM.StopChangeEvent = True
        Me.lblMeasPosM.TabIndex = 36
        Me.lblMeasPosM.Text = "計測位置"
        Me.lblMeasPosM.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasPosM.TextIdent = "MeasPos"
        Me.lblMeasPosM.TransparentBackground = True
        Me.lblMeasPosM.UnitNo = -1
        '
        'calcStandYM
        '
        Me.calcStandYM.CalculateStr = ""
        Me.calcStandYM.DataIdent = "expStdY0"
        Me.calcStandYM.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.calcStandYM.Location = New System.Drawing.Point(156, 247)
        Me.calcStandYM.MaxLength = 256
        Me.calcStandYM.Name = "calcStandYM"
        Me.calcStandYM.RefreshWindow = Nothing
        Me.calcStandYM.Size = New System.Drawing.Size(178, 20)
        Me.calcStandYM.StopChangeEvent = True
        Me.calcStandYM.TabIndex = 35
        Me.calcStandYM.Text = "CalculationBox2"
        Me.calcStandYM.TextIdent = ""
        Me.calcStandYM.TransparentBackground = True
        Me.calcStandYM.UnitNo = -1
        '
        'calcStandXM
        '
        Me.calcStandXM.CalculateStr = ""
        Me.calcStandXM.DataIdent = "expStdX0"
        Me.calcStandXM.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.calcStandXM.Location = New System.Drawing.Point(156, 220)
        Me.calcStandXM.MaxLength = 256
        Me.calcStandXM.Name = "calcStandXM"
        Me.calcStandXM.RefreshWindow = Nothing
        Me.calcStandXM.Size = New System.Drawing.Size(178, 20)
        Me.calcStandXM.StopChangeEvent = True
        Me.calcStandXM.TabIndex = 34
        Me.calcStandXM.Text = "CalculationBox1"
        Me.calcStandXM.TextIdent = ""
        Me.calcStandXM.TransparentBackground = True
        Me.calcStandXM.UnitNo = -1
        '
        'lblStanddPosM
        '
        Me.lblStanddPosM.DataIdent = ""
        Me.lblStanddPosM.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblStanddPosM.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStanddPosM.Location = New System.Drawing.Point(91, 203)
        Me.lblStanddPosM.Name = "lblStanddPosM"
        Me.lblStanddPosM.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStanddPosM.RefreshWindow = Nothing
        Me.lblStanddPosM.Size = New System.Drawing.Size(142, 20)
        Me.lblStanddPosM.StopChangeEvent = True
        Me.lblStanddPosM.TabIndex = 33
        Me.lblStanddPosM.Text = "基準位置"
        Me.lblStanddPosM.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStanddPosM.TextIdent = "StdPos"
        Me.lblStanddPosM.TransparentBackground = True
        Me.lblStanddPosM.UnitNo = -1
        '
        'lblNoM
        '
        Me.lblNoM.DataIdent = ""
        Me.lblNoM.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblNoM.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblNoM.Location = New System.Drawing.Point(29, 203)
        Me.lblNoM.Name = "lblNoM"
        Me.lblNoM.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblNoM.RefreshWindow = Nothing
        Me.lblNoM.Size = New System.Drawing.Size(42, 20)
        Me.lblNoM.StopChangeEvent = True
        Me.lblNoM.TabIndex = 29
        Me.lblNoM.Text = "No.0"
        Me.lblNoM.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblNoM.TextIdent = "No"
        Me.lblNoM.TransparentBackground = True
        Me.lblNoM.UnitNo = -1
        '
        'lstPositionM
        '
        Me.lstPositionM.Columns.Add(Me.ColumnHeader1)
        Me.lstPositionM.Columns.Add(Me.ColumnHeader2)
        Me.lstPositionM.Columns.Add(Me.ColumnHeader3)
        Me.lstPositionM.Columns.Add(Me.ColumnHeader4)
        Me.lstPositionM.Columns.Add(Me.ColumnHeader5)
        Me.lstPositionM.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lstPositionM.FullRowSelect = True
        Me.lstPositionM.Location = New System.Drawing.Point(13, 57)
        Me.lstPositionM.Name = "lstPositionM"
        Me.lstPositionM.Size = New System.Drawing.Size(957, 140)
        Me.lstPositionM.TabIndex = 28
        Me.lstPositionM.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "No."
        Me.ColumnHeader1.Width = 101
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "基準位置X"
        Me.ColumnHeader2.Width = 213
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "基準位置Y"
        Me.ColumnHeader3.Width = 213
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "計測位置X"
        Me.ColumnHeader4.Width = 213
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "計測位置Y"
        Me.ColumnHeader5.Width = 213
        '
        'grpAngleSet
        '
        Me.grpAngleSet.Controls.Add(Me.lblAngleMeth)
        Me.grpAngleSet.Controls.Add(Me.grpAngleMeth)
        Me.grpAngleSet.Controls.Add(Me.cmbAnglePoint0)
        Me.grpAngleSet.Controls.Add(Me.lblAngle1)
    End Sub

End Class
