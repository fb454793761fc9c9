Partial Class NormalForm
	Inherits ProcItemForm.ProcItemForm

	'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
	'Windows フォーム デザイナーを使用して変更できます。  
	'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'numAreaMax
        '
        Me.numAreaMax.Size = New System.Drawing.Size(138, 20)
        Me.numAreaMax.StopChangeEvent = True
        Me.numAreaMax.TabIndex = 20
        Me.numAreaMax.Text = "NumericBox1"
        Me.numAreaMax.TextIdent = ""
        Me.numAreaMax.TransparentBackground = False
        Me.numAreaMax.UnitNo = -1
        Me.numAreaMax.Value = 999999999.9999R
        Me.numAreaMax.ZeroPaddingIgnored = False
        '
        'sldAreaMax
        '
        Me.sldAreaMax.DataIdent = "areaMax"
        Me.sldAreaMax.DataType = FZ_CustomControl.DATATYPE.USED_DECIMAL
        Me.sldAreaMax.DecimalDigits = 4
        Me.sldAreaMax.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.sldAreaMax.Interval = 10
        Me.sldAreaMax.LargeChange = 1.0R
        Me.sldAreaMax.Location = New System.Drawing.Point(55, 59)
        Me.sldAreaMax.MaxValue = 100.0R
        Me.sldAreaMax.Measurement = 0.0R
        Me.sldAreaMax.MinValue = 0.0R
        Me.sldAreaMax.Name = "sldAreaMax"
        Me.sldAreaMax.PushMargin = 500
        Me.sldAreaMax.RefreshWindow = Me.imgMain
        Me.sldAreaMax.Size = New System.Drawing.Size(272, 45)
        Me.sldAreaMax.SliderStyle = FZ_CustomControl.ARRAYSTYLE.HORIZONTAL
        Me.sldAreaMax.SmallChange = 1.0R
        Me.sldAreaMax.StopChangeEvent = True
        Me.sldAreaMax.TabIndex = 18
        Me.sldAreaMax.TabStop = False
        Me.sldAreaMax.TextIdent = ""
        Me.sldAreaMax.TickFrequency = 10.0R
        Me.sldAreaMax.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldAreaMax.Title = ""
        Me.sldAreaMax.TrackBarOnly = True
        Me.sldAreaMax.TransparentBackground = True
        Me.sldAreaMax.UnitNo = -1
        '
        'lblAreaMin
        '
        Me.lblAreaMin.DataIdent = ""
        Me.lblAreaMin.DataType = FZ_CustomControl.DATATYPE.USED_INTEGER
        Me.lblAreaMin.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAreaMin.Location = New System.Drawing.Point(9, 125)
        Me.lblAreaMin.Name = "lblAreaMin"
        Me.lblAreaMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAreaMin.RefreshWindow = Nothing
        Me.lblAreaMin.Size = New System.Drawing.Size(162, 17)
        Me.lblAreaMin.StopChangeEvent = True
        Me.lblAreaMin.TabIndex = 18
        Me.lblAreaMin.Text = "最小値 ： "
        Me.lblAreaMin.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAreaMin.TextIdent = "Min"
        Me.lblAreaMin.TransparentBackground = True
        Me.lblAreaMin.UnitNo = -1
        Me.lblAreaMin.ZeroPaddingIgnored = False
        '
        'numAreaMin
        '
        Me.numAreaMin.BackColor = System.Drawing.SystemColors.Window
        Me.numAreaMin.DataIdent = "minVertical"
        Me.numAreaMin.DataType = FZ_CustomControl.DATATYPE.USED_DOUBLE
        Me.numAreaMin.DecimalDigits = 4
        Me.numAreaMin.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numAreaMin.ForeColor = System.Drawing.Color.Black
        Me.numAreaMin.Location = New System.Drawing.Point(189, 121)
        Me.numAreaMin.MaxValue = 999999999.9999R
        Me.numAreaMin.Measurement = -999999999.9999R
        Me.numAreaMin.MinValue = -999999999.9999R
        Me.numAreaMin.Name = "numAreaMin"
        Me.numAreaMin.RefreshWindow = Nothing
        Me.numAreaMin.Size = New System.Drawing.Size(138, 20)
        Me.numAreaMin.StopChangeEvent = True
        Me.numAreaMin.TabIndex = 3
        Me.numAreaMin.Text = "NumericBox1"
        Me.numAreaMin.TextIdent = ""
        Me.numAreaMin.TransparentBackground = False
        Me.numAreaMin.UnitNo = -1
        Me.numAreaMin.Value = -999999999.9999R
        Me.numAreaMin.ZeroPaddingIgnored = False
        '
        'btnSizeDown
        '
        Me.btnSizeDown.BorderColor = System.Drawing.Color.Empty
        Me.btnSizeDown.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnSizeDown.DataIdent = "sizeDown"
        Me.btnSizeDown.DataType = FZ_CustomControl.DATATYPE.USED_DECIMAL
        Me.btnSizeDown.DropDownMenu = Nothing
        Me.btnSizeDown.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnSizeDown.Icon = Nothing
        Me.btnSizeDown.IconDisabled = Nothing
        Me.btnSizeDown.ImageDisabled = Nothing
        Me.btnSizeDown.ImageEnabledOFF = Nothing
        Me.btnSizeDown.ImageEnabledON = Nothing
        Me.btnSizeDown.Location = New System.Drawing.Point(266, 238)
        Me.btnSizeDown.Name = "btnSizeDown"
        Me.btnSizeDown.RefreshWindow = Nothing
        Me.btnSizeDown.Size = New System.Drawing.Size(30, 30)
        Me.btnSizeDown.StopChangeEvent = True
        Me.btnSizeDown.TabIndex = 6
        Me.btnSizeDown.Text = "↓"
        Me.btnSizeDown.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSizeDown.TextIdent = ""
        Me.btnSizeDown.TransparentBackground = False
        Me.btnSizeDown.UnitNo = -1
        Me.btnSizeDown.ZeroPaddingIgnored = False
        '
        'btnMoveDown
        '
        Me.btnMoveDown.BorderColor = System.Drawing.Color.Empty
        Me.btnMoveDown.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnMoveDown.DataIdent = "moveDown"
        Me.btnMoveDown.DataType = FZ_CustomControl.DATATYPE.USED_DECIMAL
        Me.btnMoveDown.DropDownMenu = Nothing
        Me.btnMoveDown.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMoveDown.Icon = Nothing
        Me.btnMoveDown.IconDisabled = Nothing
        Me.btnMoveDown.ImageDisabled = Nothing
        Me.btnMoveDown.ImageEnabledOFF = Nothing
        Me.btnMoveDown.ImageEnabledON = Nothing
        Me.btnMoveDown.Location = New System.Drawing.Point(118, 238)
        Me.btnMoveDown.Name = "btnMoveDown"
        Me.btnMoveDown.RefreshWindow = Nothing
        Me.btnMoveDown.Size = New System.Drawing.Size(30, 30)
        Me.btnMoveDown.StopChangeEvent = True
        Me.btnMoveDown.TabIndex = 4
        Me.btnMoveDown.Text = "↓"
        Me.btnMoveDown.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMoveDown.TextIdent = ""
        Me.btnMoveDown.TransparentBackground = False
        Me.btnMoveDown.UnitNo = -1
        Me.btnMoveDown.ZeroPaddingIgnored = False
        '
        'numButton
        '
        Me.numButton.BackColor = System.Drawing.SystemColors.Window
        Me.numButton.DataIdent = "unitVertical"
        Me.numButton.DataType = FZ_CustomControl.DATATYPE.USED_DOUBLE
        Me.numButton.DecimalDigits = 4
        Me.numButton.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numButton.ForeColor = System.Drawing.Color.Black
        Me.numButton.Location = New System.Drawing.Point(189, 275)
        Me.numButton.MaxValue = 1000000.0R
        Me.numButton.Measurement = 1.0R
        Me.numButton.MinValue = 1.0R
        Me.numButton.Name = "numButton"
        Me.numButton.RefreshWindow = Nothing
        Me.numButton.Size = New System.Drawing.Size(138, 20)
        Me.numButton.StopChangeEvent = True
        Me.numButton.TabIndex = 7
        Me.numButton.TextIdent = ""
        Me.numButton.TransparentBackground = False
        Me.numButton.UnitNo = -1
        Me.numButton.Value = 1.0R
        Me.numButton.ZeroPaddingIgnored = False
        '
        'lblMoveVolume
        '
        Me.lblMoveVolume.DataIdent = ""
        Me.lblMoveVolume.DataType = FZ_CustomControl.DATATYPE.USED_INTEGER
        Me.lblMoveVolume.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMoveVolume.Location = New System.Drawing.Point(42, 275)
        Me.lblMoveVolume.Name = "lblMoveVolume"
        Me.lblMoveVolume.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveVolume.RefreshWindow = Nothing
        Me.lblMoveVolume.Size = New System.Drawing.Size(139, 20)
        Me.lblMoveVolume.StopChangeEvent = True
        Me.lblMoveVolume.TabIndex = 15
        Me.lblMoveVolume.Text = "上下ボタン変化量："
        Me.lblMoveVolume.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveVolume.TextIdent = "Unit"
        Me.lblMoveVolume.TransparentBackground = True
        Me.lblMoveVolume.UnitNo = -1
        Me.lblMoveVolume.ZeroPaddingIgnored = False
        '
        'lblZoom
        '
        Me.lblZoom.DataIdent = ""
        Me.lblZoom.DataType = FZ_CustomControl.DATATYPE.USED_INTEGER
        Me.lblZoom.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblZoom.Location = New System.Drawing.Point(182, 232)
        Me.lblZoom.Name = "lblZoom"
        Me.lblZoom.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblZoom.RefreshWindow = Nothing
        Me.lblZoom.Size = New System.Drawing.Size(80, 20)
        Me.lblZoom.StopChangeEvent = True
        Me.lblZoom.TabIndex = 10
        Me.lblZoom.Text = "拡大縮小："
        Me.lblZoom.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblZoom.TextIdent = "Zoom"
        Me.lblZoom.TransparentBackground = True
        Me.lblZoom.UnitNo = -1
        Me.lblZoom.ZeroPaddingIgnored = False
        '
        'lblMove
        '
        Me.lblMove.DataIdent = ""
        Me.lblMove.DataType = FZ_CustomControl.DATATYPE.USED_INTEGER
        Me.lblMove.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMove.Location = New System.Drawing.Point(42, 232)
        Me.lblMove.Name = "lblMove"
        Me.lblMove.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMove.RefreshWindow = Nothing
        Me.lblMove.Size = New System.Drawing.Size(62, 20)
        Me.lblMove.StopChangeEvent = True
        Me.lblMove.TabIndex = 9
        Me.lblMove.Text = "移動："
        Me.lblMove.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMove.TextIdent = "Move"
        Me.lblMove.TransparentBackground = True
        Me.lblMove.UnitNo = -1
        Me.lblMove.ZeroPaddingIgnored = False
        '
        'sldAreaMin
        '
        Me.sldAreaMin.DataIdent = "areaMin"
        Me.sldAreaMin.DataType = FZ_CustomControl.DATATYPE.USED_DECIMAL
        Me.sldAreaMin.DecimalDigits = 4
        Me.sldAreaMin.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.sldAreaMin.Interval = 10
        Me.sldAreaMin.LargeChange = 1.0R
        Me.sldAreaMin.Location = New System.Drawing.Point(55, 151)
        Me.sldAreaMin.MaxValue = 100.0R
        Me.sldAreaMin.Measurement = 0.0R
        Me.sldAreaMin.MinValue = 0.0R
        Me.sldAreaMin.Name = "sldAreaMin"
        Me.sldAreaMin.PushMargin = 500
        Me.sldAreaMin.RefreshWindow = Me.imgMain
        Me.sldAreaMin.Size = New System.Drawing.Size(272, 45)
        Me.sldAreaMin.SliderStyle = FZ_CustomControl.ARRAYSTYLE.HORIZONTAL
        Me.sldAreaMin.SmallChange = 1.0R
        Me.sldAreaMin.StopChangeEvent = True
        Me.sldAreaMin.TabIndex = 2
        Me.sldAreaMin.TabStop = False
        Me.sldAreaMin.TextIdent = ""
        Me.sldAreaMin.TickFrequency = 10.0R
        Me.sldAreaMin.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldAreaMin.Title = ""
        Me.sldAreaMin.TrackBarOnly = True
        Me.sldAreaMin.TransparentBackground = True
        Me.sldAreaMin.UnitNo = -1
        '
        'grpDispCount
        '
        Me.grpDispCount.Controls.Add(Me.cmbDisplayCount)
        Me.grpDispCount.Controls.Add(Me.lblDispCount)
        Me.grpDispCount.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispCount.FrameWidth = 2
        Me.grpDispCount.Location = New System.Drawing.Point(13, 368)
        Me.grpDispCount.Name = "grpDispCount"
        Me.grpDispCount.Size = New System.Drawing.Size(341, 66)
        Me.grpDispCount.TabIndex = 2
        Me.grpDispCount.TextIdent = "DispNumSetting"
        Me.grpDispCount.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDispCount.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDispCount.TitleText = "横方向"
        Me.grpDispCount.TransparentBackground = False
        '
        'cmbDisplayCount
        '
        Me.cmbDisplayCount.DataIdent = "horizontal"
        Me.cmbDisplayCount.DataType = FZ_CustomControl.DATATYPE.USED_DOUBLE
        Me.cmbDisplayCount.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbDisplayCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbDisplayCount.Items.AddRange(New Object() {"##Latest200", "##Latest1000", "##Latest5000", "##Latest10000", "##Latest50000", "##Latest100000"})
        Me.cmbDisplayCount.Location = New System.Drawing.Point(191, 25)
        Me.cmbDisplayCount.Name = "cmbDisplayCount"
        Me.cmbDisplayCount.RefreshWindow = Me.imgMain
        Me.cmbDisplayCount.Size = New System.Drawing.Size(136, 21)
        Me.cmbDisplayCount.TabIndex = 12
        Me.cmbDisplayCount.UnitNo = -1
        '
        'lblDispCount
        '
        Me.lblDispCount.DataIdent = ""
        Me.lblDispCount.DataType = FZ_CustomControl.DATATYPE.USED_INTEGER
        Me.lblDispCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDispCount.Location = New System.Drawing.Point(9, 29)
        Me.lblDispCount.Name = "lblDispCount"
        Me.lblDispCount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDispCount.RefreshWindow = Nothing
        Me.lblDispCount.Size = New System.Drawing.Size(194, 20)
        Me.lblDispCount.StopChangeEvent = True
        Me.lblDispCount.TabIndex = 13
        Me.lblDispCount.Text = "Display number of cases :"
        Me.lblDispCount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDispCount.TextIdent = "DispNum"
        Me.lblDispCount.TransparentBackground = True
        Me.lblDispCount.UnitNo = -1
        Me.lblDispCount.ZeroPaddingIgnored = False
        '
        'lblWarningMes1
        '
        Me.lblWarningMes1.DataIdent = ""
        Me.lblWarningMes1.DataType = FZ_CustomControl.DATATYPE.USED_INTEGER
        Me.lblWarningMes1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblWarningMes1.Location = New System.Drawing.Point(28, 587)
        Me.lblWarningMes1.Name = "lblWarningMes1"
        Me.lblWarningMes1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWarningMes1.RefreshWindow = Nothing
        Me.lblWarningMes1.Size = New System.Drawing.Size(326, 20)
        Me.lblWarningMes1.StopChangeEvent = True
        Me.lblWarningMes1.TabIndex = 2
        Me.lblWarningMes1.Text = "2回以上計測してから実行してください"
        Me.lblWarningMes1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblWarningMes1.TextIdent = "WarningMes"
        Me.lblWarningMes1.TransparentBackground = True
        Me.lblWarningMes1.UnitNo = -1
        Me.lblWarningMes1.Visible = False
        Me.lblWarningMes1.ZeroPaddingIgnored = False
        '
        'tabPage2
        '
        Me.tabPage2.Controls.Add(Me.lblWarningMes4)
        Me.tabPage2.Controls.Add(Me.lblWarningMes3)
        Me.tabPage2.Controls.Add(Me.lblWarningMes2)
        Me.tabPage2.Controls.Add(Me.grpWarningArea)
        Me.tabPage2.Controls.Add(Me.grpJudgeArea)
        Me.tabPage2.Location = New System.Drawing.Point(4, 23)
        Me.tabPage2.Name = "tabPage2"
        Me.tabPage2.Size = New System.Drawing.Size(1016, 701)
        Me.tabPage2.TabIndex = 2
        Me.tabPage2.Text = "判定条件"
        '
        'lblWarningMes4
        '
        Me.lblWarningMes4.DataIdent = ""
        Me.lblWarningMes4.DataType = FZ_CustomControl.DATATYPE.USED_INTEGER
        Me.lblWarningMes4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblWarningMes4.Location = New System.Drawing.Point(28, 635)
        Me.lblWarningMes4.Name = "lblWarningMes4"
        Me.lblWarningMes4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWarningMes4.RefreshWindow = Nothing
        Me.lblWarningMes4.Size = New System.Drawing.Size(326, 15)
        Me.lblWarningMes4.StopChangeEvent = True
        Me.lblWarningMes4.TabIndex = 7
        Me.lblWarningMes4.Text = "ように設定してください"
        Me.lblWarningMes4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblWarningMes4.TextIdent = "WarningMes3"
        Me.lblWarningMes4.TransparentBackground = True
        Me.lblWarningMes4.UnitNo = -1
        Me.lblWarningMes4.Visible = False
        Me.lblWarningMes4.ZeroPaddingIgnored = False
        '
        'lblWarningMes3
        '
        Me.lblWarningMes3.DataIdent = ""
        Me.lblWarningMes3.DataType = FZ_CustomControl.DATATYPE.USED_INTEGER
        Me.lblWarningMes3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblWarningMes3.Location = New System.Drawing.Point(28, 617)
        Me.lblWarningMes3.Name = "lblWarningMes3"
        Me.lblWarningMes3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWarningMes3.RefreshWindow = Nothing
        Me.lblWarningMes3.Size = New System.Drawing.Size(326, 15)
        Me.lblWarningMes3.StopChangeEvent = True
        Me.lblWarningMes3.TabIndex = 6
        Me.lblWarningMes3.Text = "警告範囲は判定下限～判定上限の範囲に含まれる"
        Me.lblWarningMes3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblWarningMes3.TextIdent = "WarningMes2"
        Me.lblWarningMes3.TransparentBackground = True
        Me.lblWarningMes3.UnitNo = -1
        Me.lblWarningMes3.Visible = False
        Me.lblWarningMes3.ZeroPaddingIgnored = False
        '
        'lblWarningMes2
        '
        Me.lblWarningMes2.DataIdent = ""
        Me.lblWarningMes2.DataType = FZ_CustomControl.DATATYPE.USED_INTEGER
        Me.lblWarningMes2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblWarningMes2.Location = New System.Drawing.Point(28, 587)
        Me.lblWarningMes2.Name = "lblWarningMes2"
        Me.lblWarningMes2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWarningMes2.RefreshWindow = Nothing
        Me.lblWarningMes2.Size = New System.Drawing.Size(326, 15)
        Me.lblWarningMes2.StopChangeEvent = True
        Me.lblWarningMes2.TabIndex = 3
        Me.lblWarningMes2.Text = "2回以上計測してから実行してください"
        Me.lblWarningMes2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblWarningMes2.TextIdent = "WarningMes"
        Me.lblWarningMes2.TransparentBackground = True
        Me.lblWarningMes2.UnitNo = -1
        Me.lblWarningMes2.Visible = False
        Me.lblWarningMes2.ZeroPaddingIgnored = False
        '
        'grpWarningArea
        '
        Me.grpWarningArea.Controls.Add(Me.chkDispMaxMin1)
        Me.grpWarningArea.Controls.Add(Me.picWarningEdge)
        Me.grpWarningArea.Controls.Add(Me.btnWarningAuto)
        Me.grpWarningArea.Controls.Add(Me.btnWarningDwnL)
        Me.grpWarningArea.Controls.Add(Me.btnWarningDwnR)
        Me.grpWarningArea.Controls.Add(Me.btnWarningUpL)
        Me.grpWarningArea.Controls.Add(Me.btnWarningUpR)
        Me.grpWarningArea.Controls.Add(Me.sldWarningMin)
        Me.grpWarningArea.Controls.Add(Me.numWarningMin)
        Me.grpWarningArea.Controls.Add(Me.sldWarningMax)
        Me.grpWarningArea.Controls.Add(Me.numWarningMax)
        Me.grpWarningArea.Controls.Add(Me.lblWarningMin)
        Me.grpWarningArea.Controls.Add(Me.lblWarningMax)
        Me.grpWarningArea.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpWarningArea.FrameWidth = 2
        Me.grpWarningArea.Location = New System.Drawing.Point(13, 15)
        Me.grpWarningArea.Name = "grpWarningArea"
        Me.grpWarningArea.Size = New System.Drawing.Size(341, 277)
        Me.grpWarningArea.TabIndex = 8
        Me.grpWarningArea.TextIdent = "Warning"
        Me.grpWarningArea.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpWarningArea.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpWarningArea.TitleText = "警告範囲"
        Me.grpWarningArea.TransparentBackground = False
        '
        'chkDispMaxMin1
        '
        Me.chkDispMaxMin1.BackColor = System.Drawing.SystemColors.Control
        Me.chkDispMaxMin1.Checked = True
        Me.chkDispMaxMin1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDispMaxMin1.DataIdent = "dispMaxMin1"
        Me.chkDispMaxMin1.DataType = FZ_CustomControl.DATATYPE.USED_DECIMAL
        Me.chkDispMaxMin1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkDispMaxMin1.Location = New System.Drawing.Point(15, 242)
        Me.chkDispMaxMin1.Name = "chkDispMaxMin1"
        Me.chkDispMaxMin1.RefreshWindow = Nothing
        Me.chkDispMaxMin1.Size = New System.Drawing.Size(285, 22)
        Me.chkDispMaxMin1.TabIndex = 10
        Me.chkDispMaxMin1.Text = "表示範囲の最大値/最小値を参照する"
        Me.chkDispMaxMin1.TextIdent = "RefDispRange"
        Me.chkDispMaxMin1.UnitNo = -1
        Me.chkDispMaxMin1.UseVisualStyleBackColor = False
        Me.chkDispMaxMin1.ValueOff = 0
        Me.chkDispMaxMin1.ValueOn = 1
        '
        'picWarningEdge
        '
        Me.picWarningEdge.BackColor = System.Drawing.Color.Blue
        Me.picWarningEdge.Location = New System.Drawing.Point(106, 219)
        Me.picWarningEdge.Name = "picWarningEdge"
        Me.picWarningEdge.Size = New System.Drawing.Size(70, 4)
        Me.picWarningEdge.TabIndex = 11
        Me.picWarningEdge.TabStop = False
        '
        'btnWarningAuto
        '
        Me.btnWarningAuto.BorderColor = System.Drawing.Color.Empty
        Me.btnWarningAuto.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnWarningAuto.DataIdent = "warningAuto"
        Me.btnWarningAuto.DataType = FZ_CustomControl.DATATYPE.USED_DECIMAL
        Me.btnWarningAuto.DropDownMenu = Nothing
        Me.btnWarningAuto.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnWarningAuto.Icon = Nothing
        Me.btnWarningAuto.IconDisabled = Nothing
        Me.btnWarningAuto.ImageDisabled = Nothing
        Me.btnWarningAuto.ImageEnabledOFF = Nothing
        Me.btnWarningAuto.ImageEnabledON = Nothing
        Me.btnWarningAuto.Location = New System.Drawing.Point(213, 207)
        Me.btnWarningAuto.Name = "btnWarningAuto"
        Me.btnWarningAuto.RefreshWindow = Nothing
        Me.btnWarningAuto.Size = New System.Drawing.Size(114, 25)
        Me.btnWarningAuto.StopChangeEvent = True
        Me.btnWarningAuto.TabIndex = 30
        Me.btnWarningAuto.Text = "デフォルト範囲"
        Me.btnWarningAuto.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnWarningAuto.TextIdent = "AutoSet"
        Me.btnWarningAuto.TransparentBackground = False
        Me.btnWarningAuto.UnitNo = -1
        Me.btnWarningAuto.ZeroPaddingIgnored = False
        '
        'btnWarningDwnL
        '
        Me.btnWarningDwnL.BorderColor = System.Drawing.Color.Empty
        Me.btnWarningDwnL.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnWarningDwnL.DataIdent = "warningDwnL"
        Me.btnWarningDwnL.DataType = FZ_CustomControl.DATATYPE.USED_DECIMAL
        Me.btnWarningDwnL.DropDownMenu = Nothing
        Me.btnWarningDwnL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnWarningDwnL.Icon = Nothing
        Me.btnWarningDwnL.IconDisabled = Nothing
        Me.btnWarningDwnL.ImageDisabled = Nothing
        Me.btnWarningDwnL.ImageEnabledOFF = Nothing
        Me.btnWarningDwnL.ImageEnabledON = Nothing
        Me.btnWarningDwnL.Location = New System.Drawing.Point(55, 151)
        Me.btnWarningDwnL.Name = "btnWarningDwnL"
        Me.btnWarningDwnL.RefreshWindow = Nothing
        Me.btnWarningDwnL.Size = New System.Drawing.Size(27, 25)
        Me.btnWarningDwnL.StopChangeEvent = True
        Me.btnWarningDwnL.TabIndex = 29
        Me.btnWarningDwnL.Text = "<"
        Me.btnWarningDwnL.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnWarningDwnL.TextIdent = ""
        Me.btnWarningDwnL.TransparentBackground = False
        Me.btnWarningDwnL.UnitNo = -1
        Me.btnWarningDwnL.ZeroPaddingIgnored = False
        '
        'btnWarningDwnR
        '
        Me.btnWarningDwnR.BorderColor = System.Drawing.Color.Empty
        Me.btnWarningDwnR.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnWarningDwnR.DataIdent = "warningDwnR"
        Me.btnWarningDwnR.DataType = FZ_CustomControl.DATATYPE.USED_DECIMAL
        Me.btnWarningDwnR.DropDownMenu = Nothing
        Me.btnWarningDwnR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnWarningDwnR.Icon = Nothing
        Me.btnWarningDwnR.IconDisabled = Nothing
        Me.btnWarningDwnR.ImageDisabled = Nothing
        Me.btnWarningDwnR.ImageEnabledOFF = Nothing
        Me.btnWarningDwnR.ImageEnabledON = Nothing
        Me.btnWarningDwnR.Location = New System.Drawing.Point(300, 151)
        Me.btnWarningDwnR.Name = "btnWarningDwnR"
        Me.btnWarningDwnR.RefreshWindow = Nothing
        Me.btnWarningDwnR.Size = New System.Drawing.Size(27, 25)
        Me.btnWarningDwnR.StopChangeEvent = True
        Me.btnWarningDwnR.TabIndex = 28
        Me.btnWarningDwnR.Text = ">"
        Me.btnWarningDwnR.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnWarningDwnR.TextIdent = ""
        Me.btnWarningDwnR.TransparentBackground = False
        Me.btnWarningDwnR.UnitNo = -1
        Me.btnWarningDwnR.ZeroPaddingIgnored = False
        '
        'btnWarningUpL
        '
        Me.btnWarningUpL.BorderColor = System.Drawing.Color.Empty
        Me.btnWarningUpL.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnWarningUpL.DataIdent = "warningUpL"
        Me.btnWarningUpL.DataType = FZ_CustomControl.DATATYPE.USED_DECIMAL
        Me.btnWarningUpL.DropDownMenu = Nothing
        Me.btnWarningUpL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnWarningUpL.Icon = Nothing
        Me.btnWarningUpL.IconDisabled = Nothing
        Me.btnWarningUpL.ImageDisabled = Nothing
        Me.btnWarningUpL.ImageEnabledOFF = Nothing
        Me.btnWarningUpL.ImageEnabledON = Nothing
        Me.btnWarningUpL.Location = New System.Drawing.Point(55, 59)
        Me.btnWarningUpL.Name = "btnWarningUpL"
        Me.btnWarningUpL.RefreshWindow = Nothing
        Me.btnWarningUpL.Size = New System.Drawing.Size(27, 25)
        Me.btnWarningUpL.StopChangeEvent = True
        Me.btnWarningUpL.TabIndex = 27
        Me.btnWarningUpL.Text = "<"
        Me.btnWarningUpL.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnWarningUpL.TextIdent = ""
        Me.btnWarningUpL.TransparentBackground = False
        Me.btnWarningUpL.UnitNo = -1
        Me.btnWarningUpL.ZeroPaddingIgnored = False
        '
        'btnWarningUpR
        '
        Me.btnWarningUpR.BorderColor = System.Drawing.Color.Empty
        Me.btnWarningUpR.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnWarningUpR.DataIdent = "warningUpR"
        Me.btnWarningUpR.DataType = FZ_CustomControl.DATATYPE.USED_DECIMAL
        Me.btnWarningUpR.DropDownMenu = Nothing
        Me.btnWarningUpR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnWarningUpR.Icon = Nothing
        Me.btnWarningUpR.IconDisabled = Nothing
        Me.btnWarningUpR.ImageDisabled = Nothing
        Me.btnWarningUpR.ImageEnabledOFF = Nothing
        Me.btnWarningUpR.ImageEnabledON = Nothing
        Me.btnWarningUpR.Location = New System.Drawing.Point(300, 59)
        Me.btnWarningUpR.Name = "btnWarningUpR"
        Me.btnWarningUpR.RefreshWindow = Nothing
        Me.btnWarningUpR.Size = New System.Drawing.Size(27, 25)
        Me.btnWarningUpR.StopChangeEvent = True
        Me.btnWarningUpR.TabIndex = 26
        Me.btnWarningUpR.Text = ">"
        Me.btnWarningUpR.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnWarningUpR.TextIdent = ""
        Me.btnWarningUpR.TransparentBackground = False
        Me.btnWarningUpR.UnitNo = -1
        Me.btnWarningUpR.ZeroPaddingIgnored = False
        '
        'sldWarningMin
        '
        Me.sldWarningMin.DataIdent = "warningMin"
        Me.sldWarningMin.DataType = FZ_CustomControl.DATATYPE.USED_DECIMAL
        Me.sldWarningMin.DecimalDigits = 4
        Me.sldWarningMin.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.sldWarningMin.Interval = 10
        Me.sldWarningMin.LargeChange = 1.0R
        Me.sldWarningMin.Location = New System.Drawing.Point(55, 151)
        Me.sldWarningMin.MaxValue = 100.0R
        Me.sldWarningMin.Measurement = 0.0R
        Me.sldWarningMin.MinValue = 0.0R
        Me.sldWarningMin.Name = "sldWarningMin"
        Me.sldWarningMin.PushMargin = 500
        Me.sldWarningMin.RefreshWindow = Me.imgMain
        Me.sldWarningMin.Size = New System.Drawing.Size(272, 45)
        Me.sldWarningMin.SliderStyle = FZ_CustomControl.ARRAYSTYLE.HORIZONTAL
        Me.sldWarningMin.SmallChange = 1.0R
        Me.sldWarningMin.StopChangeEvent = True
        Me.sldWarningMin.TabIndex = 25
        Me.sldWarningMin.TabStop = False
        Me.sldWarningMin.TextIdent = ""
        Me.sldWarningMin.TickFrequency = 10.0R
        Me.sldWarningMin.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldWarningMin.Title = ""
        Me.sldWarningMin.TrackBarOnly = True
        Me.sldWarningMin.TransparentBackground = True
        Me.sldWarningMin.UnitNo = -1
        '
        'numWarningMin
        '
        Me.numWarningMin.BackColor = System.Drawing.SystemColors.Window
        Me.numWarningMin.DataIdent = "lowerWarn"
        Me.numWarningMin.DataType = FZ_CustomControl.DATATYPE.USED_DOUBLE
        Me.numWarningMin.DecimalDigits = 4
        Me.numWarningMin.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numWarningMin.ForeColor = System.Drawing.Color.Black
        Me.numWarningMin.Location = New System.Drawing.Point(189, 121)
        Me.numWarningMin.MaxValue = 999999999.9999R
        Me.numWarningMin.Measurement = 999999999.9999R
        Me.numWarningMin.MinValue = -999999999.9999R
        Me.numWarningMin.Name = "numWarningMin"
        Me.numWarningMin.RefreshWindow = Nothing
        Me.numWarningMin.Size = New System.Drawing.Size(138, 20)
        Me.numWarningMin.StopChangeEvent = True
        Me.numWarningMin.TabIndex = 24
        Me.numWarningMin.Text = "NumericBox1"
        Me.numWarningMin.TextIdent = ""
        Me.numWarningMin.TransparentBackground = False
        Me.numWarningMin.UnitNo = -1
        Me.numWarningMin.Value = 999999999.9999R
        Me.numWarningMin.ZeroPaddingIgnored = False
        '
        'sldWarningMax
        '
        Me.sldWarningMax.DataIdent = "warningMax"
        Me.sldWarningMax.DataType = FZ_CustomControl.DATATYPE.USED_DECIMAL
        Me.sldWarningMax.DecimalDigits = 4
        Me.sldWarningMax.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.sldWarningMax.Interval = 10
        Me.sldWarningMax.LargeChange = 1.0R
        Me.sldWarningMax.Location = New System.Drawing.Point(55, 59)
        Me.sldWarningMax.MaxValue = 100.0R
        Me.sldWarningMax.Measurement = 0.0R
        Me.sldWarningMax.MinValue = 0.0R
        Me.sldWarningMax.Name = "sldWarningMax"
        Me.sldWarningMax.PushMargin = 500
        Me.sldWarningMax.RefreshWindow = Me.imgMain
        Me.sldWarningMax.Size = New System.Drawing.Size(272, 45)
        Me.sldWarningMax.SliderStyle = FZ_CustomControl.ARRAYSTYLE.HORIZONTAL
        Me.sldWarningMax.SmallChange = 1.0R
        Me.sldWarningMax.StopChangeEvent = True
        Me.sldWarningMax.TabIndex = 23
        Me.sldWarningMax.TabStop = False
        Me.sldWarningMax.TextIdent = ""
        Me.sldWarningMax.TickFrequency = 10.0R
        Me.sldWarningMax.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldWarningMax.Title = ""
        Me.sldWarningMax.TrackBarOnly = True
        Me.sldWarningMax.TransparentBackground = True
        Me.sldWarningMax.UnitNo = -1
        '
        'numWarningMax
        '
        Me.numWarningMax.BackColor = System.Drawing.SystemColors.Window
        Me.numWarningMax.DataIdent = "upperWarn"
        Me.numWarningMax.DataType = FZ_CustomControl.DATATYPE.USED_DOUBLE
        Me.numWarningMax.DecimalDigits = 4
        Me.numWarningMax.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numWarningMax.ForeColor = System.Drawing.Color.Black
        Me.numWarningMax.Location = New System.Drawing.Point(189, 26)
        Me.numWarningMax.MaxValue = 999999999.9999R
        Me.numWarningMax.Measurement = 999999999.9999R
        Me.numWarningMax.MinValue = -999999999.9999R
        Me.numWarningMax.Name = "numWarningMax"
        Me.numWarningMax.RefreshWindow = Nothing
        Me.numWarningMax.Size = New System.Drawing.Size(138, 20)
        Me.numWarningMax.StopChangeEvent = True
        Me.numWarningMax.TabIndex = 22
        Me.numWarningMax.Text = "NumericBox1"
        Me.numWarningMax.TextIdent = ""
        Me.numWarningMax.TransparentBackground = False
        Me.numWarningMax.UnitNo = -1
        Me.numWarningMax.Value = 999999999.9999R
        Me.numWarningMax.ZeroPaddingIgnored = False
        '
        'lblWarningMin
        '
        Me.lblWarningMin.DataIdent = ""
        Me.lblWarningMin.DataType = FZ_CustomControl.DATATYPE.USED_INTEGER
        Me.lblWarningMin.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblWarningMin.Location = New System.Drawing.Point(9, 123)
        Me.lblWarningMin.Name = "lblWarningMin"
        Me.lblWarningMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWarningMin.RefreshWindow = Nothing
        Me.lblWarningMin.Size = New System.Drawing.Size(198, 18)
        Me.lblWarningMin.StopChangeEvent = True
        Me.lblWarningMin.TabIndex = 6
        Me.lblWarningMin.Text = "下限値："
        Me.lblWarningMin.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblWarningMin.TextIdent = "Lower"
        Me.lblWarningMin.TransparentBackground = True
        Me.lblWarningMin.UnitNo = -1
        Me.lblWarningMin.ZeroPaddingIgnored = False
        '
        'lblWarningMax
        '
        Me.lblWarningMax.DataIdent = ""
        Me.lblWarningMax.DataType = FZ_CustomControl.DATATYPE.USED_INTEGER
        Me.lblWarningMax.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblWarningMax.Location = New System.Drawing.Point(9, 26)
        Me.lblWarningMax.Name = "lblWarningMax"
        Me.lblWarningMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWarningMax.RefreshWindow = Nothing
        Me.lblWarningMax.Size = New System.Drawing.Size(198, 20)
        Me.lblWarningMax.StopChangeEvent = True
        Me.lblWarningMax.TabIndex = 5
        Me.lblWarningMax.Text = "上限値："
        Me.lblWarningMax.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblWarningMax.TextIdent = "Upper"
        Me.lblWarningMax.TransparentBackground = True
        Me.lblWarningMax.UnitNo = -1
        Me.lblWarningMax.ZeroPaddingIgnored = False
        '
        'grpJudgeArea
        '
        Me.grpJudgeArea.Controls.Add(Me.chkDispMaxMin2)
        Me.grpJudgeArea.Controls.Add(Me.picJudgeEdge)
        Me.grpJudgeArea.Controls.Add(Me.btnJudgeAuto)
        Me.grpJudgeArea.Controls.Add(Me.btnJudgeDwnR)
        Me.grpJudgeArea.Controls.Add(Me.btnJudgeDwnL)
        Me.grpJudgeArea.Controls.Add(Me.btnJudgeUpR)
        Me.grpJudgeArea.Controls.Add(Me.btnJudgeUpL)
        Me.grpJudgeArea.Controls.Add(Me.numJudgeMin)
        Me.grpJudgeArea.Controls.Add(Me.sldJudgeMin)
        Me.grpJudgeArea.Controls.Add(Me.numJudgeMax)
        Me.grpJudgeArea.Controls.Add(Me.sldJudgeMax)
        Me.grpJudgeArea.Controls.Add(Me.lblJudgeMin)
        Me.grpJudgeArea.Controls.Add(Me.lblJudgeMax)
        Me.grpJudgeArea.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeArea.FrameWidth = 2
        Me.grpJudgeArea.Location = New System.Drawing.Point(13, 298)
        Me.grpJudgeArea.Name = "grpJudgeArea"
        Me.grpJudgeArea.Size = New System.Drawing.Size(341, 275)
        Me.grpJudgeArea.TabIndex = 9
        Me.grpJudgeArea.TextIdent = "JudgeMent"
        Me.grpJudgeArea.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpJudgeArea.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpJudgeArea.TitleText = "判定範囲"
        Me.grpJudgeArea.TransparentBackground = False
        '
        'chkDispMaxMin2
        '
        Me.chkDispMaxMin2.BackColor = System.Drawing.SystemColors.Control
        Me.chkDispMaxMin2.Checked = True
        Me.chkDispMaxMin2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDispMaxMin2.DataIdent = "dispMaxMin2"
        Me.chkDispMaxMin2.DataType = FZ_CustomControl.DATATYPE.USED_DECIMAL
        Me.chkDispMaxMin2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkDispMaxMin2.Location = New System.Drawing.Point(15, 242)
        Me.chkDispMaxMin2.Name = "chkDispMaxMin2"
        Me.chkDispMaxMin2.RefreshWindow = Nothing
        Me.chkDispMaxMin2.Size = New System.Drawing.Size(285, 22)
        Me.chkDispMaxMin2.TabIndex = 29
        Me.chkDispMaxMin2.Text = "表示範囲の最大値/最小値を参照する"
        Me.chkDispMaxMin2.TextIdent = "RefDispRange"
        Me.chkDispMaxMin2.UnitNo = -1
        Me.chkDispMaxMin2.UseVisualStyleBackColor = False
        Me.chkDispMaxMin2.ValueOff = 0
        Me.chkDispMaxMin2.ValueOn = 1
        '
        'picJudgeEdge
        '
        Me.picJudgeEdge.BackColor = System.Drawing.Color.Red
        Me.picJudgeEdge.Location = New System.Drawing.Point(106, 219)
        Me.picJudgeEdge.Name = "picJudgeEdge"
        Me.picJudgeEdge.Size = New System.Drawing.Size(70, 4)
        Me.picJudgeEdge.TabIndex = 30
        Me.picJudgeEdge.TabStop = False
        '
        'btnJudgeAuto
        '
        Me.btnJudgeAuto.BorderColor = System.Drawing.Color.Empty
        Me.btnJudgeAuto.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnJudgeAuto.DataIdent = "judgeAuto"
        Me.btnJudgeAuto.DataType = FZ_CustomControl.DATATYPE.USED_DECIMAL
        Me.btnJudgeAuto.DropDownMenu = Nothing
        Me.btnJudgeAuto.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnJudgeAuto.Icon = Nothing
        Me.btnJudgeAuto.IconDisabled = Nothing
        Me.btnJudgeAuto.ImageDisabled = Nothing
        Me.btnJudgeAuto.ImageEnabledOFF = Nothing
        Me.btnJudgeAuto.ImageEnabledON = Nothing
        Me.btnJudgeAuto.Location = New System.Drawing.Point(213, 207)
        Me.btnJudgeAuto.Name = "btnJudgeAuto"
        Me.btnJudgeAuto.RefreshWindow = Nothing
    End Sub

End Class
