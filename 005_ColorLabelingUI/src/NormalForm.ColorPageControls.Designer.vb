Option Strict Off
Option Explicit On 
Imports System.Xml.Serialization
Imports FZ_CustomControl.Libraries
Imports LibMeasurement
Imports MeasurementDataSet
Imports FZ_CustomControl
Imports ColorLabeling

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "ユーザー定義 Windows フォーム デザイナーで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
'
'btnAutoSetting
'
Me.btnAutoSetting.Size = New System.Drawing.Size(80, 40)
Me.btnAutoSetting.StopChangeEvent = True
Me.btnAutoSetting.TabIndex = 12
Me.btnAutoSetting.Text = "自動設定"
Me.btnAutoSetting.TextAlign = System.Drawing.ContentAlignment.TopCenter
Me.btnAutoSetting.TextIdent = ""
Me.btnAutoSetting.TransparentBackground = False
Me.btnAutoSetting.UnitNo = -1
Me.chkTwoReverse.DataIdent = "areaInv"
Me.chkTwoReverse.DataType = FZ_CustomControl.DATATYPE.USHORT
Me.chkTwoReverse.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.chkTwoReverse.Location = New System.Drawing.Point(9, 325)
Me.chkTwoReverse.Name = "chkTwoReverse"
Me.chkTwoReverse.RefreshWindow = Nothing
Me.chkTwoReverse.Size = New System.Drawing.Size(97, 22)
Me.chkTwoReverse.TabIndex = 19
Me.chkTwoReverse.Text = "2値反転 "
Me.chkTwoReverse.TextIdent = ""
Me.chkTwoReverse.UnitNo = -1
Me.chkTwoReverse.ValueOff = 0
Me.chkTwoReverse.ValueOn = 1
'
'tabMenu1
'
Me.tabMenu1.Controls.Add(Me.imgMainToolStrip)
Me.tabMenu1.Controls.Add(Me.GroupPanel3)
Me.tabMenu1.Controls.Add(Me.grpColorSelectHSV)
Me.tabMenu1.Controls.Add(Me.GroupPanel1)
Me.tabMenu1.Controls.Add(Me.btnDispAllTab)
Me.tabMenu1.Controls.Add(Me.btnMonoColor)
Me.tabMenu1.Controls.Add(Me.btnCancel)
Me.tabMenu1.Controls.Add(Me.btnOK)
Me.tabMenu1.Controls.Add(Me.imgMain)
Me.tabMenu1.Location = New System.Drawing.Point(4, 23)
Me.tabMenu1.Name = "tabMenu1"
Me.tabMenu1.Size = New System.Drawing.Size(1016, 701)
Me.tabMenu1.TabIndex = 0
Me.tabMenu1.Tag = "COLOR"
Me.tabMenu1.Text = "色指定"
'
'imgMainToolStrip
'
Me.imgMainToolStrip.DataIdent = ""
Me.imgMainToolStrip.DataType = FZ_CustomControl.DATATYPE.UNKNOWN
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
Me.imgMainToolStrip.TabIndex = 13
Me.imgMainToolStrip.TextIdent = ""
Me.imgMainToolStrip.ThumbnailVisible = False
Me.imgMainToolStrip.TransparentBackground = True
Me.imgMainToolStrip.UnitNo = -1
Me.imgMainToolStrip.ZoomMax = 16
Me.imgMainToolStrip.ZoomMin = 0.01
Me.imgMainToolStrip.ZoomRatio = 0.1
'
'GroupPanel3
'
Me.GroupPanel3.Controls.Add(Me.cmbImageKind)
Me.GroupPanel3.Controls.Add(Me.lblImageKind)
Me.GroupPanel3.FrameColor = System.Drawing.Color.RoyalBlue
Me.GroupPanel3.FrameWidth = 2
Me.GroupPanel3.Location = New System.Drawing.Point(13, 560)
Me.GroupPanel3.Name = "GroupPanel3"
Me.GroupPanel3.Size = New System.Drawing.Size(351, 62)
Me.GroupPanel3.TabIndex = 0
Me.GroupPanel3.TextIdent = "DispSet"
Me.GroupPanel3.TitleColor = System.Drawing.Color.Black
Me.GroupPanel3.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.GroupPanel3.TitleText = "Display setting"
Me.GroupPanel3.TransparentBackground = False
'
'cmbImageKind
'
Me.cmbImageKind.DataIdent = "imageKind"
Me.cmbImageKind.DataType = FZ_CustomControl.DATATYPE.USHORT
Me.cmbImageKind.FlatStyle = System.Windows.Forms.FlatStyle.Popup
Me.cmbImageKind.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.cmbImageKind.Items.AddRange(New Object() {"##MeasureImage", "##ExtractImage", "##ExtractImage_Select", "##ExtractImage_Bin"})
Me.cmbImageKind.Location = New System.Drawing.Point(148, 27)
Me.cmbImageKind.Name = "cmbImageKind"
Me.cmbImageKind.RefreshWindow = Me.imgMain
Me.cmbImageKind.Size = New System.Drawing.Size(171, 21)
Me.cmbImageKind.TabIndex = 4
Me.cmbImageKind.UnitNo = -1
'
'lblImageKind
'
Me.lblImageKind.DataIdent = ""
Me.lblImageKind.DataType = FZ_CustomControl.DATATYPE.UNKNOWN
Me.lblImageKind.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.lblImageKind.Location = New System.Drawing.Point(19, 31)
Me.lblImageKind.Name = "lblImageKind"
Me.lblImageKind.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
Me.lblImageKind.RefreshWindow = Nothing
Me.lblImageKind.Size = New System.Drawing.Size(117, 18)
Me.lblImageKind.StopChangeEvent = True
Me.lblImageKind.TabIndex = 1
Me.lblImageKind.Text = "画像種類 :"
Me.lblImageKind.TextAlign = System.Drawing.ContentAlignment.TopLeft
Me.lblImageKind.TextIdent = "ImageKind"
Me.lblImageKind.TransparentBackground = True
Me.lblImageKind.UnitNo = -1
'
'grpColorSelectHSV
'
Me.grpColorSelectHSV.Controls.Add(Me.btnClear)
Me.grpColorSelectHSV.Controls.Add(Me.cmbBackground)
Me.grpColorSelectHSV.Controls.Add(Me.chkOrNot)
Me.grpColorSelectHSV.Controls.Add(Me.lblBackGround)
Me.grpColorSelectHSV.Controls.Add(Me.CheckBoxEx9)
Me.grpColorSelectHSV.Controls.Add(Me.chkAutomatic)
Me.grpColorSelectHSV.Controls.Add(Me.colextColorArea)
Me.grpColorSelectHSV.FrameColor = System.Drawing.Color.RoyalBlue
Me.grpColorSelectHSV.FrameWidth = 2
Me.grpColorSelectHSV.Location = New System.Drawing.Point(13, 162)
Me.grpColorSelectHSV.Name = "grpColorSelectHSV"
Me.grpColorSelectHSV.Size = New System.Drawing.Size(351, 392)
Me.grpColorSelectHSV.TabIndex = 1
Me.grpColorSelectHSV.TextIdent = "colorSpSetting"
Me.grpColorSelectHSV.TitleColor = System.Drawing.Color.Black
Me.grpColorSelectHSV.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.grpColorSelectHSV.TitleText = "Color specification setting"
Me.grpColorSelectHSV.TransparentBackground = False
'
'btnClear
'
Me.btnClear.BorderColor = System.Drawing.Color.Empty
Me.btnClear.ButtonStyle = FZ_CustomControl.ButtonStyle.PushButton
Me.btnClear.DataIdent = "colorClear0"
Me.btnClear.DataType = FZ_CustomControl.DATATYPE.BIT
Me.btnClear.DropDownMenu = Nothing
Me.btnClear.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.btnClear.Icon = Nothing
Me.btnClear.IconDisabled = Nothing
Me.btnClear.ImageDisabled = Nothing
Me.btnClear.ImageEnabledOFF = Nothing
Me.btnClear.ImageEnabledON = Nothing
Me.btnClear.Location = New System.Drawing.Point(224, 314)
Me.btnClear.Name = "btnClear"
Me.btnClear.RefreshWindow = Nothing
Me.btnClear.Size = New System.Drawing.Size(83, 24)
Me.btnClear.StopChangeEvent = True
Me.btnClear.TabIndex = 16
Me.btnClear.Text = "クリア"
Me.btnClear.TextAlign = System.Drawing.ContentAlignment.TopCenter
Me.btnClear.TextIdent = "btnClear"
Me.btnClear.TransparentBackground = False
Me.btnClear.UnitNo = -1
'
'cmbBackground
'
Me.cmbBackground.DataIdent = "backGround0"
Me.cmbBackground.DataType = FZ_CustomControl.DATATYPE.USHORT
Me.cmbBackground.FlatStyle = System.Windows.Forms.FlatStyle.Popup
Me.cmbBackground.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.cmbBackground.Items.AddRange(New Object() {"##LabelBlack", "##LabelWhite", "##LabelRed", "##LabelGreen", "##LabelBlue"})
Me.cmbBackground.Location = New System.Drawing.Point(148, 362)
Me.cmbBackground.Name = "cmbBackground"
Me.cmbBackground.RefreshWindow = Me.imgMain
Me.cmbBackground.Size = New System.Drawing.Size(171, 21)
Me.cmbBackground.TabIndex = 23
Me.cmbBackground.UnitNo = -1
'
'chkOrNot
'
Me.chkOrNot.DataIdent = "ornot0"
Me.chkOrNot.DataType = FZ_CustomControl.DATATYPE.USHORT
Me.chkOrNot.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.chkOrNot.Location = New System.Drawing.Point(19, 340)
Me.chkOrNot.Name = "chkOrNot"
Me.chkOrNot.RefreshWindow = Me.imgMain
Me.chkOrNot.Size = New System.Drawing.Size(170, 22)
Me.chkOrNot.TabIndex = 20
Me.chkOrNot.Text = "この色範囲を除外する"
Me.chkOrNot.TextIdent = "Not"
Me.chkOrNot.UnitNo = -1
Me.chkOrNot.ValueOff = 0
Me.chkOrNot.ValueOn = 1
'
'lblBackGround
'
Me.lblBackGround.DataIdent = ""
Me.lblBackGround.DataType = FZ_CustomControl.DATATYPE.UNKNOWN
Me.lblBackGround.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.lblBackGround.Location = New System.Drawing.Point(19, 366)
Me.lblBackGround.Name = "lblBackGround"
Me.lblBackGround.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
Me.lblBackGround.RefreshWindow = Nothing
Me.lblBackGround.Size = New System.Drawing.Size(123, 18)
Me.lblBackGround.StopChangeEvent = True
Me.lblBackGround.TabIndex = 21
Me.lblBackGround.Text = "背景色 :"
Me.lblBackGround.TextAlign = System.Drawing.ContentAlignment.TopLeft
Me.lblBackGround.TextIdent = "lblBackGround"
Me.lblBackGround.TransparentBackground = True
Me.lblBackGround.UnitNo = -1
'
'CheckBoxEx9
'
Me.CheckBoxEx9.DataIdent = "areaInv"
Me.CheckBoxEx9.DataType = FZ_CustomControl.DATATYPE.USHORT
Me.CheckBoxEx9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.CheckBoxEx9.Location = New System.Drawing.Point(194, 25)
Me.CheckBoxEx9.Name = "CheckBoxEx9"
Me.CheckBoxEx9.RefreshWindow = Me.imgMain
Me.CheckBoxEx9.Size = New System.Drawing.Size(110, 22)
Me.CheckBoxEx9.TabIndex = 18
Me.CheckBoxEx9.Text = "Color inv."
Me.CheckBoxEx9.TextIdent = "Areainv"
Me.CheckBoxEx9.UnitNo = -1
Me.CheckBoxEx9.ValueOff = 0
Me.CheckBoxEx9.ValueOn = 1
'
'chkAutomatic
'
Me.chkAutomatic.DataIdent = "automatic0"
Me.chkAutomatic.DataType = FZ_CustomControl.DATATYPE.BIT
Me.chkAutomatic.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.chkAutomatic.Location = New System.Drawing.Point(19, 25)
Me.chkAutomatic.Name = "chkAutomatic"
Me.chkAutomatic.RefreshWindow = Nothing
Me.chkAutomatic.Size = New System.Drawing.Size(169, 22)
Me.chkAutomatic.TabIndex = 18
Me.chkAutomatic.Text = "Automatic"
Me.chkAutomatic.TextIdent = "AutoSet"
Me.chkAutomatic.UnitNo = -1
Me.chkAutomatic.ValueOff = 0
Me.chkAutomatic.ValueOn = 1
'
'colextColorArea
'
Me.colextColorArea.AutoSetting = False
Me.colextColorArea.BackColor = System.Drawing.SystemColors.ControlDark
Me.colextColorArea.DataIdent = "tempPixelColor"
Me.colextColorArea.DataIdent_HLow = "lowerH0"
Me.colextColorArea.DataIdent_HUpp = "upperH0"
Me.colextColorArea.DataIdent_SLow = "lowerS0"
Me.colextColorArea.DataIdent_SUpp = "upperS0"
Me.colextColorArea.DataIdent_VLow = "lowerV0"
Me.colextColorArea.DataIdent_VUpp = "upperV0"
Me.colextColorArea.DataType = FZ_CustomControl.DATATYPE.USHORT
Me.colextColorArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.colextColorArea.GetColorMode = FZ_CustomControl.ColorMode.ColorHSV
Me.colextColorArea.H_Low = 0
Me.colextColorArea.H_Upp = 359
Me.colextColorArea.ImageWindow = Me.imgMain
Me.colextColorArea.Location = New System.Drawing.Point(19, 46)
Me.colextColorArea.Name = "colextColorArea"
Me.colextColorArea.RefreshWindow = Nothing
Me.colextColorArea.S_Low = 0
Me.colextColorArea.S_Upp = 255
Me.colextColorArea.Size = New System.Drawing.Size(300, 280)
Me.colextColorArea.StopChangeEvent = False
Me.colextColorArea.TabIndex = 6
Me.colextColorArea.TextIdent = ""
Me.colextColorArea.TransparentBackground = True
Me.colextColorArea.UnitNo = -1
Me.colextColorArea.V_Low = 0
Me.colextColorArea.V_Upp = 255
'
'GroupPanel1
'
Me.GroupPanel1.Controls.Add(Me.chkColorSelect)
Me.GroupPanel1.Controls.Add(Me.color7)
Me.GroupPanel1.Controls.Add(Me.color5)
Me.GroupPanel1.Controls.Add(Me.color3)
Me.GroupPanel1.Controls.Add(Me.color1)
Me.GroupPanel1.Controls.Add(Me.CheckBoxEx5)
Me.GroupPanel1.Controls.Add(Me.CheckBoxEx6)
Me.GroupPanel1.Controls.Add(Me.CheckBoxEx7)
Me.GroupPanel1.Controls.Add(Me.CheckBoxEx8)
Me.GroupPanel1.Controls.Add(Me.CheckBoxEx4)
Me.GroupPanel1.Controls.Add(Me.CheckBoxEx3)
Me.GroupPanel1.Controls.Add(Me.CheckBoxEx2)
Me.GroupPanel1.Controls.Add(Me.color0)
Me.GroupPanel1.Controls.Add(Me.CheckBoxEx1)
Me.GroupPanel1.Controls.Add(Me.color6)
Me.GroupPanel1.Controls.Add(Me.color4)
Me.GroupPanel1.Controls.Add(Me.color2)
Me.GroupPanel1.Controls.Add(Me.rdArea7)
Me.GroupPanel1.Controls.Add(Me.rdArea6)
Me.GroupPanel1.Controls.Add(Me.rdArea5)
Me.GroupPanel1.Controls.Add(Me.rdArea4)
Me.GroupPanel1.Controls.Add(Me.rdArea3)
Me.GroupPanel1.Controls.Add(Me.rdArea2)
Me.GroupPanel1.Controls.Add(Me.rdArea1)
Me.GroupPanel1.Controls.Add(Me.rdArea0)
Me.GroupPanel1.FrameColor = System.Drawing.Color.RoyalBlue
Me.GroupPanel1.FrameWidth = 2
Me.GroupPanel1.Location = New System.Drawing.Point(13, 15)
Me.GroupPanel1.Name = "GroupPanel1"
Me.GroupPanel1.Size = New System.Drawing.Size(351, 141)
Me.GroupPanel1.TabIndex = 2
Me.GroupPanel1.TextIdent = ""
Me.GroupPanel1.TitleColor = System.Drawing.Color.Black
Me.GroupPanel1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.GroupPanel1.TitleText = "　　設定範囲複数選択"
Me.GroupPanel1.TransparentBackground = False
'
'chkColorSelect
'
Me.chkColorSelect.DataIdent = "multiSelect"
Me.chkColorSelect.DataType = FZ_CustomControl.DATATYPE.USHORT
Me.chkColorSelect.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.chkColorSelect.Location = New System.Drawing.Point(8, 2)
Me.chkColorSelect.Name = "chkColorSelect"
Me.chkColorSelect.RefreshWindow = Me.imgMain
Me.chkColorSelect.Size = New System.Drawing.Size(18, 18)
Me.chkColorSelect.TabIndex = 37
Me.chkColorSelect.TextIdent = ""
Me.chkColorSelect.UnitNo = -1
Me.chkColorSelect.ValueOff = 0
Me.chkColorSelect.ValueOn = 1
'
'color7
'
Me.color7.FrameColor = System.Drawing.Color.RoyalBlue
Me.color7.FrameWidth = 20
Me.color7.Location = New System.Drawing.Point(302, 106)
Me.color7.Name = "color7"
Me.color7.Size = New System.Drawing.Size(21, 21)
Me.color7.TabIndex = 38
Me.color7.TextIdent = ""
Me.color7.TitleColor = System.Drawing.Color.Black
Me.color7.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.color7.TitleText = ""
Me.color7.TransparentBackground = True
'
'color5
'
Me.color5.FrameColor = System.Drawing.Color.RoyalBlue
Me.color5.FrameWidth = 20
Me.color5.Location = New System.Drawing.Point(302, 79)
Me.color5.Name = "color5"
Me.color5.Size = New System.Drawing.Size(21, 21)
Me.color5.TabIndex = 39
Me.color5.TextIdent = ""
Me.color5.TitleColor = System.Drawing.Color.Black
Me.color5.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.color5.TitleText = ""
Me.color5.TransparentBackground = True
'
'color3
'
Me.color3.FrameColor = System.Drawing.Color.RoyalBlue
Me.color3.FrameWidth = 20
Me.color3.Location = New System.Drawing.Point(302, 52)
Me.color3.Name = "color3"
Me.color3.Size = New System.Drawing.Size(21, 21)
Me.color3.TabIndex = 40
Me.color3.TextIdent = ""
Me.color3.TitleColor = System.Drawing.Color.Black
Me.color3.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.color3.TitleText = ""
Me.color3.TransparentBackground = True
'
'color1
'
Me.color1.FrameColor = System.Drawing.Color.RoyalBlue
Me.color1.FrameWidth = 20
Me.color1.Location = New System.Drawing.Point(302, 25)
Me.color1.Name = "color1"
Me.color1.Size = New System.Drawing.Size(21, 21)
Me.color1.TabIndex = 41
Me.color1.TextIdent = ""
Me.color1.TitleColor = System.Drawing.Color.Black
Me.color1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.color1.TitleText = ""
Me.color1.TransparentBackground = False
'
'CheckBoxEx5
'
Me.CheckBoxEx5.DataIdent = "flag7"
Me.CheckBoxEx5.DataType = FZ_CustomControl.DATATYPE.USHORT
Me.CheckBoxEx5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.CheckBoxEx5.Location = New System.Drawing.Point(279, 106)
Me.CheckBoxEx5.Name = "CheckBoxEx5"
Me.CheckBoxEx5.RefreshWindow = Me.imgMain
Me.CheckBoxEx5.Size = New System.Drawing.Size(25, 21)
Me.CheckBoxEx5.TabIndex = 31
Me.CheckBoxEx5.TextIdent = ""
Me.CheckBoxEx5.UnitNo = -1
Me.CheckBoxEx5.ValueOff = 0
Me.CheckBoxEx5.ValueOn = 1
'
'CheckBoxEx6
'
Me.CheckBoxEx6.DataIdent = "flag5"
Me.CheckBoxEx6.DataType = FZ_CustomControl.DATATYPE.USHORT
Me.CheckBoxEx6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.CheckBoxEx6.Location = New System.Drawing.Point(279, 79)
Me.CheckBoxEx6.Name = "CheckBoxEx6"
Me.CheckBoxEx6.RefreshWindow = Me.imgMain
Me.CheckBoxEx6.Size = New System.Drawing.Size(25, 21)
Me.CheckBoxEx6.TabIndex = 30
Me.CheckBoxEx6.TextIdent = ""
Me.CheckBoxEx6.UnitNo = -1
Me.CheckBoxEx6.ValueOff = 0
Me.CheckBoxEx6.ValueOn = 1
'
'CheckBoxEx7
'
Me.CheckBoxEx7.DataIdent = "flag3"
Me.CheckBoxEx7.DataType = FZ_CustomControl.DATATYPE.USHORT
Me.CheckBoxEx7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.CheckBoxEx7.Location = New System.Drawing.Point(279, 52)
Me.CheckBoxEx7.Name = "CheckBoxEx7"
Me.CheckBoxEx7.RefreshWindow = Me.imgMain
Me.CheckBoxEx7.Size = New System.Drawing.Size(25, 21)
Me.CheckBoxEx7.TabIndex = 29
Me.CheckBoxEx7.TextIdent = ""
Me.CheckBoxEx7.UnitNo = -1
Me.CheckBoxEx7.ValueOff = 0
Me.CheckBoxEx7.ValueOn = 1
'
'CheckBoxEx8
'
Me.CheckBoxEx8.DataIdent = "flag1"
Me.CheckBoxEx8.DataType = FZ_CustomControl.DATATYPE.USHORT
Me.CheckBoxEx8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.CheckBoxEx8.Location = New System.Drawing.Point(279, 25)
Me.CheckBoxEx8.Name = "CheckBoxEx8"
Me.CheckBoxEx8.RefreshWindow = Me.imgMain
Me.CheckBoxEx8.Size = New System.Drawing.Size(25, 21)
Me.CheckBoxEx8.TabIndex = 28
Me.CheckBoxEx8.TextIdent = ""
Me.CheckBoxEx8.UnitNo = -1
Me.CheckBoxEx8.ValueOff = 0
Me.CheckBoxEx8.ValueOn = 1
'
'CheckBoxEx4
'
Me.CheckBoxEx4.DataIdent = "flag6"
Me.CheckBoxEx4.DataType = FZ_CustomControl.DATATYPE.USHORT
Me.CheckBoxEx4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.CheckBoxEx4.Location = New System.Drawing.Point(117, 106)
Me.CheckBoxEx4.Name = "CheckBoxEx4"
Me.CheckBoxEx4.RefreshWindow = Me.imgMain
Me.CheckBoxEx4.Size = New System.Drawing.Size(25, 21)
Me.CheckBoxEx4.TabIndex = 27
Me.CheckBoxEx4.TextIdent = ""
Me.CheckBoxEx4.UnitNo = -1
Me.CheckBoxEx4.ValueOff = 0
Me.CheckBoxEx4.ValueOn = 1
'
'CheckBoxEx3
'
Me.CheckBoxEx3.DataIdent = "flag4"
Me.CheckBoxEx3.DataType = FZ_CustomControl.DATATYPE.USHORT
Me.CheckBoxEx3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.CheckBoxEx3.Location = New System.Drawing.Point(117, 79)
Me.CheckBoxEx3.Name = "CheckBoxEx3"
Me.CheckBoxEx3.RefreshWindow = Me.imgMain
Me.CheckBoxEx3.Size = New System.Drawing.Size(25, 21)
Me.CheckBoxEx3.TabIndex = 26
Me.CheckBoxEx3.TextIdent = ""
Me.CheckBoxEx3.UnitNo = -1
Me.CheckBoxEx3.ValueOff = 0
Me.CheckBoxEx3.ValueOn = 1
'
'CheckBoxEx2
'
Me.CheckBoxEx2.DataIdent = "flag2"
Me.CheckBoxEx2.DataType = FZ_CustomControl.DATATYPE.USHORT
Me.CheckBoxEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.CheckBoxEx2.Location = New System.Drawing.Point(117, 52)
Me.CheckBoxEx2.Name = "CheckBoxEx2"
Me.CheckBoxEx2.RefreshWindow = Me.imgMain
Me.CheckBoxEx2.Size = New System.Drawing.Size(25, 21)
Me.CheckBoxEx2.TabIndex = 25
Me.CheckBoxEx2.TextIdent = ""
Me.CheckBoxEx2.UnitNo = -1
Me.CheckBoxEx2.ValueOff = 0
Me.CheckBoxEx2.ValueOn = 1
'
'color0
'
Me.color0.FrameColor = System.Drawing.Color.Lavender
Me.color0.FrameWidth = 20
Me.color0.Location = New System.Drawing.Point(142, 25)
Me.color0.Name = "color0"
Me.color0.Size = New System.Drawing.Size(21, 21)
Me.color0.TabIndex = 42
Me.color0.TextIdent = ""
Me.color0.TitleColor = System.Drawing.Color.Black
Me.color0.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.color0.TitleText = ""
Me.color0.TransparentBackground = False
'
'CheckBoxEx1
'
Me.CheckBoxEx1.DataIdent = "flag0"
Me.CheckBoxEx1.DataType = FZ_CustomControl.DATATYPE.USHORT
Me.CheckBoxEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.CheckBoxEx1.Location = New System.Drawing.Point(117, 25)
Me.CheckBoxEx1.Name = "CheckBoxEx1"
Me.CheckBoxEx1.RefreshWindow = Me.imgMain
Me.CheckBoxEx1.Size = New System.Drawing.Size(25, 21)
Me.CheckBoxEx1.TabIndex = 24
Me.CheckBoxEx1.TextIdent = ""
Me.CheckBoxEx1.UnitNo = -1
Me.CheckBoxEx1.ValueOff = 0
Me.CheckBoxEx1.ValueOn = 1
'
'color6
'
Me.color6.FrameColor = System.Drawing.Color.RoyalBlue
Me.color6.FrameWidth = 20
Me.color6.Location = New System.Drawing.Point(142, 106)
Me.color6.Name = "color6"
Me.color6.Size = New System.Drawing.Size(21, 21)
Me.color6.TabIndex = 43
Me.color6.TextIdent = ""
Me.color6.TitleColor = System.Drawing.Color.Black
Me.color6.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.color6.TitleText = ""
Me.color6.TransparentBackground = True
'
'color4
'
Me.color4.FrameColor = System.Drawing.Color.RoyalBlue
Me.color4.FrameWidth = 20
Me.color4.Location = New System.Drawing.Point(142, 79)
Me.color4.Name = "color4"
Me.color4.Size = New System.Drawing.Size(21, 21)
Me.color4.TabIndex = 44
Me.color4.TextIdent = ""
Me.color4.TitleColor = System.Drawing.Color.Black
Me.color4.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.color4.TitleText = ""
Me.color4.TransparentBackground = True
'
'color2
'
Me.color2.FrameColor = System.Drawing.Color.RoyalBlue
Me.color2.FrameWidth = 20
Me.color2.Location = New System.Drawing.Point(142, 52)
Me.color2.Name = "color2"
Me.color2.Size = New System.Drawing.Size(21, 21)
Me.color2.TabIndex = 45
Me.color2.TextIdent = ""
Me.color2.TitleColor = System.Drawing.Color.Black
Me.color2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.color2.TitleText = ""
Me.color2.TransparentBackground = True
'
'rdArea7
'
Me.rdArea7.DataIdent = "colorSetArea"
Me.rdArea7.DataType = FZ_CustomControl.DATATYPE.USHORT
Me.rdArea7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.rdArea7.Location = New System.Drawing.Point(182, 106)
Me.rdArea7.Name = "rdArea7"
Me.rdArea7.RefreshWindow = Me.imgMain
Me.rdArea7.Size = New System.Drawing.Size(125, 21)
Me.rdArea7.TabIndex = 19
Me.rdArea7.Text = "色抽出範囲7"
Me.rdArea7.TextIdent = "ExtractColor7"
Me.rdArea7.TransparentBackground = True
Me.rdArea7.UnitNo = -1
Me.rdArea7.Value = 7
'
'rdArea6
'
Me.rdArea6.DataIdent = "colorSetArea"
Me.rdArea6.DataType = FZ_CustomControl.DATATYPE.USHORT
Me.rdArea6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.rdArea6.Location = New System.Drawing.Point(19, 106)
Me.rdArea6.Name = "rdArea6"
Me.rdArea6.RefreshWindow = Me.imgMain
Me.rdArea6.Size = New System.Drawing.Size(125, 21)
Me.rdArea6.TabIndex = 18
Me.rdArea6.Text = "色抽出範囲6"
Me.rdArea6.TextIdent = "ExtractColor6"
Me.rdArea6.TransparentBackground = True
Me.rdArea6.UnitNo = -1
Me.rdArea6.Value = 6
'
'rdArea5
'
Me.rdArea5.DataIdent = "colorSetArea"
Me.rdArea5.DataType = FZ_CustomControl.DATATYPE.USHORT
Me.rdArea5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.rdArea5.Location = New System.Drawing.Point(182, 79)
Me.rdArea5.Name = "rdArea5"
Me.rdArea5.RefreshWindow = Me.imgMain
Me.rdArea5.Size = New System.Drawing.Size(125, 21)
Me.rdArea5.TabIndex = 17
Me.rdArea5.Text = "色抽出範囲5"
Me.rdArea5.TextIdent = "ExtractColor5"
Me.rdArea5.TransparentBackground = True
Me.rdArea5.UnitNo = -1
Me.rdArea5.Value = 5
'
'rdArea4
'
Me.rdArea4.DataIdent = "colorSetArea"
Me.rdArea4.DataType = FZ_CustomControl.DATATYPE.USHORT
Me.rdArea4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.rdArea4.Location = New System.Drawing.Point(19, 79)
Me.rdArea4.Name = "rdArea4"
Me.rdArea4.RefreshWindow = Me.imgMain
Me.rdArea4.Size = New System.Drawing.Size(125, 21)
Me.rdArea4.TabIndex = 16
Me.rdArea4.Text = "色抽出範囲4"
Me.rdArea4.TextIdent = "ExtractColor4"
Me.rdArea4.TransparentBackground = True
Me.rdArea4.UnitNo = -1
Me.rdArea4.Value = 4
'
'rdArea3
'
Me.rdArea3.DataIdent = "colorSetArea"
Me.rdArea3.DataType = FZ_CustomControl.DATATYPE.USHORT
Me.rdArea3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.rdArea3.Location = New System.Drawing.Point(182, 52)
Me.rdArea3.Name = "rdArea3"
Me.rdArea3.RefreshWindow = Me.imgMain
Me.rdArea3.Size = New System.Drawing.Size(125, 21)
Me.rdArea3.TabIndex = 15
Me.rdArea3.Text = "色抽出範囲3"
Me.rdArea3.TextIdent = "ExtractColor3"
Me.rdArea3.TransparentBackground = True
Me.rdArea3.UnitNo = -1
Me.rdArea3.Value = 3
'
'rdArea2
'
Me.rdArea2.DataIdent = "colorSetArea"
Me.rdArea2.DataType = FZ_CustomControl.DATATYPE.USHORT
Me.rdArea2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.rdArea2.Location = New System.Drawing.Point(19, 52)
Me.rdArea2.Name = "rdArea2"
Me.rdArea2.RefreshWindow = Me.imgMain
Me.rdArea2.Size = New System.Drawing.Size(125, 21)
Me.rdArea2.TabIndex = 14
Me.rdArea2.Text = "色抽出範囲2"
Me.rdArea2.TextIdent = "ExtractColor2"
Me.rdArea2.TransparentBackground = True
Me.rdArea2.UnitNo = -1
Me.rdArea2.Value = 2
'
'rdArea1
'
Me.rdArea1.DataIdent = "colorSetArea"
Me.rdArea1.DataType = FZ_CustomControl.DATATYPE.USHORT
Me.rdArea1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.rdArea1.Location = New System.Drawing.Point(182, 25)
Me.rdArea1.Name = "rdArea1"
Me.rdArea1.RefreshWindow = Me.imgMain
Me.rdArea1.Size = New System.Drawing.Size(125, 21)
Me.rdArea1.TabIndex = 13
Me.rdArea1.Text = "色抽出範囲1"
Me.rdArea1.TextIdent = "ExtractColor1"
Me.rdArea1.TransparentBackground = True
Me.rdArea1.UnitNo = -1
Me.rdArea1.Value = 1
'
'rdArea0
'
Me.rdArea0.Checked = True
Me.rdArea0.DataIdent = "colorSetArea"
Me.rdArea0.DataType = FZ_CustomControl.DATATYPE.USHORT
Me.rdArea0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.rdArea0.Location = New System.Drawing.Point(19, 25)
Me.rdArea0.Name = "rdArea0"
Me.rdArea0.RefreshWindow = Me.imgMain
Me.rdArea0.Size = New System.Drawing.Size(125, 21)
Me.rdArea0.TabIndex = 12
Me.rdArea0.TabStop = True
Me.rdArea0.Text = "色抽出範囲0"
Me.rdArea0.TextIdent = "ExtractColor0"
Me.rdArea0.TransparentBackground = True
Me.rdArea0.UnitNo = -1
Me.rdArea0.Value = 0
'
'btnDispAllTab
'
Me.btnDispAllTab.BorderColor = System.Drawing.Color.Empty
Me.btnDispAllTab.ButtonStyle = FZ_CustomControl.ButtonStyle.PushButton
Me.btnDispAllTab.DataIdent = ""
Me.btnDispAllTab.DataType = FZ_CustomControl.DATATYPE.UNKNOWN
Me.btnDispAllTab.DropDownMenu = Nothing
Me.btnDispAllTab.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.btnDispAllTab.Icon = Nothing
Me.btnDispAllTab.IconDisabled = Nothing
Me.btnDispAllTab.ImageDisabled = Nothing
Me.btnDispAllTab.ImageEnabledOFF = Nothing
Me.btnDispAllTab.ImageEnabledON = Nothing
Me.btnDispAllTab.Location = New System.Drawing.Point(588, 659)
Me.btnDispAllTab.Name = "btnDispAllTab"
Me.btnDispAllTab.RefreshWindow = Nothing
Me.btnDispAllTab.Size = New System.Drawing.Size(120, 40)
Me.btnDispAllTab.StopChangeEvent = True
Me.btnDispAllTab.TabIndex = 12
Me.btnDispAllTab.Text = "全タブ表示"
Me.btnDispAllTab.TextAlign = System.Drawing.ContentAlignment.TopCenter
Me.btnDispAllTab.TextIdent = ""
Me.btnDispAllTab.TransparentBackground = False
Me.btnDispAllTab.UnitNo = -1
Me.btnDispAllTab.Visible = False
'
'btnMonoColor
'
Me.btnMonoColor.BorderColor = System.Drawing.Color.Empty
Me.btnMonoColor.ButtonStyle = FZ_CustomControl.ButtonStyle.PushButton
Me.btnMonoColor.DataIdent = ""
Me.btnMonoColor.DataType = FZ_CustomControl.DATATYPE.UNKNOWN
Me.btnMonoColor.DropDownMenu = Nothing
Me.btnMonoColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.btnMonoColor.Icon = Nothing
Me.btnMonoColor.IconDisabled = Nothing
Me.btnMonoColor.ImageDisabled = Nothing
Me.btnMonoColor.ImageEnabledOFF = Nothing
Me.btnMonoColor.ImageEnabledON = Nothing
Me.btnMonoColor.Location = New System.Drawing.Point(462, 659)
Me.btnMonoColor.Name = "btnMonoColor"
Me.btnMonoColor.RefreshWindow = Nothing
Me.btnMonoColor.Size = New System.Drawing.Size(120, 40)
Me.btnMonoColor.StopChangeEvent = True
Me.btnMonoColor.TabIndex = 7
Me.btnMonoColor.Text = "モノクロに変更"
Me.btnMonoColor.TextAlign = System.Drawing.ContentAlignment.TopCenter
Me.btnMonoColor.TextIdent = ""
Me.btnMonoColor.TransparentBackground = False
Me.btnMonoColor.UnitNo = -1
Me.btnMonoColor.Visible = False
'
'btnCancel
'
Me.btnCancel.BorderColor = System.Drawing.Color.Empty
Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.PushButton
Me.btnCancel.DataIdent = ""
Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.UNKNOWN
Me.btnCancel.DropDownMenu = Nothing
Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.btnCancel.Icon = Nothing
Me.btnCancel.IconDisabled = Nothing
Me.btnCancel.ImageDisabled = Nothing
Me.btnCancel.ImageEnabledOFF = Nothing
Me.btnCancel.ImageEnabledON = Nothing
Me.btnCancel.Location = New System.Drawing.Point(287, 659)
Me.btnCancel.Name = "btnCancel"
Me.btnCancel.RefreshWindow = Nothing
Me.btnCancel.Size = New System.Drawing.Size(80, 40)
Me.btnCancel.StopChangeEvent = True
Me.btnCancel.TabIndex = 3
Me.btnCancel.Text = "キャンセル"
Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
Me.btnCancel.TextIdent = ""
Me.btnCancel.TransparentBackground = False
Me.btnCancel.UnitNo = -1
'
'btnOK
'
Me.btnOK.BorderColor = System.Drawing.Color.Empty
Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.PushButton
Me.btnOK.DataIdent = ""
Me.btnOK.DataType = FZ_CustomControl.DATATYPE.UNKNOWN
Me.btnOK.DropDownMenu = Nothing
Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.btnOK.Icon = Nothing
Me.btnOK.IconDisabled = Nothing
Me.btnOK.ImageDisabled = Nothing
Me.btnOK.ImageEnabledOFF = Nothing
Me.btnOK.ImageEnabledON = Nothing
Me.btnOK.Location = New System.Drawing.Point(201, 659)
Me.btnOK.Name = "btnOK"
Me.btnOK.RefreshWindow = Nothing
Me.btnOK.Size = New System.Drawing.Size(80, 40)
Me.btnOK.StopChangeEvent = True
Me.btnOK.TabIndex = 2
Me.btnOK.Text = "OK"
Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
Me.btnOK.TextIdent = ""
Me.btnOK.TransparentBackground = False
Me.btnOK.UnitNo = -1
'
'tcNormal
'
Me.tcNormal.Controls.Add(Me.tabMenu1)
Me.tcNormal.Controls.Add(Me.tabMenu2)
Me.tcNormal.Controls.Add(Me.tabMenu3)
Me.tcNormal.Controls.Add(Me.tabMenu6)
Me.tcNormal.Controls.Add(Me.tabMenu4)
Me.tcNormal.Controls.Add(Me.tabMenu5)
Me.tcNormal.Controls.Add(Me.tabMenuJudege)
Me.tcNormal.Controls.Add(Me.tabMenu7)
Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.tcNormal.Location = New System.Drawing.Point(0, 16)
Me.tcNormal.Name = "tcNormal"
Me.tcNormal.SelectedIndex = 0
Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
Me.tcNormal.TabIndex = 1
'
'tabMenu6
'
Me.tabMenu6.Controls.Add(Me.grpMaskSetting)
Me.tabMenu6.Controls.Add(Me.btnMaskClear)
Me.tabMenu6.Controls.Add(Me.figSetMask)
Me.tabMenu6.Controls.Add(Me.grpShowSet)
Me.tabMenu6.Controls.Add(Me.pnlFreeHandEdit)
Me.tabMenu6.Controls.Add(Me.grpStaticMask)
Me.tabMenu6.Controls.Add(Me.grpMask)
Me.tabMenu6.Controls.Add(Me.grpDynMask)
Me.tabMenu6.Controls.Add(Me.colorsetMaskMake)
Me.tabMenu6.Location = New System.Drawing.Point(4, 23)
Me.tabMenu6.Name = "tabMenu6"
Me.tabMenu6.Size = New System.Drawing.Size(1016, 701)
Me.tabMenu6.TabIndex = 3
Me.tabMenu6.Text = "マスク生成"
'
'grpMaskSetting
'
Me.grpMaskSetting.Controls.Add(Me.btnFreeHandEdit)
Me.grpMaskSetting.Controls.Add(Me.sliDilateErosion)
Me.grpMaskSetting.Controls.Add(Me.chkMaskReverse)
Me.grpMaskSetting.FrameColor = System.Drawing.Color.RoyalBlue
Me.grpMaskSetting.FrameWidth = 2
Me.grpMaskSetting.Location = New System.Drawing.Point(349, 388)
Me.grpMaskSetting.Name = "grpMaskSetting"
Me.grpMaskSetting.Size = New System.Drawing.Size(341, 173)
Me.grpMaskSetting.TabIndex = 0
Me.grpMaskSetting.TextIdent = ""
Me.grpMaskSetting.TitleColor = System.Drawing.Color.Black
Me.grpMaskSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.grpMaskSetting.TitleText = "静的マスク調整"
Me.grpMaskSetting.TransparentBackground = True
Me.grpMaskSetting.Visible = False
'
'btnFreeHandEdit
'
Me.btnFreeHandEdit.BorderColor = System.Drawing.Color.Empty
Me.btnFreeHandEdit.ButtonStyle = FZ_CustomControl.ButtonStyle.PushButton
Me.btnFreeHandEdit.DataIdent = "freeHandEdit"
Me.btnFreeHandEdit.DataType = FZ_CustomControl.DATATYPE.BIT
Me.btnFreeHandEdit.DropDownMenu = Nothing
Me.btnFreeHandEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
Me.btnFreeHandEdit.Icon = Nothing
Me.btnFreeHandEdit.IconDisabled = Nothing
Me.btnFreeHandEdit.ImageDisabled = Nothing
Me.btnFreeHandEdit.ImageEnabledOFF = Nothing
Me.btnFreeHandEdit.ImageEnabledON = Nothing
End Sub

#End Region

End Class
