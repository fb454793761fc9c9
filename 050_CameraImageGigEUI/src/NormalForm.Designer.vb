Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tmrWhiteBalance = New System.Windows.Forms.Timer(Me.components)
        Me.TimerCamParaCheck = New System.Windows.Forms.Timer(Me.components)
        Me.TabMenu5 = New System.Windows.Forms.TabPage
        Me.grpSelectSet = New FZ_CustomControl.GroupPanel
        Me.cmbCameraNo = New FZ_CustomControl.ComboBoxEx
        Me.lblCameraNo = New FZ_CustomControl.LabelEx
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.GroupPanel6 = New FZ_CustomControl.GroupPanel
        Me.rdoPoint = New FZ_CustomControl.RadioButtonEx
        Me.rdoVal = New FZ_CustomControl.RadioButtonEx
        Me.rdoSampling = New FZ_CustomControl.RadioButtonEx
        Me.grpCalib = New FZ_CustomControl.GroupPanel
        Me.lblSiya = New FZ_CustomControl.LabelEx
        Me.lblCalibFVal = New FZ_CustomControl.LabelEx
        Me.lblCalibEVal = New FZ_CustomControl.LabelEx
        Me.lblCalibDVal = New FZ_CustomControl.LabelEx
        Me.lblCalibCVal = New FZ_CustomControl.LabelEx
        Me.lblCalibBVal = New FZ_CustomControl.LabelEx
        Me.lblCalibAVal = New FZ_CustomControl.LabelEx
        Me.cmbUnitSelect = New System.Windows.Forms.ComboBox
        Me.LabelEx1 = New FZ_CustomControl.LabelEx
        Me.lblF = New FZ_CustomControl.LabelEx
        Me.lblE = New FZ_CustomControl.LabelEx
        Me.lblD = New FZ_CustomControl.LabelEx
        Me.lblC = New FZ_CustomControl.LabelEx
        Me.lblB = New FZ_CustomControl.LabelEx
        Me.lblA = New FZ_CustomControl.LabelEx
        Me.grpPointSet = New FZ_CustomControl.GroupPanel
        Me.lstPointSet = New System.Windows.Forms.ListView
        Me.btnRegion = New FZ_CustomControl.ImageButton
        Me.btnSampling = New FZ_CustomControl.ImageButton
        Me.btnModel = New FZ_CustomControl.ImageButton
        Me.cmbOriginPoint = New FZ_CustomControl.ComboBoxEx
        Me.cmbPoint = New FZ_CustomControl.ComboBoxEx
        Me.btnEdit = New FZ_CustomControl.ImageButton
        Me.btnMakeCalib = New FZ_CustomControl.ImageButton
        Me.btnDelete = New FZ_CustomControl.ImageButton
        Me.numBai = New FZ_CustomControl.NumericBox
        Me.lblBai = New FZ_CustomControl.LabelEx
        Me.lblOriginPoint = New FZ_CustomControl.LabelEx
        Me.lblPintMemo = New FZ_CustomControl.LabelEx
        Me.lblPoint = New FZ_CustomControl.LabelEx
        Me.figSetArea = New FZ_CustomControl.FigureSetControl
        Me.imgMain = New FZ_CustomControl.SetupImageWindow
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip
        Me.grpFrameField = New FZ_CustomControl.GroupPanel
        Me.rdoBinning2 = New FZ_CustomControl.RadioButtonEx
        Me.rdoBinnning1 = New FZ_CustomControl.RadioButtonEx
        Me.grpWhiteBalance = New FZ_CustomControl.GroupPanel
        Me.btnAutoWhiteBalance = New FZ_CustomControl.ImageButton
        Me.sldWhiteBalanceB = New FZ_CustomControl.SliderSet
        Me.sldWhiteBalanceG = New FZ_CustomControl.SliderSet
        Me.sldWhiteBalanceR = New FZ_CustomControl.SliderSet
        Me.grpPartial = New FZ_CustomControl.GroupPanel
        Me.lblPartialEnd = New FZ_CustomControl.LabelEx
        Me.lblPartialStart = New FZ_CustomControl.LabelEx
        Me.limsldPartial = New FZ_CustomControl.LimitSlider
        Me.grpCameraSetting = New FZ_CustomControl.GroupPanel
        Me.LabelEx2 = New FZ_CustomControl.LabelEx
        Me.chkReverseX = New FZ_CustomControl.CheckBoxEx
        Me.numShutterSpeedDirect = New FZ_CustomControl.NumericBox
        Me.numCameraGain = New FZ_CustomControl.NumericBox
        Me.lblCameraGainTitle = New FZ_CustomControl.LabelEx
        Me.lblShutterSpeedTitle = New FZ_CustomControl.LabelEx
        Me.lbcLineBright = New CameraImageSupport.LineBrightControl
        Me.btnHelp = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.grpFeatureParam = New FZ_CustomControl.GroupPanel
        Me.txtFeatureParam = New FZ_CustomControl.SoftKeyboard2
        Me.txtFeatureTarget = New FZ_CustomControl.SoftKeyboard2
        Me.btnGetFeatureParam = New FZ_CustomControl.ImageButton
        Me.lblFeatureCurrentParam = New FZ_CustomControl.LabelEx
        Me.lblGetFeatureError = New FZ_CustomControl.LabelEx
        Me.rxrFeaturePresentValue = New FZ_CustomControl.TextBoxEx
        Me.lblFeatureParam = New FZ_CustomControl.LabelEx
        Me.lblFeatureTarget = New FZ_CustomControl.LabelEx
        Me.grp_AddParam = New FZ_CustomControl.GroupPanel
        Me.chkStopInput = New FZ_CustomControl.CheckBoxEx
        Me.btnEditCancel = New FZ_CustomControl.ImageButton
        Me.editorAddParam = New System.Windows.Forms.TextBox
        Me.btnEditAddParam = New FZ_CustomControl.ImageButton
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.TabMenu5.SuspendLayout()
        Me.grpSelectSet.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.GroupPanel6.SuspendLayout()
        Me.grpCalib.SuspendLayout()
        Me.grpPointSet.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.grpFrameField.SuspendLayout()
        Me.grpWhiteBalance.SuspendLayout()
        Me.grpPartial.SuspendLayout()
        Me.grpCameraSetting.SuspendLayout()
        Me.tcNormal.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.grpFeatureParam.SuspendLayout()
        Me.grp_AddParam.SuspendLayout()
        Me.SuspendLayout()
        '
        'tmrWhiteBalance
        '
        '
        'TimerCamParaCheck
        '
        '
        'TabMenu5
        '
        Me.TabMenu5.Controls.Add(Me.grpSelectSet)
        Me.TabMenu5.Location = New System.Drawing.Point(4, 23)
        Me.TabMenu5.Name = "TabMenu5"
        Me.TabMenu5.Size = New System.Drawing.Size(1016, 701)
        Me.TabMenu5.TabIndex = 2
        Me.TabMenu5.Text = "カメラ選択"
        Me.TabMenu5.UseVisualStyleBackColor = True
        '
        'grpSelectSet
        '
        Me.grpSelectSet.Controls.Add(Me.cmbCameraNo)
        Me.grpSelectSet.Controls.Add(Me.lblCameraNo)
        Me.grpSelectSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpSelectSet.FrameWidth = 2
        Me.grpSelectSet.Location = New System.Drawing.Point(13, 15)
        Me.grpSelectSet.Name = "grpSelectSet"
        Me.grpSelectSet.Size = New System.Drawing.Size(341, 60)
        Me.grpSelectSet.TabIndex = 0
        Me.grpSelectSet.TextIdent = ""
        Me.grpSelectSet.TitleColor = System.Drawing.Color.Black
        Me.grpSelectSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpSelectSet.TitleText = "選択設定"
        Me.grpSelectSet.TransparentBackground = False
        '
        'cmbCameraNo
        '
        Me.cmbCameraNo.DataIdent = "cameraNo"
        Me.cmbCameraNo.DataType = FZ_CustomControl.DATATYPE.INT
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
        Me.lblCameraNo.DataType = FZ_CustomControl.DATATYPE.STRING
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
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupPanel6)
        Me.TabPage5.Controls.Add(Me.grpCalib)
        Me.TabPage5.Controls.Add(Me.grpPointSet)
        Me.TabPage5.Controls.Add(Me.figSetArea)
        Me.TabPage5.Location = New System.Drawing.Point(4, 23)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1016, 701)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "キャリブレーション"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupPanel6
        '
        Me.GroupPanel6.Controls.Add(Me.rdoPoint)
        Me.GroupPanel6.Controls.Add(Me.rdoVal)
        Me.GroupPanel6.Controls.Add(Me.rdoSampling)
        Me.GroupPanel6.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel6.FrameWidth = 2
        Me.GroupPanel6.Location = New System.Drawing.Point(13, 15)
        Me.GroupPanel6.Name = "GroupPanel6"
        Me.GroupPanel6.Size = New System.Drawing.Size(341, 81)
        Me.GroupPanel6.TabIndex = 0
        Me.GroupPanel6.TextIdent = ""
        Me.GroupPanel6.TitleColor = System.Drawing.SystemColors.WindowText
        Me.GroupPanel6.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel6.TitleText = "キャリブレーション指定方法"
        Me.GroupPanel6.TransparentBackground = False
        '
        'rdoPoint
        '
        Me.rdoPoint.Checked = True
        Me.rdoPoint.DataIdent = "calibParameter"
        Me.rdoPoint.DataType = FZ_CustomControl.DATATYPE.INT
        Me.rdoPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoPoint.Location = New System.Drawing.Point(15, 23)
        Me.rdoPoint.Name = "rdoPoint"
        Me.rdoPoint.RefreshWindow = Nothing
        Me.rdoPoint.Size = New System.Drawing.Size(148, 21)
        Me.rdoPoint.TabIndex = 4
        Me.rdoPoint.TabStop = True
        Me.rdoPoint.Text = "点指定"
        Me.rdoPoint.TextIdent = ""
        Me.rdoPoint.TransparentBackground = True
        Me.rdoPoint.UnitNo = -1
        Me.rdoPoint.Value = 0
        '
        'rdoVal
        '
        Me.rdoVal.Checked = True
        Me.rdoVal.DataIdent = "calibParameter"
        Me.rdoVal.DataType = FZ_CustomControl.DATATYPE.INT
        Me.rdoVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoVal.Location = New System.Drawing.Point(199, 23)
        Me.rdoVal.Name = "rdoVal"
        Me.rdoVal.RefreshWindow = Nothing
        Me.rdoVal.Size = New System.Drawing.Size(124, 21)
        Me.rdoVal.TabIndex = 29
        Me.rdoVal.TabStop = True
        Me.rdoVal.Text = "数値指定"
        Me.rdoVal.TextIdent = ""
        Me.rdoVal.TransparentBackground = True
        Me.rdoVal.UnitNo = -1
        Me.rdoVal.Value = 0
        '
        'rdoSampling
        '
        Me.rdoSampling.Checked = True
        Me.rdoSampling.DataIdent = "calibParameter"
        Me.rdoSampling.DataType = FZ_CustomControl.DATATYPE.INT
        Me.rdoSampling.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoSampling.Location = New System.Drawing.Point(15, 47)
        Me.rdoSampling.Name = "rdoSampling"
        Me.rdoSampling.RefreshWindow = Nothing
        Me.rdoSampling.Size = New System.Drawing.Size(148, 21)
        Me.rdoSampling.TabIndex = 28
        Me.rdoSampling.TabStop = True
        Me.rdoSampling.Text = "サンプリング"
        Me.rdoSampling.TextIdent = "Sampling"
        Me.rdoSampling.TransparentBackground = True
        Me.rdoSampling.UnitNo = -1
        Me.rdoSampling.Value = 0
        '
        'grpCalib
        '
        Me.grpCalib.Controls.Add(Me.lblSiya)
        Me.grpCalib.Controls.Add(Me.lblCalibFVal)
        Me.grpCalib.Controls.Add(Me.lblCalibEVal)
        Me.grpCalib.Controls.Add(Me.lblCalibDVal)
        Me.grpCalib.Controls.Add(Me.lblCalibCVal)
        Me.grpCalib.Controls.Add(Me.lblCalibBVal)
        Me.grpCalib.Controls.Add(Me.lblCalibAVal)
        Me.grpCalib.Controls.Add(Me.cmbUnitSelect)
        Me.grpCalib.Controls.Add(Me.LabelEx1)
        Me.grpCalib.Controls.Add(Me.lblF)
        Me.grpCalib.Controls.Add(Me.lblE)
        Me.grpCalib.Controls.Add(Me.lblD)
        Me.grpCalib.Controls.Add(Me.lblC)
        Me.grpCalib.Controls.Add(Me.lblB)
        Me.grpCalib.Controls.Add(Me.lblA)
        Me.grpCalib.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCalib.FrameWidth = 2
        Me.grpCalib.Location = New System.Drawing.Point(13, 390)
        Me.grpCalib.Name = "grpCalib"
        Me.grpCalib.Size = New System.Drawing.Size(341, 146)
        Me.grpCalib.TabIndex = 1
        Me.grpCalib.TextIdent = ""
        Me.grpCalib.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCalib.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpCalib.TitleText = "キャリブレーションパラメータ"
        Me.grpCalib.TransparentBackground = False
        '
        'lblSiya
        '
        Me.lblSiya.DataIdent = ""
        Me.lblSiya.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblSiya.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSiya.Location = New System.Drawing.Point(131, 114)
        Me.lblSiya.Name = "lblSiya"
        Me.lblSiya.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSiya.RefreshWindow = Nothing
        Me.lblSiya.Size = New System.Drawing.Size(192, 16)
        Me.lblSiya.StopChangeEvent = True
        Me.lblSiya.TabIndex = 38
        Me.lblSiya.Text = "0.000000"
        Me.lblSiya.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblSiya.TextIdent = ""
        Me.lblSiya.TransparentBackground = True
        Me.lblSiya.UnitNo = -1
        '
        'lblCalibFVal
        '
        Me.lblCalibFVal.DataIdent = ""
        Me.lblCalibFVal.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblCalibFVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibFVal.Location = New System.Drawing.Point(198, 84)
        Me.lblCalibFVal.Name = "lblCalibFVal"
        Me.lblCalibFVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibFVal.RefreshWindow = Nothing
        Me.lblCalibFVal.Size = New System.Drawing.Size(125, 19)
        Me.lblCalibFVal.StopChangeEvent = True
        Me.lblCalibFVal.TabIndex = 37
        Me.lblCalibFVal.Text = "0.000000"
        Me.lblCalibFVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCalibFVal.TextIdent = ""
        Me.lblCalibFVal.TransparentBackground = True
        Me.lblCalibFVal.UnitNo = -1
        '
        'lblCalibEVal
        '
        Me.lblCalibEVal.DataIdent = ""
        Me.lblCalibEVal.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblCalibEVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibEVal.Location = New System.Drawing.Point(198, 59)
        Me.lblCalibEVal.Name = "lblCalibEVal"
        Me.lblCalibEVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibEVal.RefreshWindow = Nothing
        Me.lblCalibEVal.Size = New System.Drawing.Size(125, 19)
        Me.lblCalibEVal.StopChangeEvent = True
        Me.lblCalibEVal.TabIndex = 36
        Me.lblCalibEVal.Text = "0.000000"
        Me.lblCalibEVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCalibEVal.TextIdent = ""
        Me.lblCalibEVal.TransparentBackground = True
        Me.lblCalibEVal.UnitNo = -1
        '
        'lblCalibDVal
        '
        Me.lblCalibDVal.DataIdent = ""
        Me.lblCalibDVal.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblCalibDVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibDVal.Location = New System.Drawing.Point(198, 34)
        Me.lblCalibDVal.Name = "lblCalibDVal"
        Me.lblCalibDVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibDVal.RefreshWindow = Nothing
        Me.lblCalibDVal.Size = New System.Drawing.Size(125, 19)
        Me.lblCalibDVal.StopChangeEvent = True
        Me.lblCalibDVal.TabIndex = 35
        Me.lblCalibDVal.Text = "0.000000"
        Me.lblCalibDVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCalibDVal.TextIdent = ""
        Me.lblCalibDVal.TransparentBackground = True
        Me.lblCalibDVal.UnitNo = -1
        '
        'lblCalibCVal
        '
        Me.lblCalibCVal.DataIdent = ""
        Me.lblCalibCVal.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblCalibCVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibCVal.Location = New System.Drawing.Point(38, 84)
        Me.lblCalibCVal.Name = "lblCalibCVal"
        Me.lblCalibCVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibCVal.RefreshWindow = Nothing
        Me.lblCalibCVal.Size = New System.Drawing.Size(125, 19)
        Me.lblCalibCVal.StopChangeEvent = True
        Me.lblCalibCVal.TabIndex = 34
        Me.lblCalibCVal.Text = "0.000000"
        Me.lblCalibCVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCalibCVal.TextIdent = ""
        Me.lblCalibCVal.TransparentBackground = True
        Me.lblCalibCVal.UnitNo = -1
        '
        'lblCalibBVal
        '
        Me.lblCalibBVal.DataIdent = ""
        Me.lblCalibBVal.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblCalibBVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibBVal.Location = New System.Drawing.Point(38, 59)
        Me.lblCalibBVal.Name = "lblCalibBVal"
        Me.lblCalibBVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibBVal.RefreshWindow = Nothing
        Me.lblCalibBVal.Size = New System.Drawing.Size(125, 19)
        Me.lblCalibBVal.StopChangeEvent = True
        Me.lblCalibBVal.TabIndex = 33
        Me.lblCalibBVal.Text = "0.000000"
        Me.lblCalibBVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCalibBVal.TextIdent = ""
        Me.lblCalibBVal.TransparentBackground = True
        Me.lblCalibBVal.UnitNo = -1
        '
        'lblCalibAVal
        '
        Me.lblCalibAVal.DataIdent = ""
        Me.lblCalibAVal.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblCalibAVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalibAVal.Location = New System.Drawing.Point(38, 34)
        Me.lblCalibAVal.Name = "lblCalibAVal"
        Me.lblCalibAVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibAVal.RefreshWindow = Nothing
        Me.lblCalibAVal.Size = New System.Drawing.Size(125, 19)
        Me.lblCalibAVal.StopChangeEvent = True
        Me.lblCalibAVal.TabIndex = 32
        Me.lblCalibAVal.Text = "0.000000"
        Me.lblCalibAVal.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCalibAVal.TextIdent = ""
        Me.lblCalibAVal.TransparentBackground = True
        Me.lblCalibAVal.UnitNo = -1
        '
        'cmbUnitSelect
        '
        Me.cmbUnitSelect.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbUnitSelect.Location = New System.Drawing.Point(274, 110)
        Me.cmbUnitSelect.Name = "cmbUnitSelect"
        Me.cmbUnitSelect.Size = New System.Drawing.Size(50, 21)
        Me.cmbUnitSelect.TabIndex = 34
        '
        'LabelEx1
        '
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx1.Location = New System.Drawing.Point(16, 113)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(110, 19)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 29
        Me.LabelEx1.Text = "視野 : "
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = ""
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'lblF
        '
        Me.lblF.DataIdent = ""
        Me.lblF.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblF.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblF.Location = New System.Drawing.Point(176, 84)
        Me.lblF.Name = "lblF"
        Me.lblF.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblF.RefreshWindow = Nothing
        Me.lblF.Size = New System.Drawing.Size(20, 19)
        Me.lblF.StopChangeEvent = True
        Me.lblF.TabIndex = 28
        Me.lblF.Text = "F:"
        Me.lblF.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblF.TextIdent = ""
        Me.lblF.TransparentBackground = True
        Me.lblF.UnitNo = -1
        '
        'lblE
        '
        Me.lblE.DataIdent = ""
        Me.lblE.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblE.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblE.Location = New System.Drawing.Point(176, 59)
        Me.lblE.Name = "lblE"
        Me.lblE.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblE.RefreshWindow = Nothing
        Me.lblE.Size = New System.Drawing.Size(20, 19)
        Me.lblE.StopChangeEvent = True
        Me.lblE.TabIndex = 27
        Me.lblE.Text = "E:"
        Me.lblE.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblE.TextIdent = ""
        Me.lblE.TransparentBackground = True
        Me.lblE.UnitNo = -1
        '
        'lblD
        '
        Me.lblD.DataIdent = ""
        Me.lblD.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblD.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblD.Location = New System.Drawing.Point(176, 34)
        Me.lblD.Name = "lblD"
        Me.lblD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblD.RefreshWindow = Nothing
        Me.lblD.Size = New System.Drawing.Size(20, 19)
        Me.lblD.StopChangeEvent = True
        Me.lblD.TabIndex = 26
        Me.lblD.Text = "D:"
        Me.lblD.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblD.TextIdent = ""
        Me.lblD.TransparentBackground = True
        Me.lblD.UnitNo = -1
        '
        'lblC
        '
        Me.lblC.DataIdent = ""
        Me.lblC.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblC.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblC.Location = New System.Drawing.Point(16, 84)
        Me.lblC.Name = "lblC"
        Me.lblC.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblC.RefreshWindow = Nothing
        Me.lblC.Size = New System.Drawing.Size(29, 19)
        Me.lblC.StopChangeEvent = True
        Me.lblC.TabIndex = 25
        Me.lblC.Text = "C:"
        Me.lblC.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblC.TextIdent = ""
        Me.lblC.TransparentBackground = True
        Me.lblC.UnitNo = -1
        '
        'lblB
        '
        Me.lblB.DataIdent = ""
        Me.lblB.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblB.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblB.Location = New System.Drawing.Point(16, 59)
        Me.lblB.Name = "lblB"
        Me.lblB.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblB.RefreshWindow = Nothing
        Me.lblB.Size = New System.Drawing.Size(29, 19)
        Me.lblB.StopChangeEvent = True
        Me.lblB.TabIndex = 24
        Me.lblB.Text = "B:"
        Me.lblB.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblB.TextIdent = ""
        Me.lblB.TransparentBackground = True
        Me.lblB.UnitNo = -1
        '
        'lblA
        '
        Me.lblA.DataIdent = ""
        Me.lblA.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblA.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblA.Location = New System.Drawing.Point(16, 34)
        Me.lblA.Name = "lblA"
        Me.lblA.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblA.RefreshWindow = Nothing
        Me.lblA.Size = New System.Drawing.Size(29, 19)
        Me.lblA.StopChangeEvent = True
        Me.lblA.TabIndex = 23
        Me.lblA.Text = "A:"
        Me.lblA.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblA.TextIdent = ""
        Me.lblA.TransparentBackground = True
        Me.lblA.UnitNo = -1
        '
        'grpPointSet
        '
        Me.grpPointSet.Controls.Add(Me.lstPointSet)
        Me.grpPointSet.Controls.Add(Me.btnRegion)
        Me.grpPointSet.Controls.Add(Me.btnSampling)
        Me.grpPointSet.Controls.Add(Me.btnModel)
        Me.grpPointSet.Controls.Add(Me.cmbOriginPoint)
        Me.grpPointSet.Controls.Add(Me.cmbPoint)
        Me.grpPointSet.Controls.Add(Me.btnEdit)
        Me.grpPointSet.Controls.Add(Me.btnMakeCalib)
        Me.grpPointSet.Controls.Add(Me.btnDelete)
        Me.grpPointSet.Controls.Add(Me.numBai)
        Me.grpPointSet.Controls.Add(Me.lblBai)
        Me.grpPointSet.Controls.Add(Me.lblOriginPoint)
        Me.grpPointSet.Controls.Add(Me.lblPintMemo)
        Me.grpPointSet.Controls.Add(Me.lblPoint)
        Me.grpPointSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPointSet.FrameWidth = 2
        Me.grpPointSet.Location = New System.Drawing.Point(13, 93)
        Me.grpPointSet.Name = "grpPointSet"
        Me.grpPointSet.Size = New System.Drawing.Size(341, 298)
        Me.grpPointSet.TabIndex = 2
        Me.grpPointSet.TextIdent = ""
        Me.grpPointSet.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpPointSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpPointSet.TitleText = "点指定"
        Me.grpPointSet.TransparentBackground = False
        '
        'lstPointSet
        '
        Me.lstPointSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lstPointSet.HideSelection = False
        Me.lstPointSet.Location = New System.Drawing.Point(8, 23)
        Me.lstPointSet.Name = "lstPointSet"
        Me.lstPointSet.Size = New System.Drawing.Size(323, 130)
        Me.lstPointSet.TabIndex = 30
        Me.lstPointSet.UseCompatibleStateImageBehavior = False
        Me.lstPointSet.View = System.Windows.Forms.View.Details
        '
        'btnRegion
        '
        Me.btnRegion.BorderColor = System.Drawing.Color.Empty
        Me.btnRegion.ButtonStyle = FZ_CustomControl.ButtonStyle.FILL
        Me.btnRegion.DataIdent = "calibParameter"
        Me.btnRegion.DataType = FZ_CustomControl.DATATYPE.INT
        Me.btnRegion.DropDownMenu = Nothing
        Me.btnRegion.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnRegion.Icon = Nothing
        Me.btnRegion.IconDisabled = Nothing
        Me.btnRegion.ImageDisabled = Nothing
        Me.btnRegion.ImageEnabledOFF = Nothing
        Me.btnRegion.ImageEnabledON = Nothing
        Me.btnRegion.Location = New System.Drawing.Point(123, 159)
        Me.btnRegion.Name = "btnRegion"
        Me.btnRegion.RefreshWindow = Nothing
        Me.btnRegion.Size = New System.Drawing.Size(109, 40)
        Me.btnRegion.StopChangeEvent = True
        Me.btnRegion.TabIndex = 38
        Me.btnRegion.Text = "サーチ領域"
        Me.btnRegion.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRegion.TextIdent = "btnRegion"
        Me.btnRegion.TransparentBackground = False
        Me.btnRegion.UnitNo = -1
        Me.btnRegion.Visible = False
        '
        'btnSampling
        '
        Me.btnSampling.BorderColor = System.Drawing.Color.Empty
        Me.btnSampling.ButtonStyle = FZ_CustomControl.ButtonStyle.FILL
        Me.btnSampling.DataIdent = "calibParameter"
        Me.btnSampling.DataType = FZ_CustomControl.DATATYPE.INT
        Me.btnSampling.DropDownMenu = Nothing
        Me.btnSampling.Enabled = False
        Me.btnSampling.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnSampling.Icon = Nothing
        Me.btnSampling.IconDisabled = Nothing
        Me.btnSampling.ImageDisabled = Nothing
        Me.btnSampling.ImageEnabledOFF = Nothing
        Me.btnSampling.ImageEnabledON = Nothing
        Me.btnSampling.Location = New System.Drawing.Point(9, 205)
        Me.btnSampling.Name = "btnSampling"
        Me.btnSampling.RefreshWindow = Nothing
        Me.btnSampling.Size = New System.Drawing.Size(222, 40)
        Me.btnSampling.StopChangeEvent = True
        Me.btnSampling.TabIndex = 37
        Me.btnSampling.Text = "サンプリング計測"
        Me.btnSampling.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSampling.TextIdent = "btnSampling"
        Me.btnSampling.TransparentBackground = False
        Me.btnSampling.UnitNo = -1
        Me.btnSampling.Visible = False
        '
        'btnModel
        '
        Me.btnModel.BorderColor = System.Drawing.Color.Empty
        Me.btnModel.ButtonStyle = FZ_CustomControl.ButtonStyle.FILL
        Me.btnModel.DataIdent = "calibParameter"
        Me.btnModel.DataType = FZ_CustomControl.DATATYPE.INT
        Me.btnModel.DropDownMenu = Nothing
        Me.btnModel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnModel.Icon = Nothing
        Me.btnModel.IconDisabled = Nothing
        Me.btnModel.ImageDisabled = Nothing
        Me.btnModel.ImageEnabledOFF = Nothing
        Me.btnModel.ImageEnabledON = Nothing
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
        'cmbOriginPoint
        '
        Me.cmbOriginPoint.DataIdent = "calibParameter"
        Me.cmbOriginPoint.DataType = FZ_CustomControl.DATATYPE.INT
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
        Me.cmbPoint.DataIdent = "calibParameter"
        Me.cmbPoint.DataType = FZ_CustomControl.DATATYPE.INT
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
        Me.btnEdit.ButtonStyle = FZ_CustomControl.ButtonStyle.FILL
        Me.btnEdit.DataIdent = "calibParameter"
        Me.btnEdit.DataType = FZ_CustomControl.DATATYPE.INT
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
        Me.btnMakeCalib.ButtonStyle = FZ_CustomControl.ButtonStyle.FILL
        Me.btnMakeCalib.DataIdent = "calibParameter"
        Me.btnMakeCalib.DataType = FZ_CustomControl.DATATYPE.INT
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
        Me.btnDelete.ButtonStyle = FZ_CustomControl.ButtonStyle.FILL
        Me.btnDelete.DataIdent = "calibParameter"
        Me.btnDelete.DataType = FZ_CustomControl.DATATYPE.INT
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
        Me.numBai.BackColor = System.Drawing.Color.White
        Me.numBai.DataIdent = "calibParameter"
        Me.numBai.DataType = FZ_CustomControl.DATATYPE.INT
        Me.numBai.DecimalDigits = 5
        Me.numBai.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numBai.ForeColor = System.Drawing.Color.Black
        Me.numBai.Location = New System.Drawing.Point(131, 111)
        Me.numBai.MaxValue = 9.99999
        Me.numBai.Measurement = 1
        Me.numBai.MinValue = 0.00001
        Me.numBai.Name = "numBai"
        Me.numBai.RefreshWindow = Nothing
        Me.numBai.Size = New System.Drawing.Size(100, 20)
        Me.numBai.StopChangeEvent = True
        Me.numBai.TabIndex = 29
        Me.numBai.TextIdent = ""
        Me.numBai.TransparentBackground = False
        Me.numBai.UnitNo = -1
        Me.numBai.Value = 1
        '
        'lblBai
        '
        Me.lblBai.DataIdent = ""
        Me.lblBai.DataType = FZ_CustomControl.DATATYPE.STRING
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
        Me.lblOriginPoint.DataType = FZ_CustomControl.DATATYPE.STRING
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
        Me.lblPintMemo.DataType = FZ_CustomControl.DATATYPE.STRING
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
        Me.lblPoint.DataType = FZ_CustomControl.DATATYPE.STRING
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
        'figSetArea
        '
        Me.figSetArea.CautionMessage = "図形登録してください。"
        Me.figSetArea.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.figSetArea.CircleMode = 0
        Me.figSetArea.DataIdent = ""
        Me.figSetArea.DataIdentNum_Figure = 0
        Me.figSetArea.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.figSetArea.DeleteDisable = True
        Me.figSetArea.ExclusionMode = True
        Me.figSetArea.FigureKind = 0
        Me.figSetArea.FigureMax = 1
        Me.figSetArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.figSetArea.ImageWindow = Me.imgMain
        Me.figSetArea.LineArrowMode = False
        Me.figSetArea.Location = New System.Drawing.Point(24, 44)
        Me.figSetArea.Name = "figSetArea"
        Me.figSetArea.NotOnlyFigureEnabled = False
        Me.figSetArea.OrNotEnabled = False
        Me.figSetArea.RefreshWindow = Nothing
        Me.figSetArea.SelectedIndex = 0
        Me.figSetArea.Size = New System.Drawing.Size(320, 420)
        Me.figSetArea.StopChangeEvent = False
        Me.figSetArea.TabIndex = 5
        Me.figSetArea.Text = "FigureSetControl2"
        Me.figSetArea.TextIdent = ""
        Me.figSetArea.TransparentBackground = True
        Me.figSetArea.UnitNo = -1
        '
        'imgMain
        '
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.CurrentCursorState = FZ_CustomControl.CursorState.NONE
        Me.imgMain.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgMain.DrawColor = System.Drawing.Color.Green
        Me.imgMain.DrawWidth = 2
        Me.imgMain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.imgMain.FrameColor = System.Drawing.Color.LightBlue
        Me.imgMain.FrameVisible = False
        Me.imgMain.FrameWidth = CType(2, UInteger)
        Me.imgMain.HandMode = False
        Me.imgMain.IgnoreHandMode = False
        Me.imgMain.Image = Nothing
        Me.imgMain.ImageGraphic = Nothing
        Me.imgMain.Location = New System.Drawing.Point(373, 15)
        Me.imgMain.magnification = 1
        Me.imgMain.Name = "imgMain"
        Me.imgMain.origin = New System.Drawing.Point(0, 0)
        Me.imgMain.Size = New System.Drawing.Size(640, 480)
        Me.imgMain.subNo = 0
        Me.imgMain.TabIndex = 11
        Me.imgMain.throughDisp = False
        Me.imgMain.TransparentBackground = True
        Me.imgMain.unitNo = -1
        Me.imgMain.ZoomPosX = 0
        Me.imgMain.ZoomPosY = 0
        Me.imgMain.ZoomRate = 100
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.imgMainToolStrip)
        Me.TabPage1.Controls.Add(Me.grpFrameField)
        Me.TabPage1.Controls.Add(Me.grpWhiteBalance)
        Me.TabPage1.Controls.Add(Me.grpPartial)
        Me.TabPage1.Controls.Add(Me.grpCameraSetting)
        Me.TabPage1.Controls.Add(Me.lbcLineBright)
        Me.TabPage1.Controls.Add(Me.btnHelp)
        Me.TabPage1.Controls.Add(Me.btnCancel)
        Me.TabPage1.Controls.Add(Me.btnOK)
        Me.TabPage1.Controls.Add(Me.imgMain)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(1016, 701)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Tag = ""
        Me.TabPage1.Text = "カメラ設定 "
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'imgMainToolStrip
        '
        Me.imgMainToolStrip.DataIdent = ""
        Me.imgMainToolStrip.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.imgMainToolStrip.HandMode = False
        Me.imgMainToolStrip.ImageWindow = Me.imgMain
        Me.imgMainToolStrip.Location = New System.Drawing.Point(373, 495)
        Me.imgMainToolStrip.Margin = New System.Windows.Forms.Padding(48, 24, 48, 24)
        Me.imgMainToolStrip.MoveLength = 20
        Me.imgMainToolStrip.MoveMode = False
        Me.imgMainToolStrip.Name = "imgMainToolStrip"
        Me.imgMainToolStrip.RefreshWindow = Nothing
        Me.imgMainToolStrip.Size = New System.Drawing.Size(640, 31)
        Me.imgMainToolStrip.StopChangeEvent = True
        Me.imgMainToolStrip.TabIndex = 46
        Me.imgMainToolStrip.TextIdent = ""
        Me.imgMainToolStrip.ThumbnailVisible = False
        Me.imgMainToolStrip.TransparentBackground = True
        Me.imgMainToolStrip.UnitNo = -1
        Me.imgMainToolStrip.ZoomMax = 16
        Me.imgMainToolStrip.ZoomMin = 0.01
        Me.imgMainToolStrip.ZoomRatio = 0.1
        '
        'grpFrameField
        '
        Me.grpFrameField.Controls.Add(Me.rdoBinning2)
        Me.grpFrameField.Controls.Add(Me.rdoBinnning1)
        Me.grpFrameField.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFrameField.FrameWidth = 2
        Me.grpFrameField.Location = New System.Drawing.Point(13, 451)
        Me.grpFrameField.Name = "grpFrameField"
        Me.grpFrameField.Size = New System.Drawing.Size(341, 64)
        Me.grpFrameField.TabIndex = 0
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
        Me.rdoBinning2.DataType = FZ_CustomControl.DATATYPE.DOUBLE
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
        'rdoBinnning1
        '
        Me.rdoBinnning1.Checked = True
        Me.rdoBinnning1.DataIdent = "binningY"
        Me.rdoBinnning1.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.rdoBinnning1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoBinnning1.Location = New System.Drawing.Point(28, 28)
        Me.rdoBinnning1.Name = "rdoBinnning1"
        Me.rdoBinnning1.RefreshWindow = Nothing
        Me.rdoBinnning1.Size = New System.Drawing.Size(125, 21)
        Me.rdoBinnning1.TabIndex = 20
        Me.rdoBinnning1.TabStop = True
        Me.rdoBinnning1.Text = "１ライン"
        Me.rdoBinnning1.TextIdent = "Binning1Line"
        Me.rdoBinnning1.TransparentBackground = True
        Me.rdoBinnning1.UnitNo = -1
        Me.rdoBinnning1.Value = 1
        '
        'grpWhiteBalance
        '
        Me.grpWhiteBalance.Controls.Add(Me.btnAutoWhiteBalance)
        Me.grpWhiteBalance.Controls.Add(Me.sldWhiteBalanceB)
        Me.grpWhiteBalance.Controls.Add(Me.sldWhiteBalanceG)
        Me.grpWhiteBalance.Controls.Add(Me.sldWhiteBalanceR)
        Me.grpWhiteBalance.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpWhiteBalance.FrameWidth = 2
        Me.grpWhiteBalance.Location = New System.Drawing.Point(13, 267)
        Me.grpWhiteBalance.Name = "grpWhiteBalance"
        Me.grpWhiteBalance.Size = New System.Drawing.Size(341, 178)
        Me.grpWhiteBalance.TabIndex = 1
        Me.grpWhiteBalance.TextIdent = "WhitebalanceSet"
        Me.grpWhiteBalance.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpWhiteBalance.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpWhiteBalance.TitleText = "ホワイトバランス設定"
        Me.grpWhiteBalance.TransparentBackground = True
        '
        'btnAutoWhiteBalance
        '
        Me.btnAutoWhiteBalance.BorderColor = System.Drawing.Color.Empty
        Me.btnAutoWhiteBalance.ButtonStyle = FZ_CustomControl.ButtonStyle.FILL
        Me.btnAutoWhiteBalance.DataIdent = "whiteBalance"
        Me.btnAutoWhiteBalance.DataType = FZ_CustomControl.DATATYPE.INT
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
        Me.sldWhiteBalanceB.DataType = FZ_CustomControl.DATATYPE.INT
        Me.sldWhiteBalanceB.DecimalDigits = 3
        Me.sldWhiteBalanceB.Interval = 100
        Me.sldWhiteBalanceB.LargeChange = 0.01
        Me.sldWhiteBalanceB.Location = New System.Drawing.Point(11, 99)
        Me.sldWhiteBalanceB.MaxValue = 7.999
        Me.sldWhiteBalanceB.Measurement = 1
        Me.sldWhiteBalanceB.MinValue = 0
        Me.sldWhiteBalanceB.Name = "sldWhiteBalanceB"
        Me.sldWhiteBalanceB.PushMargin = 500
        Me.sldWhiteBalanceB.RefreshWindow = Nothing
        Me.sldWhiteBalanceB.Size = New System.Drawing.Size(313, 45)
        Me.sldWhiteBalanceB.SliderStyle = FZ_CustomControl.ARRAYSTYLE.FILL
        Me.sldWhiteBalanceB.SmallChange = 0.001
        Me.sldWhiteBalanceB.StopChangeEvent = True
        Me.sldWhiteBalanceB.TabIndex = 20
        Me.sldWhiteBalanceB.TabStop = False
        Me.sldWhiteBalanceB.Text = "SliderSet2"
        Me.sldWhiteBalanceB.TextIdent = ""
        Me.sldWhiteBalanceB.TickFrequency = 1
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
        Me.sldWhiteBalanceG.DataType = FZ_CustomControl.DATATYPE.INT
        Me.sldWhiteBalanceG.DecimalDigits = 3
        Me.sldWhiteBalanceG.Interval = 100
        Me.sldWhiteBalanceG.LargeChange = 0.01
        Me.sldWhiteBalanceG.Location = New System.Drawing.Point(11, 62)
        Me.sldWhiteBalanceG.MaxValue = 7.999
        Me.sldWhiteBalanceG.Measurement = 1
        Me.sldWhiteBalanceG.MinValue = 0
        Me.sldWhiteBalanceG.Name = "sldWhiteBalanceG"
        Me.sldWhiteBalanceG.PushMargin = 500
        Me.sldWhiteBalanceG.RefreshWindow = Nothing
        Me.sldWhiteBalanceG.Size = New System.Drawing.Size(313, 45)
        Me.sldWhiteBalanceG.SliderStyle = FZ_CustomControl.ARRAYSTYLE.FILL
        Me.sldWhiteBalanceG.SmallChange = 0.001
        Me.sldWhiteBalanceG.StopChangeEvent = True
        Me.sldWhiteBalanceG.TabIndex = 18
        Me.sldWhiteBalanceG.TabStop = False
        Me.sldWhiteBalanceG.Text = "SliderSet2"
        Me.sldWhiteBalanceG.TextIdent = ""
        Me.sldWhiteBalanceG.TickFrequency = 99.99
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
        Me.sldWhiteBalanceR.DataType = FZ_CustomControl.DATATYPE.INT
        Me.sldWhiteBalanceR.DecimalDigits = 3
        Me.sldWhiteBalanceR.Interval = 100
        Me.sldWhiteBalanceR.LargeChange = 0.01
        Me.sldWhiteBalanceR.Location = New System.Drawing.Point(11, 25)
        Me.sldWhiteBalanceR.MaxValue = 7.999
        Me.sldWhiteBalanceR.Measurement = 1
        Me.sldWhiteBalanceR.MinValue = 0
        Me.sldWhiteBalanceR.Name = "sldWhiteBalanceR"
        Me.sldWhiteBalanceR.PushMargin = 500
        Me.sldWhiteBalanceR.RefreshWindow = Nothing
        Me.sldWhiteBalanceR.Size = New System.Drawing.Size(313, 45)
        Me.sldWhiteBalanceR.SliderStyle = FZ_CustomControl.ARRAYSTYLE.FILL
        Me.sldWhiteBalanceR.SmallChange = 0.001
        Me.sldWhiteBalanceR.StopChangeEvent = True
        Me.sldWhiteBalanceR.TabIndex = 19
        Me.sldWhiteBalanceR.TabStop = False
        Me.sldWhiteBalanceR.Text = "SliderSet2"
        Me.sldWhiteBalanceR.TextIdent = ""
        Me.sldWhiteBalanceR.TickFrequency = 1
        Me.sldWhiteBalanceR.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldWhiteBalanceR.Title = "R :"
        Me.sldWhiteBalanceR.TrackBarOnly = False
        Me.sldWhiteBalanceR.TransparentBackground = True
        Me.sldWhiteBalanceR.UnitNo = -1
        '
        'grpPartial
        '
        Me.grpPartial.Controls.Add(Me.lblPartialEnd)
        Me.grpPartial.Controls.Add(Me.lblPartialStart)
        Me.grpPartial.Controls.Add(Me.limsldPartial)
        Me.grpPartial.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPartial.FrameWidth = 2
        Me.grpPartial.Location = New System.Drawing.Point(13, 143)
        Me.grpPartial.Name = "grpPartial"
        Me.grpPartial.Size = New System.Drawing.Size(341, 117)
        Me.grpPartial.TabIndex = 2
        Me.grpPartial.TextIdent = "PartialSet"
        Me.grpPartial.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpPartial.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpPartial.TitleText = "部分取り込み設定"
        Me.grpPartial.TransparentBackground = True
        '
        'lblPartialEnd
        '
        Me.lblPartialEnd.DataIdent = ""
        Me.lblPartialEnd.DataType = FZ_CustomControl.DATATYPE.STRING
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
        Me.lblPartialStart.DataType = FZ_CustomControl.DATATYPE.STRING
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
        Me.limsldPartial.ArrayMode = FZ_CustomControl.ARRAYSTYLE.FILL
        Me.limsldPartial.BackColor = System.Drawing.SystemColors.Window
        Me.limsldPartial.DataIdent = ""
        Me.limsldPartial.DataIdentLow = "partial"
        Me.limsldPartial.DataIdentUpp = "partial"
        Me.limsldPartial.DataType = FZ_CustomControl.DATATYPE.INT
        Me.limsldPartial.DecimalDigits = 0
        Me.limsldPartial.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limsldPartial.Interval = 100
        Me.limsldPartial.LargeChange = 10
        Me.limsldPartial.Location = New System.Drawing.Point(100, 27)
        Me.limsldPartial.LowValue = 0
        Me.limsldPartial.MaxValue = 493
        Me.limsldPartial.MinValue = 0
        Me.limsldPartial.Name = "limsldPartial"
        Me.limsldPartial.PushMargin = 500
        Me.limsldPartial.RefreshWindow = Nothing
        Me.limsldPartial.Size = New System.Drawing.Size(221, 80)
        Me.limsldPartial.SliderPosReverse = True
        Me.limsldPartial.SliderStyle = FZ_CustomControl.ARRAYSTYLE.FILL
        Me.limsldPartial.SmallChange = 2
        Me.limsldPartial.StopChangeEvent = True
        Me.limsldPartial.TabIndex = 46
        Me.limsldPartial.TextIdent = ""
        Me.limsldPartial.TickFrequency = 25
        Me.limsldPartial.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.limsldPartial.TransparentBackground = True
        Me.limsldPartial.UnitNo = -1
        Me.limsldPartial.UppValue = 493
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
        Me.grpCameraSetting.Location = New System.Drawing.Point(15, 15)
        Me.grpCameraSetting.Name = "grpCameraSetting"
        Me.grpCameraSetting.Size = New System.Drawing.Size(339, 122)
        Me.grpCameraSetting.TabIndex = 3
        Me.grpCameraSetting.TextIdent = "CameraCondSetting"
        Me.grpCameraSetting.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCameraSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpCameraSetting.TitleText = "カメラ条件設定"
        Me.grpCameraSetting.TransparentBackground = True
        '
        'LabelEx2
        '
        Me.LabelEx2.DataIdent = ""
        Me.LabelEx2.DataType = FZ_CustomControl.DATATYPE.STRING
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
        Me.chkReverseX.DataType = FZ_CustomControl.DATATYPE.DOUBLE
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
        Me.numShutterSpeedDirect.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.numShutterSpeedDirect.DecimalDigits = 0
        Me.numShutterSpeedDirect.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numShutterSpeedDirect.ForeColor = System.Drawing.Color.Black
        Me.numShutterSpeedDirect.Location = New System.Drawing.Point(196, 26)
        Me.numShutterSpeedDirect.MaxValue = 99999
        Me.numShutterSpeedDirect.Measurement = 0
        Me.numShutterSpeedDirect.MinValue = 0
        Me.numShutterSpeedDirect.Name = "numShutterSpeedDirect"
        Me.numShutterSpeedDirect.RefreshWindow = Nothing
        Me.numShutterSpeedDirect.Size = New System.Drawing.Size(110, 20)
        Me.numShutterSpeedDirect.StopChangeEvent = True
        Me.numShutterSpeedDirect.TabIndex = 17
        Me.numShutterSpeedDirect.TextIdent = ""
        Me.numShutterSpeedDirect.TransparentBackground = False
        Me.numShutterSpeedDirect.UnitNo = -1
        Me.numShutterSpeedDirect.Value = 0
        '
        'numCameraGain
        '
        Me.numCameraGain.BackColor = System.Drawing.Color.White
        Me.numCameraGain.DataIdent = "gain"
        Me.numCameraGain.DataType = FZ_CustomControl.DATATYPE.DOUBLE
        Me.numCameraGain.DecimalDigits = 0
        Me.numCameraGain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numCameraGain.ForeColor = System.Drawing.Color.Black
        Me.numCameraGain.Location = New System.Drawing.Point(196, 60)
        Me.numCameraGain.MaxValue = 9999
        Me.numCameraGain.Measurement = 0
        Me.numCameraGain.MinValue = 0
        Me.numCameraGain.Name = "numCameraGain"
        Me.numCameraGain.RefreshWindow = Nothing
        Me.numCameraGain.Size = New System.Drawing.Size(110, 20)
        Me.numCameraGain.StopChangeEvent = True
        Me.numCameraGain.TabIndex = 16
        Me.numCameraGain.TextIdent = ""
        Me.numCameraGain.TransparentBackground = False
        Me.numCameraGain.UnitNo = -1
        Me.numCameraGain.Value = 0
        '
        'lblCameraGainTitle
        '
        Me.lblCameraGainTitle.DataIdent = ""
        Me.lblCameraGainTitle.DataType = FZ_CustomControl.DATATYPE.STRING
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
        Me.lblShutterSpeedTitle.DataType = FZ_CustomControl.DATATYPE.STRING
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
        'lbcLineBright
        '
        Me.lbcLineBright.Location = New System.Drawing.Point(13, 522)
        Me.lbcLineBright.Name = "lbcLineBright"
        Me.lbcLineBright.Size = New System.Drawing.Size(341, 110)
        Me.lbcLineBright.TabIndex = 45
        '
        'btnHelp
        '
        Me.btnHelp.BorderColor = System.Drawing.Color.Empty
        Me.btnHelp.ButtonStyle = FZ_CustomControl.ButtonStyle.FILL
        Me.btnHelp.DataIdent = ""
        Me.btnHelp.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.btnHelp.DropDownMenu = Nothing
        Me.btnHelp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnHelp.Icon = Nothing
        Me.btnHelp.IconDisabled = Nothing
        Me.btnHelp.ImageDisabled = Nothing
        Me.btnHelp.ImageEnabledOFF = Nothing
        Me.btnHelp.ImageEnabledON = Nothing
        Me.btnHelp.Location = New System.Drawing.Point(3, 658)
        Me.btnHelp.Name = "btnHelp"
        Me.btnHelp.RefreshWindow = Nothing
        Me.btnHelp.Size = New System.Drawing.Size(80, 40)
        Me.btnHelp.StopChangeEvent = True
        Me.btnHelp.TabIndex = 40
        Me.btnHelp.Text = "ヘルプ"
        Me.btnHelp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnHelp.TextIdent = ""
        Me.btnHelp.TransparentBackground = False
        Me.btnHelp.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.FILL
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(287, 658)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 42
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.FILL
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(201, 658)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 41
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.TabPage1)
        Me.tcNormal.Controls.Add(Me.TabPage5)
        Me.tcNormal.Controls.Add(Me.TabMenu5)
        Me.tcNormal.Controls.Add(Me.TabPage2)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.grpFeatureParam)
        Me.TabPage2.Controls.Add(Me.grp_AddParam)
        Me.TabPage2.Location = New System.Drawing.Point(4, 23)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(1016, 701)
        Me.TabPage2.TabIndex = 3
        Me.TabPage2.Text = "追加パラメータ"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'grpFeatureParam
        '
        Me.grpFeatureParam.Controls.Add(Me.txtFeatureParam)
        Me.grpFeatureParam.Controls.Add(Me.txtFeatureTarget)
        Me.grpFeatureParam.Controls.Add(Me.btnGetFeatureParam)
        Me.grpFeatureParam.Controls.Add(Me.lblFeatureCurrentParam)
        Me.grpFeatureParam.Controls.Add(Me.lblGetFeatureError)
        Me.grpFeatureParam.Controls.Add(Me.rxrFeaturePresentValue)
        Me.grpFeatureParam.Controls.Add(Me.lblFeatureParam)
        Me.grpFeatureParam.Controls.Add(Me.lblFeatureTarget)
        Me.grpFeatureParam.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFeatureParam.FrameWidth = 2
        Me.grpFeatureParam.Location = New System.Drawing.Point(13, 488)
        Me.grpFeatureParam.Name = "grpFeatureParam"
        Me.grpFeatureParam.Size = New System.Drawing.Size(344, 160)
        Me.grpFeatureParam.TabIndex = 12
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
        Me.txtFeatureParam.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.txtFeatureParam.ForFileName = False
        Me.txtFeatureParam.JapaneseEnabled = True
        Me.txtFeatureParam.Location = New System.Drawing.Point(166, 50)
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
        Me.txtFeatureTarget.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.txtFeatureTarget.ForFileName = False
        Me.txtFeatureTarget.JapaneseEnabled = True
        Me.txtFeatureTarget.Location = New System.Drawing.Point(166, 25)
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
        Me.btnGetFeatureParam.ButtonStyle = FZ_CustomControl.ButtonStyle.FILL
        Me.btnGetFeatureParam.DataIdent = ""
        Me.btnGetFeatureParam.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.btnGetFeatureParam.DropDownMenu = Nothing
        Me.btnGetFeatureParam.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnGetFeatureParam.Icon = Nothing
        Me.btnGetFeatureParam.IconDisabled = Nothing
        Me.btnGetFeatureParam.ImageDisabled = Nothing
        Me.btnGetFeatureParam.ImageEnabledOFF = Nothing
        Me.btnGetFeatureParam.ImageEnabledON = Nothing
        Me.btnGetFeatureParam.Location = New System.Drawing.Point(8, 100)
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
        Me.lblFeatureCurrentParam.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblFeatureCurrentParam.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFeatureCurrentParam.Location = New System.Drawing.Point(8, 75)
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
        Me.lblGetFeatureError.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblGetFeatureError.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblGetFeatureError.ForeColor = System.Drawing.Color.Red
        Me.lblGetFeatureError.Location = New System.Drawing.Point(166, 100)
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
        'rxrFeaturePresentValue
        '
        Me.rxrFeaturePresentValue.DataIdent = ""
        Me.rxrFeaturePresentValue.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.rxrFeaturePresentValue.DoSubClass = False
        Me.rxrFeaturePresentValue.Location = New System.Drawing.Point(166, 75)
        Me.rxrFeaturePresentValue.Name = "rxrFeaturePresentValue"
        Me.rxrFeaturePresentValue.ReadOnly = True
        Me.rxrFeaturePresentValue.RefreshWindow = Nothing
        Me.rxrFeaturePresentValue.Size = New System.Drawing.Size(170, 21)
        Me.rxrFeaturePresentValue.TabIndex = 4
        Me.rxrFeaturePresentValue.TextIdent = ""
        Me.rxrFeaturePresentValue.UnitNo = -1
        '
        'lblFeatureParam
        '
        Me.lblFeatureParam.DataIdent = ""
        Me.lblFeatureParam.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblFeatureParam.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFeatureParam.Location = New System.Drawing.Point(8, 50)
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
        Me.lblFeatureTarget.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblFeatureTarget.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFeatureTarget.Location = New System.Drawing.Point(8, 25)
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
        'grp_AddParam
        '
        Me.grp_AddParam.Controls.Add(Me.chkStopInput)
        Me.grp_AddParam.Controls.Add(Me.btnEditCancel)
        Me.grp_AddParam.Controls.Add(Me.editorAddParam)
        Me.grp_AddParam.Controls.Add(Me.btnEditAddParam)
        Me.grp_AddParam.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grp_AddParam.FrameWidth = 2
        Me.grp_AddParam.Location = New System.Drawing.Point(13, 15)
        Me.grp_AddParam.Name = "grp_AddParam"
        Me.grp_AddParam.Size = New System.Drawing.Size(344, 468)
        Me.grp_AddParam.TabIndex = 13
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
        Me.chkStopInput.DataType = FZ_CustomControl.DATATYPE.DOUBLE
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
        Me.btnEditCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.FILL
        Me.btnEditCancel.DataIdent = ""
        Me.btnEditCancel.DataType = FZ_CustomControl.DATATYPE.STRING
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
        Me.btnEditAddParam.ButtonStyle = FZ_CustomControl.ButtonStyle.FILL
        Me.btnEditAddParam.DataIdent = "additionalParamSetting"
        Me.btnEditAddParam.DataType = FZ_CustomControl.DATATYPE.INT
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
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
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
        Me.TabMenu5.ResumeLayout(False)
        Me.grpSelectSet.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.GroupPanel6.ResumeLayout(False)
        Me.grpCalib.ResumeLayout(False)
        Me.grpPointSet.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.grpFrameField.ResumeLayout(False)
        Me.grpWhiteBalance.ResumeLayout(False)
        Me.grpPartial.ResumeLayout(False)
        Me.grpCameraSetting.ResumeLayout(False)
        Me.tcNormal.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.grpFeatureParam.ResumeLayout(False)
        Me.grpFeatureParam.PerformLayout()
        Me.grp_AddParam.ResumeLayout(False)
        Me.grp_AddParam.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
