Partial Class NormalForm
	Inherits ProcItemForm.ProcItemForm

	'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
	'Windows フォーム デザイナーを使用して変更できます。  
	'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'lblOrigin
        '
        Me.lblOrigin.RefreshWindow = Nothing
        Me.lblOrigin.Size = New System.Drawing.Size(128, 20)
        Me.lblOrigin.StopChangeEvent = True
        Me.lblOrigin.TabIndex = 37
        Me.lblOrigin.Text = "原点座標 :"
        Me.lblOrigin.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOrigin.TextIdent = "lblOrigin"
        Me.lblOrigin.TransparentBackground = True
        Me.lblOrigin.UnitNo = -1
        '
        'lblCoordinate
        '
        Me.lblCoordinate.DataIdent = ""
        Me.lblCoordinate.DataType = FZ_CustomControl.DATATYPE.PLC
        Me.lblCoordinate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCoordinate.Location = New System.Drawing.Point(9, 30)
        Me.lblCoordinate.Name = "lblCoordinate"
        Me.lblCoordinate.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCoordinate.RefreshWindow = Nothing
        Me.lblCoordinate.Size = New System.Drawing.Size(128, 20)
        Me.lblCoordinate.StopChangeEvent = True
        Me.lblCoordinate.TabIndex = 36
        Me.lblCoordinate.Text = "座標系 :"
        Me.lblCoordinate.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCoordinate.TextIdent = "lblCoordinate"
        Me.lblCoordinate.TransparentBackground = True
        Me.lblCoordinate.UnitNo = -1
        '
        'tabSampling
        '
        Me.tabSampling.Controls.Add(Me.grpDispSetSampling)
        Me.tabSampling.Controls.Add(Me.grpSamplingSet)
        Me.tabSampling.Location = New System.Drawing.Point(4, 23)
        Me.tabSampling.Name = "tabSampling"
        Me.tabSampling.Size = New System.Drawing.Size(1016, 701)
        Me.tabSampling.TabIndex = 2
        Me.tabSampling.Text = "サンプリング"
        '
        'grpDispSetSampling
        '
        Me.grpDispSetSampling.Controls.Add(Me.rdoYRefUnit)
        Me.grpDispSetSampling.Controls.Add(Me.rdoXRefUnit)
        Me.grpDispSetSampling.Controls.Add(Me.rdoInputImage0)
        Me.grpDispSetSampling.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispSetSampling.FrameWidth = 2
        Me.grpDispSetSampling.Location = New System.Drawing.Point(723, 528)
        Me.grpDispSetSampling.Name = "grpDispSetSampling"
        Me.grpDispSetSampling.Size = New System.Drawing.Size(290, 120)
        Me.grpDispSetSampling.TabIndex = 0
        Me.grpDispSetSampling.TextIdent = "GrpDispSetting"
        Me.grpDispSetSampling.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDispSetSampling.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDispSetSampling.TitleText = "表示設定"
        Me.grpDispSetSampling.TransparentBackground = False
        '
        'rdoYRefUnit
        '
        Me.rdoYRefUnit.DataIdent = "dispSettingSampling"
        Me.rdoYRefUnit.DataType = FZ_CustomControl.DATATYPE.BUFFER
        Me.rdoYRefUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoYRefUnit.Location = New System.Drawing.Point(15, 80)
        Me.rdoYRefUnit.Name = "rdoYRefUnit"
        Me.rdoYRefUnit.RefreshWindow = Me.imgMain
        Me.rdoYRefUnit.Size = New System.Drawing.Size(260, 21)
        Me.rdoYRefUnit.TabIndex = 2
        Me.rdoYRefUnit.Text = "Y指定参照ユニット画像"
        Me.rdoYRefUnit.TextIdent = "RdoYRefUnit"
        Me.rdoYRefUnit.TransparentBackground = True
        Me.rdoYRefUnit.UnitNo = -1
        Me.rdoYRefUnit.Value = 2
        '
        'rdoXRefUnit
        '
        Me.rdoXRefUnit.DataIdent = "dispSettingSampling"
        Me.rdoXRefUnit.DataType = FZ_CustomControl.DATATYPE.BUFFER
        Me.rdoXRefUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoXRefUnit.Location = New System.Drawing.Point(15, 53)
        Me.rdoXRefUnit.Name = "rdoXRefUnit"
        Me.rdoXRefUnit.RefreshWindow = Me.imgMain
        Me.rdoXRefUnit.Size = New System.Drawing.Size(260, 21)
        Me.rdoXRefUnit.TabIndex = 1
        Me.rdoXRefUnit.Text = "X指定参照ユニット画像"
        Me.rdoXRefUnit.TextIdent = "RdoXRefUnit"
        Me.rdoXRefUnit.TransparentBackground = True
        Me.rdoXRefUnit.UnitNo = -1
        Me.rdoXRefUnit.Value = 1
        '
        'rdoInputImage0
        '
        Me.rdoInputImage0.Checked = True
        Me.rdoInputImage0.DataIdent = "dispSettingSampling"
        Me.rdoInputImage0.DataType = FZ_CustomControl.DATATYPE.BUFFER
        Me.rdoInputImage0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoInputImage0.Location = New System.Drawing.Point(15, 26)
        Me.rdoInputImage0.Name = "rdoInputImage0"
        Me.rdoInputImage0.RefreshWindow = Me.imgMain
        Me.rdoInputImage0.Size = New System.Drawing.Size(260, 21)
        Me.rdoInputImage0.TabIndex = 0
        Me.rdoInputImage0.TabStop = True
        Me.rdoInputImage0.Text = "入力画像"
        Me.rdoInputImage0.TextIdent = "RdoInputImage"
        Me.rdoInputImage0.TransparentBackground = True
        Me.rdoInputImage0.UnitNo = -1
        Me.rdoInputImage0.Value = 0
        '
        'grpSamplingSet
        '
        Me.grpSamplingSet.Controls.Add(Me.lblSamplingMemo)
        Me.grpSamplingSet.Controls.Add(Me.cmbUnitSelectY)
        Me.grpSamplingSet.Controls.Add(Me.cmbUnitSelectX)
        Me.grpSamplingSet.Controls.Add(Me.btnClearSampling)
        Me.grpSamplingSet.Controls.Add(Me.rioSamplingModeSame)
        Me.grpSamplingSet.Controls.Add(Me.rioSamplingModeDiff)
        Me.grpSamplingSet.Controls.Add(Me.lblUnitSelectY)
        Me.grpSamplingSet.Controls.Add(Me.lblUnitSelectX)
        Me.grpSamplingSet.Controls.Add(Me.btnModelY)
        Me.grpSamplingSet.Controls.Add(Me.btnRegionY)
        Me.grpSamplingSet.Controls.Add(Me.btnDeleteSampling)
        Me.grpSamplingSet.Controls.Add(Me.btnEditSampling)
        Me.grpSamplingSet.Controls.Add(Me.btnMakeCalibSampling)
        Me.grpSamplingSet.Controls.Add(Me.lstSamplingSet)
        Me.grpSamplingSet.Controls.Add(Me.btnModelX)
        Me.grpSamplingSet.Controls.Add(Me.btnSampling)
        Me.grpSamplingSet.Controls.Add(Me.btnRegionX)
        Me.grpSamplingSet.Controls.Add(Me.figSetArea)
        Me.grpSamplingSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpSamplingSet.FrameWidth = 2
        Me.grpSamplingSet.Location = New System.Drawing.Point(13, 86)
        Me.grpSamplingSet.Name = "grpSamplingSet"
        Me.grpSamplingSet.Size = New System.Drawing.Size(341, 537)
        Me.grpSamplingSet.TabIndex = 1
        Me.grpSamplingSet.TextIdent = "Sampling"
        Me.grpSamplingSet.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpSamplingSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpSamplingSet.TitleText = "サンプリング"
        Me.grpSamplingSet.TransparentBackground = False
        '
        'lblSamplingMemo
        '
        Me.lblSamplingMemo.DataIdent = ""
        Me.lblSamplingMemo.DataType = FZ_CustomControl.DATATYPE.PLC
        Me.lblSamplingMemo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSamplingMemo.Location = New System.Drawing.Point(155, 26)
        Me.lblSamplingMemo.Name = "lblSamplingMemo"
        Me.lblSamplingMemo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSamplingMemo.RefreshWindow = Nothing
        Me.lblSamplingMemo.Size = New System.Drawing.Size(180, 16)
        Me.lblSamplingMemo.StopChangeEvent = True
        Me.lblSamplingMemo.TabIndex = 54
        Me.lblSamplingMemo.Text = "最大点数達しました"
        Me.lblSamplingMemo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSamplingMemo.TextIdent = "PointClickErr"
        Me.lblSamplingMemo.TransparentBackground = True
        Me.lblSamplingMemo.UnitNo = -1
        Me.lblSamplingMemo.Visible = False
        '
        'cmbUnitSelectY
        '
        Me.cmbUnitSelectY.DataIdent = "samplingUnitY"
        Me.cmbUnitSelectY.DataType = FZ_CustomControl.DATATYPE.BUFFERBIT
        Me.cmbUnitSelectY.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbUnitSelectY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbUnitSelectY.Location = New System.Drawing.Point(66, 86)
        Me.cmbUnitSelectY.Name = "cmbUnitSelectY"
        Me.cmbUnitSelectY.RefreshWindow = Me.imgMain
        Me.cmbUnitSelectY.Size = New System.Drawing.Size(109, 21)
        Me.cmbUnitSelectY.TabIndex = 12
        Me.cmbUnitSelectY.UnitNo = -1
        '
        'cmbUnitSelectX
        '
        Me.cmbUnitSelectX.DataIdent = "samplingUnitX"
        Me.cmbUnitSelectX.DataType = FZ_CustomControl.DATATYPE.BUFFERBIT
        Me.cmbUnitSelectX.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbUnitSelectX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbUnitSelectX.Location = New System.Drawing.Point(66, 53)
        Me.cmbUnitSelectX.Name = "cmbUnitSelectX"
        Me.cmbUnitSelectX.RefreshWindow = Me.imgMain
        Me.cmbUnitSelectX.Size = New System.Drawing.Size(109, 21)
        Me.cmbUnitSelectX.TabIndex = 11
        Me.cmbUnitSelectX.UnitNo = -1
        '
        'btnClearSampling
        '
        Me.btnClearSampling.BorderColor = System.Drawing.Color.Empty
        Me.btnClearSampling.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnClearSampling.DataIdent = "clearSampling"
        Me.btnClearSampling.DataType = FZ_CustomControl.DATATYPE.BUFFERBIT
        Me.btnClearSampling.DropDownMenu = Nothing
        Me.btnClearSampling.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnClearSampling.Icon = Nothing
        Me.btnClearSampling.IconDisabled = Nothing
        Me.btnClearSampling.ImageDisabled = Nothing
        Me.btnClearSampling.ImageEnabledOFF = Nothing
        Me.btnClearSampling.ImageEnabledON = Nothing
        Me.btnClearSampling.Location = New System.Drawing.Point(8, 486)
        Me.btnClearSampling.Name = "btnClearSampling"
        Me.btnClearSampling.RefreshWindow = Nothing
        Me.btnClearSampling.Size = New System.Drawing.Size(70, 40)
        Me.btnClearSampling.StopChangeEvent = True
        Me.btnClearSampling.TabIndex = 53
        Me.btnClearSampling.Text = "全点削除"
        Me.btnClearSampling.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClearSampling.TextIdent = "btnClear"
        Me.btnClearSampling.TransparentBackground = False
        Me.btnClearSampling.UnitNo = -1
        '
        'rioSamplingModeSame
        '
        Me.rioSamplingModeSame.DataIdent = "samplingMode"
        Me.rioSamplingModeSame.DataType = FZ_CustomControl.DATATYPE.BUFFER
        Me.rioSamplingModeSame.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rioSamplingModeSame.Location = New System.Drawing.Point(85, 22)
        Me.rioSamplingModeSame.Name = "rioSamplingModeSame"
        Me.rioSamplingModeSame.RefreshWindow = Me.imgMain
        Me.rioSamplingModeSame.Size = New System.Drawing.Size(70, 25)
        Me.rioSamplingModeSame.TabIndex = 51
        Me.rioSamplingModeSame.Text = "同一"
        Me.rioSamplingModeSame.TextIdent = "rioSamplingModeSame"
        Me.rioSamplingModeSame.TransparentBackground = True
        Me.rioSamplingModeSame.UnitNo = -1
        Me.rioSamplingModeSame.Value = 1
        '
        'rioSamplingModeDiff
        '
        Me.rioSamplingModeDiff.Checked = True
        Me.rioSamplingModeDiff.DataIdent = "samplingMode"
        Me.rioSamplingModeDiff.DataType = FZ_CustomControl.DATATYPE.BUFFER
        Me.rioSamplingModeDiff.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rioSamplingModeDiff.Location = New System.Drawing.Point(9, 22)
        Me.rioSamplingModeDiff.Name = "rioSamplingModeDiff"
        Me.rioSamplingModeDiff.RefreshWindow = Me.imgMain
        Me.rioSamplingModeDiff.Size = New System.Drawing.Size(70, 25)
        Me.rioSamplingModeDiff.TabIndex = 50
        Me.rioSamplingModeDiff.Text = "個別"
        Me.rioSamplingModeDiff.TextIdent = "rioSamplingModeDiff"
        Me.rioSamplingModeDiff.TransparentBackground = True
        Me.rioSamplingModeDiff.UnitNo = -1
        Me.rioSamplingModeDiff.Value = 0
        '
        'lblUnitSelectY
        '
        Me.lblUnitSelectY.DataIdent = ""
        Me.lblUnitSelectY.DataType = FZ_CustomControl.DATATYPE.PLC
        Me.lblUnitSelectY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblUnitSelectY.Location = New System.Drawing.Point(8, 88)
        Me.lblUnitSelectY.Name = "lblUnitSelectY"
        Me.lblUnitSelectY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUnitSelectY.RefreshWindow = Nothing
        Me.lblUnitSelectY.Size = New System.Drawing.Size(51, 20)
        Me.lblUnitSelectY.StopChangeEvent = True
        Me.lblUnitSelectY.TabIndex = 49
        Me.lblUnitSelectY.Text = "Y指定 :"
        Me.lblUnitSelectY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUnitSelectY.TextIdent = "AppointY"
        Me.lblUnitSelectY.TransparentBackground = True
        Me.lblUnitSelectY.UnitNo = -1
        '
        'lblUnitSelectX
        '
        Me.lblUnitSelectX.DataIdent = ""
        Me.lblUnitSelectX.DataType = FZ_CustomControl.DATATYPE.PLC
        Me.lblUnitSelectX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblUnitSelectX.Location = New System.Drawing.Point(8, 53)
        Me.lblUnitSelectX.Name = "lblUnitSelectX"
        Me.lblUnitSelectX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUnitSelectX.RefreshWindow = Nothing
        Me.lblUnitSelectX.Size = New System.Drawing.Size(51, 20)
        Me.lblUnitSelectX.StopChangeEvent = True
        Me.lblUnitSelectX.TabIndex = 47
        Me.lblUnitSelectX.Text = "X指定 :"
        Me.lblUnitSelectX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUnitSelectX.TextIdent = "AppointX"
        Me.lblUnitSelectX.TransparentBackground = True
        Me.lblUnitSelectX.UnitNo = -1
        '
        'btnModelY
        '
        Me.btnModelY.BorderColor = System.Drawing.Color.Empty
        Me.btnModelY.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnModelY.DataIdent = "samplingModelY"
        Me.btnModelY.DataType = FZ_CustomControl.DATATYPE.BUFFERBIT
        Me.btnModelY.DropDownMenu = Nothing
        Me.btnModelY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnModelY.Icon = Nothing
        Me.btnModelY.IconDisabled = Nothing
        Me.btnModelY.ImageDisabled = Nothing
        Me.btnModelY.ImageEnabledOFF = Nothing
        Me.btnModelY.ImageEnabledON = Nothing
        Me.btnModelY.Location = New System.Drawing.Point(181, 86)
        Me.btnModelY.Name = "btnModelY"
        Me.btnModelY.RefreshWindow = Nothing
        Me.btnModelY.Size = New System.Drawing.Size(75, 30)
        Me.btnModelY.StopChangeEvent = True
        Me.btnModelY.TabIndex = 44
        Me.btnModelY.Text = "モデル登録"
        Me.btnModelY.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnModelY.TextIdent = "btnModel"
        Me.btnModelY.TransparentBackground = False
        Me.btnModelY.UnitNo = -1
        '
        'btnRegionY
        '
        Me.btnRegionY.BorderColor = System.Drawing.Color.Empty
        Me.btnRegionY.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnRegionY.DataIdent = "samplingRegionY"
        Me.btnRegionY.DataType = FZ_CustomControl.DATATYPE.BUFFERBIT
        Me.btnRegionY.DropDownMenu = Nothing
        Me.btnRegionY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnRegionY.Icon = Nothing
        Me.btnRegionY.IconDisabled = Nothing
        Me.btnRegionY.ImageDisabled = Nothing
        Me.btnRegionY.ImageEnabledOFF = Nothing
        Me.btnRegionY.ImageEnabledON = Nothing
        Me.btnRegionY.Location = New System.Drawing.Point(259, 86)
        Me.btnRegionY.Name = "btnRegionY"
        Me.btnRegionY.RefreshWindow = Nothing
        Me.btnRegionY.Size = New System.Drawing.Size(75, 30)
        Me.btnRegionY.StopChangeEvent = True
        Me.btnRegionY.TabIndex = 45
        Me.btnRegionY.Text = "サーチ領域"
        Me.btnRegionY.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRegionY.TextIdent = "btnRegion"
        Me.btnRegionY.TransparentBackground = False
        Me.btnRegionY.UnitNo = -1
        '
        'btnDeleteSampling
        '
        Me.btnDeleteSampling.BorderColor = System.Drawing.Color.Empty
        Me.btnDeleteSampling.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnDeleteSampling.DataIdent = "deleteSampling"
        Me.btnDeleteSampling.DataType = FZ_CustomControl.DATATYPE.BUFFERBIT
        Me.btnDeleteSampling.DropDownMenu = Nothing
        Me.btnDeleteSampling.Enabled = False
        Me.btnDeleteSampling.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDeleteSampling.Icon = Nothing
        Me.btnDeleteSampling.IconDisabled = Nothing
        Me.btnDeleteSampling.ImageDisabled = Nothing
        Me.btnDeleteSampling.ImageEnabledOFF = Nothing
        Me.btnDeleteSampling.ImageEnabledON = Nothing
        Me.btnDeleteSampling.Location = New System.Drawing.Point(259, 120)
        Me.btnDeleteSampling.Name = "btnDeleteSampling"
        Me.btnDeleteSampling.RefreshWindow = Nothing
        Me.btnDeleteSampling.Size = New System.Drawing.Size(75, 30)
        Me.btnDeleteSampling.StopChangeEvent = True
        Me.btnDeleteSampling.TabIndex = 40
        Me.btnDeleteSampling.Text = "削除"
        Me.btnDeleteSampling.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDeleteSampling.TextIdent = "btnDelete"
        Me.btnDeleteSampling.TransparentBackground = False
        Me.btnDeleteSampling.UnitNo = -1
        '
        'btnEditSampling
        '
        Me.btnEditSampling.BorderColor = System.Drawing.Color.Empty
        Me.btnEditSampling.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnEditSampling.DataIdent = "editSampling"
        Me.btnEditSampling.DataType = FZ_CustomControl.DATATYPE.BUFFERBIT
        Me.btnEditSampling.DropDownMenu = Nothing
        Me.btnEditSampling.Enabled = False
        Me.btnEditSampling.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnEditSampling.Icon = Nothing
        Me.btnEditSampling.IconDisabled = Nothing
        Me.btnEditSampling.ImageDisabled = Nothing
        Me.btnEditSampling.ImageEnabledOFF = Nothing
        Me.btnEditSampling.ImageEnabledON = Nothing
        Me.btnEditSampling.Location = New System.Drawing.Point(181, 120)
        Me.btnEditSampling.Name = "btnEditSampling"
        Me.btnEditSampling.RefreshWindow = Nothing
        Me.btnEditSampling.Size = New System.Drawing.Size(75, 30)
        Me.btnEditSampling.StopChangeEvent = True
        Me.btnEditSampling.TabIndex = 41
        Me.btnEditSampling.Text = "編集"
        Me.btnEditSampling.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEditSampling.TextIdent = "btnEdit"
        Me.btnEditSampling.TransparentBackground = False
        Me.btnEditSampling.UnitNo = -1
        '
        'btnMakeCalibSampling
        '
        Me.btnMakeCalibSampling.BorderColor = System.Drawing.Color.Empty
        Me.btnMakeCalibSampling.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnMakeCalibSampling.DataIdent = "makeCalibSampling"
        Me.btnMakeCalibSampling.DataType = FZ_CustomControl.DATATYPE.BUFFERBIT
        Me.btnMakeCalibSampling.DropDownMenu = Nothing
        Me.btnMakeCalibSampling.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMakeCalibSampling.Icon = Nothing
        Me.btnMakeCalibSampling.IconDisabled = Nothing
        Me.btnMakeCalibSampling.ImageDisabled = Nothing
        Me.btnMakeCalibSampling.ImageEnabledOFF = Nothing
        Me.btnMakeCalibSampling.ImageEnabledON = Nothing
        Me.btnMakeCalibSampling.Location = New System.Drawing.Point(84, 486)
        Me.btnMakeCalibSampling.Name = "btnMakeCalibSampling"
        Me.btnMakeCalibSampling.RefreshWindow = Nothing
        Me.btnMakeCalibSampling.Size = New System.Drawing.Size(247, 40)
        Me.btnMakeCalibSampling.StopChangeEvent = True
        Me.btnMakeCalibSampling.TabIndex = 43
        Me.btnMakeCalibSampling.Text = "キャリブレーションパラメータを作成"
        Me.btnMakeCalibSampling.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMakeCalibSampling.TextIdent = "btnMakeCalib"
        Me.btnMakeCalibSampling.TransparentBackground = False
        Me.btnMakeCalibSampling.UnitNo = -1
        '
        'lstSamplingSet
        '
        Me.lstSamplingSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lstSamplingSet.Location = New System.Drawing.Point(9, 156)
        Me.lstSamplingSet.Name = "lstSamplingSet"
        Me.lstSamplingSet.Size = New System.Drawing.Size(323, 324)
        Me.lstSamplingSet.TabIndex = 42
        Me.lstSamplingSet.UseCompatibleStateImageBehavior = False
        Me.lstSamplingSet.View = System.Windows.Forms.View.Details
        '
        'btnModelX
        '
        Me.btnModelX.BorderColor = System.Drawing.Color.Empty
        Me.btnModelX.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnModelX.DataIdent = "samplingModelX"
        Me.btnModelX.DataType = FZ_CustomControl.DATATYPE.BUFFERBIT
        Me.btnModelX.DropDownMenu = Nothing
        Me.btnModelX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnModelX.Icon = Nothing
        Me.btnModelX.IconDisabled = Nothing
        Me.btnModelX.ImageDisabled = Nothing
        Me.btnModelX.ImageEnabledOFF = Nothing
        Me.btnModelX.ImageEnabledON = Nothing
        Me.btnModelX.Location = New System.Drawing.Point(181, 51)
        Me.btnModelX.Name = "btnModelX"
        Me.btnModelX.RefreshWindow = Nothing
        Me.btnModelX.Size = New System.Drawing.Size(75, 30)
        Me.btnModelX.StopChangeEvent = True
        Me.btnModelX.TabIndex = 40
        Me.btnModelX.Text = "モデル登録"
        Me.btnModelX.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnModelX.TextIdent = "btnModel"
        Me.btnModelX.TransparentBackground = False
        Me.btnModelX.UnitNo = -1
        '
        'btnSampling
        '
        Me.btnSampling.BorderColor = System.Drawing.Color.Empty
        Me.btnSampling.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnSampling.DataIdent = "executeSampling"
        Me.btnSampling.DataType = FZ_CustomControl.DATATYPE.BUFFERBIT
        Me.btnSampling.DropDownMenu = Nothing
        Me.btnSampling.Enabled = False
        Me.btnSampling.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnSampling.Icon = Nothing
        Me.btnSampling.IconDisabled = Nothing
        Me.btnSampling.ImageDisabled = Nothing
        Me.btnSampling.ImageEnabledOFF = Nothing
        Me.btnSampling.ImageEnabledON = Nothing
        Me.btnSampling.Location = New System.Drawing.Point(9, 120)
        Me.btnSampling.Name = "btnSampling"
        Me.btnSampling.RefreshWindow = Nothing
        Me.btnSampling.Size = New System.Drawing.Size(166, 30)
        Me.btnSampling.StopChangeEvent = True
        Me.btnSampling.TabIndex = 38
        Me.btnSampling.Text = "サンプリング計測"
        Me.btnSampling.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSampling.TextIdent = "btnSampling"
        Me.btnSampling.TransparentBackground = False
        Me.btnSampling.UnitNo = -1
        '
        'btnRegionX
        '
        Me.btnRegionX.BorderColor = System.Drawing.Color.Empty
        Me.btnRegionX.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnRegionX.DataIdent = "samplingRegionX"
        Me.btnRegionX.DataType = FZ_CustomControl.DATATYPE.BUFFERBIT
        Me.btnRegionX.DropDownMenu = Nothing
        Me.btnRegionX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnRegionX.Icon = Nothing
        Me.btnRegionX.IconDisabled = Nothing
        Me.btnRegionX.ImageDisabled = Nothing
        Me.btnRegionX.ImageEnabledOFF = Nothing
        Me.btnRegionX.ImageEnabledON = Nothing
        Me.btnRegionX.Location = New System.Drawing.Point(260, 51)
        Me.btnRegionX.Name = "btnRegionX"
        Me.btnRegionX.RefreshWindow = Nothing
        Me.btnRegionX.Size = New System.Drawing.Size(75, 30)
        Me.btnRegionX.StopChangeEvent = True
        Me.btnRegionX.TabIndex = 41
        Me.btnRegionX.Text = "サーチ領域"
        Me.btnRegionX.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRegionX.TextIdent = "btnRegion"
        Me.btnRegionX.TransparentBackground = False
        Me.btnRegionX.UnitNo = -1
        '
        'figSetArea
        '
        Me.figSetArea.CautionMessage = ""
        Me.figSetArea.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.figSetArea.CircleMode = FZ_CustomControl.CircleMode.Counter_Clockwise
        Me.figSetArea.DataIdent = "Sampling"
        Me.figSetArea.DataIdentNum_Figure = 0
        Me.figSetArea.DataType = FZ_CustomControl.DATATYPE.BUFFER
        Me.figSetArea.DeleteDisable = True
        Me.figSetArea.ExclusionMode = True
        Me.figSetArea.FigureKind = FZ_CustomControl.FigureKind.none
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
        Me.figSetArea.Visible = False
        '
        'tabDimesion
        '
        Me.tabDimesion.Controls.Add(Me.grpDispSetWidth)
        Me.tabDimesion.Controls.Add(Me.grpDispSetPoint)
        Me.tabDimesion.Controls.Add(Me.grpDimensionSet)
        Me.tabDimesion.Location = New System.Drawing.Point(4, 23)
        Me.tabDimesion.Name = "tabDimesion"
        Me.tabDimesion.Size = New System.Drawing.Size(1016, 701)
        Me.tabDimesion.TabIndex = 3
        Me.tabDimesion.Text = "寸法計測"
        '
        'grpDispSetWidth
        '
        Me.grpDispSetWidth.Controls.Add(Me.rdoWidthRefUnit)
        Me.grpDispSetWidth.Controls.Add(Me.rdoInputImage1)
        Me.grpDispSetWidth.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispSetWidth.FrameWidth = 2
        Me.grpDispSetWidth.Location = New System.Drawing.Point(723, 435)
        Me.grpDispSetWidth.Name = "grpDispSetWidth"
        Me.grpDispSetWidth.Size = New System.Drawing.Size(290, 87)
        Me.grpDispSetWidth.TabIndex = 0
        Me.grpDispSetWidth.TextIdent = "GrpDispSetting"
        Me.grpDispSetWidth.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDispSetWidth.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDispSetWidth.TitleText = "表示設定"
        Me.grpDispSetWidth.TransparentBackground = False
        '
        'rdoWidthRefUnit
        '
        Me.rdoWidthRefUnit.DataIdent = "dispSettingWidth"
        Me.rdoWidthRefUnit.DataType = FZ_CustomControl.DATATYPE.BUFFER
        Me.rdoWidthRefUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoWidthRefUnit.Location = New System.Drawing.Point(15, 53)
        Me.rdoWidthRefUnit.Name = "rdoWidthRefUnit"
        Me.rdoWidthRefUnit.RefreshWindow = Me.imgMain
        Me.rdoWidthRefUnit.Size = New System.Drawing.Size(260, 21)
        Me.rdoWidthRefUnit.TabIndex = 1
        Me.rdoWidthRefUnit.Text = "幅参照ユニット画像"
        Me.rdoWidthRefUnit.TextIdent = "RdoWidthRefUnit"
        Me.rdoWidthRefUnit.TransparentBackground = True
        Me.rdoWidthRefUnit.UnitNo = -1
        Me.rdoWidthRefUnit.Value = 1
        '
        'rdoInputImage1
        '
        Me.rdoInputImage1.Checked = True
        Me.rdoInputImage1.DataIdent = "dispSettingWidth"
        Me.rdoInputImage1.DataType = FZ_CustomControl.DATATYPE.BUFFER
        Me.rdoInputImage1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoInputImage1.Location = New System.Drawing.Point(15, 26)
        Me.rdoInputImage1.Name = "rdoInputImage1"
        Me.rdoInputImage1.RefreshWindow = Me.imgMain
        Me.rdoInputImage1.Size = New System.Drawing.Size(260, 21)
        Me.rdoInputImage1.TabIndex = 0
        Me.rdoInputImage1.TabStop = True
        Me.rdoInputImage1.Text = "入力画像"
        Me.rdoInputImage1.TextIdent = "RdoInputImage"
        Me.rdoInputImage1.TransparentBackground = True
        Me.rdoInputImage1.UnitNo = -1
        Me.rdoInputImage1.Value = 0
        '
        'grpDispSetPoint
        '
        Me.grpDispSetPoint.Controls.Add(Me.rdoPointRefUnit2)
        Me.grpDispSetPoint.Controls.Add(Me.rdoPointRefUnit1)
        Me.grpDispSetPoint.Controls.Add(Me.rdoInputImage2)
        Me.grpDispSetPoint.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispSetPoint.FrameWidth = 2
        Me.grpDispSetPoint.Location = New System.Drawing.Point(723, 528)
        Me.grpDispSetPoint.Name = "grpDispSetPoint"
        Me.grpDispSetPoint.Size = New System.Drawing.Size(290, 120)
        Me.grpDispSetPoint.TabIndex = 1
        Me.grpDispSetPoint.TextIdent = "GrpDispSetting"
        Me.grpDispSetPoint.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDispSetPoint.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDispSetPoint.TitleText = "表示設定"
        Me.grpDispSetPoint.TransparentBackground = False
        '
        'rdoPointRefUnit2
        '
        Me.rdoPointRefUnit2.DataIdent = "dispSettingWidthPoint"
        Me.rdoPointRefUnit2.DataType = FZ_CustomControl.DATATYPE.BUFFER
        Me.rdoPointRefUnit2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoPointRefUnit2.Location = New System.Drawing.Point(15, 80)
        Me.rdoPointRefUnit2.Name = "rdoPointRefUnit2"
        Me.rdoPointRefUnit2.RefreshWindow = Me.imgMain
        Me.rdoPointRefUnit2.Size = New System.Drawing.Size(260, 21)
        Me.rdoPointRefUnit2.TabIndex = 2
        Me.rdoPointRefUnit2.Text = "点参照ユニット2画像"
        Me.rdoPointRefUnit2.TextIdent = "RdoPointRefUnit2"
        Me.rdoPointRefUnit2.TransparentBackground = True
        Me.rdoPointRefUnit2.UnitNo = -1
        Me.rdoPointRefUnit2.Value = 2
        '
        'rdoPointRefUnit1
        '
        Me.rdoPointRefUnit1.DataIdent = "dispSettingWidthPoint"
        Me.rdoPointRefUnit1.DataType = FZ_CustomControl.DATATYPE.BUFFER
        Me.rdoPointRefUnit1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoPointRefUnit1.Location = New System.Drawing.Point(15, 53)
        Me.rdoPointRefUnit1.Name = "rdoPointRefUnit1"
        Me.rdoPointRefUnit1.RefreshWindow = Me.imgMain
        Me.rdoPointRefUnit1.Size = New System.Drawing.Size(260, 21)
        Me.rdoPointRefUnit1.TabIndex = 1
        Me.rdoPointRefUnit1.Text = "点参照ユニット1画像"
        Me.rdoPointRefUnit1.TextIdent = "RdoPointRefUnit1"
        Me.rdoPointRefUnit1.TransparentBackground = True
        Me.rdoPointRefUnit1.UnitNo = -1
        Me.rdoPointRefUnit1.Value = 1
        '
        'rdoInputImage2
        '
        Me.rdoInputImage2.Checked = True
        Me.rdoInputImage2.DataIdent = "dispSettingWidthPoint"
        Me.rdoInputImage2.DataType = FZ_CustomControl.DATATYPE.BUFFER
        Me.rdoInputImage2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoInputImage2.Location = New System.Drawing.Point(15, 26)
        Me.rdoInputImage2.Name = "rdoInputImage2"
        Me.rdoInputImage2.RefreshWindow = Me.imgMain
        Me.rdoInputImage2.Size = New System.Drawing.Size(260, 21)
        Me.rdoInputImage2.TabIndex = 0
        Me.rdoInputImage2.TabStop = True
        Me.rdoInputImage2.Text = "入力画像"
        Me.rdoInputImage2.TextIdent = "RdoInputImage"
        Me.rdoInputImage2.TransparentBackground = True
        Me.rdoInputImage2.UnitNo = -1
        Me.rdoInputImage2.Value = 0
        '
        'grpDimensionSet
        '
        Me.grpDimensionSet.Controls.Add(Me.rioDimModePoint)
        Me.grpDimensionSet.Controls.Add(Me.cmbPointUnitNo1)
        Me.grpDimensionSet.Controls.Add(Me.rioDimModeWidth)
        Me.grpDimensionSet.Controls.Add(Me.lblPointUnitNo1)
        Me.grpDimensionSet.Controls.Add(Me.lblPointUnitNo2)
        Me.grpDimensionSet.Controls.Add(Me.numDimLength)
        Me.grpDimensionSet.Controls.Add(Me.cmbPointUnitNo2)
        Me.grpDimensionSet.Controls.Add(Me.numDimChangeY)
        Me.grpDimensionSet.Controls.Add(Me.btnRegionPoint1)
        Me.grpDimensionSet.Controls.Add(Me.btnMakeCalibDim)
        Me.grpDimensionSet.Controls.Add(Me.btnModelPoint1)
        Me.grpDimensionSet.Controls.Add(Me.btnDimSampling)
        Me.grpDimensionSet.Controls.Add(Me.btnRegionPoint2)
        Me.grpDimensionSet.Controls.Add(Me.numDimChangeX)
        Me.grpDimensionSet.Controls.Add(Me.btnModelPoint2)
        Me.grpDimensionSet.Controls.Add(Me.btnRegionWidth)
        Me.grpDimensionSet.Controls.Add(Me.cmbDimCoordinate)
        Me.grpDimensionSet.Controls.Add(Me.numDimCameraY)
        Me.grpDimensionSet.Controls.Add(Me.lblDimCoordinate)
        Me.grpDimensionSet.Controls.Add(Me.cmbWidthUnitNo)
        Me.grpDimensionSet.Controls.Add(Me.lblDimOrigin)
        Me.grpDimensionSet.Controls.Add(Me.lblWidthUnitNo)
        Me.grpDimensionSet.Controls.Add(Me.numDimCameraX)
        Me.grpDimensionSet.Controls.Add(Me.cmbDimOrigin)
        Me.grpDimensionSet.Controls.Add(Me.lblDimLength)
        Me.grpDimensionSet.Controls.Add(Me.lblDimCameraY)
        Me.grpDimensionSet.Controls.Add(Me.lblDimChangeY)
        Me.grpDimensionSet.Controls.Add(Me.lblDimChangeX)
        Me.grpDimensionSet.Controls.Add(Me.lblDimCameraX)
        Me.grpDimensionSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDimensionSet.FrameWidth = 2
        Me.grpDimensionSet.Location = New System.Drawing.Point(13, 86)
        Me.grpDimensionSet.Name = "grpDimensionSet"
        Me.grpDimensionSet.Size = New System.Drawing.Size(341, 539)
        Me.grpDimensionSet.TabIndex = 2
        Me.grpDimensionSet.TextIdent = "DimSetup"
        Me.grpDimensionSet.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDimensionSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDimensionSet.TitleText = "寸法計測"
        Me.grpDimensionSet.TransparentBackground = False
        '
        'rioDimModePoint
        '
        Me.rioDimModePoint.DataIdent = "dimMode"
        Me.rioDimModePoint.DataType = FZ_CustomControl.DATATYPE.BUFFER
        Me.rioDimModePoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rioDimModePoint.Location = New System.Drawing.Point(91, 24)
        Me.rioDimModePoint.Name = "rioDimModePoint"
        Me.rioDimModePoint.RefreshWindow = Me.imgMain
        Me.rioDimModePoint.Size = New System.Drawing.Size(85, 25)
        Me.rioDimModePoint.TabIndex = 65
        Me.rioDimModePoint.Text = "2点計測"
        Me.rioDimModePoint.TextIdent = "rioDimModePoint"
        Me.rioDimModePoint.TransparentBackground = True
        Me.rioDimModePoint.UnitNo = -1
        Me.rioDimModePoint.Value = 1
        '
        'cmbPointUnitNo1
        '
        Me.cmbPointUnitNo1.DataIdent = "dimPointUnit1"
        Me.cmbPointUnitNo1.DataType = FZ_CustomControl.DATATYPE.BUFFERBIT
        Me.cmbPointUnitNo1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbPointUnitNo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbPointUnitNo1.Location = New System.Drawing.Point(149, 54)
        Me.cmbPointUnitNo1.Name = "cmbPointUnitNo1"
        Me.cmbPointUnitNo1.RefreshWindow = Me.imgMain
        Me.cmbPointUnitNo1.Size = New System.Drawing.Size(172, 21)
        Me.cmbPointUnitNo1.TabIndex = 10
        Me.cmbPointUnitNo1.UnitNo = -1
        '
        'rioDimModeWidth
        '
        Me.rioDimModeWidth.Checked = True
        Me.rioDimModeWidth.DataIdent = "dimMode"
        Me.rioDimModeWidth.DataType = FZ_CustomControl.DATATYPE.BUFFER
        Me.rioDimModeWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rioDimModeWidth.Location = New System.Drawing.Point(9, 24)
        Me.rioDimModeWidth.Name = "rioDimModeWidth"
        Me.rioDimModeWidth.RefreshWindow = Me.imgMain
        Me.rioDimModeWidth.Size = New System.Drawing.Size(85, 25)
        Me.rioDimModeWidth.TabIndex = 64
        Me.rioDimModeWidth.Text = "幅計測"
        Me.rioDimModeWidth.TextIdent = "rioDimModeWidth"
        Me.rioDimModeWidth.TransparentBackground = True
        Me.rioDimModeWidth.UnitNo = -1
        Me.rioDimModeWidth.Value = 0
        '
        'lblPointUnitNo1
        '
        Me.lblPointUnitNo1.DataIdent = ""
        Me.lblPointUnitNo1.DataType = FZ_CustomControl.DATATYPE.PLC
        Me.lblPointUnitNo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPointUnitNo1.Location = New System.Drawing.Point(9, 59)
        Me.lblPointUnitNo1.Name = "lblPointUnitNo1"
        Me.lblPointUnitNo1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPointUnitNo1.RefreshWindow = Nothing
        Me.lblPointUnitNo1.Size = New System.Drawing.Size(128, 20)
        Me.lblPointUnitNo1.StopChangeEvent = True
        Me.lblPointUnitNo1.TabIndex = 9
        Me.lblPointUnitNo1.Text = "点参照ユニット１ :"
        Me.lblPointUnitNo1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPointUnitNo1.TextIdent = "lblPointUnitNo1"
        Me.lblPointUnitNo1.TransparentBackground = True
        Me.lblPointUnitNo1.UnitNo = -1
        '
        'lblPointUnitNo2
        '
        Me.lblPointUnitNo2.DataIdent = ""
        Me.lblPointUnitNo2.DataType = FZ_CustomControl.DATATYPE.PLC
        Me.lblPointUnitNo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPointUnitNo2.Location = New System.Drawing.Point(9, 121)
        Me.lblPointUnitNo2.Name = "lblPointUnitNo2"
        Me.lblPointUnitNo2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPointUnitNo2.RefreshWindow = Nothing
        Me.lblPointUnitNo2.Size = New System.Drawing.Size(128, 20)
        Me.lblPointUnitNo2.StopChangeEvent = True
        Me.lblPointUnitNo2.TabIndex = 9
        Me.lblPointUnitNo2.Text = "点参照ユニット２ :"
        Me.lblPointUnitNo2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPointUnitNo2.TextIdent = "lblPointUnitNo2"
        Me.lblPointUnitNo2.TransparentBackground = True
        Me.lblPointUnitNo2.UnitNo = -1
    End Sub


End Class
