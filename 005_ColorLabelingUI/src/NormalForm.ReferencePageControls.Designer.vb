Imports FZ_CustomControl


Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()> _
         Private Sub InitializeComponentPart3()
        '
        'lblMaxN
        '
        Me.lblMaxN.UnitNo = -1
        '
        'chkTrimming
        '
        Me.chkTrimming.DataIdent = "trimming"
        Me.chkTrimming.DataType = FZ_CustomControl.DATATYPE.INT
        Me.chkTrimming.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkTrimming.Location = New System.Drawing.Point(190, 23)
        Me.chkTrimming.Name = "chkTrimming"
        Me.chkTrimming.RefreshWindow = Nothing
        Me.chkTrimming.Size = New System.Drawing.Size(143, 22)
        Me.chkTrimming.TabIndex = 57
        Me.chkTrimming.Text = "画像切出し"
        Me.chkTrimming.TextIdent = ""
        Me.chkTrimming.UnitNo = -1
        Me.chkTrimming.ValueOff = 0
        Me.chkTrimming.ValueOn = 1
        '
        'chkFillingUpHoles
        '
        Me.chkFillingUpHoles.DataIdent = "fillingUpHoles"
        Me.chkFillingUpHoles.DataType = FZ_CustomControl.DATATYPE.INT
        Me.chkFillingUpHoles.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkFillingUpHoles.Location = New System.Drawing.Point(9, 23)
        Me.chkFillingUpHoles.Name = "chkFillingUpHoles"
        Me.chkFillingUpHoles.RefreshWindow = Nothing
        Me.chkFillingUpHoles.Size = New System.Drawing.Size(143, 22)
        Me.chkFillingUpHoles.TabIndex = 58
        Me.chkFillingUpHoles.Text = "穴埋め処理"
        Me.chkFillingUpHoles.TextIdent = ""
        Me.chkFillingUpHoles.UnitNo = -1
        Me.chkFillingUpHoles.ValueOff = 0
        Me.chkFillingUpHoles.ValueOn = 1
        '
        'lblSort
        '
        Me.lblSort.DataIdent = ""
        Me.lblSort.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblSort.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSort.Location = New System.Drawing.Point(9, 88)
        Me.lblSort.Name = "lblSort"
        Me.lblSort.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSort.RefreshWindow = Nothing
        Me.lblSort.Size = New System.Drawing.Size(168, 14)
        Me.lblSort.StopChangeEvent = True
        Me.lblSort.TabIndex = 5
        Me.lblSort.Text = "ソート方法 : "
        Me.lblSort.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSort.TextIdent = ""
        Me.lblSort.TransparentBackground = True
        Me.lblSort.UnitNo = -1
        '
        'numLabelNo
        '
        Me.numLabelNo.BackColor = System.Drawing.SystemColors.Window
        Me.numLabelNo.DataIdent = "labelNo"
        Me.numLabelNo.DataType = FZ_CustomControl.DATATYPE.INT
        Me.numLabelNo.DecimalDigits = 0
        Me.numLabelNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numLabelNo.ForeColor = System.Drawing.Color.Black
        Me.numLabelNo.Location = New System.Drawing.Point(224, 146)
        Me.numLabelNo.MaxValue = 9999
        Me.numLabelNo.Measurement = 0
        Me.numLabelNo.MinValue = 0
        Me.numLabelNo.Name = "numLabelNo"
        Me.numLabelNo.RefreshWindow = Nothing
        Me.numLabelNo.Size = New System.Drawing.Size(109, 20)
        Me.numLabelNo.StopChangeEvent = True
        Me.numLabelNo.TabIndex = 4
        Me.numLabelNo.TextIdent = ""
        Me.numLabelNo.TransparentBackground = False
        Me.numLabelNo.UnitNo = -1
        Me.numLabelNo.Value = 0
        '
        'lblNumber
        '
        Me.lblNumber.DataIdent = ""
        Me.lblNumber.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblNumber.Location = New System.Drawing.Point(9, 150)
        Me.lblNumber.Name = "lblNumber"
        Me.lblNumber.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblNumber.RefreshWindow = Nothing
        Me.lblNumber.Size = New System.Drawing.Size(168, 16)
        Me.lblNumber.StopChangeEvent = True
        Me.lblNumber.TabIndex = 3
        Me.lblNumber.Text = "ラベル番号:"
        Me.lblNumber.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblNumber.TextIdent = ""
        Me.lblNumber.TransparentBackground = True
        Me.lblNumber.UnitNo = -1
        '
        'tabMenu4
        '
        Me.tabMenu4.Controls.Add(Me.grpRefType)
        Me.tabMenu4.Controls.Add(Me.grpOutPutValue)
        Me.tabMenu4.Controls.Add(Me.grpRefUnit)
        Me.tabMenu4.Controls.Add(Me.grpPosSet)
        Me.tabMenu4.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu4.Name = "tabMenu4"
        Me.tabMenu4.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu4.TabIndex = 4
        Me.tabMenu4.Tag = ""
        Me.tabMenu4.Text = "基準位置"
        '
        'grpRefType
        '
        Me.grpRefType.Controls.Add(Me.rdoRefUnitType)
        Me.grpRefType.Controls.Add(Me.rdoRefDirectType)
        Me.grpRefType.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpRefType.FrameWidth = 2
        Me.grpRefType.Location = New System.Drawing.Point(13, 15)
        Me.grpRefType.Name = "grpRefType"
        Me.grpRefType.Size = New System.Drawing.Size(351, 60)
        Me.grpRefType.TabIndex = 0
        Me.grpRefType.TextIdent = "SetType"
        Me.grpRefType.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpRefType.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpRefType.TitleText = "指定方法"
        Me.grpRefType.TransparentBackground = False
        '
        'rdoRefUnitType
        '
        Me.rdoRefUnitType.DataIdent = "refSettingType"
        Me.rdoRefUnitType.DataType = FZ_CustomControl.DATATYPE.INT
        Me.rdoRefUnitType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoRefUnitType.Location = New System.Drawing.Point(199, 26)
        Me.rdoRefUnitType.Name = "rdoRefUnitType"
        Me.rdoRefUnitType.RefreshWindow = Me.imgMain
        Me.rdoRefUnitType.Size = New System.Drawing.Size(125, 21)
        Me.rdoRefUnitType.TabIndex = 1
        Me.rdoRefUnitType.Text = "ユニット参照"
        Me.rdoRefUnitType.TextIdent = "UnitSet"
        Me.rdoRefUnitType.TransparentBackground = True
        Me.rdoRefUnitType.UnitNo = -1
        Me.rdoRefUnitType.Value = 1
        '
        'rdoRefDirectType
        '
        Me.rdoRefDirectType.Checked = True
        Me.rdoRefDirectType.DataIdent = "refSettingType"
        Me.rdoRefDirectType.DataType = FZ_CustomControl.DATATYPE.INT
        Me.rdoRefDirectType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoRefDirectType.Location = New System.Drawing.Point(15, 26)
        Me.rdoRefDirectType.Name = "rdoRefDirectType"
        Me.rdoRefDirectType.RefreshWindow = Me.imgMain
        Me.rdoRefDirectType.Size = New System.Drawing.Size(125, 21)
        Me.rdoRefDirectType.TabIndex = 0
        Me.rdoRefDirectType.TabStop = True
        Me.rdoRefDirectType.Text = "直接指定"
        Me.rdoRefDirectType.TextIdent = "DirectSet"
        Me.rdoRefDirectType.TransparentBackground = True
        Me.rdoRefDirectType.UnitNo = -1
        Me.rdoRefDirectType.Value = 0
        '
        'grpOutPutValue
        '
        Me.grpOutPutValue.Controls.Add(Me.GroupPanel4)
        Me.grpOutPutValue.Controls.Add(Me.GroupPanel5)
        Me.grpOutPutValue.Controls.Add(Me.chkOutPutCoordinate)
        Me.grpOutPutValue.Controls.Add(Me.lblOutPutValueY)
        Me.grpOutPutValue.Controls.Add(Me.lblOutPutValueX)
        Me.grpOutPutValue.Controls.Add(Me.lblY)
        Me.grpOutPutValue.Controls.Add(Me.lblX)
        Me.grpOutPutValue.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpOutPutValue.FrameWidth = 2
        Me.grpOutPutValue.Location = New System.Drawing.Point(13, 451)
        Me.grpOutPutValue.Name = "grpOutPutValue"
        Me.grpOutPutValue.Size = New System.Drawing.Size(351, 87)
        Me.grpOutPutValue.TabIndex = 1
        Me.grpOutPutValue.TextIdent = "MeasData"
        Me.grpOutPutValue.TitleColor = System.Drawing.Color.Black
        Me.grpOutPutValue.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpOutPutValue.TitleText = "22"
        Me.grpOutPutValue.TransparentBackground = False
        '
        'GroupPanel4
        '
        Me.GroupPanel4.Controls.Add(Me.CheckBoxEx10)
        Me.GroupPanel4.Controls.Add(Me.LabelEx1)
        Me.GroupPanel4.Controls.Add(Me.LabelEx2)
        Me.GroupPanel4.Controls.Add(Me.LabelEx3)
        Me.GroupPanel4.Controls.Add(Me.LabelEx4)
        Me.GroupPanel4.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel4.FrameWidth = 2
        Me.GroupPanel4.Location = New System.Drawing.Point(0, 185)
        Me.GroupPanel4.Name = "GroupPanel4"
        Me.GroupPanel4.Size = New System.Drawing.Size(345, 87)
        Me.GroupPanel4.TabIndex = 0
        Me.GroupPanel4.TextIdent = "MeasData"
        Me.GroupPanel4.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel4.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel4.TitleText = "22"
        Me.GroupPanel4.TransparentBackground = False
        '
        'CheckBoxEx10
        '
        Me.CheckBoxEx10.DataIdent = "beforeScrollRefMode"
        Me.CheckBoxEx10.DataType = FZ_CustomControl.DATATYPE.INT
        Me.CheckBoxEx10.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.CheckBoxEx10.Location = New System.Drawing.Point(10, 2)
        Me.CheckBoxEx10.Name = "CheckBoxEx10"
        Me.CheckBoxEx10.RefreshWindow = Nothing
        Me.CheckBoxEx10.Size = New System.Drawing.Size(18, 18)
        Me.CheckBoxEx10.TabIndex = 81
        Me.CheckBoxEx10.TextIdent = ""
        Me.CheckBoxEx10.UnitNo = -1
        Me.CheckBoxEx10.ValueOff = 0
        Me.CheckBoxEx10.ValueOn = 1
        '
        'LabelEx1
        '
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = FZ_CustomControl.DATATYPE.STR
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx1.Location = New System.Drawing.Point(109, 56)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(219, 15)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 11
        Me.LabelEx1.Text = "1.0000"
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = ""
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'LabelEx2
        '
        Me.LabelEx2.DataIdent = ""
        Me.LabelEx2.DataType = FZ_CustomControl.DATATYPE.STR
        Me.LabelEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx2.Location = New System.Drawing.Point(109, 32)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx2.RefreshWindow = Nothing
        Me.LabelEx2.Size = New System.Drawing.Size(219, 15)
        Me.LabelEx2.StopChangeEvent = True
        Me.LabelEx2.TabIndex = 10
        Me.LabelEx2.Text = "1.0000"
        Me.LabelEx2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx2.TextIdent = ""
        Me.LabelEx2.TransparentBackground = True
        Me.LabelEx2.UnitNo = -1
        '
        'LabelEx3
        '
        Me.LabelEx3.DataIdent = ""
        Me.LabelEx3.DataType = FZ_CustomControl.DATATYPE.STR
        Me.LabelEx3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx3.Location = New System.Drawing.Point(24, 56)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx3.RefreshWindow = Nothing
        Me.LabelEx3.Size = New System.Drawing.Size(79, 19)
        Me.LabelEx3.StopChangeEvent = True
        Me.LabelEx3.TabIndex = 7
        Me.LabelEx3.Text = "位置Y :"
        Me.LabelEx3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx3.TextIdent = "PosY"
        Me.LabelEx3.TransparentBackground = True
        Me.LabelEx3.UnitNo = -1
        '
        'LabelEx4
        '
        Me.LabelEx4.DataIdent = ""
        Me.LabelEx4.DataType = FZ_CustomControl.DATATYPE.STR
        Me.LabelEx4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx4.Location = New System.Drawing.Point(24, 32)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx4.RefreshWindow = Nothing
        Me.LabelEx4.Size = New System.Drawing.Size(79, 19)
        Me.LabelEx4.StopChangeEvent = True
        Me.LabelEx4.TabIndex = 6
        Me.LabelEx4.Text = "位置X :"
        Me.LabelEx4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx4.TextIdent = "PosX"
        Me.LabelEx4.TransparentBackground = True
        Me.LabelEx4.UnitNo = -1
        '
        'GroupPanel5
        '
        Me.GroupPanel5.Controls.Add(Me.LabelEx5)
        Me.GroupPanel5.Controls.Add(Me.NumericBox1)
        Me.GroupPanel5.Controls.Add(Me.LabelEx6)
        Me.GroupPanel5.Controls.Add(Me.UnitComboBox1)
        Me.GroupPanel5.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel5.FrameWidth = 2
        Me.GroupPanel5.Location = New System.Drawing.Point(0, -185)
        Me.GroupPanel5.Name = "GroupPanel5"
        Me.GroupPanel5.Size = New System.Drawing.Size(341, 91)
        Me.GroupPanel5.TabIndex = 1
        Me.GroupPanel5.TextIdent = "RefUnit"
        Me.GroupPanel5.TitleColor = System.Drawing.SystemColors.WindowText
        Me.GroupPanel5.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel5.TitleText = "参照ユニット"
        Me.GroupPanel5.TransparentBackground = False
        '
        'LabelEx5
        '
        Me.LabelEx5.DataIdent = ""
        Me.LabelEx5.DataType = FZ_CustomControl.DATATYPE.STR
        Me.LabelEx5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx5.Location = New System.Drawing.Point(9, 59)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx5.RefreshWindow = Nothing
        Me.LabelEx5.Size = New System.Drawing.Size(152, 17)
        Me.LabelEx5.StopChangeEvent = True
        Me.LabelEx5.TabIndex = 6
        Me.LabelEx5.Text = "参照ユニット"
        Me.LabelEx5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx5.TextIdent = ""
        Me.LabelEx5.TransparentBackground = True
        Me.LabelEx5.UnitNo = -1
        '
        'NumericBox1
        '
        Me.NumericBox1.BackColor = System.Drawing.SystemColors.Window
        Me.NumericBox1.DataIdent = "referenceArea"
        Me.NumericBox1.DataType = FZ_CustomControl.DATATYPE.INT
        Me.NumericBox1.DecimalDigits = 0
        Me.NumericBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.NumericBox1.ForeColor = System.Drawing.Color.Black
        Me.NumericBox1.Location = New System.Drawing.Point(207, 23)
        Me.NumericBox1.MaxValue = 999999999.0R
        Me.NumericBox1.Measurement = 0
        Me.NumericBox1.MinValue = 0
        Me.NumericBox1.Name = "NumericBox1"
        Me.NumericBox1.RefreshWindow = Nothing
        Me.NumericBox1.Size = New System.Drawing.Size(120, 20)
        Me.NumericBox1.StopChangeEvent = True
        Me.NumericBox1.TabIndex = 5
        Me.NumericBox1.TextIdent = ""
        Me.NumericBox1.TransparentBackground = False
        Me.NumericBox1.UnitNo = -1
        Me.NumericBox1.Value = 0
        '
        'LabelEx6
        '
        Me.LabelEx6.DataIdent = ""
        Me.LabelEx6.DataType = FZ_CustomControl.DATATYPE.STR
        Me.LabelEx6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx6.Location = New System.Drawing.Point(9, 26)
        Me.LabelEx6.Name = "LabelEx6"
        Me.LabelEx6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx6.RefreshWindow = Nothing
        Me.LabelEx6.Size = New System.Drawing.Size(192, 17)
        Me.LabelEx6.StopChangeEvent = True
        Me.LabelEx6.TabIndex = 4
        Me.LabelEx6.Text = "基準面積"
        Me.LabelEx6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx6.TextIdent = ""
        Me.LabelEx6.TransparentBackground = True
        Me.LabelEx6.UnitNo = -1
        '
        'UnitComboBox1
        '
        Me.UnitComboBox1.DataIdent = "refUnitNo"
        Me.UnitComboBox1.DataType = FZ_CustomControl.DATATYPE.INT
        Me.UnitComboBox1.FilterCategories = Nothing
        Me.UnitComboBox1.FilterCategory = 0
        Me.UnitComboBox1.FilterItemName = "DetectionPoint"
        Me.UnitComboBox1.ItemNo = -1
        Me.UnitComboBox1.Location = New System.Drawing.Point(172, 56)
        Me.UnitComboBox1.MaxUnitNo = -1
        Me.UnitComboBox1.MinUnitNo = -1
        Me.UnitComboBox1.Name = "UnitComboBox1"
        Me.UnitComboBox1.NothingString = "なし"
        Me.UnitComboBox1.RefreshEnabled = True
        Me.UnitComboBox1.RefreshWindow = Me.imgMain
        Me.UnitComboBox1.Size = New System.Drawing.Size(160, 22)
        Me.UnitComboBox1.StopChangeEvent = True
        Me.UnitComboBox1.SupportNothing = True
        Me.UnitComboBox1.TabIndex = 0
        Me.UnitComboBox1.TextIdent = ""
        Me.UnitComboBox1.TransparentBackground = True
        Me.UnitComboBox1.UnitNo = -1
        '
        'chkOutPutCoordinate
        '
        Me.chkOutPutCoordinate.DataIdent = "beforeScrollRefMode"
        Me.chkOutPutCoordinate.DataType = FZ_CustomControl.DATATYPE.INT
        Me.chkOutPutCoordinate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkOutPutCoordinate.Location = New System.Drawing.Point(10, 2)
        Me.chkOutPutCoordinate.Name = "chkOutPutCoordinate"
        Me.chkOutPutCoordinate.RefreshWindow = Nothing
        Me.chkOutPutCoordinate.Size = New System.Drawing.Size(18, 18)
        Me.chkOutPutCoordinate.TabIndex = 81
        Me.chkOutPutCoordinate.TextIdent = ""
        Me.chkOutPutCoordinate.UnitNo = -1
        Me.chkOutPutCoordinate.ValueOff = 0
        Me.chkOutPutCoordinate.ValueOn = 1
        '
        'lblOutPutValueY
        '
        Me.lblOutPutValueY.DataIdent = ""
        Me.lblOutPutValueY.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblOutPutValueY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOutPutValueY.Location = New System.Drawing.Point(109, 56)
        Me.lblOutPutValueY.Name = "lblOutPutValueY"
        Me.lblOutPutValueY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutPutValueY.RefreshWindow = Nothing
        Me.lblOutPutValueY.Size = New System.Drawing.Size(219, 15)
        Me.lblOutPutValueY.StopChangeEvent = True
        Me.lblOutPutValueY.TabIndex = 11
        Me.lblOutPutValueY.Text = "1.0000"
        Me.lblOutPutValueY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutPutValueY.TextIdent = ""
        Me.lblOutPutValueY.TransparentBackground = True
        Me.lblOutPutValueY.UnitNo = -1
        '
        'lblOutPutValueX
        '
        Me.lblOutPutValueX.DataIdent = ""
        Me.lblOutPutValueX.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblOutPutValueX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOutPutValueX.Location = New System.Drawing.Point(109, 32)
        Me.lblOutPutValueX.Name = "lblOutPutValueX"
        Me.lblOutPutValueX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutPutValueX.RefreshWindow = Nothing
        Me.lblOutPutValueX.Size = New System.Drawing.Size(219, 15)
        Me.lblOutPutValueX.StopChangeEvent = True
        Me.lblOutPutValueX.TabIndex = 10
        Me.lblOutPutValueX.Text = "1.0000"
        Me.lblOutPutValueX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutPutValueX.TextIdent = ""
        Me.lblOutPutValueX.TransparentBackground = True
        Me.lblOutPutValueX.UnitNo = -1
        '
        'lblY
        '
        Me.lblY.DataIdent = ""
        Me.lblY.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblY.Location = New System.Drawing.Point(24, 56)
        Me.lblY.Name = "lblY"
        Me.lblY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblY.RefreshWindow = Nothing
        Me.lblY.Size = New System.Drawing.Size(79, 19)
        Me.lblY.StopChangeEvent = True
        Me.lblY.TabIndex = 7
        Me.lblY.Text = "位置Y :"
        Me.lblY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblY.TextIdent = "PosY"
        Me.lblY.TransparentBackground = True
        Me.lblY.UnitNo = -1
        '
        'lblX
        '
        Me.lblX.DataIdent = ""
        Me.lblX.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblX.Location = New System.Drawing.Point(24, 32)
        Me.lblX.Name = "lblX"
        Me.lblX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblX.RefreshWindow = Nothing
        Me.lblX.Size = New System.Drawing.Size(79, 19)
        Me.lblX.StopChangeEvent = True
        Me.lblX.TabIndex = 6
        Me.lblX.Text = "位置X :"
        Me.lblX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblX.TextIdent = "PosX"
        Me.lblX.TransparentBackground = True
        Me.lblX.UnitNo = -1
        '
        'grpRefUnit
        '
        Me.grpRefUnit.Controls.Add(Me.lblRefUnit)
        Me.grpRefUnit.Controls.Add(Me.numRefAreaUnit)
        Me.grpRefUnit.Controls.Add(Me.lblRefAreaUnit)
        Me.grpRefUnit.Controls.Add(Me.ucbRefUnit)
        Me.grpRefUnit.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpRefUnit.FrameWidth = 2
        Me.grpRefUnit.Location = New System.Drawing.Point(13, 81)
        Me.grpRefUnit.Name = "grpRefUnit"
        Me.grpRefUnit.Size = New System.Drawing.Size(351, 91)
        Me.grpRefUnit.TabIndex = 2
        Me.grpRefUnit.TextIdent = "RefUnit"
        Me.grpRefUnit.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpRefUnit.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpRefUnit.TitleText = "参照ユニット"
        Me.grpRefUnit.TransparentBackground = False
        '
        'lblRefUnit
        '
        Me.lblRefUnit.DataIdent = ""
        Me.lblRefUnit.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblRefUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRefUnit.Location = New System.Drawing.Point(9, 59)
        Me.lblRefUnit.Name = "lblRefUnit"
        Me.lblRefUnit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRefUnit.RefreshWindow = Nothing
        Me.lblRefUnit.Size = New System.Drawing.Size(152, 17)
        Me.lblRefUnit.StopChangeEvent = True
        Me.lblRefUnit.TabIndex = 6
        Me.lblRefUnit.Text = "参照ユニット"
        Me.lblRefUnit.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRefUnit.TextIdent = ""
        Me.lblRefUnit.TransparentBackground = True
        Me.lblRefUnit.UnitNo = -1
        '
        'numRefAreaUnit
        '
        Me.numRefAreaUnit.BackColor = System.Drawing.SystemColors.Window
        Me.numRefAreaUnit.DataIdent = "referenceArea"
        Me.numRefAreaUnit.DataType = FZ_CustomControl.DATATYPE.INT
        Me.numRefAreaUnit.DecimalDigits = 0
        Me.numRefAreaUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numRefAreaUnit.ForeColor = System.Drawing.Color.Black
        Me.numRefAreaUnit.Location = New System.Drawing.Point(207, 25)
        Me.numRefAreaUnit.MaxValue = 999999999.0R
        Me.numRefAreaUnit.Measurement = 0
        Me.numRefAreaUnit.MinValue = 0
        Me.numRefAreaUnit.Name = "numRefAreaUnit"
        Me.numRefAreaUnit.RefreshWindow = Nothing
        Me.numRefAreaUnit.Size = New System.Drawing.Size(120, 20)
        Me.numRefAreaUnit.StopChangeEvent = True
        Me.numRefAreaUnit.TabIndex = 5
        Me.numRefAreaUnit.TextIdent = ""
        Me.numRefAreaUnit.TransparentBackground = False
        Me.numRefAreaUnit.UnitNo = -1
        Me.numRefAreaUnit.Value = 0
        '
        'lblRefAreaUnit
        '
        Me.lblRefAreaUnit.DataIdent = ""
        Me.lblRefAreaUnit.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblRefAreaUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRefAreaUnit.Location = New System.Drawing.Point(9, 28)
        Me.lblRefAreaUnit.Name = "lblRefAreaUnit"
        Me.lblRefAreaUnit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRefAreaUnit.RefreshWindow = Nothing
        Me.lblRefAreaUnit.Size = New System.Drawing.Size(192, 17)
        Me.lblRefAreaUnit.StopChangeEvent = True
        Me.lblRefAreaUnit.TabIndex = 4
        Me.lblRefAreaUnit.Text = "基準面積"
        Me.lblRefAreaUnit.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRefAreaUnit.TextIdent = ""
        Me.lblRefAreaUnit.TransparentBackground = True
        Me.lblRefAreaUnit.UnitNo = -1
        '
        'ucbRefUnit
        '
        Me.ucbRefUnit.DataIdent = "refUnitNo"
        Me.ucbRefUnit.DataType = FZ_CustomControl.DATATYPE.INT
        Me.ucbRefUnit.FilterCategories = Nothing
        Me.ucbRefUnit.FilterCategory = 0
        Me.ucbRefUnit.FilterItemName = "DetectionPoint"
        Me.ucbRefUnit.ItemNo = -1
        Me.ucbRefUnit.Location = New System.Drawing.Point(168, 56)
        Me.ucbRefUnit.MaxUnitNo = -1
        Me.ucbRefUnit.MinUnitNo = -1
        Me.ucbRefUnit.Name = "ucbRefUnit"
        Me.ucbRefUnit.NothingString = "なし"
        Me.ucbRefUnit.RefreshEnabled = True
        Me.ucbRefUnit.RefreshWindow = Me.imgMain
        Me.ucbRefUnit.Size = New System.Drawing.Size(160, 22)
        Me.ucbRefUnit.StopChangeEvent = True
        Me.ucbRefUnit.SupportNothing = True
        Me.ucbRefUnit.TabIndex = 0
        Me.ucbRefUnit.TextIdent = ""
        Me.ucbRefUnit.TransparentBackground = True
        Me.ucbRefUnit.UnitNo = -1
        '
        'grpPosSet
        '
        Me.grpPosSet.Controls.Add(Me.numRefArea)
        Me.grpPosSet.Controls.Add(Me.lblReferenceArea)
        Me.grpPosSet.Controls.Add(Me.stdsetColorArea)
        Me.grpPosSet.Controls.Add(Me.lblReferencePos)
        Me.grpPosSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPosSet.FrameWidth = 2
        Me.grpPosSet.Location = New System.Drawing.Point(13, 81)
        Me.grpPosSet.Name = "grpPosSet"
        Me.grpPosSet.Size = New System.Drawing.Size(351, 213)
        Me.grpPosSet.TabIndex = 3
        Me.grpPosSet.TextIdent = ""
        Me.grpPosSet.TitleColor = System.Drawing.Color.Black
        Me.grpPosSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpPosSet.TitleText = "基準座標設定"
        Me.grpPosSet.TransparentBackground = False
        '
        'numRefArea
        '
        Me.numRefArea.BackColor = System.Drawing.SystemColors.Window
        Me.numRefArea.DataIdent = "referenceArea"
        Me.numRefArea.DataType = FZ_CustomControl.DATATYPE.INT
        Me.numRefArea.DecimalDigits = 0
        Me.numRefArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numRefArea.ForeColor = System.Drawing.Color.Black
        Me.numRefArea.Location = New System.Drawing.Point(203, 24)
        Me.numRefArea.MaxValue = 999999999.0R
        Me.numRefArea.Measurement = 0
        Me.numRefArea.MinValue = 0
        Me.numRefArea.Name = "numRefArea"
        Me.numRefArea.RefreshWindow = Nothing
        Me.numRefArea.Size = New System.Drawing.Size(120, 20)
        Me.numRefArea.StopChangeEvent = True
        Me.numRefArea.TabIndex = 3
        Me.numRefArea.TextIdent = ""
        Me.numRefArea.TransparentBackground = False
        Me.numRefArea.UnitNo = -1
        Me.numRefArea.Value = 0
        '
        'lblReferenceArea
        '
        Me.lblReferenceArea.DataIdent = ""
        Me.lblReferenceArea.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblReferenceArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblReferenceArea.Location = New System.Drawing.Point(9, 28)
        Me.lblReferenceArea.Name = "lblReferenceArea"
        Me.lblReferenceArea.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblReferenceArea.RefreshWindow = Nothing
        Me.lblReferenceArea.Size = New System.Drawing.Size(179, 22)
        Me.lblReferenceArea.StopChangeEvent = True
        Me.lblReferenceArea.TabIndex = 2
        Me.lblReferenceArea.Text = "基準面積"
        Me.lblReferenceArea.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblReferenceArea.TextIdent = ""
        Me.lblReferenceArea.TransparentBackground = True
        Me.lblReferenceArea.UnitNo = -1
        '
        'stdsetColorArea
        '
        Me.stdsetColorArea.DataIdent = ""
        Me.stdsetColorArea.DataIdentPosX = "referencePosX"
        Me.stdsetColorArea.DataIdentPosY = "referencePosY"
        Me.stdsetColorArea.DataType = FZ_CustomControl.DATATYPE.INT
        Me.stdsetColorArea.DecimalDigits = 4
        Me.stdsetColorArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.stdsetColorArea.ImageWindow = Nothing
        Me.stdsetColorArea.Interval = 100
        Me.stdsetColorArea.Location = New System.Drawing.Point(9, 98)
        Me.stdsetColorArea.MaxX = 99999.9999
        Me.stdsetColorArea.MaxY = 99999.9999
        Me.stdsetColorArea.MinX = 0R
        Me.stdsetColorArea.MinY = 0R
        Me.stdsetColorArea.Name = "stdsetColorArea"
        Me.stdsetColorArea.Position = New System.Drawing.Point(320, 240)
        Me.stdsetColorArea.PositionX = 320.0R
        Me.stdsetColorArea.PositionY = 240.0R
        Me.stdsetColorArea.PushChange = 1.0R
        Me.stdsetColorArea.PushMargin = 500
        Me.stdsetColorArea.RefreshWindow = Nothing
        Me.stdsetColorArea.Size = New System.Drawing.Size(315, 90)
        Me.stdsetColorArea.StopChangeEvent = False
        Me.stdsetColorArea.TabIndex = 1
        Me.stdsetColorArea.Text = "StandardSet1"
        Me.stdsetColorArea.TextIdent = ""
        Me.stdsetColorArea.TransparentBackground = True
        Me.stdsetColorArea.UnitNo = -1
        '
        'lblReferencePos
        '
        Me.lblReferencePos.DataIdent = ""
        Me.lblReferencePos.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblReferencePos.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblReferencePos.Location = New System.Drawing.Point(9, 71)
        Me.lblReferencePos.Name = "lblReferencePos"
        Me.lblReferencePos.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblReferencePos.RefreshWindow = Nothing
        Me.lblReferencePos.Size = New System.Drawing.Size(96, 21)
        Me.lblReferencePos.StopChangeEvent = True
        Me.lblReferencePos.TabIndex = 0
        Me.lblReferencePos.Text = "基準位置"
        Me.lblReferencePos.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblReferencePos.TextIdent = ""
        Me.lblReferencePos.TransparentBackground = True
        Me.lblReferencePos.UnitNo = -1
        '
        'tabMenu3
        '
        Me.tabMenu3.Controls.Add(Me.figsetColorArea)
        Me.tabMenu3.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu3.Name = "tabMenu3"
        Me.tabMenu3.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu3.TabIndex = 2
        Me.tabMenu3.Tag = ""
        Me.tabMenu3.Text = "領域設定"
        '
        'figsetColorArea
        '
        Me.figsetColorArea.CautionMessage = "図形登録してください"
        Me.figsetColorArea.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.figsetColorArea.CircleMode = 0
        Me.figsetColorArea.DataIdent = "areaFigure"
        Me.figsetColorArea.DataIdentNum_Figure = 0
        Me.figsetColorArea.DataType = FZ_CustomControl.DATATYPE.INT
        Me.figsetColorArea.DeleteDisable = False
        Me.figsetColorArea.ExclusionMode = True
        Me.figsetColorArea.FigureKind = 0
        Me.figsetColorArea.FigureMax = 1
        Me.figsetColorArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.figsetColorArea.ImageWindow = Nothing
        Me.figsetColorArea.LineArrowMode = False
        Me.figsetColorArea.Location = New System.Drawing.Point(13, 15)
        Me.figsetColorArea.Name = "figsetColorArea"
        Me.figsetColorArea.NotOnlyFigureEnabled = False
        Me.figsetColorArea.OrNotEnabled = True
        Me.figsetColorArea.RefreshWindow = Nothing
        Me.figsetColorArea.SelectedIndex = 0
        Me.figsetColorArea.Size = New System.Drawing.Size(320, 420)
        Me.figsetColorArea.StopChangeEvent = True
        Me.figsetColorArea.TabIndex = 0
        Me.figsetColorArea.TextIdent = ""
        Me.figsetColorArea.TransparentBackground = True
        Me.figsetColorArea.UnitNo = -1
        '
        'tabMenu2
        '
        Me.tabMenu2.Controls.Add(Me.grpDispSet)
        Me.tabMenu2.Controls.Add(Me.grpTwovalue)
        Me.tabMenu2.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu2.Name = "tabMenu2"
        Me.tabMenu2.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu2.TabIndex = 1
        Me.tabMenu2.Tag = "MONO"
        Me.tabMenu2.Text = "2値化"
        '
        'grpDispSet
        '
        Me.grpDispSet.Controls.Add(Me.chkExtractImage)
        Me.grpDispSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispSet.FrameWidth = 2
        Me.grpDispSet.Location = New System.Drawing.Point(13, 381)
        Me.grpDispSet.Name = "grpDispSet"
        Me.grpDispSet.Size = New System.Drawing.Size(351, 51)
        Me.grpDispSet.TabIndex = 0
        Me.grpDispSet.TextIdent = ""
        Me.grpDispSet.TitleColor = System.Drawing.Color.Black
        Me.grpDispSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDispSet.TitleText = "表示設定"
        Me.grpDispSet.TransparentBackground = False
        '
        'chkExtractImage
        '
        Me.chkExtractImage.DataIdent = "extractImage"
        Me.chkExtractImage.DataType = FZ_CustomControl.DATATYPE.INT
        Me.chkExtractImage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkExtractImage.Location = New System.Drawing.Point(9, 23)
        Me.chkExtractImage.Name = "chkExtractImage"
        Me.chkExtractImage.RefreshWindow = Me.imgMain
        Me.chkExtractImage.Size = New System.Drawing.Size(150, 22)
        Me.chkExtractImage.TabIndex = 5
        Me.chkExtractImage.Text = "抽出画像表示"
        Me.chkExtractImage.TextIdent = ""
        Me.chkExtractImage.UnitNo = -1
        Me.chkExtractImage.ValueOff = 0
        Me.chkExtractImage.ValueOn = 1
        '
        'grpTwovalue
        '
        Me.grpTwovalue.Controls.Add(Me.limTwoValLevel)
        Me.grpTwovalue.Controls.Add(Me.btnAutoSetting)
        Me.grpTwovalue.Controls.Add(Me.chkTwoReverse)
        Me.grpTwovalue.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTwovalue.FrameWidth = 2
        Me.grpTwovalue.Location = New System.Drawing.Point(13, 15)
        Me.grpTwovalue.Name = "grpTwovalue"
        Me.grpTwovalue.Size = New System.Drawing.Size(351, 360)
        Me.grpTwovalue.TabIndex = 1
        Me.grpTwovalue.TextIdent = ""
        Me.grpTwovalue.TitleColor = System.Drawing.Color.Black
        Me.grpTwovalue.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpTwovalue.TitleText = "2値化設定"
        Me.grpTwovalue.TransparentBackground = False
        '
        'limTwoValLevel
        '
        Me.limTwoValLevel.DataIdent = ""
        Me.limTwoValLevel.DataIdentLow = "lowerBinary"
        Me.limTwoValLevel.DataIdentUpp = "upperBinary"
        Me.limTwoValLevel.DataType = FZ_CustomControl.DATATYPE.INT
        Me.limTwoValLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limTwoValLevel.Location = New System.Drawing.Point(76, 28)
        Me.limTwoValLevel.LowValue = 0.0R
        Me.limTwoValLevel.MaxLevel = 255
        Me.limTwoValLevel.Name = "limTwoValLevel"
        Me.limTwoValLevel.RefreshWindow = Me.imgMain
        Me.limTwoValLevel.Size = New System.Drawing.Size(235, 227)
        Me.limTwoValLevel.StopChangeEvent = True
        Me.limTwoValLevel.TabIndex = 1
        Me.limTwoValLevel.TextIdent = ""
        Me.limTwoValLevel.TransparentBackground = True
        Me.limTwoValLevel.UnitNo = -1
        Me.limTwoValLevel.UppValue = 255.0R
        '
        'btnAutoSetting
        '
        Me.btnAutoSetting.BorderColor = System.Drawing.Color.Empty
        Me.btnAutoSetting.ButtonStyle = FZ_CustomControl.ButtonStyle.Default
        Me.btnAutoSetting.DataIdent = "autoLevel"
        Me.btnAutoSetting.DataType = FZ_CustomControl.DATATYPE.SCREEN_SEL_AUTO
        Me.btnAutoSetting.DropDownMenu = Nothing
        Me.btnAutoSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnAutoSetting.Icon = Nothing
        Me.btnAutoSetting.IconDisabled = Nothing
        Me.btnAutoSetting.ImageDisabled = Nothing
        Me.btnAutoSetting.ImageEnabledOFF = Nothing
        Me.btnAutoSetting.ImageEnabledON = Nothing
        Me.btnAutoSetting.Location = New System.Drawing.Point(231, 270)
        Me.btnAutoSetting.Name = "btnAutoSetting"
        Me.btnAutoSetting.RefreshWindow = Nothing
    End Sub

End Class
