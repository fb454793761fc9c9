Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '''<summary>
    '''フォームをデザイナ サポートに必要なメソッドです。
    '''このメソッドの内容をコード エディタで変更しないでください。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        '
        'lblUY2
        '
        Me.lblUY2.Location = New System.Drawing.Point(260, 25)
        Me.lblUY2.Name = "lblUY2"
        Me.lblUY2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUY2.RefreshWindow = Nothing
        Me.lblUY2.Size = New System.Drawing.Size(90, 19)
        Me.lblUY2.StopChangeEvent = True
        Me.lblUY2.TabIndex = 74
        Me.lblUY2.Text = "UY ："
        Me.lblUY2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUY2.TextIdent = "lblUY"
        Me.lblUY2.TransparentBackground = True
        Me.lblUY2.UnitNo = -1
        '
        'lblUX2
        '
        Me.lblUX2.DataIdent = ""
        Me.lblUX2.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.lblUX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblUX2.Location = New System.Drawing.Point(15, 25)
        Me.lblUX2.Name = "lblUX2"
        Me.lblUX2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUX2.RefreshWindow = Nothing
        Me.lblUX2.Size = New System.Drawing.Size(90, 19)
        Me.lblUX2.StopChangeEvent = True
        Me.lblUX2.TabIndex = 73
        Me.lblUX2.Text = "UX ："
        Me.lblUX2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUX2.TextIdent = "lblUX"
        Me.lblUX2.TransparentBackground = True
        Me.lblUX2.UnitNo = -1
        '
        'lblUXValue2
        '
        Me.lblUXValue2.DataIdent = ""
        Me.lblUXValue2.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.lblUXValue2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblUXValue2.Location = New System.Drawing.Point(110, 25)
        Me.lblUXValue2.Name = "lblUXValue2"
        Me.lblUXValue2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUXValue2.RefreshWindow = Nothing
        Me.lblUXValue2.Size = New System.Drawing.Size(125, 19)
        Me.lblUXValue2.StopChangeEvent = True
        Me.lblUXValue2.TabIndex = 44
        Me.lblUXValue2.Text = "0.000000"
        Me.lblUXValue2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblUXValue2.TextIdent = ""
        Me.lblUXValue2.TransparentBackground = True
        Me.lblUXValue2.UnitNo = -1
        '
        'lblVXValue2
        '
        Me.lblVXValue2.DataIdent = ""
        Me.lblVXValue2.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.lblVXValue2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblVXValue2.Location = New System.Drawing.Point(110, 50)
        Me.lblVXValue2.Name = "lblVXValue2"
        Me.lblVXValue2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblVXValue2.RefreshWindow = Nothing
        Me.lblVXValue2.Size = New System.Drawing.Size(125, 19)
        Me.lblVXValue2.StopChangeEvent = True
        Me.lblVXValue2.TabIndex = 45
        Me.lblVXValue2.Text = "0.000000"
        Me.lblVXValue2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblVXValue2.TextIdent = ""
        Me.lblVXValue2.TransparentBackground = True
        Me.lblVXValue2.UnitNo = -1
        '
        'lblWXValue2
        '
        Me.lblWXValue2.DataIdent = ""
        Me.lblWXValue2.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.lblWXValue2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblWXValue2.Location = New System.Drawing.Point(110, 75)
        Me.lblWXValue2.Name = "lblWXValue2"
        Me.lblWXValue2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWXValue2.RefreshWindow = Nothing
        Me.lblWXValue2.Size = New System.Drawing.Size(125, 19)
        Me.lblWXValue2.StopChangeEvent = True
        Me.lblWXValue2.TabIndex = 46
        Me.lblWXValue2.Text = "0.000000"
        Me.lblWXValue2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblWXValue2.TextIdent = ""
        Me.lblWXValue2.TransparentBackground = True
        Me.lblWXValue2.UnitNo = -1
        '
        'lblCenterXValue2
        '
        Me.lblCenterXValue2.DataIdent = ""
        Me.lblCenterXValue2.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.lblCenterXValue2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCenterXValue2.Location = New System.Drawing.Point(151, 125)
        Me.lblCenterXValue2.Name = "lblCenterXValue2"
        Me.lblCenterXValue2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterXValue2.RefreshWindow = Nothing
        Me.lblCenterXValue2.Size = New System.Drawing.Size(84, 19)
        Me.lblCenterXValue2.StopChangeEvent = True
        Me.lblCenterXValue2.TabIndex = 61
        Me.lblCenterXValue2.Text = "0.000000"
        Me.lblCenterXValue2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCenterXValue2.TextIdent = ""
        Me.lblCenterXValue2.TransparentBackground = True
        Me.lblCenterXValue2.UnitNo = -1
        '
        'lblRXValue2
        '
        Me.lblRXValue2.DataIdent = ""
        Me.lblRXValue2.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.lblRXValue2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRXValue2.Location = New System.Drawing.Point(110, 100)
        Me.lblRXValue2.Name = "lblRXValue2"
        Me.lblRXValue2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRXValue2.RefreshWindow = Nothing
        Me.lblRXValue2.Size = New System.Drawing.Size(125, 19)
        Me.lblRXValue2.StopChangeEvent = True
        Me.lblRXValue2.TabIndex = 59
        Me.lblRXValue2.Text = "0.000000"
        Me.lblRXValue2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblRXValue2.TextIdent = ""
        Me.lblRXValue2.TransparentBackground = True
        Me.lblRXValue2.UnitNo = -1
        '
        'grpMachineSetting
        '
        Me.grpMachineSetting.Controls.Add(Me.cmbSceneNo)
        Me.grpMachineSetting.Controls.Add(Me.cmbUnitNo)
        Me.grpMachineSetting.Controls.Add(Me.lblUnitNo)
        Me.grpMachineSetting.Controls.Add(Me.lblSceneNo)
        Me.grpMachineSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMachineSetting.FrameWidth = 2
        Me.grpMachineSetting.Location = New System.Drawing.Point(13, 15)
        Me.grpMachineSetting.Name = "grpMachineSetting"
        Me.grpMachineSetting.Size = New System.Drawing.Size(341, 103)
        Me.grpMachineSetting.TextIdent = "grpMachineSetting"
        Me.grpMachineSetting.TitleColor = System.Drawing.Color.Black
        Me.grpMachineSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpMachineSetting.TitleText = "外部機器データ参照"
        Me.grpMachineSetting.TransparentBackground = False
        '
        'cmbSceneNo
        '
        Me.cmbSceneNo.DataIdent = "sceneNo"
        Me.cmbSceneNo.DataType = FZ_CustomControl.DATATYPE.INT_
        Me.cmbSceneNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbSceneNo.Location = New System.Drawing.Point(166, 29)
        Me.cmbSceneNo.Name = "cmbSceneNo"
        Me.cmbSceneNo.RefreshWindow = Nothing
        Me.cmbSceneNo.Size = New System.Drawing.Size(162, 20)
        Me.cmbSceneNo.TabIndex = 78
        Me.cmbSceneNo.UnitNo = -1
        '
        'cmbUnitNo
        '
        Me.cmbUnitNo.DataIdent = "unitNo"
        Me.cmbUnitNo.DataType = FZ_CustomControl.DATATYPE.INT_
        Me.cmbUnitNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbUnitNo.Location = New System.Drawing.Point(166, 64)
        Me.cmbUnitNo.Name = "cmbUnitNo"
        Me.cmbUnitNo.RefreshWindow = Nothing
        Me.cmbUnitNo.Size = New System.Drawing.Size(162, 20)
        Me.cmbUnitNo.TabIndex = 5
        Me.cmbUnitNo.UnitNo = -1
        '
        'lblUnitNo
        '
        Me.lblUnitNo.DataIdent = ""
        Me.lblUnitNo.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.lblUnitNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblUnitNo.Location = New System.Drawing.Point(13, 64)
        Me.lblUnitNo.Name = "lblUnitNo"
        Me.lblUnitNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUnitNo.RefreshWindow = Nothing
        Me.lblUnitNo.Size = New System.Drawing.Size(147, 19)
        Me.lblUnitNo.StopChangeEvent = True
        Me.lblUnitNo.TabIndex = 51
        Me.lblUnitNo.Text = "参照ユニット番号 ："
        Me.lblUnitNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUnitNo.TextIdent = "lblUnitNo"
        Me.lblUnitNo.TransparentBackground = True
        Me.lblUnitNo.UnitNo = -1
        '
        'lblSceneNo
        '
        Me.lblSceneNo.DataIdent = ""
        Me.lblSceneNo.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.lblSceneNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSceneNo.Location = New System.Drawing.Point(13, 29)
        Me.lblSceneNo.Name = "lblSceneNo"
        Me.lblSceneNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSceneNo.RefreshWindow = Nothing
        Me.lblSceneNo.Size = New System.Drawing.Size(147, 19)
        Me.lblSceneNo.StopChangeEvent = True
        Me.lblSceneNo.TabIndex = 50
        Me.lblSceneNo.Text = "参照シーン番号 ："
        Me.lblSceneNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSceneNo.TextIdent = "lblSceneNo"
        Me.lblSceneNo.TransparentBackground = True
        Me.lblSceneNo.UnitNo = -1
        '
        'grpDataXYZ
        '
        Me.grpDataXYZ.Controls.Add(Me.lblRobotType1)
        Me.grpDataXYZ.Controls.Add(Me.lblRobotXYZ)
        Me.grpDataXYZ.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataXYZ.FrameWidth = 2
        Me.grpDataXYZ.Location = New System.Drawing.Point(13, 136)
        Me.grpDataXYZ.Name = "grpDataXYZ"
        Me.grpDataXYZ.Size = New System.Drawing.Size(341, 57)
        Me.grpDataXYZ.TextIdent = "grpRefData"
        Me.grpDataXYZ.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXYZ.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataXYZ.TitleText = "参照データ表示"
        Me.grpDataXYZ.TransparentBackground = False
        Me.grpDataXYZ.Visible = False
        '
        'lblRobotType1
        '
        Me.lblRobotType1.DataIdent = ""
        Me.lblRobotType1.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.lblRobotType1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRobotType1.Location = New System.Drawing.Point(15, 25)
        Me.lblRobotType1.Name = "lblRobotType1"
        Me.lblRobotType1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRobotType1.RefreshWindow = Nothing
        Me.lblRobotType1.Size = New System.Drawing.Size(104, 19)
        Me.lblRobotType1.StopChangeEvent = True
        Me.lblRobotType1.TabIndex = 38
        Me.lblRobotType1.Text = "ロボット種類 ："
        Me.lblRobotType1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRobotType1.TextIdent = "lblRobotType"
        Me.lblRobotType1.TransparentBackground = True
        Me.lblRobotType1.UnitNo = -1
        '
        'lblRobotXYZ
        '
        Me.lblRobotXYZ.DataIdent = ""
        Me.lblRobotXYZ.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.lblRobotXYZ.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRobotXYZ.Location = New System.Drawing.Point(130, 25)
        Me.lblRobotXYZ.Name = "lblRobotXYZ"
        Me.lblRobotXYZ.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRobotXYZ.RefreshWindow = Nothing
        Me.lblRobotXYZ.Size = New System.Drawing.Size(198, 19)
        Me.lblRobotXYZ.StopChangeEvent = True
        Me.lblRobotXYZ.TabIndex = 44
        Me.lblRobotXYZ.Text = "3軸(XYZ)ロボット"
        Me.lblRobotXYZ.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRobotXYZ.TextIdent = "lblRobotXYZ"
        Me.lblRobotXYZ.TransparentBackground = True
        Me.lblRobotXYZ.UnitNo = -1
        '
        'grpDataXY
        '
        Me.grpDataXY.Controls.Add(Me.lblStageType1)
        Me.grpDataXY.Controls.Add(Me.lblStageXY)
        Me.grpDataXY.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataXY.FrameWidth = 2
        Me.grpDataXY.Location = New System.Drawing.Point(13, 136)
        Me.grpDataXY.Name = "grpDataXY"
        Me.grpDataXY.Size = New System.Drawing.Size(341, 57)
        Me.grpDataXY.TextIdent = "grpRefData"
        Me.grpDataXY.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXY.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataXY.TitleText = "参照データ表示"
        Me.grpDataXY.TransparentBackground = False
        Me.grpDataXY.Visible = False
        '
        'lblStageType1
        '
        Me.lblStageType1.DataIdent = ""
        Me.lblStageType1.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.lblStageType1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageType1.Location = New System.Drawing.Point(15, 25)
        Me.lblStageType1.Name = "lblStageType1"
        Me.lblStageType1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageType1.RefreshWindow = Nothing
        Me.lblStageType1.Size = New System.Drawing.Size(104, 19)
        Me.lblStageType1.StopChangeEvent = True
        Me.lblStageType1.TabIndex = 38
        Me.lblStageType1.Text = "ステージ種類 ："
        Me.lblStageType1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageType1.TextIdent = "lblStageType"
        Me.lblStageType1.TransparentBackground = True
        Me.lblStageType1.UnitNo = -1
        '
        'lblStageXY
        '
        Me.lblStageXY.DataIdent = ""
        Me.lblStageXY.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.lblStageXY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageXY.Location = New System.Drawing.Point(130, 25)
        Me.lblStageXY.Name = "lblStageXY"
        Me.lblStageXY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageXY.RefreshWindow = Nothing
        Me.lblStageXY.Size = New System.Drawing.Size(198, 19)
        Me.lblStageXY.StopChangeEvent = True
        Me.lblStageXY.TabIndex = 44
        Me.lblStageXY.Text = "XYステージ"
        Me.lblStageXY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageXY.TextIdent = "lblXYStage"
        Me.lblStageXY.TransparentBackground = True
        Me.lblStageXY.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.TP0_
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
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
        Me.btnCancel.TextIdent = "Cancel"
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.TP0_
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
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
        Me.btnOK.TextIdent = "OK"
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'grpDataUVW
        '
        Me.grpDataUVW.Controls.Add(Me.lblSliderTypeUvw)
        Me.grpDataUVW.Controls.Add(Me.lblStageType4)
        Me.grpDataUVW.Controls.Add(Me.lblSliderYesOrNoUvw)
        Me.grpDataUVW.Controls.Add(Me.lblRotPolarVal4)
        Me.grpDataUVW.Controls.Add(Me.lblStageUVW)
        Me.grpDataUVW.Controls.Add(Me.lblRotUVW)
        Me.grpDataUVW.Controls.Add(Me.grpAxisKind1)
        Me.grpDataUVW.Controls.Add(Me.grpAxisSetting1)
        Me.grpDataUVW.Controls.Add(Me.grpCoordSetting1)
        Me.grpDataUVW.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataUVW.FrameWidth = 2
        Me.grpDataUVW.Location = New System.Drawing.Point(13, 136)
        Me.grpDataUVW.Name = "grpDataUVW"
        Me.grpDataUVW.Size = New System.Drawing.Size(541, 444)
        Me.grpDataUVW.TextIdent = "grpRefData"
        Me.grpDataUVW.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataUVW.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataUVW.TitleText = "参照データ表示"
        Me.grpDataUVW.TransparentBackground = False
        Me.grpDataUVW.Visible = False
        '
        'lblSliderTypeUvw
        '
        Me.lblSliderTypeUvw.DataIdent = ""
        Me.lblSliderTypeUvw.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.lblSliderTypeUvw.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSliderTypeUvw.Location = New System.Drawing.Point(15, 72)
        Me.lblSliderTypeUvw.Name = "lblSliderTypeUvw"
        Me.lblSliderTypeUvw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSliderTypeUvw.RefreshWindow = Nothing
        Me.lblSliderTypeUvw.Size = New System.Drawing.Size(113, 19)
        Me.lblSliderTypeUvw.StopChangeEvent = True
        Me.lblSliderTypeUvw.TabIndex = 63
        Me.lblSliderTypeUvw.Text = "スライダタイプ:"
        Me.lblSliderTypeUvw.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSliderTypeUvw.TextIdent = "lblSliderTypeUvw"
        Me.lblSliderTypeUvw.TransparentBackground = True
        Me.lblSliderTypeUvw.UnitNo = -1
        '
        'lblStageType4
        '
        Me.lblStageType4.DataIdent = ""
        Me.lblStageType4.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.lblStageType4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageType4.Location = New System.Drawing.Point(15, 25)
        Me.lblStageType4.Name = "lblStageType4"
        Me.lblStageType4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageType4.RefreshWindow = Nothing
        Me.lblStageType4.Size = New System.Drawing.Size(104, 19)
        Me.lblStageType4.StopChangeEvent = True
        Me.lblStageType4.TabIndex = 54
        Me.lblStageType4.Text = "ステージ種類 ："
        Me.lblStageType4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageType4.TextIdent = "lblStageType"
        Me.lblStageType4.TransparentBackground = True
        Me.lblStageType4.UnitNo = -1
        '
        'lblSliderYesOrNoUvw
        '
        Me.lblSliderYesOrNoUvw.DataIdent = ""
        Me.lblSliderYesOrNoUvw.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.lblSliderYesOrNoUvw.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSliderYesOrNoUvw.Location = New System.Drawing.Point(130, 72)
        Me.lblSliderYesOrNoUvw.Name = "lblSliderYesOrNoUvw"
        Me.lblSliderYesOrNoUvw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSliderYesOrNoUvw.RefreshWindow = Nothing
        Me.lblSliderYesOrNoUvw.Size = New System.Drawing.Size(389, 19)
        Me.lblSliderYesOrNoUvw.StopChangeEvent = True
        Me.lblSliderYesOrNoUvw.TabIndex = 64
        Me.lblSliderYesOrNoUvw.Text = "回転"
        Me.lblSliderYesOrNoUvw.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSliderYesOrNoUvw.TextIdent = ""
        Me.lblSliderYesOrNoUvw.TransparentBackground = True
        Me.lblSliderYesOrNoUvw.UnitNo = -1
        '
        'lblRotPolarVal4
        '
        Me.lblRotPolarVal4.DataIdent = ""
        Me.lblRotPolarVal4.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.lblRotPolarVal4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotPolarVal4.Location = New System.Drawing.Point(15, 50)
        Me.lblRotPolarVal4.Name = "lblRotPolarVal4"
        Me.lblRotPolarVal4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotPolarVal4.RefreshWindow = Nothing
        Me.lblRotPolarVal4.Size = New System.Drawing.Size(100, 19)
        Me.lblRotPolarVal4.StopChangeEvent = True
        Me.lblRotPolarVal4.TabIndex = 55
        Me.lblRotPolarVal4.Text = "回転極性 ："
        Me.lblRotPolarVal4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotPolarVal4.TextIdent = "lblRotPolarVal"
        Me.lblRotPolarVal4.TransparentBackground = True
        Me.lblRotPolarVal4.UnitNo = -1
        '
        'lblStageUVW
        '
        Me.lblStageUVW.DataIdent = ""
        Me.lblStageUVW.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.lblStageUVW.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageUVW.Location = New System.Drawing.Point(130, 25)
        Me.lblStageUVW.Name = "lblStageUVW"
        Me.lblStageUVW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageUVW.RefreshWindow = Nothing
        Me.lblStageUVW.Size = New System.Drawing.Size(392, 19)
        Me.lblStageUVW.StopChangeEvent = True
        Me.lblStageUVW.TabIndex = 56
        Me.lblStageUVW.Text = "UVWステージ"
        Me.lblStageUVW.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageUVW.TextIdent = "lblUVWStage"
        Me.lblStageUVW.TransparentBackground = True
        Me.lblStageUVW.UnitNo = -1
        '
        'lblRotUVW
        '
        Me.lblRotUVW.DataIdent = ""
        Me.lblRotUVW.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.lblRotUVW.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotUVW.Location = New System.Drawing.Point(130, 50)
        Me.lblRotUVW.Name = "lblRotUVW"
        Me.lblRotUVW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotUVW.RefreshWindow = Nothing
        Me.lblRotUVW.Size = New System.Drawing.Size(392, 19)
        Me.lblRotUVW.StopChangeEvent = True
        Me.lblRotUVW.TabIndex = 57
        Me.lblRotUVW.Text = "正極性"
        Me.lblRotUVW.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotUVW.TextIdent = ""
        Me.lblRotUVW.TransparentBackground = True
        Me.lblRotUVW.UnitNo = -1
        '
        'grpAxisKind1
        '
        Me.grpAxisKind1.Controls.Add(Me.lblAxisV1)
        Me.grpAxisKind1.Controls.Add(Me.lblAxisW1)
        Me.grpAxisKind1.Controls.Add(Me.lblAxisU1)
        Me.grpAxisKind1.Controls.Add(Me.lblAxisKindW1)
        Me.grpAxisKind1.Controls.Add(Me.lblAxisKindU1)
        Me.grpAxisKind1.Controls.Add(Me.lblAxisKindV1)
        Me.grpAxisKind1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpAxisKind1.FrameWidth = 2
        Me.grpAxisKind1.Location = New System.Drawing.Point(15, 97)
        Me.grpAxisKind1.Name = "grpAxisKind1"
        Me.grpAxisKind1.Size = New System.Drawing.Size(507, 81)
        Me.grpAxisKind1.TextIdent = "grpAxisKind"
        Me.grpAxisKind1.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpAxisKind1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAxisKind1.TitleText = "軸極性"
        Me.grpAxisKind1.TransparentBackground = False
        '
        'lblAxisV1
        '
        Me.lblAxisV1.DataIdent = ""
        Me.lblAxisV1.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.lblAxisV1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisV1.Location = New System.Drawing.Point(260, 25)
        Me.lblAxisV1.Name = "lblAxisV1"
        Me.lblAxisV1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisV1.RefreshWindow = Nothing
        Me.lblAxisV1.Size = New System.Drawing.Size(75, 19)
        Me.lblAxisV1.StopChangeEvent = True
        Me.lblAxisV1.TabIndex = 55
        Me.lblAxisV1.Text = "V軸 ："
        Me.lblAxisV1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisV1.TextIdent = "lblAxisV"
        Me.lblAxisV1.TransparentBackground = True
        Me.lblAxisV1.UnitNo = -1
        '
        'lblAxisW1
        '
        Me.lblAxisW1.DataIdent = ""
        Me.lblAxisW1.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.lblAxisW1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisW1.Location = New System.Drawing.Point(15, 50)
        Me.lblAxisW1.Name = "lblAxisW1"
        Me.lblAxisW1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisW1.RefreshWindow = Nothing
        Me.lblAxisW1.Size = New System.Drawing.Size(75, 19)
        Me.lblAxisW1.StopChangeEvent = True
        Me.lblAxisW1.TabIndex = 52
        Me.lblAxisW1.Text = "W軸 ："
        Me.lblAxisW1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisW1.TextIdent = "lblAxisW"
        Me.lblAxisW1.TransparentBackground = True
        Me.lblAxisW1.UnitNo = -1
        '
        'lblAxisU1
        '
        Me.lblAxisU1.DataIdent = ""
        Me.lblAxisU1.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.lblAxisU1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisU1.Location = New System.Drawing.Point(15, 25)
        Me.lblAxisU1.Name = "lblAxisU1"
        Me.lblAxisU1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisU1.RefreshWindow = Nothing
        Me.lblAxisU1.Size = New System.Drawing.Size(75, 19)
        Me.lblAxisU1.StopChangeEvent = True
        Me.lblAxisU1.TabIndex = 53
        Me.lblAxisU1.Text = "U軸 ："
        Me.lblAxisU1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisU1.TextIdent = "lblAxisU"
        Me.lblAxisU1.TransparentBackground = True
        Me.lblAxisU1.UnitNo = -1
        '
        'lblAxisKindW1
        '
        Me.lblAxisKindW1.DataIdent = ""
        Me.lblAxisKindW1.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.lblAxisKindW1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisKindW1.Location = New System.Drawing.Point(110, 50)
        Me.lblAxisKindW1.Name = "lblAxisKindW1"
        Me.lblAxisKindW1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisKindW1.RefreshWindow = Nothing
        Me.lblAxisKindW1.Size = New System.Drawing.Size(125, 19)
        Me.lblAxisKindW1.StopChangeEvent = True
        Me.lblAxisKindW1.TabIndex = 50
        Me.lblAxisKindW1.Text = "X軸正極性"
        Me.lblAxisKindW1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblAxisKindW1.TextIdent = ""
        Me.lblAxisKindW1.TransparentBackground = True
        Me.lblAxisKindW1.UnitNo = -1
        '
        'lblAxisKindU1
        '
        Me.lblAxisKindU1.DataIdent = ""
        Me.lblAxisKindU1.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.lblAxisKindU1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisKindU1.Location = New System.Drawing.Point(110, 25)
        Me.lblAxisKindU1.Name = "lblAxisKindU1"
        Me.lblAxisKindU1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisKindU1.RefreshWindow = Nothing
        Me.lblAxisKindU1.Size = New System.Drawing.Size(125, 19)
        Me.lblAxisKindU1.StopChangeEvent = True
        Me.lblAxisKindU1.TabIndex = 44
        Me.lblAxisKindU1.Text = "X軸正極性"
        Me.lblAxisKindU1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblAxisKindU1.TextIdent = ""
        Me.lblAxisKindU1.TransparentBackground = True
        Me.lblAxisKindU1.UnitNo = -1
        '
        'lblAxisKindV1
        '
        Me.lblAxisKindV1.DataIdent = ""
        Me.lblAxisKindV1.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.lblAxisKindV1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisKindV1.Location = New System.Drawing.Point(351, 25)
        Me.lblAxisKindV1.Name = "lblAxisKindV1"
        Me.lblAxisKindV1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisKindV1.RefreshWindow = Nothing
        Me.lblAxisKindV1.Size = New System.Drawing.Size(125, 19)
        Me.lblAxisKindV1.StopChangeEvent = True
        Me.lblAxisKindV1.TabIndex = 47
        Me.lblAxisKindV1.Text = "X軸正極性"
        Me.lblAxisKindV1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblAxisKindV1.TextIdent = ""
        Me.lblAxisKindV1.TransparentBackground = True
        Me.lblAxisKindV1.UnitNo = -1
        '
        'grpAxisSetting1
        '
        Me.grpAxisSetting1.Controls.Add(Me.lblTH3_1)
        Me.grpAxisSetting1.Controls.Add(Me.lblTH2_1)
        Me.grpAxisSetting1.Controls.Add(Me.lblR3_1)
        Me.grpAxisSetting1.Controls.Add(Me.lblR2_1)
        Me.grpAxisSetting1.Controls.Add(Me.lblTH1_1)
        Me.grpAxisSetting1.Controls.Add(Me.lblR1_1)
        Me.grpAxisSetting1.Controls.Add(Me.lblTH1Value1)
        Me.grpAxisSetting1.Controls.Add(Me.lblTH2Value1)
        Me.grpAxisSetting1.Controls.Add(Me.lblTH3Value1)
        Me.grpAxisSetting1.Controls.Add(Me.lblR1Value1)
        Me.grpAxisSetting1.Controls.Add(Me.lblR2Value1)
        Me.grpAxisSetting1.Controls.Add(Me.lblR3Value1)
        Me.grpAxisSetting1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpAxisSetting1.FrameWidth = 2
        Me.grpAxisSetting1.Location = New System.Drawing.Point(15, 185)
        Me.grpAxisSetting1.Name = "grpAxisSetting1"
        Me.grpAxisSetting1.Size = New System.Drawing.Size(507, 102)
        Me.grpAxisSetting1.TextIdent = "grpAxisSetting"
        Me.grpAxisSetting1.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpAxisSetting1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAxisSetting1.TitleText = "軸設定"
        Me.grpAxisSetting1.TransparentBackground = False
        '
        'lblTH3_1
        '
        Me.lblTH3_1.DataIdent = ""
        Me.lblTH3_1.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.lblTH3_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTH3_1.Location = New System.Drawing.Point(260, 75)
        Me.lblTH3_1.Name = "lblTH3_1"
        Me.lblTH3_1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTH3_1.RefreshWindow = Nothing
        Me.lblTH3_1.Size = New System.Drawing.Size(85, 19)
        Me.lblTH3_1.StopChangeEvent = True
        Me.lblTH3_1.TabIndex = 91
        Me.lblTH3_1.Text = "Θ3 ："
        Me.lblTH3_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTH3_1.TextIdent = "lblTH3"
        Me.lblTH3_1.TransparentBackground = True
        Me.lblTH3_1.UnitNo = -1
        '
        'lblTH2_1
        '
        Me.lblTH2_1.DataIdent = ""
        Me.lblTH2_1.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.lblTH2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTH2_1.Location = New System.Drawing.Point(260, 50)
        Me.lblTH2_1.Name = "lblTH2_1"
        Me.lblTH2_1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTH2_1.RefreshWindow = Nothing
        Me.lblTH2_1.Size = New System.Drawing.Size(85, 19)
        Me.lblTH2_1.StopChangeEvent = True
        Me.lblTH2_1.TabIndex = 84
        Me.lblTH2_1.Text = "Θ2 ："
        Me.lblTH2_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTH2_1.TextIdent = "lblTH2"
        Me.lblTH2_1.TransparentBackground = True
        Me.lblTH2_1.UnitNo = -1
        '
        'lblR3_1
        '
        Me.lblR3_1.DataIdent = ""
        Me.lblR3_1.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.lblR3_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblR3_1.Location = New System.Drawing.Point(15, 75)
        Me.lblR3_1.Name = "lblR3_1"
        Me.lblR3_1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblR3_1.RefreshWindow = Nothing
        Me.lblR3_1.Size = New System.Drawing.Size(85, 19)
        Me.lblR3_1.StopChangeEvent = True
        Me.lblR3_1.TabIndex = 89
        Me.lblR3_1.Text = "R3 ："
        Me.lblR3_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblR3_1.TextIdent = "lblR3"
        Me.lblR3_1.TransparentBackground = True
        Me.lblR3_1.UnitNo = -1
        '
        'lblR2_1
        '
        Me.lblR2_1.DataIdent = ""
        Me.lblR2_1.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.lblR2_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblR2_1.Location = New System.Drawing.Point(15, 50)
        Me.lblR2_1.Name = "lblR2_1"
        Me.lblR2_1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblR2_1.RefreshWindow = Nothing
        Me.lblR2_1.Size = New System.Drawing.Size(85, 19)
        Me.lblR2_1.StopChangeEvent = True
        Me.lblR2_1.TabIndex = 88
        Me.lblR2_1.Text = "R2 ："
        Me.lblR2_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblR2_1.TextIdent = "lblR2"
        Me.lblR2_1.TransparentBackground = True
        Me.lblR2_1.UnitNo = -1
        '
        'lblTH1_1
        '
        Me.lblTH1_1.DataIdent = ""
        Me.lblTH1_1.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.lblTH1_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTH1_1.Location = New System.Drawing.Point(260, 25)
        Me.lblTH1_1.Name = "lblTH1_1"
        Me.lblTH1_1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTH1_1.RefreshWindow = Nothing
        Me.lblTH1_1.Size = New System.Drawing.Size(85, 19)
        Me.lblTH1_1.StopChangeEvent = True
        Me.lblTH1_1.TabIndex = 87
        Me.lblTH1_1.Text = "Θ1 ："
        Me.lblTH1_1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTH1_1.TextIdent = "lblTH1"
        Me.lblTH1_1.TransparentBackground = True
        Me.lblTH1_1.UnitNo = -1
        '
        'lblR1_1
        '
        Me.lblR1_1.DataIdent = ""
        Me.lblR1_1.DataType = FZ_CustomControl.DATATYPE.SHORT_
        Me.lblR1_1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblR1_1.Location = New System.Drawing.Point(15, 25)
        Me.lblR1_1.Name = "lblR1_1"
        Me.lblR1_1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblR1_1.RefreshWindow = Nothing
    End Sub

End Class
