Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '*************************************************************************************************
    '   InitializeComponentPart5
    '   機能： コントロールの初期設定を行う(pat5)
    '   注意： IDE上で変更しないこと。
    '*************************************************************************************************
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()

        '
        'lblVY1
        '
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
        Me.lblWX1.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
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
        Me.lblVX1.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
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
        Me.lblUY1.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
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
        Me.lblUX1.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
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
        Me.lblUXValue1.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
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
        Me.lblVXValue1.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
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
        Me.lblWXValue1.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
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
        Me.lblCenterXValue1.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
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
        Me.lblSliderTypeUvwr.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.lblSliderTypeUvwr.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSliderTypeUvwr.Location = New System.Drawing.Point(15, 75)
        Me.lblSliderTypeUvwr.Name = "lblSliderTypeUvwr"
        Me.lblSliderTypeUvwr.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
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
        Me.lblSliderYesOrNoUvwr.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.lblSliderYesOrNoUvwr.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSliderYesOrNoUvwr.Location = New System.Drawing.Point(130, 75)
        Me.lblSliderYesOrNoUvwr.Name = "lblSliderYesOrNoUvwr"
        Me.lblSliderYesOrNoUvwr.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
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
        Me.lblStageType5.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.lblStageType5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageType5.Location = New System.Drawing.Point(15, 25)
        Me.lblStageType5.Name = "lblStageType5"
        Me.lblStageType5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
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
        Me.lblRotPolarVal5.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.lblRotPolarVal5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotPolarVal5.Location = New System.Drawing.Point(15, 50)
        Me.lblRotPolarVal5.Name = "lblRotPolarVal5"
        Me.lblRotPolarVal5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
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
        Me.lblStageUVWR.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.lblStageUVWR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageUVWR.Location = New System.Drawing.Point(130, 25)
        Me.lblStageUVWR.Name = "lblStageUVWR"
        Me.lblStageUVWR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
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
        Me.lblRotUVWR.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.lblRotUVWR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotUVWR.Location = New System.Drawing.Point(130, 50)
        Me.lblRotUVWR.Name = "lblRotUVWR"
        Me.lblRotUVWR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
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
        Me.lblAxisR2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.lblAxisR2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisR2.Location = New System.Drawing.Point(260, 50)
        Me.lblAxisR2.Name = "lblAxisR2"
        Me.lblAxisR2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisR2.RefreshWindow = Nothing
        Me.lblAxisR2.Size = New System.Drawing.Size(75, 19)
        Me.lblAxisR2.StopChangeEvent = True
        Me.lblAxisR2.TabIndex = 54
        Me.lblAxisR2.Text = "R軸 ："
        Me.lblAxisR2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisR2.TextIdent = "lblAxisR"
        Me.lblAxisR2.TransparentBackground = True
        Me.lblAxisR2.UnitNo = -1

        '
        'lblAxisV2
        '
        Me.lblAxisV2.DataIdent = ""
        Me.lblAxisV2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.lblAxisV2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisV2.Location = New System.Drawing.Point(260, 25)
        Me.lblAxisV2.Name = "lblAxisV2"
        Me.lblAxisV2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisV2.RefreshWindow = Nothing
        Me.lblAxisV2.Size = New System.Drawing.Size(75, 19)
        Me.lblAxisV2.StopChangeEvent = True
        Me.lblAxisV2.TabIndex = 55
        Me.lblAxisV2.Text = "V軸 ："
        Me.lblAxisV2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisV2.TextIdent = "lblAxisV"
        Me.lblAxisV2.TransparentBackground = True
        Me.lblAxisV2.UnitNo = -1

        '
        'lblAxisW2
        '
        Me.lblAxisW2.DataIdent = ""
        Me.lblAxisW2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.lblAxisW2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisW2.Location = New System.Drawing.Point(15, 50)
        Me.lblAxisW2.Name = "lblAxisW2"
        Me.lblAxisW2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisW2.RefreshWindow = Nothing
        Me.lblAxisW2.Size = New System.Drawing.Size(75, 19)
        Me.lblAxisW2.StopChangeEvent = True
        Me.lblAxisW2.TabIndex = 52
        Me.lblAxisW2.Text = "W軸 ："
        Me.lblAxisW2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisW2.TextIdent = "lblAxisW"
        Me.lblAxisW2.TransparentBackground = True
        Me.lblAxisW2.UnitNo = -1

        '
        'lblAxisU2
        '
        Me.lblAxisU2.DataIdent = ""
        Me.lblAxisU2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.lblAxisU2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisU2.Location = New System.Drawing.Point(15, 25)
        Me.lblAxisU2.Name = "lblAxisU2"
        Me.lblAxisU2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisU2.RefreshWindow = Nothing
        Me.lblAxisU2.Size = New System.Drawing.Size(75, 19)
        Me.lblAxisU2.StopChangeEvent = True
        Me.lblAxisU2.TabIndex = 53
        Me.lblAxisU2.Text = "U軸 ："
        Me.lblAxisU2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisU2.TextIdent = "lblAxisU"
        Me.lblAxisU2.TransparentBackground = True
        Me.lblAxisU2.UnitNo = -1

        '
        'lblAxisKindW2
        '
        Me.lblAxisKindW2.DataIdent = ""
        Me.lblAxisKindW2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.lblAxisKindW2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisKindW2.Location = New System.Drawing.Point(110, 50)
        Me.lblAxisKindW2.Name = "lblAxisKindW2"
        Me.lblAxisKindW2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisKindW2.RefreshWindow = Nothing
        Me.lblAxisKindW2.Size = New System.Drawing.Size(125, 19)
        Me.lblAxisKindW2.StopChangeEvent = True
        Me.lblAxisKindW2.TabIndex = 50
        Me.lblAxisKindW2.Text = "X軸正極性"
        Me.lblAxisKindW2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblAxisKindW2.TextIdent = ""
        Me.lblAxisKindW2.TransparentBackground = True
        Me.lblAxisKindW2.UnitNo = -1

        '
        'lblAxisKindR2
        '
        Me.lblAxisKindR2.DataIdent = ""
        Me.lblAxisKindR2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.lblAxisKindR2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisKindR2.Location = New System.Drawing.Point(351, 50)
        Me.lblAxisKindR2.Name = "lblAxisKindR2"
        Me.lblAxisKindR2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisKindR2.RefreshWindow = Nothing
        Me.lblAxisKindR2.Size = New System.Drawing.Size(125, 19)
        Me.lblAxisKindR2.StopChangeEvent = True
        Me.lblAxisKindR2.TabIndex = 51
        Me.lblAxisKindR2.Text = "X軸正極性"
        Me.lblAxisKindR2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblAxisKindR2.TextIdent = ""
        Me.lblAxisKindR2.TransparentBackground = True
        Me.lblAxisKindR2.UnitNo = -1

        '
        'lblAxisKindU2
        '
        Me.lblAxisKindU2.DataIdent = ""
        Me.lblAxisKindU2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.lblAxisKindU2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisKindU2.Location = New System.Drawing.Point(110, 25)
        Me.lblAxisKindU2.Name = "lblAxisKindU2"
        Me.lblAxisKindU2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisKindU2.RefreshWindow = Nothing
        Me.lblAxisKindU2.Size = New System.Drawing.Size(125, 19)
        Me.lblAxisKindU2.StopChangeEvent = True
        Me.lblAxisKindU2.TabIndex = 44
        Me.lblAxisKindU2.Text = "X軸正極性"
        Me.lblAxisKindU2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblAxisKindU2.TextIdent = ""
        Me.lblAxisKindU2.TransparentBackground = True
        Me.lblAxisKindU2.UnitNo = -1

        '
        'lblAxisKindV2
        '
        Me.lblAxisKindV2.DataIdent = ""
        Me.lblAxisKindV2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.lblAxisKindV2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisKindV2.Location = New System.Drawing.Point(351, 25)
        Me.lblAxisKindV2.Name = "lblAxisKindV2"
        Me.lblAxisKindV2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisKindV2.RefreshWindow = Nothing
        Me.lblAxisKindV2.Size = New System.Drawing.Size(125, 19)
        Me.lblAxisKindV2.StopChangeEvent = True
        Me.lblAxisKindV2.TabIndex = 47
        Me.lblAxisKindV2.Text = "X軸正極性"
        Me.lblAxisKindV2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblAxisKindV2.TextIdent = ""
        Me.lblAxisKindV2.TransparentBackground = True
        Me.lblAxisKindV2.UnitNo = -1

        '
        'grpAxisSetting2
        '
        Me.grpAxisSetting2.Controls.Add(Me.lblTH4_2)
        Me.grpAxisSetting2.Controls.Add(Me.lblTH3_2)
        Me.grpAxisSetting2.Controls.Add(Me.lblR4_2)
        Me.grpAxisSetting2.Controls.Add(Me.lblTH2_2)
        Me.grpAxisSetting2.Controls.Add(Me.lblR3_2)
        Me.grpAxisSetting2.Controls.Add(Me.lblR2_2)
        Me.grpAxisSetting2.Controls.Add(Me.lblTH1_2)
        Me.grpAxisSetting2.Controls.Add(Me.lblR1_2)
        Me.grpAxisSetting2.Controls.Add(Me.lblTH1Value2)
        Me.grpAxisSetting2.Controls.Add(Me.lblTH2Value2)
        Me.grpAxisSetting2.Controls.Add(Me.lblTH3Value2)
        Me.grpAxisSetting2.Controls.Add(Me.lblTH4Value2)
        Me.grpAxisSetting2.Controls.Add(Me.lblR1Value2)
        Me.grpAxisSetting2.Controls.Add(Me.lblR2Value2)
        Me.grpAxisSetting2.Controls.Add(Me.lblR3Value2)
        Me.grpAxisSetting2.Controls.Add(Me.lblR4Value2)
        Me.grpAxisSetting2.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpAxisSetting2.FrameWidth = 2
        Me.grpAxisSetting2.Location = New System.Drawing.Point(15, 191)
        Me.grpAxisSetting2.Name = "grpAxisSetting2"
        Me.grpAxisSetting2.Size = New System.Drawing.Size(507, 127)
        Me.grpAxisSetting2.TextIdent = "grpAxisSetting"
        Me.grpAxisSetting2.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpAxisSetting2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAxisSetting2.TitleText = "軸設定"
        Me.grpAxisSetting2.TransparentBackground = False

        '
        'lblTH4_2
        '
        Me.lblTH4_2.DataIdent = ""
        Me.lblTH4_2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.lblTH4_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTH4_2.Location = New System.Drawing.Point(260, 100)
        Me.lblTH4_2.Name = "lblTH4_2"
        Me.lblTH4_2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTH4_2.RefreshWindow = Nothing
        Me.lblTH4_2.Size = New System.Drawing.Size(85, 19)
        Me.lblTH4_2.StopChangeEvent = True
        Me.lblTH4_2.TabIndex = 90
        Me.lblTH4_2.Text = "Θ4 ："
        Me.lblTH4_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTH4_2.TextIdent = "lblTH4"
        Me.lblTH4_2.TransparentBackground = True
        Me.lblTH4_2.UnitNo = -1

        '
        'lblTH3_2
        '
        Me.lblTH3_2.DataIdent = ""
        Me.lblTH3_2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.lblTH3_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTH3_2.Location = New System.Drawing.Point(260, 75)
        Me.lblTH3_2.Name = "lblTH3_2"
        Me.lblTH3_2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTH3_2.RefreshWindow = Nothing
        Me.lblTH3_2.Size = New System.Drawing.Size(85, 19)
        Me.lblTH3_2.StopChangeEvent = True
        Me.lblTH3_2.TabIndex = 91
        Me.lblTH3_2.Text = "Θ3 ："
        Me.lblTH3_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTH3_2.TextIdent = "lblTH3"
        Me.lblTH3_2.TransparentBackground = True
        Me.lblTH3_2.UnitNo = -1

        '
        'lblR4_2
        '
        Me.lblR4_2.DataIdent = ""
        Me.lblR4_2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.lblR4_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblR4_2.Location = New System.Drawing.Point(15, 100)
        Me.lblR4_2.Name = "lblR4_2"
        Me.lblR4_2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblR4_2.RefreshWindow = Nothing
        Me.lblR4_2.Size = New System.Drawing.Size(85, 19)
        Me.lblR4_2.StopChangeEvent = True
        Me.lblR4_2.TabIndex = 85
        Me.lblR4_2.Text = "R4 ："
        Me.lblR4_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblR4_2.TextIdent = "lblR4"
        Me.lblR4_2.TransparentBackground = True
        Me.lblR4_2.UnitNo = -1

        '
        'lblTH2_2
        '
        Me.lblTH2_2.DataIdent = ""
        Me.lblTH2_2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.lblTH2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTH2_2.Location = New System.Drawing.Point(260, 50)
        Me.lblTH2_2.Name = "lblTH2_2"
        Me.lblTH2_2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTH2_2.RefreshWindow = Nothing
        Me.lblTH2_2.Size = New System.Drawing.Size(85, 19)
        Me.lblTH2_2.StopChangeEvent = True
        Me.lblTH2_2.TabIndex = 84
        Me.lblTH2_2.Text = "Θ2 ："
        Me.lblTH2_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTH2_2.TextIdent = "lblTH2"
        Me.lblTH2_2.TransparentBackground = True
        Me.lblTH2_2.UnitNo = -1

        '
        'lblR3_2
        '
        Me.lblR3_2.DataIdent = ""
        Me.lblR3_2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.lblR3_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblR3_2.Location = New System.Drawing.Point(15, 75)
        Me.lblR3_2.Name = "lblR3_2"
        Me.lblR3_2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblR3_2.RefreshWindow = Nothing
        Me.lblR3_2.Size = New System.Drawing.Size(85, 19)
        Me.lblR3_2.StopChangeEvent = True
        Me.lblR3_2.TabIndex = 89
        Me.lblR3_2.Text = "R3 ："
        Me.lblR3_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblR3_2.TextIdent = "lblR3"
        Me.lblR3_2.TransparentBackground = True
        Me.lblR3_2.UnitNo = -1

        '
        'lblR2_2
        '
        Me.lblR2_2.DataIdent = ""
        Me.lblR2_2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.lblR2_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblR2_2.Location = New System.Drawing.Point(15, 50)
        Me.lblR2_2.Name = "lblR2_2"
        Me.lblR2_2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblR2_2.RefreshWindow = Nothing
        Me.lblR2_2.Size = New System.Drawing.Size(85, 19)
        Me.lblR2_2.StopChangeEvent = True
        Me.lblR2_2.TabIndex = 88
        Me.lblR2_2.Text = "R2 ："
        Me.lblR2_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblR2_2.TextIdent = "lblR2"
        Me.lblR2_2.TransparentBackground = True
        Me.lblR2_2.UnitNo = -1

        '
        'lblTH1_2
        '
        Me.lblTH1_2.DataIdent = ""
        Me.lblTH1_2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.lblTH1_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTH1_2.Location = New System.Drawing.Point(260, 25)
        Me.lblTH1_2.Name = "lblTH1_2"
        Me.lblTH1_2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTH1_2.RefreshWindow = Nothing
        Me.lblTH1_2.Size = New System.Drawing.Size(85, 19)
        Me.lblTH1_2.StopChangeEvent = True
        Me.lblTH1_2.TabIndex = 87
        Me.lblTH1_2.Text = "Θ1 ："
        Me.lblTH1_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTH1_2.TextIdent = "lblTH1"
        Me.lblTH1_2.TransparentBackground = True
        Me.lblTH1_2.UnitNo = -1

        '
        'lblR1_2
        '
        Me.lblR1_2.DataIdent = ""
        Me.lblR1_2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.lblR1_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblR1_2.Location = New System.Drawing.Point(15, 25)
        Me.lblR1_2.Name = "lblR1_2"
        Me.lblR1_2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblR1_2.RefreshWindow = Nothing
        Me.lblR1_2.Size = New System.Drawing.Size(85, 19)
        Me.lblR1_2.StopChangeEvent = True
        Me.lblR1_2.TabIndex = 86
        Me.lblR1_2.Text = "R1 ："
        Me.lblR1_2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblR1_2.TextIdent = "lblR1"
        Me.lblR1_2.TransparentBackground = True
        Me.lblR1_2.UnitNo = -1

        '
        'lblTH1Value2
        '
        Me.lblTH1Value2.DataIdent = ""
        Me.lblTH1Value2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.lblTH1Value2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTH1Value2.Location = New System.Drawing.Point(351, 25)
        Me.lblTH1Value2.Name = "lblTH1Value2"
        Me.lblTH1Value2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTH1Value2.RefreshWindow = Nothing
        Me.lblTH1Value2.Size = New System.Drawing.Size(125, 19)
        Me.lblTH1Value2.StopChangeEvent = True
        Me.lblTH1Value2.TabIndex = 80
        Me.lblTH1Value2.Text = "0.000000"
        Me.lblTH1Value2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblTH1Value2.TextIdent = ""
        Me.lblTH1Value2.TransparentBackground = True
        Me.lblTH1Value2.UnitNo = -1

        '
        'lblTH2Value2
        '
        Me.lblTH2Value2.DataIdent = ""
        Me.lblTH2Value2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.lblTH2Value2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTH2Value2.Location = New System.Drawing.Point(351, 50)
        Me.lblTH2Value2.Name = "lblTH2Value2"
        Me.lblTH2Value2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTH2Value2.RefreshWindow = Nothing
        Me.lblTH2Value2.Size = New System.Drawing.Size(125, 19)
        Me.lblTH2Value2.StopChangeEvent = True
        Me.lblTH2Value2.TabIndex = 81
        Me.lblTH2Value2.Text = "0.000000"
        Me.lblTH2Value2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblTH2Value2.TextIdent = ""
        Me.lblTH2Value2.TransparentBackground = True
        Me.lblTH2Value2.UnitNo = -1

        '
        'lblTH3Value2
        '
        Me.lblTH3Value2.DataIdent = ""
        Me.lblTH3Value2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.lblTH3Value2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTH3Value2.Location = New System.Drawing.Point(351, 75)
        Me.lblTH3Value2.Name = "lblTH3Value2"
        Me.lblTH3Value2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTH3Value2.RefreshWindow = Nothing
        Me.lblTH3Value2.Size = New System.Drawing.Size(125, 19)
        Me.lblTH3Value2.StopChangeEvent = True
        Me.lblTH3Value2.TabIndex = 82
        Me.lblTH3Value2.Text = "0.000000"
        Me.lblTH3Value2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblTH3Value2.TextIdent = ""
        Me.lblTH3Value2.TransparentBackground = True
        Me.lblTH3Value2.UnitNo = -1

        '
        'lblTH4Value2
        '
        Me.lblTH4Value2.DataIdent = ""
        Me.lblTH4Value2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.lblTH4Value2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTH4Value2.Location = New System.Drawing.Point(351, 100)
        Me.lblTH4Value2.Name = "lblTH4Value2"
        Me.lblTH4Value2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTH4Value2.RefreshWindow = Nothing
        Me.lblTH4Value2.Size = New System.Drawing.Size(125, 19)
        Me.lblTH4Value2.StopChangeEvent = True
        Me.lblTH4Value2.TabIndex = 83
        Me.lblTH4Value2.Text = "0.000000"
        Me.lblTH4Value2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblTH4Value2.TextIdent = ""
        Me.lblTH4Value2.TransparentBackground = True
        Me.lblTH4Value2.UnitNo = -1

        '
        'lblR1Value2
        '
        Me.lblR1Value2.DataIdent = ""
        Me.lblR1Value2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.lblR1Value2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblR1Value2.Location = New System.Drawing.Point(110, 25)
        Me.lblR1Value2.Name = "lblR1Value2"
        Me.lblR1Value2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblR1Value2.RefreshWindow = Nothing
        Me.lblR1Value2.Size = New System.Drawing.Size(125, 19)
        Me.lblR1Value2.StopChangeEvent = True
        Me.lblR1Value2.TabIndex = 44
        Me.lblR1Value2.Text = "0.000000"
        Me.lblR1Value2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblR1Value2.TextIdent = ""
        Me.lblR1Value2.TransparentBackground = True
        Me.lblR1Value2.UnitNo = -1

        '
        'lblR2Value2
        '
        Me.lblR2Value2.DataIdent = ""
        Me.lblR2Value2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_INTEGER
        Me.lblR2Value2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblR2Value2.Location = New System.Drawing.Point(110, 50)
        Me.lblR2Value2.Name = "lblR2Value2"
        Me.lblR2Value2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblR2Value2.RefreshWindow = Nothing
        Me.lblR2Value2.Size = New System.Drawing.Size(125, 19)
        Me.lblR2Value2.StopChangeEvent = True
        Me.lblR2Value2.TabIndex = 45
        Me.lblR2Value2.Text = "0.000000"
        Me.lblR2Value2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblR2Value2.TextIdent = ""

    End Sub


End Class
