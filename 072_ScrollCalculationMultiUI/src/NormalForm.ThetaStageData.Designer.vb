Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'lblMoveXT
        '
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
        Me.lblMoveAxis8.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblMoveAxis8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveAxis8.Location = New System.Drawing.Point(178, 47)
        Me.lblMoveAxis8.Name = "lblMoveAxis8"
        Me.lblMoveAxis8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxis8.RefreshWindow = Nothing
        Me.lblMoveAxis8.Size = New System.Drawing.Size(150, 19)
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
        Me.lblCamMoveXT.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblCamMoveXT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCamMoveXT.Location = New System.Drawing.Point(13, 134)
        Me.lblCamMoveXT.Name = "lblCamMoveXT"
        Me.lblCamMoveXT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCamMoveXT.RefreshWindow = Nothing
        Me.lblCamMoveXT.Size = New System.Drawing.Size(159, 19)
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
        Me.lblMoveAxisXT.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblMoveAxisXT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveAxisXT.Location = New System.Drawing.Point(178, 134)
        Me.lblMoveAxisXT.Name = "lblMoveAxisXT"
        Me.lblMoveAxisXT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxisXT.RefreshWindow = Nothing
        Me.lblMoveAxisXT.Size = New System.Drawing.Size(120, 19)
        Me.lblMoveAxisXT.StopChangeEvent = True
        Me.lblMoveAxisXT.TabIndex = 89
        Me.lblMoveAxisXT.Text = "X軸"
        Me.lblMoveAxisXT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxisXT.TextIdent = ""
        Me.lblMoveAxisXT.TransparentBackground = True
        Me.lblMoveAxisXT.UnitNo = -1
        '
        'lblThetaTypeXT
        '
        Me.lblThetaTypeXT.DataIdent = ""
        Me.lblThetaTypeXT.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblThetaTypeXT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblThetaTypeXT.Location = New System.Drawing.Point(178, 159)
        Me.lblThetaTypeXT.Name = "lblThetaTypeXT"
        Me.lblThetaTypeXT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblThetaTypeXT.RefreshWindow = Nothing
        Me.lblThetaTypeXT.Size = New System.Drawing.Size(152, 19)
        Me.lblThetaTypeXT.StopChangeEvent = True
        Me.lblThetaTypeXT.TabIndex = 83
        Me.lblThetaTypeXT.Text = "回転駆動"
        Me.lblThetaTypeXT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblThetaTypeXT.TextIdent = "lblRotationDrive"
        Me.lblThetaTypeXT.TransparentBackground = True
        Me.lblThetaTypeXT.UnitNo = -1
        '
        'lblThetaKindXT
        '
        Me.lblThetaKindXT.DataIdent = ""
        Me.lblThetaKindXT.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblThetaKindXT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblThetaKindXT.Location = New System.Drawing.Point(13, 159)
        Me.lblThetaKindXT.Name = "lblThetaKindXT"
        Me.lblThetaKindXT.PasswordChar = Nothing
        Me.lblThetaKindXT.RefreshWindow = Nothing
        Me.lblThetaKindXT.Size = New System.Drawing.Size(99, 19)
        Me.lblThetaKindXT.StopChangeEvent = True
        Me.lblThetaKindXT.TabIndex = 82
        Me.lblThetaKindXT.Text = "θ軸種類 :"
        Me.lblThetaKindXT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblThetaKindXT.TextIdent = "lblThetaKind"
        Me.lblThetaKindXT.TransparentBackground = True
        Me.lblThetaKindXT.UnitNo = -1
        '
        'lblStageType8
        '
        Me.lblStageType8.DataIdent = ""
        Me.lblStageType8.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblStageType8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageType8.Location = New System.Drawing.Point(15, 25)
        Me.lblStageType8.Name = "lblStageType8"
        Me.lblStageType8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageType8.RefreshWindow = Nothing
        Me.lblStageType8.Size = New System.Drawing.Size(104, 19)
        Me.lblStageType8.StopChangeEvent = True
        Me.lblStageType8.TabIndex = 38
        Me.lblStageType8.Text = "ステージ種類 ："
        Me.lblStageType8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageType8.TextIdent = "lblStageType"
        Me.lblStageType8.TransparentBackground = True
        Me.lblStageType8.UnitNo = -1
        '
        'lblRotPolarVal8
        '
        Me.lblRotPolarVal8.DataIdent = ""
        Me.lblRotPolarVal8.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblRotPolarVal8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotPolarVal8.Location = New System.Drawing.Point(15, 76)
        Me.lblRotPolarVal8.Name = "lblRotPolarVal8"
        Me.lblRotPolarVal8.PasswordChar = Nothing
        Me.lblRotPolarVal8.RefreshWindow = Nothing
        Me.lblRotPolarVal8.Size = New System.Drawing.Size(100, 19)
        Me.lblRotPolarVal8.StopChangeEvent = True
        Me.lblRotPolarVal8.TabIndex = 41
        Me.lblRotPolarVal8.Text = "回転極性 ："
        Me.lblRotPolarVal8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotPolarVal8.TextIdent = "lblRotPolarVal"
        Me.lblRotPolarVal8.TransparentBackground = True
        Me.lblRotPolarVal8.UnitNo = -1
        '
        'lblStageXT
        '
        Me.lblStageXT.DataIdent = ""
        Me.lblStageXT.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblStageXT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageXT.Location = New System.Drawing.Point(178, 25)
        Me.lblStageXT.Name = "lblStageXT"
        Me.lblStageXT.PasswordChar = Nothing
        Me.lblStageXT.RefreshWindow = Nothing
        Me.lblStageXT.Size = New System.Drawing.Size(150, 19)
        Me.lblStageXT.StopChangeEvent = True
        Me.lblStageXT.TabIndex = 44
        Me.lblStageXT.Text = "Xθステージ"
        Me.lblStageXT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageXT.TextIdent = ""
        Me.lblStageXT.TransparentBackground = True
        Me.lblStageXT.UnitNo = -1
        '
        'lblRotXT
        '
        Me.lblRotXT.DataIdent = ""
        Me.lblRotXT.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblRotXT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotXT.Location = New System.Drawing.Point(178, 76)
        Me.lblRotXT.Name = "lblRotXT"
        Me.lblRotXT.PasswordChar = Nothing
        Me.lblRotXT.RefreshWindow = Nothing
        Me.lblRotXT.Size = New System.Drawing.Size(150, 19)
        Me.lblRotXT.StopChangeEvent = True
        Me.lblRotXT.TabIndex = 47
        Me.lblRotXT.Text = "正極性"
        Me.lblRotXT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotXT.TextIdent = ""
        Me.lblRotXT.TransparentBackground = True
        Me.lblRotXT.UnitNo = -1
        '
        'grpDataXYL
        '
        Me.grpDataXYL.Controls.Add(Me.lblCamMoveXYL)
        Me.grpDataXYL.Controls.Add(Me.lblMoveAxisXYL)
        Me.grpDataXYL.Controls.Add(Me.lblThetaTypeXYL)
        Me.grpDataXYL.Controls.Add(Me.lblThetaKindXYL)
        Me.grpDataXYL.Controls.Add(Me.grpParam1)
        Me.grpDataXYL.Controls.Add(Me.lblStageType3)
        Me.grpDataXYL.Controls.Add(Me.lblRotPolarVal3)
        Me.grpDataXYL.Controls.Add(Me.lblStageXYL)
        Me.grpDataXYL.Controls.Add(Me.lblRotXYL)
        Me.grpDataXYL.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataXYL.FrameWidth = 2
        Me.grpDataXYL.Location = New System.Drawing.Point(13, 136)
        Me.grpDataXYL.Name = "grpDataXYL"
        Me.grpDataXYL.Size = New System.Drawing.Size(541, 197)
        Me.grpDataXYL.TextIdent = "grpRefData"
        Me.grpDataXYL.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXYL.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataXYL.TitleText = "参照データ表示"
        Me.grpDataXYL.TransparentBackground = False
        Me.grpDataXYL.Visible = False
        '
        'lblCamMoveXYL
        '
        Me.lblCamMoveXYL.DataIdent = ""
        Me.lblCamMoveXYL.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblCamMoveXYL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCamMoveXYL.Location = New System.Drawing.Point(15, 75)
        Me.lblCamMoveXYL.Name = "lblCamMoveXYL"
        Me.lblCamMoveXYL.PasswordChar = Nothing
        Me.lblCamMoveXYL.RefreshWindow = Nothing
        Me.lblCamMoveXYL.Size = New System.Drawing.Size(176, 19)
        Me.lblCamMoveXYL.StopChangeEvent = True
        Me.lblCamMoveXYL.TabIndex = 97
        Me.lblCamMoveXYL.Text = "カメラ移動軸 ："
        Me.lblCamMoveXYL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCamMoveXYL.TextIdent = "lblCameraMove"
        Me.lblCamMoveXYL.TransparentBackground = True
        Me.lblCamMoveXYL.UnitNo = -1
        '
        'lblMoveAxisXYL
        '
        Me.lblMoveAxisXYL.DataIdent = ""
        Me.lblMoveAxisXYL.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblMoveAxisXYL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveAxisXYL.Location = New System.Drawing.Point(207, 75)
        Me.lblMoveAxisXYL.Name = "lblMoveAxisXYL"
        Me.lblMoveAxisXYL.PasswordChar = Nothing
        Me.lblMoveAxisXYL.RefreshWindow = Nothing
        Me.lblMoveAxisXYL.Size = New System.Drawing.Size(200, 19)
        Me.lblMoveAxisXYL.StopChangeEvent = True
        Me.lblMoveAxisXYL.TabIndex = 98
        Me.lblMoveAxisXYL.Text = "X軸 + Y軸"
        Me.lblMoveAxisXYL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxisXYL.TextIdent = ""
        Me.lblMoveAxisXYL.TransparentBackground = True
        Me.lblMoveAxisXYL.UnitNo = -1
        '
        'lblThetaTypeXYL
        '
        Me.lblThetaTypeXYL.DataIdent = ""
        Me.lblThetaTypeXYL.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblThetaTypeXYL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblThetaTypeXYL.Location = New System.Drawing.Point(207, 100)
        Me.lblThetaTypeXYL.Name = "lblThetaTypeXYL"
        Me.lblThetaTypeXYL.PasswordChar = Nothing
        Me.lblThetaTypeXYL.RefreshWindow = Nothing
        Me.lblThetaTypeXYL.Size = New System.Drawing.Size(192, 19)
        Me.lblThetaTypeXYL.StopChangeEvent = True
        Me.lblThetaTypeXYL.TabIndex = 85
        Me.lblThetaTypeXYL.Text = "直線駆動"
        Me.lblThetaTypeXYL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblThetaTypeXYL.TextIdent = "lblLinearDrive"
        Me.lblThetaTypeXYL.TransparentBackground = True
        Me.lblThetaTypeXYL.UnitNo = -1
        '
        'lblThetaKindXYL
        '
        Me.lblThetaKindXYL.DataIdent = ""
        Me.lblThetaKindXYL.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblThetaKindXYL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblThetaKindXYL.Location = New System.Drawing.Point(15, 100)
        Me.lblThetaKindXYL.Name = "lblThetaKindXYL"
        Me.lblThetaKindXYL.PasswordChar = Nothing
        Me.lblThetaKindXYL.RefreshWindow = Nothing
        Me.lblThetaKindXYL.Size = New System.Drawing.Size(99, 19)
        Me.lblThetaKindXYL.StopChangeEvent = True
        Me.lblThetaKindXYL.TabIndex = 84
        Me.lblThetaKindXYL.Text = "θ軸種類 :"
        Me.lblThetaKindXYL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblThetaKindXYL.TextIdent = "lblThetaKind"
        Me.lblThetaKindXYL.TransparentBackground = True
        Me.lblThetaKindXYL.UnitNo = -1
        '
        'grpParam1
        '
        Me.grpParam1.Controls.Add(Me.lblCenterPosDist)
        Me.grpParam1.Controls.Add(Me.lblDist)
        Me.grpParam1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpParam1.FrameWidth = 2
        Me.grpParam1.Location = New System.Drawing.Point(15, 130)
        Me.grpParam1.Name = "grpParam1"
        Me.grpParam1.Size = New System.Drawing.Size(507, 57)
        Me.grpParam1.TextIdent = "grpParam"
        Me.grpParam1.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpParam1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpParam1.TitleText = "固有パラメータ"
        Me.grpParam1.TransparentBackground = False
        '
        'lblCenterPosDist
        '
        Me.lblCenterPosDist.DataIdent = ""
        Me.lblCenterPosDist.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblCenterPosDist.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCenterPosDist.Location = New System.Drawing.Point(15, 25)
        Me.lblCenterPosDist.Name = "lblCenterPosDist"
        Me.lblCenterPosDist.PasswordChar = Nothing
        Me.lblCenterPosDist.RefreshWindow = Nothing
        Me.lblCenterPosDist.Size = New System.Drawing.Size(320, 19)
        Me.lblCenterPosDist.StopChangeEvent = True
        Me.lblCenterPosDist.TabIndex = 51
        Me.lblCenterPosDist.Text = "回転中心から直線軸までの距離 ："
        Me.lblCenterPosDist.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCenterPosDist.TextIdent = "lblCenterPosDist"
        Me.lblCenterPosDist.TransparentBackground = True
        Me.lblCenterPosDist.UnitNo = -1
        '
        'lblDist
        '
        Me.lblDist.DataIdent = ""
        Me.lblDist.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblDist.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDist.Location = New System.Drawing.Point(351, 25)
        Me.lblDist.Name = "lblDist"
        Me.lblDist.PasswordChar = Nothing
        Me.lblDist.RefreshWindow = Nothing
        Me.lblDist.Size = New System.Drawing.Size(125, 19)
        Me.lblDist.StopChangeEvent = True
        Me.lblDist.TabIndex = 44
        Me.lblDist.Text = "0.000000"
        Me.lblDist.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDist.TextIdent = ""
        Me.lblDist.TransparentBackground = True
        Me.lblDist.UnitNo = -1
        '
        'lblStageType3
        '
        Me.lblStageType3.DataIdent = ""
        Me.lblStageType3.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblStageType3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageType3.Location = New System.Drawing.Point(15, 25)
        Me.lblStageType3.Name = "lblStageType3"
        Me.lblStageType3.PasswordChar = Nothing
        Me.lblStageType3.RefreshWindow = Nothing
        Me.lblStageType3.Size = New System.Drawing.Size(104, 19)
        Me.lblStageType3.StopChangeEvent = True
        Me.lblStageType3.TabIndex = 50
        Me.lblStageType3.Text = "ステージ種類 ："
        Me.lblStageType3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageType3.TextIdent = "lblStageType"
        Me.lblStageType3.TransparentBackground = True
        Me.lblStageType3.UnitNo = -1
        '
        'lblRotPolarVal3
        '
        Me.lblRotPolarVal3.DataIdent = ""
        Me.lblRotPolarVal3.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblRotPolarVal3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotPolarVal3.Location = New System.Drawing.Point(15, 50)
        Me.lblRotPolarVal3.Name = "lblRotPolarVal3"
        Me.lblRotPolarVal3.PasswordChar = Nothing
        Me.lblRotPolarVal3.RefreshWindow = Nothing
        Me.lblRotPolarVal3.Size = New System.Drawing.Size(100, 19)
        Me.lblRotPolarVal3.StopChangeEvent = True
        Me.lblRotPolarVal3.TabIndex = 51
        Me.lblRotPolarVal3.Text = "回転極性 ："
        Me.lblRotPolarVal3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotPolarVal3.TextIdent = "lblRotPolarVal"
        Me.lblRotPolarVal3.TransparentBackground = True
        Me.lblRotPolarVal3.UnitNo = -1
        '
        'lblStageXYL
        '
        Me.lblStageXYL.DataIdent = ""
        Me.lblStageXYL.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblStageXYL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageXYL.Location = New System.Drawing.Point(207, 25)
        Me.lblStageXYL.Name = "lblStageXYL"
        Me.lblStageXYL.PasswordChar = Nothing
        Me.lblStageXYL.RefreshWindow = Nothing
        Me.lblStageXYL.Size = New System.Drawing.Size(312, 19)
        Me.lblStageXYL.StopChangeEvent = True
        Me.lblStageXYL.TabIndex = 52
        Me.lblStageXYL.Text = "XYθ(θ軸直線駆動)ステージ"
        Me.lblStageXYL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageXYL.TextIdent = ""
        Me.lblStageXYL.TransparentBackground = True
        Me.lblStageXYL.UnitNo = -1
        '
        'lblRotXYL
        '
        Me.lblRotXYL.DataIdent = ""
        Me.lblRotXYL.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblRotXYL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotXYL.Location = New System.Drawing.Point(207, 50)
        Me.lblRotXYL.Name = "lblRotXYL"
        Me.lblRotXYL.PasswordChar = Nothing
        Me.lblRotXYL.RefreshWindow = Nothing
        Me.lblRotXYL.Size = New System.Drawing.Size(312, 19)
        Me.lblRotXYL.StopChangeEvent = True
        Me.lblRotXYL.TabIndex = 53
        Me.lblRotXYL.Text = "正極性"
        Me.lblRotXYL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotXYL.TextIdent = ""
        Me.lblRotXYL.TransparentBackground = True
        Me.lblRotXYL.UnitNo = -1
        '
        'grpDataXYT
        '
        Me.grpDataXYT.Controls.Add(Me.lblCamMoveXYT)
        Me.grpDataXYT.Controls.Add(Me.lblMoveAxisXYT)
        Me.grpDataXYT.Controls.Add(Me.lblThetaTypeXYT)
        Me.grpDataXYT.Controls.Add(Me.lblThetaKindXYT)
        Me.grpDataXYT.Controls.Add(Me.lblStageType2)
        Me.grpDataXYT.Controls.Add(Me.lblRotPolarVal2)
        Me.grpDataXYT.Controls.Add(Me.lblStageXYT)
        Me.grpDataXYT.Controls.Add(Me.lblRotXYT)
        Me.grpDataXYT.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataXYT.FrameWidth = 2
        Me.grpDataXYT.Location = New System.Drawing.Point(13, 136)
        Me.grpDataXYT.Name = "grpDataXYT"
        Me.grpDataXYT.Size = New System.Drawing.Size(365, 129)
        Me.grpDataXYT.TextIdent = "grpRefData"
        Me.grpDataXYT.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXYT.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataXYT.TitleText = "参照データ表示"
        Me.grpDataXYT.TransparentBackground = False
        Me.grpDataXYT.Visible = False
        '
        'lblCamMoveXYT
        '
        Me.lblCamMoveXYT.DataIdent = ""
        Me.lblCamMoveXYT.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblCamMoveXYT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCamMoveXYT.Location = New System.Drawing.Point(13, 75)
        Me.lblCamMoveXYT.Name = "lblCamMoveXYT"
        Me.lblCamMoveXYT.PasswordChar = Nothing
        Me.lblCamMoveXYT.RefreshWindow = Nothing
        Me.lblCamMoveXYT.Size = New System.Drawing.Size(162, 19)
        Me.lblCamMoveXYT.StopChangeEvent = True
        Me.lblCamMoveXYT.TabIndex = 88
        Me.lblCamMoveXYT.Text = "カメラ移動軸 ："
        Me.lblCamMoveXYT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCamMoveXYT.TextIdent = "lblCameraMove"
        Me.lblCamMoveXYT.TransparentBackground = True
        Me.lblCamMoveXYT.UnitNo = -1
        '
        'lblMoveAxisXYT
        '
        Me.lblMoveAxisXYT.DataIdent = ""
        Me.lblMoveAxisXYT.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblMoveAxisXYT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveAxisXYT.Location = New System.Drawing.Point(181, 75)
        Me.lblMoveAxisXYT.Name = "lblMoveAxisXYT"
        Me.lblMoveAxisXYT.PasswordChar = Nothing
        Me.lblMoveAxisXYT.RefreshWindow = Nothing
        Me.lblMoveAxisXYT.Size = New System.Drawing.Size(150, 19)
        Me.lblMoveAxisXYT.StopChangeEvent = True
        Me.lblMoveAxisXYT.TabIndex = 89
        Me.lblMoveAxisXYT.Text = "X軸 + Y軸"
        Me.lblMoveAxisXYT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxisXYT.TextIdent = ""
        Me.lblMoveAxisXYT.TransparentBackground = True
        Me.lblMoveAxisXYT.UnitNo = -1
        '
        'lblThetaTypeXYT
        '
        Me.lblThetaTypeXYT.DataIdent = ""
        Me.lblThetaTypeXYT.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblThetaTypeXYT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblThetaTypeXYT.Location = New System.Drawing.Point(181, 100)
        Me.lblThetaTypeXYT.Name = "lblThetaTypeXYT"
        Me.lblThetaTypeXYT.PasswordChar = Nothing
        Me.lblThetaTypeXYT.RefreshWindow = Nothing
        Me.lblThetaTypeXYT.Size = New System.Drawing.Size(169, 19)
        Me.lblThetaTypeXYT.StopChangeEvent = True
        Me.lblThetaTypeXYT.TabIndex = 83
        Me.lblThetaTypeXYT.Text = "回転駆動"
        Me.lblThetaTypeXYT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblThetaTypeXYT.TextIdent = "lblRotationDrive"
        Me.lblThetaTypeXYT.TransparentBackground = True
        Me.lblThetaTypeXYT.UnitNo = -1
        '
        'lblThetaKindXYT
        '
        Me.lblThetaKindXYT.DataIdent = ""
        Me.lblThetaKindXYT.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblThetaKindXYT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblThetaKindXYT.Location = New System.Drawing.Point(13, 100)
        Me.lblThetaKindXYT.Name = "lblThetaKindXYT"
        Me.lblThetaKindXYT.PasswordChar = Nothing
        Me.lblThetaKindXYT.RefreshWindow = Nothing
        Me.lblThetaKindXYT.Size = New System.Drawing.Size(99, 19)
        Me.lblThetaKindXYT.StopChangeEvent = True
        Me.lblThetaKindXYT.TabIndex = 82
        Me.lblThetaKindXYT.Text = "θ軸種類 :"
        Me.lblThetaKindXYT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblThetaKindXYT.TextIdent = "lblThetaKind"
        Me.lblThetaKindXYT.TransparentBackground = True
        Me.lblThetaKindXYT.UnitNo = -1
        '
        'lblStageType2
        '
        Me.lblStageType2.DataIdent = ""
        Me.lblStageType2.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblStageType2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageType2.Location = New System.Drawing.Point(15, 25)
        Me.lblStageType2.Name = "lblStageType2"
        Me.lblStageType2.PasswordChar = Nothing
        Me.lblStageType2.RefreshWindow = Nothing
        Me.lblStageType2.Size = New System.Drawing.Size(104, 19)
        Me.lblStageType2.StopChangeEvent = True
        Me.lblStageType2.TabIndex = 38
        Me.lblStageType2.Text = "ステージ種類 ："
        Me.lblStageType2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageType2.TextIdent = "lblStageType"
        Me.lblStageType2.TransparentBackground = True
        Me.lblStageType2.UnitNo = -1
        '
        'lblRotPolarVal2
        '
        Me.lblRotPolarVal2.DataIdent = ""
        Me.lblRotPolarVal2.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblRotPolarVal2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotPolarVal2.Location = New System.Drawing.Point(15, 50)
        Me.lblRotPolarVal2.Name = "lblRotPolarVal2"
        Me.lblRotPolarVal2.PasswordChar = Nothing
        Me.lblRotPolarVal2.RefreshWindow = Nothing
        Me.lblRotPolarVal2.Size = New System.Drawing.Size(100, 19)
        Me.lblRotPolarVal2.StopChangeEvent = True
        Me.lblRotPolarVal2.TabIndex = 41
        Me.lblRotPolarVal2.Text = "回転極性 ："
        Me.lblRotPolarVal2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotPolarVal2.TextIdent = "lblRotPolarVal"
        Me.lblRotPolarVal2.TransparentBackground = True
        Me.lblRotPolarVal2.UnitNo = -1
        '
        'lblStageXYT
        '
        Me.lblStageXYT.DataIdent = ""
        Me.lblStageXYT.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblStageXYT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageXYT.Location = New System.Drawing.Point(181, 25)
        Me.lblStageXYT.Name = "lblStageXYT"
        Me.lblStageXYT.PasswordChar = Nothing
        Me.lblStageXYT.RefreshWindow = Nothing
        Me.lblStageXYT.Size = New System.Drawing.Size(160, 19)
        Me.lblStageXYT.StopChangeEvent = True
        Me.lblStageXYT.TabIndex = 44
        Me.lblStageXYT.Text = "XYθステージ"
        Me.lblStageXYT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageXYT.TextIdent = ""
        Me.lblStageXYT.TransparentBackground = True
        Me.lblStageXYT.UnitNo = -1
        '
        'lblRotXYT
        '
        Me.lblRotXYT.DataIdent = ""
        Me.lblRotXYT.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblRotXYT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotXYT.Location = New System.Drawing.Point(181, 50)
        Me.lblRotXYT.Name = "lblRotXYT"
        Me.lblRotXYT.PasswordChar = Nothing
        Me.lblRotXYT.RefreshWindow = Nothing
        Me.lblRotXYT.Size = New System.Drawing.Size(160, 19)
        Me.lblRotXYT.StopChangeEvent = True
        Me.lblRotXYT.TabIndex = 47
        Me.lblRotXYT.Text = "正極性"
        Me.lblRotXYT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotXYT.TextIdent = ""
        Me.lblRotXYT.TransparentBackground = True
        Me.lblRotXYT.UnitNo = -1
        '
        'grpDataUVWR
        '
        Me.grpDataUVWR.Controls.Add(Me.lblSliderTypeUvwr)
        Me.grpDataUVWR.Controls.Add(Me.lblSliderYesOrNoUvwr)
        Me.grpDataUVWR.Controls.Add(Me.lblStageType5)
        Me.grpDataUVWR.Controls.Add(Me.lblRotPolarVal5)
        Me.grpDataUVWR.Controls.Add(Me.lblStageUVWR)
        Me.grpDataUVWR.Controls.Add(Me.lblRotUVWR)
        Me.grpDataUVWR.Controls.Add(Me.grpAxisKind2)
        Me.grpDataUVWR.Controls.Add(Me.grpAxisSetting2)
        Me.grpDataUVWR.Controls.Add(Me.grpCoordSetting2)
        Me.grpDataUVWR.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataUVWR.FrameWidth = 2
        Me.grpDataUVWR.Location = New System.Drawing.Point(13, 136)
        Me.grpDataUVWR.Name = "grpDataUVWR"
        Me.grpDataUVWR.Size = New System.Drawing.Size(541, 499)
        Me.grpDataUVWR.TextIdent = "grpRefData"
        Me.grpDataUVWR.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataUVWR.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataUVWR.TitleText = "参照データ表示"
        Me.grpDataUVWR.TransparentBackground = False
        Me.grpDataUVWR.Visible = False
        '
        'lblSliderTypeUvwr
        '
        Me.lblSliderTypeUvwr.DataIdent = ""
        Me.lblSliderTypeUvwr.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblSliderTypeUvwr.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSliderTypeUvwr.Location = New System.Drawing.Point(15, 75)
        Me.lblSliderTypeUvwr.Name = "lblSliderTypeUvwr"
        Me.lblSliderTypeUvwr.PasswordChar = Nothing
        Me.lblSliderTypeUvwr.RefreshWindow = Nothing
        Me.lblSliderTypeUvwr.Size = New System.Drawing.Size(113, 19)
        Me.lblSliderTypeUvwr.StopChangeEvent = True
        Me.lblSliderTypeUvwr.TabIndex = 61
        Me.lblSliderTypeUvwr.Text = "スライダタイプ:"
        Me.lblSliderTypeUvwr.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSliderTypeUvwr.TextIdent = "lblSliderTypeUvw"
        Me.lblSliderTypeUvwr.TransparentBackground = True
        Me.lblSliderTypeUvwr.UnitNo = -1
        '
        'lblSliderYesOrNoUvwr
        '
        Me.lblSliderYesOrNoUvwr.DataIdent = ""
        Me.lblSliderYesOrNoUvwr.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblSliderYesOrNoUvwr.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSliderYesOrNoUvwr.Location = New System.Drawing.Point(130, 75)
        Me.lblSliderYesOrNoUvwr.Name = "lblSliderYesOrNoUvwr"
        Me.lblSliderYesOrNoUvwr.PasswordChar = Nothing
        Me.lblSliderYesOrNoUvwr.RefreshWindow = Nothing
        Me.lblSliderYesOrNoUvwr.Size = New System.Drawing.Size(389, 19)
        Me.lblSliderYesOrNoUvwr.StopChangeEvent = True
        Me.lblSliderYesOrNoUvwr.TabIndex = 62
        Me.lblSliderYesOrNoUvwr.Text = "回転"
        Me.lblSliderYesOrNoUvwr.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSliderYesOrNoUvwr.TextIdent = ""
        Me.lblSliderYesOrNoUvwr.TransparentBackground = True
        Me.lblSliderYesOrNoUvwr.UnitNo = -1
        '
        'lblStageType5
        '
        Me.lblStageType5.DataIdent = ""
        Me.lblStageType5.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblStageType5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageType5.Location = New System.Drawing.Point(15, 25)
        Me.lblStageType5.Name = "lblStageType5"
        Me.lblStageType5.PasswordChar = Nothing
        Me.lblStageType5.RefreshWindow = Nothing
        Me.lblStageType5.Size = New System.Drawing.Size(104, 19)
        Me.lblStageType5.StopChangeEvent = True
        Me.lblStageType5.TabIndex = 54
        Me.lblStageType5.Text = "ステージ種類 ："
        Me.lblStageType5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageType5.TextIdent = "lblStageType"
        Me.lblStageType5.TransparentBackground = True
        Me.lblStageType5.UnitNo = -1
        '
        'lblRotPolarVal5
        '
        Me.lblRotPolarVal5.DataIdent = ""
        Me.lblRotPolarVal5.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblRotPolarVal5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotPolarVal5.Location = New System.Drawing.Point(15, 50)
        Me.lblRotPolarVal5.Name = "lblRotPolarVal5"
        Me.lblRotPolarVal5.PasswordChar = Nothing
        Me.lblRotPolarVal5.RefreshWindow = Nothing
        Me.lblRotPolarVal5.Size = New System.Drawing.Size(100, 19)
        Me.lblRotPolarVal5.StopChangeEvent = True
        Me.lblRotPolarVal5.TabIndex = 55
        Me.lblRotPolarVal5.Text = "回転極性 ："
        Me.lblRotPolarVal5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotPolarVal5.TextIdent = "lblRotPolarVal"
        Me.lblRotPolarVal5.TransparentBackground = True
        Me.lblRotPolarVal5.UnitNo = -1
        '
        'lblStageUVWR
        '
        Me.lblStageUVWR.DataIdent = ""
        Me.lblStageUVWR.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblStageUVWR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageUVWR.Location = New System.Drawing.Point(130, 25)
        Me.lblStageUVWR.Name = "lblStageUVWR"
        Me.lblStageUVWR.PasswordChar = Nothing
        Me.lblStageUVWR.RefreshWindow = Nothing
        Me.lblStageUVWR.Size = New System.Drawing.Size(389, 19)
        Me.lblStageUVWR.StopChangeEvent = True
        Me.lblStageUVWR.TabIndex = 56
        Me.lblStageUVWR.Text = "UVWRステージ"
        Me.lblStageUVWR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageUVWR.TextIdent = "lblUVWRStage"
        Me.lblStageUVWR.TransparentBackground = True
        Me.lblStageUVWR.UnitNo = -1
        '
        'lblRotUVWR
        '
        Me.lblRotUVWR.DataIdent = ""
        Me.lblRotUVWR.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblRotUVWR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotUVWR.Location = New System.Drawing.Point(130, 50)
        Me.lblRotUVWR.Name = "lblRotUVWR"
        Me.lblRotUVWR.PasswordChar = Nothing
        Me.lblRotUVWR.RefreshWindow = Nothing
        Me.lblRotUVWR.Size = New System.Drawing.Size(389, 19)
        Me.lblRotUVWR.StopChangeEvent = True
        Me.lblRotUVWR.TabIndex = 57
        Me.lblRotUVWR.Text = "正極性"
        Me.lblRotUVWR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotUVWR.TextIdent = ""
        Me.lblRotUVWR.TransparentBackground = True
        Me.lblRotUVWR.UnitNo = -1
        '
        'grpAxisKind2
        '
        Me.grpAxisKind2.Controls.Add(Me.lblAxisR2)
        Me.grpAxisKind2.Controls.Add(Me.lblAxisV2)
        Me.grpAxisKind2.Controls.Add(Me.lblAxisW2)
        Me.grpAxisKind2.Controls.Add(Me.lblAxisU2)
        Me.grpAxisKind2.Controls.Add(Me.lblAxisKindW2)
        Me.grpAxisKind2.Controls.Add(Me.lblAxisKindR2)
        Me.grpAxisKind2.Controls.Add(Me.lblAxisKindU2)
        Me.grpAxisKind2.Controls.Add(Me.lblAxisKindV2)
        Me.grpAxisKind2.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpAxisKind2.FrameWidth = 2
        Me.grpAxisKind2.Location = New System.Drawing.Point(15, 103)
        Me.grpAxisKind2.Name = "grpAxisKind2"
        Me.grpAxisKind2.Size = New System.Drawing.Size(507, 81)
        Me.grpAxisKind2.TextIdent = "grpAxisKind"
        Me.grpAxisKind2.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpAxisKind2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAxisKind2.TitleText = "軸極性"
        Me.grpAxisKind2.TransparentBackground = False
        '
        'lblAxisR2
        '
        Me.lblAxisR2.DataIdent = ""
        Me.lblAxisR2.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblAxisR2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    End Sub

End Class
