Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '''<summary>
    '''InitializeComponent メソッドのデザイナサポートに必要なメソッドです。
    ''' このメソッドの内容をコード エディタで変更しないでください。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Me.lmtXYLMoveL.StopChangeEvent = True
        Me.lmtXYLMoveL.TabIndex = 73
        Me.lmtXYLMoveL.Text = "LimitBox1"
        Me.lmtXYLMoveL.TextIdent = ""
        Me.lmtXYLMoveL.TransparentBackground = True
        Me.lmtXYLMoveL.UnitNo = -1
        Me.lmtXYLMoveL.UppValue = 99999.9999
        '
        'lmtXYLMoveY
        '
        Me.lmtXYLMoveY.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_OFF
        Me.lmtXYLMoveY.DataIdent = ""
        Me.lmtXYLMoveY.DataIdentLow = ""
        Me.lmtXYLMoveY.DataIdentUpp = ""
        Me.lmtXYLMoveY.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.lmtXYLMoveY.DecimalDigits = 4
        Me.lmtXYLMoveY.Location = New System.Drawing.Point(106, LOCATION_LMTY)
        Me.lmtXYLMoveY.LowValue = -99999.9999
        Me.lmtXYLMoveY.MaxValue = 99999.9999
        Me.lmtXYLMoveY.MinValue = -99999.9999
        Me.lmtXYLMoveY.Name = "lmtXYLMoveY"
        Me.lmtXYLMoveY.RefreshWindow = Nothing
        Me.lmtXYLMoveY.Size = New System.Drawing.Size(223, 20)
        Me.lmtXYLMoveY.StopChangeEvent = True
        Me.lmtXYLMoveY.TabIndex = 72
        Me.lmtXYLMoveY.Text = "LimitBox16"
        Me.lmtXYLMoveY.TextIdent = ""
        Me.lmtXYLMoveY.TransparentBackground = True
        Me.lmtXYLMoveY.UnitNo = -1
        Me.lmtXYLMoveY.UppValue = 99999.9999
        '
        'lmtXYLMoveX
        '
        Me.lmtXYLMoveX.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_OFF
        Me.lmtXYLMoveX.DataIdent = ""
        Me.lmtXYLMoveX.DataIdentLow = ""
        Me.lmtXYLMoveX.DataIdentUpp = ""
        Me.lmtXYLMoveX.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.lmtXYLMoveX.DecimalDigits = 4
        Me.lmtXYLMoveX.Location = New System.Drawing.Point(106, LOCATION_LMTX)
        Me.lmtXYLMoveX.LowValue = -99999.9999
        Me.lmtXYLMoveX.MaxValue = 99999.9999
        Me.lmtXYLMoveX.MinValue = -99999.9999
        Me.lmtXYLMoveX.Name = "lmtXYLMoveX"
        Me.lmtXYLMoveX.RefreshWindow = Nothing
        Me.lmtXYLMoveX.Size = New System.Drawing.Size(223, 20)
        Me.lmtXYLMoveX.StopChangeEvent = True
        Me.lmtXYLMoveX.TabIndex = 71
        Me.lmtXYLMoveX.Text = "LimitBox1"
        Me.lmtXYLMoveX.TextIdent = ""
        Me.lmtXYLMoveX.TransparentBackground = True
        Me.lmtXYLMoveX.UnitNo = -1
        Me.lmtXYLMoveX.UppValue = 99999.9999
        '
        'lblMoveLinearTheta
        '
        Me.lblMoveLinearTheta.DataIdent = "moveLinearTheta"
        Me.lblMoveLinearTheta.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.lblMoveLinearTheta.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveLinearTheta.Location = New System.Drawing.Point(155, LOCATION_T)
        Me.lblMoveLinearTheta.Name = "lblMoveLinearTheta"
        Me.lblMoveLinearTheta.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveLinearTheta.RefreshWindow = Nothing
        Me.lblMoveLinearTheta.Size = New System.Drawing.Size(100, 15)
        Me.lblMoveLinearTheta.StopChangeEvent = True
        Me.lblMoveLinearTheta.TabIndex = 31
        Me.lblMoveLinearTheta.Text = "0.0000"
        Me.lblMoveLinearTheta.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveLinearTheta.TextIdent = "lblAngle"
        Me.lblMoveLinearTheta.TransparentBackground = True
        Me.lblMoveLinearTheta.UnitNo = -1
        '
        'lblMovingY1
        '
        Me.lblMovingY1.DataIdent = "moveY"
        Me.lblMovingY1.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.lblMovingY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovingY1.Location = New System.Drawing.Point(155, LOCATION_Y)
        Me.lblMovingY1.Name = "lblMovingY1"
        Me.lblMovingY1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovingY1.RefreshWindow = Nothing
        Me.lblMovingY1.Size = New System.Drawing.Size(100, 15)
        Me.lblMovingY1.StopChangeEvent = True
        Me.lblMovingY1.TabIndex = 31
        Me.lblMovingY1.Text = "0.0000"
        Me.lblMovingY1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovingY1.TextIdent = "lblAngle"
        Me.lblMovingY1.TransparentBackground = True
        Me.lblMovingY1.UnitNo = -1
        '
        'lblMovingX1
        '
        Me.lblMovingX1.DataIdent = "moveX"
        Me.lblMovingX1.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.lblMovingX1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovingX1.Location = New System.Drawing.Point(155, 28)
        Me.lblMovingX1.Name = "lblMovingX1"
        Me.lblMovingX1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovingX1.RefreshWindow = Nothing
        Me.lblMovingX1.Size = New System.Drawing.Size(100, 15)
        Me.lblMovingX1.StopChangeEvent = True
        Me.lblMovingX1.TabIndex = 30
        Me.lblMovingX1.Text = "0.0000"
        Me.lblMovingX1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovingX1.TextIdent = "lblAngle"
        Me.lblMovingX1.TransparentBackground = True
        Me.lblMovingX1.UnitNo = -1
        '
        'LabelEx13
        '
        Me.LabelEx13.DataIdent = ""
        Me.LabelEx13.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.LabelEx13.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx13.Location = New System.Drawing.Point(13, LOCATION_T)
        Me.LabelEx13.Name = "LabelEx13"
        Me.LabelEx13.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx13.RefreshWindow = Nothing
        Me.LabelEx13.Size = New System.Drawing.Size(150, 20)
        Me.LabelEx13.StopChangeEvent = True
        Me.LabelEx13.TabIndex = 27
        Me.LabelEx13.Text = "θ軸移動量 ："
        Me.LabelEx13.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx13.TextIdent = "MovedT"
        Me.LabelEx13.TransparentBackground = True
        Me.LabelEx13.UnitNo = -1
        '
        'LabelEx14
        '
        Me.LabelEx14.DataIdent = ""
        Me.LabelEx14.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.LabelEx14.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx14.Location = New System.Drawing.Point(13, LOCATION_Y)
        Me.LabelEx14.Name = "LabelEx14"
        Me.LabelEx14.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx14.RefreshWindow = Nothing
        Me.LabelEx14.Size = New System.Drawing.Size(150, 20)
        Me.LabelEx14.StopChangeEvent = True
        Me.LabelEx14.TabIndex = 26
        Me.LabelEx14.Text = "Y軸移動量 ："
        Me.LabelEx14.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx14.TextIdent = "MovedY"
        Me.LabelEx14.TransparentBackground = True
        Me.LabelEx14.UnitNo = -1
        '
        'LabelEx15
        '
        Me.LabelEx15.DataIdent = ""
        Me.LabelEx15.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.LabelEx15.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx15.Location = New System.Drawing.Point(13, 29)
        Me.LabelEx15.Name = "LabelEx15"
        Me.LabelEx15.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx15.RefreshWindow = Nothing
        Me.LabelEx15.Size = New System.Drawing.Size(150, 20)
        Me.LabelEx15.StopChangeEvent = True
        Me.LabelEx15.TabIndex = 25
        Me.LabelEx15.Text = "X軸移動量 ："
        Me.LabelEx15.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx15.TextIdent = "MovedX"
        Me.LabelEx15.TransparentBackground = True
        Me.LabelEx15.UnitNo = -1
        '
        'grpJudgeXYT
        '
        Me.grpJudgeXYT.Controls.Add(Me.lmtXYTMoveT)
        Me.grpJudgeXYT.Controls.Add(Me.lmtXYTMoveY)
        Me.grpJudgeXYT.Controls.Add(Me.lmtXYTMoveX)
        Me.grpJudgeXYT.Controls.Add(Me.lblMoveTheta)
        Me.grpJudgeXYT.Controls.Add(Me.lblMovingY3)
        Me.grpJudgeXYT.Controls.Add(Me.lblMovingX3)
        Me.grpJudgeXYT.Controls.Add(Me.LabelEx25)
        Me.grpJudgeXYT.Controls.Add(Me.LabelEx26)
        Me.grpJudgeXYT.Controls.Add(Me.LabelEx32)
        Me.grpJudgeXYT.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeXYT.FrameWidth = 2
        Me.grpJudgeXYT.Location = New System.Drawing.Point(13, 46)
        Me.grpJudgeXYT.Name = "grpJudgeXYT"
        Me.grpJudgeXYT.Size = New System.Drawing.Size(341, HEIGHT_XYT_DEF)
        Me.grpJudgeXYT.TextIdent = "grpJudgeCondition"
        Me.grpJudgeXYT.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpJudgeXYT.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpJudgeXYT.TitleText = "判定条件"
        Me.grpJudgeXYT.TransparentBackground = False
        Me.grpJudgeXYT.Visible = False
        '
        'lmtXYTMoveT
        '
        Me.lmtXYTMoveT.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_OFF
        Me.lmtXYTMoveT.DataIdent = ""
        Me.lmtXYTMoveT.DataIdentLow = ""
        Me.lmtXYTMoveT.DataIdentUpp = ""
        Me.lmtXYTMoveT.DataType = FZ_CustomControl.DATATYPE.DOUBLE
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
        Me.lmtXYTMoveY.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_OFF
        Me.lmtXYTMoveY.DataIdent = ""
        Me.lmtXYTMoveY.DataIdentLow = ""
        Me.lmtXYTMoveY.DataIdentUpp = ""
        Me.lmtXYTMoveY.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.lmtXYTMoveY.DecimalDigits = 4
        Me.lmtXYTMoveY.Location = New System.Drawing.Point(106, LOCATION_LMTY)
        Me.lmtXYTMoveY.LowValue = -99999.9999
        Me.lmtXYTMoveY.MaxValue = 99999.9999
        Me.lmtXYTMoveY.MinValue = -99999.9999
        Me.lmtXYTMoveY.Name = "lmtXYTMoveY"
        Me.lmtXYTMoveY.RefreshWindow = Nothing
        Me.lmtXYTMoveY.Size = New System.Drawing.Size(223, 20)
        Me.lmtXYTMoveY.StopChangeEvent = True
        Me.lmtXYTMoveY.TabIndex = 72
        Me.lmtXYTMoveY.Text = "LimitBox19"
        Me.lmtXYTMoveY.TextIdent = ""
        Me.lmtXYTMoveY.TransparentBackground = True
        Me.lmtXYTMoveY.UnitNo = -1
        Me.lmtXYTMoveY.UppValue = 99999.9999
        '
        'lmtXYTMoveX
        '
        Me.lmtXYTMoveX.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_OFF
        Me.lmtXYTMoveX.DataIdent = ""
        Me.lmtXYTMoveX.DataIdentLow = ""
        Me.lmtXYTMoveX.DataIdentUpp = ""
        Me.lmtXYTMoveX.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.lmtXYTMoveX.DecimalDigits = 4
        Me.lmtXYTMoveX.Location = New System.Drawing.Point(106, LOCATION_LMTX)
        Me.lmtXYTMoveX.LowValue = -99999.9999
        Me.lmtXYTMoveX.MaxValue = 99999.9999
        Me.lmtXYTMoveX.MinValue = -99999.9999
        Me.lmtXYTMoveX.Name = "lmtXYTMoveX"
        Me.lmtXYTMoveX.RefreshWindow = Nothing
        Me.lmtXYTMoveX.Size = New System.Drawing.Size(223, 20)
        Me.lmtXYTMoveX.StopChangeEvent = True
        Me.lmtXYTMoveX.TabIndex = 71
        Me.lmtXYTMoveX.Text = "LimitBox1"
        Me.lmtXYTMoveX.TextIdent = ""
        Me.lmtXYTMoveX.TransparentBackground = True
        Me.lmtXYTMoveX.UnitNo = -1
        Me.lmtXYTMoveX.UppValue = 99999.9999
        '
        'lblMoveTheta
        '
        Me.lblMoveTheta.DataIdent = "moveTheta"
        Me.lblMoveTheta.DataType = FZ_CustomControl.DATATYPE.DOUBLE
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
        Me.lblMovingY3.DataType = FZ_CustomControl.DATATYPE.DOUBLE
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
        Me.lblMovingX3.DataType = FZ_CustomControl.DATATYPE.DOUBLE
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
        Me.LabelEx25.DataType = FZ_CustomControl.DATATYPE.STRING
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
        Me.LabelEx26.DataType = FZ_CustomControl.DATATYPE.STRING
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
        'LabelEx32
        '
        Me.LabelEx32.DataIdent = ""
        Me.LabelEx32.DataType = FZ_CustomControl.DATATYPE.STRING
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
        Me.grpJudgeUVW.Controls.Add(Me.lmtUVWMoveW)
        Me.grpJudgeUVW.Controls.Add(Me.lmtUVWMoveV)
        Me.grpJudgeUVW.Controls.Add(Me.lmtUVWMoveU)
        Me.grpJudgeUVW.Controls.Add(Me.lblMovingW2)
        Me.grpJudgeUVW.Controls.Add(Me.lblMovingV2)
        Me.grpJudgeUVW.Controls.Add(Me.lblMovingU2)
        Me.grpJudgeUVW.Controls.Add(Me.LabelEx41)
        Me.grpJudgeUVW.Controls.Add(Me.LabelEx46)
        Me.grpJudgeUVW.Controls.Add(Me.LabelEx47)
        Me.grpJudgeUVW.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeUVW.FrameWidth = 2
        Me.grpJudgeUVW.Location = New System.Drawing.Point(13, 46)
        Me.grpJudgeUVW.Name = "grpJudgeUVW"
        Me.grpJudgeUVW.Size = New System.Drawing.Size(341, HEIGHT_XYT_DEF)
        Me.grpJudgeUVW.TextIdent = "grpJudgeCondition"
        Me.grpJudgeUVW.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpJudgeUVW.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpJudgeUVW.TitleText = "判定条件"
        Me.grpJudgeUVW.TransparentBackground = False
        Me.grpJudgeUVW.Visible = False
        '
        'lmtUVWMoveW
        '
        Me.lmtUVWMoveW.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_OFF
        Me.lmtUVWMoveW.DataIdent = ""
        Me.lmtUVWMoveW.DataIdentLow = ""
        Me.lmtUVWMoveW.DataIdentUpp = ""
        Me.lmtUVWMoveW.DataType = FZ_CustomControl.DATATYPE.DOUBLE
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
        Me.lmtUVWMoveV.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_OFF
        Me.lmtUVWMoveV.DataIdent = ""
        Me.lmtUVWMoveV.DataIdentLow = ""
        Me.lmtUVWMoveV.DataIdentUpp = ""
        Me.lmtUVWMoveV.DataType = FZ_CustomControl.DATATYPE.DOUBLE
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
        Me.lmtUVWMoveU.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_OFF
        Me.lmtUVWMoveU.DataIdent = ""
        Me.lmtUVWMoveU.DataIdentLow = ""
        Me.lmtUVWMoveU.DataIdentUpp = ""
        Me.lmtUVWMoveU.DataType = FZ_CustomControl.DATATYPE.DOUBLE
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
        Me.lblMovingW2.DataType = FZ_CustomControl.DATATYPE.DOUBLE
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
        'lblMovingV2
        '
        Me.lblMovingV2.DataIdent = "movingV"
        Me.lblMovingV2.DataType = FZ_CustomControl.DATATYPE.DOUBLE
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
        Me.lblMovingU2.DataType = FZ_CustomControl.DATATYPE.DOUBLE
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
        Me.LabelEx41.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.LabelEx41.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx41.Location = New System.Drawing.Point(13, LOCATION_T)
        Me.LabelEx41.Name = "LabelEx41"
        Me.LabelEx41.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx41.RefreshWindow = Nothing
        Me.LabelEx41.Size = New System.Drawing.Size(125, 20)
        Me.LabelEx41.StopChangeEvent = True
        Me.LabelEx41.TabIndex = 27
        Me.LabelEx41.Text = "W軸移動量 ："
        Me.LabelEx41.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx41.TextIdent = "MovedW"
        Me.LabelEx41.TransparentBackground = True
        Me.LabelEx41.UnitNo = -1
        '
        'LabelEx46
        '
        Me.LabelEx46.DataIdent = ""
        Me.LabelEx46.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.LabelEx46.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx46.Location = New System.Drawing.Point(13, LOCATION_Y)
        Me.LabelEx46.Name = "LabelEx46"
        Me.LabelEx46.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx46.RefreshWindow = Nothing
        Me.LabelEx46.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx46.StopChangeEvent = True
        Me.LabelEx46.TabIndex = 26
        Me.LabelEx46.Text = "V軸移動量 ："
        Me.LabelEx46.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx46.TextIdent = "MovedV"
        Me.LabelEx46.TransparentBackground = True
        Me.LabelEx46.UnitNo = -1
        '
        'LabelEx47
        '
        Me.LabelEx47.DataIdent = ""
        Me.LabelEx47.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.LabelEx47.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx47.Location = New System.Drawing.Point(13, 29)
        Me.LabelEx47.Name = "LabelEx47"
        Me.LabelEx47.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx47.RefreshWindow = Nothing
        Me.LabelEx47.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx47.StopChangeEvent = True
        Me.LabelEx47.TabIndex = 25
        Me.LabelEx47.Text = "U軸移動量 ："
        Me.LabelEx47.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx47.TextIdent = "MovedU"
        Me.LabelEx47.TransparentBackground = True
        Me.LabelEx47.UnitNo = -1
        '
        'grpJudgeUVWR
        '
        Me.grpJudgeUVWR.Controls.Add(Me.lmtUVWRMoveR)
        Me.grpJudgeUVWR.Controls.Add(Me.lmtUVWRMoveW)
        Me.grpJudgeUVWR.Controls.Add(Me.lmtUVWRMoveV)
        Me.grpJudgeUVWR.Controls.Add(Me.lmtUVWRMoveU)
        Me.grpJudgeUVWR.Controls.Add(Me.lblMovingR)
        Me.grpJudgeUVWR.Controls.Add(Me.lblMovingW1)
        Me.grpJudgeUVWR.Controls.Add(Me.lblMovingV1)
        Me.grpJudgeUVWR.Controls.Add(Me.lblMovingU1)
        Me.grpJudgeUVWR.Controls.Add(Me.LabelEx56)
        Me.grpJudgeUVWR.Controls.Add(Me.LabelEx57)
        Me.grpJudgeUVWR.Controls.Add(Me.LabelEx58)
        Me.grpJudgeUVWR.Controls.Add(Me.LabelEx59)
        Me.grpJudgeUVWR.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeUVWR.FrameWidth = 2
        Me.grpJudgeUVWR.Location = New System.Drawing.Point(13, 46)
        Me.grpJudgeUVWR.Name = "grpJudgeUVWR"
        Me.grpJudgeUVWR.Size = New System.Drawing.Size(341, 212)
        Me.grpJudgeUVWR.TextIdent = "grpJudgeCondition"
        Me.grpJudgeUVWR.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpJudgeUVWR.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpJudgeUVWR.TitleText = "判定条件"
        Me.grpJudgeUVWR.TransparentBackground = False
        Me.grpJudgeUVWR.Visible = False
        '
        'lmtUVWRMoveR
        '
        Me.lmtUVWRMoveR.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_OFF
        Me.lmtUVWRMoveR.DataIdent = ""
        Me.lmtUVWRMoveR.DataIdentLow = ""
        Me.lmtUVWRMoveR.DataIdentUpp = ""
        Me.lmtUVWRMoveR.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.lmtUVWRMoveR.DecimalDigits = 4
        Me.lmtUVWRMoveR.Location = New System.Drawing.Point(106, 176)
        Me.lmtUVWRMoveR.LowValue = -99999.9999R
        Me.lmtUVWRMoveR.MaxValue = 99999.9999R
        Me.lmtUVWRMoveR.MinValue = -99999.9999R
        Me.lmtUVWRMoveR.Name = "lmtUVWRMoveR"
        Me.lmtUVWRMoveR.RefreshWindow = Nothing
        Me.lmtUVWRMoveR.Size = New System.Drawing.Size(223, 20)
        Me.lmtUVWRMoveR.StopChangeEvent = True
        Me.lmtUVWRMoveR.TabIndex = 74
        Me.lmtUVWRMoveR.Text = "LimitBox1"
        Me.lmtUVWRMoveR.TextIdent = ""
        Me.lmtUVWRMoveR.TransparentBackground = True
        Me.lmtUVWRMoveR.UnitNo = -1
        Me.lmtUVWRMoveR.UppValue = 99999.9999R
        '
        'lmtUVWRMoveW
        '
        Me.lmtUVWRMoveW.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_OFF
        Me.lmtUVWRMoveW.DataIdent = ""
        Me.lmtUVWRMoveW.DataIdentLow = ""
        Me.lmtUVWRMoveW.DataIdentUpp = ""
        Me.lmtUVWRMoveW.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.lmtUVWRMoveW.DecimalDigits = 4
        Me.lmtUVWRMoveW.Location = New System.Drawing.Point(106, LOCATION_LMTT)
        Me.lmtUVWRMoveW.LowValue = -99999.9999R
        Me.lmtUVWRMoveW.MaxValue = 99999.9999R
        Me.lmtUVWRMoveW.MinValue = -99999.9999R
        Me.lmtUVWRMoveW.Name = "lmtUVWRMoveW"
        Me.lmtUVWRMoveW.RefreshWindow = Nothing
        Me.lmtUVWRMoveW.Size = New System.Drawing.Size(223, 20)
        Me.lmtUVWRMoveW.StopChangeEvent = True
        Me.lmtUVWRMoveW.TabIndex = 73
        Me.lmtUVWRMoveW.Text = "LimitBox1"
        Me.lmtUVWRMoveW.TextIdent = ""
        Me.lmtUVWRMoveW.TransparentBackground = True
        Me.lmtUVWRMoveW.UnitNo = -1
        Me.lmtUVWRMoveW.UppValue = 99999.9999R
        '
        'lmtUVWRMoveV
        '
        Me.lmtUVWRMoveV.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_OFF
        Me.lmtUVWRMoveV.DataIdent = ""
        Me.lmtUVWRMoveV.DataIdentLow = ""
        Me.lmtUVWRMoveV.DataIdentUpp = ""
        Me.lmtUVWRMoveV.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.lmtUVWRMoveV.DecimalDigits = 4
        Me.lmtUVWRMoveV.Location = New System.Drawing.Point(106, LOCATION_LMTY)
        Me.lmtUVWRMoveV.LowValue = -99999.9999R
        Me.lmtUVWRMoveV.MaxValue = 99999.9999R
        Me.lmtUVWRMoveV.MinValue = -99999.9999R
        Me.lmtUVWRMoveV.Name = "lmtUVWRMoveV"
        Me.lmtUVWRMoveV.RefreshWindow = Nothing
        Me.lmtUVWRMoveV.Size = New System.Drawing.Size(223, 20)
        Me.lmtUVWRMoveV.StopChangeEvent = True
        Me.lmtUVWRMoveV.TabIndex = 72
        Me.lmtUVWRMoveV.Text = "LimitBox28"
        Me.lmtUVWRMoveV.TextIdent = ""
        Me.lmtUVWRMoveV.TransparentBackground = True
        Me.lmtUVWRMoveV.UnitNo = -1
        Me.lmtUVWRMoveV.UppValue = 99999.9999R
        '
        'lmtUVWRMoveU
        '
        Me.lmtUVWRMoveU.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_OFF
        Me.lmtUVWRMoveU.DataIdent = ""
        Me.lmtUVWRMoveU.DataIdentLow = ""
        Me.lmtUVWRMoveU.DataIdentUpp = ""
        Me.lmtUVWRMoveU.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.lmtUVWRMoveU.DecimalDigits = 4
        Me.lmtUVWRMoveU.Location = New System.Drawing.Point(106, LOCATION_LMTX)
        Me.lmtUVWRMoveU.LowValue = -99999.9999R
        Me.lmtUVWRMoveU.MaxValue = 99999.9999R
        Me.lmtUVWRMoveU.MinValue = -99999.9999R
        Me.lmtUVWRMoveU.Name = "lmtUVWRMoveU"
        Me.lmtUVWRMoveU.RefreshWindow = Nothing
        Me.lmtUVWRMoveU.Size = New System.Drawing.Size(223, 20)
        Me.lmtUVWRMoveU.StopChangeEvent = True
        Me.lmtUVWRMoveU.TabIndex = 71
        Me.lmtUVWRMoveU.Text = "LimitBox1"
        Me.lmtUVWRMoveU.TextIdent = ""
        Me.lmtUVWRMoveU.TransparentBackground = True
        Me.lmtUVWRMoveU.UnitNo = -1
        Me.lmtUVWRMoveU.UppValue = 99999.9999R
        '
        'lblMovingR
        '
        Me.lblMovingR.DataIdent = "movingR"
        Me.lblMovingR.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.lblMovingR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovingR.Location = New System.Drawing.Point(155, 159)
        Me.lblMovingR.Name = "lblMovingR"
        Me.lblMovingR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovingR.RefreshWindow = Nothing
        Me.lblMovingR.Size = New System.Drawing.Size(100, 15)
        Me.lblMovingR.StopChangeEvent = True
        Me.lblMovingR.TabIndex = 33
        Me.lblMovingR.Text = "0.0000"
        Me.lblMovingR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovingR.TextIdent = "lblAngle"
        Me.lblMovingR.TransparentBackground = True
        Me.lblMovingR.UnitNo = -1
        '
        'lblMovingW1
        '
        Me.lblMovingW1.DataIdent = "movingW"
        Me.lblMovingW1.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.lblMovingW1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovingW1.Location = New System.Drawing.Point(155, LOCATION_T)
        Me.lblMovingW1.Name = "lblMovingW1"
        Me.lblMovingW1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovingW1.RefreshWindow = Nothing
        Me.lblMovingW1.Size = New System.Drawing.Size(100, 15)
        Me.lblMovingW1.StopChangeEvent = True
        Me.lblMovingW1.TabIndex = 32
        Me.lblMovingW1.Text = "0.0000"
        Me.lblMovingW1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovingW1.TextIdent = "lblAngle"
        Me.lblMovingW1.TransparentBackground = True
        Me.lblMovingW1.UnitNo = -1
        '
        'lblMovingV1
        '
        Me.lblMovingV1.DataIdent = "movingV"
        Me.lblMovingV1.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.lblMovingV1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovingV1.Location = New System.Drawing.Point(155, LOCATION_Y)
        Me.lblMovingV1.Name = "lblMovingV1"
        Me.lblMovingV1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovingV1.RefreshWindow = Nothing
        Me.lblMovingV1.Size = New System.Drawing.Size(100, 15)
        Me.lblMovingV1.StopChangeEvent = True
        Me.lblMovingV1.TabIndex = 31
        Me.lblMovingV1.Text = "0.0000"
        Me.lblMovingV1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovingV1.TextIdent = "lblAngle"
        Me.lblMovingV1.TransparentBackground = True
        Me.lblMovingV1.UnitNo = -1
        '
        'lblMovingU1
        '
        Me.lblMovingU1.DataIdent = "movingU"
        Me.lblMovingU1.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.lblMovingU1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMovingU1.Location = New System.Drawing.Point(155, 28)
        Me.lblMovingU1.Name = "lblMovingU1"
        Me.lblMovingU1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMovingU1.RefreshWindow = Nothing
        Me.lblMovingU1.Size = New System.Drawing.Size(100, 15)
        Me.lblMovingU1.StopChangeEvent = True
        Me.lblMovingU1.TabIndex = 30
        Me.lblMovingU1.Text = "0.0000"
        Me.lblMovingU1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMovingU1.TextIdent = "lblAngle"
        Me.lblMovingU1.TransparentBackground = True
        Me.lblMovingU1.UnitNo = -1
        '
        'LabelEx56
        '
        Me.LabelEx56.DataIdent = ""
        Me.LabelEx56.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.LabelEx56.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx56.Location = New System.Drawing.Point(13, 159)
        Me.LabelEx56.Name = "LabelEx56"
        Me.LabelEx56.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx56.RefreshWindow = Nothing
        Me.LabelEx56.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx56.StopChangeEvent = True
        Me.LabelEx56.TabIndex = 29
        Me.LabelEx56.Text = "R軸移動量 ："
        Me.LabelEx56.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx56.TextIdent = "MovedR"
        Me.LabelEx56.TransparentBackground = True
        Me.LabelEx56.UnitNo = -1
        '
        'LabelEx57
        '
        Me.LabelEx57.DataIdent = ""
    End Sub
End Class
