Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'btnAdjustArea
        '
        Me.btnAdjustArea.Name = "btnAdjustArea"
        Me.btnAdjustArea.RefreshWindow = Nothing
        Me.btnAdjustArea.Size = New System.Drawing.Size(145, 29)
        Me.btnAdjustArea.StopChangeEvent = True
        Me.btnAdjustArea.TabIndex = 64
        Me.btnAdjustArea.Text = "追従領域を変更"
        Me.btnAdjustArea.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAdjustArea.TextIdent = "ChangeAdjustArea"
        Me.btnAdjustArea.TransparentBackground = False
        Me.btnAdjustArea.UnitNo = -1
        '
        'chkViewAdjustImage
        '
        Me.chkViewAdjustImage.Checked = True
        Me.chkViewAdjustImage.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkViewAdjustImage.DataIdent = "viewAdjustImage"
        Me.chkViewAdjustImage.DataType = FZ_CustomControl.DATATYPE.UWORD
        Me.chkViewAdjustImage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkViewAdjustImage.Location = New System.Drawing.Point(20, 458)
        Me.chkViewAdjustImage.Name = "chkViewAdjustImage"
        Me.chkViewAdjustImage.RefreshWindow = Nothing
        Me.chkViewAdjustImage.Size = New System.Drawing.Size(129, 22)
        Me.chkViewAdjustImage.TabIndex = 64
        Me.chkViewAdjustImage.Text = "追従画像表示　"
        Me.chkViewAdjustImage.TextIdent = "ViewAdjustImage"
        Me.chkViewAdjustImage.UnitNo = -1
        Me.chkViewAdjustImage.ValueOff = 0
        Me.chkViewAdjustImage.ValueOn = 1
        Me.chkViewAdjustImage.Visible = False
        '
        'numBrightAverage
        '
        Me.numBrightAverage.BackColor = System.Drawing.Color.White
        Me.numBrightAverage.DataIdent = "brightAverage"
        Me.numBrightAverage.DataType = FZ_CustomControl.DATATYPE.UWORD
        Me.numBrightAverage.DecimalDigits = 2
        Me.numBrightAverage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numBrightAverage.ForeColor = System.Drawing.Color.Black
        Me.numBrightAverage.Location = New System.Drawing.Point(170, 365)
        Me.numBrightAverage.MaxValue = 20.0R
        Me.numBrightAverage.Measurement = 0.0R
        Me.numBrightAverage.MinValue = 0.0R
        Me.numBrightAverage.Name = "numBrightAverage"
        Me.numBrightAverage.RefreshWindow = Nothing
        Me.numBrightAverage.Size = New System.Drawing.Size(165, 20)
        Me.numBrightAverage.StopChangeEvent = True
        Me.numBrightAverage.TabIndex = 62
        Me.numBrightAverage.TextIdent = ""
        Me.numBrightAverage.TransparentBackground = False
        Me.numBrightAverage.UnitNo = -1
        Me.numBrightAverage.Value = 0.0R
        '
        'lblBrightAverage
        '
        Me.lblBrightAverage.DataIdent = ""
        Me.lblBrightAverage.DataType = FZ_CustomControl.DATATYPE.SINT
        Me.lblBrightAverage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblBrightAverage.Location = New System.Drawing.Point(20, 365)
        Me.lblBrightAverage.Name = "lblBrightAverage"
        Me.lblBrightAverage.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBrightAverage.RefreshWindow = Nothing
        Me.lblBrightAverage.Size = New System.Drawing.Size(163, 18)
        Me.lblBrightAverage.StopChangeEvent = True
        Me.lblBrightAverage.TabIndex = 61
        Me.lblBrightAverage.Text = "追従明度平均："
        Me.lblBrightAverage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBrightAverage.TextIdent = "AdjustBrightAve:"
        Me.lblBrightAverage.TransparentBackground = True
        Me.lblBrightAverage.UnitNo = -1
        '
        'btnAutoAdjust
        '
        Me.btnAutoAdjust.BorderColor = System.Drawing.Color.Empty
        Me.btnAutoAdjust.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnAutoAdjust.DataIdent = "btnbrightAverage"
        Me.btnAutoAdjust.DataType = FZ_CustomControl.DATATYPE.TRIG
        Me.btnAutoAdjust.DropDownMenu = Nothing
        Me.btnAutoAdjust.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnAutoAdjust.Icon = Nothing
        Me.btnAutoAdjust.IconDisabled = Nothing
        Me.btnAutoAdjust.ImageDisabled = Nothing
        Me.btnAutoAdjust.ImageEnabledOFF = Nothing
        Me.btnAutoAdjust.ImageEnabledON = Nothing
        Me.btnAutoAdjust.Location = New System.Drawing.Point(170, 389)
        Me.btnAutoAdjust.Name = "btnAutoAdjust"
        Me.btnAutoAdjust.RefreshWindow = Nothing
        Me.btnAutoAdjust.Size = New System.Drawing.Size(165, 29)
        Me.btnAutoAdjust.StopChangeEvent = True
        Me.btnAutoAdjust.TabIndex = 60
        Me.btnAutoAdjust.Text = "自動設定"
        Me.btnAutoAdjust.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAutoAdjust.TextIdent = "AutoAdjust"
        Me.btnAutoAdjust.TransparentBackground = False
        Me.btnAutoAdjust.UnitNo = -1
        '
        'lmtAdjustBright
        '
        Me.lmtAdjustBright.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Normal
        Me.lmtAdjustBright.DataIdent = ""
        Me.lmtAdjustBright.DataIdentLow = "minAdjustBright"
        Me.lmtAdjustBright.DataIdentUpp = "maxAdjustBright"
        Me.lmtAdjustBright.DataType = FZ_CustomControl.DATATYPE.UWORD
        Me.lmtAdjustBright.DecimalDigits = 2
        Me.lmtAdjustBright.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lmtAdjustBright.Interval = 100
        Me.lmtAdjustBright.LargeChange = 1.0R
        Me.lmtAdjustBright.Location = New System.Drawing.Point(99, 268)
        Me.lmtAdjustBright.LowValue = 0.0R
        Me.lmtAdjustBright.MaxValue = 20.0R
        Me.lmtAdjustBright.MinValue = 0.0R
        Me.lmtAdjustBright.Name = "lmtAdjustBright"
        Me.lmtAdjustBright.PushMargin = 500
        Me.lmtAdjustBright.RefreshWindow = Me.imgMain
        Me.lmtAdjustBright.Size = New System.Drawing.Size(235, 80)
        Me.lmtAdjustBright.SliderPosReverse = True
        Me.lmtAdjustBright.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Normal
        Me.lmtAdjustBright.SmallChange = 0.1R
        Me.lmtAdjustBright.StopChangeEvent = True
        Me.lmtAdjustBright.TabIndex = 58
        Me.lmtAdjustBright.Text = "LimitSlider2"
        Me.lmtAdjustBright.TextIdent = ""
        Me.lmtAdjustBright.TickFrequency = 1.0R
        Me.lmtAdjustBright.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.lmtAdjustBright.TransparentBackground = True
        Me.lmtAdjustBright.UnitNo = -1
        Me.lmtAdjustBright.UppValue = 10.0R
        '
        'chkBrightAdjust
        '
        Me.chkBrightAdjust.DataIdent = "adjustBright"
        Me.chkBrightAdjust.DataType = FZ_CustomControl.DATATYPE.UWORD
        Me.chkBrightAdjust.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkBrightAdjust.Location = New System.Drawing.Point(7, 244)
        Me.chkBrightAdjust.Name = "chkBrightAdjust"
        Me.chkBrightAdjust.RefreshWindow = Nothing
        Me.chkBrightAdjust.Size = New System.Drawing.Size(145, 22)
        Me.chkBrightAdjust.TabIndex = 59
        Me.chkBrightAdjust.Text = "明度追従　"
        Me.chkBrightAdjust.TextIdent = "BrightAdjust"
        Me.chkBrightAdjust.UnitNo = -1
        Me.chkBrightAdjust.ValueOff = 0
        Me.chkBrightAdjust.ValueOn = 1
        '
        'LabelEx5
        '
        Me.LabelEx5.BackColor = System.Drawing.SystemColors.ControlLight
        Me.LabelEx5.DataIdent = ""
        Me.LabelEx5.DataType = FZ_CustomControl.DATATYPE.SINT
        Me.LabelEx5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx5.Location = New System.Drawing.Point(7, 268)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx5.RefreshWindow = Nothing
        Me.LabelEx5.Size = New System.Drawing.Size(93, 25)
        Me.LabelEx5.StopChangeEvent = True
        Me.LabelEx5.TabIndex = 91
        Me.LabelEx5.Text = "追従範囲："
        Me.LabelEx5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx5.TextIdent = "AdjustRange:"
        Me.LabelEx5.TransparentBackground = True
        Me.LabelEx5.UnitNo = -1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupPanel1)
        Me.TabPage2.Controls.Add(Me.grppnlCombineSetting)
        Me.TabPage2.Controls.Add(Me.grppnlCombineState)
        Me.TabPage2.Controls.Add(Me.grppnlBrightRange)
        Me.TabPage2.Controls.Add(Me.colSet)
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(1016, 701)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "HDR設定"
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Controls.Add(Me.SliderSet1)
        Me.GroupPanel1.Controls.Add(Me.rdoHDRMode)
        Me.GroupPanel1.Controls.Add(Me.rdoHCMode)
        Me.GroupPanel1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel1.FrameWidth = 2
        Me.GroupPanel1.Location = New System.Drawing.Point(13, 15)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(341, 60)
        Me.GroupPanel1.TabIndex = 0
        Me.GroupPanel1.TextIdent = "ModeSelect"
        Me.GroupPanel1.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel1.TitleText = "モード選択"
        Me.GroupPanel1.TransparentBackground = False
        '
        'SliderSet1
        '
        Me.SliderSet1.DataIdent = "gammaParam"
        Me.SliderSet1.DataType = FZ_CustomControl.DATATYPE.UWORD
        Me.SliderSet1.DecimalDigits = 2
        Me.SliderSet1.Interval = 100
        Me.SliderSet1.LargeChange = 0.1R
        Me.SliderSet1.Location = New System.Drawing.Point(14, 109)
        Me.SliderSet1.MaxValue = 1.0R
        Me.SliderSet1.Measurement = 0.0R
        Me.SliderSet1.MinValue = 0.0R
        Me.SliderSet1.Name = "SliderSet1"
        Me.SliderSet1.PushMargin = 500
        Me.SliderSet1.RefreshWindow = Nothing
        Me.SliderSet1.Size = New System.Drawing.Size(280, 45)
        Me.SliderSet1.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Normal
        Me.SliderSet1.SmallChange = 0.01R
        Me.SliderSet1.StopChangeEvent = True
        Me.SliderSet1.TabIndex = 71
        Me.SliderSet1.TabStop = False
        Me.SliderSet1.Text = "SliderSet1"
        Me.SliderSet1.TextIdent = ""
        Me.SliderSet1.TickFrequency = 0.1R
        Me.SliderSet1.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.SliderSet1.Title = "label"
        Me.SliderSet1.TrackBarOnly = False
        Me.SliderSet1.TransparentBackground = True
        Me.SliderSet1.UnitNo = -1
        Me.SliderSet1.Visible = False
        '
        'rdoHDRMode
        '
        Me.rdoHDRMode.Checked = True
        Me.rdoHDRMode.DataIdent = "highContrastMode"
        Me.rdoHDRMode.DataType = FZ_CustomControl.DATATYPE.UWORD
        Me.rdoHDRMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoHDRMode.Location = New System.Drawing.Point(11, 26)
        Me.rdoHDRMode.Name = "rdoHDRMode"
        Me.rdoHDRMode.RefreshWindow = Nothing
        Me.rdoHDRMode.Size = New System.Drawing.Size(112, 21)
        Me.rdoHDRMode.TabIndex = 68
        Me.rdoHDRMode.TabStop = True
        Me.rdoHDRMode.Text = "HDRモード"
        Me.rdoHDRMode.TextIdent = "HDRMode"
        Me.rdoHDRMode.TransparentBackground = True
        Me.rdoHDRMode.UnitNo = -1
        Me.rdoHDRMode.Value = 0
        '
        'rdoHCMode
        '
        Me.rdoHCMode.DataIdent = "highContrastMode"
        Me.rdoHCMode.DataType = FZ_CustomControl.DATATYPE.UWORD
        Me.rdoHCMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoHCMode.Location = New System.Drawing.Point(133, 26)
        Me.rdoHCMode.Name = "rdoHCMode"
        Me.rdoHCMode.RefreshWindow = Nothing
        Me.rdoHCMode.Size = New System.Drawing.Size(181, 21)
        Me.rdoHCMode.TabIndex = 70
        Me.rdoHCMode.Text = "ハイコントラストモード"
        Me.rdoHCMode.TextIdent = "HCMode"
        Me.rdoHCMode.TransparentBackground = True
        Me.rdoHCMode.UnitNo = -1
        Me.rdoHCMode.Value = 1
        '
        'grppnlCombineSetting
        '
        Me.grppnlCombineSetting.Controls.Add(Me.sldGamma)
        Me.grppnlCombineSetting.Controls.Add(Me.radCombineGamma)
        Me.grppnlCombineSetting.Controls.Add(Me.radCombineLog)
        Me.grppnlCombineSetting.Controls.Add(Me.radCombineColor)
        Me.grppnlCombineSetting.Controls.Add(Me.LabelEx2)
        Me.grppnlCombineSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grppnlCombineSetting.FrameWidth = 2
        Me.grppnlCombineSetting.Location = New System.Drawing.Point(13, 515)
        Me.grppnlCombineSetting.Name = "grppnlCombineSetting"
        Me.grppnlCombineSetting.Size = New System.Drawing.Size(341, 73)
        Me.grppnlCombineSetting.TabIndex = 1
        Me.grppnlCombineSetting.TextIdent = "OutputSetting"
        Me.grppnlCombineSetting.TitleColor = System.Drawing.Color.Black
        Me.grppnlCombineSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grppnlCombineSetting.TitleText = "合成設定"
        Me.grppnlCombineSetting.TransparentBackground = False
        '
        'sldGamma
        '
        Me.sldGamma.DataIdent = "gammaParam"
        Me.sldGamma.DataType = FZ_CustomControl.DATATYPE.UWORD
        Me.sldGamma.DecimalDigits = 2
        Me.sldGamma.Interval = 100
        Me.sldGamma.LargeChange = 0.1R
        Me.sldGamma.Location = New System.Drawing.Point(14, 109)
        Me.sldGamma.MaxValue = 1.0R
        Me.sldGamma.Measurement = 0.0R
        Me.sldGamma.MinValue = 0.0R
        Me.sldGamma.Name = "sldGamma"
        Me.sldGamma.PushMargin = 500
        Me.sldGamma.RefreshWindow = Nothing
        Me.sldGamma.Size = New System.Drawing.Size(280, 45)
        Me.sldGamma.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Normal
        Me.sldGamma.SmallChange = 0.01R
        Me.sldGamma.StopChangeEvent = True
        Me.sldGamma.TabIndex = 71
        Me.sldGamma.TabStop = False
        Me.sldGamma.Text = "SliderSet1"
        Me.sldGamma.TextIdent = ""
        Me.sldGamma.TickFrequency = 0.1R
        Me.sldGamma.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldGamma.Title = "label"
        Me.sldGamma.TrackBarOnly = False
        Me.sldGamma.TransparentBackground = True
        Me.sldGamma.UnitNo = -1
        Me.sldGamma.Visible = False
        '
        'radCombineGamma
        '
        Me.radCombineGamma.DataIdent = "combineMode"
        Me.radCombineGamma.DataType = FZ_CustomControl.DATATYPE.UWORD
        Me.radCombineGamma.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.radCombineGamma.Location = New System.Drawing.Point(238, 45)
        Me.radCombineGamma.Name = "radCombineGamma"
        Me.radCombineGamma.RefreshWindow = Nothing
        Me.radCombineGamma.Size = New System.Drawing.Size(93, 21)
        Me.radCombineGamma.TabIndex = 69
        Me.radCombineGamma.Text = "線形"
        Me.radCombineGamma.TextIdent = "OutputLiner"
        Me.radCombineGamma.TransparentBackground = True
        Me.radCombineGamma.UnitNo = -1
        Me.radCombineGamma.Value = 2
        '
        'radCombineLog
        '
        Me.radCombineLog.Checked = True
        Me.radCombineLog.DataIdent = "combineMode"
        Me.radCombineLog.DataType = FZ_CustomControl.DATATYPE.UWORD
        Me.radCombineLog.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.radCombineLog.Location = New System.Drawing.Point(11, 45)
        Me.radCombineLog.Name = "radCombineLog"
        Me.radCombineLog.RefreshWindow = Nothing
        Me.radCombineLog.Size = New System.Drawing.Size(83, 21)
        Me.radCombineLog.TabIndex = 68
        Me.radCombineLog.TabStop = True
        Me.radCombineLog.Text = "標準"
        Me.radCombineLog.TextIdent = "OutputLog"
        Me.radCombineLog.TransparentBackground = True
        Me.radCombineLog.UnitNo = -1
        Me.radCombineLog.Value = 0
        '
        'radCombineColor
        '
        Me.radCombineColor.DataIdent = "combineMode"
        Me.radCombineColor.DataType = FZ_CustomControl.DATATYPE.UWORD
        Me.radCombineColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.radCombineColor.Location = New System.Drawing.Point(117, 45)
        Me.radCombineColor.Name = "radCombineColor"
        Me.radCombineColor.RefreshWindow = Nothing
        Me.radCombineColor.Size = New System.Drawing.Size(86, 21)
        Me.radCombineColor.TabIndex = 70
        Me.radCombineColor.Text = "色相強調"
        Me.radCombineColor.TextIdent = "OutputColor"
        Me.radCombineColor.TransparentBackground = True
        Me.radCombineColor.UnitNo = -1
        Me.radCombineColor.Value = 1
        '
        'LabelEx2
        '
        Me.LabelEx2.DataIdent = ""
        Me.LabelEx2.DataType = FZ_CustomControl.DATATYPE.SINT
        Me.LabelEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx2.Location = New System.Drawing.Point(11, 23)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx2.RefreshWindow = Nothing
        Me.LabelEx2.Size = New System.Drawing.Size(125, 24)
        Me.LabelEx2.StopChangeEvent = True
        Me.LabelEx2.TabIndex = 74
        Me.LabelEx2.Text = "合成方法："
        Me.LabelEx2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx2.TextIdent = "OutputMode:"
        Me.LabelEx2.TransparentBackground = True
        Me.LabelEx2.UnitNo = -1
        '
        'grppnlCombineState
        '
        Me.grppnlCombineState.Controls.Add(Me.lblCombineTime)
        Me.grppnlCombineState.Controls.Add(Me.lblCombineNum)
        Me.grppnlCombineState.Controls.Add(Me.lblCombineTimeIdent)
        Me.grppnlCombineState.Controls.Add(Me.lblCombineNumIdent)
        Me.grppnlCombineState.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grppnlCombineState.FrameWidth = 2
        Me.grppnlCombineState.Location = New System.Drawing.Point(13, 594)
        Me.grppnlCombineState.Name = "grppnlCombineState"
        Me.grppnlCombineState.Size = New System.Drawing.Size(341, 55)
        Me.grppnlCombineState.TabIndex = 2
        Me.grppnlCombineState.TextIdent = "CaptureResult"
        Me.grppnlCombineState.TitleColor = System.Drawing.Color.Black
        Me.grppnlCombineState.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grppnlCombineState.TitleText = "撮像設定表示"
        Me.grppnlCombineState.TransparentBackground = False
        '
        'lblCombineTime
        '
        Me.lblCombineTime.DataIdent = ""
        Me.lblCombineTime.DataType = FZ_CustomControl.DATATYPE.SINT
        Me.lblCombineTime.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCombineTime.Location = New System.Drawing.Point(264, 28)
        Me.lblCombineTime.Name = "lblCombineTime"
        Me.lblCombineTime.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCombineTime.RefreshWindow = Nothing
        Me.lblCombineTime.Size = New System.Drawing.Size(56, 24)
        Me.lblCombineTime.StopChangeEvent = True
        Me.lblCombineTime.TabIndex = 78
        Me.lblCombineTime.Text = "9999ms"
        Me.lblCombineTime.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCombineTime.TextIdent = ""
        Me.lblCombineTime.TransparentBackground = True
        Me.lblCombineTime.UnitNo = -1
        '
        'lblCombineNum
        '
        Me.lblCombineNum.DataIdent = ""
        Me.lblCombineNum.DataType = FZ_CustomControl.DATATYPE.SINT
        Me.lblCombineNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCombineNum.Location = New System.Drawing.Point(117, 28)
        Me.lblCombineNum.Name = "lblCombineNum"
        Me.lblCombineNum.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCombineNum.RefreshWindow = Nothing
        Me.lblCombineNum.Size = New System.Drawing.Size(23, 24)
        Me.lblCombineNum.StopChangeEvent = True
        Me.lblCombineNum.TabIndex = 77
        Me.lblCombineNum.Text = "00"
        Me.lblCombineNum.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCombineNum.TextIdent = ""
        Me.lblCombineNum.TransparentBackground = True
        Me.lblCombineNum.UnitNo = -1
        '
        'lblCombineTimeIdent
        '
        Me.lblCombineTimeIdent.DataIdent = ""
        Me.lblCombineTimeIdent.DataType = FZ_CustomControl.DATATYPE.SINT
        Me.lblCombineTimeIdent.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCombineTimeIdent.Location = New System.Drawing.Point(157, 28)
        Me.lblCombineTimeIdent.Name = "lblCombineTimeIdent"
        Me.lblCombineTimeIdent.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCombineTimeIdent.RefreshWindow = Nothing
        Me.lblCombineTimeIdent.Size = New System.Drawing.Size(101, 24)
        Me.lblCombineTimeIdent.StopChangeEvent = True
        Me.lblCombineTimeIdent.TabIndex = 76
        Me.lblCombineTimeIdent.Text = "合成時間："
        Me.lblCombineTimeIdent.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCombineTimeIdent.TextIdent = "CaptureTime:"
        Me.lblCombineTimeIdent.TransparentBackground = True
        Me.lblCombineTimeIdent.UnitNo = -1
        '
        'lblCombineNumIdent
        '
        Me.lblCombineNumIdent.DataIdent = ""
        Me.lblCombineNumIdent.DataType = FZ_CustomControl.DATATYPE.SINT
        Me.lblCombineNumIdent.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCombineNumIdent.Location = New System.Drawing.Point(14, 28)
        Me.lblCombineNumIdent.Name = "lblCombineNumIdent"
        Me.lblCombineNumIdent.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCombineNumIdent.RefreshWindow = Nothing
        Me.lblCombineNumIdent.Size = New System.Drawing.Size(97, 24)
        Me.lblCombineNumIdent.StopChangeEvent = True
        Me.lblCombineNumIdent.TabIndex = 75
        Me.lblCombineNumIdent.Text = "撮像回数： "
        Me.lblCombineNumIdent.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCombineNumIdent.TextIdent = "CaptureNum:"
        Me.lblCombineNumIdent.TransparentBackground = True
        Me.lblCombineNumIdent.UnitNo = -1
        '
        'grppnlBrightRange
        '
        Me.grppnlBrightRange.Controls.Add(Me.chkShutterNum)
        Me.grppnlBrightRange.Controls.Add(Me.valShutterNum)
        Me.grppnlBrightRange.Controls.Add(Me.imgHistgram)
        Me.grppnlBrightRange.Controls.Add(Me.btnAutoBright)
        Me.grppnlBrightRange.Controls.Add(Me.pnlHDRMode)
        Me.grppnlBrightRange.Controls.Add(Me.pnlHCMode)
        Me.grppnlBrightRange.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grppnlBrightRange.FrameWidth = 2
        Me.grppnlBrightRange.Location = New System.Drawing.Point(13, 80)
        Me.grppnlBrightRange.Name = "grppnlBrightRange"
        Me.grppnlBrightRange.Size = New System.Drawing.Size(341, 429)
        Me.grppnlBrightRange.TabIndex = 3
        Me.grppnlBrightRange.TextIdent = "CombineSetting"
        Me.grppnlBrightRange.TitleColor = System.Drawing.Color.Black
        Me.grppnlBrightRange.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grppnlBrightRange.TitleText = "撮像設定"
        Me.grppnlBrightRange.TransparentBackground = True
        '
        'chkShutterNum
        '
        Me.chkShutterNum.DataIdent = "setShutterNum"
        Me.chkShutterNum.DataType = FZ_CustomControl.DATATYPE.UWORD
        Me.chkShutterNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkShutterNum.Location = New System.Drawing.Point(19, 389)
        Me.chkShutterNum.Name = "chkShutterNum"
        Me.chkShutterNum.RefreshWindow = Nothing
        Me.chkShutterNum.Size = New System.Drawing.Size(148, 22)
        Me.chkShutterNum.TabIndex = 83
        Me.chkShutterNum.Text = "撮像枚数指定："
        Me.chkShutterNum.TextIdent = "CombineNumSet:"
        Me.chkShutterNum.UnitNo = -1
        Me.chkShutterNum.ValueOff = 0
        Me.chkShutterNum.ValueOn = 1
        '
        'valShutterNum
        '
        Me.valShutterNum.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Normal
        Me.valShutterNum.DataIdent = "shutterNum"
        Me.valShutterNum.DataType = FZ_CustomControl.DATATYPE.UWORD
        Me.valShutterNum.DecimalDigits = 0
        Me.valShutterNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.valShutterNum.Interval = 100
        Me.valShutterNum.Location = New System.Drawing.Point(185, 384)
        Me.valShutterNum.MaxValue = 16
        Me.valShutterNum.MinValue = 2
        Me.valShutterNum.Name = "valShutterNum"
        Me.valShutterNum.PushChange = 1.0R
        Me.valShutterNum.PushMargin = 500
        Me.valShutterNum.RefreshWindow = Nothing
        Me.valShutterNum.Size = New System.Drawing.Size(149, 25)
        Me.valShutterNum.StopChangeEvent = True
        Me.valShutterNum.TabIndex = 82
        Me.valShutterNum.Text = "ValueSetControl1"
        Me.valShutterNum.TextIdent = ""
        Me.valShutterNum.TransparentBackground = True
        Me.valShutterNum.UnitNo = -1
        Me.valShutterNum.Value = 6.0R
        '
        'imgHistgram
        '
        Me.imgHistgram.BackColor = System.Drawing.Color.Black
        Me.imgHistgram.CurrentCursorState = FZ_CustomControl.CursorState.Normal
        Me.imgHistgram.DrawColor = System.Drawing.Color.Green
        Me.imgHistgram.DrawWidth = 2
        Me.imgHistgram.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.imgHistgram.FrameColor = System.Drawing.Color.LightBlue
        Me.imgHistgram.FrameVisible = False
        Me.imgHistgram.FrameWidth = CType(2, UInteger)
        Me.imgHistgram.HandMode = False
        Me.imgHistgram.IgnoreHandMode = False
        Me.imgHistgram.Image = Nothing
        Me.imgHistgram.ImageGraphic = Nothing
        Me.imgHistgram.Location = New System.Drawing.Point(27, 24)
        Me.imgHistgram.magnification = 1.0R
        Me.imgHistgram.Name = "imgHistgram"
        Me.imgHistgram.origin = New System.Drawing.Point(0, 0)
        Me.imgHistgram.Size = New System.Drawing.Size(280, 210)
        Me.imgHistgram.subNo = 1
        Me.imgHistgram.TabIndex = 49
        Me.imgHistgram.throughDisp = False
        Me.imgHistgram.TransparentBackground = True
        Me.imgHistgram.unitNo = -1
        Me.imgHistgram.ZoomPosX = 0
        Me.imgHistgram.ZoomPosY = 0
        Me.imgHistgram.ZoomRate = 100.0R
        '
        'btnAutoBright
        '
        Me.btnAutoBright.BorderColor = System.Drawing.Color.Empty
        Me.btnAutoBright.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnAutoBright.DataIdent = ""
        Me.btnAutoBright.DataType = FZ_CustomControl.DATATYPE.SINT
        Me.btnAutoBright.DropDownMenu = Nothing
        Me.btnAutoBright.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnAutoBright.Icon = Nothing
        Me.btnAutoBright.IconDisabled = Nothing
        Me.btnAutoBright.ImageDisabled = Nothing
        Me.btnAutoBright.ImageEnabledOFF = Nothing
        Me.btnAutoBright.ImageEnabledON = Nothing
        Me.btnAutoBright.Location = New System.Drawing.Point(165, 236)
        Me.btnAutoBright.Name = "btnAutoBright"
        Me.btnAutoBright.RefreshWindow = Nothing
        Me.btnAutoBright.Size = New System.Drawing.Size(129, 25)
        Me.btnAutoBright.StopChangeEvent = True
        Me.btnAutoBright.TabIndex = 67
        Me.btnAutoBright.Text = "自動設定"
        Me.btnAutoBright.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAutoBright.TextIdent = ""
        Me.btnAutoBright.TransparentBackground = False
        Me.btnAutoBright.UnitNo = -1
        Me.btnAutoBright.Visible = False
        '
        'pnlHDRMode
        '
        Me.pnlHDRMode.BorderColor = System.Drawing.Color.Empty
        Me.pnlHDRMode.Controls.Add(Me.lblMaxBright)
        Me.pnlHDRMode.Controls.Add(Me.lblMinBright)
        Me.pnlHDRMode.Controls.Add(Me.lmtBrightRange)
        Me.pnlHDRMode.Controls.Add(Me.lblBrightRange)
        Me.pnlHDRMode.ImageDrawMode = FZ_CustomControl.DrawMode.ImageFull
        Me.pnlHDRMode.Location = New System.Drawing.Point(3, 240)
        Me.pnlHDRMode.Name = "pnlHDRMode"
        Me.pnlHDRMode.PanelImage = Nothing
        Me.pnlHDRMode.Size = New System.Drawing.Size(335, 134)
        Me.pnlHDRMode.TabIndex = 84
        Me.pnlHDRMode.TransparentBackground = True
        '
        'lblMaxBright
        '
        Me.lblMaxBright.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lblMaxBright.DataIdent = ""
        Me.lblMaxBright.DataType = FZ_CustomControl.DATATYPE.SINT
        Me.lblMaxBright.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMaxBright.Location = New System.Drawing.Point(16, 77)
        Me.lblMaxBright.Name = "lblMaxBright"
        Me.lblMaxBright.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMaxBright.RefreshWindow = Nothing
        Me.lblMaxBright.Size = New System.Drawing.Size(47, 25)
        Me.lblMaxBright.StopChangeEvent = True
        Me.lblMaxBright.TabIndex = 90
        Me.lblMaxBright.Text = "最大："
        Me.lblMaxBright.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblMaxBright.TextIdent = "MaxBright:"
        Me.lblMaxBright.TransparentBackground = True
        Me.lblMaxBright.UnitNo = -1
        '
        'lblMinBright
        '
        Me.lblMinBright.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lblMinBright.DataIdent = ""
        Me.lblMinBright.DataType = FZ_CustomControl.DATATYPE.SINT
        Me.lblMinBright.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMinBright.Location = New System.Drawing.Point(16, 46)
        Me.lblMinBright.Name = "lblMinBright"
        Me.lblMinBright.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMinBright.RefreshWindow = Nothing
        Me.lblMinBright.Size = New System.Drawing.Size(47, 25)
        Me.lblMinBright.StopChangeEvent = True
        Me.lblMinBright.TabIndex = 89
        Me.lblMinBright.Text = "最小："
        Me.lblMinBright.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblMinBright.TextIdent = "MinBright:"
        Me.lblMinBright.TransparentBackground = True
        Me.lblMinBright.UnitNo = -1
        '
        'lmtBrightRange
        '
        Me.lmtBrightRange.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Normal
        Me.lmtBrightRange.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lmtBrightRange.DataIdent = ""
        Me.lmtBrightRange.DataIdentLow = "minBright"
        Me.lmtBrightRange.DataIdentUpp = "maxBright"
        Me.lmtBrightRange.DataType = FZ_CustomControl.DATATYPE.UWORD
        Me.lmtBrightRange.DecimalDigits = 2
        Me.lmtBrightRange.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lmtBrightRange.Interval = 100
        Me.lmtBrightRange.LargeChange = 1.0R
        Me.lmtBrightRange.Location = New System.Drawing.Point(96, 23)
        Me.lmtBrightRange.LowValue = 0.0R
        Me.lmtBrightRange.MaxValue = 20.0R
        Me.lmtBrightRange.MinValue = 0.0R
        Me.lmtBrightRange.Name = "lmtBrightRange"
        Me.lmtBrightRange.PushMargin = 500
        Me.lmtBrightRange.RefreshWindow = Me.imgMain
        Me.lmtBrightRange.Size = New System.Drawing.Size(235, 80)
        Me.lmtBrightRange.SliderPosReverse = True
        Me.lmtBrightRange.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Normal
        Me.lmtBrightRange.SmallChange = 0.1R
        Me.lmtBrightRange.StopChangeEvent = True
        Me.lmtBrightRange.TabIndex = 87
        Me.lmtBrightRange.Text = "LimitSlider1"
        Me.lmtBrightRange.TextIdent = ""
        Me.lmtBrightRange.TickFrequency = 1.0R
        Me.lmtBrightRange.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.lmtBrightRange.TransparentBackground = True
        Me.lmtBrightRange.UnitNo = -1
        Me.lmtBrightRange.UppValue = 10.0R
        '
        'lblBrightRange
        '
        Me.lblBrightRange.BackColor = System.Drawing.SystemColors.ControlLight
        Me.lblBrightRange.DataIdent = ""
        Me.lblBrightRange.DataType = FZ_CustomControl.DATATYPE.SINT
        Me.lblBrightRange.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblBrightRange.Location = New System.Drawing.Point(4, 23)
        Me.lblBrightRange.Name = "lblBrightRange"
        Me.lblBrightRange.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBrightRange.RefreshWindow = Nothing
        Me.lblBrightRange.Size = New System.Drawing.Size(87, 25)
        Me.lblBrightRange.StopChangeEvent = True
        Me.lblBrightRange.TabIndex = 88
        Me.lblBrightRange.Text = "明度範囲："
        Me.lblBrightRange.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBrightRange.TextIdent = "BrightRange:"
        Me.lblBrightRange.TransparentBackground = True
        Me.lblBrightRange.UnitNo = -1
        '
        'pnlHCMode
        '
        Me.pnlHCMode.BorderColor = System.Drawing.Color.Empty
        Me.pnlHCMode.Controls.Add(Me.sldHCBrightRange)
        Me.pnlHCMode.Controls.Add(Me.sldHCBrightAve)
        Me.pnlHCMode.ImageDrawMode = FZ_CustomControl.DrawMode.ImageFull
        Me.pnlHCMode.Location = New System.Drawing.Point(15, 240)
        Me.pnlHCMode.Name = "pnlHCMode"
        Me.pnlHCMode.PanelImage = Nothing
        Me.pnlHCMode.Size = New System.Drawing.Size(323, 133)
        Me.pnlHCMode.TabIndex = 85
        Me.pnlHCMode.TransparentBackground = True
        Me.pnlHCMode.Visible = False
        '
        'sldHCBrightRange
        '
        Me.sldHCBrightRange.DataIdent = "hcBrightRange"
        Me.sldHCBrightRange.DataType = FZ_CustomControl.DATATYPE.UWORD
        Me.sldHCBrightRange.DecimalDigits = 2
        Me.sldHCBrightRange.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldHCBrightRange.Interval = 100
        Me.sldHCBrightRange.LargeChange = 0.1R
        Me.sldHCBrightRange.Location = New System.Drawing.Point(17, 84)
        Me.sldHCBrightRange.MaxValue = 1.0R
        Me.sldHCBrightRange.Measurement = 1.0R
        Me.sldHCBrightRange.MinValue = 0.01R
        Me.sldHCBrightRange.Name = "sldHCBrightRange"
        Me.sldHCBrightRange.PushMargin = 500
        Me.sldHCBrightRange.RefreshWindow = Nothing
        Me.sldHCBrightRange.Size = New System.Drawing.Size(288, 45)
        Me.sldHCBrightRange.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Normal
        Me.sldHCBrightRange.SmallChange = 0.01R
        Me.sldHCBrightRange.StopChangeEvent = True
        Me.sldHCBrightRange.TabIndex = 90
        Me.sldHCBrightRange.TabStop = False
        Me.sldHCBrightRange.Text = "SliderSet3"
        Me.sldHCBrightRange.TextIdent = "HCBrightRange:"
        Me.sldHCBrightRange.TickFrequency = 0.1R
        Me.sldHCBrightRange.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldHCBrightRange.Title = "明度幅："
        Me.sldHCBrightRange.TrackBarOnly = False
        Me.sldHCBrightRange.TransparentBackground = True
        Me.sldHCBrightRange.UnitNo = -1
        '
        'sldHCBrightAve
        '
        Me.sldHCBrightAve.DataIdent = "hcAveBright"
        Me.sldHCBrightAve.DataType = FZ_CustomControl.DATATYPE.UWORD
        Me.sldHCBrightAve.DecimalDigits = 2
        Me.sldHCBrightAve.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldHCBrightAve.Interval = 100
        Me.sldHCBrightAve.LargeChange = 0.1R
        Me.sldHCBrightAve.Location = New System.Drawing.Point(17, 11)
        Me.sldHCBrightAve.MaxValue = 20.0R
        Me.sldHCBrightAve.Measurement = 11.0R
        Me.sldHCBrightAve.MinValue = 0.0R
        Me.sldHCBrightAve.Name = "sldHCBrightAve"
        Me.sldHCBrightAve.PushMargin = 500
        Me.sldHCBrightAve.RefreshWindow = Nothing
        Me.sldHCBrightAve.Size = New System.Drawing.Size(288, 70)
        Me.sldHCBrightAve.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Bar
        Me.sldHCBrightAve.SmallChange = 0.01R
        Me.sldHCBrightAve.StopChangeEvent = True
        Me.sldHCBrightAve.TabIndex = 89
        Me.sldHCBrightAve.TabStop = False
        Me.sldHCBrightAve.Text = "SliderSet2"
        Me.sldHCBrightAve.TextIdent = "HCBrightAve:"
        Me.sldHCBrightAve.TickFrequency = 1.0R
        Me.sldHCBrightAve.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldHCBrightAve.Title = "明度平均："
        Me.sldHCBrightAve.TrackBarOnly = False
        Me.sldHCBrightAve.TransparentBackground = True
        Me.sldHCBrightAve.UnitNo = -1
        '
        'colSet
        '
        Me.colSet.B = 0
        Me.colSet.ColorRangeSupport = False
        Me.colSet.CompactMode = True
        Me.colSet.DataIdent = ""
        Me.colSet.DataIdent_B = "colorB1"
        Me.colSet.DataIdent_G = "colorG1"
        Me.colSet.DataIdent_GB = ""
        Me.colSet.DataIdent_GG = ""
        Me.colSet.DataIdent_GR = ""
        Me.colSet.DataIdent_R = "colorR1"
        Me.colSet.DataType = FZ_CustomControl.DATATYPE.UWORD
        Me.colSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.colSet.G = 0
        Me.colSet.GB = 0
        Me.colSet.GG = 0
        Me.colSet.GR = 0
        Me.colSet.ImageWindow = Me.imgMain
        Me.colSet.Location = New System.Drawing.Point(40, 114)
        Me.colSet.Name = "colSet"
        Me.colSet.R = 0
        Me.colSet.RefreshWindow = Me.imgMain
        Me.colSet.Size = New System.Drawing.Size(225, 175)
        Me.colSet.StopChangeEvent = True
        Me.colSet.TabIndex = 84
        Me.colSet.TextIdent = ""
        Me.colSet.TransparentBackground = True
        Me.colSet.UnitNo = -1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.imgMainToolStrip)
        Me.TabPage1.Controls.Add(Me.btn1Shot)
        Me.TabPage1.Controls.Add(Me.btnViewChange)
        Me.TabPage1.Controls.Add(Me.grpSelectSet)
        Me.TabPage1.Controls.Add(Me.btnHelp)
        Me.TabPage1.Controls.Add(Me.btnCancel)
        Me.TabPage1.Controls.Add(Me.btnOK)
        Me.TabPage1.Controls.Add(Me.imgMain)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(1016, 701)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Tag = ""
        Me.TabPage1.Text = "カメラ設定 "
        '
        'imgMainToolStrip
        '
        Me.imgMainToolStrip.DataIdent = ""
        Me.imgMainToolStrip.DataType = FZ_CustomControl.DATATYPE.SINT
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
        Me.imgMainToolStrip.TabIndex = 58
        Me.imgMainToolStrip.TextIdent = ""
        Me.imgMainToolStrip.ThumbnailVisible = False
        Me.imgMainToolStrip.TransparentBackground = True
        Me.imgMainToolStrip.UnitNo = -1
        Me.imgMainToolStrip.ZoomMax = 16.0R
        Me.imgMainToolStrip.ZoomMin = 0.01R
        Me.imgMainToolStrip.ZoomRatio = 0.1R
        '
        'btn1Shot
        '
        Me.btn1Shot.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.btn1Shot.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn1Shot.ForeColor = System.Drawing.SystemColors.Control
        Me.btn1Shot.Image = Global.CameraImageHDR_UI.My.Resources.Resources.UnitMeasure2
        Me.btn1Shot.Location = New System.Drawing.Point(408, 536)
        Me.btn1Shot.Name = "btn1Shot"
        Me.btn1Shot.Size = New System.Drawing.Size(32, 30)
        Me.btn1Shot.TabIndex = 57
        Me.btn1Shot.UseVisualStyleBackColor = False
        '
        'btnViewChange
        '
        Me.btnViewChange.BackColor = System.Drawing.Color.FromArgb(CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(248, Byte), Integer))
        Me.btnViewChange.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnViewChange.ForeColor = System.Drawing.SystemColors.Control
        Me.btnViewChange.Image = Global.CameraImageHDR_UI.My.Resources.Resources.Through1
        Me.btnViewChange.Location = New System.Drawing.Point(376, 536)
        Me.btnViewChange.Name = "btnViewChange"
        Me.btnViewChange.Size = New System.Drawing.Size(32, 30)
        Me.btnViewChange.TabIndex = 56
        Me.btnViewChange.UseVisualStyleBackColor = False
        '
        'grpSelectSet
        '
        Me.grpSelectSet.Controls.Add(Me.cmbCameraNo)
        Me.grpSelectSet.Controls.Add(Me.lblCameraNo)
        Me.grpSelectSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpSelectSet.FrameWidth = 2
        Me.grpSelectSet.Location = New System.Drawing.Point(13, 15)
        Me.grpSelectSet.Name = "grpSelectSet"
        Me.grpSelectSet.Size = New System.Drawing.Size(341, 54)
        Me.grpSelectSet.TabIndex = 0
        Me.grpSelectSet.TextIdent = ""
        Me.grpSelectSet.TitleColor = System.Drawing.Color.Black
        Me.grpSelectSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpSelectSet.TitleText = "選択設定"
        Me.grpSelectSet.TransparentBackground = False
        '
        'cmbCameraNo
        '
        Me.cmbCameraNo.DataIdent = ""
        Me.cmbCameraNo.DataType = FZ_CustomControl.DATATYPE.SINT
        Me.cmbCameraNo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbCameraNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbCameraNo.Location = New System.Drawing.Point(174, 19)
        Me.cmbCameraNo.Name = "cmbCameraNo"
        Me.cmbCameraNo.RefreshWindow = Nothing
        Me.cmbCameraNo.Size = New System.Drawing.Size(147, 21)
        Me.cmbCameraNo.TabIndex = 2
        Me.cmbCameraNo.UnitNo = -1
        '
        'lblCameraNo
        '
        Me.lblCameraNo.DataIdent = ""
        Me.lblCameraNo.DataType = FZ_CustomControl.DATATYPE.SINT
        Me.lblCameraNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCameraNo.Location = New System.Drawing.Point(13, 22)
        Me.lblCameraNo.Name = "lblCameraNo"
        Me.lblCameraNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCameraNo.RefreshWindow = Nothing
        Me.lblCameraNo.Size = New System.Drawing.Size(100, 17)
        Me.lblCameraNo.StopChangeEvent = True
        Me.lblCameraNo.TabIndex = 0
        Me.lblCameraNo.Text = "カメラNo : "
        Me.lblCameraNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCameraNo.TextIdent = ""
        Me.lblCameraNo.TransparentBackground = True
        Me.lblCameraNo.UnitNo = -1
        '
        'btnHelp
        '
        Me.btnHelp.BorderColor = System.Drawing.Color.Empty
        Me.btnHelp.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnHelp.DataIdent = ""
        Me.btnHelp.DataType = FZ_CustomControl.DATATYPE.SINT
        Me.btnHelp.DropDownMenu = Nothing
        Me.btnHelp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnHelp.Icon = Nothing
        Me.btnHelp.IconDisabled = Nothing
        Me.btnHelp.ImageDisabled = Nothing
        Me.btnHelp.ImageEnabledOFF = Nothing
        Me.btnHelp.ImageEnabledON = Nothing
        Me.btnHelp.Location = New System.Drawing.Point(3, 659)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.RefreshWindow = Nothing
        Me.btnHelp.Size = New System.Drawing.Size(80, 40)
        Me.btnHelp.StopChangeEvent = True
        Me.btnHelp.TabIndex = 40
        Me.btnHelp.Text = "ヘルプ"
        Me.btnHelp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnHelp.TextIdent = "Help"
        Me.btnHelp.TransparentBackground = False
        Me.btnHelp.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnCancel.DataIdent = ""
    End Sub

End Class
