Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm
<System.Diagnostics.DebuggerStepThrough()> _
   Private Sub InitializeComponentPart2()
        Me.img5.throughDisp = False
        Me.img5.TransparentBackground = True
        Me.img5.unitNo = -1
        Me.img5.ZoomPosX = 0
        Me.img5.ZoomPosY = 0
        Me.img5.ZoomRate = 100
        '
        'img6
        '
        Me.img6.BackColor = System.Drawing.Color.Black
        Me.img6.CurrentCursorState = FZ_CustomControl.CursorState.Default
        Me.img6.Cursor = System.Windows.Forms.Cursors.Default
        Me.img6.DrawColor = System.Drawing.Color.Green
        Me.img6.DrawWidth = 2
        Me.img6.FrameColor = System.Drawing.Color.LightBlue
        Me.img6.FrameVisible = False
        Me.img6.FrameWidth = CType(2, UInteger)
        Me.img6.HandMode = False
        Me.img6.IgnoreHandMode = False
        Me.img6.Image = Nothing
        Me.img6.ImageGraphic = Nothing
        Me.img6.Location = New System.Drawing.Point(801, 175)
        Me.img6.magnification = 1
        Me.img6.Name = "img6"
        Me.img6.origin = New System.Drawing.Point(0, 0)
        Me.img6.Size = New System.Drawing.Size(208, 156)
        Me.img6.subNo = 0
        Me.img6.TabIndex = 47
        Me.img6.throughDisp = False
        Me.img6.TransparentBackground = True
        Me.img6.unitNo = -1
        Me.img6.ZoomPosX = 0
        Me.img6.ZoomPosY = 0
        Me.img6.ZoomRate = 100
        '
        'img7
        '
        Me.img7.BackColor = System.Drawing.Color.Black
        Me.img7.CurrentCursorState = FZ_CustomControl.CursorState.Default
        Me.img7.Cursor = System.Windows.Forms.Cursors.Default
        Me.img7.DrawColor = System.Drawing.Color.Green
        Me.img7.DrawWidth = 2
        Me.img7.FrameColor = System.Drawing.Color.LightBlue
        Me.img7.FrameVisible = False
        Me.img7.FrameWidth = CType(2, UInteger)
        Me.img7.HandMode = False
        Me.img7.IgnoreHandMode = False
        Me.img7.Image = Nothing
        Me.img7.ImageGraphic = Nothing
        Me.img7.Location = New System.Drawing.Point(373, 13)
        Me.img7.magnification = 1
        Me.img7.Name = "img7"
        Me.img7.origin = New System.Drawing.Point(0, 0)
        Me.img7.Size = New System.Drawing.Size(208, 156)
        Me.img7.subNo = 0
        Me.img7.TabIndex = 47
        Me.img7.throughDisp = False
        Me.img7.TransparentBackground = True
        Me.img7.unitNo = -1
        Me.img7.ZoomPosX = 0
        Me.img7.ZoomPosY = 0
        Me.img7.ZoomRate = 100
        '
        'img8
        '
        Me.img8.BackColor = System.Drawing.Color.Black
        Me.img8.CurrentCursorState = FZ_CustomControl.CursorState.Default
        Me.img8.Cursor = System.Windows.Forms.Cursors.Default
        Me.img8.DrawColor = System.Drawing.Color.Green
        Me.img8.DrawWidth = 2
        Me.img8.FrameColor = System.Drawing.Color.LightBlue
        Me.img8.FrameVisible = False
        Me.img8.FrameWidth = CType(2, UInteger)
        Me.img8.HandMode = False
        Me.img8.IgnoreHandMode = False
        Me.img8.Image = Nothing
        Me.img8.ImageGraphic = Nothing
        Me.img8.Location = New System.Drawing.Point(587, 13)
        Me.img8.magnification = 1
        Me.img8.Name = "img8"
        Me.img8.origin = New System.Drawing.Point(0, 0)
        Me.img8.Size = New System.Drawing.Size(208, 156)
        Me.img8.subNo = 0
        Me.img8.TabIndex = 47
        Me.img8.throughDisp = False
        Me.img8.TransparentBackground = True
        Me.img8.unitNo = -1
        Me.img8.ZoomPosX = 0
        Me.img8.ZoomPosY = 0
        Me.img8.ZoomRate = 100
        '
        'img9
        '
        Me.img9.BackColor = System.Drawing.Color.Black
        Me.img9.CurrentCursorState = FZ_CustomControl.CursorState.Default
        Me.img9.Cursor = System.Windows.Forms.Cursors.Default
        Me.img9.DrawColor = System.Drawing.Color.Green
        Me.img9.DrawWidth = 2
        Me.img9.FrameColor = System.Drawing.Color.LightBlue
        Me.img9.FrameVisible = False
        Me.img9.FrameWidth = CType(2, UInteger)
        Me.img9.HandMode = False
        Me.img9.IgnoreHandMode = False
        Me.img9.Image = Nothing
        Me.img9.ImageGraphic = Nothing
        Me.img9.Location = New System.Drawing.Point(801, 13)
        Me.img9.magnification = 1
        Me.img9.Name = "img9"
        Me.img9.origin = New System.Drawing.Point(0, 0)
        Me.img9.Size = New System.Drawing.Size(208, 156)
        Me.img9.subNo = 0
        Me.img9.TabIndex = 47
        Me.img9.throughDisp = False
        Me.img9.TransparentBackground = True
        Me.img9.unitNo = -1
        Me.img9.ZoomPosX = 0
        Me.img9.ZoomPosY = 0
        Me.img9.ZoomRate = 100
        '
        'grpSelectView
        '
        Me.grpSelectView.Controls.Add(Me.cmbViewImage)
        Me.grpSelectView.Controls.Add(Me.lblViewImage)
        Me.grpSelectView.Controls.Add(Me.rdoViewOutputList)
        Me.grpSelectView.Controls.Add(Me.rdoIndividualView)
        Me.grpSelectView.Controls.Add(Me.rdoViewInputList)
        Me.grpSelectView.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpSelectView.FrameWidth = 2
        Me.grpSelectView.Location = New System.Drawing.Point(680, 528)
        Me.grpSelectView.Name = "grpSelectView"
        Me.grpSelectView.Size = New System.Drawing.Size(316, 138)
        Me.grpSelectView.TabIndex = 48
        Me.grpSelectView.TextIdent = ""
        Me.grpSelectView.TitleColor = System.Drawing.Color.Black
        Me.grpSelectView.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpSelectView.TitleText = "表示選択"
        Me.grpSelectView.TransparentBackground = False
        '
        'cmbViewImage
        '
        Me.cmbViewImage.DataIdent = ""
        Me.cmbViewImage.DataType = FZ_CustomControl.DATATYPE.XXX
        Me.cmbViewImage.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbViewImage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbViewImage.Location = New System.Drawing.Point(166, 99)
        Me.cmbViewImage.Name = "cmbViewImage"
        Me.cmbViewImage.RefreshWindow = Nothing
        Me.cmbViewImage.Size = New System.Drawing.Size(139, 21)
        Me.cmbViewImage.TabIndex = 48
        Me.cmbViewImage.UnitNo = -1
        '
        'lblViewImage
        '
        Me.lblViewImage.DataIdent = ""
        Me.lblViewImage.DataType = FZ_CustomControl.DATATYPE.XXX
        Me.lblViewImage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblViewImage.Location = New System.Drawing.Point(36, 102)
        Me.lblViewImage.Name = "lblViewImage"
        Me.lblViewImage.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblViewImage.RefreshWindow = Nothing
        Me.lblViewImage.Size = New System.Drawing.Size(130, 21)
        Me.lblViewImage.StopChangeEvent = True
        Me.lblViewImage.TabIndex = 1
        Me.lblViewImage.Text = "画像選択 : "
        Me.lblViewImage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblViewImage.TextIdent = ""
        Me.lblViewImage.TransparentBackground = True
        Me.lblViewImage.UnitNo = -1
        '
        'rdoViewOutputList
        '
        Me.rdoViewOutputList.DataIdent = ""
        Me.rdoViewOutputList.DataType = FZ_CustomControl.DATATYPE.XXX
        Me.rdoViewOutputList.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoViewOutputList.Location = New System.Drawing.Point(15, 48)
        Me.rdoViewOutputList.Name = "rdoViewOutputList"
        Me.rdoViewOutputList.RefreshWindow = Nothing
        Me.rdoViewOutputList.Size = New System.Drawing.Size(290, 21)
        Me.rdoViewOutputList.TabIndex = 0
        Me.rdoViewOutputList.Text = "一覧（出力画像）"
        Me.rdoViewOutputList.TextIdent = ""
        Me.rdoViewOutputList.TransparentBackground = True
        Me.rdoViewOutputList.UnitNo = -1
        Me.rdoViewOutputList.Value = 1
        '
        'rdoIndividualView
        '
        Me.rdoIndividualView.DataIdent = ""
        Me.rdoIndividualView.DataType = FZ_CustomControl.DATATYPE.XXX
        Me.rdoIndividualView.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoIndividualView.Location = New System.Drawing.Point(15, 75)
        Me.rdoIndividualView.Name = "rdoIndividualView"
        Me.rdoIndividualView.RefreshWindow = Nothing
        Me.rdoIndividualView.Size = New System.Drawing.Size(290, 21)
        Me.rdoIndividualView.TabIndex = 0
        Me.rdoIndividualView.Text = "個別"
        Me.rdoIndividualView.TextIdent = ""
        Me.rdoIndividualView.TransparentBackground = True
        Me.rdoIndividualView.UnitNo = -1
        Me.rdoIndividualView.Value = 2
        '
        'rdoViewInputList
        '
        Me.rdoViewInputList.DataIdent = ""
        Me.rdoViewInputList.DataType = FZ_CustomControl.DATATYPE.XXX
        Me.rdoViewInputList.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoViewInputList.Location = New System.Drawing.Point(15, 22)
        Me.rdoViewInputList.Name = "rdoViewInputList"
        Me.rdoViewInputList.RefreshWindow = Nothing
        Me.rdoViewInputList.Size = New System.Drawing.Size(290, 21)
        Me.rdoViewInputList.TabIndex = 0
        Me.rdoViewInputList.Text = "一覧（入力画像）"
        Me.rdoViewInputList.TextIdent = ""
        Me.rdoViewInputList.TransparentBackground = True
        Me.rdoViewInputList.UnitNo = -1
        Me.rdoViewInputList.Value = 0
        '
        'grpInformation
        '
        Me.grpInformation.Controls.Add(Me.lblInputTimeValue)
        Me.grpInformation.Controls.Add(Me.lblInputTime)
        Me.grpInformation.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpInformation.FrameWidth = 2
        Me.grpInformation.Location = New System.Drawing.Point(3, 610)
        Me.grpInformation.Name = "grpInformation"
        Me.grpInformation.Size = New System.Drawing.Size(361, 40)
        Me.grpInformation.TabIndex = 49
        Me.grpInformation.TextIdent = ""
        Me.grpInformation.TitleColor = System.Drawing.Color.Black
        Me.grpInformation.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpInformation.TitleText = ""
        Me.grpInformation.TransparentBackground = False
        '
        'lblInputTimeValue
        '
        Me.lblInputTimeValue.DataIdent = ""
        Me.lblInputTimeValue.DataType = FZ_CustomControl.DATATYPE.XXX
        Me.lblInputTimeValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblInputTimeValue.Location = New System.Drawing.Point(209, 13)
        Me.lblInputTimeValue.Name = "lblInputTimeValue"
        Me.lblInputTimeValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblInputTimeValue.RefreshWindow = Nothing
        Me.lblInputTimeValue.Size = New System.Drawing.Size(46, 15)
        Me.lblInputTimeValue.StopChangeEvent = True
        Me.lblInputTimeValue.TabIndex = 46
        Me.lblInputTimeValue.Text = "0ms"
        Me.lblInputTimeValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblInputTimeValue.TextIdent = ""
        Me.lblInputTimeValue.TransparentBackground = True
        Me.lblInputTimeValue.UnitNo = -1
        '
        'lblInputTime
        '
        Me.lblInputTime.DataIdent = ""
        Me.lblInputTime.DataType = FZ_CustomControl.DATATYPE.XXX
        Me.lblInputTime.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblInputTime.Location = New System.Drawing.Point(10, 13)
        Me.lblInputTime.Name = "lblInputTime"
        Me.lblInputTime.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblInputTime.RefreshWindow = Nothing
        Me.lblInputTime.Size = New System.Drawing.Size(200, 20)
        Me.lblInputTime.StopChangeEvent = True
        Me.lblInputTime.TabIndex = 46
        Me.lblInputTime.Text = "画像入力時間 ："
        Me.lblInputTime.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblInputTime.TextIdent = ""
        Me.lblInputTime.TransparentBackground = True
        Me.lblInputTime.UnitNo = -1
        '
        'grpSelectCamera
        '
        Me.grpSelectCamera.Controls.Add(Me.cmbCameraNo)
        Me.grpSelectCamera.Controls.Add(Me.lblCameraNo)
        Me.grpSelectCamera.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpSelectCamera.FrameWidth = 2
        Me.grpSelectCamera.Location = New System.Drawing.Point(3, 8)
        Me.grpSelectCamera.Name = "grpSelectCamera"
        Me.grpSelectCamera.Size = New System.Drawing.Size(361, 54)
        Me.grpSelectCamera.TabIndex = 50
        Me.grpSelectCamera.TextIdent = ""
        Me.grpSelectCamera.TitleColor = System.Drawing.Color.Black
        Me.grpSelectCamera.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpSelectCamera.TitleText = "選択設定"
        Me.grpSelectCamera.TransparentBackground = False
        '
        'cmbCameraNo
        '
        Me.cmbCameraNo.DataIdent = "cameraModel0"
        Me.cmbCameraNo.DataType = FZ_CustomControl.DATATYPE.INT
        Me.cmbCameraNo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbCameraNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbCameraNo.Location = New System.Drawing.Point(204, 19)
        Me.cmbCameraNo.Name = "cmbCameraNo"
        Me.cmbCameraNo.RefreshWindow = Nothing
        Me.cmbCameraNo.Size = New System.Drawing.Size(147, 21)
        Me.cmbCameraNo.TabIndex = 2
        Me.cmbCameraNo.UnitNo = -1
        '
        'lblCameraNo
        '
        Me.lblCameraNo.DataIdent = ""
        Me.lblCameraNo.DataType = FZ_CustomControl.DATATYPE.XXX
        Me.lblCameraNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCameraNo.Location = New System.Drawing.Point(13, 23)
        Me.lblCameraNo.Name = "lblCameraNo"
        Me.lblCameraNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCameraNo.RefreshWindow = Nothing
        Me.lblCameraNo.Size = New System.Drawing.Size(100, 20)
        Me.lblCameraNo.StopChangeEvent = True
        Me.lblCameraNo.TabIndex = 0
        Me.lblCameraNo.Text = "カメラNo : "
        Me.lblCameraNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCameraNo.TextIdent = ""
        Me.lblCameraNo.TransparentBackground = True
        Me.lblCameraNo.UnitNo = -1
        '
        'grpCameraSetting
        '
        Me.grpCameraSetting.Controls.Add(Me.rdoResetModeGlobalReset)
        Me.grpCameraSetting.Controls.Add(Me.rdoResetModeRollingShutter)
        Me.grpCameraSetting.Controls.Add(Me.lblResetModeTitle)
        Me.grpCameraSetting.Controls.Add(Me.lblCameraGainTitle)
        Me.grpCameraSetting.Controls.Add(Me.lblDirectUnit2)
        Me.grpCameraSetting.Controls.Add(Me.numExposureTimeDirect)
        Me.grpCameraSetting.Controls.Add(Me.lblExposureTimeTitle)
        Me.grpCameraSetting.Controls.Add(Me.sldCameraGain)
        Me.grpCameraSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCameraSetting.FrameWidth = 2
        Me.grpCameraSetting.Location = New System.Drawing.Point(3, 68)
        Me.grpCameraSetting.Name = "grpCameraSetting"
        Me.grpCameraSetting.Size = New System.Drawing.Size(361, 118)
        Me.grpCameraSetting.TabIndex = 51
        Me.grpCameraSetting.TextIdent = ""
        Me.grpCameraSetting.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCameraSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpCameraSetting.TitleText = "カメラ条件設定"
        Me.grpCameraSetting.TransparentBackground = True
        '
        'rdoResetModeGlobalReset
        '
        Me.rdoResetModeGlobalReset.Checked = True
        Me.rdoResetModeGlobalReset.DataIdent = ""
        Me.rdoResetModeGlobalReset.DataType = FZ_CustomControl.DATATYPE.BOOL
        Me.rdoResetModeGlobalReset.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoResetModeGlobalReset.Location = New System.Drawing.Point(174, 140)
        Me.rdoResetModeGlobalReset.Name = "rdoResetModeGlobalReset"
        Me.rdoResetModeGlobalReset.RefreshWindow = Nothing
        Me.rdoResetModeGlobalReset.Size = New System.Drawing.Size(155, 22)
        Me.rdoResetModeGlobalReset.TabIndex = 46
        Me.rdoResetModeGlobalReset.TabStop = True
        Me.rdoResetModeGlobalReset.Text = "グローバルリセット"
        Me.rdoResetModeGlobalReset.TextIdent = ""
        Me.rdoResetModeGlobalReset.TransparentBackground = True
        Me.rdoResetModeGlobalReset.UnitNo = -1
        Me.rdoResetModeGlobalReset.Value = 1
        '
        'rdoResetModeRollingShutter
        '
        Me.rdoResetModeRollingShutter.Checked = True
        Me.rdoResetModeRollingShutter.DataIdent = ""
        Me.rdoResetModeRollingShutter.DataType = FZ_CustomControl.DATATYPE.BOOL
        Me.rdoResetModeRollingShutter.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoResetModeRollingShutter.Location = New System.Drawing.Point(13, 140)
        Me.rdoResetModeRollingShutter.Name = "rdoResetModeRollingShutter"
        Me.rdoResetModeRollingShutter.RefreshWindow = Nothing
        Me.rdoResetModeRollingShutter.Size = New System.Drawing.Size(155, 22)
        Me.rdoResetModeRollingShutter.TabIndex = 45
        Me.rdoResetModeRollingShutter.TabStop = True
        Me.rdoResetModeRollingShutter.Text = "ローリングシャッタ"
        Me.rdoResetModeRollingShutter.TextIdent = ""
        Me.rdoResetModeRollingShutter.TransparentBackground = True
        Me.rdoResetModeRollingShutter.UnitNo = -1
        Me.rdoResetModeRollingShutter.Value = 0
        '
        'lblResetModeTitle
        '
        Me.lblResetModeTitle.DataIdent = ""
        Me.lblResetModeTitle.DataType = FZ_CustomControl.DATATYPE.XXX
        Me.lblResetModeTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblResetModeTitle.Location = New System.Drawing.Point(7, 121)
        Me.lblResetModeTitle.Name = "lblResetModeTitle"
        Me.lblResetModeTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblResetModeTitle.RefreshWindow = Nothing
        Me.lblResetModeTitle.Size = New System.Drawing.Size(126, 18)
        Me.lblResetModeTitle.StopChangeEvent = True
        Me.lblResetModeTitle.TabIndex = 44
        Me.lblResetModeTitle.Text = "リセットモード："
        Me.lblResetModeTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblResetModeTitle.TextIdent = ""
        Me.lblResetModeTitle.TransparentBackground = True
        Me.lblResetModeTitle.UnitNo = -1
        '
        'lblCameraGainTitle
        '
        Me.lblCameraGainTitle.DataIdent = ""
        Me.lblCameraGainTitle.DataType = FZ_CustomControl.DATATYPE.XXX
        Me.lblCameraGainTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCameraGainTitle.Location = New System.Drawing.Point(9, 44)
        Me.lblCameraGainTitle.Name = "lblCameraGainTitle"
        Me.lblCameraGainTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCameraGainTitle.RefreshWindow = Nothing
        Me.lblCameraGainTitle.Size = New System.Drawing.Size(183, 20)
        Me.lblCameraGainTitle.StopChangeEvent = True
        Me.lblCameraGainTitle.TabIndex = 15
        Me.lblCameraGainTitle.Text = "カメラゲイン："
        Me.lblCameraGainTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCameraGainTitle.TextIdent = ""
        Me.lblCameraGainTitle.TransparentBackground = True
        Me.lblCameraGainTitle.UnitNo = -1
        '
        'lblDirectUnit2
        '
        Me.lblDirectUnit2.DataIdent = ""
        Me.lblDirectUnit2.DataType = FZ_CustomControl.DATATYPE.XXX
        Me.lblDirectUnit2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDirectUnit2.Location = New System.Drawing.Point(327, 23)
        Me.lblDirectUnit2.Name = "lblDirectUnit2"
        Me.lblDirectUnit2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDirectUnit2.RefreshWindow = Nothing
        Me.lblDirectUnit2.Size = New System.Drawing.Size(24, 20)
        Me.lblDirectUnit2.StopChangeEvent = True
        Me.lblDirectUnit2.TabIndex = 13
        Me.lblDirectUnit2.Text = "μs"
        Me.lblDirectUnit2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDirectUnit2.TextIdent = ""
        Me.lblDirectUnit2.TransparentBackground = True
        Me.lblDirectUnit2.UnitNo = -1
        '
        'numExposureTimeDirect
        '
        Me.numExposureTimeDirect.BackColor = System.Drawing.SystemColors.Window
        Me.numExposureTimeDirect.DataIdent = "exposureTime"
        Me.numExposureTimeDirect.DataType = FZ_CustomControl.DATATYPE.INT
        Me.numExposureTimeDirect.DecimalDigits = 0
        Me.numExposureTimeDirect.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numExposureTimeDirect.ForeColor = System.Drawing.Color.Black
        Me.numExposureTimeDirect.Location = New System.Drawing.Point(232, 19)
        Me.numExposureTimeDirect.MaxValue = 50000.0R
        Me.numExposureTimeDirect.Measurement = 10.0R
        Me.numExposureTimeDirect.MinValue = 10.0R
        Me.numExposureTimeDirect.Name = "numExposureTimeDirect"
        Me.numExposureTimeDirect.RefreshWindow = Nothing
        Me.numExposureTimeDirect.Size = New System.Drawing.Size(95, 20)
        Me.numExposureTimeDirect.StopChangeEvent = True
        Me.numExposureTimeDirect.TabIndex = 7
        Me.numExposureTimeDirect.TextIdent = ""
        Me.numExposureTimeDirect.TransparentBackground = False
        Me.numExposureTimeDirect.UnitNo = -1
        Me.numExposureTimeDirect.Value = 10.0R
        '
        'lblExposureTimeTitle
        '
        Me.lblExposureTimeTitle.DataIdent = ""
        Me.lblExposureTimeTitle.DataType = FZ_CustomControl.DATATYPE.XXX
        Me.lblExposureTimeTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblExposureTimeTitle.Location = New System.Drawing.Point(9, 23)
        Me.lblExposureTimeTitle.Name = "lblExposureTimeTitle"
        Me.lblExposureTimeTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblExposureTimeTitle.RefreshWindow = Nothing
        Me.lblExposureTimeTitle.Size = New System.Drawing.Size(135, 20)
        Me.lblExposureTimeTitle.StopChangeEvent = True
        Me.lblExposureTimeTitle.TabIndex = 0
        Me.lblExposureTimeTitle.Text = "シャッタスピード："
        Me.lblExposureTimeTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblExposureTimeTitle.TextIdent = ""
        Me.lblExposureTimeTitle.TransparentBackground = True
        Me.lblExposureTimeTitle.UnitNo = -1
        '
        'sldCameraGain
        '
        Me.sldCameraGain.DataIdent = "gain"
        Me.sldCameraGain.DataType = FZ_CustomControl.DATATYPE.INT
        Me.sldCameraGain.DecimalDigits = 0
        Me.sldCameraGain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldCameraGain.Interval = 100
        Me.sldCameraGain.LargeChange = 10.0R
        Me.sldCameraGain.Location = New System.Drawing.Point(161, 45)
        Me.sldCameraGain.MaxValue = 230.0R
        Me.sldCameraGain.Measurement = 0.0R
        Me.sldCameraGain.MinValue = 0.0R
        Me.sldCameraGain.Name = "sldCameraGain"
        Me.sldCameraGain.PushMargin = 500
        Me.sldCameraGain.RefreshWindow = Nothing
        Me.sldCameraGain.Size = New System.Drawing.Size(190, 70)
        Me.sldCameraGain.SliderStyle = FZ_CustomControl.ARRAYSTYLE.INTERVAL
        Me.sldCameraGain.SmallChange = 1.0R
        Me.sldCameraGain.StopChangeEvent = True
        Me.sldCameraGain.TabIndex = 8
        Me.sldCameraGain.TabStop = False
        Me.sldCameraGain.TextIdent = ""
        Me.sldCameraGain.TickFrequency = 10.0R
        Me.sldCameraGain.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldCameraGain.Title = ""
        Me.sldCameraGain.TrackBarOnly = False
        Me.sldCameraGain.TransparentBackground = True
        Me.sldCameraGain.UnitNo = -1
        '
        'btnHelp
        '
        Me.btnHelp.BorderColor = System.Drawing.Color.Empty
        Me.btnHelp.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnHelp.DataIdent = ""
        Me.btnHelp.DataType = FZ_CustomControl.DATATYPE.XXX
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
        Me.btnHelp.TabIndex = 43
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
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.XXX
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
        Me.btnCancel.TabIndex = 45
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = "Cancel"
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.XXX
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
        Me.btnOK.TabIndex = 44
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = "OK"
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.grpSetInputPattern)
        Me.TabPage8.Controls.Add(Me.grpSetLighting)
        Me.TabPage8.Controls.Add(Me.grpLineBright)
        Me.TabPage8.Controls.Add(Me.grpLightSelect)
        Me.TabPage8.Location = New System.Drawing.Point(4, 23)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(1016, 710)
        Me.TabPage8.TabIndex = 1
        Me.TabPage8.Text = "照明調整設定"
        '
        'grpSetInputPattern
        '
        Me.grpSetInputPattern.Controls.Add(Me.rboInputPattern8)
        Me.grpSetInputPattern.Controls.Add(Me.rboInputPattern4)
        Me.grpSetInputPattern.Controls.Add(Me.lblInputPattern)
        Me.grpSetInputPattern.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpSetInputPattern.FrameWidth = 2
        Me.grpSetInputPattern.Location = New System.Drawing.Point(3, 8)
        Me.grpSetInputPattern.Name = "grpSetInputPattern"
        Me.grpSetInputPattern.Size = New System.Drawing.Size(361, 54)
        Me.grpSetInputPattern.TabIndex = 0
        Me.grpSetInputPattern.TextIdent = ""
        Me.grpSetInputPattern.TitleColor = System.Drawing.Color.Black
        Me.grpSetInputPattern.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpSetInputPattern.TitleText = "撮像条件設定"
        Me.grpSetInputPattern.TransparentBackground = False
        '
        'rboInputPattern8
        '
        Me.rboInputPattern8.DataIdent = "inputPattern"
        Me.rboInputPattern8.DataType = FZ_CustomControl.DATATYPE.BOOL
        Me.rboInputPattern8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rboInputPattern8.Location = New System.Drawing.Point(281, 21)
        Me.rboInputPattern8.Name = "rboInputPattern8"
        Me.rboInputPattern8.RefreshWindow = Nothing
        Me.rboInputPattern8.Size = New System.Drawing.Size(70, 21)
        Me.rboInputPattern8.TabIndex = 2
        Me.rboInputPattern8.Text = "8枚"
        Me.rboInputPattern8.TextIdent = ""
        Me.rboInputPattern8.TransparentBackground = True
        Me.rboInputPattern8.UnitNo = -1
        Me.rboInputPattern8.Value = 1
        '
        'rboInputPattern4
        '
        Me.rboInputPattern4.DataIdent = "inputPattern"
        Me.rboInputPattern4.DataType = FZ_CustomControl.DATATYPE.BOOL
        Me.rboInputPattern4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rboInputPattern4.Location = New System.Drawing.Point(204, 21)
        Me.rboInputPattern4.Name = "rboInputPattern4"
        Me.rboInputPattern4.RefreshWindow = Nothing
        Me.rboInputPattern4.Size = New System.Drawing.Size(70, 21)
        Me.rboInputPattern4.TabIndex = 1
        Me.rboInputPattern4.Text = "4枚"
        Me.rboInputPattern4.TextIdent = ""
        Me.rboInputPattern4.TransparentBackground = True
        Me.rboInputPattern4.UnitNo = -1
        Me.rboInputPattern4.Value = 0
        '
        'lblInputPattern
        '
        Me.lblInputPattern.DataIdent = ""
        Me.lblInputPattern.DataType = FZ_CustomControl.DATATYPE.XXX
        Me.lblInputPattern.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblInputPattern.Location = New System.Drawing.Point(13, 23)
        Me.lblInputPattern.Name = "lblInputPattern"
        Me.lblInputPattern.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblInputPattern.RefreshWindow = Nothing
        Me.lblInputPattern.Size = New System.Drawing.Size(146, 20)
        Me.lblInputPattern.StopChangeEvent = True
        Me.lblInputPattern.TabIndex = 0
        Me.lblInputPattern.Text = "撮像パターン : "
        Me.lblInputPattern.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblInputPattern.TextIdent = ""
        Me.lblInputPattern.TransparentBackground = True
        Me.lblInputPattern.UnitNo = -1
        '
        'grpSetLighting
        '
        Me.grpSetLighting.Controls.Add(Me.lblChannelOffset)
        Me.grpSetLighting.Controls.Add(Me.lblChannelOffsetValue)
        Me.grpSetLighting.Controls.Add(Me.sldChannelOffset)
        Me.grpSetLighting.Controls.Add(Me.lblTypeWarnMsg)
        Me.grpSetLighting.Controls.Add(Me.sldLightGain)
        Me.grpSetLighting.Controls.Add(Me.rdoLightWidthTight)
        Me.grpSetLighting.Controls.Add(Me.rdoLightWidthNormal)
        Me.grpSetLighting.Controls.Add(Me.lblLightWidth)
        Me.grpSetLighting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpSetLighting.FrameWidth = 2
        Me.grpSetLighting.Location = New System.Drawing.Point(3, 68)
        Me.grpSetLighting.Name = "grpSetLighting"
        Me.grpSetLighting.Size = New System.Drawing.Size(361, 205)
        Me.grpSetLighting.TabIndex = 1
        Me.grpSetLighting.TextIdent = ""
        Me.grpSetLighting.TitleColor = System.Drawing.Color.Black
        Me.grpSetLighting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpSetLighting.TitleText = "照明調整設定"
        Me.grpSetLighting.TransparentBackground = False
        '
        'lblChannelOffset
        '
        Me.lblChannelOffset.DataIdent = ""
        Me.lblChannelOffset.DataType = FZ_CustomControl.DATATYPE.XXX
        Me.lblChannelOffset.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblChannelOffset.Location = New System.Drawing.Point(12, 80)
        Me.lblChannelOffset.Name = "lblChannelOffset"
        Me.lblChannelOffset.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblChannelOffset.RefreshWindow = Nothing
        Me.lblChannelOffset.Size = New System.Drawing.Size(112, 20)
        Me.lblChannelOffset.StopChangeEvent = True
        Me.lblChannelOffset.TabIndex = 46
        Me.lblChannelOffset.Text = "発光位置補正 ："
        Me.lblChannelOffset.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblChannelOffset.TextIdent = ""
        Me.lblChannelOffset.TransparentBackground = True
        Me.lblChannelOffset.UnitNo = -1
        '
        'lblChannelOffsetValue
        '
        Me.lblChannelOffsetValue.DataIdent = ""
        Me.lblChannelOffsetValue.DataType = FZ_CustomControl.DATATYPE.XXX
        Me.lblChannelOffsetValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblChannelOffsetValue.Location = New System.Drawing.Point(131, 80)
        Me.lblChannelOffsetValue.Name = "lblChannelOffsetValue"
        Me.lblChannelOffsetValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblChannelOffsetValue.RefreshWindow = Nothing
        Me.lblChannelOffsetValue.Size = New System.Drawing.Size(192, 18)
        Me.lblChannelOffsetValue.StopChangeEvent = True
        Me.lblChannelOffsetValue.TabIndex = 85
        Me.lblChannelOffsetValue.Text = "LabelEx2"
        Me.lblChannelOffsetValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblChannelOffsetValue.TextIdent = ""
        Me.lblChannelOffsetValue.TransparentBackground = True
        Me.lblChannelOffsetValue.UnitNo = -1
        '
        'sldChannelOffset
        '
        Me.sldChannelOffset.DataIdent = "channelOffset"
        Me.sldChannelOffset.DataType = FZ_CustomControl.DATATYPE.INT
        Me.sldChannelOffset.DecimalDigits = 0
        Me.sldChannelOffset.Interval = 100
        Me.sldChannelOffset.LargeChange = 1.0R
        Me.sldChannelOffset.Location = New System.Drawing.Point(121, 102)
        Me.sldChannelOffset.MaxValue = 8.0R
        Me.sldChannelOffset.Measurement = 0.0R
        Me.sldChannelOffset.MinValue = -8.0R
        Me.sldChannelOffset.Name = "sldChannelOffset"
        Me.sldChannelOffset.PushMargin = 500
        Me.sldChannelOffset.RefreshWindow = Nothing
        Me.sldChannelOffset.Size = New System.Drawing.Size(200, 45)
        Me.sldChannelOffset.SliderStyle = FZ_CustomControl.ARRAYSTYLE.INTERVAL
        Me.sldChannelOffset.SmallChange = 1.0R
        Me.sldChannelOffset.StopChangeEvent = True
        Me.sldChannelOffset.TabIndex = 84
        Me.sldChannelOffset.TabStop = False
        Me.sldChannelOffset.Text = "SliderSet1"
        Me.sldChannelOffset.TextIdent = ""
        Me.sldChannelOffset.TickFrequency = 1.0R
        Me.sldChannelOffset.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldChannelOffset.Title = "label"
        Me.sldChannelOffset.TrackBarOnly = True
        Me.sldChannelOffset.TransparentBackground = True
        Me.sldChannelOffset.UnitNo = -1
        '
        'lblTypeWarnMsg
        '
        Me.lblTypeWarnMsg.DataIdent = ""
        Me.lblTypeWarnMsg.DataType = FZ_CustomControl.DATATYPE.XXX
        Me.lblTypeWarnMsg.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTypeWarnMsg.ForeColor = System.Drawing.Color.Red
        Me.lblTypeWarnMsg.Location = New System.Drawing.Point(12, 150)
        Me.lblTypeWarnMsg.Name = "lblTypeWarnMsg"
        Me.lblTypeWarnMsg.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTypeWarnMsg.RefreshWindow = Nothing
        Me.lblTypeWarnMsg.Size = New System.Drawing.Size(320, 50)
        Me.lblTypeWarnMsg.StopChangeEvent = True
        Me.lblTypeWarnMsg.TabIndex = 83
        Me.lblTypeWarnMsg.Text = "(照明未接続時の警告文)"
        Me.lblTypeWarnMsg.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTypeWarnMsg.TextIdent = ""
        Me.lblTypeWarnMsg.TransparentBackground = True
        Me.lblTypeWarnMsg.UnitNo = -1
        Me.lblTypeWarnMsg.Visible = False
        '
        'sldLightGain
        '
        Me.sldLightGain.DataIdent = "lightGain"
        Me.sldLightGain.DataType = FZ_CustomControl.DATATYPE.INT
        Me.sldLightGain.DecimalDigits = 0
        Me.sldLightGain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldLightGain.Interval = 1
        Me.sldLightGain.LargeChange = 10.0R
        Me.sldLightGain.Location = New System.Drawing.Point(12, 48)
        Me.sldLightGain.MaxValue = 255.0R
        Me.sldLightGain.Measurement = 0.0R
        Me.sldLightGain.MinValue = 0.0R
        Me.sldLightGain.Name = "sldLightGain"
        Me.sldLightGain.PushMargin = 500
        Me.sldLightGain.RefreshWindow = Nothing
        Me.sldLightGain.Size = New System.Drawing.Size(328, 45)
        Me.sldLightGain.SliderStyle = FZ_CustomControl.ARRAYSTYLE.NORMAL
        Me.sldLightGain.SmallChange = 1.0R
        Me.sldLightGain.StopChangeEvent = True
        Me.sldLightGain.TabIndex = 45
        Me.sldLightGain.TabStop = False
        Me.sldLightGain.Text = "SliderSet1"
        Me.sldLightGain.TextIdent = ""
        Me.sldLightGain.TickFrequency = 10.0R
        Me.sldLightGain.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldLightGain.Title = ""
        Me.sldLightGain.TrackBarOnly = False
        Me.sldLightGain.TransparentBackground = True
        Me.sldLightGain.UnitNo = -1
        '
        'rdoLightWidthTight
        '
        Me.rdoLightWidthTight.DataIdent = "lightWidth"
        Me.rdoLightWidthTight.DataType = FZ_CustomControl.DATATYPE.BOOL
        Me.rdoLightWidthTight.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoLightWidthTight.Location = New System.Drawing.Point(242, 21)
        Me.rdoLightWidthTight.Name = "rdoLightWidthTight"
        Me.rdoLightWidthTight.RefreshWindow = Nothing
        Me.rdoLightWidthTight.Size = New System.Drawing.Size(53, 21)
        Me.rdoLightWidthTight.TabIndex = 1
        Me.rdoLightWidthTight.Text = "狭い"
        Me.rdoLightWidthTight.TextIdent = ""
        Me.rdoLightWidthTight.TransparentBackground = True
        Me.rdoLightWidthTight.UnitNo = -1
        Me.rdoLightWidthTight.Value = 1
        '
        'rdoLightWidthNormal
        '
        Me.rdoLightWidthNormal.DataIdent = "lightWidth"
        Me.rdoLightWidthNormal.DataType = FZ_CustomControl.DATATYPE.BOOL
        Me.rdoLightWidthNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoLightWidthNormal.Location = New System.Drawing.Point(150, 21)
        Me.rdoLightWidthNormal.Name = "rdoLightWidthNormal"
        Me.rdoLightWidthNormal.RefreshWindow = Nothing
        Me.rdoLightWidthNormal.Size = New System.Drawing.Size(71, 21)
        Me.rdoLightWidthNormal.TabIndex = 1
        Me.rdoLightWidthNormal.Text = "標準"
        Me.rdoLightWidthNormal.TextIdent = ""
        Me.rdoLightWidthNormal.TransparentBackground = True
        Me.rdoLightWidthNormal.UnitNo = -1
        Me.rdoLightWidthNormal.Value = 0
        '
        'lblLightWidth
        '
        Me.lblLightWidth.DataIdent = ""
        Me.lblLightWidth.DataType = FZ_CustomControl.DATATYPE.XXX
        Me.lblLightWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLightWidth.Location = New System.Drawing.Point(12, 23)
        Me.lblLightWidth.Name = "lblLightWidth"
        Me.lblLightWidth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLightWidth.RefreshWindow = Nothing
        Me.lblLightWidth.Size = New System.Drawing.Size(112, 20)
        Me.lblLightWidth.StopChangeEvent = True
        Me.lblLightWidth.TabIndex = 0
        Me.lblLightWidth.Text = "発光幅 ："
        Me.lblLightWidth.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLightWidth.TextIdent = ""
        Me.lblLightWidth.TransparentBackground = True
        Me.lblLightWidth.UnitNo = -1
        '
        'grpLineBright
        '
        Me.grpLineBright.Controls.Add(Me.chkLineBright)
        Me.grpLineBright.Controls.Add(Me.stdPosition)
        Me.grpLineBright.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLineBright.FrameWidth = 2
        Me.grpLineBright.Location = New System.Drawing.Point(3, 279)
        Me.grpLineBright.Name = "grpLineBright"
        Me.grpLineBright.Size = New System.Drawing.Size(361, 110)
        Me.grpLineBright.TabIndex = 2
        Me.grpLineBright.TextIdent = ""
        Me.grpLineBright.TitleColor = System.Drawing.Color.Black
        Me.grpLineBright.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpLineBright.TitleText = "ラインブライト"
        Me.grpLineBright.TransparentBackground = True
        '
        'chkLineBright
        '
        Me.chkLineBright.DataIdent = ""
        Me.chkLineBright.DataType = FZ_CustomControl.DATATYPE.XXX
        Me.chkLineBright.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkLineBright.Location = New System.Drawing.Point(10, 24)
        Me.chkLineBright.Name = "chkLineBright"
        Me.chkLineBright.RefreshWindow = Nothing
        Me.chkLineBright.Size = New System.Drawing.Size(165, 22)
        Me.chkLineBright.TabIndex = 0
        Me.chkLineBright.Text = "ラインブライト表示"
        Me.chkLineBright.TextIdent = ""
        Me.chkLineBright.UnitNo = -1
        Me.chkLineBright.ValueOff = 0
        Me.chkLineBright.ValueOn = 1
        '
        'stdPosition
        '
        Me.stdPosition.DataIdent = ""
        Me.stdPosition.DataIdentPosX = ""
        Me.stdPosition.DataIdentPosY = ""
        Me.stdPosition.DataType = FZ_CustomControl.DATATYPE.XXX
        Me.stdPosition.DecimalDigits = 0
        Me.stdPosition.Enabled = False
        Me.stdPosition.ImageWindow = Nothing
        Me.stdPosition.Interval = 100
        Me.stdPosition.Location = New System.Drawing.Point(140, 13)
        Me.stdPosition.MaxX = 9999.0R
        Me.stdPosition.MaxY = 9999.0R
        Me.stdPosition.MinX = 0.0R
        Me.stdPosition.MinY = 0.0R
        Me.stdPosition.Name = "stdPosition"
        Me.stdPosition.Position = New System.Drawing.Point(0, 0)
        Me.stdPosition.PositionX = 0.0R
        Me.stdPosition.PositionY = 0.0R
        Me.stdPosition.PushChange = 1.0R
        Me.stdPosition.PushMargin = 500
        Me.stdPosition.RefreshWindow = Nothing
        Me.stdPosition.Size = New System.Drawing.Size(215, 90)
        Me.stdPosition.StopChangeEvent = True
        Me.stdPosition.TabIndex = 1
        Me.stdPosition.Text = "StandardSet1"
        Me.stdPosition.TextIdent = ""
        Me.stdPosition.TransparentBackground = True
        Me.stdPosition.UnitNo = -1
        '
        'grpLightSelect
        '
        Me.grpLightSelect.Controls.Add(Me.cmbBoxLightMode)
        Me.grpLightSelect.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLightSelect.FrameWidth = 2
        Me.grpLightSelect.Location = New System.Drawing.Point(172, 500)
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
        Me.cmbBoxLightMode.DataType = FZ_CustomControl.DATATYPE.INT
    End Sub

End Class
