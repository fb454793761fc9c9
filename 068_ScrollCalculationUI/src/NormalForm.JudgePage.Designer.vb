Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        '
        'calStandardPosY
        '
        Me.calStandardPosY.TabIndex = 20
        '
        'calStandardPosY.textIdent
        '
        Me.calStandardPosY.TextIdent = ""
        '
        'calStandardPosY.transparentBackground
        '
        Me.calStandardPosY.TransparentBackground = False
        '
        'calStandardPosY.unitNo
        '
        Me.calStandardPosY.UnitNo = -1
        '
        'calStandardPosX
        '
        '
        'calStandardPosX.calculateStr
        '
        Me.calStandardPosX.CalculateStr = ""
        '
        'calStandardPosX.DataIdent
        '
        Me.calStandardPosX.DataIdent = "expStdX"
        '
        'calStandardPosX.DataType
        '
        Me.calStandardPosX.DataType = FZ_CustomControl.DATATYPE.NUMERIC_2DIGIT
        Me.calStandardPosX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        '
        'calStandardPosX.Location
        '
        Me.calStandardPosX.Location = New System.Drawing.Point(155, 25)
        '
        'calStandardPosX.MaxLength
        '
        Me.calStandardPosX.MaxLength = 256
        Me.calStandardPosX.Name = "calStandardPosX"
        '
        'calStandardPosX.refreshWindow
        '
        Me.calStandardPosX.RefreshWindow = Nothing
        '
        'calStandardPosX.Size
        '
        Me.calStandardPosX.Size = New System.Drawing.Size(174, 20)
        '
        'calStandardPosX.StopChangeEvent
        '
        Me.calStandardPosX.StopChangeEvent = True
        Me.calStandardPosX.TabIndex = 19
        '
        'calStandardPosX.textIdent
        '
        Me.calStandardPosX.TextIdent = ""
        '
        'calStandardPosX.transparentBackground
        '
        Me.calStandardPosX.TransparentBackground = False
        '
        'calStandardPosX.unitNo
        '
        Me.calStandardPosX.UnitNo = -1
        '
        'lblStandardAngle
        '
        '
        'lblStandardAngle.DataIdent
        '
        Me.lblStandardAngle.DataIdent = ""
        '
        'lblStandardAngle.DataType
        '
        Me.lblStandardAngle.DataType = FZ_CustomControl.DATATYPE.[STRING]
        Me.lblStandardAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        '
        'lblStandardAngle.Location
        '
        Me.lblStandardAngle.Location = New System.Drawing.Point(13, 90)
        Me.lblStandardAngle.Name = "lblStandardAngle"
        Me.lblStandardAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        '
        'lblStandardAngle.refreshWindow
        '
        Me.lblStandardAngle.RefreshWindow = Nothing
        '
        'lblStandardAngle.Size
        '
        Me.lblStandardAngle.Size = New System.Drawing.Size(100, 20)
        '
        'lblStandardAngle.StopChangeEvent
        '
        Me.lblStandardAngle.StopChangeEvent = True
        Me.lblStandardAngle.TabIndex = 18
        Me.lblStandardAngle.Text = "角度 :"
        Me.lblStandardAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'lblStandardAngle.textIdent
        '
        Me.lblStandardAngle.TextIdent = "lblAngle"
        '
        'lblStandardAngle.transparentBackground
        '
        Me.lblStandardAngle.TransparentBackground = True
        '
        'lblStandardAngle.unitNo
        '
        Me.lblStandardAngle.UnitNo = -1
        '
        'lblStandardY
        '
        '
        'lblStandardY.DataIdent
        '
        Me.lblStandardY.DataIdent = ""
        '
        'lblStandardY.DataType
        '
        Me.lblStandardY.DataType = FZ_CustomControl.DATATYPE.[STRING]
        Me.lblStandardY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        '
        'lblStandardY.Location
        '
        Me.lblStandardY.Location = New System.Drawing.Point(13, 60)
        Me.lblStandardY.Name = "lblStandardY"
        Me.lblStandardY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        '
        'lblStandardY.refreshWindow
        '
        Me.lblStandardY.RefreshWindow = Nothing
        '
        'lblStandardY.Size
        '
        Me.lblStandardY.Size = New System.Drawing.Size(100, 20)
        '
        'lblStandardY.StopChangeEvent
        '
        Me.lblStandardY.StopChangeEvent = True
        Me.lblStandardY.TabIndex = 16
        Me.lblStandardY.Text = "位置Y :"
        Me.lblStandardY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'lblStandardY.textIdent
        '
        Me.lblStandardY.TextIdent = "lblY"
        '
        'lblStandardY.transparentBackground
        '
        Me.lblStandardY.TransparentBackground = True
        '
        'lblStandardY.unitNo
        '
        Me.lblStandardY.UnitNo = -1
        '
        'lblStandardX
        '
        '
        'lblStandardX.DataIdent
        '
        Me.lblStandardX.DataIdent = ""
        '
        'lblStandardX.DataType
        '
        Me.lblStandardX.DataType = FZ_CustomControl.DATATYPE.[STRING]
        Me.lblStandardX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        '
        'lblStandardX.Location
        '
        Me.lblStandardX.Location = New System.Drawing.Point(13, LOCATION_X)
        Me.lblStandardX.Name = "lblStandardX"
        Me.lblStandardX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        '
        'lblStandardX.refreshWindow
        '
        Me.lblStandardX.RefreshWindow = Nothing
        '
        'lblStandardX.Size
        '
        Me.lblStandardX.Size = New System.Drawing.Size(100, 20)
        '
        'lblStandardX.StopChangeEvent
        '
        Me.lblStandardX.StopChangeEvent = True
        Me.lblStandardX.TabIndex = 14
        Me.lblStandardX.Text = "位置X :"
        Me.lblStandardX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'lblStandardX.textIdent
        '
        Me.lblStandardX.TextIdent = "lblX"
        '
        'lblStandardX.transparentBackground
        '
        Me.lblStandardX.TransparentBackground = True
        '
        'lblStandardX.unitNo
        '
        Me.lblStandardX.UnitNo = -1
        '
        'grpMeasSetting
        '
        Me.grpMeasSetting.Controls.Add(Me.calMeasureTheta)
        Me.grpMeasSetting.Controls.Add(Me.calMeasurePosY)
        Me.grpMeasSetting.Controls.Add(Me.calMeasurePosX)
        Me.grpMeasSetting.Controls.Add(Me.lblMeasureAngle)
        Me.grpMeasSetting.Controls.Add(Me.lblMeasureY)
        Me.grpMeasSetting.Controls.Add(Me.lblMeasureX)
        Me.grpMeasSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMeasSetting.FrameWidth = 2
        Me.grpMeasSetting.Location = New System.Drawing.Point(13, 175)
        Me.grpMeasSetting.Name = "grpMeasSetting"
        Me.grpMeasSetting.Size = New System.Drawing.Size(341, 120)
        '
        'grpMeasSetting.textIdent
        '
        Me.grpMeasSetting.TextIdent = "grpMeasSetting"
        '
        'grpMeasSetting.titleColor
        '
        Me.grpMeasSetting.TitleColor = System.Drawing.SystemColors.WindowText
        '
        'grpMeasSetting.titleFont
        '
        Me.grpMeasSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        '
        'grpMeasSetting.titleText
        '
        Me.grpMeasSetting.TitleText = "計測位置設定"
        '
        'grpMeasSetting.transparentBackground
        '
        Me.grpMeasSetting.TransparentBackground = False
        Me.grpMeasSetting.Visible = False
        '
        'calMeasureTheta
        '
        '
        'calMeasureTheta.calculateStr
        '
        Me.calMeasureTheta.CalculateStr = ""
        '
        'calMeasureTheta.DataIdent
        '
        Me.calMeasureTheta.DataIdent = "expMeasAngle"
        '
        'calMeasureTheta.DataType
        '
        Me.calMeasureTheta.DataType = FZ_CustomControl.DATATYPE.NUMERIC_2DIGIT
        Me.calMeasureTheta.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        '
        'calMeasureTheta.Location
        '
        Me.calMeasureTheta.Location = New System.Drawing.Point(155, 85)
        '
        'calMeasureTheta.MaxLength
        '
        Me.calMeasureTheta.MaxLength = 256
        Me.calMeasureTheta.Name = "calMeasureTheta"
        '
        'calMeasureTheta.refreshWindow
        '
        Me.calMeasureTheta.RefreshWindow = Nothing
        '
        'calMeasureTheta.Size
        '
        Me.calMeasureTheta.Size = New System.Drawing.Size(174, 20)
        '
        'calMeasureTheta.StopChangeEvent
        '
        Me.calMeasureTheta.StopChangeEvent = True
        Me.calMeasureTheta.TabIndex = 24
        '
        'calMeasureTheta.textIdent
        '
        Me.calMeasureTheta.TextIdent = ""
        '
        'calMeasureTheta.transparentBackground
        '
        Me.calMeasureTheta.TransparentBackground = False
        '
        'calMeasureTheta.unitNo
        '
        Me.calMeasureTheta.UnitNo = -1
        '
        'calMeasurePosY
        '
        '
        'calMeasurePosY.calculateStr
        '
        Me.calMeasurePosY.CalculateStr = ""
        '
        'calMeasurePosY.DataIdent
        '
        Me.calMeasurePosY.DataIdent = "expMeasY"
        '
        'calMeasurePosY.DataType
        '
        Me.calMeasurePosY.DataType = FZ_CustomControl.DATATYPE.NUMERIC_2DIGIT
        Me.calMeasurePosY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        '
        'calMeasurePosY.Location
        '
        Me.calMeasurePosY.Location = New System.Drawing.Point(155, 55)
        '
        'calMeasurePosY.MaxLength
        '
        Me.calMeasurePosY.MaxLength = 256
        Me.calMeasurePosY.Name = "calMeasurePosY"
        '
        'calMeasurePosY.refreshWindow
        '
        Me.calMeasurePosY.RefreshWindow = Nothing
        '
        'calMeasurePosY.Size
        '
        Me.calMeasurePosY.Size = New System.Drawing.Size(174, 20)
        '
        'calMeasurePosY.StopChangeEvent
        '
        Me.calMeasurePosY.StopChangeEvent = True
        Me.calMeasurePosY.TabIndex = 23
        '
        'calMeasurePosY.textIdent
        '
        Me.calMeasurePosY.TextIdent = ""
        '
        'calMeasurePosY.transparentBackground
        '
        Me.calMeasurePosY.TransparentBackground = False
        '
        'calMeasurePosY.unitNo
        '
        Me.calMeasurePosY.UnitNo = -1
        '
        'calMeasurePosX
        '
        '
        'calMeasurePosX.calculateStr
        '
        Me.calMeasurePosX.CalculateStr = ""
        '
        'calMeasurePosX.DataIdent
        '
        Me.calMeasurePosX.DataIdent = "expMeasX"
        '
        'calMeasurePosX.DataType
        '
        Me.calMeasurePosX.DataType = FZ_CustomControl.DATATYPE.NUMERIC_2DIGIT
        Me.calMeasurePosX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        '
        'calMeasurePosX.Location
        '
        Me.calMeasurePosX.Location = New System.Drawing.Point(155, 25)
        '
        'calMeasurePosX.MaxLength
        '
        Me.calMeasurePosX.MaxLength = 256
        Me.calMeasurePosX.Name = "calMeasurePosX"
        '
        'calMeasurePosX.refreshWindow
        '
        Me.calMeasurePosX.RefreshWindow = Nothing
        '
        'calMeasurePosX.Size
        '
        Me.calMeasurePosX.Size = New System.Drawing.Size(174, 20)
        '
        'calMeasurePosX.StopChangeEvent
        '
        Me.calMeasurePosX.StopChangeEvent = True
        Me.calMeasurePosX.TabIndex = 22
        '
        'calMeasurePosX.textIdent
        '
        Me.calMeasurePosX.TextIdent = ""
        '
        'calMeasurePosX.transparentBackground
        '
        Me.calMeasurePosX.TransparentBackground = False
        '
        'calMeasurePosX.unitNo
        '
        Me.calMeasurePosX.UnitNo = -1
        '
        'lblMeasureAngle
        '
        '
        'lblMeasureAngle.DataIdent
        '
        Me.lblMeasureAngle.DataIdent = ""
        '
        'lblMeasureAngle.DataType
        '
        Me.lblMeasureAngle.DataType = FZ_CustomControl.DATATYPE.[STRING]
        Me.lblMeasureAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        '
        'lblMeasureAngle.Location
        '
        Me.lblMeasureAngle.Location = New System.Drawing.Point(13, 90)
        Me.lblMeasureAngle.Name = "lblMeasureAngle"
        Me.lblMeasureAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        '
        'lblMeasureAngle.refreshWindow
        '
        Me.lblMeasureAngle.RefreshWindow = Nothing
        '
        'lblMeasureAngle.Size
        '
        Me.lblMeasureAngle.Size = New System.Drawing.Size(100, 20)
        '
        'lblMeasureAngle.StopChangeEvent
        '
        Me.lblMeasureAngle.StopChangeEvent = True
        Me.lblMeasureAngle.TabIndex = 18
        Me.lblMeasureAngle.Text = "角度 :"
        Me.lblMeasureAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'lblMeasureAngle.textIdent
        '
        Me.lblMeasureAngle.TextIdent = "lblAngle"
        '
        'lblMeasureAngle.transparentBackground
        '
        Me.lblMeasureAngle.TransparentBackground = True
        '
        'lblMeasureAngle.unitNo
        '
        Me.lblMeasureAngle.UnitNo = -1
        '
        'lblMeasureY
        '
        '
        'lblMeasureY.DataIdent
        '
        Me.lblMeasureY.DataIdent = ""
        '
        'lblMeasureY.DataType
        '
        Me.lblMeasureY.DataType = FZ_CustomControl.DATATYPE.[STRING]
        Me.lblMeasureY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        '
        'lblMeasureY.Location
        '
        Me.lblMeasureY.Location = New System.Drawing.Point(13, 60)
        Me.lblMeasureY.Name = "lblMeasureY"
        Me.lblMeasureY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        '
        'lblMeasureY.refreshWindow
        '
        Me.lblMeasureY.RefreshWindow = Nothing
        '
        'lblMeasureY.Size
        '
        Me.lblMeasureY.Size = New System.Drawing.Size(100, 20)
        '
        'lblMeasureY.StopChangeEvent
        '
        Me.lblMeasureY.StopChangeEvent = True
        Me.lblMeasureY.TabIndex = 16
        Me.lblMeasureY.Text = "位置Y :"
        Me.lblMeasureY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'lblMeasureY.textIdent
        '
        Me.lblMeasureY.TextIdent = "lblY"
        '
        'lblMeasureY.transparentBackground
        '
        Me.lblMeasureY.TransparentBackground = True
        '
        'lblMeasureY.unitNo
        '
        Me.lblMeasureY.UnitNo = -1
        '
        'lblMeasureX
        '
        '
        'lblMeasureX.DataIdent
        '
        Me.lblMeasureX.DataIdent = ""
        '
        'lblMeasureX.DataType
        '
        Me.lblMeasureX.DataType = FZ_CustomControl.DATATYPE.[STRING]
        Me.lblMeasureX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        '
        'lblMeasureX.Location
        '
        Me.lblMeasureX.Location = New System.Drawing.Point(13, LOCATION_X)
        Me.lblMeasureX.Name = "lblMeasureX"
        Me.lblMeasureX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        '
        'lblMeasureX.refreshWindow
        '
        Me.lblMeasureX.RefreshWindow = Nothing
        '
        'lblMeasureX.Size
        '
        Me.lblMeasureX.Size = New System.Drawing.Size(100, 20)
        '
        'lblMeasureX.StopChangeEvent
        '
        Me.lblMeasureX.StopChangeEvent = True
        Me.lblMeasureX.TabIndex = 14
        Me.lblMeasureX.Text = "位置X :"
        Me.lblMeasureX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'lblMeasureX.textIdent
        '
        Me.lblMeasureX.TextIdent = "lblX"
        '
        'lblMeasureX.transparentBackground
        '
        Me.lblMeasureX.TransparentBackground = True
        '
        'lblMeasureX.unitNo
        '
        Me.lblMeasureX.UnitNo = -1
        '
        'tabJudge
        '
        Me.tabJudge.Controls.Add(Me.grpJudgeXYZWPR)
        Me.tabJudge.Controls.Add(Me.grpJudgeXY)
        Me.tabJudge.Controls.Add(Me.chkReferenceSetting)
        Me.tabJudge.Controls.Add(Me.grpJudgeXYL)
        Me.tabJudge.Controls.Add(Me.grpJudgeXYT)
        Me.tabJudge.Controls.Add(Me.grpJudgeUVW)
        Me.tabJudge.Controls.Add(Me.grpJudgeUVWR)
        Me.tabJudge.Controls.Add(Me.btnMeasure)
        Me.tabJudge.Controls.Add(Me.LabelEx60)
        Me.tabJudge.Location = New System.Drawing.Point(4, 23)
        Me.tabJudge.Name = "tabJudge"
        Me.tabJudge.Size = New System.Drawing.Size(1016, 701)
        Me.tabJudge.Text = "判定条件"
        '
        'grpJudgeXYZWPR
        '
        Me.grpJudgeXYZWPR.Controls.Add(Me.lmtXYZWPRMoveRoll)
        Me.grpJudgeXYZWPR.Controls.Add(Me.lblXYZWPRMovingRoll)
        Me.grpJudgeXYZWPR.Controls.Add(Me.LabelEx79)
        Me.grpJudgeXYZWPR.Controls.Add(Me.lmtXYZWPRMovePitch)
        Me.grpJudgeXYZWPR.Controls.Add(Me.lblXYZWPRMovingPitch)
        Me.grpJudgeXYZWPR.Controls.Add(Me.lblXYZWPRMovedPitch)
        Me.grpJudgeXYZWPR.Controls.Add(Me.lmtXYZWPRMoveYaw)
        Me.grpJudgeXYZWPR.Controls.Add(Me.lmtXYZWPRMoveY)
        Me.grpJudgeXYZWPR.Controls.Add(Me.lmtXYZWPRMoveX)
        Me.grpJudgeXYZWPR.Controls.Add(Me.lblXYZWPRMovingYaw)
        Me.grpJudgeXYZWPR.Controls.Add(Me.lblXYZWPRMovingY)
        Me.grpJudgeXYZWPR.Controls.Add(Me.lblXYZWPRMovingX)
        Me.grpJudgeXYZWPR.Controls.Add(Me.lblXYZWPRMovedYaw)
        Me.grpJudgeXYZWPR.Controls.Add(Me.lblXYZWPRMovedY)
        Me.grpJudgeXYZWPR.Controls.Add(Me.lblXYZWPRMovedX)
        Me.grpJudgeXYZWPR.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeXYZWPR.FrameWidth = 2
        Me.grpJudgeXYZWPR.Location = New System.Drawing.Point(13, 46)
        Me.grpJudgeXYZWPR.Name = "grpJudgeXYZWPR"
        Me.grpJudgeXYZWPR.Size = New System.Drawing.Size(341, 254)
        '
        'grpJudgeXYZWPR.textIdent
        '
        Me.grpJudgeXYZWPR.TextIdent = "grpJudgeCondition"
        '
        'grpJudgeXYZWPR.titleColor
        '
        Me.grpJudgeXYZWPR.TitleColor = System.Drawing.SystemColors.WindowText
        '
        'grpJudgeXYZWPR.titleFont
        '
        Me.grpJudgeXYZWPR.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        '
        'grpJudgeXYZWPR.titleText
        '
        Me.grpJudgeXYZWPR.TitleText = "判定条件"
        '
        'grpJudgeXYZWPR.transparentBackground
        '
        Me.grpJudgeXYZWPR.TransparentBackground = False
        Me.grpJudgeXYZWPR.Visible = False
        '
        'lmtXYZWPRMoveRoll
        '
        Me.lmtXYZWPRMoveRoll.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        '
        'lmtXYZWPRMoveRoll.DataIdent
        '
        Me.lmtXYZWPRMoveRoll.DataIdent = ""
        Me.lmtXYZWPRMoveRoll.DataIdentLow = ""
        Me.lmtXYZWPRMoveRoll.DataIdentUpp = ""
        Me.lmtXYZWPRMoveRoll.DataType = FZ_CustomControl.DATATYPE.NUMERIC_2DIGIT
        Me.lmtXYZWPRMoveRoll.DecimalDigits = 4
        Me.lmtXYZWPRMoveRoll.Location = New System.Drawing.Point(106, 222)
        Me.lmtXYZWPRMoveRoll.LowValue = -99999.9999R
        Me.lmtXYZWPRMoveRoll.MaxValue = CType(180, Double)
        Me.lmtXYZWPRMoveRoll.MinValue = CType(-180, Double)
        Me.lmtXYZWPRMoveRoll.Name = "lmtXYZWPRMoveRoll"
        '
        'lmtXYZWPRMoveRoll.refreshWindow
        '
        Me.lmtXYZWPRMoveRoll.RefreshWindow = Nothing
        Me.lmtXYZWPRMoveRoll.Size = New System.Drawing.Size(223, 20)
        '
        'lmtXYZWPRMoveRoll.StopChangeEvent
        '
        Me.lmtXYZWPRMoveRoll.StopChangeEvent = True
        Me.lmtXYZWPRMoveRoll.TabIndex = 79
        Me.lmtXYZWPRMoveRoll.Text = "LimitBox1"
        '
        'lmtXYZWPRMoveRoll.textIdent
        '
        Me.lmtXYZWPRMoveRoll.TextIdent = ""
        '
        'lmtXYZWPRMoveRoll.transparentBackground
        '
        Me.lmtXYZWPRMoveRoll.TransparentBackground = True
        Me.lmtXYZWPRMoveRoll.UnitNo = -1
        Me.lmtXYZWPRMoveRoll.UppValue = CType(180, Double)
        '
        'lblXYZWPRMovingRoll
        '
        '
        'lblXYZWPRMovingRoll.DataIdent
        '
        Me.lblXYZWPRMovingRoll.DataIdent = "moveRoll"
        '
        'lblXYZWPRMovingRoll.DataType
        '
        Me.lblXYZWPRMovingRoll.DataType = FZ_CustomControl.DATATYPE.NUMERIC_2DIGIT
        Me.lblXYZWPRMovingRoll.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        '
        'lblXYZWPRMovingRoll.Location
        '
        Me.lblXYZWPRMovingRoll.Location = New System.Drawing.Point(155, 205)
        Me.lblXYZWPRMovingRoll.Name = "lblXYZWPRMovingRoll"
        Me.lblXYZWPRMovingRoll.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        '
        'lblXYZWPRMovingRoll.refreshWindow
        '
        Me.lblXYZWPRMovingRoll.RefreshWindow = Nothing
        '
        'lblXYZWPRMovingRoll.Size
        '
        Me.lblXYZWPRMovingRoll.Size = New System.Drawing.Size(100, 15)
        '
        'lblXYZWPRMovingRoll.StopChangeEvent
        '
        Me.lblXYZWPRMovingRoll.StopChangeEvent = True
        Me.lblXYZWPRMovingRoll.TabIndex = 78
        Me.lblXYZWPRMovingRoll.Text = "0.0000"
        Me.lblXYZWPRMovingRoll.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'lblXYZWPRMovingRoll.textIdent
        '
        Me.lblXYZWPRMovingRoll.TextIdent = "lblAngle"
        '
        'lblXYZWPRMovingRoll.transparentBackground
        '
        Me.lblXYZWPRMovingRoll.TransparentBackground = True
        '
        'lblXYZWPRMovingRoll.unitNo
        '
        Me.lblXYZWPRMovingRoll.UnitNo = -1
        '
        'LabelEx79
        '
        '
        'LabelEx79.DataIdent
        '
        Me.LabelEx79.DataIdent = ""
        '
        'LabelEx79.DataType
        '
        Me.LabelEx79.DataType = FZ_CustomControl.DATATYPE.[STRING]
        Me.LabelEx79.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        '
        'LabelEx79.Location
        '
        Me.LabelEx79.Location = New System.Drawing.Point(13, 205)
        Me.LabelEx79.Name = "LabelEx79"
        Me.LabelEx79.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        '
        'LabelEx79.refreshWindow
        '
        Me.LabelEx79.RefreshWindow = Nothing
        '
        'LabelEx79.Size
        '
        Me.LabelEx79.Size = New System.Drawing.Size(150, 20)
        '
        'LabelEx79.StopChangeEvent
        '
        Me.LabelEx79.StopChangeEvent = True
        Me.LabelEx79.TabIndex = 77
        Me.LabelEx79.Text = "Roll軸移動量 ："
        Me.LabelEx79.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'LabelEx79.textIdent
        '
        Me.LabelEx79.TextIdent = "MovedRoll"
        '
        'LabelEx79.transparentBackground
        '
        Me.LabelEx79.TransparentBackground = True
        '
        'LabelEx79.unitNo
        '
        Me.LabelEx79.UnitNo = -1
        '
        'lmtXYZWPRMovePitch
        '
        Me.lmtXYZWPRMovePitch.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        '
        'lmtXYZWPRMovePitch.DataIdent
        '
        Me.lmtXYZWPRMovePitch.DataIdent = ""
        Me.lmtXYZWPRMovePitch.DataIdentLow = ""
        Me.lmtXYZWPRMovePitch.DataIdentUpp = ""
        Me.lmtXYZWPRMovePitch.DataType = FZ_CustomControl.DATATYPE.NUMERIC_2DIGIT
        Me.lmtXYZWPRMovePitch.DecimalDigits = 4
        Me.lmtXYZWPRMovePitch.Location = New System.Drawing.Point(106, 177)
        Me.lmtXYZWPRMovePitch.LowValue = -99999.9999R
        Me.lmtXYZWPRMovePitch.MaxValue = CType(180, Double)
        Me.lmtXYZWPRMovePitch.MinValue = CType(-180, Double)
        Me.lmtXYZWPRMovePitch.Name = "lmtXYZWPRMovePitch"
        '
        'lmtXYZWPRMovePitch.refreshWindow
        '
        Me.lmtXYZWPRMovePitch.RefreshWindow = Nothing
        Me.lmtXYZWPRMovePitch.Size = New System.Drawing.Size(223, 20)
        '
        'lmtXYZWPRMovePitch.StopChangeEvent
        '
        Me.lmtXYZWPRMovePitch.StopChangeEvent = True
        Me.lmtXYZWPRMovePitch.TabIndex = 76
        Me.lmtXYZWPRMovePitch.Text = "LimitBox1"
        '
        'lmtXYZWPRMovePitch.textIdent
        '
        Me.lmtXYZWPRMovePitch.TextIdent = ""
        '
        'lmtXYZWPRMovePitch.transparentBackground
        '
        Me.lmtXYZWPRMovePitch.TransparentBackground = True
        Me.lmtXYZWPRMovePitch.UnitNo = -1
        Me.lmtXYZWPRMovePitch.UppValue = CType(180, Double)
        '
        'lblXYZWPRMovingPitch
        '
        '
        'lblXYZWPRMovingPitch.DataIdent
        '
        Me.lblXYZWPRMovingPitch.DataIdent = "movePitch"
        '
        'lblXYZWPRMovingPitch.DataType
        '
        Me.lblXYZWPRMovingPitch.DataType = FZ_CustomControl.DATATYPE.NUMERIC_2DIGIT
        Me.lblXYZWPRMovingPitch.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        '
        'lblXYZWPRMovingPitch.Location
        '
        Me.lblXYZWPRMovingPitch.Location = New System.Drawing.Point(155, 160)
        Me.lblXYZWPRMovingPitch.Name = "lblXYZWPRMovingPitch"
        Me.lblXYZWPRMovingPitch.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        '
        'lblXYZWPRMovingPitch.refreshWindow
        '
        Me.lblXYZWPRMovingPitch.RefreshWindow = Nothing
        '
        'lblXYZWPRMovingPitch.Size
        '
        Me.lblXYZWPRMovingPitch.Size = New System.Drawing.Size(100, 15)
        '
        'lblXYZWPRMovingPitch.StopChangeEvent
        '
        Me.lblXYZWPRMovingPitch.StopChangeEvent = True
        Me.lblXYZWPRMovingPitch.TabIndex = 75
        Me.lblXYZWPRMovingPitch.Text = "0.0000"
        Me.lblXYZWPRMovingPitch.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'lblXYZWPRMovingPitch.textIdent
        '
        Me.lblXYZWPRMovingPitch.TextIdent = "lblAngle"
        '
        'lblXYZWPRMovingPitch.transparentBackground
        '
        Me.lblXYZWPRMovingPitch.TransparentBackground = True
        '
        'lblXYZWPRMovingPitch.unitNo
        '
        Me.lblXYZWPRMovingPitch.UnitNo = -1
        '
        'lblXYZWPRMovedPitch
        '
        '
        'lblXYZWPRMovedPitch.DataIdent
        '
        Me.lblXYZWPRMovedPitch.DataIdent = ""
        '
        'lblXYZWPRMovedPitch.DataType
        '
        Me.lblXYZWPRMovedPitch.DataType = FZ_CustomControl.DATATYPE.[STRING]
        Me.lblXYZWPRMovedPitch.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        '
        'lblXYZWPRMovedPitch.Location
        '
        Me.lblXYZWPRMovedPitch.Location = New System.Drawing.Point(13, 160)
        Me.lblXYZWPRMovedPitch.Name = "lblXYZWPRMovedPitch"
        Me.lblXYZWPRMovedPitch.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        '
        'lblXYZWPRMovedPitch.refreshWindow
        '
        Me.lblXYZWPRMovedPitch.RefreshWindow = Nothing
        '
        'lblXYZWPRMovedPitch.Size
        '
        Me.lblXYZWPRMovedPitch.Size = New System.Drawing.Size(150, 20)
        '
        'lblXYZWPRMovedPitch.StopChangeEvent
        '
        Me.lblXYZWPRMovedPitch.StopChangeEvent = True
        Me.lblXYZWPRMovedPitch.TabIndex = 74
        Me.lblXYZWPRMovedPitch.Text = "Pitch軸移動量 ："
        Me.lblXYZWPRMovedPitch.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'lblXYZWPRMovedPitch.textIdent
        '
        Me.lblXYZWPRMovedPitch.TextIdent = "MovedPitch"
        '
        'lblXYZWPRMovedPitch.transparentBackground
        '
        Me.lblXYZWPRMovedPitch.TransparentBackground = True
        '
        'lblXYZWPRMovedPitch.unitNo
        '
        Me.lblXYZWPRMovedPitch.UnitNo = -1
        '
        'lmtXYZWPRMoveYaw
        '
        Me.lmtXYZWPRMoveYaw.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        '
        'lmtXYZWPRMoveYaw.DataIdent
        '
        Me.lmtXYZWPRMoveYaw.DataIdent = ""
        Me.lmtXYZWPRMoveYaw.DataIdentLow = ""
        Me.lmtXYZWPRMoveYaw.DataIdentUpp = ""
        Me.lmtXYZWPRMoveYaw.DataType = FZ_CustomControl.DATATYPE.NUMERIC_2DIGIT
        Me.lmtXYZWPRMoveYaw.DecimalDigits = 4
        Me.lmtXYZWPRMoveYaw.Location = New System.Drawing.Point(106, LOCATION_LMTT)
        Me.lmtXYZWPRMoveYaw.LowValue = -99999.9999R
        Me.lmtXYZWPRMoveYaw.MaxValue = CType(180, Double)
        Me.lmtXYZWPRMoveYaw.MinValue = CType(-180, Double)
        Me.lmtXYZWPRMoveYaw.Name = "lmtXYZWPRMoveYaw"
        '
        'lmtXYZWPRMoveYaw.refreshWindow
        '
        Me.lmtXYZWPRMoveYaw.RefreshWindow = Nothing
        Me.lmtXYZWPRMoveYaw.Size = New System.Drawing.Size(223, 20)
        '
        'lmtXYZWPRMoveYaw.StopChangeEvent
        '
        Me.lmtXYZWPRMoveYaw.StopChangeEvent = True
        Me.lmtXYZWPRMoveYaw.TabIndex = 73
        Me.lmtXYZWPRMoveYaw.Text = "LimitBox1"
        '
        'lmtXYZWPRMoveYaw.textIdent
        '
        Me.lmtXYZWPRMoveYaw.TextIdent = ""
        '
        'lmtXYZWPRMoveYaw.transparentBackground
        '
        Me.lmtXYZWPRMoveYaw.TransparentBackground = True
        Me.lmtXYZWPRMoveYaw.UnitNo = -1
        Me.lmtXYZWPRMoveYaw.UppValue = CType(180, Double)
        '
        'lmtXYZWPRMoveY
        '
        Me.lmtXYZWPRMoveY.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        '
        'lmtXYZWPRMoveY.DataIdent
        '
        Me.lmtXYZWPRMoveY.DataIdent = ""
        Me.lmtXYZWPRMoveY.DataIdentLow = ""
        Me.lmtXYZWPRMoveY.DataIdentUpp = ""
        Me.lmtXYZWPRMoveY.DataType = FZ_CustomControl.DATATYPE.NUMERIC_2DIGIT
        Me.lmtXYZWPRMoveY.DecimalDigits = 4
        Me.lmtXYZWPRMoveY.Location = New System.Drawing.Point(106, LOCATION_LMTY)
        Me.lmtXYZWPRMoveY.LowValue = -99999.9999R
        Me.lmtXYZWPRMoveY.MaxValue = 99999.9999R
        Me.lmtXYZWPRMoveY.MinValue = -99999.9999R
        Me.lmtXYZWPRMoveY.Name = "lmtXYZWPRMoveY"
        '
        'lmtXYZWPRMoveY.refreshWindow
        '
        Me.lmtXYZWPRMoveY.RefreshWindow = Nothing
        Me.lmtXYZWPRMoveY.Size = New System.Drawing.Size(223, 20)
        '
        'lmtXYZWPRMoveY.StopChangeEvent
        '
        Me.lmtXYZWPRMoveY.StopChangeEvent = True
        Me.lmtXYZWPRMoveY.TabIndex = 72
        Me.lmtXYZWPRMoveY.Text = "LimitBox16"
        '
        'lmtXYZWPRMoveY.textIdent
        '
        Me.lmtXYZWPRMoveY.TextIdent = ""
        '
        'lmtXYZWPRMoveY.transparentBackground
        '
        Me.lmtXYZWPRMoveY.TransparentBackground = True
        Me.lmtXYZWPRMoveY.UnitNo = -1
        Me.lmtXYZWPRMoveY.UppValue = 99999.9999R
        '
        'lmtXYZWPRMoveX
        '
        Me.lmtXYZWPRMoveX.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        '
        'lmtXYZWPRMoveX.DataIdent
        '
        Me.lmtXYZWPRMoveX.DataIdent = ""
        Me.lmtXYZWPRMoveX.DataIdentLow = ""
        Me.lmtXYZWPRMoveX.DataIdentUpp = ""
        Me.lmtXYZWPRMoveX.DataType = FZ_CustomControl.DATATYPE.NUMERIC_2DIGIT
        Me.lmtXYZWPRMoveX.DecimalDigits = 4
        Me.lmtXYZWPRMoveX.Location = New System.Drawing.Point(106, LOCATION_LMTX)
        Me.lmtXYZWPRMoveX.LowValue = -99999.9999R
        Me.lmtXYZWPRMoveX.MaxValue = 99999.9999R
        Me.lmtXYZWPRMoveX.MinValue = -99999.9999R
        Me.lmtXYZWPRMoveX.Name = "lmtXYZWPRMoveX"
        '
        'lmtXYZWPRMoveX.refreshWindow
        '
        Me.lmtXYZWPRMoveX.RefreshWindow = Nothing
        Me.lmtXYZWPRMoveX.Size = New System.Drawing.Size(223, 20)
        '
        'lmtXYZWPRMoveX.StopChangeEvent
        '
        Me.lmtXYZWPRMoveX.StopChangeEvent = True
        Me.lmtXYZWPRMoveX.TabIndex = 71
        Me.lmtXYZWPRMoveX.Text = "LimitBox1"
        '
        'lmtXYZWPRMoveX.textIdent
        '
        Me.lmtXYZWPRMoveX.TextIdent = ""
        '
        'lmtXYZWPRMoveX.transparentBackground
        '
        Me.lmtXYZWPRMoveX.TransparentBackground = True
        Me.lmtXYZWPRMoveX.UnitNo = -1
        Me.lmtXYZWPRMoveX.UppValue = 99999.9999R
        '
        'lblXYZWPRMovingYaw
        '
        '
        'lblXYZWPRMovingYaw.DataIdent
        '
        Me.lblXYZWPRMovingYaw.DataIdent = "moveYaw"
        '
        'lblXYZWPRMovingYaw.DataType
        '
        Me.lblXYZWPRMovingYaw.DataType = FZ_CustomControl.DATATYPE.NUMERIC_2DIGIT
        Me.lblXYZWPRMovingYaw.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        '
        'lblXYZWPRMovingYaw.Location
        '
        Me.lblXYZWPRMovingYaw.Location = New System.Drawing.Point(155, LOCATION_T)
        Me.lblXYZWPRMovingYaw.Name = "lblXYZWPRMovingYaw"
        Me.lblXYZWPRMovingYaw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        '
        'lblXYZWPRMovingYaw.refreshWindow
        '
        Me.lblXYZWPRMovingYaw.RefreshWindow = Nothing
        '
        'lblXYZWPRMovingYaw.Size
        '
        Me.lblXYZWPRMovingYaw.Size = New System.Drawing.Size(100, 15)
        '
        'lblXYZWPRMovingYaw.StopChangeEvent
        '
        Me.lblXYZWPRMovingYaw.StopChangeEvent = True
        Me.lblXYZWPRMovingYaw.TabIndex = 31
        Me.lblXYZWPRMovingYaw.Text = "0.0000"
        Me.lblXYZWPRMovingYaw.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'lblXYZWPRMovingYaw.textIdent
        '
        Me.lblXYZWPRMovingYaw.TextIdent = "lblAngle"
        '
        'lblXYZWPRMovingYaw.transparentBackground
        '
        Me.lblXYZWPRMovingYaw.TransparentBackground = True
        '
        'lblXYZWPRMovingYaw.unitNo
        '
        Me.lblXYZWPRMovingYaw.UnitNo = -1
        '
        'lblXYZWPRMovingY
        '
        '
        'lblXYZWPRMovingY.DataIdent
        '
        Me.lblXYZWPRMovingY.DataIdent = "moveY"
        '
        'lblXYZWPRMovingY.DataType
        '
        Me.lblXYZWPRMovingY.DataType = FZ_CustomControl.DATATYPE.NUMERIC_2DIGIT
        Me.lblXYZWPRMovingY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        '
        'lblXYZWPRMovingY.Location
        '
        Me.lblXYZWPRMovingY.Location = New System.Drawing.Point(155, LOCATION_Y)
        Me.lblXYZWPRMovingY.Name = "lblXYZWPRMovingY"
        Me.lblXYZWPRMovingY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        '
        'lblXYZWPRMovingY.refreshWindow
        '
        Me.lblXYZWPRMovingY.RefreshWindow = Nothing
        '
        'lblXYZWPRMovingY.Size
        '
        Me.lblXYZWPRMovingY.Size = New System.Drawing.Size(100, 15)
        '
        'lblXYZWPRMovingY.StopChangeEvent
        '
        Me.lblXYZWPRMovingY.StopChangeEvent = True
        Me.lblXYZWPRMovingY.TabIndex = 31
        Me.lblXYZWPRMovingY.Text = "0.0000"
        Me.lblXYZWPRMovingY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'lblXYZWPRMovingY.textIdent
        '
        Me.lblXYZWPRMovingY.TextIdent = "lblAngle"
        '
        'lblXYZWPRMovingY.transparentBackground
        '
        Me.lblXYZWPRMovingY.TransparentBackground = True
        '
        'lblXYZWPRMovingY.unitNo
        '
        Me.lblXYZWPRMovingY.UnitNo = -1
        '
        'lblXYZWPRMovingX
        '
        '
        'lblXYZWPRMovingX.DataIdent
        '
        Me.lblXYZWPRMovingX.DataIdent = "moveX"
        '
        'lblXYZWPRMovingX.DataType
        '
        Me.lblXYZWPRMovingX.DataType = FZ_CustomControl.DATATYPE.NUMERIC_2DIGIT
        Me.lblXYZWPRMovingX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        '
        'lblXYZWPRMovingX.Location
        '
        Me.lblXYZWPRMovingX.Location = New System.Drawing.Point(155, 28)
        Me.lblXYZWPRMovingX.Name = "lblXYZWPRMovingX"
        Me.lblXYZWPRMovingX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        '
        'lblXYZWPRMovingX.refreshWindow
        '
        Me.lblXYZWPRMovingX.RefreshWindow = Nothing
        '
        'lblXYZWPRMovingX.Size
        '
        Me.lblXYZWPRMovingX.Size = New System.Drawing.Size(100, 15)
        '
        'lblXYZWPRMovingX.StopChangeEvent
        '
        Me.lblXYZWPRMovingX.StopChangeEvent = True
        Me.lblXYZWPRMovingX.TabIndex = 30
        Me.lblXYZWPRMovingX.Text = "0.0000"
        Me.lblXYZWPRMovingX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'lblXYZWPRMovingX.textIdent
        '
        Me.lblXYZWPRMovingX.TextIdent = "lblAngle"
        '
        'lblXYZWPRMovingX.transparentBackground
        '
        Me.lblXYZWPRMovingX.TransparentBackground = True
        '
        'lblXYZWPRMovingX.unitNo
        '
        Me.lblXYZWPRMovingX.UnitNo = -1
        '
        'lblXYZWPRMovedYaw
        '
        '
        'lblXYZWPRMovedYaw.DataIdent
        '
        Me.lblXYZWPRMovedYaw.DataIdent = ""
        '
        'lblXYZWPRMovedYaw.DataType
        '
        Me.lblXYZWPRMovedYaw.DataType = FZ_CustomControl.DATATYPE.[STRING]
        Me.lblXYZWPRMovedYaw.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        '
        'lblXYZWPRMovedYaw.Location
        '
        Me.lblXYZWPRMovedYaw.Location = New System.Drawing.Point(13, LOCATION_T)
        Me.lblXYZWPRMovedYaw.Name = "lblXYZWPRMovedYaw"
        Me.lblXYZWPRMovedYaw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        '
        'lblXYZWPRMovedYaw.refreshWindow
        '
        Me.lblXYZWPRMovedYaw.RefreshWindow = Nothing
        '
        'lblXYZWPRMovedYaw.Size
        '
        Me.lblXYZWPRMovedYaw.Size = New System.Drawing.Size(150, 20)
        '
        'lblXYZWPRMovedYaw.StopChangeEvent
        '
        Me.lblXYZWPRMovedYaw.StopChangeEvent = True
        Me.lblXYZWPRMovedYaw.TabIndex = 27
        Me.lblXYZWPRMovedYaw.Text = "Yaw軸移動量 ："
        Me.lblXYZWPRMovedYaw.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'lblXYZWPRMovedYaw.textIdent
        '
        Me.lblXYZWPRMovedYaw.TextIdent = "MovedYaw"
        '
        'lblXYZWPRMovedYaw.transparentBackground
        '
        Me.lblXYZWPRMovedYaw.TransparentBackground = True
        '
        'lblXYZWPRMovedYaw.unitNo
        '
        Me.lblXYZWPRMovedYaw.UnitNo = -1
        '
        'lblXYZWPRMovedY
        '
        '
        'lblXYZWPRMovedY.DataIdent
        '
        Me.lblXYZWPRMovedY.DataIdent = ""
        '
        'lblXYZWPRMovedY.DataType
        '
        Me.lblXYZWPRMovedY.DataType = FZ_CustomControl.DATATYPE.[STRING]
        Me.lblXYZWPRMovedY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        '
        'lblXYZWPRMovedY.Location
        '
        Me.lblXYZWPRMovedY.Location = New System.Drawing.Point(13, LOCATION_Y)
        Me.lblXYZWPRMovedY.Name = "lblXYZWPRMovedY"
        Me.lblXYZWPRMovedY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        '
        'lblXYZWPRMovedY.refreshWindow
        '
        Me.lblXYZWPRMovedY.RefreshWindow = Nothing
        '
        'lblXYZWPRMovedY.Size
        '
        Me.lblXYZWPRMovedY.Size = New System.Drawing.Size(150, 20)
        '
        'lblXYZWPRMovedY.StopChangeEvent
        '
        Me.lblXYZWPRMovedY.StopChangeEvent = True
        Me.lblXYZWPRMovedY.TabIndex = 26
        Me.lblXYZWPRMovedY.Text = "Y軸移動量 ："
        Me.lblXYZWPRMovedY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'lblXYZWPRMovedY.textIdent
        '
        Me.lblXYZWPRMovedY.TextIdent = "MovedY"
        '
        'lblXYZWPRMovedY.transparentBackground
        '
        Me.lblXYZWPRMovedY.TransparentBackground = True
        '
        'lblXYZWPRMovedY.unitNo
        '
        Me.lblXYZWPRMovedY.UnitNo = -1
        '
        'lblXYZWPRMovedX
        '
        '
        'lblXYZWPRMovedX.DataIdent
        '
        Me.lblXYZWPRMovedX.DataIdent = ""
        '
        'lblXYZWPRMovedX.DataType
        '
        Me.lblXYZWPRMovedX.DataType = FZ_CustomControl.DATATYPE.[STRING]
        Me.lblXYZWPRMovedX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        '
        'lblXYZWPRMovedX.Location
        '
        Me.lblXYZWPRMovedX.Location = New System.Drawing.Point(13, 29)
        Me.lblXYZWPRMovedX.Name = "lblXYZWPRMovedX"
        Me.lblXYZWPRMovedX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        '
        'lblXYZWPRMovedX.refreshWindow
        '
        Me.lblXYZWPRMovedX.RefreshWindow = Nothing
        '
        'lblXYZWPRMovedX.Size
        '
        Me.lblXYZWPRMovedX.Size = New System.Drawing.Size(150, 20)
        '
        'lblXYZWPRMovedX.StopChangeEvent
        '
        Me.lblXYZWPRMovedX.StopChangeEvent = True
        Me.lblXYZWPRMovedX.TabIndex = 25
        Me.lblXYZWPRMovedX.Text = "X軸移動量 ："
        Me.lblXYZWPRMovedX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'lblXYZWPRMovedX.textIdent
        '
        Me.lblXYZWPRMovedX.TextIdent = "MovedX"
        '
        'lblXYZWPRMovedX.transparentBackground
        '
        Me.lblXYZWPRMovedX.TransparentBackground = True
        '
        'lblXYZWPRMovedX.unitNo
        '
        Me.lblXYZWPRMovedX.UnitNo = -1
        '
        'grpJudgeXY
        '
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
        Me.grpJudgeXY.Size = New System.Drawing.Size(341, 120)
        '
        'grpJudgeXY.textIdent
        '
        Me.grpJudgeXY.TextIdent = "grpJudgeCondition"
        '
        'grpJudgeXY.titleColor
        '
        Me.grpJudgeXY.TitleColor = System.Drawing.SystemColors.WindowText
        '
        'grpJudgeXY.titleFont
        '
        Me.grpJudgeXY.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        '
        'grpJudgeXY.titleText
        '
        Me.grpJudgeXY.TitleText = "判定条件"
        '
        'grpJudgeXY.transparentBackground
        '
        Me.grpJudgeXY.TransparentBackground = False
        Me.grpJudgeXY.Visible = False
        '
        'lmtXYMoveY
        '
        Me.lmtXYMoveY.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        '
        'lmtXYMoveY.DataIdent
        '
        Me.lmtXYMoveY.DataIdent = ""
        Me.lmtXYMoveY.DataIdentLow = ""
        Me.lmtXYMoveY.DataIdentUpp = ""
        Me.lmtXYMoveY.DataType = FZ_CustomControl.DATATYPE.NUMERIC_2DIGIT
        Me.lmtXYMoveY.DecimalDigits = 4
        Me.lmtXYMoveY.Location = New System.Drawing.Point(106, 81)
        Me.lmtXYMoveY.LowValue = -99999.9999R
        Me.lmtXYMoveY.MaxValue = 99999.9999R
        Me.lmtXYMoveY.MinValue = -99999.9999R
        Me.lmtXYMoveY.Name = "lmtXYMoveY"
        '
        'lmtXYMoveY.refreshWindow
        '
        Me.lmtXYMoveY.RefreshWindow = Nothing
        Me.lmtXYMoveY.Size = New System.Drawing.Size(223, 20)
        '
        'lmtXYMoveY.StopChangeEvent
        '
        Me.lmtXYMoveY.StopChangeEvent = True
        Me.lmtXYMoveY.TabIndex = 72
        Me.lmtXYMoveY.Text = "LimitBox24"
        '
        'lmtXYMoveY.textIdent
        '
        Me.lmtXYMoveY.TextIdent = ""
        '
        'lmtXYMoveY.transparentBackground
        '
        Me.lmtXYMoveY.TransparentBackground = True
        Me.lmtXYMoveY.UnitNo = -1
        Me.lmtXYMoveY.UppValue = 99999.9999R
        '
        'lmtXYMoveX
        '
        Me.lmtXYMoveX.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        '
        'lmtXYMoveX.DataIdent
        '
        Me.lmtXYMoveX.DataIdent = ""
        Me.lmtXYMoveX.DataIdentLow = ""
        Me.lmtXYMoveX.DataIdentUpp = ""
        Me.lmtXYMoveX.DataType = FZ_CustomControl.DATATYPE.NUMERIC_2DIGIT
        Me.lmtXYMoveX.DecimalDigits = 4
        Me.lmtXYMoveX.Location = New System.Drawing.Point(106, LOCATION_LMTX)
        Me.lmtXYMoveX.LowValue = -99999.9999R
        Me.lmtXYMoveX.MaxValue = 99999.9999R
        Me.lmtXYMoveX.MinValue = -99999.9999R
        Me.lmtXYMoveX.Name = "lmtXYMoveX"
        '
        'lmtXYMoveX.refreshWindow
        '
        Me.lmtXYMoveX.RefreshWindow = Nothing
        Me.lmtXYMoveX.Size = New System.Drawing.Size(223, 20)
        '
        'lmtXYMoveX.StopChangeEvent
        '
        Me.lmtXYMoveX.StopChangeEvent = True
        Me.lmtXYMoveX.TabIndex = 71
        Me.lmtXYMoveX.Text = "LimitBox1"
        '
        'lmtXYMoveX.textIdent
        '
        Me.lmtXYMoveX.TextIdent = ""
        '
        'lmtXYMoveX.transparentBackground
        '
        Me.lmtXYMoveX.TransparentBackground = True
        Me.lmtXYMoveX.UnitNo = -1
        Me.lmtXYMoveX.UppValue = 99999.9999R
        '
        'lblMovingY2
        '
        '
        'lblMovingY2.DataIdent
        '
        Me.lblMovingY2.DataIdent = "moveY"
        '
        'lblMovingY2.DataType
        '
        Me.lblMovingY2.DataType = FZ_CustomControl.DATATYPE.NUMERIC_2DIGIT
        Me.lblMovingY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        '
        'lblMovingY2.Location
        '
        Me.lblMovingY2.Location = New System.Drawing.Point(155, 66)
        Me.lblMovingY2.Name = "lblMovingY2"
        Me.lblMovingY2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        '
        'lblMovingY2.refreshWindow
        '
        Me.lblMovingY2.RefreshWindow = Nothing
        '
        'lblMovingY2.Size
        '
        Me.lblMovingY2.Size = New System.Drawing.Size(100, 15)
        '
        'lblMovingY2.StopChangeEvent
        '
        Me.lblMovingY2.StopChangeEvent = True
        Me.lblMovingY2.TabIndex = 31
        Me.lblMovingY2.Text = "0.0000"
        Me.lblMovingY2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'lblMovingY2.textIdent
        '
        Me.lblMovingY2.TextIdent = "lblAngle"
        '
        'lblMovingY2.transparentBackground
        '
        Me.lblMovingY2.TransparentBackground = True
        '
        'lblMovingY2.unitNo
        '
        Me.lblMovingY2.UnitNo = -1
        '
        'lblMovingX2
        '
        '
        'lblMovingX2.DataIdent
        '
        Me.lblMovingX2.DataIdent = "moveX"
        '
        'lblMovingX2.DataType
        '
        Me.lblMovingX2.DataType = FZ_CustomControl.DATATYPE.NUMERIC_2DIGIT
        Me.lblMovingX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        '
        'lblMovingX2.Location
        '
        Me.lblMovingX2.Location = New System.Drawing.Point(155, LOCATION_X)
        Me.lblMovingX2.Name = "lblMovingX2"
        Me.lblMovingX2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        '
        'lblMovingX2.refreshWindow
        '
        Me.lblMovingX2.RefreshWindow = Nothing
        '
        'lblMovingX2.Size
        '
        Me.lblMovingX2.Size = New System.Drawing.Size(100, 15)
        '
        'lblMovingX2.StopChangeEvent
        '
        Me.lblMovingX2.StopChangeEvent = True
        Me.lblMovingX2.TabIndex = 30
        Me.lblMovingX2.Text = "0.0000"
        Me.lblMovingX2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'lblMovingX2.textIdent
        '
        Me.lblMovingX2.TextIdent = "lblAngle"
        '
        'lblMovingX2.transparentBackground
        '
        Me.lblMovingX2.TransparentBackground = True
        '
        'lblMovingX2.unitNo
        '
        Me.lblMovingX2.UnitNo = -1
        '
        'LabelEx50
        '
        '
        'LabelEx50.DataIdent
        '
        Me.LabelEx50.DataIdent = ""
        '
        'LabelEx50.DataType
        '
        Me.LabelEx50.DataType = FZ_CustomControl.DATATYPE.[STRING]
        Me.LabelEx50.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        '
        'LabelEx50.Location
        '
        Me.LabelEx50.Location = New System.Drawing.Point(13, 66)
        Me.LabelEx50.Name = "LabelEx50"
        Me.LabelEx50.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        '
        'LabelEx50.refreshWindow
        '
        Me.LabelEx50.RefreshWindow = Nothing
        '
        'LabelEx50.Size
        '
        Me.LabelEx50.Size = New System.Drawing.Size(121, 20)
        '
        'LabelEx50.StopChangeEvent
        '
        Me.LabelEx50.StopChangeEvent = True
        Me.LabelEx50.TabIndex = 26
        Me.LabelEx50.Text = "Y軸移動量 ："
        Me.LabelEx50.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'LabelEx50.textIdent
        '
        Me.LabelEx50.TextIdent = "MovedY"
        '
        'LabelEx50.transparentBackground
        '
        Me.LabelEx50.TransparentBackground = True
        '
        'LabelEx50.unitNo
        '
        Me.LabelEx50.UnitNo = -1
        '
        'LabelEx51
        '
        '
        'LabelEx51.DataIdent
        '
        Me.LabelEx51.DataIdent = ""
        '
        'LabelEx51.DataType
        '
        Me.LabelEx51.DataType = FZ_CustomControl.DATATYPE.[STRING]
        Me.LabelEx51.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        '
        'LabelEx51.Location
        '
        Me.LabelEx51.Location = New System.Drawing.Point(13, LOCATION_X)
        Me.LabelEx51.Name = "LabelEx51"
        Me.LabelEx51.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        '
        'LabelEx51.refreshWindow
        '
        Me.LabelEx51.RefreshWindow = Nothing
        '
        'LabelEx51.Size
        '
        Me.LabelEx51.Size = New System.Drawing.Size(121, 20)
        '
        'LabelEx51.StopChangeEvent
        '
        Me.LabelEx51.StopChangeEvent = True
        Me.LabelEx51.TabIndex = 25
        Me.LabelEx51.Text = "X軸移動量 ："
        Me.LabelEx51.TextAlign = System.Drawing.ContentAlignment.TopLeft
        '
        'LabelEx51.textIdent
        '
        Me.LabelEx51.TextIdent = "MovedX"
        '
        'LabelEx51.transparentBackground
        '
        Me.LabelEx51.TransparentBackground = True
        '
        'LabelEx51.unitNo
        '
        Me.LabelEx51.UnitNo = -1
        '
        'chkReferenceSetting
        '
        '
        'chkReferenceSetting.DataIdent
        '
        Me.chkReferenceSetting.DataIdent = "referenceSetting"
        '
        'chkReferenceSetting.DataType
        '
        Me.chkReferenceSetting.DataType = FZ_CustomControl.DATATYPE.NUMERIC_2DIGIT
        Me.chkReferenceSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        '
        'chkReferenceSetting.Location
        '
        Me.chkReferenceSetting.Location = New System.Drawing.Point(119, 312)
        Me.chkReferenceSetting.Name = "chkReferenceSetting"
        '
        'chkReferenceSetting.refreshWindow
        '
        Me.chkReferenceSetting.RefreshWindow = Nothing
        '
        'chkReferenceSetting.Size
        '
        Me.chkReferenceSetting.Size = New System.Drawing.Size(235, 21)
        '
        'chkReferenceSetting.TabIndex
        '
        Me.chkReferenceSetting.TabIndex = 34
        Me.chkReferenceSetting.Text = "外部機器の可動範囲を参照する"
        '
        'chkReferenceSetting.textIdent
        '
        Me.chkReferenceSetting.TextIdent = "chkRefData"
        '
        'chkReferenceSetting.unitNo
        '
        Me.chkReferenceSetting.UnitNo = -1
        '
        'chkReferenceSetting.ValueOff
        '
        Me.chkReferenceSetting.ValueOff = 0
        '
        'chkReferenceSetting.ValueOn
        '
        Me.chkReferenceSetting.ValueOn = 1
        Me.chkReferenceSetting.Visible = False
        '
        'grpJudgeXYL
        '
        Me.grpJudgeXYL.Controls.Add(Me.lmtXYLMoveL)
        Me.grpJudgeXYL.Controls.Add(Me.lmtXYLMoveY)
        Me.grpJudgeXYL.Controls.Add(Me.lmtXYLMoveX)
        Me.grpJudgeXYL.Controls.Add(Me.lblMoveLinearTheta)
        Me.grpJudgeXYL.Controls.Add(Me.lblMovingY1)
        Me.grpJudgeXYL.Controls.Add(Me.lblMovingX1)
        Me.grpJudgeXYL.Controls.Add(Me.LabelEx13)
        Me.grpJudgeXYL.Controls.Add(Me.LabelEx14)
        Me.grpJudgeXYL.Controls.Add(Me.LabelEx15)
        Me.grpJudgeXYL.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeXYL.FrameWidth = 2
        Me.grpJudgeXYL.Location = New System.Drawing.Point(13, 46)
        Me.grpJudgeXYL.Name = "grpJudgeXYL"
        Me.grpJudgeXYL.Size = New System.Drawing.Size(341, HEIGHT_XYT_DEF)
        '
        'grpJudgeXYL.textIdent
        '
        Me.grpJudgeXYL.TextIdent = "grpJudgeCondition"
        '
        'grpJudgeXYL.titleColor
        '
        Me.grpJudgeXYL.TitleColor = System.Drawing.SystemColors.WindowText
        '
        'grpJudgeXYL.titleFont
        '
        Me.grpJudgeXYL.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        '
        'grpJudgeXYL.titleText
        '
        Me.grpJudgeXYL.TitleText = "判定条件"
        '
        'grpJudgeXYL.transparentBackground
        '
        Me.grpJudgeXYL.TransparentBackground = False
        Me.grpJudgeXYL.Visible = False
        '
        'lmtXYLMoveL
        '
        Me.lmtXYLMoveL.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        '
        'lmtXYLMoveL.DataIdent
        '
        Me.lmtXYLMoveL.DataIdent = ""
        Me.lmtXYLMoveL.DataIdentLow = ""
        Me.lmtXYLMoveL.DataIdentUpp = ""
        Me.lmtXYLMoveL.DataType = FZ_CustomControl.DATATYPE.NUMERIC_2DIGIT
        Me.lmtXYLMoveL.DecimalDigits = 4
        Me.lmtXYLMoveL.Location = New System.Drawing.Point(106, LOCATION_LMTT)
        Me.lmtXYLMoveL.LowValue = -99999.9999R
        Me.lmtXYLMoveL.MaxValue = 99999.9999R
        Me.lmtXYLMoveL.MinValue = -99999.9999R
        Me.lmtXYLMoveL.Name = "lmtXYLMoveL"
        '
        'lmtXYLMoveL.refreshWindow
        '
        Me.lmtXYLMoveL.RefreshWindow = Nothing
        Me.lmtXYLMoveL.Size = New System.Drawing.Size(223, 20)
    End Sub

End Class
