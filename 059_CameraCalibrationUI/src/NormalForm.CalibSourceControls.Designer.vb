Imports CommonModule

Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'lblAngleYSrcVal
        '
        Me.lblAngleYSrcVal.Size = New System.Drawing.Size(120, 18)
        Me.lblAngleYSrcVal.StopChangeEvent = True
        Me.lblAngleYSrcVal.TabIndex = 83
        Me.lblAngleYSrcVal.Text = "0.000000"
        Me.lblAngleYSrcVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblAngleYSrcVal.TextIdent = ""
        Me.lblAngleYSrcVal.TransparentBackground = True
        Me.lblAngleYSrcVal.UnitNo = -1
        '
        'numCalibESrc
        '
        Me.numCalibESrc.BackColor = System.Drawing.Color.White
        Me.numCalibESrc.DataIdent = "calibParamE_src"
        Me.numCalibESrc.DataType = FZ_CustomControl.DATATYPE.REAL_TYPE
        Me.numCalibESrc.DecimalDigits = 6
        Me.numCalibESrc.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numCalibESrc.ForeColor = System.Drawing.Color.Black
        Me.numCalibESrc.Location = New System.Drawing.Point(345, 52)
        Me.numCalibESrc.MaxValue = CALIBPARA_MAX
        Me.numCalibESrc.Measurement = 0.0R
        Me.numCalibESrc.MinValue = CALIBPARA_MIN
        Me.numCalibESrc.Name = "numCalibESrc"
        Me.numCalibESrc.RefreshWindow = Nothing
        Me.numCalibESrc.Size = New System.Drawing.Size(115, 20)
        Me.numCalibESrc.StopChangeEvent = True
        Me.numCalibESrc.TabIndex = 83
        Me.numCalibESrc.TextIdent = ""
        Me.numCalibESrc.TransparentBackground = False
        Me.numCalibESrc.UnitNo = -1
        Me.numCalibESrc.Value = 0.0R
        Me.numCalibESrc.Visible = False
        '
        'numCalibCSrc
        '
        Me.numCalibCSrc.BackColor = System.Drawing.Color.White
        Me.numCalibCSrc.DataIdent = "calibParamC_src"
        Me.numCalibCSrc.DataType = FZ_CustomControl.DATATYPE.REAL_TYPE
        Me.numCalibCSrc.DecimalDigits = 6
        Me.numCalibCSrc.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numCalibCSrc.ForeColor = System.Drawing.Color.Black
        Me.numCalibCSrc.Location = New System.Drawing.Point(113, 77)
        Me.numCalibCSrc.MaxValue = CALIBPARA_MAX
        Me.numCalibCSrc.Measurement = 0.0R
        Me.numCalibCSrc.MinValue = CALIBPARA_MIN
        Me.numCalibCSrc.Name = "numCalibCSrc"
        Me.numCalibCSrc.RefreshWindow = Nothing
        Me.numCalibCSrc.Size = New System.Drawing.Size(115, 20)
        Me.numCalibCSrc.StopChangeEvent = True
        Me.numCalibCSrc.TabIndex = 83
        Me.numCalibCSrc.TextIdent = ""
        Me.numCalibCSrc.TransparentBackground = False
        Me.numCalibCSrc.UnitNo = -1
        Me.numCalibCSrc.Value = 0.0R
        Me.numCalibCSrc.Visible = False
        '
        'numCalibDSrc
        '
        Me.numCalibDSrc.BackColor = System.Drawing.Color.White
        Me.numCalibDSrc.DataIdent = "calibParamD_src"
        Me.numCalibDSrc.DataType = FZ_CustomControl.DATATYPE.REAL_TYPE
        Me.numCalibDSrc.DecimalDigits = 6
        Me.numCalibDSrc.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numCalibDSrc.ForeColor = System.Drawing.Color.Black
        Me.numCalibDSrc.Location = New System.Drawing.Point(345, 27)
        Me.numCalibDSrc.MaxValue = CALIBPARA_MAX
        Me.numCalibDSrc.Measurement = 0.0R
        Me.numCalibDSrc.MinValue = CALIBPARA_MIN
        Me.numCalibDSrc.Name = "numCalibDSrc"
        Me.numCalibDSrc.RefreshWindow = Nothing
        Me.numCalibDSrc.Size = New System.Drawing.Size(115, 20)
        Me.numCalibDSrc.StopChangeEvent = True
        Me.numCalibDSrc.TabIndex = 83
        Me.numCalibDSrc.TextIdent = ""
        Me.numCalibDSrc.TransparentBackground = False
        Me.numCalibDSrc.UnitNo = -1
        Me.numCalibDSrc.Value = 0.0R
        Me.numCalibDSrc.Visible = False
        '
        'lblAngleYSrc
        '
        Me.lblAngleYSrc.DataIdent = ""
        Me.lblAngleYSrc.DataType = FZ_CustomControl.DATATYPE.NO_TYPE
        Me.lblAngleYSrc.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAngleYSrc.Location = New System.Drawing.Point(245, 129)
        Me.lblAngleYSrc.Name = "lblAngleYSrc"
        Me.lblAngleYSrc.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngleYSrc.RefreshWindow = Nothing
        Me.lblAngleYSrc.Size = New System.Drawing.Size(101, 19)
        Me.lblAngleYSrc.StopChangeEvent = True
        Me.lblAngleYSrc.TabIndex = 82
        Me.lblAngleYSrc.Text = "Y軸角度 :"
        Me.lblAngleYSrc.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAngleYSrc.TextIdent = "lblAngleY"
        Me.lblAngleYSrc.TransparentBackground = True
        Me.lblAngleYSrc.UnitNo = -1
        '
        'lblAngleXSrcVal
        '
        Me.lblAngleXSrcVal.DataIdent = ""
        Me.lblAngleXSrcVal.DataType = FZ_CustomControl.DATATYPE.NO_TYPE
        Me.lblAngleXSrcVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAngleXSrcVal.Location = New System.Drawing.Point(340, 104)
        Me.lblAngleXSrcVal.Name = "lblAngleXSrcVal"
        Me.lblAngleXSrcVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngleXSrcVal.RefreshWindow = Nothing
        Me.lblAngleXSrcVal.Size = New System.Drawing.Size(120, 18)
        Me.lblAngleXSrcVal.StopChangeEvent = True
        Me.lblAngleXSrcVal.TabIndex = 81
        Me.lblAngleXSrcVal.Text = "0.000000"
        Me.lblAngleXSrcVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblAngleXSrcVal.TextIdent = ""
        Me.lblAngleXSrcVal.TransparentBackground = True
        Me.lblAngleXSrcVal.UnitNo = -1
        '
        'numCalibBSrc
        '
        Me.numCalibBSrc.BackColor = System.Drawing.Color.White
        Me.numCalibBSrc.DataIdent = "calibParamB_src"
        Me.numCalibBSrc.DataType = FZ_CustomControl.DATATYPE.REAL_TYPE
        Me.numCalibBSrc.DecimalDigits = 6
        Me.numCalibBSrc.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numCalibBSrc.ForeColor = System.Drawing.Color.Black
        Me.numCalibBSrc.Location = New System.Drawing.Point(113, 52)
        Me.numCalibBSrc.MaxValue = CALIBPARA_MAX
        Me.numCalibBSrc.Measurement = 0.0R
        Me.numCalibBSrc.MinValue = CALIBPARA_MIN
        Me.numCalibBSrc.Name = "numCalibBSrc"
        Me.numCalibBSrc.RefreshWindow = Nothing
        Me.numCalibBSrc.Size = New System.Drawing.Size(115, 20)
        Me.numCalibBSrc.StopChangeEvent = True
        Me.numCalibBSrc.TabIndex = 83
        Me.numCalibBSrc.TextIdent = ""
        Me.numCalibBSrc.TransparentBackground = False
        Me.numCalibBSrc.UnitNo = -1
        Me.numCalibBSrc.Value = 0.0R
        Me.numCalibBSrc.Visible = False
        '
        'numCalibASrc
        '
        Me.numCalibASrc.BackColor = System.Drawing.Color.White
        Me.numCalibASrc.DataIdent = "calibParamA_src"
        Me.numCalibASrc.DataType = FZ_CustomControl.DATATYPE.REAL_TYPE
        Me.numCalibASrc.DecimalDigits = 6
        Me.numCalibASrc.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numCalibASrc.ForeColor = System.Drawing.Color.Black
        Me.numCalibASrc.Location = New System.Drawing.Point(113, 27)
        Me.numCalibASrc.MaxValue = CALIBPARA_MAX
        Me.numCalibASrc.Measurement = 0.0R
        Me.numCalibASrc.MinValue = CALIBPARA_MIN
        Me.numCalibASrc.Name = "numCalibASrc"
        Me.numCalibASrc.RefreshWindow = Nothing
        Me.numCalibASrc.Size = New System.Drawing.Size(115, 20)
        Me.numCalibASrc.StopChangeEvent = True
        Me.numCalibASrc.TabIndex = 83
        Me.numCalibASrc.TextIdent = ""
        Me.numCalibASrc.TransparentBackground = False
        Me.numCalibASrc.UnitNo = -1
        Me.numCalibASrc.Value = 0.0R
        Me.numCalibASrc.Visible = False
        '
        'lblAngleXSrc
        '
        Me.lblAngleXSrc.DataIdent = ""
        Me.lblAngleXSrc.DataType = FZ_CustomControl.DATATYPE.NO_TYPE
        Me.lblAngleXSrc.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAngleXSrc.Location = New System.Drawing.Point(245, 104)
        Me.lblAngleXSrc.Name = "lblAngleXSrc"
        Me.lblAngleXSrc.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngleXSrc.RefreshWindow = Nothing
        Me.lblAngleXSrc.Size = New System.Drawing.Size(101, 19)
        Me.lblAngleXSrc.StopChangeEvent = True
        Me.lblAngleXSrc.TabIndex = 80
        Me.lblAngleXSrc.Text = "X軸角度 :"
        Me.lblAngleXSrc.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAngleXSrc.TextIdent = "lblAngleX"
        Me.lblAngleXSrc.TransparentBackground = True
        Me.lblAngleXSrc.UnitNo = -1
        '
        'lblCenterYSrcVal
        '
        Me.lblCenterYSrcVal.DataIdent = ""
        Me.lblCenterYSrcVal.DataType = FZ_CustomControl.DATATYPE.NO_TYPE
        Me.lblCenterYSrcVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCenterYSrcVal.Location = New System.Drawing.Point(108, 179)
        Me.lblCenterYSrcVal.Name = "lblCenterYSrcVal"
        Me.lblCenterYSrcVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterYSrcVal.RefreshWindow = Nothing
        Me.lblCenterYSrcVal.Size = New System.Drawing.Size(120, 18)
        Me.lblCenterYSrcVal.StopChangeEvent = True
        Me.lblCenterYSrcVal.TabIndex = 79
        Me.lblCenterYSrcVal.Text = "0.000000"
        Me.lblCenterYSrcVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCenterYSrcVal.TextIdent = ""
        Me.lblCenterYSrcVal.TransparentBackground = True
        Me.lblCenterYSrcVal.UnitNo = -1
        '
        'lblCenterXSrcVal
        '
        Me.lblCenterXSrcVal.DataIdent = ""
        Me.lblCenterXSrcVal.DataType = FZ_CustomControl.DATATYPE.NO_TYPE
        Me.lblCenterXSrcVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCenterXSrcVal.Location = New System.Drawing.Point(108, 154)
        Me.lblCenterXSrcVal.Name = "lblCenterXSrcVal"
        Me.lblCenterXSrcVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterXSrcVal.RefreshWindow = Nothing
        Me.lblCenterXSrcVal.Size = New System.Drawing.Size(120, 18)
        Me.lblCenterXSrcVal.StopChangeEvent = True
        Me.lblCenterXSrcVal.TabIndex = 78
        Me.lblCenterXSrcVal.Text = "0.000000"
        Me.lblCenterXSrcVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCenterXSrcVal.TextIdent = ""
        Me.lblCenterXSrcVal.TransparentBackground = True
        Me.lblCenterXSrcVal.UnitNo = -1
        '
        'lblCenterYSrc
        '
        Me.lblCenterYSrc.DataIdent = ""
        Me.lblCenterYSrc.DataType = FZ_CustomControl.DATATYPE.NO_TYPE
        Me.lblCenterYSrc.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCenterYSrc.Location = New System.Drawing.Point(13, 179)
        Me.lblCenterYSrc.Name = "lblCenterYSrc"
        Me.lblCenterYSrc.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterYSrc.RefreshWindow = Nothing
        Me.lblCenterYSrc.Size = New System.Drawing.Size(101, 19)
        Me.lblCenterYSrc.StopChangeEvent = True
        Me.lblCenterYSrc.TabIndex = 77
        Me.lblCenterYSrc.Text = "原点Y :"
        Me.lblCenterYSrc.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCenterYSrc.TextIdent = "lblCenterY"
        Me.lblCenterYSrc.TransparentBackground = True
        Me.lblCenterYSrc.UnitNo = -1
        '
        'lblCenterXSrc
        '
        Me.lblCenterXSrc.DataIdent = ""
        Me.lblCenterXSrc.DataType = FZ_CustomControl.DATATYPE.NO_TYPE
        Me.lblCenterXSrc.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCenterXSrc.Location = New System.Drawing.Point(13, 154)
        Me.lblCenterXSrc.Name = "lblCenterXSrc"
        Me.lblCenterXSrc.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterXSrc.RefreshWindow = Nothing
        Me.lblCenterXSrc.Size = New System.Drawing.Size(101, 19)
        Me.lblCenterXSrc.StopChangeEvent = True
        Me.lblCenterXSrc.TabIndex = 76
        Me.lblCenterXSrc.Text = "原点X :"
        Me.lblCenterXSrc.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCenterXSrc.TextIdent = "lblCenterX"
        Me.lblCenterXSrc.TransparentBackground = True
        Me.lblCenterXSrc.UnitNo = -1
        '
        'lblScaleYSrcVal
        '
        Me.lblScaleYSrcVal.DataIdent = ""
        Me.lblScaleYSrcVal.DataType = FZ_CustomControl.DATATYPE.NO_TYPE
        Me.lblScaleYSrcVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblScaleYSrcVal.Location = New System.Drawing.Point(108, 129)
        Me.lblScaleYSrcVal.Name = "lblScaleYSrcVal"
        Me.lblScaleYSrcVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblScaleYSrcVal.RefreshWindow = Nothing
        Me.lblScaleYSrcVal.Size = New System.Drawing.Size(120, 18)
        Me.lblScaleYSrcVal.StopChangeEvent = True
        Me.lblScaleYSrcVal.TabIndex = 75
        Me.lblScaleYSrcVal.Text = "0.000000"
        Me.lblScaleYSrcVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblScaleYSrcVal.TextIdent = ""
        Me.lblScaleYSrcVal.TransparentBackground = True
        Me.lblScaleYSrcVal.UnitNo = -1
        '
        'lblScaleYSrc
        '
        Me.lblScaleYSrc.DataIdent = ""
        Me.lblScaleYSrc.DataType = FZ_CustomControl.DATATYPE.NO_TYPE
        Me.lblScaleYSrc.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblScaleYSrc.Location = New System.Drawing.Point(13, 129)
        Me.lblScaleYSrc.Name = "lblScaleYSrc"
        Me.lblScaleYSrc.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblScaleYSrc.RefreshWindow = Nothing
        Me.lblScaleYSrc.Size = New System.Drawing.Size(101, 19)
        Me.lblScaleYSrc.StopChangeEvent = True
        Me.lblScaleYSrc.TabIndex = 74
        Me.lblScaleYSrc.Text = "Y倍率 :"
        Me.lblScaleYSrc.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblScaleYSrc.TextIdent = "lblScaleY"
        Me.lblScaleYSrc.TransparentBackground = True
        Me.lblScaleYSrc.UnitNo = -1
        '
        'lblScaleXSrcVal
        '
        Me.lblScaleXSrcVal.DataIdent = ""
        Me.lblScaleXSrcVal.DataType = FZ_CustomControl.DATATYPE.NO_TYPE
        Me.lblScaleXSrcVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblScaleXSrcVal.Location = New System.Drawing.Point(108, 104)
        Me.lblScaleXSrcVal.Name = "lblScaleXSrcVal"
        Me.lblScaleXSrcVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblScaleXSrcVal.RefreshWindow = Nothing
        Me.lblScaleXSrcVal.Size = New System.Drawing.Size(120, 18)
        Me.lblScaleXSrcVal.StopChangeEvent = True
        Me.lblScaleXSrcVal.TabIndex = 73
        Me.lblScaleXSrcVal.Text = "0.000000"
        Me.lblScaleXSrcVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblScaleXSrcVal.TextIdent = ""
        Me.lblScaleXSrcVal.TransparentBackground = True
        Me.lblScaleXSrcVal.UnitNo = -1
        '
        'lblScaleXSrc
        '
        Me.lblScaleXSrc.DataIdent = ""
        Me.lblScaleXSrc.DataType = FZ_CustomControl.DATATYPE.NO_TYPE
        Me.lblScaleXSrc.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblScaleXSrc.Location = New System.Drawing.Point(13, 104)
        Me.lblScaleXSrc.Name = "lblScaleXSrc"
        Me.lblScaleXSrc.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblScaleXSrc.RefreshWindow = Nothing
        Me.lblScaleXSrc.Size = New System.Drawing.Size(101, 19)
        Me.lblScaleXSrc.StopChangeEvent = True
        Me.lblScaleXSrc.TabIndex = 72
        Me.lblScaleXSrc.Text = "X倍率 :"
        Me.lblScaleXSrc.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblScaleXSrc.TextIdent = "lblScaleX"
        Me.lblScaleXSrc.TransparentBackground = True
        Me.lblScaleXSrc.UnitNo = -1
        '
        'lblCalibFSrcVal
        '
        Me.lblCalibFSrcVal.DataIdent = ""
        Me.lblCalibFSrcVal.DataType = FZ_CustomControl.DATATYPE.NO_TYPE
        Me.lblCalibFSrcVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibFSrcVal.Location = New System.Drawing.Point(340, 79)
        Me.lblCalibFSrcVal.Name = "lblCalibFSrcVal"
        Me.lblCalibFSrcVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibFSrcVal.RefreshWindow = Nothing
        Me.lblCalibFSrcVal.Size = New System.Drawing.Size(120, 18)
        Me.lblCalibFSrcVal.StopChangeEvent = True
        Me.lblCalibFSrcVal.TabIndex = 37
        Me.lblCalibFSrcVal.Text = "0.000000"
        Me.lblCalibFSrcVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCalibFSrcVal.TextIdent = ""
        Me.lblCalibFSrcVal.TransparentBackground = True
        Me.lblCalibFSrcVal.UnitNo = -1
        '
        'lblCalibESrcVal
        '
        Me.lblCalibESrcVal.DataIdent = ""
        Me.lblCalibESrcVal.DataType = FZ_CustomControl.DATATYPE.NO_TYPE
        Me.lblCalibESrcVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibESrcVal.Location = New System.Drawing.Point(340, 54)
        Me.lblCalibESrcVal.Name = "lblCalibESrcVal"
        Me.lblCalibESrcVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibESrcVal.RefreshWindow = Nothing
        Me.lblCalibESrcVal.Size = New System.Drawing.Size(120, 18)
        Me.lblCalibESrcVal.StopChangeEvent = True
        Me.lblCalibESrcVal.TabIndex = 36
        Me.lblCalibESrcVal.Text = "0.000000"
        Me.lblCalibESrcVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCalibESrcVal.TextIdent = ""
        Me.lblCalibESrcVal.TransparentBackground = True
        Me.lblCalibESrcVal.UnitNo = -1
        '
        'lblCalibDSrcVal
        '
        Me.lblCalibDSrcVal.DataIdent = ""
        Me.lblCalibDSrcVal.DataType = FZ_CustomControl.DATATYPE.NO_TYPE
        Me.lblCalibDSrcVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibDSrcVal.Location = New System.Drawing.Point(340, 29)
        Me.lblCalibDSrcVal.Name = "lblCalibDSrcVal"
        Me.lblCalibDSrcVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibDSrcVal.RefreshWindow = Nothing
        Me.lblCalibDSrcVal.Size = New System.Drawing.Size(120, 18)
        Me.lblCalibDSrcVal.StopChangeEvent = True
        Me.lblCalibDSrcVal.TabIndex = 35
        Me.lblCalibDSrcVal.Text = "0.000000"
        Me.lblCalibDSrcVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCalibDSrcVal.TextIdent = ""
        Me.lblCalibDSrcVal.TransparentBackground = True
        Me.lblCalibDSrcVal.UnitNo = -1
        '
        'lblCalibCSrcVal
        '
        Me.lblCalibCSrcVal.DataIdent = ""
        Me.lblCalibCSrcVal.DataType = FZ_CustomControl.DATATYPE.NO_TYPE
        Me.lblCalibCSrcVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibCSrcVal.Location = New System.Drawing.Point(108, 79)
        Me.lblCalibCSrcVal.Name = "lblCalibCSrcVal"
        Me.lblCalibCSrcVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibCSrcVal.RefreshWindow = Nothing
        Me.lblCalibCSrcVal.Size = New System.Drawing.Size(120, 18)
        Me.lblCalibCSrcVal.StopChangeEvent = True
        Me.lblCalibCSrcVal.TabIndex = 34
        Me.lblCalibCSrcVal.Text = "0.000000"
        Me.lblCalibCSrcVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCalibCSrcVal.TextIdent = ""
        Me.lblCalibCSrcVal.TransparentBackground = True
        Me.lblCalibCSrcVal.UnitNo = -1
        '
        'lblCalibBSrcVal
        '
        Me.lblCalibBSrcVal.DataIdent = ""
        Me.lblCalibBSrcVal.DataType = FZ_CustomControl.DATATYPE.NO_TYPE
        Me.lblCalibBSrcVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibBSrcVal.Location = New System.Drawing.Point(108, 54)
        Me.lblCalibBSrcVal.Name = "lblCalibBSrcVal"
        Me.lblCalibBSrcVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibBSrcVal.RefreshWindow = Nothing
        Me.lblCalibBSrcVal.Size = New System.Drawing.Size(120, 18)
        Me.lblCalibBSrcVal.StopChangeEvent = True
        Me.lblCalibBSrcVal.TabIndex = 33
        Me.lblCalibBSrcVal.Text = "0.000000"
        Me.lblCalibBSrcVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCalibBSrcVal.TextIdent = ""
        Me.lblCalibBSrcVal.TransparentBackground = True
        Me.lblCalibBSrcVal.UnitNo = -1
        '
        'lblCalibASrcVal
        '
        Me.lblCalibASrcVal.DataIdent = ""
        Me.lblCalibASrcVal.DataType = FZ_CustomControl.DATATYPE.NO_TYPE
        Me.lblCalibASrcVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibASrcVal.Location = New System.Drawing.Point(108, 29)
        Me.lblCalibASrcVal.Name = "lblCalibASrcVal"
        Me.lblCalibASrcVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibASrcVal.RefreshWindow = Nothing
        Me.lblCalibASrcVal.Size = New System.Drawing.Size(120, 18)
        Me.lblCalibASrcVal.StopChangeEvent = True
        Me.lblCalibASrcVal.TabIndex = 32
        Me.lblCalibASrcVal.Text = "0.000000"
        Me.lblCalibASrcVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCalibASrcVal.TextIdent = ""
        Me.lblCalibASrcVal.TransparentBackground = True
        Me.lblCalibASrcVal.UnitNo = -1
        '
        'lblFSrc
        '
        Me.lblFSrc.DataIdent = ""
        Me.lblFSrc.DataType = FZ_CustomControl.DATATYPE.NO_TYPE
        Me.lblFSrc.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFSrc.Location = New System.Drawing.Point(245, 79)
        Me.lblFSrc.Name = "lblFSrc"
        Me.lblFSrc.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFSrc.RefreshWindow = Nothing
        Me.lblFSrc.Size = New System.Drawing.Size(29, 19)
        Me.lblFSrc.StopChangeEvent = True
        Me.lblFSrc.TabIndex = 28
        Me.lblFSrc.Text = "F :"
        Me.lblFSrc.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFSrc.TextIdent = "lblF"
        Me.lblFSrc.TransparentBackground = True
        Me.lblFSrc.UnitNo = -1
        '
        'lblESrc
        '
        Me.lblESrc.DataIdent = ""
        Me.lblESrc.DataType = FZ_CustomControl.DATATYPE.NO_TYPE
        Me.lblESrc.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblESrc.Location = New System.Drawing.Point(245, 54)
        Me.lblESrc.Name = "lblESrc"
        Me.lblESrc.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblESrc.RefreshWindow = Nothing
        Me.lblESrc.Size = New System.Drawing.Size(29, 19)
        Me.lblESrc.StopChangeEvent = True
        Me.lblESrc.TabIndex = 27
        Me.lblESrc.Text = "E :"
        Me.lblESrc.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblESrc.TextIdent = "lblE"
        Me.lblESrc.TransparentBackground = True
        Me.lblESrc.UnitNo = -1
        '
        'lblDSrc
        '
        Me.lblDSrc.DataIdent = ""
        Me.lblDSrc.DataType = FZ_CustomControl.DATATYPE.NO_TYPE
        Me.lblDSrc.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDSrc.Location = New System.Drawing.Point(245, 29)
        Me.lblDSrc.Name = "lblDSrc"
        Me.lblDSrc.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDSrc.RefreshWindow = Nothing
        Me.lblDSrc.Size = New System.Drawing.Size(29, 19)
        Me.lblDSrc.StopChangeEvent = True
        Me.lblDSrc.TabIndex = 26
        Me.lblDSrc.Text = "D :"
        Me.lblDSrc.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDSrc.TextIdent = "lblD"
        Me.lblDSrc.TransparentBackground = True
        Me.lblDSrc.UnitNo = -1
        '
        'lblCSrc
        '
        Me.lblCSrc.DataIdent = ""
        Me.lblCSrc.DataType = FZ_CustomControl.DATATYPE.NO_TYPE
        Me.lblCSrc.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCSrc.Location = New System.Drawing.Point(13, 79)
        Me.lblCSrc.Name = "lblCSrc"
        Me.lblCSrc.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCSrc.RefreshWindow = Nothing
        Me.lblCSrc.Size = New System.Drawing.Size(29, 19)
        Me.lblCSrc.StopChangeEvent = True
        Me.lblCSrc.TabIndex = 25
        Me.lblCSrc.Text = "C :"
        Me.lblCSrc.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCSrc.TextIdent = "lblC"
        Me.lblCSrc.TransparentBackground = True
        Me.lblCSrc.UnitNo = -1
        '
        'lblBSrc
        '
        Me.lblBSrc.DataIdent = ""
        Me.lblBSrc.DataType = FZ_CustomControl.DATATYPE.NO_TYPE
        Me.lblBSrc.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblBSrc.Location = New System.Drawing.Point(13, 54)
        Me.lblBSrc.Name = "lblBSrc"
        Me.lblBSrc.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBSrc.RefreshWindow = Nothing
        Me.lblBSrc.Size = New System.Drawing.Size(29, 19)
        Me.lblBSrc.StopChangeEvent = True
        Me.lblBSrc.TabIndex = 24
        Me.lblBSrc.Text = "B :"
        Me.lblBSrc.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBSrc.TextIdent = "lblB"
        Me.lblBSrc.TransparentBackground = True
        Me.lblBSrc.UnitNo = -1
        '
        'lblASrc
        '
        Me.lblASrc.DataIdent = ""
        Me.lblASrc.DataType = FZ_CustomControl.DATATYPE.NO_TYPE
        Me.lblASrc.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblASrc.Location = New System.Drawing.Point(13, 29)
        Me.lblASrc.Name = "lblASrc"
        Me.lblASrc.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblASrc.RefreshWindow = Nothing
        Me.lblASrc.Size = New System.Drawing.Size(29, 19)
        Me.lblASrc.StopChangeEvent = True
        Me.lblASrc.TabIndex = 23
        Me.lblASrc.Text = "A :"
        Me.lblASrc.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblASrc.TextIdent = "lblA"
        Me.lblASrc.TransparentBackground = True
        Me.lblASrc.UnitNo = -1
        '
        'RadioButton3
        '
        Me.RadioButton3.Location = New System.Drawing.Point(131, 27)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(141, 20)
        Me.RadioButton3.TabIndex = 2
        Me.RadioButton3.Text = "数値指定"
        '
        'RadioButton4
        '
        Me.RadioButton4.Location = New System.Drawing.Point(27, 27)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(81, 20)
        Me.RadioButton4.TabIndex = 1
        Me.RadioButton4.Text = "点指定"
        '
        'ImageButton1
        '
        Me.ImageButton1.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton1.ButtonStyle = FZ_CustomControl.ButtonStyle.BUTTON
        Me.ImageButton1.DataIdent = ""
        Me.ImageButton1.DataType = FZ_CustomControl.DATATYPE.NO_TYPE
        Me.ImageButton1.DropDownMenu = Nothing
        Me.ImageButton1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ImageButton1.Icon = Nothing
        Me.ImageButton1.IconDisabled = Nothing
        Me.ImageButton1.ImageDisabled = Nothing
        Me.ImageButton1.ImageEnabledOFF = Nothing
        Me.ImageButton1.ImageEnabledON = Nothing
        Me.ImageButton1.Location = New System.Drawing.Point(0, 0)
        Me.ImageButton1.Name = "ImageButton1"
        Me.ImageButton1.RefreshWindow = Nothing
        Me.ImageButton1.Size = New System.Drawing.Size(200, 200)
        Me.ImageButton1.StopChangeEvent = True
        Me.ImageButton1.TabIndex = 0
        Me.ImageButton1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton1.TextIdent = ""
        Me.ImageButton1.TransparentBackground = False
        Me.ImageButton1.UnitNo = -1
        '
        'ImageButton2
        '
        Me.ImageButton2.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton2.ButtonStyle = FZ_CustomControl.ButtonStyle.BUTTON
        Me.ImageButton2.DataIdent = ""
        Me.ImageButton2.DataType = FZ_CustomControl.DATATYPE.NO_TYPE
        Me.ImageButton2.DropDownMenu = Nothing
        Me.ImageButton2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ImageButton2.Icon = Nothing
        Me.ImageButton2.IconDisabled = Nothing
        Me.ImageButton2.ImageDisabled = Nothing
        Me.ImageButton2.ImageEnabledOFF = Nothing
        Me.ImageButton2.ImageEnabledON = Nothing
        Me.ImageButton2.Location = New System.Drawing.Point(0, 0)
        Me.ImageButton2.Name = "ImageButton2"
        Me.ImageButton2.RefreshWindow = Nothing
        Me.ImageButton2.Size = New System.Drawing.Size(200, 200)
        Me.ImageButton2.StopChangeEvent = True
        Me.ImageButton2.TabIndex = 0
        Me.ImageButton2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton2.TextIdent = ""
        Me.ImageButton2.TransparentBackground = False
        Me.ImageButton2.UnitNo = -1
        '
        'ImageButton3
        '
        Me.ImageButton3.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton3.ButtonStyle = FZ_CustomControl.ButtonStyle.BUTTON
        Me.ImageButton3.DataIdent = ""
        Me.ImageButton3.DataType = FZ_CustomControl.DATATYPE.NO_TYPE
        Me.ImageButton3.DropDownMenu = Nothing
        Me.ImageButton3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ImageButton3.Icon = Nothing
        Me.ImageButton3.IconDisabled = Nothing
        Me.ImageButton3.ImageDisabled = Nothing
        Me.ImageButton3.ImageEnabledOFF = Nothing
        Me.ImageButton3.ImageEnabledON = Nothing
        Me.ImageButton3.Location = New System.Drawing.Point(0, 0)
        Me.ImageButton3.Name = "ImageButton3"
        Me.ImageButton3.RefreshWindow = Nothing
        Me.ImageButton3.Size = New System.Drawing.Size(200, 200)
        Me.ImageButton3.StopChangeEvent = True
        Me.ImageButton3.TabIndex = 0
        Me.ImageButton3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton3.TextIdent = ""
        Me.ImageButton3.TransparentBackground = False
        Me.ImageButton3.UnitNo = -1
        '
        'imgMainToolStrip
        '
        Me.imgMainToolStrip.DataIdent = ""
        Me.imgMainToolStrip.DataType = FZ_CustomControl.DATATYPE.NO_TYPE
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
        Me.imgMainToolStrip.TabIndex = 49
        Me.imgMainToolStrip.TextIdent = ""
        Me.imgMainToolStrip.ThumbnailVisible = False
        Me.imgMainToolStrip.TransparentBackground = True
        Me.imgMainToolStrip.UnitNo = -1
        Me.imgMainToolStrip.ZoomMax = 16.0R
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
        Me.tabPoint.ResumeLayout(False)
        Me.grpDisplay.ResumeLayout(False)
        Me.grpPointSet.ResumeLayout(False)
        Me.tabValue.ResumeLayout(False)
        Me.grpValueSet.ResumeLayout(False)
        Me.tabSampling.ResumeLayout(False)
        Me.grpDispSetSampling.ResumeLayout(False)
        Me.grpSamplingSet.ResumeLayout(False)
        Me.tabDimesion.ResumeLayout(False)
        Me.grpDispSetWidth.ResumeLayout(False)
        Me.grpDispSetPoint.ResumeLayout(False)
        Me.grpDimensionSet.ResumeLayout(False)
        Me.tabResult.ResumeLayout(False)
        Me.grpParamAjust.ResumeLayout(False)
        Me.grpAjustCalib.ResumeLayout(False)
        Me.grpCalib.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
