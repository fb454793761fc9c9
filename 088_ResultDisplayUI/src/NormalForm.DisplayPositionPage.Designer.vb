Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '開発環境生成部
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.grpDispOk.Size = New System.Drawing.Size(192, 74)
        Me.grpDispOk.TabIndex = 52
        Me.grpDispOk.TextIdent = ""
        Me.grpDispOk.TitleColor = System.Drawing.Color.Black
        Me.grpDispOk.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDispOk.TitleText = ""
        Me.grpDispOk.TransparentBackground = False
        '
        'RadDispOkBlack
        '
        Me.RadDispOkBlack.AutoSize = True
        Me.RadDispOkBlack.DataIdent = "dispModeOk"
        Me.RadDispOkBlack.DataType = FZ_CustomControl.DATATYPE.ntInt
        Me.RadDispOkBlack.Location = New System.Drawing.Point(3, 3)
        Me.RadDispOkBlack.Name = "RadDispOkBlack"
        Me.RadDispOkBlack.RefreshWindow = Nothing
        Me.RadDispOkBlack.Size = New System.Drawing.Size(95, 18)
        Me.RadDispOkBlack.TabIndex = 52
        Me.RadDispOkBlack.TabStop = True
        Me.RadDispOkBlack.Text = "表示しない"
        Me.RadDispOkBlack.TextIdent = ""
        Me.RadDispOkBlack.TransparentBackground = True
        Me.RadDispOkBlack.UnitNo = -1
        Me.RadDispOkBlack.UseVisualStyleBackColor = True
        Me.RadDispOkBlack.Value = 0
        '
        'RadDispOkCenter
        '
        Me.RadDispOkCenter.AutoSize = True
        Me.RadDispOkCenter.DataIdent = "dispModeOk"
        Me.RadDispOkCenter.DataType = FZ_CustomControl.DATATYPE.ntInt
        Me.RadDispOkCenter.Location = New System.Drawing.Point(3, 43)
        Me.RadDispOkCenter.Name = "RadDispOkCenter"
        Me.RadDispOkCenter.RefreshWindow = Nothing
        Me.RadDispOkCenter.Size = New System.Drawing.Size(81, 18)
        Me.RadDispOkCenter.TabIndex = 51
        Me.RadDispOkCenter.TabStop = True
        Me.RadDispOkCenter.Text = "座標指定"
        Me.RadDispOkCenter.TextIdent = ""
        Me.RadDispOkCenter.TransparentBackground = True
        Me.RadDispOkCenter.UnitNo = -1
        Me.RadDispOkCenter.UseVisualStyleBackColor = True
        Me.RadDispOkCenter.Value = 2
        '
        'RadDispOkFit
        '
        Me.RadDispOkFit.AutoSize = True
        Me.RadDispOkFit.DataIdent = "dispModeOk"
        Me.RadDispOkFit.DataType = FZ_CustomControl.DATATYPE.ntInt
        Me.RadDispOkFit.Location = New System.Drawing.Point(3, 23)
        Me.RadDispOkFit.Name = "RadDispOkFit"
        Me.RadDispOkFit.RefreshWindow = Nothing
        Me.RadDispOkFit.Size = New System.Drawing.Size(95, 18)
        Me.RadDispOkFit.TabIndex = 53
        Me.RadDispOkFit.TabStop = True
        Me.RadDispOkFit.Text = "全画面表示"
        Me.RadDispOkFit.TextIdent = ""
        Me.RadDispOkFit.TransparentBackground = True
        Me.RadDispOkFit.UnitNo = -1
        Me.RadDispOkFit.UseVisualStyleBackColor = True
        Me.RadDispOkFit.Value = 1
        '
        'GrpSetPosition
        '
        Me.GrpSetPosition.Controls.Add(Me.RadSetPositionNone)
        Me.GrpSetPosition.Controls.Add(Me.RadSetPositionAlways)
        Me.GrpSetPosition.Controls.Add(Me.RadSetPositionOkNg)
        Me.GrpSetPosition.Controls.Add(Me.RadSetPositionOk)
        Me.GrpSetPosition.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GrpSetPosition.FrameWidth = 0
        Me.GrpSetPosition.Location = New System.Drawing.Point(134, 20)
        Me.GrpSetPosition.Name = "GrpSetPosition"
        Me.GrpSetPosition.Size = New System.Drawing.Size(192, 86)
        Me.GrpSetPosition.TabIndex = 52
        Me.GrpSetPosition.TextIdent = ""
        Me.GrpSetPosition.TitleColor = System.Drawing.Color.Black
        Me.GrpSetPosition.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GrpSetPosition.TitleText = ""
        Me.GrpSetPosition.TransparentBackground = False
        '
        'RadSetPositionNone
        '
        Me.RadSetPositionNone.DataIdent = "setDispPosition"
        Me.RadSetPositionNone.DataType = FZ_CustomControl.DATATYPE.ntInt
        Me.RadSetPositionNone.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.RadSetPositionNone.Location = New System.Drawing.Point(3, 3)
        Me.RadSetPositionNone.Name = "RadSetPositionNone"
        Me.RadSetPositionNone.RefreshWindow = Nothing
        Me.RadSetPositionNone.Size = New System.Drawing.Size(169, 21)
        Me.RadSetPositionNone.TabIndex = 37
        Me.RadSetPositionNone.Text = "設定しない"
        Me.RadSetPositionNone.TextIdent = ""
        Me.RadSetPositionNone.TransparentBackground = True
        Me.RadSetPositionNone.UnitNo = -1
        Me.RadSetPositionNone.Value = 0
        '
        'RadSetPositionAlways
        '
        Me.RadSetPositionAlways.DataIdent = "setDispPosition"
        Me.RadSetPositionAlways.DataType = FZ_CustomControl.DATATYPE.ntInt
        Me.RadSetPositionAlways.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.RadSetPositionAlways.Location = New System.Drawing.Point(3, 23)
        Me.RadSetPositionAlways.Name = "RadSetPositionAlways"
        Me.RadSetPositionAlways.RefreshWindow = Nothing
        Me.RadSetPositionAlways.Size = New System.Drawing.Size(169, 21)
        Me.RadSetPositionAlways.TabIndex = 34
        Me.RadSetPositionAlways.Text = "常に設定する"
        Me.RadSetPositionAlways.TextIdent = ""
        Me.RadSetPositionAlways.TransparentBackground = True
        Me.RadSetPositionAlways.UnitNo = -1
        Me.RadSetPositionAlways.Value = 1
        '
        'RadSetPositionOkNg
        '
        Me.RadSetPositionOkNg.DataIdent = "setDispPosition"
        Me.RadSetPositionOkNg.DataType = FZ_CustomControl.DATATYPE.ntInt
        Me.RadSetPositionOkNg.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.RadSetPositionOkNg.Location = New System.Drawing.Point(3, 63)
        Me.RadSetPositionOkNg.Name = "RadSetPositionOkNg"
        Me.RadSetPositionOkNg.RefreshWindow = Nothing
        Me.RadSetPositionOkNg.Size = New System.Drawing.Size(169, 21)
        Me.RadSetPositionOkNg.TabIndex = 35
        Me.RadSetPositionOkNg.Text = "OK時とNG時で設定する"
        Me.RadSetPositionOkNg.TextIdent = ""
        Me.RadSetPositionOkNg.TransparentBackground = True
        Me.RadSetPositionOkNg.UnitNo = -1
        Me.RadSetPositionOkNg.Value = 3
        '
        'RadSetPositionOk
        '
        Me.RadSetPositionOk.DataIdent = "setDispPosition"
        Me.RadSetPositionOk.DataType = FZ_CustomControl.DATATYPE.ntInt
        Me.RadSetPositionOk.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.RadSetPositionOk.Location = New System.Drawing.Point(3, 43)
        Me.RadSetPositionOk.Name = "RadSetPositionOk"
        Me.RadSetPositionOk.RefreshWindow = Nothing
        Me.RadSetPositionOk.Size = New System.Drawing.Size(181, 21)
        Me.RadSetPositionOk.TabIndex = 36
        Me.RadSetPositionOk.Text = "OK時のみ設定する"
        Me.RadSetPositionOk.TextIdent = ""
        Me.RadSetPositionOk.TransparentBackground = True
        Me.RadSetPositionOk.UnitNo = -1
        Me.RadSetPositionOk.Value = 2
        '
        'LabelEx22
        '
        Me.LabelEx22.DataIdent = ""
        Me.LabelEx22.DataType = FZ_CustomControl.DATATYPE.ntJpStr
        Me.LabelEx22.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx22.Location = New System.Drawing.Point(3, 226)
        Me.LabelEx22.Name = "LabelEx22"
        Me.LabelEx22.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx22.RefreshWindow = Nothing
        Me.LabelEx22.Size = New System.Drawing.Size(114, 20)
        Me.LabelEx22.StopChangeEvent = True
        Me.LabelEx22.TabIndex = 49
        Me.LabelEx22.Text = "正常時の処理： "
        Me.LabelEx22.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx22.TextIdent = ""
        Me.LabelEx22.TransparentBackground = True
        Me.LabelEx22.UnitNo = -1
        '
        'LabelEx21
        '
        Me.LabelEx21.DataIdent = ""
        Me.LabelEx21.DataType = FZ_CustomControl.DATATYPE.ntJpStr
        Me.LabelEx21.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx21.Location = New System.Drawing.Point(3, 394)
        Me.LabelEx21.Name = "LabelEx21"
        Me.LabelEx21.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx21.RefreshWindow = Nothing
        Me.LabelEx21.Size = New System.Drawing.Size(114, 20)
        Me.LabelEx21.StopChangeEvent = True
        Me.LabelEx21.TabIndex = 48
        Me.LabelEx21.Text = "NG時の処理： "
        Me.LabelEx21.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx21.TextIdent = ""
        Me.LabelEx21.TransparentBackground = True
        Me.LabelEx21.UnitNo = -1
        '
        'LabelEx18
        '
        Me.LabelEx18.DataIdent = ""
        Me.LabelEx18.DataType = FZ_CustomControl.DATATYPE.ntJpStr
        Me.LabelEx18.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx18.Location = New System.Drawing.Point(134, 351)
        Me.LabelEx18.Name = "LabelEx18"
        Me.LabelEx18.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx18.RefreshWindow = Nothing
        Me.LabelEx18.Size = New System.Drawing.Size(88, 20)
        Me.LabelEx18.StopChangeEvent = True
        Me.LabelEx18.TabIndex = 43
        Me.LabelEx18.Text = "倍率 : "
        Me.LabelEx18.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx18.TextIdent = ""
        Me.LabelEx18.TransparentBackground = True
        Me.LabelEx18.UnitNo = -1
        '
        'LabelEx19
        '
        Me.LabelEx19.DataIdent = ""
        Me.LabelEx19.DataType = FZ_CustomControl.DATATYPE.ntJpStr
        Me.LabelEx19.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx19.Location = New System.Drawing.Point(134, 325)
        Me.LabelEx19.Name = "LabelEx19"
        Me.LabelEx19.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx19.RefreshWindow = Nothing
        Me.LabelEx19.Size = New System.Drawing.Size(88, 20)
        Me.LabelEx19.StopChangeEvent = True
        Me.LabelEx19.TabIndex = 42
        Me.LabelEx19.Text = "Y : "
        Me.LabelEx19.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx19.TextIdent = ""
        Me.LabelEx19.TransparentBackground = True
        Me.LabelEx19.UnitNo = -1
        '
        'LabelEx20
        '
        Me.LabelEx20.DataIdent = ""
        Me.LabelEx20.DataType = FZ_CustomControl.DATATYPE.ntJpStr
        Me.LabelEx20.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx20.Location = New System.Drawing.Point(134, 299)
        Me.LabelEx20.Name = "LabelEx20"
        Me.LabelEx20.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx20.RefreshWindow = Nothing
        Me.LabelEx20.Size = New System.Drawing.Size(88, 20)
        Me.LabelEx20.StopChangeEvent = True
        Me.LabelEx20.TabIndex = 41
        Me.LabelEx20.Text = "X : "
        Me.LabelEx20.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx20.TextIdent = ""
        Me.LabelEx20.TransparentBackground = True
        Me.LabelEx20.UnitNo = -1
        '
        'LabelEx7
        '
        Me.LabelEx7.DataIdent = ""
        Me.LabelEx7.DataType = FZ_CustomControl.DATATYPE.ntJpStr
        Me.LabelEx7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx7.Location = New System.Drawing.Point(134, 522)
        Me.LabelEx7.Name = "LabelEx7"
        Me.LabelEx7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx7.RefreshWindow = Nothing
        Me.LabelEx7.Size = New System.Drawing.Size(88, 20)
        Me.LabelEx7.StopChangeEvent = True
        Me.LabelEx7.TabIndex = 47
        Me.LabelEx7.Text = "倍率 : "
        Me.LabelEx7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx7.TextIdent = ""
        Me.LabelEx7.TransparentBackground = True
        Me.LabelEx7.UnitNo = -1
        '
        'limJudge
        '
        Me.limJudge.ArrayMode = FZ_CustomControl.ARRAYSTYLE.asNon
        Me.limJudge.DataIdent = ""
        Me.limJudge.DataIdentLow = "judgeDispLow"
        Me.limJudge.DataIdentUpp = "judgeDispUpp"
        Me.limJudge.DataType = FZ_CustomControl.DATATYPE.ntInt
        Me.limJudge.DecimalDigits = 3
        Me.limJudge.Location = New System.Drawing.Point(78, 186)
        Me.limJudge.LowValue = -9999999.999R
        Me.limJudge.MaxValue = 9999999.999R
        Me.limJudge.MinValue = -9999999.999R
        Me.limJudge.Name = "limJudge"
        Me.limJudge.RefreshWindow = Nothing
        Me.limJudge.Size = New System.Drawing.Size(248, 20)
        Me.limJudge.StopChangeEvent = True
        Me.limJudge.TabIndex = 38
        Me.limJudge.Text = "LimCenterJedge"
        Me.limJudge.TextIdent = ""
        Me.limJudge.TransparentBackground = True
        Me.limJudge.UnitNo = -1
        Me.limJudge.UppValue = 9999999.999R
        '
        'calcCenterJudge
        '
        Me.calcCenterJudge.CalculateStr = ""
        Me.calcCenterJudge.DataIdent = "exprDispJudge"
        Me.calcCenterJudge.DataType = FZ_CustomControl.DATATYPE.ntInt
        Me.calcCenterJudge.Location = New System.Drawing.Point(173, 112)
        Me.calcCenterJudge.MaxLength = 256
        Me.calcCenterJudge.Name = "calcCenterJudge"
        Me.calcCenterJudge.RefreshWindow = Nothing
        Me.calcCenterJudge.Size = New System.Drawing.Size(153, 20)
        Me.calcCenterJudge.StopChangeEvent = True
        Me.calcCenterJudge.TabIndex = 36
        Me.calcCenterJudge.Text = "CalcCenterJudgeExprssion"
        Me.calcCenterJudge.TextIdent = ""
        Me.calcCenterJudge.TransparentBackground = True
        Me.calcCenterJudge.UnitNo = -1
        '
        'LabelEx8
        '
        Me.LabelEx8.DataIdent = ""
        Me.LabelEx8.DataType = FZ_CustomControl.DATATYPE.ntJpStr
        Me.LabelEx8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx8.Location = New System.Drawing.Point(134, 496)
        Me.LabelEx8.Name = "LabelEx8"
        Me.LabelEx8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx8.RefreshWindow = Nothing
        Me.LabelEx8.Size = New System.Drawing.Size(88, 20)
        Me.LabelEx8.StopChangeEvent = True
        Me.LabelEx8.TabIndex = 46
        Me.LabelEx8.Text = "Y : "
        Me.LabelEx8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx8.TextIdent = ""
        Me.LabelEx8.TransparentBackground = True
        Me.LabelEx8.UnitNo = -1
        '
        'LabelEx9
        '
        Me.LabelEx9.DataIdent = ""
        Me.LabelEx9.DataType = FZ_CustomControl.DATATYPE.ntJpStr
        Me.LabelEx9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx9.Location = New System.Drawing.Point(134, 470)
        Me.LabelEx9.Name = "LabelEx9"
        Me.LabelEx9.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx9.RefreshWindow = Nothing
        Me.LabelEx9.Size = New System.Drawing.Size(88, 20)
        Me.LabelEx9.StopChangeEvent = True
        Me.LabelEx9.TabIndex = 45
        Me.LabelEx9.Text = "X : "
        Me.LabelEx9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx9.TextIdent = ""
        Me.LabelEx9.TransparentBackground = True
        Me.LabelEx9.UnitNo = -1
        '
        'calcOutDispMag
        '
        Me.calcOutDispMag.CalculateStr = ""
        Me.calcOutDispMag.DataIdent = "exprDispNgMag"
        Me.calcOutDispMag.DataType = FZ_CustomControl.DATATYPE.ntInt
        Me.calcOutDispMag.Location = New System.Drawing.Point(234, 522)
        Me.calcOutDispMag.MaxLength = 256
        Me.calcOutDispMag.Name = "calcOutDispMag"
        Me.calcOutDispMag.RefreshWindow = Nothing
        Me.calcOutDispMag.Size = New System.Drawing.Size(92, 20)
        Me.calcOutDispMag.StopChangeEvent = True
        Me.calcOutDispMag.TabIndex = 44
        Me.calcOutDispMag.TextIdent = ""
        Me.calcOutDispMag.TransparentBackground = True
        Me.calcOutDispMag.UnitNo = -1
        '
        'calcDispMag
        '
        Me.calcDispMag.CalculateStr = ""
        Me.calcDispMag.DataIdent = "exprDispOkMag"
        Me.calcDispMag.DataType = FZ_CustomControl.DATATYPE.ntInt
        Me.calcDispMag.Location = New System.Drawing.Point(238, 351)
        Me.calcDispMag.MaxLength = 256
        Me.calcDispMag.Name = "calcDispMag"
        Me.calcDispMag.RefreshWindow = Nothing
        Me.calcDispMag.Size = New System.Drawing.Size(88, 20)
        Me.calcDispMag.StopChangeEvent = True
        Me.calcDispMag.TabIndex = 31
        Me.calcDispMag.Text = "CalcCenterMag"
        Me.calcDispMag.TextIdent = ""
        Me.calcDispMag.TransparentBackground = True
        Me.calcDispMag.UnitNo = -1
        '
        'calcDispY
        '
        Me.calcDispY.CalculateStr = ""
        Me.calcDispY.DataIdent = "exprDispOkY"
        Me.calcDispY.DataType = FZ_CustomControl.DATATYPE.ntInt
        Me.calcDispY.Location = New System.Drawing.Point(238, 325)
        Me.calcDispY.MaxLength = 256
        Me.calcDispY.Name = "calcDispY"
        Me.calcDispY.RefreshWindow = Nothing
        Me.calcDispY.Size = New System.Drawing.Size(88, 20)
        Me.calcDispY.StopChangeEvent = True
        Me.calcDispY.TabIndex = 30
        Me.calcDispY.TextIdent = ""
        Me.calcDispY.TransparentBackground = True
        Me.calcDispY.UnitNo = -1
        '
        'calcOutDispY
        '
        Me.calcOutDispY.CalculateStr = ""
        Me.calcOutDispY.DataIdent = "exprDispNgY"
        Me.calcOutDispY.DataType = FZ_CustomControl.DATATYPE.ntInt
        Me.calcOutDispY.Location = New System.Drawing.Point(234, 496)
        Me.calcOutDispY.MaxLength = 256
        Me.calcOutDispY.Name = "calcOutDispY"
        Me.calcOutDispY.RefreshWindow = Nothing
        Me.calcOutDispY.Size = New System.Drawing.Size(92, 20)
        Me.calcOutDispY.StopChangeEvent = True
        Me.calcOutDispY.TabIndex = 43
        Me.calcOutDispY.TextIdent = ""
        Me.calcOutDispY.TransparentBackground = True
        Me.calcOutDispY.UnitNo = -1
        '
        'calcDispX
        '
        Me.calcDispX.CalculateStr = ""
        Me.calcDispX.DataIdent = "exprDispOkX"
        Me.calcDispX.DataType = FZ_CustomControl.DATATYPE.ntInt
        Me.calcDispX.Location = New System.Drawing.Point(238, 299)
        Me.calcDispX.MaxLength = 256
        Me.calcDispX.Name = "calcDispX"
        Me.calcDispX.RefreshWindow = Nothing
        Me.calcDispX.Size = New System.Drawing.Size(88, 20)
        Me.calcDispX.StopChangeEvent = True
        Me.calcDispX.TabIndex = 29
        Me.calcDispX.TextIdent = ""
        Me.calcDispX.TransparentBackground = True
        Me.calcDispX.UnitNo = -1
        '
        'LabelEx10
        '
        Me.LabelEx10.DataIdent = ""
        Me.LabelEx10.DataType = FZ_CustomControl.DATATYPE.ntJpStr
        Me.LabelEx10.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx10.Location = New System.Drawing.Point(9, 164)
        Me.LabelEx10.Name = "LabelEx10"
        Me.LabelEx10.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx10.RefreshWindow = Nothing
        Me.LabelEx10.Size = New System.Drawing.Size(72, 16)
        Me.LabelEx10.StopChangeEvent = True
        Me.LabelEx10.TabIndex = 34
        Me.LabelEx10.Text = "判定条件 :"
        Me.LabelEx10.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx10.TextIdent = "JudgeCond"
        Me.LabelEx10.TransparentBackground = True
        Me.LabelEx10.UnitNo = -1
        '
        'calcOutDispX
        '
        Me.calcOutDispX.CalculateStr = ""
        Me.calcOutDispX.DataIdent = "exprDispNgX"
        Me.calcOutDispX.DataType = FZ_CustomControl.DATATYPE.ntInt
        Me.calcOutDispX.Location = New System.Drawing.Point(234, 470)
        Me.calcOutDispX.MaxLength = 256
        Me.calcOutDispX.Name = "calcOutDispX"
        Me.calcOutDispX.RefreshWindow = Nothing
        Me.calcOutDispX.Size = New System.Drawing.Size(92, 20)
        Me.calcOutDispX.StopChangeEvent = True
        Me.calcOutDispX.TabIndex = 42
        Me.calcOutDispX.TextIdent = ""
        Me.calcOutDispX.TransparentBackground = True
        Me.calcOutDispX.UnitNo = -1
        '
        'LabelJudgeExpr
        '
        Me.LabelJudgeExpr.DataIdent = "centerJudgeValue"
        Me.LabelJudgeExpr.DataType = FZ_CustomControl.DATATYPE.ntInt
        Me.LabelJudgeExpr.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelJudgeExpr.Location = New System.Drawing.Point(188, 140)
        Me.LabelJudgeExpr.Name = "LabelJudgeExpr"
        Me.LabelJudgeExpr.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelJudgeExpr.RefreshWindow = Nothing
        Me.LabelJudgeExpr.Size = New System.Drawing.Size(138, 16)
        Me.LabelJudgeExpr.StopChangeEvent = True
        Me.LabelJudgeExpr.TabIndex = 32
        Me.LabelJudgeExpr.Text = "0"
        Me.LabelJudgeExpr.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelJudgeExpr.TextIdent = ""
        Me.LabelJudgeExpr.TransparentBackground = True
        Me.LabelJudgeExpr.UnitNo = -1
        '
        'LabelEx15
        '
        Me.LabelEx15.DataIdent = ""
        Me.LabelEx15.DataType = FZ_CustomControl.DATATYPE.ntJpStr
        Me.LabelEx15.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx15.Location = New System.Drawing.Point(9, 116)
        Me.LabelEx15.Name = "LabelEx15"
        Me.LabelEx15.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx15.RefreshWindow = Nothing
        Me.LabelEx15.Size = New System.Drawing.Size(94, 16)
        Me.LabelEx15.StopChangeEvent = True
        Me.LabelEx15.TabIndex = 33
        Me.LabelEx15.Text = "判定式 :"
        Me.LabelEx15.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx15.TextIdent = "lblJudgExp"
        Me.LabelEx15.TransparentBackground = True
        Me.LabelEx15.UnitNo = -1
        '
        'LabelEx16
        '
        Me.LabelEx16.DataIdent = ""
        Me.LabelEx16.DataType = FZ_CustomControl.DATATYPE.ntJpStr
        Me.LabelEx16.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx16.Location = New System.Drawing.Point(9, 140)
        Me.LabelEx16.Name = "LabelEx16"
        Me.LabelEx16.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx16.RefreshWindow = Nothing
        Me.LabelEx16.Size = New System.Drawing.Size(122, 16)
        Me.LabelEx16.StopChangeEvent = True
        Me.LabelEx16.TabIndex = 31
        Me.LabelEx16.Text = "計測値 :"
        Me.LabelEx16.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx16.TextIdent = "Messure"
        Me.LabelEx16.TransparentBackground = True
        Me.LabelEx16.UnitNo = -1
        '
        'LabelEx17
        '
        Me.LabelEx17.DataIdent = ""
        Me.LabelEx17.DataType = FZ_CustomControl.DATATYPE.ntJpStr
        Me.LabelEx17.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx17.Location = New System.Drawing.Point(9, 24)
        Me.LabelEx17.Name = "LabelEx17"
        Me.LabelEx17.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx17.RefreshWindow = Nothing
        Me.LabelEx17.Size = New System.Drawing.Size(139, 16)
        Me.LabelEx17.StopChangeEvent = True
        Me.LabelEx17.TabIndex = 30
        Me.LabelEx17.Text = "表示位置設定 : "
        Me.LabelEx17.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx17.TextIdent = ""
        Me.LabelEx17.TransparentBackground = True
        Me.LabelEx17.UnitNo = -1
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 0
        '
        'imgMainToolStrip
        '
        Me.imgMainToolStrip.DataIdent = ""
        Me.imgMainToolStrip.DataType = FZ_CustomControl.DATATYPE.ntJpStr
        Me.imgMainToolStrip.HandMode = False
        Me.imgMainToolStrip.ImageWindow = Me.imgMain
        Me.imgMainToolStrip.Location = New System.Drawing.Point(373, 495)
        Me.imgMainToolStrip.Margin = New System.Windows.Forms.Padding(48, 24, 48, 24)
        Me.imgMainToolStrip.MoveLength = 20
        Me.imgMainToolStrip.MoveMode = False
        Me.imgMainToolStrip.Name = "imgMainToolStrip"
        Me.imgMainToolStrip.RefreshWindow = Nothing
        Me.imgMainToolStrip.Size = New System.Drawing.Size(640, 31)
        Me.imgMainToolStrip.StopChangeEvent = True
        Me.imgMainToolStrip.TabIndex = 14
        Me.imgMainToolStrip.TextIdent = ""
        Me.imgMainToolStrip.ThumbnailVisible = False
        Me.imgMainToolStrip.TransparentBackground = True
        Me.imgMainToolStrip.UnitNo = -1
        Me.imgMainToolStrip.ZoomMax = 16R
        Me.imgMainToolStrip.ZoomMin = 0.01R
        Me.imgMainToolStrip.ZoomRatio = 0.1R
        '
        'NormalForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1022, 743)
        Me.ControlBox = False
        Me.Controls.Add(Me.tcNormal)
        Me.Controls.Add(Me.tsbNormal)
        Me.Name = "NormalForm"
        Me.tcNormal.ResumeLayout(False)
        Me.tabDisplay.ResumeLayout(False)
        Me.pnlText.ResumeLayout(False)
        Me.pnlFigSetting.ResumeLayout(False)
        Me.pnlFigure.ResumeLayout(False)
        Me.pnlScale.ResumeLayout(False)
        Me.pnlFigCursor.ResumeLayout(False)
        Me.pnlFigEdit.ResumeLayout(False)
        Me.pnlView.ResumeLayout(False)
        Me.grpCond.ResumeLayout(False)
        Me.tabDispPosition.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.grpDispNg.ResumeLayout(False)
        Me.grpDispNg.PerformLayout()
        Me.grpDispOk.ResumeLayout(False)
        Me.grpDispOk.PerformLayout()
        Me.GrpSetPosition.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
