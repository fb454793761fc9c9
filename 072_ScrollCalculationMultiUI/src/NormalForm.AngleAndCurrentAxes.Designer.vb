Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Me.grpAngleSet.Controls.Add(Me.lblAngle0)
        Me.grpAngleSet.Controls.Add(Me.calcAnglePoint1)
        Me.grpAngleSet.Controls.Add(Me.cmbAnglePoint1)
        Me.grpAngleSet.Controls.Add(Me.calcAnglePoint0)
        Me.grpAngleSet.Controls.Add(Me.rdbAxisAngleY)
        Me.grpAngleSet.Controls.Add(Me.rdbAxisAngleX)
        Me.grpAngleSet.Controls.Add(Me.lblAxisAngle)
        Me.grpAngleSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpAngleSet.FrameWidth = 2
        Me.grpAngleSet.Location = New System.Drawing.Point(475, 369)
        Me.grpAngleSet.Name = "grpAngleSet"
        Me.grpAngleSet.Size = New System.Drawing.Size(456, 135)
        Me.grpAngleSet.TextIdent = "AngleSet"
        Me.grpAngleSet.TitleColor = System.Drawing.Color.Black
        Me.grpAngleSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAngleSet.TitleText = "角度設定"
        Me.grpAngleSet.TransparentBackground = False
        '
        'lblAngleMeth
        '
        Me.lblAngleMeth.DataIdent = ""
        Me.lblAngleMeth.DataType = FZ_CustomControl.DATATYPE.TYPE_INT
        Me.lblAngleMeth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAngleMeth.Location = New System.Drawing.Point(15, 48)
        Me.lblAngleMeth.Name = "lblAngleMeth"
        Me.lblAngleMeth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngleMeth.RefreshWindow = Nothing
        Me.lblAngleMeth.Size = New System.Drawing.Size(85, 20)
        Me.lblAngleMeth.StopChangeEvent = True
        Me.lblAngleMeth.TabIndex = 36
        Me.lblAngleMeth.Text = "指定方法："
        Me.lblAngleMeth.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAngleMeth.TextIdent = "AngleMethod"
        Me.lblAngleMeth.TransparentBackground = True
        Me.lblAngleMeth.UnitNo = -1
        '
        'grpAngleMeth
        '
        Me.grpAngleMeth.Controls.Add(Me.rdb2Point)
        Me.grpAngleMeth.Controls.Add(Me.rdbCalc)
        Me.grpAngleMeth.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpAngleMeth.FrameWidth = 0
        Me.grpAngleMeth.Location = New System.Drawing.Point(109, 45)
        Me.grpAngleMeth.Name = "grpAngleMeth"
        Me.grpAngleMeth.Size = New System.Drawing.Size(280, 23)
        Me.grpAngleMeth.TextIdent = ""
        Me.grpAngleMeth.TitleColor = System.Drawing.Color.Black
        Me.grpAngleMeth.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAngleMeth.TitleText = ""
        Me.grpAngleMeth.TransparentBackground = False
        '
        'rdb2Point
        '
        Me.rdb2Point.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdb2Point.Checked = True
        Me.rdb2Point.DataIdent = "angleMethod"
        Me.rdb2Point.DataType = FZ_CustomControl.DATATYPE.TYPE_NUM
        Me.rdb2Point.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdb2Point.Location = New System.Drawing.Point(8, 3)
        Me.rdb2Point.Name = "rdb2Point"
        Me.rdb2Point.RefreshWindow = Nothing
        Me.rdb2Point.Size = New System.Drawing.Size(120, 20)
        Me.rdb2Point.TabIndex = 37
        Me.rdb2Point.TabStop = False
        Me.rdb2Point.Text = "2点指定"
        Me.rdb2Point.TextIdent = "2Point"
        Me.rdb2Point.TransparentBackground = True
        Me.rdb2Point.UnitNo = -1
        Me.rdb2Point.Value = 0
        '
        'rdbCalc
        '
        Me.rdbCalc.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdbCalc.DataIdent = "angleMethod"
        Me.rdbCalc.DataType = FZ_CustomControl.DATATYPE.TYPE_NUM
        Me.rdbCalc.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdbCalc.Location = New System.Drawing.Point(150, 3)
        Me.rdbCalc.Name = "rdbCalc"
        Me.rdbCalc.RefreshWindow = Nothing
        Me.rdbCalc.Size = New System.Drawing.Size(140, 20)
        Me.rdbCalc.TabIndex = 38
        Me.rdbCalc.TabStop = False
        Me.rdbCalc.Text = "演算指定"
        Me.rdbCalc.TextIdent = "Calc"
        Me.rdbCalc.TransparentBackground = True
        Me.rdbCalc.UnitNo = -1
        Me.rdbCalc.Value = 1
        '
        'cmbAnglePoint0
        '
        Me.cmbAnglePoint0.DataIdent = "anglePoint0"
        Me.cmbAnglePoint0.DataType = FZ_CustomControl.DATATYPE.TYPE_STR
        Me.cmbAnglePoint0.Items.Add("No.0")
        Me.cmbAnglePoint0.Items.Add("No.1")
        Me.cmbAnglePoint0.Items.Add("No.2")
        Me.cmbAnglePoint0.Items.Add("No.3")
        Me.cmbAnglePoint0.Items.Add("No.4")
        Me.cmbAnglePoint0.Location = New System.Drawing.Point(117, 74)
        Me.cmbAnglePoint0.Name = "cmbAnglePoint0"
        Me.cmbAnglePoint0.RefreshWindow = Nothing
        Me.cmbAnglePoint0.Size = New System.Drawing.Size(176, 23)
        Me.cmbAnglePoint0.TabIndex = 34
        Me.cmbAnglePoint0.UnitNo = -1
        '
        'lblAngle1
        '
        Me.lblAngle1.DataIdent = ""
        Me.lblAngle1.DataType = FZ_CustomControl.DATATYPE.TYPE_INT
        Me.lblAngle1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAngle1.Location = New System.Drawing.Point(15, 104)
        Me.lblAngle1.Name = "lblAngle1"
        Me.lblAngle1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngle1.RefreshWindow = Nothing
        Me.lblAngle1.Size = New System.Drawing.Size(98, 20)
        Me.lblAngle1.StopChangeEvent = True
        Me.lblAngle1.TabIndex = 46
        Me.lblAngle1.Text = "点1 :"
        Me.lblAngle1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAngle1.TextIdent = ""
        Me.lblAngle1.TransparentBackground = True
        Me.lblAngle1.UnitNo = -1
        '
        'lblAngle0
        '
        Me.lblAngle0.DataIdent = ""
        Me.lblAngle0.DataType = FZ_CustomControl.DATATYPE.TYPE_INT
        Me.lblAngle0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAngle0.Location = New System.Drawing.Point(15, 77)
        Me.lblAngle0.Name = "lblAngle0"
        Me.lblAngle0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngle0.RefreshWindow = Nothing
        Me.lblAngle0.Size = New System.Drawing.Size(98, 20)
        Me.lblAngle0.StopChangeEvent = True
        Me.lblAngle0.TabIndex = 45
        Me.lblAngle0.Text = "点0 :"
        Me.lblAngle0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAngle0.TextIdent = ""
        Me.lblAngle0.TransparentBackground = True
        Me.lblAngle0.UnitNo = -1
        '
        'calcAnglePoint1
        '
        Me.calcAnglePoint1.CalculateStr = ""
        Me.calcAnglePoint1.DataIdent = "expSideMeasAngle"
        Me.calcAnglePoint1.DataType = FZ_CustomControl.DATATYPE.TYPE_NUM
        Me.calcAnglePoint1.Location = New System.Drawing.Point(117, 102)
        Me.calcAnglePoint1.MaxLength = 256
        Me.calcAnglePoint1.Name = "calcAnglePoint1"
        Me.calcAnglePoint1.RefreshWindow = Nothing
        Me.calcAnglePoint1.Size = New System.Drawing.Size(176, 20)
        Me.calcAnglePoint1.StopChangeEvent = True
        Me.calcAnglePoint1.TabIndex = 44
        Me.calcAnglePoint1.Text = "CalculationBox2"
        Me.calcAnglePoint1.TextIdent = ""
        Me.calcAnglePoint1.TransparentBackground = True
        Me.calcAnglePoint1.UnitNo = -1
        Me.calcAnglePoint1.Visible = False
        '
        'cmbAnglePoint1
        '
        Me.cmbAnglePoint1.DataIdent = "anglePoint1"
        Me.cmbAnglePoint1.DataType = FZ_CustomControl.DATATYPE.TYPE_STR
        Me.cmbAnglePoint1.Items.Add("No.0")
        Me.cmbAnglePoint1.Items.Add("No.1")
        Me.cmbAnglePoint1.Items.Add("No.2")
        Me.cmbAnglePoint1.Items.Add("No.3")
        Me.cmbAnglePoint1.Items.Add("No.4")
        Me.cmbAnglePoint1.Location = New System.Drawing.Point(117, 101)
        Me.cmbAnglePoint1.Name = "cmbAnglePoint1"
        Me.cmbAnglePoint1.RefreshWindow = Nothing
        Me.cmbAnglePoint1.Size = New System.Drawing.Size(176, 23)
        Me.cmbAnglePoint1.TabIndex = 33
        Me.cmbAnglePoint1.UnitNo = -1
        '
        'calcAnglePoint0
        '
        Me.calcAnglePoint0.CalculateStr = ""
        Me.calcAnglePoint0.DataIdent = "expSideStdAngle"
        Me.calcAnglePoint0.DataType = FZ_CustomControl.DATATYPE.TYPE_NUM
        Me.calcAnglePoint0.Location = New System.Drawing.Point(117, 74)
        Me.calcAnglePoint0.MaxLength = 256
        Me.calcAnglePoint0.Name = "calcAnglePoint0"
        Me.calcAnglePoint0.RefreshWindow = Nothing
        Me.calcAnglePoint0.Size = New System.Drawing.Size(176, 20)
        Me.calcAnglePoint0.StopChangeEvent = True
        Me.calcAnglePoint0.TabIndex = 43
        Me.calcAnglePoint0.Text = "CalculationBox1"
        Me.calcAnglePoint0.TextIdent = ""
        Me.calcAnglePoint0.TransparentBackground = True
        Me.calcAnglePoint0.UnitNo = -1
        Me.calcAnglePoint0.Visible = False
        '
        'rdbAxisAngleY
        '
        Me.rdbAxisAngleY.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdbAxisAngleY.DataIdent = "angleAxis"
        Me.rdbAxisAngleY.DataType = FZ_CustomControl.DATATYPE.TYPE_NUM
        Me.rdbAxisAngleY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdbAxisAngleY.Location = New System.Drawing.Point(260, 20)
        Me.rdbAxisAngleY.Name = "rdbAxisAngleY"
        Me.rdbAxisAngleY.RefreshWindow = Nothing
        Me.rdbAxisAngleY.Size = New System.Drawing.Size(111, 21)
        Me.rdbAxisAngleY.TabIndex = 35
        Me.rdbAxisAngleY.TabStop = False
        Me.rdbAxisAngleY.Text = "Y軸"
        Me.rdbAxisAngleY.TextIdent = "AxisY"
        Me.rdbAxisAngleY.TransparentBackground = True
        Me.rdbAxisAngleY.UnitNo = -1
        Me.rdbAxisAngleY.Value = 1
        '
        'rdbAxisAngleX
        '
        Me.rdbAxisAngleX.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdbAxisAngleX.Checked = True
        Me.rdbAxisAngleX.DataIdent = "angleAxis"
        Me.rdbAxisAngleX.DataType = FZ_CustomControl.DATATYPE.TYPE_NUM
        Me.rdbAxisAngleX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdbAxisAngleX.Location = New System.Drawing.Point(117, 20)
        Me.rdbAxisAngleX.Name = "rdbAxisAngleX"
        Me.rdbAxisAngleX.RefreshWindow = Nothing
        Me.rdbAxisAngleX.Size = New System.Drawing.Size(88, 21)
        Me.rdbAxisAngleX.TabIndex = 34
        Me.rdbAxisAngleX.TabStop = False
        Me.rdbAxisAngleX.Text = "X軸"
        Me.rdbAxisAngleX.TextIdent = "AxisX"
        Me.rdbAxisAngleX.TransparentBackground = True
        Me.rdbAxisAngleX.UnitNo = -1
        Me.rdbAxisAngleX.Value = 0
        '
        'lblAxisAngle
        '
        Me.lblAxisAngle.DataIdent = ""
        Me.lblAxisAngle.DataType = FZ_CustomControl.DATATYPE.TYPE_INT
        Me.lblAxisAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisAngle.Location = New System.Drawing.Point(15, 22)
        Me.lblAxisAngle.Name = "lblAxisAngle"
        Me.lblAxisAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisAngle.RefreshWindow = Nothing
        Me.lblAxisAngle.Size = New System.Drawing.Size(100, 20)
        Me.lblAxisAngle.StopChangeEvent = True
        Me.lblAxisAngle.TabIndex = 33
        Me.lblAxisAngle.Text = "計測軸 :"
        Me.lblAxisAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisAngle.TextIdent = "Axis"
        Me.lblAxisAngle.TransparentBackground = True
        Me.lblAxisAngle.UnitNo = -1
        '
        'grpMeasType
        '
        Me.grpMeasType.Controls.Add(Me.rdbEdge)
        Me.grpMeasType.Controls.Add(Me.rdbPosAlign)
        Me.grpMeasType.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMeasType.FrameWidth = 2
        Me.grpMeasType.Location = New System.Drawing.Point(13, 15)
        Me.grpMeasType.Name = "grpMeasType"
        Me.grpMeasType.Size = New System.Drawing.Size(341, 62)
        Me.grpMeasType.TextIdent = "MeasType"
        Me.grpMeasType.TitleColor = System.Drawing.Color.Black
        Me.grpMeasType.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpMeasType.TitleText = "計測方法"
        Me.grpMeasType.TransparentBackground = False
        '
        'rdbEdge
        '
        Me.rdbEdge.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdbEdge.Checked = True
        Me.rdbEdge.DataIdent = "measureType"
        Me.rdbEdge.DataType = FZ_CustomControl.DATATYPE.TYPE_NUM
        Me.rdbEdge.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdbEdge.Location = New System.Drawing.Point(205, 27)
        Me.rdbEdge.Name = "rdbEdge"
        Me.rdbEdge.RefreshWindow = Nothing
        Me.rdbEdge.Size = New System.Drawing.Size(111, 21)
        Me.rdbEdge.TabIndex = 7
        Me.rdbEdge.Text = "辺計測"
        Me.rdbEdge.TextIdent = "Edge"
        Me.rdbEdge.TransparentBackground = True
        Me.rdbEdge.UnitNo = -1
        Me.rdbEdge.Value = 0
        '
        'rdbPosAlign
        '
        Me.rdbPosAlign.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdbPosAlign.DataIdent = "measureType"
        Me.rdbPosAlign.DataType = FZ_CustomControl.DATATYPE.TYPE_NUM
        Me.rdbPosAlign.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdbPosAlign.Location = New System.Drawing.Point(29, 27)
        Me.rdbPosAlign.Name = "rdbPosAlign"
        Me.rdbPosAlign.RefreshWindow = Nothing
        Me.rdbPosAlign.Size = New System.Drawing.Size(170, 21)
        Me.rdbPosAlign.TabIndex = 6
        Me.rdbPosAlign.TabStop = False
        Me.rdbPosAlign.Text = "対応点アライメント"
        Me.rdbPosAlign.TextIdent = "PointAlign"
        Me.rdbPosAlign.TransparentBackground = True
        Me.rdbPosAlign.UnitNo = -1
        Me.rdbPosAlign.Value = 1
        '
        'grpCurrentSettingXY
        '
        Me.grpCurrentSettingXY.Controls.Add(Me.LabelEx23)
        Me.grpCurrentSettingXY.Controls.Add(Me.LabelEx27)
        Me.grpCurrentSettingXY.Controls.Add(Me.calCurrentAxisY2)
        Me.grpCurrentSettingXY.Controls.Add(Me.calCurrentAxisX2)
        Me.grpCurrentSettingXY.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCurrentSettingXY.FrameWidth = 2
        Me.grpCurrentSettingXY.Location = New System.Drawing.Point(13, 510)
        Me.grpCurrentSettingXY.Name = "grpCurrentSettingXY"
        Me.grpCurrentSettingXY.Size = New System.Drawing.Size(341, 93)
        Me.grpCurrentSettingXY.TextIdent = "grpCurrentSetting"
        Me.grpCurrentSettingXY.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCurrentSettingXY.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCurrentSettingXY.TitleText = "現在の軸位置"
        Me.grpCurrentSettingXY.TransparentBackground = False
        Me.grpCurrentSettingXY.Visible = False
        '
        'LabelEx23
        '
        Me.LabelEx23.DataIdent = ""
        Me.LabelEx23.DataType = FZ_CustomControl.DATATYPE.TYPE_INT
        Me.LabelEx23.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx23.Location = New System.Drawing.Point(13, 60)
        Me.LabelEx23.Name = "LabelEx23"
        Me.LabelEx23.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx23.RefreshWindow = Nothing
        Me.LabelEx23.Size = New System.Drawing.Size(100, 20)
        Me.LabelEx23.StopChangeEvent = True
        Me.LabelEx23.TabIndex = 26
        Me.LabelEx23.Text = "Y軸 :"
        Me.LabelEx23.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx23.TextIdent = "lblAxisY"
        Me.LabelEx23.TransparentBackground = True
        Me.LabelEx23.UnitNo = -1
        '
        'LabelEx27
        '
        Me.LabelEx27.DataIdent = ""
        Me.LabelEx27.DataType = FZ_CustomControl.DATATYPE.TYPE_INT
        Me.LabelEx27.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx27.Location = New System.Drawing.Point(13, LOCATION_X)
        Me.LabelEx27.Name = "LabelEx27"
        Me.LabelEx27.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx27.RefreshWindow = Nothing
        Me.LabelEx27.Size = New System.Drawing.Size(100, 20)
        Me.LabelEx27.StopChangeEvent = True
        Me.LabelEx27.TabIndex = 25
        Me.LabelEx27.Text = "X軸 :"
        Me.LabelEx27.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx27.TextIdent = "lblAxisX"
        Me.LabelEx27.TransparentBackground = True
        Me.LabelEx27.UnitNo = -1
        '
        'calCurrentAxisY2
        '
        Me.calCurrentAxisY2.CalculateStr = ""
        Me.calCurrentAxisY2.DataIdent = "currentPosY"
        Me.calCurrentAxisY2.DataType = FZ_CustomControl.DATATYPE.TYPE_NUM
        Me.calCurrentAxisY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calCurrentAxisY2.Location = New System.Drawing.Point(155, 55)
        Me.calCurrentAxisY2.MaxLength = 256
        Me.calCurrentAxisY2.Name = "calCurrentAxisY2"
        Me.calCurrentAxisY2.RefreshWindow = Nothing
        Me.calCurrentAxisY2.Size = New System.Drawing.Size(174, 20)
        Me.calCurrentAxisY2.StopChangeEvent = True
        Me.calCurrentAxisY2.TabIndex = 23
        Me.calCurrentAxisY2.TextIdent = ""
        Me.calCurrentAxisY2.TransparentBackground = False
        Me.calCurrentAxisY2.UnitNo = -1
        '
        'calCurrentAxisX2
        '
        Me.calCurrentAxisX2.CalculateStr = ""
        Me.calCurrentAxisX2.DataIdent = "currentPosX"
        Me.calCurrentAxisX2.DataType = FZ_CustomControl.DATATYPE.TYPE_NUM
        Me.calCurrentAxisX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calCurrentAxisX2.Location = New System.Drawing.Point(155, 25)
        Me.calCurrentAxisX2.MaxLength = 256
        Me.calCurrentAxisX2.Name = "calCurrentAxisX2"
        Me.calCurrentAxisX2.RefreshWindow = Nothing
        Me.calCurrentAxisX2.Size = New System.Drawing.Size(174, 20)
        Me.calCurrentAxisX2.StopChangeEvent = True
        Me.calCurrentAxisX2.TabIndex = 22
        Me.calCurrentAxisX2.TextIdent = ""
        Me.calCurrentAxisX2.TransparentBackground = False
        Me.calCurrentAxisX2.UnitNo = -1
        '
        'grpCurrentSettingXYT
        '
        Me.grpCurrentSettingXYT.Controls.Add(Me.LabelEx31)
        Me.grpCurrentSettingXYT.Controls.Add(Me.LabelEx35)
        Me.grpCurrentSettingXYT.Controls.Add(Me.LabelEx39)
        Me.grpCurrentSettingXYT.Controls.Add(Me.calCurrentAxisTheta)
        Me.grpCurrentSettingXYT.Controls.Add(Me.calCurrentAxisY1)
        Me.grpCurrentSettingXYT.Controls.Add(Me.calCurrentAxisX1)
        Me.grpCurrentSettingXYT.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCurrentSettingXYT.FrameWidth = 2
        Me.grpCurrentSettingXYT.Location = New System.Drawing.Point(13, 510)
        Me.grpCurrentSettingXYT.Name = "grpCurrentSettingXYT"
        Me.grpCurrentSettingXYT.Size = New System.Drawing.Size(341, 120)
        Me.grpCurrentSettingXYT.TextIdent = "grpCurrentSetting"
        Me.grpCurrentSettingXYT.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCurrentSettingXYT.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCurrentSettingXYT.TitleText = "現在の軸位置"
        Me.grpCurrentSettingXYT.TransparentBackground = False
        Me.grpCurrentSettingXYT.Visible = False
        '
        'LabelEx31
        '
        Me.LabelEx31.DataIdent = ""
        Me.LabelEx31.DataType = FZ_CustomControl.DATATYPE.TYPE_INT
        Me.LabelEx31.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx31.Location = New System.Drawing.Point(13, 90)
        Me.LabelEx31.Name = "LabelEx31"
        Me.LabelEx31.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx31.RefreshWindow = Nothing
        Me.LabelEx31.Size = New System.Drawing.Size(100, 20)
        Me.LabelEx31.StopChangeEvent = True
        Me.LabelEx31.TabIndex = 27
        Me.LabelEx31.Text = "θ軸 :"
        Me.LabelEx31.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx31.TextIdent = "lblAxisT"
        Me.LabelEx31.TransparentBackground = True
        Me.LabelEx31.UnitNo = -1
        '
        'LabelEx35
        '
        Me.LabelEx35.DataIdent = ""
        Me.LabelEx35.DataType = FZ_CustomControl.DATATYPE.TYPE_INT
        Me.LabelEx35.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx35.Location = New System.Drawing.Point(13, 60)
        Me.LabelEx35.Name = "LabelEx35"
        Me.LabelEx35.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx35.RefreshWindow = Nothing
        Me.LabelEx35.Size = New System.Drawing.Size(100, 20)
        Me.LabelEx35.StopChangeEvent = True
        Me.LabelEx35.TabIndex = 26
        Me.LabelEx35.Text = "Y軸 :"
        Me.LabelEx35.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx35.TextIdent = "lblAxisY"
        Me.LabelEx35.TransparentBackground = True
        Me.LabelEx35.UnitNo = -1
        '
        'LabelEx39
        '
        Me.LabelEx39.DataIdent = ""
        Me.LabelEx39.DataType = FZ_CustomControl.DATATYPE.TYPE_INT
        Me.LabelEx39.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx39.Location = New System.Drawing.Point(13, LOCATION_X)
        Me.LabelEx39.Name = "LabelEx39"
        Me.LabelEx39.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx39.RefreshWindow = Nothing
        Me.LabelEx39.Size = New System.Drawing.Size(100, 20)
        Me.LabelEx39.StopChangeEvent = True
        Me.LabelEx39.TabIndex = 25
        Me.LabelEx39.Text = "X軸 :"
        Me.LabelEx39.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx39.TextIdent = "lblAxisX"
        Me.LabelEx39.TransparentBackground = True
        Me.LabelEx39.UnitNo = -1
        '
        'calCurrentAxisTheta
        '
        Me.calCurrentAxisTheta.CalculateStr = ""
        Me.calCurrentAxisTheta.DataIdent = "currentPosTheta"
        Me.calCurrentAxisTheta.DataType = FZ_CustomControl.DATATYPE.TYPE_NUM
        Me.calCurrentAxisTheta.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calCurrentAxisTheta.Location = New System.Drawing.Point(155, 85)
        Me.calCurrentAxisTheta.MaxLength = 256
        Me.calCurrentAxisTheta.Name = "calCurrentAxisTheta"
        Me.calCurrentAxisTheta.RefreshWindow = Nothing
        Me.calCurrentAxisTheta.Size = New System.Drawing.Size(174, 20)
        Me.calCurrentAxisTheta.StopChangeEvent = True
        Me.calCurrentAxisTheta.TabIndex = 24
        Me.calCurrentAxisTheta.TextIdent = ""
        Me.calCurrentAxisTheta.TransparentBackground = False
        Me.calCurrentAxisTheta.UnitNo = -1
        '
        'calCurrentAxisY1
        '
        Me.calCurrentAxisY1.CalculateStr = ""
        Me.calCurrentAxisY1.DataIdent = "currentPosY"
        Me.calCurrentAxisY1.DataType = FZ_CustomControl.DATATYPE.TYPE_NUM
        Me.calCurrentAxisY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calCurrentAxisY1.Location = New System.Drawing.Point(155, 55)
        Me.calCurrentAxisY1.MaxLength = 256
        Me.calCurrentAxisY1.Name = "calCurrentAxisY1"
        Me.calCurrentAxisY1.RefreshWindow = Nothing
        Me.calCurrentAxisY1.Size = New System.Drawing.Size(174, 20)
        Me.calCurrentAxisY1.StopChangeEvent = True
        Me.calCurrentAxisY1.TabIndex = 23
        Me.calCurrentAxisY1.TextIdent = ""
        Me.calCurrentAxisY1.TransparentBackground = False
        Me.calCurrentAxisY1.UnitNo = -1
        '
        'calCurrentAxisX1
        '
        Me.calCurrentAxisX1.CalculateStr = ""
        Me.calCurrentAxisX1.DataIdent = "currentPosX"
        Me.calCurrentAxisX1.DataType = FZ_CustomControl.DATATYPE.TYPE_NUM
        Me.calCurrentAxisX1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calCurrentAxisX1.Location = New System.Drawing.Point(155, 25)
        Me.calCurrentAxisX1.MaxLength = 256
        Me.calCurrentAxisX1.Name = "calCurrentAxisX1"
        Me.calCurrentAxisX1.RefreshWindow = Nothing
        Me.calCurrentAxisX1.Size = New System.Drawing.Size(174, 20)
        Me.calCurrentAxisX1.StopChangeEvent = True
        Me.calCurrentAxisX1.TabIndex = 22
        Me.calCurrentAxisX1.TextIdent = ""
        Me.calCurrentAxisX1.TransparentBackground = False
        Me.calCurrentAxisX1.UnitNo = -1
        '
        'grpCurrentSettingUVW
        '
        Me.grpCurrentSettingUVW.Controls.Add(Me.LabelEx16)
        Me.grpCurrentSettingUVW.Controls.Add(Me.LabelEx19)
        Me.grpCurrentSettingUVW.Controls.Add(Me.LabelEx20)
        Me.grpCurrentSettingUVW.Controls.Add(Me.calCurrentAxisW2)
        Me.grpCurrentSettingUVW.Controls.Add(Me.calCurrentAxisV2)
        Me.grpCurrentSettingUVW.Controls.Add(Me.calCurrentAxisU2)
        Me.grpCurrentSettingUVW.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCurrentSettingUVW.FrameWidth = 2
        Me.grpCurrentSettingUVW.Location = New System.Drawing.Point(13, 510)
        Me.grpCurrentSettingUVW.Name = "grpCurrentSettingUVW"
        Me.grpCurrentSettingUVW.Size = New System.Drawing.Size(341, 120)
        Me.grpCurrentSettingUVW.TextIdent = "grpCurrentSetting"
        Me.grpCurrentSettingUVW.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCurrentSettingUVW.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCurrentSettingUVW.TitleText = "現在の軸位置"
        Me.grpCurrentSettingUVW.TransparentBackground = False
        Me.grpCurrentSettingUVW.Visible = False
        '
        'LabelEx16
        '
        Me.LabelEx16.DataIdent = ""
        Me.LabelEx16.DataType = FZ_CustomControl.DATATYPE.TYPE_INT
        Me.LabelEx16.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx16.Location = New System.Drawing.Point(13, 90)
        Me.LabelEx16.Name = "LabelEx16"
        Me.LabelEx16.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx16.RefreshWindow = Nothing
        Me.LabelEx16.Size = New System.Drawing.Size(100, 20)
        Me.LabelEx16.StopChangeEvent = True
        Me.LabelEx16.TabIndex = 27
        Me.LabelEx16.Text = "W軸 :"
        Me.LabelEx16.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx16.TextIdent = "lblAxisW"
        Me.LabelEx16.TransparentBackground = True
        Me.LabelEx16.UnitNo = -1
        '
        'LabelEx19
        '
        Me.LabelEx19.DataIdent = ""
        Me.LabelEx19.DataType = FZ_CustomControl.DATATYPE.TYPE_INT
        Me.LabelEx19.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx19.Location = New System.Drawing.Point(13, 60)
        Me.LabelEx19.Name = "LabelEx19"
        Me.LabelEx19.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx19.RefreshWindow = Nothing
        Me.LabelEx19.Size = New System.Drawing.Size(100, 20)
        Me.LabelEx19.StopChangeEvent = True
        Me.LabelEx19.TabIndex = 26
        Me.LabelEx19.Text = "V軸 :"
        Me.LabelEx19.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx19.TextIdent = "lblAxisV"
        Me.LabelEx19.TransparentBackground = True
        Me.LabelEx19.UnitNo = -1
        '
        'LabelEx20
        '
        Me.LabelEx20.DataIdent = ""
        Me.LabelEx20.DataType = FZ_CustomControl.DATATYPE.TYPE_INT
        Me.LabelEx20.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx20.Location = New System.Drawing.Point(13, LOCATION_X)
        Me.LabelEx20.Name = "LabelEx20"
        Me.LabelEx20.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx20.RefreshWindow = Nothing
        Me.LabelEx20.Size = New System.Drawing.Size(100, 20)
        Me.LabelEx20.StopChangeEvent = True
        Me.LabelEx20.TabIndex = 25
        Me.LabelEx20.Text = "U軸 :"
        Me.LabelEx20.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx20.TextIdent = "lblAxisU"
        Me.LabelEx20.TransparentBackground = True
        Me.LabelEx20.UnitNo = -1
        '
        'calCurrentAxisW2
        '
        Me.calCurrentAxisW2.CalculateStr = ""
        Me.calCurrentAxisW2.DataIdent = "currentPosW"
        Me.calCurrentAxisW2.DataType = FZ_CustomControl.DATATYPE.TYPE_NUM
        Me.calCurrentAxisW2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calCurrentAxisW2.Location = New System.Drawing.Point(155, 85)
        Me.calCurrentAxisW2.MaxLength = 256
        Me.calCurrentAxisW2.Name = "calCurrentAxisW2"
        Me.calCurrentAxisW2.RefreshWindow = Nothing
        Me.calCurrentAxisW2.Size = New System.Drawing.Size(174, 20)
        Me.calCurrentAxisW2.StopChangeEvent = True
        Me.calCurrentAxisW2.TabIndex = 24
        Me.calCurrentAxisW2.TextIdent = ""
        Me.calCurrentAxisW2.TransparentBackground = False
        Me.calCurrentAxisW2.UnitNo = -1
        '
        'calCurrentAxisV2
        '
        Me.calCurrentAxisV2.CalculateStr = ""
        Me.calCurrentAxisV2.DataIdent = "currentPosV"
        Me.calCurrentAxisV2.DataType = FZ_CustomControl.DATATYPE.TYPE_NUM
        Me.calCurrentAxisV2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calCurrentAxisV2.Location = New System.Drawing.Point(155, 55)
        Me.calCurrentAxisV2.MaxLength = 256
        Me.calCurrentAxisV2.Name = "calCurrentAxisV2"
        Me.calCurrentAxisV2.RefreshWindow = Nothing
        Me.calCurrentAxisV2.Size = New System.Drawing.Size(174, 20)
        Me.calCurrentAxisV2.StopChangeEvent = True
        Me.calCurrentAxisV2.TabIndex = 23
        Me.calCurrentAxisV2.TextIdent = ""
        Me.calCurrentAxisV2.TransparentBackground = False
        Me.calCurrentAxisV2.UnitNo = -1
        '
        'calCurrentAxisU2
        '
        Me.calCurrentAxisU2.CalculateStr = ""
        Me.calCurrentAxisU2.DataIdent = "currentPosU"
        Me.calCurrentAxisU2.DataType = FZ_CustomControl.DATATYPE.TYPE_NUM
        Me.calCurrentAxisU2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calCurrentAxisU2.Location = New System.Drawing.Point(155, 25)
        Me.calCurrentAxisU2.MaxLength = 256
        Me.calCurrentAxisU2.Name = "calCurrentAxisU2"
        Me.calCurrentAxisU2.RefreshWindow = Nothing
        Me.calCurrentAxisU2.Size = New System.Drawing.Size(174, 20)
        Me.calCurrentAxisU2.StopChangeEvent = True
        Me.calCurrentAxisU2.TabIndex = 22
        Me.calCurrentAxisU2.TextIdent = ""
        Me.calCurrentAxisU2.TransparentBackground = False
        Me.calCurrentAxisU2.UnitNo = -1
        '
        'grpCurrentSettingUVWR
        '
        Me.grpCurrentSettingUVWR.Controls.Add(Me.LabelEx4)
        Me.grpCurrentSettingUVWR.Controls.Add(Me.calCurrentAxisR)
        Me.grpCurrentSettingUVWR.Controls.Add(Me.lblAxisT)
        Me.grpCurrentSettingUVWR.Controls.Add(Me.lblAxisY)
        Me.grpCurrentSettingUVWR.Controls.Add(Me.LabelEx6)
        Me.grpCurrentSettingUVWR.Controls.Add(Me.calCurrentAxisW1)
        Me.grpCurrentSettingUVWR.Controls.Add(Me.calCurrentAxisV1)
        Me.grpCurrentSettingUVWR.Controls.Add(Me.calCurrentAxisU1)
        Me.grpCurrentSettingUVWR.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCurrentSettingUVWR.FrameWidth = 2
        Me.grpCurrentSettingUVWR.Location = New System.Drawing.Point(13, 510)
        Me.grpCurrentSettingUVWR.Name = "grpCurrentSettingUVWR"
        Me.grpCurrentSettingUVWR.Size = New System.Drawing.Size(341, 150)
        Me.grpCurrentSettingUVWR.TextIdent = "grpCurrentSetting"
        Me.grpCurrentSettingUVWR.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCurrentSettingUVWR.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCurrentSettingUVWR.TitleText = "現在の軸位置"
        Me.grpCurrentSettingUVWR.TransparentBackground = False
        Me.grpCurrentSettingUVWR.Visible = False
        '
        'LabelEx4
        '
        Me.LabelEx4.DataIdent = ""
        Me.LabelEx4.DataType = FZ_CustomControl.DATATYPE.TYPE_INT
        Me.LabelEx4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx4.Location = New System.Drawing.Point(13, 119)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx4.RefreshWindow = Nothing
        Me.LabelEx4.Size = New System.Drawing.Size(100, 20)
        Me.LabelEx4.StopChangeEvent = True
        Me.LabelEx4.TabIndex = 29
        Me.LabelEx4.Text = "R軸 :"
        Me.LabelEx4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx4.TextIdent = "lblAxisR"
        Me.LabelEx4.TransparentBackground = True
        Me.LabelEx4.UnitNo = -1
        '
        'calCurrentAxisR
        '
        Me.calCurrentAxisR.CalculateStr = ""
        Me.calCurrentAxisR.DataIdent = "currentPosR"
        Me.calCurrentAxisR.DataType = FZ_CustomControl.DATATYPE.TYPE_NUM
        Me.calCurrentAxisR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calCurrentAxisR.Location = New System.Drawing.Point(155, 114)
        Me.calCurrentAxisR.MaxLength = 256
        Me.calCurrentAxisR.Name = "calCurrentAxisR"
        Me.calCurrentAxisR.RefreshWindow = Nothing
        Me.calCurrentAxisR.Size = New System.Drawing.Size(174, 20)
        Me.calCurrentAxisR.StopChangeEvent = True
        Me.calCurrentAxisR.TabIndex = 28
        Me.calCurrentAxisR.TextIdent = ""
        Me.calCurrentAxisR.TransparentBackground = False
        Me.calCurrentAxisR.UnitNo = -1
        '
        'lblAxisT
        '
        Me.lblAxisT.DataIdent = ""
        Me.lblAxisT.DataType = FZ_CustomControl.DATATYPE.TYPE_INT
        Me.lblAxisT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisT.Location = New System.Drawing.Point(13, 90)
        Me.lblAxisT.Name = "lblAxisT"
        Me.lblAxisT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisT.RefreshWindow = Nothing
        Me.lblAxisT.Size = New System.Drawing.Size(100, 20)
        Me.lblAxisT.StopChangeEvent = True
        Me.lblAxisT.TabIndex = 27
        Me.lblAxisT.Text = "W軸 :"
        Me.lblAxisT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisT.TextIdent = "lblAxisW"
        Me.lblAxisT.TransparentBackground = True
        Me.lblAxisT.UnitNo = -1
        '
        'lblAxisY
        '
        Me.lblAxisY.DataIdent = ""
        Me.lblAxisY.DataType = FZ_CustomControl.DATATYPE.TYPE_INT
        Me.lblAxisY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisY.Location = New System.Drawing.Point(13, 60)
        Me.lblAxisY.Name = "lblAxisY"
        Me.lblAxisY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisY.RefreshWindow = Nothing
        Me.lblAxisY.Size = New System.Drawing.Size(100, 20)
        Me.lblAxisY.StopChangeEvent = True
        Me.lblAxisY.TabIndex = 26
        Me.lblAxisY.Text = "V軸 :"
        Me.lblAxisY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisY.TextIdent = "lblAxisV"
        Me.lblAxisY.TransparentBackground = True
        Me.lblAxisY.UnitNo = -1
        '
        'LabelEx6
        '
        Me.LabelEx6.DataIdent = ""
        Me.LabelEx6.DataType = FZ_CustomControl.DATATYPE.TYPE_INT
        Me.LabelEx6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx6.Location = New System.Drawing.Point(13, LOCATION_X)
        Me.LabelEx6.Name = "LabelEx6"
        Me.LabelEx6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx6.RefreshWindow = Nothing
    End Sub

End Class
