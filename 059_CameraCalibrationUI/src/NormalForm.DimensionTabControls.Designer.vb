Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.numDimLength.BackColor = System.Drawing.SystemColors.Window
        Me.numDimLength.DataIdent = "dimLength"
        Me.numDimLength.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.numDimLength.DecimalDigits = 4
        Me.numDimLength.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numDimLength.ForeColor = System.Drawing.Color.Black
        Me.numDimLength.Location = New System.Drawing.Point(149, 180)
        Me.numDimLength.MaxValue = POS_MAX
        Me.numDimLength.Measurement = 0.0001R
        Me.numDimLength.MinValue = 0.0001R
        Me.numDimLength.Name = "numDimLength"
        Me.numDimLength.RefreshWindow = Nothing
        Me.numDimLength.Size = New System.Drawing.Size(172, 20)
        Me.numDimLength.StopChangeEvent = True
        Me.numDimLength.TabIndex = 63
        Me.numDimLength.TextIdent = ""
        Me.numDimLength.TransparentBackground = False
        Me.numDimLength.UnitNo = -1
        Me.numDimLength.Value = 0.0001R
        '
        'cmbPointUnitNo2
        '
        Me.cmbPointUnitNo2.DataIdent = "dimPointUnit2"
        Me.cmbPointUnitNo2.DataType = FZ_CustomControl.DATATYPE.DATA_INT2
        Me.cmbPointUnitNo2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbPointUnitNo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbPointUnitNo2.Location = New System.Drawing.Point(149, 116)
        Me.cmbPointUnitNo2.Name = "cmbPointUnitNo2"
        Me.cmbPointUnitNo2.RefreshWindow = Me.imgMain
        Me.cmbPointUnitNo2.Size = New System.Drawing.Size(172, 21)
        Me.cmbPointUnitNo2.TabIndex = 10
        Me.cmbPointUnitNo2.UnitNo = -1
        '
        'numDimChangeY
        '
        Me.numDimChangeY.BackColor = System.Drawing.SystemColors.Window
        Me.numDimChangeY.DataIdent = "dimTransY"
        Me.numDimChangeY.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.numDimChangeY.DecimalDigits = 4
        Me.numDimChangeY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numDimChangeY.ForeColor = System.Drawing.Color.Black
        Me.numDimChangeY.Location = New System.Drawing.Point(149, 360)
        Me.numDimChangeY.MaxValue = POS_MAX
        Me.numDimChangeY.Measurement = 0R
        Me.numDimChangeY.MinValue = -99999.9999R
        Me.numDimChangeY.Name = "numDimChangeY"
        Me.numDimChangeY.RefreshWindow = Nothing
        Me.numDimChangeY.Size = New System.Drawing.Size(172, 20)
        Me.numDimChangeY.StopChangeEvent = True
        Me.numDimChangeY.TabIndex = 63
        Me.numDimChangeY.TextIdent = ""
        Me.numDimChangeY.TransparentBackground = False
        Me.numDimChangeY.UnitNo = -1
        Me.numDimChangeY.Value = 0R
        Me.numDimChangeY.Visible = False
        '
        'btnRegionPoint1
        '
        Me.btnRegionPoint1.BorderColor = System.Drawing.Color.Empty
        Me.btnRegionPoint1.ButtonStyle = FZ_CustomControl.ButtonStyle.RoundCorner
        Me.btnRegionPoint1.DataIdent = "dimRegion1"
        Me.btnRegionPoint1.DataType = FZ_CustomControl.DATATYPE.DATA_INT2
        Me.btnRegionPoint1.DropDownMenu = Nothing
        Me.btnRegionPoint1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnRegionPoint1.Icon = Nothing
        Me.btnRegionPoint1.IconDisabled = Nothing
        Me.btnRegionPoint1.ImageDisabled = Nothing
        Me.btnRegionPoint1.ImageEnabledOFF = Nothing
        Me.btnRegionPoint1.ImageEnabledON = Nothing
        Me.btnRegionPoint1.Location = New System.Drawing.Point(246, 80)
        Me.btnRegionPoint1.Name = "btnRegionPoint1"
        Me.btnRegionPoint1.RefreshWindow = Nothing
        Me.btnRegionPoint1.Size = New System.Drawing.Size(75, 30)
        Me.btnRegionPoint1.StopChangeEvent = True
        Me.btnRegionPoint1.TabIndex = 13
        Me.btnRegionPoint1.Text = "サーチ領域"
        Me.btnRegionPoint1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRegionPoint1.TextIdent = "btnRegion"
        Me.btnRegionPoint1.TransparentBackground = True
        Me.btnRegionPoint1.UnitNo = -1
        '
        'btnMakeCalibDim
        '
        Me.btnMakeCalibDim.BorderColor = System.Drawing.Color.Empty
        Me.btnMakeCalibDim.ButtonStyle = FZ_CustomControl.ButtonStyle.RoundCorner
        Me.btnMakeCalibDim.DataIdent = "makeCalibDim"
        Me.btnMakeCalibDim.DataType = FZ_CustomControl.DATATYPE.DATA_INT2
        Me.btnMakeCalibDim.DropDownMenu = Nothing
        Me.btnMakeCalibDim.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMakeCalibDim.Icon = Nothing
        Me.btnMakeCalibDim.IconDisabled = Nothing
        Me.btnMakeCalibDim.ImageDisabled = Nothing
        Me.btnMakeCalibDim.ImageEnabledOFF = Nothing
        Me.btnMakeCalibDim.ImageEnabledON = Nothing
        Me.btnMakeCalibDim.Location = New System.Drawing.Point(6, 488)
        Me.btnMakeCalibDim.Name = "btnMakeCalibDim"
        Me.btnMakeCalibDim.RefreshWindow = Nothing
        Me.btnMakeCalibDim.Size = New System.Drawing.Size(323, 40)
        Me.btnMakeCalibDim.StopChangeEvent = True
        Me.btnMakeCalibDim.TabIndex = 15
        Me.btnMakeCalibDim.Text = "キャリプレーションパラメータ作成"
        Me.btnMakeCalibDim.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMakeCalibDim.TextIdent = "btnMakeCalib"
        Me.btnMakeCalibDim.TransparentBackground = True
        Me.btnMakeCalibDim.UnitNo = -1
        '
        'btnModelPoint1
        '
        Me.btnModelPoint1.BorderColor = System.Drawing.Color.Empty
        Me.btnModelPoint1.ButtonStyle = FZ_CustomControl.ButtonStyle.RoundCorner
        Me.btnModelPoint1.DataIdent = "dimModel1"
        Me.btnModelPoint1.DataType = FZ_CustomControl.DATATYPE.DATA_INT2
        Me.btnModelPoint1.DropDownMenu = Nothing
        Me.btnModelPoint1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnModelPoint1.Icon = Nothing
        Me.btnModelPoint1.IconDisabled = Nothing
        Me.btnModelPoint1.ImageDisabled = Nothing
        Me.btnModelPoint1.ImageEnabledOFF = Nothing
        Me.btnModelPoint1.ImageEnabledON = Nothing
        Me.btnModelPoint1.Location = New System.Drawing.Point(149, 80)
        Me.btnModelPoint1.Name = "btnModelPoint1"
        Me.btnModelPoint1.RefreshWindow = Nothing
        Me.btnModelPoint1.Size = New System.Drawing.Size(75, 30)
        Me.btnModelPoint1.StopChangeEvent = True
        Me.btnModelPoint1.TabIndex = 13
        Me.btnModelPoint1.Text = "モデル登録"
        Me.btnModelPoint1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnModelPoint1.TextIdent = "btnModel"
        Me.btnModelPoint1.TransparentBackground = True
        Me.btnModelPoint1.UnitNo = -1
        '
        'btnDimSampling
        '
        Me.btnDimSampling.BorderColor = System.Drawing.Color.Empty
        Me.btnDimSampling.ButtonStyle = FZ_CustomControl.ButtonStyle.RoundCorner
        Me.btnDimSampling.DataIdent = "executeDimSampling"
        Me.btnDimSampling.DataType = FZ_CustomControl.DATATYPE.DATA_INT2
        Me.btnDimSampling.DropDownMenu = Nothing
        Me.btnDimSampling.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDimSampling.Icon = Nothing
        Me.btnDimSampling.IconDisabled = Nothing
        Me.btnDimSampling.ImageDisabled = Nothing
        Me.btnDimSampling.ImageEnabledOFF = Nothing
        Me.btnDimSampling.ImageEnabledON = Nothing
        Me.btnDimSampling.Location = New System.Drawing.Point(6, 442)
        Me.btnDimSampling.Name = "btnDimSampling"
        Me.btnDimSampling.RefreshWindow = Nothing
        Me.btnDimSampling.Size = New System.Drawing.Size(323, 40)
        Me.btnDimSampling.StopChangeEvent = True
        Me.btnDimSampling.TabIndex = 14
        Me.btnDimSampling.Text = "サンプリング計測"
        Me.btnDimSampling.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDimSampling.TextIdent = "btnSampling"
        Me.btnDimSampling.TransparentBackground = True
        Me.btnDimSampling.UnitNo = -1
        '
        'btnRegionPoint2
        '
        Me.btnRegionPoint2.BorderColor = System.Drawing.Color.Empty
        Me.btnRegionPoint2.ButtonStyle = FZ_CustomControl.ButtonStyle.RoundCorner
        Me.btnRegionPoint2.DataIdent = "dimRegion2"
        Me.btnRegionPoint2.DataType = FZ_CustomControl.DATATYPE.DATA_INT2
        Me.btnRegionPoint2.DropDownMenu = Nothing
        Me.btnRegionPoint2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnRegionPoint2.Icon = Nothing
        Me.btnRegionPoint2.IconDisabled = Nothing
        Me.btnRegionPoint2.ImageDisabled = Nothing
        Me.btnRegionPoint2.ImageEnabledOFF = Nothing
        Me.btnRegionPoint2.ImageEnabledON = Nothing
        Me.btnRegionPoint2.Location = New System.Drawing.Point(246, 142)
        Me.btnRegionPoint2.Name = "btnRegionPoint2"
        Me.btnRegionPoint2.RefreshWindow = Nothing
        Me.btnRegionPoint2.Size = New System.Drawing.Size(75, 30)
        Me.btnRegionPoint2.StopChangeEvent = True
        Me.btnRegionPoint2.TabIndex = 13
        Me.btnRegionPoint2.Text = "サーチ領域"
        Me.btnRegionPoint2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRegionPoint2.TextIdent = "btnRegion"
        Me.btnRegionPoint2.TransparentBackground = True
        Me.btnRegionPoint2.UnitNo = -1
        '
        'numDimChangeX
        '
        Me.numDimChangeX.BackColor = System.Drawing.SystemColors.Window
        Me.numDimChangeX.DataIdent = "dimTransX"
        Me.numDimChangeX.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.numDimChangeX.DecimalDigits = 4
        Me.numDimChangeX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numDimChangeX.ForeColor = System.Drawing.Color.Black
        Me.numDimChangeX.Location = New System.Drawing.Point(149, 330)
        Me.numDimChangeX.MaxValue = POS_MAX
        Me.numDimChangeX.Measurement = 0R
        Me.numDimChangeX.MinValue = -99999.9999R
        Me.numDimChangeX.Name = "numDimChangeX"
        Me.numDimChangeX.RefreshWindow = Nothing
        Me.numDimChangeX.Size = New System.Drawing.Size(172, 20)
        Me.numDimChangeX.StopChangeEvent = True
        Me.numDimChangeX.TabIndex = 62
        Me.numDimChangeX.TextIdent = ""
        Me.numDimChangeX.TransparentBackground = False
        Me.numDimChangeX.UnitNo = -1
        Me.numDimChangeX.Value = 0R
        Me.numDimChangeX.Visible = False
        '
        'btnModelPoint2
        '
        Me.btnModelPoint2.BorderColor = System.Drawing.Color.Empty
        Me.btnModelPoint2.ButtonStyle = FZ_CustomControl.ButtonStyle.RoundCorner
        Me.btnModelPoint2.DataIdent = "dimModel2"
        Me.btnModelPoint2.DataType = FZ_CustomControl.DATATYPE.DATA_INT2
        Me.btnModelPoint2.DropDownMenu = Nothing
        Me.btnModelPoint2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnModelPoint2.Icon = Nothing
        Me.btnModelPoint2.IconDisabled = Nothing
        Me.btnModelPoint2.ImageDisabled = Nothing
        Me.btnModelPoint2.ImageEnabledOFF = Nothing
        Me.btnModelPoint2.ImageEnabledON = Nothing
        Me.btnModelPoint2.Location = New System.Drawing.Point(149, 142)
        Me.btnModelPoint2.Name = "btnModelPoint2"
        Me.btnModelPoint2.RefreshWindow = Nothing
        Me.btnModelPoint2.Size = New System.Drawing.Size(75, 30)
        Me.btnModelPoint2.StopChangeEvent = True
        Me.btnModelPoint2.TabIndex = 13
        Me.btnModelPoint2.Text = "モデル登録"
        Me.btnModelPoint2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnModelPoint2.TextIdent = "btnModel"
        Me.btnModelPoint2.TransparentBackground = True
        Me.btnModelPoint2.UnitNo = -1
        '
        'btnRegionWidth
        '
        Me.btnRegionWidth.BorderColor = System.Drawing.Color.Empty
        Me.btnRegionWidth.ButtonStyle = FZ_CustomControl.ButtonStyle.RoundCorner
        Me.btnRegionWidth.DataIdent = "dimRegionWidth"
        Me.btnRegionWidth.DataType = FZ_CustomControl.DATATYPE.DATA_INT2
        Me.btnRegionWidth.DropDownMenu = Nothing
        Me.btnRegionWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnRegionWidth.Icon = Nothing
        Me.btnRegionWidth.IconDisabled = Nothing
        Me.btnRegionWidth.ImageDisabled = Nothing
        Me.btnRegionWidth.ImageEnabledOFF = Nothing
        Me.btnRegionWidth.ImageEnabledON = Nothing
        Me.btnRegionWidth.Location = New System.Drawing.Point(149, 80)
        Me.btnRegionWidth.Name = "btnRegionWidth"
        Me.btnRegionWidth.RefreshWindow = Nothing
        Me.btnRegionWidth.Size = New System.Drawing.Size(172, 40)
        Me.btnRegionWidth.StopChangeEvent = True
        Me.btnRegionWidth.TabIndex = 13
        Me.btnRegionWidth.Text = "計測領域"
        Me.btnRegionWidth.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRegionWidth.TextIdent = "btnDimRegion"
        Me.btnRegionWidth.TransparentBackground = True
        Me.btnRegionWidth.UnitNo = -1
        '
        'cmbDimCoordinate
        '
        Me.cmbDimCoordinate.DataIdent = "dimCoordinate"
        Me.cmbDimCoordinate.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.cmbDimCoordinate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbDimCoordinate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbDimCoordinate.Location = New System.Drawing.Point(149, 209)
        Me.cmbDimCoordinate.Name = "cmbDimCoordinate"
        Me.cmbDimCoordinate.RefreshWindow = Nothing
        Me.cmbDimCoordinate.Size = New System.Drawing.Size(172, 21)
        Me.cmbDimCoordinate.TabIndex = 52
        Me.cmbDimCoordinate.UnitNo = -1
        '
        'numDimCameraY
        '
        Me.numDimCameraY.BackColor = System.Drawing.SystemColors.Window
        Me.numDimCameraY.DataIdent = "dimCameraY"
        Me.numDimCameraY.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.numDimCameraY.DecimalDigits = 4
        Me.numDimCameraY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numDimCameraY.ForeColor = System.Drawing.Color.Black
        Me.numDimCameraY.Location = New System.Drawing.Point(149, 300)
        Me.numDimCameraY.MaxValue = POS_MAX
        Me.numDimCameraY.Measurement = 0R
        Me.numDimCameraY.MinValue = -99999.9999R
        Me.numDimCameraY.Name = "numDimCameraY"
        Me.numDimCameraY.RefreshWindow = Nothing
        Me.numDimCameraY.Size = New System.Drawing.Size(172, 20)
        Me.numDimCameraY.StopChangeEvent = True
        Me.numDimCameraY.TabIndex = 61
        Me.numDimCameraY.TextIdent = ""
        Me.numDimCameraY.TransparentBackground = False
        Me.numDimCameraY.UnitNo = -1
        Me.numDimCameraY.Value = 0R
        Me.numDimCameraY.Visible = False
        '
        'lblDimCoordinate
        '
        Me.lblDimCoordinate.DataIdent = ""
        Me.lblDimCoordinate.DataType = FZ_CustomControl.DATATYPE.DATA_NONE
        Me.lblDimCoordinate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDimCoordinate.Location = New System.Drawing.Point(9, 214)
        Me.lblDimCoordinate.Name = "lblDimCoordinate"
        Me.lblDimCoordinate.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDimCoordinate.RefreshWindow = Nothing
        Me.lblDimCoordinate.Size = New System.Drawing.Size(128, 20)
        Me.lblDimCoordinate.StopChangeEvent = True
        Me.lblDimCoordinate.TabIndex = 50
        Me.lblDimCoordinate.Text = "座標系 :"
        Me.lblDimCoordinate.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDimCoordinate.TextIdent = "lblCoordinate"
        Me.lblDimCoordinate.TransparentBackground = True
        Me.lblDimCoordinate.UnitNo = -1
        '
        'cmbWidthUnitNo
        '
        Me.cmbWidthUnitNo.DataIdent = "dimWidthUnit"
        Me.cmbWidthUnitNo.DataType = FZ_CustomControl.DATATYPE.DATA_INT2
        Me.cmbWidthUnitNo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbWidthUnitNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbWidthUnitNo.Location = New System.Drawing.Point(149, 54)
        Me.cmbWidthUnitNo.Name = "cmbWidthUnitNo"
        Me.cmbWidthUnitNo.RefreshWindow = Me.imgMain
        Me.cmbWidthUnitNo.Size = New System.Drawing.Size(172, 21)
        Me.cmbWidthUnitNo.TabIndex = 10
        Me.cmbWidthUnitNo.UnitNo = -1
        '
        'lblDimOrigin
        '
        Me.lblDimOrigin.DataIdent = ""
        Me.lblDimOrigin.DataType = FZ_CustomControl.DATATYPE.DATA_NONE
        Me.lblDimOrigin.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDimOrigin.Location = New System.Drawing.Point(9, 244)
        Me.lblDimOrigin.Name = "lblDimOrigin"
        Me.lblDimOrigin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDimOrigin.RefreshWindow = Nothing
        Me.lblDimOrigin.Size = New System.Drawing.Size(128, 20)
        Me.lblDimOrigin.StopChangeEvent = True
        Me.lblDimOrigin.TabIndex = 51
        Me.lblDimOrigin.Text = "原点座標 :"
        Me.lblDimOrigin.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDimOrigin.TextIdent = "lblOrigin"
        Me.lblDimOrigin.TransparentBackground = True
        Me.lblDimOrigin.UnitNo = -1
        '
        'lblWidthUnitNo
        '
        Me.lblWidthUnitNo.DataIdent = ""
        Me.lblWidthUnitNo.DataType = FZ_CustomControl.DATATYPE.DATA_NONE
        Me.lblWidthUnitNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblWidthUnitNo.Location = New System.Drawing.Point(9, 59)
        Me.lblWidthUnitNo.Name = "lblWidthUnitNo"
        Me.lblWidthUnitNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWidthUnitNo.RefreshWindow = Nothing
        Me.lblWidthUnitNo.Size = New System.Drawing.Size(128, 20)
        Me.lblWidthUnitNo.StopChangeEvent = True
        Me.lblWidthUnitNo.TabIndex = 9
        Me.lblWidthUnitNo.Text = "幅参照ユニット :"
        Me.lblWidthUnitNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblWidthUnitNo.TextIdent = "lblWidthUnitNo"
        Me.lblWidthUnitNo.TransparentBackground = True
        Me.lblWidthUnitNo.UnitNo = -1
        '
        'numDimCameraX
        '
        Me.numDimCameraX.BackColor = System.Drawing.SystemColors.Window
        Me.numDimCameraX.DataIdent = "dimCameraX"
        Me.numDimCameraX.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.numDimCameraX.DecimalDigits = 4
        Me.numDimCameraX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numDimCameraX.ForeColor = System.Drawing.Color.Black
        Me.numDimCameraX.Location = New System.Drawing.Point(149, 270)
        Me.numDimCameraX.MaxValue = POS_MAX
        Me.numDimCameraX.Measurement = 0R
        Me.numDimCameraX.MinValue = -99999.9999R
        Me.numDimCameraX.Name = "numDimCameraX"
        Me.numDimCameraX.RefreshWindow = Nothing
        Me.numDimCameraX.Size = New System.Drawing.Size(172, 20)
        Me.numDimCameraX.StopChangeEvent = True
        Me.numDimCameraX.TabIndex = 60
        Me.numDimCameraX.TextIdent = ""
        Me.numDimCameraX.TransparentBackground = False
        Me.numDimCameraX.UnitNo = -1
        Me.numDimCameraX.Value = 0R
        Me.numDimCameraX.Visible = False
        '
        'cmbDimOrigin
        '
        Me.cmbDimOrigin.DataIdent = "dimOrigin"
        Me.cmbDimOrigin.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.cmbDimOrigin.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbDimOrigin.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbDimOrigin.Location = New System.Drawing.Point(149, 239)
        Me.cmbDimOrigin.Name = "cmbDimOrigin"
        Me.cmbDimOrigin.RefreshWindow = Nothing
        Me.cmbDimOrigin.Size = New System.Drawing.Size(172, 21)
        Me.cmbDimOrigin.TabIndex = 53
        Me.cmbDimOrigin.UnitNo = -1
        '
        'lblDimLength
        '
        Me.lblDimLength.DataIdent = ""
        Me.lblDimLength.DataType = FZ_CustomControl.DATATYPE.DATA_NONE
        Me.lblDimLength.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDimLength.Location = New System.Drawing.Point(9, 184)
        Me.lblDimLength.Name = "lblDimLength"
        Me.lblDimLength.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDimLength.RefreshWindow = Nothing
        Me.lblDimLength.Size = New System.Drawing.Size(128, 20)
        Me.lblDimLength.StopChangeEvent = True
        Me.lblDimLength.TabIndex = 58
        Me.lblDimLength.Text = "実際幅 :"
        Me.lblDimLength.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDimLength.TextIdent = "lblLength"
        Me.lblDimLength.TransparentBackground = True
        Me.lblDimLength.UnitNo = -1
        '
        'lblDimCameraY
        '
        Me.lblDimCameraY.DataIdent = ""
        Me.lblDimCameraY.DataType = FZ_CustomControl.DATATYPE.DATA_NONE
        Me.lblDimCameraY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDimCameraY.Location = New System.Drawing.Point(9, 304)
        Me.lblDimCameraY.Name = "lblDimCameraY"
        Me.lblDimCameraY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDimCameraY.RefreshWindow = Nothing
        Me.lblDimCameraY.Size = New System.Drawing.Size(128, 20)
        Me.lblDimCameraY.StopChangeEvent = True
        Me.lblDimCameraY.TabIndex = 56
        Me.lblDimCameraY.Text = "カメラ座標Y :"
        Me.lblDimCameraY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDimCameraY.TextIdent = "lblCameraY"
        Me.lblDimCameraY.TransparentBackground = True
        Me.lblDimCameraY.UnitNo = -1
        Me.lblDimCameraY.Visible = False
        '
        'lblDimChangeY
        '
        Me.lblDimChangeY.DataIdent = ""
        Me.lblDimChangeY.DataType = FZ_CustomControl.DATATYPE.DATA_NONE
        Me.lblDimChangeY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDimChangeY.Location = New System.Drawing.Point(9, 364)
        Me.lblDimChangeY.Name = "lblDimChangeY"
        Me.lblDimChangeY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDimChangeY.RefreshWindow = Nothing
        Me.lblDimChangeY.Size = New System.Drawing.Size(128, 20)
        Me.lblDimChangeY.StopChangeEvent = True
        Me.lblDimChangeY.TabIndex = 58
        Me.lblDimChangeY.Text = "変更後座標Y :"
        Me.lblDimChangeY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDimChangeY.TextIdent = "lblChangeY"
        Me.lblDimChangeY.TransparentBackground = True
        Me.lblDimChangeY.UnitNo = -1
        Me.lblDimChangeY.Visible = False
        '
        'lblDimChangeX
        '
        Me.lblDimChangeX.DataIdent = ""
        Me.lblDimChangeX.DataType = FZ_CustomControl.DATATYPE.DATA_NONE
        Me.lblDimChangeX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDimChangeX.Location = New System.Drawing.Point(9, 334)
        Me.lblDimChangeX.Name = "lblDimChangeX"
        Me.lblDimChangeX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDimChangeX.RefreshWindow = Nothing
        Me.lblDimChangeX.Size = New System.Drawing.Size(128, 20)
        Me.lblDimChangeX.StopChangeEvent = True
        Me.lblDimChangeX.TabIndex = 57
        Me.lblDimChangeX.Text = "変更後座標X :"
        Me.lblDimChangeX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDimChangeX.TextIdent = "lblChangeX"
        Me.lblDimChangeX.TransparentBackground = True
        Me.lblDimChangeX.UnitNo = -1
        Me.lblDimChangeX.Visible = False
        '
        'lblDimCameraX
        '
        Me.lblDimCameraX.DataIdent = ""
        Me.lblDimCameraX.DataType = FZ_CustomControl.DATATYPE.DATA_NONE
        Me.lblDimCameraX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDimCameraX.Location = New System.Drawing.Point(9, 274)
        Me.lblDimCameraX.Name = "lblDimCameraX"
        Me.lblDimCameraX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDimCameraX.RefreshWindow = Nothing
        Me.lblDimCameraX.Size = New System.Drawing.Size(128, 20)
        Me.lblDimCameraX.StopChangeEvent = True
        Me.lblDimCameraX.TabIndex = 55
        Me.lblDimCameraX.Text = "カメラ座標X :"
        Me.lblDimCameraX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDimCameraX.TextIdent = "lblCameraX"
        Me.lblDimCameraX.TransparentBackground = True
        Me.lblDimCameraX.UnitNo = -1
        Me.lblDimCameraX.Visible = False
        '
        'tabResult
        '
        Me.tabResult.Controls.Add(Me.grpParamAjust)
        Me.tabResult.Controls.Add(Me.grpAjustCalib)
        Me.tabResult.Controls.Add(Me.grpCalib)
        Me.tabResult.Location = New System.Drawing.Point(4, 23)
        Me.tabResult.Name = "tabResult"
        Me.tabResult.Size = New System.Drawing.Size(1016, 701)
        Me.tabResult.TabIndex = 4
        Me.tabResult.Text = "データ表示"
        '
        'grpParamAjust
        '
        Me.grpParamAjust.Controls.Add(Me.lblAjustMessage2)
        Me.grpParamAjust.Controls.Add(Me.lblAjustMessage1)
        Me.grpParamAjust.Controls.Add(Me.btnCorrectClear)
        Me.grpParamAjust.Controls.Add(Me.numCorrectCenterY)
        Me.grpParamAjust.Controls.Add(Me.numCorrectAngleY)
        Me.grpParamAjust.Controls.Add(Me.numCorrectScaleY)
        Me.grpParamAjust.Controls.Add(Me.numCorrectCenterX)
        Me.grpParamAjust.Controls.Add(Me.numCorrectAngleX)
        Me.grpParamAjust.Controls.Add(Me.numCorrectScaleX)
        Me.grpParamAjust.Controls.Add(Me.lblCorrectAngleX)
        Me.grpParamAjust.Controls.Add(Me.lblCorrectScaleX)
        Me.grpParamAjust.Controls.Add(Me.lblCorrectScaleY)
        Me.grpParamAjust.Controls.Add(Me.lblCorrectAngleY)
        Me.grpParamAjust.Controls.Add(Me.lblCorrectCenterX)
        Me.grpParamAjust.Controls.Add(Me.lblCorrectCenterY)
        Me.grpParamAjust.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpParamAjust.FrameWidth = 2
        Me.grpParamAjust.Location = New System.Drawing.Point(13, 246)
        Me.grpParamAjust.Name = "grpParamAjust"
        Me.grpParamAjust.Size = New System.Drawing.Size(475, 240)
        Me.grpParamAjust.TabIndex = 0
        Me.grpParamAjust.TextIdent = "grpParamAjust"
        Me.grpParamAjust.TitleColor = System.Drawing.Color.Black
        Me.grpParamAjust.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpParamAjust.TitleText = "パラメータ調整機能"
        Me.grpParamAjust.TransparentBackground = False
        '
        'lblAjustMessage2
        '
        Me.lblAjustMessage2.DataIdent = ""
        Me.lblAjustMessage2.DataType = FZ_CustomControl.DATATYPE.DATA_NONE
        Me.lblAjustMessage2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblAjustMessage2.ForeColor = System.Drawing.Color.Red
        Me.lblAjustMessage2.Location = New System.Drawing.Point(15, 205)
        Me.lblAjustMessage2.Name = "lblAjustMessage2"
        Me.lblAjustMessage2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAjustMessage2.RefreshWindow = Nothing
        Me.lblAjustMessage2.Size = New System.Drawing.Size(306, 20)
        Me.lblAjustMessage2.StopChangeEvent = True
        Me.lblAjustMessage2.TabIndex = 84
        Me.lblAjustMessage2.Text = "の範囲を超えています"
        Me.lblAjustMessage2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAjustMessage2.TextIdent = "lblAjustMessage2"
        Me.lblAjustMessage2.TransparentBackground = True
        Me.lblAjustMessage2.UnitNo = -1
        '
        'lblAjustMessage1
        '
        Me.lblAjustMessage1.DataIdent = ""
        Me.lblAjustMessage1.DataType = FZ_CustomControl.DATATYPE.DATA_NONE
        Me.lblAjustMessage1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblAjustMessage1.ForeColor = System.Drawing.Color.Red
        Me.lblAjustMessage1.Location = New System.Drawing.Point(13, 183)
        Me.lblAjustMessage1.Name = "lblAjustMessage1"
        Me.lblAjustMessage1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAjustMessage1.RefreshWindow = Nothing
        Me.lblAjustMessage1.Size = New System.Drawing.Size(321, 20)
        Me.lblAjustMessage1.StopChangeEvent = True
        Me.lblAjustMessage1.TabIndex = 84
        Me.lblAjustMessage1.Text = "補正結果がキャリブレーションパラメータ"
        Me.lblAjustMessage1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAjustMessage1.TextIdent = "lblAjustMessage1"
        Me.lblAjustMessage1.TransparentBackground = True
        Me.lblAjustMessage1.UnitNo = -1
        '
        'btnCorrectClear
        '
        Me.btnCorrectClear.BorderColor = System.Drawing.Color.Empty
        Me.btnCorrectClear.ButtonStyle = FZ_CustomControl.ButtonStyle.RoundCorner
        Me.btnCorrectClear.DataIdent = "correctClear"
        Me.btnCorrectClear.DataType = FZ_CustomControl.DATATYPE.DATA_INT2
        Me.btnCorrectClear.DropDownMenu = Nothing
        Me.btnCorrectClear.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCorrectClear.Icon = Nothing
        Me.btnCorrectClear.IconDisabled = Nothing
        Me.btnCorrectClear.ImageDisabled = Nothing
        Me.btnCorrectClear.ImageEnabledOFF = Nothing
        Me.btnCorrectClear.ImageEnabledON = Nothing
        Me.btnCorrectClear.Location = New System.Drawing.Point(340, 183)
        Me.btnCorrectClear.Name = "btnCorrectClear"
        Me.btnCorrectClear.RefreshWindow = Nothing
        Me.btnCorrectClear.Size = New System.Drawing.Size(120, 40)
        Me.btnCorrectClear.StopChangeEvent = True
        Me.btnCorrectClear.TabIndex = 86
        Me.btnCorrectClear.Text = "補正量クリア"
        Me.btnCorrectClear.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCorrectClear.TextIdent = "btnCorrectClear"
        Me.btnCorrectClear.TransparentBackground = True
        Me.btnCorrectClear.UnitNo = -1
        '
        'numCorrectCenterY
        '
        Me.numCorrectCenterY.BackColor = System.Drawing.Color.White
        Me.numCorrectCenterY.DataIdent = "correctCenterY"
        Me.numCorrectCenterY.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.numCorrectCenterY.DecimalDigits = 4
        Me.numCorrectCenterY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numCorrectCenterY.ForeColor = System.Drawing.Color.Black
        Me.numCorrectCenterY.Location = New System.Drawing.Point(358, 156)
        Me.numCorrectCenterY.MaxValue = 9999.9999R
        Me.numCorrectCenterY.Measurement = 0R
        Me.numCorrectCenterY.MinValue = -9999.9999R
        Me.numCorrectCenterY.Name = "numCorrectCenterY"
        Me.numCorrectCenterY.RefreshWindow = Nothing
        Me.numCorrectCenterY.Size = New System.Drawing.Size(100, 20)
        Me.numCorrectCenterY.StopChangeEvent = True
        Me.numCorrectCenterY.TabIndex = 83
        Me.numCorrectCenterY.TextIdent = ""
        Me.numCorrectCenterY.TransparentBackground = False
        Me.numCorrectCenterY.UnitNo = -1
        Me.numCorrectCenterY.Value = 0R
        '
        'numCorrectAngleY
        '
        Me.numCorrectAngleY.BackColor = System.Drawing.Color.White
        Me.numCorrectAngleY.DataIdent = "correctAngleY"
        Me.numCorrectAngleY.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.numCorrectAngleY.DecimalDigits = 4
        Me.numCorrectAngleY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numCorrectAngleY.ForeColor = System.Drawing.Color.Black
        Me.numCorrectAngleY.Location = New System.Drawing.Point(358, 107)
        Me.numCorrectAngleY.MaxValue = 180R
        Me.numCorrectAngleY.Measurement = 0R
        Me.numCorrectAngleY.MinValue = -180R
        Me.numCorrectAngleY.Name = "numCorrectAngleY"
        Me.numCorrectAngleY.RefreshWindow = Nothing
        Me.numCorrectAngleY.Size = New System.Drawing.Size(100, 20)
        Me.numCorrectAngleY.StopChangeEvent = True
        Me.numCorrectAngleY.TabIndex = 83
        Me.numCorrectAngleY.TextIdent = ""
        Me.numCorrectAngleY.TransparentBackground = False
        Me.numCorrectAngleY.UnitNo = -1
        Me.numCorrectAngleY.Value = 0R
        '
        'numCorrectScaleY
        '
        Me.numCorrectScaleY.BackColor = System.Drawing.Color.White
        Me.numCorrectScaleY.DataIdent = "correctScaleY"
        Me.numCorrectScaleY.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.numCorrectScaleY.DecimalDigits = 4
        Me.numCorrectScaleY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numCorrectScaleY.ForeColor = System.Drawing.Color.Black
        Me.numCorrectScaleY.Location = New System.Drawing.Point(358, 58)
        Me.numCorrectScaleY.MaxValue = 1.5R
        Me.numCorrectScaleY.Measurement = 1R
        Me.numCorrectScaleY.MinValue = 0.5R
        Me.numCorrectScaleY.Name = "numCorrectScaleY"
        Me.numCorrectScaleY.RefreshWindow = Nothing
        Me.numCorrectScaleY.Size = New System.Drawing.Size(100, 20)
        Me.numCorrectScaleY.StopChangeEvent = True
        Me.numCorrectScaleY.TabIndex = 83
        Me.numCorrectScaleY.TextIdent = ""
        Me.numCorrectScaleY.TransparentBackground = False
        Me.numCorrectScaleY.UnitNo = -1
        Me.numCorrectScaleY.Value = 1R
        '
        'numCorrectCenterX
        '
        Me.numCorrectCenterX.BackColor = System.Drawing.Color.White
        Me.numCorrectCenterX.DataIdent = "correctCenterX"
        Me.numCorrectCenterX.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.numCorrectCenterX.DecimalDigits = 4
        Me.numCorrectCenterX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numCorrectCenterX.ForeColor = System.Drawing.Color.Black
        Me.numCorrectCenterX.Location = New System.Drawing.Point(358, 131)
        Me.numCorrectCenterX.MaxValue = 9999.9999R
        Me.numCorrectCenterX.Measurement = 0R
        Me.numCorrectCenterX.MinValue = -9999.9999R
        Me.numCorrectCenterX.Name = "numCorrectCenterX"
        Me.numCorrectCenterX.RefreshWindow = Nothing
        Me.numCorrectCenterX.Size = New System.Drawing.Size(100, 20)
        Me.numCorrectCenterX.StopChangeEvent = True
        Me.numCorrectCenterX.TabIndex = 83
        Me.numCorrectCenterX.TextIdent = ""
        Me.numCorrectCenterX.TransparentBackground = False
        Me.numCorrectCenterX.UnitNo = -1
        Me.numCorrectCenterX.Value = 0R
        '
        'numCorrectAngleX
        '
        Me.numCorrectAngleX.BackColor = System.Drawing.Color.White
        Me.numCorrectAngleX.DataIdent = "correctAngleX"
        Me.numCorrectAngleX.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.numCorrectAngleX.DecimalDigits = 4
        Me.numCorrectAngleX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numCorrectAngleX.ForeColor = System.Drawing.Color.Black
        Me.numCorrectAngleX.Location = New System.Drawing.Point(358, 82)
        Me.numCorrectAngleX.MaxValue = 180R
        Me.numCorrectAngleX.Measurement = 0R
        Me.numCorrectAngleX.MinValue = -180R
        Me.numCorrectAngleX.Name = "numCorrectAngleX"
        Me.numCorrectAngleX.RefreshWindow = Nothing
        Me.numCorrectAngleX.Size = New System.Drawing.Size(100, 20)
        Me.numCorrectAngleX.StopChangeEvent = True
        Me.numCorrectAngleX.TabIndex = 83
        Me.numCorrectAngleX.TextIdent = ""
        Me.numCorrectAngleX.TransparentBackground = False
        Me.numCorrectAngleX.UnitNo = -1
        Me.numCorrectAngleX.Value = 0R
        '
        'numCorrectScaleX
        '
        Me.numCorrectScaleX.BackColor = System.Drawing.Color.White
        Me.numCorrectScaleX.DataIdent = "correctScaleX"
        Me.numCorrectScaleX.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.numCorrectScaleX.DecimalDigits = 4
        Me.numCorrectScaleX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numCorrectScaleX.ForeColor = System.Drawing.Color.Black
        Me.numCorrectScaleX.Location = New System.Drawing.Point(358, 33)
        Me.numCorrectScaleX.MaxValue = 1.5R
        Me.numCorrectScaleX.Measurement = 1R
        Me.numCorrectScaleX.MinValue = 0.5R
        Me.numCorrectScaleX.Name = "numCorrectScaleX"
        Me.numCorrectScaleX.RefreshWindow = Nothing
        Me.numCorrectScaleX.Size = New System.Drawing.Size(100, 20)
        Me.numCorrectScaleX.StopChangeEvent = True
        Me.numCorrectScaleX.TabIndex = 83
        Me.numCorrectScaleX.TextIdent = ""
        Me.numCorrectScaleX.TransparentBackground = False
        Me.numCorrectScaleX.UnitNo = -1
        Me.numCorrectScaleX.Value = 1R
        '
        'lblCorrectAngleX
        '
        Me.lblCorrectAngleX.DataIdent = ""
        Me.lblCorrectAngleX.DataType = FZ_CustomControl.DATATYPE.DATA_NONE
        Me.lblCorrectAngleX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCorrectAngleX.Location = New System.Drawing.Point(13, 83)
        Me.lblCorrectAngleX.Name = "lblCorrectAngleX"
        Me.lblCorrectAngleX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCorrectAngleX.RefreshWindow = Nothing
        Me.lblCorrectAngleX.Size = New System.Drawing.Size(157, 19)
        Me.lblCorrectAngleX.StopChangeEvent = True
        Me.lblCorrectAngleX.TabIndex = 80
        Me.lblCorrectAngleX.Text = "補正角度X :"
        Me.lblCorrectAngleX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCorrectAngleX.TextIdent = "lblCorrectAngleX"
        Me.lblCorrectAngleX.TransparentBackground = True
        Me.lblCorrectAngleX.UnitNo = -1
        '
        'lblCorrectScaleX
        '
        Me.lblCorrectScaleX.DataIdent = ""
        Me.lblCorrectScaleX.DataType = FZ_CustomControl.DATATYPE.DATA_NONE
        Me.lblCorrectScaleX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCorrectScaleX.Location = New System.Drawing.Point(13, 33)
        Me.lblCorrectScaleX.Name = "lblCorrectScaleX"
        Me.lblCorrectScaleX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCorrectScaleX.RefreshWindow = Nothing
        Me.lblCorrectScaleX.Size = New System.Drawing.Size(157, 19)
        Me.lblCorrectScaleX.StopChangeEvent = True
        Me.lblCorrectScaleX.TabIndex = 72
        Me.lblCorrectScaleX.Text = "補正倍率X :"
    End Sub

End Class
