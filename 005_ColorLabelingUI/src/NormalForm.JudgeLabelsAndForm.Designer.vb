Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Me.lblJudgeMinNum7.StopChangeEvent = True
        Me.lblJudgeMinNum7.TabIndex = 2
        Me.lblJudgeMinNum7.Text = "-999999999.9999"
        Me.lblJudgeMinNum7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMinNum7.TextIdent = ""
        Me.lblJudgeMinNum7.TransparentBackground = True
        Me.lblJudgeMinNum7.UnitNo = -1
        '
        'lblJudgeMinNum6
        '
        Me.lblJudgeMinNum6.DataIdent = ""
        Me.lblJudgeMinNum6.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.lblJudgeMinNum6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMinNum6.Location = New System.Drawing.Point(242, 192)
        Me.lblJudgeMinNum6.Name = "lblJudgeMinNum6"
        Me.lblJudgeMinNum6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMinNum6.RefreshWindow = Nothing
        Me.lblJudgeMinNum6.Size = New System.Drawing.Size(106, 19)
        Me.lblJudgeMinNum6.StopChangeEvent = True
        Me.lblJudgeMinNum6.TabIndex = 2
        Me.lblJudgeMinNum6.Text = "-999999999.9999"
        Me.lblJudgeMinNum6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMinNum6.TextIdent = ""
        Me.lblJudgeMinNum6.TransparentBackground = True
        Me.lblJudgeMinNum6.UnitNo = -1
        '
        'lblJudgeMaxNum8
        '
        Me.lblJudgeMaxNum8.DataIdent = ""
        Me.lblJudgeMaxNum8.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.lblJudgeMaxNum8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMaxNum8.Location = New System.Drawing.Point(242, 396)
        Me.lblJudgeMaxNum8.Name = "lblJudgeMaxNum8"
        Me.lblJudgeMaxNum8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMaxNum8.RefreshWindow = Nothing
        Me.lblJudgeMaxNum8.Size = New System.Drawing.Size(106, 19)
        Me.lblJudgeMaxNum8.StopChangeEvent = True
        Me.lblJudgeMaxNum8.TabIndex = 2
        Me.lblJudgeMaxNum8.Text = "999999999.9999"
        Me.lblJudgeMaxNum8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMaxNum8.TextIdent = ""
        Me.lblJudgeMaxNum8.TransparentBackground = True
        Me.lblJudgeMaxNum8.UnitNo = -1
        '
        'lblJudgeMaxNum7
        '
        Me.lblJudgeMaxNum7.DataIdent = ""
        Me.lblJudgeMaxNum7.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.lblJudgeMaxNum7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMaxNum7.Location = New System.Drawing.Point(242, 280)
        Me.lblJudgeMaxNum7.Name = "lblJudgeMaxNum7"
        Me.lblJudgeMaxNum7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMaxNum7.RefreshWindow = Nothing
        Me.lblJudgeMaxNum7.Size = New System.Drawing.Size(106, 19)
        Me.lblJudgeMaxNum7.StopChangeEvent = True
        Me.lblJudgeMaxNum7.TabIndex = 2
        Me.lblJudgeMaxNum7.Text = "999999999.9999"
        Me.lblJudgeMaxNum7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMaxNum7.TextIdent = ""
        Me.lblJudgeMaxNum7.TransparentBackground = True
        Me.lblJudgeMaxNum7.UnitNo = -1
        '
        'lblJudgeMaxNum6
        '
        Me.lblJudgeMaxNum6.DataIdent = ""
        Me.lblJudgeMaxNum6.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.lblJudgeMaxNum6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMaxNum6.Location = New System.Drawing.Point(242, 167)
        Me.lblJudgeMaxNum6.Name = "lblJudgeMaxNum6"
        Me.lblJudgeMaxNum6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMaxNum6.RefreshWindow = Nothing
        Me.lblJudgeMaxNum6.Size = New System.Drawing.Size(106, 19)
        Me.lblJudgeMaxNum6.StopChangeEvent = True
        Me.lblJudgeMaxNum6.TabIndex = 2
        Me.lblJudgeMaxNum6.Text = "999999999.9999"
        Me.lblJudgeMaxNum6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMaxNum6.TextIdent = ""
        Me.lblJudgeMaxNum6.TransparentBackground = True
        Me.lblJudgeMaxNum6.UnitNo = -1
        '
        'lblJudgeNum8
        '
        Me.lblJudgeNum8.DataIdent = ""
        Me.lblJudgeNum8.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.lblJudgeNum8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeNum8.Location = New System.Drawing.Point(242, 372)
        Me.lblJudgeNum8.Name = "lblJudgeNum8"
        Me.lblJudgeNum8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeNum8.RefreshWindow = Nothing
        Me.lblJudgeNum8.Size = New System.Drawing.Size(106, 19)
        Me.lblJudgeNum8.StopChangeEvent = True
        Me.lblJudgeNum8.TabIndex = 2
        Me.lblJudgeNum8.Text = "999999999.9999"
        Me.lblJudgeNum8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeNum8.TextIdent = ""
        Me.lblJudgeNum8.TransparentBackground = True
        Me.lblJudgeNum8.UnitNo = -1
        '
        'lblJudgeMinNum5
        '
        Me.lblJudgeMinNum5.DataIdent = ""
        Me.lblJudgeMinNum5.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.lblJudgeMinNum5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMinNum5.Location = New System.Drawing.Point(242, 77)
        Me.lblJudgeMinNum5.Name = "lblJudgeMinNum5"
        Me.lblJudgeMinNum5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMinNum5.RefreshWindow = Nothing
        Me.lblJudgeMinNum5.Size = New System.Drawing.Size(106, 19)
        Me.lblJudgeMinNum5.StopChangeEvent = True
        Me.lblJudgeMinNum5.TabIndex = 2
        Me.lblJudgeMinNum5.Text = "-999999999.9999"
        Me.lblJudgeMinNum5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMinNum5.TextIdent = ""
        Me.lblJudgeMinNum5.TransparentBackground = True
        Me.lblJudgeMinNum5.UnitNo = -1
        '
        'lblJudgeNum7
        '
        Me.lblJudgeNum7.DataIdent = ""
        Me.lblJudgeNum7.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.lblJudgeNum7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeNum7.Location = New System.Drawing.Point(242, 256)
        Me.lblJudgeNum7.Name = "lblJudgeNum7"
        Me.lblJudgeNum7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeNum7.RefreshWindow = Nothing
        Me.lblJudgeNum7.Size = New System.Drawing.Size(106, 19)
        Me.lblJudgeNum7.StopChangeEvent = True
        Me.lblJudgeNum7.TabIndex = 2
        Me.lblJudgeNum7.Text = "999999999.9999"
        Me.lblJudgeNum7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeNum7.TextIdent = ""
        Me.lblJudgeNum7.TransparentBackground = True
        Me.lblJudgeNum7.UnitNo = -1
        '
        'lblJudgeNum6
        '
        Me.lblJudgeNum6.DataIdent = ""
        Me.lblJudgeNum6.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.lblJudgeNum6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeNum6.Location = New System.Drawing.Point(242, 143)
        Me.lblJudgeNum6.Name = "lblJudgeNum6"
        Me.lblJudgeNum6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeNum6.RefreshWindow = Nothing
        Me.lblJudgeNum6.Size = New System.Drawing.Size(106, 19)
        Me.lblJudgeNum6.StopChangeEvent = True
        Me.lblJudgeNum6.TabIndex = 2
        Me.lblJudgeNum6.Text = "999999999.9999"
        Me.lblJudgeNum6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeNum6.TextIdent = ""
        Me.lblJudgeNum6.TransparentBackground = True
        Me.lblJudgeNum6.UnitNo = -1
        '
        'lblJudgeMinV8
        '
        Me.lblJudgeMinV8.DataIdent = ""
        Me.lblJudgeMinV8.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.lblJudgeMinV8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMinV8.Location = New System.Drawing.Point(189, 420)
        Me.lblJudgeMinV8.Name = "lblJudgeMinV8"
        Me.lblJudgeMinV8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMinV8.RefreshWindow = Nothing
        Me.lblJudgeMinV8.Size = New System.Drawing.Size(67, 18)
        Me.lblJudgeMinV8.StopChangeEvent = True
        Me.lblJudgeMinV8.TabIndex = 1
        Me.lblJudgeMinV8.Text = "Min:"
        Me.lblJudgeMinV8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMinV8.TextIdent = "MinValue"
        Me.lblJudgeMinV8.TransparentBackground = True
        Me.lblJudgeMinV8.UnitNo = -1
        '
        'lblJudgeMaxNum5
        '
        Me.lblJudgeMaxNum5.DataIdent = ""
        Me.lblJudgeMaxNum5.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.lblJudgeMaxNum5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMaxNum5.Location = New System.Drawing.Point(242, 52)
        Me.lblJudgeMaxNum5.Name = "lblJudgeMaxNum5"
        Me.lblJudgeMaxNum5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMaxNum5.RefreshWindow = Nothing
        Me.lblJudgeMaxNum5.Size = New System.Drawing.Size(106, 19)
        Me.lblJudgeMaxNum5.StopChangeEvent = True
        Me.lblJudgeMaxNum5.TabIndex = 2
        Me.lblJudgeMaxNum5.Text = "999999999.9999"
        Me.lblJudgeMaxNum5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMaxNum5.TextIdent = ""
        Me.lblJudgeMaxNum5.TransparentBackground = True
        Me.lblJudgeMaxNum5.UnitNo = -1
        '
        'lblJudgeMinV7
        '
        Me.lblJudgeMinV7.DataIdent = ""
        Me.lblJudgeMinV7.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.lblJudgeMinV7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMinV7.Location = New System.Drawing.Point(189, 304)
        Me.lblJudgeMinV7.Name = "lblJudgeMinV7"
        Me.lblJudgeMinV7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMinV7.RefreshWindow = Nothing
        Me.lblJudgeMinV7.Size = New System.Drawing.Size(67, 18)
        Me.lblJudgeMinV7.StopChangeEvent = True
        Me.lblJudgeMinV7.TabIndex = 1
        Me.lblJudgeMinV7.Text = "Min:"
        Me.lblJudgeMinV7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMinV7.TextIdent = "MinValue"
        Me.lblJudgeMinV7.TransparentBackground = True
        Me.lblJudgeMinV7.UnitNo = -1
        '
        'lblJudgeMinV6
        '
        Me.lblJudgeMinV6.DataIdent = ""
        Me.lblJudgeMinV6.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.lblJudgeMinV6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMinV6.Location = New System.Drawing.Point(189, 191)
        Me.lblJudgeMinV6.Name = "lblJudgeMinV6"
        Me.lblJudgeMinV6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMinV6.RefreshWindow = Nothing
        Me.lblJudgeMinV6.Size = New System.Drawing.Size(67, 18)
        Me.lblJudgeMinV6.StopChangeEvent = True
        Me.lblJudgeMinV6.TabIndex = 1
        Me.lblJudgeMinV6.Text = "Min:"
        Me.lblJudgeMinV6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMinV6.TextIdent = "MinValue"
        Me.lblJudgeMinV6.TransparentBackground = True
        Me.lblJudgeMinV6.UnitNo = -1
        '
        'lblJudgeMaxV8
        '
        Me.lblJudgeMaxV8.DataIdent = ""
        Me.lblJudgeMaxV8.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.lblJudgeMaxV8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMaxV8.Location = New System.Drawing.Point(189, 396)
        Me.lblJudgeMaxV8.Name = "lblJudgeMaxV8"
        Me.lblJudgeMaxV8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMaxV8.RefreshWindow = Nothing
        Me.lblJudgeMaxV8.Size = New System.Drawing.Size(67, 18)
        Me.lblJudgeMaxV8.StopChangeEvent = True
        Me.lblJudgeMaxV8.TabIndex = 1
        Me.lblJudgeMaxV8.Text = "Max:"
        Me.lblJudgeMaxV8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMaxV8.TextIdent = "MaxValue"
        Me.lblJudgeMaxV8.TransparentBackground = True
        Me.lblJudgeMaxV8.UnitNo = -1
        '
        'lblJudgeNum5
        '
        Me.lblJudgeNum5.DataIdent = ""
        Me.lblJudgeNum5.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.lblJudgeNum5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeNum5.Location = New System.Drawing.Point(242, 28)
        Me.lblJudgeNum5.Name = "lblJudgeNum5"
        Me.lblJudgeNum5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeNum5.RefreshWindow = Nothing
        Me.lblJudgeNum5.Size = New System.Drawing.Size(106, 19)
        Me.lblJudgeNum5.StopChangeEvent = True
        Me.lblJudgeNum5.TabIndex = 2
        Me.lblJudgeNum5.Text = "999999999.9999"
        Me.lblJudgeNum5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeNum5.TextIdent = ""
        Me.lblJudgeNum5.TransparentBackground = True
        Me.lblJudgeNum5.UnitNo = -1
        '
        'lblJudgeMaxV7
        '
        Me.lblJudgeMaxV7.DataIdent = ""
        Me.lblJudgeMaxV7.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.lblJudgeMaxV7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMaxV7.Location = New System.Drawing.Point(189, 280)
        Me.lblJudgeMaxV7.Name = "lblJudgeMaxV7"
        Me.lblJudgeMaxV7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMaxV7.RefreshWindow = Nothing
        Me.lblJudgeMaxV7.Size = New System.Drawing.Size(67, 18)
        Me.lblJudgeMaxV7.StopChangeEvent = True
        Me.lblJudgeMaxV7.TabIndex = 1
        Me.lblJudgeMaxV7.Text = "Max:"
        Me.lblJudgeMaxV7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMaxV7.TextIdent = "MaxValue"
        Me.lblJudgeMaxV7.TransparentBackground = True
        Me.lblJudgeMaxV7.UnitNo = -1
        '
        'lblJudgeMaxV6
        '
        Me.lblJudgeMaxV6.DataIdent = ""
        Me.lblJudgeMaxV6.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.lblJudgeMaxV6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMaxV6.Location = New System.Drawing.Point(189, 167)
        Me.lblJudgeMaxV6.Name = "lblJudgeMaxV6"
        Me.lblJudgeMaxV6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMaxV6.RefreshWindow = Nothing
        Me.lblJudgeMaxV6.Size = New System.Drawing.Size(67, 18)
        Me.lblJudgeMaxV6.StopChangeEvent = True
        Me.lblJudgeMaxV6.TabIndex = 1
        Me.lblJudgeMaxV6.Text = "Max:"
        Me.lblJudgeMaxV6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMaxV6.TextIdent = "MaxValue"
        Me.lblJudgeMaxV6.TransparentBackground = True
        Me.lblJudgeMaxV6.UnitNo = -1
        '
        'lblJudgeMeasureV8
        '
        Me.lblJudgeMeasureV8.DataIdent = ""
        Me.lblJudgeMeasureV8.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.lblJudgeMeasureV8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMeasureV8.Location = New System.Drawing.Point(189, 372)
        Me.lblJudgeMeasureV8.Name = "lblJudgeMeasureV8"
        Me.lblJudgeMeasureV8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMeasureV8.RefreshWindow = Nothing
        Me.lblJudgeMeasureV8.Size = New System.Drawing.Size(67, 18)
        Me.lblJudgeMeasureV8.StopChangeEvent = True
        Me.lblJudgeMeasureV8.TabIndex = 1
        Me.lblJudgeMeasureV8.Text = "Value:"
        Me.lblJudgeMeasureV8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMeasureV8.TextIdent = "MeasureValue"
        Me.lblJudgeMeasureV8.TransparentBackground = True
        Me.lblJudgeMeasureV8.UnitNo = -1
        '
        'lblJudgeMinV5
        '
        Me.lblJudgeMinV5.DataIdent = ""
        Me.lblJudgeMinV5.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.lblJudgeMinV5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMinV5.Location = New System.Drawing.Point(189, 76)
        Me.lblJudgeMinV5.Name = "lblJudgeMinV5"
        Me.lblJudgeMinV5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMinV5.RefreshWindow = Nothing
        Me.lblJudgeMinV5.Size = New System.Drawing.Size(67, 18)
        Me.lblJudgeMinV5.StopChangeEvent = True
        Me.lblJudgeMinV5.TabIndex = 1
        Me.lblJudgeMinV5.Text = "Min:"
        Me.lblJudgeMinV5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMinV5.TextIdent = "MinValue"
        Me.lblJudgeMinV5.TransparentBackground = True
        Me.lblJudgeMinV5.UnitNo = -1
        '
        'lblJudgeMeasureV7
        '
        Me.lblJudgeMeasureV7.DataIdent = ""
        Me.lblJudgeMeasureV7.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.lblJudgeMeasureV7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMeasureV7.Location = New System.Drawing.Point(189, 256)
        Me.lblJudgeMeasureV7.Name = "lblJudgeMeasureV7"
        Me.lblJudgeMeasureV7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMeasureV7.RefreshWindow = Nothing
        Me.lblJudgeMeasureV7.Size = New System.Drawing.Size(67, 18)
        Me.lblJudgeMeasureV7.StopChangeEvent = True
        Me.lblJudgeMeasureV7.TabIndex = 1
        Me.lblJudgeMeasureV7.Text = "Value:"
        Me.lblJudgeMeasureV7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMeasureV7.TextIdent = "MeasureValue"
        Me.lblJudgeMeasureV7.TransparentBackground = True
        Me.lblJudgeMeasureV7.UnitNo = -1
        '
        'lblJudgeMeasureV6
        '
        Me.lblJudgeMeasureV6.DataIdent = ""
        Me.lblJudgeMeasureV6.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.lblJudgeMeasureV6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMeasureV6.Location = New System.Drawing.Point(189, 143)
        Me.lblJudgeMeasureV6.Name = "lblJudgeMeasureV6"
        Me.lblJudgeMeasureV6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMeasureV6.RefreshWindow = Nothing
        Me.lblJudgeMeasureV6.Size = New System.Drawing.Size(67, 18)
        Me.lblJudgeMeasureV6.StopChangeEvent = True
        Me.lblJudgeMeasureV6.TabIndex = 1
        Me.lblJudgeMeasureV6.Text = "Value:"
        Me.lblJudgeMeasureV6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMeasureV6.TextIdent = "MeasureValue"
        Me.lblJudgeMeasureV6.TransparentBackground = True
        Me.lblJudgeMeasureV6.UnitNo = -1
        '
        'lblJudgeMaxV5
        '
        Me.lblJudgeMaxV5.DataIdent = ""
        Me.lblJudgeMaxV5.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.lblJudgeMaxV5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMaxV5.Location = New System.Drawing.Point(189, 52)
        Me.lblJudgeMaxV5.Name = "lblJudgeMaxV5"
        Me.lblJudgeMaxV5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMaxV5.RefreshWindow = Nothing
        Me.lblJudgeMaxV5.Size = New System.Drawing.Size(67, 18)
        Me.lblJudgeMaxV5.StopChangeEvent = True
        Me.lblJudgeMaxV5.TabIndex = 1
        Me.lblJudgeMaxV5.Text = "Max:"
        Me.lblJudgeMaxV5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMaxV5.TextIdent = "MaxValue"
        Me.lblJudgeMaxV5.TransparentBackground = True
        Me.lblJudgeMaxV5.UnitNo = -1
        '
        'lblJudgeMeasureV5
        '
        Me.lblJudgeMeasureV5.DataIdent = ""
        Me.lblJudgeMeasureV5.DataType = FZ_CustomControl.DATATYPE.DINT16
        Me.lblJudgeMeasureV5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMeasureV5.Location = New System.Drawing.Point(189, 28)
        Me.lblJudgeMeasureV5.Name = "lblJudgeMeasureV5"
        Me.lblJudgeMeasureV5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMeasureV5.RefreshWindow = Nothing
        Me.lblJudgeMeasureV5.Size = New System.Drawing.Size(67, 18)
        Me.lblJudgeMeasureV5.StopChangeEvent = True
        Me.lblJudgeMeasureV5.TabIndex = 1
        Me.lblJudgeMeasureV5.Text = "Value:"
        Me.lblJudgeMeasureV5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMeasureV5.TextIdent = "MeasureValue"
        Me.lblJudgeMeasureV5.TransparentBackground = True
        Me.lblJudgeMeasureV5.UnitNo = -1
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
        Me.tabMenu7.ResumeLayout(False)
        Me.grpTotalJudge.ResumeLayout(False)
        Me.tabMenu5.ResumeLayout(False)
        Me.grpMeasureParaDetail.ResumeLayout(False)
        Me.grpJudgeTest2.ResumeLayout(False)
        Me.grpJudgeTest1.ResumeLayout(False)
        Me.grpExtConSpec.ResumeLayout(False)
        Me.grpExtCondition.ResumeLayout(False)
        Me.grpMeasurePara.ResumeLayout(False)
        Me.grpNeighborhoodMode.ResumeLayout(False)
        Me.tabMenu4.ResumeLayout(False)
        Me.grpRefType.ResumeLayout(False)
        Me.grpOutPutValue.ResumeLayout(False)
        Me.GroupPanel4.ResumeLayout(False)
        Me.GroupPanel5.ResumeLayout(False)
        Me.grpRefUnit.ResumeLayout(False)
        Me.grpPosSet.ResumeLayout(False)
        Me.tabMenu3.ResumeLayout(False)
        Me.tabMenu2.ResumeLayout(False)
        Me.grpDispSet.ResumeLayout(False)
        Me.grpTwovalue.ResumeLayout(False)
        Me.tabMenu1.ResumeLayout(False)
        Me.GroupPanel3.ResumeLayout(False)
        Me.grpColorSelectHSV.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.tcNormal.ResumeLayout(False)
        Me.tabMenu6.ResumeLayout(False)
        Me.grpMaskSetting.ResumeLayout(False)
        Me.grpShowSet.ResumeLayout(False)
        Me.pnlFreeHandEdit.ResumeLayout(False)
        Me.grpFreeHandEdit.ResumeLayout(False)
        Me.grpStaticMask.ResumeLayout(False)
        Me.grpManualSet.ResumeLayout(False)
        Me.GroupPanel2.ResumeLayout(False)
        Me.grpStaticImgMask.ResumeLayout(False)
        Me.grpMask.ResumeLayout(False)
        Me.grpDynMask.ResumeLayout(False)
        Me.tabMenuJudege.ResumeLayout(False)
        Me.grpJudgeCondition.ResumeLayout(False)
        Me.rbtJudgeExtDispPanel4.ResumeLayout(False)
        Me.rbtJudgeExtDispPanel3.ResumeLayout(False)
        Me.rbtJudgeExtDispPanel2.ResumeLayout(False)
        Me.rbtJudgeExtDispPanel1.ResumeLayout(False)
        Me.grpJudgeCondition2.ResumeLayout(False)
        Me.rbtJudgeExtDispPanel8.ResumeLayout(False)
        Me.rbtJudgeExtDispPanel7.ResumeLayout(False)
        Me.rbtJudgeExtDispPanel6.ResumeLayout(False)
        Me.rbtJudgeExtDispPanel5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
