Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region " Windows フォーム デザイナで生成されたコード "

    'メモ : 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart6()
        '
        'lblR2Value2
        '
        Me.lblR2Value2.TransparentBackground = True
        Me.lblR2Value2.UnitNo = -1
        '
        'lblR3Value2
        '
        Me.lblR3Value2.DataIdent = ""
        Me.lblR3Value2.DataType = FZ_CustomControl.DATATYPE.IntegerType
        Me.lblR3Value2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblR3Value2.Location = New System.Drawing.Point(110, 75)
        Me.lblR3Value2.Name = "lblR3Value2"
        Me.lblR3Value2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblR3Value2.RefreshWindow = Nothing
        Me.lblR3Value2.Size = New System.Drawing.Size(125, 19)
        Me.lblR3Value2.StopChangeEvent = True
        Me.lblR3Value2.TabIndex = 46
        Me.lblR3Value2.Text = "0.000000"
        Me.lblR3Value2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblR3Value2.TextIdent = ""
        Me.lblR3Value2.TransparentBackground = True
        Me.lblR3Value2.UnitNo = -1
        '
        'lblR4Value2
        '
        Me.lblR4Value2.DataIdent = ""
        Me.lblR4Value2.DataType = FZ_CustomControl.DATATYPE.IntegerType
        Me.lblR4Value2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblR4Value2.Location = New System.Drawing.Point(110, 100)
        Me.lblR4Value2.Name = "lblR4Value2"
        Me.lblR4Value2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblR4Value2.RefreshWindow = Nothing
        Me.lblR4Value2.Size = New System.Drawing.Size(125, 19)
        Me.lblR4Value2.StopChangeEvent = True
        Me.lblR4Value2.TabIndex = 59
        Me.lblR4Value2.Text = "0.000000"
        Me.lblR4Value2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblR4Value2.TextIdent = ""
        Me.lblR4Value2.TransparentBackground = True
        Me.lblR4Value2.UnitNo = -1
        '
        'grpCoordSetting2
        '
        Me.grpCoordSetting2.Controls.Add(Me.lblUYValue2)
        Me.grpCoordSetting2.Controls.Add(Me.lblVYValue2)
        Me.grpCoordSetting2.Controls.Add(Me.lblWYValue2)
        Me.grpCoordSetting2.Controls.Add(Me.lblCenterYValue2)
        Me.grpCoordSetting2.Controls.Add(Me.lblRYValue2)
        Me.grpCoordSetting2.Controls.Add(Me.lblRotCenterY2)
        Me.grpCoordSetting2.Controls.Add(Me.lblRY2)
        Me.grpCoordSetting2.Controls.Add(Me.lblWY2)
        Me.grpCoordSetting2.Controls.Add(Me.lblRotCenterX2)
        Me.grpCoordSetting2.Controls.Add(Me.lblRX2)
        Me.grpCoordSetting2.Controls.Add(Me.lblVY2)
        Me.grpCoordSetting2.Controls.Add(Me.lblWX2)
        Me.grpCoordSetting2.Controls.Add(Me.lblVX2)
        Me.grpCoordSetting2.Controls.Add(Me.lblUY2)
        Me.grpCoordSetting2.Controls.Add(Me.lblUX2)
        Me.grpCoordSetting2.Controls.Add(Me.lblUXValue2)
        Me.grpCoordSetting2.Controls.Add(Me.lblVXValue2)
        Me.grpCoordSetting2.Controls.Add(Me.lblWXValue2)
        Me.grpCoordSetting2.Controls.Add(Me.lblCenterXValue2)
        Me.grpCoordSetting2.Controls.Add(Me.lblRXValue2)
        Me.grpCoordSetting2.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCoordSetting2.FrameWidth = 2
        Me.grpCoordSetting2.Location = New System.Drawing.Point(15, 325)
        Me.grpCoordSetting2.Name = "grpCoordSetting2"
        Me.grpCoordSetting2.Size = New System.Drawing.Size(507, 158)
        Me.grpCoordSetting2.TextIdent = "grpCoordSetting"
        Me.grpCoordSetting2.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCoordSetting2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCoordSetting2.TitleText = "座標設定"
        Me.grpCoordSetting2.TransparentBackground = False
        '
        'lblUYValue2
        '
        Me.lblUYValue2.DataIdent = ""
        Me.lblUYValue2.DataType = FZ_CustomControl.DATATYPE.IntegerType
        Me.lblUYValue2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblUYValue2.Location = New System.Drawing.Point(351, 25)
        Me.lblUYValue2.Name = "lblUYValue2"
        Me.lblUYValue2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUYValue2.RefreshWindow = Nothing
        Me.lblUYValue2.Size = New System.Drawing.Size(125, 19)
        Me.lblUYValue2.StopChangeEvent = True
        Me.lblUYValue2.TabIndex = 80
        Me.lblUYValue2.Text = "0.000000"
        Me.lblUYValue2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblUYValue2.TextIdent = ""
        Me.lblUYValue2.TransparentBackground = True
        Me.lblUYValue2.UnitNo = -1
        '
        'lblVYValue2
        '
        Me.lblVYValue2.DataIdent = ""
        Me.lblVYValue2.DataType = FZ_CustomControl.DATATYPE.IntegerType
        Me.lblVYValue2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblVYValue2.Location = New System.Drawing.Point(351, 50)
        Me.lblVYValue2.Name = "lblVYValue2"
        Me.lblVYValue2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblVYValue2.RefreshWindow = Nothing
        Me.lblVYValue2.Size = New System.Drawing.Size(125, 19)
        Me.lblVYValue2.StopChangeEvent = True
        Me.lblVYValue2.TabIndex = 81
        Me.lblVYValue2.Text = "0.000000"
        Me.lblVYValue2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblVYValue2.TextIdent = ""
        Me.lblVYValue2.TransparentBackground = True
        Me.lblVYValue2.UnitNo = -1
        '
        'lblWYValue2
        '
        Me.lblWYValue2.DataIdent = ""
        Me.lblWYValue2.DataType = FZ_CustomControl.DATATYPE.IntegerType
        Me.lblWYValue2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblWYValue2.Location = New System.Drawing.Point(351, 75)
        Me.lblWYValue2.Name = "lblWYValue2"
        Me.lblWYValue2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWYValue2.RefreshWindow = Nothing
        Me.lblWYValue2.Size = New System.Drawing.Size(125, 19)
        Me.lblWYValue2.StopChangeEvent = True
        Me.lblWYValue2.TabIndex = 82
        Me.lblWYValue2.Text = "0.000000"
        Me.lblWYValue2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblWYValue2.TextIdent = ""
        Me.lblWYValue2.TransparentBackground = True
        Me.lblWYValue2.UnitNo = -1
        '
        'lblCenterYValue2
        '
        Me.lblCenterYValue2.DataIdent = ""
        Me.lblCenterYValue2.DataType = FZ_CustomControl.DATATYPE.IntegerType
        Me.lblCenterYValue2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCenterYValue2.Location = New System.Drawing.Point(392, 125)
        Me.lblCenterYValue2.Name = "lblCenterYValue2"
        Me.lblCenterYValue2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterYValue2.RefreshWindow = Nothing
        Me.lblCenterYValue2.Size = New System.Drawing.Size(84, 19)
        Me.lblCenterYValue2.StopChangeEvent = True
        Me.lblCenterYValue2.TabIndex = 84
        Me.lblCenterYValue2.Text = "0.000000"
        Me.lblCenterYValue2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCenterYValue2.TextIdent = ""
        Me.lblCenterYValue2.TransparentBackground = True
        Me.lblCenterYValue2.UnitNo = -1
        '
        'lblRYValue2
        '
        Me.lblRYValue2.DataIdent = ""
        Me.lblRYValue2.DataType = FZ_CustomControl.DATATYPE.IntegerType
        Me.lblRYValue2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRYValue2.Location = New System.Drawing.Point(351, 100)
        Me.lblRYValue2.Name = "lblRYValue2"
        Me.lblRYValue2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRYValue2.RefreshWindow = Nothing
        Me.lblRYValue2.Size = New System.Drawing.Size(125, 19)
        Me.lblRYValue2.StopChangeEvent = True
        Me.lblRYValue2.TabIndex = 83
        Me.lblRYValue2.Text = "0.000000"
        Me.lblRYValue2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblRYValue2.TextIdent = ""
        Me.lblRYValue2.TransparentBackground = True
        Me.lblRYValue2.UnitNo = -1
        '
        'lblRotCenterY2
        '
        Me.lblRotCenterY2.DataIdent = ""
        Me.lblRotCenterY2.DataType = FZ_CustomControl.DATATYPE.IntegerType
        Me.lblRotCenterY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotCenterY2.Location = New System.Drawing.Point(260, 125)
        Me.lblRotCenterY2.Name = "lblRotCenterY2"
        Me.lblRotCenterY2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotCenterY2.RefreshWindow = Nothing
        Me.lblRotCenterY2.Size = New System.Drawing.Size(130, 19)
        Me.lblRotCenterY2.StopChangeEvent = True
        Me.lblRotCenterY2.TabIndex = 76
        Me.lblRotCenterY2.Text = "回転中心Y ："
        Me.lblRotCenterY2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotCenterY2.TextIdent = "lblRotCenterY"
        Me.lblRotCenterY2.TransparentBackground = True
        Me.lblRotCenterY2.UnitNo = -1
        '
        'lblRY2
        '
        Me.lblRY2.DataIdent = ""
        Me.lblRY2.DataType = FZ_CustomControl.DATATYPE.IntegerType
        Me.lblRY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRY2.Location = New System.Drawing.Point(260, 100)
        Me.lblRY2.Name = "lblRY2"
        Me.lblRY2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRY2.RefreshWindow = Nothing
        Me.lblRY2.Size = New System.Drawing.Size(90, 19)
        Me.lblRY2.StopChangeEvent = True
        Me.lblRY2.TabIndex = 75
        Me.lblRY2.Text = "RY ："
        Me.lblRY2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRY2.TextIdent = "lblRY"
        Me.lblRY2.TransparentBackground = True
        Me.lblRY2.UnitNo = -1
        '
        'lblWY2
        '
        Me.lblWY2.DataIdent = ""
        Me.lblWY2.DataType = FZ_CustomControl.DATATYPE.IntegerType
        Me.lblWY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblWY2.Location = New System.Drawing.Point(260, 75)
        Me.lblWY2.Name = "lblWY2"
        Me.lblWY2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWY2.RefreshWindow = Nothing
        Me.lblWY2.Size = New System.Drawing.Size(90, 19)
        Me.lblWY2.StopChangeEvent = True
        Me.lblWY2.TabIndex = 77
        Me.lblWY2.Text = "WY ："
        Me.lblWY2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblWY2.TextIdent = "lblWY"
        Me.lblWY2.TransparentBackground = True
        Me.lblWY2.UnitNo = -1
        '
        'lblRotCenterX2
        '
        Me.lblRotCenterX2.DataIdent = ""
        Me.lblRotCenterX2.DataType = FZ_CustomControl.DATATYPE.IntegerType
        Me.lblRotCenterX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotCenterX2.Location = New System.Drawing.Point(15, 125)
        Me.lblRotCenterX2.Name = "lblRotCenterX2"
        Me.lblRotCenterX2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotCenterX2.RefreshWindow = Nothing
        Me.lblRotCenterX2.Size = New System.Drawing.Size(130, 19)
        Me.lblRotCenterX2.StopChangeEvent = True
        Me.lblRotCenterX2.TabIndex = 79
        Me.lblRotCenterX2.Text = "回転中心X ："
        Me.lblRotCenterX2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotCenterX2.TextIdent = "lblRotCenterX"
        Me.lblRotCenterX2.TransparentBackground = True
        Me.lblRotCenterX2.UnitNo = -1
        '
        'lblRX2
        '
        Me.lblRX2.DataIdent = ""
        Me.lblRX2.DataType = FZ_CustomControl.DATATYPE.IntegerType
        Me.lblRX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRX2.Location = New System.Drawing.Point(15, 100)
        Me.lblRX2.Name = "lblRX2"
        Me.lblRX2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRX2.RefreshWindow = Nothing
        Me.lblRX2.Size = New System.Drawing.Size(90, 19)
        Me.lblRX2.StopChangeEvent = True
        Me.lblRX2.TabIndex = 78
        Me.lblRX2.Text = "RX ："
        Me.lblRX2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRX2.TextIdent = "lblRX"
        Me.lblRX2.TransparentBackground = True
        Me.lblRX2.UnitNo = -1
        '
        'lblVY2
        '
        Me.lblVY2.DataIdent = ""
        Me.lblVY2.DataType = FZ_CustomControl.DATATYPE.IntegerType
        Me.lblVY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblVY2.Location = New System.Drawing.Point(260, 50)
        Me.lblVY2.Name = "lblVY2"
        Me.lblVY2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblVY2.RefreshWindow = Nothing
        Me.lblVY2.Size = New System.Drawing.Size(90, 19)
        Me.lblVY2.StopChangeEvent = True
        Me.lblVY2.TabIndex = 71
        Me.lblVY2.Text = "VY ："
        Me.lblVY2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblVY2.TextIdent = "lblVY"
        Me.lblVY2.TransparentBackground = True
        Me.lblVY2.UnitNo = -1
        '
        'lblWX2
        '
        Me.lblWX2.DataIdent = ""
        Me.lblWX2.DataType = FZ_CustomControl.DATATYPE.IntegerType
        Me.lblWX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblWX2.Location = New System.Drawing.Point(15, 75)
        Me.lblWX2.Name = "lblWX2"
        Me.lblWX2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWX2.RefreshWindow = Nothing
        Me.lblWX2.Size = New System.Drawing.Size(90, 19)
        Me.lblWX2.StopChangeEvent = True
        Me.lblWX2.TabIndex = 70
        Me.lblWX2.Text = "WX ："
        Me.lblWX2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblWX2.TextIdent = "lblWX"
        Me.lblWX2.TransparentBackground = True
        Me.lblWX2.UnitNo = -1
        '
        'lblVX2
        '
        Me.lblVX2.DataIdent = ""
        Me.lblVX2.DataType = FZ_CustomControl.DATATYPE.IntegerType
        Me.lblVX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblVX2.Location = New System.Drawing.Point(15, 50)
        Me.lblVX2.Name = "lblVX2"
        Me.lblVX2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblVX2.RefreshWindow = Nothing
        Me.lblVX2.Size = New System.Drawing.Size(90, 19)
        Me.lblVX2.StopChangeEvent = True
        Me.lblVX2.TabIndex = 72
        Me.lblVX2.Text = "VX ："
        Me.lblVX2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblVX2.TextIdent = "lblVX"
        Me.lblVX2.TransparentBackground = True
        Me.lblVX2.UnitNo = -1
        '
        'lblUY2
        '
        Me.lblUY2.DataIdent = ""
        Me.lblUY2.DataType = FZ_CustomControl.DATATYPE.IntegerType
        Me.lblUY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblUY2.Location = New System.Drawing.Point(260, 25)
        Me.lblUY2.Name = "lblUY2"
        Me.lblUY2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUY2.RefreshWindow = Nothing
        Me.lblUY2.Size = New System.Drawing.Size(90, 19)
        Me.lblUY2.StopChangeEvent = True
        Me.lblUY2.TabIndex = 74
        Me.lblUY2.Text = "UY ："
        Me.lblUY2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUY2.TextIdent = "lblUY"
        Me.lblUY2.TransparentBackground = True
        Me.lblUY2.UnitNo = -1
        '
        'lblUX2
        '
        Me.lblUX2.DataIdent = ""
        Me.lblUX2.DataType = FZ_CustomControl.DATATYPE.IntegerType
        Me.lblUX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblUX2.Location = New System.Drawing.Point(15, 25)
        Me.lblUX2.Name = "lblUX2"
        Me.lblUX2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUX2.RefreshWindow = Nothing
        Me.lblUX2.Size = New System.Drawing.Size(90, 19)
        Me.lblUX2.StopChangeEvent = True
        Me.lblUX2.TabIndex = 73
        Me.lblUX2.Text = "UX ："
        Me.lblUX2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUX2.TextIdent = "lblUX"
        Me.lblUX2.TransparentBackground = True
        Me.lblUX2.UnitNo = -1
        '
        'lblUXValue2
        '
        Me.lblUXValue2.DataIdent = ""
        Me.lblUXValue2.DataType = FZ_CustomControl.DATATYPE.IntegerType
        Me.lblUXValue2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblUXValue2.Location = New System.Drawing.Point(110, 25)
        Me.lblUXValue2.Name = "lblUXValue2"
        Me.lblUXValue2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUXValue2.RefreshWindow = Nothing
        Me.lblUXValue2.Size = New System.Drawing.Size(125, 19)
        Me.lblUXValue2.StopChangeEvent = True
        Me.lblUXValue2.TabIndex = 44
        Me.lblUXValue2.Text = "0.000000"
        Me.lblUXValue2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblUXValue2.TextIdent = ""
        Me.lblUXValue2.TransparentBackground = True
        Me.lblUXValue2.UnitNo = -1
        '
        'lblVXValue2
        '
        Me.lblVXValue2.DataIdent = ""
        Me.lblVXValue2.DataType = FZ_CustomControl.DATATYPE.IntegerType
        Me.lblVXValue2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblVXValue2.Location = New System.Drawing.Point(110, 50)
        Me.lblVXValue2.Name = "lblVXValue2"
        Me.lblVXValue2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblVXValue2.RefreshWindow = Nothing
        Me.lblVXValue2.Size = New System.Drawing.Size(125, 19)
        Me.lblVXValue2.StopChangeEvent = True
        Me.lblVXValue2.TabIndex = 45
        Me.lblVXValue2.Text = "0.000000"
        Me.lblVXValue2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblVXValue2.TextIdent = ""
        Me.lblVXValue2.TransparentBackground = True
        Me.lblVXValue2.UnitNo = -1
        '
        'lblWXValue2
        '
        Me.lblWXValue2.DataIdent = ""
        Me.lblWXValue2.DataType = FZ_CustomControl.DATATYPE.IntegerType
        Me.lblWXValue2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblWXValue2.Location = New System.Drawing.Point(110, 75)
        Me.lblWXValue2.Name = "lblWXValue2"
        Me.lblWXValue2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWXValue2.RefreshWindow = Nothing
        Me.lblWXValue2.Size = New System.Drawing.Size(125, 19)
        Me.lblWXValue2.StopChangeEvent = True
        Me.lblWXValue2.TabIndex = 46
        Me.lblWXValue2.Text = "0.000000"
        Me.lblWXValue2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblWXValue2.TextIdent = ""
        Me.lblWXValue2.TransparentBackground = True
        Me.lblWXValue2.UnitNo = -1
        '
        'lblCenterXValue2
        '
        Me.lblCenterXValue2.DataIdent = ""
        Me.lblCenterXValue2.DataType = FZ_CustomControl.DATATYPE.IntegerType
        Me.lblCenterXValue2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCenterXValue2.Location = New System.Drawing.Point(151, 125)
        Me.lblCenterXValue2.Name = "lblCenterXValue2"
        Me.lblCenterXValue2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterXValue2.RefreshWindow = Nothing
        Me.lblCenterXValue2.Size = New System.Drawing.Size(84, 19)
        Me.lblCenterXValue2.StopChangeEvent = True
        Me.lblCenterXValue2.TabIndex = 61
        Me.lblCenterXValue2.Text = "0.000000"
        Me.lblCenterXValue2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCenterXValue2.TextIdent = ""
        Me.lblCenterXValue2.TransparentBackground = True
        Me.lblCenterXValue2.UnitNo = -1
        '
        'lblRXValue2
        '
        Me.lblRXValue2.DataIdent = ""
        Me.lblRXValue2.DataType = FZ_CustomControl.DATATYPE.IntegerType
        Me.lblRXValue2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRXValue2.Location = New System.Drawing.Point(110, 100)
        Me.lblRXValue2.Name = "lblRXValue2"
        Me.lblRXValue2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRXValue2.RefreshWindow = Nothing
        Me.lblRXValue2.Size = New System.Drawing.Size(125, 19)
        Me.lblRXValue2.StopChangeEvent = True
        Me.lblRXValue2.TabIndex = 59
        Me.lblRXValue2.Text = "0.000000"
        Me.lblRXValue2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblRXValue2.TextIdent = ""
        Me.lblRXValue2.TransparentBackground = True
        Me.lblRXValue2.UnitNo = -1
        '
        'tabMenu2
        '
        Me.tabMenu2.Controls.Add(Me.grpCurrentSettingXYZWPR)
        Me.tabMenu2.Controls.Add(Me.grpCurrentSettingXorY)
        Me.tabMenu2.Controls.Add(Me.grpCurrentSettingXT)
        Me.tabMenu2.Controls.Add(Me.grpMeasOffsetSetting)
        Me.tabMenu2.Controls.Add(Me.grpStdOffsetSetting)
        Me.tabMenu2.Controls.Add(Me.grpCurrentSettingXY)
        Me.tabMenu2.Controls.Add(Me.grpCurrentSettingXYT)
        Me.tabMenu2.Controls.Add(Me.grpCurrentSettingUVW)
        Me.tabMenu2.Controls.Add(Me.grpCurrentSettingUVWR)
        Me.tabMenu2.Controls.Add(Me.grpMeasOffsetSettingXY)
        Me.tabMenu2.Controls.Add(Me.grpStdOffsetSettingXY)
        Me.tabMenu2.Controls.Add(Me.grpStdSettingXY)
        Me.tabMenu2.Controls.Add(Me.grpMeasSettingXY)
        Me.tabMenu2.Controls.Add(Me.grpStdSetting)
        Me.tabMenu2.Controls.Add(Me.grpMeasSetting)
        Me.tabMenu2.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu2.Name = "tabMenu2"
        Me.tabMenu2.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu2.Text = "演算パラメータ"
        '
        'grpCurrentSettingXYZWPR
        '
        Me.grpCurrentSettingXYZWPR.Controls.Add(Me.lblCurrentAxisRoll_XYZWPR)
        Me.grpCurrentSettingXYZWPR.Controls.Add(Me.calCurrentAxisRoll_XYZWPR)
        Me.grpCurrentSettingXYZWPR.Controls.Add(Me.lblCurrentAxisPitch_XYZWPR)
        Me.grpCurrentSettingXYZWPR.Controls.Add(Me.calCurrentAxisPitch_XYZWPR)
        Me.grpCurrentSettingXYZWPR.Controls.Add(Me.lblCurrentAxisYaw_XYZWPR)
        Me.grpCurrentSettingXYZWPR.Controls.Add(Me.lblCurrentAxisY_XYZWPR)
        Me.grpCurrentSettingXYZWPR.Controls.Add(Me.lblCurrentAxisX_XYZWPR)
        Me.grpCurrentSettingXYZWPR.Controls.Add(Me.calCurrentAxisYaw_XYZWPR)
        Me.grpCurrentSettingXYZWPR.Controls.Add(Me.calCurrentAxisY_XYZWPR)
        Me.grpCurrentSettingXYZWPR.Controls.Add(Me.calCurrentAxisX_XYZWPR)
        Me.grpCurrentSettingXYZWPR.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCurrentSettingXYZWPR.FrameWidth = 2
        Me.grpCurrentSettingXYZWPR.Location = New System.Drawing.Point(376, 344)
        Me.grpCurrentSettingXYZWPR.Name = "grpCurrentSettingXYZWPR"
        Me.grpCurrentSettingXYZWPR.Size = New System.Drawing.Size(341, 180)
        Me.grpCurrentSettingXYZWPR.TextIdent = "grpCurrentSetting"
        Me.grpCurrentSettingXYZWPR.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCurrentSettingXYZWPR.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCurrentSettingXYZWPR.TitleText = "現在の軸位置"
        Me.grpCurrentSettingXYZWPR.TransparentBackground = False
        Me.grpCurrentSettingXYZWPR.Visible = False
        '
        'lblCurrentAxisRoll_XYZWPR
        '
        Me.lblCurrentAxisRoll_XYZWPR.DataIdent = ""
        Me.lblCurrentAxisRoll_XYZWPR.DataType = FZ_CustomControl.DATATYPE.IntegerType
        Me.lblCurrentAxisRoll_XYZWPR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCurrentAxisRoll_XYZWPR.Location = New System.Drawing.Point(13, 150)
        Me.lblCurrentAxisRoll_XYZWPR.Name = "lblCurrentAxisRoll_XYZWPR"
        Me.lblCurrentAxisRoll_XYZWPR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCurrentAxisRoll_XYZWPR.RefreshWindow = Nothing
        Me.lblCurrentAxisRoll_XYZWPR.Size = New System.Drawing.Size(100, 20)
        Me.lblCurrentAxisRoll_XYZWPR.StopChangeEvent = True
        Me.lblCurrentAxisRoll_XYZWPR.TabIndex = 31
        Me.lblCurrentAxisRoll_XYZWPR.Text = "Roll軸 :"
        Me.lblCurrentAxisRoll_XYZWPR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCurrentAxisRoll_XYZWPR.TextIdent = "lblAxisRoll"
        Me.lblCurrentAxisRoll_XYZWPR.TransparentBackground = True
        Me.lblCurrentAxisRoll_XYZWPR.UnitNo = -1
        '
        'calCurrentAxisRoll_XYZWPR
        '
        Me.calCurrentAxisRoll_XYZWPR.CalculateStr = ""
        Me.calCurrentAxisRoll_XYZWPR.DataIdent = "currentPosRoll"
        Me.calCurrentAxisRoll_XYZWPR.DataType = FZ_CustomControl.DATATYPE.StringType
        Me.calCurrentAxisRoll_XYZWPR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calCurrentAxisRoll_XYZWPR.Location = New System.Drawing.Point(155, 145)
        Me.calCurrentAxisRoll_XYZWPR.MaxLength = 256
        Me.calCurrentAxisRoll_XYZWPR.Name = "calCurrentAxisRoll_XYZWPR"
        Me.calCurrentAxisRoll_XYZWPR.RefreshWindow = Nothing
        Me.calCurrentAxisRoll_XYZWPR.Size = New System.Drawing.Size(174, 20)
        Me.calCurrentAxisRoll_XYZWPR.StopChangeEvent = True
        Me.calCurrentAxisRoll_XYZWPR.TabIndex = 30
        Me.calCurrentAxisRoll_XYZWPR.TextIdent = ""
        Me.calCurrentAxisRoll_XYZWPR.TransparentBackground = False
        Me.calCurrentAxisRoll_XYZWPR.UnitNo = -1
        '
        'lblCurrentAxisPitch_XYZWPR
        '
        Me.lblCurrentAxisPitch_XYZWPR.DataIdent = ""
        Me.lblCurrentAxisPitch_XYZWPR.DataType = FZ_CustomControl.DATATYPE.IntegerType
        Me.lblCurrentAxisPitch_XYZWPR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCurrentAxisPitch_XYZWPR.Location = New System.Drawing.Point(13, 120)
        Me.lblCurrentAxisPitch_XYZWPR.Name = "lblCurrentAxisPitch_XYZWPR"
        Me.lblCurrentAxisPitch_XYZWPR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCurrentAxisPitch_XYZWPR.RefreshWindow = Nothing
        Me.lblCurrentAxisPitch_XYZWPR.Size = New System.Drawing.Size(100, 20)
        Me.lblCurrentAxisPitch_XYZWPR.StopChangeEvent = True
        Me.lblCurrentAxisPitch_XYZWPR.TabIndex = 29
        Me.lblCurrentAxisPitch_XYZWPR.Text = "Pitch軸 :"
        Me.lblCurrentAxisPitch_XYZWPR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCurrentAxisPitch_XYZWPR.TextIdent = "lblAxisPitch"
        Me.lblCurrentAxisPitch_XYZWPR.TransparentBackground = True
        Me.lblCurrentAxisPitch_XYZWPR.UnitNo = -1
        '
        'calCurrentAxisPitch_XYZWPR
        '
        Me.calCurrentAxisPitch_XYZWPR.CalculateStr = ""
        Me.calCurrentAxisPitch_XYZWPR.DataIdent = "currentPosPitch"
        Me.calCurrentAxisPitch_XYZWPR.DataType = FZ_CustomControl.DATATYPE.StringType
        Me.calCurrentAxisPitch_XYZWPR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calCurrentAxisPitch_XYZWPR.Location = New System.Drawing.Point(155, LOCATION_T)
        Me.calCurrentAxisPitch_XYZWPR.MaxLength = 256
        Me.calCurrentAxisPitch_XYZWPR.Name = "calCurrentAxisPitch_XYZWPR"
        Me.calCurrentAxisPitch_XYZWPR.RefreshWindow = Nothing
        Me.calCurrentAxisPitch_XYZWPR.Size = New System.Drawing.Size(174, 20)
        Me.calCurrentAxisPitch_XYZWPR.StopChangeEvent = True
        Me.calCurrentAxisPitch_XYZWPR.TabIndex = 28
        Me.calCurrentAxisPitch_XYZWPR.TextIdent = ""
        Me.calCurrentAxisPitch_XYZWPR.TransparentBackground = False
        Me.calCurrentAxisPitch_XYZWPR.UnitNo = -1
        '
        'lblCurrentAxisYaw_XYZWPR
        '
        Me.lblCurrentAxisYaw_XYZWPR.DataIdent = ""
        Me.lblCurrentAxisYaw_XYZWPR.DataType = FZ_CustomControl.DATATYPE.IntegerType
        Me.lblCurrentAxisYaw_XYZWPR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCurrentAxisYaw_XYZWPR.Location = New System.Drawing.Point(13, 90)
        Me.lblCurrentAxisYaw_XYZWPR.Name = "lblCurrentAxisYaw_XYZWPR"
        Me.lblCurrentAxisYaw_XYZWPR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCurrentAxisYaw_XYZWPR.RefreshWindow = Nothing
        Me.lblCurrentAxisYaw_XYZWPR.Size = New System.Drawing.Size(100, 20)
        Me.lblCurrentAxisYaw_XYZWPR.StopChangeEvent = True
        Me.lblCurrentAxisYaw_XYZWPR.TabIndex = 27
        Me.lblCurrentAxisYaw_XYZWPR.Text = "Yaw軸 :"
        Me.lblCurrentAxisYaw_XYZWPR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCurrentAxisYaw_XYZWPR.TextIdent = "lblAxisYaw"
        Me.lblCurrentAxisYaw_XYZWPR.TransparentBackground = True
        Me.lblCurrentAxisYaw_XYZWPR.UnitNo = -1
        '
        'lblCurrentAxisY_XYZWPR
        '
        Me.lblCurrentAxisY_XYZWPR.DataIdent = ""
        Me.lblCurrentAxisY_XYZWPR.DataType = FZ_CustomControl.DATATYPE.IntegerType
        Me.lblCurrentAxisY_XYZWPR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCurrentAxisY_XYZWPR.Location = New System.Drawing.Point(13, 60)
        Me.lblCurrentAxisY_XYZWPR.Name = "lblCurrentAxisY_XYZWPR"
        Me.lblCurrentAxisY_XYZWPR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCurrentAxisY_XYZWPR.RefreshWindow = Nothing
        Me.lblCurrentAxisY_XYZWPR.Size = New System.Drawing.Size(100, 20)
        Me.lblCurrentAxisY_XYZWPR.StopChangeEvent = True
        Me.lblCurrentAxisY_XYZWPR.TabIndex = 26
        Me.lblCurrentAxisY_XYZWPR.Text = "Y軸 :"
        Me.lblCurrentAxisY_XYZWPR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCurrentAxisY_XYZWPR.TextIdent = "lblAxisY"
        Me.lblCurrentAxisY_XYZWPR.TransparentBackground = True
        Me.lblCurrentAxisY_XYZWPR.UnitNo = -1
        '
        'lblCurrentAxisX_XYZWPR
        '
        Me.lblCurrentAxisX_XYZWPR.DataIdent = ""
        Me.lblCurrentAxisX_XYZWPR.DataType = FZ_CustomControl.DATATYPE.IntegerType
        Me.lblCurrentAxisX_XYZWPR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCurrentAxisX_XYZWPR.Location = New System.Drawing.Point(13, LOCATION_X)
        Me.lblCurrentAxisX_XYZWPR.Name = "lblCurrentAxisX_XYZWPR"
        Me.lblCurrentAxisX_XYZWPR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCurrentAxisX_XYZWPR.RefreshWindow = Nothing
        Me.lblCurrentAxisX_XYZWPR.Size = New System.Drawing.Size(100, 20)
        Me.lblCurrentAxisX_XYZWPR.StopChangeEvent = True
        Me.lblCurrentAxisX_XYZWPR.TabIndex = 25
        Me.lblCurrentAxisX_XYZWPR.Text = "X軸 :"
        Me.lblCurrentAxisX_XYZWPR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCurrentAxisX_XYZWPR.TextIdent = "lblAxisX"
        Me.lblCurrentAxisX_XYZWPR.TransparentBackground = True
        Me.lblCurrentAxisX_XYZWPR.UnitNo = -1
        '
        'calCurrentAxisYaw_XYZWPR
        '
        Me.calCurrentAxisYaw_XYZWPR.CalculateStr = ""
        Me.calCurrentAxisYaw_XYZWPR.DataIdent = "currentPosYaw"
        Me.calCurrentAxisYaw_XYZWPR.DataType = FZ_CustomControl.DATATYPE.StringType
        Me.calCurrentAxisYaw_XYZWPR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calCurrentAxisYaw_XYZWPR.Location = New System.Drawing.Point(155, 85)
        Me.calCurrentAxisYaw_XYZWPR.MaxLength = 256
        Me.calCurrentAxisYaw_XYZWPR.Name = "calCurrentAxisYaw_XYZWPR"
        Me.calCurrentAxisYaw_XYZWPR.RefreshWindow = Nothing
        Me.calCurrentAxisYaw_XYZWPR.Size = New System.Drawing.Size(174, 20)
        Me.calCurrentAxisYaw_XYZWPR.StopChangeEvent = True
        Me.calCurrentAxisYaw_XYZWPR.TabIndex = 24
        Me.calCurrentAxisYaw_XYZWPR.TextIdent = ""
        Me.calCurrentAxisYaw_XYZWPR.TransparentBackground = False
        Me.calCurrentAxisYaw_XYZWPR.UnitNo = -1
        '
        'calCurrentAxisY_XYZWPR
        '
        Me.calCurrentAxisY_XYZWPR.CalculateStr = ""
        Me.calCurrentAxisY_XYZWPR.DataIdent = "currentPosY"
        Me.calCurrentAxisY_XYZWPR.DataType = FZ_CustomControl.DATATYPE.StringType
        Me.calCurrentAxisY_XYZWPR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calCurrentAxisY_XYZWPR.Location = New System.Drawing.Point(155, 55)
        Me.calCurrentAxisY_XYZWPR.MaxLength = 256
        Me.calCurrentAxisY_XYZWPR.Name = "calCurrentAxisY_XYZWPR"
        Me.calCurrentAxisY_XYZWPR.RefreshWindow = Nothing
        Me.calCurrentAxisY_XYZWPR.Size = New System.Drawing.Size(174, 20)
        Me.calCurrentAxisY_XYZWPR.StopChangeEvent = True
        Me.calCurrentAxisY_XYZWPR.TabIndex = 23
        Me.calCurrentAxisY_XYZWPR.TextIdent = ""
        Me.calCurrentAxisY_XYZWPR.TransparentBackground = False
        Me.calCurrentAxisY_XYZWPR.UnitNo = -1
        '
        'calCurrentAxisX_XYZWPR
        '
        Me.calCurrentAxisX_XYZWPR.CalculateStr = ""
        Me.calCurrentAxisX_XYZWPR.DataIdent = "currentPosX"
        Me.calCurrentAxisX_XYZWPR.DataType = FZ_CustomControl.DATATYPE.StringType
        Me.calCurrentAxisX_XYZWPR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calCurrentAxisX_XYZWPR.Location = New System.Drawing.Point(155, 25)
        Me.calCurrentAxisX_XYZWPR.MaxLength = 256
        Me.calCurrentAxisX_XYZWPR.Name = "calCurrentAxisX_XYZWPR"
        Me.calCurrentAxisX_XYZWPR.RefreshWindow = Nothing
        Me.calCurrentAxisX_XYZWPR.Size = New System.Drawing.Size(174, 20)
        Me.calCurrentAxisX_XYZWPR.StopChangeEvent = True
        Me.calCurrentAxisX_XYZWPR.TabIndex = 22
        Me.calCurrentAxisX_XYZWPR.TextIdent = ""
        Me.calCurrentAxisX_XYZWPR.TransparentBackground = False
        Me.calCurrentAxisX_XYZWPR.UnitNo = -1
        '
        'grpCurrentSettingXorY
        '
        Me.grpCurrentSettingXorY.Controls.Add(Me.lblCurrentAxisY9)
        Me.grpCurrentSettingXorY.Controls.Add(Me.lblCurrentAxisX9)
        Me.grpCurrentSettingXorY.Controls.Add(Me.calCurrentAxisY9)
        Me.grpCurrentSettingXorY.Controls.Add(Me.calCurrentAxisX9)
        Me.grpCurrentSettingXorY.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCurrentSettingXorY.FrameWidth = 2
        Me.grpCurrentSettingXorY.Location = New System.Drawing.Point(13, 339)
        Me.grpCurrentSettingXorY.Name = "grpCurrentSettingXorY"
        Me.grpCurrentSettingXorY.Size = New System.Drawing.Size(341, 68)
        Me.grpCurrentSettingXorY.TextIdent = "grpCurrentSetting"
        Me.grpCurrentSettingXorY.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCurrentSettingXorY.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCurrentSettingXorY.TitleText = "現在の軸位置"
        Me.grpCurrentSettingXorY.TransparentBackground = False
        Me.grpCurrentSettingXorY.Visible = False
        '
        'lblCurrentAxisY9
        '
        Me.lblCurrentAxisY9.DataIdent = ""
        Me.lblCurrentAxisY9.DataType = FZ_CustomControl.DATATYPE.IntegerType
        Me.lblCurrentAxisY9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCurrentAxisY9.Location = New System.Drawing.Point(13, LOCATION_X)
        Me.lblCurrentAxisY9.Name = "lblCurrentAxisY9"
        Me.lblCurrentAxisY9.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCurrentAxisY9.RefreshWindow = Nothing
        Me.lblCurrentAxisY9.Size = New System.Drawing.Size(100, 20)
        Me.lblCurrentAxisY9.StopChangeEvent = True
        Me.lblCurrentAxisY9.TabIndex = 26
        Me.lblCurrentAxisY9.Text = "Y軸 :"
        Me.lblCurrentAxisY9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCurrentAxisY9.TextIdent = "lblAxisY"
        Me.lblCurrentAxisY9.TransparentBackground = True
        Me.lblCurrentAxisY9.UnitNo = -1
        '
        'lblCurrentAxisX9
        '
        Me.lblCurrentAxisX9.DataIdent = ""
        Me.lblCurrentAxisX9.DataType = FZ_CustomControl.DATATYPE.IntegerType
        Me.lblCurrentAxisX9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
    End Sub

#End Region

End Class
