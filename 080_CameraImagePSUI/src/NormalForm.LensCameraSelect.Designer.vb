Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "コンポーネント　デザイナー生成コード"
    '''<summary>
    '''デザイナー サポートに必要なメソッドです。
    '''このメソッドの内容をコード エディタで変更しないでください。
    '''</summary>
    <Global.System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        '
        'btnModel
        '
        Me.btnModel.Location = New System.Drawing.Point(8, 159)
        Me.btnModel.Name = "btnModel"
        Me.btnModel.RefreshWindow = Nothing
        Me.btnModel.Size = New System.Drawing.Size(109, 40)
        Me.btnModel.StopChangeEvent = True
        Me.btnModel.TabIndex = 36
        Me.btnModel.Text = "モデル登録"
        Me.btnModel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnModel.TextIdent = "btnModel"
        Me.btnModel.TransparentBackground = False
        Me.btnModel.UnitNo = -1
        Me.btnModel.Visible = False
        '
        'lstPointSet
        '
        Me.lstPointSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lstPointSet.Location = New System.Drawing.Point(8, 23)
        Me.lstPointSet.Name = "lstPointSet"
        Me.lstPointSet.Size = New System.Drawing.Size(323, 130)
        Me.lstPointSet.TabIndex = 30
        Me.lstPointSet.UseCompatibleStateImageBehavior = False
        Me.lstPointSet.View = System.Windows.Forms.View.Details
        '
        'cmbOriginPoint
        '
        Me.cmbOriginPoint.DataIdent = ""
        Me.cmbOriginPoint.DataType = FZ_CustomControl.DATATYPE.e_string
        Me.cmbOriginPoint.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbOriginPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbOriginPoint.Location = New System.Drawing.Point(131, 73)
        Me.cmbOriginPoint.Name = "cmbOriginPoint"
        Me.cmbOriginPoint.RefreshWindow = Nothing
        Me.cmbOriginPoint.Size = New System.Drawing.Size(100, 21)
        Me.cmbOriginPoint.TabIndex = 35
        Me.cmbOriginPoint.UnitNo = -1
        '
        'cmbPoint
        '
        Me.cmbPoint.DataIdent = ""
        Me.cmbPoint.DataType = FZ_CustomControl.DATATYPE.e_string
        Me.cmbPoint.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbPoint.Location = New System.Drawing.Point(131, 38)
        Me.cmbPoint.Name = "cmbPoint"
        Me.cmbPoint.RefreshWindow = Nothing
        Me.cmbPoint.Size = New System.Drawing.Size(100, 21)
        Me.cmbPoint.TabIndex = 34
        Me.cmbPoint.UnitNo = -1
        '
        'btnEdit
        '
        Me.btnEdit.BorderColor = System.Drawing.Color.Empty
        Me.btnEdit.ButtonStyle = FZ_CustomControl.ButtonStyle.Button
        Me.btnEdit.DataIdent = ""
        Me.btnEdit.DataType = FZ_CustomControl.DATATYPE.e_string
        Me.btnEdit.DropDownMenu = Nothing
        Me.btnEdit.Enabled = False
        Me.btnEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnEdit.Icon = Nothing
        Me.btnEdit.IconDisabled = Nothing
        Me.btnEdit.ImageDisabled = Nothing
        Me.btnEdit.ImageEnabledOFF = Nothing
        Me.btnEdit.ImageEnabledON = Nothing
        Me.btnEdit.Location = New System.Drawing.Point(257, 160)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.RefreshWindow = Nothing
        Me.btnEdit.Size = New System.Drawing.Size(74, 40)
        Me.btnEdit.StopChangeEvent = True
        Me.btnEdit.TabIndex = 33
        Me.btnEdit.Text = "編集"
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEdit.TextIdent = ""
        Me.btnEdit.TransparentBackground = False
        Me.btnEdit.UnitNo = -1
        '
        'btnMakeCalib
        '
        Me.btnMakeCalib.BorderColor = System.Drawing.Color.Empty
        Me.btnMakeCalib.ButtonStyle = FZ_CustomControl.ButtonStyle.Button
        Me.btnMakeCalib.DataIdent = ""
        Me.btnMakeCalib.DataType = FZ_CustomControl.DATATYPE.e_string
        Me.btnMakeCalib.DropDownMenu = Nothing
        Me.btnMakeCalib.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMakeCalib.Icon = Nothing
        Me.btnMakeCalib.IconDisabled = Nothing
        Me.btnMakeCalib.ImageDisabled = Nothing
        Me.btnMakeCalib.ImageEnabledOFF = Nothing
        Me.btnMakeCalib.ImageEnabledON = Nothing
        Me.btnMakeCalib.Location = New System.Drawing.Point(9, 251)
        Me.btnMakeCalib.Name = "btnMakeCalib"
        Me.btnMakeCalib.RefreshWindow = Nothing
        Me.btnMakeCalib.Size = New System.Drawing.Size(323, 40)
        Me.btnMakeCalib.StopChangeEvent = True
        Me.btnMakeCalib.TabIndex = 32
        Me.btnMakeCalib.Text = "キャリブレーションパラメータを作成"
        Me.btnMakeCalib.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMakeCalib.TextIdent = ""
        Me.btnMakeCalib.TransparentBackground = False
        Me.btnMakeCalib.UnitNo = -1
        '
        'btnDelete
        '
        Me.btnDelete.BorderColor = System.Drawing.Color.Empty
        Me.btnDelete.ButtonStyle = FZ_CustomControl.ButtonStyle.Button
        Me.btnDelete.DataIdent = ""
        Me.btnDelete.DataType = FZ_CustomControl.DATATYPE.e_string
        Me.btnDelete.DropDownMenu = Nothing
        Me.btnDelete.Enabled = False
        Me.btnDelete.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDelete.Icon = Nothing
        Me.btnDelete.IconDisabled = Nothing
        Me.btnDelete.ImageDisabled = Nothing
        Me.btnDelete.ImageEnabledOFF = Nothing
        Me.btnDelete.ImageEnabledON = Nothing
        Me.btnDelete.Location = New System.Drawing.Point(257, 206)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.RefreshWindow = Nothing
        Me.btnDelete.Size = New System.Drawing.Size(74, 39)
        Me.btnDelete.StopChangeEvent = True
        Me.btnDelete.TabIndex = 31
        Me.btnDelete.Text = "削除"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDelete.TextIdent = ""
        Me.btnDelete.TransparentBackground = False
        Me.btnDelete.UnitNo = -1
        '
        'numBai
        '
        Me.numBai.BackColor = System.Drawing.SystemColors.Window
        Me.numBai.DataIdent = ""
        Me.numBai.DataType = FZ_CustomControl.DATATYPE.e_string
        Me.numBai.DecimalDigits = CType(5, Short)
        Me.numBai.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numBai.ForeColor = System.Drawing.Color.Black
        Me.numBai.Location = New System.Drawing.Point(131, 111)
        Me.numBai.MaxValue = 9.99999R
        Me.numBai.Measurement = 1.0R
        Me.numBai.MinValue = 0.00001R
        Me.numBai.Name = "numBai"
        Me.numBai.RefreshWindow = Nothing
        Me.numBai.Size = New System.Drawing.Size(100, 20)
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
        Me.lblBai.DataType = FZ_CustomControl.DATATYPE.none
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
        Me.lblOriginPoint.DataType = FZ_CustomControl.DATATYPE.none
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
        Me.lblPintMemo.DataType = FZ_CustomControl.DATATYPE.none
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
        Me.lblPoint.DataType = FZ_CustomControl.DATATYPE.none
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
        Me.GroupPanel6.Location = New System.Drawing.Point(3, 8)
        Me.GroupPanel6.Name = "GroupPanel6"
        Me.GroupPanel6.Size = New System.Drawing.Size(361, 81)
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
        Me.rdoVal.DataType = FZ_CustomControl.DATATYPE.e_string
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
        Me.rdoPoint.DataType = FZ_CustomControl.DATATYPE.e_string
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
        Me.rdoSampling.DataType = FZ_CustomControl.DATATYPE.e_string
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
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.grppnlImageSetF)
        Me.TabPage7.Controls.Add(Me.grppnlFigureSetF)
        Me.TabPage7.Location = New System.Drawing.Point(4, 23)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(1016, 710)
        Me.TabPage7.TabIndex = 5
        Me.TabPage7.Text = "レンズ調整"
        '
        'grppnlImageSetF
        '
        Me.grppnlImageSetF.FrameColor = System.Drawing.SystemColors.Control
        Me.grppnlImageSetF.FrameWidth = 0
        Me.grppnlImageSetF.Location = New System.Drawing.Point(3, 8)
        Me.grppnlImageSetF.Name = "grppnlImageSetF"
        Me.grppnlImageSetF.Size = New System.Drawing.Size(369, 585)
        Me.grppnlImageSetF.TabIndex = 0
        Me.grppnlImageSetF.TextIdent = ""
        Me.grppnlImageSetF.TitleColor = System.Drawing.SystemColors.Control
        Me.grppnlImageSetF.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grppnlImageSetF.TitleText = ""
        Me.grppnlImageSetF.TransparentBackground = False
        '
        'grppnlFigureSetF
        '
        Me.grppnlFigureSetF.FrameColor = System.Drawing.SystemColors.Control
        Me.grppnlFigureSetF.FrameWidth = 0
        Me.grppnlFigureSetF.Location = New System.Drawing.Point(3, 68)
        Me.grppnlFigureSetF.Name = "grppnlFigureSetF"
        Me.grppnlFigureSetF.Size = New System.Drawing.Size(369, 585)
        Me.grppnlFigureSetF.TabIndex = 1
        Me.grppnlFigureSetF.TextIdent = ""
        Me.grppnlFigureSetF.TitleColor = System.Drawing.SystemColors.Control
        Me.grppnlFigureSetF.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grppnlFigureSetF.TitleText = ""
        Me.grppnlFigureSetF.TransparentBackground = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.grpFocusModelSet)
        Me.TabPage6.Controls.Add(Me.grpLightModelSet)
        Me.TabPage6.Controls.Add(Me.grpCameraModelSetFHV)
        Me.TabPage6.Controls.Add(Me.grpCameraModelSet)
        Me.TabPage6.Location = New System.Drawing.Point(4, 23)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(1016, 710)
        Me.TabPage6.TabIndex = 6
        Me.TabPage6.Text = "カメラ選択"
        '
        'grpFocusModelSet
        '
        Me.grpFocusModelSet.Controls.Add(Me.cmbLensModel)
        Me.grpFocusModelSet.Controls.Add(Me.FocusNonCont)
        Me.grpFocusModelSet.Controls.Add(Me.FocusSerial)
        Me.grpFocusModelSet.Controls.Add(Me.FocusType)
        Me.grpFocusModelSet.Controls.Add(Me.FocusTitel)
        Me.grpFocusModelSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFocusModelSet.FrameWidth = 2
        Me.grpFocusModelSet.Location = New System.Drawing.Point(3, 346)
        Me.grpFocusModelSet.Name = "grpFocusModelSet"
        Me.grpFocusModelSet.Size = New System.Drawing.Size(341, 100)
        Me.grpFocusModelSet.TabIndex = 0
        Me.grpFocusModelSet.TextIdent = ""
        Me.grpFocusModelSet.TitleColor = System.Drawing.Color.Black
        Me.grpFocusModelSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpFocusModelSet.TitleText = "フォーカス機種"
        Me.grpFocusModelSet.TransparentBackground = False
        '
        'cmbLensModel
        '
        Me.cmbLensModel.DataIdent = "lensModelInfo0"
        Me.cmbLensModel.DataType = FZ_CustomControl.DATATYPE.e_string
        Me.cmbLensModel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbLensModel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbLensModel.Location = New System.Drawing.Point(148, 24)
        Me.cmbLensModel.Name = "cmbLensModel"
        Me.cmbLensModel.RefreshWindow = Nothing
        Me.cmbLensModel.Size = New System.Drawing.Size(152, 21)
        Me.cmbLensModel.TabIndex = 10
        Me.cmbLensModel.TabStop = False
        Me.cmbLensModel.UnitNo = -1
        '
        'FocusNonCont
        '
        Me.FocusNonCont.DataIdent = ""
        Me.FocusNonCont.DataType = FZ_CustomControl.DATATYPE.none
        Me.FocusNonCont.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.FocusNonCont.Location = New System.Drawing.Point(71, 46)
        Me.FocusNonCont.Name = "FocusNonCont"
        Me.FocusNonCont.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.FocusNonCont.RefreshWindow = Nothing
        Me.FocusNonCont.Size = New System.Drawing.Size(267, 24)
        Me.FocusNonCont.StopChangeEvent = True
        Me.FocusNonCont.TabIndex = 9
        Me.FocusNonCont.Text = "調整可能なレンズが接続されていません"
        Me.FocusNonCont.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.FocusNonCont.TextIdent = ""
        Me.FocusNonCont.TransparentBackground = True
        Me.FocusNonCont.UnitNo = -1
        Me.FocusNonCont.Visible = False
        '
        'FocusSerial
        '
        Me.FocusSerial.DataIdent = ""
        Me.FocusSerial.DataType = FZ_CustomControl.DATATYPE.none
        Me.FocusSerial.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.FocusSerial.Location = New System.Drawing.Point(71, 71)
        Me.FocusSerial.Name = "FocusSerial"
        Me.FocusSerial.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.FocusSerial.RefreshWindow = Nothing
        Me.FocusSerial.Size = New System.Drawing.Size(202, 26)
        Me.FocusSerial.StopChangeEvent = True
        Me.FocusSerial.TabIndex = 8
        Me.FocusSerial.Text = "SerialNo.  012345XY"
        Me.FocusSerial.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.FocusSerial.TextIdent = ""
        Me.FocusSerial.TransparentBackground = True
        Me.FocusSerial.UnitNo = -1
        '
        'FocusType
        '
        Me.FocusType.DataIdent = ""
        Me.FocusType.DataType = FZ_CustomControl.DATATYPE.none
        Me.FocusType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.FocusType.Location = New System.Drawing.Point(71, 46)
        Me.FocusType.Name = "FocusType"
        Me.FocusType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.FocusType.RefreshWindow = Nothing
        Me.FocusType.Size = New System.Drawing.Size(188, 24)
        Me.FocusType.StopChangeEvent = True
        Me.FocusType.TabIndex = 1
        Me.FocusType.Text = "LabelEx6"
        Me.FocusType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.FocusType.TextIdent = ""
        Me.FocusType.TransparentBackground = True
        Me.FocusType.UnitNo = -1
        '
        'FocusTitel
        '
        Me.FocusTitel.DataIdent = ""
        Me.FocusTitel.DataType = FZ_CustomControl.DATATYPE.none
        Me.FocusTitel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.FocusTitel.Location = New System.Drawing.Point(19, 24)
        Me.FocusTitel.Name = "FocusTitel"
        Me.FocusTitel.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.FocusTitel.RefreshWindow = Nothing
        Me.FocusTitel.Size = New System.Drawing.Size(74, 24)
        Me.FocusTitel.StopChangeEvent = True
        Me.FocusTitel.TabIndex = 0
        Me.FocusTitel.Text = "型式："
        Me.FocusTitel.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.FocusTitel.TextIdent = ""
        Me.FocusTitel.TransparentBackground = True
        Me.FocusTitel.UnitNo = -1
        '
        'grpLightModelSet
        '
        Me.grpLightModelSet.Controls.Add(Me.cmbInternalLightModel)
        Me.grpLightModelSet.Controls.Add(Me.LightSerialIn)
        Me.grpLightModelSet.Controls.Add(Me.LightTypeIn)
        Me.grpLightModelSet.Controls.Add(Me.LightTypeOut)
        Me.grpLightModelSet.Controls.Add(Me.LabelEx5)
        Me.grpLightModelSet.Controls.Add(Me.LabelEx4)
        Me.grpLightModelSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLightModelSet.FrameWidth = 2
        Me.grpLightModelSet.Location = New System.Drawing.Point(3, 248)
        Me.grpLightModelSet.Name = "grpLightModelSet"
        Me.grpLightModelSet.Size = New System.Drawing.Size(341, 92)
        Me.grpLightModelSet.TabIndex = 1
        Me.grpLightModelSet.TextIdent = ""
        Me.grpLightModelSet.TitleColor = System.Drawing.Color.Black
        Me.grpLightModelSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpLightModelSet.TitleText = "照明機種"
        Me.grpLightModelSet.TransparentBackground = False
        '
        'cmbInternalLightModel
        '
        Me.cmbInternalLightModel.DataIdent = "internalLightModelInfo0"
        Me.cmbInternalLightModel.DataType = FZ_CustomControl.DATATYPE.e_string
        Me.cmbInternalLightModel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbInternalLightModel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbInternalLightModel.Location = New System.Drawing.Point(148, 20)
        Me.cmbInternalLightModel.Name = "cmbInternalLightModel"
        Me.cmbInternalLightModel.RefreshWindow = Nothing
        Me.cmbInternalLightModel.Size = New System.Drawing.Size(152, 21)
        Me.cmbInternalLightModel.TabIndex = 7
        Me.cmbInternalLightModel.TabStop = False
        Me.cmbInternalLightModel.UnitNo = -1
        '
        'LightSerialIn
        '
        Me.LightSerialIn.DataIdent = ""
        Me.LightSerialIn.DataType = FZ_CustomControl.DATATYPE.none
        Me.LightSerialIn.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LightSerialIn.Location = New System.Drawing.Point(71, 64)
        Me.LightSerialIn.Name = "LightSerialIn"
        Me.LightSerialIn.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LightSerialIn.RefreshWindow = Nothing
        Me.LightSerialIn.Size = New System.Drawing.Size(202, 24)
        Me.LightSerialIn.StopChangeEvent = True
        Me.LightSerialIn.TabIndex = 6
        Me.LightSerialIn.Text = "SerialNo.  012345XY"
        Me.LightSerialIn.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LightSerialIn.TextIdent = ""
        Me.LightSerialIn.TransparentBackground = True
        Me.LightSerialIn.UnitNo = -1
        '
        'LightTypeIn
        '
        Me.LightTypeIn.DataIdent = ""
        Me.LightTypeIn.DataType = FZ_CustomControl.DATATYPE.none
        Me.LightTypeIn.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LightTypeIn.Location = New System.Drawing.Point(71, 40)
        Me.LightTypeIn.Name = "LightTypeIn"
        Me.LightTypeIn.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LightTypeIn.RefreshWindow = Nothing
        Me.LightTypeIn.Size = New System.Drawing.Size(242, 26)
        Me.LightTypeIn.StopChangeEvent = True
        Me.LightTypeIn.TabIndex = 5
        Me.LightTypeIn.Text = "LabelEx5"
        Me.LightTypeIn.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LightTypeIn.TextIdent = ""
        Me.LightTypeIn.TransparentBackground = True
        Me.LightTypeIn.UnitNo = -1
        '
        'LightTypeOut
        '
        Me.LightTypeOut.DataIdent = ""
        Me.LightTypeOut.DataType = FZ_CustomControl.DATATYPE.none
        Me.LightTypeOut.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LightTypeOut.Location = New System.Drawing.Point(107, 94)
        Me.LightTypeOut.Name = "LightTypeOut"
        Me.LightTypeOut.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LightTypeOut.RefreshWindow = Nothing
        Me.LightTypeOut.Size = New System.Drawing.Size(217, 26)
        Me.LightTypeOut.StopChangeEvent = True
        Me.LightTypeOut.TabIndex = 4
        Me.LightTypeOut.Text = "LabelEx5"
        Me.LightTypeOut.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LightTypeOut.TextIdent = ""
        Me.LightTypeOut.TransparentBackground = True
        Me.LightTypeOut.UnitNo = -1
        Me.LightTypeOut.Visible = False
        '
        'LabelEx5
        '
        Me.LabelEx5.DataIdent = ""
        Me.LabelEx5.DataType = FZ_CustomControl.DATATYPE.none
        Me.LabelEx5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx5.Location = New System.Drawing.Point(19, 94)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx5.RefreshWindow = Nothing
        Me.LabelEx5.Size = New System.Drawing.Size(74, 24)
        Me.LabelEx5.StopChangeEvent = True
        Me.LabelEx5.TabIndex = 3
        Me.LabelEx5.Text = "型式："
        Me.LabelEx5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx5.TextIdent = ""
        Me.LabelEx5.TransparentBackground = True
        Me.LabelEx5.UnitNo = -1
        Me.LabelEx5.Visible = False
        '
        'LabelEx4
        '
        Me.LabelEx4.DataIdent = ""
        Me.LabelEx4.DataType = FZ_CustomControl.DATATYPE.none
        Me.LabelEx4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx4.Location = New System.Drawing.Point(19, 20)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx4.RefreshWindow = Nothing
        Me.LabelEx4.Size = New System.Drawing.Size(80, 26)
        Me.LabelEx4.StopChangeEvent = True
        Me.LabelEx4.TabIndex = 0
        Me.LabelEx4.Text = "型式："
        Me.LabelEx4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx4.TextIdent = ""
        Me.LabelEx4.TransparentBackground = True
        Me.LabelEx4.UnitNo = -1
        '
        'grpCameraModelSetFHV
        '
        Me.grpCameraModelSetFHV.Controls.Add(Me.lblCameraSerial)
        Me.grpCameraModelSetFHV.Controls.Add(Me.cmbCameraModel)
        Me.grpCameraModelSetFHV.Controls.Add(Me.CameraType)
        Me.grpCameraModelSetFHV.Controls.Add(Me.LabelEx3)
        Me.grpCameraModelSetFHV.Controls.Add(Me.LabelEx6)
        Me.grpCameraModelSetFHV.Controls.Add(Me.CameraModelSelectBox2)
        Me.grpCameraModelSetFHV.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCameraModelSetFHV.FrameWidth = 2
        Me.grpCameraModelSetFHV.Location = New System.Drawing.Point(3, 134)
        Me.grpCameraModelSetFHV.Name = "grpCameraModelSetFHV"
        Me.grpCameraModelSetFHV.Size = New System.Drawing.Size(341, 108)
        Me.grpCameraModelSetFHV.TabIndex = 2
        Me.grpCameraModelSetFHV.TextIdent = ""
        Me.grpCameraModelSetFHV.TitleColor = System.Drawing.Color.Black
        Me.grpCameraModelSetFHV.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpCameraModelSetFHV.TitleText = "カメラ機種"
        Me.grpCameraModelSetFHV.TransparentBackground = False
        '
        'lblCameraSerial
        '
        Me.lblCameraSerial.DataIdent = ""
        Me.lblCameraSerial.DataType = FZ_CustomControl.DATATYPE.none
        Me.lblCameraSerial.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCameraSerial.Location = New System.Drawing.Point(71, 80)
        Me.lblCameraSerial.Name = "lblCameraSerial"
        Me.lblCameraSerial.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCameraSerial.RefreshWindow = Nothing
        Me.lblCameraSerial.Size = New System.Drawing.Size(202, 25)
        Me.lblCameraSerial.StopChangeEvent = True
        Me.lblCameraSerial.TabIndex = 8
        Me.lblCameraSerial.Text = "SerialNo.  012345XY"
        Me.lblCameraSerial.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCameraSerial.TextIdent = ""
        Me.lblCameraSerial.TransparentBackground = True
        Me.lblCameraSerial.UnitNo = -1
        '
        'cmbCameraModel
        '
        Me.cmbCameraModel.DataIdent = "cameraModel0"
        Me.cmbCameraModel.DataType = FZ_CustomControl.DATATYPE.e_string
        Me.cmbCameraModel.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbCameraModel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbCameraModel.Location = New System.Drawing.Point(148, 30)
        Me.cmbCameraModel.Name = "cmbCameraModel"
        Me.cmbCameraModel.RefreshWindow = Nothing
        Me.cmbCameraModel.Size = New System.Drawing.Size(152, 21)
        Me.cmbCameraModel.TabIndex = 11
        Me.cmbCameraModel.TabStop = False
        Me.cmbCameraModel.UnitNo = -1
        '
        'CameraType
        '
        Me.CameraType.DataIdent = ""
        Me.CameraType.DataType = FZ_CustomControl.DATATYPE.none
        Me.CameraType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.CameraType.Location = New System.Drawing.Point(71, 49)
        Me.CameraType.Name = "CameraType"
        Me.CameraType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.CameraType.RefreshWindow = Nothing
        Me.CameraType.Size = New System.Drawing.Size(199, 26)
        Me.CameraType.StopChangeEvent = True
        Me.CameraType.TabIndex = 10
        Me.CameraType.Text = "CAMERA　TYPE"
        Me.CameraType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.CameraType.TextIdent = ""
        Me.CameraType.TransparentBackground = True
        Me.CameraType.UnitNo = -1
        '
        'LabelEx3
        '
        Me.LabelEx3.DataIdent = ""
        Me.LabelEx3.DataType = FZ_CustomControl.DATATYPE.none
        Me.LabelEx3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx3.Location = New System.Drawing.Point(19, 30)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx3.RefreshWindow = Nothing
        Me.LabelEx3.Size = New System.Drawing.Size(101, 20)
        Me.LabelEx3.StopChangeEvent = True
        Me.LabelEx3.TabIndex = 9
        Me.LabelEx3.Text = "カメラ："
        Me.LabelEx3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx3.TextIdent = ""
        Me.LabelEx3.TransparentBackground = True
        Me.LabelEx3.UnitNo = -1
        '
        'LabelEx6
        '
        Me.LabelEx6.DataIdent = ""
        Me.LabelEx6.DataType = FZ_CustomControl.DATATYPE.none
        Me.LabelEx6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx6.ForeColor = System.Drawing.Color.Red
        Me.LabelEx6.Location = New System.Drawing.Point(9, 84)
        Me.LabelEx6.Name = "LabelEx6"
        Me.LabelEx6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx6.RefreshWindow = Nothing
        Me.LabelEx6.Size = New System.Drawing.Size(315, 50)
        Me.LabelEx6.StopChangeEvent = True
        Me.LabelEx6.TabIndex = 8
        Me.LabelEx6.Text = "カメラ機種変更警告"
        Me.LabelEx6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx6.TextIdent = ""
        Me.LabelEx6.TransparentBackground = True
        Me.LabelEx6.UnitNo = -1
        Me.LabelEx6.Visible = False
        '
        'CameraModelSelectBox2
        '
        Me.CameraModelSelectBox2.Location = New System.Drawing.Point(9, 23)
        Me.CameraModelSelectBox2.Name = "CameraModelSelectBox2"
        Me.CameraModelSelectBox2.Size = New System.Drawing.Size(315, 20)
        Me.CameraModelSelectBox2.TabIndex = 0
        Me.CameraModelSelectBox2.Visible = False
        '
        'grpCameraModelSet
        '
        Me.grpCameraModelSet.Controls.Add(Me.ctlCameraModelSelect0)
        Me.grpCameraModelSet.Controls.Add(Me.lblCameraModelSelectWarnMsg)
        Me.grpCameraModelSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCameraModelSet.FrameWidth = 2
        Me.grpCameraModelSet.Location = New System.Drawing.Point(3, 8)
        Me.grpCameraModelSet.Name = "grpCameraModelSet"
        Me.grpCameraModelSet.Size = New System.Drawing.Size(361, 120)
        Me.grpCameraModelSet.TabIndex = 3
        Me.grpCameraModelSet.TextIdent = ""
        Me.grpCameraModelSet.TitleColor = System.Drawing.Color.Black
        Me.grpCameraModelSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpCameraModelSet.TitleText = "カメラ機種設定"
        Me.grpCameraModelSet.TransparentBackground = False
        '
        'ctlCameraModelSelect0
        '
        Me.ctlCameraModelSelect0.Location = New System.Drawing.Point(9, 23)
        Me.ctlCameraModelSelect0.Name = "ctlCameraModelSelect0"
        Me.ctlCameraModelSelect0.Size = New System.Drawing.Size(315, 20)
        Me.ctlCameraModelSelect0.TabIndex = 1
        '
        'lblCameraModelSelectWarnMsg
        '
        Me.lblCameraModelSelectWarnMsg.DataIdent = ""
        Me.lblCameraModelSelectWarnMsg.DataType = FZ_CustomControl.DATATYPE.none
        Me.lblCameraModelSelectWarnMsg.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCameraModelSelectWarnMsg.ForeColor = System.Drawing.Color.Red
        Me.lblCameraModelSelectWarnMsg.Location = New System.Drawing.Point(9, 61)
        Me.lblCameraModelSelectWarnMsg.Name = "lblCameraModelSelectWarnMsg"
        Me.lblCameraModelSelectWarnMsg.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCameraModelSelectWarnMsg.RefreshWindow = Nothing
        Me.lblCameraModelSelectWarnMsg.Size = New System.Drawing.Size(315, 50)
        Me.lblCameraModelSelectWarnMsg.StopChangeEvent = True
        Me.lblCameraModelSelectWarnMsg.TabIndex = 0
        Me.lblCameraModelSelectWarnMsg.Text = "カメラ機種変更警告"
        Me.lblCameraModelSelectWarnMsg.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCameraModelSelectWarnMsg.TextIdent = ""
        Me.lblCameraModelSelectWarnMsg.TransparentBackground = True
        Me.lblCameraModelSelectWarnMsg.UnitNo = -1
        '
        'clmAngle
        '
        Me.clmAngle.Text = "ColumnHeader"
        '
        'clmMeas
        '
        Me.clmMeas.Text = "ColumnHeader"
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Controls.Add(Me.CameraModelSelectBox1)
        Me.GroupPanel1.Controls.Add(Me.LabelEx2)
        Me.GroupPanel1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel1.FrameWidth = 2
        Me.GroupPanel1.Location = New System.Drawing.Point(3, 67)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(361, 120)
        Me.GroupPanel1.TabIndex = 0
        Me.GroupPanel1.TextIdent = ""
        Me.GroupPanel1.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel1.TitleText = "カメラ機種設定"
        Me.GroupPanel1.TransparentBackground = False
        '
        'CameraModelSelectBox1
        '
        Me.CameraModelSelectBox1.Location = New System.Drawing.Point(9, 23)
        Me.CameraModelSelectBox1.Name = "CameraModelSelectBox1"
        Me.CameraModelSelectBox1.Size = New System.Drawing.Size(315, 20)
        Me.CameraModelSelectBox1.TabIndex = 1
        '
        'LabelEx2
        '
        Me.LabelEx2.DataIdent = ""
        Me.LabelEx2.DataType = FZ_CustomControl.DATATYPE.none
        Me.LabelEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx2.ForeColor = System.Drawing.Color.Red
        Me.LabelEx2.Location = New System.Drawing.Point(9, 61)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx2.RefreshWindow = Nothing
        Me.LabelEx2.Size = New System.Drawing.Size(315, 50)
        Me.LabelEx2.StopChangeEvent = True
        Me.LabelEx2.TabIndex = 0
        Me.LabelEx2.Text = "カメラ機種変更警告"
        Me.LabelEx2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx2.TextIdent = ""
        Me.LabelEx2.TransparentBackground = True
        Me.LabelEx2.UnitNo = -1
        '
        'GroupPanel3
        '
        Me.GroupPanel3.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel3.FrameWidth = 2
        Me.GroupPanel3.Location = New System.Drawing.Point(389, 496)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(192, 51)
        Me.GroupPanel3.TabIndex = 0
        Me.GroupPanel3.TextIdent = ""
        Me.GroupPanel3.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel3.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel3.TitleText = "照明選択"
        Me.GroupPanel3.TransparentBackground = False
        '
        'ComboBoxEx1
        '
        Me.ComboBoxEx1.DataIdent = ""
        Me.ComboBoxEx1.DataType = FZ_CustomControl.DATATYPE.none
        Me.ComboBoxEx1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.ComboBoxEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ComboBoxEx1.Items.AddRange(New Object() {"外部照明", "内部照明"})
        Me.ComboBoxEx1.Location = New System.Drawing.Point(13, 18)
        Me.ComboBoxEx1.Name = "ComboBoxEx1"
        Me.ComboBoxEx1.RefreshWindow = Nothing
        Me.ComboBoxEx1.Size = New System.Drawing.Size(164, 22)
        Me.ComboBoxEx1.TabIndex = 1
        Me.ComboBoxEx1.UnitNo = -1
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.ButtonWidth = 130S
        Me.tsbNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 30)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 41
        '
        'tsbSetFilter
        '
        Me.tsbSetFilter.ButtonImageDisabled = CType(resources.GetObject("tsbSetFilter.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbSetFilter.ButtonImageOFF = CType(resources.GetObject("tsbSetFilter.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbSetFilter.ButtonImageON = CType(resources.GetObject("tsbSetFilter.ButtonImageON"), System.Drawing.Image)
        Me.tsbSetFilter.ButtonWidth = 130S
        Me.tsbSetFilter.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tsbSetFilter.Location = New System.Drawing.Point(0, 0)
        Me.tsbSetFilter.Name = "tsbSetFilter"
        Me.tsbSetFilter.Size = New System.Drawing.Size(1024, 30)
        Me.tsbSetFilter.TabControl = Nothing
        Me.tsbSetFilter.TabIndex = 6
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
        Me.TabPage1.ResumeLayout(False)
        Me.grpStrobeSetting.ResumeLayout(False)
        Me.grpPartial.ResumeLayout(False)
        Me.grpSelectView.ResumeLayout(False)
        Me.grpInformation.ResumeLayout(False)
        Me.grpSelectCamera.ResumeLayout(False)
        Me.grpCameraSetting.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        Me.grpSetInputPattern.ResumeLayout(False)
        Me.grpSetLighting.ResumeLayout(False)
        Me.grpLineBright.ResumeLayout(False)
        Me.grpLightSelect.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.tcFilter.ResumeLayout(False)
        Me.tabSetShape1.ResumeLayout(False)
        Me.grpViewSetting.ResumeLayout(False)
        Me.grpShape1Param.ResumeLayout(False)
        Me.tabSetShape2.ResumeLayout(False)
        Me.grpShape2Param.ResumeLayout(False)
        Me.tabSetShape3.ResumeLayout(False)
        Me.grpShape3Param.ResumeLayout(False)
        Me.tabSetTexture.ResumeLayout(False)
        Me.grpTextureParam.ResumeLayout(False)
        Me.tabSetFullLight.ResumeLayout(False)
        Me.grpFullLightParam.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.grpSetOutImage.ResumeLayout(False)
        Me.grpEnableList.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.grpLenSet3.ResumeLayout(False)
        Me.grppnlImageSetI.ResumeLayout(False)
        Me.GroupPanel9.ResumeLayout(False)
        Me.grppnlFigureSetI.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.grpDispImage.ResumeLayout(False)
        Me.grpCalib.ResumeLayout(False)
        Me.grpPointSet.ResumeLayout(False)
        Me.GroupPanel6.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.grpFocusModelSet.ResumeLayout(False)
        Me.grpLightModelSet.ResumeLayout(False)
        Me.grpCameraModelSetFHV.ResumeLayout(False)
        Me.grpCameraModelSet.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
