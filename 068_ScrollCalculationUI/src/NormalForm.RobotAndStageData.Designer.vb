Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()

        '
        'grpDataXYZR
        '
        Me.grpDataXYZR.FrameWidth = 2
        Me.grpDataXYZR.Location = New System.Drawing.Point(464, 32)
        Me.grpDataXYZR.Name = "grpDataXYZR"
        Me.grpDataXYZR.Size = New System.Drawing.Size(541, 280)
        Me.grpDataXYZR.TextIdent = "grpRefData"
        Me.grpDataXYZR.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXYZR.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataXYZR.TitleText = "参照データ表示"
        Me.grpDataXYZR.TransparentBackground = False
        Me.grpDataXYZR.Visible = False
        '
        'grpPickPlaceParamXYZR
        '
        Me.grpPickPlaceParamXYZR.Controls.Add(Me.lblXYZRPPRobotApplicationSetting)
        Me.grpPickPlaceParamXYZR.Controls.Add(Me.lblXYZRPPRobotApplication)
        Me.grpPickPlaceParamXYZR.Controls.Add(Me.lblXYZRPPCameraMountSetting)
        Me.grpPickPlaceParamXYZR.Controls.Add(Me.lblXYZRPPCameraMount)
        Me.grpPickPlaceParamXYZR.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPickPlaceParamXYZR.FrameWidth = 2
        Me.grpPickPlaceParamXYZR.Location = New System.Drawing.Point(16, 192)
        Me.grpPickPlaceParamXYZR.Name = "grpPickPlaceParamXYZR"
        Me.grpPickPlaceParamXYZR.Size = New System.Drawing.Size(507, 80)
        Me.grpPickPlaceParamXYZR.TextIdent = "grpParam"
        Me.grpPickPlaceParamXYZR.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpPickPlaceParamXYZR.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpPickPlaceParamXYZR.TitleText = "固有パラメータ"
        Me.grpPickPlaceParamXYZR.TransparentBackground = False
        '
        'lblXYZRPPRobotApplicationSetting
        '
        Me.lblXYZRPPRobotApplicationSetting.DataIdent = ""
        Me.lblXYZRPPRobotApplicationSetting.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
        Me.lblXYZRPPRobotApplicationSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZRPPRobotApplicationSetting.Location = New System.Drawing.Point(227, 25)
        Me.lblXYZRPPRobotApplicationSetting.Name = "lblXYZRPPRobotApplicationSetting"
        Me.lblXYZRPPRobotApplicationSetting.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZRPPRobotApplicationSetting.RefreshWindow = Nothing
        Me.lblXYZRPPRobotApplicationSetting.Size = New System.Drawing.Size(258, 19)
        Me.lblXYZRPPRobotApplicationSetting.StopChangeEvent = True
        Me.lblXYZRPPRobotApplicationSetting.TabIndex = 54
        Me.lblXYZRPPRobotApplicationSetting.Text = "ピック/プレース"
        Me.lblXYZRPPRobotApplicationSetting.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZRPPRobotApplicationSetting.TextIdent = "lblPickPlace"
        Me.lblXYZRPPRobotApplicationSetting.TransparentBackground = True
        Me.lblXYZRPPRobotApplicationSetting.UnitNo = -1
        '
        'lblXYZRPPRobotApplication
        '
        Me.lblXYZRPPRobotApplication.DataIdent = ""
        Me.lblXYZRPPRobotApplication.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
        Me.lblXYZRPPRobotApplication.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZRPPRobotApplication.Location = New System.Drawing.Point(15, 25)
        Me.lblXYZRPPRobotApplication.Name = "lblXYZRPPRobotApplication"
        Me.lblXYZRPPRobotApplication.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZRPPRobotApplication.RefreshWindow = Nothing
        Me.lblXYZRPPRobotApplication.Size = New System.Drawing.Size(206, 19)
        Me.lblXYZRPPRobotApplication.StopChangeEvent = True
        Me.lblXYZRPPRobotApplication.TabIndex = 53
        Me.lblXYZRPPRobotApplication.Text = "ロボットアプリケーション :"
        Me.lblXYZRPPRobotApplication.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZRPPRobotApplication.TextIdent = "lblRobotApplication"
        Me.lblXYZRPPRobotApplication.TransparentBackground = True
        Me.lblXYZRPPRobotApplication.UnitNo = -1
        '
        'lblXYZRPPCameraMountSetting
        '
        Me.lblXYZRPPCameraMountSetting.DataIdent = ""
        Me.lblXYZRPPCameraMountSetting.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
        Me.lblXYZRPPCameraMountSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZRPPCameraMountSetting.Location = New System.Drawing.Point(227, 50)
        Me.lblXYZRPPCameraMountSetting.Name = "lblXYZRPPCameraMountSetting"
        Me.lblXYZRPPCameraMountSetting.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZRPPCameraMountSetting.RefreshWindow = Nothing
        Me.lblXYZRPPCameraMountSetting.Size = New System.Drawing.Size(258, 19)
        Me.lblXYZRPPCameraMountSetting.StopChangeEvent = True
        Me.lblXYZRPPCameraMountSetting.TabIndex = 52
        Me.lblXYZRPPCameraMountSetting.Text = "固定"
        Me.lblXYZRPPCameraMountSetting.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZRPPCameraMountSetting.TextIdent = ""
        Me.lblXYZRPPCameraMountSetting.TransparentBackground = True
        Me.lblXYZRPPCameraMountSetting.UnitNo = -1
        '
        'lblXYZRPPCameraMount
        '
        Me.lblXYZRPPCameraMount.DataIdent = ""
        Me.lblXYZRPPCameraMount.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
        Me.lblXYZRPPCameraMount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZRPPCameraMount.Location = New System.Drawing.Point(15, 50)
        Me.lblXYZRPPCameraMount.Name = "lblXYZRPPCameraMount"
        Me.lblXYZRPPCameraMount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZRPPCameraMount.RefreshWindow = Nothing
        Me.lblXYZRPPCameraMount.Size = New System.Drawing.Size(206, 19)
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
        Me.lblRobotType2.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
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
        Me.lblRotPolarVal6.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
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
        Me.lblRobotXYZR.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
        Me.lblRobotXYZR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRobotXYZR.Location = New System.Drawing.Point(214, 25)
        Me.lblRobotXYZR.Name = "lblRobotXYZR"
        Me.lblRobotXYZR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRobotXYZR.RefreshWindow = Nothing
        Me.lblRobotXYZR.Size = New System.Drawing.Size(306, 19)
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
        Me.lblRotXYZR.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
        Me.lblRotXYZR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotXYZR.Location = New System.Drawing.Point(213, 50)
        Me.lblRotXYZR.Name = "lblRotXYZR"
        Me.lblRotXYZR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotXYZR.RefreshWindow = Nothing
        Me.lblRotXYZR.Size = New System.Drawing.Size(305, 19)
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
        Me.grpGripCorrectParamXYZR.Controls.Add(Me.lblCamMoveXYZR)
        Me.grpGripCorrectParamXYZR.Controls.Add(Me.lblMoveAxisXYZR)
        Me.grpGripCorrectParamXYZR.Controls.Add(Me.lblXYZRGripRobotApplicationSetting)
        Me.grpGripCorrectParamXYZR.Controls.Add(Me.lblXYZRGripRobotApplication)
        Me.grpGripCorrectParamXYZR.Controls.Add(Me.lblRobotCtrlSetting)
        Me.grpGripCorrectParamXYZR.Controls.Add(Me.lblRobotCtrl)
        Me.grpGripCorrectParamXYZR.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpGripCorrectParamXYZR.FrameWidth = 2
        Me.grpGripCorrectParamXYZR.Location = New System.Drawing.Point(15, 80)
        Me.grpGripCorrectParamXYZR.Name = "grpGripCorrectParamXYZR"
        Me.grpGripCorrectParamXYZR.Size = New System.Drawing.Size(507, 104)
        Me.grpGripCorrectParamXYZR.TextIdent = "grpParam"
        Me.grpGripCorrectParamXYZR.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpGripCorrectParamXYZR.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpGripCorrectParamXYZR.TitleText = "固有パラメータ"
        Me.grpGripCorrectParamXYZR.TransparentBackground = False
        '
        'lblCamMoveXYZR
        '
        Me.lblCamMoveXYZR.DataIdent = ""
        Me.lblCamMoveXYZR.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
        Me.lblCamMoveXYZR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCamMoveXYZR.Location = New System.Drawing.Point(15, 75)
        Me.lblCamMoveXYZR.Name = "lblCamMoveXYZR"
        Me.lblCamMoveXYZR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCamMoveXYZR.RefreshWindow = Nothing
        Me.lblCamMoveXYZR.Size = New System.Drawing.Size(192, 19)
        Me.lblCamMoveXYZR.StopChangeEvent = True
        Me.lblCamMoveXYZR.TabIndex = 99
        Me.lblCamMoveXYZR.Text = "カメラ移動軸 :"
        Me.lblCamMoveXYZR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCamMoveXYZR.TextIdent = "lblCameraMove"
        Me.lblCamMoveXYZR.TransparentBackground = True
        Me.lblCamMoveXYZR.UnitNo = -1
        '
        'lblMoveAxisXYZR
        '
        Me.lblMoveAxisXYZR.DataIdent = ""
        Me.lblMoveAxisXYZR.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
        Me.lblMoveAxisXYZR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveAxisXYZR.Location = New System.Drawing.Point(227, 75)
        Me.lblMoveAxisXYZR.Name = "lblMoveAxisXYZR"
        Me.lblMoveAxisXYZR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxisXYZR.RefreshWindow = Nothing
        Me.lblMoveAxisXYZR.Size = New System.Drawing.Size(200, 19)
        Me.lblMoveAxisXYZR.StopChangeEvent = True
        Me.lblMoveAxisXYZR.TabIndex = 100
        Me.lblMoveAxisXYZR.Text = "X軸 + Y軸"
        Me.lblMoveAxisXYZR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxisXYZR.TextIdent = ""
        Me.lblMoveAxisXYZR.TransparentBackground = True
        Me.lblMoveAxisXYZR.UnitNo = -1
        '
        'lblXYZRGripRobotApplicationSetting
        '
        Me.lblXYZRGripRobotApplicationSetting.DataIdent = ""
        Me.lblXYZRGripRobotApplicationSetting.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
        Me.lblXYZRGripRobotApplicationSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZRGripRobotApplicationSetting.Location = New System.Drawing.Point(227, 25)
        Me.lblXYZRGripRobotApplicationSetting.Name = "lblXYZRGripRobotApplicationSetting"
        Me.lblXYZRGripRobotApplicationSetting.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZRGripRobotApplicationSetting.RefreshWindow = Nothing
        Me.lblXYZRGripRobotApplicationSetting.Size = New System.Drawing.Size(258, 19)
        Me.lblXYZRGripRobotApplicationSetting.StopChangeEvent = True
        Me.lblXYZRGripRobotApplicationSetting.TabIndex = 54
        Me.lblXYZRGripRobotApplicationSetting.Text = "つかみずれ補正"
        Me.lblXYZRGripRobotApplicationSetting.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZRGripRobotApplicationSetting.TextIdent = "lblGripCorrect"
        Me.lblXYZRGripRobotApplicationSetting.TransparentBackground = True
        Me.lblXYZRGripRobotApplicationSetting.UnitNo = -1
        '
        'lblXYZRGripRobotApplication
        '
        Me.lblXYZRGripRobotApplication.DataIdent = ""
        Me.lblXYZRGripRobotApplication.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
        Me.lblXYZRGripRobotApplication.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZRGripRobotApplication.Location = New System.Drawing.Point(15, 25)
        Me.lblXYZRGripRobotApplication.Name = "lblXYZRGripRobotApplication"
        Me.lblXYZRGripRobotApplication.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZRGripRobotApplication.RefreshWindow = Nothing
        Me.lblXYZRGripRobotApplication.Size = New System.Drawing.Size(206, 19)
        Me.lblXYZRGripRobotApplication.StopChangeEvent = True
        Me.lblXYZRGripRobotApplication.TabIndex = 53
        Me.lblXYZRGripRobotApplication.Text = "ロボットアプリケーション :"
        Me.lblXYZRGripRobotApplication.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZRGripRobotApplication.TextIdent = "lblRobotApplication"
        Me.lblXYZRGripRobotApplication.TransparentBackground = True
        Me.lblXYZRGripRobotApplication.UnitNo = -1
        '
        'lblRobotCtrlSetting
        '
        Me.lblRobotCtrlSetting.DataIdent = ""
        Me.lblRobotCtrlSetting.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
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
        Me.lblRobotCtrl.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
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
        'grpDataXYZ
        '
        Me.grpDataXYZ.Controls.Add(Me.lblRobotType1)
        Me.grpDataXYZ.Controls.Add(Me.lblRobotXYZ)
        Me.grpDataXYZ.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataXYZ.FrameWidth = 2
        Me.grpDataXYZ.Location = New System.Drawing.Point(13, 136)
        Me.grpDataXYZ.Name = "grpDataXYZ"
        Me.grpDataXYZ.Size = New System.Drawing.Size(341, 57)
        Me.grpDataXYZ.TextIdent = "grpRefData"
        Me.grpDataXYZ.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXYZ.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataXYZ.TitleText = "参照データ表示"
        Me.grpDataXYZ.TransparentBackground = False
        Me.grpDataXYZ.Visible = False
        '
        'lblRobotType1
        '
        Me.lblRobotType1.DataIdent = ""
        Me.lblRobotType1.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
        Me.lblRobotType1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRobotType1.Location = New System.Drawing.Point(15, 25)
        Me.lblRobotType1.Name = "lblRobotType1"
        Me.lblRobotType1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRobotType1.RefreshWindow = Nothing
        Me.lblRobotType1.Size = New System.Drawing.Size(104, 19)
        Me.lblRobotType1.StopChangeEvent = True
        Me.lblRobotType1.TabIndex = 38
        Me.lblRobotType1.Text = "ロボット種類 ："
        Me.lblRobotType1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRobotType1.TextIdent = "lblRobotType"
        Me.lblRobotType1.TransparentBackground = True
        Me.lblRobotType1.UnitNo = -1
        '
        'lblRobotXYZ
        '
        Me.lblRobotXYZ.DataIdent = ""
        Me.lblRobotXYZ.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
        Me.lblRobotXYZ.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRobotXYZ.Location = New System.Drawing.Point(130, 25)
        Me.lblRobotXYZ.Name = "lblRobotXYZ"
        Me.lblRobotXYZ.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRobotXYZ.RefreshWindow = Nothing
        Me.lblRobotXYZ.Size = New System.Drawing.Size(198, 19)
        Me.lblRobotXYZ.StopChangeEvent = True
        Me.lblRobotXYZ.TabIndex = 44
        Me.lblRobotXYZ.Text = "3軸(XYZ)ロボット"
        Me.lblRobotXYZ.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRobotXYZ.TextIdent = "lblRobotXYZ"
        Me.lblRobotXYZ.TransparentBackground = True
        Me.lblRobotXYZ.UnitNo = -1
        '
        'grpDataXY
        '
        Me.grpDataXY.Controls.Add(Me.lblStageType1)
        Me.grpDataXY.Controls.Add(Me.lblStageXY)
        Me.grpDataXY.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataXY.FrameWidth = 2
        Me.grpDataXY.Location = New System.Drawing.Point(13, 136)
        Me.grpDataXY.Name = "grpDataXY"
        Me.grpDataXY.Size = New System.Drawing.Size(341, 57)
        Me.grpDataXY.TextIdent = "grpRefData"
        Me.grpDataXY.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXY.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataXY.TitleText = "参照データ表示"
        Me.grpDataXY.TransparentBackground = False
        Me.grpDataXY.Visible = False
        '
        'lblStageType1
        '
        Me.lblStageType1.DataIdent = ""
        Me.lblStageType1.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
        Me.lblStageType1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageType1.Location = New System.Drawing.Point(15, 25)
        Me.lblStageType1.Name = "lblStageType1"
        Me.lblStageType1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageType1.RefreshWindow = Nothing
        Me.lblStageType1.Size = New System.Drawing.Size(104, 19)
        Me.lblStageType1.StopChangeEvent = True
        Me.lblStageType1.TabIndex = 38
        Me.lblStageType1.Text = "ステージ種類 ："
        Me.lblStageType1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageType1.TextIdent = "lblStageType"
        Me.lblStageType1.TransparentBackground = True
        Me.lblStageType1.UnitNo = -1
        '
        'lblStageXY
        '
        Me.lblStageXY.DataIdent = ""
        Me.lblStageXY.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
        Me.lblStageXY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageXY.Location = New System.Drawing.Point(130, 25)
        Me.lblStageXY.Name = "lblStageXY"
        Me.lblStageXY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageXY.RefreshWindow = Nothing
        Me.lblStageXY.Size = New System.Drawing.Size(198, 19)
        Me.lblStageXY.StopChangeEvent = True
        Me.lblStageXY.TabIndex = 44
        Me.lblStageXY.Text = "XYステージ"
        Me.lblStageXY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageXY.TextIdent = "lblXYStage"
        Me.lblStageXY.TransparentBackground = True
        Me.lblStageXY.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.okSend
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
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
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.okSend
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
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
        'grpDataXL
        '
        Me.grpDataXL.Controls.Add(Me.lblXLCoordinate)
        Me.grpDataXL.Controls.Add(Me.lblXLCoordinateValue)
        Me.grpDataXL.Controls.Add(Me.lblMoveAxis7)
        Me.grpDataXL.Controls.Add(Me.lblMoveValXL)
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
        Me.grpDataXL.Size = New System.Drawing.Size(541, 268)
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
        Me.lblXLCoordinate.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
        Me.lblXLCoordinate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXLCoordinate.Location = New System.Drawing.Point(15, 109)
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
        Me.lblXLCoordinateValue.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
        Me.lblXLCoordinateValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXLCoordinateValue.Location = New System.Drawing.Point(206, 109)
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
        'lblMoveAxis7
        '
        Me.lblMoveAxis7.DataIdent = ""
        Me.lblMoveAxis7.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
        Me.lblMoveAxis7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveAxis7.Location = New System.Drawing.Point(208, 56)
        Me.lblMoveAxis7.Name = "lblMoveAxis7"
        Me.lblMoveAxis7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxis7.RefreshWindow = Nothing
        Me.lblMoveAxis7.Size = New System.Drawing.Size(283, 19)
        Me.lblMoveAxis7.StopChangeEvent = True
        Me.lblMoveAxis7.TabIndex = 100
        Me.lblMoveAxis7.Text = "X軸"
        Me.lblMoveAxis7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxis7.TextIdent = ""
        Me.lblMoveAxis7.TransparentBackground = True
        Me.lblMoveAxis7.UnitNo = -1
        '
        'lblMoveValXL
        '
        Me.lblMoveValXL.DataIdent = ""
        Me.lblMoveValXL.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
        Me.lblMoveValXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveValXL.Location = New System.Drawing.Point(15, 56)
        Me.lblMoveValXL.Name = "lblMoveValXL"
        Me.lblMoveValXL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveValXL.RefreshWindow = Nothing
        Me.lblMoveValXL.Size = New System.Drawing.Size(130, 19)
        Me.lblMoveValXL.StopChangeEvent = True
        Me.lblMoveValXL.TabIndex = 98
        Me.lblMoveValXL.Text = "移動軸："
        Me.lblMoveValXL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveValXL.TextIdent = "lblMoveAxis"
        Me.lblMoveValXL.TransparentBackground = True
        Me.lblMoveValXL.UnitNo = -1
        '
        'lblCamMoveXL
        '
        Me.lblCamMoveXL.DataIdent = ""
        Me.lblCamMoveXL.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
        Me.lblCamMoveXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCamMoveXL.Location = New System.Drawing.Point(14, 134)
        Me.lblCamMoveXL.Name = "lblCamMoveXL"
        Me.lblCamMoveXL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCamMoveXL.RefreshWindow = Nothing
        Me.lblCamMoveXL.Size = New System.Drawing.Size(188, 19)
        Me.lblCamMoveXL.StopChangeEvent = True
        Me.lblCamMoveXL.TabIndex = 95
        Me.lblCamMoveXL.Text = "カメラ移動軸 ："
        Me.lblCamMoveXL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCamMoveXL.TextIdent = "lblCameraMove"
        Me.lblCamMoveXL.TransparentBackground = True
        Me.lblCamMoveXL.UnitNo = -1
        '
        'lblMoveAxisXL
        '
        Me.lblMoveAxisXL.DataIdent = ""
        Me.lblMoveAxisXL.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
        Me.lblMoveAxisXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveAxisXL.Location = New System.Drawing.Point(208, 134)
        Me.lblMoveAxisXL.Name = "lblMoveAxisXL"
        Me.lblMoveAxisXL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxisXL.RefreshWindow = Nothing
        Me.lblMoveAxisXL.Size = New System.Drawing.Size(200, 19)
        Me.lblMoveAxisXL.StopChangeEvent = True
        Me.lblMoveAxisXL.TabIndex = 96
        Me.lblMoveAxisXL.Text = "X軸 + Y軸"
        Me.lblMoveAxisXL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxisXL.TextIdent = ""
        Me.lblMoveAxisXL.TransparentBackground = True
        Me.lblMoveAxisXL.UnitNo = -1
        '
        'lblThetaTypeXL
        '
        Me.lblThetaTypeXL.DataIdent = ""
        Me.lblThetaTypeXL.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
        Me.lblThetaTypeXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblThetaTypeXL.Location = New System.Drawing.Point(208, 159)
        Me.lblThetaTypeXL.Name = "lblThetaTypeXL"
        Me.lblThetaTypeXL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblThetaTypeXL.RefreshWindow = Nothing
        Me.lblThetaTypeXL.Size = New System.Drawing.Size(192, 19)
        Me.lblThetaTypeXL.StopChangeEvent = True
        Me.lblThetaTypeXL.TabIndex = 85
        Me.lblThetaTypeXL.Text = "直線駆動"
        Me.lblThetaTypeXL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblThetaTypeXL.TextIdent = ""
        Me.lblThetaTypeXL.TransparentBackground = True
        Me.lblThetaTypeXL.UnitNo = -1
        '
        'lblThetaKindXL
        '
        Me.lblThetaKindXL.DataIdent = ""
        Me.lblThetaKindXL.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
        Me.lblThetaKindXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblThetaKindXL.Location = New System.Drawing.Point(14, 159)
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
        Me.grpParam7.Location = New System.Drawing.Point(15, 194)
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
        Me.lblCenterPosDist7.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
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
        Me.lblDist7.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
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
        Me.lblStageType7.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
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
        Me.lblRotPolarVal7.DataType = FZ_CustomControl.DATATYPE.OBJECT_NAME
    End Sub


End Class
