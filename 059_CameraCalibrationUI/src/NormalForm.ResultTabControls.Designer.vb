Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'lblCorrectScaleX
        '
        Me.lblCorrectScaleX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCorrectScaleX.TextIdent = "lblCorrectScaleX"
        Me.lblCorrectScaleX.TransparentBackground = True
        Me.lblCorrectScaleX.UnitNo = -1
        '
        'lblCorrectScaleY
        '
        Me.lblCorrectScaleY.DataIdent = ""
        Me.lblCorrectScaleY.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblCorrectScaleY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCorrectScaleY.Location = New System.Drawing.Point(13, 58)
        Me.lblCorrectScaleY.Name = "lblCorrectScaleY"
        Me.lblCorrectScaleY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCorrectScaleY.RefreshWindow = Nothing
        Me.lblCorrectScaleY.Size = New System.Drawing.Size(157, 19)
        Me.lblCorrectScaleY.StopChangeEvent = True
        Me.lblCorrectScaleY.TabIndex = 74
        Me.lblCorrectScaleY.Text = "補正倍率Y :"
        Me.lblCorrectScaleY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCorrectScaleY.TextIdent = "lblCorrectScaleY"
        Me.lblCorrectScaleY.TransparentBackground = True
        Me.lblCorrectScaleY.UnitNo = -1
        '
        'lblCorrectAngleY
        '
        Me.lblCorrectAngleY.DataIdent = ""
        Me.lblCorrectAngleY.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblCorrectAngleY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCorrectAngleY.Location = New System.Drawing.Point(13, 108)
        Me.lblCorrectAngleY.Name = "lblCorrectAngleY"
        Me.lblCorrectAngleY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCorrectAngleY.RefreshWindow = Nothing
        Me.lblCorrectAngleY.Size = New System.Drawing.Size(157, 19)
        Me.lblCorrectAngleY.StopChangeEvent = True
        Me.lblCorrectAngleY.TabIndex = 82
        Me.lblCorrectAngleY.Text = "補正角度Y :"
        Me.lblCorrectAngleY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCorrectAngleY.TextIdent = "lblCorrectAngleY"
        Me.lblCorrectAngleY.TransparentBackground = True
        Me.lblCorrectAngleY.UnitNo = -1
        '
        'lblCorrectCenterX
        '
        Me.lblCorrectCenterX.DataIdent = ""
        Me.lblCorrectCenterX.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblCorrectCenterX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCorrectCenterX.Location = New System.Drawing.Point(13, 133)
        Me.lblCorrectCenterX.Name = "lblCorrectCenterX"
        Me.lblCorrectCenterX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCorrectCenterX.RefreshWindow = Nothing
        Me.lblCorrectCenterX.Size = New System.Drawing.Size(157, 19)
        Me.lblCorrectCenterX.StopChangeEvent = True
        Me.lblCorrectCenterX.TabIndex = 76
        Me.lblCorrectCenterX.Text = "原点オフセット設定X :"
        Me.lblCorrectCenterX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCorrectCenterX.TextIdent = "lblCorrectCenterX"
        Me.lblCorrectCenterX.TransparentBackground = True
        Me.lblCorrectCenterX.UnitNo = -1
        '
        'lblCorrectCenterY
        '
        Me.lblCorrectCenterY.DataIdent = ""
        Me.lblCorrectCenterY.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblCorrectCenterY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCorrectCenterY.Location = New System.Drawing.Point(13, 158)
        Me.lblCorrectCenterY.Name = "lblCorrectCenterY"
        Me.lblCorrectCenterY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCorrectCenterY.RefreshWindow = Nothing
        Me.lblCorrectCenterY.Size = New System.Drawing.Size(157, 19)
        Me.lblCorrectCenterY.StopChangeEvent = True
        Me.lblCorrectCenterY.TabIndex = 77
        Me.lblCorrectCenterY.Text = "原点オフセット設定Y :"
        Me.lblCorrectCenterY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCorrectCenterY.TextIdent = "lblCorrectCenterY"
        Me.lblCorrectCenterY.TransparentBackground = True
        Me.lblCorrectCenterY.UnitNo = -1
        '
        'grpAjustCalib
        '
        Me.grpAjustCalib.Controls.Add(Me.lblAngleXYVal)
        Me.grpAjustCalib.Controls.Add(Me.lblAngleXY)
        Me.grpAjustCalib.Controls.Add(Me.lblAngleYVal)
        Me.grpAjustCalib.Controls.Add(Me.lblAngleY)
        Me.grpAjustCalib.Controls.Add(Me.lblAngleXVal)
        Me.grpAjustCalib.Controls.Add(Me.lblAngleX)
        Me.grpAjustCalib.Controls.Add(Me.lblCenterYVal)
        Me.grpAjustCalib.Controls.Add(Me.lblCenterXVal)
        Me.grpAjustCalib.Controls.Add(Me.lblCenterY)
        Me.grpAjustCalib.Controls.Add(Me.lblCenterX)
        Me.grpAjustCalib.Controls.Add(Me.lblScaleYVal)
        Me.grpAjustCalib.Controls.Add(Me.lblScaleY)
        Me.grpAjustCalib.Controls.Add(Me.lblScaleXVal)
        Me.grpAjustCalib.Controls.Add(Me.lblScaleX)
        Me.grpAjustCalib.Controls.Add(Me.lblCalibFVal)
        Me.grpAjustCalib.Controls.Add(Me.lblCalibEVal)
        Me.grpAjustCalib.Controls.Add(Me.lblCalibDVal)
        Me.grpAjustCalib.Controls.Add(Me.lblCalibCVal)
        Me.grpAjustCalib.Controls.Add(Me.lblCalibBVal)
        Me.grpAjustCalib.Controls.Add(Me.lblCalibAVal)
        Me.grpAjustCalib.Controls.Add(Me.lblF)
        Me.grpAjustCalib.Controls.Add(Me.lblE)
        Me.grpAjustCalib.Controls.Add(Me.lblD)
        Me.grpAjustCalib.Controls.Add(Me.lblC)
        Me.grpAjustCalib.Controls.Add(Me.lblB)
        Me.grpAjustCalib.Controls.Add(Me.lblA)
        Me.grpAjustCalib.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpAjustCalib.FrameWidth = 2
        Me.grpAjustCalib.Location = New System.Drawing.Point(498, 5)
        Me.grpAjustCalib.Name = "grpAjustCalib"
        Me.grpAjustCalib.Size = New System.Drawing.Size(475, 235)
        Me.grpAjustCalib.TabIndex = 1
        Me.grpAjustCalib.TextIdent = "grpCalibPara"
        Me.grpAjustCalib.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpAjustCalib.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpAjustCalib.TitleText = "キャリブレーションパラメータ"
        Me.grpAjustCalib.TransparentBackground = False
        '
        'lblAngleXYVal
        '
        Me.lblAngleXYVal.DataIdent = ""
        Me.lblAngleXYVal.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblAngleXYVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAngleXYVal.Location = New System.Drawing.Point(360, 154)
        Me.lblAngleXYVal.Name = "lblAngleXYVal"
        Me.lblAngleXYVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngleXYVal.RefreshWindow = Nothing
        Me.lblAngleXYVal.Size = New System.Drawing.Size(100, 18)
        Me.lblAngleXYVal.StopChangeEvent = True
        Me.lblAngleXYVal.TabIndex = 85
        Me.lblAngleXYVal.Text = "0.000000"
        Me.lblAngleXYVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblAngleXYVal.TextIdent = ""
        Me.lblAngleXYVal.TransparentBackground = True
        Me.lblAngleXYVal.UnitNo = -1
        '
        'lblAngleXY
        '
        Me.lblAngleXY.DataIdent = ""
        Me.lblAngleXY.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblAngleXY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAngleXY.Location = New System.Drawing.Point(245, 154)
        Me.lblAngleXY.Name = "lblAngleXY"
        Me.lblAngleXY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngleXY.RefreshWindow = Nothing
        Me.lblAngleXY.Size = New System.Drawing.Size(101, 19)
        Me.lblAngleXY.StopChangeEvent = True
        Me.lblAngleXY.TabIndex = 84
        Me.lblAngleXY.Text = "XY軸角度 :"
        Me.lblAngleXY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAngleXY.TextIdent = "lblAngleXY"
        Me.lblAngleXY.TransparentBackground = True
        Me.lblAngleXY.UnitNo = -1
        '
        'lblAngleYVal
        '
        Me.lblAngleYVal.DataIdent = ""
        Me.lblAngleYVal.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblAngleYVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAngleYVal.Location = New System.Drawing.Point(360, 129)
        Me.lblAngleYVal.Name = "lblAngleYVal"
        Me.lblAngleYVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngleYVal.RefreshWindow = Nothing
        Me.lblAngleYVal.Size = New System.Drawing.Size(100, 18)
        Me.lblAngleYVal.StopChangeEvent = True
        Me.lblAngleYVal.TabIndex = 83
        Me.lblAngleYVal.Text = "0.000000"
        Me.lblAngleYVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblAngleYVal.TextIdent = ""
        Me.lblAngleYVal.TransparentBackground = True
        Me.lblAngleYVal.UnitNo = -1
        '
        'lblAngleY
        '
        Me.lblAngleY.DataIdent = ""
        Me.lblAngleY.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblAngleY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAngleY.Location = New System.Drawing.Point(245, 129)
        Me.lblAngleY.Name = "lblAngleY"
        Me.lblAngleY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngleY.RefreshWindow = Nothing
        Me.lblAngleY.Size = New System.Drawing.Size(101, 19)
        Me.lblAngleY.StopChangeEvent = True
        Me.lblAngleY.TabIndex = 82
        Me.lblAngleY.Text = "Y軸角度 :"
        Me.lblAngleY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAngleY.TextIdent = "lblAngleY"
        Me.lblAngleY.TransparentBackground = True
        Me.lblAngleY.UnitNo = -1
        '
        'lblAngleXVal
        '
        Me.lblAngleXVal.DataIdent = ""
        Me.lblAngleXVal.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblAngleXVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAngleXVal.Location = New System.Drawing.Point(360, 104)
        Me.lblAngleXVal.Name = "lblAngleXVal"
        Me.lblAngleXVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngleXVal.RefreshWindow = Nothing
        Me.lblAngleXVal.Size = New System.Drawing.Size(100, 18)
        Me.lblAngleXVal.StopChangeEvent = True
        Me.lblAngleXVal.TabIndex = 81
        Me.lblAngleXVal.Text = "0.000000"
        Me.lblAngleXVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblAngleXVal.TextIdent = ""
        Me.lblAngleXVal.TransparentBackground = True
        Me.lblAngleXVal.UnitNo = -1
        '
        'lblAngleX
        '
        Me.lblAngleX.DataIdent = ""
        Me.lblAngleX.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblAngleX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAngleX.Location = New System.Drawing.Point(245, 104)
        Me.lblAngleX.Name = "lblAngleX"
        Me.lblAngleX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngleX.RefreshWindow = Nothing
        Me.lblAngleX.Size = New System.Drawing.Size(101, 19)
        Me.lblAngleX.StopChangeEvent = True
        Me.lblAngleX.TabIndex = 80
        Me.lblAngleX.Text = "X軸角度 :"
        Me.lblAngleX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAngleX.TextIdent = "lblAngleX"
        Me.lblAngleX.TransparentBackground = True
        Me.lblAngleX.UnitNo = -1
        '
        'lblCenterYVal
        '
        Me.lblCenterYVal.DataIdent = ""
        Me.lblCenterYVal.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblCenterYVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCenterYVal.Location = New System.Drawing.Point(128, 179)
        Me.lblCenterYVal.Name = "lblCenterYVal"
        Me.lblCenterYVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterYVal.RefreshWindow = Nothing
        Me.lblCenterYVal.Size = New System.Drawing.Size(100, 18)
        Me.lblCenterYVal.StopChangeEvent = True
        Me.lblCenterYVal.TabIndex = 79
        Me.lblCenterYVal.Text = "0.000000"
        Me.lblCenterYVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCenterYVal.TextIdent = ""
        Me.lblCenterYVal.TransparentBackground = True
        Me.lblCenterYVal.UnitNo = -1
        '
        'lblCenterXVal
        '
        Me.lblCenterXVal.DataIdent = ""
        Me.lblCenterXVal.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblCenterXVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCenterXVal.Location = New System.Drawing.Point(128, 154)
        Me.lblCenterXVal.Name = "lblCenterXVal"
        Me.lblCenterXVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterXVal.RefreshWindow = Nothing
        Me.lblCenterXVal.Size = New System.Drawing.Size(100, 18)
        Me.lblCenterXVal.StopChangeEvent = True
        Me.lblCenterXVal.TabIndex = 78
        Me.lblCenterXVal.Text = "0.000000"
        Me.lblCenterXVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCenterXVal.TextIdent = ""
        Me.lblCenterXVal.TransparentBackground = True
        Me.lblCenterXVal.UnitNo = -1
        '
        'lblCenterY
        '
        Me.lblCenterY.DataIdent = ""
        Me.lblCenterY.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblCenterY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCenterY.Location = New System.Drawing.Point(13, 179)
        Me.lblCenterY.Name = "lblCenterY"
        Me.lblCenterY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterY.RefreshWindow = Nothing
        Me.lblCenterY.Size = New System.Drawing.Size(101, 19)
        Me.lblCenterY.StopChangeEvent = True
        Me.lblCenterY.TabIndex = 77
        Me.lblCenterY.Text = "原点Y :"
        Me.lblCenterY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCenterY.TextIdent = "lblCenterY"
        Me.lblCenterY.TransparentBackground = True
        Me.lblCenterY.UnitNo = -1
        '
        'lblCenterX
        '
        Me.lblCenterX.DataIdent = ""
        Me.lblCenterX.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblCenterX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCenterX.Location = New System.Drawing.Point(13, 154)
        Me.lblCenterX.Name = "lblCenterX"
        Me.lblCenterX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterX.RefreshWindow = Nothing
        Me.lblCenterX.Size = New System.Drawing.Size(101, 19)
        Me.lblCenterX.StopChangeEvent = True
        Me.lblCenterX.TabIndex = 76
        Me.lblCenterX.Text = "原点X :"
        Me.lblCenterX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCenterX.TextIdent = "lblCenterX"
        Me.lblCenterX.TransparentBackground = True
        Me.lblCenterX.UnitNo = -1
        '
        'lblScaleYVal
        '
        Me.lblScaleYVal.DataIdent = ""
        Me.lblScaleYVal.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblScaleYVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblScaleYVal.Location = New System.Drawing.Point(128, 129)
        Me.lblScaleYVal.Name = "lblScaleYVal"
        Me.lblScaleYVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblScaleYVal.RefreshWindow = Nothing
        Me.lblScaleYVal.Size = New System.Drawing.Size(100, 18)
        Me.lblScaleYVal.StopChangeEvent = True
        Me.lblScaleYVal.TabIndex = 75
        Me.lblScaleYVal.Text = "0.000000"
        Me.lblScaleYVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblScaleYVal.TextIdent = ""
        Me.lblScaleYVal.TransparentBackground = True
        Me.lblScaleYVal.UnitNo = -1
        '
        'lblScaleY
        '
        Me.lblScaleY.DataIdent = ""
        Me.lblScaleY.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblScaleY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblScaleY.Location = New System.Drawing.Point(13, 129)
        Me.lblScaleY.Name = "lblScaleY"
        Me.lblScaleY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblScaleY.RefreshWindow = Nothing
        Me.lblScaleY.Size = New System.Drawing.Size(101, 19)
        Me.lblScaleY.StopChangeEvent = True
        Me.lblScaleY.TabIndex = 74
        Me.lblScaleY.Text = "Y倍率 :"
        Me.lblScaleY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblScaleY.TextIdent = "lblScaleY"
        Me.lblScaleY.TransparentBackground = True
        Me.lblScaleY.UnitNo = -1
        '
        'lblScaleXVal
        '
        Me.lblScaleXVal.DataIdent = ""
        Me.lblScaleXVal.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblScaleXVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblScaleXVal.Location = New System.Drawing.Point(128, 104)
        Me.lblScaleXVal.Name = "lblScaleXVal"
        Me.lblScaleXVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblScaleXVal.RefreshWindow = Nothing
        Me.lblScaleXVal.Size = New System.Drawing.Size(100, 18)
        Me.lblScaleXVal.StopChangeEvent = True
        Me.lblScaleXVal.TabIndex = 73
        Me.lblScaleXVal.Text = "0.000000"
        Me.lblScaleXVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblScaleXVal.TextIdent = ""
        Me.lblScaleXVal.TransparentBackground = True
        Me.lblScaleXVal.UnitNo = -1
        '
        'lblScaleX
        '
        Me.lblScaleX.DataIdent = ""
        Me.lblScaleX.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblScaleX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblScaleX.Location = New System.Drawing.Point(13, 104)
        Me.lblScaleX.Name = "lblScaleX"
        Me.lblScaleX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblScaleX.RefreshWindow = Nothing
        Me.lblScaleX.Size = New System.Drawing.Size(101, 19)
        Me.lblScaleX.StopChangeEvent = True
        Me.lblScaleX.TabIndex = 72
        Me.lblScaleX.Text = "X倍率 :"
        Me.lblScaleX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblScaleX.TextIdent = "lblScaleX"
        Me.lblScaleX.TransparentBackground = True
        Me.lblScaleX.UnitNo = -1
        '
        'lblCalibFVal
        '
        Me.lblCalibFVal.DataIdent = ""
        Me.lblCalibFVal.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblCalibFVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibFVal.Location = New System.Drawing.Point(360, 79)
        Me.lblCalibFVal.Name = "lblCalibFVal"
        Me.lblCalibFVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibFVal.RefreshWindow = Nothing
        Me.lblCalibFVal.Size = New System.Drawing.Size(100, 18)
        Me.lblCalibFVal.StopChangeEvent = True
        Me.lblCalibFVal.TabIndex = 37
        Me.lblCalibFVal.Text = "0.000000"
        Me.lblCalibFVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCalibFVal.TextIdent = ""
        Me.lblCalibFVal.TransparentBackground = True
        Me.lblCalibFVal.UnitNo = -1
        '
        'lblCalibEVal
        '
        Me.lblCalibEVal.DataIdent = ""
        Me.lblCalibEVal.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblCalibEVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibEVal.Location = New System.Drawing.Point(360, 54)
        Me.lblCalibEVal.Name = "lblCalibEVal"
        Me.lblCalibEVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibEVal.RefreshWindow = Nothing
        Me.lblCalibEVal.Size = New System.Drawing.Size(100, 18)
        Me.lblCalibEVal.StopChangeEvent = True
        Me.lblCalibEVal.TabIndex = 36
        Me.lblCalibEVal.Text = "0.000000"
        Me.lblCalibEVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCalibEVal.TextIdent = ""
        Me.lblCalibEVal.TransparentBackground = True
        Me.lblCalibEVal.UnitNo = -1
        '
        'lblCalibDVal
        '
        Me.lblCalibDVal.DataIdent = ""
        Me.lblCalibDVal.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblCalibDVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibDVal.Location = New System.Drawing.Point(360, 29)
        Me.lblCalibDVal.Name = "lblCalibDVal"
        Me.lblCalibDVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibDVal.RefreshWindow = Nothing
        Me.lblCalibDVal.Size = New System.Drawing.Size(100, 18)
        Me.lblCalibDVal.StopChangeEvent = True
        Me.lblCalibDVal.TabIndex = 35
        Me.lblCalibDVal.Text = "0.000000"
        Me.lblCalibDVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCalibDVal.TextIdent = ""
        Me.lblCalibDVal.TransparentBackground = True
        Me.lblCalibDVal.UnitNo = -1
        '
        'lblCalibCVal
        '
        Me.lblCalibCVal.DataIdent = ""
        Me.lblCalibCVal.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblCalibCVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibCVal.Location = New System.Drawing.Point(128, 79)
        Me.lblCalibCVal.Name = "lblCalibCVal"
        Me.lblCalibCVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibCVal.RefreshWindow = Nothing
        Me.lblCalibCVal.Size = New System.Drawing.Size(100, 18)
        Me.lblCalibCVal.StopChangeEvent = True
        Me.lblCalibCVal.TabIndex = 34
        Me.lblCalibCVal.Text = "0.000000"
        Me.lblCalibCVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCalibCVal.TextIdent = ""
        Me.lblCalibCVal.TransparentBackground = True
        Me.lblCalibCVal.UnitNo = -1
        '
        'lblCalibBVal
        '
        Me.lblCalibBVal.DataIdent = ""
        Me.lblCalibBVal.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblCalibBVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibBVal.Location = New System.Drawing.Point(128, 54)
        Me.lblCalibBVal.Name = "lblCalibBVal"
        Me.lblCalibBVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibBVal.RefreshWindow = Nothing
        Me.lblCalibBVal.Size = New System.Drawing.Size(100, 18)
        Me.lblCalibBVal.StopChangeEvent = True
        Me.lblCalibBVal.TabIndex = 33
        Me.lblCalibBVal.Text = "0.000000"
        Me.lblCalibBVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCalibBVal.TextIdent = ""
        Me.lblCalibBVal.TransparentBackground = True
        Me.lblCalibBVal.UnitNo = -1
        '
        'lblCalibAVal
        '
        Me.lblCalibAVal.DataIdent = ""
        Me.lblCalibAVal.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblCalibAVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibAVal.Location = New System.Drawing.Point(128, 29)
        Me.lblCalibAVal.Name = "lblCalibAVal"
        Me.lblCalibAVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibAVal.RefreshWindow = Nothing
        Me.lblCalibAVal.Size = New System.Drawing.Size(100, 18)
        Me.lblCalibAVal.StopChangeEvent = True
        Me.lblCalibAVal.TabIndex = 32
        Me.lblCalibAVal.Text = "0.000000"
        Me.lblCalibAVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCalibAVal.TextIdent = ""
        Me.lblCalibAVal.TransparentBackground = True
        Me.lblCalibAVal.UnitNo = -1
        '
        'lblF
        '
        Me.lblF.DataIdent = ""
        Me.lblF.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblF.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblF.Location = New System.Drawing.Point(245, 79)
        Me.lblF.Name = "lblF"
        Me.lblF.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblF.RefreshWindow = Nothing
        Me.lblF.Size = New System.Drawing.Size(29, 19)
        Me.lblF.StopChangeEvent = True
        Me.lblF.TabIndex = 28
        Me.lblF.Text = "F :"
        Me.lblF.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblF.TextIdent = "lblF"
        Me.lblF.TransparentBackground = True
        Me.lblF.UnitNo = -1
        '
        'lblE
        '
        Me.lblE.DataIdent = ""
        Me.lblE.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblE.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblE.Location = New System.Drawing.Point(245, 54)
        Me.lblE.Name = "lblE"
        Me.lblE.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblE.RefreshWindow = Nothing
        Me.lblE.Size = New System.Drawing.Size(29, 19)
        Me.lblE.StopChangeEvent = True
        Me.lblE.TabIndex = 27
        Me.lblE.Text = "E :"
        Me.lblE.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblE.TextIdent = "lblE"
        Me.lblE.TransparentBackground = True
        Me.lblE.UnitNo = -1
        '
        'lblD
        '
        Me.lblD.DataIdent = ""
        Me.lblD.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblD.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblD.Location = New System.Drawing.Point(245, 29)
        Me.lblD.Name = "lblD"
        Me.lblD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblD.RefreshWindow = Nothing
        Me.lblD.Size = New System.Drawing.Size(29, 19)
        Me.lblD.StopChangeEvent = True
        Me.lblD.TabIndex = 26
        Me.lblD.Text = "D :"
        Me.lblD.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblD.TextIdent = "lblD"
        Me.lblD.TransparentBackground = True
        Me.lblD.UnitNo = -1
        '
        'lblC
        '
        Me.lblC.DataIdent = ""
        Me.lblC.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblC.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblC.Location = New System.Drawing.Point(13, 79)
        Me.lblC.Name = "lblC"
        Me.lblC.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblC.RefreshWindow = Nothing
        Me.lblC.Size = New System.Drawing.Size(29, 19)
        Me.lblC.StopChangeEvent = True
        Me.lblC.TabIndex = 25
        Me.lblC.Text = "C :"
        Me.lblC.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblC.TextIdent = "lblC"
        Me.lblC.TransparentBackground = True
        Me.lblC.UnitNo = -1
        '
        'lblB
        '
        Me.lblB.DataIdent = ""
        Me.lblB.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblB.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblB.Location = New System.Drawing.Point(13, 54)
        Me.lblB.Name = "lblB"
        Me.lblB.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblB.RefreshWindow = Nothing
        Me.lblB.Size = New System.Drawing.Size(29, 19)
        Me.lblB.StopChangeEvent = True
        Me.lblB.TabIndex = 24
        Me.lblB.Text = "B :"
        Me.lblB.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblB.TextIdent = "lblB"
        Me.lblB.TransparentBackground = True
        Me.lblB.UnitNo = -1
        '
        'lblA
        '
        Me.lblA.DataIdent = ""
        Me.lblA.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblA.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblA.Location = New System.Drawing.Point(13, 29)
        Me.lblA.Name = "lblA"
        Me.lblA.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblA.RefreshWindow = Nothing
        Me.lblA.Size = New System.Drawing.Size(29, 19)
        Me.lblA.StopChangeEvent = True
        Me.lblA.TabIndex = 23
        Me.lblA.Text = "A :"
        Me.lblA.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblA.TextIdent = "lblA"
        Me.lblA.TransparentBackground = True
        Me.lblA.UnitNo = -1
        '
        'grpCalib
        '
        Me.grpCalib.Controls.Add(Me.lblAlreadyEdit)
        Me.grpCalib.Controls.Add(Me.btnEditEnable)
        Me.grpCalib.Controls.Add(Me.lblAngleXYSrcVal)
        Me.grpCalib.Controls.Add(Me.lblAngleXYSrc)
        Me.grpCalib.Controls.Add(Me.numCalibFSrc)
        Me.grpCalib.Controls.Add(Me.lblAngleYSrcVal)
        Me.grpCalib.Controls.Add(Me.numCalibESrc)
        Me.grpCalib.Controls.Add(Me.numCalibCSrc)
        Me.grpCalib.Controls.Add(Me.numCalibDSrc)
        Me.grpCalib.Controls.Add(Me.lblAngleYSrc)
        Me.grpCalib.Controls.Add(Me.lblAngleXSrcVal)
        Me.grpCalib.Controls.Add(Me.numCalibBSrc)
        Me.grpCalib.Controls.Add(Me.numCalibASrc)
        Me.grpCalib.Controls.Add(Me.lblAngleXSrc)
        Me.grpCalib.Controls.Add(Me.lblCenterYSrcVal)
        Me.grpCalib.Controls.Add(Me.lblCenterXSrcVal)
        Me.grpCalib.Controls.Add(Me.lblCenterYSrc)
        Me.grpCalib.Controls.Add(Me.lblCenterXSrc)
        Me.grpCalib.Controls.Add(Me.lblScaleYSrcVal)
        Me.grpCalib.Controls.Add(Me.lblScaleYSrc)
        Me.grpCalib.Controls.Add(Me.lblScaleXSrcVal)
        Me.grpCalib.Controls.Add(Me.lblScaleXSrc)
        Me.grpCalib.Controls.Add(Me.lblCalibFSrcVal)
        Me.grpCalib.Controls.Add(Me.lblCalibESrcVal)
        Me.grpCalib.Controls.Add(Me.lblCalibDSrcVal)
        Me.grpCalib.Controls.Add(Me.lblCalibCSrcVal)
        Me.grpCalib.Controls.Add(Me.lblCalibBSrcVal)
        Me.grpCalib.Controls.Add(Me.lblCalibASrcVal)
        Me.grpCalib.Controls.Add(Me.lblFSrc)
        Me.grpCalib.Controls.Add(Me.lblESrc)
        Me.grpCalib.Controls.Add(Me.lblDSrc)
        Me.grpCalib.Controls.Add(Me.lblCSrc)
        Me.grpCalib.Controls.Add(Me.lblBSrc)
        Me.grpCalib.Controls.Add(Me.lblASrc)
        Me.grpCalib.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCalib.FrameWidth = 2
        Me.grpCalib.Location = New System.Drawing.Point(13, 5)
        Me.grpCalib.Name = "grpCalib"
        Me.grpCalib.Size = New System.Drawing.Size(475, 235)
        Me.grpCalib.TabIndex = 2
        Me.grpCalib.TextIdent = "grpCalibData"
        Me.grpCalib.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCalib.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpCalib.TitleText = "キャリブレーションデータ"
        Me.grpCalib.TransparentBackground = False
        '
        'lblAlreadyEdit
        '
        Me.lblAlreadyEdit.DataIdent = ""
        Me.lblAlreadyEdit.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblAlreadyEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblAlreadyEdit.ForeColor = System.Drawing.Color.Red
        Me.lblAlreadyEdit.Location = New System.Drawing.Point(13, 204)
        Me.lblAlreadyEdit.Name = "lblAlreadyEdit"
        Me.lblAlreadyEdit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAlreadyEdit.RefreshWindow = Nothing
        Me.lblAlreadyEdit.Size = New System.Drawing.Size(321, 20)
        Me.lblAlreadyEdit.StopChangeEvent = True
        Me.lblAlreadyEdit.TabIndex = 87
        Me.lblAlreadyEdit.Text = "このデータは直接編集されました"
        Me.lblAlreadyEdit.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAlreadyEdit.TextIdent = ""
        Me.lblAlreadyEdit.TransparentBackground = True
        Me.lblAlreadyEdit.UnitNo = -1
        Me.lblAlreadyEdit.Visible = False
        '
        'btnEditEnable
        '
        Me.btnEditEnable.BorderColor = System.Drawing.Color.Empty
        Me.btnEditEnable.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnEditEnable.DataIdent = "calibEditEnable"
        Me.btnEditEnable.DataType = FZ_CustomControl.DATATYPE.RETURNVALUE
        Me.btnEditEnable.DropDownMenu = Nothing
        Me.btnEditEnable.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnEditEnable.Icon = Nothing
        Me.btnEditEnable.IconDisabled = Nothing
        Me.btnEditEnable.ImageDisabled = Nothing
        Me.btnEditEnable.ImageEnabledOFF = Nothing
        Me.btnEditEnable.ImageEnabledON = Nothing
        Me.btnEditEnable.Location = New System.Drawing.Point(340, 179)
        Me.btnEditEnable.Name = "btnEditEnable"
        Me.btnEditEnable.RefreshWindow = Nothing
        Me.btnEditEnable.Size = New System.Drawing.Size(120, 40)
        Me.btnEditEnable.StopChangeEvent = True
        Me.btnEditEnable.TabIndex = 86
        Me.btnEditEnable.Text = "直接編集有効"
        Me.btnEditEnable.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEditEnable.TextIdent = ""
        Me.btnEditEnable.TransparentBackground = True
        Me.btnEditEnable.UnitNo = -1
        '
        'lblAngleXYSrcVal
        '
        Me.lblAngleXYSrcVal.DataIdent = ""
        Me.lblAngleXYSrcVal.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblAngleXYSrcVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAngleXYSrcVal.Location = New System.Drawing.Point(340, 154)
        Me.lblAngleXYSrcVal.Name = "lblAngleXYSrcVal"
        Me.lblAngleXYSrcVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngleXYSrcVal.RefreshWindow = Nothing
        Me.lblAngleXYSrcVal.Size = New System.Drawing.Size(120, 18)
        Me.lblAngleXYSrcVal.StopChangeEvent = True
        Me.lblAngleXYSrcVal.TabIndex = 85
        Me.lblAngleXYSrcVal.Text = "0.000000"
        Me.lblAngleXYSrcVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblAngleXYSrcVal.TextIdent = ""
        Me.lblAngleXYSrcVal.TransparentBackground = True
        Me.lblAngleXYSrcVal.UnitNo = -1
        '
        'lblAngleXYSrc
        '
        Me.lblAngleXYSrc.DataIdent = ""
        Me.lblAngleXYSrc.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblAngleXYSrc.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAngleXYSrc.Location = New System.Drawing.Point(245, 154)
        Me.lblAngleXYSrc.Name = "lblAngleXYSrc"
        Me.lblAngleXYSrc.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngleXYSrc.RefreshWindow = Nothing
        Me.lblAngleXYSrc.Size = New System.Drawing.Size(101, 19)
        Me.lblAngleXYSrc.StopChangeEvent = True
        Me.lblAngleXYSrc.TabIndex = 84
        Me.lblAngleXYSrc.Text = "XY軸角度 :"
        Me.lblAngleXYSrc.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAngleXYSrc.TextIdent = "lblAngleXY"
        Me.lblAngleXYSrc.TransparentBackground = True
        Me.lblAngleXYSrc.UnitNo = -1
        '
        'numCalibFSrc
        '
        Me.numCalibFSrc.BackColor = System.Drawing.Color.White
        Me.numCalibFSrc.DataIdent = "calibParamF_src"
        Me.numCalibFSrc.DataType = FZ_CustomControl.DATATYPE.ACCUMULATION
        Me.numCalibFSrc.DecimalDigits = 6
        Me.numCalibFSrc.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numCalibFSrc.ForeColor = System.Drawing.Color.Black
        Me.numCalibFSrc.Location = New System.Drawing.Point(345, 77)
        Me.numCalibFSrc.MaxValue = CALIBPARA_MAX
        Me.numCalibFSrc.Measurement = 0.0R
        Me.numCalibFSrc.MinValue = CALIBPARA_MIN
        Me.numCalibFSrc.Name = "numCalibFSrc"
        Me.numCalibFSrc.RefreshWindow = Nothing
        Me.numCalibFSrc.Size = New System.Drawing.Size(115, 20)
        Me.numCalibFSrc.StopChangeEvent = True
        Me.numCalibFSrc.TabIndex = 83
        Me.numCalibFSrc.TextIdent = ""
        Me.numCalibFSrc.TransparentBackground = False
        Me.numCalibFSrc.UnitNo = -1
        Me.numCalibFSrc.Value = 0.0R
        Me.numCalibFSrc.Visible = False
        '
        'lblAngleYSrcVal
        '
        Me.lblAngleYSrcVal.DataIdent = ""
        Me.lblAngleYSrcVal.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblAngleYSrcVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAngleYSrcVal.Location = New System.Drawing.Point(340, 129)
        Me.lblAngleYSrcVal.Name = "lblAngleYSrcVal"
        Me.lblAngleYSrcVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngleYSrcVal.RefreshWindow = Nothing
    End Sub

End Class
