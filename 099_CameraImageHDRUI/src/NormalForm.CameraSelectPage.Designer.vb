Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'btnCancel
        '
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.SYSTEM_DATA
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
        Me.btnCancel.TabIndex = 42
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = "Cancel"
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Default
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.SYSTEM_DATA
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
        Me.btnOK.TabIndex = 41
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = "OK"
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'tcNormal2
        '
        Me.tcNormal2.Controls.Add(Me.TabPage1)
        Me.tcNormal2.Controls.Add(Me.TabPage2)
        Me.tcNormal2.Controls.Add(Me.TabBright)
        Me.tcNormal2.Controls.Add(Me.TabPage3)
        Me.tcNormal2.Controls.Add(Me.TabPage4)
        Me.tcNormal2.Controls.Add(Me.TabPage5)
        Me.tcNormal2.Controls.Add(Me.TabPage7)
        Me.tcNormal2.Controls.Add(Me.TabPage6)
        Me.tcNormal2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tcNormal2.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal2.Name = "tcNormal2"
        Me.tcNormal2.SelectedIndex = 0
        Me.tcNormal2.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal2.TabIndex = 40
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.grppnlImageSetF)
        Me.TabPage7.Controls.Add(Me.grppnlFigureSetF)
        Me.TabPage7.Location = New System.Drawing.Point(4, 23)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(1016, 701)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "レンズ調整"
        '
        'grppnlImageSetF
        '
        Me.grppnlImageSetF.FrameColor = System.Drawing.SystemColors.Control
        Me.grppnlImageSetF.FrameWidth = 0
        Me.grppnlImageSetF.Location = New System.Drawing.Point(0, 0)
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
        Me.grppnlFigureSetF.Location = New System.Drawing.Point(3, 0)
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
        Me.TabPage6.Size = New System.Drawing.Size(1016, 701)
        Me.TabPage6.TabIndex = 7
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
        Me.grpFocusModelSet.Location = New System.Drawing.Point(13, 353)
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
        Me.cmbLensModel.DataType = FZ_CustomControl.DATATYPE.LOCAL_DATA_ONLY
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
        Me.FocusNonCont.DataType = FZ_CustomControl.DATATYPE.SYSTEM_DATA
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
        Me.FocusSerial.DataType = FZ_CustomControl.DATATYPE.SYSTEM_DATA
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
        Me.FocusType.DataType = FZ_CustomControl.DATATYPE.SYSTEM_DATA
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
        Me.FocusTitel.DataType = FZ_CustomControl.DATATYPE.SYSTEM_DATA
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
        Me.grpLightModelSet.Controls.Add(Me.LabelEx6)
        Me.grpLightModelSet.Controls.Add(Me.LabelEx7)
        Me.grpLightModelSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLightModelSet.FrameWidth = 2
        Me.grpLightModelSet.Location = New System.Drawing.Point(13, 255)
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
        Me.cmbInternalLightModel.DataType = FZ_CustomControl.DATATYPE.LOCAL_DATA_ONLY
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
        Me.LightSerialIn.DataType = FZ_CustomControl.DATATYPE.SYSTEM_DATA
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
        Me.LightTypeIn.DataType = FZ_CustomControl.DATATYPE.SYSTEM_DATA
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
        Me.LightTypeOut.DataType = FZ_CustomControl.DATATYPE.SYSTEM_DATA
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
        'LabelEx6
        '
        Me.LabelEx6.DataIdent = ""
        Me.LabelEx6.DataType = FZ_CustomControl.DATATYPE.SYSTEM_DATA
        Me.LabelEx6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx6.Location = New System.Drawing.Point(19, 94)
        Me.LabelEx6.Name = "LabelEx6"
        Me.LabelEx6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx6.RefreshWindow = Nothing
        Me.LabelEx6.Size = New System.Drawing.Size(74, 24)
        Me.LabelEx6.StopChangeEvent = True
        Me.LabelEx6.TabIndex = 3
        Me.LabelEx6.Text = "型式："
        Me.LabelEx6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx6.TextIdent = ""
        Me.LabelEx6.TransparentBackground = True
        Me.LabelEx6.UnitNo = -1
        Me.LabelEx6.Visible = False
        '
        'LabelEx7
        '
        Me.LabelEx7.DataIdent = ""
        Me.LabelEx7.DataType = FZ_CustomControl.DATATYPE.SYSTEM_DATA
        Me.LabelEx7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx7.Location = New System.Drawing.Point(19, 20)
        Me.LabelEx7.Name = "LabelEx7"
        Me.LabelEx7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx7.RefreshWindow = Nothing
        Me.LabelEx7.Size = New System.Drawing.Size(80, 26)
        Me.LabelEx7.StopChangeEvent = True
        Me.LabelEx7.TabIndex = 0
        Me.LabelEx7.Text = "型式："
        Me.LabelEx7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx7.TextIdent = ""
        Me.LabelEx7.TransparentBackground = True
        Me.LabelEx7.UnitNo = -1
        '
        'grpCameraModelSetFHV
        '
        Me.grpCameraModelSetFHV.Controls.Add(Me.lblCameraSerial)
        Me.grpCameraModelSetFHV.Controls.Add(Me.cmbCameraModel)
        Me.grpCameraModelSetFHV.Controls.Add(Me.CameraType)
        Me.grpCameraModelSetFHV.Controls.Add(Me.LabelEx8)
        Me.grpCameraModelSetFHV.Controls.Add(Me.LabelEx9)
        Me.grpCameraModelSetFHV.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCameraModelSetFHV.FrameWidth = 2
        Me.grpCameraModelSetFHV.Location = New System.Drawing.Point(13, 141)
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
        Me.lblCameraSerial.DataType = FZ_CustomControl.DATATYPE.SYSTEM_DATA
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
        Me.cmbCameraModel.DataType = FZ_CustomControl.DATATYPE.LOCAL_DATA_ONLY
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
        Me.CameraType.DataType = FZ_CustomControl.DATATYPE.SYSTEM_DATA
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
        'LabelEx8
        '
        Me.LabelEx8.DataIdent = ""
        Me.LabelEx8.DataType = FZ_CustomControl.DATATYPE.SYSTEM_DATA
        Me.LabelEx8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx8.Location = New System.Drawing.Point(19, 30)
        Me.LabelEx8.Name = "LabelEx8"
        Me.LabelEx8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx8.RefreshWindow = Nothing
        Me.LabelEx8.Size = New System.Drawing.Size(101, 20)
        Me.LabelEx8.StopChangeEvent = True
        Me.LabelEx8.TabIndex = 9
        Me.LabelEx8.Text = "カメラ："
        Me.LabelEx8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx8.TextIdent = ""
        Me.LabelEx8.TransparentBackground = True
        Me.LabelEx8.UnitNo = -1
        '
        'LabelEx9
        '
        Me.LabelEx9.DataIdent = ""
        Me.LabelEx9.DataType = FZ_CustomControl.DATATYPE.SYSTEM_DATA
        Me.LabelEx9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx9.ForeColor = System.Drawing.Color.Red
        Me.LabelEx9.Location = New System.Drawing.Point(9, 84)
        Me.LabelEx9.Name = "LabelEx9"
        Me.LabelEx9.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx9.RefreshWindow = Nothing
        Me.LabelEx9.Size = New System.Drawing.Size(315, 50)
        Me.LabelEx9.StopChangeEvent = True
        Me.LabelEx9.TabIndex = 8
        Me.LabelEx9.Text = "カメラ機種変更警告"
        Me.LabelEx9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx9.TextIdent = ""
        Me.LabelEx9.TransparentBackground = True
        Me.LabelEx9.UnitNo = -1
        Me.LabelEx9.Visible = False
        '
        'grpCameraModelSet
        '
        Me.grpCameraModelSet.Controls.Add(Me.lblCameraModelSelectWarnMsg)
        Me.grpCameraModelSet.Controls.Add(Me.ctlCameraModelSelect0)
        Me.grpCameraModelSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCameraModelSet.FrameWidth = 2
        Me.grpCameraModelSet.Location = New System.Drawing.Point(13, 15)
        Me.grpCameraModelSet.Name = "grpCameraModelSet"
        Me.grpCameraModelSet.Size = New System.Drawing.Size(341, 120)
        Me.grpCameraModelSet.TabIndex = 3
        Me.grpCameraModelSet.TextIdent = ""
        Me.grpCameraModelSet.TitleColor = System.Drawing.Color.Black
        Me.grpCameraModelSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpCameraModelSet.TitleText = "カメラ機種設定"
        Me.grpCameraModelSet.TransparentBackground = False
        '
        'lblCameraModelSelectWarnMsg
        '
        Me.lblCameraModelSelectWarnMsg.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblCameraModelSelectWarnMsg.DataIdent = ""
        Me.lblCameraModelSelectWarnMsg.DataType = FZ_CustomControl.DATATYPE.SYSTEM_DATA
        Me.lblCameraModelSelectWarnMsg.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCameraModelSelectWarnMsg.ForeColor = System.Drawing.Color.Red
        Me.lblCameraModelSelectWarnMsg.Location = New System.Drawing.Point(9, 61)
        Me.lblCameraModelSelectWarnMsg.Name = "lblCameraModelSelectWarnMsg"
        Me.lblCameraModelSelectWarnMsg.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCameraModelSelectWarnMsg.RefreshWindow = Nothing
        Me.lblCameraModelSelectWarnMsg.Size = New System.Drawing.Size(315, 50)
        Me.lblCameraModelSelectWarnMsg.StopChangeEvent = True
        Me.lblCameraModelSelectWarnMsg.TabIndex = 8
        Me.lblCameraModelSelectWarnMsg.Text = "カメラ機種変更警告"
        Me.lblCameraModelSelectWarnMsg.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCameraModelSelectWarnMsg.TextIdent = ""
        Me.lblCameraModelSelectWarnMsg.TransparentBackground = True
        Me.lblCameraModelSelectWarnMsg.UnitNo = -1
        '
        'ctlCameraModelSelect0
        '
        Me.ctlCameraModelSelect0.Location = New System.Drawing.Point(9, 23)
        Me.ctlCameraModelSelect0.Name = "ctlCameraModelSelect0"
        Me.ctlCameraModelSelect0.Size = New System.Drawing.Size(315, 20)
        Me.ctlCameraModelSelect0.TabIndex = 0
        '
        'CameraModelSelectBox2
        '
        Me.CameraModelSelectBox2.Location = New System.Drawing.Point(9, 23)
        Me.CameraModelSelectBox2.Name = "CameraModelSelectBox2"
        Me.CameraModelSelectBox2.Size = New System.Drawing.Size(315, 20)
        Me.CameraModelSelectBox2.TabIndex = 0
        Me.CameraModelSelectBox2.Visible = False
        '
        'NormalForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1022, 743)
        Me.ControlBox = False
        Me.Controls.Add(Me.tcNormal2)
        Me.Controls.Add(Me.tsbNormal2)
        Me.Name = "NormalForm"
        Me.TabPage5.ResumeLayout(False)
        Me.grpDispImage.ResumeLayout(False)
        Me.grpCalib.ResumeLayout(False)
        Me.grpPointSet.ResumeLayout(False)
        Me.GroupPanel6.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.grppnlImageSetI.ResumeLayout(False)
        Me.GroupPanel9.ResumeLayout(False)
        Me.grppnlFigureSetI.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.grpLenSet3.ResumeLayout(False)
        Me.grppnlImageSetC.ResumeLayout(False)
        Me.grpLenSet2.ResumeLayout(False)
        Me.grpLightSelect.ResumeLayout(False)
        Me.TabBright.ResumeLayout(False)
        Me.grppnlAdjustBright.ResumeLayout(False)
        Me.grpPnlAdjustBright2.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.grppnlCombineSetting.ResumeLayout(False)
        Me.grppnlCombineState.ResumeLayout(False)
        Me.grppnlBrightRange.ResumeLayout(False)
        Me.pnlHDRMode.ResumeLayout(False)
        Me.pnlHCMode.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.grpSelectSet.ResumeLayout(False)
        Me.tcNormal2.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.grpFocusModelSet.ResumeLayout(False)
        Me.grpLightModelSet.ResumeLayout(False)
        Me.grpCameraModelSetFHV.ResumeLayout(False)
        Me.grpCameraModelSet.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
