Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'listIndex
        '
        Me.listIndex.Location = New System.Drawing.Point(10, 20)
        Me.listIndex.Name = "listIndex"
        Me.listIndex.Size = New System.Drawing.Size(320, 138)
        Me.listIndex.TabIndex = 12
        Me.listIndex.UseCompatibleStateImageBehavior = False
        Me.listIndex.View = System.Windows.Forms.View.Details
        '
        'clmNo
        '
        Me.clmNo.Text = "No."
        Me.clmNo.Width = 42
        '
        'clmOn
        '
        Me.clmOn.Text = "計測"
        Me.clmOn.Width = 80
        '
        'clmAngle
        '
        Me.clmAngle.Text = "刻み角度"
        Me.clmAngle.Width = 80
        '
        'clmMeas
        '
        Me.clmMeas.Text = "計測参考値"
        Me.clmMeas.Width = 120
        '
        'grpDispArea
        '
        Me.grpDispArea.Controls.Add(Me.lblAreaNo)
        Me.grpDispArea.Controls.Add(Me.valAreaNo)
        Me.grpDispArea.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispArea.FrameWidth = 2
        Me.grpDispArea.Location = New System.Drawing.Point(13, 1)
        Me.grpDispArea.Name = "grpDispArea"
        Me.grpDispArea.Size = New System.Drawing.Size(341, 41)
        Me.grpDispArea.TabIndex = 1
        Me.grpDispArea.TextIdent = "DisplayArea"
        Me.grpDispArea.TitleColor = System.Drawing.Color.Black
        Me.grpDispArea.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDispArea.TitleText = "表示位置"
        Me.grpDispArea.TransparentBackground = False
        '
        'lblAreaNo
        '
        Me.lblAreaNo.DataIdent = ""
        Me.lblAreaNo.DataType = FZ_CustomControl.DATATYPE.VT_BSTR
        Me.lblAreaNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAreaNo.Location = New System.Drawing.Point(11, 18)
        Me.lblAreaNo.Name = "lblAreaNo"
        Me.lblAreaNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAreaNo.RefreshWindow = Nothing
        Me.lblAreaNo.Size = New System.Drawing.Size(164, 17)
        Me.lblAreaNo.StopChangeEvent = True
        Me.lblAreaNo.TabIndex = 49
        Me.lblAreaNo.Text = "エッジ計測番号 : "
        Me.lblAreaNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAreaNo.TextIdent = "DisplayAreaNo"
        Me.lblAreaNo.TransparentBackground = True
        Me.lblAreaNo.UnitNo = -1
        '
        'valAreaNo
        '
        Me.valAreaNo.AdjustMode = FZ_CustomControl.ARRAYSTYLE.VT_Normal
        Me.valAreaNo.DataIdent = "displayRegion"
        Me.valAreaNo.DataType = FZ_CustomControl.DATATYPE.VT_INT
        Me.valAreaNo.DecimalDigits = 0
        Me.valAreaNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.valAreaNo.Interval = 100
        Me.valAreaNo.Location = New System.Drawing.Point(184, 11)
        Me.valAreaNo.MaxValue = 3599.0R
        Me.valAreaNo.MinValue = 0.0R
        Me.valAreaNo.Name = "valAreaNo"
        Me.valAreaNo.PushChange = 1.0R
        Me.valAreaNo.PushMargin = 500
        Me.valAreaNo.RefreshWindow = Me.imgMain
        Me.valAreaNo.Size = New System.Drawing.Size(144, 25)
        Me.valAreaNo.StopChangeEvent = True
        Me.valAreaNo.TabIndex = 49
        Me.valAreaNo.Text = "ValueSetControl1"
        Me.valAreaNo.TextIdent = ""
        Me.valAreaNo.TransparentBackground = True
        Me.valAreaNo.UnitNo = -1
        Me.valAreaNo.Value = 0.0R
        '
        'grpNoise
        '
        Me.grpNoise.Controls.Add(Me.LabelEx2)
        Me.grpNoise.Controls.Add(Me.LabelEx1)
        Me.grpNoise.Controls.Add(Me.SliderSet3)
        Me.grpNoise.Controls.Add(Me.picNoise)
        Me.grpNoise.Controls.Add(Me.lblNoiseWidth)
        Me.grpNoise.Controls.Add(Me.sldNoiseLevel)
        Me.grpNoise.Controls.Add(Me.valNoiseWidth)
        Me.grpNoise.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpNoise.FrameWidth = 2
        Me.grpNoise.Location = New System.Drawing.Point(13, 301)
        Me.grpNoise.Name = "grpNoise"
        Me.grpNoise.Size = New System.Drawing.Size(341, 144)
        Me.grpNoise.TabIndex = 2
        Me.grpNoise.TextIdent = "Noiseremoval"
        Me.grpNoise.TitleColor = System.Drawing.Color.Black
        Me.grpNoise.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpNoise.TitleText = "ノイズ除去"
        Me.grpNoise.TransparentBackground = False
        '
        'LabelEx2
        '
        Me.LabelEx2.DataIdent = ""
        Me.LabelEx2.DataType = FZ_CustomControl.DATATYPE.VT_BSTR
        Me.LabelEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx2.Location = New System.Drawing.Point(5, 100)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx2.RefreshWindow = Nothing
        Me.LabelEx2.Size = New System.Drawing.Size(104, 16)
        Me.LabelEx2.StopChangeEvent = True
        Me.LabelEx2.TabIndex = 4
        Me.LabelEx2.Text = "ファルタ強度 : "
        Me.LabelEx2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx2.TextIdent = "FilterStrength"
        Me.LabelEx2.TransparentBackground = True
        Me.LabelEx2.UnitNo = -1
        '
        'LabelEx1
        '
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = FZ_CustomControl.DATATYPE.VT_BSTR
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx1.Location = New System.Drawing.Point(5, 25)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(104, 16)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 4
        Me.LabelEx1.Text = "ノイズ閾値 : "
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = "NoiseLevel"
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'SliderSet3
        '
        Me.SliderSet3.DataIdent = "filterStrength"
        Me.SliderSet3.DataType = FZ_CustomControl.DATATYPE.VT_INT
        Me.SliderSet3.DecimalDigits = 0
        Me.SliderSet3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.SliderSet3.Interval = 100
        Me.SliderSet3.LargeChange = 10.0R
        Me.SliderSet3.Location = New System.Drawing.Point(16, 96)
        Me.SliderSet3.MaxValue = 100.0R
        Me.SliderSet3.Measurement = 0.0R
        Me.SliderSet3.MinValue = 0.0R
        Me.SliderSet3.Name = "SliderSet3"
        Me.SliderSet3.PushMargin = 500
        Me.SliderSet3.RefreshWindow = Me.imgMain
        Me.SliderSet3.Size = New System.Drawing.Size(312, 45)
        Me.SliderSet3.SliderStyle = FZ_CustomControl.ARRAYSTYLE.VT_Normal
        Me.SliderSet3.SmallChange = 1.0R
        Me.SliderSet3.StopChangeEvent = True
        Me.SliderSet3.TabIndex = 49
        Me.SliderSet3.TabStop = False
        Me.SliderSet3.Text = "SliderSet3"
        Me.SliderSet3.TextIdent = ""
        Me.SliderSet3.TickFrequency = 20.0R
        Me.SliderSet3.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.SliderSet3.Title = ""
        Me.SliderSet3.TrackBarOnly = False
        Me.SliderSet3.TransparentBackground = True
        Me.SliderSet3.UnitNo = -1
        '
        'picNoise
        '
        Me.picNoise.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.picNoise.Location = New System.Drawing.Point(23, 45)
        Me.picNoise.Name = "picNoise"
        Me.picNoise.Size = New System.Drawing.Size(57, 4)
        Me.picNoise.TabIndex = 50
        Me.picNoise.TabStop = False
        '
        'lblNoiseWidth
        '
        Me.lblNoiseWidth.DataIdent = ""
        Me.lblNoiseWidth.DataType = FZ_CustomControl.DATATYPE.VT_BSTR
        Me.lblNoiseWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblNoiseWidth.Location = New System.Drawing.Point(5, 71)
        Me.lblNoiseWidth.Name = "lblNoiseWidth"
        Me.lblNoiseWidth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblNoiseWidth.RefreshWindow = Nothing
        Me.lblNoiseWidth.Size = New System.Drawing.Size(166, 16)
        Me.lblNoiseWidth.StopChangeEvent = True
        Me.lblNoiseWidth.TabIndex = 37
        Me.lblNoiseWidth.Text = "ノイズ幅 : "
        Me.lblNoiseWidth.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblNoiseWidth.TextIdent = "NoiseWidth"
        Me.lblNoiseWidth.TransparentBackground = True
        Me.lblNoiseWidth.UnitNo = -1
        '
        'sldNoiseLevel
        '
        Me.sldNoiseLevel.DataIdent = "noiseLevel"
        Me.sldNoiseLevel.DataType = FZ_CustomControl.DATATYPE.VT_INT
        Me.sldNoiseLevel.DecimalDigits = 0
        Me.sldNoiseLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldNoiseLevel.Interval = 100
        Me.sldNoiseLevel.LargeChange = 10.0R
        Me.sldNoiseLevel.Location = New System.Drawing.Point(16, 20)
        Me.sldNoiseLevel.MaxValue = 442.0R
        Me.sldNoiseLevel.Measurement = 0.0R
        Me.sldNoiseLevel.MinValue = 0.0R
        Me.sldNoiseLevel.Name = "sldNoiseLevel"
        Me.sldNoiseLevel.PushMargin = 500
        Me.sldNoiseLevel.RefreshWindow = Me.imgMain
        Me.sldNoiseLevel.Size = New System.Drawing.Size(312, 45)
        Me.sldNoiseLevel.SliderStyle = FZ_CustomControl.ARRAYSTYLE.VT_Normal
        Me.sldNoiseLevel.SmallChange = 1.0R
        Me.sldNoiseLevel.StopChangeEvent = True
        Me.sldNoiseLevel.TabIndex = 3
        Me.sldNoiseLevel.TabStop = False
        Me.sldNoiseLevel.Text = "SliderSet3"
        Me.sldNoiseLevel.TextIdent = ""
        Me.sldNoiseLevel.TickFrequency = 50.0R
        Me.sldNoiseLevel.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldNoiseLevel.Title = ""
        Me.sldNoiseLevel.TrackBarOnly = False
        Me.sldNoiseLevel.TransparentBackground = True
        Me.sldNoiseLevel.UnitNo = -1
        '
        'valNoiseWidth
        '
        Me.valNoiseWidth.AdjustMode = FZ_CustomControl.ARRAYSTYLE.VT_Normal
        Me.valNoiseWidth.DataIdent = "noiseWidth"
        Me.valNoiseWidth.DataType = FZ_CustomControl.DATATYPE.VT_INT
        Me.valNoiseWidth.DecimalDigits = 0
        Me.valNoiseWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.valNoiseWidth.Interval = 100
        Me.valNoiseWidth.Location = New System.Drawing.Point(180, 66)
        Me.valNoiseWidth.MaxValue = 9999.0R
        Me.valNoiseWidth.MinValue = 0.0R
        Me.valNoiseWidth.Name = "valNoiseWidth"
        Me.valNoiseWidth.PushChange = 1.0R
        Me.valNoiseWidth.PushMargin = 500
        Me.valNoiseWidth.RefreshWindow = Me.imgMain
        Me.valNoiseWidth.Size = New System.Drawing.Size(148, 25)
        Me.valNoiseWidth.StopChangeEvent = True
        Me.valNoiseWidth.TabIndex = 36
        Me.valNoiseWidth.Text = "ValueSetControl1"
        Me.valNoiseWidth.TextIdent = ""
        Me.valNoiseWidth.TransparentBackground = True
        Me.valNoiseWidth.UnitNo = -1
        Me.valNoiseWidth.Value = 0.0R
        '
        'grpParameter
        '
        Me.grpParameter.Controls.Add(Me.lblColorLevel)
        Me.grpParameter.Controls.Add(Me.grpColorDif)
        Me.grpParameter.Controls.Add(Me.sldColorLevel)
        Me.grpParameter.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpParameter.FrameWidth = 2
        Me.grpParameter.Location = New System.Drawing.Point(13, 45)
        Me.grpParameter.Name = "grpParameter"
        Me.grpParameter.Size = New System.Drawing.Size(341, 256)
        Me.grpParameter.TabIndex = 3
        Me.grpParameter.TextIdent = "MeasParameter"
        Me.grpParameter.TitleColor = System.Drawing.Color.Black
        Me.grpParameter.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpParameter.TitleText = "計測パラメータ"
        Me.grpParameter.TransparentBackground = False
        '
        'lblColorLevel
        '
        Me.lblColorLevel.DataIdent = ""
        Me.lblColorLevel.DataType = FZ_CustomControl.DATATYPE.VT_BSTR
        Me.lblColorLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblColorLevel.Location = New System.Drawing.Point(9, 191)
        Me.lblColorLevel.Name = "lblColorLevel"
        Me.lblColorLevel.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblColorLevel.RefreshWindow = Nothing
        Me.lblColorLevel.Size = New System.Drawing.Size(148, 16)
        Me.lblColorLevel.StopChangeEvent = True
        Me.lblColorLevel.TabIndex = 12
        Me.lblColorLevel.Text = "エッジ色強調レベル : "
        Me.lblColorLevel.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblColorLevel.TextIdent = "EdgeColorLevel"
        Me.lblColorLevel.TransparentBackground = True
        Me.lblColorLevel.UnitNo = -1
        '
        'grpColorDif
        '
        Me.grpColorDif.Controls.Add(Me.limEdgeLevel)
        Me.grpColorDif.Controls.Add(Me.lblUpper)
        Me.grpColorDif.Controls.Add(Me.lblLower)
        Me.grpColorDif.Controls.Add(Me.sldEdgeLevel)
        Me.grpColorDif.Controls.Add(Me.numEdgeNo)
        Me.grpColorDif.Controls.Add(Me.picEdge)
        Me.grpColorDif.Controls.Add(Me.lblEdgeLevel)
        Me.grpColorDif.Controls.Add(Me.lblEdgeNo)
        Me.grpColorDif.Controls.Add(Me.rdoZet)
        Me.grpColorDif.Controls.Add(Me.rdoSou)
        Me.grpColorDif.FrameColor = System.Drawing.SystemColors.Control
        Me.grpColorDif.FrameWidth = 0
        Me.grpColorDif.Location = New System.Drawing.Point(5, 18)
        Me.grpColorDif.Name = "grpColorDif"
        Me.grpColorDif.Size = New System.Drawing.Size(330, 172)
        Me.grpColorDif.TabIndex = 13
        Me.grpColorDif.TextIdent = ""
        Me.grpColorDif.TitleColor = System.Drawing.Color.Black
        Me.grpColorDif.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 8.0!)
        Me.grpColorDif.TitleText = ""
        Me.grpColorDif.TransparentBackground = True
        '
        'limEdgeLevel
        '
        Me.limEdgeLevel.ArrayMode = FZ_CustomControl.ARRAYSTYLE.VT_Normal
        Me.limEdgeLevel.DataIdent = ""
        Me.limEdgeLevel.DataIdentLow = ""
        Me.limEdgeLevel.DataIdentUpp = ""
        Me.limEdgeLevel.DataType = FZ_CustomControl.DATATYPE.VT_INT_PTR
        Me.limEdgeLevel.DecimalDigits = 0
        Me.limEdgeLevel.Interval = 100
        Me.limEdgeLevel.LargeChange = 10.0R
        Me.limEdgeLevel.Location = New System.Drawing.Point(103, 78)
        Me.limEdgeLevel.LowValue = 0.0R
        Me.limEdgeLevel.MaxValue = 442.0R
        Me.limEdgeLevel.MinValue = 0.0R
        Me.limEdgeLevel.Name = "limEdgeLevel"
        Me.limEdgeLevel.PushMargin = 500
        Me.limEdgeLevel.RefreshWindow = Nothing
        Me.limEdgeLevel.Size = New System.Drawing.Size(220, 80)
        Me.limEdgeLevel.SliderPosReverse = False
        Me.limEdgeLevel.SliderStyle = FZ_CustomControl.ARRAYSTYLE.VT_Normal
        Me.limEdgeLevel.SmallChange = 1.0R
        Me.limEdgeLevel.StopChangeEvent = True
        Me.limEdgeLevel.TabIndex = 71
        Me.limEdgeLevel.Text = "LimitSlider2"
        Me.limEdgeLevel.TextIdent = ""
        Me.limEdgeLevel.TickFrequency = 25.0R
        Me.limEdgeLevel.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.limEdgeLevel.TransparentBackground = True
        Me.limEdgeLevel.UnitNo = -1
        Me.limEdgeLevel.UppValue = 255.0R
        '
        'lblUpper
        '
        Me.lblUpper.DataIdent = ""
        Me.lblUpper.DataType = FZ_CustomControl.DATATYPE.VT_BSTR
        Me.lblUpper.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblUpper.Location = New System.Drawing.Point(11, 106)
        Me.lblUpper.Name = "lblUpper"
        Me.lblUpper.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUpper.RefreshWindow = Nothing
        Me.lblUpper.Size = New System.Drawing.Size(88, 20)
        Me.lblUpper.StopChangeEvent = True
        Me.lblUpper.TabIndex = 72
        Me.lblUpper.Text = "エッジ上限："
        Me.lblUpper.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUpper.TextIdent = "EdgeUpper"
        Me.lblUpper.TransparentBackground = True
        Me.lblUpper.UnitNo = -1
        '
        'lblLower
        '
        Me.lblLower.DataIdent = ""
        Me.lblLower.DataType = FZ_CustomControl.DATATYPE.VT_BSTR
        Me.lblLower.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLower.Location = New System.Drawing.Point(11, 135)
        Me.lblLower.Name = "lblLower"
        Me.lblLower.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLower.RefreshWindow = Nothing
        Me.lblLower.Size = New System.Drawing.Size(88, 23)
        Me.lblLower.StopChangeEvent = True
        Me.lblLower.TabIndex = 70
        Me.lblLower.Text = "エッジ下限："
        Me.lblLower.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLower.TextIdent = "EdgeLower"
        Me.lblLower.TransparentBackground = True
        Me.lblLower.UnitNo = -1
        '
        'sldEdgeLevel
        '
        Me.sldEdgeLevel.DataIdent = "edgeLevel"
        Me.sldEdgeLevel.DataType = FZ_CustomControl.DATATYPE.VT_INT
        Me.sldEdgeLevel.DecimalDigits = 0
        Me.sldEdgeLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldEdgeLevel.Interval = 100
        Me.sldEdgeLevel.LargeChange = 10.0R
        Me.sldEdgeLevel.Location = New System.Drawing.Point(11, 82)
        Me.sldEdgeLevel.MaxValue = 100.0R
        Me.sldEdgeLevel.Measurement = 0.0R
        Me.sldEdgeLevel.MinValue = 0.0R
        Me.sldEdgeLevel.Name = "sldEdgeLevel"
        Me.sldEdgeLevel.PushMargin = 500
        Me.sldEdgeLevel.RefreshWindow = Me.imgMain
        Me.sldEdgeLevel.Size = New System.Drawing.Size(312, 45)
        Me.sldEdgeLevel.SliderStyle = FZ_CustomControl.ARRAYSTYLE.VT_Normal
        Me.sldEdgeLevel.SmallChange = 1.0R
        Me.sldEdgeLevel.StopChangeEvent = True
        Me.sldEdgeLevel.TabIndex = 52
        Me.sldEdgeLevel.TabStop = False
        Me.sldEdgeLevel.Text = "SliderSet1"
        Me.sldEdgeLevel.TextIdent = "EdgeLower"
        Me.sldEdgeLevel.TickFrequency = 20.0R
        Me.sldEdgeLevel.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldEdgeLevel.Title = "エッジ下限："
        Me.sldEdgeLevel.TrackBarOnly = False
        Me.sldEdgeLevel.TransparentBackground = True
        Me.sldEdgeLevel.UnitNo = -1
        Me.sldEdgeLevel.Visible = False
        '
        'numEdgeNo
        '
        Me.numEdgeNo.AdjustMode = FZ_CustomControl.ARRAYSTYLE.VT_Normal
        Me.numEdgeNo.DataIdent = "edgeNo"
        Me.numEdgeNo.DataType = FZ_CustomControl.DATATYPE.VT_INT
        Me.numEdgeNo.DecimalDigits = 0
        Me.numEdgeNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numEdgeNo.Interval = 100
        Me.numEdgeNo.Location = New System.Drawing.Point(174, 1)
        Me.numEdgeNo.MaxValue = 99.0R
        Me.numEdgeNo.MinValue = 0.0R
        Me.numEdgeNo.Name = "numEdgeNo"
        Me.numEdgeNo.PushChange = 1.0R
        Me.numEdgeNo.PushMargin = 500
        Me.numEdgeNo.RefreshWindow = Me.imgMain
        Me.numEdgeNo.Size = New System.Drawing.Size(148, 25)
        Me.numEdgeNo.StopChangeEvent = True
        Me.numEdgeNo.TabIndex = 50
        Me.numEdgeNo.Text = "ValueSetControl1"
        Me.numEdgeNo.TextIdent = ""
        Me.numEdgeNo.TransparentBackground = True
        Me.numEdgeNo.UnitNo = -1
        Me.numEdgeNo.Value = 0.0R
        '
        'picEdge
        '
        Me.picEdge.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.picEdge.Location = New System.Drawing.Point(100, 27)
        Me.picEdge.Name = "picEdge"
        Me.picEdge.Size = New System.Drawing.Size(57, 4)
        Me.picEdge.TabIndex = 73
        Me.picEdge.TabStop = False
        '
        'lblEdgeLevel
        '
        Me.lblEdgeLevel.DataIdent = ""
        Me.lblEdgeLevel.DataType = FZ_CustomControl.DATATYPE.VT_BSTR
        Me.lblEdgeLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblEdgeLevel.Location = New System.Drawing.Point(4, 22)
        Me.lblEdgeLevel.Name = "lblEdgeLevel"
        Me.lblEdgeLevel.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblEdgeLevel.RefreshWindow = Nothing
        Me.lblEdgeLevel.Size = New System.Drawing.Size(100, 16)
        Me.lblEdgeLevel.StopChangeEvent = True
        Me.lblEdgeLevel.TabIndex = 49
        Me.lblEdgeLevel.Text = "エッジ閾値 : "
        Me.lblEdgeLevel.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblEdgeLevel.TextIdent = "EdgeLevel"
        Me.lblEdgeLevel.TransparentBackground = True
        Me.lblEdgeLevel.UnitNo = -1
        '
        'lblEdgeNo
        '
        Me.lblEdgeNo.DataIdent = ""
        Me.lblEdgeNo.DataType = FZ_CustomControl.DATATYPE.VT_BSTR
        Me.lblEdgeNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblEdgeNo.Location = New System.Drawing.Point(4, 6)
        Me.lblEdgeNo.Name = "lblEdgeNo"
        Me.lblEdgeNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblEdgeNo.RefreshWindow = Nothing
        Me.lblEdgeNo.Size = New System.Drawing.Size(98, 16)
        Me.lblEdgeNo.StopChangeEvent = True
        Me.lblEdgeNo.TabIndex = 48
        Me.lblEdgeNo.Text = "エッジ番号 : "
        Me.lblEdgeNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblEdgeNo.TextIdent = "EdgeNo"
        Me.lblEdgeNo.TransparentBackground = True
        Me.lblEdgeNo.UnitNo = -1
        '
        'rdoZet
        '
        Me.rdoZet.Checked = True
        Me.rdoZet.DataIdent = "edgeLevelKind"
        Me.rdoZet.DataType = FZ_CustomControl.DATATYPE.VT_INT
        Me.rdoZet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoZet.Location = New System.Drawing.Point(21, 60)
        Me.rdoZet.Name = "rdoZet"
        Me.rdoZet.RefreshWindow = Me.imgMain
        Me.rdoZet.Size = New System.Drawing.Size(287, 22)
        Me.rdoZet.TabIndex = 17
        Me.rdoZet.TabStop = True
        Me.rdoZet.Text = "色差の値(最大442)で計測"
        Me.rdoZet.TextIdent = "Max442Meassure"
        Me.rdoZet.TransparentBackground = True
        Me.rdoZet.UnitNo = -1
        Me.rdoZet.Value = 1
        '
        'rdoSou
        '
        Me.rdoSou.Checked = True
        Me.rdoSou.DataIdent = "edgeLevelKind"
        Me.rdoSou.DataType = FZ_CustomControl.DATATYPE.VT_INT
        Me.rdoSou.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoSou.Location = New System.Drawing.Point(21, 39)
        Me.rdoSou.Name = "rdoSou"
        Me.rdoSou.RefreshWindow = Me.imgMain
        Me.rdoSou.Size = New System.Drawing.Size(310, 22)
        Me.rdoSou.TabIndex = 16
        Me.rdoSou.TabStop = True
        Me.rdoSou.Text = "色差の幅に対する相対位置(%)で計測"
        Me.rdoSou.TextIdent = "PosMeassure"
        Me.rdoSou.TransparentBackground = True
        Me.rdoSou.UnitNo = -1
        Me.rdoSou.Value = 0
        '
        'sldColorLevel
        '
        Me.sldColorLevel.DataIdent = "colorLevel"
        Me.sldColorLevel.DataType = FZ_CustomControl.DATATYPE.VT_INT
        Me.sldColorLevel.DecimalDigits = 0
        Me.sldColorLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldColorLevel.Interval = 100
        Me.sldColorLevel.LargeChange = 10.0R
        Me.sldColorLevel.Location = New System.Drawing.Point(18, 208)
        Me.sldColorLevel.MaxValue = 442.0R
        Me.sldColorLevel.Measurement = 0.0R
        Me.sldColorLevel.MinValue = 0.0R
        Me.sldColorLevel.Name = "sldColorLevel"
        Me.sldColorLevel.PushMargin = 500
        Me.sldColorLevel.RefreshWindow = Me.imgMain
        Me.sldColorLevel.Size = New System.Drawing.Size(312, 45)
        Me.sldColorLevel.SliderStyle = FZ_CustomControl.ARRAYSTYLE.VT_Normal
        Me.sldColorLevel.SmallChange = 1.0R
        Me.sldColorLevel.StopChangeEvent = True
        Me.sldColorLevel.TabIndex = 4
        Me.sldColorLevel.TabStop = False
        Me.sldColorLevel.Text = "SliderSet4"
        Me.sldColorLevel.TextIdent = ""
        Me.sldColorLevel.TickFrequency = 50.0R
        Me.sldColorLevel.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldColorLevel.Title = ""
        Me.sldColorLevel.TrackBarOnly = False
        Me.sldColorLevel.TransparentBackground = True
        Me.sldColorLevel.UnitNo = -1
        '
        'tabMenuParaM
        '
        Me.tabMenuParaM.Controls.Add(Me.grpParameterM)
        Me.tabMenuParaM.Location = New System.Drawing.Point(4, 23)
        Me.tabMenuParaM.Name = "tabMenuParaM"
        Me.tabMenuParaM.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenuParaM.TabIndex = 4
        Me.tabMenuParaM.Tag = "MONO"
        Me.tabMenuParaM.Text = "計測パラメータ(モノクロ）"
        '
        'grpParameterM
        '
        Me.grpParameterM.Controls.Add(Me.grpDiff)
        Me.grpParameterM.Controls.Add(Me.grpProj)
        Me.grpParameterM.Controls.Add(Me.grpMeasureType)
        Me.grpParameterM.Controls.Add(Me.lblDensityChange)
        Me.grpParameterM.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpParameterM.FrameWidth = 2
        Me.grpParameterM.Location = New System.Drawing.Point(13, 42)
        Me.grpParameterM.Name = "grpParameterM"
        Me.grpParameterM.Size = New System.Drawing.Size(341, 272)
        Me.grpParameterM.TabIndex = 0
        Me.grpParameterM.TextIdent = "MeasParameter"
        Me.grpParameterM.TitleColor = System.Drawing.Color.Black
        Me.grpParameterM.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpParameterM.TitleText = "計測パラメータ"
        Me.grpParameterM.TransparentBackground = False
        '
        'grpDiff
        '
        Me.grpDiff.Controls.Add(Me.rdoMonoDetectMode3)
        Me.grpDiff.Controls.Add(Me.rdoMonoDetectMode4)
        Me.grpDiff.Controls.Add(Me.rdoMonoDetectMode5)
        Me.grpDiff.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDiff.FrameWidth = 0
        Me.grpDiff.Location = New System.Drawing.Point(9, 64)
        Me.grpDiff.Name = "grpDiff"
        Me.grpDiff.Size = New System.Drawing.Size(326, 30)
        Me.grpDiff.TabIndex = 0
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
        Me.rdoMonoDetectMode3.DataType = FZ_CustomControl.DATATYPE.VT_INT
        Me.rdoMonoDetectMode3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMonoDetectMode3.Location = New System.Drawing.Point(15, 3)
        Me.rdoMonoDetectMode3.Name = "rdoMonoDetectMode3"
        Me.rdoMonoDetectMode3.RefreshWindow = Me.imgMain
        Me.rdoMonoDetectMode3.Size = New System.Drawing.Size(97, 22)
        Me.rdoMonoDetectMode3.TabIndex = 57
        Me.rdoMonoDetectMode3.TabStop = True
        Me.rdoMonoDetectMode3.Text = "絶対値"
        Me.rdoMonoDetectMode3.TextIdent = "Absolute"
        Me.rdoMonoDetectMode3.TransparentBackground = True
        Me.rdoMonoDetectMode3.UnitNo = -1
        Me.rdoMonoDetectMode3.Value = 0
        '
        'rdoMonoDetectMode4
        '
        Me.rdoMonoDetectMode4.DataIdent = "diffDetectMode"
        Me.rdoMonoDetectMode4.DataType = FZ_CustomControl.DATATYPE.VT_INT
        Me.rdoMonoDetectMode4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMonoDetectMode4.Location = New System.Drawing.Point(117, 3)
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
        Me.rdoMonoDetectMode5.DataType = FZ_CustomControl.DATATYPE.VT_INT
        Me.rdoMonoDetectMode5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMonoDetectMode5.Location = New System.Drawing.Point(220, 2)
        Me.rdoMonoDetectMode5.Name = "rdoMonoDetectMode5"
        Me.rdoMonoDetectMode5.RefreshWindow = Me.imgMain
        Me.rdoMonoDetectMode5.Size = New System.Drawing.Size(103, 23)
        Me.rdoMonoDetectMode5.TabIndex = 58
        Me.rdoMonoDetectMode5.Text = "明→暗"
        Me.rdoMonoDetectMode5.TextIdent = "lightdark"
        Me.rdoMonoDetectMode5.TransparentBackground = True
        Me.rdoMonoDetectMode5.UnitNo = -1
        Me.rdoMonoDetectMode5.Value = 2
        '
        'grpProj
        '
        Me.grpProj.Controls.Add(Me.rdoLightDark)
        Me.grpProj.Controls.Add(Me.rdoDarkLight)
        Me.grpProj.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpProj.FrameWidth = 0
        Me.grpProj.Location = New System.Drawing.Point(9, 64)
        Me.grpProj.Name = "grpProj"
        Me.grpProj.Size = New System.Drawing.Size(326, 30)
        Me.grpProj.TabIndex = 1
        Me.grpProj.TextIdent = ""
        Me.grpProj.TitleColor = System.Drawing.Color.Black
        Me.grpProj.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpProj.TitleText = ""
        Me.grpProj.TransparentBackground = False
        '
        'rdoLightDark
        '
        Me.rdoLightDark.Checked = True
        Me.rdoLightDark.DataIdent = "monoDetectMode"
        Me.rdoLightDark.DataType = FZ_CustomControl.DATATYPE.VT_INT
        Me.rdoLightDark.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoLightDark.Location = New System.Drawing.Point(117, 3)
        Me.rdoLightDark.Name = "rdoLightDark"
        Me.rdoLightDark.RefreshWindow = Me.imgMain
        Me.rdoLightDark.Size = New System.Drawing.Size(104, 25)
        Me.rdoLightDark.TabIndex = 19
        Me.rdoLightDark.TabStop = True
        Me.rdoLightDark.Text = "Light→Dark"
        Me.rdoLightDark.TextIdent = "lightdark"
        Me.rdoLightDark.TransparentBackground = True
        Me.rdoLightDark.UnitNo = -1
        Me.rdoLightDark.Value = 0
        '
        'rdoDarkLight
        '
        Me.rdoDarkLight.DataIdent = "monoDetectMode"
        Me.rdoDarkLight.DataType = FZ_CustomControl.DATATYPE.VT_INT
        Me.rdoDarkLight.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDarkLight.Location = New System.Drawing.Point(221, 3)
        Me.rdoDarkLight.Name = "rdoDarkLight"
        Me.rdoDarkLight.RefreshWindow = Me.imgMain
        Me.rdoDarkLight.Size = New System.Drawing.Size(105, 25)
        Me.rdoDarkLight.TabIndex = 20
        Me.rdoDarkLight.Text = "Dark→Light"
        Me.rdoDarkLight.TextIdent = "darklight"
        Me.rdoDarkLight.TransparentBackground = True
        Me.rdoDarkLight.UnitNo = -1
        Me.rdoDarkLight.Value = 1
        '
        'grpMeasureType
        '
        Me.grpMeasureType.Controls.Add(Me.rdoDiff)
        Me.grpMeasureType.Controls.Add(Me.rdoProj)
        Me.grpMeasureType.Controls.Add(Me.lblMeasureType)
        Me.grpMeasureType.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMeasureType.FrameWidth = 0
        Me.grpMeasureType.Location = New System.Drawing.Point(5, 18)
        Me.grpMeasureType.Name = "grpMeasureType"
        Me.grpMeasureType.Size = New System.Drawing.Size(330, 28)
        Me.grpMeasureType.TabIndex = 2
        Me.grpMeasureType.TextIdent = ""
        Me.grpMeasureType.TitleColor = System.Drawing.Color.Black
        Me.grpMeasureType.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpMeasureType.TitleText = ""
        Me.grpMeasureType.TransparentBackground = False
        '
        'rdoDiff
        '
        Me.rdoDiff.Checked = True
        Me.rdoDiff.DataIdent = "measureType"
        Me.rdoDiff.DataType = FZ_CustomControl.DATATYPE.VT_INT
        Me.rdoDiff.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDiff.Location = New System.Drawing.Point(225, 2)
        Me.rdoDiff.Name = "rdoDiff"
        Me.rdoDiff.RefreshWindow = Me.imgMain
        Me.rdoDiff.Size = New System.Drawing.Size(101, 25)
        Me.rdoDiff.TabIndex = 57
        Me.rdoDiff.TabStop = True
        Me.rdoDiff.Text = "Derivation"
        Me.rdoDiff.TextIdent = "derivation"
        Me.rdoDiff.TransparentBackground = True
        Me.rdoDiff.UnitNo = -1
        Me.rdoDiff.Value = 1
        '
        'rdoProj
        '
        Me.rdoProj.Checked = True
        Me.rdoProj.DataIdent = "measureType"
        Me.rdoProj.DataType = FZ_CustomControl.DATATYPE.VT_INT
        Me.rdoProj.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoProj.Location = New System.Drawing.Point(121, 2)
        Me.rdoProj.Name = "rdoProj"
        Me.rdoProj.RefreshWindow = Me.imgMain
        Me.rdoProj.Size = New System.Drawing.Size(104, 25)
        Me.rdoProj.TabIndex = 56
        Me.rdoProj.TabStop = True
        Me.rdoProj.Text = "Projection"
        Me.rdoProj.TextIdent = "projection"
        Me.rdoProj.TransparentBackground = True
        Me.rdoProj.UnitNo = -1
        Me.rdoProj.Value = 0
        '
        'lblMeasureType
        '
        Me.lblMeasureType.DataIdent = ""
        Me.lblMeasureType.DataType = FZ_CustomControl.DATATYPE.VT_BSTR
        Me.lblMeasureType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeasureType.Location = New System.Drawing.Point(4, 7)
        Me.lblMeasureType.Name = "lblMeasureType"
        Me.lblMeasureType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasureType.RefreshWindow = Nothing
        Me.lblMeasureType.Size = New System.Drawing.Size(256, 14)
        Me.lblMeasureType.StopChangeEvent = True
        Me.lblMeasureType.TabIndex = 55
        Me.lblMeasureType.Text = "Measure type :"
        Me.lblMeasureType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasureType.TextIdent = "MeasureType"
        Me.lblMeasureType.TransparentBackground = True
        Me.lblMeasureType.UnitNo = -1
        '
        'lblDensityChange
        '
        Me.lblDensityChange.DataIdent = ""
        Me.lblDensityChange.DataType = FZ_CustomControl.DATATYPE.VT_BSTR
        Me.lblDensityChange.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDensityChange.Location = New System.Drawing.Point(9, 48)
        Me.lblDensityChange.Name = "lblDensityChange"
        Me.lblDensityChange.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDensityChange.RefreshWindow = Nothing
        Me.lblDensityChange.Size = New System.Drawing.Size(150, 14)
        Me.lblDensityChange.StopChangeEvent = True
        Me.lblDensityChange.TabIndex = 8
        Me.lblDensityChange.Text = "Cambio de densidad :"
        Me.lblDensityChange.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDensityChange.TextIdent = "DensityChg"
        Me.lblDensityChange.TransparentBackground = True
        Me.lblDensityChange.UnitNo = -1
        '
        'tabMenuJudge
        '
        Me.tabMenuJudge.Controls.Add(Me.lblWarning2)
        Me.tabMenuJudge.Controls.Add(Me.lblWarning1)
        Me.tabMenuJudge.Controls.Add(Me.grpCenterCalc)
        Me.tabMenuJudge.Controls.Add(Me.btnMeasure)
        Me.tabMenuJudge.Controls.Add(Me.lblMeasMessage)
        Me.tabMenuJudge.Controls.Add(Me.grpJudge)
        Me.tabMenuJudge.Location = New System.Drawing.Point(4, 23)
        Me.tabMenuJudge.Name = "tabMenuJudge"
        Me.tabMenuJudge.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenuJudge.TabIndex = 5
        Me.tabMenuJudge.Text = "判定条件"
        '
        'lblWarning2
        '
        Me.lblWarning2.DataIdent = ""
        Me.lblWarning2.DataType = FZ_CustomControl.DATATYPE.VT_BSTR
        Me.lblWarning2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblWarning2.ForeColor = System.Drawing.Color.Red
        Me.lblWarning2.Location = New System.Drawing.Point(12, 144)
        Me.lblWarning2.Name = "lblWarning2"
        Me.lblWarning2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWarning2.RefreshWindow = Nothing
        Me.lblWarning2.Size = New System.Drawing.Size(359, 24)
        Me.lblWarning2.StopChangeEvent = True
        Me.lblWarning2.TabIndex = 10
        Me.lblWarning2.Text = "分割数が360以下になるように設定してください。"
        Me.lblWarning2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblWarning2.TextIdent = "WARNING2"
        Me.lblWarning2.TransparentBackground = True
        Me.lblWarning2.UnitNo = -1
        '
        'lblWarning1
        '
        Me.lblWarning1.DataIdent = ""
        Me.lblWarning1.DataType = FZ_CustomControl.DATATYPE.VT_BSTR
        Me.lblWarning1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblWarning1.ForeColor = System.Drawing.Color.Red
        Me.lblWarning1.Location = New System.Drawing.Point(13, 124)
        Me.lblWarning1.Name = "lblWarning1"
        Me.lblWarning1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWarning1.RefreshWindow = Nothing
        Me.lblWarning1.Size = New System.Drawing.Size(341, 24)
        Me.lblWarning1.StopChangeEvent = True
        Me.lblWarning1.TabIndex = 7
        Me.lblWarning1.Text = "計測時間が1分以上かかる可能性があります。"
        Me.lblWarning1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblWarning1.TextIdent = "WARNING1"
        Me.lblWarning1.TransparentBackground = True
        Me.lblWarning1.UnitNo = -1
        '
        'grpCenterCalc
        '
        Me.grpCenterCalc.Controls.Add(Me.chkCompMode)
        Me.grpCenterCalc.Controls.Add(Me.rdoAccuracy)
        Me.grpCenterCalc.Controls.Add(Me.rdoSpeed)
        Me.grpCenterCalc.Controls.Add(Me.cmbCircleType)
        Me.grpCenterCalc.Controls.Add(Me.lblCalcType)
        Me.grpCenterCalc.Controls.Add(Me.valIgnor)
        Me.grpCenterCalc.Controls.Add(Me.valInlierDist)
        Me.grpCenterCalc.Controls.Add(Me.lblIgnor)
        Me.grpCenterCalc.Controls.Add(Me.lblInlierDist)
        Me.grpCenterCalc.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCenterCalc.FrameWidth = 2
        Me.grpCenterCalc.Location = New System.Drawing.Point(13, 8)
        Me.grpCenterCalc.Name = "grpCenterCalc"
        Me.grpCenterCalc.Size = New System.Drawing.Size(341, 110)
        Me.grpCenterCalc.TabIndex = 11
        Me.grpCenterCalc.TextIdent = "grpCenterCalc"
        Me.grpCenterCalc.TitleColor = System.Drawing.Color.Black
        Me.grpCenterCalc.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpCenterCalc.TitleText = "中心算出パラメータ"
        Me.grpCenterCalc.TransparentBackground = False
        '
        'chkCompMode
        '
        Me.chkCompMode.DataIdent = "compMode"
        Me.chkCompMode.DataType = FZ_CustomControl.DATATYPE.VT_INT
        Me.chkCompMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkCompMode.Location = New System.Drawing.Point(48, 50)
        Me.chkCompMode.Name = "chkCompMode"
        Me.chkCompMode.RefreshWindow = Me.imgMain
        Me.chkCompMode.Size = New System.Drawing.Size(270, 22)
        Me.chkCompMode.TabIndex = 20
        Me.chkCompMode.Text = "互換性モード(Ver5.73以前)"
        Me.chkCompMode.TextIdent = "CompMode"
        Me.chkCompMode.UnitNo = -1
        Me.chkCompMode.ValueOff = 0
        Me.chkCompMode.ValueOn = 1
        '
        'rdoAccuracy
        '
        Me.rdoAccuracy.Checked = True
        Me.rdoAccuracy.DataIdent = "calc_type"
        Me.rdoAccuracy.DataType = FZ_CustomControl.DATATYPE.VT_INT
        Me.rdoAccuracy.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoAccuracy.Location = New System.Drawing.Point(230, 50)
        Me.rdoAccuracy.Name = "rdoAccuracy"
        Me.rdoAccuracy.RefreshWindow = Me.imgMain
    End Sub

End Class
