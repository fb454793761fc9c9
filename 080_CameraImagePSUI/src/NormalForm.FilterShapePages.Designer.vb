Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'cmbBoxLightMode
        '
        Me.cmbBoxLightMode.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbBoxLightMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbBoxLightMode.Items.AddRange(New Object() {"外部照明", "内部照明"})
        Me.cmbBoxLightMode.Location = New System.Drawing.Point(13, 18)
        Me.cmbBoxLightMode.Name = "cmbBoxLightMode"
        Me.cmbBoxLightMode.RefreshWindow = Nothing
        Me.cmbBoxLightMode.Size = New System.Drawing.Size(164, 21)
        Me.cmbBoxLightMode.TabIndex = 1
        Me.cmbBoxLightMode.UnitNo = -1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.tcFilter)
        Me.TabPage2.Controls.Add(Me.tsbFilter)
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(1016, 710)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "フィルタ設定"
        '
        'tcFilter
        '
        Me.tcFilter.Controls.Add(Me.tabSetShape1)
        Me.tcFilter.Controls.Add(Me.tabSetShape2)
        Me.tcFilter.Controls.Add(Me.tabSetShape3)
        Me.tcFilter.Controls.Add(Me.tabSetTexture)
        Me.tcFilter.Controls.Add(Me.tabSetFullLight)
        Me.tcFilter.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tcFilter.Location = New System.Drawing.Point(-4, 7)
        Me.tcFilter.Name = "tcFilter"
        Me.tcFilter.SelectedIndex = 0
        Me.tcFilter.Size = New System.Drawing.Size(1024, 714)
        Me.tcFilter.TabIndex = 5
        '
        'tabSetShape1
        '
        Me.tabSetShape1.Controls.Add(Me.grpViewSetting)
        Me.tabSetShape1.Controls.Add(Me.grpShape1Param)
        Me.tabSetShape1.Location = New System.Drawing.Point(4, 23)
        Me.tabSetShape1.Name = "tabSetShape1"
        Me.tabSetShape1.Size = New System.Drawing.Size(1016, 687)
        Me.tabSetShape1.TabIndex = 0
        Me.tabSetShape1.Text = "形状1"
        '
        'grpViewSetting
        '
        Me.grpViewSetting.Controls.Add(Me.rdoViewGradY)
        Me.grpViewSetting.Controls.Add(Me.rdoViewGradX)
        Me.grpViewSetting.Controls.Add(Me.ckbViewGrad)
        Me.grpViewSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpViewSetting.FrameWidth = 2
        Me.grpViewSetting.Location = New System.Drawing.Point(706, 528)
        Me.grpViewSetting.Name = "grpViewSetting"
        Me.grpViewSetting.Size = New System.Drawing.Size(283, 94)
        Me.grpViewSetting.TabIndex = 0
        Me.grpViewSetting.TextIdent = ""
        Me.grpViewSetting.TitleColor = System.Drawing.Color.Black
        Me.grpViewSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpViewSetting.TitleText = "表示設定"
        Me.grpViewSetting.TransparentBackground = False
        '
        'rdoViewGradY
        '
        Me.rdoViewGradY.DataIdent = ""
        Me.rdoViewGradY.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.rdoViewGradY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoViewGradY.Location = New System.Drawing.Point(147, 48)
        Me.rdoViewGradY.Name = "rdoViewGradY"
        Me.rdoViewGradY.RefreshWindow = Nothing
        Me.rdoViewGradY.Size = New System.Drawing.Size(86, 21)
        Me.rdoViewGradY.TabIndex = 2
        Me.rdoViewGradY.Text = "傾斜Y"
        Me.rdoViewGradY.TextIdent = ""
        Me.rdoViewGradY.TransparentBackground = True
        Me.rdoViewGradY.UnitNo = -1
        Me.rdoViewGradY.Value = 1
        '
        'rdoViewGradX
        '
        Me.rdoViewGradX.DataIdent = ""
        Me.rdoViewGradX.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.rdoViewGradX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoViewGradX.Location = New System.Drawing.Point(55, 48)
        Me.rdoViewGradX.Name = "rdoViewGradX"
        Me.rdoViewGradX.RefreshWindow = Nothing
        Me.rdoViewGradX.Size = New System.Drawing.Size(86, 21)
        Me.rdoViewGradX.TabIndex = 2
        Me.rdoViewGradX.Text = "傾斜X"
        Me.rdoViewGradX.TextIdent = ""
        Me.rdoViewGradX.TransparentBackground = True
        Me.rdoViewGradX.UnitNo = -1
        Me.rdoViewGradX.Value = 0
        '
        'ckbViewGrad
        '
        Me.ckbViewGrad.DataIdent = ""
        Me.ckbViewGrad.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.ckbViewGrad.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ckbViewGrad.Location = New System.Drawing.Point(25, 24)
        Me.ckbViewGrad.Name = "ckbViewGrad"
        Me.ckbViewGrad.RefreshWindow = Nothing
        Me.ckbViewGrad.Size = New System.Drawing.Size(203, 18)
        Me.ckbViewGrad.TabIndex = 1
        Me.ckbViewGrad.Text = "傾斜画像表示"
        Me.ckbViewGrad.TextIdent = ""
        Me.ckbViewGrad.UnitNo = -1
        Me.ckbViewGrad.ValueOff = 0
        Me.ckbViewGrad.ValueOn = 1
        '
        'grpShape1Param
        '
        Me.grpShape1Param.Controls.Add(Me.lblClipping1)
        Me.grpShape1Param.Controls.Add(Me.btnShape1Detail)
        Me.grpShape1Param.Controls.Add(Me.sldClipping1)
        Me.grpShape1Param.Controls.Add(Me.sldShapeRateXY1)
        Me.grpShape1Param.Controls.Add(Me.lblShapeSizeMargin1)
        Me.grpShape1Param.Controls.Add(Me.sldShapeSizeMargin1)
        Me.grpShape1Param.Controls.Add(Me.lblShapeRateY1)
        Me.grpShape1Param.Controls.Add(Me.lblShapeRateX1)
        Me.grpShape1Param.Controls.Add(Me.lblShapeRateXY1)
        Me.grpShape1Param.Controls.Add(Me.btnShape1Return)
        Me.grpShape1Param.Controls.Add(Me.lblShapeNoise1)
        Me.grpShape1Param.Controls.Add(Me.lblShapeContrast1)
        Me.grpShape1Param.Controls.Add(Me.sldShapeNoise1)
        Me.grpShape1Param.Controls.Add(Me.sldShapeContrast1)
        Me.grpShape1Param.Controls.Add(Me.lblShapeSize1)
        Me.grpShape1Param.Controls.Add(Me.sldShapeSize1)
        Me.grpShape1Param.Controls.Add(Me.ckbEnableShape1)
        Me.grpShape1Param.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpShape1Param.FrameWidth = 2
        Me.grpShape1Param.Location = New System.Drawing.Point(3, 8)
        Me.grpShape1Param.Name = "grpShape1Param"
        Me.grpShape1Param.Size = New System.Drawing.Size(361, 485)
        Me.grpShape1Param.TabIndex = 1
        Me.grpShape1Param.TextIdent = ""
        Me.grpShape1Param.TitleColor = System.Drawing.Color.Black
        Me.grpShape1Param.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpShape1Param.TitleText = "設定"
        Me.grpShape1Param.TransparentBackground = False
        '
        'lblClipping1
        '
        Me.lblClipping1.DataIdent = ""
        Me.lblClipping1.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblClipping1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblClipping1.Location = New System.Drawing.Point(12, 207)
        Me.lblClipping1.Name = "lblClipping1"
        Me.lblClipping1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblClipping1.RefreshWindow = Nothing
        Me.lblClipping1.Size = New System.Drawing.Size(150, 20)
        Me.lblClipping1.StopChangeEvent = True
        Me.lblClipping1.TabIndex = 68
        Me.lblClipping1.Text = "クリッピング : "
        Me.lblClipping1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblClipping1.TextIdent = ""
        Me.lblClipping1.TransparentBackground = True
        Me.lblClipping1.UnitNo = -1
        '
        'btnShape1Detail
        '
        Me.btnShape1Detail.BorderColor = System.Drawing.Color.Empty
        Me.btnShape1Detail.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnShape1Detail.DataIdent = ""
        Me.btnShape1Detail.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.btnShape1Detail.DropDownMenu = Nothing
        Me.btnShape1Detail.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnShape1Detail.Icon = Nothing
        Me.btnShape1Detail.IconDisabled = Nothing
        Me.btnShape1Detail.ImageDisabled = Nothing
        Me.btnShape1Detail.ImageEnabledOFF = Nothing
        Me.btnShape1Detail.ImageEnabledON = Nothing
        Me.btnShape1Detail.Location = New System.Drawing.Point(233, 205)
        Me.btnShape1Detail.Name = "btnShape1Detail"
        Me.btnShape1Detail.RefreshWindow = Nothing
        Me.btnShape1Detail.Size = New System.Drawing.Size(111, 40)
        Me.btnShape1Detail.StopChangeEvent = True
        Me.btnShape1Detail.TabIndex = 50
        Me.btnShape1Detail.Text = "詳細設定"
        Me.btnShape1Detail.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnShape1Detail.TextIdent = ""
        Me.btnShape1Detail.TransparentBackground = False
        Me.btnShape1Detail.UnitNo = -1
        '
        'sldClipping1
        '
        Me.sldClipping1.ArrayMode = FZ_CustomControl.ARRAYSTYLE.SINGLE
        Me.sldClipping1.DataIdent = ""
        Me.sldClipping1.DataIdentLow = "lowerClipVal1"
        Me.sldClipping1.DataIdentUpp = "upperClipVal1"
        Me.sldClipping1.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.sldClipping1.DecimalDigits = 0
        Me.sldClipping1.Interval = 100
        Me.sldClipping1.LargeChange = 10.0R
        Me.sldClipping1.Location = New System.Drawing.Point(163, 205)
        Me.sldClipping1.LowValue = 1.0R
        Me.sldClipping1.MaxValue = 255.0R
        Me.sldClipping1.MinValue = 1.0R
        Me.sldClipping1.Name = "sldClipping1"
        Me.sldClipping1.PushMargin = CType(500, Short)
        Me.sldClipping1.RefreshWindow = Nothing
        Me.sldClipping1.Size = New System.Drawing.Size(176, 80)
        Me.sldClipping1.SliderPosReverse = False
        Me.sldClipping1.SliderStyle = FZ_CustomControl.ARRAYSTYLE.SINGLE
        Me.sldClipping1.SmallChange = 1.0R
        Me.sldClipping1.StopChangeEvent = True
        Me.sldClipping1.TabIndex = 51
        Me.sldClipping1.Text = "LimitSlider1"
        Me.sldClipping1.TextIdent = ""
        Me.sldClipping1.TickFrequency = 25
        Me.sldClipping1.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldClipping1.TransparentBackground = True
        Me.sldClipping1.UnitNo = -1
        Me.sldClipping1.UppValue = 255.0R
        '
        'sldShapeRateXY1
        '
        Me.sldShapeRateXY1.DataIdent = "shapeRateXY1"
        Me.sldShapeRateXY1.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.sldShapeRateXY1.DecimalDigits = 0
        Me.sldShapeRateXY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldShapeRateXY1.Interval = 100
        Me.sldShapeRateXY1.LargeChange = 1.0R
        Me.sldShapeRateXY1.Location = New System.Drawing.Point(193, 349)
        Me.sldShapeRateXY1.MaxValue = 4.0R
        Me.sldShapeRateXY1.Measurement = 2.0R
        Me.sldShapeRateXY1.MinValue = 0.0R
        Me.sldShapeRateXY1.Name = "sldShapeRateXY1"
        Me.sldShapeRateXY1.PushMargin = CType(500, Short)
        Me.sldShapeRateXY1.RefreshWindow = Nothing
        Me.sldShapeRateXY1.Size = New System.Drawing.Size(102, 45)
        Me.sldShapeRateXY1.SliderStyle = FZ_CustomControl.ARRAYSTYLE.ARRAY
        Me.sldShapeRateXY1.SmallChange = 1.0R
        Me.sldShapeRateXY1.StopChangeEvent = True
        Me.sldShapeRateXY1.TabIndex = 67
        Me.sldShapeRateXY1.TabStop = False
        Me.sldShapeRateXY1.TextIdent = ""
        Me.sldShapeRateXY1.TickFrequency = 1
        Me.sldShapeRateXY1.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldShapeRateXY1.Title = "label"
        Me.sldShapeRateXY1.TrackBarOnly = True
        Me.sldShapeRateXY1.TransparentBackground = True
        Me.sldShapeRateXY1.UnitNo = -1
        '
        'lblShapeSizeMargin1
        '
        Me.lblShapeSizeMargin1.DataIdent = ""
        Me.lblShapeSizeMargin1.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblShapeSizeMargin1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblShapeSizeMargin1.Location = New System.Drawing.Point(12, 302)
        Me.lblShapeSizeMargin1.Name = "lblShapeSizeMargin1"
        Me.lblShapeSizeMargin1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblShapeSizeMargin1.RefreshWindow = Nothing
        Me.lblShapeSizeMargin1.Size = New System.Drawing.Size(150, 20)
        Me.lblShapeSizeMargin1.StopChangeEvent = True
        Me.lblShapeSizeMargin1.TabIndex = 66
        Me.lblShapeSizeMargin1.Text = "抽出サイズマージン : "
        Me.lblShapeSizeMargin1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblShapeSizeMargin1.TextIdent = ""
        Me.lblShapeSizeMargin1.TransparentBackground = True
        Me.lblShapeSizeMargin1.UnitNo = -1
        '
        'sldShapeSizeMargin1
        '
        Me.sldShapeSizeMargin1.DataIdent = "shapeSizeMargin1"
        Me.sldShapeSizeMargin1.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.sldShapeSizeMargin1.DecimalDigits = 0
        Me.sldShapeSizeMargin1.Interval = 1
        Me.sldShapeSizeMargin1.LargeChange = 1.0R
        Me.sldShapeSizeMargin1.Location = New System.Drawing.Point(84, 298)
        Me.sldShapeSizeMargin1.MaxValue = 5.0R
        Me.sldShapeSizeMargin1.Measurement = 0.0R
        Me.sldShapeSizeMargin1.MinValue = 0.0R
        Me.sldShapeSizeMargin1.Name = "sldShapeSizeMargin1"
        Me.sldShapeSizeMargin1.PushMargin = CType(500, Short)
        Me.sldShapeSizeMargin1.RefreshWindow = Nothing
        Me.sldShapeSizeMargin1.Size = New System.Drawing.Size(260, 45)
        Me.sldShapeSizeMargin1.SliderStyle = FZ_CustomControl.ARRAYSTYLE.SINGLE
        Me.sldShapeSizeMargin1.SmallChange = 1.0R
        Me.sldShapeSizeMargin1.StopChangeEvent = True
        Me.sldShapeSizeMargin1.TabIndex = 65
        Me.sldShapeSizeMargin1.TabStop = False
        Me.sldShapeSizeMargin1.Text = "SliderSet1"
        Me.sldShapeSizeMargin1.TextIdent = ""
        Me.sldShapeSizeMargin1.TickFrequency = 1
        Me.sldShapeSizeMargin1.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldShapeSizeMargin1.Title = ""
        Me.sldShapeSizeMargin1.TrackBarOnly = False
        Me.sldShapeSizeMargin1.TransparentBackground = True
        Me.sldShapeSizeMargin1.UnitNo = -1
        '
        'lblShapeRateY1
        '
        Me.lblShapeRateY1.DataIdent = ""
        Me.lblShapeRateY1.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblShapeRateY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblShapeRateY1.Location = New System.Drawing.Point(304, 352)
        Me.lblShapeRateY1.Name = "lblShapeRateY1"
        Me.lblShapeRateY1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblShapeRateY1.RefreshWindow = Nothing
        Me.lblShapeRateY1.Size = New System.Drawing.Size(33, 20)
        Me.lblShapeRateY1.StopChangeEvent = True
        Me.lblShapeRateY1.TabIndex = 63
        Me.lblShapeRateY1.Text = "Y"
        Me.lblShapeRateY1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblShapeRateY1.TextIdent = ""
        Me.lblShapeRateY1.TransparentBackground = True
        Me.lblShapeRateY1.UnitNo = -1
        '
        'lblShapeRateX1
        '
        Me.lblShapeRateX1.DataIdent = ""
        Me.lblShapeRateX1.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblShapeRateX1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblShapeRateX1.Location = New System.Drawing.Point(151, 352)
        Me.lblShapeRateX1.Name = "lblShapeRateX1"
        Me.lblShapeRateX1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblShapeRateX1.RefreshWindow = Nothing
        Me.lblShapeRateX1.Size = New System.Drawing.Size(33, 20)
        Me.lblShapeRateX1.StopChangeEvent = True
        Me.lblShapeRateX1.TabIndex = 60
        Me.lblShapeRateX1.Text = "X"
        Me.lblShapeRateX1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblShapeRateX1.TextIdent = ""
        Me.lblShapeRateX1.TransparentBackground = True
        Me.lblShapeRateX1.UnitNo = -1
        '
        'lblShapeRateXY1
        '
        Me.lblShapeRateXY1.DataIdent = ""
        Me.lblShapeRateXY1.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblShapeRateXY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblShapeRateXY1.Location = New System.Drawing.Point(12, 352)
        Me.lblShapeRateXY1.Name = "lblShapeRateXY1"
        Me.lblShapeRateXY1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblShapeRateXY1.RefreshWindow = Nothing
        Me.lblShapeRateXY1.Size = New System.Drawing.Size(150, 20)
        Me.lblShapeRateXY1.StopChangeEvent = True
        Me.lblShapeRateXY1.TabIndex = 61
        Me.lblShapeRateXY1.Text = "強調方向XY : "
        Me.lblShapeRateXY1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblShapeRateXY1.TextIdent = ""
        Me.lblShapeRateXY1.TransparentBackground = True
        Me.lblShapeRateXY1.UnitNo = -1
        '
        'btnShape1Return
        '
        Me.btnShape1Return.BorderColor = System.Drawing.Color.Empty
        Me.btnShape1Return.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnShape1Return.DataIdent = ""
        Me.btnShape1Return.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.btnShape1Return.DropDownMenu = Nothing
        Me.btnShape1Return.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnShape1Return.Icon = Nothing
        Me.btnShape1Return.IconDisabled = Nothing
        Me.btnShape1Return.ImageDisabled = Nothing
        Me.btnShape1Return.ImageEnabledOFF = Nothing
        Me.btnShape1Return.ImageEnabledON = Nothing
        Me.btnShape1Return.Location = New System.Drawing.Point(233, 424)
        Me.btnShape1Return.Name = "btnShape1Return"
        Me.btnShape1Return.RefreshWindow = Nothing
        Me.btnShape1Return.Size = New System.Drawing.Size(111, 40)
        Me.btnShape1Return.StopChangeEvent = True
        Me.btnShape1Return.TabIndex = 64
        Me.btnShape1Return.Text = "戻る"
        Me.btnShape1Return.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnShape1Return.TextIdent = ""
        Me.btnShape1Return.TransparentBackground = False
        Me.btnShape1Return.UnitNo = -1
        '
        'lblShapeNoise1
        '
        Me.lblShapeNoise1.DataIdent = ""
        Me.lblShapeNoise1.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblShapeNoise1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblShapeNoise1.Location = New System.Drawing.Point(12, 160)
        Me.lblShapeNoise1.Name = "lblShapeNoise1"
        Me.lblShapeNoise1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblShapeNoise1.RefreshWindow = Nothing
        Me.lblShapeNoise1.Size = New System.Drawing.Size(150, 20)
        Me.lblShapeNoise1.StopChangeEvent = True
        Me.lblShapeNoise1.TabIndex = 49
        Me.lblShapeNoise1.Text = "ノイズカットレベル : "
        Me.lblShapeNoise1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblShapeNoise1.TextIdent = ""
        Me.lblShapeNoise1.TransparentBackground = True
        Me.lblShapeNoise1.UnitNo = -1
        '
        'lblShapeContrast1
        '
        Me.lblShapeContrast1.DataIdent = ""
        Me.lblShapeContrast1.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblShapeContrast1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblShapeContrast1.Location = New System.Drawing.Point(12, 112)
        Me.lblShapeContrast1.Name = "lblShapeContrast1"
        Me.lblShapeContrast1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblShapeContrast1.RefreshWindow = Nothing
        Me.lblShapeContrast1.Size = New System.Drawing.Size(150, 20)
        Me.lblShapeContrast1.StopChangeEvent = True
        Me.lblShapeContrast1.TabIndex = 49
        Me.lblShapeContrast1.Text = "ゲイン : "
        Me.lblShapeContrast1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblShapeContrast1.TextIdent = ""
        Me.lblShapeContrast1.TransparentBackground = True
        Me.lblShapeContrast1.UnitNo = -1
        '
        'sldShapeNoise1
        '
        Me.sldShapeNoise1.DataIdent = "shapeNoise1"
        Me.sldShapeNoise1.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.sldShapeNoise1.DecimalDigits = 0
        Me.sldShapeNoise1.Interval = 100
        Me.sldShapeNoise1.LargeChange = 10.0R
        Me.sldShapeNoise1.Location = New System.Drawing.Point(84, 156)
        Me.sldShapeNoise1.MaxValue = 255.0R
        Me.sldShapeNoise1.Measurement = 0.0R
        Me.sldShapeNoise1.MinValue = 0.0R
        Me.sldShapeNoise1.Name = "sldShapeNoise1"
        Me.sldShapeNoise1.PushMargin = CType(500, Short)
        Me.sldShapeNoise1.RefreshWindow = Nothing
        Me.sldShapeNoise1.Size = New System.Drawing.Size(260, 45)
        Me.sldShapeNoise1.SliderStyle = FZ_CustomControl.ARRAYSTYLE.SINGLE
        Me.sldShapeNoise1.SmallChange = 1.0R
        Me.sldShapeNoise1.StopChangeEvent = True
        Me.sldShapeNoise1.TabIndex = 48
        Me.sldShapeNoise1.TabStop = False
        Me.sldShapeNoise1.Text = "SliderSet1"
        Me.sldShapeNoise1.TextIdent = ""
        Me.sldShapeNoise1.TickFrequency = 20
        Me.sldShapeNoise1.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldShapeNoise1.Title = ""
        Me.sldShapeNoise1.TrackBarOnly = False
        Me.sldShapeNoise1.TransparentBackground = True
        Me.sldShapeNoise1.UnitNo = -1
        '
        'sldShapeContrast1
        '
        Me.sldShapeContrast1.DataIdent = "shapeContrast1"
        Me.sldShapeContrast1.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.sldShapeContrast1.DecimalDigits = 1
        Me.sldShapeContrast1.Interval = 100
        Me.sldShapeContrast1.LargeChange = 1.0R
        Me.sldShapeContrast1.Location = New System.Drawing.Point(84, 108)
        Me.sldShapeContrast1.MaxValue = 10.0R
        Me.sldShapeContrast1.Measurement = 5.0R
        Me.sldShapeContrast1.MinValue = 0.10000000000000001R
        Me.sldShapeContrast1.Name = "sldShapeContrast1"
        Me.sldShapeContrast1.PushMargin = CType(500, Short)
        Me.sldShapeContrast1.RefreshWindow = Nothing
        Me.sldShapeContrast1.Size = New System.Drawing.Size(260, 45)
        Me.sldShapeContrast1.SliderStyle = FZ_CustomControl.ARRAYSTYLE.SINGLE
        Me.sldShapeContrast1.SmallChange = 0.10000000000000001R
        Me.sldShapeContrast1.StopChangeEvent = True
        Me.sldShapeContrast1.TabIndex = 48
        Me.sldShapeContrast1.TabStop = False
        Me.sldShapeContrast1.Text = "SliderSet1"
        Me.sldShapeContrast1.TextIdent = ""
        Me.sldShapeContrast1.TickFrequency = 2
        Me.sldShapeContrast1.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldShapeContrast1.Title = ""
        Me.sldShapeContrast1.TrackBarOnly = False
        Me.sldShapeContrast1.TransparentBackground = True
        Me.sldShapeContrast1.UnitNo = -1
        '
        'lblShapeSize1
        '
        Me.lblShapeSize1.DataIdent = ""
        Me.lblShapeSize1.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblShapeSize1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblShapeSize1.Location = New System.Drawing.Point(12, 64)
        Me.lblShapeSize1.Name = "lblShapeSize1"
        Me.lblShapeSize1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblShapeSize1.RefreshWindow = Nothing
        Me.lblShapeSize1.Size = New System.Drawing.Size(150, 20)
        Me.lblShapeSize1.StopChangeEvent = True
        Me.lblShapeSize1.TabIndex = 47
        Me.lblShapeSize1.Text = "最大欠陥サイズ : "
        Me.lblShapeSize1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblShapeSize1.TextIdent = ""
        Me.lblShapeSize1.TransparentBackground = True
        Me.lblShapeSize1.UnitNo = -1
        '
        'sldShapeSize1
        '
        Me.sldShapeSize1.DataIdent = "shapeSize1"
        Me.sldShapeSize1.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.sldShapeSize1.DecimalDigits = 0
        Me.sldShapeSize1.Interval = 100
        Me.sldShapeSize1.LargeChange = 10.0R
        Me.sldShapeSize1.Location = New System.Drawing.Point(84, 60)
        Me.sldShapeSize1.MaxValue = 100.0R
        Me.sldShapeSize1.Measurement = 1.0R
        Me.sldShapeSize1.MinValue = 1.0R
        Me.sldShapeSize1.Name = "sldShapeSize1"
        Me.sldShapeSize1.PushMargin = CType(500, Short)
        Me.sldShapeSize1.RefreshWindow = Nothing
        Me.sldShapeSize1.Size = New System.Drawing.Size(260, 45)
        Me.sldShapeSize1.SliderStyle = FZ_CustomControl.ARRAYSTYLE.SINGLE
        Me.sldShapeSize1.SmallChange = 1.0R
        Me.sldShapeSize1.StopChangeEvent = True
        Me.sldShapeSize1.TabIndex = 46
        Me.sldShapeSize1.TabStop = False
        Me.sldShapeSize1.Text = "SliderSet1"
        Me.sldShapeSize1.TextIdent = ""
        Me.sldShapeSize1.TickFrequency = 20
        Me.sldShapeSize1.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldShapeSize1.Title = ""
        Me.sldShapeSize1.TrackBarOnly = False
        Me.sldShapeSize1.TransparentBackground = True
        Me.sldShapeSize1.UnitNo = -1
        '
        'ckbEnableShape1
        '
        Me.ckbEnableShape1.DataIdent = "processShape1"
        Me.ckbEnableShape1.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.ckbEnableShape1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ckbEnableShape1.Location = New System.Drawing.Point(15, 30)
        Me.ckbEnableShape1.Name = "ckbEnableShape1"
        Me.ckbEnableShape1.RefreshWindow = Nothing
        Me.ckbEnableShape1.Size = New System.Drawing.Size(124, 18)
        Me.ckbEnableShape1.TabIndex = 0
        Me.ckbEnableShape1.Text = "有効"
        Me.ckbEnableShape1.TextIdent = ""
        Me.ckbEnableShape1.UnitNo = -1
        Me.ckbEnableShape1.ValueOff = 0
        Me.ckbEnableShape1.ValueOn = 1
        '
        'tabSetShape2
        '
        Me.tabSetShape2.Controls.Add(Me.grpShape2Param)
        Me.tabSetShape2.Location = New System.Drawing.Point(4, 23)
        Me.tabSetShape2.Name = "tabSetShape2"
        Me.tabSetShape2.Size = New System.Drawing.Size(1016, 687)
        Me.tabSetShape2.TabIndex = 1
        Me.tabSetShape2.Text = "形状2"
        '
        'grpShape2Param
        '
        Me.grpShape2Param.Controls.Add(Me.lblClipping2)
        Me.grpShape2Param.Controls.Add(Me.btnShape2Detail)
        Me.grpShape2Param.Controls.Add(Me.sldClipping2)
        Me.grpShape2Param.Controls.Add(Me.sldShapeRateXY2)
        Me.grpShape2Param.Controls.Add(Me.lblShapeSizeMargin2)
        Me.grpShape2Param.Controls.Add(Me.sldShapeSizeMargin2)
        Me.grpShape2Param.Controls.Add(Me.lblShapeRateY2)
        Me.grpShape2Param.Controls.Add(Me.lblShapeRateX2)
        Me.grpShape2Param.Controls.Add(Me.lblShapeRateXY2)
        Me.grpShape2Param.Controls.Add(Me.btnShape2Return)
        Me.grpShape2Param.Controls.Add(Me.lblShapeNoise2)
        Me.grpShape2Param.Controls.Add(Me.lblShapeContrast2)
        Me.grpShape2Param.Controls.Add(Me.sldShapeNoise2)
        Me.grpShape2Param.Controls.Add(Me.sldShapeContrast2)
        Me.grpShape2Param.Controls.Add(Me.lblShapeSize2)
        Me.grpShape2Param.Controls.Add(Me.sldShapeSize2)
        Me.grpShape2Param.Controls.Add(Me.ckbEnableShape2)
        Me.grpShape2Param.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpShape2Param.FrameWidth = 2
        Me.grpShape2Param.Location = New System.Drawing.Point(3, 8)
        Me.grpShape2Param.Name = "grpShape2Param"
        Me.grpShape2Param.Size = New System.Drawing.Size(361, 485)
        Me.grpShape2Param.TabIndex = 0
        Me.grpShape2Param.TextIdent = ""
        Me.grpShape2Param.TitleColor = System.Drawing.Color.Black
        Me.grpShape2Param.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpShape2Param.TitleText = "設定"
        Me.grpShape2Param.TransparentBackground = False
        '
        'lblClipping2
        '
        Me.lblClipping2.DataIdent = ""
        Me.lblClipping2.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblClipping2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblClipping2.Location = New System.Drawing.Point(12, 207)
        Me.lblClipping2.Name = "lblClipping2"
        Me.lblClipping2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblClipping2.RefreshWindow = Nothing
        Me.lblClipping2.Size = New System.Drawing.Size(150, 20)
        Me.lblClipping2.StopChangeEvent = True
        Me.lblClipping2.TabIndex = 70
        Me.lblClipping2.Text = "クリッピング : "
        Me.lblClipping2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblClipping2.TextIdent = ""
        Me.lblClipping2.TransparentBackground = True
        Me.lblClipping2.UnitNo = -1
        '
        'btnShape2Detail
        '
        Me.btnShape2Detail.BorderColor = System.Drawing.Color.Empty
        Me.btnShape2Detail.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnShape2Detail.DataIdent = ""
        Me.btnShape2Detail.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.btnShape2Detail.DropDownMenu = Nothing
        Me.btnShape2Detail.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnShape2Detail.Icon = Nothing
        Me.btnShape2Detail.IconDisabled = Nothing
        Me.btnShape2Detail.ImageDisabled = Nothing
        Me.btnShape2Detail.ImageEnabledOFF = Nothing
        Me.btnShape2Detail.ImageEnabledON = Nothing
        Me.btnShape2Detail.Location = New System.Drawing.Point(233, 205)
        Me.btnShape2Detail.Name = "btnShape2Detail"
        Me.btnShape2Detail.RefreshWindow = Nothing
        Me.btnShape2Detail.Size = New System.Drawing.Size(111, 40)
        Me.btnShape2Detail.StopChangeEvent = True
        Me.btnShape2Detail.TabIndex = 50
        Me.btnShape2Detail.Text = "詳細設定"
        Me.btnShape2Detail.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnShape2Detail.TextIdent = ""
        Me.btnShape2Detail.TransparentBackground = False
        Me.btnShape2Detail.UnitNo = -1
        '
        'sldClipping2
        '
        Me.sldClipping2.ArrayMode = FZ_CustomControl.ARRAYSTYLE.SINGLE
        Me.sldClipping2.DataIdent = ""
        Me.sldClipping2.DataIdentLow = "lowerClipVal2"
        Me.sldClipping2.DataIdentUpp = "upperClipVal2"
        Me.sldClipping2.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.sldClipping2.DecimalDigits = 0
        Me.sldClipping2.Interval = 100
        Me.sldClipping2.LargeChange = 10.0R
        Me.sldClipping2.Location = New System.Drawing.Point(163, 205)
        Me.sldClipping2.LowValue = 1.0R
        Me.sldClipping2.MaxValue = 255.0R
        Me.sldClipping2.MinValue = 1.0R
        Me.sldClipping2.Name = "sldClipping2"
        Me.sldClipping2.PushMargin = CType(500, Short)
        Me.sldClipping2.RefreshWindow = Nothing
        Me.sldClipping2.Size = New System.Drawing.Size(176, 80)
        Me.sldClipping2.SliderPosReverse = False
        Me.sldClipping2.SliderStyle = FZ_CustomControl.ARRAYSTYLE.SINGLE
        Me.sldClipping2.SmallChange = 1.0R
        Me.sldClipping2.StopChangeEvent = True
        Me.sldClipping2.TabIndex = 68
        Me.sldClipping2.Text = "LimitSlider2"
        Me.sldClipping2.TextIdent = ""
        Me.sldClipping2.TickFrequency = 25
        Me.sldClipping2.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldClipping2.TransparentBackground = True
        Me.sldClipping2.UnitNo = -1
        Me.sldClipping2.UppValue = 255.0R
        '
        'sldShapeRateXY2
        '
        Me.sldShapeRateXY2.DataIdent = "shapeRateXY2"
        Me.sldShapeRateXY2.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.sldShapeRateXY2.DecimalDigits = 0
        Me.sldShapeRateXY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldShapeRateXY2.Interval = 100
        Me.sldShapeRateXY2.LargeChange = 1.0R
        Me.sldShapeRateXY2.Location = New System.Drawing.Point(193, 349)
        Me.sldShapeRateXY2.MaxValue = 4.0R
        Me.sldShapeRateXY2.Measurement = 2.0R
        Me.sldShapeRateXY2.MinValue = 0.0R
        Me.sldShapeRateXY2.Name = "sldShapeRateXY2"
        Me.sldShapeRateXY2.PushMargin = CType(500, Short)
        Me.sldShapeRateXY2.RefreshWindow = Nothing
        Me.sldShapeRateXY2.Size = New System.Drawing.Size(102, 45)
        Me.sldShapeRateXY2.SliderStyle = FZ_CustomControl.ARRAYSTYLE.ARRAY
        Me.sldShapeRateXY2.SmallChange = 1.0R
        Me.sldShapeRateXY2.StopChangeEvent = True
        Me.sldShapeRateXY2.TabIndex = 67
        Me.sldShapeRateXY2.TabStop = False
        Me.sldShapeRateXY2.TextIdent = ""
        Me.sldShapeRateXY2.TickFrequency = 1
        Me.sldShapeRateXY2.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldShapeRateXY2.Title = "label"
        Me.sldShapeRateXY2.TrackBarOnly = True
        Me.sldShapeRateXY2.TransparentBackground = True
        Me.sldShapeRateXY2.UnitNo = -1
        '
        'lblShapeSizeMargin2
        '
        Me.lblShapeSizeMargin2.DataIdent = ""
        Me.lblShapeSizeMargin2.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblShapeSizeMargin2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblShapeSizeMargin2.Location = New System.Drawing.Point(12, 302)
        Me.lblShapeSizeMargin2.Name = "lblShapeSizeMargin2"
        Me.lblShapeSizeMargin2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblShapeSizeMargin2.RefreshWindow = Nothing
        Me.lblShapeSizeMargin2.Size = New System.Drawing.Size(150, 20)
        Me.lblShapeSizeMargin2.StopChangeEvent = True
        Me.lblShapeSizeMargin2.TabIndex = 66
        Me.lblShapeSizeMargin2.Text = "抽出サイズマージン : "
        Me.lblShapeSizeMargin2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblShapeSizeMargin2.TextIdent = ""
        Me.lblShapeSizeMargin2.TransparentBackground = True
        Me.lblShapeSizeMargin2.UnitNo = -1
        '
        'sldShapeSizeMargin2
        '
        Me.sldShapeSizeMargin2.DataIdent = "shapeSizeMargin2"
        Me.sldShapeSizeMargin2.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.sldShapeSizeMargin2.DecimalDigits = 0
        Me.sldShapeSizeMargin2.Interval = 1
        Me.sldShapeSizeMargin2.LargeChange = 1.0R
        Me.sldShapeSizeMargin2.Location = New System.Drawing.Point(84, 298)
        Me.sldShapeSizeMargin2.MaxValue = 5.0R
        Me.sldShapeSizeMargin2.Measurement = 0.0R
        Me.sldShapeSizeMargin2.MinValue = 0.0R
        Me.sldShapeSizeMargin2.Name = "sldShapeSizeMargin2"
        Me.sldShapeSizeMargin2.PushMargin = CType(500, Short)
        Me.sldShapeSizeMargin2.RefreshWindow = Nothing
        Me.sldShapeSizeMargin2.Size = New System.Drawing.Size(260, 45)
        Me.sldShapeSizeMargin2.SliderStyle = FZ_CustomControl.ARRAYSTYLE.SINGLE
        Me.sldShapeSizeMargin2.SmallChange = 1.0R
        Me.sldShapeSizeMargin2.StopChangeEvent = True
        Me.sldShapeSizeMargin2.TabIndex = 65
        Me.sldShapeSizeMargin2.TabStop = False
        Me.sldShapeSizeMargin2.Text = "SliderSet1"
        Me.sldShapeSizeMargin2.TextIdent = ""
        Me.sldShapeSizeMargin2.TickFrequency = 1
        Me.sldShapeSizeMargin2.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldShapeSizeMargin2.Title = ""
        Me.sldShapeSizeMargin2.TrackBarOnly = False
        Me.sldShapeSizeMargin2.TransparentBackground = True
        Me.sldShapeSizeMargin2.UnitNo = -1
        '
        'lblShapeRateY2
        '
        Me.lblShapeRateY2.DataIdent = ""
        Me.lblShapeRateY2.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblShapeRateY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblShapeRateY2.Location = New System.Drawing.Point(304, 352)
        Me.lblShapeRateY2.Name = "lblShapeRateY2"
        Me.lblShapeRateY2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblShapeRateY2.RefreshWindow = Nothing
        Me.lblShapeRateY2.Size = New System.Drawing.Size(33, 20)
        Me.lblShapeRateY2.StopChangeEvent = True
        Me.lblShapeRateY2.TabIndex = 63
        Me.lblShapeRateY2.Text = "Y"
        Me.lblShapeRateY2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblShapeRateY2.TextIdent = ""
        Me.lblShapeRateY2.TransparentBackground = True
        Me.lblShapeRateY2.UnitNo = -1
        '
        'lblShapeRateX2
        '
        Me.lblShapeRateX2.DataIdent = ""
        Me.lblShapeRateX2.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblShapeRateX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblShapeRateX2.Location = New System.Drawing.Point(151, 352)
        Me.lblShapeRateX2.Name = "lblShapeRateX2"
        Me.lblShapeRateX2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblShapeRateX2.RefreshWindow = Nothing
        Me.lblShapeRateX2.Size = New System.Drawing.Size(33, 20)
        Me.lblShapeRateX2.StopChangeEvent = True
        Me.lblShapeRateX2.TabIndex = 60
        Me.lblShapeRateX2.Text = "X"
        Me.lblShapeRateX2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblShapeRateX2.TextIdent = ""
        Me.lblShapeRateX2.TransparentBackground = True
        Me.lblShapeRateX2.UnitNo = -1
        '
        'lblShapeRateXY2
        '
        Me.lblShapeRateXY2.DataIdent = ""
        Me.lblShapeRateXY2.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblShapeRateXY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblShapeRateXY2.Location = New System.Drawing.Point(12, 352)
        Me.lblShapeRateXY2.Name = "lblShapeRateXY2"
        Me.lblShapeRateXY2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblShapeRateXY2.RefreshWindow = Nothing
        Me.lblShapeRateXY2.Size = New System.Drawing.Size(150, 20)
        Me.lblShapeRateXY2.StopChangeEvent = True
        Me.lblShapeRateXY2.TabIndex = 61
        Me.lblShapeRateXY2.Text = "強調方向XY : "
        Me.lblShapeRateXY2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblShapeRateXY2.TextIdent = ""
        Me.lblShapeRateXY2.TransparentBackground = True
        Me.lblShapeRateXY2.UnitNo = -1
        '
        'btnShape2Return
        '
        Me.btnShape2Return.BorderColor = System.Drawing.Color.Empty
        Me.btnShape2Return.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnShape2Return.DataIdent = ""
        Me.btnShape2Return.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.btnShape2Return.DropDownMenu = Nothing
        Me.btnShape2Return.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnShape2Return.Icon = Nothing
        Me.btnShape2Return.IconDisabled = Nothing
        Me.btnShape2Return.ImageDisabled = Nothing
        Me.btnShape2Return.ImageEnabledOFF = Nothing
        Me.btnShape2Return.ImageEnabledON = Nothing
        Me.btnShape2Return.Location = New System.Drawing.Point(232, 424)
        Me.btnShape2Return.Name = "btnShape2Return"
        Me.btnShape2Return.RefreshWindow = Nothing
        Me.btnShape2Return.Size = New System.Drawing.Size(111, 40)
        Me.btnShape2Return.StopChangeEvent = True
        Me.btnShape2Return.TabIndex = 64
        Me.btnShape2Return.Text = "戻る"
        Me.btnShape2Return.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnShape2Return.TextIdent = ""
        Me.btnShape2Return.TransparentBackground = False
        Me.btnShape2Return.UnitNo = -1
        '
        'lblShapeNoise2
        '
        Me.lblShapeNoise2.DataIdent = ""
        Me.lblShapeNoise2.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblShapeNoise2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblShapeNoise2.Location = New System.Drawing.Point(12, 160)
        Me.lblShapeNoise2.Name = "lblShapeNoise2"
        Me.lblShapeNoise2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblShapeNoise2.RefreshWindow = Nothing
        Me.lblShapeNoise2.Size = New System.Drawing.Size(150, 20)
        Me.lblShapeNoise2.StopChangeEvent = True
        Me.lblShapeNoise2.TabIndex = 49
        Me.lblShapeNoise2.Text = "ノイズカットレベル : "
        Me.lblShapeNoise2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblShapeNoise2.TextIdent = ""
        Me.lblShapeNoise2.TransparentBackground = True
        Me.lblShapeNoise2.UnitNo = -1
        '
        'lblShapeContrast2
        '
        Me.lblShapeContrast2.DataIdent = ""
        Me.lblShapeContrast2.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblShapeContrast2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblShapeContrast2.Location = New System.Drawing.Point(12, 112)
        Me.lblShapeContrast2.Name = "lblShapeContrast2"
        Me.lblShapeContrast2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblShapeContrast2.RefreshWindow = Nothing
        Me.lblShapeContrast2.Size = New System.Drawing.Size(150, 20)
        Me.lblShapeContrast2.StopChangeEvent = True
        Me.lblShapeContrast2.TabIndex = 49
        Me.lblShapeContrast2.Text = "ゲイン : "
        Me.lblShapeContrast2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblShapeContrast2.TextIdent = ""
        Me.lblShapeContrast2.TransparentBackground = True
        Me.lblShapeContrast2.UnitNo = -1
        '
        'sldShapeNoise2
        '
        Me.sldShapeNoise2.DataIdent = "shapeNoise2"
        Me.sldShapeNoise2.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.sldShapeNoise2.DecimalDigits = 0
        Me.sldShapeNoise2.Interval = 100
        Me.sldShapeNoise2.LargeChange = 10.0R
        Me.sldShapeNoise2.Location = New System.Drawing.Point(84, 156)
        Me.sldShapeNoise2.MaxValue = 255.0R
        Me.sldShapeNoise2.Measurement = 0.0R
        Me.sldShapeNoise2.MinValue = 0.0R
        Me.sldShapeNoise2.Name = "sldShapeNoise2"
        Me.sldShapeNoise2.PushMargin = CType(500, Short)
        Me.sldShapeNoise2.RefreshWindow = Nothing
        Me.sldShapeNoise2.Size = New System.Drawing.Size(260, 45)
        Me.sldShapeNoise2.SliderStyle = FZ_CustomControl.ARRAYSTYLE.SINGLE
        Me.sldShapeNoise2.SmallChange = 1.0R
        Me.sldShapeNoise2.StopChangeEvent = True
        Me.sldShapeNoise2.TabIndex = 48
        Me.sldShapeNoise2.TabStop = False
        Me.sldShapeNoise2.Text = "SliderSet1"
        Me.sldShapeNoise2.TextIdent = ""
        Me.sldShapeNoise2.TickFrequency = 20
        Me.sldShapeNoise2.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldShapeNoise2.Title = ""
        Me.sldShapeNoise2.TrackBarOnly = False
        Me.sldShapeNoise2.TransparentBackground = True
        Me.sldShapeNoise2.UnitNo = -1
        '
        'sldShapeContrast2
        '
        Me.sldShapeContrast2.DataIdent = "shapeContrast2"
        Me.sldShapeContrast2.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.sldShapeContrast2.DecimalDigits = 1
        Me.sldShapeContrast2.Interval = 100
        Me.sldShapeContrast2.LargeChange = 1.0R
        Me.sldShapeContrast2.Location = New System.Drawing.Point(84, 108)
        Me.sldShapeContrast2.MaxValue = 10.0R
        Me.sldShapeContrast2.Measurement = 5.0R
        Me.sldShapeContrast2.MinValue = 0.10000000000000001R
        Me.sldShapeContrast2.Name = "sldShapeContrast2"
        Me.sldShapeContrast2.PushMargin = CType(500, Short)
        Me.sldShapeContrast2.RefreshWindow = Nothing
        Me.sldShapeContrast2.Size = New System.Drawing.Size(260, 45)
        Me.sldShapeContrast2.SliderStyle = FZ_CustomControl.ARRAYSTYLE.SINGLE
        Me.sldShapeContrast2.SmallChange = 0.10000000000000001R
        Me.sldShapeContrast2.StopChangeEvent = True
        Me.sldShapeContrast2.TabIndex = 48
        Me.sldShapeContrast2.TabStop = False
        Me.sldShapeContrast2.Text = "SliderSet1"
        Me.sldShapeContrast2.TextIdent = ""
        Me.sldShapeContrast2.TickFrequency = 2
        Me.sldShapeContrast2.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldShapeContrast2.Title = ""
        Me.sldShapeContrast2.TrackBarOnly = False
        Me.sldShapeContrast2.TransparentBackground = True
        Me.sldShapeContrast2.UnitNo = -1
        '
        'lblShapeSize2
        '
        Me.lblShapeSize2.DataIdent = ""
        Me.lblShapeSize2.DataType = FZ_CustomControl.DATATYPE.STRING
    End Sub

End Class
