Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
Private Sub InitializeComponentPart3()
        Me.sldEdgeLevel.TabStop = False
        Me.sldEdgeLevel.Text = "SliderSet1"
        Me.sldEdgeLevel.TextIdent = "EdgeLower"
        Me.sldEdgeLevel.TickFrequency = 20
        Me.sldEdgeLevel.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldEdgeLevel.Title = "エッジ下限："
        Me.sldEdgeLevel.TrackBarOnly = False
        Me.sldEdgeLevel.TransparentBackground = True
        Me.sldEdgeLevel.UnitNo = -1
        Me.sldEdgeLevel.Visible = False
        '
        'TabPageParaM
        '
        Me.TabPageParaM.Controls.Add(Me.grpNoiseM)
        Me.TabPageParaM.Controls.Add(Me.grpParameterM)
        Me.TabPageParaM.Controls.Add(Me.grpNoiseCanselM)
        Me.TabPageParaM.Controls.Add(Me.grpDispAreaM)
        Me.TabPageParaM.Location = New System.Drawing.Point(4, 23)
        Me.TabPageParaM.Name = "TabPageParaM"
        Me.TabPageParaM.Size = New System.Drawing.Size(1016, 701)
        Me.TabPageParaM.TabIndex = 4
        Me.TabPageParaM.Tag = "MONO"
        Me.TabPageParaM.Text = "計測パラメータ(モノクロ)"
        '
        'grpNoiseM
        '
        Me.grpNoiseM.Controls.Add(Me.LabelEx22)
        Me.grpNoiseM.Controls.Add(Me.LabelEx11)
        Me.grpNoiseM.Controls.Add(Me.SliderSet3)
        Me.grpNoiseM.Controls.Add(Me.PictureBox3)
        Me.grpNoiseM.Controls.Add(Me.LabelEx17)
        Me.grpNoiseM.Controls.Add(Me.SliderSet2)
        Me.grpNoiseM.Controls.Add(Me.ValueSetControl2)
        Me.grpNoiseM.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpNoiseM.FrameWidth = 2
        Me.grpNoiseM.Location = New System.Drawing.Point(13, 349)
        Me.grpNoiseM.Name = "grpNoiseM"
        Me.grpNoiseM.Size = New System.Drawing.Size(341, 149)
        Me.grpNoiseM.TabIndex = 0
        Me.grpNoiseM.TextIdent = "Noiseremoval"
        Me.grpNoiseM.TitleColor = System.Drawing.Color.Black
        Me.grpNoiseM.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpNoiseM.TitleText = "ノイズ除去"
        Me.grpNoiseM.TransparentBackground = False
        '
        'LabelEx22
        '
        Me.LabelEx22.DataIdent = ""
        Me.LabelEx22.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.LabelEx22.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx22.Location = New System.Drawing.Point(5, 105)
        Me.LabelEx22.Name = "LabelEx22"
        Me.LabelEx22.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx22.RefreshWindow = Nothing
        Me.LabelEx22.Size = New System.Drawing.Size(104, 16)
        Me.LabelEx22.StopChangeEvent = True
        Me.LabelEx22.TabIndex = 5
        Me.LabelEx22.Text = "ファルタ強度 : "
        Me.LabelEx22.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx22.TextIdent = "FilterStrength"
        Me.LabelEx22.TransparentBackground = True
        Me.LabelEx22.UnitNo = -1
        '
        'LabelEx11
        '
        Me.LabelEx11.DataIdent = ""
        Me.LabelEx11.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.LabelEx11.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx11.Location = New System.Drawing.Point(5, 24)
        Me.LabelEx11.Name = "LabelEx11"
        Me.LabelEx11.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx11.RefreshWindow = Nothing
        Me.LabelEx11.Size = New System.Drawing.Size(104, 16)
        Me.LabelEx11.StopChangeEvent = True
        Me.LabelEx11.TabIndex = 4
        Me.LabelEx11.Text = "ノイズ閾値 : "
        Me.LabelEx11.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx11.TextIdent = "NoiseLevel"
        Me.LabelEx11.TransparentBackground = True
        Me.LabelEx11.UnitNo = -1
        '
        'SliderSet3
        '
        Me.SliderSet3.DataIdent = "filterStrength"
        Me.SliderSet3.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.SliderSet3.DecimalDigits = 0
        Me.SliderSet3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.SliderSet3.Interval = SMAX
        Me.SliderSet3.LargeChange = 10
        Me.SliderSet3.Location = New System.Drawing.Point(16, 101)
        Me.SliderSet3.MaxValue = 100
        Me.SliderSet3.Measurement = 0
        Me.SliderSet3.MinValue = 0
        Me.SliderSet3.Name = "SliderSet3"
        Me.SliderSet3.PushMargin = 500
        Me.SliderSet3.RefreshWindow = Me.imgMain
        Me.SliderSet3.Size = New System.Drawing.Size(312, 45)
        Me.SliderSet3.SliderStyle = FZ_CustomControl.ARRAYSTYLE.NORMALVIEW
        Me.SliderSet3.SmallChange = 1
        Me.SliderSet3.StopChangeEvent = True
        Me.SliderSet3.TabIndex = 47
        Me.SliderSet3.TabStop = False
        Me.SliderSet3.Text = "SliderSet3"
        Me.SliderSet3.TextIdent = ""
        Me.SliderSet3.TickFrequency = 20
        Me.SliderSet3.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.SliderSet3.Title = ""
        Me.SliderSet3.TrackBarOnly = False
        Me.SliderSet3.TransparentBackground = True
        Me.SliderSet3.UnitNo = -1
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PictureBox3.Location = New System.Drawing.Point(17, 46)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(57, 4)
        Me.PictureBox3.TabIndex = 48
        Me.PictureBox3.TabStop = False
        '
        'LabelEx17
        '
        Me.LabelEx17.DataIdent = ""
        Me.LabelEx17.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.LabelEx17.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx17.Location = New System.Drawing.Point(5, 71)
        Me.LabelEx17.Name = "LabelEx17"
        Me.LabelEx17.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx17.RefreshWindow = Nothing
        Me.LabelEx17.Size = New System.Drawing.Size(163, 22)
        Me.LabelEx17.StopChangeEvent = True
        Me.LabelEx17.TabIndex = 37
        Me.LabelEx17.Text = "ノイズ幅 : "
        Me.LabelEx17.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx17.TextIdent = "NoiseWidth"
        Me.LabelEx17.TransparentBackground = True
        Me.LabelEx17.UnitNo = -1
        '
        'SliderSet2
        '
        Me.SliderSet2.DataIdent = "noiseLevel"
        Me.SliderSet2.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.SliderSet2.DecimalDigits = 0
        Me.SliderSet2.Interval = SMAX
        Me.SliderSet2.LargeChange = 10
        Me.SliderSet2.Location = New System.Drawing.Point(16, 19)
        Me.SliderSet2.MaxValue = 255
        Me.SliderSet2.Measurement = 0
        Me.SliderSet2.MinValue = 0
        Me.SliderSet2.Name = "SliderSet2"
        Me.SliderSet2.PushMargin = 500
        Me.SliderSet2.RefreshWindow = Me.imgMain
        Me.SliderSet2.Size = New System.Drawing.Size(312, 45)
        Me.SliderSet2.SliderStyle = FZ_CustomControl.ARRAYSTYLE.NORMALVIEW
        Me.SliderSet2.SmallChange = 1
        Me.SliderSet2.StopChangeEvent = True
        Me.SliderSet2.TabIndex = 9
        Me.SliderSet2.TabStop = False
        Me.SliderSet2.Text = "SliderSet2"
        Me.SliderSet2.TextIdent = ""
        Me.SliderSet2.TickFrequency = 50
        Me.SliderSet2.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.SliderSet2.Title = ""
        Me.SliderSet2.TrackBarOnly = False
        Me.SliderSet2.TransparentBackground = True
        Me.SliderSet2.UnitNo = -1
        '
        'ValueSetControl2
        '
        Me.ValueSetControl2.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NORMALVIEW
        Me.ValueSetControl2.DataIdent = "noiseWidth"
        Me.ValueSetControl2.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.ValueSetControl2.DecimalDigits = 0
        Me.ValueSetControl2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ValueSetControl2.Interval = SMAX
        Me.ValueSetControl2.Location = New System.Drawing.Point(180, 71)
        Me.ValueSetControl2.MaxValue = 9999
        Me.ValueSetControl2.MinValue = 0
        Me.ValueSetControl2.Name = "ValueSetControl2"
        Me.ValueSetControl2.PushChange = 1
        Me.ValueSetControl2.PushMargin = 500
        Me.ValueSetControl2.RefreshWindow = Me.imgMain
        Me.ValueSetControl2.Size = New System.Drawing.Size(148, 25)
        Me.ValueSetControl2.StopChangeEvent = True
        Me.ValueSetControl2.TabIndex = 36
        Me.ValueSetControl2.Text = "ValueSetControl1"
        Me.ValueSetControl2.TextIdent = ""
        Me.ValueSetControl2.TransparentBackground = True
        Me.ValueSetControl2.UnitNo = -1
        Me.ValueSetControl2.Value = 0
        '
        'grpParameterM
        '
        Me.grpParameterM.Controls.Add(Me.limEdgeLevelMono)
        Me.grpParameterM.Controls.Add(Me.lblUpperMono)
        Me.grpParameterM.Controls.Add(Me.grpDiff)
        Me.grpParameterM.Controls.Add(Me.lblLowerMono)
        Me.grpParameterM.Controls.Add(Me.grpProj)
        Me.grpParameterM.Controls.Add(Me.GroupPanel1)
        Me.grpParameterM.Controls.Add(Me.ValueSetControl1)
        Me.grpParameterM.Controls.Add(Me.PictureBox1)
        Me.grpParameterM.Controls.Add(Me.LabelEx13)
        Me.grpParameterM.Controls.Add(Me.GroupPanel3)
        Me.grpParameterM.Controls.Add(Me.LabelEx14)
        Me.grpParameterM.Controls.Add(Me.LabelEx15)
        Me.grpParameterM.Controls.Add(Me.sldEdgeLevelMono)
        Me.grpParameterM.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpParameterM.FrameWidth = 2
        Me.grpParameterM.Location = New System.Drawing.Point(13, 71)
        Me.grpParameterM.Name = "grpParameterM"
        Me.grpParameterM.Size = New System.Drawing.Size(341, 278)
        Me.grpParameterM.TabIndex = 1
        Me.grpParameterM.TextIdent = "MeasParameter"
        Me.grpParameterM.TitleColor = System.Drawing.Color.Black
        Me.grpParameterM.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpParameterM.TitleText = "計測パラメータ"
        Me.grpParameterM.TransparentBackground = False
        '
        'limEdgeLevelMono
        '
        Me.limEdgeLevelMono.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NORMALVIEW
        Me.limEdgeLevelMono.DataIdent = ""
        Me.limEdgeLevelMono.DataIdentLow = ""
        Me.limEdgeLevelMono.DataIdentUpp = ""
        Me.limEdgeLevelMono.DataType = CType(4, FZ_CustomControl.DATATYPE)
        Me.limEdgeLevelMono.DecimalDigits = 0
        Me.limEdgeLevelMono.Interval = SMAX
        Me.limEdgeLevelMono.LargeChange = 10
        Me.limEdgeLevelMono.Location = New System.Drawing.Point(103, 184)
        Me.limEdgeLevelMono.LowValue = 0
        Me.limEdgeLevelMono.MaxValue = 255
        Me.limEdgeLevelMono.MinValue = 0
        Me.limEdgeLevelMono.Name = "limEdgeLevelMono"
        Me.limEdgeLevelMono.PushMargin = 500
        Me.limEdgeLevelMono.RefreshWindow = Me.imgMain
        Me.limEdgeLevelMono.Size = New System.Drawing.Size(225, 80)
        Me.limEdgeLevelMono.SliderPosReverse = False
        Me.limEdgeLevelMono.SliderStyle = FZ_CustomControl.ARRAYSTYLE.NORMALVIEW
        Me.limEdgeLevelMono.SmallChange = 1
        Me.limEdgeLevelMono.StopChangeEvent = True
        Me.limEdgeLevelMono.TabIndex = 68
        Me.limEdgeLevelMono.Text = "LimitSlider2"
        Me.limEdgeLevelMono.TextIdent = ""
        Me.limEdgeLevelMono.TickFrequency = 25
        Me.limEdgeLevelMono.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.limEdgeLevelMono.TransparentBackground = True
        Me.limEdgeLevelMono.UnitNo = -1
        Me.limEdgeLevelMono.UppValue = 255
        '
        'lblUpperMono
        '
        Me.lblUpperMono.DataIdent = ""
        Me.lblUpperMono.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblUpperMono.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblUpperMono.Location = New System.Drawing.Point(9, 211)
        Me.lblUpperMono.Name = "lblUpperMono"
        Me.lblUpperMono.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUpperMono.RefreshWindow = Nothing
        Me.lblUpperMono.Size = New System.Drawing.Size(87, 20)
        Me.lblUpperMono.StopChangeEvent = True
        Me.lblUpperMono.TabIndex = 69
        Me.lblUpperMono.Text = "エッジ上限："
        Me.lblUpperMono.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUpperMono.TextIdent = "EdgeUpper"
        Me.lblUpperMono.TransparentBackground = True
        Me.lblUpperMono.UnitNo = -1
        '
        'grpDiff
        '
        Me.grpDiff.Controls.Add(Me.rdoMonoDetectMode3)
        Me.grpDiff.Controls.Add(Me.rdoMonoDetectMode4)
        Me.grpDiff.Controls.Add(Me.rdoMonoDetectMode5)
        Me.grpDiff.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDiff.FrameWidth = 0
        Me.grpDiff.Location = New System.Drawing.Point(3, 66)
        Me.grpDiff.Name = "grpDiff"
        Me.grpDiff.Size = New System.Drawing.Size(325, 29)
        Me.grpDiff.TabIndex = 70
        Me.grpDiff.TextIdent = ""
        Me.grpDiff.TitleColor = System.Drawing.Color.Black
        Me.grpDiff.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDiff.TitleText = ""
        Me.grpDiff.TransparentBackground = False
        '
        'rdoMonoDetectMode3
        '
        Me.rdoMonoDetectMode3.Checked = True
        Me.rdoMonoDetectMode3.DataIdent = "diffDetectMode"
        Me.rdoMonoDetectMode3.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoMonoDetectMode3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMonoDetectMode3.Location = New System.Drawing.Point(15, 3)
        Me.rdoMonoDetectMode3.Name = "rdoMonoDetectMode3"
        Me.rdoMonoDetectMode3.RefreshWindow = Me.imgMain
        Me.rdoMonoDetectMode3.Size = New System.Drawing.Size(82, 22)
        Me.rdoMonoDetectMode3.TabIndex = 57
        Me.rdoMonoDetectMode3.Text = "絶対値"
        Me.rdoMonoDetectMode3.TextIdent = "Absolute"
        Me.rdoMonoDetectMode3.TransparentBackground = True
        Me.rdoMonoDetectMode3.UnitNo = -1
        Me.rdoMonoDetectMode3.Value = 0
        '
        'rdoMonoDetectMode4
        '
        Me.rdoMonoDetectMode4.DataIdent = "diffDetectMode"
        Me.rdoMonoDetectMode4.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoMonoDetectMode4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMonoDetectMode4.Location = New System.Drawing.Point(119, 3)
        Me.rdoMonoDetectMode4.Name = "rdoMonoDetectMode4"
        Me.rdoMonoDetectMode4.RefreshWindow = Me.imgMain
        Me.rdoMonoDetectMode4.Size = New System.Drawing.Size(93, 22)
        Me.rdoMonoDetectMode4.TabIndex = 57
        Me.rdoMonoDetectMode4.Text = "暗→明"
        Me.rdoMonoDetectMode4.TextIdent = "darklight"
        Me.rdoMonoDetectMode4.TransparentBackground = True
        Me.rdoMonoDetectMode4.UnitNo = -1
        Me.rdoMonoDetectMode4.Value = 1
        '
        'rdoMonoDetectMode5
        '
        Me.rdoMonoDetectMode5.DataIdent = "diffDetectMode"
        Me.rdoMonoDetectMode5.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoMonoDetectMode5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMonoDetectMode5.Location = New System.Drawing.Point(220, 2)
        Me.rdoMonoDetectMode5.Name = "rdoMonoDetectMode5"
        Me.rdoMonoDetectMode5.RefreshWindow = Me.imgMain
        Me.rdoMonoDetectMode5.Size = New System.Drawing.Size(98, 23)
        Me.rdoMonoDetectMode5.TabIndex = 58
        Me.rdoMonoDetectMode5.Text = "明→暗"
        Me.rdoMonoDetectMode5.TextIdent = "lightdark"
        Me.rdoMonoDetectMode5.TransparentBackground = True
        Me.rdoMonoDetectMode5.UnitNo = -1
        Me.rdoMonoDetectMode5.Value = 2
        '
        'lblLowerMono
        '
        Me.lblLowerMono.DataIdent = ""
        Me.lblLowerMono.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblLowerMono.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLowerMono.Location = New System.Drawing.Point(9, 239)
        Me.lblLowerMono.Name = "lblLowerMono"
        Me.lblLowerMono.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLowerMono.RefreshWindow = Nothing
        Me.lblLowerMono.Size = New System.Drawing.Size(87, 23)
        Me.lblLowerMono.StopChangeEvent = True
        Me.lblLowerMono.TabIndex = 67
        Me.lblLowerMono.Text = "エッジ下限："
        Me.lblLowerMono.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLowerMono.TextIdent = "EdgeLower"
        Me.lblLowerMono.TransparentBackground = True
        Me.lblLowerMono.UnitNo = -1
        '
        'grpProj
        '
        Me.grpProj.Controls.Add(Me.RadioButtonEx1)
        Me.grpProj.Controls.Add(Me.RadioButtonEx2)
        Me.grpProj.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpProj.FrameWidth = 0
        Me.grpProj.Location = New System.Drawing.Point(5, 66)
        Me.grpProj.Name = "grpProj"
        Me.grpProj.Size = New System.Drawing.Size(323, 29)
        Me.grpProj.TabIndex = 71
        Me.grpProj.TextIdent = ""
        Me.grpProj.TitleColor = System.Drawing.Color.Black
        Me.grpProj.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpProj.TitleText = ""
        Me.grpProj.TransparentBackground = False
        '
        'RadioButtonEx1
        '
        Me.RadioButtonEx1.DataIdent = "monoDetectMode"
        Me.RadioButtonEx1.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.RadioButtonEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.RadioButtonEx1.Location = New System.Drawing.Point(216, 3)
        Me.RadioButtonEx1.Name = "RadioButtonEx1"
        Me.RadioButtonEx1.RefreshWindow = Me.imgMain
        Me.RadioButtonEx1.Size = New System.Drawing.Size(104, 25)
        Me.RadioButtonEx1.TabIndex = 20
        Me.RadioButtonEx1.Text = "Dark→Light"
        Me.RadioButtonEx1.TextIdent = "darklight"
        Me.RadioButtonEx1.TransparentBackground = True
        Me.RadioButtonEx1.UnitNo = -1
        Me.RadioButtonEx1.Value = 1
        '
        'RadioButtonEx2
        '
        Me.RadioButtonEx2.Checked = True
        Me.RadioButtonEx2.DataIdent = "monoDetectMode"
        Me.RadioButtonEx2.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.RadioButtonEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.RadioButtonEx2.Location = New System.Drawing.Point(114, 3)
        Me.RadioButtonEx2.Name = "RadioButtonEx2"
        Me.RadioButtonEx2.RefreshWindow = Me.imgMain
        Me.RadioButtonEx2.Size = New System.Drawing.Size(104, 25)
        Me.RadioButtonEx2.TabIndex = 19
        Me.RadioButtonEx2.TabStop = True
        Me.RadioButtonEx2.Text = "Light→Dark"
        Me.RadioButtonEx2.TextIdent = "lightdark"
        Me.RadioButtonEx2.TransparentBackground = True
        Me.RadioButtonEx2.UnitNo = -1
        Me.RadioButtonEx2.Value = 0
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Controls.Add(Me.rdoDiff)
        Me.GroupPanel1.Controls.Add(Me.rdoProj)
        Me.GroupPanel1.Controls.Add(Me.lblMeasureMode)
        Me.GroupPanel1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel1.FrameWidth = 0
        Me.GroupPanel1.Location = New System.Drawing.Point(5, 18)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(323, 28)
        Me.GroupPanel1.TabIndex = 72
        Me.GroupPanel1.TextIdent = ""
        Me.GroupPanel1.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel1.TitleText = ""
        Me.GroupPanel1.TransparentBackground = False
        '
        'rdoDiff
        '
        Me.rdoDiff.Checked = True
        Me.rdoDiff.DataIdent = "measureType"
        Me.rdoDiff.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoDiff.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDiff.Location = New System.Drawing.Point(217, 2)
        Me.rdoDiff.Name = "rdoDiff"
        Me.rdoDiff.RefreshWindow = Me.imgMain
        Me.rdoDiff.Size = New System.Drawing.Size(101, 25)
        Me.rdoDiff.TabIndex = 57
        Me.rdoDiff.Text = "Derivation"
        Me.rdoDiff.TextIdent = ""
        Me.rdoDiff.TransparentBackground = True
        Me.rdoDiff.UnitNo = -1
        Me.rdoDiff.Value = 1
        '
        'rdoProj
        '
        Me.rdoProj.Checked = True
        Me.rdoProj.DataIdent = "measureType"
        Me.rdoProj.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoProj.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoProj.Location = New System.Drawing.Point(114, 2)
        Me.rdoProj.Name = "rdoProj"
        Me.rdoProj.RefreshWindow = Me.imgMain
        Me.rdoProj.Size = New System.Drawing.Size(104, 25)
        Me.rdoProj.TabIndex = 56
        Me.rdoProj.Text = "Projection"
        Me.rdoProj.TextIdent = ""
        Me.rdoProj.TransparentBackground = True
        Me.rdoProj.UnitNo = -1
        Me.rdoProj.Value = 0
        '
        'lblMeasureMode
        '
        Me.lblMeasureMode.DataIdent = ""
        Me.lblMeasureMode.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblMeasureMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeasureMode.Location = New System.Drawing.Point(7, 6)
        Me.lblMeasureMode.Name = "lblMeasureMode"
        Me.lblMeasureMode.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasureMode.RefreshWindow = Nothing
        Me.lblMeasureMode.Size = New System.Drawing.Size(256, 14)
        Me.lblMeasureMode.StopChangeEvent = True
        Me.lblMeasureMode.TabIndex = 55
        Me.lblMeasureMode.Text = "Measure type :"
        Me.lblMeasureMode.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasureMode.TextIdent = ""
        Me.lblMeasureMode.TransparentBackground = True
        Me.lblMeasureMode.UnitNo = -1
        '
        'ValueSetControl1
        '
        Me.ValueSetControl1.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NORMALVIEW
        Me.ValueSetControl1.DataIdent = "edgeNo"
        Me.ValueSetControl1.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.ValueSetControl1.DecimalDigits = 0
        Me.ValueSetControl1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ValueSetControl1.Interval = SMAX
        Me.ValueSetControl1.Location = New System.Drawing.Point(180, 95)
        Me.ValueSetControl1.MaxValue = 99
        Me.ValueSetControl1.MinValue = 0
        Me.ValueSetControl1.Name = "ValueSetControl1"
        Me.ValueSetControl1.PushChange = 1
        Me.ValueSetControl1.PushMargin = 500
        Me.ValueSetControl1.RefreshWindow = Me.imgMain
        Me.ValueSetControl1.Size = New System.Drawing.Size(148, 25)
        Me.ValueSetControl1.StopChangeEvent = True
        Me.ValueSetControl1.TabIndex = 49
        Me.ValueSetControl1.Text = "ValueSetControl1"
        Me.ValueSetControl1.TextIdent = ""
        Me.ValueSetControl1.TransparentBackground = True
        Me.ValueSetControl1.UnitNo = -1
        Me.ValueSetControl1.Value = 0
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PictureBox1.Location = New System.Drawing.Point(111, 122)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(57, 4)
        Me.PictureBox1.TabIndex = 73
        Me.PictureBox1.TabStop = False
        '
        'LabelEx13
        '
        Me.LabelEx13.DataIdent = ""
        Me.LabelEx13.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.LabelEx13.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx13.Location = New System.Drawing.Point(9, 115)
        Me.LabelEx13.Name = "LabelEx13"
        Me.LabelEx13.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx13.RefreshWindow = Nothing
        Me.LabelEx13.Size = New System.Drawing.Size(113, 16)
        Me.LabelEx13.StopChangeEvent = True
        Me.LabelEx13.TabIndex = 9
        Me.LabelEx13.Text = "エッジ閾値 : "
        Me.LabelEx13.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx13.TextIdent = "EdgeLevel"
        Me.LabelEx13.TransparentBackground = True
        Me.LabelEx13.UnitNo = -1
        '
        'GroupPanel3
        '
        Me.GroupPanel3.Controls.Add(Me.rdoEdgeModeM1)
        Me.GroupPanel3.Controls.Add(Me.rdoEdgeModeM0)
        Me.GroupPanel3.FrameColor = System.Drawing.SystemColors.Control
        Me.GroupPanel3.FrameWidth = 0
        Me.GroupPanel3.Location = New System.Drawing.Point(17, 132)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(311, 51)
        Me.GroupPanel3.TabIndex = 74
        Me.GroupPanel3.TextIdent = ""
        Me.GroupPanel3.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel3.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 8.0!)
        Me.GroupPanel3.TitleText = ""
        Me.GroupPanel3.TransparentBackground = True
        '
        'rdoEdgeModeM1
        '
        Me.rdoEdgeModeM1.Checked = True
        Me.rdoEdgeModeM1.DataIdent = "edgeLevelKind"
        Me.rdoEdgeModeM1.DataType = CType(4, FZ_CustomControl.DATATYPE)
        Me.rdoEdgeModeM1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoEdgeModeM1.Location = New System.Drawing.Point(3, 28)
        Me.rdoEdgeModeM1.Name = "rdoEdgeModeM1"
        Me.rdoEdgeModeM1.RefreshWindow = Me.imgMain
        Me.rdoEdgeModeM1.Size = New System.Drawing.Size(301, 22)
        Me.rdoEdgeModeM1.TabIndex = 19
        Me.rdoEdgeModeM1.Text = "色差の値(最大442)で計測"
        Me.rdoEdgeModeM1.TextIdent = "Max255Meassure"
        Me.rdoEdgeModeM1.TransparentBackground = True
        Me.rdoEdgeModeM1.UnitNo = -1
        Me.rdoEdgeModeM1.Value = 1
        '
        'rdoEdgeModeM0
        '
        Me.rdoEdgeModeM0.Checked = True
        Me.rdoEdgeModeM0.DataIdent = "edgeLevelKind"
        Me.rdoEdgeModeM0.DataType = CType(4, FZ_CustomControl.DATATYPE)
        Me.rdoEdgeModeM0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoEdgeModeM0.Location = New System.Drawing.Point(3, 8)
        Me.rdoEdgeModeM0.Name = "rdoEdgeModeM0"
        Me.rdoEdgeModeM0.RefreshWindow = Me.imgMain
        Me.rdoEdgeModeM0.Size = New System.Drawing.Size(321, 22)
        Me.rdoEdgeModeM0.TabIndex = 18
        Me.rdoEdgeModeM0.TabStop = True
        Me.rdoEdgeModeM0.Text = "色差の幅に対する相対位置(%)で計測"
        Me.rdoEdgeModeM0.TextIdent = "PosMeassure2"
        Me.rdoEdgeModeM0.TransparentBackground = True
        Me.rdoEdgeModeM0.UnitNo = -1
        Me.rdoEdgeModeM0.Value = 0
        '
        'LabelEx14
        '
        Me.LabelEx14.DataIdent = ""
        Me.LabelEx14.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.LabelEx14.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx14.Location = New System.Drawing.Point(9, 48)
        Me.LabelEx14.Name = "LabelEx14"
        Me.LabelEx14.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx14.RefreshWindow = Nothing
        Me.LabelEx14.Size = New System.Drawing.Size(123, 16)
        Me.LabelEx14.StopChangeEvent = True
        Me.LabelEx14.TabIndex = 8
        Me.LabelEx14.Text = "Density change :"
        Me.LabelEx14.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx14.TextIdent = "DensityChg"
        Me.LabelEx14.TransparentBackground = True
        Me.LabelEx14.UnitNo = -1
        '
        'LabelEx15
        '
        Me.LabelEx15.DataIdent = ""
        Me.LabelEx15.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.LabelEx15.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx15.Location = New System.Drawing.Point(9, 97)
        Me.LabelEx15.Name = "LabelEx15"
        Me.LabelEx15.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx15.RefreshWindow = Nothing
        Me.LabelEx15.Size = New System.Drawing.Size(113, 16)
        Me.LabelEx15.StopChangeEvent = True
        Me.LabelEx15.TabIndex = 5
        Me.LabelEx15.Text = "エッジ番号 :"
        Me.LabelEx15.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx15.TextIdent = "EdgeNo"
        Me.LabelEx15.TransparentBackground = True
        Me.LabelEx15.UnitNo = -1
        '
        'sldEdgeLevelMono
        '
        Me.sldEdgeLevelMono.DataIdent = "edgeLevel"
        Me.sldEdgeLevelMono.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.sldEdgeLevelMono.DecimalDigits = 0
        Me.sldEdgeLevelMono.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldEdgeLevelMono.Interval = SMAX
        Me.sldEdgeLevelMono.LargeChange = 10
        Me.sldEdgeLevelMono.Location = New System.Drawing.Point(17, 183)
        Me.sldEdgeLevelMono.MaxValue = 100
        Me.sldEdgeLevelMono.Measurement = 0
        Me.sldEdgeLevelMono.MinValue = 0
        Me.sldEdgeLevelMono.Name = "sldEdgeLevelMono"
        Me.sldEdgeLevelMono.PushMargin = 500
        Me.sldEdgeLevelMono.RefreshWindow = Me.imgMain
        Me.sldEdgeLevelMono.Size = New System.Drawing.Size(311, 45)
        Me.sldEdgeLevelMono.SliderStyle = FZ_CustomControl.ARRAYSTYLE.NORMALVIEW
        Me.sldEdgeLevelMono.SmallChange = 1
        Me.sldEdgeLevelMono.StopChangeEvent = True
        Me.sldEdgeLevelMono.TabIndex = 1
        Me.sldEdgeLevelMono.TabStop = False
        Me.sldEdgeLevelMono.Text = "SliderSet1"
        Me.sldEdgeLevelMono.TextIdent = "EdgeLower"
        Me.sldEdgeLevelMono.TickFrequency = 20
        Me.sldEdgeLevelMono.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldEdgeLevelMono.Title = "エッジ下限："
        Me.sldEdgeLevelMono.TrackBarOnly = False
        Me.sldEdgeLevelMono.TransparentBackground = True
        Me.sldEdgeLevelMono.UnitNo = -1
        Me.sldEdgeLevelMono.Visible = False
        '
        'grpNoiseCanselM
        '
        Me.grpNoiseCanselM.Controls.Add(Me.chkCompModeM)
        Me.grpNoiseCanselM.Controls.Add(Me.valBrusacInlierDistM)
        Me.grpNoiseCanselM.Controls.Add(Me.lblBrusacInlierDistM)
        Me.grpNoiseCanselM.Controls.Add(Me.LabelEx1)
        Me.grpNoiseCanselM.Controls.Add(Me.valFncRataM)
        Me.grpNoiseCanselM.Controls.Add(Me.lblFncRataM)
        Me.grpNoiseCanselM.Controls.Add(Me.rdoFNCM)
        Me.grpNoiseCanselM.Controls.Add(Me.rdoDoNotM)
        Me.grpNoiseCanselM.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpNoiseCanselM.FrameWidth = 2
        Me.grpNoiseCanselM.Location = New System.Drawing.Point(13, 498)
        Me.grpNoiseCanselM.Name = "grpNoiseCanselM"
        Me.grpNoiseCanselM.Size = New System.Drawing.Size(341, 116)
        Me.grpNoiseCanselM.TabIndex = 2
        Me.grpNoiseCanselM.TextIdent = "approximateLine"
        Me.grpNoiseCanselM.TitleColor = System.Drawing.Color.Black
        Me.grpNoiseCanselM.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpNoiseCanselM.TitleText = "近似直線作成時ノイズ除去"
        Me.grpNoiseCanselM.TransparentBackground = False
        '
        'chkCompModeM
        '
        Me.chkCompModeM.DataIdent = "compMode"
        Me.chkCompModeM.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.chkCompModeM.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkCompModeM.Location = New System.Drawing.Point(126, 45)
        Me.chkCompModeM.Name = "chkCompModeM"
        Me.chkCompModeM.RefreshWindow = Me.imgMain
        Me.chkCompModeM.Size = New System.Drawing.Size(210, 23)
        Me.chkCompModeM.TabIndex = 56
        Me.chkCompModeM.Text = "互換性モード(Ver.5.73以前)"
        Me.chkCompModeM.TextIdent = "CompMode"
        Me.chkCompModeM.UnitNo = -1
        Me.chkCompModeM.ValueOff = 0
        Me.chkCompModeM.ValueOn = 1
        '
        'valBrusacInlierDistM
        '
        Me.valBrusacInlierDistM.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NORMALVIEW
        Me.valBrusacInlierDistM.DataIdent = "inlierDist"
        Me.valBrusacInlierDistM.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.valBrusacInlierDistM.DecimalDigits = 0
        Me.valBrusacInlierDistM.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.valBrusacInlierDistM.Interval = 10000
        Me.valBrusacInlierDistM.Location = New System.Drawing.Point(148, 70)
        Me.valBrusacInlierDistM.MaxValue = 10000
        Me.valBrusacInlierDistM.MinValue = 0
        Me.valBrusacInlierDistM.Name = "valBrusacInlierDistM"
        Me.valBrusacInlierDistM.PushChange = 1
        Me.valBrusacInlierDistM.PushMargin = 50000
        Me.valBrusacInlierDistM.RefreshWindow = Nothing
        Me.valBrusacInlierDistM.Size = New System.Drawing.Size(147, 25)
        Me.valBrusacInlierDistM.StopChangeEvent = True
        Me.valBrusacInlierDistM.TabIndex = 55
        Me.valBrusacInlierDistM.Text = "ValueSetControl1"
        Me.valBrusacInlierDistM.TextIdent = ""
        Me.valBrusacInlierDistM.TransparentBackground = True
        Me.valBrusacInlierDistM.UnitNo = -1
        Me.valBrusacInlierDistM.Value = 50
        '
        'lblBrusacInlierDistM
        '
        Me.lblBrusacInlierDistM.DataIdent = ""
        Me.lblBrusacInlierDistM.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblBrusacInlierDistM.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblBrusacInlierDistM.Location = New System.Drawing.Point(16, 74)
        Me.lblBrusacInlierDistM.Name = "lblBrusacInlierDistM"
        Me.lblBrusacInlierDistM.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBrusacInlierDistM.RefreshWindow = Nothing
        Me.lblBrusacInlierDistM.Size = New System.Drawing.Size(132, 21)
        Me.lblBrusacInlierDistM.StopChangeEvent = True
        Me.lblBrusacInlierDistM.TabIndex = 54
        Me.lblBrusacInlierDistM.Text = "判定距離(pix)："
        Me.lblBrusacInlierDistM.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBrusacInlierDistM.TextIdent = "BscDist"
        Me.lblBrusacInlierDistM.TransparentBackground = True
        Me.lblBrusacInlierDistM.UnitNo = -1
        '
        'LabelEx1
        '
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx1.Location = New System.Drawing.Point(5, 23)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(136, 15)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 52
        Me.LabelEx1.Text = "ノイズ点除去 :"
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = "NoiseCancel"
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'valFncRataM
        '
        Me.valFncRataM.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NORMALVIEW
        Me.valFncRataM.DataIdent = "fncRate"
        Me.valFncRataM.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.valFncRataM.DecimalDigits = 0
        Me.valFncRataM.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.valFncRataM.Interval = SMAX
        Me.valFncRataM.Location = New System.Drawing.Point(147, 70)
        Me.valFncRataM.MaxValue = 100
        Me.valFncRataM.MinValue = 0
        Me.valFncRataM.Name = "valFncRataM"
        Me.valFncRataM.PushChange = 1
        Me.valFncRataM.PushMargin = 500
        Me.valFncRataM.RefreshWindow = Nothing
        Me.valFncRataM.Size = New System.Drawing.Size(148, 25)
        Me.valFncRataM.StopChangeEvent = True
        Me.valFncRataM.TabIndex = 42
        Me.valFncRataM.Text = "ValueSetControl1"
        Me.valFncRataM.TextIdent = ""
        Me.valFncRataM.TransparentBackground = True
        Me.valFncRataM.UnitNo = -1
        Me.valFncRataM.Value = 50
        '
        'lblFncRataM
        '
        Me.lblFncRataM.DataIdent = ""
        Me.lblFncRataM.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblFncRataM.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFncRataM.Location = New System.Drawing.Point(16, 78)
        Me.lblFncRataM.Name = "lblFncRataM"
        Me.lblFncRataM.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFncRataM.RefreshWindow = Nothing
        Me.lblFncRataM.Size = New System.Drawing.Size(123, 21)
        Me.lblFncRataM.StopChangeEvent = True
        Me.lblFncRataM.TabIndex = 40
        Me.lblFncRataM.Text = "抽出率："
        Me.lblFncRataM.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFncRataM.TextIdent = "Rate"
        Me.lblFncRataM.TransparentBackground = True
        Me.lblFncRataM.UnitNo = -1
        '
        'rdoFNCM
        '
        Me.rdoFNCM.Checked = True
        Me.rdoFNCM.DataIdent = "noisePointCut"
        Me.rdoFNCM.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoFNCM.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoFNCM.Location = New System.Drawing.Point(237, 18)
        Me.rdoFNCM.Name = "rdoFNCM"
        Me.rdoFNCM.RefreshWindow = Nothing
        Me.rdoFNCM.Size = New System.Drawing.Size(90, 25)
        Me.rdoFNCM.TabIndex = 21
        Me.rdoFNCM.Text = "する"
        Me.rdoFNCM.TextIdent = "Fnc"
        Me.rdoFNCM.TransparentBackground = True
        Me.rdoFNCM.UnitNo = -1
        Me.rdoFNCM.Value = 1
        '
        'rdoDoNotM
        '
        Me.rdoDoNotM.Checked = True
        Me.rdoDoNotM.DataIdent = "noisePointCut"
        Me.rdoDoNotM.DataType = CType(1, FZ_CustomControl.DATATYPE)
        Me.rdoDoNotM.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDoNotM.Location = New System.Drawing.Point(146, 18)
        Me.rdoDoNotM.Name = "rdoDoNotM"
        Me.rdoDoNotM.RefreshWindow = Nothing
        Me.rdoDoNotM.Size = New System.Drawing.Size(90, 25)
        Me.rdoDoNotM.TabIndex = 20
        Me.rdoDoNotM.Text = "しない"
        Me.rdoDoNotM.TextIdent = "NoiseCancleNot"
        Me.rdoDoNotM.TransparentBackground = True
        Me.rdoDoNotM.UnitNo = -1
        Me.rdoDoNotM.Value = 0
        '
        'grpDispAreaM
        '
        Me.grpDispAreaM.Controls.Add(Me.chkAreaEnabledM)
        Me.grpDispAreaM.Controls.Add(Me.LabelEx42)
        Me.grpDispAreaM.Controls.Add(Me.valAreaNoM)
        Me.grpDispAreaM.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispAreaM.FrameWidth = 2
        Me.grpDispAreaM.Location = New System.Drawing.Point(13, 3)
        Me.grpDispAreaM.Name = "grpDispAreaM"
        Me.grpDispAreaM.Size = New System.Drawing.Size(341, 68)
        Me.grpDispAreaM.TabIndex = 3
        Me.grpDispAreaM.TextIdent = "DisplayArea"
        Me.grpDispAreaM.TitleColor = System.Drawing.Color.Black
        Me.grpDispAreaM.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDispAreaM.TitleText = "表示領域"
        Me.grpDispAreaM.TransparentBackground = False
        '
        'chkAreaEnabledM
        '
        Me.chkAreaEnabledM.DataIdent = "area_enabled0000"
        Me.chkAreaEnabledM.DataType = CType(4, FZ_CustomControl.DATATYPE)
        Me.chkAreaEnabledM.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkAreaEnabledM.Location = New System.Drawing.Point(184, 43)
        Me.chkAreaEnabledM.Name = "chkAreaEnabledM"
        Me.chkAreaEnabledM.RefreshWindow = Nothing
    End Sub
End Class
