Imports FZ_CustomControl


Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()

        '
        'calCurrentAxisX1
        '
        Me.calCurrentAxisX1.DataIdent = "currentPosX"
        Me.calCurrentAxisX1.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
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
        Me.grpCurrentSettingUVW.Location = New System.Drawing.Point(13, 369)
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
        Me.LabelEx16.DataType = FZ_CustomControl.DATATYPE.STRINGTYPE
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
        Me.LabelEx19.DataType = FZ_CustomControl.DATATYPE.STRINGTYPE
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
        Me.LabelEx20.DataType = FZ_CustomControl.DATATYPE.STRINGTYPE
        Me.LabelEx20.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx20.Location = New System.Drawing.Point(13, Me.LOCATION_X)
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
        Me.calCurrentAxisW2.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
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
        Me.calCurrentAxisV2.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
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
        Me.calCurrentAxisU2.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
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
        Me.grpCurrentSettingUVWR.Location = New System.Drawing.Point(13, 339)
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
        Me.LabelEx4.DataType = FZ_CustomControl.DATATYPE.STRINGTYPE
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
        Me.calCurrentAxisR.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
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
        Me.lblAxisT.DataType = FZ_CustomControl.DATATYPE.STRINGTYPE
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
        Me.lblAxisY.DataType = FZ_CustomControl.DATATYPE.STRINGTYPE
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
        Me.LabelEx6.DataType = FZ_CustomControl.DATATYPE.STRINGTYPE
        Me.LabelEx6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx6.Location = New System.Drawing.Point(13, Me.LOCATION_X)
        Me.LabelEx6.Name = "LabelEx6"
        Me.LabelEx6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx6.RefreshWindow = Nothing
        Me.LabelEx6.Size = New System.Drawing.Size(100, 20)
        Me.LabelEx6.StopChangeEvent = True
        Me.LabelEx6.TabIndex = 25
        Me.LabelEx6.Text = "U軸 :"
        Me.LabelEx6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx6.TextIdent = "lblAxisU"
        Me.LabelEx6.TransparentBackground = True
        Me.LabelEx6.UnitNo = -1
        '
        'calCurrentAxisW1
        '
        Me.calCurrentAxisW1.CalculateStr = ""
        Me.calCurrentAxisW1.DataIdent = "currentPosW"
        Me.calCurrentAxisW1.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.calCurrentAxisW1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calCurrentAxisW1.Location = New System.Drawing.Point(155, 85)
        Me.calCurrentAxisW1.MaxLength = 256
        Me.calCurrentAxisW1.Name = "calCurrentAxisW1"
        Me.calCurrentAxisW1.RefreshWindow = Nothing
        Me.calCurrentAxisW1.Size = New System.Drawing.Size(174, 20)
        Me.calCurrentAxisW1.StopChangeEvent = True
        Me.calCurrentAxisW1.TabIndex = 24
        Me.calCurrentAxisW1.TextIdent = ""
        Me.calCurrentAxisW1.TransparentBackground = False
        Me.calCurrentAxisW1.UnitNo = -1
        '
        'calCurrentAxisV1
        '
        Me.calCurrentAxisV1.CalculateStr = ""
        Me.calCurrentAxisV1.DataIdent = "currentPosV"
        Me.calCurrentAxisV1.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.calCurrentAxisV1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calCurrentAxisV1.Location = New System.Drawing.Point(155, 55)
        Me.calCurrentAxisV1.MaxLength = 256
        Me.calCurrentAxisV1.Name = "calCurrentAxisV1"
        Me.calCurrentAxisV1.RefreshWindow = Nothing
        Me.calCurrentAxisV1.Size = New System.Drawing.Size(174, 20)
        Me.calCurrentAxisV1.StopChangeEvent = True
        Me.calCurrentAxisV1.TabIndex = 23
        Me.calCurrentAxisV1.TextIdent = ""
        Me.calCurrentAxisV1.TransparentBackground = False
        Me.calCurrentAxisV1.UnitNo = -1
        '
        'calCurrentAxisU1
        '
        Me.calCurrentAxisU1.CalculateStr = ""
        Me.calCurrentAxisU1.DataIdent = "currentPosU"
        Me.calCurrentAxisU1.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.calCurrentAxisU1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calCurrentAxisU1.Location = New System.Drawing.Point(155, 25)
        Me.calCurrentAxisU1.MaxLength = 256
        Me.calCurrentAxisU1.Name = "calCurrentAxisU1"
        Me.calCurrentAxisU1.RefreshWindow = Nothing
        Me.calCurrentAxisU1.Size = New System.Drawing.Size(174, 20)
        Me.calCurrentAxisU1.StopChangeEvent = True
        Me.calCurrentAxisU1.TabIndex = 22
        Me.calCurrentAxisU1.TextIdent = ""
        Me.calCurrentAxisU1.TransparentBackground = False
        Me.calCurrentAxisU1.UnitNo = -1
        '
        'grpMeasOffsetSettingXY
        '
        Me.grpMeasOffsetSettingXY.Controls.Add(Me.lblOffsetMeasY)
        Me.grpMeasOffsetSettingXY.Controls.Add(Me.lblOffsetMeasX)
        Me.grpMeasOffsetSettingXY.Controls.Add(Me.calOffsetMeasY2)
        Me.grpMeasOffsetSettingXY.Controls.Add(Me.calOffsetMeasX2)
        Me.grpMeasOffsetSettingXY.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMeasOffsetSettingXY.FrameWidth = 2
        Me.grpMeasOffsetSettingXY.Location = New System.Drawing.Point(373, 118)
        Me.grpMeasOffsetSettingXY.Name = "grpMeasOffsetSettingXY"
        Me.grpMeasOffsetSettingXY.Size = New System.Drawing.Size(341, 93)
        Me.grpMeasOffsetSettingXY.TextIdent = "grpMeasOffsetSetting"
        Me.grpMeasOffsetSettingXY.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpMeasOffsetSettingXY.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpMeasOffsetSettingXY.TitleText = "計測位置オフセット設定"
        Me.grpMeasOffsetSettingXY.TransparentBackground = False
        Me.grpMeasOffsetSettingXY.Visible = False
        '
        'lblOffsetMeasY
        '
        Me.lblOffsetMeasY.DataIdent = ""
        Me.lblOffsetMeasY.DataType = FZ_CustomControl.DATATYPE.STRINGTYPE
        Me.lblOffsetMeasY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOffsetMeasY.Location = New System.Drawing.Point(13, 60)
        Me.lblOffsetMeasY.Name = "lblOffsetMeasY"
        Me.lblOffsetMeasY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOffsetMeasY.RefreshWindow = Nothing
        Me.lblOffsetMeasY.Size = New System.Drawing.Size(100, 20)
        Me.lblOffsetMeasY.StopChangeEvent = True
        Me.lblOffsetMeasY.TabIndex = 26
        Me.lblOffsetMeasY.Text = "位置Y :"
        Me.lblOffsetMeasY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOffsetMeasY.TextIdent = "lblY"
        Me.lblOffsetMeasY.TransparentBackground = True
        Me.lblOffsetMeasY.UnitNo = -1
        '
        'lblOffsetMeasX
        '
        Me.lblOffsetMeasX.DataIdent = ""
        Me.lblOffsetMeasX.DataType = FZ_CustomControl.DATATYPE.STRINGTYPE
        Me.lblOffsetMeasX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOffsetMeasX.Location = New System.Drawing.Point(13, Me.LOCATION_X)
        Me.lblOffsetMeasX.Name = "lblOffsetMeasX"
        Me.lblOffsetMeasX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOffsetMeasX.RefreshWindow = Nothing
        Me.lblOffsetMeasX.Size = New System.Drawing.Size(100, 20)
        Me.lblOffsetMeasX.StopChangeEvent = True
        Me.lblOffsetMeasX.TabIndex = 25
        Me.lblOffsetMeasX.Text = "位置X :"
        Me.lblOffsetMeasX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOffsetMeasX.TextIdent = "lblX"
        Me.lblOffsetMeasX.TransparentBackground = True
        Me.lblOffsetMeasX.UnitNo = -1
        '
        'calOffsetMeasY2
        '
        Me.calOffsetMeasY2.CalculateStr = ""
        Me.calOffsetMeasY2.DataIdent = "expOffsetMeasY"
        Me.calOffsetMeasY2.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.calOffsetMeasY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calOffsetMeasY2.Location = New System.Drawing.Point(155, 55)
        Me.calOffsetMeasY2.MaxLength = 256
        Me.calOffsetMeasY2.Name = "calOffsetMeasY2"
        Me.calOffsetMeasY2.RefreshWindow = Nothing
        Me.calOffsetMeasY2.Size = New System.Drawing.Size(174, 20)
        Me.calOffsetMeasY2.StopChangeEvent = True
        Me.calOffsetMeasY2.TabIndex = 23
        Me.calOffsetMeasY2.TextIdent = ""
        Me.calOffsetMeasY2.TransparentBackground = False
        Me.calOffsetMeasY2.UnitNo = -1
        '
        'calOffsetMeasX2
        '
        Me.calOffsetMeasX2.CalculateStr = ""
        Me.calOffsetMeasX2.DataIdent = "expOffsetMeasX"
        Me.calOffsetMeasX2.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.calOffsetMeasX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calOffsetMeasX2.Location = New System.Drawing.Point(155, 25)
        Me.calOffsetMeasX2.MaxLength = 256
        Me.calOffsetMeasX2.Name = "calOffsetMeasX2"
        Me.calOffsetMeasX2.RefreshWindow = Nothing
        Me.calOffsetMeasX2.Size = New System.Drawing.Size(174, 20)
        Me.calOffsetMeasX2.StopChangeEvent = True
        Me.calOffsetMeasX2.TabIndex = 22
        Me.calOffsetMeasX2.TextIdent = ""
        Me.calOffsetMeasX2.TransparentBackground = False
        Me.calOffsetMeasX2.UnitNo = -1
        '
        'grpStdOffsetSettingXY
        '
        Me.grpStdOffsetSettingXY.Controls.Add(Me.lblOffsetY2)
        Me.grpStdOffsetSettingXY.Controls.Add(Me.lblOffsetX2)
        Me.grpStdOffsetSettingXY.Controls.Add(Me.calOffsetStdY2)
        Me.grpStdOffsetSettingXY.Controls.Add(Me.calOffsetStdX2)
        Me.grpStdOffsetSettingXY.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpStdOffsetSettingXY.FrameWidth = 2
        Me.grpStdOffsetSettingXY.Location = New System.Drawing.Point(373, 15)
        Me.grpStdOffsetSettingXY.Name = "grpStdOffsetSettingXY"
        Me.grpStdOffsetSettingXY.Size = New System.Drawing.Size(341, 93)
        Me.grpStdOffsetSettingXY.TextIdent = "grpStdOffsetSetting"
        Me.grpStdOffsetSettingXY.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpStdOffsetSettingXY.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpStdOffsetSettingXY.TitleText = "基準位置オフセット設定"
        Me.grpStdOffsetSettingXY.TransparentBackground = False
        Me.grpStdOffsetSettingXY.Visible = False
        '
        'lblOffsetY2
        '
        Me.lblOffsetY2.DataIdent = ""
        Me.lblOffsetY2.DataType = FZ_CustomControl.DATATYPE.STRINGTYPE
        Me.lblOffsetY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOffsetY2.Location = New System.Drawing.Point(13, 60)
        Me.lblOffsetY2.Name = "lblOffsetY2"
        Me.lblOffsetY2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOffsetY2.RefreshWindow = Nothing
        Me.lblOffsetY2.Size = New System.Drawing.Size(100, 20)
        Me.lblOffsetY2.StopChangeEvent = True
        Me.lblOffsetY2.TabIndex = 26
        Me.lblOffsetY2.Text = "位置Y :"
        Me.lblOffsetY2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOffsetY2.TextIdent = "lblY"
        Me.lblOffsetY2.TransparentBackground = True
        Me.lblOffsetY2.UnitNo = -1
        '
        'lblOffsetX2
        '
        Me.lblOffsetX2.DataIdent = ""
        Me.lblOffsetX2.DataType = FZ_CustomControl.DATATYPE.STRINGTYPE
        Me.lblOffsetX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblOffsetX2.Location = New System.Drawing.Point(13, Me.LOCATION_X)
        Me.lblOffsetX2.Name = "lblOffsetX2"
        Me.lblOffsetX2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOffsetX2.RefreshWindow = Nothing
        Me.lblOffsetX2.Size = New System.Drawing.Size(100, 20)
        Me.lblOffsetX2.StopChangeEvent = True
        Me.lblOffsetX2.TabIndex = 25
        Me.lblOffsetX2.Text = "位置X :"
        Me.lblOffsetX2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOffsetX2.TextIdent = "lblX"
        Me.lblOffsetX2.TransparentBackground = True
        Me.lblOffsetX2.UnitNo = -1
        '
        'calOffsetStdY2
        '
        Me.calOffsetStdY2.CalculateStr = ""
        Me.calOffsetStdY2.DataIdent = "expOffsetStdY"
        Me.calOffsetStdY2.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.calOffsetStdY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calOffsetStdY2.Location = New System.Drawing.Point(155, 55)
        Me.calOffsetStdY2.MaxLength = 256
        Me.calOffsetStdY2.Name = "calOffsetStdY2"
        Me.calOffsetStdY2.RefreshWindow = Nothing
        Me.calOffsetStdY2.Size = New System.Drawing.Size(174, 20)
        Me.calOffsetStdY2.StopChangeEvent = True
        Me.calOffsetStdY2.TabIndex = 23
        Me.calOffsetStdY2.TextIdent = ""
        Me.calOffsetStdY2.TransparentBackground = False
        Me.calOffsetStdY2.UnitNo = -1
        '
        'calOffsetStdX2
        '
        Me.calOffsetStdX2.CalculateStr = ""
        Me.calOffsetStdX2.DataIdent = "expOffsetStdX"
        Me.calOffsetStdX2.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.calOffsetStdX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calOffsetStdX2.Location = New System.Drawing.Point(155, 25)
        Me.calOffsetStdX2.MaxLength = 256
        Me.calOffsetStdX2.Name = "calOffsetStdX2"
        Me.calOffsetStdX2.RefreshWindow = Nothing
        Me.calOffsetStdX2.Size = New System.Drawing.Size(174, 20)
        Me.calOffsetStdX2.StopChangeEvent = True
        Me.calOffsetStdX2.TabIndex = 22
        Me.calOffsetStdX2.TextIdent = ""
        Me.calOffsetStdX2.TransparentBackground = False
        Me.calOffsetStdX2.UnitNo = -1
        '
        'grpStdSettingXY
        '
        Me.grpStdSettingXY.Controls.Add(Me.calStandardPosY2)
        Me.grpStdSettingXY.Controls.Add(Me.calStandardPosX2)
        Me.grpStdSettingXY.Controls.Add(Me.lblStandardY2)
        Me.grpStdSettingXY.Controls.Add(Me.lblStandardX2)
        Me.grpStdSettingXY.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpStdSettingXY.FrameWidth = 2
        Me.grpStdSettingXY.Location = New System.Drawing.Point(13, 15)
        Me.grpStdSettingXY.Name = "grpStdSettingXY"
        Me.grpStdSettingXY.Size = New System.Drawing.Size(341, 93)
        Me.grpStdSettingXY.TextIdent = "grpStdSetting"
        Me.grpStdSettingXY.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpStdSettingXY.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpStdSettingXY.TitleText = "基準位置設定"
        Me.grpStdSettingXY.TransparentBackground = False
        Me.grpStdSettingXY.Visible = False
        '
        'calStandardPosY2
        '
        Me.calStandardPosY2.CalculateStr = ""
        Me.calStandardPosY2.DataIdent = "expStdY"
        Me.calStandardPosY2.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.calStandardPosY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calStandardPosY2.Location = New System.Drawing.Point(155, 55)
        Me.calStandardPosY2.MaxLength = 256
        Me.calStandardPosY2.Name = "calStandardPosY2"
        Me.calStandardPosY2.RefreshWindow = Nothing
        Me.calStandardPosY2.Size = New System.Drawing.Size(174, 20)
        Me.calStandardPosY2.StopChangeEvent = True
        Me.calStandardPosY2.TabIndex = 20
        Me.calStandardPosY2.TextIdent = ""
        Me.calStandardPosY2.TransparentBackground = False
        Me.calStandardPosY2.UnitNo = -1
        '
        'calStandardPosX2
        '
        Me.calStandardPosX2.CalculateStr = ""
        Me.calStandardPosX2.DataIdent = "expStdX"
        Me.calStandardPosX2.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.calStandardPosX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calStandardPosX2.Location = New System.Drawing.Point(155, 25)
        Me.calStandardPosX2.MaxLength = 256
        Me.calStandardPosX2.Name = "calStandardPosX2"
        Me.calStandardPosX2.RefreshWindow = Nothing
        Me.calStandardPosX2.Size = New System.Drawing.Size(174, 20)
        Me.calStandardPosX2.StopChangeEvent = True
        Me.calStandardPosX2.TabIndex = 19
        Me.calStandardPosX2.TextIdent = ""
        Me.calStandardPosX2.TransparentBackground = False
        Me.calStandardPosX2.UnitNo = -1
        '
        'lblStandardY2
        '
        Me.lblStandardY2.DataIdent = ""
        Me.lblStandardY2.DataType = FZ_CustomControl.DATATYPE.STRINGTYPE
        Me.lblStandardY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStandardY2.Location = New System.Drawing.Point(13, 60)
        Me.lblStandardY2.Name = "lblStandardY2"
        Me.lblStandardY2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStandardY2.RefreshWindow = Nothing
        Me.lblStandardY2.Size = New System.Drawing.Size(100, 20)
        Me.lblStandardY2.StopChangeEvent = True
        Me.lblStandardY2.TabIndex = 16
        Me.lblStandardY2.Text = "位置Y :"
        Me.lblStandardY2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStandardY2.TextIdent = "lblY"
        Me.lblStandardY2.TransparentBackground = True
        Me.lblStandardY2.UnitNo = -1
        '
        'lblStandardX2
        '
        Me.lblStandardX2.DataIdent = ""
        Me.lblStandardX2.DataType = FZ_CustomControl.DATATYPE.STRINGTYPE
        Me.lblStandardX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStandardX2.Location = New System.Drawing.Point(13, Me.LOCATION_X)
        Me.lblStandardX2.Name = "lblStandardX2"
        Me.lblStandardX2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStandardX2.RefreshWindow = Nothing
        Me.lblStandardX2.Size = New System.Drawing.Size(100, 20)
        Me.lblStandardX2.StopChangeEvent = True
        Me.lblStandardX2.TabIndex = 14
        Me.lblStandardX2.Text = "位置X :"
        Me.lblStandardX2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStandardX2.TextIdent = "lblX"
        Me.lblStandardX2.TransparentBackground = True
        Me.lblStandardX2.UnitNo = -1
        '
        'grpMeasSettingXY
        '
        Me.grpMeasSettingXY.Controls.Add(Me.calMeasurePosY2)
        Me.grpMeasSettingXY.Controls.Add(Me.calMeasurePosX2)
        Me.grpMeasSettingXY.Controls.Add(Me.lblMeasureY2)
        Me.grpMeasSettingXY.Controls.Add(Me.lblMeasureX2)
        Me.grpMeasSettingXY.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMeasSettingXY.FrameWidth = 2
        Me.grpMeasSettingXY.Location = New System.Drawing.Point(13, 118)
        Me.grpMeasSettingXY.Name = "grpMeasSettingXY"
        Me.grpMeasSettingXY.Size = New System.Drawing.Size(341, 93)
        Me.grpMeasSettingXY.TextIdent = "grpMeasSetting"
        Me.grpMeasSettingXY.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpMeasSettingXY.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpMeasSettingXY.TitleText = "計測位置設定"
        Me.grpMeasSettingXY.TransparentBackground = False
        Me.grpMeasSettingXY.Visible = False
        '
        'calMeasurePosY2
        '
        Me.calMeasurePosY2.CalculateStr = ""
        Me.calMeasurePosY2.DataIdent = "expMeasY"
        Me.calMeasurePosY2.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.calMeasurePosY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calMeasurePosY2.Location = New System.Drawing.Point(155, 55)
        Me.calMeasurePosY2.MaxLength = 256
        Me.calMeasurePosY2.Name = "calMeasurePosY2"
        Me.calMeasurePosY2.RefreshWindow = Nothing
        Me.calMeasurePosY2.Size = New System.Drawing.Size(174, 20)
        Me.calMeasurePosY2.StopChangeEvent = True
        Me.calMeasurePosY2.TabIndex = 23
        Me.calMeasurePosY2.TextIdent = ""
        Me.calMeasurePosY2.TransparentBackground = False
        Me.calMeasurePosY2.UnitNo = -1
        '
        'calMeasurePosX2
        '
        Me.calMeasurePosX2.CalculateStr = ""
        Me.calMeasurePosX2.DataIdent = "expMeasX"
        Me.calMeasurePosX2.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.calMeasurePosX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calMeasurePosX2.Location = New System.Drawing.Point(155, 25)
        Me.calMeasurePosX2.MaxLength = 256
        Me.calMeasurePosX2.Name = "calMeasurePosX2"
        Me.calMeasurePosX2.RefreshWindow = Nothing
        Me.calMeasurePosX2.Size = New System.Drawing.Size(174, 20)
        Me.calMeasurePosX2.StopChangeEvent = True
        Me.calMeasurePosX2.TabIndex = 22
        Me.calMeasurePosX2.TextIdent = ""
        Me.calMeasurePosX2.TransparentBackground = False
        Me.calMeasurePosX2.UnitNo = -1
        '
        'lblMeasureY2
        '
        Me.lblMeasureY2.DataIdent = ""
        Me.lblMeasureY2.DataType = FZ_CustomControl.DATATYPE.STRINGTYPE
        Me.lblMeasureY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasureY2.Location = New System.Drawing.Point(13, 60)
        Me.lblMeasureY2.Name = "lblMeasureY2"
        Me.lblMeasureY2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasureY2.RefreshWindow = Nothing
        Me.lblMeasureY2.Size = New System.Drawing.Size(100, 20)
        Me.lblMeasureY2.StopChangeEvent = True
        Me.lblMeasureY2.TabIndex = 16
        Me.lblMeasureY2.Text = "位置Y :"
        Me.lblMeasureY2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasureY2.TextIdent = "lblY"
        Me.lblMeasureY2.TransparentBackground = True
        Me.lblMeasureY2.UnitNo = -1
        '
        'lblMeasureX2
        '
        Me.lblMeasureX2.DataIdent = ""
        Me.lblMeasureX2.DataType = FZ_CustomControl.DATATYPE.STRINGTYPE
        Me.lblMeasureX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasureX2.Location = New System.Drawing.Point(13, Me.LOCATION_X)
        Me.lblMeasureX2.Name = "lblMeasureX2"
        Me.lblMeasureX2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasureX2.RefreshWindow = Nothing
        Me.lblMeasureX2.Size = New System.Drawing.Size(100, 20)
        Me.lblMeasureX2.StopChangeEvent = True
        Me.lblMeasureX2.TabIndex = 14
        Me.lblMeasureX2.Text = "位置X :"
        Me.lblMeasureX2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasureX2.TextIdent = "lblX"
        Me.lblMeasureX2.TransparentBackground = True
        Me.lblMeasureX2.UnitNo = -1
        '
        'grpStdSetting
        '
        Me.grpStdSetting.Controls.Add(Me.calStandardTheta)
        Me.grpStdSetting.Controls.Add(Me.calStandardPosY)
        Me.grpStdSetting.Controls.Add(Me.calStandardPosX)
        Me.grpStdSetting.Controls.Add(Me.lblStandardAngle)
        Me.grpStdSetting.Controls.Add(Me.lblStandardY)
        Me.grpStdSetting.Controls.Add(Me.lblStandardX)
        Me.grpStdSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpStdSetting.FrameWidth = 2
        Me.grpStdSetting.Location = New System.Drawing.Point(13, 15)
        Me.grpStdSetting.Name = "grpStdSetting"
        Me.grpStdSetting.Size = New System.Drawing.Size(341, 120)
        Me.grpStdSetting.TextIdent = "grpStdSetting"
        Me.grpStdSetting.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpStdSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpStdSetting.TitleText = "基準位置設定"
        Me.grpStdSetting.TransparentBackground = False
        Me.grpStdSetting.Visible = False
        '
        'calStandardTheta
        '
        Me.calStandardTheta.CalculateStr = ""
        Me.calStandardTheta.DataIdent = "expStdAngle"
        Me.calStandardTheta.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.calStandardTheta.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calStandardTheta.Location = New System.Drawing.Point(155, 85)
        Me.calStandardTheta.MaxLength = 256
        Me.calStandardTheta.Name = "calStandardTheta"
        Me.calStandardTheta.RefreshWindow = Nothing
        Me.calStandardTheta.Size = New System.Drawing.Size(174, 20)
        Me.calStandardTheta.StopChangeEvent = True
        Me.calStandardTheta.TabIndex = 21
        Me.calStandardTheta.TextIdent = ""
        Me.calStandardTheta.TransparentBackground = False
        Me.calStandardTheta.UnitNo = -1
        '
        'calStandardPosY
        '
        Me.calStandardPosY.CalculateStr = ""
        Me.calStandardPosY.DataIdent = "expStdY"
        Me.calStandardPosY.DataType = FZ_CustomControl.DATATYPE.DOUBLETYPE
        Me.calStandardPosY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calStandardPosY.Location = New System.Drawing.Point(155, 55)
        Me.calStandardPosY.MaxLength = 256
        Me.calStandardPosY.Name = "calStandardPosY"
        Me.calStandardPosY.RefreshWindow = Nothing
        Me.calStandardPosY.Size = New System.Drawing.Size(174, 20)
        Me.calStandardPosY.StopChangeEvent = True
    End Sub
End Class
