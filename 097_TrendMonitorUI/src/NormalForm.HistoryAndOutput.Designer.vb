Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '''<summary>
    '''Designerサポートに必要なメソッドです。
    '''このメソッドの内容をコード エディタで変更しないでください。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        '
        'btnJudgeAuto
        '
        Me.btnJudgeAuto.Size = New System.Drawing.Size(114, 25)
        Me.btnJudgeAuto.StopChangeEvent = True
        Me.btnJudgeAuto.TabIndex = 28
        Me.btnJudgeAuto.Text = "デフォルト範囲"
        Me.btnJudgeAuto.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnJudgeAuto.TextIdent = "AutoSet"
        Me.btnJudgeAuto.TransparentBackground = False
        Me.btnJudgeAuto.UnitNo = -1
        Me.btnJudgeAuto.ZeroPaddingIgnored = False
        '
        'btnJudgeDwnR
        '
        Me.btnJudgeDwnR.BorderColor = System.Drawing.Color.Empty
        Me.btnJudgeDwnR.ButtonStyle = FZ_CustomControl.ButtonStyle.Default
        Me.btnJudgeDwnR.DataIdent = "judgeDwnR"
        Me.btnJudgeDwnR.DataType = FZ_CustomControl.DATATYPE.ULONGTYPE
        Me.btnJudgeDwnR.DropDownMenu = Nothing
        Me.btnJudgeDwnR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnJudgeDwnR.Icon = Nothing
        Me.btnJudgeDwnR.IconDisabled = Nothing
        Me.btnJudgeDwnR.ImageDisabled = Nothing
        Me.btnJudgeDwnR.ImageEnabledOFF = Nothing
        Me.btnJudgeDwnR.ImageEnabledON = Nothing
        Me.btnJudgeDwnR.Location = New System.Drawing.Point(300, 151)
        Me.btnJudgeDwnR.Name = "btnJudgeDwnR"
        Me.btnJudgeDwnR.RefreshWindow = Nothing
        Me.btnJudgeDwnR.Size = New System.Drawing.Size(27, 25)
        Me.btnJudgeDwnR.StopChangeEvent = True
        Me.btnJudgeDwnR.TabIndex = 27
        Me.btnJudgeDwnR.Text = ">"
        Me.btnJudgeDwnR.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnJudgeDwnR.TextIdent = ""
        Me.btnJudgeDwnR.TransparentBackground = False
        Me.btnJudgeDwnR.UnitNo = -1
        Me.btnJudgeDwnR.ZeroPaddingIgnored = False
        '
        'btnJudgeDwnL
        '
        Me.btnJudgeDwnL.BorderColor = System.Drawing.Color.Empty
        Me.btnJudgeDwnL.ButtonStyle = FZ_CustomControl.ButtonStyle.Default
        Me.btnJudgeDwnL.DataIdent = "judgeDwnL"
        Me.btnJudgeDwnL.DataType = FZ_CustomControl.DATATYPE.ULONGTYPE
        Me.btnJudgeDwnL.DropDownMenu = Nothing
        Me.btnJudgeDwnL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnJudgeDwnL.Icon = Nothing
        Me.btnJudgeDwnL.IconDisabled = Nothing
        Me.btnJudgeDwnL.ImageDisabled = Nothing
        Me.btnJudgeDwnL.ImageEnabledOFF = Nothing
        Me.btnJudgeDwnL.ImageEnabledON = Nothing
        Me.btnJudgeDwnL.Location = New System.Drawing.Point(55, 151)
        Me.btnJudgeDwnL.Name = "btnJudgeDwnL"
        Me.btnJudgeDwnL.RefreshWindow = Nothing
        Me.btnJudgeDwnL.Size = New System.Drawing.Size(27, 25)
        Me.btnJudgeDwnL.StopChangeEvent = True
        Me.btnJudgeDwnL.TabIndex = 26
        Me.btnJudgeDwnL.Text = "<"
        Me.btnJudgeDwnL.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnJudgeDwnL.TextIdent = ""
        Me.btnJudgeDwnL.TransparentBackground = False
        Me.btnJudgeDwnL.UnitNo = -1
        Me.btnJudgeDwnL.ZeroPaddingIgnored = False
        '
        'btnJudgeUpR
        '
        Me.btnJudgeUpR.BorderColor = System.Drawing.Color.Empty
        Me.btnJudgeUpR.ButtonStyle = FZ_CustomControl.ButtonStyle.Default
        Me.btnJudgeUpR.DataIdent = "judgeUpR"
        Me.btnJudgeUpR.DataType = FZ_CustomControl.DATATYPE.ULONGTYPE
        Me.btnJudgeUpR.DropDownMenu = Nothing
        Me.btnJudgeUpR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnJudgeUpR.Icon = Nothing
        Me.btnJudgeUpR.IconDisabled = Nothing
        Me.btnJudgeUpR.ImageDisabled = Nothing
        Me.btnJudgeUpR.ImageEnabledOFF = Nothing
        Me.btnJudgeUpR.ImageEnabledON = Nothing
        Me.btnJudgeUpR.Location = New System.Drawing.Point(300, 59)
        Me.btnJudgeUpR.Name = "btnJudgeUpR"
        Me.btnJudgeUpR.RefreshWindow = Nothing
        Me.btnJudgeUpR.Size = New System.Drawing.Size(27, 25)
        Me.btnJudgeUpR.StopChangeEvent = True
        Me.btnJudgeUpR.TabIndex = 25
        Me.btnJudgeUpR.Text = ">"
        Me.btnJudgeUpR.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnJudgeUpR.TextIdent = ""
        Me.btnJudgeUpR.TransparentBackground = False
        Me.btnJudgeUpR.UnitNo = -1
        Me.btnJudgeUpR.ZeroPaddingIgnored = False
        '
        'btnJudgeUpL
        '
        Me.btnJudgeUpL.BorderColor = System.Drawing.Color.Empty
        Me.btnJudgeUpL.ButtonStyle = FZ_CustomControl.ButtonStyle.Default
        Me.btnJudgeUpL.DataIdent = "judgeUpL"
        Me.btnJudgeUpL.DataType = FZ_CustomControl.DATATYPE.ULONGTYPE
        Me.btnJudgeUpL.DropDownMenu = Nothing
        Me.btnJudgeUpL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnJudgeUpL.Icon = Nothing
        Me.btnJudgeUpL.IconDisabled = Nothing
        Me.btnJudgeUpL.ImageDisabled = Nothing
        Me.btnJudgeUpL.ImageEnabledOFF = Nothing
        Me.btnJudgeUpL.ImageEnabledON = Nothing
        Me.btnJudgeUpL.Location = New System.Drawing.Point(55, 59)
        Me.btnJudgeUpL.Name = "btnJudgeUpL"
        Me.btnJudgeUpL.RefreshWindow = Nothing
        Me.btnJudgeUpL.Size = New System.Drawing.Size(27, 25)
        Me.btnJudgeUpL.StopChangeEvent = True
        Me.btnJudgeUpL.TabIndex = 24
        Me.btnJudgeUpL.Text = "<"
        Me.btnJudgeUpL.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnJudgeUpL.TextIdent = ""
        Me.btnJudgeUpL.TransparentBackground = False
        Me.btnJudgeUpL.UnitNo = -1
        Me.btnJudgeUpL.ZeroPaddingIgnored = False
        '
        'numJudgeMin
        '
        Me.numJudgeMin.BackColor = System.Drawing.SystemColors.Window
        Me.numJudgeMin.DataIdent = "lowerJudge"
        Me.numJudgeMin.DataType = FZ_CustomControl.DATATYPE.INTTYPE
        Me.numJudgeMin.DecimalDigits = 4
        Me.numJudgeMin.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numJudgeMin.ForeColor = System.Drawing.Color.Black
        Me.numJudgeMin.Location = New System.Drawing.Point(189, 121)
        Me.numJudgeMin.MaxValue = 999999999.9999R
        Me.numJudgeMin.Measurement = 999999999.9999R
        Me.numJudgeMin.MinValue = -999999999.9999R
        Me.numJudgeMin.Name = "numJudgeMin"
        Me.numJudgeMin.RefreshWindow = Nothing
        Me.numJudgeMin.Size = New System.Drawing.Size(138, 20)
        Me.numJudgeMin.StopChangeEvent = True
        Me.numJudgeMin.TabIndex = 23
        Me.numJudgeMin.Text = "NumericBox1"
        Me.numJudgeMin.TextIdent = ""
        Me.numJudgeMin.TransparentBackground = False
        Me.numJudgeMin.UnitNo = -1
        Me.numJudgeMin.Value = 999999999.9999R
        Me.numJudgeMin.ZeroPaddingIgnored = False
        '
        'sldJudgeMin
        '
        Me.sldJudgeMin.DataIdent = "judgeMin"
        Me.sldJudgeMin.DataType = FZ_CustomControl.DATATYPE.ULONGTYPE
        Me.sldJudgeMin.DecimalDigits = 4
        Me.sldJudgeMin.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.sldJudgeMin.Interval = 10
        Me.sldJudgeMin.LargeChange = CType(1, Long)
        Me.sldJudgeMin.Location = New System.Drawing.Point(55, 151)
        Me.sldJudgeMin.MaxValue = CType(100, Long)
        Me.sldJudgeMin.Measurement = CType(0, Long)
        Me.sldJudgeMin.MinValue = CType(0, Long)
        Me.sldJudgeMin.Name = "sldJudgeMin"
        Me.sldJudgeMin.PushMargin = 500
        Me.sldJudgeMin.RefreshWindow = Me.imgMain
        Me.sldJudgeMin.Size = New System.Drawing.Size(272, 45)
        Me.sldJudgeMin.SliderStyle = FZ_CustomControl.ARRAYSTYLE.VERTICAL
        Me.sldJudgeMin.SmallChange = CType(1, Long)
        Me.sldJudgeMin.StopChangeEvent = True
        Me.sldJudgeMin.TabIndex = 22
        Me.sldJudgeMin.TabStop = False
        Me.sldJudgeMin.TextIdent = ""
        Me.sldJudgeMin.TickFrequency = CType(10, Long)
        Me.sldJudgeMin.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldJudgeMin.Title = ""
        Me.sldJudgeMin.TrackBarOnly = True
        Me.sldJudgeMin.TransparentBackground = True
        Me.sldJudgeMin.UnitNo = -1
        '
        'numJudgeMax
        '
        Me.numJudgeMax.BackColor = System.Drawing.SystemColors.Window
        Me.numJudgeMax.DataIdent = "upperJudge"
        Me.numJudgeMax.DataType = FZ_CustomControl.DATATYPE.INTTYPE
        Me.numJudgeMax.DecimalDigits = 4
        Me.numJudgeMax.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numJudgeMax.ForeColor = System.Drawing.Color.Black
        Me.numJudgeMax.Location = New System.Drawing.Point(189, 26)
        Me.numJudgeMax.MaxValue = 999999999.9999R
        Me.numJudgeMax.Measurement = -999999999.9999R
        Me.numJudgeMax.MinValue = -999999999.9999R
        Me.numJudgeMax.Name = "numJudgeMax"
        Me.numJudgeMax.RefreshWindow = Nothing
        Me.numJudgeMax.Size = New System.Drawing.Size(138, 20)
        Me.numJudgeMax.StopChangeEvent = True
        Me.numJudgeMax.TabIndex = 21
        Me.numJudgeMax.Text = "NumericBox1"
        Me.numJudgeMax.TextIdent = ""
        Me.numJudgeMax.TransparentBackground = False
        Me.numJudgeMax.UnitNo = -1
        Me.numJudgeMax.Value = -999999999.9999R
        Me.numJudgeMax.ZeroPaddingIgnored = False
        '
        'sldJudgeMax
        '
        Me.sldJudgeMax.DataIdent = "judgeMax"
        Me.sldJudgeMax.DataType = FZ_CustomControl.DATATYPE.ULONGTYPE
        Me.sldJudgeMax.DecimalDigits = 4
        Me.sldJudgeMax.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.sldJudgeMax.Interval = 10
        Me.sldJudgeMax.LargeChange = CType(1, Long)
        Me.sldJudgeMax.Location = New System.Drawing.Point(55, 59)
        Me.sldJudgeMax.MaxValue = CType(100, Long)
        Me.sldJudgeMax.Measurement = CType(0, Long)
        Me.sldJudgeMax.MinValue = CType(0, Long)
        Me.sldJudgeMax.Name = "sldJudgeMax"
        Me.sldJudgeMax.PushMargin = 500
        Me.sldJudgeMax.RefreshWindow = Me.imgMain
        Me.sldJudgeMax.Size = New System.Drawing.Size(272, 45)
        Me.sldJudgeMax.SliderStyle = FZ_CustomControl.ARRAYSTYLE.VERTICAL
        Me.sldJudgeMax.SmallChange = CType(1, Long)
        Me.sldJudgeMax.StopChangeEvent = True
        Me.sldJudgeMax.TabIndex = 20
        Me.sldJudgeMax.TabStop = False
        Me.sldJudgeMax.TextIdent = ""
        Me.sldJudgeMax.TickFrequency = CType(10, Long)
        Me.sldJudgeMax.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldJudgeMax.Title = ""
        Me.sldJudgeMax.TrackBarOnly = True
        Me.sldJudgeMax.TransparentBackground = True
        Me.sldJudgeMax.UnitNo = -1
        '
        'lblJudgeMin
        '
        Me.lblJudgeMin.DataIdent = ""
        Me.lblJudgeMin.DataType = FZ_CustomControl.DATATYPE.STRTYPE
        Me.lblJudgeMin.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMin.Location = New System.Drawing.Point(9, 124)
        Me.lblJudgeMin.Name = "lblJudgeMin"
        Me.lblJudgeMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMin.RefreshWindow = Nothing
        Me.lblJudgeMin.Size = New System.Drawing.Size(198, 18)
        Me.lblJudgeMin.StopChangeEvent = True
        Me.lblJudgeMin.TabIndex = 6
        Me.lblJudgeMin.Text = "下限値："
        Me.lblJudgeMin.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMin.TextIdent = "Lower"
        Me.lblJudgeMin.TransparentBackground = True
        Me.lblJudgeMin.UnitNo = -1
        Me.lblJudgeMin.ZeroPaddingIgnored = False
        '
        'lblJudgeMax
        '
        Me.lblJudgeMax.DataIdent = ""
        Me.lblJudgeMax.DataType = FZ_CustomControl.DATATYPE.STRTYPE
        Me.lblJudgeMax.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMax.Location = New System.Drawing.Point(9, 26)
        Me.lblJudgeMax.Name = "lblJudgeMax"
        Me.lblJudgeMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMax.RefreshWindow = Nothing
        Me.lblJudgeMax.Size = New System.Drawing.Size(198, 20)
        Me.lblJudgeMax.StopChangeEvent = True
        Me.lblJudgeMax.TabIndex = 5
        Me.lblJudgeMax.Text = "上限値："
        Me.lblJudgeMax.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMax.TextIdent = "Upper"
        Me.lblJudgeMax.TransparentBackground = True
        Me.lblJudgeMax.UnitNo = -1
        Me.lblJudgeMax.ZeroPaddingIgnored = False
        '
        'tabPage3
        '
        Me.tabPage3.Controls.Add(Me.grpFilter)
        Me.tabPage3.Controls.Add(Me.grpDispHistory)
        Me.tabPage3.Location = New System.Drawing.Point(4, 23)
        Me.tabPage3.Name = "tabPage3"
        Me.tabPage3.Size = New System.Drawing.Size(1016, 701)
        Me.tabPage3.TabIndex = 3
        Me.tabPage3.Text = "NG表示"
        '
        'grpFilter
        '
        Me.grpFilter.BackColor = System.Drawing.SystemColors.Control
        Me.grpFilter.Controls.Add(Me.rdoJudgeAll)
        Me.grpFilter.Controls.Add(Me.rdoJudgeOkOnly)
        Me.grpFilter.Controls.Add(Me.rdoJudgeNgOnly)
        Me.grpFilter.Controls.Add(Me.lblJudgment)
        Me.grpFilter.Controls.Add(Me.cmbSort)
        Me.grpFilter.Controls.Add(Me.lblSort)
        Me.grpFilter.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFilter.FrameWidth = 2
        Me.grpFilter.Location = New System.Drawing.Point(13, 569)
        Me.grpFilter.Name = "grpFilter"
        Me.grpFilter.Size = New System.Drawing.Size(341, 85)
        Me.grpFilter.TabIndex = 0
        Me.grpFilter.TextIdent = "Filter"
        Me.grpFilter.TitleColor = System.Drawing.Color.Black
        Me.grpFilter.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpFilter.TitleText = "フィルタ"
        Me.grpFilter.TransparentBackground = False
        '
        'rdoJudgeAll
        '
        Me.rdoJudgeAll.BackColor = System.Drawing.SystemColors.Control
        Me.rdoJudgeAll.Checked = True
        Me.rdoJudgeAll.DataIdent = "listFilter"
        Me.rdoJudgeAll.DataType = FZ_CustomControl.DATATYPE.ULONGTYPE
        Me.rdoJudgeAll.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoJudgeAll.Location = New System.Drawing.Point(94, 26)
        Me.rdoJudgeAll.Name = "rdoJudgeAll"
        Me.rdoJudgeAll.RefreshWindow = Nothing
        Me.rdoJudgeAll.Size = New System.Drawing.Size(66, 22)
        Me.rdoJudgeAll.TabIndex = 23
        Me.rdoJudgeAll.Text = "All"
        Me.rdoJudgeAll.TextIdent = "JudgeAll"
        Me.rdoJudgeAll.TransparentBackground = True
        Me.rdoJudgeAll.UnitNo = -1
        Me.rdoJudgeAll.UseVisualStyleBackColor = False
        Me.rdoJudgeAll.Value = 0
        '
        'rdoJudgeOkOnly
        '
        Me.rdoJudgeOkOnly.BackColor = System.Drawing.SystemColors.Control
        Me.rdoJudgeOkOnly.DataIdent = "listFilter"
        Me.rdoJudgeOkOnly.DataType = FZ_CustomControl.DATATYPE.ULONGTYPE
        Me.rdoJudgeOkOnly.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoJudgeOkOnly.Location = New System.Drawing.Point(166, 26)
        Me.rdoJudgeOkOnly.Name = "rdoJudgeOkOnly"
        Me.rdoJudgeOkOnly.RefreshWindow = Nothing
        Me.rdoJudgeOkOnly.Size = New System.Drawing.Size(82, 22)
        Me.rdoJudgeOkOnly.TabIndex = 24
        Me.rdoJudgeOkOnly.Text = "OK only"
        Me.rdoJudgeOkOnly.TextIdent = "JudgeOkOnly"
        Me.rdoJudgeOkOnly.TransparentBackground = True
        Me.rdoJudgeOkOnly.UnitNo = -1
        Me.rdoJudgeOkOnly.UseVisualStyleBackColor = False
        Me.rdoJudgeOkOnly.Value = 1
        '
        'rdoJudgeNgOnly
        '
        Me.rdoJudgeNgOnly.BackColor = System.Drawing.SystemColors.Control
        Me.rdoJudgeNgOnly.DataIdent = "listFilter"
        Me.rdoJudgeNgOnly.DataType = FZ_CustomControl.DATATYPE.ULONGTYPE
        Me.rdoJudgeNgOnly.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoJudgeNgOnly.Location = New System.Drawing.Point(250, 26)
        Me.rdoJudgeNgOnly.Name = "rdoJudgeNgOnly"
        Me.rdoJudgeNgOnly.RefreshWindow = Nothing
        Me.rdoJudgeNgOnly.Size = New System.Drawing.Size(79, 22)
        Me.rdoJudgeNgOnly.TabIndex = 25
        Me.rdoJudgeNgOnly.Text = "NG only"
        Me.rdoJudgeNgOnly.TextIdent = "JudgeNgOnly"
        Me.rdoJudgeNgOnly.TransparentBackground = True
        Me.rdoJudgeNgOnly.UnitNo = -1
        Me.rdoJudgeNgOnly.UseVisualStyleBackColor = False
        Me.rdoJudgeNgOnly.Value = 2
        '
        'lblJudgment
        '
        Me.lblJudgment.BackColor = System.Drawing.SystemColors.Control
        Me.lblJudgment.DataIdent = ""
        Me.lblJudgment.DataType = FZ_CustomControl.DATATYPE.STRTYPE
        Me.lblJudgment.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgment.Location = New System.Drawing.Point(9, 27)
        Me.lblJudgment.Name = "lblJudgment"
        Me.lblJudgment.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgment.RefreshWindow = Nothing
        Me.lblJudgment.Size = New System.Drawing.Size(54, 18)
        Me.lblJudgment.StopChangeEvent = True
        Me.lblJudgment.TabIndex = 22
        Me.lblJudgment.Text = "判定 :"
        Me.lblJudgment.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgment.TextIdent = "Judge"
        Me.lblJudgment.TransparentBackground = True
        Me.lblJudgment.UnitNo = -1
        Me.lblJudgment.ZeroPaddingIgnored = False
        '
        'cmbSort
        '
        Me.cmbSort.BackColor = System.Drawing.Color.White
        Me.cmbSort.DataIdent = "listSort"
        Me.cmbSort.DataType = FZ_CustomControl.DATATYPE.ULONGTYPE
        Me.cmbSort.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbSort.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbSort.Items.AddRange(New Object() {"##CountAsc", "##CountDesc", "##DataAsc", "##DataDesc"})
        Me.cmbSort.Location = New System.Drawing.Point(133, 50)
        Me.cmbSort.Name = "cmbSort"
        Me.cmbSort.RefreshWindow = Nothing
        Me.cmbSort.Size = New System.Drawing.Size(199, 21)
        Me.cmbSort.TabIndex = 14
        Me.cmbSort.UnitNo = -1
        '
        'lblSort
        '
        Me.lblSort.BackColor = System.Drawing.SystemColors.Control
        Me.lblSort.DataIdent = ""
        Me.lblSort.DataType = FZ_CustomControl.DATATYPE.STRTYPE
        Me.lblSort.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSort.Location = New System.Drawing.Point(9, 52)
        Me.lblSort.Name = "lblSort"
        Me.lblSort.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSort.RefreshWindow = Nothing
        Me.lblSort.Size = New System.Drawing.Size(84, 18)
        Me.lblSort.StopChangeEvent = True
        Me.lblSort.TabIndex = 13
        Me.lblSort.Text = "ソート方法 :"
        Me.lblSort.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSort.TextIdent = "Sort"
        Me.lblSort.TransparentBackground = True
        Me.lblSort.UnitNo = -1
        Me.lblSort.ZeroPaddingIgnored = False
        '
        'grpDispHistory
        '
        Me.grpDispHistory.BackColor = System.Drawing.SystemColors.Control
        Me.grpDispHistory.Controls.Add(Me.lblHistoryPage)
        Me.grpDispHistory.Controls.Add(Me.btnMaxPage)
        Me.grpDispHistory.Controls.Add(Me.btnMinPage)
        Me.grpDispHistory.Controls.Add(Me.vscPage)
        Me.grpDispHistory.Controls.Add(Me.lstvHistory)
        Me.grpDispHistory.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispHistory.FrameWidth = 2
        Me.grpDispHistory.Location = New System.Drawing.Point(13, 15)
        Me.grpDispHistory.Name = "grpDispHistory"
        Me.grpDispHistory.Size = New System.Drawing.Size(341, 548)
        Me.grpDispHistory.TabIndex = 1
        Me.grpDispHistory.TextIdent = "History"
        Me.grpDispHistory.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDispHistory.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDispHistory.TitleText = "NG表示"
        Me.grpDispHistory.TransparentBackground = False
        '
        'lblHistoryPage
        '
        Me.lblHistoryPage.BackColor = System.Drawing.SystemColors.Control
        Me.lblHistoryPage.DataIdent = ""
        Me.lblHistoryPage.DataType = FZ_CustomControl.DATATYPE.STRTYPE
        Me.lblHistoryPage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblHistoryPage.Location = New System.Drawing.Point(9, 521)
        Me.lblHistoryPage.Name = "lblHistoryPage"
        Me.lblHistoryPage.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblHistoryPage.RefreshWindow = Nothing
        Me.lblHistoryPage.Size = New System.Drawing.Size(135, 17)
        Me.lblHistoryPage.StopChangeEvent = True
        Me.lblHistoryPage.TabIndex = 10
        Me.lblHistoryPage.Text = "100/100"
        Me.lblHistoryPage.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblHistoryPage.TextIdent = ""
        Me.lblHistoryPage.TransparentBackground = True
        Me.lblHistoryPage.UnitNo = -1
        Me.lblHistoryPage.ZeroPaddingIgnored = False
        '
        'btnMaxPage
        '
        Me.btnMaxPage.BorderColor = System.Drawing.Color.Empty
        Me.btnMaxPage.ButtonStyle = FZ_CustomControl.ButtonStyle.Default
        Me.btnMaxPage.DataIdent = "maxPage"
        Me.btnMaxPage.DataType = FZ_CustomControl.DATATYPE.ULONGTYPE
        Me.btnMaxPage.DropDownMenu = Nothing
        Me.btnMaxPage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMaxPage.Icon = Nothing
        Me.btnMaxPage.IconDisabled = Nothing
        Me.btnMaxPage.ImageDisabled = Nothing
        Me.btnMaxPage.ImageEnabledOFF = Nothing
        Me.btnMaxPage.ImageEnabledON = Nothing
        Me.btnMaxPage.Location = New System.Drawing.Point(297, 515)
        Me.btnMaxPage.Name = "btnMaxPage"
        Me.btnMaxPage.RefreshWindow = Nothing
        Me.btnMaxPage.Size = New System.Drawing.Size(27, 25)
        Me.btnMaxPage.StopChangeEvent = True
        Me.btnMaxPage.TabIndex = 9
        Me.btnMaxPage.Text = ">|"
        Me.btnMaxPage.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMaxPage.TextIdent = ""
        Me.btnMaxPage.TransparentBackground = False
        Me.btnMaxPage.UnitNo = -1
        Me.btnMaxPage.ZeroPaddingIgnored = False
        '
        'btnMinPage
        '
        Me.btnMinPage.BorderColor = System.Drawing.Color.Empty
        Me.btnMinPage.ButtonStyle = FZ_CustomControl.ButtonStyle.Default
        Me.btnMinPage.DataIdent = "minPage"
        Me.btnMinPage.DataType = FZ_CustomControl.DATATYPE.ULONGTYPE
        Me.btnMinPage.DropDownMenu = Nothing
        Me.btnMinPage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMinPage.Icon = Nothing
        Me.btnMinPage.IconDisabled = Nothing
        Me.btnMinPage.ImageDisabled = Nothing
        Me.btnMinPage.ImageEnabledOFF = Nothing
        Me.btnMinPage.ImageEnabledON = Nothing
        Me.btnMinPage.Location = New System.Drawing.Point(150, 515)
        Me.btnMinPage.Name = "btnMinPage"
        Me.btnMinPage.RefreshWindow = Nothing
        Me.btnMinPage.Size = New System.Drawing.Size(27, 25)
        Me.btnMinPage.StopChangeEvent = True
        Me.btnMinPage.TabIndex = 8
        Me.btnMinPage.Text = "|<"
        Me.btnMinPage.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMinPage.TextIdent = ""
        Me.btnMinPage.TransparentBackground = False
        Me.btnMinPage.UnitNo = -1
        Me.btnMinPage.ZeroPaddingIgnored = False
        '
        'vscPage
        '
        Me.vscPage.AdjustMode = FZ_CustomControl.ARRAYSTYLE.HORIZONTAL
        Me.vscPage.BackColor = System.Drawing.SystemColors.Control
        Me.vscPage.DataIdent = "dispSelected"
        Me.vscPage.DataType = FZ_CustomControl.DATATYPE.ULONGTYPE
        Me.vscPage.DecimalDigits = 0
        Me.vscPage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.vscPage.Interval = 100
        Me.vscPage.Location = New System.Drawing.Point(183, 515)
        Me.vscPage.MaxValue = CType(100, Long)
        Me.vscPage.MinValue = CType(1, Long)
        Me.vscPage.Name = "vscPage"
        Me.vscPage.PushChange = CType(1, Long)
        Me.vscPage.PushMargin = 500
        Me.vscPage.RefreshWindow = Nothing
        Me.vscPage.Size = New System.Drawing.Size(108, 25)
        Me.vscPage.StopChangeEvent = True
        Me.vscPage.TabIndex = 3
        Me.vscPage.TextIdent = ""
        Me.vscPage.TransparentBackground = True
        Me.vscPage.UnitNo = -1
        Me.vscPage.Value = CType(1, Long)
        Me.vscPage.ZeroPaddingIgnored = False
        '
        'lstvHistory
        '
        Me.lstvHistory.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmJudge, Me.clmCount, Me.clmData, Me.clmTime})
        Me.lstvHistory.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lstvHistory.FullRowSelect = True
        Me.lstvHistory.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstvHistory.Location = New System.Drawing.Point(9, 26)
        Me.lstvHistory.Name = "lstvHistory"
        Me.lstvHistory.Size = New System.Drawing.Size(315, 478)
        Me.lstvHistory.TabIndex = 2
        Me.lstvHistory.UseCompatibleStateImageBehavior = False
        Me.lstvHistory.View = System.Windows.Forms.View.Details
        '
        'clmJudge
        '
        Me.clmJudge.Text = "Judge"
        '
        'clmCount
        '
        Me.clmCount.Text = "Count"
        '
        'clmData
        '
        Me.clmData.Text = "Data"
        '
        'clmTime
        '
        Me.clmTime.Text = "Time"
        '
        'tabPage4
        '
        Me.tabPage4.Controls.Add(Me.grpDataSave)
        Me.tabPage4.Location = New System.Drawing.Point(4, 23)
        Me.tabPage4.Name = "tabPage4"
        Me.tabPage4.Size = New System.Drawing.Size(1016, 701)
        Me.tabPage4.TabIndex = 4
        Me.tabPage4.Text = "データセーブ"
        '
        'grpDataSave
        '
        Me.grpDataSave.Controls.Add(Me.rdoFZ3Format)
        Me.grpDataSave.Controls.Add(Me.rdoFZ2Format)
        Me.grpDataSave.Controls.Add(Me.lblFileFormat)
        Me.grpDataSave.Controls.Add(Me.btnSaveData)
        Me.grpDataSave.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataSave.FrameWidth = 2
        Me.grpDataSave.Location = New System.Drawing.Point(13, 15)
        Me.grpDataSave.Name = "grpDataSave"
        Me.grpDataSave.Size = New System.Drawing.Size(341, 139)
        Me.grpDataSave.TabIndex = 0
        Me.grpDataSave.TextIdent = "SaveSet"
        Me.grpDataSave.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataSave.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDataSave.TitleText = "保存設定"
        Me.grpDataSave.TransparentBackground = False
        '
        'rdoFZ3Format
        '
        Me.rdoFZ3Format.BackColor = System.Drawing.SystemColors.Control
        Me.rdoFZ3Format.DataIdent = "saveFormat"
        Me.rdoFZ3Format.DataType = FZ_CustomControl.DATATYPE.ULONGTYPE
        Me.rdoFZ3Format.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoFZ3Format.Location = New System.Drawing.Point(134, 49)
        Me.rdoFZ3Format.Name = "rdoFZ3Format"
        Me.rdoFZ3Format.RefreshWindow = Nothing
        Me.rdoFZ3Format.Size = New System.Drawing.Size(136, 22)
        Me.rdoFZ3Format.TabIndex = 6
        Me.rdoFZ3Format.Text = "FZ3 フォーマット"
        Me.rdoFZ3Format.TextIdent = "FZ3Format"
        Me.rdoFZ3Format.TransparentBackground = True
        Me.rdoFZ3Format.UnitNo = -1
        Me.rdoFZ3Format.UseVisualStyleBackColor = False
        Me.rdoFZ3Format.Value = 1
        '
        'rdoFZ2Format
        '
        Me.rdoFZ2Format.BackColor = System.Drawing.SystemColors.Control
        Me.rdoFZ2Format.Checked = True
        Me.rdoFZ2Format.DataIdent = "saveFormat"
        Me.rdoFZ2Format.DataType = FZ_CustomControl.DATATYPE.ULONGTYPE
        Me.rdoFZ2Format.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoFZ2Format.Location = New System.Drawing.Point(134, 25)
        Me.rdoFZ2Format.Name = "rdoFZ2Format"
        Me.rdoFZ2Format.RefreshWindow = Nothing
        Me.rdoFZ2Format.Size = New System.Drawing.Size(136, 22)
        Me.rdoFZ2Format.TabIndex = 5
        Me.rdoFZ2Format.TabStop = True
        Me.rdoFZ2Format.Text = "FZ2 フォーマット"
        Me.rdoFZ2Format.TextIdent = "FZ2Format"
        Me.rdoFZ2Format.TransparentBackground = True
        Me.rdoFZ2Format.UnitNo = -1
        Me.rdoFZ2Format.UseVisualStyleBackColor = False
        Me.rdoFZ2Format.Value = 0
        '
        'lblFileFormat
        '
        Me.lblFileFormat.DataIdent = ""
        Me.lblFileFormat.DataType = FZ_CustomControl.DATATYPE.STRTYPE
        Me.lblFileFormat.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFileFormat.Location = New System.Drawing.Point(9, 26)
        Me.lblFileFormat.Name = "lblFileFormat"
        Me.lblFileFormat.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFileFormat.RefreshWindow = Nothing
        Me.lblFileFormat.Size = New System.Drawing.Size(119, 19)
        Me.lblFileFormat.StopChangeEvent = True
        Me.lblFileFormat.TabIndex = 4
        Me.lblFileFormat.Text = "ファイルの形式 :"
        Me.lblFileFormat.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFileFormat.TextIdent = "FileFormat"
        Me.lblFileFormat.TransparentBackground = True
        Me.lblFileFormat.UnitNo = -1
        Me.lblFileFormat.ZeroPaddingIgnored = False
        '
        'btnSaveData
        '
        Me.btnSaveData.BorderColor = System.Drawing.Color.Empty
        Me.btnSaveData.ButtonStyle = FZ_CustomControl.ButtonStyle.Default
        Me.btnSaveData.DataIdent = "saveData"
        Me.btnSaveData.DataType = FZ_CustomControl.DATATYPE.ULONGTYPE
        Me.btnSaveData.DropDownMenu = Nothing
        Me.btnSaveData.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnSaveData.Icon = Nothing
        Me.btnSaveData.IconDisabled = Nothing
        Me.btnSaveData.ImageDisabled = Nothing
        Me.btnSaveData.ImageEnabledOFF = Nothing
        Me.btnSaveData.ImageEnabledON = Nothing
        Me.btnSaveData.Location = New System.Drawing.Point(231, 82)
        Me.btnSaveData.Name = "btnSaveData"
        Me.btnSaveData.RefreshWindow = Nothing
        Me.btnSaveData.Size = New System.Drawing.Size(93, 40)
        Me.btnSaveData.StopChangeEvent = True
        Me.btnSaveData.TabIndex = 0
        Me.btnSaveData.Text = "データセーブ"
        Me.btnSaveData.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSaveData.TextIdent = "SaveData"
        Me.btnSaveData.TransparentBackground = False
        Me.btnSaveData.UnitNo = -1
        Me.btnSaveData.ZeroPaddingIgnored = False
        '
        'tabPage5
        '
        Me.tabPage5.Controls.Add(Me.grpTotalJudge)
        Me.tabPage5.Location = New System.Drawing.Point(4, 23)
        Me.tabPage5.Name = "tabPage5"
        Me.tabPage5.Size = New System.Drawing.Size(1016, 701)
        Me.tabPage5.TabIndex = 5
        Me.tabPage5.Text = "出力パラメータ"
        '
        'grpTotalJudge
        '
        Me.grpTotalJudge.Controls.Add(Me.rdoUndo)
        Me.grpTotalJudge.Controls.Add(Me.rdoDo)
        Me.grpTotalJudge.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTotalJudge.FrameWidth = 2
        Me.grpTotalJudge.Location = New System.Drawing.Point(13, 15)
        Me.grpTotalJudge.Name = "grpTotalJudge"
        Me.grpTotalJudge.Size = New System.Drawing.Size(341, 74)
        Me.grpTotalJudge.TabIndex = 0
        Me.grpTotalJudge.TextIdent = "Reflect"
        Me.grpTotalJudge.TitleColor = System.Drawing.Color.Black
        Me.grpTotalJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpTotalJudge.TitleText = "総合判定反映"
        Me.grpTotalJudge.TransparentBackground = False
        '
        'rdoUndo
        '
        Me.rdoUndo.Checked = True
        Me.rdoUndo.DataIdent = "overallJudge"
        Me.rdoUndo.DataType = FZ_CustomControl.DATATYPE.INTTYPE
        Me.rdoUndo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoUndo.Location = New System.Drawing.Point(199, 34)
        Me.rdoUndo.Name = "rdoUndo"
        Me.rdoUndo.RefreshWindow = Nothing
        Me.rdoUndo.Size = New System.Drawing.Size(91, 23)
        Me.rdoUndo.TabIndex = 12
        Me.rdoUndo.Text = "しない"
        Me.rdoUndo.TextIdent = "DoNot"
        Me.rdoUndo.TransparentBackground = True
        Me.rdoUndo.UnitNo = -1
        Me.rdoUndo.Value = 1
        '
        'rdoDo
        '
        Me.rdoDo.Checked = True
        Me.rdoDo.DataIdent = "overallJudge"
        Me.rdoDo.DataType = FZ_CustomControl.DATATYPE.INTTYPE
        Me.rdoDo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDo.Location = New System.Drawing.Point(15, 34)
        Me.rdoDo.Name = "rdoDo"
        Me.rdoDo.RefreshWindow = Nothing
        Me.rdoDo.Size = New System.Drawing.Size(66, 23)
        Me.rdoDo.TabIndex = 11
        Me.rdoDo.Text = "する"
        Me.rdoDo.TextIdent = "Do"
        Me.rdoDo.TransparentBackground = True
        Me.rdoDo.UnitNo = -1
        Me.rdoDo.Value = 0
        '
        'timGlaphMax
        '
        Me.timGlaphMax.Interval = 500
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.ButtonWidth = 126
        Me.tsbNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 0
        '
        'NormalForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1022, 743)
        Me.ControlBox = False
        Me.Controls.Add(Me.tcNormal)
        Me.Controls.Add(Me.tsbNormal)
        Me.Name = "NormalForm"
        Me.tcNormal.ResumeLayout(False)
        Me.tabPage0.ResumeLayout(False)
        Me.grpPage.ResumeLayout(False)
        Me.grpSaveCountSetting.ResumeLayout(False)
        Me.grpMeasureData.ResumeLayout(False)
        Me.grpSelectGraph.ResumeLayout(False)
        Me.grpMeasureSetting.ResumeLayout(False)
        Me.tabPage1.ResumeLayout(False)
        Me.grpGrouping.ResumeLayout(False)
        Me.grpDispAreaSetting.ResumeLayout(False)
        Me.grpDispAreaSetting.PerformLayout()
        Me.grpDispCount.ResumeLayout(False)
        Me.tabPage2.ResumeLayout(False)
        Me.grpWarningArea.ResumeLayout(False)
        Me.grpWarningArea.PerformLayout()
        CType(Me.picWarningEdge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpJudgeArea.ResumeLayout(False)
        Me.grpJudgeArea.PerformLayout()
        CType(Me.picJudgeEdge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabPage3.ResumeLayout(False)
        Me.grpFilter.ResumeLayout(False)
        Me.grpDispHistory.ResumeLayout(False)
        Me.tabPage4.ResumeLayout(False)
        Me.grpDataSave.ResumeLayout(False)
        Me.tabPage5.ResumeLayout(False)
        Me.grpTotalJudge.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
