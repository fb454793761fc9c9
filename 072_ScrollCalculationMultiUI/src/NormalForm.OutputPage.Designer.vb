Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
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
        'lblUpperDiviationUVW
        '
        Me.lblUpperDiviationUVW.DataIdent = ""
        Me.lblUpperDiviationUVW.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblUpperDiviationUVW.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblUpperDiviationUVW.Location = New System.Drawing.Point(13, LOCATION_M)
        Me.lblUpperDiviationUVW.Name = "lblUpperDiviationUVW"
        Me.lblUpperDiviationUVW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUpperDiviationUVW.RefreshWindow = Nothing
        Me.lblUpperDiviationUVW.Size = New System.Drawing.Size(96, 20)
        Me.lblUpperDiviationUVW.StopChangeEvent = True
        Me.lblUpperDiviationUVW.TabIndex = 29
        Me.lblUpperDiviationUVW.Text = "最大誤差 ："
        Me.lblUpperDiviationUVW.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUpperDiviationUVW.TextIdent = "lblUpperDiviation"
        Me.lblUpperDiviationUVW.TransparentBackground = True
        Me.lblUpperDiviationUVW.UnitNo = -1
        '
        'grpJudgeUVWR
        '
        Me.grpJudgeUVWR.Controls.Add(Me.numUpperDiviationUVWR)
        Me.grpJudgeUVWR.Controls.Add(Me.lmtUVWRMoveR)
        Me.grpJudgeUVWR.Controls.Add(Me.lmtUVWRMoveW)
        Me.grpJudgeUVWR.Controls.Add(Me.lmtUVWRMoveV)
        Me.grpJudgeUVWR.Controls.Add(Me.lmtUVWRMoveU)
        Me.grpJudgeUVWR.Controls.Add(Me.lblMovingR)
        Me.grpJudgeUVWR.Controls.Add(Me.lblDiviationMaxUVWR)
        Me.grpJudgeUVWR.Controls.Add(Me.lblMovingW1)
        Me.grpJudgeUVWR.Controls.Add(Me.lblMovingV1)
        Me.grpJudgeUVWR.Controls.Add(Me.lblMovingU1)
        Me.grpJudgeUVWR.Controls.Add(Me.LabelEx56)
        Me.grpJudgeUVWR.Controls.Add(Me.LabelEx57)
        Me.grpJudgeUVWR.Controls.Add(Me.LabelEx58)
        Me.grpJudgeUVWR.Controls.Add(Me.lblUpperDiviationUVWR)
        Me.grpJudgeUVWR.Controls.Add(Me.LabelEx59)
        Me.grpJudgeUVWR.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeUVWR.FrameWidth = 2
        Me.grpJudgeUVWR.Location = New System.Drawing.Point(13, 46)
        Me.grpJudgeUVWR.Name = "grpJudgeUVWR"
        Me.grpJudgeUVWR.Size = New System.Drawing.Size(341, HEIGHT_UVWRM)
        Me.grpJudgeUVWR.TextIdent = "grpJudgeCondition"
        Me.grpJudgeUVWR.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpJudgeUVWR.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpJudgeUVWR.TitleText = "判定条件"
        Me.grpJudgeUVWR.TransparentBackground = False
        Me.grpJudgeUVWR.Visible = False
        '
        'numUpperDiviationUVWR
        '
        Me.numUpperDiviationUVWR.BackColor = System.Drawing.SystemColors.Window
        Me.numUpperDiviationUVWR.DataIdent = "upperError"
        Me.numUpperDiviationUVWR.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.numUpperDiviationUVWR.DecimalDigits = 4
        Me.numUpperDiviationUVWR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numUpperDiviationUVWR.Location = New System.Drawing.Point(222, 221)
        Me.numUpperDiviationUVWR.MaxValue = 99999.9999
        Me.numUpperDiviationUVWR.Measurement = 0
        Me.numUpperDiviationUVWR.MinValue = 0
        Me.numUpperDiviationUVWR.Name = "numUpperDiviationUVWR"
        Me.numUpperDiviationUVWR.RefreshWindow = Nothing
        Me.numUpperDiviationUVWR.Size = New System.Drawing.Size(106, 20)
        Me.numUpperDiviationUVWR.StopChangeEvent = True
        Me.numUpperDiviationUVWR.TabIndex = 62
        Me.numUpperDiviationUVWR.TextIdent = ""
        Me.numUpperDiviationUVWR.TransparentBackground = False
        Me.numUpperDiviationUVWR.UnitNo = -1
        Me.numUpperDiviationUVWR.Value = 0
        '
        'lmtUVWRMoveR
        '
        Me.lmtUVWRMoveR.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.lmtUVWRMoveR.DataIdent = ""
        Me.lmtUVWRMoveR.DataIdentLow = ""
        Me.lmtUVWRMoveR.DataIdentUpp = ""
        Me.lmtUVWRMoveR.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.lmtUVWRMoveR.DecimalDigits = 4
        Me.lmtUVWRMoveR.Location = New System.Drawing.Point(106, 176)
        Me.lmtUVWRMoveR.LowValue = -99999.9999
        Me.lmtUVWRMoveR.MaxValue = 99999.9999
        Me.lmtUVWRMoveR.MinValue = -99999.9999
        Me.lmtUVWRMoveR.Name = "lmtUVWRMoveR"
        Me.lmtUVWRMoveR.RefreshWindow = Nothing
        Me.lmtUVWRMoveR.Size = New System.Drawing.Size(223, 20)
        Me.lmtUVWRMoveR.StopChangeEvent = True
        Me.lmtUVWRMoveR.TabIndex = 74
        Me.lmtUVWRMoveR.Text = "LimitBox1"
        Me.lmtUVWRMoveR.TextIdent = ""
        Me.lmtUVWRMoveR.TransparentBackground = True
        Me.lmtUVWRMoveR.UnitNo = -1
        Me.lmtUVWRMoveR.UppValue = 99999.9999
        '
        'lmtUVWRMoveW
        '
        Me.lmtUVWRMoveW.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.lmtUVWRMoveW.DataIdent = ""
        Me.lmtUVWRMoveW.DataIdentLow = ""
        Me.lmtUVWRMoveW.DataIdentUpp = ""
        Me.lmtUVWRMoveW.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.lmtUVWRMoveW.DecimalDigits = 4
        Me.lmtUVWRMoveW.Location = New System.Drawing.Point(106, LOCATION_LMTT)
        Me.lmtUVWRMoveW.LowValue = -99999.9999
        Me.lmtUVWRMoveW.MaxValue = 99999.9999
        Me.lmtUVWRMoveW.MinValue = -99999.9999
        Me.lmtUVWRMoveW.Name = "lmtUVWRMoveW"
        Me.lmtUVWRMoveW.RefreshWindow = Nothing
        Me.lmtUVWRMoveW.Size = New System.Drawing.Size(223, 20)
        Me.lmtUVWRMoveW.StopChangeEvent = True
        Me.lmtUVWRMoveW.TabIndex = 73
        Me.lmtUVWRMoveW.Text = "LimitBox1"
        Me.lmtUVWRMoveW.TextIdent = ""
        Me.lmtUVWRMoveW.TransparentBackground = True
        Me.lmtUVWRMoveW.UnitNo = -1
        Me.lmtUVWRMoveW.UppValue = 99999.9999
        '
        'lmtUVWRMoveV
        '
        Me.lmtUVWRMoveV.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.lmtUVWRMoveV.DataIdent = ""
        Me.lmtUVWRMoveV.DataIdentLow = ""
        Me.lmtUVWRMoveV.DataIdentUpp = ""
        Me.lmtUVWRMoveV.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.lmtUVWRMoveV.DecimalDigits = 4
        Me.lmtUVWRMoveV.Location = New System.Drawing.Point(106, LOCATION_LMTY)
        Me.lmtUVWRMoveV.LowValue = -99999.9999
        Me.lmtUVWRMoveV.MaxValue = 99999.9999
        Me.lmtUVWRMoveV.MinValue = -99999.9999
        Me.lmtUVWRMoveV.Name = "lmtUVWRMoveV"
        Me.lmtUVWRMoveV.RefreshWindow = Nothing
        Me.lmtUVWRMoveV.Size = New System.Drawing.Size(223, 20)
        Me.lmtUVWRMoveV.StopChangeEvent = True
        Me.lmtUVWRMoveV.TabIndex = 72
        Me.lmtUVWRMoveV.Text = "LimitBox28"
        Me.lmtUVWRMoveV.TextIdent = ""
        Me.lmtUVWRMoveV.TransparentBackground = True
        Me.lmtUVWRMoveV.UnitNo = -1
        Me.lmtUVWRMoveV.UppValue = 99999.9999
        '
        'lmtUVWRMoveU
        '
        Me.lmtUVWRMoveU.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.lmtUVWRMoveU.DataIdent = ""
        Me.lmtUVWRMoveU.DataIdentLow = ""
        Me.lmtUVWRMoveU.DataIdentUpp = ""
        Me.lmtUVWRMoveU.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.lmtUVWRMoveU.DecimalDigits = 4
        Me.lmtUVWRMoveU.Location = New System.Drawing.Point(106, LOCATION_LMTX)
        Me.lmtUVWRMoveU.LowValue = -99999.9999
        Me.lmtUVWRMoveU.MaxValue = 99999.9999
        Me.lmtUVWRMoveU.MinValue = -99999.9999
        Me.lmtUVWRMoveU.Name = "lmtUVWRMoveU"
        Me.lmtUVWRMoveU.RefreshWindow = Nothing
        Me.lmtUVWRMoveU.Size = New System.Drawing.Size(223, 20)
        Me.lmtUVWRMoveU.StopChangeEvent = True
        Me.lmtUVWRMoveU.TabIndex = 71
        Me.lmtUVWRMoveU.Text = "LimitBox1"
        Me.lmtUVWRMoveU.TextIdent = ""
        Me.lmtUVWRMoveU.TransparentBackground = True
        Me.lmtUVWRMoveU.UnitNo = -1
        Me.lmtUVWRMoveU.UppValue = 99999.9999
        '
        'lblMovingR
        '
        Me.lblMovingR.DataIdent = "movingR"
        Me.lblMovingR.DataType = FZ_CustomControl.DATATYPE.REAL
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
        'lblDiviationMaxUVWR
        '
        Me.lblDiviationMaxUVWR.DataIdent = ""
        Me.lblDiviationMaxUVWR.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.lblDiviationMaxUVWR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDiviationMaxUVWR.Location = New System.Drawing.Point(115, 203)
        Me.lblDiviationMaxUVWR.Name = "lblDiviationMaxUVWR"
        Me.lblDiviationMaxUVWR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDiviationMaxUVWR.RefreshWindow = Nothing
        Me.lblDiviationMaxUVWR.Size = New System.Drawing.Size(86, 15)
        Me.lblDiviationMaxUVWR.StopChangeEvent = True
        Me.lblDiviationMaxUVWR.TabIndex = 33
        Me.lblDiviationMaxUVWR.Text = "0.0000"
        Me.lblDiviationMaxUVWR.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDiviationMaxUVWR.TextIdent = ""
        Me.lblDiviationMaxUVWR.TransparentBackground = True
        Me.lblDiviationMaxUVWR.UnitNo = -1
        '
        'lblMovingW1
        '
        Me.lblMovingW1.DataIdent = "movingW"
        Me.lblMovingW1.DataType = FZ_CustomControl.DATATYPE.REAL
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
        Me.lblMovingV1.DataType = FZ_CustomControl.DATATYPE.REAL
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
        Me.lblMovingU1.DataType = FZ_CustomControl.DATATYPE.REAL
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
        Me.LabelEx57.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.LabelEx57.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx57.Location = New System.Drawing.Point(13, LOCATION_T)
        Me.LabelEx57.Name = "LabelEx57"
        Me.LabelEx57.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx57.RefreshWindow = Nothing
        Me.LabelEx57.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx57.StopChangeEvent = True
        Me.LabelEx57.TabIndex = 27
        Me.LabelEx57.Text = "W軸移動量 ："
        Me.LabelEx57.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx57.TextIdent = "MovedW"
        Me.LabelEx57.TransparentBackground = True
        Me.LabelEx57.UnitNo = -1
        '
        'LabelEx58
        '
        Me.LabelEx58.DataIdent = ""
        Me.LabelEx58.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.LabelEx58.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx58.Location = New System.Drawing.Point(13, LOCATION_Y)
        Me.LabelEx58.Name = "LabelEx58"
        Me.LabelEx58.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx58.RefreshWindow = Nothing
        Me.LabelEx58.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx58.StopChangeEvent = True
        Me.LabelEx58.TabIndex = 26
        Me.LabelEx58.Text = "V軸移動量 ："
        Me.LabelEx58.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx58.TextIdent = "MovedV"
        Me.LabelEx58.TransparentBackground = True
        Me.LabelEx58.UnitNo = -1
        '
        'lblUpperDiviationUVWR
        '
        Me.lblUpperDiviationUVWR.DataIdent = ""
        Me.lblUpperDiviationUVWR.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblUpperDiviationUVWR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblUpperDiviationUVWR.Location = New System.Drawing.Point(13, 203)
        Me.lblUpperDiviationUVWR.Name = "lblUpperDiviationUVWR"
        Me.lblUpperDiviationUVWR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUpperDiviationUVWR.RefreshWindow = Nothing
        Me.lblUpperDiviationUVWR.Size = New System.Drawing.Size(96, 20)
        Me.lblUpperDiviationUVWR.StopChangeEvent = True
        Me.lblUpperDiviationUVWR.TabIndex = 29
        Me.lblUpperDiviationUVWR.Text = "最大誤差 ："
        Me.lblUpperDiviationUVWR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUpperDiviationUVWR.TextIdent = "lblUpperDiviation"
        Me.lblUpperDiviationUVWR.TransparentBackground = True
        Me.lblUpperDiviationUVWR.UnitNo = -1
        '
        'LabelEx59
        '
        Me.LabelEx59.DataIdent = ""
        Me.LabelEx59.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.LabelEx59.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx59.Location = New System.Drawing.Point(13, 29)
        Me.LabelEx59.Name = "LabelEx59"
        Me.LabelEx59.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx59.RefreshWindow = Nothing
        Me.LabelEx59.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx59.StopChangeEvent = True
        Me.LabelEx59.TabIndex = 25
        Me.LabelEx59.Text = "U軸移動量 ："
        Me.LabelEx59.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx59.TextIdent = "MovedU"
        Me.LabelEx59.TransparentBackground = True
        Me.LabelEx59.UnitNo = -1
        '
        'btnMeasure
        '
        Me.btnMeasure.BorderColor = System.Drawing.Color.Empty
        Me.btnMeasure.ButtonStyle = FZ_CustomControl.ButtonStyle.INPUT
        Me.btnMeasure.DataIdent = "autoMeasure"
        Me.btnMeasure.DataType = FZ_CustomControl.DATATYPE.WORD
        Me.btnMeasure.DropDownMenu = Nothing
        Me.btnMeasure.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnMeasure.Icon = Nothing
        Me.btnMeasure.IconDisabled = Nothing
        Me.btnMeasure.ImageDisabled = Nothing
        Me.btnMeasure.ImageEnabledOFF = Nothing
        Me.btnMeasure.ImageEnabledON = Nothing
        Me.btnMeasure.Location = New System.Drawing.Point(286, 15)
        Me.btnMeasure.Name = "btnMeasure"
        Me.btnMeasure.RefreshWindow = Nothing
        Me.btnMeasure.Size = New System.Drawing.Size(68, 25)
        Me.btnMeasure.StopChangeEvent = True
        Me.btnMeasure.TabIndex = 32
        Me.btnMeasure.Text = "計測"
        Me.btnMeasure.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMeasure.TextIdent = "Measure"
        Me.btnMeasure.TransparentBackground = False
        Me.btnMeasure.UnitNo = -1
        '
        'LabelEx60
        '
        Me.LabelEx60.DataIdent = ""
        Me.LabelEx60.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.LabelEx60.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx60.Location = New System.Drawing.Point(26, 20)
        Me.LabelEx60.Name = "LabelEx60"
        Me.LabelEx60.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx60.RefreshWindow = Nothing
        Me.LabelEx60.Size = New System.Drawing.Size(258, 20)
        Me.LabelEx60.StopChangeEvent = True
        Me.LabelEx60.TabIndex = 31
        Me.LabelEx60.Text = "この処理項目をテスト計測する"
        Me.LabelEx60.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx60.TextIdent = "CalcInfo"
        Me.LabelEx60.TransparentBackground = True
        Me.LabelEx60.UnitNo = -1
        '
        'grpJudgeXYL
        '
        Me.grpJudgeXYL.Controls.Add(Me.numUpperDiviationXYL)
        Me.grpJudgeXYL.Controls.Add(Me.lmtXYLMoveL)
        Me.grpJudgeXYL.Controls.Add(Me.lmtXYLMoveY)
        Me.grpJudgeXYL.Controls.Add(Me.lmtXYLMoveX)
        Me.grpJudgeXYL.Controls.Add(Me.lblDiviationMaxXYL)
        Me.grpJudgeXYL.Controls.Add(Me.lblMoveLinearTheta)
        Me.grpJudgeXYL.Controls.Add(Me.lblMovingY1)
        Me.grpJudgeXYL.Controls.Add(Me.lblMovingX1)
        Me.grpJudgeXYL.Controls.Add(Me.LabelEx13)
        Me.grpJudgeXYL.Controls.Add(Me.LabelEx14)
        Me.grpJudgeXYL.Controls.Add(Me.LabelEx15)
        Me.grpJudgeXYL.Controls.Add(Me.lblUpperDiviationXYL)
        Me.grpJudgeXYL.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeXYL.FrameWidth = 2
        Me.grpJudgeXYL.Location = New System.Drawing.Point(13, 46)
        Me.grpJudgeXYL.Name = "grpJudgeXYL"
        Me.grpJudgeXYL.Size = New System.Drawing.Size(341, 217)
        Me.grpJudgeXYL.TextIdent = "grpJudgeCondition"
        Me.grpJudgeXYL.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpJudgeXYL.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpJudgeXYL.TitleText = "判定条件"
        Me.grpJudgeXYL.TransparentBackground = False
        Me.grpJudgeXYL.Visible = False
        '
        'numUpperDiviationXYL
        '
        Me.numUpperDiviationXYL.BackColor = System.Drawing.SystemColors.Window
        Me.numUpperDiviationXYL.DataIdent = "upperError"
        Me.numUpperDiviationXYL.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.numUpperDiviationXYL.DecimalDigits = 4
        Me.numUpperDiviationXYL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numUpperDiviationXYL.Location = New System.Drawing.Point(222, LOCATION_LMTM)
        Me.numUpperDiviationXYL.MaxValue = 99999.9999
        Me.numUpperDiviationXYL.Measurement = 0
        Me.numUpperDiviationXYL.MinValue = 0
        Me.numUpperDiviationXYL.Name = "numUpperDiviationXYL"
        Me.numUpperDiviationXYL.RefreshWindow = Nothing
        Me.numUpperDiviationXYL.Size = New System.Drawing.Size(106, 20)
        Me.numUpperDiviationXYL.StopChangeEvent = True
        Me.numUpperDiviationXYL.TabIndex = 62
        Me.numUpperDiviationXYL.TextIdent = ""
        Me.numUpperDiviationXYL.TransparentBackground = False
        Me.numUpperDiviationXYL.UnitNo = -1
        Me.numUpperDiviationXYL.Value = 0
        '
        'lmtXYLMoveL
        '
        Me.lmtXYLMoveL.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.lmtXYLMoveL.DataIdent = ""
        Me.lmtXYLMoveL.DataIdentLow = ""
        Me.lmtXYLMoveL.DataIdentUpp = ""
        Me.lmtXYLMoveL.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.lmtXYLMoveL.DecimalDigits = 4
        Me.lmtXYLMoveL.Location = New System.Drawing.Point(106, LOCATION_LMTT)
        Me.lmtXYLMoveL.LowValue = -99999.9999
        Me.lmtXYLMoveL.MaxValue = 99999.9999
        Me.lmtXYLMoveL.MinValue = -99999.9999
        Me.lmtXYLMoveL.Name = "lmtXYLMoveL"
        Me.lmtXYLMoveL.RefreshWindow = Nothing
        Me.lmtXYLMoveL.Size = New System.Drawing.Size(223, 20)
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
        Me.lmtXYLMoveY.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.lmtXYLMoveY.DataIdent = ""
        Me.lmtXYLMoveY.DataIdentLow = ""
        Me.lmtXYLMoveY.DataIdentUpp = ""
        Me.lmtXYLMoveY.DataType = FZ_CustomControl.DATATYPE.REAL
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
        Me.lmtXYLMoveX.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.lmtXYLMoveX.DataIdent = ""
        Me.lmtXYLMoveX.DataIdentLow = ""
        Me.lmtXYLMoveX.DataIdentUpp = ""
        Me.lmtXYLMoveX.DataType = FZ_CustomControl.DATATYPE.REAL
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
        'lblDiviationMaxXYL
        '
        Me.lblDiviationMaxXYL.DataIdent = ""
        Me.lblDiviationMaxXYL.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.lblDiviationMaxXYL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDiviationMaxXYL.Location = New System.Drawing.Point(115, LOCATION_M)
        Me.lblDiviationMaxXYL.Name = "lblDiviationMaxXYL"
        Me.lblDiviationMaxXYL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDiviationMaxXYL.RefreshWindow = Nothing
        Me.lblDiviationMaxXYL.Size = New System.Drawing.Size(86, 15)
        Me.lblDiviationMaxXYL.StopChangeEvent = True
        Me.lblDiviationMaxXYL.TabIndex = 33
        Me.lblDiviationMaxXYL.Text = "0.0000"
        Me.lblDiviationMaxXYL.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDiviationMaxXYL.TextIdent = ""
        Me.lblDiviationMaxXYL.TransparentBackground = True
        Me.lblDiviationMaxXYL.UnitNo = -1
        '
        'lblMoveLinearTheta
        '
        Me.lblMoveLinearTheta.DataIdent = "moveLinearTheta"
        Me.lblMoveLinearTheta.DataType = FZ_CustomControl.DATATYPE.REAL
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
        Me.lblMovingY1.DataType = FZ_CustomControl.DATATYPE.REAL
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
        Me.lblMovingX1.DataType = FZ_CustomControl.DATATYPE.REAL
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
        Me.LabelEx15.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx15.StopChangeEvent = True
        Me.LabelEx15.TabIndex = 25
        Me.LabelEx15.Text = "X軸移動量 ："
        Me.LabelEx15.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx15.TextIdent = "MovedX"
        Me.LabelEx15.TransparentBackground = True
        Me.LabelEx15.UnitNo = -1
        '
        'lblUpperDiviationXYL
        '
        Me.lblUpperDiviationXYL.DataIdent = ""
        Me.lblUpperDiviationXYL.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblUpperDiviationXYL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblUpperDiviationXYL.Location = New System.Drawing.Point(13, LOCATION_M)
        Me.lblUpperDiviationXYL.Name = "lblUpperDiviationXYL"
        Me.lblUpperDiviationXYL.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUpperDiviationXYL.RefreshWindow = Nothing
        Me.lblUpperDiviationXYL.Size = New System.Drawing.Size(100, 20)
        Me.lblUpperDiviationXYL.StopChangeEvent = True
        Me.lblUpperDiviationXYL.TabIndex = 29
        Me.lblUpperDiviationXYL.Text = "最大誤差 ："
        Me.lblUpperDiviationXYL.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUpperDiviationXYL.TextIdent = "lblUpperDiviation"
        Me.lblUpperDiviationXYL.TransparentBackground = True
        Me.lblUpperDiviationXYL.UnitNo = -1
        '
        'tabMenu3
        '
        Me.tabMenu3.Controls.Add(Me.grpOutPara)
        Me.tabMenu3.Controls.Add(Me.grpTotalJudge)
        Me.tabMenu3.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu3.Name = "tabMenu3"
        Me.tabMenu3.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu3.Text = "出力パラメータ"
        '
        'grpOutPara
        '
        Me.grpOutPara.Controls.Add(Me.rdbAbs)
        Me.grpOutPara.Controls.Add(Me.rdbOpp)
        Me.grpOutPara.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpOutPara.FrameWidth = 2
        Me.grpOutPara.Location = New System.Drawing.Point(13, 95)
        Me.grpOutPara.Name = "grpOutPara"
        Me.grpOutPara.Size = New System.Drawing.Size(341, 74)
        Me.grpOutPara.TextIdent = "OutputType"
        Me.grpOutPara.TitleColor = System.Drawing.Color.Black
        Me.grpOutPara.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpOutPara.TitleText = "出力方式"
        Me.grpOutPara.TransparentBackground = False
        '
        'rdbAbs
        '
        Me.rdbAbs.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdbAbs.Checked = True
        Me.rdbAbs.DataIdent = "outputType"
        Me.rdbAbs.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.rdbAbs.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdbAbs.Location = New System.Drawing.Point(199, 34)
        Me.rdbAbs.Name = "rdbAbs"
        Me.rdbAbs.RefreshWindow = Nothing
        Me.rdbAbs.Size = New System.Drawing.Size(120, 20)
        Me.rdbAbs.TabIndex = 6
        Me.rdbAbs.TabStop = False
        Me.rdbAbs.Text = "絶対移動"
        Me.rdbAbs.TextIdent = "Absolute"
        Me.rdbAbs.TransparentBackground = True
        Me.rdbAbs.UnitNo = -1
        Me.rdbAbs.Value = 1
        '
        'rdbOpp
        '
        Me.rdbOpp.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdbOpp.Checked = True
        Me.rdbOpp.DataIdent = "outputType"
        Me.rdbOpp.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.rdbOpp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdbOpp.Location = New System.Drawing.Point(15, 34)
        Me.rdbOpp.Name = "rdbOpp"
        Me.rdbOpp.RefreshWindow = Nothing
        Me.rdbOpp.Size = New System.Drawing.Size(160, 20)
        Me.rdbOpp.TabIndex = 5
        Me.rdbOpp.TabStop = False
        Me.rdbOpp.Text = "相対移動"
        Me.rdbOpp.TextIdent = "Opposite"
        Me.rdbOpp.TransparentBackground = True
        Me.rdbOpp.UnitNo = -1
        Me.rdbOpp.Value = 0
        '
        'grpTotalJudge
        '
        Me.grpTotalJudge.Controls.Add(Me.RadioButtonEx3)
        Me.grpTotalJudge.Controls.Add(Me.RadioButtonEx4)
        Me.grpTotalJudge.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTotalJudge.FrameWidth = 2
        Me.grpTotalJudge.Location = New System.Drawing.Point(13, 15)
        Me.grpTotalJudge.Name = "grpTotalJudge"
    End Sub

End Class
