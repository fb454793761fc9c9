Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '
    'Windows フォーム デザイナ で必要です。
    '
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim listViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"インデックス0", "0"}, -1)
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabMenu1 = New System.Windows.Forms.TabPage
        Me.figsetSetting = New FZ_CustomControl.FigureSetControl
        Me.imgMain = New FZ_CustomControl.SetupImageWindow
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.tabMenu2 = New System.Windows.Forms.TabPage
        Me.chkReplaceGS = New FZ_CustomControl.CheckBoxEx
        Me.grpDispSetting = New FZ_CustomControl.GroupPanel
        Me.cmbDispSize = New FZ_CustomControl.ValueSetControl
        Me.cmbDispColor = New FZ_CustomControl.ComboBoxEx
        Me.lblDispSize = New FZ_CustomControl.LabelEx
        Me.lblDispColor = New FZ_CustomControl.LabelEx
        Me.chkResultCharDisp = New FZ_CustomControl.CheckBoxEx
        Me.grpMeasureExcute = New FZ_CustomControl.GroupPanel
        Me.ibMeasureExcute = New FZ_CustomControl.ImageButton
        Me.lblMeassurement = New FZ_CustomControl.LabelEx
        Me.grpMeasureDetailSet = New FZ_CustomControl.GroupPanel
        Me.lblSroll = New FZ_CustomControl.LabelEx
        Me.chkCheckDigit = New FZ_CustomControl.CheckBoxEx
        Me.chkAuto = New FZ_CustomControl.CheckBoxEx
        Me.chkReversePharma = New FZ_CustomControl.CheckBoxEx
        Me.vscScrollSize = New FZ_CustomControl.ValueSetControl
        Me.chkComposite = New FZ_CustomControl.CheckBoxEx
        Me.chkRevrse = New FZ_CustomControl.CheckBoxEx
        Me.btnMeasureReturn = New FZ_CustomControl.ImageButton
        Me.chkDirectPharma = New FZ_CustomControl.CheckBoxEx
        Me.GroupPanel2 = New FZ_CustomControl.GroupPanel
        Me.lblCandidateLv = New FZ_CustomControl.LabelEx
        Me.valCandidateLv = New FZ_CustomControl.ValueSetControl
        Me.chkSubPic = New FZ_CustomControl.CheckBoxEx
        Me.grpJudgeCond = New FZ_CustomControl.GroupPanel
        Me.lblIntegratedQualityScore = New FZ_CustomControl.LabelEx
        Me.vscJudgeGrade0NS = New FZ_CustomControl.ValueSetControl
        Me.lblIntegratedQuality = New FZ_CustomControl.LabelEx
        Me.chkJudgeConpWildcard = New FZ_CustomControl.CheckBoxEx
        Me.lbCompStrOut = New FZ_CustomControl.LabelEx
        Me.lblDecodeCharNum = New FZ_CustomControl.LabelEx
        Me.limCharNum = New FZ_CustomControl.LimitBox
        Me.sftKeyJudgeCompString = New FZ_CustomControl.SoftKeyboard
        Me.LabelEx4 = New FZ_CustomControl.LabelEx
        Me.LabelEx7 = New FZ_CustomControl.LabelEx
        Me.grpMeasureParam = New FZ_CustomControl.GroupPanel
        Me.valTimeOut = New FZ_CustomControl.ValueSetControl
        Me.LabelEx3 = New FZ_CustomControl.LabelEx
        Me.lblErrorMessage = New FZ_CustomControl.LabelEx
        Me.btnMeasureDetailSet = New FZ_CustomControl.ImageButton
        Me.btnDetectType = New FZ_CustomControl.ImageButton
        Me.lblCodeType = New FZ_CustomControl.LabelEx
        Me.cmbCodeType = New FZ_CustomControl.ComboBoxEx
        Me.grpReplaceGS = New FZ_CustomControl.GroupPanel
        Me.lblReplaceString = New FZ_CustomControl.LabelEx
        Me.skbReplaceString = New FZ_CustomControl.SoftKeyboard
        Me.tabMenu3 = New System.Windows.Forms.TabPage
        Me.gpGradeDispSetting = New FZ_CustomControl.GroupPanel
        Me.cbIntegratedQuality = New FZ_CustomControl.CheckBoxEx
        Me.gpDispSetting = New FZ_CustomControl.GroupPanel
        Me.cbLowerOverallGrade = New FZ_CustomControl.CheckBoxEx
        Me.cbAdditionalGrade = New FZ_CustomControl.CheckBoxEx
        Me.cbDecodabilityGrade = New FZ_CustomControl.CheckBoxEx
        Me.cbDefectGrade = New FZ_CustomControl.CheckBoxEx
        Me.cbModulationGrade = New FZ_CustomControl.CheckBoxEx
        Me.cbEdgeContrastGrade = New FZ_CustomControl.CheckBoxEx
        Me.cbReflectMinGrade = New FZ_CustomControl.CheckBoxEx
        Me.cbSymbolContrastGrade = New FZ_CustomControl.CheckBoxEx
        Me.cbDecodeGrade = New FZ_CustomControl.CheckBoxEx
        Me.grpResultPanel = New FZ_CustomControl.GroupPanel
        Me.chkConpWildcard = New FZ_CustomControl.CheckBoxEx
        Me.sftKeyResultCompString = New FZ_CustomControl.SoftKeyboard
        Me.LabelEx11 = New FZ_CustomControl.LabelEx
        Me.lblIndex = New FZ_CustomControl.LabelEx
        Me.lblIndexF = New FZ_CustomControl.LabelEx
        Me.listIndex = New System.Windows.Forms.ListView
        Me.clmNo = New System.Windows.Forms.ColumnHeader
        Me.clmNum = New System.Windows.Forms.ColumnHeader
        Me.tabMenu4 = New System.Windows.Forms.TabPage
        Me.grpOutputSetting = New FZ_CustomControl.GroupPanel
        Me.sftkeyErrorMessage = New FZ_CustomControl.SoftKeyboard
        Me.chkErrorOut = New FZ_CustomControl.CheckBoxEx
        Me.lbOutputDevice = New FZ_CustomControl.LabelEx
        Me.rdoOutputDevice1 = New FZ_CustomControl.RadioButtonEx
        Me.rdoOutputDevice0 = New FZ_CustomControl.RadioButtonEx
        Me.chkOutputFlag = New FZ_CustomControl.CheckBoxEx
        Me.grpAllJudgeReflection = New FZ_CustomControl.GroupPanel
        Me.rbDoNotOverrallJudge = New FZ_CustomControl.RadioButtonEx
        Me.rbDoOverallJudge = New FZ_CustomControl.RadioButtonEx
        Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip
        Me.tcNormal.SuspendLayout()
        Me.tabMenu1.SuspendLayout()
        Me.tabMenu2.SuspendLayout()
        Me.grpDispSetting.SuspendLayout()
        Me.grpMeasureExcute.SuspendLayout()
        Me.grpMeasureDetailSet.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.grpJudgeCond.SuspendLayout()
        Me.grpMeasureParam.SuspendLayout()
        Me.grpReplaceGS.SuspendLayout()
        Me.tabMenu3.SuspendLayout()
        Me.gpGradeDispSetting.SuspendLayout()
        Me.gpDispSetting.SuspendLayout()
        Me.grpResultPanel.SuspendLayout()
        Me.tabMenu4.SuspendLayout()
        Me.grpOutputSetting.SuspendLayout()
        Me.grpAllJudgeReflection.SuspendLayout()
        Me.SuspendLayout()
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
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabMenu1)
        Me.tcNormal.Controls.Add(Me.tabMenu2)
        Me.tcNormal.Controls.Add(Me.tabMenu3)
        Me.tcNormal.Controls.Add(Me.tabMenu4)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabMenu1
        '
        Me.tabMenu1.Controls.Add(Me.imgMainToolStrip)
        Me.tabMenu1.Controls.Add(Me.figsetSetting)
        Me.tabMenu1.Controls.Add(Me.btnCancel)
        Me.tabMenu1.Controls.Add(Me.btnOK)
        Me.tabMenu1.Controls.Add(Me.imgMain)
        Me.tabMenu1.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu1.Name = "tabMenu1"
        Me.tabMenu1.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu1.TabIndex = 0
        Me.tabMenu1.Text = "*領域設定"
        '
        'figsetSetting
        '
        Me.figsetSetting.CautionMessage = "Please register the figure."
        Me.figsetSetting.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.figsetSetting.CircleMode = CType(0, Byte)
        Me.figsetSetting.DataIdent = "areaFigure"
        Me.figsetSetting.DataIdentNum_Figure = 0
        Me.figsetSetting.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.figsetSetting.DeleteDisable = False
        Me.figsetSetting.ExclusionMode = True
        Me.figsetSetting.FigureKind = CType(0, Short)
        Me.figsetSetting.FigureMax = 1
        Me.figsetSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.figsetSetting.ImageWindow = Me.imgMain
        Me.figsetSetting.LineArrowMode = True
        Me.figsetSetting.Location = New System.Drawing.Point(13, 15)
        Me.figsetSetting.Name = "figsetSetting"
        Me.figsetSetting.NotOnlyFigureEnabled = False
        Me.figsetSetting.OrNotEnabled = False
        Me.figsetSetting.RefreshWindow = Nothing
        Me.figsetSetting.SelectedIndex = -1
        Me.figsetSetting.Size = New System.Drawing.Size(320, 420)
        Me.figsetSetting.StopChangeEvent = True
        Me.figsetSetting.TabIndex = 10
        Me.figsetSetting.Text = "FigureSetControl1"
        Me.figsetSetting.TextIdent = ""
        Me.figsetSetting.TransparentBackground = True
        Me.figsetSetting.UnitNo = -1
        Me.figsetSetting.UnregisteredMessage = "#FullScreen"
        '
        'imgMain
        '
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.CurrentCursorState = FZ_CustomControl.CursorState.Zoom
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
        Me.imgMain.TabIndex = 0
        Me.imgMain.throughDisp = False
        Me.imgMain.TransparentBackground = True
        Me.imgMain.unitNo = -1
        Me.imgMain.ZoomPosX = 0
        Me.imgMain.ZoomPosY = 0
        Me.imgMain.ZoomRate = 100
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.Option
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
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "*Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = "Cancel"
        Me.btnCancel.TransparentBackground = True
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.Option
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
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "*OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = "OK"
        Me.btnOK.TransparentBackground = True
        Me.btnOK.UnitNo = -1
        '
        'tabMenu2
        '
        Me.tabMenu2.Controls.Add(Me.chkReplaceGS)
        Me.tabMenu2.Controls.Add(Me.grpDispSetting)
        Me.tabMenu2.Controls.Add(Me.grpMeasureExcute)
        Me.tabMenu2.Controls.Add(Me.grpMeasureDetailSet)
        Me.tabMenu2.Controls.Add(Me.GroupPanel2)
        Me.tabMenu2.Controls.Add(Me.grpJudgeCond)
        Me.tabMenu2.Controls.Add(Me.grpMeasureParam)
        Me.tabMenu2.Controls.Add(Me.grpReplaceGS)
        Me.tabMenu2.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu2.Name = "tabMenu2"
        Me.tabMenu2.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu2.TabIndex = 1
        Me.tabMenu2.Text = "*計測パラメータ"
        '
        'chkReplaceGS
        '
        Me.chkReplaceGS.Checked = True
        Me.chkReplaceGS.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkReplaceGS.DataIdent = "replaceGS"
        Me.chkReplaceGS.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.chkReplaceGS.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkReplaceGS.Location = New System.Drawing.Point(26, 280)
        Me.chkReplaceGS.Name = "chkReplaceGS"
        Me.chkReplaceGS.RefreshWindow = Nothing
        Me.chkReplaceGS.Size = New System.Drawing.Size(18, 20)
        Me.chkReplaceGS.TabIndex = 7
        Me.chkReplaceGS.TextIdent = ""
        Me.chkReplaceGS.UnitNo = -1
        Me.chkReplaceGS.ValueOff = 0
        Me.chkReplaceGS.ValueOn = 1
        '
        'grpDispSetting
        '
        Me.grpDispSetting.Controls.Add(Me.cmbDispSize)
        Me.grpDispSetting.Controls.Add(Me.cmbDispColor)
        Me.grpDispSetting.Controls.Add(Me.lblDispSize)
        Me.grpDispSetting.Controls.Add(Me.lblDispColor)
        Me.grpDispSetting.Controls.Add(Me.chkResultCharDisp)
        Me.grpDispSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispSetting.FrameWidth = 2
        Me.grpDispSetting.Location = New System.Drawing.Point(13, 163)
        Me.grpDispSetting.Name = "grpDispSetting"
        Me.grpDispSetting.Size = New System.Drawing.Size(341, 116)
        Me.grpDispSetting.TabIndex = 8
        Me.grpDispSetting.TextIdent = "grpDispSetting"
        Me.grpDispSetting.TitleColor = System.Drawing.Color.Black
        Me.grpDispSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDispSetting.TitleText = "*表示設定"
        Me.grpDispSetting.TransparentBackground = True
        '
        'cmbDispSize
        '
        Me.cmbDispSize.AdjustMode = FZ_CustomControl.ARRAYSTYLE.[Static]
        Me.cmbDispSize.DataIdent = "dispSize"
        Me.cmbDispSize.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.cmbDispSize.DecimalDigits = 0
        Me.cmbDispSize.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbDispSize.Interval = 100
        Me.cmbDispSize.Location = New System.Drawing.Point(211, 84)
        Me.cmbDispSize.MaxValue = 200
        Me.cmbDispSize.MinValue = 10
        Me.cmbDispSize.Name = "cmbDispSize"
        Me.cmbDispSize.PushChange = 1
        Me.cmbDispSize.PushMargin = 500
        Me.cmbDispSize.RefreshWindow = Me.imgMain
        Me.cmbDispSize.Size = New System.Drawing.Size(120, 25)
        Me.cmbDispSize.StopChangeEvent = True
        Me.cmbDispSize.TabIndex = 4
        Me.cmbDispSize.TextIdent = ""
        Me.cmbDispSize.TransparentBackground = True
        Me.cmbDispSize.UnitNo = -1
        Me.cmbDispSize.Value = 10
        '
        'cmbDispColor
        '
        Me.cmbDispColor.DataIdent = "dispColor"
        Me.cmbDispColor.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.cmbDispColor.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbDispColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbDispColor.Items.AddRange(New Object() {"*黒", "*白", "*赤", "*緑", "*青"})
        Me.cmbDispColor.Location = New System.Drawing.Point(181, 54)
        Me.cmbDispColor.Name = "cmbDispColor"
        Me.cmbDispColor.RefreshWindow = Me.imgMain
        Me.cmbDispColor.Size = New System.Drawing.Size(150, 21)
        Me.cmbDispColor.TabIndex = 3
        Me.cmbDispColor.UnitNo = -1
        '
        'lblDispSize
        '
        Me.lblDispSize.DataIdent = ""
        Me.lblDispSize.DataType = FZ_CustomControl.DATATYPE.Option
        Me.lblDispSize.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDispSize.Location = New System.Drawing.Point(46, 87)
        Me.lblDispSize.Name = "lblDispSize"
        Me.lblDispSize.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDispSize.RefreshWindow = Nothing
        Me.lblDispSize.Size = New System.Drawing.Size(133, 16)
        Me.lblDispSize.StopChangeEvent = True
        Me.lblDispSize.TabIndex = 2
        Me.lblDispSize.Text = "*表示文字サイズ :"
        Me.lblDispSize.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDispSize.TextIdent = "lblDispSize"
        Me.lblDispSize.TransparentBackground = True
        Me.lblDispSize.UnitNo = -1
        '
        'lblDispColor
        '
        Me.lblDispColor.DataIdent = ""
        Me.lblDispColor.DataType = FZ_CustomControl.DATATYPE.Option
        Me.lblDispColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDispColor.Location = New System.Drawing.Point(46, 57)
        Me.lblDispColor.Name = "lblDispColor"
        Me.lblDispColor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDispColor.RefreshWindow = Nothing
        Me.lblDispColor.Size = New System.Drawing.Size(133, 16)
        Me.lblDispColor.StopChangeEvent = True
        Me.lblDispColor.TabIndex = 1
        Me.lblDispColor.Text = "*表示色 :"
        Me.lblDispColor.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDispColor.TextIdent = "lblDispColor"
        Me.lblDispColor.TransparentBackground = True
        Me.lblDispColor.UnitNo = -1
        '
        'chkResultCharDisp
        '
        Me.chkResultCharDisp.DataIdent = "resultDisp"
        Me.chkResultCharDisp.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.chkResultCharDisp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkResultCharDisp.Location = New System.Drawing.Point(15, 27)
        Me.chkResultCharDisp.Name = "chkResultCharDisp"
        Me.chkResultCharDisp.RefreshWindow = Me.imgMain
        Me.chkResultCharDisp.Size = New System.Drawing.Size(305, 21)
        Me.chkResultCharDisp.TabIndex = 0
        Me.chkResultCharDisp.Text = "*結果文字列表示"
        Me.chkResultCharDisp.TextIdent = "chkResultCharDisp"
        Me.chkResultCharDisp.UnitNo = -1
        Me.chkResultCharDisp.ValueOff = 0
        Me.chkResultCharDisp.ValueOn = 1
        '
        'grpMeasureExcute
        '
        Me.grpMeasureExcute.Controls.Add(Me.ibMeasureExcute)
        Me.grpMeasureExcute.Controls.Add(Me.lblMeassurement)
        Me.grpMeasureExcute.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMeasureExcute.FrameWidth = 0
        Me.grpMeasureExcute.Location = New System.Drawing.Point(13, 354)
        Me.grpMeasureExcute.Name = "grpMeasureExcute"
        Me.grpMeasureExcute.Size = New System.Drawing.Size(341, 30)
        Me.grpMeasureExcute.TabIndex = 9
        Me.grpMeasureExcute.TextIdent = ""
        Me.grpMeasureExcute.TitleColor = System.Drawing.Color.Black
        Me.grpMeasureExcute.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpMeasureExcute.TitleText = ""
        Me.grpMeasureExcute.TransparentBackground = True
        '
        'ibMeasureExcute
        '
        Me.ibMeasureExcute.BorderColor = System.Drawing.Color.Empty
        Me.ibMeasureExcute.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.ibMeasureExcute.DataIdent = "excuteMeasureWithNoDetectCode"
        Me.ibMeasureExcute.DataType = FZ_CustomControl.DATATYPE.Event
        Me.ibMeasureExcute.DropDownMenu = Nothing
        Me.ibMeasureExcute.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ibMeasureExcute.Icon = Nothing
        Me.ibMeasureExcute.IconDisabled = Nothing
        Me.ibMeasureExcute.ImageDisabled = Nothing
        Me.ibMeasureExcute.ImageEnabledOFF = Nothing
        Me.ibMeasureExcute.ImageEnabledON = Nothing
        Me.ibMeasureExcute.Location = New System.Drawing.Point(226, 3)
        Me.ibMeasureExcute.Name = "ibMeasureExcute"
        Me.ibMeasureExcute.RefreshWindow = Nothing
        Me.ibMeasureExcute.Size = New System.Drawing.Size(94, 24)
        Me.ibMeasureExcute.StopChangeEvent = True
        Me.ibMeasureExcute.TabIndex = 11
        Me.ibMeasureExcute.Text = "*計測実行"
        Me.ibMeasureExcute.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ibMeasureExcute.TextIdent = "ibMeasureExcute"
        Me.ibMeasureExcute.TransparentBackground = True
        Me.ibMeasureExcute.UnitNo = -1
        '
        'lblMeassurement
        '
        Me.lblMeassurement.DataIdent = ""
        Me.lblMeassurement.DataType = FZ_CustomControl.DATATYPE.Option
        Me.lblMeassurement.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeassurement.Location = New System.Drawing.Point(27, 6)
        Me.lblMeassurement.Name = "lblMeassurement"
        Me.lblMeassurement.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeassurement.RefreshWindow = Nothing
        Me.lblMeassurement.Size = New System.Drawing.Size(241, 18)
        Me.lblMeassurement.StopChangeEvent = True
        Me.lblMeassurement.TabIndex = 54
        Me.lblMeassurement.Text = "*この処理項目をテスト計測する"
        Me.lblMeassurement.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeassurement.TextIdent = "lblMeassurement"
        Me.lblMeassurement.TransparentBackground = True
        Me.lblMeassurement.UnitNo = -1
        '
        'grpMeasureDetailSet
        '
        Me.grpMeasureDetailSet.Controls.Add(Me.lblSroll)
        Me.grpMeasureDetailSet.Controls.Add(Me.chkCheckDigit)
        Me.grpMeasureDetailSet.Controls.Add(Me.chkAuto)
        Me.grpMeasureDetailSet.Controls.Add(Me.chkReversePharma)
        Me.grpMeasureDetailSet.Controls.Add(Me.vscScrollSize)
        Me.grpMeasureDetailSet.Controls.Add(Me.chkComposite)
        Me.grpMeasureDetailSet.Controls.Add(Me.chkRevrse)
        Me.grpMeasureDetailSet.Controls.Add(Me.btnMeasureReturn)
        Me.grpMeasureDetailSet.Controls.Add(Me.chkDirectPharma)
        Me.grpMeasureDetailSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMeasureDetailSet.FrameWidth = 2
        Me.grpMeasureDetailSet.Location = New System.Drawing.Point(360, 5)
        Me.grpMeasureDetailSet.Name = "grpMeasureDetailSet"
        Me.grpMeasureDetailSet.Size = New System.Drawing.Size(341, 257)
        Me.grpMeasureDetailSet.TabIndex = 10
        Me.grpMeasureDetailSet.TextIdent = "DetailSet"
        Me.grpMeasureDetailSet.TitleColor = System.Drawing.Color.Black
        Me.grpMeasureDetailSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpMeasureDetailSet.TitleText = "*詳細設定"
        Me.grpMeasureDetailSet.TransparentBackground = True
        Me.grpMeasureDetailSet.Visible = False
        '
        'lblSroll
        '
        Me.lblSroll.DataIdent = ""
        Me.lblSroll.DataType = FZ_CustomControl.DATATYPE.Option
        Me.lblSroll.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSroll.Location = New System.Drawing.Point(9, 169)
        Me.lblSroll.Name = "lblSroll"
        Me.lblSroll.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSroll.RefreshWindow = Nothing
        Me.lblSroll.Size = New System.Drawing.Size(209, 16)
        Me.lblSroll.StopChangeEvent = True
        Me.lblSroll.TabIndex = 26
        Me.lblSroll.Text = "縮小率レベル :"
        Me.lblSroll.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSroll.TextIdent = "Scroll"
        Me.lblSroll.TransparentBackground = True
        Me.lblSroll.UnitNo = -1
        '
        'chkCheckDigit
        '
        Me.chkCheckDigit.Checked = True
        Me.chkCheckDigit.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCheckDigit.DataIdent = "checkdigit"
        Me.chkCheckDigit.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.chkCheckDigit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkCheckDigit.Location = New System.Drawing.Point(9, 54)
        Me.chkCheckDigit.Name = "chkCheckDigit"
        Me.chkCheckDigit.RefreshWindow = Nothing
        Me.chkCheckDigit.Size = New System.Drawing.Size(180, 23)
        Me.chkCheckDigit.TabIndex = 17
        Me.chkCheckDigit.Text = "*チェックディジット"
        Me.chkCheckDigit.TextIdent = "CheckDigit"
        Me.chkCheckDigit.UnitNo = -1
        Me.chkCheckDigit.ValueOff = 0
        Me.chkCheckDigit.ValueOn = 1
        '
        'chkAuto
        '
        Me.chkAuto.Checked = True
        Me.chkAuto.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAuto.DataIdent = "magnifyAuto"
        Me.chkAuto.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.chkAuto.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkAuto.Location = New System.Drawing.Point(54, 191)
        Me.chkAuto.Name = "chkAuto"
        Me.chkAuto.RefreshWindow = Me.imgMain
        Me.chkAuto.Size = New System.Drawing.Size(65, 21)
        Me.chkAuto.TabIndex = 25
        Me.chkAuto.Text = "自動"
        Me.chkAuto.TextIdent = "ChkAuto"
        Me.chkAuto.UnitNo = -1
        Me.chkAuto.ValueOff = 0
        Me.chkAuto.ValueOn = 1
        '
        'chkReversePharma
        '
        Me.chkReversePharma.DataIdent = "reversePharma"
        Me.chkReversePharma.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.chkReversePharma.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkReversePharma.Location = New System.Drawing.Point(9, 141)
        Me.chkReversePharma.Name = "chkReversePharma"
        Me.chkReversePharma.RefreshWindow = Me.imgMain
        Me.chkReversePharma.Size = New System.Drawing.Size(173, 21)
        Me.chkReversePharma.TabIndex = 15
        Me.chkReversePharma.Text = "*反転デコード設定 :"
        Me.chkReversePharma.TextIdent = "ExchangeDecode"
        Me.chkReversePharma.UnitNo = -1
        Me.chkReversePharma.ValueOff = 0
        Me.chkReversePharma.ValueOn = 1
        '
        'vscScrollSize
        '
        Me.vscScrollSize.AdjustMode = FZ_CustomControl.ARRAYSTYLE.[Static]
        Me.vscScrollSize.DataIdent = "magnifyLevel"
        Me.vscScrollSize.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.vscScrollSize.DecimalDigits = 0
        Me.vscScrollSize.Interval = 100
        Me.vscScrollSize.Location = New System.Drawing.Point(190, 189)
        Me.vscScrollSize.MaxValue = 4
        Me.vscScrollSize.MinValue = 0
        Me.vscScrollSize.Name = "vscScrollSize"
        Me.vscScrollSize.PushChange = 1
        Me.vscScrollSize.PushMargin = 500
        Me.vscScrollSize.RefreshWindow = Nothing
        Me.vscScrollSize.Size = New System.Drawing.Size(141, 25)
        Me.vscScrollSize.StopChangeEvent = True
        Me.vscScrollSize.TabIndex = 24
        Me.vscScrollSize.Text = "ValueSetControl2"
        Me.vscScrollSize.TextIdent = ""
        Me.vscScrollSize.TransparentBackground = True
        Me.vscScrollSize.UnitNo = -1
        Me.vscScrollSize.Value = 0
        '
        'chkComposite
        '
        Me.chkComposite.DataIdent = "composite"
        Me.chkComposite.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.chkComposite.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkComposite.Location = New System.Drawing.Point(9, 25)
        Me.chkComposite.Name = "chkComposite"
        Me.chkComposite.RefreshWindow = Nothing
        Me.chkComposite.Size = New System.Drawing.Size(154, 23)
        Me.chkComposite.TabIndex = 16
        Me.chkComposite.Text = "*コンボジット対応"
        Me.chkComposite.TextIdent = "CompositeReflex"
        Me.chkComposite.UnitNo = -1
        Me.chkComposite.ValueOff = 0
        Me.chkComposite.ValueOn = 1
        '
        'chkRevrse
        '
        Me.chkRevrse.DataIdent = "codeColor"
        Me.chkRevrse.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.chkRevrse.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkRevrse.Location = New System.Drawing.Point(9, 83)
        Me.chkRevrse.Name = "chkRevrse"
        Me.chkRevrse.RefreshWindow = Nothing
        Me.chkRevrse.Size = New System.Drawing.Size(154, 23)
        Me.chkRevrse.TabIndex = 15
        Me.chkRevrse.Text = "*白黒コード反転"
        Me.chkRevrse.TextIdent = "CodeReverse"
        Me.chkRevrse.UnitNo = -1
        Me.chkRevrse.ValueOff = 0
        Me.chkRevrse.ValueOn = 1
        '
        'btnMeasureReturn
        '
        Me.btnMeasureReturn.BorderColor = System.Drawing.Color.Empty
        Me.btnMeasureReturn.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnMeasureReturn.DataIdent = "detailedSettingReturn"
        Me.btnMeasureReturn.DataType = FZ_CustomControl.DATATYPE.Event
        Me.btnMeasureReturn.DropDownMenu = Nothing
        Me.btnMeasureReturn.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMeasureReturn.Icon = Nothing
        Me.btnMeasureReturn.IconDisabled = Nothing
        Me.btnMeasureReturn.ImageDisabled = Nothing
        Me.btnMeasureReturn.ImageEnabledOFF = Nothing
        Me.btnMeasureReturn.ImageEnabledON = Nothing
        Me.btnMeasureReturn.Location = New System.Drawing.Point(237, 220)
        Me.btnMeasureReturn.Name = "btnMeasureReturn"
        Me.btnMeasureReturn.RefreshWindow = Nothing
        Me.btnMeasureReturn.Size = New System.Drawing.Size(94, 24)
        Me.btnMeasureReturn.StopChangeEvent = True
        Me.btnMeasureReturn.TabIndex = 4
        Me.btnMeasureReturn.Text = "*戻る"
        Me.btnMeasureReturn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMeasureReturn.TextIdent = "Return"
        Me.btnMeasureReturn.TransparentBackground = True
        Me.btnMeasureReturn.UnitNo = -1
        '
        'chkDirectPharma
        '
        Me.chkDirectPharma.DataIdent = "directPharma"
        Me.chkDirectPharma.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.chkDirectPharma.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkDirectPharma.Location = New System.Drawing.Point(9, 112)
        Me.chkDirectPharma.Name = "chkDirectPharma"
        Me.chkDirectPharma.RefreshWindow = Me.imgMain
        Me.chkDirectPharma.Size = New System.Drawing.Size(173, 21)
        Me.chkDirectPharma.TabIndex = 14
        Me.chkDirectPharma.Text = "*読み取り方向選択 :"
        Me.chkDirectPharma.TextIdent = "ReadDirection"
        Me.chkDirectPharma.UnitNo = -1
        Me.chkDirectPharma.ValueOff = 0
        Me.chkDirectPharma.ValueOn = 1
        '
        'GroupPanel2
        '
        Me.GroupPanel2.Controls.Add(Me.lblCandidateLv)
        Me.GroupPanel2.Controls.Add(Me.valCandidateLv)
        Me.GroupPanel2.Controls.Add(Me.chkSubPic)
        Me.GroupPanel2.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel2.FrameWidth = 2
        Me.GroupPanel2.Location = New System.Drawing.Point(197, 293)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(0, 0)
        Me.GroupPanel2.TabIndex = 11
        Me.GroupPanel2.TextIdent = ""
        Me.GroupPanel2.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel2.TitleText = "計測条件"
        Me.GroupPanel2.TransparentBackground = True
        '
        'lblCandidateLv
        '
        Me.lblCandidateLv.DataIdent = ""
        Me.lblCandidateLv.DataType = FZ_CustomControl.DATATYPE.Option
        Me.lblCandidateLv.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCandidateLv.Location = New System.Drawing.Point(9, 55)
        Me.lblCandidateLv.Name = "lblCandidateLv"
        Me.lblCandidateLv.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCandidateLv.RefreshWindow = Nothing
        Me.lblCandidateLv.Size = New System.Drawing.Size(117, 16)
        Me.lblCandidateLv.StopChangeEvent = True
        Me.lblCandidateLv.TabIndex = 58
        Me.lblCandidateLv.Text = "候補点レベル : "
        Me.lblCandidateLv.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCandidateLv.TextIdent = ""
        Me.lblCandidateLv.TransparentBackground = True
        Me.lblCandidateLv.UnitNo = -1
        '
        'valCandidateLv
        '
        Me.valCandidateLv.AdjustMode = FZ_CustomControl.ARRAYSTYLE.[Static]
        Me.valCandidateLv.DataIdent = "candidateLevel"
        Me.valCandidateLv.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.valCandidateLv.DecimalDigits = 0
        Me.valCandidateLv.Interval = 100
        Me.valCandidateLv.Location = New System.Drawing.Point(188, 50)
        Me.valCandidateLv.MaxValue = 100
        Me.valCandidateLv.MinValue = 0
        Me.valCandidateLv.Name = "valCandidateLv"
        Me.valCandidateLv.PushChange = 1
        Me.valCandidateLv.PushMargin = 500
        Me.valCandidateLv.RefreshWindow = Nothing
        Me.valCandidateLv.Size = New System.Drawing.Size(141, 25)
        Me.valCandidateLv.StopChangeEvent = True
        Me.valCandidateLv.TabIndex = 57
        Me.valCandidateLv.Text = "ValueSetControl1"
        Me.valCandidateLv.TextIdent = ""
        Me.valCandidateLv.TransparentBackground = True
        Me.valCandidateLv.UnitNo = -1
        Me.valCandidateLv.Value = 60
        '
        'chkSubPic
        '
        Me.chkSubPic.DataIdent = "subPixel"
        Me.chkSubPic.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.chkSubPic.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkSubPic.Location = New System.Drawing.Point(9, 27)
        Me.chkSubPic.Name = "chkSubPic"
        Me.chkSubPic.RefreshWindow = Nothing
        Me.chkSubPic.Size = New System.Drawing.Size(145, 18)
        Me.chkSubPic.TabIndex = 56
        Me.chkSubPic.Text = "サブピクセル処理　　　　　"
        Me.chkSubPic.TextIdent = ""
        Me.chkSubPic.UnitNo = -1
        Me.chkSubPic.ValueOff = 0
        Me.chkSubPic.ValueOn = 1
        '
        'grpJudgeCond
        '
        Me.grpJudgeCond.Controls.Add(Me.lblIntegratedQualityScore)
        Me.grpJudgeCond.Controls.Add(Me.vscJudgeGrade0NS)
        Me.grpJudgeCond.Controls.Add(Me.lblIntegratedQuality)
        Me.grpJudgeCond.Controls.Add(Me.chkJudgeConpWildcard)
        Me.grpJudgeCond.Controls.Add(Me.lbCompStrOut)
        Me.grpJudgeCond.Controls.Add(Me.lblDecodeCharNum)
        Me.grpJudgeCond.Controls.Add(Me.limCharNum)
        Me.grpJudgeCond.Controls.Add(Me.sftKeyJudgeCompString)
        Me.grpJudgeCond.Controls.Add(Me.LabelEx4)
        Me.grpJudgeCond.Controls.Add(Me.LabelEx7)
        Me.grpJudgeCond.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeCond.FrameWidth = 2
        Me.grpJudgeCond.Location = New System.Drawing.Point(13, 384)
        Me.grpJudgeCond.Name = "grpJudgeCond"
        Me.grpJudgeCond.Size = New System.Drawing.Size(341, 268)
        Me.grpJudgeCond.TabIndex = 12
        Me.grpJudgeCond.TextIdent = "JudgeCond"
        Me.grpJudgeCond.TitleColor = System.Drawing.Color.Black
        Me.grpJudgeCond.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpJudgeCond.TitleText = "*判定条件"
        Me.grpJudgeCond.TransparentBackground = True
        '
        'lblIntegratedQualityScore
        '
        Me.lblIntegratedQualityScore.DataIdent = ""
        Me.lblIntegratedQualityScore.DataType = FZ_CustomControl.DATATYPE.Option
        Me.lblIntegratedQualityScore.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblIntegratedQualityScore.Location = New System.Drawing.Point(200, 212)
        Me.lblIntegratedQualityScore.Name = "lblIntegratedQualityScore"
        Me.lblIntegratedQualityScore.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblIntegratedQualityScore.RefreshWindow = Nothing
        Me.lblIntegratedQualityScore.Size = New System.Drawing.Size(50, 16)
        Me.lblIntegratedQualityScore.StopChangeEvent = True
        Me.lblIntegratedQualityScore.TabIndex = 53
        Me.lblIntegratedQualityScore.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblIntegratedQualityScore.TextIdent = ""
        Me.lblIntegratedQualityScore.TransparentBackground = True
        Me.lblIntegratedQualityScore.UnitNo = -1
        '
        'vscJudgeGrade0NS
        '
        Me.vscJudgeGrade0NS.AdjustMode = FZ_CustomControl.ARRAYSTYLE.[Static]
        Me.vscJudgeGrade0NS.DataIdent = "lowerOverallGrade"
        Me.vscJudgeGrade0NS.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.vscJudgeGrade0NS.DecimalDigits = 1
        Me.vscJudgeGrade0NS.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.vscJudgeGrade0NS.Interval = 100
        Me.vscJudgeGrade0NS.Location = New System.Drawing.Point(180, 235)
        Me.vscJudgeGrade0NS.MaxValue = 4
        Me.vscJudgeGrade0NS.MinValue = 0
        Me.vscJudgeGrade0NS.Name = "vscJudgeGrade0NS"
        Me.vscJudgeGrade0NS.PushChange = 0.1
        Me.vscJudgeGrade0NS.PushMargin = 500
        Me.vscJudgeGrade0NS.RefreshWindow = Nothing
        Me.vscJudgeGrade0NS.Size = New System.Drawing.Size(150, 25)
        Me.vscJudgeGrade0NS.StopChangeEvent = True
        Me.vscJudgeGrade0NS.TabIndex = 52
        Me.vscJudgeGrade0NS.TextIdent = ""
        Me.vscJudgeGrade0NS.TransparentBackground = True
        Me.vscJudgeGrade0NS.UnitNo = -1
        Me.vscJudgeGrade0NS.Value = 0
        '
        'lblIntegratedQuality
        '
        Me.lblIntegratedQuality.DataIdent = ""
        Me.lblIntegratedQuality.DataType = FZ_CustomControl.DATATYPE.Option
        Me.lblIntegratedQuality.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblIntegratedQuality.Location = New System.Drawing.Point(8, 212)
        Me.lblIntegratedQuality.Name = "lblIntegratedQuality"
        Me.lblIntegratedQuality.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblIntegratedQuality.RefreshWindow = Nothing
        Me.lblIntegratedQuality.Size = New System.Drawing.Size(180, 16)
        Me.lblIntegratedQuality.StopChangeEvent = True
        Me.lblIntegratedQuality.TabIndex = 51
        Me.lblIntegratedQuality.Text = "Integrated quality :"
        Me.lblIntegratedQuality.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblIntegratedQuality.TextIdent = "lblIntegratedQuality"
        Me.lblIntegratedQuality.TransparentBackground = True
        Me.lblIntegratedQuality.UnitNo = -1
        '
        'chkJudgeConpWildcard
        '
        Me.chkJudgeConpWildcard.DataIdent = "judgeCompWildcard"
        Me.chkJudgeConpWildcard.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.chkJudgeConpWildcard.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkJudgeConpWildcard.Location = New System.Drawing.Point(25, 177)
        Me.chkJudgeConpWildcard.Name = "chkJudgeConpWildcard"
        Me.chkJudgeConpWildcard.RefreshWindow = Nothing
        Me.chkJudgeConpWildcard.Size = New System.Drawing.Size(305, 21)
        Me.chkJudgeConpWildcard.TabIndex = 49
        Me.chkJudgeConpWildcard.Text = "*'*','?'を文字情報として使用する"
        Me.chkJudgeConpWildcard.TextIdent = "chkJudgeConpWildcard"
        Me.chkJudgeConpWildcard.UnitNo = -1
        Me.chkJudgeConpWildcard.ValueOff = 0
        Me.chkJudgeConpWildcard.ValueOn = 1
        '
        'lbCompStrOut
        '
        Me.lbCompStrOut.DataIdent = "decodeCharStr"
        Me.lbCompStrOut.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.lbCompStrOut.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lbCompStrOut.Location = New System.Drawing.Point(15, 119)
        Me.lbCompStrOut.Name = "lbCompStrOut"
        Me.lbCompStrOut.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbCompStrOut.RefreshWindow = Nothing
        Me.lbCompStrOut.Size = New System.Drawing.Size(316, 17)
        Me.lbCompStrOut.StopChangeEvent = True
        Me.lbCompStrOut.TabIndex = 8
        Me.lbCompStrOut.Text = "-"
        Me.lbCompStrOut.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbCompStrOut.TextIdent = ""
        Me.lbCompStrOut.TransparentBackground = True
        Me.lbCompStrOut.UnitNo = -1
        '
        'lblDecodeCharNum
        '
        Me.lblDecodeCharNum.DataIdent = ""
        Me.lblDecodeCharNum.DataType = FZ_CustomControl.DATATYPE.Option
        Me.lblDecodeCharNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDecodeCharNum.Location = New System.Drawing.Point(130, 27)
        Me.lblDecodeCharNum.Name = "lblDecodeCharNum"
        Me.lblDecodeCharNum.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDecodeCharNum.RefreshWindow = Nothing
        Me.lblDecodeCharNum.Size = New System.Drawing.Size(50, 14)
        Me.lblDecodeCharNum.StopChangeEvent = True
        Me.lblDecodeCharNum.TabIndex = 6
        Me.lblDecodeCharNum.Text = "0"
        Me.lblDecodeCharNum.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDecodeCharNum.TextIdent = ""
        Me.lblDecodeCharNum.TransparentBackground = True
        Me.lblDecodeCharNum.UnitNo = -1
        '
        'limCharNum
        '
        Me.limCharNum.ArrayMode = FZ_CustomControl.ARRAYSTYLE.[Static]
        Me.limCharNum.DataIdent = ""
        Me.limCharNum.DataIdentLow = "lowerCharNum"
        Me.limCharNum.DataIdentUpp = "upperCharNum"
        Me.limCharNum.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.limCharNum.DecimalDigits = 0
        Me.limCharNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limCharNum.Location = New System.Drawing.Point(131, 57)
        Me.limCharNum.LowValue = 0
        Me.limCharNum.MaxValue = 1024
        Me.limCharNum.MinValue = 0
        Me.limCharNum.Name = "limCharNum"
        Me.limCharNum.RefreshWindow = Nothing
        Me.limCharNum.Size = New System.Drawing.Size(200, 20)
        Me.limCharNum.StopChangeEvent = True
        Me.limCharNum.TabIndex = 3
        Me.limCharNum.Text = "LimitBox1"
        Me.limCharNum.TextIdent = ""
        Me.limCharNum.TransparentBackground = True
        Me.limCharNum.UnitNo = -1
        Me.limCharNum.UppValue = 1024
        '
        'sftKeyJudgeCompString
        '
        Me.sftKeyJudgeCompString.Caption = " "
        Me.sftKeyJudgeCompString.DataIdent = "judgeCompString"
        Me.sftKeyJudgeCompString.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.sftKeyJudgeCompString.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sftKeyJudgeCompString.ForFileName = False
        Me.sftKeyJudgeCompString.JapaneseEnabled = False
        Me.sftKeyJudgeCompString.Location = New System.Drawing.Point(11, 147)
        Me.sftKeyJudgeCompString.MaxLength = 1024
        Me.sftKeyJudgeCompString.MinLength = 0
        Me.sftKeyJudgeCompString.MultiLine = False
        Me.sftKeyJudgeCompString.Name = "sftKeyJudgeCompString"
        Me.sftKeyJudgeCompString.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.sftKeyJudgeCompString.ReadOnly = False
        Me.sftKeyJudgeCompString.RefreshWindow = Nothing
        Me.sftKeyJudgeCompString.Size = New System.Drawing.Size(320, 20)
        Me.sftKeyJudgeCompString.StopChangeEvent = True
        Me.sftKeyJudgeCompString.TabIndex = 2
        Me.sftKeyJudgeCompString.TextIdent = ""
        Me.sftKeyJudgeCompString.TextIdentCaption = ""
        Me.sftKeyJudgeCompString.TextString = ""
        Me.sftKeyJudgeCompString.TransparentBackground = True
        Me.sftKeyJudgeCompString.UnitNo = -1
        '
        'LabelEx4
        '
        Me.LabelEx4.DataIdent = ""
        Me.LabelEx4.DataType = FZ_CustomControl.DATATYPE.Option
        Me.LabelEx4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx4.Location = New System.Drawing.Point(8, 97)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx4.RefreshWindow = Nothing
        Me.LabelEx4.Size = New System.Drawing.Size(322, 16)
        Me.LabelEx4.StopChangeEvent = True
        Me.LabelEx4.TabIndex = 1
        Me.LabelEx4.Text = "*比較文字列 :"
        Me.LabelEx4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx4.TextIdent = "CompStr"
        Me.LabelEx4.TransparentBackground = True
        Me.LabelEx4.UnitNo = -1
        '
        'LabelEx7
        '
        Me.LabelEx7.DataIdent = ""
        Me.LabelEx7.DataType = FZ_CustomControl.DATATYPE.Option
        Me.LabelEx7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx7.Location = New System.Drawing.Point(8, 27)
        Me.LabelEx7.Name = "LabelEx7"
        Me.LabelEx7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx7.RefreshWindow = Nothing
        Me.LabelEx7.Size = New System.Drawing.Size(120, 16)
        Me.LabelEx7.StopChangeEvent = True
        Me.LabelEx7.TabIndex = 1
        Me.LabelEx7.Text = "*読取文字数 :"
        Me.LabelEx7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx7.TextIdent = "ReadCharNum"
        Me.LabelEx7.TransparentBackground = True
        Me.LabelEx7.UnitNo = -1
        '
        'grpMeasureParam
        '
        Me.grpMeasureParam.Controls.Add(Me.valTimeOut)
        Me.grpMeasureParam.Controls.Add(Me.LabelEx3)
        Me.grpMeasureParam.Controls.Add(Me.lblErrorMessage)
        Me.grpMeasureParam.Controls.Add(Me.btnMeasureDetailSet)
        Me.grpMeasureParam.Controls.Add(Me.btnDetectType)
        Me.grpMeasureParam.Controls.Add(Me.lblCodeType)
        Me.grpMeasureParam.Controls.Add(Me.cmbCodeType)
        Me.grpMeasureParam.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMeasureParam.FrameWidth = 2
        Me.grpMeasureParam.Location = New System.Drawing.Point(13, 5)
        Me.grpMeasureParam.Name = "grpMeasureParam"
        Me.grpMeasureParam.Size = New System.Drawing.Size(341, 158)
        Me.grpMeasureParam.TabIndex = 13
        Me.grpMeasureParam.TextIdent = "MessureParam"
        Me.grpMeasureParam.TitleColor = System.Drawing.Color.Black
        Me.grpMeasureParam.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpMeasureParam.TitleText = "*計測パラメータ"
        Me.grpMeasureParam.TransparentBackground = True
        '
        'valTimeOut
        '
        Me.valTimeOut.AdjustMode = FZ_CustomControl.ARRAYSTYLE.[Static]
        Me.valTimeOut.DataIdent = "timeout"
        Me.valTimeOut.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.valTimeOut.DecimalDigits = 0
        Me.valTimeOut.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.valTimeOut.Interval = 100
        Me.valTimeOut.Location = New System.Drawing.Point(158, 124)
        Me.valTimeOut.MaxValue = 9999
        Me.valTimeOut.MinValue = 0
        Me.valTimeOut.Name = "valTimeOut"
        Me.valTimeOut.PushChange = 1
        Me.valTimeOut.PushMargin = 500
        Me.valTimeOut.RefreshWindow = Nothing
        Me.valTimeOut.Size = New System.Drawing.Size(173, 25)
        Me.valTimeOut.StopChangeEvent = True
        Me.valTimeOut.TabIndex = 22
        Me.valTimeOut.Text = "ValueSetControl1"
        Me.valTimeOut.TextIdent = ""
        Me.valTimeOut.TransparentBackground = True
        Me.valTimeOut.UnitNo = -1
        Me.valTimeOut.Value = 9999
        '
        'LabelEx3
        '
        Me.LabelEx3.DataIdent = ""
        Me.LabelEx3.DataType = FZ_CustomControl.DATATYPE.Option
        Me.LabelEx3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx3.Location = New System.Drawing.Point(8, 128)
        Me.LabelEx3.Name = "LabelEx3"
        Me.LabelEx3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx3.RefreshWindow = Nothing
        Me.LabelEx3.Size = New System.Drawing.Size(154, 16)
        Me.LabelEx3.StopChangeEvent = True
        Me.LabelEx3.TabIndex = 21
        Me.LabelEx3.Text = "*タイムアウト :"
        Me.LabelEx3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx3.TextIdent = "TimeOut"
        Me.LabelEx3.TransparentBackground = True
        Me.LabelEx3.UnitNo = -1
        '
        'lblErrorMessage
        '
        Me.lblErrorMessage.DataIdent = ""
        Me.lblErrorMessage.DataType = FZ_CustomControl.DATATYPE.Option
        Me.lblErrorMessage.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblErrorMessage.ForeColor = System.Drawing.Color.Red
        Me.lblErrorMessage.Location = New System.Drawing.Point(8, 60)
        Me.lblErrorMessage.Name = "lblErrorMessage"
        Me.lblErrorMessage.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblErrorMessage.RefreshWindow = Nothing
        Me.lblErrorMessage.Size = New System.Drawing.Size(227, 16)
        Me.lblErrorMessage.StopChangeEvent = True
        Me.lblErrorMessage.TabIndex = 10
        Me.lblErrorMessage.Text = "*エラーメッセージ"
        Me.lblErrorMessage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblErrorMessage.TextIdent = ""
        Me.lblErrorMessage.TransparentBackground = True
        Me.lblErrorMessage.UnitNo = -1
        '
        'btnMeasureDetailSet
        '
        Me.btnMeasureDetailSet.BorderColor = System.Drawing.Color.Empty
        Me.btnMeasureDetailSet.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnMeasureDetailSet.DataIdent = "detailedSetting"
        Me.btnMeasureDetailSet.DataType = FZ_CustomControl.DATATYPE.Event
        Me.btnMeasureDetailSet.DropDownMenu = Nothing
        Me.btnMeasureDetailSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMeasureDetailSet.Icon = Nothing
        Me.btnMeasureDetailSet.IconDisabled = Nothing
        Me.btnMeasureDetailSet.ImageDisabled = Nothing
        Me.btnMeasureDetailSet.ImageEnabledOFF = Nothing
        Me.btnMeasureDetailSet.ImageEnabledON = Nothing
        Me.btnMeasureDetailSet.Location = New System.Drawing.Point(237, 90)
        Me.btnMeasureDetailSet.Name = "btnMeasureDetailSet"
        Me.btnMeasureDetailSet.RefreshWindow = Nothing
        Me.btnMeasureDetailSet.Size = New System.Drawing.Size(94, 24)
        Me.btnMeasureDetailSet.StopChangeEvent = True
        Me.btnMeasureDetailSet.TabIndex = 5
        Me.btnMeasureDetailSet.Text = "*詳細設定"
        Me.btnMeasureDetailSet.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMeasureDetailSet.TextIdent = "DetailSet"
        Me.btnMeasureDetailSet.TransparentBackground = True
        Me.btnMeasureDetailSet.UnitNo = -1
        '
        'btnDetectType
        '
        Me.btnDetectType.BorderColor = System.Drawing.Color.Empty
        Me.btnDetectType.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnDetectType.DataIdent = "excuteMeasureWithDetectCode"
        Me.btnDetectType.DataType = FZ_CustomControl.DATATYPE.Event
        Me.btnDetectType.DropDownMenu = Nothing
        Me.btnDetectType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDetectType.Icon = Nothing
        Me.btnDetectType.IconDisabled = Nothing
        Me.btnDetectType.ImageDisabled = Nothing
        Me.btnDetectType.ImageEnabledOFF = Nothing
        Me.btnDetectType.ImageEnabledON = Nothing
        Me.btnDetectType.Location = New System.Drawing.Point(237, 55)
        Me.btnDetectType.Name = "btnDetectType"
        Me.btnDetectType.RefreshWindow = Nothing
        Me.btnDetectType.Size = New System.Drawing.Size(94, 24)
        Me.btnDetectType.StopChangeEvent = True
        Me.btnDetectType.TabIndex = 2
        Me.btnDetectType.Text = "*ティーチング"
        Me.btnDetectType.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDetectType.TextIdent = "DetectType"
        Me.btnDetectType.TransparentBackground = True
        Me.btnDetectType.UnitNo = -1
        '
        'lblCodeType
        '
        Me.lblCodeType.DataIdent = ""
        Me.lblCodeType.DataType = FZ_CustomControl.DATATYPE.Option
        Me.lblCodeType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCodeType.Location = New System.Drawing.Point(8, 27)
        Me.lblCodeType.Name = "lblCodeType"
        Me.lblCodeType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCodeType.RefreshWindow = Nothing
        Me.lblCodeType.Size = New System.Drawing.Size(95, 16)
        Me.lblCodeType.StopChangeEvent = True
        Me.lblCodeType.TabIndex = 1
        Me.lblCodeType.Text = "*コードタイプ :"
        Me.lblCodeType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCodeType.TextIdent = "CodeType"
        Me.lblCodeType.TransparentBackground = True
        Me.lblCodeType.UnitNo = -1
        '
        'cmbCodeType
        '
        Me.cmbCodeType.DataIdent = "codeType"
        Me.cmbCodeType.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.cmbCodeType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbCodeType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbCodeType.Items.AddRange(New Object() {"*【JAN/EAN/UPC】", "*Code39", "*Codebar", "*ITF", "*Code93", "*Code128/GS1-128", "*GS1 DataBar", "*Pharmacode"})
        Me.cmbCodeType.Location = New System.Drawing.Point(157, 25)
        Me.cmbCodeType.Name = "cmbCodeType"
        Me.cmbCodeType.RefreshWindow = Nothing
        Me.cmbCodeType.Size = New System.Drawing.Size(174, 21)
        Me.cmbCodeType.TabIndex = 0
        Me.cmbCodeType.UnitNo = -1
        '
        'grpReplaceGS
        '
        Me.grpReplaceGS.Controls.Add(Me.lblReplaceString)
        Me.grpReplaceGS.Controls.Add(Me.skbReplaceString)
        Me.grpReplaceGS.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpReplaceGS.FrameWidth = 2
        Me.grpReplaceGS.Location = New System.Drawing.Point(13, 279)
        Me.grpReplaceGS.Name = "grpReplaceGS"
        Me.grpReplaceGS.Size = New System.Drawing.Size(341, 75)
        Me.grpReplaceGS.TabIndex = 14
        Me.grpReplaceGS.TextIdent = "grpReplaceGS"
        Me.grpReplaceGS.TitleColor = System.Drawing.Color.Black
        Me.grpReplaceGS.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpReplaceGS.TitleText = "    GSを任意の文字列で置換する"
        Me.grpReplaceGS.TransparentBackground = True
        '
        'lblReplaceString
        '
        Me.lblReplaceString.DataIdent = ""
        Me.lblReplaceString.DataType = FZ_CustomControl.DATATYPE.Option
        Me.lblReplaceString.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblReplaceString.Location = New System.Drawing.Point(9, 25)
        Me.lblReplaceString.Name = "lblReplaceString"
        Me.lblReplaceString.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblReplaceString.RefreshWindow = Nothing
        Me.lblReplaceString.Size = New System.Drawing.Size(275, 16)
        Me.lblReplaceString.StopChangeEvent = True
        Me.lblReplaceString.TabIndex = 3
        Me.lblReplaceString.Text = "置換文字列："
        Me.lblReplaceString.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblReplaceString.TextIdent = "lblReplaceString"
        Me.lblReplaceString.TransparentBackground = True
        Me.lblReplaceString.UnitNo = -1
        '
        'skbReplaceString
        '
        Me.skbReplaceString.Caption = " "
        Me.skbReplaceString.DataIdent = "replaceString"
        Me.skbReplaceString.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.skbReplaceString.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skbReplaceString.ForFileName = False
        Me.skbReplaceString.JapaneseEnabled = False
        Me.skbReplaceString.Location = New System.Drawing.Point(11, 45)
        Me.skbReplaceString.MaxLength = 16
        Me.skbReplaceString.MinLength = 0
        Me.skbReplaceString.MultiLine = False
        Me.skbReplaceString.Name = "skbReplaceString"
        Me.skbReplaceString.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbReplaceString.ReadOnly = False
        Me.skbReplaceString.RefreshWindow = Nothing
        Me.skbReplaceString.Size = New System.Drawing.Size(320, 20)
        Me.skbReplaceString.StopChangeEvent = True
        Me.skbReplaceString.TabIndex = 4
        Me.skbReplaceString.TextIdent = ""
        Me.skbReplaceString.TextIdentCaption = "skbReplaceString"
        Me.skbReplaceString.TextString = ""
        Me.skbReplaceString.TransparentBackground = False
        Me.skbReplaceString.UnitNo = -1
        '
        'tabMenu3
        '
        Me.tabMenu3.Controls.Add(Me.gpGradeDispSetting)
        Me.tabMenu3.Controls.Add(Me.gpDispSetting)
        Me.tabMenu3.Controls.Add(Me.grpResultPanel)
        Me.tabMenu3.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu3.Name = "tabMenu3"
        Me.tabMenu3.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu3.TabIndex = 2
        Me.tabMenu3.Text = "*結果設定"
        '
        'gpGradeDispSetting
        '
        Me.gpGradeDispSetting.Controls.Add(Me.cbIntegratedQuality)
        Me.gpGradeDispSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.gpGradeDispSetting.FrameWidth = 2
        Me.gpGradeDispSetting.Location = New System.Drawing.Point(13, 278)
        Me.gpGradeDispSetting.Name = "gpGradeDispSetting"
        Me.gpGradeDispSetting.Size = New System.Drawing.Size(341, 63)
        Me.gpGradeDispSetting.TabIndex = 0
        Me.gpGradeDispSetting.TextIdent = "GradeDispSetting"
        Me.gpGradeDispSetting.TitleColor = System.Drawing.Color.Black
        Me.gpGradeDispSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.gpGradeDispSetting.TitleText = "Grade Display Setting"
        Me.gpGradeDispSetting.TransparentBackground = True
        '
        'cbIntegratedQuality
        '
        Me.cbIntegratedQuality.DataIdent = "integratedQualityDispSet"
        Me.cbIntegratedQuality.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.cbIntegratedQuality.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbIntegratedQuality.Location = New System.Drawing.Point(9, 27)
        Me.cbIntegratedQuality.Name = "cbIntegratedQuality"
        Me.cbIntegratedQuality.RefreshWindow = Nothing
        Me.cbIntegratedQuality.Size = New System.Drawing.Size(187, 21)
        Me.cbIntegratedQuality.TabIndex = 5
        Me.cbIntegratedQuality.Text = "Integration Quality"
        Me.cbIntegratedQuality.TextIdent = "chkCodeQualityDisp"
        Me.cbIntegratedQuality.UnitNo = -1
        Me.cbIntegratedQuality.ValueOff = 0
        Me.cbIntegratedQuality.ValueOn = 1
        '
        'gpDispSetting
        '
        Me.gpDispSetting.Controls.Add(Me.cbLowerOverallGrade)
        Me.gpDispSetting.Controls.Add(Me.cbAdditionalGrade)
        Me.gpDispSetting.Controls.Add(Me.cbDecodabilityGrade)
        Me.gpDispSetting.Controls.Add(Me.cbDefectGrade)
        Me.gpDispSetting.Controls.Add(Me.cbModulationGrade)
        Me.gpDispSetting.Controls.Add(Me.cbEdgeContrastGrade)
        Me.gpDispSetting.Controls.Add(Me.cbReflectMinGrade)
        Me.gpDispSetting.Controls.Add(Me.cbSymbolContrastGrade)
        Me.gpDispSetting.Controls.Add(Me.cbDecodeGrade)
        Me.gpDispSetting.Enabled = False
        Me.gpDispSetting.FrameColor = System.Drawing.SystemColors.Control
        Me.gpDispSetting.FrameWidth = 0
        Me.gpDispSetting.Location = New System.Drawing.Point(13, 347)
        Me.gpDispSetting.Name = "gpDispSetting"
        Me.gpDispSetting.Size = New System.Drawing.Size(326, 137)
        Me.gpDispSetting.TabIndex = 1
        Me.gpDispSetting.TextIdent = ""
        Me.gpDispSetting.TitleColor = System.Drawing.Color.Black
        Me.gpDispSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.gpDispSetting.TitleText = ""
        Me.gpDispSetting.TransparentBackground = True
        Me.gpDispSetting.Visible = False
        '
        'cbLowerOverallGrade
        '
        Me.cbLowerOverallGrade.DataIdent = "lowerOverallGradeDispSet"
        Me.cbLowerOverallGrade.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.cbLowerOverallGrade.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbLowerOverallGrade.Location = New System.Drawing.Point(4, 335)
        Me.cbLowerOverallGrade.Name = "cbLowerOverallGrade"
        Me.cbLowerOverallGrade.RefreshWindow = Nothing
        Me.cbLowerOverallGrade.Size = New System.Drawing.Size(241, 21)
        Me.cbLowerOverallGrade.TabIndex = 8
        Me.cbLowerOverallGrade.Text = "LowerOverallGrade"
        Me.cbLowerOverallGrade.TextIdent = "LowerOverallGrade"
        Me.cbLowerOverallGrade.UnitNo = -1
        Me.cbLowerOverallGrade.ValueOff = 0
        Me.cbLowerOverallGrade.ValueOn = 1
        '
        'cbAdditionalGrade
        '
        Me.cbAdditionalGrade.DataIdent = "additionalGradeDispSet"
        Me.cbAdditionalGrade.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.cbAdditionalGrade.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbAdditionalGrade.Location = New System.Drawing.Point(4, 308)
        Me.cbAdditionalGrade.Name = "cbAdditionalGrade"
        Me.cbAdditionalGrade.RefreshWindow = Nothing
        Me.cbAdditionalGrade.Size = New System.Drawing.Size(241, 21)
        Me.cbAdditionalGrade.TabIndex = 7
        Me.cbAdditionalGrade.Text = "AdditionalGrade"
        Me.cbAdditionalGrade.TextIdent = "AdditionalGrade"
        Me.cbAdditionalGrade.UnitNo = -1
        Me.cbAdditionalGrade.ValueOff = 0
        Me.cbAdditionalGrade.ValueOn = 1
        '
        'cbDecodabilityGrade
        '
        Me.cbDecodabilityGrade.DataIdent = "decodabilityGradeDispSet"
        Me.cbDecodabilityGrade.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.cbDecodabilityGrade.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbDecodabilityGrade.Location = New System.Drawing.Point(4, 281)
        Me.cbDecodabilityGrade.Name = "cbDecodabilityGrade"
        Me.cbDecodabilityGrade.RefreshWindow = Nothing
        Me.cbDecodabilityGrade.Size = New System.Drawing.Size(241, 21)
        Me.cbDecodabilityGrade.TabIndex = 6
        Me.cbDecodabilityGrade.Text = "DecodabilityGrade"
        Me.cbDecodabilityGrade.TextIdent = "DecodabilityGrade"
        Me.cbDecodabilityGrade.UnitNo = -1
        Me.cbDecodabilityGrade.ValueOff = 0
        Me.cbDecodabilityGrade.ValueOn = 1
        '
        'cbDefectGrade
        '
        Me.cbDefectGrade.DataIdent = "defectGradeDispSet"
        Me.cbDefectGrade.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.cbDefectGrade.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbDefectGrade.Location = New System.Drawing.Point(3, 254)
        Me.cbDefectGrade.Name = "cbDefectGrade"
        Me.cbDefectGrade.RefreshWindow = Nothing
        Me.cbDefectGrade.Size = New System.Drawing.Size(241, 21)
        Me.cbDefectGrade.TabIndex = 5
        Me.cbDefectGrade.Text = "DefectGrade"
        Me.cbDefectGrade.TextIdent = "DefectGrade"
        Me.cbDefectGrade.UnitNo = -1
        Me.cbDefectGrade.ValueOff = 0
        Me.cbDefectGrade.ValueOn = 1
        '
        'cbModulationGrade
        '
        Me.cbModulationGrade.DataIdent = "modulationGradeDispSet"
        Me.cbModulationGrade.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.cbModulationGrade.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbModulationGrade.Location = New System.Drawing.Point(4, 227)
        Me.cbModulationGrade.Name = "cbModulationGrade"
        Me.cbModulationGrade.RefreshWindow = Nothing
        Me.cbModulationGrade.Size = New System.Drawing.Size(241, 21)
        Me.cbModulationGrade.TabIndex = 5
        Me.cbModulationGrade.Text = "ModulationGrade"
        Me.cbModulationGrade.TextIdent = "ModulationGrade"
        Me.cbModulationGrade.UnitNo = -1
        Me.cbModulationGrade.ValueOff = 0
        Me.cbModulationGrade.ValueOn = 1
        '
        'cbEdgeContrastGrade
        '
        Me.cbEdgeContrastGrade.DataIdent = "edgeContrastGradeDispSet"
        Me.cbEdgeContrastGrade.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.cbEdgeContrastGrade.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbEdgeContrastGrade.Location = New System.Drawing.Point(4, 200)
        Me.cbEdgeContrastGrade.Name = "cbEdgeContrastGrade"
        Me.cbEdgeContrastGrade.RefreshWindow = Nothing
        Me.cbEdgeContrastGrade.Size = New System.Drawing.Size(241, 21)
        Me.cbEdgeContrastGrade.TabIndex = 5
        Me.cbEdgeContrastGrade.Text = "EdgeContrastGrade"
        Me.cbEdgeContrastGrade.TextIdent = "EdgeContrastGrade"
        Me.cbEdgeContrastGrade.UnitNo = -1
        Me.cbEdgeContrastGrade.ValueOff = 0
        Me.cbEdgeContrastGrade.ValueOn = 1
        '
        'cbReflectMinGrade
        '
        Me.cbReflectMinGrade.DataIdent = "reflectMinGradeDispSet"
        Me.cbReflectMinGrade.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.cbReflectMinGrade.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbReflectMinGrade.Location = New System.Drawing.Point(3, 173)
        Me.cbReflectMinGrade.Name = "cbReflectMinGrade"
        Me.cbReflectMinGrade.RefreshWindow = Nothing
        Me.cbReflectMinGrade.Size = New System.Drawing.Size(241, 21)
        Me.cbReflectMinGrade.TabIndex = 5
        Me.cbReflectMinGrade.Text = "ReflectMinGrade"
        Me.cbReflectMinGrade.TextIdent = "ReflectMinGrade"
        Me.cbReflectMinGrade.UnitNo = -1
        Me.cbReflectMinGrade.ValueOff = 0
        Me.cbReflectMinGrade.ValueOn = 1
        '
        'cbSymbolContrastGrade
        '
        Me.cbSymbolContrastGrade.DataIdent = "symbolContrastGradeDispSet"
        Me.cbSymbolContrastGrade.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.cbSymbolContrastGrade.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbSymbolContrastGrade.Location = New System.Drawing.Point(4, 146)
        Me.cbSymbolContrastGrade.Name = "cbSymbolContrastGrade"
        Me.cbSymbolContrastGrade.RefreshWindow = Nothing
        Me.cbSymbolContrastGrade.Size = New System.Drawing.Size(241, 21)
        Me.cbSymbolContrastGrade.TabIndex = 5
        Me.cbSymbolContrastGrade.Text = "SymbolContrastGrade"
        Me.cbSymbolContrastGrade.TextIdent = "SymbolContrastGrade"
        Me.cbSymbolContrastGrade.UnitNo = -1
        Me.cbSymbolContrastGrade.ValueOff = 0
        Me.cbSymbolContrastGrade.ValueOn = 1
        '
        'cbDecodeGrade
        '
        Me.cbDecodeGrade.DataIdent = "decodeGradeDispSet"
        Me.cbDecodeGrade.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.cbDecodeGrade.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbDecodeGrade.Location = New System.Drawing.Point(4, 119)
        Me.cbDecodeGrade.Name = "cbDecodeGrade"
        Me.cbDecodeGrade.RefreshWindow = Nothing
        Me.cbDecodeGrade.Size = New System.Drawing.Size(241, 21)
        Me.cbDecodeGrade.TabIndex = 5
        Me.cbDecodeGrade.Text = "DecodeGrade"
        Me.cbDecodeGrade.TextIdent = "Decode"
        Me.cbDecodeGrade.UnitNo = -1
        Me.cbDecodeGrade.ValueOff = 0
        Me.cbDecodeGrade.ValueOn = 1
        '
        'grpResultPanel
        '
        Me.grpResultPanel.Controls.Add(Me.chkConpWildcard)
        Me.grpResultPanel.Controls.Add(Me.sftKeyResultCompString)
        Me.grpResultPanel.Controls.Add(Me.LabelEx11)
        Me.grpResultPanel.Controls.Add(Me.lblIndex)
        Me.grpResultPanel.Controls.Add(Me.lblIndexF)
        Me.grpResultPanel.Controls.Add(Me.listIndex)
        Me.grpResultPanel.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpResultPanel.FrameWidth = 2
        Me.grpResultPanel.Location = New System.Drawing.Point(13, 5)
        Me.grpResultPanel.Name = "grpResultPanel"
        Me.grpResultPanel.Size = New System.Drawing.Size(341, 267)
        Me.grpResultPanel.TabIndex = 2
        Me.grpResultPanel.TextIdent = "grpIndex"
        Me.grpResultPanel.TitleColor = System.Drawing.Color.Black
        Me.grpResultPanel.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpResultPanel.TitleText = "*Index"
        Me.grpResultPanel.TransparentBackground = True
        '
        'chkConpWildcard
        '
        Me.chkConpWildcard.DataIdent = "compWildcard"
        Me.chkConpWildcard.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.chkConpWildcard.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkConpWildcard.Location = New System.Drawing.Point(25, 228)
        Me.chkConpWildcard.Name = "chkConpWildcard"
        Me.chkConpWildcard.RefreshWindow = Nothing
        Me.chkConpWildcard.Size = New System.Drawing.Size(305, 21)
        Me.chkConpWildcard.TabIndex = 50
        Me.chkConpWildcard.Text = "*'*','?'を文字情報として使用する"
        Me.chkConpWildcard.TextIdent = "chkConpWildcard"
        Me.chkConpWildcard.UnitNo = -1
        Me.chkConpWildcard.ValueOff = 0
        Me.chkConpWildcard.ValueOn = 1
        '
        'sftKeyResultCompString
        '
        Me.sftKeyResultCompString.Caption = ""
        Me.sftKeyResultCompString.DataIdent = "compString00"
        Me.sftKeyResultCompString.DataType = FZ_CustomControl.DATATYPE.Event
        Me.sftKeyResultCompString.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sftKeyResultCompString.ForFileName = False
        Me.sftKeyResultCompString.JapaneseEnabled = False
        Me.sftKeyResultCompString.Location = New System.Drawing.Point(10, 198)
        Me.sftKeyResultCompString.MaxLength = 1024
        Me.sftKeyResultCompString.MinLength = 0
        Me.sftKeyResultCompString.MultiLine = False
        Me.sftKeyResultCompString.Name = "sftKeyResultCompString"
        Me.sftKeyResultCompString.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.sftKeyResultCompString.ReadOnly = False
        Me.sftKeyResultCompString.RefreshWindow = Nothing
        Me.sftKeyResultCompString.Size = New System.Drawing.Size(320, 20)
        Me.sftKeyResultCompString.StopChangeEvent = True
        Me.sftKeyResultCompString.TabIndex = 6
        Me.sftKeyResultCompString.TextIdent = ""
        Me.sftKeyResultCompString.TextIdentCaption = ""
        Me.sftKeyResultCompString.TextString = ""
        Me.sftKeyResultCompString.TransparentBackground = True
        Me.sftKeyResultCompString.UnitNo = -1
        '
        'LabelEx11
        '
        Me.LabelEx11.DataIdent = ""
        Me.LabelEx11.DataType = FZ_CustomControl.DATATYPE.Option
        Me.LabelEx11.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx11.Location = New System.Drawing.Point(8, 175)
        Me.LabelEx11.Name = "LabelEx11"
        Me.LabelEx11.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx11.RefreshWindow = Nothing
        Me.LabelEx11.Size = New System.Drawing.Size(321, 16)
        Me.LabelEx11.StopChangeEvent = True
        Me.LabelEx11.TabIndex = 5
        Me.LabelEx11.Text = "*比較文字列 :"
        Me.LabelEx11.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx11.TextIdent = "ClassificationStr"
        Me.LabelEx11.TransparentBackground = True
        Me.LabelEx11.UnitNo = -1
        '
        'lblIndex
        '
        Me.lblIndex.DataIdent = ""
        Me.lblIndex.DataType = FZ_CustomControl.DATATYPE.Option
        Me.lblIndex.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblIndex.Location = New System.Drawing.Point(130, 145)
        Me.lblIndex.Name = "lblIndex"
        Me.lblIndex.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblIndex.RefreshWindow = Nothing
        Me.lblIndex.Size = New System.Drawing.Size(99, 16)
        Me.lblIndex.StopChangeEvent = True
        Me.lblIndex.TabIndex = 4
        Me.lblIndex.Text = "0"
        Me.lblIndex.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblIndex.TextIdent = "Index"
        Me.lblIndex.TransparentBackground = True
        Me.lblIndex.UnitNo = -1
        '
        'lblIndexF
        '
        Me.lblIndexF.DataIdent = ""
        Me.lblIndexF.DataType = FZ_CustomControl.DATATYPE.Option
        Me.lblIndexF.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblIndexF.Location = New System.Drawing.Point(9, 145)
        Me.lblIndexF.Name = "lblIndexF"
        Me.lblIndexF.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblIndexF.RefreshWindow = Nothing
        Me.lblIndexF.Size = New System.Drawing.Size(99, 16)
        Me.lblIndexF.StopChangeEvent = True
        Me.lblIndexF.TabIndex = 4
        Me.lblIndexF.Text = "*インデックス :"
        Me.lblIndexF.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblIndexF.TextIdent = "Index"
        Me.lblIndexF.TransparentBackground = True
        Me.lblIndexF.UnitNo = -1
        '
        'listIndex
        '
        Me.listIndex.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmNo, Me.clmNum})
        Me.listIndex.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.listIndex.FullRowSelect = True
        Me.listIndex.Items.AddRange(New System.Windows.Forms.ListViewItem() {listViewItem1})
        Me.listIndex.Location = New System.Drawing.Point(10, 25)
        Me.listIndex.Name = "listIndex"
        Me.listIndex.Size = New System.Drawing.Size(320, 108)
        Me.listIndex.TabIndex = 3
        Me.listIndex.UseCompatibleStateImageBehavior = False
        Me.listIndex.View = System.Windows.Forms.View.Details
        '
        'clmNo
        '
        Me.clmNo.Text = "*No."
        Me.clmNo.Width = 100
        '
        'clmNum
        '
        Me.clmNum.Text = "*個数"
        Me.clmNum.Width = 213
        '
        'tabMenu4
        '
        Me.tabMenu4.Controls.Add(Me.grpOutputSetting)
        Me.tabMenu4.Controls.Add(Me.grpAllJudgeReflection)
        Me.tabMenu4.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu4.Name = "tabMenu4"
        Me.tabMenu4.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu4.TabIndex = 3
        Me.tabMenu4.Text = "*出力パラメータ"
        '
        'grpOutputSetting
        '
        Me.grpOutputSetting.Controls.Add(Me.sftkeyErrorMessage)
        Me.grpOutputSetting.Controls.Add(Me.chkErrorOut)
        Me.grpOutputSetting.Controls.Add(Me.lbOutputDevice)
        Me.grpOutputSetting.Controls.Add(Me.rdoOutputDevice1)
        Me.grpOutputSetting.Controls.Add(Me.rdoOutputDevice0)
        Me.grpOutputSetting.Controls.Add(Me.chkOutputFlag)
        Me.grpOutputSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpOutputSetting.FrameWidth = 2
        Me.grpOutputSetting.Location = New System.Drawing.Point(13, 85)
        Me.grpOutputSetting.Name = "grpOutputSetting"
        Me.grpOutputSetting.Size = New System.Drawing.Size(341, 163)
        Me.grpOutputSetting.TabIndex = 0
        Me.grpOutputSetting.TextIdent = "grpOutputSetting"
        Me.grpOutputSetting.TitleColor = System.Drawing.Color.Black
        Me.grpOutputSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpOutputSetting.TitleText = "*文字出力"
        Me.grpOutputSetting.TransparentBackground = True
        '
        'sftkeyErrorMessage
        '
        Me.sftkeyErrorMessage.Caption = ""
        Me.sftkeyErrorMessage.DataIdent = "errorMessage"
        Me.sftkeyErrorMessage.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.sftkeyErrorMessage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sftkeyErrorMessage.ForFileName = False
        Me.sftkeyErrorMessage.JapaneseEnabled = False
        Me.sftkeyErrorMessage.Location = New System.Drawing.Point(39, 74)
        Me.sftkeyErrorMessage.MaxLength = 20
        Me.sftkeyErrorMessage.MinLength = 0
        Me.sftkeyErrorMessage.MultiLine = False
        Me.sftkeyErrorMessage.Name = "sftkeyErrorMessage"
        Me.sftkeyErrorMessage.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.sftkeyErrorMessage.ReadOnly = False
        Me.sftkeyErrorMessage.RefreshWindow = Nothing
        Me.sftkeyErrorMessage.Size = New System.Drawing.Size(291, 20)
        Me.sftkeyErrorMessage.StopChangeEvent = True
        Me.sftkeyErrorMessage.TabIndex = 11
        Me.sftkeyErrorMessage.TextIdent = ""
        Me.sftkeyErrorMessage.TextIdentCaption = "cbErrorOut"
        Me.sftkeyErrorMessage.TextString = ""
        Me.sftkeyErrorMessage.TransparentBackground = True
        Me.sftkeyErrorMessage.UnitNo = -1
        '
        'chkErrorOut
        '
        Me.chkErrorOut.DataIdent = "errorOut"
        Me.chkErrorOut.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.chkErrorOut.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkErrorOut.Location = New System.Drawing.Point(15, 48)
        Me.chkErrorOut.Name = "chkErrorOut"
        Me.chkErrorOut.RefreshWindow = Nothing
        Me.chkErrorOut.Size = New System.Drawing.Size(156, 21)
        Me.chkErrorOut.TabIndex = 10
        Me.chkErrorOut.Text = "*エラー出力"
        Me.chkErrorOut.TextIdent = "cbErrorOut"
        Me.chkErrorOut.UnitNo = -1
        Me.chkErrorOut.ValueOff = 0
        Me.chkErrorOut.ValueOn = 1
        '
        'lbOutputDevice
        '
        Me.lbOutputDevice.DataIdent = ""
        Me.lbOutputDevice.DataType = FZ_CustomControl.DATATYPE.Option
        Me.lbOutputDevice.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lbOutputDevice.Location = New System.Drawing.Point(15, 106)
        Me.lbOutputDevice.Name = "lbOutputDevice"
        Me.lbOutputDevice.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbOutputDevice.RefreshWindow = Nothing
        Me.lbOutputDevice.Size = New System.Drawing.Size(156, 16)
        Me.lbOutputDevice.StopChangeEvent = True
        Me.lbOutputDevice.TabIndex = 9
        Me.lbOutputDevice.Text = "*出力先 :"
        Me.lbOutputDevice.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbOutputDevice.TextIdent = "lbOutputDevice"
        Me.lbOutputDevice.TransparentBackground = True
        Me.lbOutputDevice.UnitNo = -1
        '
        'rdoOutputDevice1
        '
        Me.rdoOutputDevice1.DataIdent = "outputDevice"
        Me.rdoOutputDevice1.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.rdoOutputDevice1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoOutputDevice1.Location = New System.Drawing.Point(202, 126)
        Me.rdoOutputDevice1.Name = "rdoOutputDevice1"
        Me.rdoOutputDevice1.RefreshWindow = Nothing
        Me.rdoOutputDevice1.Size = New System.Drawing.Size(115, 21)
        Me.rdoOutputDevice1.TabIndex = 4
        Me.rdoOutputDevice1.Text = "*イーサネット"
        Me.rdoOutputDevice1.TextIdent = "rdoOutputDevice1"
        Me.rdoOutputDevice1.TransparentBackground = True
        Me.rdoOutputDevice1.UnitNo = -1
        Me.rdoOutputDevice1.Value = 1
        '
        'rdoOutputDevice0
        '
        Me.rdoOutputDevice0.DataIdent = "outputDevice"
        Me.rdoOutputDevice0.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.rdoOutputDevice0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoOutputDevice0.Location = New System.Drawing.Point(57, 126)
        Me.rdoOutputDevice0.Name = "rdoOutputDevice0"
        Me.rdoOutputDevice0.RefreshWindow = Nothing
        Me.rdoOutputDevice0.Size = New System.Drawing.Size(236, 21)
        Me.rdoOutputDevice0.TabIndex = 3
        Me.rdoOutputDevice0.Text = "*RS-232C/RS422"
        Me.rdoOutputDevice0.TextIdent = "rdoOutputDevice0"
        Me.rdoOutputDevice0.TransparentBackground = True
        Me.rdoOutputDevice0.UnitNo = -1
        Me.rdoOutputDevice0.Value = 0
        '
        'chkOutputFlag
        '
        Me.chkOutputFlag.DataIdent = "outputFlag"
        Me.chkOutputFlag.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.chkOutputFlag.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkOutputFlag.Location = New System.Drawing.Point(15, 24)
        Me.chkOutputFlag.Name = "chkOutputFlag"
        Me.chkOutputFlag.RefreshWindow = Nothing
        Me.chkOutputFlag.Size = New System.Drawing.Size(156, 21)
        Me.chkOutputFlag.TabIndex = 1
        Me.chkOutputFlag.Text = "*文字出力"
        Me.chkOutputFlag.TextIdent = "chkOutputFlag"
        Me.chkOutputFlag.UnitNo = -1
        Me.chkOutputFlag.ValueOff = 0
        Me.chkOutputFlag.ValueOn = 1
        '
        'grpAllJudgeReflection
        '
        Me.grpAllJudgeReflection.Controls.Add(Me.rbDoNotOverrallJudge)
        Me.grpAllJudgeReflection.Controls.Add(Me.rbDoOverallJudge)
        Me.grpAllJudgeReflection.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpAllJudgeReflection.FrameWidth = 2
        Me.grpAllJudgeReflection.Location = New System.Drawing.Point(13, 5)
        Me.grpAllJudgeReflection.Name = "grpAllJudgeReflection"
        Me.grpAllJudgeReflection.Size = New System.Drawing.Size(341, 74)
        Me.grpAllJudgeReflection.TabIndex = 1
        Me.grpAllJudgeReflection.TextIdent = "AllJudgeReflection"
        Me.grpAllJudgeReflection.TitleColor = System.Drawing.Color.Black
        Me.grpAllJudgeReflection.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpAllJudgeReflection.TitleText = "*総合判定反映"
        Me.grpAllJudgeReflection.TransparentBackground = True
        '
        'rbDoNotOverrallJudge
        '
        Me.rbDoNotOverrallJudge.DataIdent = "overallJudge"
        Me.rbDoNotOverrallJudge.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.rbDoNotOverrallJudge.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rbDoNotOverrallJudge.Location = New System.Drawing.Point(199, 34)
        Me.rbDoNotOverrallJudge.Name = "rbDoNotOverrallJudge"
        Me.rbDoNotOverrallJudge.RefreshWindow = Nothing
        Me.rbDoNotOverrallJudge.Size = New System.Drawing.Size(125, 21)
        Me.rbDoNotOverrallJudge.TabIndex = 0
        Me.rbDoNotOverrallJudge.Text = "*しない"
        Me.rbDoNotOverrallJudge.TextIdent = "DoNot"
        Me.rbDoNotOverrallJudge.TransparentBackground = True
        Me.rbDoNotOverrallJudge.UnitNo = -1
        Me.rbDoNotOverrallJudge.Value = 1
        '
        'rbDoOverallJudge
        '
        Me.rbDoOverallJudge.DataIdent = "overallJudge"
        Me.rbDoOverallJudge.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.rbDoOverallJudge.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rbDoOverallJudge.Location = New System.Drawing.Point(15, 34)
        Me.rbDoOverallJudge.Name = "rbDoOverallJudge"
        Me.rbDoOverallJudge.RefreshWindow = Nothing
        Me.rbDoOverallJudge.Size = New System.Drawing.Size(105, 21)
        Me.rbDoOverallJudge.TabIndex = 0
        Me.rbDoOverallJudge.Text = "*する"
        Me.rbDoOverallJudge.TextIdent = "Do"
        Me.rbDoOverallJudge.TransparentBackground = True
        Me.rbDoOverallJudge.UnitNo = -1
        Me.rbDoOverallJudge.Value = 0
        '
        'imgMainToolStrip
        '
        Me.imgMainToolStrip.DataIdent = ""
        Me.imgMainToolStrip.DataType = FZ_CustomControl.DATATYPE.Option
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
        Me.imgMainToolStrip.TabIndex = 11
        Me.imgMainToolStrip.TextIdent = ""
        Me.imgMainToolStrip.ThumbnailVisible = False
        Me.imgMainToolStrip.TransparentBackground = True
        Me.imgMainToolStrip.UnitNo = -1
        Me.imgMainToolStrip.ZoomMax = 16
        Me.imgMainToolStrip.ZoomMin = 0.01
        Me.imgMainToolStrip.ZoomRatio = 0.1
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
        Me.tabMenu1.ResumeLayout(False)
        Me.tabMenu2.ResumeLayout(False)
        Me.grpDispSetting.ResumeLayout(False)
        Me.grpMeasureExcute.ResumeLayout(False)
        Me.grpMeasureDetailSet.ResumeLayout(False)
        Me.GroupPanel2.ResumeLayout(False)
        Me.grpJudgeCond.ResumeLayout(False)
        Me.grpMeasureParam.ResumeLayout(False)
        Me.grpReplaceGS.ResumeLayout(False)
        Me.tabMenu3.ResumeLayout(False)
        Me.gpGradeDispSetting.ResumeLayout(False)
        Me.gpDispSetting.ResumeLayout(False)
        Me.grpResultPanel.ResumeLayout(False)
        Me.tabMenu4.ResumeLayout(False)
        Me.grpOutputSetting.ResumeLayout(False)
        Me.grpAllJudgeReflection.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
