<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.cmbCameraNo = New FZ_CustomControl.ComboBoxEx()
        Me.lblCameraNo = New FZ_CustomControl.LabelEx()
        Me.grpSelectSet = New FZ_CustomControl.GroupPanel()
        Me.grp_AddParam = New FZ_CustomControl.GroupPanel()
        Me.chkStopInput = New FZ_CustomControl.CheckBoxEx()
        Me.btnEditCancel = New FZ_CustomControl.ImageButton()
        Me.editorAddParam = New System.Windows.Forms.TextBox()
        Me.btnEditAddParam = New FZ_CustomControl.ImageButton()
        Me.grpFeatureParam = New FZ_CustomControl.GroupPanel()
        Me.txtFeatureParam = New FZ_CustomControl.SoftKeyboard2()
        Me.txtFeatureTarget = New FZ_CustomControl.SoftKeyboard2()
        Me.btnGetFeatureParam = New FZ_CustomControl.ImageButton()
        Me.lblFeatureCurrentParam = New FZ_CustomControl.LabelEx()
        Me.lblGetFeatureError = New FZ_CustomControl.LabelEx()
        Me.txtFeaturePresentValue = New FZ_CustomControl.TextBoxEx()
        Me.lblFeatureParam = New FZ_CustomControl.LabelEx()
        Me.lblFeatureTarget = New FZ_CustomControl.LabelEx()
        Me.grpCameraSetting = New FZ_CustomControl.GroupPanel()
        Me.LabelEx2 = New FZ_CustomControl.LabelEx()
        Me.chkReverseX = New FZ_CustomControl.CheckBoxEx()
        Me.numShutterSpeedDirect = New FZ_CustomControl.NumericBox()
        Me.numCameraGain = New FZ_CustomControl.NumericBox()
        Me.lblCameraGainTitle = New FZ_CustomControl.LabelEx()
        Me.lblShutterSpeedTitle = New FZ_CustomControl.LabelEx()
        Me.grpPartial = New FZ_CustomControl.GroupPanel()
        Me.lblPartialEnd = New FZ_CustomControl.LabelEx()
        Me.lblPartialStart = New FZ_CustomControl.LabelEx()
        Me.limsldPartial = New FZ_CustomControl.LimitSlider()
        Me.grpWhiteBalance = New FZ_CustomControl.GroupPanel()
        Me.btnAutoWhiteBalance = New FZ_CustomControl.ImageButton()
        Me.sldWhiteBalanceB = New FZ_CustomControl.SliderSet()
        Me.sldWhiteBalanceG = New FZ_CustomControl.SliderSet()
        Me.sldWhiteBalanceR = New FZ_CustomControl.SliderSet()
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons()
        Me.tcNormal = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.grpFrameField = New FZ_CustomControl.GroupPanel()
        Me.rdoBinning2 = New FZ_CustomControl.RadioButtonEx()
        Me.rdoBinning1 = New FZ_CustomControl.RadioButtonEx()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.grpSelectSet.SuspendLayout()
        Me.grp_AddParam.SuspendLayout()
        Me.grpFeatureParam.SuspendLayout()
        Me.grpCameraSetting.SuspendLayout()
        Me.grpPartial.SuspendLayout()
        Me.grpWhiteBalance.SuspendLayout()
        Me.tcNormal.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.grpFrameField.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbCameraNo
        '
        Me.cmbCameraNo.DataIdent = ""
        Me.cmbCameraNo.DataType = FZ_CustomControl.DATATYPE.AUTO
        Me.cmbCameraNo.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbCameraNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbCameraNo.Location = New System.Drawing.Point(177, 22)
        Me.cmbCameraNo.Name = "cmbCameraNo"
        Me.cmbCameraNo.RefreshWindow = Nothing
        Me.cmbCameraNo.Size = New System.Drawing.Size(147, 21)
        Me.cmbCameraNo.TabIndex = 2
        Me.cmbCameraNo.UnitNo = -1
        '
        'lblCameraNo
        '
        Me.lblCameraNo.DataIdent = ""
        Me.lblCameraNo.DataType = FZ_CustomControl.DATATYPE.AUTO
        Me.lblCameraNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCameraNo.Location = New System.Drawing.Point(9, 26)
        Me.lblCameraNo.Name = "lblCameraNo"
        Me.lblCameraNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCameraNo.RefreshWindow = Nothing
        Me.lblCameraNo.Size = New System.Drawing.Size(100, 17)
        Me.lblCameraNo.StopChangeEvent = True
        Me.lblCameraNo.TabIndex = 0
        Me.lblCameraNo.Text = "カメラNo : "
        Me.lblCameraNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCameraNo.TextIdent = ""
        Me.lblCameraNo.TransparentBackground = True
        Me.lblCameraNo.UnitNo = -1
        '
        'grpSelectSet
        '
        Me.grpSelectSet.Controls.Add(Me.cmbCameraNo)
        Me.grpSelectSet.Controls.Add(Me.lblCameraNo)
        Me.grpSelectSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpSelectSet.FrameWidth = 2
        Me.grpSelectSet.Location = New System.Drawing.Point(8, 8)
        Me.grpSelectSet.Name = "grpSelectSet"
        Me.grpSelectSet.Size = New System.Drawing.Size(352, 60)
        Me.grpSelectSet.TabIndex = 16
        Me.grpSelectSet.TextIdent = ""
        Me.grpSelectSet.TitleColor = System.Drawing.Color.Black
        Me.grpSelectSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpSelectSet.TitleText = "選択設定"
        Me.grpSelectSet.TransparentBackground = False
        '
        'grp_AddParam
        '
        Me.grp_AddParam.Controls.Add(Me.chkStopInput)
        Me.grp_AddParam.Controls.Add(Me.btnEditCancel)
        Me.grp_AddParam.Controls.Add(Me.editorAddParam)
        Me.grp_AddParam.Controls.Add(Me.btnEditAddParam)
        Me.grp_AddParam.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grp_AddParam.FrameWidth = 2
        Me.grp_AddParam.Location = New System.Drawing.Point(8, 8)
        Me.grp_AddParam.Name = "grp_AddParam"
        Me.grp_AddParam.Size = New System.Drawing.Size(352, 468)
        Me.grp_AddParam.TabIndex = 19
        Me.grp_AddParam.TextIdent = ""
        Me.grp_AddParam.TitleColor = System.Drawing.Color.Black
        Me.grp_AddParam.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grp_AddParam.TitleText = "追加パラメータ一覧"
        Me.grp_AddParam.TransparentBackground = False
        '
        'chkStopInput
        '
        Me.chkStopInput.AutoSize = True
        Me.chkStopInput.DataIdent = "updateEnabled"
        Me.chkStopInput.DataType = FZ_CustomControl.DATATYPE.u32_t
        Me.chkStopInput.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkStopInput.Location = New System.Drawing.Point(8, 384)
        Me.chkStopInput.Name = "chkStopInput"
        Me.chkStopInput.RefreshWindow = Nothing
        Me.chkStopInput.Size = New System.Drawing.Size(96, 18)
        Me.chkStopInput.TabIndex = 4
        Me.chkStopInput.Text = "カメラ停止"
        Me.chkStopInput.TextIdent = ""
        Me.chkStopInput.UnitNo = -1
        Me.chkStopInput.UseVisualStyleBackColor = True
        Me.chkStopInput.ValueOff = 0
        Me.chkStopInput.ValueOn = 1
        '
        'btnEditCancel
        '
        Me.btnEditCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnEditCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnEditCancel.DataIdent = ""
        Me.btnEditCancel.DataType = FZ_CustomControl.DATATYPE.AUTO
        Me.btnEditCancel.DropDownMenu = Nothing
        Me.btnEditCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnEditCancel.Icon = Nothing
        Me.btnEditCancel.IconDisabled = Nothing
        Me.btnEditCancel.ImageDisabled = Nothing
        Me.btnEditCancel.ImageEnabledOFF = Nothing
        Me.btnEditCancel.ImageEnabledON = Nothing
        Me.btnEditCancel.Location = New System.Drawing.Point(96, 408)
        Me.btnEditCancel.Name = "btnEditCancel"
        Me.btnEditCancel.RefreshWindow = Nothing
        Me.btnEditCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnEditCancel.StopChangeEvent = True
        Me.btnEditCancel.TabIndex = 3
        Me.btnEditCancel.Text = "キャンセル"
        Me.btnEditCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEditCancel.TextIdent = ""
        Me.btnEditCancel.TransparentBackground = True
        Me.btnEditCancel.UnitNo = -1
        Me.btnEditCancel.Visible = False
        '
        'editorAddParam
        '
        Me.editorAddParam.Location = New System.Drawing.Point(8, 24)
        Me.editorAddParam.Multiline = True
        Me.editorAddParam.Name = "editorAddParam"
        Me.editorAddParam.ReadOnly = True
        Me.editorAddParam.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.editorAddParam.Size = New System.Drawing.Size(328, 351)
        Me.editorAddParam.TabIndex = 2
        Me.editorAddParam.WordWrap = False
        '
        'btnEditAddParam
        '
        Me.btnEditAddParam.BorderColor = System.Drawing.Color.Empty
        Me.btnEditAddParam.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnEditAddParam.DataIdent = "additionalParamSetting"
        Me.btnEditAddParam.DataType = FZ_CustomControl.DATATYPE.u32_t
        Me.btnEditAddParam.DropDownMenu = Nothing
        Me.btnEditAddParam.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnEditAddParam.Icon = Nothing
        Me.btnEditAddParam.IconDisabled = Nothing
        Me.btnEditAddParam.ImageDisabled = Nothing
        Me.btnEditAddParam.ImageEnabledOFF = Nothing
        Me.btnEditAddParam.ImageEnabledON = Nothing
        Me.btnEditAddParam.Location = New System.Drawing.Point(8, 408)
        Me.btnEditAddParam.Name = "btnEditAddParam"
        Me.btnEditAddParam.RefreshWindow = Nothing
        Me.btnEditAddParam.Size = New System.Drawing.Size(80, 40)
        Me.btnEditAddParam.StopChangeEvent = True
        Me.btnEditAddParam.TabIndex = 1
        Me.btnEditAddParam.Text = "編集"
        Me.btnEditAddParam.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEditAddParam.TextIdent = ""
        Me.btnEditAddParam.TransparentBackground = True
        Me.btnEditAddParam.UnitNo = -1
        '
        'grpFeatureParam
        '
        Me.grpFeatureParam.Controls.Add(Me.txtFeatureParam)
        Me.grpFeatureParam.Controls.Add(Me.txtFeatureTarget)
        Me.grpFeatureParam.Controls.Add(Me.btnGetFeatureParam)
        Me.grpFeatureParam.Controls.Add(Me.lblFeatureCurrentParam)
        Me.grpFeatureParam.Controls.Add(Me.lblGetFeatureError)
        Me.grpFeatureParam.Controls.Add(Me.txtFeaturePresentValue)
        Me.grpFeatureParam.Controls.Add(Me.lblFeatureParam)
        Me.grpFeatureParam.Controls.Add(Me.lblFeatureTarget)
        Me.grpFeatureParam.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFeatureParam.FrameWidth = 2
        Me.grpFeatureParam.Location = New System.Drawing.Point(8, 488)
        Me.grpFeatureParam.Name = "grpFeatureParam"
        Me.grpFeatureParam.Size = New System.Drawing.Size(352, 160)
        Me.grpFeatureParam.TabIndex = 20
        Me.grpFeatureParam.TextIdent = ""
        Me.grpFeatureParam.TitleColor = System.Drawing.Color.Black
        Me.grpFeatureParam.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpFeatureParam.TitleText = "カメラ・ボード設定取得"
        Me.grpFeatureParam.TransparentBackground = False
        '
        'txtFeatureParam
        '
        Me.txtFeatureParam.Caption = ""
        Me.txtFeatureParam.DataIdent = ""
        Me.txtFeatureParam.DataType = FZ_CustomControl.DATATYPE.AUTO
        Me.txtFeatureParam.ForFileName = False
        Me.txtFeatureParam.JapaneseEnabled = True
        Me.txtFeatureParam.Location = New System.Drawing.Point(176, 48)
        Me.txtFeatureParam.MaxLength = 255
        Me.txtFeatureParam.MinLength = 0
        Me.txtFeatureParam.MultiLine = False
        Me.txtFeatureParam.Name = "txtFeatureParam"
        Me.txtFeatureParam.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtFeatureParam.ReadOnly = False
        Me.txtFeatureParam.RefreshWindow = Nothing
        Me.txtFeatureParam.Size = New System.Drawing.Size(170, 20)
        Me.txtFeatureParam.StopChangeEvent = True
        Me.txtFeatureParam.TabIndex = 15
        Me.txtFeatureParam.TabStop = False
        Me.txtFeatureParam.Text = "SoftKeyboard21"
        Me.txtFeatureParam.TextIdent = ""
        Me.txtFeatureParam.TextIdentCaption = ""
        Me.txtFeatureParam.TextString = ""
        Me.txtFeatureParam.TransparentBackground = True
        Me.txtFeatureParam.UnitNo = -1
        Me.txtFeatureParam.WordWrap = True
        '
        'txtFeatureTarget
        '
        Me.txtFeatureTarget.Caption = ""
        Me.txtFeatureTarget.DataIdent = ""
        Me.txtFeatureTarget.DataType = FZ_CustomControl.DATATYPE.AUTO
        Me.txtFeatureTarget.ForFileName = False
        Me.txtFeatureTarget.JapaneseEnabled = True
        Me.txtFeatureTarget.Location = New System.Drawing.Point(176, 24)
        Me.txtFeatureTarget.MaxLength = 255
        Me.txtFeatureTarget.MinLength = 0
        Me.txtFeatureTarget.MultiLine = False
        Me.txtFeatureTarget.Name = "txtFeatureTarget"
        Me.txtFeatureTarget.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtFeatureTarget.ReadOnly = False
        Me.txtFeatureTarget.RefreshWindow = Nothing
        Me.txtFeatureTarget.Size = New System.Drawing.Size(170, 20)
        Me.txtFeatureTarget.StopChangeEvent = True
        Me.txtFeatureTarget.TabIndex = 14
        Me.txtFeatureTarget.TabStop = False
        Me.txtFeatureTarget.Text = "SoftKeyboard21"
        Me.txtFeatureTarget.TextIdent = ""
        Me.txtFeatureTarget.TextIdentCaption = ""
        Me.txtFeatureTarget.TextString = ""
        Me.txtFeatureTarget.TransparentBackground = True
        Me.txtFeatureTarget.UnitNo = -1
        Me.txtFeatureTarget.WordWrap = True
        '
        'btnGetFeatureParam
        '
        Me.btnGetFeatureParam.BorderColor = System.Drawing.Color.Empty
        Me.btnGetFeatureParam.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnGetFeatureParam.DataIdent = ""
        Me.btnGetFeatureParam.DataType = FZ_CustomControl.DATATYPE.AUTO
        Me.btnGetFeatureParam.DropDownMenu = Nothing
        Me.btnGetFeatureParam.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnGetFeatureParam.Icon = Nothing
        Me.btnGetFeatureParam.IconDisabled = Nothing
        Me.btnGetFeatureParam.ImageDisabled = Nothing
        Me.btnGetFeatureParam.ImageEnabledOFF = Nothing
        Me.btnGetFeatureParam.ImageEnabledON = Nothing
        Me.btnGetFeatureParam.Location = New System.Drawing.Point(8, 104)
        Me.btnGetFeatureParam.Name = "btnGetFeatureParam"
        Me.btnGetFeatureParam.RefreshWindow = Nothing
        Me.btnGetFeatureParam.Size = New System.Drawing.Size(80, 40)
        Me.btnGetFeatureParam.StopChangeEvent = True
        Me.btnGetFeatureParam.TabIndex = 5
        Me.btnGetFeatureParam.Text = "取得"
        Me.btnGetFeatureParam.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnGetFeatureParam.TextIdent = ""
        Me.btnGetFeatureParam.TransparentBackground = True
        Me.btnGetFeatureParam.UnitNo = -1
        '
        'lblFeatureCurrentParam
        '
        Me.lblFeatureCurrentParam.DataIdent = ""
        Me.lblFeatureCurrentParam.DataType = FZ_CustomControl.DATATYPE.AUTO
        Me.lblFeatureCurrentParam.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFeatureCurrentParam.Location = New System.Drawing.Point(8, 72)
        Me.lblFeatureCurrentParam.Name = "lblFeatureCurrentParam"
        Me.lblFeatureCurrentParam.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFeatureCurrentParam.RefreshWindow = Nothing
        Me.lblFeatureCurrentParam.Size = New System.Drawing.Size(152, 20)
        Me.lblFeatureCurrentParam.StopChangeEvent = True
        Me.lblFeatureCurrentParam.TabIndex = 10
        Me.lblFeatureCurrentParam.Text = "現在値"
        Me.lblFeatureCurrentParam.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFeatureCurrentParam.TextIdent = ""
        Me.lblFeatureCurrentParam.TransparentBackground = True
        Me.lblFeatureCurrentParam.UnitNo = -1
        '
        'lblGetFeatureError
        '
        Me.lblGetFeatureError.DataIdent = ""
        Me.lblGetFeatureError.DataType = FZ_CustomControl.DATATYPE.AUTO
        Me.lblGetFeatureError.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblGetFeatureError.ForeColor = System.Drawing.Color.Red
        Me.lblGetFeatureError.Location = New System.Drawing.Point(176, 104)
        Me.lblGetFeatureError.Name = "lblGetFeatureError"
        Me.lblGetFeatureError.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblGetFeatureError.RefreshWindow = Nothing
        Me.lblGetFeatureError.Size = New System.Drawing.Size(170, 20)
        Me.lblGetFeatureError.StopChangeEvent = True
        Me.lblGetFeatureError.TabIndex = 6
        Me.lblGetFeatureError.Text = "GetUnitData Error "
        Me.lblGetFeatureError.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblGetFeatureError.TextIdent = ""
        Me.lblGetFeatureError.TransparentBackground = True
        Me.lblGetFeatureError.UnitNo = -1
        Me.lblGetFeatureError.Visible = False
        '
        'txtFeaturePresentValue
        '
        Me.txtFeaturePresentValue.DataIdent = ""
        Me.txtFeaturePresentValue.DataType = FZ_CustomControl.DATATYPE.AUTO
        Me.txtFeaturePresentValue.DoSubClass = False
        Me.txtFeaturePresentValue.Location = New System.Drawing.Point(176, 72)
        Me.txtFeaturePresentValue.Name = "txtFeaturePresentValue"
        Me.txtFeaturePresentValue.ReadOnly = True
        Me.txtFeaturePresentValue.RefreshWindow = Nothing
        Me.txtFeaturePresentValue.Size = New System.Drawing.Size(170, 19)
        Me.txtFeaturePresentValue.TabIndex = 4
        Me.txtFeaturePresentValue.TextIdent = ""
        Me.txtFeaturePresentValue.UnitNo = -1
        '
        'lblFeatureParam
        '
        Me.lblFeatureParam.DataIdent = ""
        Me.lblFeatureParam.DataType = FZ_CustomControl.DATATYPE.AUTO
        Me.lblFeatureParam.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFeatureParam.Location = New System.Drawing.Point(8, 48)
        Me.lblFeatureParam.Name = "lblFeatureParam"
        Me.lblFeatureParam.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFeatureParam.RefreshWindow = Nothing
        Me.lblFeatureParam.Size = New System.Drawing.Size(152, 20)
        Me.lblFeatureParam.StopChangeEvent = True
        Me.lblFeatureParam.TabIndex = 9
        Me.lblFeatureParam.Text = "パラメータ"
        Me.lblFeatureParam.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFeatureParam.TextIdent = ""
        Me.lblFeatureParam.TransparentBackground = True
        Me.lblFeatureParam.UnitNo = -1
        '
        'lblFeatureTarget
        '
        Me.lblFeatureTarget.DataIdent = ""
        Me.lblFeatureTarget.DataType = FZ_CustomControl.DATATYPE.AUTO
        Me.lblFeatureTarget.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFeatureTarget.Location = New System.Drawing.Point(8, 24)
        Me.lblFeatureTarget.Name = "lblFeatureTarget"
        Me.lblFeatureTarget.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFeatureTarget.RefreshWindow = Nothing
        Me.lblFeatureTarget.Size = New System.Drawing.Size(152, 20)
        Me.lblFeatureTarget.StopChangeEvent = True
        Me.lblFeatureTarget.TabIndex = 8
        Me.lblFeatureTarget.Text = "設定対象"
        Me.lblFeatureTarget.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFeatureTarget.TextIdent = ""
        Me.lblFeatureTarget.TransparentBackground = True
        Me.lblFeatureTarget.UnitNo = -1
        '
        'grpCameraSetting
        '
        Me.grpCameraSetting.Controls.Add(Me.LabelEx2)
        Me.grpCameraSetting.Controls.Add(Me.chkReverseX)
        Me.grpCameraSetting.Controls.Add(Me.numShutterSpeedDirect)
        Me.grpCameraSetting.Controls.Add(Me.numCameraGain)
        Me.grpCameraSetting.Controls.Add(Me.lblCameraGainTitle)
        Me.grpCameraSetting.Controls.Add(Me.lblShutterSpeedTitle)
        Me.grpCameraSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCameraSetting.FrameWidth = 2
        Me.grpCameraSetting.Location = New System.Drawing.Point(8, 80)
        Me.grpCameraSetting.Name = "grpCameraSetting"
        Me.grpCameraSetting.Size = New System.Drawing.Size(352, 122)
        Me.grpCameraSetting.TabIndex = 17
        Me.grpCameraSetting.TextIdent = "CameraCondSetting"
        Me.grpCameraSetting.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCameraSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpCameraSetting.TitleText = "カメラ条件設定"
        Me.grpCameraSetting.TransparentBackground = True
        '
        'LabelEx2
        '
        Me.LabelEx2.DataIdent = ""
        Me.LabelEx2.DataType = FZ_CustomControl.DATATYPE.AUTO
        Me.LabelEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx2.Location = New System.Drawing.Point(307, 33)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx2.RefreshWindow = Nothing
        Me.LabelEx2.Size = New System.Drawing.Size(27, 18)
        Me.LabelEx2.StopChangeEvent = True
        Me.LabelEx2.TabIndex = 66
        Me.LabelEx2.Text = "μs"
        Me.LabelEx2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx2.TextIdent = ""
        Me.LabelEx2.TransparentBackground = True
        Me.LabelEx2.UnitNo = -1
        '
        'chkReverseX
        '
        Me.chkReverseX.DataIdent = "reverseX"
        Me.chkReverseX.DataType = FZ_CustomControl.DATATYPE.u32_t
        Me.chkReverseX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkReverseX.Location = New System.Drawing.Point(9, 91)
        Me.chkReverseX.Name = "chkReverseX"
        Me.chkReverseX.RefreshWindow = Nothing
        Me.chkReverseX.Size = New System.Drawing.Size(297, 21)
        Me.chkReverseX.TabIndex = 65
        Me.chkReverseX.Text = "鏡像変換"
        Me.chkReverseX.TextIdent = "ReverseX"
        Me.chkReverseX.UnitNo = -1
        Me.chkReverseX.ValueOff = 0
        Me.chkReverseX.ValueOn = 1
        '
        'numShutterSpeedDirect
        '
        Me.numShutterSpeedDirect.BackColor = System.Drawing.Color.White
        Me.numShutterSpeedDirect.DataIdent = "exposureTime"
        Me.numShutterSpeedDirect.DataType = FZ_CustomControl.DATATYPE.u32_t
        Me.numShutterSpeedDirect.DecimalDigits = 0
        Me.numShutterSpeedDirect.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numShutterSpeedDirect.ForeColor = System.Drawing.Color.Black
        Me.numShutterSpeedDirect.Location = New System.Drawing.Point(196, 26)
        Me.numShutterSpeedDirect.MaxValue = 99999.0R
        Me.numShutterSpeedDirect.Measurement = 0.0R
        Me.numShutterSpeedDirect.MinValue = 0.0R
        Me.numShutterSpeedDirect.Name = "numShutterSpeedDirect"
        Me.numShutterSpeedDirect.RefreshWindow = Nothing
        Me.numShutterSpeedDirect.Size = New System.Drawing.Size(110, 20)
        Me.numShutterSpeedDirect.StopChangeEvent = True
        Me.numShutterSpeedDirect.TabIndex = 17
        Me.numShutterSpeedDirect.TextIdent = ""
        Me.numShutterSpeedDirect.TransparentBackground = False
        Me.numShutterSpeedDirect.UnitNo = -1
        Me.numShutterSpeedDirect.Value = 0.0R
        '
        'numCameraGain
        '
        Me.numCameraGain.BackColor = System.Drawing.Color.White
        Me.numCameraGain.DataIdent = "gain"
        Me.numCameraGain.DataType = FZ_CustomControl.DATATYPE.u32_t
        Me.numCameraGain.DecimalDigits = 0
        Me.numCameraGain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numCameraGain.ForeColor = System.Drawing.Color.Black
        Me.numCameraGain.Location = New System.Drawing.Point(196, 60)
        Me.numCameraGain.MaxValue = 9999.0R
        Me.numCameraGain.Measurement = 0.0R
        Me.numCameraGain.MinValue = 0.0R
        Me.numCameraGain.Name = "numCameraGain"
        Me.numCameraGain.RefreshWindow = Nothing
        Me.numCameraGain.Size = New System.Drawing.Size(110, 20)
        Me.numCameraGain.StopChangeEvent = True
        Me.numCameraGain.TabIndex = 16
        Me.numCameraGain.TextIdent = ""
        Me.numCameraGain.TransparentBackground = False
        Me.numCameraGain.UnitNo = -1
        Me.numCameraGain.Value = 0.0R
        '
        'lblCameraGainTitle
        '
        Me.lblCameraGainTitle.DataIdent = ""
        Me.lblCameraGainTitle.DataType = FZ_CustomControl.DATATYPE.AUTO
        Me.lblCameraGainTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCameraGainTitle.Location = New System.Drawing.Point(9, 60)
        Me.lblCameraGainTitle.Name = "lblCameraGainTitle"
        Me.lblCameraGainTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCameraGainTitle.RefreshWindow = Nothing
        Me.lblCameraGainTitle.Size = New System.Drawing.Size(183, 25)
        Me.lblCameraGainTitle.StopChangeEvent = True
        Me.lblCameraGainTitle.TabIndex = 15
        Me.lblCameraGainTitle.Text = "カメラゲイン："
        Me.lblCameraGainTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCameraGainTitle.TextIdent = ""
        Me.lblCameraGainTitle.TransparentBackground = True
        Me.lblCameraGainTitle.UnitNo = -1
        '
        'lblShutterSpeedTitle
        '
        Me.lblShutterSpeedTitle.DataIdent = ""
        Me.lblShutterSpeedTitle.DataType = FZ_CustomControl.DATATYPE.AUTO
        Me.lblShutterSpeedTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblShutterSpeedTitle.Location = New System.Drawing.Point(9, 26)
        Me.lblShutterSpeedTitle.Name = "lblShutterSpeedTitle"
        Me.lblShutterSpeedTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblShutterSpeedTitle.RefreshWindow = Nothing
        Me.lblShutterSpeedTitle.Size = New System.Drawing.Size(135, 20)
        Me.lblShutterSpeedTitle.StopChangeEvent = True
        Me.lblShutterSpeedTitle.TabIndex = 0
        Me.lblShutterSpeedTitle.Text = "シャッタスピード："
        Me.lblShutterSpeedTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblShutterSpeedTitle.TextIdent = ""
        Me.lblShutterSpeedTitle.TransparentBackground = True
        Me.lblShutterSpeedTitle.UnitNo = -1
        '
        'grpPartial
        '
        Me.grpPartial.Controls.Add(Me.lblPartialEnd)
        Me.grpPartial.Controls.Add(Me.lblPartialStart)
        Me.grpPartial.Controls.Add(Me.limsldPartial)
        Me.grpPartial.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPartial.FrameWidth = 2
        Me.grpPartial.Location = New System.Drawing.Point(8, 216)
        Me.grpPartial.Name = "grpPartial"
        Me.grpPartial.Size = New System.Drawing.Size(352, 117)
        Me.grpPartial.TabIndex = 18
        Me.grpPartial.TextIdent = "PartialSet"
        Me.grpPartial.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpPartial.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpPartial.TitleText = "部分取り込み設定"
        Me.grpPartial.TransparentBackground = True
        '
        'lblPartialEnd
        '
        Me.lblPartialEnd.DataIdent = ""
        Me.lblPartialEnd.DataType = FZ_CustomControl.DATATYPE.AUTO
        Me.lblPartialEnd.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPartialEnd.Location = New System.Drawing.Point(9, 86)
        Me.lblPartialEnd.Name = "lblPartialEnd"
        Me.lblPartialEnd.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPartialEnd.RefreshWindow = Nothing
        Me.lblPartialEnd.Size = New System.Drawing.Size(85, 20)
        Me.lblPartialEnd.StopChangeEvent = True
        Me.lblPartialEnd.TabIndex = 48
        Me.lblPartialEnd.Text = "終了ライン ："
        Me.lblPartialEnd.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPartialEnd.TextIdent = ""
        Me.lblPartialEnd.TransparentBackground = True
        Me.lblPartialEnd.UnitNo = -1
        '
        'lblPartialStart
        '
        Me.lblPartialStart.DataIdent = ""
        Me.lblPartialStart.DataType = FZ_CustomControl.DATATYPE.AUTO
        Me.lblPartialStart.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPartialStart.Location = New System.Drawing.Point(9, 52)
        Me.lblPartialStart.Name = "lblPartialStart"
        Me.lblPartialStart.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPartialStart.RefreshWindow = Nothing
        Me.lblPartialStart.Size = New System.Drawing.Size(85, 20)
        Me.lblPartialStart.StopChangeEvent = True
        Me.lblPartialStart.TabIndex = 47
        Me.lblPartialStart.Text = "開始ライン ："
        Me.lblPartialStart.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPartialStart.TextIdent = ""
        Me.lblPartialStart.TransparentBackground = True
        Me.lblPartialStart.UnitNo = -1
        '
        'limsldPartial
        '
        Me.limsldPartial.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Decimal
        Me.limsldPartial.BackColor = System.Drawing.SystemColors.Window
        Me.limsldPartial.DataIdent = ""
        Me.limsldPartial.DataIdentLow = "partial"
        Me.limsldPartial.DataIdentUpp = "partial"
        Me.limsldPartial.DataType = FZ_CustomControl.DATATYPE.u32_t
        Me.limsldPartial.DecimalDigits = 0
        Me.limsldPartial.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limsldPartial.Interval = 100
        Me.limsldPartial.LargeChange = 10.0R
        Me.limsldPartial.Location = New System.Drawing.Point(112, 24)
        Me.limsldPartial.LowValue = 0.0R
        Me.limsldPartial.MaxValue = 493.0R
        Me.limsldPartial.MinValue = 0.0R
        Me.limsldPartial.Name = "limsldPartial"
        Me.limsldPartial.PushMargin = 500
        Me.limsldPartial.RefreshWindow = Nothing
        Me.limsldPartial.Size = New System.Drawing.Size(221, 80)
        Me.limsldPartial.SliderPosReverse = True
        Me.limsldPartial.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Decimal
        Me.limsldPartial.SmallChange = 2.0R
        Me.limsldPartial.StopChangeEvent = True
        Me.limsldPartial.TabIndex = 46
        Me.limsldPartial.TextIdent = ""
        Me.limsldPartial.TickFrequency = 25.0R
        Me.limsldPartial.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.limsldPartial.TransparentBackground = True
        Me.limsldPartial.UnitNo = -1
        Me.limsldPartial.UppValue = 493.0R
        '
        'grpWhiteBalance
        '
        Me.grpWhiteBalance.Controls.Add(Me.btnAutoWhiteBalance)
        Me.grpWhiteBalance.Controls.Add(Me.sldWhiteBalanceB)
        Me.grpWhiteBalance.Controls.Add(Me.sldWhiteBalanceG)
        Me.grpWhiteBalance.Controls.Add(Me.sldWhiteBalanceR)
        Me.grpWhiteBalance.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpWhiteBalance.FrameWidth = 2
        Me.grpWhiteBalance.Location = New System.Drawing.Point(8, 344)
        Me.grpWhiteBalance.Name = "grpWhiteBalance"
        Me.grpWhiteBalance.Size = New System.Drawing.Size(352, 178)
        Me.grpWhiteBalance.TabIndex = 19
        Me.grpWhiteBalance.TextIdent = "WhitebalanceSet"
        Me.grpWhiteBalance.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpWhiteBalance.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpWhiteBalance.TitleText = "ホワイトバランス設定"
        Me.grpWhiteBalance.TransparentBackground = True
        '
        'btnAutoWhiteBalance
        '
        Me.btnAutoWhiteBalance.BorderColor = System.Drawing.Color.Empty
        Me.btnAutoWhiteBalance.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnAutoWhiteBalance.DataIdent = "whiteBalance"
        Me.btnAutoWhiteBalance.DataType = FZ_CustomControl.DATATYPE.u32_t
        Me.btnAutoWhiteBalance.DropDownMenu = Nothing
        Me.btnAutoWhiteBalance.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnAutoWhiteBalance.Icon = Nothing
        Me.btnAutoWhiteBalance.IconDisabled = Nothing
        Me.btnAutoWhiteBalance.ImageDisabled = Nothing
        Me.btnAutoWhiteBalance.ImageEnabledOFF = Nothing
        Me.btnAutoWhiteBalance.ImageEnabledON = Nothing
        Me.btnAutoWhiteBalance.Location = New System.Drawing.Point(240, 143)
        Me.btnAutoWhiteBalance.Name = "btnAutoWhiteBalance"
        Me.btnAutoWhiteBalance.RefreshWindow = Nothing
        Me.btnAutoWhiteBalance.Size = New System.Drawing.Size(84, 25)
        Me.btnAutoWhiteBalance.StopChangeEvent = True
        Me.btnAutoWhiteBalance.TabIndex = 21
        Me.btnAutoWhiteBalance.Text = "自動設定"
        Me.btnAutoWhiteBalance.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAutoWhiteBalance.TextIdent = ""
        Me.btnAutoWhiteBalance.TransparentBackground = True
        Me.btnAutoWhiteBalance.UnitNo = -1
        '
        'sldWhiteBalanceB
        '
        Me.sldWhiteBalanceB.BackColor = System.Drawing.SystemColors.Control
        Me.sldWhiteBalanceB.DataIdent = "whiteBalance"
        Me.sldWhiteBalanceB.DataType = FZ_CustomControl.DATATYPE.u32_t
        Me.sldWhiteBalanceB.DecimalDigits = 3
        Me.sldWhiteBalanceB.Interval = 100
        Me.sldWhiteBalanceB.LargeChange = 0.01R
        Me.sldWhiteBalanceB.Location = New System.Drawing.Point(11, 99)
        Me.sldWhiteBalanceB.MaxValue = 7.999R
        Me.sldWhiteBalanceB.Measurement = 1.0R
        Me.sldWhiteBalanceB.MinValue = 0.0R
        Me.sldWhiteBalanceB.Name = "sldWhiteBalanceB"
        Me.sldWhiteBalanceB.PushMargin = 500
        Me.sldWhiteBalanceB.RefreshWindow = Nothing
        Me.sldWhiteBalanceB.Size = New System.Drawing.Size(313, 45)
        Me.sldWhiteBalanceB.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Decimal
        Me.sldWhiteBalanceB.SmallChange = 0.001R
        Me.sldWhiteBalanceB.StopChangeEvent = True
        Me.sldWhiteBalanceB.TabIndex = 20
        Me.sldWhiteBalanceB.TabStop = False
        Me.sldWhiteBalanceB.Text = "SliderSet2"
        Me.sldWhiteBalanceB.TextIdent = ""
        Me.sldWhiteBalanceB.TickFrequency = 1.0R
        Me.sldWhiteBalanceB.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldWhiteBalanceB.Title = "B :"
        Me.sldWhiteBalanceB.TrackBarOnly = False
        Me.sldWhiteBalanceB.TransparentBackground = True
        Me.sldWhiteBalanceB.UnitNo = -1
        '
        'sldWhiteBalanceG
        '
        Me.sldWhiteBalanceG.BackColor = System.Drawing.SystemColors.Control
        Me.sldWhiteBalanceG.DataIdent = "whiteBalance"
        Me.sldWhiteBalanceG.DataType = FZ_CustomControl.DATATYPE.u32_t
        Me.sldWhiteBalanceG.DecimalDigits = 3
        Me.sldWhiteBalanceG.Interval = 100
        Me.sldWhiteBalanceG.LargeChange = 0.01R
        Me.sldWhiteBalanceG.Location = New System.Drawing.Point(11, 62)
        Me.sldWhiteBalanceG.MaxValue = 7.999R
        Me.sldWhiteBalanceG.Measurement = 1.0R
        Me.sldWhiteBalanceG.MinValue = 0.0R
        Me.sldWhiteBalanceG.Name = "sldWhiteBalanceG"
        Me.sldWhiteBalanceG.PushMargin = 500
        Me.sldWhiteBalanceG.RefreshWindow = Nothing
        Me.sldWhiteBalanceG.Size = New System.Drawing.Size(313, 45)
        Me.sldWhiteBalanceG.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Decimal
        Me.sldWhiteBalanceG.SmallChange = 0.001R
        Me.sldWhiteBalanceG.StopChangeEvent = True
        Me.sldWhiteBalanceG.TabIndex = 18
        Me.sldWhiteBalanceG.TabStop = False
        Me.sldWhiteBalanceG.Text = "SliderSet2"
        Me.sldWhiteBalanceG.TextIdent = ""
        Me.sldWhiteBalanceG.TickFrequency = 1.0R
        Me.sldWhiteBalanceG.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldWhiteBalanceG.Title = "G :"
        Me.sldWhiteBalanceG.TrackBarOnly = False
        Me.sldWhiteBalanceG.TransparentBackground = True
        Me.sldWhiteBalanceG.UnitNo = -1
        '
        'sldWhiteBalanceR
        '
        Me.sldWhiteBalanceR.BackColor = System.Drawing.SystemColors.Control
        Me.sldWhiteBalanceR.DataIdent = "whiteBalance"
        Me.sldWhiteBalanceR.DataType = FZ_CustomControl.DATATYPE.u32_t
        Me.sldWhiteBalanceR.DecimalDigits = 3
        Me.sldWhiteBalanceR.Interval = 100
        Me.sldWhiteBalanceR.LargeChange = 0.01R
        Me.sldWhiteBalanceR.Location = New System.Drawing.Point(11, 25)
        Me.sldWhiteBalanceR.MaxValue = 7.999R
        Me.sldWhiteBalanceR.Measurement = 1.0R
        Me.sldWhiteBalanceR.MinValue = 0.0R
        Me.sldWhiteBalanceR.Name = "sldWhiteBalanceR"
        Me.sldWhiteBalanceR.PushMargin = 500
        Me.sldWhiteBalanceR.RefreshWindow = Nothing
        Me.sldWhiteBalanceR.Size = New System.Drawing.Size(313, 45)
        Me.sldWhiteBalanceR.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Decimal
        Me.sldWhiteBalanceR.SmallChange = 0.001R
        Me.sldWhiteBalanceR.StopChangeEvent = True
        Me.sldWhiteBalanceR.TabIndex = 19
        Me.sldWhiteBalanceR.TabStop = False
        Me.sldWhiteBalanceR.Text = "SliderSet2"
        Me.sldWhiteBalanceR.TextIdent = ""
        Me.sldWhiteBalanceR.TickFrequency = 1.0R
        Me.sldWhiteBalanceR.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldWhiteBalanceR.Title = "R :"
        Me.sldWhiteBalanceR.TrackBarOnly = False
        Me.sldWhiteBalanceR.TransparentBackground = True
        Me.sldWhiteBalanceR.UnitNo = -1
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(394, 48)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 21
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.TabPage1)
        Me.tcNormal.Controls.Add(Me.TabPage2)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(392, 720)
        Me.tcNormal.TabIndex = 22
        '
        'TabPage1
        '
        Me.TabPage1.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage1.Controls.Add(Me.btnCancel)
        Me.TabPage1.Controls.Add(Me.btnOK)
        Me.TabPage1.Controls.Add(Me.grpFrameField)
        Me.TabPage1.Controls.Add(Me.grpSelectSet)
        Me.TabPage1.Controls.Add(Me.grpCameraSetting)
        Me.TabPage1.Controls.Add(Me.grpPartial)
        Me.TabPage1.Controls.Add(Me.grpWhiteBalance)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(384, 694)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "カメラ設定"
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.AUTO
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(287, 650)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 43
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.AUTO
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(201, 650)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 42
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'grpFrameField
        '
        Me.grpFrameField.Controls.Add(Me.rdoBinning2)
        Me.grpFrameField.Controls.Add(Me.rdoBinning1)
        Me.grpFrameField.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFrameField.FrameWidth = 2
        Me.grpFrameField.Location = New System.Drawing.Point(8, 536)
        Me.grpFrameField.Name = "grpFrameField"
        Me.grpFrameField.Size = New System.Drawing.Size(352, 64)
        Me.grpFrameField.TabIndex = 20
        Me.grpFrameField.TextIdent = "BinningSetting"
        Me.grpFrameField.TitleColor = System.Drawing.Color.Black
        Me.grpFrameField.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpFrameField.TitleText = "ビニング設定"
        Me.grpFrameField.TransparentBackground = True
        '
        'rdoBinning2
        '
        Me.rdoBinning2.Checked = True
        Me.rdoBinning2.DataIdent = "binningY"
        Me.rdoBinning2.DataType = FZ_CustomControl.DATATYPE.u8_t
        Me.rdoBinning2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoBinning2.Location = New System.Drawing.Point(188, 28)
        Me.rdoBinning2.Name = "rdoBinning2"
        Me.rdoBinning2.RefreshWindow = Nothing
        Me.rdoBinning2.Size = New System.Drawing.Size(126, 21)
        Me.rdoBinning2.TabIndex = 22
        Me.rdoBinning2.TabStop = True
        Me.rdoBinning2.Text = "２ライン加算"
        Me.rdoBinning2.TextIdent = "Binning2Line"
        Me.rdoBinning2.TransparentBackground = True
        Me.rdoBinning2.UnitNo = -1
        Me.rdoBinning2.Value = 2
        '
        'rdoBinning1
        '
        Me.rdoBinning1.Checked = True
        Me.rdoBinning1.DataIdent = "binningY"
        Me.rdoBinning1.DataType = FZ_CustomControl.DATATYPE.u8_t
        Me.rdoBinning1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoBinning1.Location = New System.Drawing.Point(28, 28)
        Me.rdoBinning1.Name = "rdoBinning1"
        Me.rdoBinning1.RefreshWindow = Nothing
        Me.rdoBinning1.Size = New System.Drawing.Size(125, 21)
        Me.rdoBinning1.TabIndex = 20
        Me.rdoBinning1.TabStop = True
        Me.rdoBinning1.Text = "１ライン"
        Me.rdoBinning1.TextIdent = "Binning1Line"
        Me.rdoBinning1.TransparentBackground = True
        Me.rdoBinning1.UnitNo = -1
        Me.rdoBinning1.Value = 1
        '
        'TabPage2
        '
        Me.TabPage2.BackColor = System.Drawing.SystemColors.Control
        Me.TabPage2.Controls.Add(Me.grp_AddParam)
        Me.TabPage2.Controls.Add(Me.grpFeatureParam)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(384, 694)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "追加パラメータ"
        '
        'NormalForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(396, 743)
        Me.ControlBox = False
        Me.Controls.Add(Me.tcNormal)
        Me.Controls.Add(Me.tsbNormal)
        Me.Name = "NormalForm"
        Me.grpSelectSet.ResumeLayout(False)
        Me.grp_AddParam.ResumeLayout(False)
        Me.grp_AddParam.PerformLayout()
        Me.grpFeatureParam.ResumeLayout(False)
        Me.grpFeatureParam.PerformLayout()
        Me.grpCameraSetting.ResumeLayout(False)
        Me.grpPartial.ResumeLayout(False)
        Me.grpWhiteBalance.ResumeLayout(False)
        Me.tcNormal.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.grpFrameField.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbCameraNo As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblCameraNo As FZ_CustomControl.LabelEx
    Friend WithEvents grpSelectSet As FZ_CustomControl.GroupPanel
    Friend WithEvents grpFeatureParam As FZ_CustomControl.GroupPanel
    Friend WithEvents txtFeatureParam As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents txtFeatureTarget As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents btnGetFeatureParam As FZ_CustomControl.ImageButton
    Friend WithEvents lblFeatureCurrentParam As FZ_CustomControl.LabelEx
    Friend WithEvents lblGetFeatureError As FZ_CustomControl.LabelEx
    Friend WithEvents txtFeaturePresentValue As FZ_CustomControl.TextBoxEx
    Friend WithEvents lblFeatureParam As FZ_CustomControl.LabelEx
    Friend WithEvents lblFeatureTarget As FZ_CustomControl.LabelEx
    Friend WithEvents grp_AddParam As FZ_CustomControl.GroupPanel
    Friend WithEvents chkStopInput As FZ_CustomControl.CheckBoxEx
    Friend WithEvents btnEditCancel As FZ_CustomControl.ImageButton
    Friend WithEvents editorAddParam As System.Windows.Forms.TextBox
    Friend WithEvents btnEditAddParam As FZ_CustomControl.ImageButton
    Friend WithEvents grpCameraSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents LabelEx2 As FZ_CustomControl.LabelEx
    Friend WithEvents chkReverseX As FZ_CustomControl.CheckBoxEx
    Friend WithEvents numShutterSpeedDirect As FZ_CustomControl.NumericBox
    Friend WithEvents numCameraGain As FZ_CustomControl.NumericBox
    Friend WithEvents lblCameraGainTitle As FZ_CustomControl.LabelEx
    Friend WithEvents lblShutterSpeedTitle As FZ_CustomControl.LabelEx
    Friend WithEvents grpPartial As FZ_CustomControl.GroupPanel
    Friend WithEvents lblPartialEnd As FZ_CustomControl.LabelEx
    Friend WithEvents lblPartialStart As FZ_CustomControl.LabelEx
    Friend WithEvents limsldPartial As FZ_CustomControl.LimitSlider
    Friend WithEvents grpWhiteBalance As FZ_CustomControl.GroupPanel
    Friend WithEvents btnAutoWhiteBalance As FZ_CustomControl.ImageButton
    Friend WithEvents sldWhiteBalanceB As FZ_CustomControl.SliderSet
    Friend WithEvents sldWhiteBalanceG As FZ_CustomControl.SliderSet
    Friend WithEvents sldWhiteBalanceR As FZ_CustomControl.SliderSet
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents grpFrameField As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoBinning2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoBinning1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
End Class
