Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'メモ : 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'lblAxisR2
        '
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
        Me.lblAxisV2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblAxisW2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblAxisU2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblAxisKindW2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblAxisKindR2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblAxisKindU2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblAxisKindV2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblTH4_2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblTH3_2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblR4_2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblTH2_2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblR3_2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblR2_2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblTH1_2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblR1_2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblTH1Value2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblTH2Value2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblTH3Value2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblTH4Value2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblR1Value2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblR2Value2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblR2Value2.TransparentBackground = True
        Me.lblR2Value2.UnitNo = -1
        '
        'lblR3Value2
        '
        Me.lblR3Value2.DataIdent = ""
        Me.lblR3Value2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblR4Value2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblUYValue2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblVYValue2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblWYValue2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblCenterYValue2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
        Me.lblCenterYValue2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCenterYValue2.Location = New System.Drawing.Point(398, 125)
        Me.lblCenterYValue2.Name = "lblCenterYValue2"
        Me.lblCenterYValue2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterYValue2.RefreshWindow = Nothing
        Me.lblCenterYValue2.Size = New System.Drawing.Size(78, 19)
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
        Me.lblRYValue2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblRotCenterY2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
        Me.lblRotCenterY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotCenterY2.Location = New System.Drawing.Point(260, 125)
        Me.lblRotCenterY2.Name = "lblRotCenterY2"
        Me.lblRotCenterY2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotCenterY2.RefreshWindow = Nothing
        Me.lblRotCenterY2.Size = New System.Drawing.Size(132, 19)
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
        Me.lblRY2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblWY2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblRotCenterX2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblRX2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblVY2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblWX2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblVX2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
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
        Me.lblUY2.DataType = FZ_CustomControl.DATATYPE.DATATYPE_NONE
        Me.lblUY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)

    End Sub
End Class
