Partial Class NormalForm
	Inherits ProcItemForm.ProcItemForm

	'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
	'Windows フォーム デザイナーを使用して変更できます。  
	'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        '
        'cmbMaskSize
        '
        Me.cmbMaskSize.Size = New System.Drawing.Size(172, 21)
        Me.cmbMaskSize.TabIndex = 60
        Me.cmbMaskSize.UnitNo = -1
        '
        'labelMaskSize
        '
        Me.labelMaskSize.DataIdent = ""
        Me.labelMaskSize.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.labelMaskSize.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.labelMaskSize.Location = New System.Drawing.Point(9, 31)
        Me.labelMaskSize.Name = "labelMaskSize"
        Me.labelMaskSize.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.labelMaskSize.RefreshWindow = Nothing
        Me.labelMaskSize.Size = New System.Drawing.Size(109, 20)
        Me.labelMaskSize.StopChangeEvent = True
        Me.labelMaskSize.TabIndex = 59
        Me.labelMaskSize.Text = "マスクサイズ："
        Me.labelMaskSize.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.labelMaskSize.TextIdent = "MaskSize"
        Me.labelMaskSize.TransparentBackground = True
        Me.labelMaskSize.UnitNo = -1
        '
        'chkModelEdgeAuto
        '
        Me.chkModelEdgeAuto.DataIdent = "edgeLevelModelAuto"
        Me.chkModelEdgeAuto.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.chkModelEdgeAuto.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkModelEdgeAuto.Location = New System.Drawing.Point(124, 55)
        Me.chkModelEdgeAuto.Name = "chkModelEdgeAuto"
        Me.chkModelEdgeAuto.RefreshWindow = Me.imgMain
        Me.chkModelEdgeAuto.Size = New System.Drawing.Size(145, 22)
        Me.chkModelEdgeAuto.TabIndex = 58
        Me.chkModelEdgeAuto.Text = "自動　　"
        Me.chkModelEdgeAuto.TextIdent = "Auto"
        Me.chkModelEdgeAuto.UnitNo = -1
        Me.chkModelEdgeAuto.ValueOff = 0
        Me.chkModelEdgeAuto.ValueOn = 1
        '
        'sldEdgeLevelModel
        '
        Me.sldEdgeLevelModel.DataIdent = "edgeLevelModel"
        Me.sldEdgeLevelModel.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.sldEdgeLevelModel.DecimalDigits = 0
        Me.sldEdgeLevelModel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldEdgeLevelModel.Interval = 100
        Me.sldEdgeLevelModel.LargeChange = 10
        Me.sldEdgeLevelModel.Location = New System.Drawing.Point(12, 83)
        Me.sldEdgeLevelModel.MaxValue = 1024.0R
        Me.sldEdgeLevelModel.Measurement = 20.0R
        Me.sldEdgeLevelModel.MinValue = 0.0R
        Me.sldEdgeLevelModel.Name = "sldEdgeLevelModel"
        Me.sldEdgeLevelModel.PushMargin = 500
        Me.sldEdgeLevelModel.RefreshWindow = Me.imgMain
        Me.sldEdgeLevelModel.Size = New System.Drawing.Size(322, 45)
        Me.sldEdgeLevelModel.SliderStyle = FZ_CustomControl.ARRAYSTYLE.TRACK
        Me.sldEdgeLevelModel.SmallChange = 1
        Me.sldEdgeLevelModel.StopChangeEvent = True
        Me.sldEdgeLevelModel.TabIndex = 3
        Me.sldEdgeLevelModel.TabStop = False
        Me.sldEdgeLevelModel.TextIdent = ""
        Me.sldEdgeLevelModel.TickFrequency = 100
        Me.sldEdgeLevelModel.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldEdgeLevelModel.Title = ""
        Me.sldEdgeLevelModel.TrackBarOnly = False
        Me.sldEdgeLevelModel.TransparentBackground = True
        Me.sldEdgeLevelModel.UnitNo = -1
        '
        'LabelEx3
        '
        Me.LabelEx3.DataIdent = ""
        Me.LabelEx3.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.LabelEx3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx3.Location = New System.Drawing.Point(9, 57)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx3.RefreshWindow = Nothing
        Me.LabelEx3.Size = New System.Drawing.Size(134, 20)
        Me.LabelEx3.StopChangeEvent = True
        Me.LabelEx3.TabIndex = 2
        Me.LabelEx3.Text = "エッジレベル ： "
        Me.LabelEx3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx3.TextIdent = "EdgeLevel"
        Me.LabelEx3.TransparentBackground = True
        Me.LabelEx3.UnitNo = -1
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Controls.Add(Me.chkHighSpeed)
        Me.GroupPanel1.Controls.Add(Me.chkScale)
        Me.GroupPanel1.Controls.Add(Me.lblScale)
        Me.GroupPanel1.Controls.Add(Me.limScale)
        Me.GroupPanel1.Controls.Add(Me.chkReverse)
        Me.GroupPanel1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel1.FrameWidth = 2
        Me.GroupPanel1.Location = New System.Drawing.Point(3, 3)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(353, 150)
        Me.GroupPanel1.TabIndex = 58
        Me.GroupPanel1.TextIdent = "ModelParam"
        Me.GroupPanel1.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel1.TitleText = "モデルパラメータ"
        Me.GroupPanel1.TransparentBackground = True
        '
        'chkHighSpeed
        '
        Me.chkHighSpeed.DataIdent = "highSpeedMode"
        Me.chkHighSpeed.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.chkHighSpeed.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkHighSpeed.Location = New System.Drawing.Point(12, 116)
        Me.chkHighSpeed.Name = "chkHighSpeed"
        Me.chkHighSpeed.RefreshWindow = Nothing
        Me.chkHighSpeed.Size = New System.Drawing.Size(202, 21)
        Me.chkHighSpeed.TabIndex = 63
        Me.chkHighSpeed.Text = "高速アライメントモード"
        Me.chkHighSpeed.TextIdent = "HighSpeedAliMode"
        Me.chkHighSpeed.UnitNo = -1
        Me.chkHighSpeed.ValueOff = 0
        Me.chkHighSpeed.ValueOn = 1
        '
        'chkScale
        '
        Me.chkScale.DataIdent = "changeSize"
        Me.chkScale.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.chkScale.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkScale.Location = New System.Drawing.Point(12, 60)
        Me.chkScale.Name = "chkScale"
        Me.chkScale.RefreshWindow = Nothing
        Me.chkScale.Size = New System.Drawing.Size(109, 18)
        Me.chkScale.TabIndex = 59
        Me.chkScale.Text = "大きさ変動"
        Me.chkScale.TextIdent = "Scaling"
        Me.chkScale.UnitNo = -1
        Me.chkScale.ValueOff = 0
        Me.chkScale.ValueOn = 1
        '
        'lblScale
        '
        Me.lblScale.DataIdent = ""
        Me.lblScale.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.lblScale.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblScale.Location = New System.Drawing.Point(36, 85)
        Me.lblScale.Name = "lblScale"
        Me.lblScale.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblScale.RefreshWindow = Nothing
        Me.lblScale.Size = New System.Drawing.Size(95, 18)
        Me.lblScale.StopChangeEvent = True
        Me.lblScale.TabIndex = 60
        Me.lblScale.Text = "変動範囲 : "
        Me.lblScale.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblScale.TextIdent = "ScaleRange"
        Me.lblScale.TransparentBackground = True
        Me.lblScale.UnitNo = -1
        '
        'limScale
        '
        Me.limScale.ArrayMode = FZ_CustomControl.ARRAYSTYLE.TRACK
        Me.limScale.DataIdent = ""
        Me.limScale.DataIdentLow = "lowerChangeSize"
        Me.limScale.DataIdentUpp = "upperChangeSize"
        Me.limScale.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.limScale.DecimalDigits = 0
        Me.limScale.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limScale.Location = New System.Drawing.Point(156, 85)
        Me.limScale.LowValue = 90.0R
        Me.limScale.MaxValue = 200.0R
        Me.limScale.MinValue = 50.0R
        Me.limScale.Name = "limScale"
        Me.limScale.RefreshWindow = Nothing
        Me.limScale.Size = New System.Drawing.Size(174, 20)
        Me.limScale.StopChangeEvent = True
        Me.limScale.TabIndex = 58
        Me.limScale.TextIdent = ""
        Me.limScale.TransparentBackground = True
        Me.limScale.UnitNo = -1
        Me.limScale.UppValue = 110.0R
        '
        'chkReverse
        '
        Me.chkReverse.DataIdent = "reverse"
        Me.chkReverse.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.chkReverse.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkReverse.Location = New System.Drawing.Point(12, 31)
        Me.chkReverse.Name = "chkReverse"
        Me.chkReverse.RefreshWindow = Nothing
        Me.chkReverse.Size = New System.Drawing.Size(145, 22)
        Me.chkReverse.TabIndex = 57
        Me.chkReverse.Text = "白黒反転　　　　"
        Me.chkReverse.TextIdent = "BrightReverse"
        Me.chkReverse.UnitNo = -1
        Me.chkReverse.ValueOff = 0
        Me.chkReverse.ValueOn = 1
        '
        'grpImageRegist
        '
        Me.grpImageRegist.Controls.Add(Me.lblModelRegMes)
        Me.grpImageRegist.Controls.Add(Me.btnModelDel)
        Me.grpImageRegist.Controls.Add(Me.btnReRegist)
        Me.grpImageRegist.Controls.Add(Me.btnModelDisp)
        Me.grpImageRegist.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpImageRegist.FrameWidth = 2
        Me.grpImageRegist.Location = New System.Drawing.Point(13, 580)
        Me.grpImageRegist.Name = "grpImageRegist"
        Me.grpImageRegist.Size = New System.Drawing.Size(341, 73)
        Me.grpImageRegist.TabIndex = 4
        Me.grpImageRegist.TextIdent = "ModelRegImage"
        Me.grpImageRegist.TitleColor = System.Drawing.Color.Black
        Me.grpImageRegist.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpImageRegist.TitleText = "モデル登録画像"
        Me.grpImageRegist.TransparentBackground = True
        '
        'lblModelRegMes
        '
        Me.lblModelRegMes.DataIdent = ""
        Me.lblModelRegMes.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.lblModelRegMes.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblModelRegMes.ForeColor = System.Drawing.Color.Red
        Me.lblModelRegMes.Location = New System.Drawing.Point(9, 53)
        Me.lblModelRegMes.Name = "lblModelRegMes"
        Me.lblModelRegMes.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblModelRegMes.RefreshWindow = Nothing
        Me.lblModelRegMes.Size = New System.Drawing.Size(297, 15)
        Me.lblModelRegMes.StopChangeEvent = True
        Me.lblModelRegMes.TabIndex = 24
        Me.lblModelRegMes.Text = "モデル登録画像が保存されていません"
        Me.lblModelRegMes.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblModelRegMes.TextIdent = "ModelNoSaveMessage"
        Me.lblModelRegMes.TransparentBackground = True
        Me.lblModelRegMes.UnitNo = -1
        '
        'btnModelDel
        '
        Me.btnModelDel.BorderColor = System.Drawing.Color.Empty
        Me.btnModelDel.ButtonStyle = FZ_CustomControl.ButtonStyle.Office2007
        Me.btnModelDel.DataIdent = "autoModelDelete"
        Me.btnModelDel.DataType = FZ_CustomControl.DATATYPE.BIT_SETBTN
        Me.btnModelDel.DropDownMenu = Nothing
        Me.btnModelDel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnModelDel.Icon = Nothing
        Me.btnModelDel.IconDisabled = Nothing
        Me.btnModelDel.ImageDisabled = Nothing
        Me.btnModelDel.ImageEnabledOFF = Nothing
        Me.btnModelDel.ImageEnabledON = Nothing
        Me.btnModelDel.Location = New System.Drawing.Point(239, 21)
        Me.btnModelDel.Name = "btnModelDel"
        Me.btnModelDel.RefreshWindow = Nothing
        Me.btnModelDel.Size = New System.Drawing.Size(67, 29)
        Me.btnModelDel.StopChangeEvent = True
        Me.btnModelDel.TabIndex = 10
        Me.btnModelDel.Text = "削除"
        Me.btnModelDel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnModelDel.TextIdent = "Del"
        Me.btnModelDel.TransparentBackground = True
        Me.btnModelDel.UnitNo = -1
        '
        'btnReRegist
        '
        Me.btnReRegist.BorderColor = System.Drawing.Color.Empty
        Me.btnReRegist.ButtonStyle = FZ_CustomControl.ButtonStyle.Office2007
        Me.btnReRegist.DataIdent = "modelUpdate"
        Me.btnReRegist.DataType = FZ_CustomControl.DATATYPE.BIT_SETBTN
        Me.btnReRegist.DropDownMenu = Nothing
        Me.btnReRegist.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnReRegist.Icon = Nothing
        Me.btnReRegist.IconDisabled = Nothing
        Me.btnReRegist.ImageDisabled = Nothing
        Me.btnReRegist.ImageEnabledOFF = Nothing
        Me.btnReRegist.ImageEnabledON = Nothing
        Me.btnReRegist.Location = New System.Drawing.Point(124, 21)
        Me.btnReRegist.Name = "btnReRegist"
        Me.btnReRegist.RefreshWindow = Nothing
        Me.btnReRegist.Size = New System.Drawing.Size(97, 29)
        Me.btnReRegist.StopChangeEvent = True
        Me.btnReRegist.TabIndex = 9
        Me.btnReRegist.Text = "モデル再登録"
        Me.btnReRegist.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnReRegist.TextIdent = "ModelReregist"
        Me.btnReRegist.TransparentBackground = True
        Me.btnReRegist.UnitNo = -1
        '
        'btnModelDisp
        '
        Me.btnModelDisp.BorderColor = System.Drawing.Color.Empty
        Me.btnModelDisp.ButtonStyle = FZ_CustomControl.ButtonStyle.Office2007
        Me.btnModelDisp.DataIdent = ""
        Me.btnModelDisp.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.btnModelDisp.DropDownMenu = Nothing
        Me.btnModelDisp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnModelDisp.Icon = Nothing
        Me.btnModelDisp.IconDisabled = Nothing
        Me.btnModelDisp.ImageDisabled = Nothing
        Me.btnModelDisp.ImageEnabledOFF = Nothing
        Me.btnModelDisp.ImageEnabledON = Nothing
        Me.btnModelDisp.Location = New System.Drawing.Point(9, 21)
        Me.btnModelDisp.Name = "btnModelDisp"
        Me.btnModelDisp.RefreshWindow = Nothing
        Me.btnModelDisp.Size = New System.Drawing.Size(97, 29)
        Me.btnModelDisp.StopChangeEvent = True
        Me.btnModelDisp.TabIndex = 7
        Me.btnModelDisp.Text = "登録画像表示"
        Me.btnModelDisp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnModelDisp.TextIdent = "ModelDisp"
        Me.btnModelDisp.TransparentBackground = True
        Me.btnModelDisp.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Office2007
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = CType(resources.GetObject("btnCancel.ImageDisabled"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledOFF = CType(resources.GetObject("btnCancel.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledON = CType(resources.GetObject("btnCancel.ImageEnabledON"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(287, 659)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = "Cancel"
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Office2007
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = CType(resources.GetObject("btnOK.ImageDisabled"), System.Drawing.Image)
        Me.btnOK.ImageEnabledOFF = CType(resources.GetObject("btnOK.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnOK.ImageEnabledON = CType(resources.GetObject("btnOK.ImageEnabledON"), System.Drawing.Image)
        Me.btnOK.Location = New System.Drawing.Point(201, 659)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = "OK"
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'grpModelCreate
        '
        Me.grpModelCreate.Controls.Add(Me.lblModelRegWarnMsg)
        Me.grpModelCreate.Controls.Add(Me.chkSaveModelImage2)
        Me.grpModelCreate.Controls.Add(Me.grpMidPositionSet)
        Me.grpModelCreate.Controls.Add(Me.btnImageSave)
        Me.grpModelCreate.Controls.Add(Me.btnRegist)
        Me.grpModelCreate.Controls.Add(Me.btnImageDetail)
        Me.grpModelCreate.Controls.Add(Me.grpColour)
        Me.grpModelCreate.Controls.Add(Me.grpGraphicType)
        Me.grpModelCreate.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpModelCreate.FrameWidth = 2
        Me.grpModelCreate.Location = New System.Drawing.Point(13, 46)
        Me.grpModelCreate.Name = "grpModelCreate"
        Me.grpModelCreate.Size = New System.Drawing.Size(341, 534)
        Me.grpModelCreate.TabIndex = 5
        Me.grpModelCreate.TextIdent = ""
        Me.grpModelCreate.TitleColor = System.Drawing.Color.Black
        Me.grpModelCreate.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpModelCreate.TitleText = ""
        Me.grpModelCreate.TransparentBackground = False
        '
        'lblModelRegWarnMsg
        '
        Me.lblModelRegWarnMsg.DataIdent = ""
        Me.lblModelRegWarnMsg.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.lblModelRegWarnMsg.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblModelRegWarnMsg.ForeColor = System.Drawing.Color.Red
        Me.lblModelRegWarnMsg.Location = New System.Drawing.Point(170, 476)
        Me.lblModelRegWarnMsg.Name = "lblModelRegWarnMsg"
        Me.lblModelRegWarnMsg.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblModelRegWarnMsg.RefreshWindow = Nothing
        Me.lblModelRegWarnMsg.Size = New System.Drawing.Size(165, 22)
        Me.lblModelRegWarnMsg.StopChangeEvent = True
        Me.lblModelRegWarnMsg.TabIndex = 54
        Me.lblModelRegWarnMsg.Text = "モデル登録してください"
        Me.lblModelRegWarnMsg.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblModelRegWarnMsg.TextIdent = "MessageModelRegister"
        Me.lblModelRegWarnMsg.TransparentBackground = True
        Me.lblModelRegWarnMsg.UnitNo = -1
        Me.lblModelRegWarnMsg.Visible = False
        '
        'chkSaveModelImage2
        '
        Me.chkSaveModelImage2.DataIdent = "saveModelimage"
        Me.chkSaveModelImage2.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.chkSaveModelImage2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkSaveModelImage2.Location = New System.Drawing.Point(8, 475)
        Me.chkSaveModelImage2.Name = "chkSaveModelImage2"
        Me.chkSaveModelImage2.RefreshWindow = Nothing
        Me.chkSaveModelImage2.Size = New System.Drawing.Size(166, 22)
        Me.chkSaveModelImage2.TabIndex = 47
        Me.chkSaveModelImage2.Text = "モデル登録画像を保存"
        Me.chkSaveModelImage2.TextIdent = "MakeModel"
        Me.chkSaveModelImage2.UnitNo = -1
        Me.chkSaveModelImage2.ValueOff = 0
        Me.chkSaveModelImage2.ValueOn = 1
        '
        'grpMidPositionSet
        '
        Me.grpMidPositionSet.Controls.Add(Me.ValueSetControl1)
        Me.grpMidPositionSet.Controls.Add(Me.lbTurnAngle)
        Me.grpMidPositionSet.Controls.Add(Me.stdsetMidPosition)
        Me.grpMidPositionSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMidPositionSet.FrameWidth = 2
        Me.grpMidPositionSet.Location = New System.Drawing.Point(7, 330)
        Me.grpMidPositionSet.Name = "grpMidPositionSet"
        Me.grpMidPositionSet.Size = New System.Drawing.Size(323, 141)
        Me.grpMidPositionSet.TabIndex = 55
        Me.grpMidPositionSet.TextIdent = "MidPositionSet"
        Me.grpMidPositionSet.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpMidPositionSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpMidPositionSet.TitleText = "中心座標設定"
        Me.grpMidPositionSet.TransparentBackground = False
        '
        'ValueSetControl1
        '
        Me.ValueSetControl1.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TRACK
        Me.ValueSetControl1.DataIdent = "turnAngle"
        Me.ValueSetControl1.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.ValueSetControl1.DecimalDigits = 4
        Me.ValueSetControl1.Interval = 100
        Me.ValueSetControl1.Location = New System.Drawing.Point(143, 112)
        Me.ValueSetControl1.MaxValue = 180.0R
        Me.ValueSetControl1.MinValue = -180.0R
        Me.ValueSetControl1.Name = "ValueSetControl1"
        Me.ValueSetControl1.PushChange = 0.1R
        Me.ValueSetControl1.PushMargin = 500
        Me.ValueSetControl1.RefreshWindow = Me.imgMain
        Me.ValueSetControl1.Size = New System.Drawing.Size(156, 25)
        Me.ValueSetControl1.StopChangeEvent = True
        Me.ValueSetControl1.TabIndex = 61
        Me.ValueSetControl1.TextIdent = ""
        Me.ValueSetControl1.TransparentBackground = True
        Me.ValueSetControl1.UnitNo = -1
        Me.ValueSetControl1.Value = 0.0R
        '
        'lbTurnAngle
        '
        Me.lbTurnAngle.DataIdent = ""
        Me.lbTurnAngle.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.lbTurnAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lbTurnAngle.Location = New System.Drawing.Point(12, 118)
        Me.lbTurnAngle.Name = "lbTurnAngle"
        Me.lbTurnAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbTurnAngle.RefreshWindow = Nothing
        Me.lbTurnAngle.Size = New System.Drawing.Size(125, 18)
        Me.lbTurnAngle.StopChangeEvent = True
        Me.lbTurnAngle.TabIndex = 60
        Me.lbTurnAngle.Text = "回転角度 :"
        Me.lbTurnAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbTurnAngle.TextIdent = "rotaAngle"
        Me.lbTurnAngle.TransparentBackground = True
        Me.lbTurnAngle.UnitNo = -1
        '
        'stdsetMidPosition
        '
        Me.stdsetMidPosition.DataIdent = ""
        Me.stdsetMidPosition.DataIdentPosX = "midPositionX"
        Me.stdsetMidPosition.DataIdentPosY = "midPositionY"
        Me.stdsetMidPosition.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.stdsetMidPosition.DecimalDigits = 0
        Me.stdsetMidPosition.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.stdsetMidPosition.ImageWindow = Me.imgMain
        Me.stdsetMidPosition.Interval = 100
        Me.stdsetMidPosition.Location = New System.Drawing.Point(9, 16)
        Me.stdsetMidPosition.MaxX = 99999.0R
        Me.stdsetMidPosition.MaxY = 99999.0R
        Me.stdsetMidPosition.MinX = 0.0R
        Me.stdsetMidPosition.MinY = 0.0R
        Me.stdsetMidPosition.Name = "stdsetMidPosition"
        Me.stdsetMidPosition.Position = New System.Drawing.Point(510, 80)
        Me.stdsetMidPosition.PositionX = 510.0R
        Me.stdsetMidPosition.PositionY = 80.0R
        Me.stdsetMidPosition.PushChange = 1.0R
        Me.stdsetMidPosition.PushMargin = 500
        Me.stdsetMidPosition.RefreshWindow = Me.imgMain
        Me.stdsetMidPosition.Size = New System.Drawing.Size(304, 90)
        Me.stdsetMidPosition.StopChangeEvent = False
        Me.stdsetMidPosition.TabIndex = 0
        Me.stdsetMidPosition.TextIdent = ""
        Me.stdsetMidPosition.TransparentBackground = True
        Me.stdsetMidPosition.UnitNo = -1
        '
        'btnImageSave
        '
        Me.btnImageSave.BorderColor = System.Drawing.Color.Empty
        Me.btnImageSave.ButtonStyle = FZ_CustomControl.ButtonStyle.Office2007
        Me.btnImageSave.DataIdent = "saveImageFile"
        Me.btnImageSave.DataType = FZ_CustomControl.DATATYPE.BIT_SETBTN
        Me.btnImageSave.DropDownMenu = Nothing
        Me.btnImageSave.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnImageSave.Icon = Nothing
        Me.btnImageSave.IconDisabled = Nothing
        Me.btnImageSave.ImageDisabled = Nothing
        Me.btnImageSave.ImageEnabledOFF = Nothing
        Me.btnImageSave.ImageEnabledON = Nothing
        Me.btnImageSave.Location = New System.Drawing.Point(124, 498)
        Me.btnImageSave.Name = "btnImageSave"
        Me.btnImageSave.RefreshWindow = Nothing
        Me.btnImageSave.Size = New System.Drawing.Size(90, 29)
        Me.btnImageSave.StopChangeEvent = True
        Me.btnImageSave.TabIndex = 5
        Me.btnImageSave.Text = "画像保存"
        Me.btnImageSave.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnImageSave.TextIdent = "ImageSave"
        Me.btnImageSave.TransparentBackground = True
        Me.btnImageSave.UnitNo = -1
        '
        'btnRegist
        '
        Me.btnRegist.BorderColor = System.Drawing.Color.Empty
        Me.btnRegist.ButtonStyle = FZ_CustomControl.ButtonStyle.Office2007
        Me.btnRegist.DataIdent = "modelRegist"
        Me.btnRegist.DataType = FZ_CustomControl.DATATYPE.BIT_SETBTN
        Me.btnRegist.DropDownMenu = Nothing
        Me.btnRegist.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnRegist.Icon = Nothing
        Me.btnRegist.IconDisabled = Nothing
        Me.btnRegist.ImageDisabled = Nothing
        Me.btnRegist.ImageEnabledOFF = Nothing
        Me.btnRegist.ImageEnabledON = Nothing
        Me.btnRegist.Location = New System.Drawing.Point(8, 498)
        Me.btnRegist.Name = "btnRegist"
        Me.btnRegist.RefreshWindow = Nothing
        Me.btnRegist.Size = New System.Drawing.Size(90, 29)
        Me.btnRegist.StopChangeEvent = True
        Me.btnRegist.TabIndex = 4
        Me.btnRegist.Text = "登録"
        Me.btnRegist.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRegist.TextIdent = "Regist"
        Me.btnRegist.TransparentBackground = True
        Me.btnRegist.UnitNo = -1
        '
        'btnImageDetail
        '
        Me.btnImageDetail.BorderColor = System.Drawing.Color.Empty
        Me.btnImageDetail.ButtonStyle = FZ_CustomControl.ButtonStyle.Office2007
        Me.btnImageDetail.DataIdent = ""
        Me.btnImageDetail.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.btnImageDetail.DropDownMenu = Nothing
        Me.btnImageDetail.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnImageDetail.Icon = Nothing
        Me.btnImageDetail.IconDisabled = Nothing
        Me.btnImageDetail.ImageDisabled = Nothing
        Me.btnImageDetail.ImageEnabledOFF = Nothing
        Me.btnImageDetail.ImageEnabledON = Nothing
        Me.btnImageDetail.Location = New System.Drawing.Point(240, 498)
        Me.btnImageDetail.Name = "btnImageDetail"
        Me.btnImageDetail.RefreshWindow = Nothing
        Me.btnImageDetail.Size = New System.Drawing.Size(90, 29)
        Me.btnImageDetail.StopChangeEvent = True
        Me.btnImageDetail.TabIndex = 3
        Me.btnImageDetail.Text = "詳細設定"
        Me.btnImageDetail.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnImageDetail.TextIdent = "DetailSetting"
        Me.btnImageDetail.TransparentBackground = True
        Me.btnImageDetail.UnitNo = -1
        '
        'grpColour
        '
        Me.grpColour.Controls.Add(Me.numBackViewValue2)
        Me.grpColour.Controls.Add(Me.lblBackView)
        Me.grpColour.Controls.Add(Me.numFrontViewValue2)
        Me.grpColour.Controls.Add(Me.lblFrontView)
        Me.grpColour.Controls.Add(Me.btnColorSet)
        Me.grpColour.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpColour.FrameWidth = 2
        Me.grpColour.Location = New System.Drawing.Point(7, 253)
        Me.grpColour.Name = "grpColour"
        Me.grpColour.Size = New System.Drawing.Size(323, 78)
        Me.grpColour.TabIndex = 56
        Me.grpColour.TextIdent = "Colour"
        Me.grpColour.TitleColor = System.Drawing.Color.Black
        Me.grpColour.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpColour.TitleText = "色"
        Me.grpColour.TransparentBackground = False
        '
        'numBackViewValue2
        '
        Me.numBackViewValue2.BackColor = System.Drawing.Color.White
        Me.numBackViewValue2.DataIdent = "backViewValue"
        Me.numBackViewValue2.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.numBackViewValue2.DecimalDigits = 0
        Me.numBackViewValue2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numBackViewValue2.ForeColor = System.Drawing.Color.Black
        Me.numBackViewValue2.Location = New System.Drawing.Point(243, 18)
        Me.numBackViewValue2.MaxValue = 255.0R
        Me.numBackViewValue2.Measurement = 1.0R
        Me.numBackViewValue2.MinValue = 1.0R
        Me.numBackViewValue2.Name = "numBackViewValue2"
        Me.numBackViewValue2.RefreshWindow = Me.imgMain
        Me.numBackViewValue2.Size = New System.Drawing.Size(70, 20)
        Me.numBackViewValue2.StopChangeEvent = True
        Me.numBackViewValue2.TabIndex = 56
        Me.numBackViewValue2.TextIdent = ""
        Me.numBackViewValue2.TransparentBackground = False
        Me.numBackViewValue2.UnitNo = -1
        Me.numBackViewValue2.Value = 1.0R
        '
        'lblBackView
        '
        Me.lblBackView.DataIdent = ""
        Me.lblBackView.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.lblBackView.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblBackView.Location = New System.Drawing.Point(167, 22)
        Me.lblBackView.Name = "lblBackView"
        Me.lblBackView.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBackView.RefreshWindow = Nothing
        Me.lblBackView.Size = New System.Drawing.Size(70, 16)
        Me.lblBackView.StopChangeEvent = True
        Me.lblBackView.TabIndex = 55
        Me.lblBackView.Text = "背景色 :"
        Me.lblBackView.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBackView.TextIdent = "BackView"
        Me.lblBackView.TransparentBackground = True
        Me.lblBackView.UnitNo = -1
        '
        'numFrontViewValue2
        '
        Me.numFrontViewValue2.BackColor = System.Drawing.Color.White
        Me.numFrontViewValue2.DataIdent = "frontViewValue"
        Me.numFrontViewValue2.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.numFrontViewValue2.DecimalDigits = 0
        Me.numFrontViewValue2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numFrontViewValue2.ForeColor = System.Drawing.Color.Black
        Me.numFrontViewValue2.Location = New System.Drawing.Point(79, 18)
        Me.numFrontViewValue2.MaxValue = 255.0R
        Me.numFrontViewValue2.Measurement = 255.0R
        Me.numFrontViewValue2.MinValue = 1.0R
        Me.numFrontViewValue2.Name = "numFrontViewValue2"
        Me.numFrontViewValue2.RefreshWindow = Me.imgMain
        Me.numFrontViewValue2.Size = New System.Drawing.Size(70, 20)
        Me.numFrontViewValue2.StopChangeEvent = True
        Me.numFrontViewValue2.TabIndex = 54
        Me.numFrontViewValue2.TextIdent = ""
        Me.numFrontViewValue2.TransparentBackground = False
        Me.numFrontViewValue2.UnitNo = -1
        Me.numFrontViewValue2.Value = 255.0R
        '
        'lblFrontView
        '
        Me.lblFrontView.DataIdent = ""
        Me.lblFrontView.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.lblFrontView.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFrontView.Location = New System.Drawing.Point(9, 22)
        Me.lblFrontView.Name = "lblFrontView"
        Me.lblFrontView.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFrontView.RefreshWindow = Nothing
        Me.lblFrontView.Size = New System.Drawing.Size(70, 16)
        Me.lblFrontView.StopChangeEvent = True
        Me.lblFrontView.TabIndex = 53
        Me.lblFrontView.Text = "前景色 :"
        Me.lblFrontView.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFrontView.TextIdent = "FrontView"
        Me.lblFrontView.TransparentBackground = True
        Me.lblFrontView.UnitNo = -1
        '
        'btnColorSet
        '
        Me.btnColorSet.BorderColor = System.Drawing.Color.Empty
        Me.btnColorSet.ButtonStyle = FZ_CustomControl.ButtonStyle.Office2007
        Me.btnColorSet.DataIdent = "btnColorSet"
        Me.btnColorSet.DataType = FZ_CustomControl.DATATYPE.BIT_SETBTN
        Me.btnColorSet.DropDownMenu = Nothing
        Me.btnColorSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnColorSet.Icon = Nothing
        Me.btnColorSet.IconDisabled = Nothing
        Me.btnColorSet.ImageDisabled = Nothing
        Me.btnColorSet.ImageEnabledOFF = Nothing
        Me.btnColorSet.ImageEnabledON = Nothing
        Me.btnColorSet.Location = New System.Drawing.Point(217, 43)
        Me.btnColorSet.Name = "btnColorSet"
        Me.btnColorSet.RefreshWindow = Nothing
        Me.btnColorSet.Size = New System.Drawing.Size(97, 29)
        Me.btnColorSet.StopChangeEvent = True
        Me.btnColorSet.TabIndex = 10
        Me.btnColorSet.Text = "色指定"
        Me.btnColorSet.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnColorSet.TextIdent = "SetColor"
        Me.btnColorSet.TransparentBackground = True
        Me.btnColorSet.UnitNo = -1
        '
        'grpGraphicType
        '
        Me.grpGraphicType.Controls.Add(Me.rdoDiamond)
        Me.grpGraphicType.Controls.Add(Me.valSmoothCount)
        Me.grpGraphicType.Controls.Add(Me.valOffset)
        Me.grpGraphicType.Controls.Add(Me.lblSmoothCount)
        Me.grpGraphicType.Controls.Add(Me.lblOffset)
        Me.grpGraphicType.Controls.Add(Me.chkMidEmpty)
        Me.grpGraphicType.Controls.Add(Me.rdoRectangle)
        Me.grpGraphicType.Controls.Add(Me.rdoCircle)
        Me.grpGraphicType.Controls.Add(Me.rdoCross)
        Me.grpGraphicType.Controls.Add(Me.grpDiamond)
        Me.grpGraphicType.Controls.Add(Me.grpRectangle)
        Me.grpGraphicType.Controls.Add(Me.grpCircle)
        Me.grpGraphicType.Controls.Add(Me.grpCross)
        Me.grpGraphicType.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpGraphicType.FrameWidth = 2
        Me.grpGraphicType.Location = New System.Drawing.Point(9, 5)
        Me.grpGraphicType.Name = "grpGraphicType"
        Me.grpGraphicType.Size = New System.Drawing.Size(323, 248)
        Me.grpGraphicType.TabIndex = 57
        Me.grpGraphicType.TextIdent = "GraphicType"
        Me.grpGraphicType.TitleColor = System.Drawing.Color.Black
        Me.grpGraphicType.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpGraphicType.TitleText = "図形タイプ"
        Me.grpGraphicType.TransparentBackground = False
        '
        'rdoDiamond
        '
        Me.rdoDiamond.DataIdent = "graphicType"
        Me.rdoDiamond.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.rdoDiamond.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDiamond.Location = New System.Drawing.Point(239, 18)
        Me.rdoDiamond.Name = "rdoDiamond"
        Me.rdoDiamond.RefreshWindow = Me.imgMain
        Me.rdoDiamond.Size = New System.Drawing.Size(78, 22)
        Me.rdoDiamond.TabIndex = 64
        Me.rdoDiamond.Text = "菱形"
        Me.rdoDiamond.TextIdent = "Diamond"
        Me.rdoDiamond.TransparentBackground = True
        Me.rdoDiamond.UnitNo = -1
        Me.rdoDiamond.Value = 3
        '
        'valSmoothCount
        '
        Me.valSmoothCount.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TRACK
        Me.valSmoothCount.DataIdent = "smoothCount"
        Me.valSmoothCount.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.valSmoothCount.DecimalDigits = 0
        Me.valSmoothCount.Interval = 100
        Me.valSmoothCount.Location = New System.Drawing.Point(205, 68)
        Me.valSmoothCount.MaxValue = 9.0R
        Me.valSmoothCount.MinValue = 0.0R
        Me.valSmoothCount.Name = "valSmoothCount"
        Me.valSmoothCount.PushChange = 1.0R
        Me.valSmoothCount.PushMargin = 500
        Me.valSmoothCount.RefreshWindow = Me.imgMain
        Me.valSmoothCount.Size = New System.Drawing.Size(110, 25)
        Me.valSmoothCount.StopChangeEvent = True
        Me.valSmoothCount.TabIndex = 60
        Me.valSmoothCount.TextIdent = ""
        Me.valSmoothCount.TransparentBackground = True
        Me.valSmoothCount.UnitNo = -1
        Me.valSmoothCount.Value = 0.0R
        '
        'valOffset
        '
        Me.valOffset.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TRACK
        Me.valOffset.DataIdent = "offset"
        Me.valOffset.DataType = FZ_CustomControl.DATATYPE.DEC
        Me.valOffset.DecimalDigits = 0
        Me.valOffset.Interval = 100
        Me.valOffset.Location = New System.Drawing.Point(205, 40)
        Me.valOffset.MaxValue = 99.0R
        Me.valOffset.MinValue = 0.0R
        Me.valOffset.Name = "valOffset"
        Me.valOffset.PushChange = 1.0R
        Me.valOffset.PushMargin = 500
        Me.valOffset.RefreshWindow = Me.imgMain
        Me.valOffset.Size = New System.Drawing.Size(110, 25)
        Me.valOffset.StopChangeEvent = True
        Me.valOffset.TabIndex = 59
        Me.valOffset.TextIdent = ""
        Me.valOffset.TransparentBackground = True
        Me.valOffset.UnitNo = -1
        Me.valOffset.Value = 5.0R
        '
        'lblSmoothCount
        '
        Me.lblSmoothCount.DataIdent = ""
        Me.lblSmoothCount.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.lblSmoothCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSmoothCount.Location = New System.Drawing.Point(110, 73)
        Me.lblSmoothCount.Name = "lblSmoothCount"
        Me.lblSmoothCount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSmoothCount.RefreshWindow = Nothing
        Me.lblSmoothCount.Size = New System.Drawing.Size(95, 18)
        Me.lblSmoothCount.StopChangeEvent = True
    End Sub

End Class
