Partial Class NormalForm
	Inherits ProcItemForm.ProcItemForm

	'注記: 以下のプロシージャは Windows フォーム デザイナに必要です。
	'フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponentPart2()
        '
        'lblXYZRPPCameraMount
        '
        Me.lblXYZRPPCameraMount.StopChangeEvent = True
        Me.lblXYZRPPCameraMount.TabIndex = 51
        Me.lblXYZRPPCameraMount.Text = "カメラ設置方法 ："
        Me.lblXYZRPPCameraMount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZRPPCameraMount.TextIdent = "lblCameraMount"
        Me.lblXYZRPPCameraMount.TransparentBackground = True
        Me.lblXYZRPPCameraMount.UnitNo = -1
        '
        'lblRobotType2
        '
        Me.lblRobotType2.DataIdent = ""
        Me.lblRobotType2.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
        Me.lblRobotType2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRobotType2.Location = New System.Drawing.Point(15, 25)
        Me.lblRobotType2.Name = "lblRobotType2"
        Me.lblRobotType2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRobotType2.RefreshWindow = Nothing
        Me.lblRobotType2.Size = New System.Drawing.Size(104, 19)
        Me.lblRobotType2.StopChangeEvent = True
        Me.lblRobotType2.TabIndex = 50
        Me.lblRobotType2.Text = "ロボット種類 ："
        Me.lblRobotType2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRobotType2.TextIdent = "lblRobotType"
        Me.lblRobotType2.TransparentBackground = True
        Me.lblRobotType2.UnitNo = -1
        '
        'lblRotPolarVal6
        '
        Me.lblRotPolarVal6.DataIdent = ""
        Me.lblRotPolarVal6.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
        Me.lblRotPolarVal6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotPolarVal6.Location = New System.Drawing.Point(15, 50)
        Me.lblRotPolarVal6.Name = "lblRotPolarVal6"
        Me.lblRotPolarVal6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotPolarVal6.RefreshWindow = Nothing
        Me.lblRotPolarVal6.Size = New System.Drawing.Size(100, 19)
        Me.lblRotPolarVal6.StopChangeEvent = True
        Me.lblRotPolarVal6.TabIndex = 51
        Me.lblRotPolarVal6.Text = "回転極性 ："
        Me.lblRotPolarVal6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotPolarVal6.TextIdent = "lblRotPolarVal"
        Me.lblRotPolarVal6.TransparentBackground = True
        Me.lblRotPolarVal6.UnitNo = -1
        '
        'lblRobotXYZR
        '
        Me.lblRobotXYZR.DataIdent = ""
        Me.lblRobotXYZR.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
        Me.lblRobotXYZR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRobotXYZR.Location = New System.Drawing.Point(198, 25)
        Me.lblRobotXYZR.Name = "lblRobotXYZR"
        Me.lblRobotXYZR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRobotXYZR.RefreshWindow = Nothing
        Me.lblRobotXYZR.Size = New System.Drawing.Size(301, 19)
        Me.lblRobotXYZR.StopChangeEvent = True
        Me.lblRobotXYZR.TabIndex = 52
        Me.lblRobotXYZR.Text = "4軸(XYZR) ロボット"
        Me.lblRobotXYZR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRobotXYZR.TextIdent = "lblRobotXYZR"
        Me.lblRobotXYZR.TransparentBackground = True
        Me.lblRobotXYZR.UnitNo = -1
        '
        'lblRotXYZR
        '
        Me.lblRotXYZR.DataIdent = ""
        Me.lblRotXYZR.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
        Me.lblRotXYZR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotXYZR.Location = New System.Drawing.Point(198, 50)
        Me.lblRotXYZR.Name = "lblRotXYZR"
        Me.lblRotXYZR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotXYZR.RefreshWindow = Nothing
        Me.lblRotXYZR.Size = New System.Drawing.Size(301, 19)
        Me.lblRotXYZR.StopChangeEvent = True
        Me.lblRotXYZR.TabIndex = 53
        Me.lblRotXYZR.Text = "正極性"
        Me.lblRotXYZR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotXYZR.TextIdent = ""
        Me.lblRotXYZR.TransparentBackground = True
        Me.lblRotXYZR.UnitNo = -1
        '
        'grpGripCorrectParamXYZR
        '
        Me.grpGripCorrectParamXYZR.Controls.Add(Me.lblXYZRGripRobotApplicationSetting)
        Me.grpGripCorrectParamXYZR.Controls.Add(Me.lblXYZRGripRobotApplication)
        Me.grpGripCorrectParamXYZR.Controls.Add(Me.lblMoveAxisXYZR)
        Me.grpGripCorrectParamXYZR.Controls.Add(Me.lblCamMoveXYZR)
        Me.grpGripCorrectParamXYZR.Controls.Add(Me.lblRobotCtrlSetting)
        Me.grpGripCorrectParamXYZR.Controls.Add(Me.lblRobotCtrl)
        Me.grpGripCorrectParamXYZR.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpGripCorrectParamXYZR.FrameWidth = 2
        Me.grpGripCorrectParamXYZR.Location = New System.Drawing.Point(15, 78)
        Me.grpGripCorrectParamXYZR.Name = "grpGripCorrectParamXYZR"
        Me.grpGripCorrectParamXYZR.Size = New System.Drawing.Size(507, 104)
        Me.grpGripCorrectParamXYZR.TextIdent = "grpParam"
        Me.grpGripCorrectParamXYZR.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpGripCorrectParamXYZR.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpGripCorrectParamXYZR.TitleText = "固有パラメータ"
        Me.grpGripCorrectParamXYZR.TransparentBackground = False
        '
        'lblXYZRGripRobotApplicationSetting
        '
        Me.lblXYZRGripRobotApplicationSetting.DataIdent = ""
        Me.lblXYZRGripRobotApplicationSetting.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
        Me.lblXYZRGripRobotApplicationSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZRGripRobotApplicationSetting.Location = New System.Drawing.Point(227, 25)
        Me.lblXYZRGripRobotApplicationSetting.Name = "lblXYZRGripRobotApplicationSetting"
        Me.lblXYZRGripRobotApplicationSetting.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZRGripRobotApplicationSetting.RefreshWindow = Nothing
        Me.lblXYZRGripRobotApplicationSetting.Size = New System.Drawing.Size(258, 19)
        Me.lblXYZRGripRobotApplicationSetting.StopChangeEvent = True
        Me.lblXYZRGripRobotApplicationSetting.TabIndex = 107
        Me.lblXYZRGripRobotApplicationSetting.Text = "つかみずれ補正"
        Me.lblXYZRGripRobotApplicationSetting.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZRGripRobotApplicationSetting.TextIdent = "lblGripCorrect"
        Me.lblXYZRGripRobotApplicationSetting.TransparentBackground = True
        Me.lblXYZRGripRobotApplicationSetting.UnitNo = -1
        '
        'lblXYZRGripRobotApplication
        '
        Me.lblXYZRGripRobotApplication.DataIdent = ""
        Me.lblXYZRGripRobotApplication.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
        Me.lblXYZRGripRobotApplication.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZRGripRobotApplication.Location = New System.Drawing.Point(15, 25)
        Me.lblXYZRGripRobotApplication.Name = "lblXYZRGripRobotApplication"
        Me.lblXYZRGripRobotApplication.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZRGripRobotApplication.RefreshWindow = Nothing
        Me.lblXYZRGripRobotApplication.Size = New System.Drawing.Size(206, 19)
        Me.lblXYZRGripRobotApplication.StopChangeEvent = True
        Me.lblXYZRGripRobotApplication.TabIndex = 106
        Me.lblXYZRGripRobotApplication.Text = "ロボットアプリケーション :"
        Me.lblXYZRGripRobotApplication.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZRGripRobotApplication.TextIdent = "lblRobotApplication"
        Me.lblXYZRGripRobotApplication.TransparentBackground = True
        Me.lblXYZRGripRobotApplication.UnitNo = -1
        '
        'lblMoveAxisXYZR
        '
        Me.lblMoveAxisXYZR.DataIdent = ""
        Me.lblMoveAxisXYZR.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
        Me.lblMoveAxisXYZR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveAxisXYZR.Location = New System.Drawing.Point(227, 75)
        Me.lblMoveAxisXYZR.Name = "lblMoveAxisXYZR"
        Me.lblMoveAxisXYZR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxisXYZR.RefreshWindow = Nothing
        Me.lblMoveAxisXYZR.Size = New System.Drawing.Size(200, 19)
        Me.lblMoveAxisXYZR.StopChangeEvent = True
        Me.lblMoveAxisXYZR.TabIndex = 102
        Me.lblMoveAxisXYZR.Text = "X軸 + Y軸"
        Me.lblMoveAxisXYZR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxisXYZR.TextIdent = ""
        Me.lblMoveAxisXYZR.TransparentBackground = True
        Me.lblMoveAxisXYZR.UnitNo = -1
        '
        'lblCamMoveXYZR
        '
        Me.lblCamMoveXYZR.DataIdent = ""
        Me.lblCamMoveXYZR.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
        Me.lblCamMoveXYZR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCamMoveXYZR.Location = New System.Drawing.Point(15, 75)
        Me.lblCamMoveXYZR.Name = "lblCamMoveXYZR"
        Me.lblCamMoveXYZR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCamMoveXYZR.RefreshWindow = Nothing
        Me.lblCamMoveXYZR.Size = New System.Drawing.Size(177, 19)
        Me.lblCamMoveXYZR.StopChangeEvent = True
        Me.lblCamMoveXYZR.TabIndex = 101
        Me.lblCamMoveXYZR.Text = "カメラ移動軸 :"
        Me.lblCamMoveXYZR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCamMoveXYZR.TextIdent = "lblCameraMove"
        Me.lblCamMoveXYZR.TransparentBackground = True
        Me.lblCamMoveXYZR.UnitNo = -1
        '
        'lblRobotCtrlSetting
        '
        Me.lblRobotCtrlSetting.DataIdent = ""
        Me.lblRobotCtrlSetting.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
        Me.lblRobotCtrlSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRobotCtrlSetting.Location = New System.Drawing.Point(227, 50)
        Me.lblRobotCtrlSetting.Name = "lblRobotCtrlSetting"
        Me.lblRobotCtrlSetting.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRobotCtrlSetting.RefreshWindow = Nothing
        Me.lblRobotCtrlSetting.Size = New System.Drawing.Size(258, 19)
        Me.lblRobotCtrlSetting.StopChangeEvent = True
        Me.lblRobotCtrlSetting.TabIndex = 52
        Me.lblRobotCtrlSetting.Text = "ワークの計測位置に取りに行く"
        Me.lblRobotCtrlSetting.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRobotCtrlSetting.TextIdent = ""
        Me.lblRobotCtrlSetting.TransparentBackground = True
        Me.lblRobotCtrlSetting.UnitNo = -1
        '
        'lblRobotCtrl
        '
        Me.lblRobotCtrl.DataIdent = ""
        Me.lblRobotCtrl.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
        Me.lblRobotCtrl.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRobotCtrl.Location = New System.Drawing.Point(15, 50)
        Me.lblRobotCtrl.Name = "lblRobotCtrl"
        Me.lblRobotCtrl.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRobotCtrl.RefreshWindow = Nothing
        Me.lblRobotCtrl.Size = New System.Drawing.Size(206, 19)
        Me.lblRobotCtrl.StopChangeEvent = True
        Me.lblRobotCtrl.TabIndex = 51
        Me.lblRobotCtrl.Text = "ロボットの制御方法 ："
        Me.lblRobotCtrl.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRobotCtrl.TextIdent = "lblRobotCtrl"
        Me.lblRobotCtrl.TransparentBackground = True
        Me.lblRobotCtrl.UnitNo = -1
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
        Me.grpDataXL.Location = New System.Drawing.Point(13, 136)
        Me.grpDataXL.Name = "grpDataXL"
        Me.grpDataXL.Size = New System.Drawing.Size(541, 266)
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
        Me.lblXLCoordinate.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
        Me.lblXLCoordinate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXLCoordinate.Location = New System.Drawing.Point(15, 105)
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
		Me.lblXLCoordinateValue.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
		Me.lblXLCoordinateValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.lblXLCoordinateValue.Location = New System.Drawing.Point(202, 105)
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
		Me.lblMoveXL.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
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
		Me.lblMoveAxis7.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
		Me.lblMoveAxis7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.lblMoveAxis7.Location = New System.Drawing.Point(204, 50)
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
		Me.lblCamMoveXL.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
		Me.lblCamMoveXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.lblCamMoveXL.Location = New System.Drawing.Point(15, 133)
		Me.lblCamMoveXL.Name = "lblCamMoveXL"
		Me.lblCamMoveXL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblCamMoveXL.RefreshWindow = Nothing
		Me.lblCamMoveXL.Size = New System.Drawing.Size(183, 19)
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
		Me.lblMoveAxisXL.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
		Me.lblMoveAxisXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.lblMoveAxisXL.Location = New System.Drawing.Point(204, 133)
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
		Me.lblThetaTypeXL.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
		Me.lblThetaTypeXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.lblThetaTypeXL.Location = New System.Drawing.Point(204, 158)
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
		Me.lblThetaKindXL.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
		Me.lblThetaKindXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.lblThetaKindXL.Location = New System.Drawing.Point(15, 158)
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
        Me.grpParam7.Location = New System.Drawing.Point(15, 188)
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
        Me.lblCenterPosDist7.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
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
        Me.lblDist7.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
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
        Me.lblStageType7.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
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
        Me.lblRotPolarVal7.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
        Me.lblRotPolarVal7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotPolarVal7.Location = New System.Drawing.Point(15, 78)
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
        Me.lblStageXL.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
        Me.lblStageXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageXL.Location = New System.Drawing.Point(204, 25)
        Me.lblStageXL.Name = "lblStageXL"
        Me.lblStageXL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageXL.RefreshWindow = Nothing
        Me.lblStageXL.Size = New System.Drawing.Size(315, 19)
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
        Me.lblRotXL.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
        Me.lblRotXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotXL.Location = New System.Drawing.Point(204, 78)
        Me.lblRotXL.Name = "lblRotXL"
        Me.lblRotXL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotXL.RefreshWindow = Nothing
        Me.lblRotXL.Size = New System.Drawing.Size(315, 19)
        Me.lblRotXL.StopChangeEvent = True
        Me.lblRotXL.TabIndex = 53
        Me.lblRotXL.Text = "正極性"
        Me.lblRotXL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotXL.TextIdent = ""
        Me.lblRotXL.TransparentBackground = True
        Me.lblRotXL.UnitNo = -1
        '
        'grpDataXorY
        '
		Me.grpDataXorY.Controls.Add(Me.lblXorYCoordinate)
		Me.grpDataXorY.Controls.Add(Me.lblXorYCoordinateValue)
		Me.grpDataXorY.Controls.Add(Me.lblMoveAxis9)
		Me.grpDataXorY.Controls.Add(Me.lblMoveXorY)
		Me.grpDataXorY.Controls.Add(Me.lblStageType9)
		Me.grpDataXorY.Controls.Add(Me.lblStageXorY)
		Me.grpDataXorY.FrameColor = System.Drawing.Color.RoyalBlue
		Me.grpDataXorY.FrameWidth = 2
		Me.grpDataXorY.Location = New System.Drawing.Point(13, 136)
		Me.grpDataXorY.Name = "grpDataXorY"
		Me.grpDataXorY.Size = New System.Drawing.Size(341, 109)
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
		Me.lblXorYCoordinate.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
		Me.lblXorYCoordinate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.lblXorYCoordinate.Location = New System.Drawing.Point(15, 75)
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
		Me.lblXorYCoordinateValue.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
		Me.lblXorYCoordinateValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.lblXorYCoordinateValue.Location = New System.Drawing.Point(148, 75)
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
		'lblMoveAxis9
		'
		Me.lblMoveAxis9.DataIdent = ""
		Me.lblMoveAxis9.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
		Me.lblMoveAxis9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.lblMoveAxis9.Location = New System.Drawing.Point(148, 50)
		Me.lblMoveAxis9.Name = "lblMoveAxis9"
		Me.lblMoveAxis9.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblMoveAxis9.RefreshWindow = Nothing
		Me.lblMoveAxis9.Size = New System.Drawing.Size(182, 19)
		Me.lblMoveAxis9.StopChangeEvent = True
		Me.lblMoveAxis9.TabIndex = 100
		Me.lblMoveAxis9.Text = "X軸"
		Me.lblMoveAxis9.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblMoveAxis9.TextIdent = ""
		Me.lblMoveAxis9.TransparentBackground = True
		Me.lblMoveAxis9.UnitNo = -1
		'
		'lblMoveXorY
		'
		Me.lblMoveXorY.DataIdent = ""
		Me.lblMoveXorY.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
		Me.lblMoveXorY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.lblMoveXorY.Location = New System.Drawing.Point(15, 50)
		Me.lblMoveXorY.Name = "lblMoveXorY"
		Me.lblMoveXorY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblMoveXorY.RefreshWindow = Nothing
		Me.lblMoveXorY.Size = New System.Drawing.Size(130, 19)
		Me.lblMoveXorY.StopChangeEvent = True
		Me.lblMoveXorY.TabIndex = 98
		Me.lblMoveXorY.Text = "移動軸："
		Me.lblMoveXorY.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblMoveXorY.TextIdent = "lblMoveAxis"
		Me.lblMoveXorY.TransparentBackground = True
		Me.lblMoveXorY.UnitNo = -1
		'
		'lblStageType9
		'
		Me.lblStageType9.DataIdent = ""
		Me.lblStageType9.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
		Me.lblStageType9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.lblStageType9.Location = New System.Drawing.Point(15, 25)
		Me.lblStageType9.Name = "lblStageType9"
		Me.lblStageType9.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblStageType9.RefreshWindow = Nothing
		Me.lblStageType9.Size = New System.Drawing.Size(104, 19)
		Me.lblStageType9.StopChangeEvent = True
		Me.lblStageType9.TabIndex = 50
		Me.lblStageType9.Text = "ステージ種類 ："
		Me.lblStageType9.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblStageType9.TextIdent = "lblStageType"
		Me.lblStageType9.TransparentBackground = True
		Me.lblStageType9.UnitNo = -1
		'
		'lblStageXorY
		'
		Me.lblStageXorY.DataIdent = ""
		Me.lblStageXorY.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
		Me.lblStageXorY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.lblStageXorY.Location = New System.Drawing.Point(148, 25)
		Me.lblStageXorY.Name = "lblStageXorY"
		Me.lblStageXorY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblStageXorY.RefreshWindow = Nothing
		Me.lblStageXorY.Size = New System.Drawing.Size(182, 19)
		Me.lblStageXorY.StopChangeEvent = True
		Me.lblStageXorY.TabIndex = 52
		Me.lblStageXorY.Text = "X(Y)ステージ"
		Me.lblStageXorY.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblStageXorY.TextIdent = "lblXorYStage"
		Me.lblStageXorY.TransparentBackground = True
		Me.lblStageXorY.UnitNo = -1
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
		Me.grpDataXT.Location = New System.Drawing.Point(13, 136)
		Me.grpDataXT.Name = "grpDataXT"
		Me.grpDataXT.Size = New System.Drawing.Size(341, 191)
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
		Me.lblXthCoordinate.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
		Me.lblXthCoordinate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.lblXthCoordinate.Location = New System.Drawing.Point(15, 104)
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
		Me.lblXthCoordinateValue.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
		Me.lblXthCoordinateValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.lblXthCoordinateValue.Location = New System.Drawing.Point(178, 104)
		Me.lblXthCoordinateValue.Name = "lblXthCoordinateValue"
		Me.lblXthCoordinateValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblXthCoordinateValue.RefreshWindow = Nothing
		Me.lblXthCoordinateValue.Size = New System.Drawing.Size(150, 19)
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
		Me.lblMoveXT.DataType = FZ_CustomControl.DATATYPE.TYPE_LABEL
		Me.lblMoveXT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
		Me.lblMoveXT.Location = New System.Drawing.Point(15, 47)
		Me.lblMoveXT.Name = "lblMoveXT"
		Me.lblMoveXT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
	End Sub

End Class
