Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()

        '
        'LabelEx6
        '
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
        Me.calCurrentAxisW1.DataType = FZ_CustomControl.DATATYPE.DT_FLOAT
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
        Me.calCurrentAxisV1.DataType = FZ_CustomControl.DATATYPE.DT_FLOAT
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
        Me.calCurrentAxisU1.DataType = FZ_CustomControl.DATATYPE.DT_FLOAT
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
        'tabJudge
        '
        Me.tabJudge.Controls.Add(Me.chkRefSetting)
        Me.tabJudge.Controls.Add(Me.grpJudgeXY)
        Me.tabJudge.Controls.Add(Me.grpJudgeXYT)
        Me.tabJudge.Controls.Add(Me.grpJudgeUVW)
        Me.tabJudge.Controls.Add(Me.grpJudgeUVWR)
        Me.tabJudge.Controls.Add(Me.btnMeasure)
        Me.tabJudge.Controls.Add(Me.LabelEx60)
        Me.tabJudge.Controls.Add(Me.grpJudgeXYL)
        Me.tabJudge.Location = New System.Drawing.Point(4, 23)
        Me.tabJudge.Name = "tabJudge"
        Me.tabJudge.Size = New System.Drawing.Size(1016, 701)
        Me.tabJudge.Text = "判定条件"
        '
        'chkRefSetting
        '
        Me.chkRefSetting.DataIdent = "referenceSetting"
        Me.chkRefSetting.DataType = FZ_CustomControl.DATATYPE.DT_FLOAT
        Me.chkRefSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkRefSetting.Location = New System.Drawing.Point(132, 312)
        Me.chkRefSetting.Name = "chkRefSetting"
        Me.chkRefSetting.RefreshWindow = Nothing
        Me.chkRefSetting.Size = New System.Drawing.Size(222, 20)
        Me.chkRefSetting.TabIndex = 34
        Me.chkRefSetting.Text = "外部機器の可動範囲を参照する"
        Me.chkRefSetting.TextIdent = "chkRefSetting"
        Me.chkRefSetting.UnitNo = -1
        Me.chkRefSetting.ValueOff = 0
        Me.chkRefSetting.ValueOn = 1
        Me.chkRefSetting.Visible = False
        '
        'grpJudgeXY
        '
        Me.grpJudgeXY.Controls.Add(Me.numUpperDiviationXY)
        Me.grpJudgeXY.Controls.Add(Me.lblDiviationMaxXY)
        Me.grpJudgeXY.Controls.Add(Me.lblUpperDiviationXY)
        Me.grpJudgeXY.Controls.Add(Me.lmtXYMoveY)
        Me.grpJudgeXY.Controls.Add(Me.lmtXYMoveX)
        Me.grpJudgeXY.Controls.Add(Me.lblMovingY2)
        Me.grpJudgeXY.Controls.Add(Me.lblMovingX2)
        Me.grpJudgeXY.Controls.Add(Me.LabelEx50)
        Me.grpJudgeXY.Controls.Add(Me.LabelEx51)
        Me.grpJudgeXY.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeXY.FrameWidth = 2
        Me.grpJudgeXY.Location = New System.Drawing.Point(13, 46)
        Me.grpJudgeXY.Name = "grpJudgeXY"
        Me.grpJudgeXY.Size = New System.Drawing.Size(341, HEIGHT_XYM)
        Me.grpJudgeXY.TextIdent = "grpJudgeCondition"
        Me.grpJudgeXY.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpJudgeXY.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpJudgeXY.TitleText = "判定条件"
        Me.grpJudgeXY.TransparentBackground = False
        Me.grpJudgeXY.Visible = False
        '
        'numUpperDiviationXY
        '
        Me.numUpperDiviationXY.BackColor = System.Drawing.SystemColors.Window
        Me.numUpperDiviationXY.DataIdent = "upperError"
        Me.numUpperDiviationXY.DataType = FZ_CustomControl.DATATYPE.DT_FLOAT
        Me.numUpperDiviationXY.DecimalDigits = 4
        Me.numUpperDiviationXY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numUpperDiviationXY.Location = New System.Drawing.Point(222, 127)
        Me.numUpperDiviationXY.MaxValue = 99999.9999R
        Me.numUpperDiviationXY.Measurement = 0.0R
        Me.numUpperDiviationXY.MinValue = 0.0R
        Me.numUpperDiviationXY.Name = "numUpperDiviationXY"
        Me.numUpperDiviationXY.RefreshWindow = Nothing
        Me.numUpperDiviationXY.Size = New System.Drawing.Size(106, 20)
        Me.numUpperDiviationXY.StopChangeEvent = True
        Me.numUpperDiviationXY.TabIndex = 75
        Me.numUpperDiviationXY.TextIdent = ""
        Me.numUpperDiviationXY.TransparentBackground = False
        Me.numUpperDiviationXY.UnitNo = -1
        Me.numUpperDiviationXY.Value = 0.0R
        '
        'lblDiviationMaxXY
        '
        Me.lblDiviationMaxXY.DataIdent = ""
        Me.lblDiviationMaxXY.DataType = FZ_CustomControl.DATATYPE.DT_FLOAT
        Me.lblDiviationMaxXY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDiviationMaxXY.Location = New System.Drawing.Point(115, 110)
        Me.lblDiviationMaxXY.Name = "lblDiviationMaxXY"
        Me.lblDiviationMaxXY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDiviationMaxXY.RefreshWindow = Nothing
        Me.lblDiviationMaxXY.Size = New System.Drawing.Size(86, 15)
        Me.lblDiviationMaxXY.StopChangeEvent = True
        Me.lblDiviationMaxXY.TabIndex = 74
        Me.lblDiviationMaxXY.Text = "0.0000"
        Me.lblDiviationMaxXY.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDiviationMaxXY.TextIdent = ""
        Me.lblDiviationMaxXY.TransparentBackground = True
        Me.lblDiviationMaxXY.UnitNo = -1
        '
        'lblUpperDiviationXY
        '
        Me.lblUpperDiviationXY.DataIdent = ""
        Me.lblUpperDiviationXY.DataType = FZ_CustomControl.DATATYPE.DT_INT
        Me.lblUpperDiviationXY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblUpperDiviationXY.Location = New System.Drawing.Point(13, 110)
        Me.lblUpperDiviationXY.Name = "lblUpperDiviationXY"
        Me.lblUpperDiviationXY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUpperDiviationXY.RefreshWindow = Nothing
        Me.lblUpperDiviationXY.Size = New System.Drawing.Size(100, 20)
        Me.lblUpperDiviationXY.StopChangeEvent = True
        Me.lblUpperDiviationXY.TabIndex = 73
        Me.lblUpperDiviationXY.Text = "最大誤差 ："
        Me.lblUpperDiviationXY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUpperDiviationXY.TextIdent = "lblUpperDiviation"
        Me.lblUpperDiviationXY.TransparentBackground = True
        Me.lblUpperDiviationXY.UnitNo = -1
        '
        'lmtXYMoveY
        '
        Me.lmtXYMoveY.ArrayMode = FZ_CustomControl.ARRAYSTYLE.AS_SINGLEUNIT
        Me.lmtXYMoveY.DataIdent = ""
        Me.lmtXYMoveY.DataIdentLow = ""
        Me.lmtXYMoveY.DataIdentUpp = ""
        Me.lmtXYMoveY.DataType = FZ_CustomControl.DATATYPE.DT_FLOAT
        Me.lmtXYMoveY.DecimalDigits = 4
        Me.lmtXYMoveY.Location = New System.Drawing.Point(106, 86)
        Me.lmtXYMoveY.LowValue = -99999.9999R
        Me.lmtXYMoveY.MaxValue = 99999.9999R
        Me.lmtXYMoveY.MinValue = -99999.9999R
        Me.lmtXYMoveY.Name = "lmtXYMoveY"
        Me.lmtXYMoveY.RefreshWindow = Nothing
        Me.lmtXYMoveY.Size = New System.Drawing.Size(223, 20)
        Me.lmtXYMoveY.StopChangeEvent = True
        Me.lmtXYMoveY.TabIndex = 72
        Me.lmtXYMoveY.Text = "LimitBox24"
        Me.lmtXYMoveY.TextIdent = ""
        Me.lmtXYMoveY.TransparentBackground = True
        Me.lmtXYMoveY.UnitNo = -1
        Me.lmtXYMoveY.UppValue = 99999.9999R
        '
        'lmtXYMoveX
        '
        Me.lmtXYMoveX.ArrayMode = FZ_CustomControl.ARRAYSTYLE.AS_SINGLEUNIT
        Me.lmtXYMoveX.DataIdent = ""
        Me.lmtXYMoveX.DataIdentLow = ""
        Me.lmtXYMoveX.DataIdentUpp = ""
        Me.lmtXYMoveX.DataType = FZ_CustomControl.DATATYPE.DT_FLOAT
        Me.lmtXYMoveX.DecimalDigits = 4
        Me.lmtXYMoveX.Location = New System.Drawing.Point(106, LOCATION_LMTX)
        Me.lmtXYMoveX.LowValue = -99999.9999R
        Me.lmtXYMoveX.MaxValue = 99999.9999R
        Me.lmtXYMoveX.MinValue = -99999.9999R
        Me.lmtXYMoveX.Name = "lmtXYMoveX"
        Me.lmtXYMoveX.RefreshWindow = Nothing
        Me.lmtXYMoveX.Size = New System.Drawing.Size(223, 20)
        Me.lmtXYMoveX.StopChangeEvent = True
        Me.lmtXYMoveX.TabIndex = 71
        Me.lmtXYMoveX.Text = "LimitBox1"
        Me.lmtXYMoveX.TextIdent = ""
        Me.lmtXYMoveX.TransparentBackground = True
        Me.lmtXYMoveX.UnitNo = -1
        Me.lmtXYMoveX.UppValue = 99999.9999R
        '
        'lblMovingY2
        '
        Me.lblMovingY2.DataIdent = "movingY"
        Me.lblMovingY2.DataType = FZ_CustomControl.DATATYPE.DT_FLOAT
        Me.lblMovingY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovingY2.Location = New System.Drawing.Point(155, LOCATION_Y)
        Me.lblMovingY2.Name = "lblMovingY2"
        Me.lblMovingY2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovingY2.RefreshWindow = Nothing
        Me.lblMovingY2.Size = New System.Drawing.Size(100, 15)
        Me.lblMovingY2.StopChangeEvent = True
        Me.lblMovingY2.TabIndex = 31
        Me.lblMovingY2.Text = "0.0000"
        Me.lblMovingY2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovingY2.TextIdent = "lblAngle"
        Me.lblMovingY2.TransparentBackground = True
        Me.lblMovingY2.UnitNo = -1
        '
        'lblMovingX2
        '
        Me.lblMovingX2.DataIdent = "movingX"
        Me.lblMovingX2.DataType = FZ_CustomControl.DATATYPE.DT_FLOAT
        Me.lblMovingX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovingX2.Location = New System.Drawing.Point(155, LOCATION_X)
        Me.lblMovingX2.Name = "lblMovingX2"
        Me.lblMovingX2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovingX2.RefreshWindow = Nothing
        Me.lblMovingX2.Size = New System.Drawing.Size(100, 15)
        Me.lblMovingX2.StopChangeEvent = True
        Me.lblMovingX2.TabIndex = 30
        Me.lblMovingX2.Text = "0.0000"
        Me.lblMovingX2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovingX2.TextIdent = "lblAngle"
        Me.lblMovingX2.TransparentBackground = True
        Me.lblMovingX2.UnitNo = -1
        '
        'LabelEx50
        '
        Me.LabelEx50.DataIdent = ""
        Me.LabelEx50.DataType = FZ_CustomControl.DATATYPE.DT_INT
        Me.LabelEx50.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx50.Location = New System.Drawing.Point(13, LOCATION_Y)
        Me.LabelEx50.Name = "LabelEx50"
        Me.LabelEx50.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx50.RefreshWindow = Nothing
        Me.LabelEx50.Size = New System.Drawing.Size(150, 20)
        Me.LabelEx50.StopChangeEvent = True
        Me.LabelEx50.TabIndex = 26
        Me.LabelEx50.Text = "Y軸移動量 ："
        Me.LabelEx50.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx50.TextIdent = "MovedY"
        Me.LabelEx50.TransparentBackground = True
        Me.LabelEx50.UnitNo = -1
        '
        'LabelEx51
        '
        Me.LabelEx51.DataIdent = ""
        Me.LabelEx51.DataType = FZ_CustomControl.DATATYPE.DT_INT
        Me.LabelEx51.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx51.Location = New System.Drawing.Point(13, LOCATION_X)
        Me.LabelEx51.Name = "LabelEx51"
        Me.LabelEx51.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx51.RefreshWindow = Nothing
        Me.LabelEx51.Size = New System.Drawing.Size(150, 20)
        Me.LabelEx51.StopChangeEvent = True
        Me.LabelEx51.TabIndex = 25
        Me.LabelEx51.Text = "X軸移動量 ："
        Me.LabelEx51.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx51.TextIdent = "MovedX"
        Me.LabelEx51.TransparentBackground = True
        Me.LabelEx51.UnitNo = -1
        '
        'grpJudgeXYT
        '
        Me.grpJudgeXYT.Controls.Add(Me.numUpperDiviationXYT)
        Me.grpJudgeXYT.Controls.Add(Me.lmtXYTMoveT)
        Me.grpJudgeXYT.Controls.Add(Me.lmtXYTMoveY)
        Me.grpJudgeXYT.Controls.Add(Me.lmtXYTMoveX)
        Me.grpJudgeXYT.Controls.Add(Me.lblDiviationMaxXYT)
        Me.grpJudgeXYT.Controls.Add(Me.lblMoveTheta)
        Me.grpJudgeXYT.Controls.Add(Me.lblMovingY3)
        Me.grpJudgeXYT.Controls.Add(Me.lblMovingX3)
        Me.grpJudgeXYT.Controls.Add(Me.LabelEx25)
        Me.grpJudgeXYT.Controls.Add(Me.LabelEx26)
        Me.grpJudgeXYT.Controls.Add(Me.lblUpperDiviationXYT)
        Me.grpJudgeXYT.Controls.Add(Me.LabelEx32)
        Me.grpJudgeXYT.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeXYT.FrameWidth = 2
        Me.grpJudgeXYT.Location = New System.Drawing.Point(13, 46)
        Me.grpJudgeXYT.Name = "grpJudgeXYT"
        Me.grpJudgeXYT.Size = New System.Drawing.Size(341, 217)
        Me.grpJudgeXYT.TextIdent = "grpJudgeCondition"
        Me.grpJudgeXYT.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpJudgeXYT.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpJudgeXYT.TitleText = "判定条件"
        Me.grpJudgeXYT.TransparentBackground = False
        Me.grpJudgeXYT.Visible = False
        '
        'numUpperDiviationXYT
        '
        Me.numUpperDiviationXYT.BackColor = System.Drawing.SystemColors.Window
        Me.numUpperDiviationXYT.DataIdent = "upperError"
        Me.numUpperDiviationXYT.DataType = FZ_CustomControl.DATATYPE.DT_FLOAT
        Me.numUpperDiviationXYT.DecimalDigits = 4
        Me.numUpperDiviationXYT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numUpperDiviationXYT.Location = New System.Drawing.Point(222, LOCATION_LMTM)
        Me.numUpperDiviationXYT.MaxValue = 99999.9999R
        Me.numUpperDiviationXYT.Measurement = 0.0R
        Me.numUpperDiviationXYT.MinValue = 0.0R
        Me.numUpperDiviationXYT.Name = "numUpperDiviationXYT"
        Me.numUpperDiviationXYT.RefreshWindow = Nothing
        Me.numUpperDiviationXYT.Size = New System.Drawing.Size(106, 20)
        Me.numUpperDiviationXYT.StopChangeEvent = True
        Me.numUpperDiviationXYT.TabIndex = 62
        Me.numUpperDiviationXYT.TextIdent = ""
        Me.numUpperDiviationXYT.TransparentBackground = False
        Me.numUpperDiviationXYT.UnitNo = -1
        Me.numUpperDiviationXYT.Value = 0.0R
        '
        'lmtXYTMoveT
        '
        Me.lmtXYTMoveT.ArrayMode = FZ_CustomControl.ARRAYSTYLE.AS_SINGLEUNIT
        Me.lmtXYTMoveT.DataIdent = ""
        Me.lmtXYTMoveT.DataIdentLow = ""
        Me.lmtXYTMoveT.DataIdentUpp = ""
        Me.lmtXYTMoveT.DataType = FZ_CustomControl.DATATYPE.DT_FLOAT
        Me.lmtXYTMoveT.DecimalDigits = 4
        Me.lmtXYTMoveT.Location = New System.Drawing.Point(106, LOCATION_LMTT)
        Me.lmtXYTMoveT.LowValue = -180.0R
        Me.lmtXYTMoveT.MaxValue = 180.0R
        Me.lmtXYTMoveT.MinValue = -180.0R
        Me.lmtXYTMoveT.Name = "lmtXYTMoveT"
        Me.lmtXYTMoveT.RefreshWindow = Nothing
        Me.lmtXYTMoveT.Size = New System.Drawing.Size(223, 20)
        Me.lmtXYTMoveT.StopChangeEvent = True
        Me.lmtXYTMoveT.TabIndex = 73
        Me.lmtXYTMoveT.Text = "LimitBox1"
        Me.lmtXYTMoveT.TextIdent = ""
        Me.lmtXYTMoveT.TransparentBackground = True
        Me.lmtXYTMoveT.UnitNo = -1
        Me.lmtXYTMoveT.UppValue = 180.0R
        '
        'lmtXYTMoveY
        '
        Me.lmtXYTMoveY.ArrayMode = FZ_CustomControl.ARRAYSTYLE.AS_SINGLEUNIT
        Me.lmtXYTMoveY.DataIdent = ""
        Me.lmtXYTMoveY.DataIdentLow = ""
        Me.lmtXYTMoveY.DataIdentUpp = ""
        Me.lmtXYTMoveY.DataType = FZ_CustomControl.DATATYPE.DT_FLOAT
        Me.lmtXYTMoveY.DecimalDigits = 4
        Me.lmtXYTMoveY.Location = New System.Drawing.Point(106, LOCATION_LMTY)
        Me.lmtXYTMoveY.LowValue = -99999.9999R
        Me.lmtXYTMoveY.MaxValue = 99999.9999R
        Me.lmtXYTMoveY.MinValue = -99999.9999R
        Me.lmtXYTMoveY.Name = "lmtXYTMoveY"
        Me.lmtXYTMoveY.RefreshWindow = Nothing
        Me.lmtXYTMoveY.Size = New System.Drawing.Size(223, 20)
        Me.lmtXYTMoveY.StopChangeEvent = True
        Me.lmtXYTMoveY.TabIndex = 72
        Me.lmtXYTMoveY.Text = "LimitBox19"
        Me.lmtXYTMoveY.TextIdent = ""
        Me.lmtXYTMoveY.TransparentBackground = True
        Me.lmtXYTMoveY.UnitNo = -1
        Me.lmtXYTMoveY.UppValue = 99999.9999R
        '
        'lmtXYTMoveX
        '
        Me.lmtXYTMoveX.ArrayMode = FZ_CustomControl.ARRAYSTYLE.AS_SINGLEUNIT
        Me.lmtXYTMoveX.DataIdent = ""
        Me.lmtXYTMoveX.DataIdentLow = ""
        Me.lmtXYTMoveX.DataIdentUpp = ""
        Me.lmtXYTMoveX.DataType = FZ_CustomControl.DATATYPE.DT_FLOAT
        Me.lmtXYTMoveX.DecimalDigits = 4
        Me.lmtXYTMoveX.Location = New System.Drawing.Point(106, LOCATION_LMTX)
        Me.lmtXYTMoveX.LowValue = -99999.9999R
        Me.lmtXYTMoveX.MaxValue = 99999.9999R
        Me.lmtXYTMoveX.MinValue = -99999.9999R
        Me.lmtXYTMoveX.Name = "lmtXYTMoveX"
        Me.lmtXYTMoveX.RefreshWindow = Nothing
        Me.lmtXYTMoveX.Size = New System.Drawing.Size(223, 20)
        Me.lmtXYTMoveX.StopChangeEvent = True
        Me.lmtXYTMoveX.TabIndex = 71
        Me.lmtXYTMoveX.Text = "LimitBox1"
        Me.lmtXYTMoveX.TextIdent = ""
        Me.lmtXYTMoveX.TransparentBackground = True
        Me.lmtXYTMoveX.UnitNo = -1
        Me.lmtXYTMoveX.UppValue = 99999.9999R
        '
        'lblDiviationMaxXYT
        '
        Me.lblDiviationMaxXYT.DataIdent = ""
        Me.lblDiviationMaxXYT.DataType = FZ_CustomControl.DATATYPE.DT_FLOAT
        Me.lblDiviationMaxXYT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDiviationMaxXYT.Location = New System.Drawing.Point(115, LOCATION_M)
        Me.lblDiviationMaxXYT.Name = "lblDiviationMaxXYT"
        Me.lblDiviationMaxXYT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDiviationMaxXYT.RefreshWindow = Nothing
        Me.lblDiviationMaxXYT.Size = New System.Drawing.Size(86, 15)
        Me.lblDiviationMaxXYT.StopChangeEvent = True
        Me.lblDiviationMaxXYT.TabIndex = 33
        Me.lblDiviationMaxXYT.Text = "0.0000"
        Me.lblDiviationMaxXYT.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDiviationMaxXYT.TextIdent = ""
        Me.lblDiviationMaxXYT.TransparentBackground = True
        Me.lblDiviationMaxXYT.UnitNo = -1
        '
        'lblMoveTheta
        '
        Me.lblMoveTheta.DataIdent = "moveTheta"
        Me.lblMoveTheta.DataType = FZ_CustomControl.DATATYPE.DT_FLOAT
        Me.lblMoveTheta.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveTheta.Location = New System.Drawing.Point(155, LOCATION_T)
        Me.lblMoveTheta.Name = "lblMoveTheta"
        Me.lblMoveTheta.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveTheta.RefreshWindow = Nothing
        Me.lblMoveTheta.Size = New System.Drawing.Size(100, 15)
        Me.lblMoveTheta.StopChangeEvent = True
        Me.lblMoveTheta.TabIndex = 32
        Me.lblMoveTheta.Text = "0.0000"
        Me.lblMoveTheta.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveTheta.TextIdent = "lblAngle"
        Me.lblMoveTheta.TransparentBackground = True
        Me.lblMoveTheta.UnitNo = -1
        '
        'lblMovingY3
        '
        Me.lblMovingY3.DataIdent = "moveY"
        Me.lblMovingY3.DataType = FZ_CustomControl.DATATYPE.DT_FLOAT
        Me.lblMovingY3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovingY3.Location = New System.Drawing.Point(155, LOCATION_Y)
        Me.lblMovingY3.Name = "lblMovingY3"
        Me.lblMovingY3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovingY3.RefreshWindow = Nothing
        Me.lblMovingY3.Size = New System.Drawing.Size(100, 15)
        Me.lblMovingY3.StopChangeEvent = True
        Me.lblMovingY3.TabIndex = 31
        Me.lblMovingY3.Text = "0.0000"
        Me.lblMovingY3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovingY3.TextIdent = "lblAngle"
        Me.lblMovingY3.TransparentBackground = True
        Me.lblMovingY3.UnitNo = -1
        '
        'lblMovingX3
        '
        Me.lblMovingX3.DataIdent = "moveX"
        Me.lblMovingX3.DataType = FZ_CustomControl.DATATYPE.DT_FLOAT
        Me.lblMovingX3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovingX3.Location = New System.Drawing.Point(155, 28)
        Me.lblMovingX3.Name = "lblMovingX3"
        Me.lblMovingX3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovingX3.RefreshWindow = Nothing
        Me.lblMovingX3.Size = New System.Drawing.Size(100, 15)
        Me.lblMovingX3.StopChangeEvent = True
        Me.lblMovingX3.TabIndex = 30
        Me.lblMovingX3.Text = "0.0000"
        Me.lblMovingX3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovingX3.TextIdent = "lblAngle"
        Me.lblMovingX3.TransparentBackground = True
        Me.lblMovingX3.UnitNo = -1
        '
        'LabelEx25
        '
        Me.LabelEx25.DataIdent = ""
        Me.LabelEx25.DataType = FZ_CustomControl.DATATYPE.DT_INT
        Me.LabelEx25.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx25.Location = New System.Drawing.Point(13, LOCATION_T)
        Me.LabelEx25.Name = "LabelEx25"
        Me.LabelEx25.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx25.RefreshWindow = Nothing
        Me.LabelEx25.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx25.StopChangeEvent = True
        Me.LabelEx25.TabIndex = 27
        Me.LabelEx25.Text = "θ軸角度移動量 ："
        Me.LabelEx25.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx25.TextIdent = "MovedAngle"
        Me.LabelEx25.TransparentBackground = True
        Me.LabelEx25.UnitNo = -1
        '
        'LabelEx26
        '
        Me.LabelEx26.DataIdent = ""
        Me.LabelEx26.DataType = FZ_CustomControl.DATATYPE.DT_INT
        Me.LabelEx26.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx26.Location = New System.Drawing.Point(13, LOCATION_Y)
        Me.LabelEx26.Name = "LabelEx26"
        Me.LabelEx26.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx26.RefreshWindow = Nothing
        Me.LabelEx26.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx26.StopChangeEvent = True
        Me.LabelEx26.TabIndex = 26
        Me.LabelEx26.Text = "Y軸移動量 ："
        Me.LabelEx26.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx26.TextIdent = "MovedY"
        Me.LabelEx26.TransparentBackground = True
        Me.LabelEx26.UnitNo = -1
        '
        'lblUpperDiviationXYT
        '
        Me.lblUpperDiviationXYT.DataIdent = ""
        Me.lblUpperDiviationXYT.DataType = FZ_CustomControl.DATATYPE.DT_INT
        Me.lblUpperDiviationXYT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblUpperDiviationXYT.Location = New System.Drawing.Point(13, LOCATION_M)
        Me.lblUpperDiviationXYT.Name = "lblUpperDiviationXYT"
        Me.lblUpperDiviationXYT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUpperDiviationXYT.RefreshWindow = Nothing
        Me.lblUpperDiviationXYT.Size = New System.Drawing.Size(96, 20)
        Me.lblUpperDiviationXYT.StopChangeEvent = True
        Me.lblUpperDiviationXYT.TabIndex = 29
        Me.lblUpperDiviationXYT.Text = "最大誤差 ："
        Me.lblUpperDiviationXYT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUpperDiviationXYT.TextIdent = "lblUpperDiviation"
        Me.lblUpperDiviationXYT.TransparentBackground = True
        Me.lblUpperDiviationXYT.UnitNo = -1
        '
        'LabelEx32
        '
        Me.LabelEx32.DataIdent = ""
        Me.LabelEx32.DataType = FZ_CustomControl.DATATYPE.DT_INT
        Me.LabelEx32.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx32.Location = New System.Drawing.Point(13, 29)
        Me.LabelEx32.Name = "LabelEx32"
        Me.LabelEx32.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx32.RefreshWindow = Nothing
        Me.LabelEx32.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx32.StopChangeEvent = True
        Me.LabelEx32.TabIndex = 25
        Me.LabelEx32.Text = "X軸移動量 ："
        Me.LabelEx32.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx32.TextIdent = "MovedX"
        Me.LabelEx32.TransparentBackground = True
        Me.LabelEx32.UnitNo = -1
        '
        'grpJudgeUVW
        '
        Me.grpJudgeUVW.Controls.Add(Me.numUpperDiviationUVW)
        Me.grpJudgeUVW.Controls.Add(Me.lmtUVWMoveW)
        Me.grpJudgeUVW.Controls.Add(Me.lmtUVWMoveV)
        Me.grpJudgeUVW.Controls.Add(Me.lmtUVWMoveU)
        Me.grpJudgeUVW.Controls.Add(Me.lblMovingW2)
        Me.grpJudgeUVW.Controls.Add(Me.lblDiviationMaxUVW)
        Me.grpJudgeUVW.Controls.Add(Me.lblMovingV2)
        Me.grpJudgeUVW.Controls.Add(Me.lblMovingU2)
        Me.grpJudgeUVW.Controls.Add(Me.LabelEx41)
        Me.grpJudgeUVW.Controls.Add(Me.LabelEx46)
        Me.grpJudgeUVW.Controls.Add(Me.LabelEx47)
        Me.grpJudgeUVW.Controls.Add(Me.lblUpperDiviationUVW)
        Me.grpJudgeUVW.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeUVW.FrameWidth = 2
        Me.grpJudgeUVW.Location = New System.Drawing.Point(13, 46)
        Me.grpJudgeUVW.Name = "grpJudgeUVW"
        Me.grpJudgeUVW.Size = New System.Drawing.Size(341, 217)
        Me.grpJudgeUVW.TextIdent = "grpJudgeCondition"
        Me.grpJudgeUVW.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpJudgeUVW.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpJudgeUVW.TitleText = "判定条件"
        Me.grpJudgeUVW.TransparentBackground = False
        Me.grpJudgeUVW.Visible = False
        '
        'numUpperDiviationUVW
        '
        Me.numUpperDiviationUVW.BackColor = System.Drawing.SystemColors.Window
        Me.numUpperDiviationUVW.DataIdent = "upperError"
        Me.numUpperDiviationUVW.DataType = FZ_CustomControl.DATATYPE.DT_FLOAT
        Me.numUpperDiviationUVW.DecimalDigits = 4
        Me.numUpperDiviationUVW.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numUpperDiviationUVW.Location = New System.Drawing.Point(222, LOCATION_LMTM)
        Me.numUpperDiviationUVW.MaxValue = 99999.9999R
        Me.numUpperDiviationUVW.Measurement = 0.0R
        Me.numUpperDiviationUVW.MinValue = 0.0R
        Me.numUpperDiviationUVW.Name = "numUpperDiviationUVW"
        Me.numUpperDiviationUVW.RefreshWindow = Nothing
        Me.numUpperDiviationUVW.Size = New System.Drawing.Size(106, 20)
        Me.numUpperDiviationUVW.StopChangeEvent = True
        Me.numUpperDiviationUVW.TabIndex = 62
        Me.numUpperDiviationUVW.TextIdent = ""
        Me.numUpperDiviationUVW.TransparentBackground = False
        Me.numUpperDiviationUVW.UnitNo = -1
        Me.numUpperDiviationUVW.Value = 0.0R
        '
        'lmtUVWMoveW
        '
        Me.lmtUVWMoveW.ArrayMode = FZ_CustomControl.ARRAYSTYLE.AS_SINGLEUNIT
        Me.lmtUVWMoveW.DataIdent = ""
        Me.lmtUVWMoveW.DataIdentLow = ""
        Me.lmtUVWMoveW.DataIdentUpp = ""
        Me.lmtUVWMoveW.DataType = FZ_CustomControl.DATATYPE.DT_FLOAT
        Me.lmtUVWMoveW.DecimalDigits = 4
        Me.lmtUVWMoveW.Location = New System.Drawing.Point(106, LOCATION_LMTT)
        Me.lmtUVWMoveW.LowValue = -99999.9999R
        Me.lmtUVWMoveW.MaxValue = 99999.9999R
        Me.lmtUVWMoveW.MinValue = -99999.9999R
        Me.lmtUVWMoveW.Name = "lmtUVWMoveW"
        Me.lmtUVWMoveW.RefreshWindow = Nothing
        Me.lmtUVWMoveW.Size = New System.Drawing.Size(223, 20)
        Me.lmtUVWMoveW.StopChangeEvent = True
        Me.lmtUVWMoveW.TabIndex = 73
        Me.lmtUVWMoveW.Text = "LimitBox1"
        Me.lmtUVWMoveW.TextIdent = ""
        Me.lmtUVWMoveW.TransparentBackground = True
        Me.lmtUVWMoveW.UnitNo = -1
        Me.lmtUVWMoveW.UppValue = 99999.9999R
        '
        'lmtUVWMoveV
        '
        Me.lmtUVWMoveV.ArrayMode = FZ_CustomControl.ARRAYSTYLE.AS_SINGLEUNIT
        Me.lmtUVWMoveV.DataIdent = ""
        Me.lmtUVWMoveV.DataIdentLow = ""
        Me.lmtUVWMoveV.DataIdentUpp = ""
        Me.lmtUVWMoveV.DataType = FZ_CustomControl.DATATYPE.DT_FLOAT
        Me.lmtUVWMoveV.DecimalDigits = 4
        Me.lmtUVWMoveV.Location = New System.Drawing.Point(106, LOCATION_LMTY)
        Me.lmtUVWMoveV.LowValue = -99999.9999R
        Me.lmtUVWMoveV.MaxValue = 99999.9999R
        Me.lmtUVWMoveV.MinValue = -99999.9999R
        Me.lmtUVWMoveV.Name = "lmtUVWMoveV"
        Me.lmtUVWMoveV.RefreshWindow = Nothing
        Me.lmtUVWMoveV.Size = New System.Drawing.Size(223, 20)
        Me.lmtUVWMoveV.StopChangeEvent = True
        Me.lmtUVWMoveV.TabIndex = 72
        Me.lmtUVWMoveV.Text = "LimitBox22"
        Me.lmtUVWMoveV.TextIdent = ""
        Me.lmtUVWMoveV.TransparentBackground = True
        Me.lmtUVWMoveV.UnitNo = -1
        Me.lmtUVWMoveV.UppValue = 99999.9999R
        '
        'lmtUVWMoveU
        '
        Me.lmtUVWMoveU.ArrayMode = FZ_CustomControl.ARRAYSTYLE.AS_SINGLEUNIT
        Me.lmtUVWMoveU.DataIdent = ""
        Me.lmtUVWMoveU.DataIdentLow = ""
        Me.lmtUVWMoveU.DataIdentUpp = ""
        Me.lmtUVWMoveU.DataType = FZ_CustomControl.DATATYPE.DT_FLOAT
        Me.lmtUVWMoveU.DecimalDigits = 4
        Me.lmtUVWMoveU.Location = New System.Drawing.Point(106, LOCATION_LMTX)
        Me.lmtUVWMoveU.LowValue = -99999.9999R
        Me.lmtUVWMoveU.MaxValue = 99999.9999R
        Me.lmtUVWMoveU.MinValue = -99999.9999R
        Me.lmtUVWMoveU.Name = "lmtUVWMoveU"
        Me.lmtUVWMoveU.RefreshWindow = Nothing
        Me.lmtUVWMoveU.Size = New System.Drawing.Size(223, 20)
        Me.lmtUVWMoveU.StopChangeEvent = True
        Me.lmtUVWMoveU.TabIndex = 71
        Me.lmtUVWMoveU.Text = "LimitBox1"
        Me.lmtUVWMoveU.TextIdent = ""
        Me.lmtUVWMoveU.TransparentBackground = True
        Me.lmtUVWMoveU.UnitNo = -1
        Me.lmtUVWMoveU.UppValue = 99999.9999R
        '
        'lblMovingW2
        '
        Me.lblMovingW2.DataIdent = "movingW"
        Me.lblMovingW2.DataType = FZ_CustomControl.DATATYPE.DT_FLOAT
        Me.lblMovingW2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovingW2.Location = New System.Drawing.Point(155, LOCATION_T)
        Me.lblMovingW2.Name = "lblMovingW2"
        Me.lblMovingW2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovingW2.RefreshWindow = Nothing
        Me.lblMovingW2.Size = New System.Drawing.Size(100, 15)
        Me.lblMovingW2.StopChangeEvent = True
        Me.lblMovingW2.TabIndex = 32
        Me.lblMovingW2.Text = "0.0000"
        Me.lblMovingW2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovingW2.TextIdent = "lblAngle"
        Me.lblMovingW2.TransparentBackground = True
        Me.lblMovingW2.UnitNo = -1
        '
        'lblDiviationMaxUVW
        '
        Me.lblDiviationMaxUVW.DataIdent = ""
        Me.lblDiviationMaxUVW.DataType = FZ_CustomControl.DATATYPE.DT_FLOAT
        Me.lblDiviationMaxUVW.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDiviationMaxUVW.Location = New System.Drawing.Point(115, LOCATION_M)
        Me.lblDiviationMaxUVW.Name = "lblDiviationMaxUVW"
        Me.lblDiviationMaxUVW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDiviationMaxUVW.RefreshWindow = Nothing
        Me.lblDiviationMaxUVW.Size = New System.Drawing.Size(86, 15)
        Me.lblDiviationMaxUVW.StopChangeEvent = True
        Me.lblDiviationMaxUVW.TabIndex = 33
        Me.lblDiviationMaxUVW.Text = "0.0000"
        Me.lblDiviationMaxUVW.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDiviationMaxUVW.TextIdent = ""
        Me.lblDiviationMaxUVW.TransparentBackground = True
        Me.lblDiviationMaxUVW.UnitNo = -1
        '
        'lblMovingV2
        '
        Me.lblMovingV2.DataIdent = "movingV"
        Me.lblMovingV2.DataType = FZ_CustomControl.DATATYPE.DT_FLOAT
        Me.lblMovingV2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovingV2.Location = New System.Drawing.Point(155, LOCATION_Y)
        Me.lblMovingV2.Name = "lblMovingV2"
        Me.lblMovingV2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovingV2.RefreshWindow = Nothing
        Me.lblMovingV2.Size = New System.Drawing.Size(100, 15)
        Me.lblMovingV2.StopChangeEvent = True
        Me.lblMovingV2.TabIndex = 31
        Me.lblMovingV2.Text = "0.0000"
        Me.lblMovingV2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovingV2.TextIdent = "lblAngle"
        Me.lblMovingV2.TransparentBackground = True
        Me.lblMovingV2.UnitNo = -1
        '
        'lblMovingU2
        '
        Me.lblMovingU2.DataIdent = "movingU"
        Me.lblMovingU2.DataType = FZ_CustomControl.DATATYPE.DT_FLOAT
        Me.lblMovingU2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovingU2.Location = New System.Drawing.Point(155, 28)
        Me.lblMovingU2.Name = "lblMovingU2"
        Me.lblMovingU2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovingU2.RefreshWindow = Nothing
        Me.lblMovingU2.Size = New System.Drawing.Size(100, 15)
        Me.lblMovingU2.StopChangeEvent = True
        Me.lblMovingU2.TabIndex = 30
        Me.lblMovingU2.Text = "0.0000"
        Me.lblMovingU2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovingU2.TextIdent = "lblAngle"
        Me.lblMovingU2.TransparentBackground = True
        Me.lblMovingU2.UnitNo = -1
        '
        'LabelEx41
        '
        Me.LabelEx41.DataIdent = ""
        Me.LabelEx41.DataType = FZ_CustomControl.DATATYPE.DT_INT
        Me.LabelEx41.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx41.Location = New System.Drawing.Point(13, LOCATION_T)
        Me.LabelEx41.Name = "LabelEx41"
        Me.LabelEx41.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx41.RefreshWindow = Nothing
        Me.LabelEx41.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx41.StopChangeEvent = True
        Me.LabelEx41.TabIndex = 27
        Me.LabelEx41.Text = "W軸移動量 ："
    End Sub

End Class
