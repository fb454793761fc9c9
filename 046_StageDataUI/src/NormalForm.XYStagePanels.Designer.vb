Imports StageData_UI.CommonConst
Imports StageData_UI.MainConst
Imports StageData_UI.DataHandling

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '''************************************************************************************************
    '''<summary>  コンポーネント初期化関数(pat2)</summary>
    '''************************************************************************************************
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()

        '
        'grpMoveAxis
        '
        Me.grpMoveAxis.Location = New System.Drawing.Point(209, 24)
        Me.grpMoveAxis.Name = "grpMoveAxis"
        Me.grpMoveAxis.Size = New System.Drawing.Size(265, 30)
        Me.grpMoveAxis.TextIdent = ""
        Me.grpMoveAxis.TitleColor = System.Drawing.Color.Black
        Me.grpMoveAxis.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpMoveAxis.TitleText = ""
        Me.grpMoveAxis.TransparentBackground = False
        '
        'rdoMoveAxisX
        '
        Me.rdoMoveAxisX.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoMoveAxisX.Checked = True
        Me.rdoMoveAxisX.DataIdent = "moveAxis"
        Me.rdoMoveAxisX.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.rdoMoveAxisX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoMoveAxisX.Location = New System.Drawing.Point(31, 5)
        Me.rdoMoveAxisX.Name = "rdoMoveAxisX"
        Me.rdoMoveAxisX.RefreshWindow = Nothing
        Me.rdoMoveAxisX.Size = New System.Drawing.Size(85, 20)
        Me.rdoMoveAxisX.TabIndex = 96
        Me.rdoMoveAxisX.Text = "X軸"
        Me.rdoMoveAxisX.TextIdent = "rdoMoveAxisX"
        Me.rdoMoveAxisX.TransparentBackground = True
        Me.rdoMoveAxisX.UnitNo = -1
        Me.rdoMoveAxisX.Value = 0
        '
        'rdoMoveAxisY
        '
        Me.rdoMoveAxisY.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoMoveAxisY.Checked = True
        Me.rdoMoveAxisY.DataIdent = "moveAxis"
        Me.rdoMoveAxisY.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.rdoMoveAxisY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoMoveAxisY.Location = New System.Drawing.Point(156, 5)
        Me.rdoMoveAxisY.Name = "rdoMoveAxisY"
        Me.rdoMoveAxisY.RefreshWindow = Nothing
        Me.rdoMoveAxisY.Size = New System.Drawing.Size(89, 20)
        Me.rdoMoveAxisY.TabIndex = 97
        Me.rdoMoveAxisY.Text = "Y軸"
        Me.rdoMoveAxisY.TextIdent = "rdoMoveAxisY"
        Me.rdoMoveAxisY.TransparentBackground = True
        Me.rdoMoveAxisY.UnitNo = -1
        Me.rdoMoveAxisY.Value = 1
        '
        'lblCoordinate
        '
        Me.lblCoordinate.DataIdent = ""
        Me.lblCoordinate.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblCoordinate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCoordinate.Location = New System.Drawing.Point(13, 62)
        Me.lblCoordinate.Name = "lblCoordinate"
        Me.lblCoordinate.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCoordinate.RefreshWindow = Nothing
        Me.lblCoordinate.Size = New System.Drawing.Size(140, 19)
        Me.lblCoordinate.StopChangeEvent = True
        Me.lblCoordinate.TabIndex = 95
        Me.lblCoordinate.Text = "座標系 :"
        Me.lblCoordinate.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCoordinate.TextIdent = "lblCoordinate"
        Me.lblCoordinate.TransparentBackground = True
        Me.lblCoordinate.UnitNo = -1
        '
        'lblMoveAxis
        '
        Me.lblMoveAxis.DataIdent = ""
        Me.lblMoveAxis.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblMoveAxis.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveAxis.Location = New System.Drawing.Point(13, 31)
        Me.lblMoveAxis.Name = "lblMoveAxis"
        Me.lblMoveAxis.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxis.RefreshWindow = Nothing
        Me.lblMoveAxis.Size = New System.Drawing.Size(140, 19)
        Me.lblMoveAxis.StopChangeEvent = True
        Me.lblMoveAxis.TabIndex = 95
        Me.lblMoveAxis.Text = "移動軸 :"
        Me.lblMoveAxis.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxis.TextIdent = "lblMoveAxis"
        Me.lblMoveAxis.TransparentBackground = True
        Me.lblMoveAxis.UnitNo = -1
        '
        'numOppositeRatio
        '
        Me.numOppositeRatio.BackColor = System.Drawing.SystemColors.Window
        Me.numOppositeRatio.DataIdent = "relativeScale"
        Me.numOppositeRatio.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.numOppositeRatio.DecimalDigits = 6
        Me.numOppositeRatio.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numOppositeRatio.Location = New System.Drawing.Point(333, 124)
        Me.numOppositeRatio.MaxValue = 9.999999
        Me.numOppositeRatio.Measurement = 1
        Me.numOppositeRatio.MinValue = 0.1
        Me.numOppositeRatio.Name = "numOppositeRatio"
        Me.numOppositeRatio.RefreshWindow = Nothing
        Me.numOppositeRatio.Size = New System.Drawing.Size(130, 20)
        Me.numOppositeRatio.StopChangeEvent = True
        Me.numOppositeRatio.TabIndex = 94
        Me.numOppositeRatio.TextIdent = ""
        Me.numOppositeRatio.TransparentBackground = False
        Me.numOppositeRatio.UnitNo = -1
        Me.numOppositeRatio.Value = 1.0R
        '
        'numOppositeAngle
        '
        Me.numOppositeAngle.BackColor = System.Drawing.SystemColors.Window
        Me.numOppositeAngle.DataIdent = "relativeAngle"
        Me.numOppositeAngle.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.numOppositeAngle.DecimalDigits = 6
        Me.numOppositeAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numOppositeAngle.Location = New System.Drawing.Point(333, 93)
        Me.numOppositeAngle.MaxValue = 179
        Me.numOppositeAngle.Measurement = 0
        Me.numOppositeAngle.MinValue = 1
        Me.numOppositeAngle.Name = "numOppositeAngle"
        Me.numOppositeAngle.RefreshWindow = Nothing
        Me.numOppositeAngle.Size = New System.Drawing.Size(130, 20)
        Me.numOppositeAngle.StopChangeEvent = True
        Me.numOppositeAngle.TabIndex = 93
        Me.numOppositeAngle.TextIdent = ""
        Me.numOppositeAngle.TransparentBackground = False
        Me.numOppositeAngle.UnitNo = -1
        Me.numOppositeAngle.Value = 0.0R
        '
        'lmtTMoveRange3
        '
        Me.lmtTMoveRange3.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_NONE
        Me.lmtTMoveRange3.DataIdent = ""
        Me.lmtTMoveRange3.DataIdentLow = ""
        Me.lmtTMoveRange3.DataIdentUpp = ""
        Me.lmtTMoveRange3.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.lmtTMoveRange3.DecimalDigits = 4
        Me.lmtTMoveRange3.Location = New System.Drawing.Point(240, 184)
        Me.lmtTMoveRange3.LowValue = MINMOVERANGE
        Me.lmtTMoveRange3.MaxValue = MAXMOVERANGE
        Me.lmtTMoveRange3.MinValue = MINMOVERANGE
        Me.lmtTMoveRange3.Name = "lmtTMoveRange3"
        Me.lmtTMoveRange3.RefreshWindow = Nothing
        Me.lmtTMoveRange3.Size = New System.Drawing.Size(223, 20)
        Me.lmtTMoveRange3.StopChangeEvent = True
        Me.lmtTMoveRange3.TabIndex = 90
        Me.lmtTMoveRange3.Text = "LimitBox3"
        Me.lmtTMoveRange3.TextIdent = ""
        Me.lmtTMoveRange3.TransparentBackground = True
        Me.lmtTMoveRange3.UnitNo = -1
        Me.lmtTMoveRange3.UppValue = MAXMOVERANGE
        '
        'chkAxisY3
        '
        Me.chkAxisY3.DataIdent = "cameraMoveAxisY"
        Me.chkAxisY3.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.chkAxisY3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkAxisY3.Location = New System.Drawing.Point(365, 279)
        Me.chkAxisY3.Name = "chkAxisY3"
        Me.chkAxisY3.RefreshWindow = Nothing
        Me.chkAxisY3.Size = New System.Drawing.Size(100, 20)
        Me.chkAxisY3.TabIndex = 83
        Me.chkAxisY3.Text = "Y軸"
        Me.chkAxisY3.TextIdent = "chkAxisY"
        Me.chkAxisY3.UnitNo = -1
        Me.chkAxisY3.ValueOff = 0
        Me.chkAxisY3.ValueOn = 1
        '
        'chkAxisX3
        '
        Me.chkAxisX3.DataIdent = "cameraMoveAxisX"
        Me.chkAxisX3.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.chkAxisX3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkAxisX3.Location = New System.Drawing.Point(240, 279)
        Me.chkAxisX3.Name = "chkAxisX3"
        Me.chkAxisX3.RefreshWindow = Nothing
        Me.chkAxisX3.Size = New System.Drawing.Size(126, 20)
        Me.chkAxisX3.TabIndex = 84
        Me.chkAxisX3.Text = "X軸"
        Me.chkAxisX3.TextIdent = "chkAxisX"
        Me.chkAxisX3.UnitNo = -1
        Me.chkAxisX3.ValueOff = 0
        Me.chkAxisX3.ValueOn = 1
        '
        'lblThetaKind3
        '
        Me.lblThetaKind3.DataIdent = ""
        Me.lblThetaKind3.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblThetaKind3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblThetaKind3.Location = New System.Drawing.Point(13, 217)
        Me.lblThetaKind3.Name = "lblThetaKind3"
        Me.lblThetaKind3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblThetaKind3.RefreshWindow = Nothing
        Me.lblThetaKind3.Size = New System.Drawing.Size(151, 19)
        Me.lblThetaKind3.StopChangeEvent = True
        Me.lblThetaKind3.TabIndex = 79
        Me.lblThetaKind3.Text = "θ軸種類 :"
        Me.lblThetaKind3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblThetaKind3.TextIdent = "lblThetaKind"
        Me.lblThetaKind3.TransparentBackground = True
        Me.lblThetaKind3.UnitNo = -1
        '
        'numCenterPosDist3
        '
        Me.numCenterPosDist3.BackColor = System.Drawing.SystemColors.Window
        Me.numCenterPosDist3.DataIdent = "centerPositionDist"
        Me.numCenterPosDist3.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.numCenterPosDist3.DecimalDigits = 6
        Me.numCenterPosDist3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numCenterPosDist3.Location = New System.Drawing.Point(333, 246)
        Me.numCenterPosDist3.MaxValue = 99999.999999
        Me.numCenterPosDist3.Measurement = 0
        Me.numCenterPosDist3.MinValue = 0
        Me.numCenterPosDist3.Name = "numCenterPosDist3"
        Me.numCenterPosDist3.RefreshWindow = Nothing
        Me.numCenterPosDist3.Size = New System.Drawing.Size(130, 20)
        Me.numCenterPosDist3.StopChangeEvent = True
        Me.numCenterPosDist3.TabIndex = 51
        Me.numCenterPosDist3.TextIdent = ""
        Me.numCenterPosDist3.TransparentBackground = False
        Me.numCenterPosDist3.UnitNo = -1
        Me.numCenterPosDist3.Value = 0.0R
        '
        'lblCenterPosDist3
        '
        Me.lblCenterPosDist3.DataIdent = ""
        Me.lblCenterPosDist3.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblCenterPosDist3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCenterPosDist3.Location = New System.Drawing.Point(13, 248)
        Me.lblCenterPosDist3.Name = "lblCenterPosDist3"
        Me.lblCenterPosDist3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterPosDist3.RefreshWindow = Nothing
        Me.lblCenterPosDist3.Size = New System.Drawing.Size(271, 19)
        Me.lblCenterPosDist3.StopChangeEvent = True
        Me.lblCenterPosDist3.TabIndex = 50
        Me.lblCenterPosDist3.Text = "回転中心から直線軸までの距離 ："
        Me.lblCenterPosDist3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCenterPosDist3.TextIdent = "lblCenterPosDist"
        Me.lblCenterPosDist3.TransparentBackground = True
        Me.lblCenterPosDist3.UnitNo = -1
        '
        'lblCameraMove3
        '
        Me.lblCameraMove3.DataIdent = ""
        Me.lblCameraMove3.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblCameraMove3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCameraMove3.Location = New System.Drawing.Point(13, 279)
        Me.lblCameraMove3.Name = "lblCameraMove3"
        Me.lblCameraMove3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCameraMove3.RefreshWindow = Nothing
        Me.lblCameraMove3.Size = New System.Drawing.Size(200, 19)
        Me.lblCameraMove3.StopChangeEvent = True
        Me.lblCameraMove3.TabIndex = 82
        Me.lblCameraMove3.Text = "カメラ移動軸 ："
        Me.lblCameraMove3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCameraMove3.TextIdent = "lblCameraMove"
        Me.lblCameraMove3.TransparentBackground = True
        Me.lblCameraMove3.UnitNo = -1
        '
        'lblXMoveRange3
        '
        Me.lblXMoveRange3.DataIdent = ""
        Me.lblXMoveRange3.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblXMoveRange3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXMoveRange3.Location = New System.Drawing.Point(13, 155)
        Me.lblXMoveRange3.Name = "lblXMoveRange3"
        Me.lblXMoveRange3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXMoveRange3.RefreshWindow = Nothing
        Me.lblXMoveRange3.Size = New System.Drawing.Size(140, 19)
        Me.lblXMoveRange3.StopChangeEvent = True
        Me.lblXMoveRange3.TabIndex = 85
        Me.lblXMoveRange3.Text = "X軸稼動範囲 :"
        Me.lblXMoveRange3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXMoveRange3.TextIdent = "AxisXMoveRange"
        Me.lblXMoveRange3.TransparentBackground = True
        Me.lblXMoveRange3.UnitNo = -1
        '
        'lblYMoveRange3
        '
        Me.lblYMoveRange3.DataIdent = ""
        Me.lblYMoveRange3.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblYMoveRange3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblYMoveRange3.Location = New System.Drawing.Point(13, 155)
        Me.lblYMoveRange3.Name = "lblYMoveRange3"
        Me.lblYMoveRange3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblYMoveRange3.RefreshWindow = Nothing
        Me.lblYMoveRange3.Size = New System.Drawing.Size(140, 19)
        Me.lblYMoveRange3.StopChangeEvent = True
        Me.lblYMoveRange3.TabIndex = 86
        Me.lblYMoveRange3.Text = "Y軸稼動範囲 :"
        Me.lblYMoveRange3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblYMoveRange3.TextIdent = "AxisYMoveRange"
        Me.lblYMoveRange3.TransparentBackground = True
        Me.lblYMoveRange3.UnitNo = -1
        '
        'lmtYMoveRange3
        '
        Me.lmtYMoveRange3.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_NONE
        Me.lmtYMoveRange3.DataIdent = ""
        Me.lmtYMoveRange3.DataIdentLow = "lowerMoveY"
        Me.lmtYMoveRange3.DataIdentUpp = "upperMoveY"
        Me.lmtYMoveRange3.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.lmtYMoveRange3.DecimalDigits = 4
        Me.lmtYMoveRange3.Location = New System.Drawing.Point(240, 153)
        Me.lmtYMoveRange3.LowValue = MINMOVERANGE
        Me.lmtYMoveRange3.MaxValue = MAXMOVERANGE
        Me.lmtYMoveRange3.MinValue = MINMOVERANGE
        Me.lmtYMoveRange3.Name = "lmtYMoveRange3"
        Me.lmtYMoveRange3.RefreshWindow = Nothing
        Me.lmtYMoveRange3.Size = New System.Drawing.Size(223, 20)
        Me.lmtYMoveRange3.StopChangeEvent = True
        Me.lmtYMoveRange3.TabIndex = 89
        Me.lmtYMoveRange3.Text = "LimitBox2"
        Me.lmtYMoveRange3.TextIdent = ""
        Me.lmtYMoveRange3.TransparentBackground = True
        Me.lmtYMoveRange3.UnitNo = -1
        Me.lmtYMoveRange3.UppValue = MAXMOVERANGE
        '
        'lblOppositeRatio
        '
        Me.lblOppositeRatio.DataIdent = ""
        Me.lblOppositeRatio.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblOppositeRatio.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOppositeRatio.Location = New System.Drawing.Point(13, 124)
        Me.lblOppositeRatio.Name = "lblOppositeRatio"
        Me.lblOppositeRatio.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOppositeRatio.RefreshWindow = Nothing
        Me.lblOppositeRatio.Size = New System.Drawing.Size(314, 19)
        Me.lblOppositeRatio.StopChangeEvent = True
        Me.lblOppositeRatio.TabIndex = 92
        Me.lblOppositeRatio.Text = "Y軸相対倍率(X軸基準) :"
        Me.lblOppositeRatio.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOppositeRatio.TextIdent = ""
        Me.lblOppositeRatio.TransparentBackground = True
        Me.lblOppositeRatio.UnitNo = -1
        '
        'lblTMoveRange3
        '
        Me.lblTMoveRange3.DataIdent = ""
        Me.lblTMoveRange3.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblTMoveRange3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTMoveRange3.Location = New System.Drawing.Point(13, 186)
        Me.lblTMoveRange3.Name = "lblTMoveRange3"
        Me.lblTMoveRange3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTMoveRange3.RefreshWindow = Nothing
        Me.lblTMoveRange3.Size = New System.Drawing.Size(221, 19)
        Me.lblTMoveRange3.StopChangeEvent = True
        Me.lblTMoveRange3.TabIndex = 87
        Me.lblTMoveRange3.Text = "Θ軸稼動範囲 :"
        Me.lblTMoveRange3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTMoveRange3.TextIdent = ""
        Me.lblTMoveRange3.TransparentBackground = True
        Me.lblTMoveRange3.UnitNo = -1
        '
        'lmtXMoveRange3
        '
        Me.lmtXMoveRange3.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_NONE
        Me.lmtXMoveRange3.DataIdent = ""
        Me.lmtXMoveRange3.DataIdentLow = "lowerMoveX"
        Me.lmtXMoveRange3.DataIdentUpp = "upperMoveX"
        Me.lmtXMoveRange3.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.lmtXMoveRange3.DecimalDigits = 4
        Me.lmtXMoveRange3.Location = New System.Drawing.Point(240, 153)
        Me.lmtXMoveRange3.LowValue = MINMOVERANGE
        Me.lmtXMoveRange3.MaxValue = MAXMOVERANGE
        Me.lmtXMoveRange3.MinValue = MINMOVERANGE
        Me.lmtXMoveRange3.Name = "lmtXMoveRange3"
        Me.lmtXMoveRange3.RefreshWindow = Nothing
        Me.lmtXMoveRange3.Size = New System.Drawing.Size(223, 20)
        Me.lmtXMoveRange3.StopChangeEvent = True
        Me.lmtXMoveRange3.TabIndex = 88
        Me.lmtXMoveRange3.Text = "LimitBox1"
        Me.lmtXMoveRange3.TextIdent = ""
        Me.lmtXMoveRange3.TransparentBackground = True
        Me.lmtXMoveRange3.UnitNo = -1
        Me.lmtXMoveRange3.UppValue = MAXMOVERANGE
        '
        'lblOppositeAngle
        '
        Me.lblOppositeAngle.DataIdent = ""
        Me.lblOppositeAngle.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblOppositeAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOppositeAngle.Location = New System.Drawing.Point(13, 93)
        Me.lblOppositeAngle.Name = "lblOppositeAngle"
        Me.lblOppositeAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOppositeAngle.RefreshWindow = Nothing
        Me.lblOppositeAngle.Size = New System.Drawing.Size(314, 19)
        Me.lblOppositeAngle.StopChangeEvent = True
        Me.lblOppositeAngle.TabIndex = 91
        Me.lblOppositeAngle.Text = "Y軸相対角度(X軸基準) :"
        Me.lblOppositeAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOppositeAngle.TextIdent = ""
        Me.lblOppositeAngle.TransparentBackground = True
        Me.lblOppositeAngle.UnitNo = -1
        '
        'grpXYStage
        '
        Me.grpXYStage.Controls.Add(Me.lmtYMoveRange1)
        Me.grpXYStage.Controls.Add(Me.lmtXMoveRange1)
        Me.grpXYStage.Controls.Add(Me.lblYMoveRange1)
        Me.grpXYStage.Controls.Add(Me.lblXMoveRange1)
        Me.grpXYStage.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpXYStage.FrameWidth = 2
        Me.grpXYStage.Location = New System.Drawing.Point(502, 15)
        Me.grpXYStage.Name = "grpXYStage"
        Me.grpXYStage.Size = New System.Drawing.Size(479, 93)
        Me.grpXYStage.TextIdent = "grpXYStage"
        Me.grpXYStage.TitleColor = System.Drawing.Color.Black
        Me.grpXYStage.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpXYStage.TitleText = "XYステージ固有設定"
        Me.grpXYStage.TransparentBackground = False
        '
        'lmtYMoveRange1
        '
        Me.lmtYMoveRange1.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_NONE
        Me.lmtYMoveRange1.DataIdent = ""
        Me.lmtYMoveRange1.DataIdentLow = "lowerMoveY"
        Me.lmtYMoveRange1.DataIdentUpp = "upperMoveY"
        Me.lmtYMoveRange1.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.lmtYMoveRange1.DecimalDigits = 4
        Me.lmtYMoveRange1.Location = New System.Drawing.Point(240, 60)
        Me.lmtYMoveRange1.LowValue = MINMOVERANGE
        Me.lmtYMoveRange1.MaxValue = MAXMOVERANGE
        Me.lmtYMoveRange1.MinValue = MINMOVERANGE
        Me.lmtYMoveRange1.Name = "lmtYMoveRange1"
        Me.lmtYMoveRange1.RefreshWindow = Nothing
        Me.lmtYMoveRange1.Size = New System.Drawing.Size(223, 20)
        Me.lmtYMoveRange1.StopChangeEvent = True
        Me.lmtYMoveRange1.TabIndex = 89
        Me.lmtYMoveRange1.Text = "LimitBox5"
        Me.lmtYMoveRange1.TextIdent = ""
        Me.lmtYMoveRange1.TransparentBackground = True
        Me.lmtYMoveRange1.UnitNo = -1
        Me.lmtYMoveRange1.UppValue = MAXMOVERANGE
        '
        'lmtXMoveRange1
        '
        Me.lmtXMoveRange1.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_NONE
        Me.lmtXMoveRange1.DataIdent = ""
        Me.lmtXMoveRange1.DataIdentLow = "lowerMoveX"
        Me.lmtXMoveRange1.DataIdentUpp = "upperMoveX"
        Me.lmtXMoveRange1.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.lmtXMoveRange1.DecimalDigits = 4
        Me.lmtXMoveRange1.Location = New System.Drawing.Point(240, 29)
        Me.lmtXMoveRange1.LowValue = MINMOVERANGE
        Me.lmtXMoveRange1.MaxValue = MAXMOVERANGE
        Me.lmtXMoveRange1.MinValue = MINMOVERANGE
        Me.lmtXMoveRange1.Name = "lmtXMoveRange1"
        Me.lmtXMoveRange1.RefreshWindow = Nothing
        Me.lmtXMoveRange1.Size = New System.Drawing.Size(223, 20)
        Me.lmtXMoveRange1.StopChangeEvent = True
        Me.lmtXMoveRange1.TabIndex = 88
        Me.lmtXMoveRange1.Text = "LimitBox6"
        Me.lmtXMoveRange1.TextIdent = ""
        Me.lmtXMoveRange1.TransparentBackground = True
        Me.lmtXMoveRange1.UnitNo = -1
        Me.lmtXMoveRange1.UppValue = MAXMOVERANGE
        '
        'lblYMoveRange1
        '
        Me.lblYMoveRange1.DataIdent = ""
        Me.lblYMoveRange1.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblYMoveRange1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblYMoveRange1.Location = New System.Drawing.Point(13, 62)
        Me.lblYMoveRange1.Name = "lblYMoveRange1"
        Me.lblYMoveRange1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblYMoveRange1.RefreshWindow = Nothing
        Me.lblYMoveRange1.Size = New System.Drawing.Size(140, 19)
        Me.lblYMoveRange1.StopChangeEvent = True
        Me.lblYMoveRange1.TabIndex = 86
        Me.lblYMoveRange1.Text = "Y軸稼動範囲 :"
        Me.lblYMoveRange1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblYMoveRange1.TextIdent = "AxisYMoveRange"
        Me.lblYMoveRange1.TransparentBackground = True
        Me.lblYMoveRange1.UnitNo = -1
        '
        'lblXMoveRange1
        '
        Me.lblXMoveRange1.DataIdent = ""
        Me.lblXMoveRange1.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblXMoveRange1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXMoveRange1.Location = New System.Drawing.Point(13, 31)
        Me.lblXMoveRange1.Name = "lblXMoveRange1"
        Me.lblXMoveRange1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXMoveRange1.RefreshWindow = Nothing
        Me.lblXMoveRange1.Size = New System.Drawing.Size(140, 19)
        Me.lblXMoveRange1.StopChangeEvent = True
        Me.lblXMoveRange1.TabIndex = 85
        Me.lblXMoveRange1.Text = "X軸稼動範囲 :"
        Me.lblXMoveRange1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXMoveRange1.TextIdent = "AxisXMoveRange"
        Me.lblXMoveRange1.TransparentBackground = True
        Me.lblXMoveRange1.UnitNo = -1
        '
        'grpXYLStage
        '
        Me.grpXYLStage.Controls.Add(Me.lmtTMoveRange2)
        Me.grpXYLStage.Controls.Add(Me.lmtYMoveRange2)
        Me.grpXYLStage.Controls.Add(Me.lmtXMoveRange2)
        Me.grpXYLStage.Controls.Add(Me.lblTMoveRange2)
        Me.grpXYLStage.Controls.Add(Me.lblYMoveRange2)
        Me.grpXYLStage.Controls.Add(Me.lblXMoveRange2)
        Me.grpXYLStage.Controls.Add(Me.chkAxisY)
        Me.grpXYLStage.Controls.Add(Me.chkAxisX)
        Me.grpXYLStage.Controls.Add(Me.lblCameraMove)
        Me.grpXYLStage.Controls.Add(Me.rdoLinearDrive)
        Me.grpXYLStage.Controls.Add(Me.rdoRotationDrive)
        Me.grpXYLStage.Controls.Add(Me.lblThetaKind)
        Me.grpXYLStage.Controls.Add(Me.numCenterPosDist)
        Me.grpXYLStage.Controls.Add(Me.lblCenterPosDist)
        Me.grpXYLStage.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpXYLStage.FrameWidth = 2
        Me.grpXYLStage.Location = New System.Drawing.Point(13, 130)
        Me.grpXYLStage.Name = "grpXYLStage"
        Me.grpXYLStage.Size = New System.Drawing.Size(479, 219)
        Me.grpXYLStage.TextIdent = ""
        Me.grpXYLStage.TitleColor = System.Drawing.Color.Black
        Me.grpXYLStage.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpXYLStage.TitleText = "XYθステージ固有設定"
        Me.grpXYLStage.TransparentBackground = False
        '
        'lmtTMoveRange2
        '
        Me.lmtTMoveRange2.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_NONE
        Me.lmtTMoveRange2.DataIdent = ""
        Me.lmtTMoveRange2.DataIdentLow = ""
        Me.lmtTMoveRange2.DataIdentUpp = ""
        Me.lmtTMoveRange2.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.lmtTMoveRange2.DecimalDigits = 4
        Me.lmtTMoveRange2.Location = New System.Drawing.Point(240, 91)
        Me.lmtTMoveRange2.LowValue = MINMOVERANGE
        Me.lmtTMoveRange2.MaxValue = MAXMOVERANGE
        Me.lmtTMoveRange2.MinValue = MINMOVERANGE
        Me.lmtTMoveRange2.Name = "lmtTMoveRange2"
        Me.lmtTMoveRange2.RefreshWindow = Nothing
        Me.lmtTMoveRange2.Size = New System.Drawing.Size(223, 20)
        Me.lmtTMoveRange2.StopChangeEvent = True
        Me.lmtTMoveRange2.TabIndex = 90
        Me.lmtTMoveRange2.Text = "LimitBox3"
        Me.lmtTMoveRange2.TextIdent = ""
        Me.lmtTMoveRange2.TransparentBackground = True
        Me.lmtTMoveRange2.UnitNo = -1
        Me.lmtTMoveRange2.UppValue = MAXMOVERANGE
        '
        'lmtYMoveRange2
        '
        Me.lmtYMoveRange2.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_NONE
        Me.lmtYMoveRange2.DataIdent = ""
        Me.lmtYMoveRange2.DataIdentLow = "lowerMoveY"
        Me.lmtYMoveRange2.DataIdentUpp = "upperMoveY"
        Me.lmtYMoveRange2.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.lmtYMoveRange2.DecimalDigits = 4
        Me.lmtYMoveRange2.Location = New System.Drawing.Point(240, 60)
        Me.lmtYMoveRange2.LowValue = MINMOVERANGE
        Me.lmtYMoveRange2.MaxValue = MAXMOVERANGE
        Me.lmtYMoveRange2.MinValue = MINMOVERANGE
        Me.lmtYMoveRange2.Name = "lmtYMoveRange2"
        Me.lmtYMoveRange2.RefreshWindow = Nothing
        Me.lmtYMoveRange2.Size = New System.Drawing.Size(223, 20)
        Me.lmtYMoveRange2.StopChangeEvent = True
        Me.lmtYMoveRange2.TabIndex = 89
        Me.lmtYMoveRange2.Text = "LimitBox2"
        Me.lmtYMoveRange2.TextIdent = ""
        Me.lmtYMoveRange2.TransparentBackground = True
        Me.lmtYMoveRange2.UnitNo = -1
        Me.lmtYMoveRange2.UppValue = MAXMOVERANGE
        '
        'lmtXMoveRange2
        '
        Me.lmtXMoveRange2.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_NONE
        Me.lmtXMoveRange2.DataIdent = ""
        Me.lmtXMoveRange2.DataIdentLow = "lowerMoveX"
        Me.lmtXMoveRange2.DataIdentUpp = "upperMoveX"
        Me.lmtXMoveRange2.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.lmtXMoveRange2.DecimalDigits = 4
        Me.lmtXMoveRange2.Location = New System.Drawing.Point(240, 29)
        Me.lmtXMoveRange2.LowValue = MINMOVERANGE
        Me.lmtXMoveRange2.MaxValue = MAXMOVERANGE
        Me.lmtXMoveRange2.MinValue = MINMOVERANGE
        Me.lmtXMoveRange2.Name = "lmtXMoveRange2"
        Me.lmtXMoveRange2.RefreshWindow = Nothing
        Me.lmtXMoveRange2.Size = New System.Drawing.Size(223, 20)
        Me.lmtXMoveRange2.StopChangeEvent = True
        Me.lmtXMoveRange2.TabIndex = 88
        Me.lmtXMoveRange2.Text = "LimitBox1"
        Me.lmtXMoveRange2.TextIdent = ""
        Me.lmtXMoveRange2.TransparentBackground = True
        Me.lmtXMoveRange2.UnitNo = -1
        Me.lmtXMoveRange2.UppValue = MAXMOVERANGE
        '
        'lblTMoveRange2
        '
        Me.lblTMoveRange2.DataIdent = ""
        Me.lblTMoveRange2.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblTMoveRange2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTMoveRange2.Location = New System.Drawing.Point(13, 93)
        Me.lblTMoveRange2.Name = "lblTMoveRange2"
        Me.lblTMoveRange2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTMoveRange2.RefreshWindow = Nothing
        Me.lblTMoveRange2.Size = New System.Drawing.Size(221, 19)
        Me.lblTMoveRange2.StopChangeEvent = True
        Me.lblTMoveRange2.TabIndex = 87
        Me.lblTMoveRange2.Text = "Θ軸稼動範囲 :"
        Me.lblTMoveRange2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTMoveRange2.TextIdent = ""
        Me.lblTMoveRange2.TransparentBackground = True
        Me.lblTMoveRange2.UnitNo = -1
        '
        'lblYMoveRange2
        '
        Me.lblYMoveRange2.DataIdent = ""
        Me.lblYMoveRange2.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblYMoveRange2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblYMoveRange2.Location = New System.Drawing.Point(13, 62)
        Me.lblYMoveRange2.Name = "lblYMoveRange2"
        Me.lblYMoveRange2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblYMoveRange2.RefreshWindow = Nothing
        Me.lblYMoveRange2.Size = New System.Drawing.Size(140, 19)
        Me.lblYMoveRange2.StopChangeEvent = True
        Me.lblYMoveRange2.TabIndex = 86
        Me.lblYMoveRange2.Text = "Y軸稼動範囲 :"
        Me.lblYMoveRange2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblYMoveRange2.TextIdent = "AxisYMoveRange"
        Me.lblYMoveRange2.TransparentBackground = True
        Me.lblYMoveRange2.UnitNo = -1
        '
        'lblXMoveRange2
        '
        Me.lblXMoveRange2.DataIdent = ""
        Me.lblXMoveRange2.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblXMoveRange2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXMoveRange2.Location = New System.Drawing.Point(13, 31)
        Me.lblXMoveRange2.Name = "lblXMoveRange2"
        Me.lblXMoveRange2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXMoveRange2.RefreshWindow = Nothing
        Me.lblXMoveRange2.Size = New System.Drawing.Size(140, 19)
        Me.lblXMoveRange2.StopChangeEvent = True
        Me.lblXMoveRange2.TabIndex = 85
        Me.lblXMoveRange2.Text = "X軸稼動範囲 :"
        Me.lblXMoveRange2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXMoveRange2.TextIdent = "AxisXMoveRange"
        Me.lblXMoveRange2.TransparentBackground = True
        Me.lblXMoveRange2.UnitNo = -1
        '
        'chkAxisY
        '
        Me.chkAxisY.DataIdent = "cameraMoveAxisY"
        Me.chkAxisY.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.chkAxisY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkAxisY.Location = New System.Drawing.Point(365, 186)
        Me.chkAxisY.Name = "chkAxisY"
        Me.chkAxisY.RefreshWindow = Nothing
        Me.chkAxisY.Size = New System.Drawing.Size(100, 20)
        Me.chkAxisY.TabIndex = 83
        Me.chkAxisY.Text = "Y軸"
        Me.chkAxisY.TextIdent = "chkAxisY"
        Me.chkAxisY.UnitNo = -1
        Me.chkAxisY.ValueOff = 0
        Me.chkAxisY.ValueOn = 1
        '
        'chkAxisX
        '
        Me.chkAxisX.DataIdent = "cameraMoveAxisX"
        Me.chkAxisX.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.chkAxisX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkAxisX.Location = New System.Drawing.Point(240, 186)
        Me.chkAxisX.Name = "chkAxisX"
        Me.chkAxisX.RefreshWindow = Nothing
        Me.chkAxisX.Size = New System.Drawing.Size(126, 20)
        Me.chkAxisX.TabIndex = 84
        Me.chkAxisX.Text = "X軸"
        Me.chkAxisX.TextIdent = "chkAxisX"
        Me.chkAxisX.UnitNo = -1
        Me.chkAxisX.ValueOff = 0
        Me.chkAxisX.ValueOn = 1
        '
        'lblCameraMove
        '
        Me.lblCameraMove.DataIdent = ""
        Me.lblCameraMove.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblCameraMove.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCameraMove.Location = New System.Drawing.Point(13, 186)
        Me.lblCameraMove.Name = "lblCameraMove"
        Me.lblCameraMove.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCameraMove.RefreshWindow = Nothing
        Me.lblCameraMove.Size = New System.Drawing.Size(200, 25)
        Me.lblCameraMove.StopChangeEvent = True
        Me.lblCameraMove.TabIndex = 82
        Me.lblCameraMove.Text = "カメラ移動軸 ："
        Me.lblCameraMove.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCameraMove.TextIdent = "lblCameraMove"
        Me.lblCameraMove.TransparentBackground = True
        Me.lblCameraMove.UnitNo = -1
        '
        'rdoLinearDrive
        '
        Me.rdoLinearDrive.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoLinearDrive.Checked = True
        Me.rdoLinearDrive.DataIdent = "thetaType"
        Me.rdoLinearDrive.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.rdoLinearDrive.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoLinearDrive.Location = New System.Drawing.Point(365, 122)
        Me.rdoLinearDrive.Name = "rdoLinearDrive"
        Me.rdoLinearDrive.RefreshWindow = Nothing
        Me.rdoLinearDrive.Size = New System.Drawing.Size(106, 20)
        Me.rdoLinearDrive.TabIndex = 81
        Me.rdoLinearDrive.Text = "直線駆動"
        Me.rdoLinearDrive.TextIdent = "rdoLinearDrive"
        Me.rdoLinearDrive.TransparentBackground = True
        Me.rdoLinearDrive.UnitNo = -1
        Me.rdoLinearDrive.Value = 1
        '
        'rdoRotationDrive
        '
        Me.rdoRotationDrive.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoRotationDrive.Checked = True
        Me.rdoRotationDrive.DataIdent = "thetaType"
        Me.rdoRotationDrive.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.rdoRotationDrive.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoRotationDrive.Location = New System.Drawing.Point(240, 122)
        Me.rdoRotationDrive.Name = "rdoRotationDrive"
        Me.rdoRotationDrive.RefreshWindow = Nothing
        Me.rdoRotationDrive.Size = New System.Drawing.Size(126, 20)
        Me.rdoRotationDrive.TabIndex = 80
        Me.rdoRotationDrive.Text = "ダイレクト駆動"
        Me.rdoRotationDrive.TextIdent = "rdoRotationDrive"
        Me.rdoRotationDrive.TransparentBackground = True
        Me.rdoRotationDrive.UnitNo = -1
        Me.rdoRotationDrive.Value = 0
        '
        'lblThetaKind
        '
        Me.lblThetaKind.DataIdent = ""
        Me.lblThetaKind.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblThetaKind.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblThetaKind.Location = New System.Drawing.Point(13, 124)
        Me.lblThetaKind.Name = "lblThetaKind"
        Me.lblThetaKind.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblThetaKind.RefreshWindow = Nothing
        Me.lblThetaKind.Size = New System.Drawing.Size(151, 19)
        Me.lblThetaKind.StopChangeEvent = True
        Me.lblThetaKind.TabIndex = 79
        Me.lblThetaKind.Text = "θ軸種類 :"
        Me.lblThetaKind.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblThetaKind.TextIdent = "lblThetaKind"
        Me.lblThetaKind.TransparentBackground = True
        Me.lblThetaKind.UnitNo = -1
        '
        'numCenterPosDist
        '
        Me.numCenterPosDist.BackColor = System.Drawing.SystemColors.Window
        Me.numCenterPosDist.DataIdent = "centerPositionDist"
        Me.numCenterPosDist.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.numCenterPosDist.DecimalDigits = 6
        Me.numCenterPosDist.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numCenterPosDist.Location = New System.Drawing.Point(333, 153)
        Me.numCenterPosDist.MaxValue = 99999.999999
        Me.numCenterPosDist.Measurement = 0
        Me.numCenterPosDist.MinValue = 0
        Me.numCenterPosDist.Name = "numCenterPosDist"
        Me.numCenterPosDist.RefreshWindow = Nothing
        Me.numCenterPosDist.Size = New System.Drawing.Size(130, 20)
        Me.numCenterPosDist.StopChangeEvent = True
        Me.numCenterPosDist.TabIndex = 51
        Me.numCenterPosDist.TextIdent = ""
        Me.numCenterPosDist.TransparentBackground = False
        Me.numCenterPosDist.UnitNo = -1
        Me.numCenterPosDist.Value = 0.0R
        '
        'lblCenterPosDist
        '
        Me.lblCenterPosDist.DataIdent = ""
        Me.lblCenterPosDist.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblCenterPosDist.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCenterPosDist.Location = New System.Drawing.Point(13, 155)
        Me.lblCenterPosDist.Name = "lblCenterPosDist"
        Me.lblCenterPosDist.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterPosDist.RefreshWindow = Nothing
        Me.lblCenterPosDist.Size = New System.Drawing.Size(271, 19)

    End Sub '本関数はInitializeComponent ( )相当の関数(pat2)

End Class
