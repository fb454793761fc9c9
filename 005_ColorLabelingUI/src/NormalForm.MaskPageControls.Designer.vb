Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'btnFreeHandEdit
        '
        Me.btnFreeHandEdit.Location = New System.Drawing.Point(169, 121)
        Me.btnFreeHandEdit.Name = "btnFreeHandEdit"
        Me.btnFreeHandEdit.RefreshWindow = Nothing
        Me.btnFreeHandEdit.Size = New System.Drawing.Size(147, 40)
        Me.btnFreeHandEdit.StopChangeEvent = True
        Me.btnFreeHandEdit.TabIndex = 19
        Me.btnFreeHandEdit.Text = "フリーハンド編集"
        Me.btnFreeHandEdit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnFreeHandEdit.TextIdent = ""
        Me.btnFreeHandEdit.TransparentBackground = True
        Me.btnFreeHandEdit.UnitNo = -1
        '
        'sliDilateErosion
        '
        Me.sliDilateErosion.DataIdent = "dilateErodeLevel"
        Me.sliDilateErosion.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.sliDilateErosion.DecimalDigits = 0
        Me.sliDilateErosion.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.sliDilateErosion.Interval = 100
        Me.sliDilateErosion.LargeChange = 1
        Me.sliDilateErosion.Location = New System.Drawing.Point(10, 49)
        Me.sliDilateErosion.MaxValue = 10
        Me.sliDilateErosion.Measurement = 0
        Me.sliDilateErosion.MinValue = -10
        Me.sliDilateErosion.Name = "sliDilateErosion"
        Me.sliDilateErosion.PushMargin = 500
        Me.sliDilateErosion.RefreshWindow = Nothing
        Me.sliDilateErosion.Size = New System.Drawing.Size(268, 70)
        Me.sliDilateErosion.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Horizontal
        Me.sliDilateErosion.SmallChange = 1
        Me.sliDilateErosion.StopChangeEvent = True
        Me.sliDilateErosion.TabIndex = 10
        Me.sliDilateErosion.TabStop = False
        Me.sliDilateErosion.Text = "SliderSet1"
        Me.sliDilateErosion.TextIdent = ""
        Me.sliDilateErosion.TickFrequency = 10
        Me.sliDilateErosion.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sliDilateErosion.Title = "膨張収縮レベル"
        Me.sliDilateErosion.TrackBarOnly = False
        Me.sliDilateErosion.TransparentBackground = True
        Me.sliDilateErosion.UnitNo = -1
        '
        'chkMaskReverse
        '
        Me.chkMaskReverse.DataIdent = "InvertMask"
        Me.chkMaskReverse.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.chkMaskReverse.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.chkMaskReverse.Location = New System.Drawing.Point(7, 20)
        Me.chkMaskReverse.Name = "chkMaskReverse"
        Me.chkMaskReverse.RefreshWindow = Nothing
        Me.chkMaskReverse.Size = New System.Drawing.Size(113, 21)
        Me.chkMaskReverse.TabIndex = 6
        Me.chkMaskReverse.Text = "領域反転"
        Me.chkMaskReverse.TextIdent = ""
        Me.chkMaskReverse.UnitNo = -1
        Me.chkMaskReverse.ValueOff = 0
        Me.chkMaskReverse.ValueOn = 1
        '
        'btnMaskClear
        '
        Me.btnMaskClear.BorderColor = System.Drawing.Color.Empty
        Me.btnMaskClear.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnMaskClear.DataIdent = "clearMask"
        Me.btnMaskClear.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.btnMaskClear.DropDownMenu = Nothing
        Me.btnMaskClear.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.btnMaskClear.Icon = Nothing
        Me.btnMaskClear.IconDisabled = Nothing
        Me.btnMaskClear.ImageDisabled = Nothing
        Me.btnMaskClear.ImageEnabledOFF = Nothing
        Me.btnMaskClear.ImageEnabledON = Nothing
        Me.btnMaskClear.Location = New System.Drawing.Point(610, 568)
        Me.btnMaskClear.Name = "btnMaskClear"
        Me.btnMaskClear.RefreshWindow = Nothing
        Me.btnMaskClear.Size = New System.Drawing.Size(64, 40)
        Me.btnMaskClear.StopChangeEvent = True
        Me.btnMaskClear.TabIndex = 26
        Me.btnMaskClear.Text = "クリア"
        Me.btnMaskClear.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMaskClear.TextIdent = ""
        Me.btnMaskClear.TransparentBackground = True
        Me.btnMaskClear.UnitNo = -1
        '
        'figSetMask
        '
        Me.figSetMask.CautionMessage = "図形登録してください"
        Me.figSetMask.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 10!, System.Drawing.FontStyle.Bold)
        Me.figSetMask.CircleMode = 0
        Me.figSetMask.DataIdent = "MaskSetting"
        Me.figSetMask.DataIdentNum_Figure = 0
        Me.figSetMask.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.figSetMask.DeleteDisable = False
        Me.figSetMask.ExclusionMode = True
        Me.figSetMask.FigureKind = 0
        Me.figSetMask.FigureMax = 1
        Me.figSetMask.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.figSetMask.ImageWindow = Nothing
        Me.figSetMask.LineArrowMode = False
        Me.figSetMask.Location = New System.Drawing.Point(696, 218)
        Me.figSetMask.Name = "figSetMask"
        Me.figSetMask.NotOnlyFigureEnabled = False
        Me.figSetMask.OrNotEnabled = True
        Me.figSetMask.RefreshWindow = Nothing
        Me.figSetMask.SelectedIndex = 0
        Me.figSetMask.Size = New System.Drawing.Size(320, 420)
        Me.figSetMask.StopChangeEvent = True
        Me.figSetMask.TabIndex = 28
        Me.figSetMask.TextIdent = ""
        Me.figSetMask.TransparentBackground = True
        Me.figSetMask.UnitNo = -1
        '
        'grpShowSet
        '
        Me.grpShowSet.Controls.Add(Me.lblMemoryError)
        Me.grpShowSet.Controls.Add(Me.chkExtractImg)
        Me.grpShowSet.Controls.Add(Me.cbRegionColor)
        Me.grpShowSet.Controls.Add(Me.lblRegionColor)
        Me.grpShowSet.Controls.Add(Me.chkchoose)
        Me.grpShowSet.Controls.Add(Me.ImageDisplay)
        Me.grpShowSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpShowSet.FrameWidth = 2
        Me.grpShowSet.Location = New System.Drawing.Point(13, 550)
        Me.grpShowSet.Name = "grpShowSet"
        Me.grpShowSet.Size = New System.Drawing.Size(341, 100)
        Me.grpShowSet.TabIndex = 29
        Me.grpShowSet.TextIdent = ""
        Me.grpShowSet.TitleColor = System.Drawing.Color.Black
        Me.grpShowSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.grpShowSet.TitleText = "表示設定"
        Me.grpShowSet.TransparentBackground = False
        '
        'lblMemoryError
        '
        Me.lblMemoryError.DataIdent = ""
        Me.lblMemoryError.DataType = FZ_CustomControl.DATATYPE.DISPLAY
        Me.lblMemoryError.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.lblMemoryError.ForeColor = System.Drawing.Color.Red
        Me.lblMemoryError.Location = New System.Drawing.Point(174, 46)
        Me.lblMemoryError.Name = "lblMemoryError"
        Me.lblMemoryError.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMemoryError.RefreshWindow = Nothing
        Me.lblMemoryError.Size = New System.Drawing.Size(164, 20)
        Me.lblMemoryError.StopChangeEvent = True
        Me.lblMemoryError.TabIndex = 48
        Me.lblMemoryError.Text = "メモリ不足"
        Me.lblMemoryError.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMemoryError.TextIdent = "ImgMemoryError"
        Me.lblMemoryError.TransparentBackground = True
        Me.lblMemoryError.UnitNo = -1
        '
        'chkExtractImg
        '
        Me.chkExtractImg.DataIdent = "extractImage"
        Me.chkExtractImg.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.chkExtractImg.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.chkExtractImg.Location = New System.Drawing.Point(20, 44)
        Me.chkExtractImg.Name = "chkExtractImg"
        Me.chkExtractImg.RefreshWindow = Me.imgMain
        Me.chkExtractImg.Size = New System.Drawing.Size(150, 22)
        Me.chkExtractImg.TabIndex = 47
        Me.chkExtractImg.Text = "全色抽出画像"
        Me.chkExtractImg.TextIdent = ""
        Me.chkExtractImg.UnitNo = -1
        Me.chkExtractImg.ValueOff = 0
        Me.chkExtractImg.ValueOn = 1
        '
        'cbRegionColor
        '
        Me.cbRegionColor.DataIdent = "maskRegionColor"
        Me.cbRegionColor.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.cbRegionColor.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbRegionColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.cbRegionColor.Location = New System.Drawing.Point(174, 69)
        Me.cbRegionColor.Name = "cbRegionColor"
        Me.cbRegionColor.RefreshWindow = Me.imgMain
        Me.cbRegionColor.Size = New System.Drawing.Size(138, 21)
        Me.cbRegionColor.TabIndex = 46
        Me.cbRegionColor.UnitNo = -1
        '
        'lblRegionColor
        '
        Me.lblRegionColor.DataIdent = ""
        Me.lblRegionColor.DataType = FZ_CustomControl.DATATYPE.DISPLAY
        Me.lblRegionColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.lblRegionColor.Location = New System.Drawing.Point(20, 72)
        Me.lblRegionColor.Name = "lblRegionColor"
        Me.lblRegionColor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRegionColor.RefreshWindow = Nothing
        Me.lblRegionColor.Size = New System.Drawing.Size(130, 20)
        Me.lblRegionColor.StopChangeEvent = True
        Me.lblRegionColor.TabIndex = 45
        Me.lblRegionColor.Text = "選択領域色 :"
        Me.lblRegionColor.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRegionColor.TextIdent = ""
        Me.lblRegionColor.TransparentBackground = True
        Me.lblRegionColor.UnitNo = -1
        '
        'chkchoose
        '
        Me.chkchoose.DataIdent = "ChkChoose"
        Me.chkchoose.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.chkchoose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkchoose.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.chkchoose.Location = New System.Drawing.Point(174, 20)
        Me.chkchoose.Name = "chkchoose"
        Me.chkchoose.RefreshWindow = Nothing
        Me.chkchoose.Size = New System.Drawing.Size(138, 21)
        Me.chkchoose.TabIndex = 44
        Me.chkchoose.UnitNo = -1
        '
        'ImageDisplay
        '
        Me.ImageDisplay.DataIdent = ""
        Me.ImageDisplay.DataType = FZ_CustomControl.DATATYPE.DISPLAY
        Me.ImageDisplay.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.ImageDisplay.Location = New System.Drawing.Point(20, 23)
        Me.ImageDisplay.Name = "ImageDisplay"
        Me.ImageDisplay.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ImageDisplay.RefreshWindow = Nothing
        Me.ImageDisplay.Size = New System.Drawing.Size(98, 20)
        Me.ImageDisplay.StopChangeEvent = True
        Me.ImageDisplay.TabIndex = 35
        Me.ImageDisplay.Text = "画像種類 :"
        Me.ImageDisplay.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ImageDisplay.TextIdent = ""
        Me.ImageDisplay.TransparentBackground = True
        Me.ImageDisplay.UnitNo = -1
        '
        'pnlFreeHandEdit
        '
        Me.pnlFreeHandEdit.Controls.Add(Me.lblFreeHandEdit2)
        Me.pnlFreeHandEdit.Controls.Add(Me.lblFreeHandEdit1)
        Me.pnlFreeHandEdit.Controls.Add(Me.grpFreeHandEdit)
        Me.pnlFreeHandEdit.Controls.Add(Me.btnFreeHandEditFinish)
        Me.pnlFreeHandEdit.FrameColor = System.Drawing.SystemColors.Control
        Me.pnlFreeHandEdit.FrameWidth = 0
        Me.pnlFreeHandEdit.Location = New System.Drawing.Point(675, 15)
        Me.pnlFreeHandEdit.Name = "pnlFreeHandEdit"
        Me.pnlFreeHandEdit.Size = New System.Drawing.Size(341, 196)
        Me.pnlFreeHandEdit.TabIndex = 30
        Me.pnlFreeHandEdit.TextIdent = ""
        Me.pnlFreeHandEdit.TitleColor = System.Drawing.Color.Black
        Me.pnlFreeHandEdit.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.pnlFreeHandEdit.TitleText = ""
        Me.pnlFreeHandEdit.TransparentBackground = False
        '
        'lblFreeHandEdit2
        '
        Me.lblFreeHandEdit2.DataIdent = ""
        Me.lblFreeHandEdit2.DataType = FZ_CustomControl.DATATYPE.DISPLAY
        Me.lblFreeHandEdit2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.lblFreeHandEdit2.Location = New System.Drawing.Point(3, 162)
        Me.lblFreeHandEdit2.Name = "lblFreeHandEdit2"
        Me.lblFreeHandEdit2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFreeHandEdit2.RefreshWindow = Nothing
        Me.lblFreeHandEdit2.Size = New System.Drawing.Size(241, 18)
        Me.lblFreeHandEdit2.StopChangeEvent = True
        Me.lblFreeHandEdit2.TabIndex = 21
        Me.lblFreeHandEdit2.Text = "再度マスク生成すると無効になります"
        Me.lblFreeHandEdit2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFreeHandEdit2.TextIdent = ""
        Me.lblFreeHandEdit2.TransparentBackground = True
        Me.lblFreeHandEdit2.UnitNo = -1
        '
        'lblFreeHandEdit1
        '
        Me.lblFreeHandEdit1.DataIdent = ""
        Me.lblFreeHandEdit1.DataType = FZ_CustomControl.DATATYPE.DISPLAY
        Me.lblFreeHandEdit1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.lblFreeHandEdit1.Location = New System.Drawing.Point(3, 138)
        Me.lblFreeHandEdit1.Name = "lblFreeHandEdit1"
        Me.lblFreeHandEdit1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFreeHandEdit1.RefreshWindow = Nothing
        Me.lblFreeHandEdit1.Size = New System.Drawing.Size(241, 18)
        Me.lblFreeHandEdit1.StopChangeEvent = True
        Me.lblFreeHandEdit1.TabIndex = 19
        Me.lblFreeHandEdit1.Text = "フリーハンドにて編集した内容は"
        Me.lblFreeHandEdit1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFreeHandEdit1.TextIdent = ""
        Me.lblFreeHandEdit1.TransparentBackground = True
        Me.lblFreeHandEdit1.UnitNo = -1
        '
        'grpFreeHandEdit
        '
        Me.grpFreeHandEdit.Controls.Add(Me.ValSetFreeHandEdit)
        Me.grpFreeHandEdit.Controls.Add(Me.lblValFreeHandEdit)
        Me.grpFreeHandEdit.Controls.Add(Me.rdoFreeHandEditNOT)
        Me.grpFreeHandEdit.Controls.Add(Me.rdoFreeHandEditOR)
        Me.grpFreeHandEdit.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFreeHandEdit.FrameWidth = 2
        Me.grpFreeHandEdit.Location = New System.Drawing.Point(3, 3)
        Me.grpFreeHandEdit.Name = "grpFreeHandEdit"
        Me.grpFreeHandEdit.Size = New System.Drawing.Size(335, 127)
        Me.grpFreeHandEdit.TabIndex = 22
        Me.grpFreeHandEdit.TextIdent = ""
        Me.grpFreeHandEdit.TitleColor = System.Drawing.Color.Black
        Me.grpFreeHandEdit.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.grpFreeHandEdit.TitleText = "フリーハンド編集"
        Me.grpFreeHandEdit.TransparentBackground = False
        '
        'ValSetFreeHandEdit
        '
        Me.ValSetFreeHandEdit.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Free
        Me.ValSetFreeHandEdit.DataIdent = "freeHandEditVal"
        Me.ValSetFreeHandEdit.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.ValSetFreeHandEdit.DecimalDigits = 0
        Me.ValSetFreeHandEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.ValSetFreeHandEdit.Interval = 100
        Me.ValSetFreeHandEdit.Location = New System.Drawing.Point(127, 70)
        Me.ValSetFreeHandEdit.MaxValue = 20
        Me.ValSetFreeHandEdit.MinValue = 1
        Me.ValSetFreeHandEdit.Name = "ValSetFreeHandEdit"
        Me.ValSetFreeHandEdit.PushChange = 1
        Me.ValSetFreeHandEdit.PushMargin = 500
        Me.ValSetFreeHandEdit.RefreshWindow = Nothing
        Me.ValSetFreeHandEdit.Size = New System.Drawing.Size(142, 25)
        Me.ValSetFreeHandEdit.StopChangeEvent = True
        Me.ValSetFreeHandEdit.TabIndex = 22
        Me.ValSetFreeHandEdit.Text = "ValueSetControl2"
        Me.ValSetFreeHandEdit.TextIdent = ""
        Me.ValSetFreeHandEdit.TransparentBackground = True
        Me.ValSetFreeHandEdit.UnitNo = -1
        Me.ValSetFreeHandEdit.Value = 1
        '
        'lblValFreeHandEdit
        '
        Me.lblValFreeHandEdit.DataIdent = ""
        Me.lblValFreeHandEdit.DataType = FZ_CustomControl.DATATYPE.DISPLAY
        Me.lblValFreeHandEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.lblValFreeHandEdit.Location = New System.Drawing.Point(17, 75)
        Me.lblValFreeHandEdit.Name = "lblValFreeHandEdit"
        Me.lblValFreeHandEdit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblValFreeHandEdit.RefreshWindow = Nothing
        Me.lblValFreeHandEdit.Size = New System.Drawing.Size(104, 20)
        Me.lblValFreeHandEdit.StopChangeEvent = True
        Me.lblValFreeHandEdit.TabIndex = 21
        Me.lblValFreeHandEdit.Text = "ドットサイズ"
        Me.lblValFreeHandEdit.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblValFreeHandEdit.TextIdent = ""
        Me.lblValFreeHandEdit.TransparentBackground = True
        Me.lblValFreeHandEdit.UnitNo = -1
        '
        'rdoFreeHandEditNOT
        '
        Me.rdoFreeHandEditNOT.Checked = True
        Me.rdoFreeHandEditNOT.DataIdent = "freeHandEditMode"
        Me.rdoFreeHandEditNOT.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.rdoFreeHandEditNOT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.rdoFreeHandEditNOT.Location = New System.Drawing.Point(17, 30)
        Me.rdoFreeHandEditNOT.Name = "rdoFreeHandEditNOT"
        Me.rdoFreeHandEditNOT.RefreshWindow = Nothing
        Me.rdoFreeHandEditNOT.Size = New System.Drawing.Size(126, 21)
        Me.rdoFreeHandEditNOT.TabIndex = 20
        Me.rdoFreeHandEditNOT.TabStop = True
        Me.rdoFreeHandEditNOT.Text = "マスク追加"
        Me.rdoFreeHandEditNOT.TextIdent = ""
        Me.rdoFreeHandEditNOT.TransparentBackground = True
        Me.rdoFreeHandEditNOT.UnitNo = -1
        Me.rdoFreeHandEditNOT.Value = -9999
        '
        'rdoFreeHandEditOR
        '
        Me.rdoFreeHandEditOR.DataIdent = "freeHandEditMode"
        Me.rdoFreeHandEditOR.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.rdoFreeHandEditOR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.rdoFreeHandEditOR.Location = New System.Drawing.Point(158, 30)
        Me.rdoFreeHandEditOR.Name = "rdoFreeHandEditOR"
        Me.rdoFreeHandEditOR.RefreshWindow = Nothing
        Me.rdoFreeHandEditOR.Size = New System.Drawing.Size(126, 21)
        Me.rdoFreeHandEditOR.TabIndex = 19
        Me.rdoFreeHandEditOR.Text = "マスク削除"
        Me.rdoFreeHandEditOR.TextIdent = ""
        Me.rdoFreeHandEditOR.TransparentBackground = True
        Me.rdoFreeHandEditOR.UnitNo = -1
        Me.rdoFreeHandEditOR.Value = -9999
        '
        'btnFreeHandEditFinish
        '
        Me.btnFreeHandEditFinish.BorderColor = System.Drawing.Color.Empty
        Me.btnFreeHandEditFinish.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnFreeHandEditFinish.DataIdent = "freeHandEditReturn"
        Me.btnFreeHandEditFinish.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.btnFreeHandEditFinish.DropDownMenu = Nothing
        Me.btnFreeHandEditFinish.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.btnFreeHandEditFinish.Icon = Nothing
        Me.btnFreeHandEditFinish.IconDisabled = Nothing
        Me.btnFreeHandEditFinish.ImageDisabled = Nothing
        Me.btnFreeHandEditFinish.ImageEnabledOFF = Nothing
        Me.btnFreeHandEditFinish.ImageEnabledON = Nothing
        Me.btnFreeHandEditFinish.Location = New System.Drawing.Point(250, 145)
        Me.btnFreeHandEditFinish.Name = "btnFreeHandEditFinish"
        Me.btnFreeHandEditFinish.RefreshWindow = Nothing
        Me.btnFreeHandEditFinish.Size = New System.Drawing.Size(64, 40)
        Me.btnFreeHandEditFinish.StopChangeEvent = True
        Me.btnFreeHandEditFinish.TabIndex = 18
        Me.btnFreeHandEditFinish.Text = "戻る"
        Me.btnFreeHandEditFinish.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnFreeHandEditFinish.TextIdent = ""
        Me.btnFreeHandEditFinish.TransparentBackground = True
        Me.btnFreeHandEditFinish.UnitNo = -1
        '
        'grpStaticMask
        '
        Me.grpStaticMask.Controls.Add(Me.grpManualSet)
        Me.grpStaticMask.Controls.Add(Me.grpStaticImgMask)
        Me.grpStaticMask.Controls.Add(Me.rdImgMask)
        Me.grpStaticMask.Controls.Add(Me.rdAnyMask)
        Me.grpStaticMask.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpStaticMask.FrameWidth = 2
        Me.grpStaticMask.Location = New System.Drawing.Point(349, 15)
        Me.grpStaticMask.Name = "grpStaticMask"
        Me.grpStaticMask.Size = New System.Drawing.Size(341, 365)
        Me.grpStaticMask.TabIndex = 31
        Me.grpStaticMask.TextIdent = ""
        Me.grpStaticMask.TitleColor = System.Drawing.Color.Black
        Me.grpStaticMask.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.grpStaticMask.TitleText = "静的マスク生成"
        Me.grpStaticMask.TransparentBackground = False
        '
        'grpManualSet
        '
        Me.grpManualSet.Controls.Add(Me.lblSelectedRegionType)
        Me.grpManualSet.Controls.Add(Me.lblRegion)
        Me.grpManualSet.Controls.Add(Me.GroupPanel2)
        Me.grpManualSet.Controls.Add(Me.btnMaskUndo)
        Me.grpManualSet.Controls.Add(Me.btnMaskEdit)
        Me.grpManualSet.FrameColor = System.Drawing.SystemColors.Control
        Me.grpManualSet.FrameWidth = 0
        Me.grpManualSet.Location = New System.Drawing.Point(2, 48)
        Me.grpManualSet.Name = "grpManualSet"
        Me.grpManualSet.Size = New System.Drawing.Size(325, 197)
        Me.grpManualSet.TabIndex = 0
        Me.grpManualSet.TextIdent = ""
        Me.grpManualSet.TitleColor = System.Drawing.Color.Black
        Me.grpManualSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.grpManualSet.TitleText = ""
        Me.grpManualSet.TransparentBackground = False
        '
        'lblSelectedRegionType
        '
        Me.lblSelectedRegionType.DataIdent = ""
        Me.lblSelectedRegionType.DataType = FZ_CustomControl.DATATYPE.DISPLAY
        Me.lblSelectedRegionType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.lblSelectedRegionType.Location = New System.Drawing.Point(7, 119)
        Me.lblSelectedRegionType.Name = "lblSelectedRegionType"
        Me.lblSelectedRegionType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSelectedRegionType.RefreshWindow = Nothing
        Me.lblSelectedRegionType.Size = New System.Drawing.Size(104, 20)
        Me.lblSelectedRegionType.StopChangeEvent = True
        Me.lblSelectedRegionType.TabIndex = 22
        Me.lblSelectedRegionType.Text = "選択領域種類 :"
        Me.lblSelectedRegionType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSelectedRegionType.TextIdent = ""
        Me.lblSelectedRegionType.TransparentBackground = True
        Me.lblSelectedRegionType.UnitNo = -1
        '
        'lblRegion
        '
        Me.lblRegion.DataIdent = ""
        Me.lblRegion.DataType = FZ_CustomControl.DATATYPE.DISPLAY
        Me.lblRegion.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.lblRegion.Location = New System.Drawing.Point(8, 3)
        Me.lblRegion.Name = "lblRegion"
        Me.lblRegion.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRegion.RefreshWindow = Nothing
        Me.lblRegion.Size = New System.Drawing.Size(104, 20)
        Me.lblRegion.StopChangeEvent = True
        Me.lblRegion.TabIndex = 25
        Me.lblRegion.Text = "生成範囲 :"
        Me.lblRegion.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRegion.TextIdent = "MakeRegion"
        Me.lblRegion.TransparentBackground = True
        Me.lblRegion.UnitNo = -1
        '
        'GroupPanel2
        '
        Me.GroupPanel2.Controls.Add(Me.rdDeleteOR)
        Me.GroupPanel2.Controls.Add(Me.rdDeleteNOT)
        Me.GroupPanel2.FrameColor = System.Drawing.SystemColors.Control
        Me.GroupPanel2.FrameWidth = 0
        Me.GroupPanel2.Location = New System.Drawing.Point(139, 110)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(172, 34)
        Me.GroupPanel2.TabIndex = 26
        Me.GroupPanel2.TextIdent = ""
        Me.GroupPanel2.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.GroupPanel2.TitleText = ""
        Me.GroupPanel2.TransparentBackground = False
        '
        'rdDeleteOR
        '
        Me.rdDeleteOR.DataIdent = "figure2Type"
        Me.rdDeleteOR.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.rdDeleteOR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.rdDeleteOR.Location = New System.Drawing.Point(11, 7)
        Me.rdDeleteOR.Name = "rdDeleteOR"
        Me.rdDeleteOR.RefreshWindow = Nothing
        Me.rdDeleteOR.Size = New System.Drawing.Size(62, 21)
        Me.rdDeleteOR.TabIndex = 14
        Me.rdDeleteOR.Text = "OR"
        Me.rdDeleteOR.TextIdent = ""
        Me.rdDeleteOR.TransparentBackground = True
        Me.rdDeleteOR.UnitNo = -1
        Me.rdDeleteOR.Value = -9999
        '
        'rdDeleteNOT
        '
        Me.rdDeleteNOT.DataIdent = "figure2Type"
        Me.rdDeleteNOT.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.rdDeleteNOT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.rdDeleteNOT.Location = New System.Drawing.Point(103, 7)
        Me.rdDeleteNOT.Name = "rdDeleteNOT"
        Me.rdDeleteNOT.RefreshWindow = Nothing
        Me.rdDeleteNOT.Size = New System.Drawing.Size(62, 21)
        Me.rdDeleteNOT.TabIndex = 13
        Me.rdDeleteNOT.Text = "NOT"
        Me.rdDeleteNOT.TextIdent = ""
        Me.rdDeleteNOT.TransparentBackground = True
        Me.rdDeleteNOT.UnitNo = -1
        Me.rdDeleteNOT.Value = -9999
        '
        'btnMaskUndo
        '
        Me.btnMaskUndo.BorderColor = System.Drawing.Color.Empty
        Me.btnMaskUndo.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnMaskUndo.DataIdent = "maskUndo"
        Me.btnMaskUndo.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.btnMaskUndo.DropDownMenu = Nothing
        Me.btnMaskUndo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.btnMaskUndo.Icon = Nothing
        Me.btnMaskUndo.IconDisabled = Nothing
        Me.btnMaskUndo.ImageDisabled = Nothing
        Me.btnMaskUndo.ImageEnabledOFF = Nothing
        Me.btnMaskUndo.ImageEnabledON = Nothing
        Me.btnMaskUndo.Location = New System.Drawing.Point(7, 149)
        Me.btnMaskUndo.Name = "btnMaskUndo"
        Me.btnMaskUndo.RefreshWindow = Nothing
        Me.btnMaskUndo.Size = New System.Drawing.Size(147, 40)
        Me.btnMaskUndo.StopChangeEvent = True
        Me.btnMaskUndo.TabIndex = 4
        Me.btnMaskUndo.Text = "直前の選択を元に戻る"
        Me.btnMaskUndo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMaskUndo.TextIdent = ""
        Me.btnMaskUndo.TransparentBackground = True
        Me.btnMaskUndo.UnitNo = -1
        '
        'btnMaskEdit
        '
        Me.btnMaskEdit.BorderColor = System.Drawing.Color.Empty
        Me.btnMaskEdit.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnMaskEdit.DataIdent = "figure2"
        Me.btnMaskEdit.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.btnMaskEdit.DropDownMenu = Nothing
        Me.btnMaskEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.btnMaskEdit.Icon = Nothing
        Me.btnMaskEdit.IconDisabled = Nothing
        Me.btnMaskEdit.ImageDisabled = Nothing
        Me.btnMaskEdit.ImageEnabledOFF = Nothing
        Me.btnMaskEdit.ImageEnabledON = Nothing
        Me.btnMaskEdit.Location = New System.Drawing.Point(164, 149)
        Me.btnMaskEdit.Name = "btnMaskEdit"
        Me.btnMaskEdit.RefreshWindow = Nothing
        Me.btnMaskEdit.Size = New System.Drawing.Size(147, 40)
        Me.btnMaskEdit.StopChangeEvent = True
        Me.btnMaskEdit.TabIndex = 5
        Me.btnMaskEdit.Text = "選択領域を編集する"
        Me.btnMaskEdit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMaskEdit.TextIdent = ""
        Me.btnMaskEdit.TransparentBackground = True
        Me.btnMaskEdit.UnitNo = -1
        '
        'grpStaticImgMask
        '
        Me.grpStaticImgMask.Controls.Add(Me.lblStaticErrorMes)
        Me.grpStaticImgMask.Controls.Add(Me.vscStaticImageNum)
        Me.grpStaticImgMask.Controls.Add(Me.lblStaticUnitNo)
        Me.grpStaticImgMask.Controls.Add(Me.ucbStaticMaskUnit)
        Me.grpStaticImgMask.Controls.Add(Me.lalStaticImgNo)
        Me.grpStaticImgMask.FrameColor = System.Drawing.SystemColors.Control
        Me.grpStaticImgMask.FrameWidth = 0
        Me.grpStaticImgMask.Location = New System.Drawing.Point(3, 252)
        Me.grpStaticImgMask.Name = "grpStaticImgMask"
        Me.grpStaticImgMask.Size = New System.Drawing.Size(325, 104)
        Me.grpStaticImgMask.TabIndex = 1
        Me.grpStaticImgMask.TextIdent = ""
        Me.grpStaticImgMask.TitleColor = System.Drawing.Color.Black
        Me.grpStaticImgMask.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.grpStaticImgMask.TitleText = ""
        Me.grpStaticImgMask.TransparentBackground = False
        '
        'lblStaticErrorMes
        '
        Me.lblStaticErrorMes.DataIdent = ""
        Me.lblStaticErrorMes.DataType = FZ_CustomControl.DATATYPE.DISPLAY
        Me.lblStaticErrorMes.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.lblStaticErrorMes.Location = New System.Drawing.Point(13, 79)
        Me.lblStaticErrorMes.Name = "lblStaticErrorMes"
        Me.lblStaticErrorMes.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStaticErrorMes.RefreshWindow = Nothing
        Me.lblStaticErrorMes.Size = New System.Drawing.Size(300, 20)
        Me.lblStaticErrorMes.StopChangeEvent = True
        Me.lblStaticErrorMes.TabIndex = 25
        Me.lblStaticErrorMes.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStaticErrorMes.TextIdent = ""
        Me.lblStaticErrorMes.TransparentBackground = True
        Me.lblStaticErrorMes.UnitNo = -1
        '
        'vscStaticImageNum
        '
        Me.vscStaticImageNum.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Free
        Me.vscStaticImageNum.DataIdent = "StaticImageNo"
        Me.vscStaticImageNum.DataType = FZ_CustomControl.DATATYPE.NUMBER
        Me.vscStaticImageNum.DecimalDigits = 0
        Me.vscStaticImageNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.vscStaticImageNum.Interval = 100
        Me.vscStaticImageNum.Location = New System.Drawing.Point(184, 49)
        Me.vscStaticImageNum.MaxValue = 20
        Me.vscStaticImageNum.MinValue = 0
        Me.vscStaticImageNum.Name = "vscStaticImageNum"
        Me.vscStaticImageNum.PushChange = 1
        Me.vscStaticImageNum.PushMargin = 500
        Me.vscStaticImageNum.RefreshWindow = Nothing
        Me.vscStaticImageNum.Size = New System.Drawing.Size(132, 25)
        Me.vscStaticImageNum.StopChangeEvent = True
        Me.vscStaticImageNum.TabIndex = 24
        Me.vscStaticImageNum.Text = "ValueSetControl2"
        Me.vscStaticImageNum.TextIdent = ""
        Me.vscStaticImageNum.TransparentBackground = True
        Me.vscStaticImageNum.UnitNo = -1
        Me.vscStaticImageNum.Value = 0
        '
        'lblStaticUnitNo
        '
        Me.lblStaticUnitNo.DataIdent = ""
        Me.lblStaticUnitNo.DataType = FZ_CustomControl.DATATYPE.DISPLAY
        Me.lblStaticUnitNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.lblStaticUnitNo.Location = New System.Drawing.Point(12, 17)
        Me.lblStaticUnitNo.Name = "lblStaticUnitNo"
        Me.lblStaticUnitNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStaticUnitNo.RefreshWindow = Nothing
        Me.lblStaticUnitNo.Size = New System.Drawing.Size(120, 20)
        Me.lblStaticUnitNo.StopChangeEvent = True
        Me.lblStaticUnitNo.TabIndex = 17
        Me.lblStaticUnitNo.Text = "ユニット番号 :"
        Me.lblStaticUnitNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStaticUnitNo.TextIdent = ""
        Me.lblStaticUnitNo.TransparentBackground = True
        Me.lblStaticUnitNo.UnitNo = -1
        '
        'ucbStaticMaskUnit
        '
        Me.ucbStaticMaskUnit.DataIdent = "StaticUnitNo"
        Me.ucbStaticMaskUnit.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.ucbStaticMaskUnit.FilterCategories = New Integer() {2}
        Me.ucbStaticMaskUnit.FilterCategory = 0
        Me.ucbStaticMaskUnit.FilterItemName = "FineMatchingAnalysisAI"
        Me.ucbStaticMaskUnit.ItemNo = -1
        Me.ucbStaticMaskUnit.Location = New System.Drawing.Point(142, 13)
        Me.ucbStaticMaskUnit.MaxUnitNo = -1
        Me.ucbStaticMaskUnit.MinUnitNo = -1
        Me.ucbStaticMaskUnit.Name = "ucbStaticMaskUnit"
        Me.ucbStaticMaskUnit.NothingString = ""
        Me.ucbStaticMaskUnit.RefreshEnabled = True
        Me.ucbStaticMaskUnit.RefreshWindow = Me.imgMain
        Me.ucbStaticMaskUnit.Size = New System.Drawing.Size(174, 22)
        Me.ucbStaticMaskUnit.StopChangeEvent = True
        Me.ucbStaticMaskUnit.SupportNothing = True
        Me.ucbStaticMaskUnit.TabIndex = 15
        Me.ucbStaticMaskUnit.TextIdent = ""
        Me.ucbStaticMaskUnit.TransparentBackground = True
        Me.ucbStaticMaskUnit.UnitNo = -1
        '
        'lalStaticImgNo
        '
        Me.lalStaticImgNo.DataIdent = ""
        Me.lalStaticImgNo.DataType = FZ_CustomControl.DATATYPE.DISPLAY
        Me.lalStaticImgNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.lalStaticImgNo.Location = New System.Drawing.Point(13, 57)
        Me.lalStaticImgNo.Name = "lalStaticImgNo"
        Me.lalStaticImgNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lalStaticImgNo.RefreshWindow = Nothing
        Me.lalStaticImgNo.Size = New System.Drawing.Size(139, 20)
        Me.lalStaticImgNo.StopChangeEvent = True
        Me.lalStaticImgNo.TabIndex = 18
        Me.lalStaticImgNo.Text = "画像データ番号 :"
        Me.lalStaticImgNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lalStaticImgNo.TextIdent = ""
        Me.lalStaticImgNo.TransparentBackground = True
        Me.lalStaticImgNo.UnitNo = -1
        '
        'rdImgMask
        '
        Me.rdImgMask.DataIdent = "staticMaskType"
        Me.rdImgMask.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.rdImgMask.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.rdImgMask.Location = New System.Drawing.Point(117, 22)
        Me.rdImgMask.Name = "rdImgMask"
        Me.rdImgMask.RefreshWindow = Nothing
        Me.rdImgMask.Size = New System.Drawing.Size(185, 21)
        Me.rdImgMask.TabIndex = 14
        Me.rdImgMask.Text = "他ユニット画像から生成 "
        Me.rdImgMask.TextIdent = ""
        Me.rdImgMask.TransparentBackground = True
        Me.rdImgMask.UnitNo = -1
        Me.rdImgMask.Value = 1
        '
        'rdAnyMask
        '
        Me.rdAnyMask.Checked = True
        Me.rdAnyMask.DataIdent = "staticMaskType"
        Me.rdAnyMask.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.rdAnyMask.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.rdAnyMask.Location = New System.Drawing.Point(8, 22)
        Me.rdAnyMask.Name = "rdAnyMask"
        Me.rdAnyMask.RefreshWindow = Nothing
        Me.rdAnyMask.Size = New System.Drawing.Size(114, 21)
        Me.rdAnyMask.TabIndex = 13
        Me.rdAnyMask.TabStop = True
        Me.rdAnyMask.Text = "手動で生成"
        Me.rdAnyMask.TextIdent = ""
        Me.rdAnyMask.TransparentBackground = True
        Me.rdAnyMask.UnitNo = -1
        Me.rdAnyMask.Value = 0
        '
        'grpMask
        '
        Me.grpMask.Controls.Add(Me.chkMaskSet)
        Me.grpMask.Controls.Add(Me.rdStaticMask)
        Me.grpMask.Controls.Add(Me.rdDynamicMask)
        Me.grpMask.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMask.FrameWidth = 2
        Me.grpMask.Location = New System.Drawing.Point(13, 15)
        Me.grpMask.Name = "grpMask"
        Me.grpMask.Size = New System.Drawing.Size(341, 54)
        Me.grpMask.TabIndex = 32
        Me.grpMask.TextIdent = ""
        Me.grpMask.TitleColor = System.Drawing.Color.Black
        Me.grpMask.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.grpMask.TitleText = "　　マスク設定"
        Me.grpMask.TransparentBackground = False
        '
        'chkMaskSet
        '
        Me.chkMaskSet.DataIdent = "isMask"
        Me.chkMaskSet.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.chkMaskSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.chkMaskSet.Location = New System.Drawing.Point(7, 0)
        Me.chkMaskSet.Name = "chkMaskSet"
        Me.chkMaskSet.RefreshWindow = Me.imgMain
        Me.chkMaskSet.Size = New System.Drawing.Size(21, 21)
        Me.chkMaskSet.TabIndex = 15
        Me.chkMaskSet.TextIdent = ""
        Me.chkMaskSet.UnitNo = -1
        Me.chkMaskSet.ValueOff = 0
        Me.chkMaskSet.ValueOn = 1
        '
        'rdStaticMask
        '
        Me.rdStaticMask.DataIdent = "maskType"
        Me.rdStaticMask.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.rdStaticMask.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.rdStaticMask.Location = New System.Drawing.Point(8, 22)
        Me.rdStaticMask.Name = "rdStaticMask"
        Me.rdStaticMask.RefreshWindow = Nothing
        Me.rdStaticMask.Size = New System.Drawing.Size(108, 21)
        Me.rdStaticMask.TabIndex = 14
        Me.rdStaticMask.Text = "静的マスク"
        Me.rdStaticMask.TextIdent = ""
        Me.rdStaticMask.TransparentBackground = True
        Me.rdStaticMask.UnitNo = -1
        Me.rdStaticMask.Value = 0
        '
        'rdDynamicMask
        '
        Me.rdDynamicMask.DataIdent = "maskType"
        Me.rdDynamicMask.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.rdDynamicMask.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.rdDynamicMask.Location = New System.Drawing.Point(167, 22)
        Me.rdDynamicMask.Name = "rdDynamicMask"
    End Sub

End Class
