Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        '
        'lblR1_1
        '
        Me.lblR1_1.Size = New System.Drawing.Size(85, 19)
        Me.lblR1_1.StopChangeEvent = True
        Me.lblR1_1.TabIndex = 86
        Me.lblR1_1.Text = "R1 ："
        Me.lblR1_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblR1_1.TextIdent = "lblR1"
        Me.lblR1_1.TransparentBackground = True
        Me.lblR1_1.UnitNo = -1
        '
        'lblTH1Value1
        '
        Me.lblTH1Value1.DataIdent = ""
        Me.lblTH1Value1.DataType = FZ_CustomControl.DATATYPE.Str
        Me.lblTH1Value1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTH1Value1.Location = New System.Drawing.Point(351, 25)
        Me.lblTH1Value1.Name = "lblTH1Value1"
        Me.lblTH1Value1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTH1Value1.RefreshWindow = Nothing
        Me.lblTH1Value1.Size = New System.Drawing.Size(125, 19)
        Me.lblTH1Value1.StopChangeEvent = True
        Me.lblTH1Value1.TabIndex = 80
        Me.lblTH1Value1.Text = "0.000000"
        Me.lblTH1Value1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblTH1Value1.TextIdent = ""
        Me.lblTH1Value1.TransparentBackground = True
        Me.lblTH1Value1.UnitNo = -1
        '
        'lblTH2Value1
        '
        Me.lblTH2Value1.DataIdent = ""
        Me.lblTH2Value1.DataType = FZ_CustomControl.DATATYPE.Str
        Me.lblTH2Value1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTH2Value1.Location = New System.Drawing.Point(351, 50)
        Me.lblTH2Value1.Name = "lblTH2Value1"
        Me.lblTH2Value1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTH2Value1.RefreshWindow = Nothing
        Me.lblTH2Value1.Size = New System.Drawing.Size(125, 19)
        Me.lblTH2Value1.StopChangeEvent = True
        Me.lblTH2Value1.TabIndex = 81
        Me.lblTH2Value1.Text = "0.000000"
        Me.lblTH2Value1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblTH2Value1.TextIdent = ""
        Me.lblTH2Value1.TransparentBackground = True
        Me.lblTH2Value1.UnitNo = -1
        '
        'lblTH3Value1
        '
        Me.lblTH3Value1.DataIdent = ""
        Me.lblTH3Value1.DataType = FZ_CustomControl.DATATYPE.Str
        Me.lblTH3Value1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTH3Value1.Location = New System.Drawing.Point(351, 75)
        Me.lblTH3Value1.Name = "lblTH3Value1"
        Me.lblTH3Value1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTH3Value1.RefreshWindow = Nothing
        Me.lblTH3Value1.Size = New System.Drawing.Size(125, 19)
        Me.lblTH3Value1.StopChangeEvent = True
        Me.lblTH3Value1.TabIndex = 82
        Me.lblTH3Value1.Text = "0.000000"
        Me.lblTH3Value1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblTH3Value1.TextIdent = ""
        Me.lblTH3Value1.TransparentBackground = True
        Me.lblTH3Value1.UnitNo = -1
        '
        'lblR1Value1
        '
        Me.lblR1Value1.DataIdent = ""
        Me.lblR1Value1.DataType = FZ_CustomControl.DATATYPE.Str
        Me.lblR1Value1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblR1Value1.Location = New System.Drawing.Point(110, 25)
        Me.lblR1Value1.Name = "lblR1Value1"
        Me.lblR1Value1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblR1Value1.RefreshWindow = Nothing
        Me.lblR1Value1.Size = New System.Drawing.Size(125, 19)
        Me.lblR1Value1.StopChangeEvent = True
        Me.lblR1Value1.TabIndex = 44
        Me.lblR1Value1.Text = "0.000000"
        Me.lblR1Value1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblR1Value1.TextIdent = ""
        Me.lblR1Value1.TransparentBackground = True
        Me.lblR1Value1.UnitNo = -1
        '
        'lblR2Value1
        '
        Me.lblR2Value1.DataIdent = ""
        Me.lblR2Value1.DataType = FZ_CustomControl.DATATYPE.Str
        Me.lblR2Value1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblR2Value1.Location = New System.Drawing.Point(110, 50)
        Me.lblR2Value1.Name = "lblR2Value1"
        Me.lblR2Value1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblR2Value1.RefreshWindow = Nothing
        Me.lblR2Value1.Size = New System.Drawing.Size(125, 19)
        Me.lblR2Value1.StopChangeEvent = True
        Me.lblR2Value1.TabIndex = 45
        Me.lblR2Value1.Text = "0.000000"
        Me.lblR2Value1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblR2Value1.TextIdent = ""
        Me.lblR2Value1.TransparentBackground = True
        Me.lblR2Value1.UnitNo = -1
        '
        'lblR3Value1
        '
        Me.lblR3Value1.DataIdent = ""
        Me.lblR3Value1.DataType = FZ_CustomControl.DATATYPE.Str
        Me.lblR3Value1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblR3Value1.Location = New System.Drawing.Point(110, 75)
        Me.lblR3Value1.Name = "lblR3Value1"
        Me.lblR3Value1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblR3Value1.RefreshWindow = Nothing
        Me.lblR3Value1.Size = New System.Drawing.Size(125, 19)
        Me.lblR3Value1.StopChangeEvent = True
        Me.lblR3Value1.TabIndex = 46
        Me.lblR3Value1.Text = "0.000000"
        Me.lblR3Value1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblR3Value1.TextIdent = ""
        Me.lblR3Value1.TransparentBackground = True
        Me.lblR3Value1.UnitNo = -1
        '
        'grpCoordSetting1
        '
        Me.grpCoordSetting1.Controls.Add(Me.lblUYValue1)
        Me.grpCoordSetting1.Controls.Add(Me.lblVYValue1)
        Me.grpCoordSetting1.Controls.Add(Me.lblWYValue1)
        Me.grpCoordSetting1.Controls.Add(Me.lblCenterYValue1)
        Me.grpCoordSetting1.Controls.Add(Me.lblRotCenterY1)
        Me.grpCoordSetting1.Controls.Add(Me.lblWY1)
        Me.grpCoordSetting1.Controls.Add(Me.lblRotCenterX1)
        Me.grpCoordSetting1.Controls.Add(Me.lblVY1)
        Me.grpCoordSetting1.Controls.Add(Me.lblWX1)
        Me.grpCoordSetting1.Controls.Add(Me.lblVX1)
        Me.grpCoordSetting1.Controls.Add(Me.lblUY1)
        Me.grpCoordSetting1.Controls.Add(Me.lblUX1)
        Me.grpCoordSetting1.Controls.Add(Me.lblUXValue1)
        Me.grpCoordSetting1.Controls.Add(Me.lblVXValue1)
        Me.grpCoordSetting1.Controls.Add(Me.lblWXValue1)
        Me.grpCoordSetting1.Controls.Add(Me.lblCenterXValue1)
        Me.grpCoordSetting1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCoordSetting1.FrameWidth = 2
        Me.grpCoordSetting1.Location = New System.Drawing.Point(15, 294)
        Me.grpCoordSetting1.Name = "grpCoordSetting1"
        Me.grpCoordSetting1.Size = New System.Drawing.Size(507, 132)
        Me.grpCoordSetting1.TextIdent = "grpCoordSetting"
        Me.grpCoordSetting1.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCoordSetting1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCoordSetting1.TitleText = "座標設定"
        Me.grpCoordSetting1.TransparentBackground = False
        '
        'lblUYValue1
        '
        Me.lblUYValue1.DataIdent = ""
        Me.lblUYValue1.DataType = FZ_CustomControl.DATATYPE.Str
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
        Me.lblVYValue1.DataType = FZ_CustomControl.DATATYPE.Str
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
        Me.lblWYValue1.DataType = FZ_CustomControl.DATATYPE.Str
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
        Me.lblCenterYValue1.DataType = FZ_CustomControl.DATATYPE.Str
        Me.lblCenterYValue1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCenterYValue1.Location = New System.Drawing.Point(404, 100)
        Me.lblCenterYValue1.Name = "lblCenterYValue1"
        Me.lblCenterYValue1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterYValue1.RefreshWindow = Nothing
        Me.lblCenterYValue1.Size = New System.Drawing.Size(72, 19)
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
        Me.lblRotCenterY1.DataType = FZ_CustomControl.DATATYPE.Str
        Me.lblRotCenterY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotCenterY1.Location = New System.Drawing.Point(260, 100)
        Me.lblRotCenterY1.Name = "lblRotCenterY1"
        Me.lblRotCenterY1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotCenterY1.RefreshWindow = Nothing
        Me.lblRotCenterY1.Size = New System.Drawing.Size(138, 19)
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
        Me.lblWY1.DataType = FZ_CustomControl.DATATYPE.Str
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
        Me.lblRotCenterX1.DataType = FZ_CustomControl.DATATYPE.Str
        Me.lblRotCenterX1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotCenterX1.Location = New System.Drawing.Point(15, 100)
        Me.lblRotCenterX1.Name = "lblRotCenterX1"
        Me.lblRotCenterX1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotCenterX1.RefreshWindow = Nothing
        Me.lblRotCenterX1.Size = New System.Drawing.Size(130, 19)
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
        Me.lblVY1.DataType = FZ_CustomControl.DATATYPE.Str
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
        Me.lblWX1.DataType = FZ_CustomControl.DATATYPE.Str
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
        Me.lblVX1.DataType = FZ_CustomControl.DATATYPE.Str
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
        Me.lblUY1.DataType = FZ_CustomControl.DATATYPE.Str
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
        Me.lblUX1.DataType = FZ_CustomControl.DATATYPE.Str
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
        Me.lblUXValue1.DataType = FZ_CustomControl.DATATYPE.Str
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
        Me.lblVXValue1.DataType = FZ_CustomControl.DATATYPE.Str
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
        Me.lblWXValue1.DataType = FZ_CustomControl.DATATYPE.Str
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
        Me.lblCenterXValue1.DataType = FZ_CustomControl.DATATYPE.Str
        Me.lblCenterXValue1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCenterXValue1.Location = New System.Drawing.Point(151, 100)
        Me.lblCenterXValue1.Name = "lblCenterXValue1"
        Me.lblCenterXValue1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterXValue1.RefreshWindow = Nothing
        Me.lblCenterXValue1.Size = New System.Drawing.Size(84, 19)
        Me.lblCenterXValue1.StopChangeEvent = True
        Me.lblCenterXValue1.TabIndex = 61
        Me.lblCenterXValue1.Text = "0.000000"
        Me.lblCenterXValue1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCenterXValue1.TextIdent = ""
        Me.lblCenterXValue1.TransparentBackground = True
        Me.lblCenterXValue1.UnitNo = -1
        '
        'tabMenu2
        '
        Me.tabMenu2.Controls.Add(Me.grpCurrentSettingXorY)
        Me.tabMenu2.Controls.Add(Me.grpCurrentSettingXT)
        Me.tabMenu2.Controls.Add(Me.grpPosSet)
        Me.tabMenu2.Controls.Add(Me.grpNoiseIgnoreSetting)
        Me.tabMenu2.Controls.Add(Me.grpMatchingMethod)
        Me.tabMenu2.Controls.Add(Me.grpPosSetM)
        Me.tabMenu2.Controls.Add(Me.grpAngleSet)
        Me.tabMenu2.Controls.Add(Me.grpMeasType)
        Me.tabMenu2.Controls.Add(Me.grpCurrentSettingXY)
        Me.tabMenu2.Controls.Add(Me.grpCurrentSettingXYT)
        Me.tabMenu2.Controls.Add(Me.grpCurrentSettingUVW)
        Me.tabMenu2.Controls.Add(Me.grpCurrentSettingUVWR)
        Me.tabMenu2.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu2.Name = "tabMenu2"
        Me.tabMenu2.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu2.Text = "演算パラメータ"
        '
        'grpCurrentSettingXorY
        '
        Me.grpCurrentSettingXorY.Controls.Add(Me.lblCurrentSettingY9)
        Me.grpCurrentSettingXorY.Controls.Add(Me.lblCurrentSettingX9)
        Me.grpCurrentSettingXorY.Controls.Add(Me.calCurrentAxisY9)
        Me.grpCurrentSettingXorY.Controls.Add(Me.calCurrentAxisX9)
        Me.grpCurrentSettingXorY.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCurrentSettingXorY.FrameWidth = 2
        Me.grpCurrentSettingXorY.Location = New System.Drawing.Point(13, 510)
        Me.grpCurrentSettingXorY.Name = "grpCurrentSettingXorY"
        Me.grpCurrentSettingXorY.Size = New System.Drawing.Size(341, 68)
        Me.grpCurrentSettingXorY.TextIdent = "grpCurrentSetting"
        Me.grpCurrentSettingXorY.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCurrentSettingXorY.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCurrentSettingXorY.TitleText = "現在の軸位置"
        Me.grpCurrentSettingXorY.TransparentBackground = False
        Me.grpCurrentSettingXorY.Visible = False
        '
        'lblCurrentSettingY9
        '
        Me.lblCurrentSettingY9.DataIdent = ""
        Me.lblCurrentSettingY9.DataType = FZ_CustomControl.DATATYPE.Str
        Me.lblCurrentSettingY9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCurrentSettingY9.Location = New System.Drawing.Point(13, LOCATION_X)
        Me.lblCurrentSettingY9.Name = "lblCurrentSettingY9"
        Me.lblCurrentSettingY9.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCurrentSettingY9.RefreshWindow = Nothing
        Me.lblCurrentSettingY9.Size = New System.Drawing.Size(100, 20)
        Me.lblCurrentSettingY9.StopChangeEvent = True
        Me.lblCurrentSettingY9.TabIndex = 26
        Me.lblCurrentSettingY9.Text = "Y軸 :"
        Me.lblCurrentSettingY9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCurrentSettingY9.TextIdent = "lblAxisY"
        Me.lblCurrentSettingY9.TransparentBackground = True
        Me.lblCurrentSettingY9.UnitNo = -1
        '
        'lblCurrentSettingX9
        '
        Me.lblCurrentSettingX9.DataIdent = ""
        Me.lblCurrentSettingX9.DataType = FZ_CustomControl.DATATYPE.Str
        Me.lblCurrentSettingX9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCurrentSettingX9.Location = New System.Drawing.Point(13, LOCATION_X)
        Me.lblCurrentSettingX9.Name = "lblCurrentSettingX9"
        Me.lblCurrentSettingX9.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCurrentSettingX9.RefreshWindow = Nothing
        Me.lblCurrentSettingX9.Size = New System.Drawing.Size(100, 20)
        Me.lblCurrentSettingX9.StopChangeEvent = True
        Me.lblCurrentSettingX9.TabIndex = 25
        Me.lblCurrentSettingX9.Text = "X軸 :"
        Me.lblCurrentSettingX9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCurrentSettingX9.TextIdent = "lblAxisX"
        Me.lblCurrentSettingX9.TransparentBackground = True
        Me.lblCurrentSettingX9.UnitNo = -1
        '
        'calCurrentAxisY9
        '
        Me.calCurrentAxisY9.CalculateStr = ""
        Me.calCurrentAxisY9.DataIdent = "currentPosY"
        Me.calCurrentAxisY9.DataType = FZ_CustomControl.DATATYPE.NumOnly
        Me.calCurrentAxisY9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calCurrentAxisY9.Location = New System.Drawing.Point(155, 25)
        Me.calCurrentAxisY9.MaxLength = 256
        Me.calCurrentAxisY9.Name = "calCurrentAxisY9"
        Me.calCurrentAxisY9.RefreshWindow = Nothing
        Me.calCurrentAxisY9.Size = New System.Drawing.Size(174, 20)
        Me.calCurrentAxisY9.StopChangeEvent = True
        Me.calCurrentAxisY9.TabIndex = 23
        Me.calCurrentAxisY9.TextIdent = ""
        Me.calCurrentAxisY9.TransparentBackground = False
        Me.calCurrentAxisY9.UnitNo = -1
        '
        'calCurrentAxisX9
        '
        Me.calCurrentAxisX9.CalculateStr = ""
        Me.calCurrentAxisX9.DataIdent = "currentPosX"
        Me.calCurrentAxisX9.DataType = FZ_CustomControl.DATATYPE.NumOnly
        Me.calCurrentAxisX9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calCurrentAxisX9.Location = New System.Drawing.Point(155, 25)
        Me.calCurrentAxisX9.MaxLength = 256
        Me.calCurrentAxisX9.Name = "calCurrentAxisX9"
        Me.calCurrentAxisX9.RefreshWindow = Nothing
        Me.calCurrentAxisX9.Size = New System.Drawing.Size(174, 20)
        Me.calCurrentAxisX9.StopChangeEvent = True
        Me.calCurrentAxisX9.TabIndex = 22
        Me.calCurrentAxisX9.TextIdent = ""
        Me.calCurrentAxisX9.TransparentBackground = False
        Me.calCurrentAxisX9.UnitNo = -1
        '
        'grpCurrentSettingXT
        '
        Me.grpCurrentSettingXT.Controls.Add(Me.lblCurrentSettingTheta8)
        Me.grpCurrentSettingXT.Controls.Add(Me.lblCurrentSettingX8)
        Me.grpCurrentSettingXT.Controls.Add(Me.lblCurrentSettingY8)
        Me.grpCurrentSettingXT.Controls.Add(Me.calCurrentAxisX8)
        Me.grpCurrentSettingXT.Controls.Add(Me.calCurrentAxisY8)
        Me.grpCurrentSettingXT.Controls.Add(Me.calCurrentAxisTheta8)
        Me.grpCurrentSettingXT.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCurrentSettingXT.FrameWidth = 2
        Me.grpCurrentSettingXT.Location = New System.Drawing.Point(13, 510)
        Me.grpCurrentSettingXT.Name = "grpCurrentSettingXT"
        Me.grpCurrentSettingXT.Size = New System.Drawing.Size(341, 93)
        Me.grpCurrentSettingXT.TextIdent = "grpCurrentSetting"
        Me.grpCurrentSettingXT.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCurrentSettingXT.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCurrentSettingXT.TitleText = "現在の軸位置"
        Me.grpCurrentSettingXT.TransparentBackground = False
        Me.grpCurrentSettingXT.Visible = False
        '
        'lblCurrentSettingTheta8
        '
        Me.lblCurrentSettingTheta8.DataIdent = ""
        Me.lblCurrentSettingTheta8.DataType = FZ_CustomControl.DATATYPE.Str
        Me.lblCurrentSettingTheta8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCurrentSettingTheta8.Location = New System.Drawing.Point(12, 60)
        Me.lblCurrentSettingTheta8.Name = "lblCurrentSettingTheta8"
        Me.lblCurrentSettingTheta8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCurrentSettingTheta8.RefreshWindow = Nothing
        Me.lblCurrentSettingTheta8.Size = New System.Drawing.Size(100, 20)
        Me.lblCurrentSettingTheta8.StopChangeEvent = True
        Me.lblCurrentSettingTheta8.TabIndex = 28
        Me.lblCurrentSettingTheta8.Text = "θ軸 :"
        Me.lblCurrentSettingTheta8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCurrentSettingTheta8.TextIdent = "lblAxisT"
        Me.lblCurrentSettingTheta8.TransparentBackground = True
        Me.lblCurrentSettingTheta8.UnitNo = -1
        '
        'lblCurrentSettingX8
        '
        Me.lblCurrentSettingX8.DataIdent = ""
        Me.lblCurrentSettingX8.DataType = FZ_CustomControl.DATATYPE.Str
        Me.lblCurrentSettingX8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCurrentSettingX8.Location = New System.Drawing.Point(13, LOCATION_X)
        Me.lblCurrentSettingX8.Name = "lblCurrentSettingX8"
        Me.lblCurrentSettingX8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCurrentSettingX8.RefreshWindow = Nothing
        Me.lblCurrentSettingX8.Size = New System.Drawing.Size(100, 20)
        Me.lblCurrentSettingX8.StopChangeEvent = True
        Me.lblCurrentSettingX8.TabIndex = 25
        Me.lblCurrentSettingX8.Text = "X軸 :"
        Me.lblCurrentSettingX8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCurrentSettingX8.TextIdent = "lblAxisX"
        Me.lblCurrentSettingX8.TransparentBackground = True
        Me.lblCurrentSettingX8.UnitNo = -1
        '
        'lblCurrentSettingY8
        '
        Me.lblCurrentSettingY8.DataIdent = ""
        Me.lblCurrentSettingY8.DataType = FZ_CustomControl.DATATYPE.Str
        Me.lblCurrentSettingY8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCurrentSettingY8.Location = New System.Drawing.Point(13, LOCATION_X)
        Me.lblCurrentSettingY8.Name = "lblCurrentSettingY8"
        Me.lblCurrentSettingY8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCurrentSettingY8.RefreshWindow = Nothing
        Me.lblCurrentSettingY8.Size = New System.Drawing.Size(100, 20)
        Me.lblCurrentSettingY8.StopChangeEvent = True
        Me.lblCurrentSettingY8.TabIndex = 26
        Me.lblCurrentSettingY8.Text = "Y軸 :"
        Me.lblCurrentSettingY8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCurrentSettingY8.TextIdent = "lblAxisY"
        Me.lblCurrentSettingY8.TransparentBackground = True
        Me.lblCurrentSettingY8.UnitNo = -1
        '
        'calCurrentAxisX8
        '
        Me.calCurrentAxisX8.CalculateStr = ""
        Me.calCurrentAxisX8.DataIdent = "currentPosX"
        Me.calCurrentAxisX8.DataType = FZ_CustomControl.DATATYPE.NumOnly
        Me.calCurrentAxisX8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calCurrentAxisX8.Location = New System.Drawing.Point(155, 25)
        Me.calCurrentAxisX8.MaxLength = 256
        Me.calCurrentAxisX8.Name = "calCurrentAxisX8"
        Me.calCurrentAxisX8.RefreshWindow = Nothing
        Me.calCurrentAxisX8.Size = New System.Drawing.Size(174, 20)
        Me.calCurrentAxisX8.StopChangeEvent = True
        Me.calCurrentAxisX8.TabIndex = 22
        Me.calCurrentAxisX8.TextIdent = ""
        Me.calCurrentAxisX8.TransparentBackground = False
        Me.calCurrentAxisX8.UnitNo = -1
        '
        'calCurrentAxisY8
        '
        Me.calCurrentAxisY8.CalculateStr = ""
        Me.calCurrentAxisY8.DataIdent = "currentPosY"
        Me.calCurrentAxisY8.DataType = FZ_CustomControl.DATATYPE.NumOnly
        Me.calCurrentAxisY8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calCurrentAxisY8.Location = New System.Drawing.Point(155, 25)
        Me.calCurrentAxisY8.MaxLength = 256
        Me.calCurrentAxisY8.Name = "calCurrentAxisY8"
        Me.calCurrentAxisY8.RefreshWindow = Nothing
        Me.calCurrentAxisY8.Size = New System.Drawing.Size(174, 20)
        Me.calCurrentAxisY8.StopChangeEvent = True
        Me.calCurrentAxisY8.TabIndex = 23
        Me.calCurrentAxisY8.TextIdent = ""
        Me.calCurrentAxisY8.TransparentBackground = False
        Me.calCurrentAxisY8.UnitNo = -1
        '
        'calCurrentAxisTheta8
        '
        Me.calCurrentAxisTheta8.CalculateStr = ""
        Me.calCurrentAxisTheta8.DataIdent = "currentPosTheta"
        Me.calCurrentAxisTheta8.DataType = FZ_CustomControl.DATATYPE.NumOnly
        Me.calCurrentAxisTheta8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calCurrentAxisTheta8.Location = New System.Drawing.Point(155, 60)
        Me.calCurrentAxisTheta8.MaxLength = 256
        Me.calCurrentAxisTheta8.Name = "calCurrentAxisTheta8"
        Me.calCurrentAxisTheta8.RefreshWindow = Nothing
        Me.calCurrentAxisTheta8.Size = New System.Drawing.Size(174, 20)
        Me.calCurrentAxisTheta8.StopChangeEvent = True
        Me.calCurrentAxisTheta8.TabIndex = 27
        Me.calCurrentAxisTheta8.TextIdent = ""
        Me.calCurrentAxisTheta8.TransparentBackground = False
        Me.calCurrentAxisTheta8.UnitNo = -1
        '
        'grpPosSet
        '
        Me.grpPosSet.Controls.Add(Me.valPointNum)
        Me.grpPosSet.Controls.Add(Me.lblPointNum)
        Me.grpPosSet.Controls.Add(Me.lblStdY)
        Me.grpPosSet.Controls.Add(Me.lblStdX)
        Me.grpPosSet.Controls.Add(Me.lblMeasY)
        Me.grpPosSet.Controls.Add(Me.lblMeasX)
        Me.grpPosSet.Controls.Add(Me.calcMeasY)
        Me.grpPosSet.Controls.Add(Me.calcMeasX)
        Me.grpPosSet.Controls.Add(Me.lblMeasPos)
        Me.grpPosSet.Controls.Add(Me.calcStandY)
        Me.grpPosSet.Controls.Add(Me.calcStandX)
        Me.grpPosSet.Controls.Add(Me.lblStanddPos)
        Me.grpPosSet.Controls.Add(Me.rdbAxisPosY1)
        Me.grpPosSet.Controls.Add(Me.rdbAxisPosY0)
        Me.grpPosSet.Controls.Add(Me.rdbAxisPosX1)
        Me.grpPosSet.Controls.Add(Me.rdbAxisPosX0)
        Me.grpPosSet.Controls.Add(Me.lblAxisPos)
        Me.grpPosSet.Controls.Add(Me.lblNo)
        Me.grpPosSet.Controls.Add(Me.lstPosition)
        Me.grpPosSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPosSet.FrameWidth = 2
        Me.grpPosSet.Location = New System.Drawing.Point(398, 510)
        Me.grpPosSet.Name = "grpPosSet"
        Me.grpPosSet.Size = New System.Drawing.Size(984, 280)
        Me.grpPosSet.TextIdent = "PosSet"
        Me.grpPosSet.TitleColor = System.Drawing.Color.Black
        Me.grpPosSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpPosSet.TitleText = "位置設定"
        Me.grpPosSet.TransparentBackground = False
        '
        'valPointNum
        '
        Me.valPointNum.AdjustMode = FZ_CustomControl.ARRAYSTYLE.ReflectChangefield
        Me.valPointNum.DataIdent = "pointNumSide"
        Me.valPointNum.DataType = FZ_CustomControl.DATATYPE.NumOnly
        Me.valPointNum.DecimalDigits = 0
        Me.valPointNum.Interval = 100
        Me.valPointNum.Location = New System.Drawing.Point(146, 23)
        Me.valPointNum.MaxValue = 8.0R
        Me.valPointNum.MinValue = 3.0R
        Me.valPointNum.Name = "valPointNum"
        Me.valPointNum.PushChange = 1.0R
        Me.valPointNum.PushMargin = 500
    End Sub

End Class
