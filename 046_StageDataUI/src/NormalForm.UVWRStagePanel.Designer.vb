Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'フォームをデザインするために必要です。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        '
        'lblCenterPosDist
        '
        Me.lblCenterPosDist.StopChangeEvent = True
        Me.lblCenterPosDist.TabIndex = 50
        Me.lblCenterPosDist.Text = "回転中心から直線軸までの距離 ："
        Me.lblCenterPosDist.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCenterPosDist.TextIdent = "lblCenterPosDist"
        Me.lblCenterPosDist.TransparentBackground = True
        Me.lblCenterPosDist.UnitNo = -1
        '
        'grpUVWRStage
        '
        Me.grpUVWRStage.Controls.Add(Me.grpSlideControl)
        Me.grpUVWRStage.Controls.Add(Me.lblParamChanged)
        Me.grpUVWRStage.Controls.Add(Me.lblSlideType)
        Me.grpUVWRStage.Controls.Add(Me.btnReturnBefore)
        Me.grpUVWRStage.Controls.Add(Me.lmtRMoveRange)
        Me.grpUVWRStage.Controls.Add(Me.lmtWMoveRange)
        Me.grpUVWRStage.Controls.Add(Me.lmtVMoveRange)
        Me.grpUVWRStage.Controls.Add(Me.lmtUMoveRange)
        Me.grpUVWRStage.Controls.Add(Me.lblRMoveRange)
        Me.grpUVWRStage.Controls.Add(Me.lblVMoveRange)
        Me.grpUVWRStage.Controls.Add(Me.lblWMoveRange)
        Me.grpUVWRStage.Controls.Add(Me.lblUMoveRange)
        Me.grpUVWRStage.Controls.Add(Me.cmbAxisR)
        Me.grpUVWRStage.Controls.Add(Me.grpDirectSet)
        Me.grpUVWRStage.Controls.Add(Me.cmbAxisV)
        Me.grpUVWRStage.Controls.Add(Me.grpCoordinateSet)
        Me.grpUVWRStage.Controls.Add(Me.lblAxisKindR)
        Me.grpUVWRStage.Controls.Add(Me.cmbAxisW)
        Me.grpUVWRStage.Controls.Add(Me.rdoCoordinateSet)
        Me.grpUVWRStage.Controls.Add(Me.lblAxisKindV)
        Me.grpUVWRStage.Controls.Add(Me.cmbAxisU)
        Me.grpUVWRStage.Controls.Add(Me.rdoDirectSet)
        Me.grpUVWRStage.Controls.Add(Me.lblAxisKindW)
        Me.grpUVWRStage.Controls.Add(Me.lblAxisParam)
        Me.grpUVWRStage.Controls.Add(Me.lblAxisKindU)
        Me.grpUVWRStage.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpUVWRStage.FrameWidth = 2
        Me.grpUVWRStage.Location = New System.Drawing.Point(13, Me.RTH_PARA)
        Me.grpUVWRStage.Name = "grpUVWRStage"
        Me.grpUVWRStage.Size = New System.Drawing.Size(984, Me.HEIGHT_UVWR)
        Me.grpUVWRStage.TextIdent = ""
        Me.grpUVWRStage.TitleColor = System.Drawing.Color.Black
        Me.grpUVWRStage.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpUVWRStage.TitleText = "UVWRステージ固有設定"
        Me.grpUVWRStage.TransparentBackground = False
        '
        'grpSlideControl
        '
        Me.grpSlideControl.Controls.Add(Me.rdoRotation)
        Me.grpSlideControl.Controls.Add(Me.rdoNoRotation)
        Me.grpSlideControl.FrameColor = System.Drawing.SystemColors.Control
        Me.grpSlideControl.FrameWidth = 0
        Me.grpSlideControl.Location = New System.Drawing.Point(238, 20)
        Me.grpSlideControl.Name = "grpSlideControl"
        Me.grpSlideControl.Size = New System.Drawing.Size(283, 39)
        Me.grpSlideControl.TextIdent = ""
        Me.grpSlideControl.TitleColor = System.Drawing.Color.Black
        Me.grpSlideControl.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpSlideControl.TitleText = ""
        Me.grpSlideControl.TransparentBackground = False
        '
        'rdoRotation
        '
        Me.rdoRotation.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoRotation.Checked = True
        Me.rdoRotation.DataIdent = "sliderType"
        Me.rdoRotation.DataType = FZ_CustomControl.DATATYPE.INT_32
        Me.rdoRotation.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoRotation.Location = New System.Drawing.Point(14, 14)
        Me.rdoRotation.Name = "rdoRotation"
        Me.rdoRotation.RefreshWindow = Nothing
        Me.rdoRotation.Size = New System.Drawing.Size(100, 20)
        Me.rdoRotation.TabIndex = 82
        Me.rdoRotation.Text = "回転"
        Me.rdoRotation.TextIdent = "rdoRotation"
        Me.rdoRotation.TransparentBackground = True
        Me.rdoRotation.UnitNo = -1
        Me.rdoRotation.Value = 1
        '
        'rdoNoRotation
        '
        Me.rdoNoRotation.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoNoRotation.Checked = True
        Me.rdoNoRotation.DataIdent = "sliderType"
        Me.rdoNoRotation.DataType = FZ_CustomControl.DATATYPE.INT_32
        Me.rdoNoRotation.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoNoRotation.Location = New System.Drawing.Point(162, 14)
        Me.rdoNoRotation.Name = "rdoNoRotation"
        Me.rdoNoRotation.RefreshWindow = Nothing
        Me.rdoNoRotation.Size = New System.Drawing.Size(100, 20)
        Me.rdoNoRotation.TabIndex = 81
        Me.rdoNoRotation.Text = "非回転"
        Me.rdoNoRotation.TextIdent = "rdoNoRotation"
        Me.rdoNoRotation.TransparentBackground = True
        Me.rdoNoRotation.UnitNo = -1
        Me.rdoNoRotation.Value = 0
        '
        'lblParamChanged
        '
        Me.lblParamChanged.DataIdent = ""
        Me.lblParamChanged.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblParamChanged.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblParamChanged.ForeColor = System.Drawing.Color.Red
        Me.lblParamChanged.Location = New System.Drawing.Point(603, 452)
        Me.lblParamChanged.Name = "lblParamChanged"
        Me.lblParamChanged.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblParamChanged.RefreshWindow = Nothing
        Me.lblParamChanged.Size = New System.Drawing.Size(249, 19)
        Me.lblParamChanged.StopChangeEvent = True
        Me.lblParamChanged.TabIndex = 90
        Me.lblParamChanged.Text = "軸パラメータが変更されています"
        Me.lblParamChanged.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblParamChanged.TextIdent = "ParamChanged"
        Me.lblParamChanged.TransparentBackground = True
        Me.lblParamChanged.UnitNo = -1
        '
        'lblSlideType
        '
        Me.lblSlideType.DataIdent = ""
        Me.lblSlideType.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblSlideType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSlideType.Location = New System.Drawing.Point(13, 38)
        Me.lblSlideType.Name = "lblSlideType"
        Me.lblSlideType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSlideType.RefreshWindow = Nothing
        Me.lblSlideType.Size = New System.Drawing.Size(151, 19)
        Me.lblSlideType.StopChangeEvent = True
        Me.lblSlideType.TabIndex = 79
        Me.lblSlideType.Text = "スライダタイプ："
        Me.lblSlideType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSlideType.TextIdent = "lblSliderType"
        Me.lblSlideType.TransparentBackground = True
        Me.lblSlideType.UnitNo = -1
        '
        'btnReturnBefore
        '
        Me.btnReturnBefore.BorderColor = System.Drawing.Color.Empty
        Me.btnReturnBefore.ButtonStyle = FZ_CustomControl.ButtonStyle.Mode1
        Me.btnReturnBefore.DataIdent = "ReturnBefore"
        Me.btnReturnBefore.DataType = FZ_CustomControl.DATATYPE.DOUBLE_64
        Me.btnReturnBefore.DropDownMenu = Nothing
        Me.btnReturnBefore.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnReturnBefore.Icon = Nothing
        Me.btnReturnBefore.IconDisabled = Nothing
        Me.btnReturnBefore.ImageDisabled = CType(resources.GetObject("btnReturnBefore.ImageDisabled"), System.Drawing.Image)
        Me.btnReturnBefore.ImageEnabledOFF = CType(resources.GetObject("btnReturnBefore.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnReturnBefore.ImageEnabledON = CType(resources.GetObject("btnReturnBefore.ImageEnabledON"), System.Drawing.Image)
        Me.btnReturnBefore.Location = New System.Drawing.Point(868, 441)
        Me.btnReturnBefore.Name = "btnReturnBefore"
        Me.btnReturnBefore.RefreshWindow = Nothing
        Me.btnReturnBefore.Size = New System.Drawing.Size(100, 40)
        Me.btnReturnBefore.StopChangeEvent = True
        Me.btnReturnBefore.TabIndex = 5
        Me.btnReturnBefore.Text = "元に戻す"
        Me.btnReturnBefore.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnReturnBefore.TextIdent = "ReturnBefore"
        Me.btnReturnBefore.TransparentBackground = False
        Me.btnReturnBefore.UnitNo = -1
        '
        'lmtRMoveRange
        '
        Me.lmtRMoveRange.ArrayMode = FZ_CustomControl.ARRAYSTYLE.none
        Me.lmtRMoveRange.DataIdent = ""
        Me.lmtRMoveRange.DataIdentLow = "lowerMoveR"
        Me.lmtRMoveRange.DataIdentUpp = "upperMoveR"
        Me.lmtRMoveRange.DataType = FZ_CustomControl.DATATYPE.INT_32
        Me.lmtRMoveRange.DecimalDigits = 4
        Me.lmtRMoveRange.Location = New System.Drawing.Point(Me.HEIGHT_UVWR, 170)
        Me.lmtRMoveRange.LowValue = Me.MINMOVERANGE
        Me.lmtRMoveRange.MaxValue = Me.MAXMOVERANGE
        Me.lmtRMoveRange.MinValue = Me.MINMOVERANGE
        Me.lmtRMoveRange.Name = "lmtRMoveRange"
        Me.lmtRMoveRange.RefreshWindow = Nothing
        Me.lmtRMoveRange.Size = New System.Drawing.Size(223, 20)
        Me.lmtRMoveRange.StopChangeEvent = True
        Me.lmtRMoveRange.TabIndex = 87
        Me.lmtRMoveRange.Text = "LimitBox1"
        Me.lmtRMoveRange.TextIdent = ""
        Me.lmtRMoveRange.TransparentBackground = True
        Me.lmtRMoveRange.UnitNo = -1
        Me.lmtRMoveRange.UppValue = Me.MAXMOVERANGE
        '
        'lmtWMoveRange
        '
        Me.lmtWMoveRange.ArrayMode = FZ_CustomControl.ARRAYSTYLE.none
        Me.lmtWMoveRange.DataIdent = ""
        Me.lmtWMoveRange.DataIdentLow = "lowerMoveW"
        Me.lmtWMoveRange.DataIdentUpp = "upperMoveW"
        Me.lmtWMoveRange.DataType = FZ_CustomControl.DATATYPE.INT_32
        Me.lmtWMoveRange.DecimalDigits = 4
        Me.lmtWMoveRange.Location = New System.Drawing.Point(Me.HEIGHT_UVWR, 137)
        Me.lmtWMoveRange.LowValue = Me.MINMOVERANGE
        Me.lmtWMoveRange.MaxValue = Me.MAXMOVERANGE
        Me.lmtWMoveRange.MinValue = Me.MINMOVERANGE
        Me.lmtWMoveRange.Name = "lmtWMoveRange"
        Me.lmtWMoveRange.RefreshWindow = Nothing
        Me.lmtWMoveRange.Size = New System.Drawing.Size(223, 20)
        Me.lmtWMoveRange.StopChangeEvent = True
        Me.lmtWMoveRange.TabIndex = 86
        Me.lmtWMoveRange.Text = "LimitBox1"
        Me.lmtWMoveRange.TextIdent = ""
        Me.lmtWMoveRange.TransparentBackground = True
        Me.lmtWMoveRange.UnitNo = -1
        Me.lmtWMoveRange.UppValue = Me.MAXMOVERANGE
        '
        'lmtVMoveRange
        '
        Me.lmtVMoveRange.ArrayMode = FZ_CustomControl.ARRAYSTYLE.none
        Me.lmtVMoveRange.DataIdent = ""
        Me.lmtVMoveRange.DataIdentLow = "lowerMoveV"
        Me.lmtVMoveRange.DataIdentUpp = "upperMoveV"
        Me.lmtVMoveRange.DataType = FZ_CustomControl.DATATYPE.INT_32
        Me.lmtVMoveRange.DecimalDigits = 4
        Me.lmtVMoveRange.Location = New System.Drawing.Point(Me.HEIGHT_UVWR, 104)
        Me.lmtVMoveRange.LowValue = Me.MINMOVERANGE
        Me.lmtVMoveRange.MaxValue = Me.MAXMOVERANGE
        Me.lmtVMoveRange.MinValue = Me.MINMOVERANGE
        Me.lmtVMoveRange.Name = "lmtVMoveRange"
        Me.lmtVMoveRange.RefreshWindow = Nothing
        Me.lmtVMoveRange.Size = New System.Drawing.Size(223, 20)
        Me.lmtVMoveRange.StopChangeEvent = True
        Me.lmtVMoveRange.TabIndex = 85
        Me.lmtVMoveRange.Text = "LimitBox1"
        Me.lmtVMoveRange.TextIdent = ""
        Me.lmtVMoveRange.TransparentBackground = True
        Me.lmtVMoveRange.UnitNo = -1
        Me.lmtVMoveRange.UppValue = Me.MAXMOVERANGE
        '
        'lmtUMoveRange
        '
        Me.lmtUMoveRange.ArrayMode = FZ_CustomControl.ARRAYSTYLE.none
        Me.lmtUMoveRange.DataIdent = ""
        Me.lmtUMoveRange.DataIdentLow = "lowerMoveU"
        Me.lmtUMoveRange.DataIdentUpp = "upperMoveU"
        Me.lmtUMoveRange.DataType = FZ_CustomControl.DATATYPE.INT_32
        Me.lmtUMoveRange.DecimalDigits = 4
        Me.lmtUMoveRange.Location = New System.Drawing.Point(Me.HEIGHT_UVWR, 71)
        Me.lmtUMoveRange.LowValue = Me.MINMOVERANGE
        Me.lmtUMoveRange.MaxValue = Me.MAXMOVERANGE
        Me.lmtUMoveRange.MinValue = Me.MINMOVERANGE
        Me.lmtUMoveRange.Name = "lmtUMoveRange"
        Me.lmtUMoveRange.RefreshWindow = Nothing
        Me.lmtUMoveRange.Size = New System.Drawing.Size(223, 20)
        Me.lmtUMoveRange.StopChangeEvent = True
        Me.lmtUMoveRange.TabIndex = 84
        Me.lmtUMoveRange.Text = "LimitBox1"
        Me.lmtUMoveRange.TextIdent = ""
        Me.lmtUMoveRange.TransparentBackground = True
        Me.lmtUMoveRange.UnitNo = -1
        Me.lmtUMoveRange.UppValue = Me.MAXMOVERANGE
        '
        'lblRMoveRange
        '
        Me.lblRMoveRange.DataIdent = ""
        Me.lblRMoveRange.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblRMoveRange.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRMoveRange.Location = New System.Drawing.Point(343, Me.TOP_CENTERXY)
        Me.lblRMoveRange.Name = "lblRMoveRange"
        Me.lblRMoveRange.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRMoveRange.RefreshWindow = Nothing
        Me.lblRMoveRange.Size = New System.Drawing.Size(140, 19)
        Me.lblRMoveRange.StopChangeEvent = True
        Me.lblRMoveRange.TabIndex = 82
        Me.lblRMoveRange.Text = "R軸稼動範囲 :"
        Me.lblRMoveRange.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRMoveRange.TextIdent = "AxisRMoveRange"
        Me.lblRMoveRange.TransparentBackground = True
        Me.lblRMoveRange.UnitNo = -1
        '
        'lblVMoveRange
        '
        Me.lblVMoveRange.DataIdent = ""
        Me.lblVMoveRange.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblVMoveRange.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblVMoveRange.Location = New System.Drawing.Point(343, 106)
        Me.lblVMoveRange.Name = "lblVMoveRange"
        Me.lblVMoveRange.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblVMoveRange.RefreshWindow = Nothing
        Me.lblVMoveRange.Size = New System.Drawing.Size(140, 19)
        Me.lblVMoveRange.StopChangeEvent = True
        Me.lblVMoveRange.TabIndex = 83
        Me.lblVMoveRange.Text = "V軸稼動範囲 :"
        Me.lblVMoveRange.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblVMoveRange.TextIdent = "AxisVMoveRange"
        Me.lblVMoveRange.TransparentBackground = True
        Me.lblVMoveRange.UnitNo = -1
        '
        'lblWMoveRange
        '
        Me.lblWMoveRange.DataIdent = ""
        Me.lblWMoveRange.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblWMoveRange.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblWMoveRange.Location = New System.Drawing.Point(343, 139)
        Me.lblWMoveRange.Name = "lblWMoveRange"
        Me.lblWMoveRange.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWMoveRange.RefreshWindow = Nothing
        Me.lblWMoveRange.Size = New System.Drawing.Size(140, 19)
        Me.lblWMoveRange.StopChangeEvent = True
        Me.lblWMoveRange.TabIndex = 80
        Me.lblWMoveRange.Text = "W軸稼動範囲 :"
        Me.lblWMoveRange.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblWMoveRange.TextIdent = "AxisWMoveRange"
        Me.lblWMoveRange.TransparentBackground = True
        Me.lblWMoveRange.UnitNo = -1
        '
        'lblUMoveRange
        '
        Me.lblUMoveRange.DataIdent = ""
        Me.lblUMoveRange.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblUMoveRange.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblUMoveRange.Location = New System.Drawing.Point(343, 73)
        Me.lblUMoveRange.Name = "lblUMoveRange"
        Me.lblUMoveRange.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUMoveRange.RefreshWindow = Nothing
        Me.lblUMoveRange.Size = New System.Drawing.Size(140, 19)
        Me.lblUMoveRange.StopChangeEvent = True
        Me.lblUMoveRange.TabIndex = 81
        Me.lblUMoveRange.Text = "U軸稼動範囲 :"
        Me.lblUMoveRange.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUMoveRange.TextIdent = "AxisUMoveRange"
        Me.lblUMoveRange.TransparentBackground = True
        Me.lblUMoveRange.UnitNo = -1
        '
        'cmbAxisR
        '
        Me.cmbAxisR.DataIdent = "axisKindR"
        Me.cmbAxisR.DataType = FZ_CustomControl.DATATYPE.INT_32
        Me.cmbAxisR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbAxisR.Location = New System.Drawing.Point(196, 170)
        Me.cmbAxisR.Name = "cmbAxisR"
        Me.cmbAxisR.RefreshWindow = Nothing
        Me.cmbAxisR.Size = New System.Drawing.Size(Me.RTH_PARA, 20)
        Me.cmbAxisR.TabIndex = 79
        Me.cmbAxisR.UnitNo = -1
        '
        'grpDirectSet
        '
        Me.grpDirectSet.Controls.Add(Me.numTH4)
        Me.grpDirectSet.Controls.Add(Me.numTH3)
        Me.grpDirectSet.Controls.Add(Me.numTH2)
        Me.grpDirectSet.Controls.Add(Me.numTH1)
        Me.grpDirectSet.Controls.Add(Me.numR4)
        Me.grpDirectSet.Controls.Add(Me.lblTH4)
        Me.grpDirectSet.Controls.Add(Me.numR3)
        Me.grpDirectSet.Controls.Add(Me.lblTH3)
        Me.grpDirectSet.Controls.Add(Me.numR2)
        Me.grpDirectSet.Controls.Add(Me.lblR4)
        Me.grpDirectSet.Controls.Add(Me.lblTH2)
        Me.grpDirectSet.Controls.Add(Me.lblR3)
        Me.grpDirectSet.Controls.Add(Me.numR1)
        Me.grpDirectSet.Controls.Add(Me.lblR2)
        Me.grpDirectSet.Controls.Add(Me.lblTH1)
        Me.grpDirectSet.Controls.Add(Me.lblR1)
        Me.grpDirectSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDirectSet.FrameWidth = 2
        Me.grpDirectSet.Location = New System.Drawing.Point(571, 225)
        Me.grpDirectSet.Name = "grpDirectSet"
        Me.grpDirectSet.Size = New System.Drawing.Size(397, 202)
        Me.grpDirectSet.TextIdent = "lblDirectSet"
        Me.grpDirectSet.TitleColor = System.Drawing.Color.Black
        Me.grpDirectSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDirectSet.TitleText = "直接設定"
        Me.grpDirectSet.TransparentBackground = False
        '
        'numTH4
        '
        Me.numTH4.BackColor = System.Drawing.SystemColors.Window
        Me.numTH4.DataIdent = "axisAngleR"
        Me.numTH4.DataType = FZ_CustomControl.DATATYPE.DOUBLE_64
        Me.numTH4.DecimalDigits = 6
        Me.numTH4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numTH4.Location = New System.Drawing.Point(259, 138)
        Me.numTH4.MaxValue = 360.0R
        Me.numTH4.Measurement = 0.0R
        Me.numTH4.MinValue = -360.0R
        Me.numTH4.Name = "numTH4"
        Me.numTH4.RefreshWindow = Nothing
        Me.numTH4.Size = New System.Drawing.Size(115, 20)
        Me.numTH4.StopChangeEvent = True
        Me.numTH4.TabIndex = 63
        Me.numTH4.TextIdent = ""
        Me.numTH4.TransparentBackground = False
        Me.numTH4.UnitNo = -1
        Me.numTH4.Value = 0.0R
        '
        'numTH3
        '
        Me.numTH3.BackColor = System.Drawing.SystemColors.Window
        Me.numTH3.DataIdent = "axisAngleW"
        Me.numTH3.DataType = FZ_CustomControl.DATATYPE.DOUBLE_64
        Me.numTH3.DecimalDigits = 6
        Me.numTH3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numTH3.Location = New System.Drawing.Point(259, 102)
        Me.numTH3.MaxValue = 360.0R
        Me.numTH3.Measurement = 0.0R
        Me.numTH3.MinValue = -360.0R
        Me.numTH3.Name = "numTH3"
        Me.numTH3.RefreshWindow = Nothing
        Me.numTH3.Size = New System.Drawing.Size(115, 20)
        Me.numTH3.StopChangeEvent = True
        Me.numTH3.TabIndex = 62
        Me.numTH3.TextIdent = ""
        Me.numTH3.TransparentBackground = False
        Me.numTH3.UnitNo = -1
        Me.numTH3.Value = 0.0R
        '
        'numTH2
        '
        Me.numTH2.BackColor = System.Drawing.SystemColors.Window
        Me.numTH2.DataIdent = "axisAngleV"
        Me.numTH2.DataType = FZ_CustomControl.DATATYPE.DOUBLE_64
        Me.numTH2.DecimalDigits = 6
        Me.numTH2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numTH2.Location = New System.Drawing.Point(259, 66)
        Me.numTH2.MaxValue = 360.0R
        Me.numTH2.Measurement = 0.0R
        Me.numTH2.MinValue = -360.0R
        Me.numTH2.Name = "numTH2"
        Me.numTH2.RefreshWindow = Nothing
        Me.numTH2.Size = New System.Drawing.Size(115, 20)
        Me.numTH2.StopChangeEvent = True
        Me.numTH2.TabIndex = 64
        Me.numTH2.TextIdent = ""
        Me.numTH2.TransparentBackground = False
        Me.numTH2.UnitNo = -1
        Me.numTH2.Value = 0.0R
        '
        'numTH1
        '
        Me.numTH1.BackColor = System.Drawing.SystemColors.Window
        Me.numTH1.DataIdent = "axisAngleU"
        Me.numTH1.DataType = FZ_CustomControl.DATATYPE.DOUBLE_64
        Me.numTH1.DecimalDigits = 6
        Me.numTH1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numTH1.Location = New System.Drawing.Point(259, 30)
        Me.numTH1.MaxValue = 360.0R
        Me.numTH1.Measurement = 0.0R
        Me.numTH1.MinValue = -360.0R
        Me.numTH1.Name = "numTH1"
        Me.numTH1.RefreshWindow = Nothing
        Me.numTH1.Size = New System.Drawing.Size(115, 20)
        Me.numTH1.StopChangeEvent = True
        Me.numTH1.TabIndex = 67
        Me.numTH1.TextIdent = ""
        Me.numTH1.TransparentBackground = False
        Me.numTH1.UnitNo = -1
        Me.numTH1.Value = 0.0R
        '
        'numR4
        '
        Me.numR4.BackColor = System.Drawing.SystemColors.Window
        Me.numR4.DataIdent = "axisDistR"
        Me.numR4.DataType = FZ_CustomControl.DATATYPE.DOUBLE_64
        Me.numR4.DecimalDigits = 6
        Me.numR4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numR4.Location = New System.Drawing.Point(65, 138)
        Me.numR4.MaxValue = 99999.999999R
        Me.numR4.Measurement = 0.0R
        Me.numR4.MinValue = 0.0R
        Me.numR4.Name = "numR4"
        Me.numR4.RefreshWindow = Nothing
        Me.numR4.Size = New System.Drawing.Size(115, 20)
        Me.numR4.StopChangeEvent = True
        Me.numR4.TabIndex = 68
        Me.numR4.TextIdent = ""
        Me.numR4.TransparentBackground = False
        Me.numR4.UnitNo = -1
        Me.numR4.Value = 0.0R
        '
        'lblTH4
        '
        Me.lblTH4.DataIdent = ""
        Me.lblTH4.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblTH4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTH4.Location = New System.Drawing.Point(196, 141)
        Me.lblTH4.Name = "lblTH4"
        Me.lblTH4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTH4.RefreshWindow = Nothing
        Me.lblTH4.Size = New System.Drawing.Size(57, 19)
        Me.lblTH4.StopChangeEvent = True
        Me.lblTH4.TabIndex = 59
        Me.lblTH4.Text = "Θ4 ："
        Me.lblTH4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTH4.TextIdent = "lblTH4"
        Me.lblTH4.TransparentBackground = True
        Me.lblTH4.UnitNo = -1
        '
        'numR3
        '
        Me.numR3.BackColor = System.Drawing.SystemColors.Window
        Me.numR3.DataIdent = "axisDistW"
        Me.numR3.DataType = FZ_CustomControl.DATATYPE.DOUBLE_64
        Me.numR3.DecimalDigits = 6
        Me.numR3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numR3.Location = New System.Drawing.Point(65, 102)
        Me.numR3.MaxValue = 99999.999999R
        Me.numR3.Measurement = 0.0R
        Me.numR3.MinValue = 0.0R
        Me.numR3.Name = "numR3"
        Me.numR3.RefreshWindow = Nothing
        Me.numR3.Size = New System.Drawing.Size(115, 20)
        Me.numR3.StopChangeEvent = True
        Me.numR3.TabIndex = 66
        Me.numR3.TextIdent = ""
        Me.numR3.TransparentBackground = False
        Me.numR3.UnitNo = -1
        Me.numR3.Value = 0.0R
        '
        'lblTH3
        '
        Me.lblTH3.DataIdent = ""
        Me.lblTH3.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblTH3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTH3.Location = New System.Drawing.Point(196, 105)
        Me.lblTH3.Name = "lblTH3"
        Me.lblTH3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTH3.RefreshWindow = Nothing
        Me.lblTH3.Size = New System.Drawing.Size(57, 19)
        Me.lblTH3.StopChangeEvent = True
        Me.lblTH3.TabIndex = 60
        Me.lblTH3.Text = "Θ3 ："
        Me.lblTH3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTH3.TextIdent = "lblTH3"
        Me.lblTH3.TransparentBackground = True
        Me.lblTH3.UnitNo = -1
        '
        'numR2
        '
        Me.numR2.BackColor = System.Drawing.SystemColors.Window
        Me.numR2.DataIdent = "axisDistV"
        Me.numR2.DataType = FZ_CustomControl.DATATYPE.DOUBLE_64
        Me.numR2.DecimalDigits = 6
        Me.numR2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numR2.Location = New System.Drawing.Point(65, 66)
        Me.numR2.MaxValue = 99999.999999R
        Me.numR2.Measurement = 0.0R
        Me.numR2.MinValue = 0.0R
        Me.numR2.Name = "numR2"
        Me.numR2.RefreshWindow = Nothing
        Me.numR2.Size = New System.Drawing.Size(115, 20)
        Me.numR2.StopChangeEvent = True
        Me.numR2.TabIndex = 65
        Me.numR2.TextIdent = ""
        Me.numR2.TransparentBackground = False
        Me.numR2.UnitNo = -1
        Me.numR2.Value = 0.0R
        '
        'lblR4
        '
        Me.lblR4.DataIdent = ""
        Me.lblR4.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblR4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblR4.Location = New System.Drawing.Point(13, 139)
        Me.lblR4.Name = "lblR4"
        Me.lblR4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblR4.RefreshWindow = Nothing
        Me.lblR4.Size = New System.Drawing.Size(85, 19)
        Me.lblR4.StopChangeEvent = True
        Me.lblR4.TabIndex = 54
        Me.lblR4.Text = "R4 ："
        Me.lblR4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblR4.TextIdent = "lblR4"
        Me.lblR4.TransparentBackground = True
        Me.lblR4.UnitNo = -1
        '
        'lblTH2
        '
        Me.lblTH2.DataIdent = ""
        Me.lblTH2.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblTH2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTH2.Location = New System.Drawing.Point(196, 69)
        Me.lblTH2.Name = "lblTH2"
        Me.lblTH2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTH2.RefreshWindow = Nothing
        Me.lblTH2.Size = New System.Drawing.Size(57, 19)
        Me.lblTH2.StopChangeEvent = True
        Me.lblTH2.TabIndex = 53
        Me.lblTH2.Text = "Θ2 ："
        Me.lblTH2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTH2.TextIdent = "lblTH2"
        Me.lblTH2.TransparentBackground = True
        Me.lblTH2.UnitNo = -1
        '
        'lblR3
        '
        Me.lblR3.DataIdent = ""
        Me.lblR3.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblR3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblR3.Location = New System.Drawing.Point(13, 103)
        Me.lblR3.Name = "lblR3"
        Me.lblR3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblR3.RefreshWindow = Nothing
        Me.lblR3.Size = New System.Drawing.Size(85, 19)
        Me.lblR3.StopChangeEvent = True
        Me.lblR3.TabIndex = 58
        Me.lblR3.Text = "R3 ："
        Me.lblR3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblR3.TextIdent = "lblR3"
        Me.lblR3.TransparentBackground = True
        Me.lblR3.UnitNo = -1
        '
        'numR1
        '
        Me.numR1.BackColor = System.Drawing.SystemColors.Window
        Me.numR1.DataIdent = "axisDistU"
        Me.numR1.DataType = FZ_CustomControl.DATATYPE.DOUBLE_64
        Me.numR1.DecimalDigits = 6
        Me.numR1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numR1.Location = New System.Drawing.Point(65, 30)
        Me.numR1.MaxValue = 99999.999999R
        Me.numR1.Measurement = 0.0R
        Me.numR1.MinValue = 0.0R
        Me.numR1.Name = "numR1"
        Me.numR1.RefreshWindow = Nothing
        Me.numR1.Size = New System.Drawing.Size(115, 20)
        Me.numR1.StopChangeEvent = True
        Me.numR1.TabIndex = 61
        Me.numR1.TextIdent = ""
        Me.numR1.TransparentBackground = False
        Me.numR1.UnitNo = -1
        Me.numR1.Value = 0.0R
        '
        'lblR2
        '
        Me.lblR2.DataIdent = ""
        Me.lblR2.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblR2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblR2.Location = New System.Drawing.Point(13, 67)
        Me.lblR2.Name = "lblR2"
        Me.lblR2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblR2.RefreshWindow = Nothing
        Me.lblR2.Size = New System.Drawing.Size(85, 19)
        Me.lblR2.StopChangeEvent = True
        Me.lblR2.TabIndex = 57
        Me.lblR2.Text = "R2 ："
        Me.lblR2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblR2.TextIdent = "lblR2"
        Me.lblR2.TransparentBackground = True
        Me.lblR2.UnitNo = -1
        '
        'lblTH1
        '
        Me.lblTH1.DataIdent = ""
        Me.lblTH1.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblTH1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTH1.Location = New System.Drawing.Point(196, 33)
        Me.lblTH1.Name = "lblTH1"
        Me.lblTH1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTH1.RefreshWindow = Nothing
        Me.lblTH1.Size = New System.Drawing.Size(57, 19)
        Me.lblTH1.StopChangeEvent = True
        Me.lblTH1.TabIndex = 56
        Me.lblTH1.Text = "Θ1 ："
        Me.lblTH1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTH1.TextIdent = "lblTH1"
        Me.lblTH1.TransparentBackground = True
        Me.lblTH1.UnitNo = -1
        '
        'lblR1
        '
        Me.lblR1.DataIdent = ""
        Me.lblR1.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblR1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblR1.Location = New System.Drawing.Point(13, 31)
        Me.lblR1.Name = "lblR1"
        Me.lblR1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblR1.RefreshWindow = Nothing
        Me.lblR1.Size = New System.Drawing.Size(85, 19)
        Me.lblR1.StopChangeEvent = True
        Me.lblR1.TabIndex = 55
        Me.lblR1.Text = "R1 ："
        Me.lblR1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblR1.TextIdent = "lblR1"
        Me.lblR1.TransparentBackground = True
        Me.lblR1.UnitNo = -1
        '
        'cmbAxisV
        '
        Me.cmbAxisV.DataIdent = "axisKindV"
        Me.cmbAxisV.DataType = FZ_CustomControl.DATATYPE.INT_32
        Me.cmbAxisV.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbAxisV.Location = New System.Drawing.Point(196, 104)
        Me.cmbAxisV.Name = "cmbAxisV"
        Me.cmbAxisV.RefreshWindow = Nothing
        Me.cmbAxisV.Size = New System.Drawing.Size(Me.RTH_PARA, 20)
        Me.cmbAxisV.TabIndex = 79
        Me.cmbAxisV.UnitNo = -1
        '
        'grpCoordinateSet
        '
        Me.grpCoordinateSet.Controls.Add(Me.numRotCenterY)
        Me.grpCoordinateSet.Controls.Add(Me.numRY)
        Me.grpCoordinateSet.Controls.Add(Me.numWY)
        Me.grpCoordinateSet.Controls.Add(Me.numVY)
        Me.grpCoordinateSet.Controls.Add(Me.numUY)
        Me.grpCoordinateSet.Controls.Add(Me.numRotCenterX)
        Me.grpCoordinateSet.Controls.Add(Me.lblRotCenterY)
        Me.grpCoordinateSet.Controls.Add(Me.numRX)
        Me.grpCoordinateSet.Controls.Add(Me.lblRY)
        Me.grpCoordinateSet.Controls.Add(Me.numWX)
        Me.grpCoordinateSet.Controls.Add(Me.lblWY)
        Me.grpCoordinateSet.Controls.Add(Me.lblRotCenterX)
        Me.grpCoordinateSet.Controls.Add(Me.numVX)
        Me.grpCoordinateSet.Controls.Add(Me.lblRX)
        Me.grpCoordinateSet.Controls.Add(Me.lblVY)
        Me.grpCoordinateSet.Controls.Add(Me.lblWX)
        Me.grpCoordinateSet.Controls.Add(Me.numUX)
        Me.grpCoordinateSet.Controls.Add(Me.lblVX)
        Me.grpCoordinateSet.Controls.Add(Me.lblUY)
        Me.grpCoordinateSet.Controls.Add(Me.lblUX)
        Me.grpCoordinateSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCoordinateSet.FrameWidth = 2
        Me.grpCoordinateSet.Location = New System.Drawing.Point(13, 225)
        Me.grpCoordinateSet.Name = "grpCoordinateSet"
        Me.grpCoordinateSet.Size = New System.Drawing.Size(540, 202)
        Me.grpCoordinateSet.TextIdent = "lblCoordinateSet"
        Me.grpCoordinateSet.TitleColor = System.Drawing.Color.Black
        Me.grpCoordinateSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCoordinateSet.TitleText = "座標設定"
        Me.grpCoordinateSet.TransparentBackground = False
        '
        'numRotCenterY
        '
        Me.numRotCenterY.BackColor = System.Drawing.SystemColors.Window
        Me.numRotCenterY.DataIdent = "stageRotPosY"
        Me.numRotCenterY.DataType = FZ_CustomControl.DATATYPE.DOUBLE_64
        Me.numRotCenterY.DecimalDigits = 6
        Me.numRotCenterY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numRotCenterY.Location = New System.Drawing.Point(409, Me.TOP_CENTERXY)
        Me.numRotCenterY.MaxValue = 99999.999999R
        Me.numRotCenterY.Measurement = 0.0R
        Me.numRotCenterY.MinValue = Me.POS_MIN
        Me.numRotCenterY.Name = "numRotCenterY"
        Me.numRotCenterY.RefreshWindow = Nothing
        Me.numRotCenterY.Size = New System.Drawing.Size(115, 20)
        Me.numRotCenterY.StopChangeEvent = True
        Me.numRotCenterY.TabIndex = 52
        Me.numRotCenterY.TextIdent = ""
        Me.numRotCenterY.TransparentBackground = False
        Me.numRotCenterY.UnitNo = -1
        Me.numRotCenterY.Value = 0.0R
        '
        'numRY
        '
        Me.numRY.BackColor = System.Drawing.SystemColors.Window
        Me.numRY.DataIdent = "axisPosYR"
        Me.numRY.DataType = FZ_CustomControl.DATATYPE.DOUBLE_64
        Me.numRY.DecimalDigits = 6
        Me.numRY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numRY.Location = New System.Drawing.Point(409, 136)
        Me.numRY.MaxValue = 99999.999999R
        Me.numRY.Measurement = 0.0R
        Me.numRY.MinValue = Me.POS_MIN
        Me.numRY.Name = "numRY"
        Me.numRY.RefreshWindow = Nothing
        Me.numRY.Size = New System.Drawing.Size(115, 20)
        Me.numRY.StopChangeEvent = True
        Me.numRY.TabIndex = 52
        Me.numRY.TextIdent = ""
        Me.numRY.TransparentBackground = False
        Me.numRY.UnitNo = -1
        Me.numRY.Value = 0.0R
        '
        'numWY
        '
        Me.numWY.BackColor = System.Drawing.SystemColors.Window
        Me.numWY.DataIdent = "axisPosYW"
        Me.numWY.DataType = FZ_CustomControl.DATATYPE.DOUBLE_64
        Me.numWY.DecimalDigits = 6
        Me.numWY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numWY.Location = New System.Drawing.Point(409, 100)
        Me.numWY.MaxValue = 99999.999999R
        Me.numWY.Measurement = 0.0R
        Me.numWY.MinValue = Me.POS_MIN
        Me.numWY.Name = "numWY"
        Me.numWY.RefreshWindow = Nothing
        Me.numWY.Size = New System.Drawing.Size(115, 20)
        Me.numWY.StopChangeEvent = True
        Me.numWY.TabIndex = 52
    End Sub

End Class
