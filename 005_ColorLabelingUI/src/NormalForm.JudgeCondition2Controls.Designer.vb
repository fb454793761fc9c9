Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Me.lblJudgeMinNum1.RefreshWindow = Nothing
        Me.lblJudgeMinNum1.Size = New System.Drawing.Size(106, 19)
        Me.lblJudgeMinNum1.StopChangeEvent = True
        Me.lblJudgeMinNum1.TabIndex = 2
        Me.lblJudgeMinNum1.Text = "-999999999.9999"
        Me.lblJudgeMinNum1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMinNum1.TextIdent = ""
        Me.lblJudgeMinNum1.TransparentBackground = True
        Me.lblJudgeMinNum1.UnitNo = -1
        '
        'lblJudgeNum3
        '
        Me.lblJudgeNum3.DataIdent = ""
        Me.lblJudgeNum3.DataType = FZ_CustomControl.DATATYPE.BIT01
        Me.lblJudgeNum3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeNum3.Location = New System.Drawing.Point(242, 256)
        Me.lblJudgeNum3.Name = "lblJudgeNum3"
        Me.lblJudgeNum3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeNum3.RefreshWindow = Nothing
        Me.lblJudgeNum3.Size = New System.Drawing.Size(106, 19)
        Me.lblJudgeNum3.StopChangeEvent = True
        Me.lblJudgeNum3.TabIndex = 2
        Me.lblJudgeNum3.Text = "999999999.9999"
        Me.lblJudgeNum3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeNum3.TextIdent = ""
        Me.lblJudgeNum3.TransparentBackground = True
        Me.lblJudgeNum3.UnitNo = -1
        '
        'lblJudgeNum2
        '
        Me.lblJudgeNum2.DataIdent = ""
        Me.lblJudgeNum2.DataType = FZ_CustomControl.DATATYPE.BIT01
        Me.lblJudgeNum2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeNum2.Location = New System.Drawing.Point(242, 143)
        Me.lblJudgeNum2.Name = "lblJudgeNum2"
        Me.lblJudgeNum2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeNum2.RefreshWindow = Nothing
        Me.lblJudgeNum2.Size = New System.Drawing.Size(106, 19)
        Me.lblJudgeNum2.StopChangeEvent = True
        Me.lblJudgeNum2.TabIndex = 2
        Me.lblJudgeNum2.Text = "999999999.9999"
        Me.lblJudgeNum2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeNum2.TextIdent = ""
        Me.lblJudgeNum2.TransparentBackground = True
        Me.lblJudgeNum2.UnitNo = -1
        '
        'lblJudgeMinV4
        '
        Me.lblJudgeMinV4.DataIdent = ""
        Me.lblJudgeMinV4.DataType = FZ_CustomControl.DATATYPE.BIT01
        Me.lblJudgeMinV4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMinV4.Location = New System.Drawing.Point(189, 420)
        Me.lblJudgeMinV4.Name = "lblJudgeMinV4"
        Me.lblJudgeMinV4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMinV4.RefreshWindow = Nothing
        Me.lblJudgeMinV4.Size = New System.Drawing.Size(67, 18)
        Me.lblJudgeMinV4.StopChangeEvent = True
        Me.lblJudgeMinV4.TabIndex = 1
        Me.lblJudgeMinV4.Text = "Min:"
        Me.lblJudgeMinV4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMinV4.TextIdent = "MinValue"
        Me.lblJudgeMinV4.TransparentBackground = True
        Me.lblJudgeMinV4.UnitNo = -1
        '
        'lblJudgeMaxNum1
        '
        Me.lblJudgeMaxNum1.DataIdent = ""
        Me.lblJudgeMaxNum1.DataType = FZ_CustomControl.DATATYPE.BIT01
        Me.lblJudgeMaxNum1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMaxNum1.Location = New System.Drawing.Point(242, 52)
        Me.lblJudgeMaxNum1.Name = "lblJudgeMaxNum1"
        Me.lblJudgeMaxNum1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMaxNum1.RefreshWindow = Nothing
        Me.lblJudgeMaxNum1.Size = New System.Drawing.Size(106, 19)
        Me.lblJudgeMaxNum1.StopChangeEvent = True
        Me.lblJudgeMaxNum1.TabIndex = 2
        Me.lblJudgeMaxNum1.Text = "999999999.9999"
        Me.lblJudgeMaxNum1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMaxNum1.TextIdent = ""
        Me.lblJudgeMaxNum1.TransparentBackground = True
        Me.lblJudgeMaxNum1.UnitNo = -1
        '
        'lblJudgeMinV3
        '
        Me.lblJudgeMinV3.DataIdent = ""
        Me.lblJudgeMinV3.DataType = FZ_CustomControl.DATATYPE.BIT01
        Me.lblJudgeMinV3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMinV3.Location = New System.Drawing.Point(189, 304)
        Me.lblJudgeMinV3.Name = "lblJudgeMinV3"
        Me.lblJudgeMinV3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMinV3.RefreshWindow = Nothing
        Me.lblJudgeMinV3.Size = New System.Drawing.Size(67, 18)
        Me.lblJudgeMinV3.StopChangeEvent = True
        Me.lblJudgeMinV3.TabIndex = 1
        Me.lblJudgeMinV3.Text = "Min:"
        Me.lblJudgeMinV3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMinV3.TextIdent = "MinValue"
        Me.lblJudgeMinV3.TransparentBackground = True
        Me.lblJudgeMinV3.UnitNo = -1
        '
        'lblJudgeMinV2
        '
        Me.lblJudgeMinV2.DataIdent = ""
        Me.lblJudgeMinV2.DataType = FZ_CustomControl.DATATYPE.BIT01
        Me.lblJudgeMinV2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMinV2.Location = New System.Drawing.Point(189, 191)
        Me.lblJudgeMinV2.Name = "lblJudgeMinV2"
        Me.lblJudgeMinV2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMinV2.RefreshWindow = Nothing
        Me.lblJudgeMinV2.Size = New System.Drawing.Size(67, 18)
        Me.lblJudgeMinV2.StopChangeEvent = True
        Me.lblJudgeMinV2.TabIndex = 1
        Me.lblJudgeMinV2.Text = "Min:"
        Me.lblJudgeMinV2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMinV2.TextIdent = "MinValue"
        Me.lblJudgeMinV2.TransparentBackground = True
        Me.lblJudgeMinV2.UnitNo = -1
        '
        'lblJudgeMaxV4
        '
        Me.lblJudgeMaxV4.DataIdent = ""
        Me.lblJudgeMaxV4.DataType = FZ_CustomControl.DATATYPE.BIT01
        Me.lblJudgeMaxV4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMaxV4.Location = New System.Drawing.Point(189, 396)
        Me.lblJudgeMaxV4.Name = "lblJudgeMaxV4"
        Me.lblJudgeMaxV4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMaxV4.RefreshWindow = Nothing
        Me.lblJudgeMaxV4.Size = New System.Drawing.Size(67, 18)
        Me.lblJudgeMaxV4.StopChangeEvent = True
        Me.lblJudgeMaxV4.TabIndex = 1
        Me.lblJudgeMaxV4.Text = "Max:"
        Me.lblJudgeMaxV4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMaxV4.TextIdent = "MaxValue"
        Me.lblJudgeMaxV4.TransparentBackground = True
        Me.lblJudgeMaxV4.UnitNo = -1
        '
        'lblJudgeNum1
        '
        Me.lblJudgeNum1.DataIdent = ""
        Me.lblJudgeNum1.DataType = FZ_CustomControl.DATATYPE.BIT01
        Me.lblJudgeNum1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeNum1.Location = New System.Drawing.Point(242, 28)
        Me.lblJudgeNum1.Name = "lblJudgeNum1"
        Me.lblJudgeNum1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeNum1.RefreshWindow = Nothing
        Me.lblJudgeNum1.Size = New System.Drawing.Size(106, 19)
        Me.lblJudgeNum1.StopChangeEvent = True
        Me.lblJudgeNum1.TabIndex = 2
        Me.lblJudgeNum1.Text = "999999999.9999"
        Me.lblJudgeNum1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeNum1.TextIdent = ""
        Me.lblJudgeNum1.TransparentBackground = True
        Me.lblJudgeNum1.UnitNo = -1
        '
        'lblJudgeMaxV3
        '
        Me.lblJudgeMaxV3.DataIdent = ""
        Me.lblJudgeMaxV3.DataType = FZ_CustomControl.DATATYPE.BIT01
        Me.lblJudgeMaxV3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMaxV3.Location = New System.Drawing.Point(189, 280)
        Me.lblJudgeMaxV3.Name = "lblJudgeMaxV3"
        Me.lblJudgeMaxV3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMaxV3.RefreshWindow = Nothing
        Me.lblJudgeMaxV3.Size = New System.Drawing.Size(67, 18)
        Me.lblJudgeMaxV3.StopChangeEvent = True
        Me.lblJudgeMaxV3.TabIndex = 1
        Me.lblJudgeMaxV3.Text = "Max:"
        Me.lblJudgeMaxV3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMaxV3.TextIdent = "MaxValue"
        Me.lblJudgeMaxV3.TransparentBackground = True
        Me.lblJudgeMaxV3.UnitNo = -1
        '
        'lblJudgeMaxV2
        '
        Me.lblJudgeMaxV2.DataIdent = ""
        Me.lblJudgeMaxV2.DataType = FZ_CustomControl.DATATYPE.BIT01
        Me.lblJudgeMaxV2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMaxV2.Location = New System.Drawing.Point(189, 167)
        Me.lblJudgeMaxV2.Name = "lblJudgeMaxV2"
        Me.lblJudgeMaxV2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMaxV2.RefreshWindow = Nothing
        Me.lblJudgeMaxV2.Size = New System.Drawing.Size(67, 18)
        Me.lblJudgeMaxV2.StopChangeEvent = True
        Me.lblJudgeMaxV2.TabIndex = 1
        Me.lblJudgeMaxV2.Text = "Max:"
        Me.lblJudgeMaxV2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMaxV2.TextIdent = "MaxValue"
        Me.lblJudgeMaxV2.TransparentBackground = True
        Me.lblJudgeMaxV2.UnitNo = -1
        '
        'lblJudgeMeasureV4
        '
        Me.lblJudgeMeasureV4.DataIdent = ""
        Me.lblJudgeMeasureV4.DataType = FZ_CustomControl.DATATYPE.BIT01
        Me.lblJudgeMeasureV4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMeasureV4.Location = New System.Drawing.Point(189, 372)
        Me.lblJudgeMeasureV4.Name = "lblJudgeMeasureV4"
        Me.lblJudgeMeasureV4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMeasureV4.RefreshWindow = Nothing
        Me.lblJudgeMeasureV4.Size = New System.Drawing.Size(67, 18)
        Me.lblJudgeMeasureV4.StopChangeEvent = True
        Me.lblJudgeMeasureV4.TabIndex = 1
        Me.lblJudgeMeasureV4.Text = "Value:"
        Me.lblJudgeMeasureV4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMeasureV4.TextIdent = "MeasureValue"
        Me.lblJudgeMeasureV4.TransparentBackground = True
        Me.lblJudgeMeasureV4.UnitNo = -1
        '
        'lblJudgeMinV1
        '
        Me.lblJudgeMinV1.DataIdent = ""
        Me.lblJudgeMinV1.DataType = FZ_CustomControl.DATATYPE.BIT01
        Me.lblJudgeMinV1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMinV1.Location = New System.Drawing.Point(189, 76)
        Me.lblJudgeMinV1.Name = "lblJudgeMinV1"
        Me.lblJudgeMinV1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMinV1.RefreshWindow = Nothing
        Me.lblJudgeMinV1.Size = New System.Drawing.Size(67, 18)
        Me.lblJudgeMinV1.StopChangeEvent = True
        Me.lblJudgeMinV1.TabIndex = 1
        Me.lblJudgeMinV1.Text = "Min:"
        Me.lblJudgeMinV1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMinV1.TextIdent = "MinValue"
        Me.lblJudgeMinV1.TransparentBackground = True
        Me.lblJudgeMinV1.UnitNo = -1
        '
        'lblJudgeMeasureV3
        '
        Me.lblJudgeMeasureV3.DataIdent = ""
        Me.lblJudgeMeasureV3.DataType = FZ_CustomControl.DATATYPE.BIT01
        Me.lblJudgeMeasureV3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMeasureV3.Location = New System.Drawing.Point(189, 256)
        Me.lblJudgeMeasureV3.Name = "lblJudgeMeasureV3"
        Me.lblJudgeMeasureV3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMeasureV3.RefreshWindow = Nothing
        Me.lblJudgeMeasureV3.Size = New System.Drawing.Size(67, 18)
        Me.lblJudgeMeasureV3.StopChangeEvent = True
        Me.lblJudgeMeasureV3.TabIndex = 1
        Me.lblJudgeMeasureV3.Text = "Value:"
        Me.lblJudgeMeasureV3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMeasureV3.TextIdent = "MeasureValue"
        Me.lblJudgeMeasureV3.TransparentBackground = True
        Me.lblJudgeMeasureV3.UnitNo = -1
        '
        'lblJudgeMeasureV2
        '
        Me.lblJudgeMeasureV2.DataIdent = ""
        Me.lblJudgeMeasureV2.DataType = FZ_CustomControl.DATATYPE.BIT01
        Me.lblJudgeMeasureV2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMeasureV2.Location = New System.Drawing.Point(189, 143)
        Me.lblJudgeMeasureV2.Name = "lblJudgeMeasureV2"
        Me.lblJudgeMeasureV2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMeasureV2.RefreshWindow = Nothing
        Me.lblJudgeMeasureV2.Size = New System.Drawing.Size(67, 18)
        Me.lblJudgeMeasureV2.StopChangeEvent = True
        Me.lblJudgeMeasureV2.TabIndex = 1
        Me.lblJudgeMeasureV2.Text = "Value:"
        Me.lblJudgeMeasureV2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMeasureV2.TextIdent = "MeasureValue"
        Me.lblJudgeMeasureV2.TransparentBackground = True
        Me.lblJudgeMeasureV2.UnitNo = -1
        '
        'lblJudgeMaxV1
        '
        Me.lblJudgeMaxV1.DataIdent = ""
        Me.lblJudgeMaxV1.DataType = FZ_CustomControl.DATATYPE.BIT01
        Me.lblJudgeMaxV1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMaxV1.Location = New System.Drawing.Point(189, 52)
        Me.lblJudgeMaxV1.Name = "lblJudgeMaxV1"
        Me.lblJudgeMaxV1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMaxV1.RefreshWindow = Nothing
        Me.lblJudgeMaxV1.Size = New System.Drawing.Size(67, 18)
        Me.lblJudgeMaxV1.StopChangeEvent = True
        Me.lblJudgeMaxV1.TabIndex = 1
        Me.lblJudgeMaxV1.Text = "Max:"
        Me.lblJudgeMaxV1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMaxV1.TextIdent = "MaxValue"
        Me.lblJudgeMaxV1.TransparentBackground = True
        Me.lblJudgeMaxV1.UnitNo = -1
        '
        'lblJudgeMeasureV1
        '
        Me.lblJudgeMeasureV1.DataIdent = ""
        Me.lblJudgeMeasureV1.DataType = FZ_CustomControl.DATATYPE.BIT01
        Me.lblJudgeMeasureV1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMeasureV1.Location = New System.Drawing.Point(189, 28)
        Me.lblJudgeMeasureV1.Name = "lblJudgeMeasureV1"
        Me.lblJudgeMeasureV1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMeasureV1.RefreshWindow = Nothing
        Me.lblJudgeMeasureV1.Size = New System.Drawing.Size(67, 18)
        Me.lblJudgeMeasureV1.StopChangeEvent = True
        Me.lblJudgeMeasureV1.TabIndex = 1
        Me.lblJudgeMeasureV1.Text = "Value:"
        Me.lblJudgeMeasureV1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMeasureV1.TextIdent = "MeasureValue"
        Me.lblJudgeMeasureV1.TransparentBackground = True
        Me.lblJudgeMeasureV1.UnitNo = -1
        '
        'grpJudgeCondition2
        '
        Me.grpJudgeCondition2.Controls.Add(Me.cbxJudgeCondition8)
        Me.grpJudgeCondition2.Controls.Add(Me.cbxJudgeCondition7)
        Me.grpJudgeCondition2.Controls.Add(Me.cbxJudgeCondition6)
        Me.grpJudgeCondition2.Controls.Add(Me.cbxJudgeCondition5)
        Me.grpJudgeCondition2.Controls.Add(Me.lblFeat7)
        Me.grpJudgeCondition2.Controls.Add(Me.lblFeat)
        Me.grpJudgeCondition2.Controls.Add(Me.lblFeat6)
        Me.grpJudgeCondition2.Controls.Add(Me.lblFeat4)
        Me.grpJudgeCondition2.Controls.Add(Me.btnPage10)
        Me.grpJudgeCondition2.Controls.Add(Me.rbtJudgeExtDispPanel8)
        Me.grpJudgeCondition2.Controls.Add(Me.btnPage11)
        Me.grpJudgeCondition2.Controls.Add(Me.rbtJudgeExtDispPanel7)
        Me.grpJudgeCondition2.Controls.Add(Me.rbtJudgeExtDispPanel6)
        Me.grpJudgeCondition2.Controls.Add(Me.rbtJudgeExtDispPanel5)
        Me.grpJudgeCondition2.Controls.Add(Me.lbxJudgeV8)
        Me.grpJudgeCondition2.Controls.Add(Me.lbxJudgeV7)
        Me.grpJudgeCondition2.Controls.Add(Me.lbxJudgeV6)
        Me.grpJudgeCondition2.Controls.Add(Me.lblJudgeMinNum8)
        Me.grpJudgeCondition2.Controls.Add(Me.lbxJudgeV5)
        Me.grpJudgeCondition2.Controls.Add(Me.lblJudgeMinNum7)
        Me.grpJudgeCondition2.Controls.Add(Me.lblJudgeMinNum6)
        Me.grpJudgeCondition2.Controls.Add(Me.lblJudgeMaxNum8)
        Me.grpJudgeCondition2.Controls.Add(Me.lblJudgeMaxNum7)
        Me.grpJudgeCondition2.Controls.Add(Me.lblJudgeMaxNum6)
        Me.grpJudgeCondition2.Controls.Add(Me.lblJudgeNum8)
        Me.grpJudgeCondition2.Controls.Add(Me.lblJudgeMinNum5)
        Me.grpJudgeCondition2.Controls.Add(Me.lblJudgeNum7)
        Me.grpJudgeCondition2.Controls.Add(Me.lblJudgeNum6)
        Me.grpJudgeCondition2.Controls.Add(Me.lblJudgeMinV8)
        Me.grpJudgeCondition2.Controls.Add(Me.lblJudgeMaxNum5)
        Me.grpJudgeCondition2.Controls.Add(Me.lblJudgeMinV7)
        Me.grpJudgeCondition2.Controls.Add(Me.lblJudgeMinV6)
        Me.grpJudgeCondition2.Controls.Add(Me.lblJudgeMaxV8)
        Me.grpJudgeCondition2.Controls.Add(Me.lblJudgeNum5)
        Me.grpJudgeCondition2.Controls.Add(Me.lblJudgeMaxV7)
        Me.grpJudgeCondition2.Controls.Add(Me.lblJudgeMaxV6)
        Me.grpJudgeCondition2.Controls.Add(Me.lblJudgeMeasureV8)
        Me.grpJudgeCondition2.Controls.Add(Me.lblJudgeMinV5)
        Me.grpJudgeCondition2.Controls.Add(Me.lblJudgeMeasureV7)
        Me.grpJudgeCondition2.Controls.Add(Me.lblJudgeMeasureV6)
        Me.grpJudgeCondition2.Controls.Add(Me.lblJudgeMaxV5)
        Me.grpJudgeCondition2.Controls.Add(Me.lblJudgeMeasureV5)
        Me.grpJudgeCondition2.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeCondition2.FrameWidth = 2
        Me.grpJudgeCondition2.Location = New System.Drawing.Point(381, 44)
        Me.grpJudgeCondition2.Name = "grpJudgeCondition2"
        Me.grpJudgeCondition2.Size = New System.Drawing.Size(351, 540)
        Me.grpJudgeCondition2.TabIndex = 56
        Me.grpJudgeCondition2.TextIdent = "JudgeParam"
        Me.grpJudgeCondition2.TitleColor = System.Drawing.Color.Black
        Me.grpJudgeCondition2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpJudgeCondition2.TitleText = "JudgeParam"
        Me.grpJudgeCondition2.TransparentBackground = False
        Me.grpJudgeCondition2.Visible = False
        '
        'cbxJudgeCondition8
        '
        Me.cbxJudgeCondition8.DataIdent = "featCond7"
        Me.cbxJudgeCondition8.DataType = FZ_CustomControl.DATATYPE.BIT04
        Me.cbxJudgeCondition8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbxJudgeCondition8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbxJudgeCondition8.Location = New System.Drawing.Point(21, 372)
        Me.cbxJudgeCondition8.Name = "cbxJudgeCondition8"
        Me.cbxJudgeCondition8.RefreshWindow = Nothing
        Me.cbxJudgeCondition8.Size = New System.Drawing.Size(165, 21)
        Me.cbxJudgeCondition8.TabIndex = 0
        Me.cbxJudgeCondition8.UnitNo = -1
        '
        'cbxJudgeCondition7
        '
        Me.cbxJudgeCondition7.DataIdent = "featCond6"
        Me.cbxJudgeCondition7.DataType = FZ_CustomControl.DATATYPE.BIT04
        Me.cbxJudgeCondition7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbxJudgeCondition7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbxJudgeCondition7.Location = New System.Drawing.Point(21, 256)
        Me.cbxJudgeCondition7.Name = "cbxJudgeCondition7"
        Me.cbxJudgeCondition7.RefreshWindow = Nothing
        Me.cbxJudgeCondition7.Size = New System.Drawing.Size(165, 21)
        Me.cbxJudgeCondition7.TabIndex = 0
        Me.cbxJudgeCondition7.UnitNo = -1
        '
        'cbxJudgeCondition6
        '
        Me.cbxJudgeCondition6.DataIdent = "featCond5"
        Me.cbxJudgeCondition6.DataType = FZ_CustomControl.DATATYPE.BIT04
        Me.cbxJudgeCondition6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbxJudgeCondition6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbxJudgeCondition6.Location = New System.Drawing.Point(21, 143)
        Me.cbxJudgeCondition6.Name = "cbxJudgeCondition6"
        Me.cbxJudgeCondition6.RefreshWindow = Nothing
        Me.cbxJudgeCondition6.Size = New System.Drawing.Size(165, 21)
        Me.cbxJudgeCondition6.TabIndex = 0
        Me.cbxJudgeCondition6.UnitNo = -1
        '
        'cbxJudgeCondition5
        '
        Me.cbxJudgeCondition5.DataIdent = "featCond4"
        Me.cbxJudgeCondition5.DataType = FZ_CustomControl.DATATYPE.BIT04
        Me.cbxJudgeCondition5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbxJudgeCondition5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbxJudgeCondition5.Location = New System.Drawing.Point(21, 28)
        Me.cbxJudgeCondition5.Name = "cbxJudgeCondition5"
        Me.cbxJudgeCondition5.RefreshWindow = Nothing
        Me.cbxJudgeCondition5.Size = New System.Drawing.Size(165, 21)
        Me.cbxJudgeCondition5.TabIndex = 0
        Me.cbxJudgeCondition5.UnitNo = -1
        '
        'lblFeat7
        '
        Me.lblFeat7.DataIdent = ""
        Me.lblFeat7.DataType = FZ_CustomControl.DATATYPE.BIT01
        Me.lblFeat7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFeat7.Location = New System.Drawing.Point(5, 376)
        Me.lblFeat7.Name = "lblFeat7"
        Me.lblFeat7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFeat7.RefreshWindow = Nothing
        Me.lblFeat7.Size = New System.Drawing.Size(23, 18)
        Me.lblFeat7.StopChangeEvent = True
        Me.lblFeat7.TabIndex = 63
        Me.lblFeat7.Text = "7."
        Me.lblFeat7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFeat7.TextIdent = "Number7"
        Me.lblFeat7.TransparentBackground = True
        Me.lblFeat7.UnitNo = -1
        '
        'lblFeat
        '
        Me.lblFeat.DataIdent = ""
        Me.lblFeat.DataType = FZ_CustomControl.DATATYPE.BIT01
        Me.lblFeat.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFeat.Location = New System.Drawing.Point(5, 261)
        Me.lblFeat.Name = "lblFeat"
        Me.lblFeat.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFeat.RefreshWindow = Nothing
        Me.lblFeat.Size = New System.Drawing.Size(23, 18)
        Me.lblFeat.StopChangeEvent = True
        Me.lblFeat.TabIndex = 62
        Me.lblFeat.Text = "6."
        Me.lblFeat.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFeat.TextIdent = "Number6"
        Me.lblFeat.TransparentBackground = True
        Me.lblFeat.UnitNo = -1
        '
        'lblFeat6
        '
        Me.lblFeat6.DataIdent = ""
        Me.lblFeat6.DataType = FZ_CustomControl.DATATYPE.BIT01
        Me.lblFeat6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFeat6.Location = New System.Drawing.Point(5, 147)
        Me.lblFeat6.Name = "lblFeat6"
        Me.lblFeat6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFeat6.RefreshWindow = Nothing
        Me.lblFeat6.Size = New System.Drawing.Size(23, 18)
        Me.lblFeat6.StopChangeEvent = True
        Me.lblFeat6.TabIndex = 61
        Me.lblFeat6.Text = "5."
        Me.lblFeat6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFeat6.TextIdent = "Number5"
        Me.lblFeat6.TransparentBackground = True
        Me.lblFeat6.UnitNo = -1
        '
        'lblFeat4
        '
        Me.lblFeat4.DataIdent = ""
        Me.lblFeat4.DataType = FZ_CustomControl.DATATYPE.BIT01
        Me.lblFeat4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFeat4.Location = New System.Drawing.Point(5, 32)
        Me.lblFeat4.Name = "lblFeat4"
        Me.lblFeat4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFeat4.RefreshWindow = Nothing
        Me.lblFeat4.Size = New System.Drawing.Size(23, 18)
        Me.lblFeat4.StopChangeEvent = True
        Me.lblFeat4.TabIndex = 60
        Me.lblFeat4.Text = "4."
        Me.lblFeat4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFeat4.TextIdent = "Number4"
        Me.lblFeat4.TransparentBackground = True
        Me.lblFeat4.UnitNo = -1
        '
        'btnPage10
        '
        Me.btnPage10.BorderColor = System.Drawing.Color.Empty
        Me.btnPage10.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnPage10.DataIdent = ""
        Me.btnPage10.DataType = FZ_CustomControl.DATATYPE.BIT01
        Me.btnPage10.DropDownMenu = Nothing
        Me.btnPage10.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnPage10.Icon = Nothing
        Me.btnPage10.IconDisabled = Nothing
        Me.btnPage10.ImageDisabled = Nothing
        Me.btnPage10.ImageEnabledOFF = Nothing
        Me.btnPage10.ImageEnabledON = Nothing
        Me.btnPage10.Location = New System.Drawing.Point(20, 490)
        Me.btnPage10.Name = "btnPage10"
        Me.btnPage10.RefreshWindow = Nothing
        Me.btnPage10.Size = New System.Drawing.Size(140, 35)
        Me.btnPage10.StopChangeEvent = True
        Me.btnPage10.TabIndex = 58
        Me.btnPage10.Text = "JudgePage10"
        Me.btnPage10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPage10.TextIdent = "JudgePage0"
        Me.btnPage10.TransparentBackground = False
        Me.btnPage10.UnitNo = -1
        '
        'rbtJudgeExtDispPanel8
        '
        Me.rbtJudgeExtDispPanel8.Controls.Add(Me.rbtJudgeExtDisp8)
        Me.rbtJudgeExtDispPanel8.Location = New System.Drawing.Point(37, 420)
        Me.rbtJudgeExtDispPanel8.Name = "rbtJudgeExtDispPanel8"
        Me.rbtJudgeExtDispPanel8.Size = New System.Drawing.Size(120, 18)
        Me.rbtJudgeExtDispPanel8.TabIndex = 3
        '
        'rbtJudgeExtDisp8
        '
        Me.rbtJudgeExtDisp8.DataIdent = "featDisp7"
        Me.rbtJudgeExtDisp8.DataType = FZ_CustomControl.DATATYPE.BIT21
        Me.rbtJudgeExtDisp8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rbtJudgeExtDisp8.Location = New System.Drawing.Point(0, 0)
        Me.rbtJudgeExtDisp8.Name = "rbtJudgeExtDisp8"
        Me.rbtJudgeExtDisp8.RefreshWindow = Nothing
        Me.rbtJudgeExtDisp8.Size = New System.Drawing.Size(120, 18)
        Me.rbtJudgeExtDisp8.TabIndex = 3
        Me.rbtJudgeExtDisp8.Text = "Disp"
        Me.rbtJudgeExtDisp8.TextIdent = "Disp"
        Me.rbtJudgeExtDisp8.TransparentBackground = True
        Me.rbtJudgeExtDisp8.UnitNo = -1
        Me.rbtJudgeExtDisp8.Value = 1
        '
        'btnPage11
        '
        Me.btnPage11.BorderColor = System.Drawing.Color.Empty
        Me.btnPage11.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnPage11.DataIdent = ""
        Me.btnPage11.DataType = FZ_CustomControl.DATATYPE.BIT01
        Me.btnPage11.DropDownMenu = Nothing
        Me.btnPage11.Enabled = False
        Me.btnPage11.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnPage11.Icon = Nothing
        Me.btnPage11.IconDisabled = Nothing
        Me.btnPage11.ImageDisabled = Nothing
        Me.btnPage11.ImageEnabledOFF = Nothing
        Me.btnPage11.ImageEnabledON = Nothing
        Me.btnPage11.Location = New System.Drawing.Point(193, 490)
        Me.btnPage11.Name = "btnPage11"
        Me.btnPage11.RefreshWindow = Nothing
        Me.btnPage11.Size = New System.Drawing.Size(140, 35)
        Me.btnPage11.StopChangeEvent = True
        Me.btnPage11.TabIndex = 58
        Me.btnPage11.Text = "JudgePage11"
        Me.btnPage11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPage11.TextIdent = "JudgePage1"
        Me.btnPage11.TransparentBackground = False
        Me.btnPage11.UnitNo = -1
        '
        'rbtJudgeExtDispPanel7
        '
        Me.rbtJudgeExtDispPanel7.Controls.Add(Me.rbtJudgeExtDisp7)
        Me.rbtJudgeExtDispPanel7.Location = New System.Drawing.Point(37, 304)
        Me.rbtJudgeExtDispPanel7.Name = "rbtJudgeExtDispPanel7"
        Me.rbtJudgeExtDispPanel7.Size = New System.Drawing.Size(120, 18)
        Me.rbtJudgeExtDispPanel7.TabIndex = 3
        '
        'rbtJudgeExtDisp7
        '
        Me.rbtJudgeExtDisp7.DataIdent = "featDisp6"
        Me.rbtJudgeExtDisp7.DataType = FZ_CustomControl.DATATYPE.BIT21
        Me.rbtJudgeExtDisp7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rbtJudgeExtDisp7.Location = New System.Drawing.Point(0, 0)
        Me.rbtJudgeExtDisp7.Name = "rbtJudgeExtDisp7"
        Me.rbtJudgeExtDisp7.RefreshWindow = Nothing
        Me.rbtJudgeExtDisp7.Size = New System.Drawing.Size(120, 18)
        Me.rbtJudgeExtDisp7.TabIndex = 3
        Me.rbtJudgeExtDisp7.Text = "Disp"
        Me.rbtJudgeExtDisp7.TextIdent = "Disp"
        Me.rbtJudgeExtDisp7.TransparentBackground = True
        Me.rbtJudgeExtDisp7.UnitNo = -1
        Me.rbtJudgeExtDisp7.Value = 1
        '
        'rbtJudgeExtDispPanel6
        '
        Me.rbtJudgeExtDispPanel6.Controls.Add(Me.rbtJudgeExtDisp6)
        Me.rbtJudgeExtDispPanel6.Location = New System.Drawing.Point(37, 191)
        Me.rbtJudgeExtDispPanel6.Name = "rbtJudgeExtDispPanel6"
        Me.rbtJudgeExtDispPanel6.Size = New System.Drawing.Size(120, 18)
        Me.rbtJudgeExtDispPanel6.TabIndex = 3
        '
        'rbtJudgeExtDisp6
        '
        Me.rbtJudgeExtDisp6.DataIdent = "featDisp5"
        Me.rbtJudgeExtDisp6.DataType = FZ_CustomControl.DATATYPE.BIT21
        Me.rbtJudgeExtDisp6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rbtJudgeExtDisp6.Location = New System.Drawing.Point(0, 0)
        Me.rbtJudgeExtDisp6.Name = "rbtJudgeExtDisp6"
        Me.rbtJudgeExtDisp6.RefreshWindow = Nothing
        Me.rbtJudgeExtDisp6.Size = New System.Drawing.Size(120, 18)
        Me.rbtJudgeExtDisp6.TabIndex = 3
        Me.rbtJudgeExtDisp6.Text = "Disp"
        Me.rbtJudgeExtDisp6.TextIdent = "Disp"
        Me.rbtJudgeExtDisp6.TransparentBackground = True
        Me.rbtJudgeExtDisp6.UnitNo = -1
        Me.rbtJudgeExtDisp6.Value = 1
        '
        'rbtJudgeExtDispPanel5
        '
        Me.rbtJudgeExtDispPanel5.Controls.Add(Me.rbtJudgeExtDisp5)
        Me.rbtJudgeExtDispPanel5.Location = New System.Drawing.Point(37, 76)
        Me.rbtJudgeExtDispPanel5.Name = "rbtJudgeExtDispPanel5"
        Me.rbtJudgeExtDispPanel5.Size = New System.Drawing.Size(120, 18)
        Me.rbtJudgeExtDispPanel5.TabIndex = 3
        '
        'rbtJudgeExtDisp5
        '
        Me.rbtJudgeExtDisp5.DataIdent = "featDisp4"
        Me.rbtJudgeExtDisp5.DataType = FZ_CustomControl.DATATYPE.BIT21
        Me.rbtJudgeExtDisp5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rbtJudgeExtDisp5.Location = New System.Drawing.Point(0, 0)
        Me.rbtJudgeExtDisp5.Name = "rbtJudgeExtDisp5"
        Me.rbtJudgeExtDisp5.RefreshWindow = Nothing
        Me.rbtJudgeExtDisp5.Size = New System.Drawing.Size(120, 18)
        Me.rbtJudgeExtDisp5.TabIndex = 3
        Me.rbtJudgeExtDisp5.Text = "Disp"
        Me.rbtJudgeExtDisp5.TextIdent = "Disp"
        Me.rbtJudgeExtDisp5.TransparentBackground = True
        Me.rbtJudgeExtDisp5.UnitNo = -1
        Me.rbtJudgeExtDisp5.Value = 1
        '
        'lbxJudgeV8
        '
        Me.lbxJudgeV8.ArrayMode = FZ_CustomControl.ARRAYSTYLE.HORIZONTAL
        Me.lbxJudgeV8.DataIdent = ""
        Me.lbxJudgeV8.DataIdentLow = "lowerFeat7"
        Me.lbxJudgeV8.DataIdentUpp = "upperFeat7"
        Me.lbxJudgeV8.DataType = FZ_CustomControl.DATATYPE.BIT04
        Me.lbxJudgeV8.DecimalDigits = 4
        Me.lbxJudgeV8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lbxJudgeV8.Location = New System.Drawing.Point(60, 444)
        Me.lbxJudgeV8.LowValue = -9999999.999R
        Me.lbxJudgeV8.MaxValue = 999999999.9999R
        Me.lbxJudgeV8.MinValue = -999999999.9999R
        Me.lbxJudgeV8.Name = "lbxJudgeV8"
        Me.lbxJudgeV8.RefreshWindow = Nothing
        Me.lbxJudgeV8.Size = New System.Drawing.Size(280, 20)
        Me.lbxJudgeV8.StopChangeEvent = True
        Me.lbxJudgeV8.TabIndex = 2
        Me.lbxJudgeV8.Text = "LimitBox1"
        Me.lbxJudgeV8.TextIdent = ""
        Me.lbxJudgeV8.TransparentBackground = True
        Me.lbxJudgeV8.UnitNo = -1
        Me.lbxJudgeV8.UppValue = 999999999.9999R
        '
        'lbxJudgeV7
        '
        Me.lbxJudgeV7.ArrayMode = FZ_CustomControl.ARRAYSTYLE.HORIZONTAL
        Me.lbxJudgeV7.DataIdent = ""
        Me.lbxJudgeV7.DataIdentLow = "lowerFeat6"
        Me.lbxJudgeV7.DataIdentUpp = "upperFeat6"
        Me.lbxJudgeV7.DataType = FZ_CustomControl.DATATYPE.BIT04
        Me.lbxJudgeV7.DecimalDigits = 4
        Me.lbxJudgeV7.Location = New System.Drawing.Point(60, 328)
        Me.lbxJudgeV7.LowValue = -9999999.999R
        Me.lbxJudgeV7.MaxValue = 999999999.9999R
        Me.lbxJudgeV7.MinValue = -999999999.9999R
        Me.lbxJudgeV7.Name = "lbxJudgeV7"
        Me.lbxJudgeV7.RefreshWindow = Nothing
        Me.lbxJudgeV7.Size = New System.Drawing.Size(280, 20)
        Me.lbxJudgeV7.StopChangeEvent = True
        Me.lbxJudgeV7.TabIndex = 2
        Me.lbxJudgeV7.Text = "LimitBox1"
        Me.lbxJudgeV7.TextIdent = ""
        Me.lbxJudgeV7.TransparentBackground = True
        Me.lbxJudgeV7.UnitNo = -1
        Me.lbxJudgeV7.UppValue = 999999999.9999R
        '
        'lbxJudgeV6
        '
        Me.lbxJudgeV6.ArrayMode = FZ_CustomControl.ARRAYSTYLE.HORIZONTAL
        Me.lbxJudgeV6.DataIdent = ""
        Me.lbxJudgeV6.DataIdentLow = "lowerFeat5"
        Me.lbxJudgeV6.DataIdentUpp = "upperFeat5"
        Me.lbxJudgeV6.DataType = FZ_CustomControl.DATATYPE.BIT04
        Me.lbxJudgeV6.DecimalDigits = 4
        Me.lbxJudgeV6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lbxJudgeV6.Location = New System.Drawing.Point(60, 215)
        Me.lbxJudgeV6.LowValue = -9999999.999R
        Me.lbxJudgeV6.MaxValue = 999999999.9999R
        Me.lbxJudgeV6.MinValue = -999999999.9999R
        Me.lbxJudgeV6.Name = "lbxJudgeV6"
        Me.lbxJudgeV6.RefreshWindow = Nothing
        Me.lbxJudgeV6.Size = New System.Drawing.Size(280, 20)
        Me.lbxJudgeV6.StopChangeEvent = True
        Me.lbxJudgeV6.TabIndex = 2
        Me.lbxJudgeV6.Text = "LimitBox1"
        Me.lbxJudgeV6.TextIdent = ""
        Me.lbxJudgeV6.TransparentBackground = True
        Me.lbxJudgeV6.UnitNo = -1
        Me.lbxJudgeV6.UppValue = 999999999.9999R
        '
        'lblJudgeMinNum8
        '
        Me.lblJudgeMinNum8.DataIdent = ""
        Me.lblJudgeMinNum8.DataType = FZ_CustomControl.DATATYPE.BIT01
        Me.lblJudgeMinNum8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMinNum8.Location = New System.Drawing.Point(242, 421)
        Me.lblJudgeMinNum8.Name = "lblJudgeMinNum8"
        Me.lblJudgeMinNum8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMinNum8.RefreshWindow = Nothing
        Me.lblJudgeMinNum8.Size = New System.Drawing.Size(106, 19)
        Me.lblJudgeMinNum8.StopChangeEvent = True
        Me.lblJudgeMinNum8.TabIndex = 2
        Me.lblJudgeMinNum8.Text = "-999999999.9999"
        Me.lblJudgeMinNum8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMinNum8.TextIdent = ""
        Me.lblJudgeMinNum8.TransparentBackground = True
        Me.lblJudgeMinNum8.UnitNo = -1
        '
        'lbxJudgeV5
        '
        Me.lbxJudgeV5.ArrayMode = FZ_CustomControl.ARRAYSTYLE.HORIZONTAL
        Me.lbxJudgeV5.DataIdent = ""
        Me.lbxJudgeV5.DataIdentLow = "lowerFeat4"
        Me.lbxJudgeV5.DataIdentUpp = "upperFeat4"
        Me.lbxJudgeV5.DataType = FZ_CustomControl.DATATYPE.BIT04
        Me.lbxJudgeV5.DecimalDigits = 4
        Me.lbxJudgeV5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lbxJudgeV5.Location = New System.Drawing.Point(60, 100)
        Me.lbxJudgeV5.LowValue = -9999999.999R
        Me.lbxJudgeV5.MaxValue = 999999999.9999R
        Me.lbxJudgeV5.MinValue = -999999999.9999R
        Me.lbxJudgeV5.Name = "lbxJudgeV5"
        Me.lbxJudgeV5.RefreshWindow = Nothing
        Me.lbxJudgeV5.Size = New System.Drawing.Size(280, 20)
        Me.lbxJudgeV5.StopChangeEvent = True
        Me.lbxJudgeV5.TabIndex = 2
        Me.lbxJudgeV5.Text = "LimitBox1"
        Me.lbxJudgeV5.TextIdent = ""
        Me.lbxJudgeV5.TransparentBackground = True
        Me.lbxJudgeV5.UnitNo = -1
        Me.lbxJudgeV5.UppValue = 999999999.9999R
        '
        'lblJudgeMinNum7
        '
        Me.lblJudgeMinNum7.DataIdent = ""
        Me.lblJudgeMinNum7.DataType = FZ_CustomControl.DATATYPE.BIT01
        Me.lblJudgeMinNum7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMinNum7.Location = New System.Drawing.Point(242, 305)
        Me.lblJudgeMinNum7.Name = "lblJudgeMinNum7"
        Me.lblJudgeMinNum7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMinNum7.RefreshWindow = Nothing
        Me.lblJudgeMinNum7.Size = New System.Drawing.Size(106, 19)
    End Sub

End Class
