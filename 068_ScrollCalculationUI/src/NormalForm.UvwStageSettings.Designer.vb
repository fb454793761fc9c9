Imports ProcItemForm
Imports RefrenceFunc
Imports System.Data.OleDb

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "初期化"
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'lblRotPolarVal7
        '
        Me.lblRotPolarVal7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotPolarVal7.Location = New System.Drawing.Point(15, 84)
        Me.lblRotPolarVal7.Name = "lblRotPolarVal7"
        Me.lblRotPolarVal7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotPolarVal7.RefreshWindow = Nothing
        Me.lblRotPolarVal7.Size = New System.Drawing.Size(130, 19)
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
        Me.lblStageXL.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblStageXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageXL.Location = New System.Drawing.Point(208, 25)
        Me.lblStageXL.Name = "lblStageXL"
        Me.lblStageXL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageXL.RefreshWindow = Nothing
        Me.lblStageXL.Size = New System.Drawing.Size(314, 19)
        Me.lblStageXL.StopChangeEvent = True
        Me.lblStageXL.TabIndex = 52
        Me.lblStageXL.Text = "XYθステージ"
        Me.lblStageXL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageXL.TextIdent = ""
        Me.lblStageXL.TransparentBackground = True
        Me.lblStageXL.UnitNo = -1
        '
        'lblRotXL
        '
        Me.lblRotXL.DataIdent = ""
        Me.lblRotXL.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblRotXL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotXL.Location = New System.Drawing.Point(208, 84)
        Me.lblRotXL.Name = "lblRotXL"
        Me.lblRotXL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotXL.RefreshWindow = Nothing
        Me.lblRotXL.Size = New System.Drawing.Size(312, 19)
        Me.lblRotXL.StopChangeEvent = True
        Me.lblRotXL.TabIndex = 53
        Me.lblRotXL.Text = "正極性"
        Me.lblRotXL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotXL.TextIdent = ""
        Me.lblRotXL.TransparentBackground = True
        Me.lblRotXL.UnitNo = -1
        '
        'grpDataUVW
        '
        Me.grpDataUVW.Controls.Add(Me.lblSliderTypeUvw)
        Me.grpDataUVW.Controls.Add(Me.lblStageType4)
        Me.grpDataUVW.Controls.Add(Me.lblSliderYesOrNoUvw)
        Me.grpDataUVW.Controls.Add(Me.lblRotPolarVal4)
        Me.grpDataUVW.Controls.Add(Me.lblStageUVW)
        Me.grpDataUVW.Controls.Add(Me.lblRotUVW)
        Me.grpDataUVW.Controls.Add(Me.grpAxisKind1)
        Me.grpDataUVW.Controls.Add(Me.grpAxisSetting1)
        Me.grpDataUVW.Controls.Add(Me.grpCoordSetting1)
        Me.grpDataUVW.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataUVW.FrameWidth = 2
        Me.grpDataUVW.Location = New System.Drawing.Point(13, 136)
        Me.grpDataUVW.Name = "grpDataUVW"
        Me.grpDataUVW.Size = New System.Drawing.Size(541, 444)
        Me.grpDataUVW.TextIdent = "grpRefData"
        Me.grpDataUVW.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataUVW.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataUVW.TitleText = "参照データ表示"
        Me.grpDataUVW.TransparentBackground = False
        Me.grpDataUVW.Visible = False
        '
        'lblSliderTypeUvw
        '
        Me.lblSliderTypeUvw.DataIdent = ""
        Me.lblSliderTypeUvw.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblSliderTypeUvw.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSliderTypeUvw.Location = New System.Drawing.Point(15, 72)
        Me.lblSliderTypeUvw.Name = "lblSliderTypeUvw"
        Me.lblSliderTypeUvw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSliderTypeUvw.RefreshWindow = Nothing
        Me.lblSliderTypeUvw.Size = New System.Drawing.Size(113, 19)
        Me.lblSliderTypeUvw.StopChangeEvent = True
        Me.lblSliderTypeUvw.TabIndex = 63
        Me.lblSliderTypeUvw.Text = "スライダタイプ:"
        Me.lblSliderTypeUvw.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSliderTypeUvw.TextIdent = "lblSliderTypeUvw"
        Me.lblSliderTypeUvw.TransparentBackground = True
        Me.lblSliderTypeUvw.UnitNo = -1
        '
        'lblStageType4
        '
        Me.lblStageType4.DataIdent = ""
        Me.lblStageType4.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblStageType4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageType4.Location = New System.Drawing.Point(15, 25)
        Me.lblStageType4.Name = "lblStageType4"
        Me.lblStageType4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageType4.RefreshWindow = Nothing
        Me.lblStageType4.Size = New System.Drawing.Size(104, 19)
        Me.lblStageType4.StopChangeEvent = True
        Me.lblStageType4.TabIndex = 54
        Me.lblStageType4.Text = "ステージ種類 ："
        Me.lblStageType4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageType4.TextIdent = "lblStageType"
        Me.lblStageType4.TransparentBackground = True
        Me.lblStageType4.UnitNo = -1
        '
        'lblSliderYesOrNoUvw
        '
        Me.lblSliderYesOrNoUvw.DataIdent = ""
        Me.lblSliderYesOrNoUvw.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblSliderYesOrNoUvw.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSliderYesOrNoUvw.Location = New System.Drawing.Point(130, 72)
        Me.lblSliderYesOrNoUvw.Name = "lblSliderYesOrNoUvw"
        Me.lblSliderYesOrNoUvw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSliderYesOrNoUvw.RefreshWindow = Nothing
        Me.lblSliderYesOrNoUvw.Size = New System.Drawing.Size(389, 19)
        Me.lblSliderYesOrNoUvw.StopChangeEvent = True
        Me.lblSliderYesOrNoUvw.TabIndex = 64
        Me.lblSliderYesOrNoUvw.Text = "回転"
        Me.lblSliderYesOrNoUvw.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSliderYesOrNoUvw.TextIdent = ""
        Me.lblSliderYesOrNoUvw.TransparentBackground = True
        Me.lblSliderYesOrNoUvw.UnitNo = -1
        '
        'lblRotPolarVal4
        '
        Me.lblRotPolarVal4.DataIdent = ""
        Me.lblRotPolarVal4.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblRotPolarVal4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotPolarVal4.Location = New System.Drawing.Point(15, 50)
        Me.lblRotPolarVal4.Name = "lblRotPolarVal4"
        Me.lblRotPolarVal4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotPolarVal4.RefreshWindow = Nothing
        Me.lblRotPolarVal4.Size = New System.Drawing.Size(100, 19)
        Me.lblRotPolarVal4.StopChangeEvent = True
        Me.lblRotPolarVal4.TabIndex = 55
        Me.lblRotPolarVal4.Text = "回転極性 ："
        Me.lblRotPolarVal4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotPolarVal4.TextIdent = "lblRotPolarVal"
        Me.lblRotPolarVal4.TransparentBackground = True
        Me.lblRotPolarVal4.UnitNo = -1
        '
        'lblStageUVW
        '
        Me.lblStageUVW.DataIdent = ""
        Me.lblStageUVW.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblStageUVW.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageUVW.Location = New System.Drawing.Point(130, 25)
        Me.lblStageUVW.Name = "lblStageUVW"
        Me.lblStageUVW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageUVW.RefreshWindow = Nothing
        Me.lblStageUVW.Size = New System.Drawing.Size(392, 19)
        Me.lblStageUVW.StopChangeEvent = True
        Me.lblStageUVW.TabIndex = 56
        Me.lblStageUVW.Text = "UVWステージ"
        Me.lblStageUVW.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageUVW.TextIdent = "lblUVWStage"
        Me.lblStageUVW.TransparentBackground = True
        Me.lblStageUVW.UnitNo = -1
        '
        'lblRotUVW
        '
        Me.lblRotUVW.DataIdent = ""
        Me.lblRotUVW.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblRotUVW.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotUVW.Location = New System.Drawing.Point(130, 50)
        Me.lblRotUVW.Name = "lblRotUVW"
        Me.lblRotUVW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotUVW.RefreshWindow = Nothing
        Me.lblRotUVW.Size = New System.Drawing.Size(392, 19)
        Me.lblRotUVW.StopChangeEvent = True
        Me.lblRotUVW.TabIndex = 57
        Me.lblRotUVW.Text = "正極性"
        Me.lblRotUVW.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotUVW.TextIdent = ""
        Me.lblRotUVW.TransparentBackground = True
        Me.lblRotUVW.UnitNo = -1
        '
        'grpAxisKind1
        '
        Me.grpAxisKind1.Controls.Add(Me.lblAxisV1)
        Me.grpAxisKind1.Controls.Add(Me.lblAxisW1)
        Me.grpAxisKind1.Controls.Add(Me.lblAxisU1)
        Me.grpAxisKind1.Controls.Add(Me.lblAxisKindW1)
        Me.grpAxisKind1.Controls.Add(Me.lblAxisKindU1)
        Me.grpAxisKind1.Controls.Add(Me.lblAxisKindV1)
        Me.grpAxisKind1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpAxisKind1.FrameWidth = 2
        Me.grpAxisKind1.Location = New System.Drawing.Point(15, 97)
        Me.grpAxisKind1.Name = "grpAxisKind1"
        Me.grpAxisKind1.Size = New System.Drawing.Size(507, 81)
        Me.grpAxisKind1.TextIdent = "grpAxisKind"
        Me.grpAxisKind1.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpAxisKind1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAxisKind1.TitleText = "軸極性"
        Me.grpAxisKind1.TransparentBackground = False
        '
        'lblAxisV1
        '
        Me.lblAxisV1.DataIdent = ""
        Me.lblAxisV1.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblAxisV1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisV1.Location = New System.Drawing.Point(260, 25)
        Me.lblAxisV1.Name = "lblAxisV1"
        Me.lblAxisV1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisV1.RefreshWindow = Nothing
        Me.lblAxisV1.Size = New System.Drawing.Size(75, 19)
        Me.lblAxisV1.StopChangeEvent = True
        Me.lblAxisV1.TabIndex = 55
        Me.lblAxisV1.Text = "V軸 ："
        Me.lblAxisV1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisV1.TextIdent = "lblAxisV"
        Me.lblAxisV1.TransparentBackground = True
        Me.lblAxisV1.UnitNo = -1
        '
        'lblAxisW1
        '
        Me.lblAxisW1.DataIdent = ""
        Me.lblAxisW1.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblAxisW1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisW1.Location = New System.Drawing.Point(15, 50)
        Me.lblAxisW1.Name = "lblAxisW1"
        Me.lblAxisW1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisW1.RefreshWindow = Nothing
        Me.lblAxisW1.Size = New System.Drawing.Size(75, 19)
        Me.lblAxisW1.StopChangeEvent = True
        Me.lblAxisW1.TabIndex = 52
        Me.lblAxisW1.Text = "W軸 ："
        Me.lblAxisW1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisW1.TextIdent = "lblAxisW"
        Me.lblAxisW1.TransparentBackground = True
        Me.lblAxisW1.UnitNo = -1
        '
        'lblAxisU1
        '
        Me.lblAxisU1.DataIdent = ""
        Me.lblAxisU1.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblAxisU1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisU1.Location = New System.Drawing.Point(15, 25)
        Me.lblAxisU1.Name = "lblAxisU1"
        Me.lblAxisU1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisU1.RefreshWindow = Nothing
        Me.lblAxisU1.Size = New System.Drawing.Size(75, 19)
        Me.lblAxisU1.StopChangeEvent = True
        Me.lblAxisU1.TabIndex = 53
        Me.lblAxisU1.Text = "U軸 ："
        Me.lblAxisU1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisU1.TextIdent = "lblAxisU"
        Me.lblAxisU1.TransparentBackground = True
        Me.lblAxisU1.UnitNo = -1
        '
        'lblAxisKindW1
        '
        Me.lblAxisKindW1.DataIdent = ""
        Me.lblAxisKindW1.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblAxisKindW1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisKindW1.Location = New System.Drawing.Point(110, 50)
        Me.lblAxisKindW1.Name = "lblAxisKindW1"
        Me.lblAxisKindW1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisKindW1.RefreshWindow = Nothing
        Me.lblAxisKindW1.Size = New System.Drawing.Size(125, 19)
        Me.lblAxisKindW1.StopChangeEvent = True
        Me.lblAxisKindW1.TabIndex = 50
        Me.lblAxisKindW1.Text = "X軸正極性"
        Me.lblAxisKindW1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblAxisKindW1.TextIdent = ""
        Me.lblAxisKindW1.TransparentBackground = True
        Me.lblAxisKindW1.UnitNo = -1
        '
        'lblAxisKindU1
        '
        Me.lblAxisKindU1.DataIdent = ""
        Me.lblAxisKindU1.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblAxisKindU1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisKindU1.Location = New System.Drawing.Point(110, 25)
        Me.lblAxisKindU1.Name = "lblAxisKindU1"
        Me.lblAxisKindU1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisKindU1.RefreshWindow = Nothing
        Me.lblAxisKindU1.Size = New System.Drawing.Size(125, 19)
        Me.lblAxisKindU1.StopChangeEvent = True
        Me.lblAxisKindU1.TabIndex = 44
        Me.lblAxisKindU1.Text = "X軸正極性"
        Me.lblAxisKindU1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblAxisKindU1.TextIdent = ""
        Me.lblAxisKindU1.TransparentBackground = True
        Me.lblAxisKindU1.UnitNo = -1
        '
        'lblAxisKindV1
        '
        Me.lblAxisKindV1.DataIdent = ""
        Me.lblAxisKindV1.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblAxisKindV1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisKindV1.Location = New System.Drawing.Point(351, 25)
        Me.lblAxisKindV1.Name = "lblAxisKindV1"
        Me.lblAxisKindV1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisKindV1.RefreshWindow = Nothing
        Me.lblAxisKindV1.Size = New System.Drawing.Size(125, 19)
        Me.lblAxisKindV1.StopChangeEvent = True
        Me.lblAxisKindV1.TabIndex = 47
        Me.lblAxisKindV1.Text = "X軸正極性"
        Me.lblAxisKindV1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblAxisKindV1.TextIdent = ""
        Me.lblAxisKindV1.TransparentBackground = True
        Me.lblAxisKindV1.UnitNo = -1
        '
        'grpAxisSetting1
        '
        Me.grpAxisSetting1.Controls.Add(Me.lblTH3_1)
        Me.grpAxisSetting1.Controls.Add(Me.lblTH2_1)
        Me.grpAxisSetting1.Controls.Add(Me.lblR3_1)
        Me.grpAxisSetting1.Controls.Add(Me.lblR2_1)
        Me.grpAxisSetting1.Controls.Add(Me.lblTH1_1)
        Me.grpAxisSetting1.Controls.Add(Me.lblR1_1)
        Me.grpAxisSetting1.Controls.Add(Me.lblTH1Value1)
        Me.grpAxisSetting1.Controls.Add(Me.lblTH2Value1)
        Me.grpAxisSetting1.Controls.Add(Me.lblTH3Value1)
        Me.grpAxisSetting1.Controls.Add(Me.lblR1Value1)
        Me.grpAxisSetting1.Controls.Add(Me.lblR2Value1)
        Me.grpAxisSetting1.Controls.Add(Me.lblR3Value1)
        Me.grpAxisSetting1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpAxisSetting1.FrameWidth = 2
        Me.grpAxisSetting1.Location = New System.Drawing.Point(15, 185)
        Me.grpAxisSetting1.Name = "grpAxisSetting1"
        Me.grpAxisSetting1.Size = New System.Drawing.Size(507, 102)
        Me.grpAxisSetting1.TextIdent = "grpAxisSetting"
        Me.grpAxisSetting1.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpAxisSetting1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAxisSetting1.TitleText = "軸設定"
        Me.grpAxisSetting1.TransparentBackground = False
        '
        'lblTH3_1
        '
        Me.lblTH3_1.DataIdent = ""
        Me.lblTH3_1.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblTH3_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTH3_1.Location = New System.Drawing.Point(260, 75)
        Me.lblTH3_1.Name = "lblTH3_1"
        Me.lblTH3_1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTH3_1.RefreshWindow = Nothing
        Me.lblTH3_1.Size = New System.Drawing.Size(85, 19)
        Me.lblTH3_1.StopChangeEvent = True
        Me.lblTH3_1.TabIndex = 91
        Me.lblTH3_1.Text = "Θ3 ："
        Me.lblTH3_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTH3_1.TextIdent = "lblTH3"
        Me.lblTH3_1.TransparentBackground = True
        Me.lblTH3_1.UnitNo = -1
        '
        'lblTH2_1
        '
        Me.lblTH2_1.DataIdent = ""
        Me.lblTH2_1.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblTH2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTH2_1.Location = New System.Drawing.Point(260, 50)
        Me.lblTH2_1.Name = "lblTH2_1"
        Me.lblTH2_1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTH2_1.RefreshWindow = Nothing
        Me.lblTH2_1.Size = New System.Drawing.Size(85, 19)
        Me.lblTH2_1.StopChangeEvent = True
        Me.lblTH2_1.TabIndex = 84
        Me.lblTH2_1.Text = "Θ2 ："
        Me.lblTH2_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTH2_1.TextIdent = "lblTH2"
        Me.lblTH2_1.TransparentBackground = True
        Me.lblTH2_1.UnitNo = -1
        '
        'lblR3_1
        '
        Me.lblR3_1.DataIdent = ""
        Me.lblR3_1.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblR3_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblR3_1.Location = New System.Drawing.Point(15, 75)
        Me.lblR3_1.Name = "lblR3_1"
        Me.lblR3_1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblR3_1.RefreshWindow = Nothing
        Me.lblR3_1.Size = New System.Drawing.Size(85, 19)
        Me.lblR3_1.StopChangeEvent = True
        Me.lblR3_1.TabIndex = 89
        Me.lblR3_1.Text = "R3 ："
        Me.lblR3_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblR3_1.TextIdent = "lblR3"
        Me.lblR3_1.TransparentBackground = True
        Me.lblR3_1.UnitNo = -1
        '
        'lblR2_1
        '
        Me.lblR2_1.DataIdent = ""
        Me.lblR2_1.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblR2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblR2_1.Location = New System.Drawing.Point(15, 50)
        Me.lblR2_1.Name = "lblR2_1"
        Me.lblR2_1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblR2_1.RefreshWindow = Nothing
        Me.lblR2_1.Size = New System.Drawing.Size(85, 19)
        Me.lblR2_1.StopChangeEvent = True
        Me.lblR2_1.TabIndex = 88
        Me.lblR2_1.Text = "R2 ："
        Me.lblR2_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblR2_1.TextIdent = "lblR2"
        Me.lblR2_1.TransparentBackground = True
        Me.lblR2_1.UnitNo = -1
        '
        'lblTH1_1
        '
        Me.lblTH1_1.DataIdent = ""
        Me.lblTH1_1.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblTH1_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTH1_1.Location = New System.Drawing.Point(260, 25)
        Me.lblTH1_1.Name = "lblTH1_1"
        Me.lblTH1_1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTH1_1.RefreshWindow = Nothing
        Me.lblTH1_1.Size = New System.Drawing.Size(85, 19)
        Me.lblTH1_1.StopChangeEvent = True
        Me.lblTH1_1.TabIndex = 87
        Me.lblTH1_1.Text = "Θ1 ："
        Me.lblTH1_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTH1_1.TextIdent = "lblTH1"
        Me.lblTH1_1.TransparentBackground = True
        Me.lblTH1_1.UnitNo = -1
        '
        'lblR1_1
        '
        Me.lblR1_1.DataIdent = ""
        Me.lblR1_1.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblR1_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblR1_1.Location = New System.Drawing.Point(15, 25)
        Me.lblR1_1.Name = "lblR1_1"
        Me.lblR1_1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblR1_1.RefreshWindow = Nothing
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
        Me.lblTH1Value1.DataType = CType(0, FZ_CustomControl.DATATYPE)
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
        Me.lblTH2Value1.DataType = CType(0, FZ_CustomControl.DATATYPE)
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
        Me.lblTH3Value1.DataType = CType(0, FZ_CustomControl.DATATYPE)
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
        Me.lblR1Value1.DataType = CType(0, FZ_CustomControl.DATATYPE)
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
        Me.lblR2Value1.DataType = CType(0, FZ_CustomControl.DATATYPE)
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
        Me.lblR3Value1.DataType = CType(0, FZ_CustomControl.DATATYPE)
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
        Me.lblUYValue1.DataType = CType(0, FZ_CustomControl.DATATYPE)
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
        Me.lblVYValue1.DataType = CType(0, FZ_CustomControl.DATATYPE)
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
        Me.lblWYValue1.DataType = CType(0, FZ_CustomControl.DATATYPE)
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
        Me.lblCenterYValue1.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblCenterYValue1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCenterYValue1.Location = New System.Drawing.Point(392, 100)
        Me.lblCenterYValue1.Name = "lblCenterYValue1"
        Me.lblCenterYValue1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterYValue1.RefreshWindow = Nothing
        Me.lblCenterYValue1.Size = New System.Drawing.Size(84, 19)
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
        Me.lblRotCenterY1.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblRotCenterY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotCenterY1.Location = New System.Drawing.Point(260, 100)
        Me.lblRotCenterY1.Name = "lblRotCenterY1"
        Me.lblRotCenterY1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotCenterY1.RefreshWindow = Nothing
        Me.lblRotCenterY1.Size = New System.Drawing.Size(130, 19)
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
        Me.lblWY1.DataType = CType(0, FZ_CustomControl.DATATYPE)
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
        Me.lblRotCenterX1.DataType = CType(0, FZ_CustomControl.DATATYPE)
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
        Me.lblVY1.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblVY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblVY1.Location = New System.Drawing.Point(260, 50)
        Me.lblVY1.Name = "lblVY1"
        Me.lblVY1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblVY1.RefreshWindow = Nothing
        Me.lblVY1.Size = New System.Drawing.Size(90, 19)
    End Sub

#End Region '"初期化"

End Class
