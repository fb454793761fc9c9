Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        '
        'grpCoordSetting1
        '
        Me.grpCoordSetting1.TransparentBackground = False
        '
        'lblUYValue1
        '
        Me.lblUYValue1.DataIdent = ""
        Me.lblUYValue1.DataType = FZ_CustomControl.DATATYPE.RealNumber
        Me.lblUYValue1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblUYValue1.Location = New System.Drawing.Point(351, 25)
        Me.lblUYValue1.Name = "lblUYValue1"
        Me.lblUYValue1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUYValue1.RefreshWindow = Nothing
        Me.lblUYValue1.Size = New System.Drawing.Size(125, 19)
        Me.lblUYValue1.StopChangeEvent = True
        Me.lblUYValue1.TabIndex = 80
        Me.lblUYValue1.Text = "0.000000"
        Me.lblUYValue1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblUYValue1.TextIdent = ""
        Me.lblUYValue1.TransparentBackground = True
        Me.lblUYValue1.UnitNo = -1
        '
        'lblVYValue1
        '
        Me.lblVYValue1.DataIdent = ""
        Me.lblVYValue1.DataType = FZ_CustomControl.DATATYPE.RealNumber
        Me.lblVYValue1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblVYValue1.Location = New System.Drawing.Point(351, 50)
        Me.lblVYValue1.Name = "lblVYValue1"
        Me.lblVYValue1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblVYValue1.RefreshWindow = Nothing
        Me.lblVYValue1.Size = New System.Drawing.Size(125, 19)
        Me.lblVYValue1.StopChangeEvent = True
        Me.lblVYValue1.TabIndex = 81
        Me.lblVYValue1.Text = "0.000000"
        Me.lblVYValue1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblVYValue1.TextIdent = ""
        Me.lblVYValue1.TransparentBackground = True
        Me.lblVYValue1.UnitNo = -1
        '
        'lblWYValue1
        '
        Me.lblWYValue1.DataIdent = ""
        Me.lblWYValue1.DataType = FZ_CustomControl.DATATYPE.RealNumber
        Me.lblWYValue1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblWYValue1.Location = New System.Drawing.Point(351, 75)
        Me.lblWYValue1.Name = "lblWYValue1"
        Me.lblWYValue1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWYValue1.RefreshWindow = Nothing
        Me.lblWYValue1.Size = New System.Drawing.Size(125, 19)
        Me.lblWYValue1.StopChangeEvent = True
        Me.lblWYValue1.TabIndex = 82
        Me.lblWYValue1.Text = "0.000000"
        Me.lblWYValue1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblWYValue1.TextIdent = ""
        Me.lblWYValue1.TransparentBackground = True
        Me.lblWYValue1.UnitNo = -1
        '
        'lblCenterYValue1
        '
        Me.lblCenterYValue1.DataIdent = ""
        Me.lblCenterYValue1.DataType = FZ_CustomControl.DATATYPE.RealNumber
        Me.lblCenterYValue1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCenterYValue1.Location = New System.Drawing.Point(398, 100)
        Me.lblCenterYValue1.Name = "lblCenterYValue1"
        Me.lblCenterYValue1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterYValue1.RefreshWindow = Nothing
        Me.lblCenterYValue1.Size = New System.Drawing.Size(78, 19)
        Me.lblCenterYValue1.StopChangeEvent = True
        Me.lblCenterYValue1.TabIndex = 84
        Me.lblCenterYValue1.Text = "0.000000"
        Me.lblCenterYValue1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCenterYValue1.TextIdent = ""
        Me.lblCenterYValue1.TransparentBackground = True
        Me.lblCenterYValue1.UnitNo = -1
        '
        'lblRotCenterY1
        '
        Me.lblRotCenterY1.DataIdent = ""
        Me.lblRotCenterY1.DataType = FZ_CustomControl.DATATYPE.RealNumber
        Me.lblRotCenterY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotCenterY1.Location = New System.Drawing.Point(260, 100)
        Me.lblRotCenterY1.Name = "lblRotCenterY1"
        Me.lblRotCenterY1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotCenterY1.RefreshWindow = Nothing
        Me.lblRotCenterY1.Size = New System.Drawing.Size(132, 19)
        Me.lblRotCenterY1.StopChangeEvent = True
        Me.lblRotCenterY1.TabIndex = 76
        Me.lblRotCenterY1.Text = "回転中心Y ："
        Me.lblRotCenterY1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotCenterY1.TextIdent = "lblRotCenterY"
        Me.lblRotCenterY1.TransparentBackground = True
        Me.lblRotCenterY1.UnitNo = -1
        '
        'lblWY1
        '
        Me.lblWY1.DataIdent = ""
        Me.lblWY1.DataType = FZ_CustomControl.DATATYPE.RealNumber
        Me.lblWY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblWY1.Location = New System.Drawing.Point(260, 75)
        Me.lblWY1.Name = "lblWY1"
        Me.lblWY1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWY1.RefreshWindow = Nothing
        Me.lblWY1.Size = New System.Drawing.Size(90, 19)
        Me.lblWY1.StopChangeEvent = True
        Me.lblWY1.TabIndex = 77
        Me.lblWY1.Text = "WY ："
        Me.lblWY1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblWY1.TextIdent = "lblWY"
        Me.lblWY1.TransparentBackground = True
        Me.lblWY1.UnitNo = -1
        '
        'lblRotCenterX1
        '
        Me.lblRotCenterX1.DataIdent = ""
        Me.lblRotCenterX1.DataType = FZ_CustomControl.DATATYPE.RealNumber
        Me.lblRotCenterX1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotCenterX1.Location = New System.Drawing.Point(15, 100)
        Me.lblRotCenterX1.Name = "lblRotCenterX1"
        Me.lblRotCenterX1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotCenterX1.RefreshWindow = Nothing
        Me.lblRotCenterX1.Size = New System.Drawing.Size(139, 19)
        Me.lblRotCenterX1.StopChangeEvent = True
        Me.lblRotCenterX1.TabIndex = 79
        Me.lblRotCenterX1.Text = "回転中心X ："
        Me.lblRotCenterX1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotCenterX1.TextIdent = "lblRotCenterX"
        Me.lblRotCenterX1.TransparentBackground = True
        Me.lblRotCenterX1.UnitNo = -1
        '
        'lblVY1
        '
        Me.lblVY1.DataIdent = ""
        Me.lblVY1.DataType = FZ_CustomControl.DATATYPE.RealNumber
        Me.lblVY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblVY1.Location = New System.Drawing.Point(260, 50)
        Me.lblVY1.Name = "lblVY1"
        Me.lblVY1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblVY1.RefreshWindow = Nothing
        Me.lblVY1.Size = New System.Drawing.Size(90, 19)
        Me.lblVY1.StopChangeEvent = True
        Me.lblVY1.TabIndex = 71
        Me.lblVY1.Text = "VY ："
        Me.lblVY1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblVY1.TextIdent = "lblVY"
        Me.lblVY1.TransparentBackground = True
        Me.lblVY1.UnitNo = -1
        '
        'lblWX1
        '
        Me.lblWX1.DataIdent = ""
        Me.lblWX1.DataType = FZ_CustomControl.DATATYPE.RealNumber
        Me.lblWX1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblWX1.Location = New System.Drawing.Point(15, 75)
        Me.lblWX1.Name = "lblWX1"
        Me.lblWX1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWX1.RefreshWindow = Nothing
        Me.lblWX1.Size = New System.Drawing.Size(90, 19)
        Me.lblWX1.StopChangeEvent = True
        Me.lblWX1.TabIndex = 70
        Me.lblWX1.Text = "WX ："
        Me.lblWX1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblWX1.TextIdent = "lblWX"
        Me.lblWX1.TransparentBackground = True
        Me.lblWX1.UnitNo = -1
        '
        'lblVX1
        '
        Me.lblVX1.DataIdent = ""
        Me.lblVX1.DataType = FZ_CustomControl.DATATYPE.RealNumber
        Me.lblVX1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblVX1.Location = New System.Drawing.Point(15, 50)
        Me.lblVX1.Name = "lblVX1"
        Me.lblVX1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblVX1.RefreshWindow = Nothing
        Me.lblVX1.Size = New System.Drawing.Size(90, 19)
        Me.lblVX1.StopChangeEvent = True
        Me.lblVX1.TabIndex = 72
        Me.lblVX1.Text = "VX ："
        Me.lblVX1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblVX1.TextIdent = "lblVX"
        Me.lblVX1.TransparentBackground = True
        Me.lblVX1.UnitNo = -1
        '
        'lblUY1
        '
        Me.lblUY1.DataIdent = ""
        Me.lblUY1.DataType = FZ_CustomControl.DATATYPE.RealNumber
        Me.lblUY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblUY1.Location = New System.Drawing.Point(260, 25)
        Me.lblUY1.Name = "lblUY1"
        Me.lblUY1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUY1.RefreshWindow = Nothing
        Me.lblUY1.Size = New System.Drawing.Size(90, 19)
        Me.lblUY1.StopChangeEvent = True
        Me.lblUY1.TabIndex = 74
        Me.lblUY1.Text = "UY ："
        Me.lblUY1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUY1.TextIdent = "lblUY"
        Me.lblUY1.TransparentBackground = True
        Me.lblUY1.UnitNo = -1
        '
        'lblUX1
        '
        Me.lblUX1.DataIdent = ""
        Me.lblUX1.DataType = FZ_CustomControl.DATATYPE.RealNumber
        Me.lblUX1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblUX1.Location = New System.Drawing.Point(15, 25)
        Me.lblUX1.Name = "lblUX1"
        Me.lblUX1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUX1.RefreshWindow = Nothing
        Me.lblUX1.Size = New System.Drawing.Size(90, 19)
        Me.lblUX1.StopChangeEvent = True
        Me.lblUX1.TabIndex = 73
        Me.lblUX1.Text = "UX ："
        Me.lblUX1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUX1.TextIdent = "lblUX"
        Me.lblUX1.TransparentBackground = True
        Me.lblUX1.UnitNo = -1
        '
        'lblUXValue1
        '
        Me.lblUXValue1.DataIdent = ""
        Me.lblUXValue1.DataType = FZ_CustomControl.DATATYPE.RealNumber
        Me.lblUXValue1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblUXValue1.Location = New System.Drawing.Point(110, 25)
        Me.lblUXValue1.Name = "lblUXValue1"
        Me.lblUXValue1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUXValue1.RefreshWindow = Nothing
        Me.lblUXValue1.Size = New System.Drawing.Size(125, 19)
        Me.lblUXValue1.StopChangeEvent = True
        Me.lblUXValue1.TabIndex = 44
        Me.lblUXValue1.Text = "0.000000"
        Me.lblUXValue1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblUXValue1.TextIdent = ""
        Me.lblUXValue1.TransparentBackground = True
        Me.lblUXValue1.UnitNo = -1
        '
        'lblVXValue1
        '
        Me.lblVXValue1.DataIdent = ""
        Me.lblVXValue1.DataType = FZ_CustomControl.DATATYPE.RealNumber
        Me.lblVXValue1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblVXValue1.Location = New System.Drawing.Point(110, 50)
        Me.lblVXValue1.Name = "lblVXValue1"
        Me.lblVXValue1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblVXValue1.RefreshWindow = Nothing
        Me.lblVXValue1.Size = New System.Drawing.Size(125, 19)
        Me.lblVXValue1.StopChangeEvent = True
        Me.lblVXValue1.TabIndex = 45
        Me.lblVXValue1.Text = "0.000000"
        Me.lblVXValue1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblVXValue1.TextIdent = ""
        Me.lblVXValue1.TransparentBackground = True
        Me.lblVXValue1.UnitNo = -1
        '
        'lblWXValue1
        '
        Me.lblWXValue1.DataIdent = ""
        Me.lblWXValue1.DataType = FZ_CustomControl.DATATYPE.RealNumber
        Me.lblWXValue1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblWXValue1.Location = New System.Drawing.Point(110, 75)
        Me.lblWXValue1.Name = "lblWXValue1"
        Me.lblWXValue1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWXValue1.RefreshWindow = Nothing
        Me.lblWXValue1.Size = New System.Drawing.Size(125, 19)
        Me.lblWXValue1.StopChangeEvent = True
        Me.lblWXValue1.TabIndex = 46
        Me.lblWXValue1.Text = "0.000000"
        Me.lblWXValue1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblWXValue1.TextIdent = ""
        Me.lblWXValue1.TransparentBackground = True
        Me.lblWXValue1.UnitNo = -1
        '
        'lblCenterXValue1
        '
        Me.lblCenterXValue1.DataIdent = ""
        Me.lblCenterXValue1.DataType = FZ_CustomControl.DATATYPE.RealNumber
        Me.lblCenterXValue1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCenterXValue1.Location = New System.Drawing.Point(160, 100)
        Me.lblCenterXValue1.Name = "lblCenterXValue1"
        Me.lblCenterXValue1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterXValue1.RefreshWindow = Nothing
        Me.lblCenterXValue1.Size = New System.Drawing.Size(75, 19)
        Me.lblCenterXValue1.StopChangeEvent = True
        Me.lblCenterXValue1.TabIndex = 61
        Me.lblCenterXValue1.Text = "0.000000"
        Me.lblCenterXValue1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCenterXValue1.TextIdent = ""
        Me.lblCenterXValue1.TransparentBackground = True
        Me.lblCenterXValue1.UnitNo = -1
        '
        'grpDataXYZ
        '
        Me.grpDataXYZ.Controls.Add(Me.lblRobotType1)
        Me.grpDataXYZ.Controls.Add(Me.lblRobotXYZ)
        Me.grpDataXYZ.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataXYZ.FrameWidth = 2
        Me.grpDataXYZ.Location = New System.Drawing.Point(13, 214)
        Me.grpDataXYZ.Name = "grpDataXYZ"
        Me.grpDataXYZ.Size = New System.Drawing.Size(341, 57)
        Me.grpDataXYZ.TextIdent = "grpRefData"
        Me.grpDataXYZ.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXYZ.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataXYZ.TitleText = "参照データ表示"
        Me.grpDataXYZ.TransparentBackground = False
        '
        'lblRobotType1
        '
        Me.lblRobotType1.DataIdent = ""
        Me.lblRobotType1.DataType = FZ_CustomControl.DATATYPE.RealNumber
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
        Me.lblRobotXYZ.DataType = FZ_CustomControl.DATATYPE.RealNumber
        Me.lblRobotXYZ.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRobotXYZ.Location = New System.Drawing.Point(130, 25)
        Me.lblRobotXYZ.Name = "lblRobotXYZ"
        Me.lblRobotXYZ.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRobotXYZ.RefreshWindow = Nothing
        Me.lblRobotXYZ.Size = New System.Drawing.Size(200, 19)
        Me.lblRobotXYZ.StopChangeEvent = True
        Me.lblRobotXYZ.TabIndex = 44
        Me.lblRobotXYZ.Text = "3軸(XYZ)ロボット"
        Me.lblRobotXYZ.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRobotXYZ.TextIdent = "lblRobotXYZ"
        Me.lblRobotXYZ.TransparentBackground = True
        Me.lblRobotXYZ.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.kBSOneState
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.RealNumber
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = CType(resources.GetObject("btnCancel.ImageDisabled"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledOFF = CType(resources.GetObject("btnCancel.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledON = CType(resources.GetObject("btnCancel.ImageEnabledON"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(287, 659)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = "Cancel"
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.kBSOneState
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.RealNumber
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = CType(resources.GetObject("btnOK.ImageDisabled"), System.Drawing.Image)
        Me.btnOK.ImageEnabledOFF = CType(resources.GetObject("btnOK.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnOK.ImageEnabledON = CType(resources.GetObject("btnOK.ImageEnabledON"), System.Drawing.Image)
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
        'apAmendPara
        '
        Me.apAmendPara.Controls.Add(Me.grpafAmendXYZWPR)
        Me.apAmendPara.Controls.Add(Me.grpbfAmendXYZWPR)
        Me.apAmendPara.Controls.Add(Me.grpafAmendXorY)
        Me.apAmendPara.Controls.Add(Me.grpbfAmendXorY)
        Me.apAmendPara.Controls.Add(Me.grpafAmendXT)
        Me.apAmendPara.Controls.Add(Me.grpbfAmendXT)
        Me.apAmendPara.Controls.Add(Me.grpafAmendXY)
        Me.apAmendPara.Controls.Add(Me.grpafAmendUVW)
        Me.apAmendPara.Controls.Add(Me.grpafAmendXYθ)
        Me.apAmendPara.Controls.Add(Me.grpbfAmendUVW)
        Me.apAmendPara.Controls.Add(Me.grpbfAmendXYθ)
        Me.apAmendPara.Controls.Add(Me.grpbfAmendXY)
        Me.apAmendPara.Controls.Add(Me.grpafAmendUVWR)
        Me.apAmendPara.Controls.Add(Me.grpbfAmendUVWR)
        Me.apAmendPara.Controls.Add(Me.grpJudge)
        Me.apAmendPara.Controls.Add(Me.btnMeasure)
        Me.apAmendPara.Controls.Add(Me.lbCalcInfo)
        Me.apAmendPara.Controls.Add(Me.grpPosition)
        Me.apAmendPara.Location = New System.Drawing.Point(4, 23)
        Me.apAmendPara.Name = "apAmendPara"
        Me.apAmendPara.Size = New System.Drawing.Size(1016, 701)
        Me.apAmendPara.Text = "補正パラメータ"
        '
        'grpafAmendXYZWPR
        '
        Me.grpafAmendXYZWPR.Controls.Add(Me.calBoxDestAxisRoll)
        Me.grpafAmendXYZWPR.Controls.Add(Me.lblAFAxisRoll)
        Me.grpafAmendXYZWPR.Controls.Add(Me.calBoxDestAxisPitch)
        Me.grpafAmendXYZWPR.Controls.Add(Me.lblAFAxisPitch)
        Me.grpafAmendXYZWPR.Controls.Add(Me.calBoxDestAxisYaw)
        Me.grpafAmendXYZWPR.Controls.Add(Me.lblAFAxisYaw)
        Me.grpafAmendXYZWPR.Controls.Add(Me.calBoxDestAxisY3)
        Me.grpafAmendXYZWPR.Controls.Add(Me.lblAFAxisY3)
        Me.grpafAmendXYZWPR.Controls.Add(Me.calBoxDestAxisX3)
        Me.grpafAmendXYZWPR.Controls.Add(Me.lblAFAxisX3)
        Me.grpafAmendXYZWPR.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpafAmendXYZWPR.FrameWidth = 2
        Me.grpafAmendXYZWPR.Location = New System.Drawing.Point(748, 185)
        Me.grpafAmendXYZWPR.Name = "grpafAmendXYZWPR"
        Me.grpafAmendXYZWPR.Size = New System.Drawing.Size(341, 160)
        Me.grpafAmendXYZWPR.TextIdent = "grpafAmendXYθ"
        Me.grpafAmendXYZWPR.TitleColor = System.Drawing.Color.Black
        Me.grpafAmendXYZWPR.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpafAmendXYZWPR.TitleText = "補正後の軸位置"
        Me.grpafAmendXYZWPR.TransparentBackground = False
        '
        'calBoxDestAxisRoll
        '
        Me.calBoxDestAxisRoll.CalculateStr = ""
        Me.calBoxDestAxisRoll.DataIdent = "destAxisRoll"
        Me.calBoxDestAxisRoll.DataType = FZ_CustomControl.DATATYPE.RobotAxisData
        Me.calBoxDestAxisRoll.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calBoxDestAxisRoll.Location = New System.Drawing.Point(141, 129)
        Me.calBoxDestAxisRoll.MaxLength = 256
        Me.calBoxDestAxisRoll.Name = "calBoxDestAxisRoll"
        Me.calBoxDestAxisRoll.RefreshWindow = Nothing
        Me.calBoxDestAxisRoll.Size = New System.Drawing.Size(174, 20)
        Me.calBoxDestAxisRoll.StopChangeEvent = True
        Me.calBoxDestAxisRoll.TabIndex = 80
        Me.calBoxDestAxisRoll.TextIdent = ""
        Me.calBoxDestAxisRoll.TransparentBackground = False
        Me.calBoxDestAxisRoll.UnitNo = -1
        '
        'lblAFAxisRoll
        '
        Me.lblAFAxisRoll.DataIdent = ""
        Me.lblAFAxisRoll.DataType = FZ_CustomControl.DATATYPE.RealNumber
        Me.lblAFAxisRoll.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAFAxisRoll.Location = New System.Drawing.Point(14, 134)
        Me.lblAFAxisRoll.Name = "lblAFAxisRoll"
        Me.lblAFAxisRoll.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAFAxisRoll.RefreshWindow = Nothing
        Me.lblAFAxisRoll.Size = New System.Drawing.Size(80, 16)
        Me.lblAFAxisRoll.StopChangeEvent = True
        Me.lblAFAxisRoll.TabIndex = 78
        Me.lblAFAxisRoll.Text = "Roll軸："
        Me.lblAFAxisRoll.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAFAxisRoll.TextIdent = "AxisRoll"
        Me.lblAFAxisRoll.TransparentBackground = True
        Me.lblAFAxisRoll.UnitNo = -1
        '
        'calBoxDestAxisPitch
        '
        Me.calBoxDestAxisPitch.CalculateStr = ""
        Me.calBoxDestAxisPitch.DataIdent = "destAxisPitch"
        Me.calBoxDestAxisPitch.DataType = FZ_CustomControl.DATATYPE.RobotAxisData
        Me.calBoxDestAxisPitch.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calBoxDestAxisPitch.Location = New System.Drawing.Point(141, 103)
        Me.calBoxDestAxisPitch.MaxLength = 256
        Me.calBoxDestAxisPitch.Name = "calBoxDestAxisPitch"
        Me.calBoxDestAxisPitch.RefreshWindow = Nothing
        Me.calBoxDestAxisPitch.Size = New System.Drawing.Size(174, 20)
        Me.calBoxDestAxisPitch.StopChangeEvent = True
        Me.calBoxDestAxisPitch.TabIndex = 79
        Me.calBoxDestAxisPitch.TextIdent = ""
        Me.calBoxDestAxisPitch.TransparentBackground = False
        Me.calBoxDestAxisPitch.UnitNo = -1
        '
        'lblAFAxisPitch
        '
        Me.lblAFAxisPitch.DataIdent = ""
        Me.lblAFAxisPitch.DataType = FZ_CustomControl.DATATYPE.RealNumber
        Me.lblAFAxisPitch.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAFAxisPitch.Location = New System.Drawing.Point(14, 108)
        Me.lblAFAxisPitch.Name = "lblAFAxisPitch"
        Me.lblAFAxisPitch.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAFAxisPitch.RefreshWindow = Nothing
        Me.lblAFAxisPitch.Size = New System.Drawing.Size(80, 16)
        Me.lblAFAxisPitch.StopChangeEvent = True
        Me.lblAFAxisPitch.TabIndex = 77
        Me.lblAFAxisPitch.Text = "Pitch軸："
        Me.lblAFAxisPitch.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAFAxisPitch.TextIdent = "AxisPitch"
        Me.lblAFAxisPitch.TransparentBackground = True
        Me.lblAFAxisPitch.UnitNo = -1
        '
        'calBoxDestAxisYaw
        '
        Me.calBoxDestAxisYaw.CalculateStr = ""
        Me.calBoxDestAxisYaw.DataIdent = "destAxisYaw"
        Me.calBoxDestAxisYaw.DataType = FZ_CustomControl.DATATYPE.RobotAxisData
        Me.calBoxDestAxisYaw.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calBoxDestAxisYaw.Location = New System.Drawing.Point(141, 77)
        Me.calBoxDestAxisYaw.MaxLength = 256
        Me.calBoxDestAxisYaw.Name = "calBoxDestAxisYaw"
        Me.calBoxDestAxisYaw.RefreshWindow = Nothing
        Me.calBoxDestAxisYaw.Size = New System.Drawing.Size(174, 20)
        Me.calBoxDestAxisYaw.StopChangeEvent = True
        Me.calBoxDestAxisYaw.TabIndex = 76
        Me.calBoxDestAxisYaw.TextIdent = ""
        Me.calBoxDestAxisYaw.TransparentBackground = False
        Me.calBoxDestAxisYaw.UnitNo = -1
        '
        'lblAFAxisYaw
        '
        Me.lblAFAxisYaw.DataIdent = ""
        Me.lblAFAxisYaw.DataType = FZ_CustomControl.DATATYPE.RealNumber
        Me.lblAFAxisYaw.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAFAxisYaw.Location = New System.Drawing.Point(14, 82)
        Me.lblAFAxisYaw.Name = "lblAFAxisYaw"
        Me.lblAFAxisYaw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAFAxisYaw.RefreshWindow = Nothing
        Me.lblAFAxisYaw.Size = New System.Drawing.Size(80, 16)
        Me.lblAFAxisYaw.StopChangeEvent = True
        Me.lblAFAxisYaw.TabIndex = 5
        Me.lblAFAxisYaw.Text = "Yaw軸："
        Me.lblAFAxisYaw.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAFAxisYaw.TextIdent = "AxisYaw"
        Me.lblAFAxisYaw.TransparentBackground = True
        Me.lblAFAxisYaw.UnitNo = -1
        '
        'calBoxDestAxisY3
        '
        Me.calBoxDestAxisY3.CalculateStr = ""
        Me.calBoxDestAxisY3.DataIdent = "destAxisY"
        Me.calBoxDestAxisY3.DataType = FZ_CustomControl.DATATYPE.RobotAxisData
        Me.calBoxDestAxisY3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calBoxDestAxisY3.Location = New System.Drawing.Point(141, 51)
        Me.calBoxDestAxisY3.MaxLength = 256
        Me.calBoxDestAxisY3.Name = "calBoxDestAxisY3"
        Me.calBoxDestAxisY3.RefreshWindow = Nothing
        Me.calBoxDestAxisY3.Size = New System.Drawing.Size(174, 20)
        Me.calBoxDestAxisY3.StopChangeEvent = True
        Me.calBoxDestAxisY3.TabIndex = 75
        Me.calBoxDestAxisY3.TextIdent = ""
        Me.calBoxDestAxisY3.TransparentBackground = False
        Me.calBoxDestAxisY3.UnitNo = -1
        '
        'lblAFAxisY3
        '
        Me.lblAFAxisY3.DataIdent = ""
        Me.lblAFAxisY3.DataType = FZ_CustomControl.DATATYPE.RealNumber
        Me.lblAFAxisY3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAFAxisY3.Location = New System.Drawing.Point(14, 56)
        Me.lblAFAxisY3.Name = "lblAFAxisY3"
        Me.lblAFAxisY3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAFAxisY3.RefreshWindow = Nothing
        Me.lblAFAxisY3.Size = New System.Drawing.Size(80, 16)
        Me.lblAFAxisY3.StopChangeEvent = True
        Me.lblAFAxisY3.TabIndex = 4
        Me.lblAFAxisY3.Text = "Y軸："
        Me.lblAFAxisY3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAFAxisY3.TextIdent = "AxisY"
        Me.lblAFAxisY3.TransparentBackground = True
        Me.lblAFAxisY3.UnitNo = -1
        '
        'calBoxDestAxisX3
        '
        Me.calBoxDestAxisX3.CalculateStr = ""
        Me.calBoxDestAxisX3.DataIdent = "destAxisX"
        Me.calBoxDestAxisX3.DataType = FZ_CustomControl.DATATYPE.RobotAxisData
        Me.calBoxDestAxisX3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calBoxDestAxisX3.Location = New System.Drawing.Point(141, 25)
        Me.calBoxDestAxisX3.MaxLength = 256
        Me.calBoxDestAxisX3.Name = "calBoxDestAxisX3"
        Me.calBoxDestAxisX3.RefreshWindow = Nothing
        Me.calBoxDestAxisX3.Size = New System.Drawing.Size(174, 20)
        Me.calBoxDestAxisX3.StopChangeEvent = True
        Me.calBoxDestAxisX3.TabIndex = 74
        Me.calBoxDestAxisX3.TextIdent = ""
        Me.calBoxDestAxisX3.TransparentBackground = False
        Me.calBoxDestAxisX3.UnitNo = -1
        '
        'lblAFAxisX3
        '
        Me.lblAFAxisX3.DataIdent = ""
        Me.lblAFAxisX3.DataType = FZ_CustomControl.DATATYPE.RealNumber
        Me.lblAFAxisX3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAFAxisX3.Location = New System.Drawing.Point(14, 30)
        Me.lblAFAxisX3.Name = "lblAFAxisX3"
        Me.lblAFAxisX3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAFAxisX3.RefreshWindow = Nothing
        Me.lblAFAxisX3.Size = New System.Drawing.Size(80, 16)
        Me.lblAFAxisX3.StopChangeEvent = True
        Me.lblAFAxisX3.TabIndex = 3
        Me.lblAFAxisX3.Text = "X軸："
        Me.lblAFAxisX3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAFAxisX3.TextIdent = "AxisX"
        Me.lblAFAxisX3.TransparentBackground = True
        Me.lblAFAxisX3.UnitNo = -1
        '
        'grpbfAmendXYZWPR
        '
        Me.grpbfAmendXYZWPR.Controls.Add(Me.calBoxSrcAxisRoll)
        Me.grpbfAmendXYZWPR.Controls.Add(Me.lblBFAxisRoll)
        Me.grpbfAmendXYZWPR.Controls.Add(Me.calBoxSrcAxisPitch)
        Me.grpbfAmendXYZWPR.Controls.Add(Me.lblBFAxisPitch)
        Me.grpbfAmendXYZWPR.Controls.Add(Me.calBoxSrcAxisYaw)
        Me.grpbfAmendXYZWPR.Controls.Add(Me.lblBFAxisYaw)
        Me.grpbfAmendXYZWPR.Controls.Add(Me.calBoxSrcAxisY3)
        Me.grpbfAmendXYZWPR.Controls.Add(Me.lblBFAxisY3)
        Me.grpbfAmendXYZWPR.Controls.Add(Me.calBoxSrcAxisX3)
        Me.grpbfAmendXYZWPR.Controls.Add(Me.lblBFAxisX3)
        Me.grpbfAmendXYZWPR.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpbfAmendXYZWPR.FrameWidth = 2
        Me.grpbfAmendXYZWPR.Location = New System.Drawing.Point(748, 17)
        Me.grpbfAmendXYZWPR.Name = "grpbfAmendXYZWPR"
        Me.grpbfAmendXYZWPR.Size = New System.Drawing.Size(341, 160)
        Me.grpbfAmendXYZWPR.TextIdent = "grpbfAmendXYθ"
        Me.grpbfAmendXYZWPR.TitleColor = System.Drawing.Color.Black
        Me.grpbfAmendXYZWPR.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpbfAmendXYZWPR.TitleText = "補正前の軸位置"
        Me.grpbfAmendXYZWPR.TransparentBackground = False
        '
        'calBoxSrcAxisRoll
        '
        Me.calBoxSrcAxisRoll.CalculateStr = ""
        Me.calBoxSrcAxisRoll.DataIdent = "srcAxisRoll"
        Me.calBoxSrcAxisRoll.DataType = FZ_CustomControl.DATATYPE.RobotAxisData
        Me.calBoxSrcAxisRoll.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calBoxSrcAxisRoll.Location = New System.Drawing.Point(141, 129)
        Me.calBoxSrcAxisRoll.MaxLength = 256
        Me.calBoxSrcAxisRoll.Name = "calBoxSrcAxisRoll"
        Me.calBoxSrcAxisRoll.RefreshWindow = Nothing
        Me.calBoxSrcAxisRoll.Size = New System.Drawing.Size(174, 20)
        Me.calBoxSrcAxisRoll.StopChangeEvent = True
        Me.calBoxSrcAxisRoll.TabIndex = 80
        Me.calBoxSrcAxisRoll.TextIdent = ""
        Me.calBoxSrcAxisRoll.TransparentBackground = False
        Me.calBoxSrcAxisRoll.UnitNo = -1
        '
        'lblBFAxisRoll
        '
        Me.lblBFAxisRoll.DataIdent = ""
        Me.lblBFAxisRoll.DataType = FZ_CustomControl.DATATYPE.RealNumber
        Me.lblBFAxisRoll.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblBFAxisRoll.Location = New System.Drawing.Point(14, 134)
        Me.lblBFAxisRoll.Name = "lblBFAxisRoll"
        Me.lblBFAxisRoll.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBFAxisRoll.RefreshWindow = Nothing
        Me.lblBFAxisRoll.Size = New System.Drawing.Size(80, 16)
        Me.lblBFAxisRoll.StopChangeEvent = True
        Me.lblBFAxisRoll.TabIndex = 78
        Me.lblBFAxisRoll.Text = "Roll軸："
        Me.lblBFAxisRoll.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBFAxisRoll.TextIdent = "AxisRoll"
        Me.lblBFAxisRoll.TransparentBackground = True
        Me.lblBFAxisRoll.UnitNo = -1
        '
        'calBoxSrcAxisPitch
        '
        Me.calBoxSrcAxisPitch.CalculateStr = ""
        Me.calBoxSrcAxisPitch.DataIdent = "srcAxisPitch"
        Me.calBoxSrcAxisPitch.DataType = FZ_CustomControl.DATATYPE.RobotAxisData
        Me.calBoxSrcAxisPitch.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calBoxSrcAxisPitch.Location = New System.Drawing.Point(141, 103)
        Me.calBoxSrcAxisPitch.MaxLength = 256
        Me.calBoxSrcAxisPitch.Name = "calBoxSrcAxisPitch"
        Me.calBoxSrcAxisPitch.RefreshWindow = Nothing
        Me.calBoxSrcAxisPitch.Size = New System.Drawing.Size(174, 20)
        Me.calBoxSrcAxisPitch.StopChangeEvent = True
        Me.calBoxSrcAxisPitch.TabIndex = 79
        Me.calBoxSrcAxisPitch.TextIdent = ""
        Me.calBoxSrcAxisPitch.TransparentBackground = False
        Me.calBoxSrcAxisPitch.UnitNo = -1
        '
        'lblBFAxisPitch
        '
        Me.lblBFAxisPitch.DataIdent = ""
        Me.lblBFAxisPitch.DataType = FZ_CustomControl.DATATYPE.RealNumber
        Me.lblBFAxisPitch.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblBFAxisPitch.Location = New System.Drawing.Point(14, 108)
        Me.lblBFAxisPitch.Name = "lblBFAxisPitch"
        Me.lblBFAxisPitch.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBFAxisPitch.RefreshWindow = Nothing
        Me.lblBFAxisPitch.Size = New System.Drawing.Size(80, 16)
        Me.lblBFAxisPitch.StopChangeEvent = True
        Me.lblBFAxisPitch.TabIndex = 77
        Me.lblBFAxisPitch.Text = "Pitch軸："
        Me.lblBFAxisPitch.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBFAxisPitch.TextIdent = "AxisPitch"
        Me.lblBFAxisPitch.TransparentBackground = True
        Me.lblBFAxisPitch.UnitNo = -1
        '
        'calBoxSrcAxisYaw
        '
        Me.calBoxSrcAxisYaw.CalculateStr = ""
        Me.calBoxSrcAxisYaw.DataIdent = "srcAxisYaw"
        Me.calBoxSrcAxisYaw.DataType = FZ_CustomControl.DATATYPE.RobotAxisData
        Me.calBoxSrcAxisYaw.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calBoxSrcAxisYaw.Location = New System.Drawing.Point(141, 77)
        Me.calBoxSrcAxisYaw.MaxLength = 256
        Me.calBoxSrcAxisYaw.Name = "calBoxSrcAxisYaw"
        Me.calBoxSrcAxisYaw.RefreshWindow = Nothing
    End Sub

End Class
