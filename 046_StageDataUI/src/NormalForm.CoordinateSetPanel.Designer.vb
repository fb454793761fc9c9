Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        '
        'numWY
        '
        Me.numWY.TextIdent = ""
        Me.numWY.TransparentBackground = False
        Me.numWY.UnitNo = -1
        Me.numWY.Value = 0.0R
        '
        'numVY
        '
        Me.numVY.BackColor = System.Drawing.SystemColors.Window
        Me.numVY.DataIdent = "axisPosYV"
        Me.numVY.DataType = FZ_CustomControl.DATATYPE.F4
        Me.numVY.DecimalDigits = 6
        Me.numVY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numVY.Location = New System.Drawing.Point(409, 64)
        Me.numVY.MaxValue = 99999.999999R
        Me.numVY.Measurement = 0.0R
        Me.numVY.MinValue = POS_MIN
        Me.numVY.Name = "numVY"
        Me.numVY.RefreshWindow = Nothing
        Me.numVY.Size = New System.Drawing.Size(115, 20)
        Me.numVY.StopChangeEvent = True
        Me.numVY.TabIndex = 52
        Me.numVY.TextIdent = ""
        Me.numVY.TransparentBackground = False
        Me.numVY.UnitNo = -1
        Me.numVY.Value = 0.0R
        '
        'numUY
        '
        Me.numUY.BackColor = System.Drawing.SystemColors.Window
        Me.numUY.DataIdent = "axisPosYU"
        Me.numUY.DataType = FZ_CustomControl.DATATYPE.F4
        Me.numUY.DecimalDigits = 6
        Me.numUY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numUY.Location = New System.Drawing.Point(409, 28)
        Me.numUY.MaxValue = 99999.999999R
        Me.numUY.Measurement = 0.0R
        Me.numUY.MinValue = POS_MIN
        Me.numUY.Name = "numUY"
        Me.numUY.RefreshWindow = Nothing
        Me.numUY.Size = New System.Drawing.Size(115, 20)
        Me.numUY.StopChangeEvent = True
        Me.numUY.TabIndex = 52
        Me.numUY.TextIdent = ""
        Me.numUY.TransparentBackground = False
        Me.numUY.UnitNo = -1
        Me.numUY.Value = 0.0R
        '
        'numRotCenterX
        '
        Me.numRotCenterX.BackColor = System.Drawing.SystemColors.Window
        Me.numRotCenterX.DataIdent = "stageRotPosX"
        Me.numRotCenterX.DataType = FZ_CustomControl.DATATYPE.F4
        Me.numRotCenterX.DecimalDigits = 6
        Me.numRotCenterX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numRotCenterX.Location = New System.Drawing.Point(156, 172)
        Me.numRotCenterX.MaxValue = 99999.999999R
        Me.numRotCenterX.Measurement = 0.0R
        Me.numRotCenterX.MinValue = POS_MIN
        Me.numRotCenterX.Name = "numRotCenterX"
        Me.numRotCenterX.RefreshWindow = Nothing
        Me.numRotCenterX.Size = New System.Drawing.Size(115, 20)
        Me.numRotCenterX.StopChangeEvent = True
        Me.numRotCenterX.TabIndex = 52
        Me.numRotCenterX.TextIdent = ""
        Me.numRotCenterX.TransparentBackground = False
        Me.numRotCenterX.UnitNo = -1
        Me.numRotCenterX.Value = 0.0R
        '
        'lblRotCenterY
        '
        Me.lblRotCenterY.DataIdent = ""
        Me.lblRotCenterY.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblRotCenterY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotCenterY.Location = New System.Drawing.Point(288, 175)
        Me.lblRotCenterY.Name = "lblRotCenterY"
        Me.lblRotCenterY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotCenterY.RefreshWindow = Nothing
        Me.lblRotCenterY.Size = New System.Drawing.Size(119, 19)
        Me.lblRotCenterY.StopChangeEvent = True
        Me.lblRotCenterY.TabIndex = 50
        Me.lblRotCenterY.Text = "回転中心Y ："
        Me.lblRotCenterY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotCenterY.TextIdent = "lblRotCenterY"
        Me.lblRotCenterY.TransparentBackground = True
        Me.lblRotCenterY.UnitNo = -1
        '
        'numRX
        '
        Me.numRX.BackColor = System.Drawing.SystemColors.Window
        Me.numRX.DataIdent = "axisPosXR"
        Me.numRX.DataType = FZ_CustomControl.DATATYPE.F4
        Me.numRX.DecimalDigits = 6
        Me.numRX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numRX.Location = New System.Drawing.Point(156, 136)
        Me.numRX.MaxValue = 99999.999999R
        Me.numRX.Measurement = 0.0R
        Me.numRX.MinValue = POS_MIN
        Me.numRX.Name = "numRX"
        Me.numRX.RefreshWindow = Nothing
        Me.numRX.Size = New System.Drawing.Size(115, 20)
        Me.numRX.StopChangeEvent = True
        Me.numRX.TabIndex = 52
        Me.numRX.TextIdent = ""
        Me.numRX.TransparentBackground = False
        Me.numRX.UnitNo = -1
        Me.numRX.Value = 0.0R
        '
        'lblRY
        '
        Me.lblRY.DataIdent = ""
        Me.lblRY.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblRY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRY.Location = New System.Drawing.Point(288, 139)
        Me.lblRY.Name = "lblRY"
        Me.lblRY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRY.RefreshWindow = Nothing
        Me.lblRY.Size = New System.Drawing.Size(85, 19)
        Me.lblRY.StopChangeEvent = True
        Me.lblRY.TabIndex = 50
        Me.lblRY.Text = "RY ："
        Me.lblRY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRY.TextIdent = "lblRY"
        Me.lblRY.TransparentBackground = True
        Me.lblRY.UnitNo = -1
        '
        'numWX
        '
        Me.numWX.BackColor = System.Drawing.SystemColors.Window
        Me.numWX.DataIdent = "axisPosXW"
        Me.numWX.DataType = FZ_CustomControl.DATATYPE.F4
        Me.numWX.DecimalDigits = 6
        Me.numWX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numWX.Location = New System.Drawing.Point(156, 100)
        Me.numWX.MaxValue = 99999.999999R
        Me.numWX.Measurement = 0.0R
        Me.numWX.MinValue = POS_MIN
        Me.numWX.Name = "numWX"
        Me.numWX.RefreshWindow = Nothing
        Me.numWX.Size = New System.Drawing.Size(115, 20)
        Me.numWX.StopChangeEvent = True
        Me.numWX.TabIndex = 52
        Me.numWX.TextIdent = ""
        Me.numWX.TransparentBackground = False
        Me.numWX.UnitNo = -1
        Me.numWX.Value = 0.0R
        '
        'lblWY
        '
        Me.lblWY.DataIdent = ""
        Me.lblWY.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblWY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblWY.Location = New System.Drawing.Point(288, 103)
        Me.lblWY.Name = "lblWY"
        Me.lblWY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWY.RefreshWindow = Nothing
        Me.lblWY.Size = New System.Drawing.Size(85, 19)
        Me.lblWY.StopChangeEvent = True
        Me.lblWY.TabIndex = 50
        Me.lblWY.Text = "WY ："
        Me.lblWY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblWY.TextIdent = "lblWY"
        Me.lblWY.TransparentBackground = True
        Me.lblWY.UnitNo = -1
        '
        'lblRotCenterX
        '
        Me.lblRotCenterX.DataIdent = ""
        Me.lblRotCenterX.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblRotCenterX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotCenterX.Location = New System.Drawing.Point(13, 175)
        Me.lblRotCenterX.Name = "lblRotCenterX"
        Me.lblRotCenterX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotCenterX.RefreshWindow = Nothing
        Me.lblRotCenterX.Size = New System.Drawing.Size(137, 19)
        Me.lblRotCenterX.StopChangeEvent = True
        Me.lblRotCenterX.TabIndex = 50
        Me.lblRotCenterX.Text = "回転中心X ："
        Me.lblRotCenterX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotCenterX.TextIdent = "lblRotCenterX"
        Me.lblRotCenterX.TransparentBackground = True
        Me.lblRotCenterX.UnitNo = -1
        '
        'numVX
        '
        Me.numVX.BackColor = System.Drawing.SystemColors.Window
        Me.numVX.DataIdent = "axisPosXV"
        Me.numVX.DataType = FZ_CustomControl.DATATYPE.F4
        Me.numVX.DecimalDigits = 6
        Me.numVX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numVX.Location = New System.Drawing.Point(156, 64)
        Me.numVX.MaxValue = 99999.999999R
        Me.numVX.Measurement = 0.0R
        Me.numVX.MinValue = POS_MIN
        Me.numVX.Name = "numVX"
        Me.numVX.RefreshWindow = Nothing
        Me.numVX.Size = New System.Drawing.Size(115, 20)
        Me.numVX.StopChangeEvent = True
        Me.numVX.TabIndex = 52
        Me.numVX.TextIdent = ""
        Me.numVX.TransparentBackground = False
        Me.numVX.UnitNo = -1
        Me.numVX.Value = 0.0R
        '
        'lblRX
        '
        Me.lblRX.DataIdent = ""
        Me.lblRX.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblRX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRX.Location = New System.Drawing.Point(13, 139)
        Me.lblRX.Name = "lblRX"
        Me.lblRX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRX.RefreshWindow = Nothing
        Me.lblRX.Size = New System.Drawing.Size(85, 19)
        Me.lblRX.StopChangeEvent = True
        Me.lblRX.TabIndex = 50
        Me.lblRX.Text = "RX ："
        Me.lblRX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRX.TextIdent = "lblRX"
        Me.lblRX.TransparentBackground = True
        Me.lblRX.UnitNo = -1
        '
        'lblVY
        '
        Me.lblVY.DataIdent = ""
        Me.lblVY.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblVY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblVY.Location = New System.Drawing.Point(288, 67)
        Me.lblVY.Name = "lblVY"
        Me.lblVY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblVY.RefreshWindow = Nothing
        Me.lblVY.Size = New System.Drawing.Size(85, 19)
        Me.lblVY.StopChangeEvent = True
        Me.lblVY.TabIndex = 50
        Me.lblVY.Text = "VY ："
        Me.lblVY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblVY.TextIdent = "lblVY"
        Me.lblVY.TransparentBackground = True
        Me.lblVY.UnitNo = -1
        '
        'lblWX
        '
        Me.lblWX.DataIdent = ""
        Me.lblWX.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblWX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblWX.Location = New System.Drawing.Point(13, 103)
        Me.lblWX.Name = "lblWX"
        Me.lblWX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWX.RefreshWindow = Nothing
        Me.lblWX.Size = New System.Drawing.Size(85, 19)
        Me.lblWX.StopChangeEvent = True
        Me.lblWX.TabIndex = 50
        Me.lblWX.Text = "WX ："
        Me.lblWX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblWX.TextIdent = "lblWX"
        Me.lblWX.TransparentBackground = True
        Me.lblWX.UnitNo = -1
        '
        'numUX
        '
        Me.numUX.BackColor = System.Drawing.SystemColors.Window
        Me.numUX.DataIdent = "axisPosXU"
        Me.numUX.DataType = FZ_CustomControl.DATATYPE.F4
        Me.numUX.DecimalDigits = 6
        Me.numUX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numUX.Location = New System.Drawing.Point(156, 28)
        Me.numUX.MaxValue = 99999.999999R
        Me.numUX.Measurement = 0.0R
        Me.numUX.MinValue = POS_MIN
        Me.numUX.Name = "numUX"
        Me.numUX.RefreshWindow = Nothing
        Me.numUX.Size = New System.Drawing.Size(115, 20)
        Me.numUX.StopChangeEvent = True
        Me.numUX.TabIndex = 52
        Me.numUX.TextIdent = ""
        Me.numUX.TransparentBackground = False
        Me.numUX.UnitNo = -1
        Me.numUX.Value = 0.0R
        '
        'lblVX
        '
        Me.lblVX.DataIdent = ""
        Me.lblVX.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblVX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblVX.Location = New System.Drawing.Point(13, 67)
        Me.lblVX.Name = "lblVX"
        Me.lblVX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblVX.RefreshWindow = Nothing
        Me.lblVX.Size = New System.Drawing.Size(85, 19)
        Me.lblVX.StopChangeEvent = True
        Me.lblVX.TabIndex = 50
        Me.lblVX.Text = "VX ："
        Me.lblVX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblVX.TextIdent = "lblVX"
        Me.lblVX.TransparentBackground = True
        Me.lblVX.UnitNo = -1
        '
        'lblUY
        '
        Me.lblUY.DataIdent = ""
        Me.lblUY.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblUY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblUY.Location = New System.Drawing.Point(288, 31)
        Me.lblUY.Name = "lblUY"
        Me.lblUY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUY.RefreshWindow = Nothing
        Me.lblUY.Size = New System.Drawing.Size(85, 19)
        Me.lblUY.StopChangeEvent = True
        Me.lblUY.TabIndex = 50
        Me.lblUY.Text = "UY ："
        Me.lblUY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUY.TextIdent = "lblUY"
        Me.lblUY.TransparentBackground = True
        Me.lblUY.UnitNo = -1
        '
        'lblUX
        '
        Me.lblUX.DataIdent = ""
        Me.lblUX.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblUX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblUX.Location = New System.Drawing.Point(13, 31)
        Me.lblUX.Name = "lblUX"
        Me.lblUX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUX.RefreshWindow = Nothing
        Me.lblUX.Size = New System.Drawing.Size(85, 19)
        Me.lblUX.StopChangeEvent = True
        Me.lblUX.TabIndex = 50
        Me.lblUX.Text = "UX ："
        Me.lblUX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUX.TextIdent = "lblUX"
        Me.lblUX.TransparentBackground = True
        Me.lblUX.UnitNo = -1
        '
        'lblAxisKindR
        '
        Me.lblAxisKindR.DataIdent = ""
        Me.lblAxisKindR.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblAxisKindR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisKindR.Location = New System.Drawing.Point(13, 170)
        Me.lblAxisKindR.Name = "lblAxisKindR"
        Me.lblAxisKindR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisKindR.RefreshWindow = Nothing
        Me.lblAxisKindR.Size = New System.Drawing.Size(177, 19)
        Me.lblAxisKindR.StopChangeEvent = True
        Me.lblAxisKindR.TabIndex = 50
        Me.lblAxisKindR.Text = "R軸 ："
        Me.lblAxisKindR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisKindR.TextIdent = "lblAxisKindR"
        Me.lblAxisKindR.TransparentBackground = True
        Me.lblAxisKindR.UnitNo = -1
        '
        'cmbAxisW
        '
        Me.cmbAxisW.DataIdent = "axisKindW"
        Me.cmbAxisW.DataType = FZ_CustomControl.DATATYPE.INT2
        Me.cmbAxisW.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbAxisW.Location = New System.Drawing.Point(196, 137)
        Me.cmbAxisW.Name = "cmbAxisW"
        Me.cmbAxisW.RefreshWindow = Nothing
        Me.cmbAxisW.Size = New System.Drawing.Size(130, 20)
        Me.cmbAxisW.TabIndex = 79
        Me.cmbAxisW.UnitNo = -1
        '
        'rdoCoordinateSet
        '
        Me.rdoCoordinateSet.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoCoordinateSet.Checked = True
        Me.rdoCoordinateSet.DataIdent = "settingType"
        Me.rdoCoordinateSet.DataType = FZ_CustomControl.DATATYPE.INT2
        Me.rdoCoordinateSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoCoordinateSet.Location = New System.Drawing.Point(233, 199)
        Me.rdoCoordinateSet.Name = "rdoCoordinateSet"
        Me.rdoCoordinateSet.RefreshWindow = Nothing
        Me.rdoCoordinateSet.Size = New System.Drawing.Size(230, 20)
        Me.rdoCoordinateSet.TabIndex = 53
        Me.rdoCoordinateSet.Text = "座標設定"
        Me.rdoCoordinateSet.TextIdent = "lblCoordinateSet"
        Me.rdoCoordinateSet.TransparentBackground = True
        Me.rdoCoordinateSet.UnitNo = -1
        Me.rdoCoordinateSet.Value = 0
        '
        'lblAxisKindV
        '
        Me.lblAxisKindV.DataIdent = ""
        Me.lblAxisKindV.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblAxisKindV.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisKindV.Location = New System.Drawing.Point(13, 104)
        Me.lblAxisKindV.Name = "lblAxisKindV"
        Me.lblAxisKindV.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisKindV.RefreshWindow = Nothing
        Me.lblAxisKindV.Size = New System.Drawing.Size(177, 19)
        Me.lblAxisKindV.StopChangeEvent = True
        Me.lblAxisKindV.TabIndex = 50
        Me.lblAxisKindV.Text = "V軸 ："
        Me.lblAxisKindV.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisKindV.TextIdent = "lblAxisKindV"
        Me.lblAxisKindV.TransparentBackground = True
        Me.lblAxisKindV.UnitNo = -1
        '
        'cmbAxisU
        '
        Me.cmbAxisU.DataIdent = "axisKindU"
        Me.cmbAxisU.DataType = FZ_CustomControl.DATATYPE.INT2
        Me.cmbAxisU.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbAxisU.Location = New System.Drawing.Point(196, 71)
        Me.cmbAxisU.Name = "cmbAxisU"
        Me.cmbAxisU.RefreshWindow = Nothing
        Me.cmbAxisU.Size = New System.Drawing.Size(130, 20)
        Me.cmbAxisU.TabIndex = 79
        Me.cmbAxisU.UnitNo = -1
        '
        'rdoDirectSet
        '
        Me.rdoDirectSet.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoDirectSet.Checked = True
        Me.rdoDirectSet.DataIdent = "settingType"
        Me.rdoDirectSet.DataType = FZ_CustomControl.DATATYPE.INT2
        Me.rdoDirectSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoDirectSet.Location = New System.Drawing.Point(469, 199)
        Me.rdoDirectSet.Name = "rdoDirectSet"
        Me.rdoDirectSet.RefreshWindow = Nothing
        Me.rdoDirectSet.Size = New System.Drawing.Size(244, 20)
        Me.rdoDirectSet.TabIndex = 52
        Me.rdoDirectSet.TabStop = False
        Me.rdoDirectSet.Text = "直接設定"
        Me.rdoDirectSet.TextIdent = "lblDirectSet"
        Me.rdoDirectSet.TransparentBackground = True
        Me.rdoDirectSet.UnitNo = -1
        Me.rdoDirectSet.Value = 1
        '
        'lblAxisKindW
        '
        Me.lblAxisKindW.DataIdent = ""
        Me.lblAxisKindW.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblAxisKindW.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisKindW.Location = New System.Drawing.Point(13, 137)
        Me.lblAxisKindW.Name = "lblAxisKindW"
        Me.lblAxisKindW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisKindW.RefreshWindow = Nothing
        Me.lblAxisKindW.Size = New System.Drawing.Size(177, 19)
        Me.lblAxisKindW.StopChangeEvent = True
        Me.lblAxisKindW.TabIndex = 50
        Me.lblAxisKindW.Text = "W軸 ："
        Me.lblAxisKindW.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisKindW.TextIdent = "lblAxisKindW"
        Me.lblAxisKindW.TransparentBackground = True
        Me.lblAxisKindW.UnitNo = -1
        '
        'lblAxisParam
        '
        Me.lblAxisParam.DataIdent = ""
        Me.lblAxisParam.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblAxisParam.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisParam.Location = New System.Drawing.Point(13, 201)
        Me.lblAxisParam.Name = "lblAxisParam"
        Me.lblAxisParam.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisParam.RefreshWindow = Nothing
        Me.lblAxisParam.Size = New System.Drawing.Size(181, 19)
        Me.lblAxisParam.StopChangeEvent = True
        Me.lblAxisParam.TabIndex = 51
        Me.lblAxisParam.Text = "軸パラメータの設定方法 ："
        Me.lblAxisParam.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisParam.TextIdent = "lblAxisParam"
        Me.lblAxisParam.TransparentBackground = True
        Me.lblAxisParam.UnitNo = -1
        '
        'lblAxisKindU
        '
        Me.lblAxisKindU.DataIdent = ""
        Me.lblAxisKindU.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblAxisKindU.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisKindU.Location = New System.Drawing.Point(13, 71)
        Me.lblAxisKindU.Name = "lblAxisKindU"
        Me.lblAxisKindU.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisKindU.RefreshWindow = Nothing
        Me.lblAxisKindU.Size = New System.Drawing.Size(177, 19)
        Me.lblAxisKindU.StopChangeEvent = True
        Me.lblAxisKindU.TabIndex = 50
        Me.lblAxisKindU.Text = "U軸 ："
        Me.lblAxisKindU.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisKindU.TextIdent = "lblAxisKindU"
        Me.lblAxisKindU.TransparentBackground = True
        Me.lblAxisKindU.UnitNo = -1
        '
        'grpStageSetting
        '
        Me.grpStageSetting.Controls.Add(Me.rdoNegativePolar)
        Me.grpStageSetting.Controls.Add(Me.cmbStageType)
        Me.grpStageSetting.Controls.Add(Me.rdoPositivePolar)
        Me.grpStageSetting.Controls.Add(Me.lblRotPolarVal)
        Me.grpStageSetting.Controls.Add(Me.lblStageType)
        Me.grpStageSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpStageSetting.FrameWidth = 2
        Me.grpStageSetting.Location = New System.Drawing.Point(13, 15)
        Me.grpStageSetting.Name = "grpStageSetting"
        Me.grpStageSetting.Size = New System.Drawing.Size(479, 105)
        Me.grpStageSetting.TextIdent = "grpStageSetting"
        Me.grpStageSetting.TitleColor = System.Drawing.Color.Black
        Me.grpStageSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpStageSetting.TitleText = "ステージ設定"
        Me.grpStageSetting.TransparentBackground = False
        '
        'rdoNegativePolar
        '
        Me.rdoNegativePolar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoNegativePolar.Checked = True
        Me.rdoNegativePolar.DataIdent = "rotationPolarValue"
        Me.rdoNegativePolar.DataType = FZ_CustomControl.DATATYPE.INT2
        Me.rdoNegativePolar.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoNegativePolar.Location = New System.Drawing.Point(365, 66)
        Me.rdoNegativePolar.Name = "rdoNegativePolar"
        Me.rdoNegativePolar.RefreshWindow = Nothing
        Me.rdoNegativePolar.Size = New System.Drawing.Size(106, 20)
        Me.rdoNegativePolar.TabIndex = 55
        Me.rdoNegativePolar.Text = "負極性"
        Me.rdoNegativePolar.TextIdent = "rdoNegative"
        Me.rdoNegativePolar.TransparentBackground = True
        Me.rdoNegativePolar.UnitNo = -1
        Me.rdoNegativePolar.Value = -1
        '
        'cmbStageType
        '
        Me.cmbStageType.DataIdent = "machineType"
        Me.cmbStageType.DataType = FZ_CustomControl.DATATYPE.INT2
        Me.cmbStageType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbStageType.Location = New System.Drawing.Point(240, 31)
        Me.cmbStageType.Name = "cmbStageType"
        Me.cmbStageType.RefreshWindow = Nothing
        Me.cmbStageType.Size = New System.Drawing.Size(210, 20)
        Me.cmbStageType.TabIndex = 78
        Me.cmbStageType.UnitNo = -1
        '
        'rdoPositivePolar
        '
        Me.rdoPositivePolar.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoPositivePolar.Checked = True
        Me.rdoPositivePolar.DataIdent = "rotationPolarValue"
        Me.rdoPositivePolar.DataType = FZ_CustomControl.DATATYPE.INT2
        Me.rdoPositivePolar.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoPositivePolar.Location = New System.Drawing.Point(240, 66)
        Me.rdoPositivePolar.Name = "rdoPositivePolar"
        Me.rdoPositivePolar.RefreshWindow = Nothing
        Me.rdoPositivePolar.Size = New System.Drawing.Size(126, 20)
        Me.rdoPositivePolar.TabIndex = 54
        Me.rdoPositivePolar.Text = "正極性"
        Me.rdoPositivePolar.TextIdent = "rdoPositive"
        Me.rdoPositivePolar.TransparentBackground = True
        Me.rdoPositivePolar.UnitNo = -1
        Me.rdoPositivePolar.Value = 1
        '
        'lblRotPolarVal
        '
        Me.lblRotPolarVal.DataIdent = ""
        Me.lblRotPolarVal.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblRotPolarVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotPolarVal.Location = New System.Drawing.Point(13, 66)
        Me.lblRotPolarVal.Name = "lblRotPolarVal"
        Me.lblRotPolarVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotPolarVal.RefreshWindow = Nothing
        Me.lblRotPolarVal.Size = New System.Drawing.Size(151, 19)
        Me.lblRotPolarVal.StopChangeEvent = True
        Me.lblRotPolarVal.TabIndex = 51
        Me.lblRotPolarVal.Text = "回転極性 ："
        Me.lblRotPolarVal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotPolarVal.TextIdent = "lblRotPolarVal"
        Me.lblRotPolarVal.TransparentBackground = True
        Me.lblRotPolarVal.UnitNo = -1
        '
        'lblStageType
        '
        Me.lblStageType.DataIdent = ""
        Me.lblStageType.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblStageType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageType.Location = New System.Drawing.Point(13, 31)
        Me.lblStageType.Name = "lblStageType"
        Me.lblStageType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageType.RefreshWindow = Nothing
        Me.lblStageType.Size = New System.Drawing.Size(147, 19)
        Me.lblStageType.StopChangeEvent = True
        Me.lblStageType.TabIndex = 50
        Me.lblStageType.Text = "ステージ種類 ："
        Me.lblStageType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageType.TextIdent = "lblStageType"
        Me.lblStageType.TransparentBackground = True
        Me.lblStageType.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageButton
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = CType(resources.GetObject("btnCancel.ImageDisabled"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledOFF = CType(resources.GetObject("btnCancel.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledON = CType(resources.GetObject("btnCancel.ImageEnabledON"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(287, 659)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = "Cancel"
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageButton
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = CType(resources.GetObject("btnOK.ImageDisabled"), System.Drawing.Image)
        Me.btnOK.ImageEnabledOFF = CType(resources.GetObject("btnOK.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnOK.ImageEnabledON = CType(resources.GetObject("btnOK.ImageEnabledON"), System.Drawing.Image)
        Me.btnOK.Location = New System.Drawing.Point(201, 659)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = "OK"
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'tabDetailSetting
        '
        Me.tabDetailSetting.Controls.Add(Me.grpBacklashXorY)
        Me.tabDetailSetting.Controls.Add(Me.grpBacklashXT)
        Me.tabDetailSetting.Controls.Add(Me.grpBacklashUVWR)
        Me.tabDetailSetting.Controls.Add(Me.grpBacklashUVW)
        Me.tabDetailSetting.Controls.Add(Me.grpBacklashXY)
        Me.tabDetailSetting.Controls.Add(Me.grpBacklashXYT)
        Me.tabDetailSetting.Location = New System.Drawing.Point(4, 23)
        Me.tabDetailSetting.Name = "tabDetailSetting"
        Me.tabDetailSetting.Size = New System.Drawing.Size(1016, 701)
        Me.tabDetailSetting.Text = "詳細設定"
        '
        'grpBacklashXorY
        '
        Me.grpBacklashXorY.Controls.Add(Me.numXorYResolutionY)
        Me.grpBacklashXorY.Controls.Add(Me.lblXorYAxisY)
        Me.grpBacklashXorY.Controls.Add(Me.grpXorYAxisY)
        Me.grpBacklashXorY.Controls.Add(Me.grpXorYAxisX)
        Me.grpBacklashXorY.Controls.Add(Me.numXorYResolutionX)
        Me.grpBacklashXorY.Controls.Add(Me.lblXorYGearResolution)
        Me.grpBacklashXorY.Controls.Add(Me.lblXorYMoveDirection)
        Me.grpBacklashXorY.Controls.Add(Me.lblXorYAxisX)
        Me.grpBacklashXorY.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpBacklashXorY.FrameWidth = 2
        Me.grpBacklashXorY.Location = New System.Drawing.Point(509, 187)
        Me.grpBacklashXorY.Name = "grpBacklashXorY"
        Me.grpBacklashXorY.Size = New System.Drawing.Size(479, 96)
        Me.grpBacklashXorY.TextIdent = "grpBacklash"
        Me.grpBacklashXorY.TitleColor = System.Drawing.Color.Black
        Me.grpBacklashXorY.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpBacklashXorY.TitleText = "バックラッシュ補正設定"
        Me.grpBacklashXorY.TransparentBackground = False
        '
        'numXorYResolutionY
        '
        Me.numXorYResolutionY.BackColor = System.Drawing.SystemColors.Window
        Me.numXorYResolutionY.DataIdent = "gearResolutionY"
        Me.numXorYResolutionY.DataType = FZ_CustomControl.DATATYPE.INT2
        Me.numXorYResolutionY.DecimalDigits = 4
        Me.numXorYResolutionY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numXorYResolutionY.Location = New System.Drawing.Point(336, 63)
        Me.numXorYResolutionY.MaxValue = MAXMOVERANGE
        Me.numXorYResolutionY.Measurement = 0.0R
        Me.numXorYResolutionY.MinValue = 0.0R
        Me.numXorYResolutionY.Name = "numXorYResolutionY"
        Me.numXorYResolutionY.RefreshWindow = Nothing
        Me.numXorYResolutionY.Size = New System.Drawing.Size(115, 20)
        Me.numXorYResolutionY.StopChangeEvent = True
        Me.numXorYResolutionY.TabIndex = 57
        Me.numXorYResolutionY.TextIdent = ""
        Me.numXorYResolutionY.TransparentBackground = False
        Me.numXorYResolutionY.UnitNo = -1
        Me.numXorYResolutionY.Value = 0.0R
        '
        'lblXorYAxisY
        '
        Me.lblXorYAxisY.DataIdent = ""
        Me.lblXorYAxisY.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblXorYAxisY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXorYAxisY.Location = New System.Drawing.Point(13, 66)
        Me.lblXorYAxisY.Name = "lblXorYAxisY"
        Me.lblXorYAxisY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXorYAxisY.RefreshWindow = Nothing
        Me.lblXorYAxisY.Size = New System.Drawing.Size(73, 25)
        Me.lblXorYAxisY.StopChangeEvent = True
        Me.lblXorYAxisY.TabIndex = 56
        Me.lblXorYAxisY.Text = "Y軸 :"
        Me.lblXorYAxisY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXorYAxisY.TextIdent = "lblAxisY"
        Me.lblXorYAxisY.TransparentBackground = True
        Me.lblXorYAxisY.UnitNo = -1
        '
        'grpXorYAxisY
        '
        Me.grpXorYAxisY.Controls.Add(Me.rdoXorYNegativeY)
        Me.grpXorYAxisY.Controls.Add(Me.rdoXorYPositiveY)
        Me.grpXorYAxisY.FrameColor = System.Drawing.SystemColors.Control
        Me.grpXorYAxisY.FrameWidth = 0
        Me.grpXorYAxisY.Location = New System.Drawing.Point(89, 60)
        Me.grpXorYAxisY.Name = "grpXorYAxisY"
        Me.grpXorYAxisY.Size = New System.Drawing.Size(215, 25)
        Me.grpXorYAxisY.TextIdent = ""
        Me.grpXorYAxisY.TitleColor = System.Drawing.Color.Black
        Me.grpXorYAxisY.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpXorYAxisY.TitleText = ""
        Me.grpXorYAxisY.TransparentBackground = False
        '
        'rdoXorYNegativeY
        '
        Me.rdoXorYNegativeY.DataIdent = "moveDirectionY"
        Me.rdoXorYNegativeY.DataType = FZ_CustomControl.DATATYPE.INT2
        Me.rdoXorYNegativeY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoXorYNegativeY.Location = New System.Drawing.Point(113, 3)
        Me.rdoXorYNegativeY.Name = "rdoXorYNegativeY"
        Me.rdoXorYNegativeY.RefreshWindow = Nothing
        Me.rdoXorYNegativeY.Size = New System.Drawing.Size(100, 20)
        Me.rdoXorYNegativeY.TabIndex = 11
        Me.rdoXorYNegativeY.TabStop = False
        Me.rdoXorYNegativeY.Text = "負方向"
        Me.rdoXorYNegativeY.TextIdent = "rdoDirNegative"
        Me.rdoXorYNegativeY.TransparentBackground = True
        Me.rdoXorYNegativeY.UnitNo = -1
        Me.rdoXorYNegativeY.Value = 1
        '
        'rdoXorYPositiveY
        '
        Me.rdoXorYPositiveY.DataIdent = "moveDirectionY"
        Me.rdoXorYPositiveY.DataType = FZ_CustomControl.DATATYPE.INT2
        Me.rdoXorYPositiveY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoXorYPositiveY.Location = New System.Drawing.Point(3, 3)
        Me.rdoXorYPositiveY.Name = "rdoXorYPositiveY"
        Me.rdoXorYPositiveY.RefreshWindow = Nothing
        Me.rdoXorYPositiveY.Size = New System.Drawing.Size(100, 20)
        Me.rdoXorYPositiveY.TabIndex = 10
        Me.rdoXorYPositiveY.TabStop = False
        Me.rdoXorYPositiveY.Text = "正方向"
        Me.rdoXorYPositiveY.TextIdent = "rdoDirPositive"
        Me.rdoXorYPositiveY.TransparentBackground = True
        Me.rdoXorYPositiveY.UnitNo = -1
        Me.rdoXorYPositiveY.Value = 0
        '
        'grpXorYAxisX
        '
        Me.grpXorYAxisX.Controls.Add(Me.rdoXorYNegativeX)
        Me.grpXorYAxisX.Controls.Add(Me.rdoXorYPositiveX)
        Me.grpXorYAxisX.FrameColor = System.Drawing.SystemColors.Control
        Me.grpXorYAxisX.FrameWidth = 0
        Me.grpXorYAxisX.Location = New System.Drawing.Point(89, 60)
        Me.grpXorYAxisX.Name = "grpXorYAxisX"
        Me.grpXorYAxisX.Size = New System.Drawing.Size(215, 25)
        Me.grpXorYAxisX.TextIdent = ""
        Me.grpXorYAxisX.TitleColor = System.Drawing.Color.Black
        Me.grpXorYAxisX.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpXorYAxisX.TitleText = ""
        Me.grpXorYAxisX.TransparentBackground = False
        '
        'rdoXorYNegativeX
        '
        Me.rdoXorYNegativeX.DataIdent = "moveDirectionX"
        Me.rdoXorYNegativeX.DataType = FZ_CustomControl.DATATYPE.INT2
        Me.rdoXorYNegativeX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoXorYNegativeX.Location = New System.Drawing.Point(113, 3)
        Me.rdoXorYNegativeX.Name = "rdoXorYNegativeX"
        Me.rdoXorYNegativeX.RefreshWindow = Nothing
        Me.rdoXorYNegativeX.Size = New System.Drawing.Size(100, 20)
        Me.rdoXorYNegativeX.TabIndex = 11
        Me.rdoXorYNegativeX.TabStop = False
        Me.rdoXorYNegativeX.Text = "負方向"
        Me.rdoXorYNegativeX.TextIdent = "rdoDirNegative"
        Me.rdoXorYNegativeX.TransparentBackground = True

    End Sub


End Class
