Imports ProcItemFormXP
Imports ProcItemFormXP.ProcItemForm
Imports FZ_CustomControlXP
Imports ProcessImage
Imports Ipc
Imports ImagingFHV
Imports ImagingKowa
Partial Public Class NormalForm

    Inherits ProcItemForm.ProcItemForm


#Region "デザイナーで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart5()
        '
        'lblOutImageTitleShape1
        '
        Me.lblOutImageTitleShape1.Name = "lblOutImageTitleShape1"
        Me.lblOutImageTitleShape1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutImageTitleShape1.RefreshWindow = Nothing
        Me.lblOutImageTitleShape1.Size = New System.Drawing.Size(120, 17)
        Me.lblOutImageTitleShape1.StopChangeEvent = True
        Me.lblOutImageTitleShape1.TabIndex = 6
        Me.lblOutImageTitleShape1.Text = "形状1 : "
        Me.lblOutImageTitleShape1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutImageTitleShape1.TextIdent = ""
        Me.lblOutImageTitleShape1.TransparentBackground = True
        Me.lblOutImageTitleShape1.UnitNo = -1
        '
        'cmbOutImage
        '
        Me.cmbOutImage.DataIdent = "outputImage"
        Me.cmbOutImage.DataType = FZ_CustomControl.DATATYPE.STRING_
        Me.cmbOutImage.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbOutImage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbOutImage.Location = New System.Drawing.Point(174, 27)
        Me.cmbOutImage.Name = "cmbOutImage"
        Me.cmbOutImage.RefreshWindow = Nothing
        Me.cmbOutImage.Size = New System.Drawing.Size(147, 21)
        Me.cmbOutImage.TabIndex = 6
        Me.cmbOutImage.UnitNo = -1
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.grpLenSet3)
        Me.TabPage4.Controls.Add(Me.grppnlImageSetI)
        Me.TabPage4.Controls.Add(Me.grppnlFigureSetI)
        Me.TabPage4.Location = New System.Drawing.Point(4, 23)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1016, 710)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Tag = ""
        Me.TabPage4.Text = "ホワイトバランス"
        '
        'grpLenSet3
        '
        Me.grpLenSet3.Controls.Add(Me.lblDensityComment2)
        Me.grpLenSet3.Controls.Add(Me.lblDensityComment1)
        Me.grpLenSet3.Controls.Add(Me.lblIrisDensity)
        Me.grpLenSet3.Controls.Add(Me.sldDensity)
        Me.grpLenSet3.Controls.Add(Me.lblAdjustArea)
        Me.grpLenSet3.Controls.Add(Me.lblAreaComment2)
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
        '
        'lblDensityComment2
        '
        Me.lblDensityComment2.DataIdent = ""
        Me.lblDensityComment2.DataType = FZ_CustomControl.DATATYPE.NONE_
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
        Me.lblDensityComment1.DataType = FZ_CustomControl.DATATYPE.NONE_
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
        Me.lblIrisDensity.DataType = FZ_CustomControl.DATATYPE.NONE_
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
        Me.sldDensity.DataType = FZ_CustomControl.DATATYPE.DOUBLE_
        Me.sldDensity.DecimalDigits = 0
        Me.sldDensity.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldDensity.Interval = 100
        Me.sldDensity.LargeChange = 10
        Me.sldDensity.Location = New System.Drawing.Point(58, 90)
        Me.sldDensity.MaxValue = 255
        Me.sldDensity.Measurement = 0
        Me.sldDensity.MinValue = 0
        Me.sldDensity.Name = "sldDensity"
        Me.sldDensity.PushMargin = 500
        Me.sldDensity.RefreshWindow = Nothing
        Me.sldDensity.Size = New System.Drawing.Size(271, 45)
        Me.sldDensity.SliderStyle = FZ_CustomControl.ARRAYSTYLE.CUSTOM_LEVEL
        Me.sldDensity.SmallChange = 1
        Me.sldDensity.StopChangeEvent = True
        Me.sldDensity.TabIndex = 23
        Me.sldDensity.TabStop = False
        Me.sldDensity.Text = "SliderSet5"
        Me.sldDensity.TextIdent = ""
        Me.sldDensity.TickFrequency = 32
        Me.sldDensity.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldDensity.Title = ""
        Me.sldDensity.TrackBarOnly = False
        Me.sldDensity.TransparentBackground = True
        Me.sldDensity.UnitNo = -1
        '
        'lblAdjustArea
        '
        Me.lblAdjustArea.DataIdent = ""
        Me.lblAdjustArea.DataType = FZ_CustomControl.DATATYPE.NONE_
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
        'lblAreaComment2
        '
        Me.lblAreaComment2.DataIdent = ""
        Me.lblAreaComment2.DataType = FZ_CustomControl.DATATYPE.NONE_
        Me.lblAreaComment2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAreaComment2.Location = New System.Drawing.Point(15, 67)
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
        'lblAreaComment1
        '
        Me.lblAreaComment1.DataIdent = ""
        Me.lblAreaComment1.DataType = FZ_CustomControl.DATATYPE.NONE_
        Me.lblAreaComment1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAreaComment1.Location = New System.Drawing.Point(15, 49)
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
        Me.btnAreaSet.ButtonStyle = FZ_CustomControl.ButtonStyle.Raised
        Me.btnAreaSet.DataIdent = "AreaEnabledSetting"
        Me.btnAreaSet.DataType = FZ_CustomControl.DATATYPE.STRING_
        Me.btnAreaSet.DropDownMenu = Nothing
        Me.btnAreaSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnAreaSet.Icon = Nothing
        Me.btnAreaSet.IconDisabled = Nothing
        Me.btnAreaSet.ImageDisabled = Nothing
        Me.btnAreaSet.ImageEnabledOFF = Nothing
        Me.btnAreaSet.ImageEnabledON = Nothing
        Me.btnAreaSet.Location = New System.Drawing.Point(246, 19)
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
        'grppnlImageSetI
        '
        Me.grppnlImageSetI.Controls.Add(Me.GroupPanel9)
        Me.grppnlImageSetI.FrameColor = System.Drawing.SystemColors.Control
        Me.grppnlImageSetI.FrameWidth = 0
        Me.grppnlImageSetI.Location = New System.Drawing.Point(0, 0)
        Me.grppnlImageSetI.Name = "grppnlImageSetI"
        Me.grppnlImageSetI.Size = New System.Drawing.Size(369, 585)
        Me.grppnlImageSetI.TabIndex = 1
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
        Me.GroupPanel9.Location = New System.Drawing.Point(3, 8)
        Me.GroupPanel9.Name = "GroupPanel9"
        Me.GroupPanel9.Size = New System.Drawing.Size(361, 217)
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
        Me.lblAutoSetting.DataType = FZ_CustomControl.DATATYPE.NONE_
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
        Me.btnWhiteAutoSet.ButtonStyle = FZ_CustomControl.ButtonStyle.Raised
        Me.btnWhiteAutoSet.DataIdent = "WhiteBalanceEnabledSetting"
        Me.btnWhiteAutoSet.DataType = FZ_CustomControl.DATATYPE.STRING_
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
        Me.sldBlue.DataType = FZ_CustomControl.DATATYPE.DOUBLE_
        Me.sldBlue.DecimalDigits = 3
        Me.sldBlue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldBlue.Interval = 100
        Me.sldBlue.LargeChange = 0.01
        Me.sldBlue.Location = New System.Drawing.Point(13, 131)
        Me.sldBlue.MaxValue = 7.999
        Me.sldBlue.Measurement = 0.001
        Me.sldBlue.MinValue = 0.001
        Me.sldBlue.Name = "sldBlue"
        Me.sldBlue.PushMargin = 500
        Me.sldBlue.RefreshWindow = Nothing
        Me.sldBlue.Size = New System.Drawing.Size(313, 45)
        Me.sldBlue.SliderStyle = FZ_CustomControl.ARRAYSTYLE.CUSTOM_LEVEL
        Me.sldBlue.SmallChange = 0.001
        Me.sldBlue.StopChangeEvent = True
        Me.sldBlue.TabIndex = 25
        Me.sldBlue.TabStop = False
        Me.sldBlue.Text = "SliderSet4"
        Me.sldBlue.TextIdent = ""
        Me.sldBlue.TickFrequency = 1
        Me.sldBlue.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldBlue.Title = "    B : "
        Me.sldBlue.TrackBarOnly = False
        Me.sldBlue.TransparentBackground = True
        Me.sldBlue.UnitNo = -1
        '
        'sldGreen
        '
        Me.sldGreen.DataIdent = "whiteBalanceG"
        Me.sldGreen.DataType = FZ_CustomControl.DATATYPE.DOUBLE_
        Me.sldGreen.DecimalDigits = 3
        Me.sldGreen.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldGreen.Interval = 100
        Me.sldGreen.LargeChange = 0.01
        Me.sldGreen.Location = New System.Drawing.Point(13, 83)
        Me.sldGreen.MaxValue = 7.999
        Me.sldGreen.Measurement = 0.001
        Me.sldGreen.MinValue = 0.001
        Me.sldGreen.Name = "sldGreen"
        Me.sldGreen.PushMargin = 500
        Me.sldGreen.RefreshWindow = Nothing
        Me.sldGreen.Size = New System.Drawing.Size(313, 45)
        Me.sldGreen.SliderStyle = FZ_CustomControl.ARRAYSTYLE.CUSTOM_LEVEL
        Me.sldGreen.SmallChange = 0.001
        Me.sldGreen.StopChangeEvent = True
        Me.sldGreen.TabIndex = 24
        Me.sldGreen.TabStop = False
        Me.sldGreen.Text = "SliderSet3"
        Me.sldGreen.TextIdent = ""
        Me.sldGreen.TickFrequency = 1
        Me.sldGreen.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldGreen.Title = "    G :"
        Me.sldGreen.TrackBarOnly = False
        Me.sldGreen.TransparentBackground = True
        Me.sldGreen.UnitNo = -1
        '
        'sldRed
        '
        Me.sldRed.DataIdent = "whiteBalanceR"
        Me.sldRed.DataType = FZ_CustomControl.DATATYPE.DOUBLE_
        Me.sldRed.DecimalDigits = 3
        Me.sldRed.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldRed.Interval = 100
        Me.sldRed.LargeChange = 0.01
        Me.sldRed.Location = New System.Drawing.Point(13, 35)
        Me.sldRed.MaxValue = 7.999
        Me.sldRed.Measurement = 0.001
        Me.sldRed.MinValue = 0.001
        Me.sldRed.Name = "sldRed"
        Me.sldRed.PushMargin = 500
        Me.sldRed.RefreshWindow = Nothing
        Me.sldRed.Size = New System.Drawing.Size(313, 45)
        Me.sldRed.SliderStyle = FZ_CustomControl.ARRAYSTYLE.CUSTOM_LEVEL
        Me.sldRed.SmallChange = 0.001
        Me.sldRed.StopChangeEvent = True
        Me.sldRed.TabIndex = 23
        Me.sldRed.TabStop = False
        Me.sldRed.TextIdent = ""
        Me.sldRed.TickFrequency = 1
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
        Me.grppnlFigureSetI.TabIndex = 2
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
        Me.figSetArea.DataType = FZ_CustomControl.DATATYPE.DOUBLE_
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
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.grpDispImage)
        Me.TabPage5.Controls.Add(Me.grpCalib)
        Me.TabPage5.Controls.Add(Me.grpPointSet)
        Me.TabPage5.Controls.Add(Me.GroupPanel6)
        Me.TabPage5.Location = New System.Drawing.Point(4, 23)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1016, 710)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "キャリブレーション"
        '
        'grpDispImage
        '
        Me.grpDispImage.Controls.Add(Me.RadioButton1)
        Me.grpDispImage.Controls.Add(Me.rdoSru)
        Me.grpDispImage.Controls.Add(Me.FileDialog1)
        Me.grpDispImage.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispImage.FrameWidth = 2
        Me.grpDispImage.Location = New System.Drawing.Point(535, 552)
        Me.grpDispImage.Name = "grpDispImage"
        Me.grpDispImage.Size = New System.Drawing.Size(341, 92)
        Me.grpDispImage.TabIndex = 0
        Me.grpDispImage.TextIdent = ""
        Me.grpDispImage.TitleColor = System.Drawing.Color.Black
        Me.grpDispImage.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDispImage.TitleText = "表示"
        Me.grpDispImage.TransparentBackground = False
        '
        'RadioButton1
        '
        Me.RadioButton1.Checked = True
        Me.RadioButton1.DataIdent = ""
        Me.RadioButton1.DataType = FZ_CustomControl.DATATYPE.DOUBLE_
        Me.RadioButton1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.RadioButton1.Location = New System.Drawing.Point(201, 29)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.RefreshWindow = Nothing
        Me.RadioButton1.Size = New System.Drawing.Size(96, 22)
        Me.RadioButton1.TabIndex = 31
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "保存画像"
        Me.RadioButton1.TextIdent = ""
        Me.RadioButton1.TransparentBackground = True
        Me.RadioButton1.UnitNo = -1
        Me.RadioButton1.Value = 0
        '
        'rdoSru
        '
        Me.rdoSru.Checked = True
        Me.rdoSru.DataIdent = ""
        Me.rdoSru.DataType = FZ_CustomControl.DATATYPE.DOUBLE_
        Me.rdoSru.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoSru.Location = New System.Drawing.Point(51, 29)
        Me.rdoSru.Name = "rdoSru"
        Me.rdoSru.RefreshWindow = Nothing
        Me.rdoSru.Size = New System.Drawing.Size(66, 22)
        Me.rdoSru.TabIndex = 30
        Me.rdoSru.TabStop = True
        Me.rdoSru.Text = "スルー"
        Me.rdoSru.TextIdent = ""
        Me.rdoSru.TransparentBackground = True
        Me.rdoSru.UnitNo = -1
        Me.rdoSru.Value = 0
        '
        'FileDialog1
        '
        Me.FileDialog1.DataIdent = ""
        Me.FileDialog1.DataType = FZ_CustomControl.DATATYPE.NONE_
        Me.FileDialog1.ExSupportFolder = Nothing
        Me.FileDialog1.FileName = ""
        Me.FileDialog1.Filter = "画像ファイル|*.bmp|全てのファイル|*.*"
        Me.FileDialog1.FilterIndex = 0
        Me.FileDialog1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.FileDialog1.IsImage = True
        Me.FileDialog1.IsLocalPC = True
        Me.FileDialog1.IsMem = True
        Me.FileDialog1.IsUSBMemory = True
        Me.FileDialog1.Location = New System.Drawing.Point(141, 55)
        Me.FileDialog1.ModeOpen = False
        Me.FileDialog1.Name = "FileDialog1"
        Me.FileDialog1.PathTypesToDisplay = FZ_CustomControl.PATHTYPESTODISPLAY.ONLY_PATH
        Me.FileDialog1.PreviewEnabled = False
        Me.FileDialog1.RefreshWindow = Nothing
        Me.FileDialog1.RootFolder = ".\"
        Me.FileDialog1.ShowQuickAccess = True
        Me.FileDialog1.Size = New System.Drawing.Size(137, 20)
        Me.FileDialog1.StopChangeEvent = True
        Me.FileDialog1.TabIndex = 29
        Me.FileDialog1.TextIdent = ""
        Me.FileDialog1.TextIdentFilter = ""
        Me.FileDialog1.TransparentBackground = True
        Me.FileDialog1.UnitNo = -1
        '
        'grpCalib
        '
        Me.grpCalib.Controls.Add(Me.lblSiya)
        Me.grpCalib.Controls.Add(Me.lblCalibFVal)
        Me.grpCalib.Controls.Add(Me.lblCalibEVal)
        Me.grpCalib.Controls.Add(Me.lblCalibDVal)
        Me.grpCalib.Controls.Add(Me.lblCalibCVal)
        Me.grpCalib.Controls.Add(Me.lblCalibBVal)
        Me.grpCalib.Controls.Add(Me.lblCalibAVal)
        Me.grpCalib.Controls.Add(Me.cmbUnitSelect)
        Me.grpCalib.Controls.Add(Me.LabelEx1)
        Me.grpCalib.Controls.Add(Me.lblF)
        Me.grpCalib.Controls.Add(Me.lblE)
        Me.grpCalib.Controls.Add(Me.lblD)
        Me.grpCalib.Controls.Add(Me.lblC)
        Me.grpCalib.Controls.Add(Me.lblB)
        Me.grpCalib.Controls.Add(Me.lblA)
        Me.grpCalib.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCalib.FrameWidth = 2
        Me.grpCalib.Location = New System.Drawing.Point(3, 400)
        Me.grpCalib.Name = "grpCalib"
        Me.grpCalib.Size = New System.Drawing.Size(361, 148)
        Me.grpCalib.TabIndex = 1
        Me.grpCalib.TextIdent = ""
        Me.grpCalib.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCalib.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpCalib.TitleText = "キャリブレーションパラメータ"
        Me.grpCalib.TransparentBackground = False
        '
        'lblSiya
        '
        Me.lblSiya.DataIdent = ""
        Me.lblSiya.DataType = FZ_CustomControl.DATATYPE.NONE_
        Me.lblSiya.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSiya.Location = New System.Drawing.Point(114, 113)
        Me.lblSiya.Name = "lblSiya"
        Me.lblSiya.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSiya.RefreshWindow = Nothing
        Me.lblSiya.Size = New System.Drawing.Size(153, 17)
        Me.lblSiya.StopChangeEvent = True
        Me.lblSiya.TabIndex = 38
        Me.lblSiya.Text = "0.000000"
        Me.lblSiya.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblSiya.TextIdent = ""
        Me.lblSiya.TransparentBackground = True
        Me.lblSiya.UnitNo = -1
        '
        'lblCalibFVal
        '
        Me.lblCalibFVal.DataIdent = ""
        Me.lblCalibFVal.DataType = FZ_CustomControl.DATATYPE.NONE_
        Me.lblCalibFVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibFVal.Location = New System.Drawing.Point(207, 84)
        Me.lblCalibFVal.Name = "lblCalibFVal"
        Me.lblCalibFVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibFVal.RefreshWindow = Nothing
        Me.lblCalibFVal.Size = New System.Drawing.Size(120, 19)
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
        Me.lblCalibEVal.DataType = FZ_CustomControl.DATATYPE.NONE_
        Me.lblCalibEVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibEVal.Location = New System.Drawing.Point(207, 59)
        Me.lblCalibEVal.Name = "lblCalibEVal"
        Me.lblCalibEVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibEVal.RefreshWindow = Nothing
        Me.lblCalibEVal.Size = New System.Drawing.Size(120, 19)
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
        Me.lblCalibDVal.DataType = FZ_CustomControl.DATATYPE.NONE_
        Me.lblCalibDVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibDVal.Location = New System.Drawing.Point(207, 34)
        Me.lblCalibDVal.Name = "lblCalibDVal"
        Me.lblCalibDVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibDVal.RefreshWindow = Nothing
        Me.lblCalibDVal.Size = New System.Drawing.Size(120, 19)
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
        Me.lblCalibCVal.DataType = FZ_CustomControl.DATATYPE.NONE_
        Me.lblCalibCVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibCVal.Location = New System.Drawing.Point(38, 84)
        Me.lblCalibCVal.Name = "lblCalibCVal"
        Me.lblCalibCVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibCVal.RefreshWindow = Nothing
        Me.lblCalibCVal.Size = New System.Drawing.Size(120, 19)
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
        Me.lblCalibBVal.DataType = FZ_CustomControl.DATATYPE.NONE_
        Me.lblCalibBVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibBVal.Location = New System.Drawing.Point(38, 59)
        Me.lblCalibBVal.Name = "lblCalibBVal"
        Me.lblCalibBVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibBVal.RefreshWindow = Nothing
        Me.lblCalibBVal.Size = New System.Drawing.Size(120, 19)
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
        Me.lblCalibAVal.DataType = FZ_CustomControl.DATATYPE.NONE_
        Me.lblCalibAVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibAVal.Location = New System.Drawing.Point(38, 34)
        Me.lblCalibAVal.Name = "lblCalibAVal"
        Me.lblCalibAVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibAVal.RefreshWindow = Nothing
        Me.lblCalibAVal.Size = New System.Drawing.Size(120, 19)
        Me.lblCalibAVal.StopChangeEvent = True
        Me.lblCalibAVal.TabIndex = 32
        Me.lblCalibAVal.Text = "0.000000"
        Me.lblCalibAVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCalibAVal.TextIdent = ""
        Me.lblCalibAVal.TransparentBackground = True
        Me.lblCalibAVal.UnitNo = -1
        '
        'cmbUnitSelect
        '
        Me.cmbUnitSelect.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbUnitSelect.Location = New System.Drawing.Point(274, 110)
        Me.cmbUnitSelect.Name = "cmbUnitSelect"
        Me.cmbUnitSelect.Size = New System.Drawing.Size(50, 21)
        Me.cmbUnitSelect.TabIndex = 34
        '
        'LabelEx1
        '
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = FZ_CustomControl.DATATYPE.NONE_
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx1.Location = New System.Drawing.Point(16, 113)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(110, 19)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 29
        Me.LabelEx1.Text = "視野 : "
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = ""
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'lblF
        '
        Me.lblF.DataIdent = ""
        Me.lblF.DataType = FZ_CustomControl.DATATYPE.NONE_
        Me.lblF.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblF.Location = New System.Drawing.Point(182, 84)
        Me.lblF.Name = "lblF"
        Me.lblF.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblF.RefreshWindow = Nothing
        Me.lblF.Size = New System.Drawing.Size(29, 19)
        Me.lblF.StopChangeEvent = True
        Me.lblF.TabIndex = 28
        Me.lblF.Text = "F:"
        Me.lblF.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblF.TextIdent = ""
        Me.lblF.TransparentBackground = True
        Me.lblF.UnitNo = -1
        '
        'lblE
        '
        Me.lblE.DataIdent = ""
        Me.lblE.DataType = FZ_CustomControl.DATATYPE.NONE_
        Me.lblE.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblE.Location = New System.Drawing.Point(182, 59)
        Me.lblE.Name = "lblE"
        Me.lblE.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblE.RefreshWindow = Nothing
        Me.lblE.Size = New System.Drawing.Size(29, 19)
        Me.lblE.StopChangeEvent = True
        Me.lblE.TabIndex = 27
        Me.lblE.Text = "E:"
        Me.lblE.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblE.TextIdent = ""
        Me.lblE.TransparentBackground = True
        Me.lblE.UnitNo = -1
        '
        'lblD
        '
        Me.lblD.DataIdent = ""
        Me.lblD.DataType = FZ_CustomControl.DATATYPE.NONE_
        Me.lblD.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblD.Location = New System.Drawing.Point(182, 34)
        Me.lblD.Name = "lblD"
        Me.lblD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblD.RefreshWindow = Nothing
        Me.lblD.Size = New System.Drawing.Size(29, 19)
        Me.lblD.StopChangeEvent = True
        Me.lblD.TabIndex = 26
        Me.lblD.Text = "D:"
        Me.lblD.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblD.TextIdent = ""
        Me.lblD.TransparentBackground = True
        Me.lblD.UnitNo = -1
        '
        'lblC
        '
        Me.lblC.DataIdent = ""
        Me.lblC.DataType = FZ_CustomControl.DATATYPE.NONE_
        Me.lblC.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblC.Location = New System.Drawing.Point(16, 84)
        Me.lblC.Name = "lblC"
        Me.lblC.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblC.RefreshWindow = Nothing
        Me.lblC.Size = New System.Drawing.Size(29, 19)
        Me.lblC.StopChangeEvent = True
        Me.lblC.TabIndex = 25
        Me.lblC.Text = "C:"
        Me.lblC.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblC.TextIdent = ""
        Me.lblC.TransparentBackground = True
        Me.lblC.UnitNo = -1
        '
        'lblB
        '
        Me.lblB.DataIdent = ""
        Me.lblB.DataType = FZ_CustomControl.DATATYPE.NONE_
        Me.lblB.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblB.Location = New System.Drawing.Point(16, 59)
        Me.lblB.Name = "lblB"
        Me.lblB.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblB.RefreshWindow = Nothing
        Me.lblB.Size = New System.Drawing.Size(29, 19)
        Me.lblB.StopChangeEvent = True
        Me.lblB.TabIndex = 24
        Me.lblB.Text = "B:"
        Me.lblB.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblB.TextIdent = ""
        Me.lblB.TransparentBackground = True
        Me.lblB.UnitNo = -1
        '
        'lblA
        '
        Me.lblA.DataIdent = ""
        Me.lblA.DataType = FZ_CustomControl.DATATYPE.NONE_
        Me.lblA.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblA.Location = New System.Drawing.Point(16, 34)
        Me.lblA.Name = "lblA"
        Me.lblA.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblA.RefreshWindow = Nothing
        Me.lblA.Size = New System.Drawing.Size(29, 19)
        Me.lblA.StopChangeEvent = True
        Me.lblA.TabIndex = 23
        Me.lblA.Text = "A:"
        Me.lblA.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblA.TextIdent = ""
        Me.lblA.TransparentBackground = True
        Me.lblA.UnitNo = -1
        '
        'grpPointSet
        '
        Me.grpPointSet.Controls.Add(Me.btnRegion)
        Me.grpPointSet.Controls.Add(Me.btnSampling)
        Me.grpPointSet.Controls.Add(Me.btnModel)
        Me.grpPointSet.Controls.Add(Me.lstPointSet)
        Me.grpPointSet.Controls.Add(Me.cmbOriginPoint)
        Me.grpPointSet.Controls.Add(Me.cmbPoint)
        Me.grpPointSet.Controls.Add(Me.btnEdit)
        Me.grpPointSet.Controls.Add(Me.btnMakeCalib)
        Me.grpPointSet.Controls.Add(Me.btnDelete)
        Me.grpPointSet.Controls.Add(Me.numBai)
        Me.grpPointSet.Controls.Add(Me.lblBai)
        Me.grpPointSet.Controls.Add(Me.lblOriginPoint)
        Me.grpPointSet.Controls.Add(Me.lblPintMemo)
        Me.grpPointSet.Controls.Add(Me.lblPoint)
        Me.grpPointSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPointSet.FrameWidth = 2
        Me.grpPointSet.Location = New System.Drawing.Point(3, 95)
        Me.grpPointSet.Name = "grpPointSet"
        Me.grpPointSet.Size = New System.Drawing.Size(361, 298)
        Me.grpPointSet.TabIndex = 2
        Me.grpPointSet.TextIdent = ""
        Me.grpPointSet.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpPointSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpPointSet.TitleText = "点指定"
        Me.grpPointSet.TransparentBackground = False
        '
        'btnRegion
        '
        Me.btnRegion.BorderColor = System.Drawing.Color.Empty
        Me.btnRegion.ButtonStyle = FZ_CustomControl.ButtonStyle.Raised
        Me.btnRegion.DataIdent = ""
        Me.btnRegion.DataType = FZ_CustomControl.DATATYPE.STRING_
        Me.btnRegion.DropDownMenu = Nothing
        Me.btnRegion.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnRegion.Icon = Nothing
        Me.btnRegion.IconDisabled = Nothing
        Me.btnRegion.ImageDisabled = Nothing
        Me.btnRegion.ImageEnabledOFF = Nothing
        Me.btnRegion.ImageEnabledON = Nothing
        Me.btnRegion.Location = New System.Drawing.Point(123, 159)
        Me.btnRegion.Name = "btnRegion"
        Me.btnRegion.RefreshWindow = Nothing
        Me.btnRegion.Size = New System.Drawing.Size(109, 40)
        Me.btnRegion.StopChangeEvent = True
        Me.btnRegion.TabIndex = 38
        Me.btnRegion.Text = "サーチ領域"
        Me.btnRegion.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRegion.TextIdent = "btnRegion"
        Me.btnRegion.TransparentBackground = False
        Me.btnRegion.UnitNo = -1
        Me.btnRegion.Visible = False
        '
        'btnSampling
        '
        Me.btnSampling.BorderColor = System.Drawing.Color.Empty
        Me.btnSampling.ButtonStyle = FZ_CustomControl.ButtonStyle.Raised
        Me.btnSampling.DataIdent = ""
        Me.btnSampling.DataType = FZ_CustomControl.DATATYPE.STRING_
        Me.btnSampling.DropDownMenu = Nothing
        Me.btnSampling.Enabled = False
        Me.btnSampling.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnSampling.Icon = Nothing
        Me.btnSampling.IconDisabled = Nothing
        Me.btnSampling.ImageDisabled = Nothing
        Me.btnSampling.ImageEnabledOFF = Nothing
        Me.btnSampling.ImageEnabledON = Nothing
        Me.btnSampling.Location = New System.Drawing.Point(9, 205)
        Me.btnSampling.Name = "btnSampling"
        Me.btnSampling.RefreshWindow = Nothing
        Me.btnSampling.Size = New System.Drawing.Size(222, 40)
        Me.btnSampling.StopChangeEvent = True
        Me.btnSampling.TabIndex = 37
        Me.btnSampling.Text = "サンプリング計測"
        Me.btnSampling.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSampling.TextIdent = "btnSampling"
        Me.btnSampling.TransparentBackground = False
        Me.btnSampling.UnitNo = -1
        Me.btnSampling.Visible = False
        '
        'btnModel
        '
        Me.btnModel.BorderColor = System.Drawing.Color.Empty
        Me.btnModel.ButtonStyle = FZ_CustomControl.ButtonStyle.Raised
        Me.btnModel.DataIdent = ""
        Me.btnModel.DataType = FZ_CustomControl.DATATYPE.STRING_
        Me.btnModel.DropDownMenu = Nothing
        Me.btnModel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnModel.Icon = Nothing
        Me.btnModel.IconDisabled = Nothing
        Me.btnModel.ImageDisabled = Nothing
        Me.btnModel.ImageEnabledOFF = Nothing
        Me.btnModel.ImageEnabledON = Nothing

    End Sub


#End Region


End Class
