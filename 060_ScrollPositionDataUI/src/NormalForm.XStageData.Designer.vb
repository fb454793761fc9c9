Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.lblXYZWPRRotPolarVal.RefreshWindow = Nothing
        Me.lblXYZWPRRotPolarVal.Size = New System.Drawing.Size(100, 19)
        Me.lblXYZWPRRotPolarVal.StopChangeEvent = True
        Me.lblXYZWPRRotPolarVal.TabIndex = 51
        Me.lblXYZWPRRotPolarVal.Text = "回転極性 ："
        Me.lblXYZWPRRotPolarVal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZWPRRotPolarVal.TextIdent = "lblRotPolarVal"
        Me.lblXYZWPRRotPolarVal.TransparentBackground = True
        Me.lblXYZWPRRotPolarVal.UnitNo = -1
        '
        'lblXYZWPRRobot
        '
        Me.lblXYZWPRRobot.DataIdent = ""
        Me.lblXYZWPRRobot.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblXYZWPRRobot.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZWPRRobot.Location = New System.Drawing.Point(214, 25)
        Me.lblXYZWPRRobot.Name = "lblXYZWPRRobot"
        Me.lblXYZWPRRobot.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZWPRRobot.RefreshWindow = Nothing
        Me.lblXYZWPRRobot.Size = New System.Drawing.Size(306, 19)
        Me.lblXYZWPRRobot.StopChangeEvent = True
        Me.lblXYZWPRRobot.TabIndex = 52
        Me.lblXYZWPRRobot.Text = "6軸(XYZWPR) ロボット"
        Me.lblXYZWPRRobot.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZWPRRobot.TextIdent = "lblRobotXYZWPR"
        Me.lblXYZWPRRobot.TransparentBackground = True
        Me.lblXYZWPRRobot.UnitNo = -1
        '
        'lblXYZWPRRot
        '
        Me.lblXYZWPRRot.DataIdent = ""
        Me.lblXYZWPRRot.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblXYZWPRRot.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZWPRRot.Location = New System.Drawing.Point(213, 50)
        Me.lblXYZWPRRot.Name = "lblXYZWPRRot"
        Me.lblXYZWPRRot.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZWPRRot.RefreshWindow = Nothing
        Me.lblXYZWPRRot.Size = New System.Drawing.Size(305, 19)
        Me.lblXYZWPRRot.StopChangeEvent = True
        Me.lblXYZWPRRot.TabIndex = 53
        Me.lblXYZWPRRot.Text = "正極性"
        Me.lblXYZWPRRot.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZWPRRot.TextIdent = ""
        Me.lblXYZWPRRot.TransparentBackground = True
        Me.lblXYZWPRRot.UnitNo = -1
        '
        'grpParamXYZWPR
        '
        Me.grpParamXYZWPR.Controls.Add(Me.lblXYZWPRPoseRotationType)
        Me.grpParamXYZWPR.Controls.Add(Me.lblXYZWPRPoseRotationTypeSetting)
        Me.grpParamXYZWPR.Controls.Add(Me.lblXYZWPRCameraMountSetting)
        Me.grpParamXYZWPR.Controls.Add(Me.lblXYZWPRCameraMount)
        Me.grpParamXYZWPR.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpParamXYZWPR.FrameWidth = 2
        Me.grpParamXYZWPR.Location = New System.Drawing.Point(15, 80)
        Me.grpParamXYZWPR.Name = "grpParamXYZWPR"
        Me.grpParamXYZWPR.Size = New System.Drawing.Size(507, 74)
        Me.grpParamXYZWPR.TextIdent = "grpParam"
        Me.grpParamXYZWPR.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpParamXYZWPR.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpParamXYZWPR.TitleText = "固有パラメータ"
        Me.grpParamXYZWPR.TransparentBackground = False
        '
        'lblXYZWPRPoseRotationType
        '
        Me.lblXYZWPRPoseRotationType.DataIdent = ""
        Me.lblXYZWPRPoseRotationType.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblXYZWPRPoseRotationType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZWPRPoseRotationType.Location = New System.Drawing.Point(15, 50)
        Me.lblXYZWPRPoseRotationType.Name = "lblXYZWPRPoseRotationType"
        Me.lblXYZWPRPoseRotationType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZWPRPoseRotationType.RefreshWindow = Nothing
        Me.lblXYZWPRPoseRotationType.Size = New System.Drawing.Size(192, 19)
        Me.lblXYZWPRPoseRotationType.StopChangeEvent = True
        Me.lblXYZWPRPoseRotationType.TabIndex = 99
        Me.lblXYZWPRPoseRotationType.Text = "ロボット座標系定義 :"
        Me.lblXYZWPRPoseRotationType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZWPRPoseRotationType.TextIdent = "lblPoseRotationType"
        Me.lblXYZWPRPoseRotationType.TransparentBackground = True
        Me.lblXYZWPRPoseRotationType.UnitNo = -1
        '
        'lblXYZWPRPoseRotationTypeSetting
        '
        Me.lblXYZWPRPoseRotationTypeSetting.DataIdent = ""
        Me.lblXYZWPRPoseRotationTypeSetting.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblXYZWPRPoseRotationTypeSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZWPRPoseRotationTypeSetting.Location = New System.Drawing.Point(227, 50)
        Me.lblXYZWPRPoseRotationTypeSetting.Name = "lblXYZWPRPoseRotationTypeSetting"
        Me.lblXYZWPRPoseRotationTypeSetting.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZWPRPoseRotationTypeSetting.RefreshWindow = Nothing
        Me.lblXYZWPRPoseRotationTypeSetting.Size = New System.Drawing.Size(200, 19)
        Me.lblXYZWPRPoseRotationTypeSetting.StopChangeEvent = True
        Me.lblXYZWPRPoseRotationTypeSetting.TabIndex = 100
        Me.lblXYZWPRPoseRotationTypeSetting.Text = "X軸 + Y軸"
        Me.lblXYZWPRPoseRotationTypeSetting.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZWPRPoseRotationTypeSetting.TextIdent = ""
        Me.lblXYZWPRPoseRotationTypeSetting.TransparentBackground = True
        Me.lblXYZWPRPoseRotationTypeSetting.UnitNo = -1
        '
        'lblXYZWPRCameraMountSetting
        '
        Me.lblXYZWPRCameraMountSetting.DataIdent = ""
        Me.lblXYZWPRCameraMountSetting.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblXYZWPRCameraMountSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZWPRCameraMountSetting.Location = New System.Drawing.Point(227, 25)
        Me.lblXYZWPRCameraMountSetting.Name = "lblXYZWPRCameraMountSetting"
        Me.lblXYZWPRCameraMountSetting.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZWPRCameraMountSetting.RefreshWindow = Nothing
        Me.lblXYZWPRCameraMountSetting.Size = New System.Drawing.Size(258, 19)
        Me.lblXYZWPRCameraMountSetting.StopChangeEvent = True
        Me.lblXYZWPRCameraMountSetting.TabIndex = 52
        Me.lblXYZWPRCameraMountSetting.Text = "固定"
        Me.lblXYZWPRCameraMountSetting.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZWPRCameraMountSetting.TextIdent = ""
        Me.lblXYZWPRCameraMountSetting.TransparentBackground = True
        Me.lblXYZWPRCameraMountSetting.UnitNo = -1
        '
        'lblXYZWPRCameraMount
        '
        Me.lblXYZWPRCameraMount.DataIdent = ""
        Me.lblXYZWPRCameraMount.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblXYZWPRCameraMount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZWPRCameraMount.Location = New System.Drawing.Point(15, 25)
        Me.lblXYZWPRCameraMount.Name = "lblXYZWPRCameraMount"
        Me.lblXYZWPRCameraMount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZWPRCameraMount.RefreshWindow = Nothing
        Me.lblXYZWPRCameraMount.Size = New System.Drawing.Size(206, 19)
        Me.lblXYZWPRCameraMount.StopChangeEvent = True
        Me.lblXYZWPRCameraMount.TabIndex = 51
        Me.lblXYZWPRCameraMount.Text = "カメラ設置方法 ："
        Me.lblXYZWPRCameraMount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZWPRCameraMount.TextIdent = "lblCameraMount"
        Me.lblXYZWPRCameraMount.TransparentBackground = True
        Me.lblXYZWPRCameraMount.UnitNo = -1
        '
        'grpDataXorY
        '
        Me.grpDataXorY.Controls.Add(Me.lblXorYCoordinate)
        Me.grpDataXorY.Controls.Add(Me.lblXorYCoordinateValue)
        Me.grpDataXorY.Controls.Add(Me.lblMoveXorY)
        Me.grpDataXorY.Controls.Add(Me.lblMoveAxisXorY)
        Me.grpDataXorY.Controls.Add(Me.lblStageTypeXorY)
        Me.grpDataXorY.Controls.Add(Me.lblXorYStage)
        Me.grpDataXorY.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataXorY.FrameWidth = 2
        Me.grpDataXorY.Location = New System.Drawing.Point(710, 16)
        Me.grpDataXorY.Name = "grpDataXorY"
        Me.grpDataXorY.Size = New System.Drawing.Size(341, 102)
        Me.grpDataXorY.TextIdent = "grpRefData"
        Me.grpDataXorY.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXorY.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataXorY.TitleText = "参照データ表示"
        Me.grpDataXorY.TransparentBackground = False
        Me.grpDataXorY.Visible = False
        '
        'lblXorYCoordinate
        '
        Me.lblXorYCoordinate.DataIdent = ""
        Me.lblXorYCoordinate.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblXorYCoordinate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXorYCoordinate.Location = New System.Drawing.Point(15, 72)
        Me.lblXorYCoordinate.Name = "lblXorYCoordinate"
        Me.lblXorYCoordinate.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXorYCoordinate.RefreshWindow = Nothing
        Me.lblXorYCoordinate.Size = New System.Drawing.Size(130, 19)
        Me.lblXorYCoordinate.StopChangeEvent = True
        Me.lblXorYCoordinate.TabIndex = 104
        Me.lblXorYCoordinate.Text = "座標系 ："
        Me.lblXorYCoordinate.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXorYCoordinate.TextIdent = "lblCoordinate"
        Me.lblXorYCoordinate.TransparentBackground = True
        Me.lblXorYCoordinate.UnitNo = -1
        '
        'lblXorYCoordinateValue
        '
        Me.lblXorYCoordinateValue.DataIdent = ""
        Me.lblXorYCoordinateValue.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblXorYCoordinateValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXorYCoordinateValue.Location = New System.Drawing.Point(148, 72)
        Me.lblXorYCoordinateValue.Name = "lblXorYCoordinateValue"
        Me.lblXorYCoordinateValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXorYCoordinateValue.RefreshWindow = Nothing
        Me.lblXorYCoordinateValue.Size = New System.Drawing.Size(180, 19)
        Me.lblXorYCoordinateValue.StopChangeEvent = True
        Me.lblXorYCoordinateValue.TabIndex = 105
        Me.lblXorYCoordinateValue.Text = "左手系/右手系"
        Me.lblXorYCoordinateValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXorYCoordinateValue.TextIdent = ""
        Me.lblXorYCoordinateValue.TransparentBackground = True
        Me.lblXorYCoordinateValue.UnitNo = -1
        '
        'lblMoveXorY
        '
        Me.lblMoveXorY.DataIdent = ""
        Me.lblMoveXorY.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMoveXorY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveXorY.Location = New System.Drawing.Point(15, 47)
        Me.lblMoveXorY.Name = "lblMoveXorY"
        Me.lblMoveXorY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveXorY.RefreshWindow = Nothing
        Me.lblMoveXorY.Size = New System.Drawing.Size(130, 19)
        Me.lblMoveXorY.StopChangeEvent = True
        Me.lblMoveXorY.TabIndex = 102
        Me.lblMoveXorY.Text = "移動軸 ："
        Me.lblMoveXorY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveXorY.TextIdent = "lblMoveAxis"
        Me.lblMoveXorY.TransparentBackground = True
        Me.lblMoveXorY.UnitNo = -1
        '
        'lblMoveAxisXorY
        '
        Me.lblMoveAxisXorY.DataIdent = ""
        Me.lblMoveAxisXorY.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMoveAxisXorY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveAxisXorY.Location = New System.Drawing.Point(148, 47)
        Me.lblMoveAxisXorY.Name = "lblMoveAxisXorY"
        Me.lblMoveAxisXorY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxisXorY.RefreshWindow = Nothing
        Me.lblMoveAxisXorY.Size = New System.Drawing.Size(180, 19)
        Me.lblMoveAxisXorY.StopChangeEvent = True
        Me.lblMoveAxisXorY.TabIndex = 103
        Me.lblMoveAxisXorY.Text = "X軸"
        Me.lblMoveAxisXorY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxisXorY.TextIdent = ""
        Me.lblMoveAxisXorY.TransparentBackground = True
        Me.lblMoveAxisXorY.UnitNo = -1
        '
        'lblStageTypeXorY
        '
        Me.lblStageTypeXorY.DataIdent = ""
        Me.lblStageTypeXorY.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblStageTypeXorY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageTypeXorY.Location = New System.Drawing.Point(15, 25)
        Me.lblStageTypeXorY.Name = "lblStageTypeXorY"
        Me.lblStageTypeXorY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageTypeXorY.RefreshWindow = Nothing
        Me.lblStageTypeXorY.Size = New System.Drawing.Size(104, 19)
        Me.lblStageTypeXorY.StopChangeEvent = True
        Me.lblStageTypeXorY.TabIndex = 38
        Me.lblStageTypeXorY.Text = "ステージ種類 ："
        Me.lblStageTypeXorY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageTypeXorY.TextIdent = "lblStageType"
        Me.lblStageTypeXorY.TransparentBackground = True
        Me.lblStageTypeXorY.UnitNo = -1
        '
        'lblXorYStage
        '
        Me.lblXorYStage.DataIdent = ""
        Me.lblXorYStage.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblXorYStage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXorYStage.Location = New System.Drawing.Point(148, 25)
        Me.lblXorYStage.Name = "lblXorYStage"
        Me.lblXorYStage.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXorYStage.RefreshWindow = Nothing
        Me.lblXorYStage.Size = New System.Drawing.Size(180, 19)
        Me.lblXorYStage.StopChangeEvent = True
        Me.lblXorYStage.TabIndex = 44
        Me.lblXorYStage.Text = "X(Y)ステージ"
        Me.lblXorYStage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXorYStage.TextIdent = "lblXorYStage"
        Me.lblXorYStage.TransparentBackground = True
        Me.lblXorYStage.UnitNo = -1
        '
        'grpDataXL
        '
        Me.grpDataXL.Controls.Add(Me.lblXLCoordinate)
        Me.grpDataXL.Controls.Add(Me.lblXLCoordinateValue)
        Me.grpDataXL.Controls.Add(Me.lblMoveXL)
        Me.grpDataXL.Controls.Add(Me.lblMoveAxis7)
        Me.grpDataXL.Controls.Add(Me.lblCamMoveXL)
        Me.grpDataXL.Controls.Add(Me.lblMoveAxisXL)
        Me.grpDataXL.Controls.Add(Me.lblThetaTypeXL)
        Me.grpDataXL.Controls.Add(Me.lblThetaKindXL)
        Me.grpDataXL.Controls.Add(Me.grpParam7)
        Me.grpDataXL.Controls.Add(Me.lblStageType7)
        Me.grpDataXL.Controls.Add(Me.lblRotPolarVal7)
        Me.grpDataXL.Controls.Add(Me.lblStageXL)
        Me.grpDataXL.Controls.Add(Me.lblRotXL)
        Me.grpDataXL.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataXL.FrameWidth = 2
        Me.grpDataXL.Location = New System.Drawing.Point(363, 152)
        Me.grpDataXL.Name = "grpDataXL"
        Me.grpDataXL.Size = New System.Drawing.Size(541, 259)
        Me.grpDataXL.TextIdent = "grpRefData"
        Me.grpDataXL.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXL.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataXL.TitleText = "参照データ表示"
        Me.grpDataXL.TransparentBackground = False
        Me.grpDataXL.Visible = False
        '
        'lblXLCoordinate
        '
        Me.lblXLCoordinate.DataIdent = ""
        Me.lblXLCoordinate.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblXLCoordinate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXLCoordinate.Location = New System.Drawing.Point(15, 102)
        Me.lblXLCoordinate.Name = "lblXLCoordinate"
        Me.lblXLCoordinate.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXLCoordinate.RefreshWindow = Nothing
        Me.lblXLCoordinate.Size = New System.Drawing.Size(130, 19)
        Me.lblXLCoordinate.StopChangeEvent = True
        Me.lblXLCoordinate.TabIndex = 104
        Me.lblXLCoordinate.Text = "座標系 ："
        Me.lblXLCoordinate.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXLCoordinate.TextIdent = "lblCoordinate"
        Me.lblXLCoordinate.TransparentBackground = True
        Me.lblXLCoordinate.UnitNo = -1
        '
        'lblXLCoordinateValue
        '
        Me.lblXLCoordinateValue.DataIdent = ""
        Me.lblXLCoordinateValue.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblXLCoordinateValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXLCoordinateValue.Location = New System.Drawing.Point(211, 100)
        Me.lblXLCoordinateValue.Name = "lblXLCoordinateValue"
        Me.lblXLCoordinateValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXLCoordinateValue.RefreshWindow = Nothing
        Me.lblXLCoordinateValue.Size = New System.Drawing.Size(180, 19)
        Me.lblXLCoordinateValue.StopChangeEvent = True
        Me.lblXLCoordinateValue.TabIndex = 105
        Me.lblXLCoordinateValue.Text = "左手系/右手系"
        Me.lblXLCoordinateValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXLCoordinateValue.TextIdent = ""
        Me.lblXLCoordinateValue.TransparentBackground = True
        Me.lblXLCoordinateValue.UnitNo = -1
        '
        'lblMoveXL
        '
        Me.lblMoveXL.DataIdent = ""
        Me.lblMoveXL.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMoveXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveXL.Location = New System.Drawing.Point(15, 50)
        Me.lblMoveXL.Name = "lblMoveXL"
        Me.lblMoveXL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveXL.RefreshWindow = Nothing
        Me.lblMoveXL.Size = New System.Drawing.Size(130, 19)
        Me.lblMoveXL.StopChangeEvent = True
        Me.lblMoveXL.TabIndex = 100
        Me.lblMoveXL.Text = "移動軸 ："
        Me.lblMoveXL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveXL.TextIdent = "lblMoveAxis"
        Me.lblMoveXL.TransparentBackground = True
        Me.lblMoveXL.UnitNo = -1
        '
        'lblMoveAxis7
        '
        Me.lblMoveAxis7.DataIdent = ""
        Me.lblMoveAxis7.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMoveAxis7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveAxis7.Location = New System.Drawing.Point(213, 48)
        Me.lblMoveAxis7.Name = "lblMoveAxis7"
        Me.lblMoveAxis7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxis7.RefreshWindow = Nothing
        Me.lblMoveAxis7.Size = New System.Drawing.Size(200, 19)
        Me.lblMoveAxis7.StopChangeEvent = True
        Me.lblMoveAxis7.TabIndex = 101
        Me.lblMoveAxis7.Text = "X軸"
        Me.lblMoveAxis7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxis7.TextIdent = ""
        Me.lblMoveAxis7.TransparentBackground = True
        Me.lblMoveAxis7.UnitNo = -1
        '
        'lblCamMoveXL
        '
        Me.lblCamMoveXL.DataIdent = ""
        Me.lblCamMoveXL.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblCamMoveXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCamMoveXL.Location = New System.Drawing.Point(15, 128)
        Me.lblCamMoveXL.Name = "lblCamMoveXL"
        Me.lblCamMoveXL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCamMoveXL.RefreshWindow = Nothing
        Me.lblCamMoveXL.Size = New System.Drawing.Size(192, 19)
        Me.lblCamMoveXL.StopChangeEvent = True
        Me.lblCamMoveXL.TabIndex = 97
        Me.lblCamMoveXL.Text = "カメラ移動軸 ："
        Me.lblCamMoveXL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCamMoveXL.TextIdent = "lblCameraMove"
        Me.lblCamMoveXL.TransparentBackground = True
        Me.lblCamMoveXL.UnitNo = -1
        '
        'lblMoveAxisXL
        '
        Me.lblMoveAxisXL.DataIdent = ""
        Me.lblMoveAxisXL.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMoveAxisXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveAxisXL.Location = New System.Drawing.Point(213, 126)
        Me.lblMoveAxisXL.Name = "lblMoveAxisXL"
        Me.lblMoveAxisXL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxisXL.RefreshWindow = Nothing
        Me.lblMoveAxisXL.Size = New System.Drawing.Size(200, 19)
        Me.lblMoveAxisXL.StopChangeEvent = True
        Me.lblMoveAxisXL.TabIndex = 98
        Me.lblMoveAxisXL.Text = "X軸"
        Me.lblMoveAxisXL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxisXL.TextIdent = ""
        Me.lblMoveAxisXL.TransparentBackground = True
        Me.lblMoveAxisXL.UnitNo = -1
        '
        'lblThetaTypeXL
        '
        Me.lblThetaTypeXL.DataIdent = ""
        Me.lblThetaTypeXL.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblThetaTypeXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblThetaTypeXL.Location = New System.Drawing.Point(213, 151)
        Me.lblThetaTypeXL.Name = "lblThetaTypeXL"
        Me.lblThetaTypeXL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblThetaTypeXL.RefreshWindow = Nothing
        Me.lblThetaTypeXL.Size = New System.Drawing.Size(192, 19)
        Me.lblThetaTypeXL.StopChangeEvent = True
        Me.lblThetaTypeXL.TabIndex = 85
        Me.lblThetaTypeXL.Text = "直線駆動"
        Me.lblThetaTypeXL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblThetaTypeXL.TextIdent = "lblLinearDrive"
        Me.lblThetaTypeXL.TransparentBackground = True
        Me.lblThetaTypeXL.UnitNo = -1
        '
        'lblThetaKindXL
        '
        Me.lblThetaKindXL.DataIdent = ""
        Me.lblThetaKindXL.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblThetaKindXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblThetaKindXL.Location = New System.Drawing.Point(15, 153)
        Me.lblThetaKindXL.Name = "lblThetaKindXL"
        Me.lblThetaKindXL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblThetaKindXL.RefreshWindow = Nothing
        Me.lblThetaKindXL.Size = New System.Drawing.Size(99, 19)
        Me.lblThetaKindXL.StopChangeEvent = True
        Me.lblThetaKindXL.TabIndex = 84
        Me.lblThetaKindXL.Text = "θ軸種類 :"
        Me.lblThetaKindXL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblThetaKindXL.TextIdent = "lblThetaKind"
        Me.lblThetaKindXL.TransparentBackground = True
        Me.lblThetaKindXL.UnitNo = -1
        '
        'grpParam7
        '
        Me.grpParam7.Controls.Add(Me.lblCenterPosDist7)
        Me.grpParam7.Controls.Add(Me.lblDist7)
        Me.grpParam7.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpParam7.FrameWidth = 2
        Me.grpParam7.Location = New System.Drawing.Point(15, 190)
        Me.grpParam7.Name = "grpParam7"
        Me.grpParam7.Size = New System.Drawing.Size(507, 57)
        Me.grpParam7.TextIdent = "grpParam"
        Me.grpParam7.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpParam7.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpParam7.TitleText = "固有パラメータ"
        Me.grpParam7.TransparentBackground = False
        '
        'lblCenterPosDist7
        '
        Me.lblCenterPosDist7.DataIdent = ""
        Me.lblCenterPosDist7.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblCenterPosDist7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCenterPosDist7.Location = New System.Drawing.Point(15, 25)
        Me.lblCenterPosDist7.Name = "lblCenterPosDist7"
        Me.lblCenterPosDist7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterPosDist7.RefreshWindow = Nothing
        Me.lblCenterPosDist7.Size = New System.Drawing.Size(320, 19)
        Me.lblCenterPosDist7.StopChangeEvent = True
        Me.lblCenterPosDist7.TabIndex = 51
        Me.lblCenterPosDist7.Text = "回転中心から直線軸までの距離 ："
        Me.lblCenterPosDist7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCenterPosDist7.TextIdent = "lblCenterPosDist"
        Me.lblCenterPosDist7.TransparentBackground = True
        Me.lblCenterPosDist7.UnitNo = -1
        '
        'lblDist7
        '
        Me.lblDist7.DataIdent = ""
        Me.lblDist7.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblDist7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDist7.Location = New System.Drawing.Point(351, 25)
        Me.lblDist7.Name = "lblDist7"
        Me.lblDist7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDist7.RefreshWindow = Nothing
        Me.lblDist7.Size = New System.Drawing.Size(125, 19)
        Me.lblDist7.StopChangeEvent = True
        Me.lblDist7.TabIndex = 44
        Me.lblDist7.Text = "0.000000"
        Me.lblDist7.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDist7.TextIdent = ""
        Me.lblDist7.TransparentBackground = True
        Me.lblDist7.UnitNo = -1
        '
        'lblStageType7
        '
        Me.lblStageType7.DataIdent = ""
        Me.lblStageType7.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblStageType7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageType7.Location = New System.Drawing.Point(15, 25)
        Me.lblStageType7.Name = "lblStageType7"
        Me.lblStageType7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageType7.RefreshWindow = Nothing
        Me.lblStageType7.Size = New System.Drawing.Size(104, 19)
        Me.lblStageType7.StopChangeEvent = True
        Me.lblStageType7.TabIndex = 50
        Me.lblStageType7.Text = "ステージ種類 ："
        Me.lblStageType7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageType7.TextIdent = "lblStageType"
        Me.lblStageType7.TransparentBackground = True
        Me.lblStageType7.UnitNo = -1
        '
        'lblRotPolarVal7
        '
        Me.lblRotPolarVal7.DataIdent = ""
        Me.lblRotPolarVal7.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblRotPolarVal7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotPolarVal7.Location = New System.Drawing.Point(15, 75)
        Me.lblRotPolarVal7.Name = "lblRotPolarVal7"
        Me.lblRotPolarVal7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotPolarVal7.RefreshWindow = Nothing
        Me.lblRotPolarVal7.Size = New System.Drawing.Size(100, 19)
        Me.lblRotPolarVal7.StopChangeEvent = True
        Me.lblRotPolarVal7.TabIndex = 51
        Me.lblRotPolarVal7.Text = "回転極性 ："
        Me.lblRotPolarVal7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotPolarVal7.TextIdent = "lblRotPolarVal"
        Me.lblRotPolarVal7.TransparentBackground = True
        Me.lblRotPolarVal7.UnitNo = -1
        '
        'lblStageXL
        '
        Me.lblStageXL.DataIdent = ""
        Me.lblStageXL.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblStageXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageXL.Location = New System.Drawing.Point(213, 23)
        Me.lblStageXL.Name = "lblStageXL"
        Me.lblStageXL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageXL.RefreshWindow = Nothing
        Me.lblStageXL.Size = New System.Drawing.Size(309, 19)
        Me.lblStageXL.StopChangeEvent = True
        Me.lblStageXL.TabIndex = 52
        Me.lblStageXL.Text = "Xθ(θ軸直線駆動)ステージ"
        Me.lblStageXL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageXL.TextIdent = ""
        Me.lblStageXL.TransparentBackground = True
        Me.lblStageXL.UnitNo = -1
        '
        'lblRotXL
        '
        Me.lblRotXL.DataIdent = ""
        Me.lblRotXL.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblRotXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotXL.Location = New System.Drawing.Point(213, 73)
        Me.lblRotXL.Name = "lblRotXL"
        Me.lblRotXL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotXL.RefreshWindow = Nothing
        Me.lblRotXL.Size = New System.Drawing.Size(309, 19)
        Me.lblRotXL.StopChangeEvent = True
        Me.lblRotXL.TabIndex = 53
        Me.lblRotXL.Text = "正極性"
        Me.lblRotXL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotXL.TextIdent = ""
        Me.lblRotXL.TransparentBackground = True
        Me.lblRotXL.UnitNo = -1
        '
        'grpDataXT
        '
        Me.grpDataXT.Controls.Add(Me.lblXthCoordinate)
        Me.grpDataXT.Controls.Add(Me.lblXthCoordinateValue)
        Me.grpDataXT.Controls.Add(Me.lblMoveXT)
        Me.grpDataXT.Controls.Add(Me.lblMoveAxis8)
        Me.grpDataXT.Controls.Add(Me.lblCamMoveXT)
        Me.grpDataXT.Controls.Add(Me.lblMoveAxisXT)
        Me.grpDataXT.Controls.Add(Me.lblThetaTypeXT)
        Me.grpDataXT.Controls.Add(Me.lblThetaKindXT)
        Me.grpDataXT.Controls.Add(Me.lblStageType8)
        Me.grpDataXT.Controls.Add(Me.lblRotPolarVal8)
        Me.grpDataXT.Controls.Add(Me.lblStageXT)
        Me.grpDataXT.Controls.Add(Me.lblRotXT)
        Me.grpDataXT.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataXT.FrameWidth = 2
        Me.grpDataXT.Location = New System.Drawing.Point(710, 16)
        Me.grpDataXT.Name = "grpDataXT"
        Me.grpDataXT.Size = New System.Drawing.Size(341, 181)
        Me.grpDataXT.TextIdent = "grpRefData"
        Me.grpDataXT.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXT.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataXT.TitleText = "参照データ表示"
        Me.grpDataXT.TransparentBackground = False
        Me.grpDataXT.Visible = False
        '
        'lblXthCoordinate
        '
        Me.lblXthCoordinate.DataIdent = ""
        Me.lblXthCoordinate.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblXthCoordinate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXthCoordinate.Location = New System.Drawing.Point(15, 99)
        Me.lblXthCoordinate.Name = "lblXthCoordinate"
        Me.lblXthCoordinate.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXthCoordinate.RefreshWindow = Nothing
        Me.lblXthCoordinate.Size = New System.Drawing.Size(121, 19)
        Me.lblXthCoordinate.StopChangeEvent = True
        Me.lblXthCoordinate.TabIndex = 106
        Me.lblXthCoordinate.Text = "座標系 :"
        Me.lblXthCoordinate.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXthCoordinate.TextIdent = "lblCoordinate"
        Me.lblXthCoordinate.TransparentBackground = True
        Me.lblXthCoordinate.UnitNo = -1
        '
        'lblXthCoordinateValue
        '
        Me.lblXthCoordinateValue.DataIdent = ""
        Me.lblXthCoordinateValue.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblXthCoordinateValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXthCoordinateValue.Location = New System.Drawing.Point(190, 99)
        Me.lblXthCoordinateValue.Name = "lblXthCoordinateValue"
        Me.lblXthCoordinateValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXthCoordinateValue.RefreshWindow = Nothing
        Me.lblXthCoordinateValue.Size = New System.Drawing.Size(138, 19)
        Me.lblXthCoordinateValue.StopChangeEvent = True
        Me.lblXthCoordinateValue.TabIndex = 105
        Me.lblXthCoordinateValue.Text = "左手系/右手系"
        Me.lblXthCoordinateValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXthCoordinateValue.TextIdent = ""
        Me.lblXthCoordinateValue.TransparentBackground = True
        Me.lblXthCoordinateValue.UnitNo = -1
        '
        'lblMoveXT
        '
        Me.lblMoveXT.DataIdent = ""
        Me.lblMoveXT.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMoveXT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveXT.Location = New System.Drawing.Point(15, 50)
        Me.lblMoveXT.Name = "lblMoveXT"
        Me.lblMoveXT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveXT.RefreshWindow = Nothing
        Me.lblMoveXT.Size = New System.Drawing.Size(130, 19)
        Me.lblMoveXT.StopChangeEvent = True
        Me.lblMoveXT.TabIndex = 102
        Me.lblMoveXT.Text = "移動軸 ："
        Me.lblMoveXT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveXT.TextIdent = "lblMoveAxis"
        Me.lblMoveXT.TransparentBackground = True
        Me.lblMoveXT.UnitNo = -1
        '
        'lblMoveAxis8
        '
        Me.lblMoveAxis8.DataIdent = ""
        Me.lblMoveAxis8.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMoveAxis8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveAxis8.Location = New System.Drawing.Point(190, 50)
        Me.lblMoveAxis8.Name = "lblMoveAxis8"
        Me.lblMoveAxis8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxis8.RefreshWindow = Nothing
        Me.lblMoveAxis8.Size = New System.Drawing.Size(138, 19)
        Me.lblMoveAxis8.StopChangeEvent = True
        Me.lblMoveAxis8.TabIndex = 103
        Me.lblMoveAxis8.Text = "X軸"
        Me.lblMoveAxis8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxis8.TextIdent = ""
        Me.lblMoveAxis8.TransparentBackground = True
        Me.lblMoveAxis8.UnitNo = -1
        '
        'lblCamMoveXT
        '
        Me.lblCamMoveXT.DataIdent = ""
        Me.lblCamMoveXT.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblCamMoveXT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCamMoveXT.Location = New System.Drawing.Point(13, 124)
        Me.lblCamMoveXT.Name = "lblCamMoveXT"
        Me.lblCamMoveXT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCamMoveXT.RefreshWindow = Nothing
        Me.lblCamMoveXT.Size = New System.Drawing.Size(171, 19)
        Me.lblCamMoveXT.StopChangeEvent = True
        Me.lblCamMoveXT.TabIndex = 88
        Me.lblCamMoveXT.Text = "カメラ移動軸 ："
        Me.lblCamMoveXT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCamMoveXT.TextIdent = "lblCameraMove"
        Me.lblCamMoveXT.TransparentBackground = True
        Me.lblCamMoveXT.UnitNo = -1
        '
        'lblMoveAxisXT
        '
        Me.lblMoveAxisXT.DataIdent = ""
        Me.lblMoveAxisXT.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMoveAxisXT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveAxisXT.Location = New System.Drawing.Point(190, 124)
        Me.lblMoveAxisXT.Name = "lblMoveAxisXT"
        Me.lblMoveAxisXT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxisXT.RefreshWindow = Nothing
        Me.lblMoveAxisXT.Size = New System.Drawing.Size(108, 19)
        Me.lblMoveAxisXT.StopChangeEvent = True
        Me.lblMoveAxisXT.TabIndex = 89
        Me.lblMoveAxisXT.Text = "X軸"
        Me.lblMoveAxisXT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxisXT.TextIdent = ""
        Me.lblMoveAxisXT.TransparentBackground = True
        Me.lblMoveAxisXT.UnitNo = -1
    End Sub


End Class
