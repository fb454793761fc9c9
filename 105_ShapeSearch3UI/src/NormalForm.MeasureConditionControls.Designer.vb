Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        '
        'lblCandidateLvRough
        '
        Me.lblCandidateLvRough.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCandidateLvRough.Location = New System.Drawing.Point(8, 182)
        Me.lblCandidateLvRough.Name = "lblCandidateLvRough"
        Me.lblCandidateLvRough.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCandidateLvRough.RefreshWindow = Nothing
        Me.lblCandidateLvRough.Size = New System.Drawing.Size(180, 16)
        Me.lblCandidateLvRough.StopChangeEvent = True
        Me.lblCandidateLvRough.TabIndex = 80
        Me.lblCandidateLvRough.Text = "候補点レベル(粗サーチ) : "
        Me.lblCandidateLvRough.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCandidateLvRough.TextIdent = "CandidateLvRough"
        Me.lblCandidateLvRough.TransparentBackground = True
        Me.lblCandidateLvRough.UnitNo = -1
        '
        'btnMeasureBack
        '
        Me.btnMeasureBack.BorderColor = System.Drawing.Color.Empty
        Me.btnMeasureBack.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnMeasureBack.DataIdent = ""
        Me.btnMeasureBack.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.btnMeasureBack.DropDownMenu = Nothing
        Me.btnMeasureBack.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMeasureBack.Icon = Nothing
        Me.btnMeasureBack.IconDisabled = Nothing
        Me.btnMeasureBack.ImageDisabled = Nothing
        Me.btnMeasureBack.ImageEnabledOFF = Nothing
        Me.btnMeasureBack.ImageEnabledON = Nothing
        Me.btnMeasureBack.Location = New System.Drawing.Point(236, 295)
        Me.btnMeasureBack.Name = "btnMeasureBack"
        Me.btnMeasureBack.RefreshWindow = Nothing
        Me.btnMeasureBack.Size = New System.Drawing.Size(94, 24)
        Me.btnMeasureBack.StopChangeEvent = True
        Me.btnMeasureBack.TabIndex = 66
        Me.btnMeasureBack.Text = "戻る"
        Me.btnMeasureBack.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMeasureBack.TextIdent = "ReturnSetting"
        Me.btnMeasureBack.TransparentBackground = True
        Me.btnMeasureBack.UnitNo = -1
        '
        'LabelEx1
        '
        Me.LabelEx1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx1.Location = New System.Drawing.Point(4, 22)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(134, 20)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 59
        Me.LabelEx1.Text = "エッジレベル ： "
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = "EdgeLevel"
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'ComboBoxEx1
        '
        Me.ComboBoxEx1.DataIdent = "distLevel"
        Me.ComboBoxEx1.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.ComboBoxEx1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ComboBoxEx1.Items.AddRange(New Object() {"##Low", "##Middle", "##High"})
        Me.ComboBoxEx1.Location = New System.Drawing.Point(207, 115)
        Me.ComboBoxEx1.Name = "ComboBoxEx1"
        Me.ComboBoxEx1.RefreshWindow = Nothing
        Me.ComboBoxEx1.Size = New System.Drawing.Size(123, 21)
        Me.ComboBoxEx1.TabIndex = 65
        Me.ComboBoxEx1.UnitNo = -1
        '
        'LabelEx4
        '
        Me.LabelEx4.DataIdent = ""
        Me.LabelEx4.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.LabelEx4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx4.Location = New System.Drawing.Point(8, 117)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx4.RefreshWindow = Nothing
        Me.LabelEx4.Size = New System.Drawing.Size(177, 18)
        Me.LabelEx4.StopChangeEvent = True
        Me.LabelEx4.TabIndex = 64
        Me.LabelEx4.Text = "歪み許容レベル :"
        Me.LabelEx4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx4.TextIdent = "DistLevel"
        Me.LabelEx4.TransparentBackground = True
        Me.LabelEx4.UnitNo = -1
        '
        'sldEdgeLevelMeas
        '
        Me.sldEdgeLevelMeas.DataIdent = "edgeLevelMeas"
        Me.sldEdgeLevelMeas.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.sldEdgeLevelMeas.DecimalDigits = 0
        Me.sldEdgeLevelMeas.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldEdgeLevelMeas.Interval = 100
        Me.sldEdgeLevelMeas.LargeChange = 10.0R
        Me.sldEdgeLevelMeas.Location = New System.Drawing.Point(8, 66)
        Me.sldEdgeLevelMeas.MaxValue = 1024.0R
        Me.sldEdgeLevelMeas.Measurement = 20.0R
        Me.sldEdgeLevelMeas.MinValue = 0.0R
        Me.sldEdgeLevelMeas.Name = "sldEdgeLevelMeas"
        Me.sldEdgeLevelMeas.PushMargin = 500
        Me.sldEdgeLevelMeas.RefreshWindow = Me.imgMain
        Me.sldEdgeLevelMeas.Size = New System.Drawing.Size(322, 45)
        Me.sldEdgeLevelMeas.SliderStyle = FZ_CustomControl.ARRAYSTYLE.HORIZONTAL
        Me.sldEdgeLevelMeas.SmallChange = 1.0R
        Me.sldEdgeLevelMeas.StopChangeEvent = True
        Me.sldEdgeLevelMeas.TabIndex = 60
        Me.sldEdgeLevelMeas.TabStop = False
        Me.sldEdgeLevelMeas.TextIdent = ""
        Me.sldEdgeLevelMeas.TickFrequency = 100.0R
        Me.sldEdgeLevelMeas.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldEdgeLevelMeas.Title = ""
        Me.sldEdgeLevelMeas.TrackBarOnly = False
        Me.sldEdgeLevelMeas.TransparentBackground = True
        Me.sldEdgeLevelMeas.UnitNo = -1
        '
        'GroupPanel2
        '
        Me.GroupPanel2.Controls.Add(Me.chkDispOverlayArea)
        Me.GroupPanel2.Controls.Add(Me.btnMeasureDetail)
        Me.GroupPanel2.Controls.Add(Me.valOverlayAreaPer)
        Me.GroupPanel2.Controls.Add(Me.lblOverlayAreaPer)
        Me.GroupPanel2.Controls.Add(Me.chkOverlayArea)
        Me.GroupPanel2.Controls.Add(Me.lblReSortCondition)
        Me.GroupPanel2.Controls.Add(Me.cmbReSortCondition)
        Me.GroupPanel2.Controls.Add(Me.chkIsReSort)
        Me.GroupPanel2.Controls.Add(Me.lblTurnRange1)
        Me.GroupPanel2.Controls.Add(Me.limTurnRange)
        Me.GroupPanel2.Controls.Add(Me.chkRotate)
        Me.GroupPanel2.Controls.Add(Me.lblCount)
        Me.GroupPanel2.Controls.Add(Me.valsetCount)
        Me.GroupPanel2.Controls.Add(Me.chkMulti)
        Me.GroupPanel2.Controls.Add(Me.valSearchNo)
        Me.GroupPanel2.Controls.Add(Me.lblSearchNo)
        Me.GroupPanel2.Controls.Add(Me.lblSort)
        Me.GroupPanel2.Controls.Add(Me.cmbSortType)
        Me.GroupPanel2.Controls.Add(Me.lblCandidateLv)
        Me.GroupPanel2.Controls.Add(Me.valCandidateLv)
        Me.GroupPanel2.Controls.Add(Me.chkSubPic)
        Me.GroupPanel2.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel2.FrameWidth = 2
        Me.GroupPanel2.Location = New System.Drawing.Point(13, 8)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(341, 326)
        Me.GroupPanel2.TabIndex = 2
        Me.GroupPanel2.TextIdent = "MeasureCond"
        Me.GroupPanel2.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel2.TitleText = "計測条件"
        Me.GroupPanel2.TransparentBackground = True
        '
        'chkDispOverlayArea
        '
        Me.chkDispOverlayArea.DataIdent = "dispOverlayArea"
        Me.chkDispOverlayArea.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.chkDispOverlayArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkDispOverlayArea.Location = New System.Drawing.Point(50, 279)
        Me.chkDispOverlayArea.Name = "chkDispOverlayArea"
        Me.chkDispOverlayArea.RefreshWindow = Me.imgMain
        Me.chkDispOverlayArea.Size = New System.Drawing.Size(177, 22)
        Me.chkDispOverlayArea.TabIndex = 79
        Me.chkDispOverlayArea.Text = "重なり判定領域を表示"
        Me.chkDispOverlayArea.TextIdent = "dispOverlayArea"
        Me.chkDispOverlayArea.UnitNo = -1
        Me.chkDispOverlayArea.ValueOff = 0
        Me.chkDispOverlayArea.ValueOn = 1
        '
        'btnMeasureDetail
        '
        Me.btnMeasureDetail.BorderColor = System.Drawing.Color.Empty
        Me.btnMeasureDetail.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnMeasureDetail.DataIdent = ""
        Me.btnMeasureDetail.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.btnMeasureDetail.DropDownMenu = Nothing
        Me.btnMeasureDetail.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMeasureDetail.Icon = Nothing
        Me.btnMeasureDetail.IconDisabled = Nothing
        Me.btnMeasureDetail.ImageDisabled = Nothing
        Me.btnMeasureDetail.ImageEnabledOFF = Nothing
        Me.btnMeasureDetail.ImageEnabledON = Nothing
        Me.btnMeasureDetail.Location = New System.Drawing.Point(233, 295)
        Me.btnMeasureDetail.Name = "btnMeasureDetail"
        Me.btnMeasureDetail.RefreshWindow = Nothing
        Me.btnMeasureDetail.Size = New System.Drawing.Size(94, 24)
        Me.btnMeasureDetail.StopChangeEvent = True
        Me.btnMeasureDetail.TabIndex = 77
        Me.btnMeasureDetail.Text = "詳細設定"
        Me.btnMeasureDetail.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMeasureDetail.TextIdent = "DetailSetting"
        Me.btnMeasureDetail.TransparentBackground = True
        Me.btnMeasureDetail.UnitNo = -1
        '
        'valOverlayAreaPer
        '
        Me.valOverlayAreaPer.AdjustMode = FZ_CustomControl.ARRAYSTYLE.HORIZONTAL
        Me.valOverlayAreaPer.DataIdent = "overlayAreaPer"
        Me.valOverlayAreaPer.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.valOverlayAreaPer.DecimalDigits = 0
        Me.valOverlayAreaPer.Interval = 100
        Me.valOverlayAreaPer.Location = New System.Drawing.Point(187, 250)
        Me.valOverlayAreaPer.MaxValue = 100.0R
        Me.valOverlayAreaPer.MinValue = 1.0R
        Me.valOverlayAreaPer.Name = "valOverlayAreaPer"
        Me.valOverlayAreaPer.PushChange = 1.0R
        Me.valOverlayAreaPer.PushMargin = 500
        Me.valOverlayAreaPer.RefreshWindow = Me.imgMain
        Me.valOverlayAreaPer.Size = New System.Drawing.Size(141, 25)
        Me.valOverlayAreaPer.StopChangeEvent = True
        Me.valOverlayAreaPer.TabIndex = 76
        Me.valOverlayAreaPer.TextIdent = ""
        Me.valOverlayAreaPer.TransparentBackground = True
        Me.valOverlayAreaPer.UnitNo = -1
        Me.valOverlayAreaPer.Value = 100.0R
        '
        'lblOverlayAreaPer
        '
        Me.lblOverlayAreaPer.DataIdent = ""
        Me.lblOverlayAreaPer.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.lblOverlayAreaPer.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOverlayAreaPer.Location = New System.Drawing.Point(50, 255)
        Me.lblOverlayAreaPer.Name = "lblOverlayAreaPer"
        Me.lblOverlayAreaPer.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOverlayAreaPer.RefreshWindow = Nothing
        Me.lblOverlayAreaPer.Size = New System.Drawing.Size(139, 16)
        Me.lblOverlayAreaPer.StopChangeEvent = True
        Me.lblOverlayAreaPer.TabIndex = 75
        Me.lblOverlayAreaPer.Text = "重なり許容率(%) :"
        Me.lblOverlayAreaPer.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOverlayAreaPer.TextIdent = "OverlayAreaPer"
        Me.lblOverlayAreaPer.TransparentBackground = True
        Me.lblOverlayAreaPer.UnitNo = -1
        '
        'chkOverlayArea
        '
        Me.chkOverlayArea.DataIdent = "checkOverlayArea"
        Me.chkOverlayArea.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.chkOverlayArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkOverlayArea.Location = New System.Drawing.Point(32, 233)
        Me.chkOverlayArea.Name = "chkOverlayArea"
        Me.chkOverlayArea.RefreshWindow = Me.imgMain
        Me.chkOverlayArea.Size = New System.Drawing.Size(179, 22)
        Me.chkOverlayArea.TabIndex = 74
        Me.chkOverlayArea.Text = "重なり判定"
        Me.chkOverlayArea.TextIdent = "CheckOverlayArea"
        Me.chkOverlayArea.UnitNo = -1
        Me.chkOverlayArea.ValueOff = 0
        Me.chkOverlayArea.ValueOn = 1
        '
        'lblReSortCondition
        '
        Me.lblReSortCondition.DataIdent = ""
        Me.lblReSortCondition.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.lblReSortCondition.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblReSortCondition.Location = New System.Drawing.Point(50, 190)
        Me.lblReSortCondition.Name = "lblReSortCondition"
        Me.lblReSortCondition.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblReSortCondition.RefreshWindow = Nothing
        Me.lblReSortCondition.Size = New System.Drawing.Size(117, 16)
        Me.lblReSortCondition.StopChangeEvent = True
        Me.lblReSortCondition.TabIndex = 73
        Me.lblReSortCondition.Text = "再ソート条件 : "
        Me.lblReSortCondition.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblReSortCondition.TextIdent = "ReSortCondition"
        Me.lblReSortCondition.TransparentBackground = True
        Me.lblReSortCondition.UnitNo = -1
        '
        'cmbReSortCondition
        '
        Me.cmbReSortCondition.DataIdent = "reSortCondition"
        Me.cmbReSortCondition.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.cmbReSortCondition.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbReSortCondition.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbReSortCondition.Items.AddRange(New Object() {"##SortCorrAsc", "##SortCorrDesc", "##SortXAsc", "##SortXDesc", "##SortYAsc", "##SortYDesc"})
        Me.cmbReSortCondition.Location = New System.Drawing.Point(187, 184)
        Me.cmbReSortCondition.Name = "cmbReSortCondition"
        Me.cmbReSortCondition.RefreshWindow = Nothing
        Me.cmbReSortCondition.Size = New System.Drawing.Size(140, 21)
        Me.cmbReSortCondition.TabIndex = 72
        Me.cmbReSortCondition.UnitNo = -1
        '
        'chkIsReSort
        '
        Me.chkIsReSort.DataIdent = "isReSort"
        Me.chkIsReSort.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.chkIsReSort.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIsReSort.Location = New System.Drawing.Point(32, 166)
        Me.chkIsReSort.Name = "chkIsReSort"
        Me.chkIsReSort.RefreshWindow = Nothing
        Me.chkIsReSort.Size = New System.Drawing.Size(179, 22)
        Me.chkIsReSort.TabIndex = 71
        Me.chkIsReSort.Text = "検出後、再ソートする"
        Me.chkIsReSort.TextIdent = "IsReSort"
        Me.chkIsReSort.UnitNo = -1
        Me.chkIsReSort.ValueOff = 0
        Me.chkIsReSort.ValueOn = 1
        '
        'lblTurnRange1
        '
        Me.lblTurnRange1.DataIdent = ""
        Me.lblTurnRange1.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.lblTurnRange1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTurnRange1.Location = New System.Drawing.Point(32, 83)
        Me.lblTurnRange1.Name = "lblTurnRange1"
        Me.lblTurnRange1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTurnRange1.RefreshWindow = Nothing
        Me.lblTurnRange1.Size = New System.Drawing.Size(95, 18)
        Me.lblTurnRange1.StopChangeEvent = True
        Me.lblTurnRange1.TabIndex = 70
        Me.lblTurnRange1.Text = "回転範囲 : "
        Me.lblTurnRange1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTurnRange1.TextIdent = "RotationAngle"
        Me.lblTurnRange1.TransparentBackground = True
        Me.lblTurnRange1.UnitNo = -1
        '
        'limTurnRange
        '
        Me.limTurnRange.ArrayMode = FZ_CustomControl.ARRAYSTYLE.HORIZONTAL
        Me.limTurnRange.DataIdent = ""
        Me.limTurnRange.DataIdentLow = "startAngle"
        Me.limTurnRange.DataIdentUpp = "endAngle"
        Me.limTurnRange.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.limTurnRange.DecimalDigits = 0
        Me.limTurnRange.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limTurnRange.Location = New System.Drawing.Point(187, 79)
        Me.limTurnRange.LowValue = -180.0R
        Me.limTurnRange.MaxValue = 180.0R
        Me.limTurnRange.MinValue = -180.0R
        Me.limTurnRange.Name = "limTurnRange"
        Me.limTurnRange.RefreshWindow = Nothing
        Me.limTurnRange.Size = New System.Drawing.Size(140, 20)
        Me.limTurnRange.StopChangeEvent = True
        Me.limTurnRange.TabIndex = 68
        Me.limTurnRange.TextIdent = ""
        Me.limTurnRange.TransparentBackground = True
        Me.limTurnRange.UnitNo = -1
        Me.limTurnRange.UppValue = 180.0R
        '
        'chkRotate
        '
        Me.chkRotate.DataIdent = "rotation"
        Me.chkRotate.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.chkRotate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkRotate.Location = New System.Drawing.Point(9, 62)
        Me.chkRotate.Name = "chkRotate"
        Me.chkRotate.RefreshWindow = Nothing
        Me.chkRotate.Size = New System.Drawing.Size(138, 22)
        Me.chkRotate.TabIndex = 69
        Me.chkRotate.Text = "回転"
        Me.chkRotate.TextIdent = "Rotation"
        Me.chkRotate.UnitNo = -1
        Me.chkRotate.ValueOff = 0
        Me.chkRotate.ValueOn = 1
        '
        'lblCount
        '
        Me.lblCount.DataIdent = ""
        Me.lblCount.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.lblCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCount.Location = New System.Drawing.Point(32, 121)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCount.RefreshWindow = Nothing
        Me.lblCount.Size = New System.Drawing.Size(117, 16)
        Me.lblCount.StopChangeEvent = True
        Me.lblCount.TabIndex = 67
        Me.lblCount.Text = "最大検出数 : "
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCount.TextIdent = "MaxNumberOfDetections"
        Me.lblCount.TransparentBackground = True
        Me.lblCount.UnitNo = -1
        '
        'valsetCount
        '
        Me.valsetCount.AdjustMode = FZ_CustomControl.ARRAYSTYLE.HORIZONTAL
        Me.valsetCount.DataIdent = "extractCount"
        Me.valsetCount.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.valsetCount.DecimalDigits = 0
        Me.valsetCount.Interval = 100
        Me.valsetCount.Location = New System.Drawing.Point(187, 112)
        Me.valsetCount.MaxValue = 128.0R
        Me.valsetCount.MinValue = 1.0R
        Me.valsetCount.Name = "valsetCount"
        Me.valsetCount.PushChange = 1.0R
        Me.valsetCount.PushMargin = 500
        Me.valsetCount.RefreshWindow = Nothing
        Me.valsetCount.Size = New System.Drawing.Size(141, 25)
        Me.valsetCount.StopChangeEvent = True
        Me.valsetCount.TabIndex = 66
        Me.valsetCount.Text = "ValueSetControl1"
        Me.valsetCount.TextIdent = ""
        Me.valsetCount.TransparentBackground = True
        Me.valsetCount.UnitNo = -1
        Me.valsetCount.Value = 32.0R
        '
        'chkMulti
        '
        Me.chkMulti.DataIdent = "isMulti"
        Me.chkMulti.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.chkMulti.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkMulti.Location = New System.Drawing.Point(9, 99)
        Me.chkMulti.Name = "chkMulti"
        Me.chkMulti.RefreshWindow = Me.imgMain
        Me.chkMulti.Size = New System.Drawing.Size(145, 22)
        Me.chkMulti.TabIndex = 65
        Me.chkMulti.Text = "複数点出力"
        Me.chkMulti.TextIdent = "MultipleOutput"
        Me.chkMulti.UnitNo = -1
        Me.chkMulti.ValueOff = 0
        Me.chkMulti.ValueOn = 1
        '
        'valSearchNo
        '
        Me.valSearchNo.AdjustMode = FZ_CustomControl.ARRAYSTYLE.HORIZONTAL
        Me.valSearchNo.DataIdent = "searchNo"
        Me.valSearchNo.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.valSearchNo.DecimalDigits = 0
        Me.valSearchNo.Interval = 100
        Me.valSearchNo.Location = New System.Drawing.Point(187, 209)
        Me.valSearchNo.MaxValue = 127.0R
        Me.valSearchNo.MinValue = 0.0R
        Me.valSearchNo.Name = "valSearchNo"
        Me.valSearchNo.PushChange = 1.0R
        Me.valSearchNo.PushMargin = 500
        Me.valSearchNo.RefreshWindow = Nothing
        Me.valSearchNo.Size = New System.Drawing.Size(141, 25)
        Me.valSearchNo.StopChangeEvent = True
        Me.valSearchNo.TabIndex = 64
        Me.valSearchNo.TextIdent = ""
        Me.valSearchNo.TransparentBackground = True
        Me.valSearchNo.UnitNo = -1
        Me.valSearchNo.Value = 0.0R
        '
        'lblSearchNo
        '
        Me.lblSearchNo.DataIdent = ""
        Me.lblSearchNo.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.lblSearchNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSearchNo.Location = New System.Drawing.Point(32, 214)
        Me.lblSearchNo.Name = "lblSearchNo"
        Me.lblSearchNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSearchNo.RefreshWindow = Nothing
        Me.lblSearchNo.Size = New System.Drawing.Size(117, 16)
        Me.lblSearchNo.StopChangeEvent = True
        Me.lblSearchNo.TabIndex = 63
        Me.lblSearchNo.Text = "サーチ番号 : "
        Me.lblSearchNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSearchNo.TextIdent = "SearchNo"
        Me.lblSearchNo.TransparentBackground = True
        Me.lblSearchNo.UnitNo = -1
        '
        'lblSort
        '
        Me.lblSort.DataIdent = ""
        Me.lblSort.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.lblSort.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSort.Location = New System.Drawing.Point(32, 145)
        Me.lblSort.Name = "lblSort"
        Me.lblSort.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSort.RefreshWindow = Nothing
        Me.lblSort.Size = New System.Drawing.Size(117, 16)
        Me.lblSort.StopChangeEvent = True
        Me.lblSort.TabIndex = 62
        Me.lblSort.Text = "ソート : "
        Me.lblSort.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSort.TextIdent = "Sort"
        Me.lblSort.TransparentBackground = True
        Me.lblSort.UnitNo = -1
        '
        'cmbSortType
        '
        Me.cmbSortType.DataIdent = "sort"
        Me.cmbSortType.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.cmbSortType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbSortType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbSortType.Items.AddRange(New Object() {"##SortCorrAsc", "##SortCorrDesc", "##SortXAsc", "##SortXDesc", "##SortYAsc", "##SortYDesc"})
        Me.cmbSortType.Location = New System.Drawing.Point(187, 141)
        Me.cmbSortType.Name = "cmbSortType"
        Me.cmbSortType.RefreshWindow = Nothing
        Me.cmbSortType.Size = New System.Drawing.Size(140, 21)
        Me.cmbSortType.TabIndex = 61
        Me.cmbSortType.UnitNo = -1
        '
        'lblCandidateLv
        '
        Me.lblCandidateLv.DataIdent = ""
        Me.lblCandidateLv.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.lblCandidateLv.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCandidateLv.Location = New System.Drawing.Point(6, 21)
        Me.lblCandidateLv.Name = "lblCandidateLv"
        Me.lblCandidateLv.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCandidateLv.RefreshWindow = Nothing
        Me.lblCandidateLv.Size = New System.Drawing.Size(180, 16)
        Me.lblCandidateLv.StopChangeEvent = True
        Me.lblCandidateLv.TabIndex = 58
        Me.lblCandidateLv.Text = "候補点レベル : "
        Me.lblCandidateLv.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCandidateLv.TextIdent = "CandidateLv"
        Me.lblCandidateLv.TransparentBackground = True
        Me.lblCandidateLv.UnitNo = -1
        '
        'valCandidateLv
        '
        Me.valCandidateLv.AdjustMode = FZ_CustomControl.ARRAYSTYLE.HORIZONTAL
        Me.valCandidateLv.DataIdent = "candidateLevel"
        Me.valCandidateLv.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.valCandidateLv.DecimalDigits = 0
        Me.valCandidateLv.Interval = 100
        Me.valCandidateLv.Location = New System.Drawing.Point(188, 17)
        Me.valCandidateLv.MaxValue = 100.0R
        Me.valCandidateLv.MinValue = 0.0R
        Me.valCandidateLv.Name = "valCandidateLv"
        Me.valCandidateLv.PushChange = 1.0R
        Me.valCandidateLv.PushMargin = 500
        Me.valCandidateLv.RefreshWindow = Nothing
        Me.valCandidateLv.Size = New System.Drawing.Size(141, 25)
        Me.valCandidateLv.StopChangeEvent = True
        Me.valCandidateLv.TabIndex = 57
        Me.valCandidateLv.Text = "ValueSetControl1"
        Me.valCandidateLv.TextIdent = ""
        Me.valCandidateLv.TransparentBackground = True
        Me.valCandidateLv.UnitNo = -1
        Me.valCandidateLv.Value = 60.0R
        '
        'chkSubPic
        '
        Me.chkSubPic.DataIdent = "subPixelMeas"
        Me.chkSubPic.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.chkSubPic.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkSubPic.Location = New System.Drawing.Point(9, 42)
        Me.chkSubPic.Name = "chkSubPic"
        Me.chkSubPic.RefreshWindow = Nothing
        Me.chkSubPic.Size = New System.Drawing.Size(145, 22)
        Me.chkSubPic.TabIndex = 56
        Me.chkSubPic.Text = "高精度モード　　　　　"
        Me.chkSubPic.TextIdent = "SubPix"
        Me.chkSubPic.UnitNo = -1
        Me.chkSubPic.ValueOff = 0
        Me.chkSubPic.ValueOn = 1
        '
        'btnMeassure
        '
        Me.btnMeassure.BorderColor = System.Drawing.Color.Empty
        Me.btnMeassure.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnMeassure.DataIdent = "autoMeasure"
        Me.btnMeassure.DataType = FZ_CustomControl.DATATYPE.ONE_SHOT_BIT
        Me.btnMeassure.DropDownMenu = Nothing
        Me.btnMeassure.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMeassure.Icon = Nothing
        Me.btnMeassure.IconDisabled = Nothing
        Me.btnMeassure.ImageDisabled = Nothing
        Me.btnMeassure.ImageEnabledOFF = Nothing
        Me.btnMeassure.ImageEnabledON = Nothing
        Me.btnMeassure.Location = New System.Drawing.Point(248, 340)
        Me.btnMeassure.Name = "btnMeassure"
        Me.btnMeassure.RefreshWindow = Nothing
        Me.btnMeassure.Size = New System.Drawing.Size(94, 24)
        Me.btnMeassure.StopChangeEvent = True
        Me.btnMeassure.TabIndex = 57
        Me.btnMeassure.Text = "計測"
        Me.btnMeassure.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMeassure.TextIdent = "Measure"
        Me.btnMeassure.TransparentBackground = False
        Me.btnMeassure.UnitNo = -1
        '
        'lblMeassurement
        '
        Me.lblMeassurement.DataIdent = ""
        Me.lblMeassurement.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.lblMeassurement.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeassurement.Location = New System.Drawing.Point(22, 345)
        Me.lblMeassurement.Name = "lblMeassurement"
        Me.lblMeassurement.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeassurement.RefreshWindow = Nothing
        Me.lblMeassurement.Size = New System.Drawing.Size(241, 18)
        Me.lblMeassurement.StopChangeEvent = True
        Me.lblMeassurement.TabIndex = 56
        Me.lblMeassurement.Text = "この処理項目をテスト計測する"
        Me.lblMeassurement.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeassurement.TextIdent = "MeasureMsg"
        Me.lblMeassurement.TransparentBackground = True
        Me.lblMeassurement.UnitNo = -1
        '
        'grpJudgeCondition
        '
        Me.grpJudgeCondition.Controls.Add(Me.lblSearchNumVal)
        Me.grpJudgeCondition.Controls.Add(Me.limSearchNum)
        Me.grpJudgeCondition.Controls.Add(Me.lblSearchNum)
        Me.grpJudgeCondition.Controls.Add(Me.limCorr)
        Me.grpJudgeCondition.Controls.Add(Me.lblSokanVal)
        Me.grpJudgeCondition.Controls.Add(Me.lblCorrVal)
        Me.grpJudgeCondition.Controls.Add(Me.lblSearchAngleVal)
        Me.grpJudgeCondition.Controls.Add(Me.lblSearchYVal)
        Me.grpJudgeCondition.Controls.Add(Me.lblSearchXVal)
        Me.grpJudgeCondition.Controls.Add(Me.limSearchAngle)
        Me.grpJudgeCondition.Controls.Add(Me.limSearchY)
        Me.grpJudgeCondition.Controls.Add(Me.limSearchX)
        Me.grpJudgeCondition.Controls.Add(Me.lblSerchAngle)
        Me.grpJudgeCondition.Controls.Add(Me.lblSerchY)
        Me.grpJudgeCondition.Controls.Add(Me.lblSerchX)
        Me.grpJudgeCondition.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeCondition.FrameWidth = 2
        Me.grpJudgeCondition.Location = New System.Drawing.Point(13, 366)
        Me.grpJudgeCondition.Name = "grpJudgeCondition"
        Me.grpJudgeCondition.Size = New System.Drawing.Size(341, 265)
        Me.grpJudgeCondition.TabIndex = 58
        Me.grpJudgeCondition.TextIdent = "Judge"
        Me.grpJudgeCondition.TitleColor = System.Drawing.Color.Black
        Me.grpJudgeCondition.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpJudgeCondition.TitleText = "判定条件"
        Me.grpJudgeCondition.TransparentBackground = False
        '
        'lblSearchNumVal
        '
        Me.lblSearchNumVal.DataIdent = "count"
        Me.lblSearchNumVal.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.lblSearchNumVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSearchNumVal.Location = New System.Drawing.Point(127, 20)
        Me.lblSearchNumVal.Name = "lblSearchNumVal"
        Me.lblSearchNumVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSearchNumVal.RefreshWindow = Nothing
        Me.lblSearchNumVal.Size = New System.Drawing.Size(84, 16)
        Me.lblSearchNumVal.StopChangeEvent = True
        Me.lblSearchNumVal.TabIndex = 15
        Me.lblSearchNumVal.Text = "-99999.9999"
        Me.lblSearchNumVal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSearchNumVal.TextIdent = ""
        Me.lblSearchNumVal.TransparentBackground = True
        Me.lblSearchNumVal.UnitNo = -1
        '
        'limSearchNum
        '
        Me.limSearchNum.ArrayMode = FZ_CustomControl.ARRAYSTYLE.HORIZONTAL
        Me.limSearchNum.DataIdent = ""
        Me.limSearchNum.DataIdentLow = "lowerCount"
        Me.limSearchNum.DataIdentUpp = "upperCount"
        Me.limSearchNum.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.limSearchNum.DecimalDigits = 0
        Me.limSearchNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limSearchNum.Location = New System.Drawing.Point(111, 38)
        Me.limSearchNum.LowValue = 0.0R
        Me.limSearchNum.MaxValue = 128.0R
        Me.limSearchNum.MinValue = 0.0R
        Me.limSearchNum.Name = "limSearchNum"
        Me.limSearchNum.RefreshWindow = Nothing
        Me.limSearchNum.Size = New System.Drawing.Size(217, 20)
        Me.limSearchNum.StopChangeEvent = True
        Me.limSearchNum.TabIndex = 14
        Me.limSearchNum.TextIdent = ""
        Me.limSearchNum.TransparentBackground = True
        Me.limSearchNum.UnitNo = -1
        Me.limSearchNum.UppValue = 32.0R
        '
        'lblSearchNum
        '
        Me.lblSearchNum.DataIdent = ""
        Me.lblSearchNum.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.lblSearchNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSearchNum.Location = New System.Drawing.Point(9, 20)
        Me.lblSearchNum.Name = "lblSearchNum"
        Me.lblSearchNum.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSearchNum.RefreshWindow = Nothing
        Me.lblSearchNum.Size = New System.Drawing.Size(117, 16)
        Me.lblSearchNum.StopChangeEvent = True
        Me.lblSearchNum.TabIndex = 13
        Me.lblSearchNum.Text = "検出数 : "
        Me.lblSearchNum.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSearchNum.TextIdent = "SearchNum"
        Me.lblSearchNum.TransparentBackground = True
        Me.lblSearchNum.UnitNo = -1
        '
        'limCorr
        '
        Me.limCorr.ArrayMode = FZ_CustomControl.ARRAYSTYLE.HORIZONTAL
        Me.limCorr.DataIdent = ""
        Me.limCorr.DataIdentLow = "lowerCorrelation"
        Me.limCorr.DataIdentUpp = "upperCorrelation"
        Me.limCorr.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.limCorr.DecimalDigits = 0
        Me.limCorr.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limCorr.Location = New System.Drawing.Point(111, 228)
        Me.limCorr.LowValue = 0.0R
        Me.limCorr.MaxValue = 100.0R
        Me.limCorr.MinValue = 0.0R
        Me.limCorr.Name = "limCorr"
        Me.limCorr.RefreshWindow = Nothing
        Me.limCorr.Size = New System.Drawing.Size(217, 20)
        Me.limCorr.StopChangeEvent = True
        Me.limCorr.TabIndex = 12
        Me.limCorr.TextIdent = ""
        Me.limCorr.TransparentBackground = True
        Me.limCorr.UnitNo = -1
        Me.limCorr.UppValue = 100.0R
        '
        'lblSokanVal
        '
        Me.lblSokanVal.DataIdent = ""
        Me.lblSokanVal.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.lblSokanVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSokanVal.Location = New System.Drawing.Point(9, 206)
        Me.lblSokanVal.Name = "lblSokanVal"
        Me.lblSokanVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSokanVal.RefreshWindow = Nothing
        Me.lblSokanVal.Size = New System.Drawing.Size(117, 16)
        Me.lblSokanVal.StopChangeEvent = True
        Me.lblSokanVal.TabIndex = 11
        Me.lblSokanVal.Text = "相関値 : "
        Me.lblSokanVal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSokanVal.TextIdent = "Correlation"
        Me.lblSokanVal.TransparentBackground = True
        Me.lblSokanVal.UnitNo = -1
        '
        'lblCorrVal
        '
        Me.lblCorrVal.DataIdent = "correlation"
        Me.lblCorrVal.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.lblCorrVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCorrVal.Location = New System.Drawing.Point(127, 206)
        Me.lblCorrVal.Name = "lblCorrVal"
        Me.lblCorrVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCorrVal.RefreshWindow = Nothing
        Me.lblCorrVal.Size = New System.Drawing.Size(71, 16)
        Me.lblCorrVal.StopChangeEvent = True
        Me.lblCorrVal.TabIndex = 10
        Me.lblCorrVal.Text = "-9999.999"
        Me.lblCorrVal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCorrVal.TextIdent = ""
        Me.lblCorrVal.TransparentBackground = True
        Me.lblCorrVal.UnitNo = -1
        '
        'lblSearchAngleVal
        '
        Me.lblSearchAngleVal.DataIdent = "angle"
        Me.lblSearchAngleVal.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.lblSearchAngleVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSearchAngleVal.Location = New System.Drawing.Point(127, 160)
        Me.lblSearchAngleVal.Name = "lblSearchAngleVal"
        Me.lblSearchAngleVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSearchAngleVal.RefreshWindow = Nothing
        Me.lblSearchAngleVal.Size = New System.Drawing.Size(84, 16)
        Me.lblSearchAngleVal.StopChangeEvent = True
        Me.lblSearchAngleVal.TabIndex = 9
        Me.lblSearchAngleVal.Text = "-9999.999"
        Me.lblSearchAngleVal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSearchAngleVal.TextIdent = ""
        Me.lblSearchAngleVal.TransparentBackground = True
        Me.lblSearchAngleVal.UnitNo = -1
        '
        'lblSearchYVal
        '
        Me.lblSearchYVal.DataIdent = "positionY"
        Me.lblSearchYVal.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.lblSearchYVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSearchYVal.Location = New System.Drawing.Point(127, 111)
        Me.lblSearchYVal.Name = "lblSearchYVal"
        Me.lblSearchYVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSearchYVal.RefreshWindow = Nothing
        Me.lblSearchYVal.Size = New System.Drawing.Size(84, 16)
        Me.lblSearchYVal.StopChangeEvent = True
        Me.lblSearchYVal.TabIndex = 8
        Me.lblSearchYVal.Text = "-99999.9999"
        Me.lblSearchYVal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSearchYVal.TextIdent = ""
        Me.lblSearchYVal.TransparentBackground = True
        Me.lblSearchYVal.UnitNo = -1
        '
        'lblSearchXVal
        '
        Me.lblSearchXVal.DataIdent = "positionX"
        Me.lblSearchXVal.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.lblSearchXVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSearchXVal.Location = New System.Drawing.Point(127, 63)
        Me.lblSearchXVal.Name = "lblSearchXVal"
        Me.lblSearchXVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSearchXVal.RefreshWindow = Nothing
        Me.lblSearchXVal.Size = New System.Drawing.Size(84, 16)
    End Sub

End Class
