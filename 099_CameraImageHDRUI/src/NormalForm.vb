Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region " Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'numBai
        '
        Me.numBai.StopChangeEvent = True
        Me.numBai.TabIndex = 29
        Me.numBai.TextIdent = ""
        Me.numBai.TransparentBackground = False
        Me.numBai.UnitNo = -1
        Me.numBai.Value = 1.0R
        '
        'lblBai
        '
        Me.lblBai.DataIdent = ""
        Me.lblBai.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.lblBai.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblBai.Location = New System.Drawing.Point(17, 113)
        Me.lblBai.Name = "lblBai"
        Me.lblBai.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBai.RefreshWindow = Nothing
        Me.lblBai.Size = New System.Drawing.Size(108, 16)
        Me.lblBai.StopChangeEvent = True
        Me.lblBai.TabIndex = 25
        Me.lblBai.Text = "倍率："
        Me.lblBai.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBai.TextIdent = ""
        Me.lblBai.TransparentBackground = True
        Me.lblBai.UnitNo = -1
        '
        'lblOriginPoint
        '
        Me.lblOriginPoint.DataIdent = ""
        Me.lblOriginPoint.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.lblOriginPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOriginPoint.Location = New System.Drawing.Point(17, 77)
        Me.lblOriginPoint.Name = "lblOriginPoint"
        Me.lblOriginPoint.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOriginPoint.RefreshWindow = Nothing
        Me.lblOriginPoint.Size = New System.Drawing.Size(108, 16)
        Me.lblOriginPoint.StopChangeEvent = True
        Me.lblOriginPoint.TabIndex = 24
        Me.lblOriginPoint.Text = "原点座標："
        Me.lblOriginPoint.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOriginPoint.TextIdent = ""
        Me.lblOriginPoint.TransparentBackground = True
        Me.lblOriginPoint.UnitNo = -1
        '
        'lblPintMemo
        '
        Me.lblPintMemo.DataIdent = ""
        Me.lblPintMemo.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.lblPintMemo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPintMemo.Location = New System.Drawing.Point(8, 168)
        Me.lblPintMemo.Name = "lblPintMemo"
        Me.lblPintMemo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPintMemo.RefreshWindow = Nothing
        Me.lblPintMemo.Size = New System.Drawing.Size(253, 16)
        Me.lblPintMemo.StopChangeEvent = True
        Me.lblPintMemo.TabIndex = 23
        Me.lblPintMemo.Text = "画像をクリックすると点が追加されます"
        Me.lblPintMemo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPintMemo.TextIdent = "PointClickMes"
        Me.lblPintMemo.TransparentBackground = True
        Me.lblPintMemo.UnitNo = -1
        '
        'lblPoint
        '
        Me.lblPoint.DataIdent = ""
        Me.lblPoint.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.lblPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPoint.Location = New System.Drawing.Point(17, 42)
        Me.lblPoint.Name = "lblPoint"
        Me.lblPoint.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPoint.RefreshWindow = Nothing
        Me.lblPoint.Size = New System.Drawing.Size(108, 16)
        Me.lblPoint.StopChangeEvent = True
        Me.lblPoint.TabIndex = 23
        Me.lblPoint.Text = "座標系："
        Me.lblPoint.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPoint.TextIdent = ""
        Me.lblPoint.TransparentBackground = True
        Me.lblPoint.UnitNo = -1
        '
        'GroupPanel6
        '
        Me.GroupPanel6.Controls.Add(Me.rdoVal)
        Me.GroupPanel6.Controls.Add(Me.rdoPoint)
        Me.GroupPanel6.Controls.Add(Me.rdoSampling)
        Me.GroupPanel6.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel6.FrameWidth = 2
        Me.GroupPanel6.Location = New System.Drawing.Point(13, 15)
        Me.GroupPanel6.Name = "GroupPanel6"
        Me.GroupPanel6.Size = New System.Drawing.Size(341, 81)
        Me.GroupPanel6.TabIndex = 3
        Me.GroupPanel6.TextIdent = ""
        Me.GroupPanel6.TitleColor = System.Drawing.SystemColors.WindowText
        Me.GroupPanel6.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel6.TitleText = "キャリブレーション指定方法"
        Me.GroupPanel6.TransparentBackground = False
        '
        'rdoVal
        '
        Me.rdoVal.Checked = True
        Me.rdoVal.DataIdent = ""
        Me.rdoVal.DataType = FZ_CustomControl.DATATYPE.BOOLEAN_TYPE
        Me.rdoVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoVal.Location = New System.Drawing.Point(199, 23)
        Me.rdoVal.Name = "rdoVal"
        Me.rdoVal.RefreshWindow = Nothing
        Me.rdoVal.Size = New System.Drawing.Size(124, 22)
        Me.rdoVal.TabIndex = 29
        Me.rdoVal.TabStop = True
        Me.rdoVal.Text = "数値指定"
        Me.rdoVal.TextIdent = ""
        Me.rdoVal.TransparentBackground = True
        Me.rdoVal.UnitNo = -1
        Me.rdoVal.Value = 0
        '
        'rdoPoint
        '
        Me.rdoPoint.Checked = True
        Me.rdoPoint.DataIdent = ""
        Me.rdoPoint.DataType = FZ_CustomControl.DATATYPE.BOOLEAN_TYPE
        Me.rdoPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoPoint.Location = New System.Drawing.Point(15, 23)
        Me.rdoPoint.Name = "rdoPoint"
        Me.rdoPoint.RefreshWindow = Nothing
        Me.rdoPoint.Size = New System.Drawing.Size(148, 22)
        Me.rdoPoint.TabIndex = 4
        Me.rdoPoint.TabStop = True
        Me.rdoPoint.Text = "点指定"
        Me.rdoPoint.TextIdent = ""
        Me.rdoPoint.TransparentBackground = True
        Me.rdoPoint.UnitNo = -1
        Me.rdoPoint.Value = 0
        '
        'rdoSampling
        '
        Me.rdoSampling.Checked = True
        Me.rdoSampling.DataIdent = ""
        Me.rdoSampling.DataType = FZ_CustomControl.DATATYPE.BOOLEAN_TYPE
        Me.rdoSampling.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoSampling.Location = New System.Drawing.Point(15, 47)
        Me.rdoSampling.Name = "rdoSampling"
        Me.rdoSampling.RefreshWindow = Nothing
        Me.rdoSampling.Size = New System.Drawing.Size(148, 22)
        Me.rdoSampling.TabIndex = 28
        Me.rdoSampling.TabStop = True
        Me.rdoSampling.Text = "サンプリング"
        Me.rdoSampling.TextIdent = "Sampling"
        Me.rdoSampling.TransparentBackground = True
        Me.rdoSampling.UnitNo = -1
        Me.rdoSampling.Value = 0
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.grppnlImageSetI)
        Me.TabPage4.Controls.Add(Me.grppnlFigureSetI)
        Me.TabPage4.Location = New System.Drawing.Point(4, 23)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1016, 701)
        Me.TabPage4.TabIndex = 4
        Me.TabPage4.Tag = ""
        Me.TabPage4.Text = "ホワイトバランス"
        '
        'grppnlImageSetI
        '
        Me.grppnlImageSetI.Controls.Add(Me.GroupPanel9)
        Me.grppnlImageSetI.FrameColor = System.Drawing.SystemColors.Control
        Me.grppnlImageSetI.FrameWidth = 0
        Me.grppnlImageSetI.Location = New System.Drawing.Point(0, 0)
        Me.grppnlImageSetI.Name = "grppnlImageSetI"
        Me.grppnlImageSetI.Size = New System.Drawing.Size(369, 585)
        Me.grppnlImageSetI.TabIndex = 0
        Me.grppnlImageSetI.TextIdent = ""
        Me.grppnlImageSetI.TitleColor = System.Drawing.SystemColors.Control
        Me.grppnlImageSetI.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grppnlImageSetI.TitleText = ""
        Me.grppnlImageSetI.TransparentBackground = True
        '
        'GroupPanel9
        '
        Me.GroupPanel9.Controls.Add(Me.lblAutoSetting)
        Me.GroupPanel9.Controls.Add(Me.btnWhiteAutoSet)
        Me.GroupPanel9.Controls.Add(Me.sldBlue)
        Me.GroupPanel9.Controls.Add(Me.sldGreen)
        Me.GroupPanel9.Controls.Add(Me.sldRed)
        Me.GroupPanel9.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel9.FrameWidth = 2
        Me.GroupPanel9.Location = New System.Drawing.Point(13, 15)
        Me.GroupPanel9.Name = "GroupPanel9"
        Me.GroupPanel9.Size = New System.Drawing.Size(341, 217)
        Me.GroupPanel9.TabIndex = 0
        Me.GroupPanel9.TextIdent = ""
        Me.GroupPanel9.TitleColor = System.Drawing.SystemColors.WindowText
        Me.GroupPanel9.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel9.TitleText = "ホワイトバランス設定"
        Me.GroupPanel9.TransparentBackground = False
        '
        'lblAutoSetting
        '
        Me.lblAutoSetting.DataIdent = ""
        Me.lblAutoSetting.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.lblAutoSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAutoSetting.Location = New System.Drawing.Point(17, 182)
        Me.lblAutoSetting.Name = "lblAutoSetting"
        Me.lblAutoSetting.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAutoSetting.RefreshWindow = Nothing
        Me.lblAutoSetting.Size = New System.Drawing.Size(223, 16)
        Me.lblAutoSetting.StopChangeEvent = True
        Me.lblAutoSetting.TabIndex = 12
        Me.lblAutoSetting.Text = "Automatic adjustment is possible"
        Me.lblAutoSetting.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblAutoSetting.TextIdent = ""
        Me.lblAutoSetting.TransparentBackground = True
        Me.lblAutoSetting.UnitNo = -1
        '
        'btnWhiteAutoSet
        '
        Me.btnWhiteAutoSet.BorderColor = System.Drawing.Color.Empty
        Me.btnWhiteAutoSet.ButtonStyle = FZ_CustomControl.ButtonStyle.StandardButton
        Me.btnWhiteAutoSet.DataIdent = "WhiteBalanceEnabledSetting"
        Me.btnWhiteAutoSet.DataType = FZ_CustomControl.DATATYPE.BOOLEAN_TYPE
        Me.btnWhiteAutoSet.DropDownMenu = Nothing
        Me.btnWhiteAutoSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnWhiteAutoSet.Icon = Nothing
        Me.btnWhiteAutoSet.IconDisabled = Nothing
        Me.btnWhiteAutoSet.ImageDisabled = Nothing
        Me.btnWhiteAutoSet.ImageEnabledOFF = Nothing
        Me.btnWhiteAutoSet.ImageEnabledON = Nothing
        Me.btnWhiteAutoSet.Location = New System.Drawing.Point(246, 173)
        Me.btnWhiteAutoSet.Name = "btnWhiteAutoSet"
        Me.btnWhiteAutoSet.RefreshWindow = Nothing
        Me.btnWhiteAutoSet.Size = New System.Drawing.Size(80, 25)
        Me.btnWhiteAutoSet.StopChangeEvent = True
        Me.btnWhiteAutoSet.TabIndex = 15
        Me.btnWhiteAutoSet.Text = "自動設定"
        Me.btnWhiteAutoSet.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnWhiteAutoSet.TextIdent = ""
        Me.btnWhiteAutoSet.TransparentBackground = False
        Me.btnWhiteAutoSet.UnitNo = -1
        '
        'sldBlue
        '
        Me.sldBlue.DataIdent = "whiteBalanceB"
        Me.sldBlue.DataType = FZ_CustomControl.DATATYPE.SHORT_TYPE
        Me.sldBlue.DecimalDigits = 3
        Me.sldBlue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldBlue.Interval = 100
        Me.sldBlue.LargeChange = 0.01R
        Me.sldBlue.Location = New System.Drawing.Point(13, 131)
        Me.sldBlue.MaxValue = 7.999R
        Me.sldBlue.Measurement = 0.001R
        Me.sldBlue.MinValue = 0.001R
        Me.sldBlue.Name = "sldBlue"
        Me.sldBlue.PushMargin = 500
        Me.sldBlue.RefreshWindow = Nothing
        Me.sldBlue.Size = New System.Drawing.Size(313, 45)
        Me.sldBlue.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Horizontal
        Me.sldBlue.SmallChange = 0.001R
        Me.sldBlue.StopChangeEvent = True
        Me.sldBlue.TabIndex = 25
        Me.sldBlue.TabStop = False
        Me.sldBlue.Text = "SliderSet4"
        Me.sldBlue.TextIdent = ""
        Me.sldBlue.TickFrequency = 1.0R
        Me.sldBlue.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldBlue.Title = "    B : "
        Me.sldBlue.TrackBarOnly = False
        Me.sldBlue.TransparentBackground = True
        Me.sldBlue.UnitNo = -1
        '
        'sldGreen
        '
        Me.sldGreen.DataIdent = "whiteBalanceG"
        Me.sldGreen.DataType = FZ_CustomControl.DATATYPE.SHORT_TYPE
        Me.sldGreen.DecimalDigits = 3
        Me.sldGreen.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldGreen.Interval = 100
        Me.sldGreen.LargeChange = 0.01R
        Me.sldGreen.Location = New System.Drawing.Point(13, 83)
        Me.sldGreen.MaxValue = 7.999R
        Me.sldGreen.Measurement = 0.001R
        Me.sldGreen.MinValue = 0.001R
        Me.sldGreen.Name = "sldGreen"
        Me.sldGreen.PushMargin = 500
        Me.sldGreen.RefreshWindow = Nothing
        Me.sldGreen.Size = New System.Drawing.Size(313, 45)
        Me.sldGreen.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Horizontal
        Me.sldGreen.SmallChange = 0.001R
        Me.sldGreen.StopChangeEvent = True
        Me.sldGreen.TabIndex = 24
        Me.sldGreen.TabStop = False
        Me.sldGreen.Text = "SliderSet3"
        Me.sldGreen.TextIdent = ""
        Me.sldGreen.TickFrequency = 1.0R
        Me.sldGreen.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldGreen.Title = "    G :"
        Me.sldGreen.TrackBarOnly = False
        Me.sldGreen.TransparentBackground = True
        Me.sldGreen.UnitNo = -1
        '
        'sldRed
        '
        Me.sldRed.DataIdent = "whiteBalanceR"
        Me.sldRed.DataType = FZ_CustomControl.DATATYPE.SHORT_TYPE
        Me.sldRed.DecimalDigits = 3
        Me.sldRed.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldRed.Interval = 100
        Me.sldRed.LargeChange = 0.01R
        Me.sldRed.Location = New System.Drawing.Point(13, 35)
        Me.sldRed.MaxValue = 7.999R
        Me.sldRed.Measurement = 0.001R
        Me.sldRed.MinValue = 0.001R
        Me.sldRed.Name = "sldRed"
        Me.sldRed.PushMargin = 500
        Me.sldRed.RefreshWindow = Nothing
        Me.sldRed.Size = New System.Drawing.Size(313, 45)
        Me.sldRed.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Horizontal
        Me.sldRed.SmallChange = 0.001R
        Me.sldRed.StopChangeEvent = True
        Me.sldRed.TabIndex = 23
        Me.sldRed.TabStop = False
        Me.sldRed.TextIdent = ""
        Me.sldRed.TickFrequency = 1.0R
        Me.sldRed.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldRed.Title = "    R :"
        Me.sldRed.TrackBarOnly = False
        Me.sldRed.TransparentBackground = True
        Me.sldRed.UnitNo = -1
        '
        'grppnlFigureSetI
        '
        Me.grppnlFigureSetI.Controls.Add(Me.figSetArea)
        Me.grppnlFigureSetI.FrameColor = System.Drawing.SystemColors.Control
        Me.grppnlFigureSetI.FrameWidth = 0
        Me.grppnlFigureSetI.Location = New System.Drawing.Point(0, 0)
        Me.grppnlFigureSetI.Name = "grppnlFigureSetI"
        Me.grppnlFigureSetI.Size = New System.Drawing.Size(369, 585)
        Me.grppnlFigureSetI.TabIndex = 1
        Me.grppnlFigureSetI.TextIdent = ""
        Me.grppnlFigureSetI.TitleColor = System.Drawing.SystemColors.Control
        Me.grppnlFigureSetI.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grppnlFigureSetI.TitleText = ""
        Me.grppnlFigureSetI.TransparentBackground = True
        '
        'figSetArea
        '
        Me.figSetArea.CautionMessage = "図形登録してください。"
        Me.figSetArea.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.figSetArea.CircleMode = 0
        Me.figSetArea.DataIdent = ""
        Me.figSetArea.DataIdentNum_Figure = 0
        Me.figSetArea.DataType = FZ_CustomControl.DATATYPE.SHORT_TYPE
        Me.figSetArea.DeleteDisable = True
        Me.figSetArea.ExclusionMode = True
        Me.figSetArea.FigureKind = 0
        Me.figSetArea.FigureMax = 1
        Me.figSetArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.figSetArea.ImageWindow = Me.imgMain
        Me.figSetArea.LineArrowMode = False
        Me.figSetArea.Location = New System.Drawing.Point(13, 20)
        Me.figSetArea.Name = "figSetArea"
        Me.figSetArea.NotOnlyFigureEnabled = False
        Me.figSetArea.OrNotEnabled = False
        Me.figSetArea.RefreshWindow = Nothing
        Me.figSetArea.SelectedIndex = 0
        Me.figSetArea.Size = New System.Drawing.Size(320, 420)
        Me.figSetArea.StopChangeEvent = False
        Me.figSetArea.TabIndex = 0
        Me.figSetArea.Text = "FigureSetControl2"
        Me.figSetArea.TextIdent = ""
        Me.figSetArea.TransparentBackground = True
        Me.figSetArea.UnitNo = -1
        '
        'imgMain
        '
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.CurrentCursorState = FZ_CustomControl.CursorState.おまかせ
        Me.imgMain.DrawColor = System.Drawing.Color.Green
        Me.imgMain.DrawWidth = 2
        Me.imgMain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.imgMain.FrameColor = System.Drawing.Color.LightBlue
        Me.imgMain.FrameVisible = False
        Me.imgMain.FrameWidth = CType(2, UInteger)
        Me.imgMain.HandMode = False
        Me.imgMain.IgnoreHandMode = False
        Me.imgMain.Image = Nothing
        Me.imgMain.ImageGraphic = Nothing
        Me.imgMain.Location = New System.Drawing.Point(373, 15)
        Me.imgMain.magnification = 1.0R
        Me.imgMain.Name = "imgMain"
        Me.imgMain.origin = New System.Drawing.Point(0, 0)
        Me.imgMain.Size = New System.Drawing.Size(640, 480)
        Me.imgMain.subNo = 0
        Me.imgMain.TabIndex = 11
        Me.imgMain.throughDisp = False
        Me.imgMain.TransparentBackground = True
        Me.imgMain.unitNo = -1
        Me.imgMain.ZoomPosX = 0
        Me.imgMain.ZoomPosY = 0
        Me.imgMain.ZoomRate = 100.0R
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.grpLenSet3)
        Me.TabPage3.Controls.Add(Me.grppnlImageSetC)
        Me.TabPage3.Controls.Add(Me.grppnlFigureSetC)
        Me.TabPage3.Controls.Add(Me.grpLightSelect)
        Me.TabPage3.Location = New System.Drawing.Point(4, 23)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1016, 701)
        Me.TabPage3.TabIndex = 3
        Me.TabPage3.Text = "画像調整設定"
        '
        'grpLenSet3
        '
        Me.grpLenSet3.Controls.Add(Me.lblAreaComment2)
        Me.grpLenSet3.Controls.Add(Me.lblDensityComment2)
        Me.grpLenSet3.Controls.Add(Me.lblDensityComment1)
        Me.grpLenSet3.Controls.Add(Me.lblIrisDensity)
        Me.grpLenSet3.Controls.Add(Me.sldDensity)
        Me.grpLenSet3.Controls.Add(Me.lblAdjustArea)
        Me.grpLenSet3.Controls.Add(Me.lblAreaComment1)
        Me.grpLenSet3.Controls.Add(Me.btnAreaSet)
        Me.grpLenSet3.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLenSet3.FrameWidth = 2
        Me.grpLenSet3.Location = New System.Drawing.Point(674, 528)
        Me.grpLenSet3.Name = "grpLenSet3"
        Me.grpLenSet3.Size = New System.Drawing.Size(339, 171)
        Me.grpLenSet3.TabIndex = 0
        Me.grpLenSet3.TextIdent = ""
        Me.grpLenSet3.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpLenSet3.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpLenSet3.TitleText = "カメラ共通設定"
        Me.grpLenSet3.TransparentBackground = False
        Me.grpLenSet3.Visible = False
        '
        'lblAreaComment2
        '
        Me.lblAreaComment2.DataIdent = ""
        Me.lblAreaComment2.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.lblAreaComment2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAreaComment2.Location = New System.Drawing.Point(15, 63)
        Me.lblAreaComment2.Name = "lblAreaComment2"
        Me.lblAreaComment2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAreaComment2.RefreshWindow = Nothing
        Me.lblAreaComment2.Size = New System.Drawing.Size(318, 18)
        Me.lblAreaComment2.StopChangeEvent = True
        Me.lblAreaComment2.TabIndex = 27
        Me.lblAreaComment2.Text = "自動設定の対象領域を設定します。"
        Me.lblAreaComment2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAreaComment2.TextIdent = ""
        Me.lblAreaComment2.TransparentBackground = True
        Me.lblAreaComment2.UnitNo = -1
        '
        'lblDensityComment2
        '
        Me.lblDensityComment2.DataIdent = ""
        Me.lblDensityComment2.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.lblDensityComment2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDensityComment2.Location = New System.Drawing.Point(15, 145)
        Me.lblDensityComment2.Name = "lblDensityComment2"
        Me.lblDensityComment2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDensityComment2.RefreshWindow = Nothing
        Me.lblDensityComment2.Size = New System.Drawing.Size(318, 18)
        Me.lblDensityComment2.StopChangeEvent = True
        Me.lblDensityComment2.TabIndex = 30
        Me.lblDensityComment2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDensityComment2.TextIdent = ""
        Me.lblDensityComment2.TransparentBackground = True
        Me.lblDensityComment2.UnitNo = -1
        '
        'lblDensityComment1
        '
        Me.lblDensityComment1.DataIdent = ""
        Me.lblDensityComment1.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.lblDensityComment1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDensityComment1.Location = New System.Drawing.Point(15, 127)
        Me.lblDensityComment1.Name = "lblDensityComment1"
        Me.lblDensityComment1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDensityComment1.RefreshWindow = Nothing
        Me.lblDensityComment1.Size = New System.Drawing.Size(318, 18)
        Me.lblDensityComment1.StopChangeEvent = True
        Me.lblDensityComment1.TabIndex = 19
        Me.lblDensityComment1.Text = "自動設定の結果が暗いとき数値を大きくします。"
        Me.lblDensityComment1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDensityComment1.TextIdent = ""
        Me.lblDensityComment1.TransparentBackground = True
        Me.lblDensityComment1.UnitNo = -1
        '
        'lblIrisDensity
        '
        Me.lblIrisDensity.DataIdent = ""
        Me.lblIrisDensity.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.lblIrisDensity.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblIrisDensity.Location = New System.Drawing.Point(6, 95)
        Me.lblIrisDensity.Name = "lblIrisDensity"
        Me.lblIrisDensity.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblIrisDensity.RefreshWindow = Nothing
        Me.lblIrisDensity.Size = New System.Drawing.Size(130, 18)
        Me.lblIrisDensity.StopChangeEvent = True
        Me.lblIrisDensity.TabIndex = 28
        Me.lblIrisDensity.Text = "アイリス基準濃度 :"
        Me.lblIrisDensity.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblIrisDensity.TextIdent = ""
        Me.lblIrisDensity.TransparentBackground = True
        Me.lblIrisDensity.UnitNo = -1
        '
        'sldDensity
        '
        Me.sldDensity.DataIdent = "irisDensity"
        Me.sldDensity.DataType = FZ_CustomControl.DATATYPE.SHORT_TYPE
        Me.sldDensity.DecimalDigits = 0
        Me.sldDensity.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldDensity.Interval = 100
        Me.sldDensity.LargeChange = 10.0R
        Me.sldDensity.Location = New System.Drawing.Point(58, 90)
        Me.sldDensity.MaxValue = 255.0R
        Me.sldDensity.Measurement = 0.0R
        Me.sldDensity.MinValue = 0.0R
        Me.sldDensity.Name = "sldDensity"
        Me.sldDensity.PushMargin = 500
        Me.sldDensity.RefreshWindow = Nothing
        Me.sldDensity.Size = New System.Drawing.Size(271, 45)
        Me.sldDensity.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Horizontal
        Me.sldDensity.SmallChange = 1.0R
        Me.sldDensity.StopChangeEvent = True
        Me.sldDensity.TabIndex = 23
        Me.sldDensity.TabStop = False
        Me.sldDensity.Text = "SliderSet5"
        Me.sldDensity.TextIdent = ""
        Me.sldDensity.TickFrequency = 32.0R
        Me.sldDensity.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldDensity.Title = ""
        Me.sldDensity.TrackBarOnly = False
        Me.sldDensity.TransparentBackground = True
        Me.sldDensity.UnitNo = -1
        '
        'lblAdjustArea
        '
        Me.lblAdjustArea.DataIdent = ""
        Me.lblAdjustArea.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.lblAdjustArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAdjustArea.Location = New System.Drawing.Point(6, 24)
        Me.lblAdjustArea.Name = "lblAdjustArea"
        Me.lblAdjustArea.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAdjustArea.RefreshWindow = Nothing
        Me.lblAdjustArea.Size = New System.Drawing.Size(138, 18)
        Me.lblAdjustArea.StopChangeEvent = True
        Me.lblAdjustArea.TabIndex = 29
        Me.lblAdjustArea.Text = "カメラ調整領域 :"
        Me.lblAdjustArea.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAdjustArea.TextIdent = ""
        Me.lblAdjustArea.TransparentBackground = True
        Me.lblAdjustArea.UnitNo = -1
        '
        'lblAreaComment1
        '
        Me.lblAreaComment1.DataIdent = ""
        Me.lblAreaComment1.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.lblAreaComment1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAreaComment1.Location = New System.Drawing.Point(15, 46)
        Me.lblAreaComment1.Name = "lblAreaComment1"
        Me.lblAreaComment1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAreaComment1.RefreshWindow = Nothing
        Me.lblAreaComment1.Size = New System.Drawing.Size(318, 18)
        Me.lblAreaComment1.StopChangeEvent = True
        Me.lblAreaComment1.TabIndex = 26
        Me.lblAreaComment1.Text = "フォーカス、ホワイトバランスの"
        Me.lblAreaComment1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAreaComment1.TextIdent = ""
        Me.lblAreaComment1.TransparentBackground = True
        Me.lblAreaComment1.UnitNo = -1
        '
        'btnAreaSet
        '
        Me.btnAreaSet.BorderColor = System.Drawing.Color.Empty
        Me.btnAreaSet.ButtonStyle = FZ_CustomControl.ButtonStyle.StandardButton
        Me.btnAreaSet.DataIdent = "AreaEnabledSetting_FocusWhite"
        Me.btnAreaSet.DataType = FZ_CustomControl.DATATYPE.BOOLEAN_TYPE
        Me.btnAreaSet.DropDownMenu = Nothing
        Me.btnAreaSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnAreaSet.Icon = Nothing
        Me.btnAreaSet.IconDisabled = Nothing
        Me.btnAreaSet.ImageDisabled = Nothing
        Me.btnAreaSet.ImageEnabledOFF = Nothing
        Me.btnAreaSet.ImageEnabledON = Nothing
        Me.btnAreaSet.Location = New System.Drawing.Point(237, 17)
        Me.btnAreaSet.Name = "btnAreaSet"
        Me.btnAreaSet.RefreshWindow = Nothing
        Me.btnAreaSet.Size = New System.Drawing.Size(80, 25)
        Me.btnAreaSet.StopChangeEvent = True
        Me.btnAreaSet.TabIndex = 25
        Me.btnAreaSet.Text = "設定"
        Me.btnAreaSet.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAreaSet.TextIdent = ""
        Me.btnAreaSet.TransparentBackground = False
        Me.btnAreaSet.UnitNo = -1
        '
        'grppnlImageSetC
        '
        Me.grppnlImageSetC.Controls.Add(Me.lbcLineBright)
        Me.grppnlImageSetC.Controls.Add(Me.ctrlLightSetting)
        Me.grppnlImageSetC.Controls.Add(Me.grpLenSet2)
        Me.grppnlImageSetC.FrameColor = System.Drawing.SystemColors.Control
        Me.grppnlImageSetC.FrameWidth = 0
        Me.grppnlImageSetC.Location = New System.Drawing.Point(0, 0)
        Me.grppnlImageSetC.Name = "grppnlImageSetC"
        Me.grppnlImageSetC.Size = New System.Drawing.Size(369, 639)
        Me.grppnlImageSetC.TabIndex = 1
        Me.grppnlImageSetC.TextIdent = ""
        Me.grppnlImageSetC.TitleColor = System.Drawing.SystemColors.Control
        Me.grppnlImageSetC.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grppnlImageSetC.TitleText = ""
        Me.grppnlImageSetC.TransparentBackground = True
        '
        'lbcLineBright
        '
        Me.lbcLineBright.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lbcLineBright.Location = New System.Drawing.Point(13, 498)
        Me.lbcLineBright.Name = "lbcLineBright"
        Me.lbcLineBright.Size = New System.Drawing.Size(341, 115)
        Me.lbcLineBright.TabIndex = 3
        '
        'ctrlLightSetting
        '
        Me.ctrlLightSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ctrlLightSetting.Location = New System.Drawing.Point(13, 15)
        Me.ctrlLightSetting.Name = "ctrlLightSetting"
        Me.ctrlLightSetting.Size = New System.Drawing.Size(341, 300)
        Me.ctrlLightSetting.TabIndex = 1
        '
        'grpLenSet2
        '
        Me.grpLenSet2.Controls.Add(Me.btnAutoSetFocusC)
        Me.grpLenSet2.Controls.Add(Me.sldFocus)
        Me.grpLenSet2.Controls.Add(Me.btnAutoSetAilisC)
        Me.grpLenSet2.Controls.Add(Me.sldAilis)
        Me.grpLenSet2.Controls.Add(Me.sldZoom)
        Me.grpLenSet2.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLenSet2.FrameWidth = 2
        Me.grpLenSet2.Location = New System.Drawing.Point(13, 315)
        Me.grpLenSet2.Name = "grpLenSet2"
        Me.grpLenSet2.Size = New System.Drawing.Size(341, 179)
        Me.grpLenSet2.TabIndex = 4
        Me.grpLenSet2.TextIdent = ""
        Me.grpLenSet2.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpLenSet2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpLenSet2.TitleText = "レンズ調整設定"
        Me.grpLenSet2.TransparentBackground = False
        '
        'btnAutoSetFocusC
        '
        Me.btnAutoSetFocusC.BorderColor = System.Drawing.Color.Empty
        Me.btnAutoSetFocusC.ButtonStyle = FZ_CustomControl.ButtonStyle.StandardButton
        Me.btnAutoSetFocusC.DataIdent = ""
        Me.btnAutoSetFocusC.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.btnAutoSetFocusC.DropDownMenu = Nothing
        Me.btnAutoSetFocusC.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnAutoSetFocusC.Icon = Nothing
        Me.btnAutoSetFocusC.IconDisabled = Nothing
        Me.btnAutoSetFocusC.ImageDisabled = Nothing
        Me.btnAutoSetFocusC.ImageEnabledOFF = Nothing
        Me.btnAutoSetFocusC.ImageEnabledON = Nothing
        Me.btnAutoSetFocusC.Location = New System.Drawing.Point(240, 103)
        Me.btnAutoSetFocusC.Name = "btnAutoSetFocusC"
        Me.btnAutoSetFocusC.RefreshWindow = Nothing
        Me.btnAutoSetFocusC.Size = New System.Drawing.Size(80, 25)
        Me.btnAutoSetFocusC.StopChangeEvent = True
        Me.btnAutoSetFocusC.TabIndex = 22
        Me.btnAutoSetFocusC.Text = "自動設定"
        Me.btnAutoSetFocusC.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAutoSetFocusC.TextIdent = ""
        Me.btnAutoSetFocusC.TransparentBackground = False
        Me.btnAutoSetFocusC.UnitNo = -1
        '
        'sldFocus
        '
        Me.sldFocus.DataIdent = ""
        Me.sldFocus.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.sldFocus.DecimalDigits = 0
        Me.sldFocus.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldFocus.Interval = 100
        Me.sldFocus.LargeChange = 10.0R
        Me.sldFocus.Location = New System.Drawing.Point(7, 61)
        Me.sldFocus.MaxValue = 1023.0R
        Me.sldFocus.Measurement = 0.0R
        Me.sldFocus.MinValue = 0.0R
        Me.sldFocus.Name = "sldFocus"
        Me.sldFocus.PushMargin = 500
        Me.sldFocus.RefreshWindow = Nothing
        Me.sldFocus.Size = New System.Drawing.Size(313, 45)
        Me.sldFocus.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Horizontal
        Me.sldFocus.SmallChange = 1.0R
        Me.sldFocus.StopChangeEvent = True
        Me.sldFocus.TabIndex = 21
        Me.sldFocus.TabStop = False
        Me.sldFocus.Text = "SliderSet6"
        Me.sldFocus.TextIdent = ""
        Me.sldFocus.TickFrequency = 100.0R
        Me.sldFocus.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldFocus.Title = "フォーカス："
        Me.sldFocus.TrackBarOnly = False
        Me.sldFocus.TransparentBackground = True
        Me.sldFocus.UnitNo = -1
        '
        'btnAutoSetAilisC
        '
        Me.btnAutoSetAilisC.BorderColor = System.Drawing.Color.Empty
        Me.btnAutoSetAilisC.ButtonStyle = FZ_CustomControl.ButtonStyle.StandardButton
        Me.btnAutoSetAilisC.DataIdent = ""
        Me.btnAutoSetAilisC.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.btnAutoSetAilisC.DropDownMenu = Nothing
        Me.btnAutoSetAilisC.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnAutoSetAilisC.Icon = Nothing
        Me.btnAutoSetAilisC.IconDisabled = Nothing
        Me.btnAutoSetAilisC.ImageDisabled = Nothing
        Me.btnAutoSetAilisC.ImageEnabledOFF = Nothing
        Me.btnAutoSetAilisC.ImageEnabledON = Nothing
        Me.btnAutoSetAilisC.Location = New System.Drawing.Point(240, 173)
        Me.btnAutoSetAilisC.Name = "btnAutoSetAilisC"
        Me.btnAutoSetAilisC.RefreshWindow = Nothing
        Me.btnAutoSetAilisC.Size = New System.Drawing.Size(80, 25)
        Me.btnAutoSetAilisC.StopChangeEvent = True
        Me.btnAutoSetAilisC.TabIndex = 24
        Me.btnAutoSetAilisC.Text = "自動設定"
        Me.btnAutoSetAilisC.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAutoSetAilisC.TextIdent = ""
        Me.btnAutoSetAilisC.TransparentBackground = False
        Me.btnAutoSetAilisC.UnitNo = -1
        Me.btnAutoSetAilisC.Visible = False
        '
        'sldAilis
        '
        Me.sldAilis.DataIdent = "iris"
        Me.sldAilis.DataType = FZ_CustomControl.DATATYPE.SHORT_TYPE
        Me.sldAilis.DecimalDigits = 0
        Me.sldAilis.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldAilis.Interval = 100
        Me.sldAilis.LargeChange = 10.0R
        Me.sldAilis.Location = New System.Drawing.Point(7, 131)
        Me.sldAilis.MaxValue = 100.0R
        Me.sldAilis.Measurement = 0.0R
        Me.sldAilis.MinValue = 0.0R
        Me.sldAilis.Name = "sldAilis"
        Me.sldAilis.PushMargin = 500
        Me.sldAilis.RefreshWindow = Nothing
        Me.sldAilis.Size = New System.Drawing.Size(313, 45)
        Me.sldAilis.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Horizontal
        Me.sldAilis.SmallChange = 1.0R
        Me.sldAilis.StopChangeEvent = True
        Me.sldAilis.TabIndex = 23
        Me.sldAilis.TabStop = False
        Me.sldAilis.Text = "SliderSet5"
        Me.sldAilis.TextIdent = ""
        Me.sldAilis.TickFrequency = 11.0R
        Me.sldAilis.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldAilis.Title = "アイリス："
        Me.sldAilis.TrackBarOnly = False
        Me.sldAilis.TransparentBackground = True
        Me.sldAilis.UnitNo = -1
        '
        'sldZoom
        '
        Me.sldZoom.DataIdent = ""
        Me.sldZoom.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.sldZoom.DecimalDigits = 0
        Me.sldZoom.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldZoom.Interval = 100
        Me.sldZoom.LargeChange = 10.0R
        Me.sldZoom.Location = New System.Drawing.Point(7, 20)
        Me.sldZoom.MaxValue = 1023.0R
        Me.sldZoom.Measurement = 0.0R
        Me.sldZoom.MinValue = 0.0R
        Me.sldZoom.Name = "sldZoom"
        Me.sldZoom.PushMargin = 500
        Me.sldZoom.RefreshWindow = Nothing
        Me.sldZoom.Size = New System.Drawing.Size(313, 45)
        Me.sldZoom.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Horizontal
        Me.sldZoom.SmallChange = 1.0R
        Me.sldZoom.StopChangeEvent = True
        Me.sldZoom.TabIndex = 20
        Me.sldZoom.TabStop = False
        Me.sldZoom.Text = "SliderSet7"
        Me.sldZoom.TextIdent = ""
        Me.sldZoom.TickFrequency = 100.0R
        Me.sldZoom.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldZoom.Title = "ズーム："
        Me.sldZoom.TrackBarOnly = False
        Me.sldZoom.TransparentBackground = True
        Me.sldZoom.UnitNo = -1
        '
        'grppnlFigureSetC
        '
        Me.grppnlFigureSetC.FrameColor = System.Drawing.SystemColors.Control
        Me.grppnlFigureSetC.FrameWidth = 0
        Me.grppnlFigureSetC.Location = New System.Drawing.Point(0, 0)
        Me.grppnlFigureSetC.Name = "grppnlFigureSetC"
        Me.grppnlFigureSetC.Size = New System.Drawing.Size(369, 585)
        Me.grppnlFigureSetC.TabIndex = 2
        Me.grppnlFigureSetC.TextIdent = ""
        Me.grppnlFigureSetC.TitleColor = System.Drawing.SystemColors.Control
        Me.grppnlFigureSetC.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grppnlFigureSetC.TitleText = ""
        Me.grppnlFigureSetC.TransparentBackground = True
        '
        'grpLightSelect
        '
        Me.grpLightSelect.Controls.Add(Me.cmbBoxLightMode)
        Me.grpLightSelect.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLightSelect.FrameWidth = 2
        Me.grpLightSelect.Location = New System.Drawing.Point(668, 528)
        Me.grpLightSelect.Name = "grpLightSelect"
        Me.grpLightSelect.Size = New System.Drawing.Size(192, 51)
        Me.grpLightSelect.TabIndex = 3
        Me.grpLightSelect.TextIdent = ""
        Me.grpLightSelect.TitleColor = System.Drawing.Color.Black
        Me.grpLightSelect.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpLightSelect.TitleText = "照明選択"
        Me.grpLightSelect.TransparentBackground = False
        '
        'cmbBoxLightMode
        '
        Me.cmbBoxLightMode.DataIdent = "lightMode0"
        Me.cmbBoxLightMode.DataType = FZ_CustomControl.DATATYPE.BOOLEAN_TYPE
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
        'TabBright
        '
        Me.TabBright.Controls.Add(Me.grppnlAdjustBright)
        Me.TabBright.Location = New System.Drawing.Point(4, 23)
        Me.TabBright.Name = "TabBright"
        Me.TabBright.Size = New System.Drawing.Size(1016, 701)
        Me.TabBright.TabIndex = 2
        Me.TabBright.Text = "明度追従設定"
        '
        'grppnlAdjustBright
        '
        Me.grppnlAdjustBright.Controls.Add(Me.grpPnlAdjustBright2)
        Me.grppnlAdjustBright.FrameColor = System.Drawing.SystemColors.Control
        Me.grppnlAdjustBright.FrameWidth = 0
        Me.grppnlAdjustBright.Location = New System.Drawing.Point(0, 0)
        Me.grppnlAdjustBright.Name = "grppnlAdjustBright"
        Me.grppnlAdjustBright.Size = New System.Drawing.Size(369, 585)
        Me.grppnlAdjustBright.TabIndex = 0
        Me.grppnlAdjustBright.TextIdent = ""
        Me.grppnlAdjustBright.TitleColor = System.Drawing.SystemColors.Control
        Me.grppnlAdjustBright.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grppnlAdjustBright.TitleText = ""
        Me.grppnlAdjustBright.TransparentBackground = True
        '
        'grpPnlAdjustBright2
        '
        Me.grpPnlAdjustBright2.Controls.Add(Me.LabelEx3)
        Me.grpPnlAdjustBright2.Controls.Add(Me.LabelEx4)
        Me.grpPnlAdjustBright2.Controls.Add(Me.btnAdjustArea)
        Me.grpPnlAdjustBright2.Controls.Add(Me.chkViewAdjustImage)
        Me.grpPnlAdjustBright2.Controls.Add(Me.numBrightAverage)
        Me.grpPnlAdjustBright2.Controls.Add(Me.lblBrightAverage)
        Me.grpPnlAdjustBright2.Controls.Add(Me.btnAutoAdjust)
        Me.grpPnlAdjustBright2.Controls.Add(Me.lmtAdjustBright)
        Me.grpPnlAdjustBright2.Controls.Add(Me.chkBrightAdjust)
        Me.grpPnlAdjustBright2.Controls.Add(Me.LabelEx5)
        Me.grpPnlAdjustBright2.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPnlAdjustBright2.FrameWidth = 2
        Me.grpPnlAdjustBright2.Location = New System.Drawing.Point(13, 15)
        Me.grpPnlAdjustBright2.Name = "grpPnlAdjustBright2"
        Me.grpPnlAdjustBright2.Size = New System.Drawing.Size(341, 497)
        Me.grpPnlAdjustBright2.TabIndex = 0
        Me.grpPnlAdjustBright2.TextIdent = "AdjustSetting"
        Me.grpPnlAdjustBright2.TitleColor = System.Drawing.Color.Black
        Me.grpPnlAdjustBright2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpPnlAdjustBright2.TitleText = "明度追従設定"
        Me.grpPnlAdjustBright2.TransparentBackground = False
        '
        'LabelEx3
        '
        Me.LabelEx3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.LabelEx3.DataIdent = ""
        Me.LabelEx3.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.LabelEx3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx3.Location = New System.Drawing.Point(16, 320)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx3.RefreshWindow = Nothing
        Me.LabelEx3.Size = New System.Drawing.Size(47, 25)
        Me.LabelEx3.StopChangeEvent = True
        Me.LabelEx3.TabIndex = 93
        Me.LabelEx3.Text = "最大："
        Me.LabelEx3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.LabelEx3.TextIdent = "MaxAdjustBright:"
        Me.LabelEx3.TransparentBackground = True
        Me.LabelEx3.UnitNo = -1
        '
        'LabelEx4
        '
        Me.LabelEx4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.LabelEx4.DataIdent = ""
        Me.LabelEx4.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.LabelEx4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx4.Location = New System.Drawing.Point(16, 289)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx4.RefreshWindow = Nothing
        Me.LabelEx4.Size = New System.Drawing.Size(47, 25)
        Me.LabelEx4.StopChangeEvent = True
        Me.LabelEx4.TabIndex = 92
        Me.LabelEx4.Text = "最小："
        Me.LabelEx4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.LabelEx4.TextIdent = "MinAdjustBright:"
        Me.LabelEx4.TransparentBackground = True
        Me.LabelEx4.UnitNo = -1
        '
        'btnAdjustArea
        '
        Me.btnAdjustArea.BorderColor = System.Drawing.Color.Empty
        Me.btnAdjustArea.ButtonStyle = FZ_CustomControl.ButtonStyle.StandardButton
        Me.btnAdjustArea.DataIdent = "AreaEnabledSetting_Bright"
        Me.btnAdjustArea.DataType = FZ_CustomControl.DATATYPE.BOOLEAN_TYPE
        Me.btnAdjustArea.DropDownMenu = Nothing
        Me.btnAdjustArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnAdjustArea.Icon = Nothing
        Me.btnAdjustArea.IconDisabled = Nothing
        Me.btnAdjustArea.ImageDisabled = Nothing
        Me.btnAdjustArea.ImageEnabledOFF = Nothing
        Me.btnAdjustArea.ImageEnabledON = Nothing
        Me.btnAdjustArea.Location = New System.Drawing.Point(189, 458)
    End Sub

#End Region

End Class
