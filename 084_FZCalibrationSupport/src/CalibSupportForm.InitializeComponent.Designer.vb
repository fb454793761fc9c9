Partial Class CalibSupportForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CalibSupportForm))
        Dim lvi0 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim lvi1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim lvi2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim lvi3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim lvi4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim lvi5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim lvi6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Dim lvi7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem
        Me.tabSwitchBtn = New FZ_CustomControl.TabSwitchButtons()
        Me.tabControl = New System.Windows.Forms.TabControl()
        Me.tabPage1 = New System.Windows.Forms.TabPage()
        Me.grpDataInterval = New FZ_CustomControl.GroupPanel()
        Me.lblCPIntervalReturn = New FZ_CustomControl.LabelEx()
        Me.lblCenterPointInterval = New FZ_CustomControl.LabelEx()
        Me.ValCPIntervalDataNo2 = New FZ_CustomControl.ValueSetControl()
        Me.ValCPIntervalDataNo1 = New FZ_CustomControl.ValueSetControl()
        Me.numRatio = New FZ_CustomControl.NumericBox()
        Me.btnRatioFit = New FZ_CustomControl.ImageButton()
        Me.btnRatioDown = New FZ_CustomControl.ImageButton()
        Me.btnInit = New FZ_CustomControl.ImageButton()
        Me.btnRatioUp = New FZ_CustomControl.ImageButton()
        Me.pnlZoom = New FZ_CustomControl.ImagePanel()
        Me.pnlMain = New FZ_CustomControl.ImagePanel()
        Me.btnLoad = New FZ_CustomControl.ImageButton()
        Me.btnSave = New FZ_CustomControl.ImageButton()
        Me.grpCalibDataSetting = New FZ_CustomControl.GroupPanel()
        Me.cmbUnitNo = New FZ_CustomControl.ComboBoxEx()
        Me.grpCalibData = New FZ_CustomControl.GroupPanel()
        Me.lblAngleXYValue = New FZ_CustomControl.LabelEx()
        Me.lblA = New FZ_CustomControl.LabelEx()
        Me.lblAngleXY = New FZ_CustomControl.LabelEx()
        Me.lblB = New FZ_CustomControl.LabelEx()
        Me.lblAngleYValue = New FZ_CustomControl.LabelEx()
        Me.lblC = New FZ_CustomControl.LabelEx()
        Me.lblAngleY = New FZ_CustomControl.LabelEx()
        Me.lblD = New FZ_CustomControl.LabelEx()
        Me.lblAngleXValue = New FZ_CustomControl.LabelEx()
        Me.lblE = New FZ_CustomControl.LabelEx()
        Me.lblAngleX = New FZ_CustomControl.LabelEx()
        Me.lblF = New FZ_CustomControl.LabelEx()
        Me.lblCenterYValue = New FZ_CustomControl.LabelEx()
        Me.lblAValue = New FZ_CustomControl.LabelEx()
        Me.lblCenterXValue = New FZ_CustomControl.LabelEx()
        Me.lblBValue = New FZ_CustomControl.LabelEx()
        Me.lblCenterY = New FZ_CustomControl.LabelEx()
        Me.lblCValue = New FZ_CustomControl.LabelEx()
        Me.lblCenterX = New FZ_CustomControl.LabelEx()
        Me.lblDValue = New FZ_CustomControl.LabelEx()
        Me.lblScaleYValue = New FZ_CustomControl.LabelEx()
        Me.lblEValue = New FZ_CustomControl.LabelEx()
        Me.lblScaleY = New FZ_CustomControl.LabelEx()
        Me.lblFValue = New FZ_CustomControl.LabelEx()
        Me.lblScaleXValue = New FZ_CustomControl.LabelEx()
        Me.lblScaleX = New FZ_CustomControl.LabelEx()
        Me.valDataNo = New FZ_CustomControl.ValueSetControl()
        Me.lblDataNo = New FZ_CustomControl.LabelEx()
        Me.lblUnitNo = New FZ_CustomControl.LabelEx()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.grpDispDataSetting = New FZ_CustomControl.GroupPanel()
        Me.lblDispDataNo = New FZ_CustomControl.LabelEx()
        Me.valDispDataNo = New FZ_CustomControl.ValueSetControl()
        Me.grpSpecPoint = New FZ_CustomControl.GroupPanel()
        Me.chkDispPoint = New FZ_CustomControl.CheckBoxEx()
        Me.lblCalibPointY = New FZ_CustomControl.LabelEx()
        Me.lblCalibPointX = New FZ_CustomControl.LabelEx()
        Me.ValCalibPointY = New FZ_CustomControl.ValueSetControl()
        Me.ValCalibPointX = New FZ_CustomControl.ValueSetControl()
        Me.tabPage2 = New System.Windows.Forms.TabPage()
        Me.btnReturn = New FZ_CustomControl.ImageButton()
        Me.grpDisplay = New FZ_CustomControl.GroupPanel()
        Me.lblLineColor = New FZ_CustomControl.LabelEx()
        Me.cmbLineColor = New FZ_CustomControl.ComboBoxEx()
        Me.sldLineWidth = New FZ_CustomControl.SliderSet()
        Me.cmbLineStyle = New FZ_CustomControl.ComboBoxEx()
        Me.lblLineStyle = New FZ_CustomControl.LabelEx()
        Me.clrLineRGB = New FZ_CustomControl.ColorSetControl()
        Me.grpDispColorSetting = New FZ_CustomControl.GroupPanel()
        Me.btnDataIntervalLine = New FZ_CustomControl.ImageButton()
        Me.picDataIntervalLine4 = New System.Windows.Forms.PictureBox()
        Me.picDataIntervalLine2 = New System.Windows.Forms.PictureBox()
        Me.picDataIntervalLine1 = New System.Windows.Forms.PictureBox()
        Me.picDataIntervalLine3 = New System.Windows.Forms.PictureBox()
        Me.picDataIntervalLine = New System.Windows.Forms.PictureBox()
        Me.lblDataIntervalLine = New FZ_CustomControl.LabelEx()
        Me.picGridLine4 = New System.Windows.Forms.PictureBox()
        Me.picRealXNegative4 = New System.Windows.Forms.PictureBox()
        Me.picGridLine3 = New System.Windows.Forms.PictureBox()
        Me.picRealXNegative3 = New System.Windows.Forms.PictureBox()
        Me.picRealYPositive4 = New System.Windows.Forms.PictureBox()
        Me.picCameraY4 = New System.Windows.Forms.PictureBox()
        Me.picRealYNegative4 = New System.Windows.Forms.PictureBox()
        Me.picRealXPositive4 = New System.Windows.Forms.PictureBox()
        Me.picRealYPositive3 = New System.Windows.Forms.PictureBox()
        Me.picCameraY3 = New System.Windows.Forms.PictureBox()
        Me.picGridLine2 = New System.Windows.Forms.PictureBox()
        Me.picRealXNegative2 = New System.Windows.Forms.PictureBox()
        Me.picCameraX4 = New System.Windows.Forms.PictureBox()
        Me.picRealYNegative3 = New System.Windows.Forms.PictureBox()
        Me.picRealXPositive3 = New System.Windows.Forms.PictureBox()
        Me.picRealYPositive2 = New System.Windows.Forms.PictureBox()
        Me.picCameraY2 = New System.Windows.Forms.PictureBox()
        Me.picGridLine1 = New System.Windows.Forms.PictureBox()
        Me.picRealXNegative1 = New System.Windows.Forms.PictureBox()
        Me.picRealYNegative2 = New System.Windows.Forms.PictureBox()
        Me.picCameraX3 = New System.Windows.Forms.PictureBox()
        Me.picRealYPositive1 = New System.Windows.Forms.PictureBox()
        Me.picRealXPositive2 = New System.Windows.Forms.PictureBox()
        Me.picRealYNegative1 = New System.Windows.Forms.PictureBox()
        Me.picCameraY1 = New System.Windows.Forms.PictureBox()
        Me.picRealXPositive1 = New System.Windows.Forms.PictureBox()
        Me.picCameraX2 = New System.Windows.Forms.PictureBox()
        Me.picCameraX1 = New System.Windows.Forms.PictureBox()
        Me.btnGridLine = New FZ_CustomControl.ImageButton()
        Me.btnRealYNegative = New FZ_CustomControl.ImageButton()
        Me.btnRealYPositive = New FZ_CustomControl.ImageButton()
        Me.btnRealXNegative = New FZ_CustomControl.ImageButton()
        Me.btnRealXPositive = New FZ_CustomControl.ImageButton()
        Me.btnCameraY = New FZ_CustomControl.ImageButton()
        Me.btnCameraX = New FZ_CustomControl.ImageButton()
        Me.picGridLine = New System.Windows.Forms.PictureBox()
        Me.picRealYNegative = New System.Windows.Forms.PictureBox()
        Me.picRealYPositive = New System.Windows.Forms.PictureBox()
        Me.picRealXNegative = New System.Windows.Forms.PictureBox()
        Me.picRealXPositive = New System.Windows.Forms.PictureBox()
        Me.picCameraX = New System.Windows.Forms.PictureBox()
        Me.lblGridLine = New FZ_CustomControl.LabelEx()
        Me.lblCalibAxisYN = New FZ_CustomControl.LabelEx()
        Me.lblCalibAxisYP = New FZ_CustomControl.LabelEx()
        Me.lblCalibAxisXN = New FZ_CustomControl.LabelEx()
        Me.lblCalibAxisXP = New FZ_CustomControl.LabelEx()
        Me.lblCamAxisY = New FZ_CustomControl.LabelEx()
        Me.lblCamAxisX = New FZ_CustomControl.LabelEx()
        Me.picCameraY = New System.Windows.Forms.PictureBox()
        Me.grpDispSettting = New FZ_CustomControl.GroupPanel()
        Me.lstDisplayData = New System.Windows.Forms.ListView()
        Me.clmDisplayData = New System.Windows.Forms.ColumnHeader()
        Me.lblGridInterval = New FZ_CustomControl.LabelEx()
        Me.valGridInterval = New FZ_CustomControl.ValueSetControl()
        Me.chkDispGridLine = New FZ_CustomControl.CheckBoxEx()
        Me.grpDispPosSetting = New FZ_CustomControl.GroupPanel()
        Me.cmbAxisDir = New FZ_CustomControl.ComboBoxEx()
        Me.cmbRotation = New FZ_CustomControl.ComboBoxEx()
        Me.cmbStdAxis = New FZ_CustomControl.ComboBoxEx()
        Me.lblAxisDir = New FZ_CustomControl.LabelEx()
        Me.lblRotation = New FZ_CustomControl.LabelEx()
        Me.lblStdAxis = New FZ_CustomControl.LabelEx()
        Me.grpDispSizeSetting = New FZ_CustomControl.GroupPanel()
        Me.valDispWidth = New FZ_CustomControl.ValueSetControl()
        Me.lblDispWidth = New FZ_CustomControl.LabelEx()
        Me.tabControl.SuspendLayout()
        Me.tabPage1.SuspendLayout()
        Me.grpDataInterval.SuspendLayout()
        Me.grpCalibDataSetting.SuspendLayout()
        Me.grpCalibData.SuspendLayout()
        Me.grpDispDataSetting.SuspendLayout()
        Me.grpSpecPoint.SuspendLayout()
        Me.tabPage2.SuspendLayout()
        Me.grpDisplay.SuspendLayout()
        Me.grpDispColorSetting.SuspendLayout()
        Me.grpDispSettting.SuspendLayout()
        Me.grpDispPosSetting.SuspendLayout()
        Me.grpDispSizeSetting.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabSwitchBtn
        '
        Me.tabSwitchBtn.ButtonImageDisabled = CType(resources.GetObject("tabSwitchBtn.ButtonImageDisabled"), System.Drawing.Image)
        Me.tabSwitchBtn.ButtonImageOFF = CType(resources.GetObject("tabSwitchBtn.ButtonImageOFF"), System.Drawing.Image)
        Me.tabSwitchBtn.ButtonImageON = CType(resources.GetObject("tabSwitchBtn.ButtonImageON"), System.Drawing.Image)
        Me.tabSwitchBtn.ButtonWidth = 160
        Me.tabSwitchBtn.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular)
        Me.tabSwitchBtn.Location = New System.Drawing.Point(0, 0)
        Me.tabSwitchBtn.Name = "tabSwitchBtn"
        Me.tabSwitchBtn.Size = New System.Drawing.Size(1024, 40)
        Me.tabSwitchBtn.TabControl = Nothing
        Me.tabSwitchBtn.TabIndex = 66
        '
        'tabControl
        '
        Me.tabControl.Controls.Add(Me.tabPage1)
        Me.tabControl.Controls.Add(Me.tabPage2)
        Me.tabControl.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tabControl.Location = New System.Drawing.Point(0, RATIO_MAX)
        Me.tabControl.Name = "tabControl"
        Me.tabControl.SelectedIndex = 0
        Me.tabControl.Size = New System.Drawing.Size(1024, 728)
        Me.tabControl.TabIndex = 67
        '
        'tabPage1
        '
        Me.tabPage1.Controls.Add(Me.grpDataInterval)
        Me.tabPage1.Controls.Add(Me.numRatio)
        Me.tabPage1.Controls.Add(Me.btnRatioFit)
        Me.tabPage1.Controls.Add(Me.btnRatioDown)
        Me.tabPage1.Controls.Add(Me.btnInit)
        Me.tabPage1.Controls.Add(Me.btnRatioUp)
        Me.tabPage1.Controls.Add(Me.pnlZoom)
        Me.tabPage1.Controls.Add(Me.pnlMain)
        Me.tabPage1.Controls.Add(Me.btnLoad)
        Me.tabPage1.Controls.Add(Me.btnSave)
        Me.tabPage1.Controls.Add(Me.grpCalibDataSetting)
        Me.tabPage1.Controls.Add(Me.btnCancel)
        Me.tabPage1.Controls.Add(Me.grpDispDataSetting)
        Me.tabPage1.Controls.Add(Me.grpSpecPoint)
        Me.tabPage1.Location = New System.Drawing.Point(4, 23)
        Me.tabPage1.Name = "tabPage1"
        Me.tabPage1.Size = New System.Drawing.Size(1016, 701)
        Me.tabPage1.Text = "キャリブレーション確認"
        '
        'grpDataInterval
        '
        Me.grpDataInterval.Controls.Add(Me.lblCPIntervalReturn)
        Me.grpDataInterval.Controls.Add(Me.lblCenterPointInterval)
        Me.grpDataInterval.Controls.Add(Me.ValCPIntervalDataNo2)
        Me.grpDataInterval.Controls.Add(Me.ValCPIntervalDataNo1)
        Me.grpDataInterval.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataInterval.FrameWidth = 2
        Me.grpDataInterval.Location = New System.Drawing.Point(705, 586)
        Me.grpDataInterval.Name = "grpDataInterval"
        Me.grpDataInterval.Size = New System.Drawing.Size(300, 77)
        Me.grpDataInterval.TextIdent = "grpDataInterval"
        Me.grpDataInterval.TitleColor = System.Drawing.Color.Black
        Me.grpDataInterval.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataInterval.TitleText = "データ間距離"
        Me.grpDataInterval.TransparentBackground = False
        '
        'lblCPIntervalReturn
        '
        Me.lblCPIntervalReturn.DataIdent = ""
        Me.lblCPIntervalReturn.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblCPIntervalReturn.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCPIntervalReturn.Location = New System.Drawing.Point(140, 54)
        Me.lblCPIntervalReturn.Name = "lblCPIntervalReturn"
        Me.lblCPIntervalReturn.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCPIntervalReturn.RefreshWindow = Nothing
        Me.lblCPIntervalReturn.Size = New System.Drawing.Size(150, RATIO_MAX)
        Me.lblCPIntervalReturn.StopChangeEvent = True
        Me.lblCPIntervalReturn.TabIndex = 4
        Me.lblCPIntervalReturn.Text = "0.000000"
        Me.lblCPIntervalReturn.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCPIntervalReturn.TextIdent = ""
        Me.lblCPIntervalReturn.TransparentBackground = True
        Me.lblCPIntervalReturn.UnitNo = -1
        '
        'lblCenterPointInterval
        '
        Me.lblCenterPointInterval.DataIdent = ""
        Me.lblCenterPointInterval.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblCenterPointInterval.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCenterPointInterval.Location = New System.Drawing.Point(9, 54)
        Me.lblCenterPointInterval.Name = "lblCenterPointInterval"
        Me.lblCenterPointInterval.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterPointInterval.RefreshWindow = Nothing
        Me.lblCenterPointInterval.Size = New System.Drawing.Size(126, 15)
        Me.lblCenterPointInterval.StopChangeEvent = True
        Me.lblCenterPointInterval.TabIndex = 3
        Me.lblCenterPointInterval.Text = "原点間距離 ："
        Me.lblCenterPointInterval.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCenterPointInterval.TextIdent = "CenterPointInterval"
        Me.lblCenterPointInterval.TransparentBackground = True
        Me.lblCenterPointInterval.UnitNo = -1
        '
        'ValCPIntervalDataNo2
        '
        Me.ValCPIntervalDataNo2.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TEXT
        Me.ValCPIntervalDataNo2.DataIdent = ""
        Me.ValCPIntervalDataNo2.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.ValCPIntervalDataNo2.DecimalDigits = 0
        Me.ValCPIntervalDataNo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ValCPIntervalDataNo2.Interval = 100
        Me.ValCPIntervalDataNo2.Location = New System.Drawing.Point(175, 21)
        Me.ValCPIntervalDataNo2.MaxValue = 7.0R
        Me.ValCPIntervalDataNo2.MinValue = 0.0R
        Me.ValCPIntervalDataNo2.Name = "ValCPIntervalDataNo2"
        Me.ValCPIntervalDataNo2.PushChange = 1
        Me.ValCPIntervalDataNo2.PushMargin = 500
        Me.ValCPIntervalDataNo2.RefreshWindow = Nothing
        Me.ValCPIntervalDataNo2.Size = New System.Drawing.Size(115, 25)
        Me.ValCPIntervalDataNo2.StopChangeEvent = True
        Me.ValCPIntervalDataNo2.TabIndex = 1
        Me.ValCPIntervalDataNo2.TextIdent = ""
        Me.ValCPIntervalDataNo2.TransparentBackground = True
        Me.ValCPIntervalDataNo2.UnitNo = -1
        Me.ValCPIntervalDataNo2.Value = 0.0R
        '
        'ValCPIntervalDataNo1
        '
        Me.ValCPIntervalDataNo1.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TEXT
        Me.ValCPIntervalDataNo1.DataIdent = ""
        Me.ValCPIntervalDataNo1.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.ValCPIntervalDataNo1.DecimalDigits = 0
        Me.ValCPIntervalDataNo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ValCPIntervalDataNo1.Interval = 100
        Me.ValCPIntervalDataNo1.Location = New System.Drawing.Point(15, 21)
        Me.ValCPIntervalDataNo1.MaxValue = 7.0R
        Me.ValCPIntervalDataNo1.MinValue = 0.0R
        Me.ValCPIntervalDataNo1.Name = "ValCPIntervalDataNo1"
        Me.ValCPIntervalDataNo1.PushChange = 1
        Me.ValCPIntervalDataNo1.PushMargin = 500
        Me.ValCPIntervalDataNo1.RefreshWindow = Nothing
        Me.ValCPIntervalDataNo1.Size = New System.Drawing.Size(115, 25)
        Me.ValCPIntervalDataNo1.StopChangeEvent = True
        Me.ValCPIntervalDataNo1.TabIndex = 0
        Me.ValCPIntervalDataNo1.TextIdent = ""
        Me.ValCPIntervalDataNo1.TransparentBackground = True
        Me.ValCPIntervalDataNo1.UnitNo = -1
        Me.ValCPIntervalDataNo1.Value = 0.0R
        '
        'numRatio
        '
        Me.numRatio.DataIdent = ""
        Me.numRatio.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.numRatio.DecimalDigits = 3
        Me.numRatio.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numRatio.Location = New System.Drawing.Point(590, 517)
        Me.numRatio.MaxValue = 1600.0R
        Me.numRatio.Measurement = 100.0R
        Me.numRatio.MinValue = 1.0R
        Me.numRatio.Name = "numRatio"
        Me.numRatio.RefreshWindow = Nothing
        Me.numRatio.Size = New System.Drawing.Size(102, 20)
        Me.numRatio.StopChangeEvent = True
        Me.numRatio.TabIndex = 26
        Me.numRatio.TextIdent = ""
        Me.numRatio.TransparentBackground = False
        Me.numRatio.UnitNo = -1
        Me.numRatio.Value = 100.0R
        '
        'btnRatioFit
        '
        Me.btnRatioFit.BorderColor = System.Drawing.Color.Empty
        Me.btnRatioFit.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageStyle
        Me.btnRatioFit.DataIdent = ""
        Me.btnRatioFit.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.btnRatioFit.DropDownMenu = Nothing
        Me.btnRatioFit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnRatioFit.Icon = CType(resources.GetObject("btnRatioFit.Icon"), System.Drawing.Image)
        Me.btnRatioFit.IconDisabled = CType(resources.GetObject("btnRatioFit.IconDisabled"), System.Drawing.Image)
        Me.btnRatioFit.ImageDisabled = Nothing
        Me.btnRatioFit.ImageEnabledOFF = Nothing
        Me.btnRatioFit.ImageEnabledON = Nothing
        Me.btnRatioFit.Location = New System.Drawing.Point(662, 584)
        Me.btnRatioFit.Name = "btnRatioFit"
        Me.btnRatioFit.RefreshWindow = Nothing
        Me.btnRatioFit.Size = New System.Drawing.Size(30, 30)
        Me.btnRatioFit.StopChangeEvent = True
        Me.btnRatioFit.TabIndex = 20
        Me.btnRatioFit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRatioFit.TextIdent = ""
        Me.btnRatioFit.TransparentBackground = False
        Me.btnRatioFit.UnitNo = -1
        '
        'btnRatioDown
        '
        Me.btnRatioDown.BorderColor = System.Drawing.Color.Empty
        Me.btnRatioDown.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageStyle
        Me.btnRatioDown.DataIdent = ""
        Me.btnRatioDown.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.btnRatioDown.DropDownMenu = Nothing
        Me.btnRatioDown.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnRatioDown.Icon = CType(resources.GetObject("btnRatioDown.Icon"), System.Drawing.Image)
        Me.btnRatioDown.IconDisabled = CType(resources.GetObject("btnRatioDown.IconDisabled"), System.Drawing.Image)
        Me.btnRatioDown.ImageDisabled = Nothing
        Me.btnRatioDown.ImageEnabledOFF = Nothing
        Me.btnRatioDown.ImageEnabledON = Nothing
        Me.btnRatioDown.Location = New System.Drawing.Point(662, 546)
        Me.btnRatioDown.Name = "btnRatioDown"
        Me.btnRatioDown.RefreshWindow = Nothing
        Me.btnRatioDown.Size = New System.Drawing.Size(30, 30)
        Me.btnRatioDown.StopChangeEvent = True
        Me.btnRatioDown.TabIndex = 20
        Me.btnRatioDown.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRatioDown.TextIdent = ""
        Me.btnRatioDown.TransparentBackground = False
        Me.btnRatioDown.UnitNo = -1
        '
        'btnInit
        '
        Me.btnInit.BorderColor = System.Drawing.Color.Empty
        Me.btnInit.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageStyle
        Me.btnInit.DataIdent = ""
        Me.btnInit.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.btnInit.DropDownMenu = Nothing
        Me.btnInit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnInit.Icon = CType(resources.GetObject("btnInit.Icon"), System.Drawing.Image)
        Me.btnInit.IconDisabled = CType(resources.GetObject("btnInit.IconDisabled"), System.Drawing.Image)
        Me.btnInit.ImageDisabled = Nothing
        Me.btnInit.ImageEnabledOFF = Nothing
        Me.btnInit.ImageEnabledON = Nothing
        Me.btnInit.Location = New System.Drawing.Point(626, 546)
        Me.btnInit.Name = "btnInit"
        Me.btnInit.RefreshWindow = Nothing
        Me.btnInit.Size = New System.Drawing.Size(30, 30)
        Me.btnInit.StopChangeEvent = True
        Me.btnInit.TabIndex = 19
        Me.btnInit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnInit.TextIdent = ""
        Me.btnInit.TransparentBackground = False
        Me.btnInit.UnitNo = -1
        '
        'btnRatioUp
        '
        Me.btnRatioUp.BorderColor = System.Drawing.Color.Empty
        Me.btnRatioUp.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageStyle
        Me.btnRatioUp.DataIdent = ""
        Me.btnRatioUp.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.btnRatioUp.DropDownMenu = Nothing
        Me.btnRatioUp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnRatioUp.Icon = CType(resources.GetObject("btnRatioUp.Icon"), System.Drawing.Image)
        Me.btnRatioUp.IconDisabled = CType(resources.GetObject("btnRatioUp.IconDisabled"), System.Drawing.Image)
        Me.btnRatioUp.ImageDisabled = Nothing
        Me.btnRatioUp.ImageEnabledOFF = Nothing
        Me.btnRatioUp.ImageEnabledON = Nothing
        Me.btnRatioUp.Location = New System.Drawing.Point(590, 546)
        Me.btnRatioUp.Name = "btnRatioUp"
        Me.btnRatioUp.RefreshWindow = Nothing
        Me.btnRatioUp.Size = New System.Drawing.Size(30, 30)
        Me.btnRatioUp.StopChangeEvent = True
        Me.btnRatioUp.TabIndex = 18
        Me.btnRatioUp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRatioUp.TextIdent = ""
        Me.btnRatioUp.TransparentBackground = False
        Me.btnRatioUp.UnitNo = -1
        '
        'pnlZoom
        '
        Me.pnlZoom.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.pnlZoom.BorderColor = System.Drawing.Color.Empty
        Me.pnlZoom.ImageDrawMode = FZ_CustomControl.DrawMode.DrawToFit
        Me.pnlZoom.Location = New System.Drawing.Point(365, 505)
        Me.pnlZoom.Name = "pnlZoom"
        Me.pnlZoom.PanelImage = Nothing
        Me.pnlZoom.Size = New System.Drawing.Size(200, 150)
        Me.pnlZoom.TransparentBackground = False
        '
        'pnlMain
        '
        Me.pnlMain.BackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.pnlMain.BorderColor = System.Drawing.Color.Empty
        Me.pnlMain.ImageDrawMode = FZ_CustomControl.DrawMode.DrawToFit
        Me.pnlMain.Location = New System.Drawing.Point(365, 15)
        Me.pnlMain.Name = "pnlMain"
        Me.pnlMain.PanelImage = Nothing
        Me.pnlMain.Size = New System.Drawing.Size(CAMSIZE_X, CAMSIZE_Y)
        Me.pnlMain.TransparentBackground = False
        '
        'btnLoad
        '
        Me.btnLoad.BorderColor = System.Drawing.Color.Empty
        Me.btnLoad.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageStyle
        Me.btnLoad.DataIdent = ""
        Me.btnLoad.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.btnLoad.DropDownMenu = Nothing
        Me.btnLoad.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnLoad.Icon = Nothing
        Me.btnLoad.IconDisabled = Nothing
        Me.btnLoad.ImageDisabled = Nothing
        Me.btnLoad.ImageEnabledOFF = Nothing
        Me.btnLoad.ImageEnabledON = Nothing
        Me.btnLoad.Location = New System.Drawing.Point(129, 652)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.RefreshWindow = Nothing
        Me.btnLoad.Size = New System.Drawing.Size(109, 40)
        Me.btnLoad.StopChangeEvent = True
        Me.btnLoad.TabIndex = 12
        Me.btnLoad.Text = "ツール設定読込"
        Me.btnLoad.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnLoad.TextIdent = "Load"
        Me.btnLoad.TransparentBackground = False
        Me.btnLoad.UnitNo = -1
        '
        'btnSave
        '
        Me.btnSave.BorderColor = System.Drawing.Color.Empty
        Me.btnSave.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageStyle
        Me.btnSave.DataIdent = ""
        Me.btnSave.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.btnSave.DropDownMenu = Nothing
        Me.btnSave.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnSave.Icon = Nothing
        Me.btnSave.IconDisabled = Nothing
        Me.btnSave.ImageDisabled = Nothing
        Me.btnSave.ImageEnabledOFF = Nothing
        Me.btnSave.ImageEnabledON = Nothing
        Me.btnSave.Location = New System.Drawing.Point(13, 652)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.RefreshWindow = Nothing
        Me.btnSave.Size = New System.Drawing.Size(109, 40)
        Me.btnSave.StopChangeEvent = True
        Me.btnSave.TabIndex = 12
        Me.btnSave.Text = "ツール設定保存"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSave.TextIdent = "Save"
        Me.btnSave.TransparentBackground = False
        Me.btnSave.UnitNo = -1
        '
        'grpCalibDataSetting
        '
        Me.grpCalibDataSetting.Controls.Add(Me.cmbUnitNo)
        Me.grpCalibDataSetting.Controls.Add(Me.grpCalibData)
        Me.grpCalibDataSetting.Controls.Add(Me.valDataNo)
        Me.grpCalibDataSetting.Controls.Add(Me.lblDataNo)
        Me.grpCalibDataSetting.Controls.Add(Me.lblUnitNo)
        Me.grpCalibDataSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCalibDataSetting.FrameWidth = 2
        Me.grpCalibDataSetting.Location = New System.Drawing.Point(13, 90)
        Me.grpCalibDataSetting.Name = "grpCalibDataSetting"
        Me.grpCalibDataSetting.Size = New System.Drawing.Size(341, 463)
        Me.grpCalibDataSetting.TextIdent = "CalibDataSetting"
        Me.grpCalibDataSetting.TitleColor = System.Drawing.Color.Black
        Me.grpCalibDataSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCalibDataSetting.TitleText = "キャリブレーションデータ設定"
        Me.grpCalibDataSetting.TransparentBackground = False
        '
        'cmbUnitNo
        '
        Me.cmbUnitNo.DataIdent = ""
        Me.cmbUnitNo.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.cmbUnitNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbUnitNo.Location = New System.Drawing.Point(110, 26)
        Me.cmbUnitNo.Name = "cmbUnitNo"
        Me.cmbUnitNo.RefreshWindow = Nothing
        Me.cmbUnitNo.Size = New System.Drawing.Size(220, 20)
        Me.cmbUnitNo.TabIndex = 5
        Me.cmbUnitNo.UnitNo = -1
        '
        'grpCalibData
        '
        Me.grpCalibData.Controls.Add(Me.lblAngleXYValue)
        Me.grpCalibData.Controls.Add(Me.lblA)
        Me.grpCalibData.Controls.Add(Me.lblAngleXY)
        Me.grpCalibData.Controls.Add(Me.lblB)
        Me.grpCalibData.Controls.Add(Me.lblAngleYValue)
        Me.grpCalibData.Controls.Add(Me.lblC)
        Me.grpCalibData.Controls.Add(Me.lblAngleY)
        Me.grpCalibData.Controls.Add(Me.lblD)
        Me.grpCalibData.Controls.Add(Me.lblAngleXValue)
        Me.grpCalibData.Controls.Add(Me.lblE)
        Me.grpCalibData.Controls.Add(Me.lblAngleX)
        Me.grpCalibData.Controls.Add(Me.lblF)
        Me.grpCalibData.Controls.Add(Me.lblCenterYValue)
        Me.grpCalibData.Controls.Add(Me.lblAValue)
        Me.grpCalibData.Controls.Add(Me.lblCenterXValue)
        Me.grpCalibData.Controls.Add(Me.lblBValue)
        Me.grpCalibData.Controls.Add(Me.lblCenterY)
        Me.grpCalibData.Controls.Add(Me.lblCValue)
        Me.grpCalibData.Controls.Add(Me.lblCenterX)
        Me.grpCalibData.Controls.Add(Me.lblDValue)
        Me.grpCalibData.Controls.Add(Me.lblScaleYValue)
        Me.grpCalibData.Controls.Add(Me.lblEValue)
        Me.grpCalibData.Controls.Add(Me.lblScaleY)
        Me.grpCalibData.Controls.Add(Me.lblFValue)
        Me.grpCalibData.Controls.Add(Me.lblScaleXValue)
        Me.grpCalibData.Controls.Add(Me.lblScaleX)
        Me.grpCalibData.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCalibData.FrameWidth = 2
        Me.grpCalibData.Location = New System.Drawing.Point(11, 96)
        Me.grpCalibData.Name = "grpCalibData"
        Me.grpCalibData.Size = New System.Drawing.Size(314, 350)
        Me.grpCalibData.TextIdent = "CalibData"
        Me.grpCalibData.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCalibData.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCalibData.TitleText = "キャリブレーションデータ"
        Me.grpCalibData.TransparentBackground = False
        '
        'lblAngleXYValue
        '
        Me.lblAngleXYValue.DataIdent = ""
        Me.lblAngleXYValue.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblAngleXYValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAngleXYValue.Location = New System.Drawing.Point(144, 313)
        Me.lblAngleXYValue.Name = "lblAngleXYValue"
        Me.lblAngleXYValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngleXYValue.RefreshWindow = Nothing
        Me.lblAngleXYValue.Size = New System.Drawing.Size(157, 19)
        Me.lblAngleXYValue.StopChangeEvent = True
        Me.lblAngleXYValue.TabIndex = 71
        Me.lblAngleXYValue.Text = "0.000000"
        Me.lblAngleXYValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblAngleXYValue.TextIdent = ""
        Me.lblAngleXYValue.TransparentBackground = True
        Me.lblAngleXYValue.UnitNo = -1
        '
        'lblA
        '
        Me.lblA.DataIdent = ""
        Me.lblA.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblA.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblA.Location = New System.Drawing.Point(11, 25)
        Me.lblA.Name = "lblA"
        Me.lblA.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblA.RefreshWindow = Nothing
        Me.lblA.Size = New System.Drawing.Size(127, 19)
        Me.lblA.StopChangeEvent = True
        Me.lblA.TabIndex = 38
        Me.lblA.Text = "A:"
        Me.lblA.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblA.TextIdent = "lblA"
        Me.lblA.TransparentBackground = True
        Me.lblA.UnitNo = -1
        '
        'lblAngleXY
        '
        Me.lblAngleXY.DataIdent = ""
        Me.lblAngleXY.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblAngleXY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAngleXY.Location = New System.Drawing.Point(11, 313)
        Me.lblAngleXY.Name = "lblAngleXY"
        Me.lblAngleXY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngleXY.RefreshWindow = Nothing
        Me.lblAngleXY.Size = New System.Drawing.Size(127, 19)
        Me.lblAngleXY.StopChangeEvent = True
        Me.lblAngleXY.TabIndex = 70
        Me.lblAngleXY.Text = "XY軸角度 : "
        Me.lblAngleXY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAngleXY.TextIdent = "lblAngleXY"
        Me.lblAngleXY.TransparentBackground = True
        Me.lblAngleXY.UnitNo = -1
        '
        'lblB
        '
        Me.lblB.DataIdent = ""
        Me.lblB.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblB.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblB.Location = New System.Drawing.Point(11, 49)
        Me.lblB.Name = "lblB"
        Me.lblB.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblB.RefreshWindow = Nothing
        Me.lblB.Size = New System.Drawing.Size(127, 19)
        Me.lblB.StopChangeEvent = True
        Me.lblB.TabIndex = 39
        Me.lblB.Text = "B:"
        Me.lblB.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblB.TextIdent = "lblB"
        Me.lblB.TransparentBackground = True
        Me.lblB.UnitNo = -1
        '
        'lblAngleYValue
        '
        Me.lblAngleYValue.DataIdent = ""
        Me.lblAngleYValue.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblAngleYValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAngleYValue.Location = New System.Drawing.Point(144, 289)
        Me.lblAngleYValue.Name = "lblAngleYValue"
        Me.lblAngleYValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngleYValue.RefreshWindow = Nothing
        Me.lblAngleYValue.Size = New System.Drawing.Size(157, 19)
        Me.lblAngleYValue.StopChangeEvent = True
        Me.lblAngleYValue.TabIndex = 69
        Me.lblAngleYValue.Text = "0.000000"
        Me.lblAngleYValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblAngleYValue.TextIdent = ""
        Me.lblAngleYValue.TransparentBackground = True
        Me.lblAngleYValue.UnitNo = -1
        '
        'lblC
        '
        Me.lblC.DataIdent = ""
        Me.lblC.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblC.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblC.Location = New System.Drawing.Point(11, 73)
        Me.lblC.Name = "lblC"
        Me.lblC.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblC.RefreshWindow = Nothing
        Me.lblC.Size = New System.Drawing.Size(127, 19)
        Me.lblC.StopChangeEvent = True
        Me.lblC.TabIndex = 40
        Me.lblC.Text = "C:"
        Me.lblC.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblC.TextIdent = "lblC"
        Me.lblC.TransparentBackground = True
        Me.lblC.UnitNo = -1
        '
        'lblAngleY
        '
        Me.lblAngleY.DataIdent = ""
        Me.lblAngleY.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblAngleY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAngleY.Location = New System.Drawing.Point(11, 289)
        Me.lblAngleY.Name = "lblAngleY"
        Me.lblAngleY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngleY.RefreshWindow = Nothing
        Me.lblAngleY.Size = New System.Drawing.Size(127, 19)
        Me.lblAngleY.StopChangeEvent = True
        Me.lblAngleY.TabIndex = 68
        Me.lblAngleY.Text = "Y軸角度 : "
        Me.lblAngleY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAngleY.TextIdent = "lblAngleY"
        Me.lblAngleY.TransparentBackground = True
        Me.lblAngleY.UnitNo = -1
        '
        'lblD
        '
        Me.lblD.DataIdent = ""
        Me.lblD.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblD.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblD.Location = New System.Drawing.Point(11, 97)
        Me.lblD.Name = "lblD"
        Me.lblD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblD.RefreshWindow = Nothing
        Me.lblD.Size = New System.Drawing.Size(127, 19)
        Me.lblD.StopChangeEvent = True
        Me.lblD.TabIndex = 41
        Me.lblD.Text = "D:"
        Me.lblD.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblD.TextIdent = "lblD"
        Me.lblD.TransparentBackground = True
        Me.lblD.UnitNo = -1
        '
        'lblAngleXValue
        '
        Me.lblAngleXValue.DataIdent = ""
        Me.lblAngleXValue.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblAngleXValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAngleXValue.Location = New System.Drawing.Point(144, 265)
        Me.lblAngleXValue.Name = "lblAngleXValue"
        Me.lblAngleXValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngleXValue.RefreshWindow = Nothing
        Me.lblAngleXValue.Size = New System.Drawing.Size(157, 19)
        Me.lblAngleXValue.StopChangeEvent = True
        Me.lblAngleXValue.TabIndex = 67
        Me.lblAngleXValue.Text = "0.000000"
        Me.lblAngleXValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblAngleXValue.TextIdent = ""
        Me.lblAngleXValue.TransparentBackground = True
        Me.lblAngleXValue.UnitNo = -1
        '
        'lblE
        '
        Me.lblE.DataIdent = ""
        Me.lblE.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblE.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblE.Location = New System.Drawing.Point(11, 121)
        Me.lblE.Name = "lblE"
        Me.lblE.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblE.RefreshWindow = Nothing
        Me.lblE.Size = New System.Drawing.Size(127, 19)
        Me.lblE.StopChangeEvent = True
        Me.lblE.TabIndex = 42
        Me.lblE.Text = "E:"
        Me.lblE.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblE.TextIdent = "lblE"
        Me.lblE.TransparentBackground = True
        Me.lblE.UnitNo = -1
        '
        'lblAngleX
        '
        Me.lblAngleX.DataIdent = ""
        Me.lblAngleX.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblAngleX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAngleX.Location = New System.Drawing.Point(11, 265)
        Me.lblAngleX.Name = "lblAngleX"
        Me.lblAngleX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngleX.RefreshWindow = Nothing
        Me.lblAngleX.Size = New System.Drawing.Size(127, 19)
        Me.lblAngleX.StopChangeEvent = True
        Me.lblAngleX.TabIndex = 66
        Me.lblAngleX.Text = "X軸角度 : "
        Me.lblAngleX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAngleX.TextIdent = "lblAngleX"
        Me.lblAngleX.TransparentBackground = True
        Me.lblAngleX.UnitNo = -1
        '
        'lblF
        '
        Me.lblF.DataIdent = ""
        Me.lblF.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblF.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblF.Location = New System.Drawing.Point(11, 145)
        Me.lblF.Name = "lblF"
        Me.lblF.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblF.RefreshWindow = Nothing
        Me.lblF.Size = New System.Drawing.Size(127, 19)
        Me.lblF.StopChangeEvent = True
        Me.lblF.TabIndex = 43
        Me.lblF.Text = "F:"
        Me.lblF.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblF.TextIdent = "lblF"
        Me.lblF.TransparentBackground = True
        Me.lblF.UnitNo = -1
        '
        'lblCenterYValue
        '
        Me.lblCenterYValue.DataIdent = ""
        Me.lblCenterYValue.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblCenterYValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCenterYValue.Location = New System.Drawing.Point(144, 241)
        Me.lblCenterYValue.Name = "lblCenterYValue"
        Me.lblCenterYValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterYValue.RefreshWindow = Nothing
        Me.lblCenterYValue.Size = New System.Drawing.Size(157, 19)
        Me.lblCenterYValue.StopChangeEvent = True
        Me.lblCenterYValue.TabIndex = 65
        Me.lblCenterYValue.Text = "0.000000"
        Me.lblCenterYValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCenterYValue.TextIdent = ""
        Me.lblCenterYValue.TransparentBackground = True
        Me.lblCenterYValue.UnitNo = -1
        '
        'lblAValue
        '
        Me.lblAValue.DataIdent = ""
        Me.lblAValue.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblAValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAValue.Location = New System.Drawing.Point(144, 25)
        Me.lblAValue.Name = "lblAValue"
        Me.lblAValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAValue.RefreshWindow = Nothing
        Me.lblAValue.Size = New System.Drawing.Size(157, 19)
        Me.lblAValue.StopChangeEvent = True
        Me.lblAValue.TabIndex = 44
        Me.lblAValue.Text = "0.000000"
        Me.lblAValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblAValue.TextIdent = ""
        Me.lblAValue.TransparentBackground = True
        Me.lblAValue.UnitNo = -1
        '
        'lblCenterXValue
        '
        Me.lblCenterXValue.DataIdent = ""
        Me.lblCenterXValue.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblCenterXValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCenterXValue.Location = New System.Drawing.Point(144, 217)
        Me.lblCenterXValue.Name = "lblCenterXValue"
        Me.lblCenterXValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterXValue.RefreshWindow = Nothing
        Me.lblCenterXValue.Size = New System.Drawing.Size(157, 19)
        Me.lblCenterXValue.StopChangeEvent = True
        Me.lblCenterXValue.TabIndex = 64
        Me.lblCenterXValue.Text = "0.000000"
        Me.lblCenterXValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCenterXValue.TextIdent = ""
        Me.lblCenterXValue.TransparentBackground = True
        Me.lblCenterXValue.UnitNo = -1
        '
        'lblBValue
        '
        Me.lblBValue.DataIdent = ""
        Me.lblBValue.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblBValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblBValue.Location = New System.Drawing.Point(144, 49)
        Me.lblBValue.Name = "lblBValue"
        Me.lblBValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBValue.RefreshWindow = Nothing
        Me.lblBValue.Size = New System.Drawing.Size(157, 19)
        Me.lblBValue.StopChangeEvent = True
        Me.lblBValue.TabIndex = 45
        Me.lblBValue.Text = "0.000000"
        Me.lblBValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblBValue.TextIdent = ""
        Me.lblBValue.TransparentBackground = True
        Me.lblBValue.UnitNo = -1
        '
        'lblCenterY
        '
        Me.lblCenterY.DataIdent = ""
        Me.lblCenterY.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblCenterY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCenterY.Location = New System.Drawing.Point(11, 241)
        Me.lblCenterY.Name = "lblCenterY"
        Me.lblCenterY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterY.RefreshWindow = Nothing
        Me.lblCenterY.Size = New System.Drawing.Size(127, 19)
        Me.lblCenterY.StopChangeEvent = True
        Me.lblCenterY.TabIndex = 63
        Me.lblCenterY.Text = "原点Y : "
        Me.lblCenterY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCenterY.TextIdent = "lblCenterY"
        Me.lblCenterY.TransparentBackground = True
        Me.lblCenterY.UnitNo = -1
        '
        'lblCValue
        '
        Me.lblCValue.DataIdent = ""
        Me.lblCValue.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblCValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCValue.Location = New System.Drawing.Point(144, 73)
        Me.lblCValue.Name = "lblCValue"
        Me.lblCValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCValue.RefreshWindow = Nothing
        Me.lblCValue.Size = New System.Drawing.Size(157, 19)
        Me.lblCValue.StopChangeEvent = True
        Me.lblCValue.TabIndex = 46
        Me.lblCValue.Text = "0.000000"
        Me.lblCValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCValue.TextIdent = ""
        Me.lblCValue.TransparentBackground = True
        Me.lblCValue.UnitNo = -1
        '
        'lblCenterX
        '
        Me.lblCenterX.DataIdent = ""
        Me.lblCenterX.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblCenterX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCenterX.Location = New System.Drawing.Point(11, 217)
        Me.lblCenterX.Name = "lblCenterX"
        Me.lblCenterX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterX.RefreshWindow = Nothing
        Me.lblCenterX.Size = New System.Drawing.Size(127, 19)
        Me.lblCenterX.StopChangeEvent = True
        Me.lblCenterX.TabIndex = 62
        Me.lblCenterX.Text = "原点X : "
        Me.lblCenterX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCenterX.TextIdent = "lblCenterX"
        Me.lblCenterX.TransparentBackground = True
        Me.lblCenterX.UnitNo = -1
        '
        'lblDValue
        '
        Me.lblDValue.DataIdent = ""
        Me.lblDValue.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblDValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDValue.Location = New System.Drawing.Point(144, 97)
        Me.lblDValue.Name = "lblDValue"
        Me.lblDValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDValue.RefreshWindow = Nothing
        Me.lblDValue.Size = New System.Drawing.Size(157, 19)
        Me.lblDValue.StopChangeEvent = True
        Me.lblDValue.TabIndex = 47
        Me.lblDValue.Text = "0.000000"
        Me.lblDValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDValue.TextIdent = ""
        Me.lblDValue.TransparentBackground = True
        Me.lblDValue.UnitNo = -1
        '
        'lblScaleYValue
        '
        Me.lblScaleYValue.DataIdent = ""
        Me.lblScaleYValue.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblScaleYValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblScaleYValue.Location = New System.Drawing.Point(144, 193)
        Me.lblScaleYValue.Name = "lblScaleYValue"
        Me.lblScaleYValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblScaleYValue.RefreshWindow = Nothing
        Me.lblScaleYValue.Size = New System.Drawing.Size(157, 19)
        Me.lblScaleYValue.StopChangeEvent = True
        Me.lblScaleYValue.TabIndex = 61
        Me.lblScaleYValue.Text = "0.000000"
        Me.lblScaleYValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblScaleYValue.TextIdent = ""
        Me.lblScaleYValue.TransparentBackground = True
        Me.lblScaleYValue.UnitNo = -1
        '
        'lblEValue
        '
        Me.lblEValue.DataIdent = ""
        Me.lblEValue.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblEValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblEValue.Location = New System.Drawing.Point(144, 121)
        Me.lblEValue.Name = "lblEValue"
        Me.lblEValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblEValue.RefreshWindow = Nothing
        Me.lblEValue.Size = New System.Drawing.Size(157, 19)
        Me.lblEValue.StopChangeEvent = True
        Me.lblEValue.TabIndex = 48
        Me.lblEValue.Text = "0.000000"
        Me.lblEValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblEValue.TextIdent = ""
        Me.lblEValue.TransparentBackground = True
        Me.lblEValue.UnitNo = -1
        '
        'lblScaleY
        '
        Me.lblScaleY.DataIdent = ""
        Me.lblScaleY.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblScaleY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblScaleY.Location = New System.Drawing.Point(11, 193)
        Me.lblScaleY.Name = "lblScaleY"
        Me.lblScaleY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblScaleY.RefreshWindow = Nothing
        Me.lblScaleY.Size = New System.Drawing.Size(127, 19)
        Me.lblScaleY.StopChangeEvent = True
        Me.lblScaleY.TabIndex = 60
        Me.lblScaleY.Text = "Y倍率 : "
        Me.lblScaleY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblScaleY.TextIdent = "lblScaleY"
        Me.lblScaleY.TransparentBackground = True
        Me.lblScaleY.UnitNo = -1
        '
        'lblFValue
        '
        Me.lblFValue.DataIdent = ""
        Me.lblFValue.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblFValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblFValue.Location = New System.Drawing.Point(144, 145)
        Me.lblFValue.Name = "lblFValue"
        Me.lblFValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFValue.RefreshWindow = Nothing
        Me.lblFValue.Size = New System.Drawing.Size(157, 19)
        Me.lblFValue.StopChangeEvent = True
        Me.lblFValue.TabIndex = 49
        Me.lblFValue.Text = "0.000000"
        Me.lblFValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblFValue.TextIdent = ""
        Me.lblFValue.TransparentBackground = True
        Me.lblFValue.UnitNo = -1
        '
        'lblScaleXValue
        '
        Me.lblScaleXValue.DataIdent = ""
        Me.lblScaleXValue.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblScaleXValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblScaleXValue.Location = New System.Drawing.Point(144, 169)
        Me.lblScaleXValue.Name = "lblScaleXValue"
        Me.lblScaleXValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblScaleXValue.RefreshWindow = Nothing
        Me.lblScaleXValue.Size = New System.Drawing.Size(157, 19)
        Me.lblScaleXValue.StopChangeEvent = True
        Me.lblScaleXValue.TabIndex = 59
        Me.lblScaleXValue.Text = "0.000000"
        Me.lblScaleXValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblScaleXValue.TextIdent = ""
        Me.lblScaleXValue.TransparentBackground = True
        Me.lblScaleXValue.UnitNo = -1
        '
        'lblScaleX
        '
        Me.lblScaleX.DataIdent = ""
        Me.lblScaleX.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblScaleX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblScaleX.Location = New System.Drawing.Point(11, 169)
        Me.lblScaleX.Name = "lblScaleX"
        Me.lblScaleX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblScaleX.RefreshWindow = Nothing
        Me.lblScaleX.Size = New System.Drawing.Size(127, 19)
        Me.lblScaleX.StopChangeEvent = True
        Me.lblScaleX.TabIndex = 58
        Me.lblScaleX.Text = "X倍率 : "
        Me.lblScaleX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblScaleX.TextIdent = "lblScaleX"
        Me.lblScaleX.TransparentBackground = True
        Me.lblScaleX.UnitNo = -1
        '
        'valDataNo
        '
        Me.valDataNo.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TEXT
        Me.valDataNo.DataIdent = ""
        Me.valDataNo.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.valDataNo.DecimalDigits = 0
        Me.valDataNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valDataNo.Interval = 100
        Me.valDataNo.Location = New System.Drawing.Point(185, 61)
        Me.valDataNo.MaxValue = 3.0R
        Me.valDataNo.MinValue = 0.0R
        Me.valDataNo.Name = "valDataNo"
        Me.valDataNo.PushChange = 1
        Me.valDataNo.PushMargin = 500
        Me.valDataNo.RefreshWindow = Nothing
        Me.valDataNo.Size = New System.Drawing.Size(140, 25)
        Me.valDataNo.StopChangeEvent = True
        Me.valDataNo.TabIndex = 54
        Me.valDataNo.TextIdent = ""
        Me.valDataNo.TransparentBackground = True
        Me.valDataNo.UnitNo = -1
        Me.valDataNo.Value = 0.0R
        '
        'lblDataNo
        '
        Me.lblDataNo.DataIdent = ""
        Me.lblDataNo.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblDataNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDataNo.Location = New System.Drawing.Point(5, 65)
        Me.lblDataNo.Name = "lblDataNo"
        Me.lblDataNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataNo.RefreshWindow = Nothing
        Me.lblDataNo.Size = New System.Drawing.Size(123, 19)
        Me.lblDataNo.StopChangeEvent = True
        Me.lblDataNo.TabIndex = 52
        Me.lblDataNo.Text = "データ番号："
        Me.lblDataNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDataNo.TextIdent = "DataNo"
        Me.lblDataNo.TransparentBackground = True
        Me.lblDataNo.UnitNo = -1
        '
        'lblUnitNo
        '
        Me.lblUnitNo.DataIdent = ""
        Me.lblUnitNo.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblUnitNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblUnitNo.Location = New System.Drawing.Point(5, 30)
        Me.lblUnitNo.Name = "lblUnitNo"
        Me.lblUnitNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUnitNo.RefreshWindow = Nothing
        Me.lblUnitNo.Size = New System.Drawing.Size(109, 19)
        Me.lblUnitNo.StopChangeEvent = True
        Me.lblUnitNo.TabIndex = 51
        Me.lblUnitNo.Text = "ユニット番号："
        Me.lblUnitNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUnitNo.TextIdent = "UnitNo"
        Me.lblUnitNo.TransparentBackground = True
        Me.lblUnitNo.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageStyle
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(245, 652)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(109, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "閉じる"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = "Cancel"
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'grpDispDataSetting
        '
        Me.grpDispDataSetting.Controls.Add(Me.lblDispDataNo)
        Me.grpDispDataSetting.Controls.Add(Me.valDispDataNo)
        Me.grpDispDataSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispDataSetting.FrameWidth = 2
        Me.grpDispDataSetting.Location = New System.Drawing.Point(13, 15)
        Me.grpDispDataSetting.Name = "grpDispDataSetting"
        Me.grpDispDataSetting.Size = New System.Drawing.Size(341, 70)
        Me.grpDispDataSetting.TextIdent = "DispDataSetting"
        Me.grpDispDataSetting.TitleColor = System.Drawing.Color.Black
        Me.grpDispDataSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDispDataSetting.TitleText = "表示データ設定"
        Me.grpDispDataSetting.TransparentBackground = False
        '
        'lblDispDataNo
        '
        Me.lblDispDataNo.DataIdent = ""
        Me.lblDispDataNo.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblDispDataNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDispDataNo.Location = New System.Drawing.Point(5, 35)
        Me.lblDispDataNo.Name = "lblDispDataNo"
        Me.lblDispDataNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDispDataNo.RefreshWindow = Nothing
        Me.lblDispDataNo.Size = New System.Drawing.Size(120, 18)
        Me.lblDispDataNo.StopChangeEvent = True
        Me.lblDispDataNo.TabIndex = 25
        Me.lblDispDataNo.Text = "表示データ番号 ："
        Me.lblDispDataNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDispDataNo.TextIdent = "DispDataNo"
        Me.lblDispDataNo.TransparentBackground = True
        Me.lblDispDataNo.UnitNo = -1
        '
        'valDispDataNo
        '
        Me.valDispDataNo.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TEXT
        Me.valDispDataNo.DataIdent = ""
        Me.valDispDataNo.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.valDispDataNo.DecimalDigits = 0
        Me.valDispDataNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valDispDataNo.Interval = 100
        Me.valDispDataNo.Location = New System.Drawing.Point(155, 31)
        Me.valDispDataNo.MaxValue = 7.0R
        Me.valDispDataNo.MinValue = 0.0R
        Me.valDispDataNo.Name = "valDispDataNo"
        Me.valDispDataNo.PushChange = 1
        Me.valDispDataNo.PushMargin = 500
        Me.valDispDataNo.RefreshWindow = Nothing
        Me.valDispDataNo.Size = New System.Drawing.Size(170, 25)
        Me.valDispDataNo.StopChangeEvent = True
        Me.valDispDataNo.TabIndex = 24
        Me.valDispDataNo.TextIdent = ""
        Me.valDispDataNo.TransparentBackground = True
        Me.valDispDataNo.UnitNo = -1
        Me.valDispDataNo.Value = 0.0R
        '
        'grpSpecPoint
        '
        Me.grpSpecPoint.Controls.Add(Me.chkDispPoint)
        Me.grpSpecPoint.Controls.Add(Me.lblCalibPointY)
        Me.grpSpecPoint.Controls.Add(Me.lblCalibPointX)
        Me.grpSpecPoint.Controls.Add(Me.ValCalibPointY)
        Me.grpSpecPoint.Controls.Add(Me.ValCalibPointX)
        Me.grpSpecPoint.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpSpecPoint.FrameWidth = 2
        Me.grpSpecPoint.Location = New System.Drawing.Point(705, 505)
        Me.grpSpecPoint.Name = "grpSpecPoint"
        Me.grpSpecPoint.Size = New System.Drawing.Size(300, 82)
        Me.grpSpecPoint.TextIdent = "SpecificPoint"
        Me.grpSpecPoint.TitleColor = System.Drawing.Color.Black
        Me.grpSpecPoint.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpSpecPoint.TitleText = "　　点座標"
        Me.grpSpecPoint.TransparentBackground = False
        '
        'chkDispPoint
        '
        Me.chkDispPoint.DataIdent = ""
        Me.chkDispPoint.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.chkDispPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkDispPoint.Location = New System.Drawing.Point(7, 2)
        Me.chkDispPoint.Name = "chkDispPoint"
        Me.chkDispPoint.RefreshWindow = Nothing
        Me.chkDispPoint.Size = New System.Drawing.Size(19, 18)
        Me.chkDispPoint.TabIndex = 33
        Me.chkDispPoint.TextIdent = ""
        Me.chkDispPoint.UnitNo = -1
        Me.chkDispPoint.ValueOff = 0
        Me.chkDispPoint.ValueOn = 1
        '
        'lblCalibPointY
        '
        Me.lblCalibPointY.DataIdent = ""
        Me.lblCalibPointY.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblCalibPointY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCalibPointY.Location = New System.Drawing.Point(9, 51)
        Me.lblCalibPointY.Name = "lblCalibPointY"
        Me.lblCalibPointY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibPointY.RefreshWindow = Nothing
        Me.lblCalibPointY.Size = New System.Drawing.Size(105, 19)
        Me.lblCalibPointY.StopChangeEvent = True
        Me.lblCalibPointY.TabIndex = 31
        Me.lblCalibPointY.Text = "実座標Y :"
        Me.lblCalibPointY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCalibPointY.TextIdent = "CalibPointY"
        Me.lblCalibPointY.TransparentBackground = True
        Me.lblCalibPointY.UnitNo = -1
        '
        'lblCalibPointX
        '
        Me.lblCalibPointX.DataIdent = ""
        Me.lblCalibPointX.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblCalibPointX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCalibPointX.Location = New System.Drawing.Point(9, 23)
        Me.lblCalibPointX.Name = "lblCalibPointX"
        Me.lblCalibPointX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibPointX.RefreshWindow = Nothing
        Me.lblCalibPointX.Size = New System.Drawing.Size(105, 19)
        Me.lblCalibPointX.StopChangeEvent = True
        Me.lblCalibPointX.TabIndex = 2
        Me.lblCalibPointX.Text = "実座標X :"
        Me.lblCalibPointX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCalibPointX.TextIdent = "CalibPointX"
        Me.lblCalibPointX.TransparentBackground = True
        Me.lblCalibPointX.UnitNo = -1
        '
        'ValCalibPointY
        '
        Me.ValCalibPointY.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TEXT
        Me.ValCalibPointY.DataIdent = ""
        Me.ValCalibPointY.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.ValCalibPointY.DecimalDigits = 6
        Me.ValCalibPointY.Enabled = False
        Me.ValCalibPointY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ValCalibPointY.Interval = 100
        Me.ValCalibPointY.Location = New System.Drawing.Point(118, 47)
        Me.ValCalibPointY.MaxValue = 99999.999999R
        Me.ValCalibPointY.MinValue = -99999.999999R
        Me.ValCalibPointY.Name = "ValCalibPointY"
        Me.ValCalibPointY.PushChange = 1
        Me.ValCalibPointY.PushMargin = 500
        Me.ValCalibPointY.RefreshWindow = Nothing
        Me.ValCalibPointY.Size = New System.Drawing.Size(172, 25)
        Me.ValCalibPointY.StopChangeEvent = True
        Me.ValCalibPointY.TabIndex = 1
        Me.ValCalibPointY.TextIdent = ""
        Me.ValCalibPointY.TransparentBackground = True
        Me.ValCalibPointY.UnitNo = -1
        Me.ValCalibPointY.Value = 0.0R
        '
        'ValCalibPointX
        '
        Me.ValCalibPointX.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TEXT
        Me.ValCalibPointX.DataIdent = ""
        Me.ValCalibPointX.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.ValCalibPointX.DecimalDigits = 6
        Me.ValCalibPointX.Enabled = False
        Me.ValCalibPointX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ValCalibPointX.Interval = 100
        Me.ValCalibPointX.Location = New System.Drawing.Point(118, 17)
        Me.ValCalibPointX.MaxValue = 99999.999999R
        Me.ValCalibPointX.MinValue = -99999.999999R
        Me.ValCalibPointX.Name = "ValCalibPointX"
        Me.ValCalibPointX.PushChange = 1
        Me.ValCalibPointX.PushMargin = 500
        Me.ValCalibPointX.RefreshWindow = Nothing
        Me.ValCalibPointX.Size = New System.Drawing.Size(172, 25)
        Me.ValCalibPointX.StopChangeEvent = True
        Me.ValCalibPointX.TabIndex = 0
        Me.ValCalibPointX.TextIdent = ""
        Me.ValCalibPointX.TransparentBackground = True
        Me.ValCalibPointX.UnitNo = -1
        Me.ValCalibPointX.Value = 0.0R
        '
        'tabPage2
        '
        Me.tabPage2.Controls.Add(Me.btnReturn)
        Me.tabPage2.Controls.Add(Me.grpDisplay)
        Me.tabPage2.Controls.Add(Me.grpDispColorSetting)
        Me.tabPage2.Controls.Add(Me.grpDispSettting)
        Me.tabPage2.Controls.Add(Me.grpDispPosSetting)
        Me.tabPage2.Controls.Add(Me.grpDispSizeSetting)
        Me.tabPage2.Location = New System.Drawing.Point(4, 23)
        Me.tabPage2.Name = "tabPage2"
        Me.tabPage2.Size = New System.Drawing.Size(1016, 701)
        Me.tabPage2.Text = "表示設定"
        '
        'btnReturn
        '
        Me.btnReturn.BorderColor = System.Drawing.Color.Empty
        Me.btnReturn.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageStyle
        Me.btnReturn.DataIdent = ""
        Me.btnReturn.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.btnReturn.DropDownMenu = Nothing
        Me.btnReturn.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnReturn.Icon = Nothing
        Me.btnReturn.IconDisabled = Nothing
        Me.btnReturn.ImageDisabled = Nothing
        Me.btnReturn.ImageEnabledOFF = Nothing
        Me.btnReturn.ImageEnabledON = Nothing
        Me.btnReturn.Location = New System.Drawing.Point(630, 324)
        Me.btnReturn.Name = "btnReturn"
        Me.btnReturn.RefreshWindow = Nothing
        Me.btnReturn.Size = New System.Drawing.Size(80, 30)
        Me.btnReturn.StopChangeEvent = True
        Me.btnReturn.TabIndex = 282
        Me.btnReturn.Text = "戻る"
        Me.btnReturn.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnReturn.TextIdent = "btnReturn"
        Me.btnReturn.TransparentBackground = False
        Me.btnReturn.UnitNo = -1
        '
        'grpDisplay
        '
        Me.grpDisplay.Controls.Add(Me.lblLineColor)
        Me.grpDisplay.Controls.Add(Me.cmbLineColor)
        Me.grpDisplay.Controls.Add(Me.sldLineWidth)
        Me.grpDisplay.Controls.Add(Me.cmbLineStyle)
        Me.grpDisplay.Controls.Add(Me.lblLineStyle)
        Me.grpDisplay.Controls.Add(Me.clrLineRGB)
        Me.grpDisplay.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDisplay.FrameWidth = 2
        Me.grpDisplay.Location = New System.Drawing.Point(380, 15)
        Me.grpDisplay.Name = "grpDisplay"
        Me.grpDisplay.Size = New System.Drawing.Size(341, 303)
        Me.grpDisplay.TextIdent = "grpDisplay"
        Me.grpDisplay.TitleColor = System.Drawing.Color.Black
        Me.grpDisplay.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDisplay.TitleText = "表示設定"
        Me.grpDisplay.TransparentBackground = False
        '
        'lblLineColor
        '
        Me.lblLineColor.DataIdent = ""
        Me.lblLineColor.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblLineColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblLineColor.Location = New System.Drawing.Point(9, 90)
        Me.lblLineColor.Name = "lblLineColor"
        Me.lblLineColor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLineColor.RefreshWindow = Nothing
        Me.lblLineColor.Size = New System.Drawing.Size(87, 19)
        Me.lblLineColor.StopChangeEvent = True
        Me.lblLineColor.TabIndex = 277
        Me.lblLineColor.Text = "Color　："
        Me.lblLineColor.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLineColor.TextIdent = "lblLineColor"
        Me.lblLineColor.TransparentBackground = True
        Me.lblLineColor.UnitNo = -1
        '
        'cmbLineColor
        '
        Me.cmbLineColor.DataIdent = ""
        Me.cmbLineColor.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.cmbLineColor.Location = New System.Drawing.Point(105, 85)
        Me.cmbLineColor.Name = "cmbLineColor"
        Me.cmbLineColor.RefreshWindow = Nothing
        Me.cmbLineColor.Size = New System.Drawing.Size(220, 23)
        Me.cmbLineColor.TabIndex = 279
        Me.cmbLineColor.UnitNo = -1
        '
        'sldLineWidth
        '
        Me.sldLineWidth.DataIdent = ""
        Me.sldLineWidth.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.sldLineWidth.DecimalDigits = 0
        Me.sldLineWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.sldLineWidth.Interval = 100
        Me.sldLineWidth.LargeChange = 10.0R
        Me.sldLineWidth.Location = New System.Drawing.Point(9, 50)
        Me.sldLineWidth.MaxValue = 10.0R
        Me.sldLineWidth.Measurement = 1.0R
        Me.sldLineWidth.MinValue = 1.0R
        Me.sldLineWidth.Name = "sldLineWidth"
        Me.sldLineWidth.PushMargin = 500
        Me.sldLineWidth.RefreshWindow = Nothing
        Me.sldLineWidth.Size = New System.Drawing.Size(320, 45)
        Me.sldLineWidth.SliderStyle = FZ_CustomControl.ARRAYSTYLE.TEXT
        Me.sldLineWidth.SmallChange = 1.0R
        Me.sldLineWidth.StopChangeEvent = True
        Me.sldLineWidth.TabIndex = 281
        Me.sldLineWidth.TabStop = False
        Me.sldLineWidth.Text = "SliderSet1"
        Me.sldLineWidth.TextIdent = "sldLineWidth"
        Me.sldLineWidth.TickFrequency = 1.0R
        Me.sldLineWidth.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldLineWidth.Title = "Width　："
        Me.sldLineWidth.TrackBarOnly = False
        Me.sldLineWidth.TransparentBackground = True
        Me.sldLineWidth.UnitNo = -1
        '
        'cmbLineStyle
        '
        Me.cmbLineStyle.DataIdent = ""
        Me.cmbLineStyle.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.cmbLineStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbLineStyle.Location = New System.Drawing.Point(105, 20)
        Me.cmbLineStyle.Name = "cmbLineStyle"
        Me.cmbLineStyle.RefreshWindow = Nothing
        Me.cmbLineStyle.Size = New System.Drawing.Size(220, 20)
        Me.cmbLineStyle.TabIndex = 278
        Me.cmbLineStyle.UnitNo = -1
        '
        'lblLineStyle
        '
        Me.lblLineStyle.DataIdent = ""
        Me.lblLineStyle.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblLineStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblLineStyle.Location = New System.Drawing.Point(9, 25)
        Me.lblLineStyle.Name = "lblLineStyle"
        Me.lblLineStyle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLineStyle.RefreshWindow = Nothing
        Me.lblLineStyle.Size = New System.Drawing.Size(87, 19)
        Me.lblLineStyle.StopChangeEvent = True
        Me.lblLineStyle.TabIndex = 275
        Me.lblLineStyle.Text = "Style　："
        Me.lblLineStyle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLineStyle.TextIdent = "lblLineStyle"
        Me.lblLineStyle.TransparentBackground = True
        Me.lblLineStyle.UnitNo = -1
        '
        'clrLineRGB
        '
        Me.clrLineRGB.B = CType(255, Byte)
        Me.clrLineRGB.ColorRangeSupport = True
        Me.clrLineRGB.CompactMode = True
        Me.clrLineRGB.DataIdent = ""
        Me.clrLineRGB.DataIdent_B = ""
        Me.clrLineRGB.DataIdent_G = ""
        Me.clrLineRGB.DataIdent_GB = ""
        Me.clrLineRGB.DataIdent_GG = ""
        Me.clrLineRGB.DataIdent_GR = ""
        Me.clrLineRGB.DataIdent_R = ""
        Me.clrLineRGB.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.clrLineRGB.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.clrLineRGB.G = CType(255, Byte)
        Me.clrLineRGB.GB = CType(5, Byte)
        Me.clrLineRGB.GG = CType(5, Byte)
        Me.clrLineRGB.GR = CType(5, Byte)
        Me.clrLineRGB.ImageWindow = Nothing
        Me.clrLineRGB.Location = New System.Drawing.Point(105, 115)
        Me.clrLineRGB.Name = "clrLineRGB"
        Me.clrLineRGB.R = CType(255, Byte)
        Me.clrLineRGB.RefreshWindow = Nothing
        Me.clrLineRGB.Size = New System.Drawing.Size(225, 175)
        Me.clrLineRGB.StopChangeEvent = True
        Me.clrLineRGB.TabIndex = 273
        Me.clrLineRGB.Text = "clrSetControl"
        Me.clrLineRGB.TextIdent = ""
        Me.clrLineRGB.TransparentBackground = True
        Me.clrLineRGB.UnitNo = -1
        '
        'grpDispColorSetting
        '
        Me.grpDispColorSetting.Controls.Add(Me.btnDataIntervalLine)
        Me.grpDispColorSetting.Controls.Add(Me.picDataIntervalLine4)
        Me.grpDispColorSetting.Controls.Add(Me.picDataIntervalLine2)
        Me.grpDispColorSetting.Controls.Add(Me.picDataIntervalLine1)
        Me.grpDispColorSetting.Controls.Add(Me.picDataIntervalLine3)
        Me.grpDispColorSetting.Controls.Add(Me.picDataIntervalLine)
        Me.grpDispColorSetting.Controls.Add(Me.lblDataIntervalLine)
        Me.grpDispColorSetting.Controls.Add(Me.picGridLine4)
        Me.grpDispColorSetting.Controls.Add(Me.picRealXNegative4)
        Me.grpDispColorSetting.Controls.Add(Me.picGridLine3)
        Me.grpDispColorSetting.Controls.Add(Me.picRealXNegative3)
        Me.grpDispColorSetting.Controls.Add(Me.picRealYPositive4)
        Me.grpDispColorSetting.Controls.Add(Me.picCameraY4)
        Me.grpDispColorSetting.Controls.Add(Me.picRealYNegative4)
        Me.grpDispColorSetting.Controls.Add(Me.picRealXPositive4)
        Me.grpDispColorSetting.Controls.Add(Me.picRealYPositive3)
        Me.grpDispColorSetting.Controls.Add(Me.picCameraY3)
        Me.grpDispColorSetting.Controls.Add(Me.picGridLine2)
        Me.grpDispColorSetting.Controls.Add(Me.picRealXNegative2)
        Me.grpDispColorSetting.Controls.Add(Me.picCameraX4)
        Me.grpDispColorSetting.Controls.Add(Me.picRealYNegative3)
        Me.grpDispColorSetting.Controls.Add(Me.picRealXPositive3)
        Me.grpDispColorSetting.Controls.Add(Me.picRealYPositive2)
        Me.grpDispColorSetting.Controls.Add(Me.picCameraY2)
        Me.grpDispColorSetting.Controls.Add(Me.picGridLine1)
        Me.grpDispColorSetting.Controls.Add(Me.picRealXNegative1)
        Me.grpDispColorSetting.Controls.Add(Me.picRealYNegative2)
        Me.grpDispColorSetting.Controls.Add(Me.picCameraX3)
        Me.grpDispColorSetting.Controls.Add(Me.picRealYPositive1)
        Me.grpDispColorSetting.Controls.Add(Me.picRealXPositive2)
        Me.grpDispColorSetting.Controls.Add(Me.picRealYNegative1)
        Me.grpDispColorSetting.Controls.Add(Me.picCameraY1)
        Me.grpDispColorSetting.Controls.Add(Me.picRealXPositive1)
        Me.grpDispColorSetting.Controls.Add(Me.picCameraX2)
        Me.grpDispColorSetting.Controls.Add(Me.picCameraX1)
        Me.grpDispColorSetting.Controls.Add(Me.btnGridLine)
        Me.grpDispColorSetting.Controls.Add(Me.btnRealYNegative)
        Me.grpDispColorSetting.Controls.Add(Me.btnRealYPositive)
        Me.grpDispColorSetting.Controls.Add(Me.btnRealXNegative)
        Me.grpDispColorSetting.Controls.Add(Me.btnRealXPositive)
        Me.grpDispColorSetting.Controls.Add(Me.btnCameraY)
        Me.grpDispColorSetting.Controls.Add(Me.btnCameraX)
        Me.grpDispColorSetting.Controls.Add(Me.picGridLine)
        Me.grpDispColorSetting.Controls.Add(Me.picRealYNegative)
        Me.grpDispColorSetting.Controls.Add(Me.picRealYPositive)
        Me.grpDispColorSetting.Controls.Add(Me.picRealXNegative)
        Me.grpDispColorSetting.Controls.Add(Me.picRealXPositive)
        Me.grpDispColorSetting.Controls.Add(Me.picCameraX)
        Me.grpDispColorSetting.Controls.Add(Me.lblGridLine)
        Me.grpDispColorSetting.Controls.Add(Me.lblCalibAxisYN)
        Me.grpDispColorSetting.Controls.Add(Me.lblCalibAxisYP)
        Me.grpDispColorSetting.Controls.Add(Me.lblCalibAxisXN)
        Me.grpDispColorSetting.Controls.Add(Me.lblCalibAxisXP)
        Me.grpDispColorSetting.Controls.Add(Me.lblCamAxisY)
        Me.grpDispColorSetting.Controls.Add(Me.lblCamAxisX)
        Me.grpDispColorSetting.Controls.Add(Me.picCameraY)
        Me.grpDispColorSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispColorSetting.FrameWidth = 2
        Me.grpDispColorSetting.Location = New System.Drawing.Point(13, 366)
        Me.grpDispColorSetting.Name = "grpDispColorSetting"
        Me.grpDispColorSetting.Size = New System.Drawing.Size(341, 270)
        Me.grpDispColorSetting.TextIdent = "DispColorSetting"
        Me.grpDispColorSetting.TitleColor = System.Drawing.Color.Black
        Me.grpDispColorSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDispColorSetting.TitleText = "表示色設定"
        Me.grpDispColorSetting.TransparentBackground = False
        '
        'btnDataIntervalLine
        '
        Me.btnDataIntervalLine.BorderColor = System.Drawing.Color.Empty
        Me.btnDataIntervalLine.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageStyle
        Me.btnDataIntervalLine.DataIdent = ""
        Me.btnDataIntervalLine.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.btnDataIntervalLine.DropDownMenu = Nothing
        Me.btnDataIntervalLine.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnDataIntervalLine.Icon = Nothing
        Me.btnDataIntervalLine.IconDisabled = Nothing
        Me.btnDataIntervalLine.ImageDisabled = Nothing
        Me.btnDataIntervalLine.ImageEnabledOFF = Nothing
        Me.btnDataIntervalLine.ImageEnabledON = Nothing
        Me.btnDataIntervalLine.Location = New System.Drawing.Point(266, 237)
        Me.btnDataIntervalLine.Name = "btnDataIntervalLine"
        Me.btnDataIntervalLine.RefreshWindow = Nothing
        Me.btnDataIntervalLine.Size = New System.Drawing.Size(60, 20)
        Me.btnDataIntervalLine.StopChangeEvent = True
        Me.btnDataIntervalLine.TabIndex = 301
        Me.btnDataIntervalLine.Text = "変更"
        Me.btnDataIntervalLine.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDataIntervalLine.TextIdent = "btnChange"
        Me.btnDataIntervalLine.TransparentBackground = False
        Me.btnDataIntervalLine.UnitNo = -1
        '
        'picDataIntervalLine4
        '
        Me.picDataIntervalLine4.Location = New System.Drawing.Point(230, 246)
        Me.picDataIntervalLine4.Name = "picDataIntervalLine4"
        Me.picDataIntervalLine4.Size = New System.Drawing.Size(10, 4)
        '
        'picDataIntervalLine2
        '
        Me.picDataIntervalLine2.Location = New System.Drawing.Point(190, 246)
        Me.picDataIntervalLine2.Name = "picDataIntervalLine2"
        Me.picDataIntervalLine2.Size = New System.Drawing.Size(10, 4)
        '
        'picDataIntervalLine1
        '
        Me.picDataIntervalLine1.Location = New System.Drawing.Point(170, 246)
        Me.picDataIntervalLine1.Name = "picDataIntervalLine1"
        Me.picDataIntervalLine1.Size = New System.Drawing.Size(10, 4)
        '
        'picDataIntervalLine3
        '
        Me.picDataIntervalLine3.Location = New System.Drawing.Point(210, 246)
        Me.picDataIntervalLine3.Name = "picDataIntervalLine3"
        Me.picDataIntervalLine3.Size = New System.Drawing.Size(10, 4)
        '
        'picDataIntervalLine
        '
        Me.picDataIntervalLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.picDataIntervalLine.Location = New System.Drawing.Point(160, 246)
        Me.picDataIntervalLine.Name = "picDataIntervalLine"
        Me.picDataIntervalLine.Size = New System.Drawing.Size(90, 4)
        '
        'lblDataIntervalLine
        '
        Me.lblDataIntervalLine.DataIdent = ""
        Me.lblDataIntervalLine.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblDataIntervalLine.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDataIntervalLine.Location = New System.Drawing.Point(9, 240)
        Me.lblDataIntervalLine.Name = "lblDataIntervalLine"
        Me.lblDataIntervalLine.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataIntervalLine.RefreshWindow = Nothing
        Me.lblDataIntervalLine.Size = New System.Drawing.Size(150, 18)
        Me.lblDataIntervalLine.StopChangeEvent = True
        Me.lblDataIntervalLine.TabIndex = 290
        Me.lblDataIntervalLine.Text = "データ間距離 ："
        Me.lblDataIntervalLine.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDataIntervalLine.TextIdent = "lblDataIntervalLine"
        Me.lblDataIntervalLine.TransparentBackground = True
        Me.lblDataIntervalLine.UnitNo = -1
        '
        'picGridLine4
        '
        Me.picGridLine4.Location = New System.Drawing.Point(230, 216)
        Me.picGridLine4.Name = "picGridLine4"
        Me.picGridLine4.Size = New System.Drawing.Size(10, 4)
        '
        'picRealXNegative4
        '
        Me.picRealXNegative4.Location = New System.Drawing.Point(230, 126)
        Me.picRealXNegative4.Name = "picRealXNegative4"
        Me.picRealXNegative4.Size = New System.Drawing.Size(10, 4)
        '
        'picGridLine3
        '
        Me.picGridLine3.Location = New System.Drawing.Point(210, 216)
        Me.picGridLine3.Name = "picGridLine3"
        Me.picGridLine3.Size = New System.Drawing.Size(10, 4)
        '
        'picRealXNegative3
        '
        Me.picRealXNegative3.Location = New System.Drawing.Point(210, 126)
        Me.picRealXNegative3.Name = "picRealXNegative3"
        Me.picRealXNegative3.Size = New System.Drawing.Size(10, 4)
        '
        'picRealYPositive4
        '
        Me.picRealYPositive4.Location = New System.Drawing.Point(230, 156)
        Me.picRealYPositive4.Name = "picRealYPositive4"
        Me.picRealYPositive4.Size = New System.Drawing.Size(10, 4)
        '
        'picCameraY4
        '
        Me.picCameraY4.Location = New System.Drawing.Point(230, 66)
        Me.picCameraY4.Name = "picCameraY4"
        Me.picCameraY4.Size = New System.Drawing.Size(10, 4)
        '
        'picRealYNegative4
        '
        Me.picRealYNegative4.Location = New System.Drawing.Point(230, 186)
        Me.picRealYNegative4.Name = "picRealYNegative4"
        Me.picRealYNegative4.Size = New System.Drawing.Size(10, 4)
        '
        'picRealXPositive4
        '
        Me.picRealXPositive4.Location = New System.Drawing.Point(230, 96)
        Me.picRealXPositive4.Name = "picRealXPositive4"
        Me.picRealXPositive4.Size = New System.Drawing.Size(10, 4)
        '
        'picRealYPositive3
        '
        Me.picRealYPositive3.Location = New System.Drawing.Point(210, 156)
        Me.picRealYPositive3.Name = "picRealYPositive3"
        Me.picRealYPositive3.Size = New System.Drawing.Size(10, 4)
        '
        'picCameraY3
        '
        Me.picCameraY3.Location = New System.Drawing.Point(210, 66)
        Me.picCameraY3.Name = "picCameraY3"
        Me.picCameraY3.Size = New System.Drawing.Size(10, 4)
        '
        'picGridLine2
        '
        Me.picGridLine2.Location = New System.Drawing.Point(190, 216)
        Me.picGridLine2.Name = "picGridLine2"
        Me.picGridLine2.Size = New System.Drawing.Size(10, 4)
        '
        'picRealXNegative2
        '
        Me.picRealXNegative2.Location = New System.Drawing.Point(190, 126)
        Me.picRealXNegative2.Name = "picRealXNegative2"
        Me.picRealXNegative2.Size = New System.Drawing.Size(10, 4)
        '
        'picCameraX4
        '
        Me.picCameraX4.Location = New System.Drawing.Point(230, 36)
        Me.picCameraX4.Name = "picCameraX4"
        Me.picCameraX4.Size = New System.Drawing.Size(10, 4)
        '
        'picRealYNegative3
        '
        Me.picRealYNegative3.Location = New System.Drawing.Point(210, 186)
        Me.picRealYNegative3.Name = "picRealYNegative3"
        Me.picRealYNegative3.Size = New System.Drawing.Size(10, 4)
        '
        'picRealXPositive3
        '
        Me.picRealXPositive3.Location = New System.Drawing.Point(210, 96)
        Me.picRealXPositive3.Name = "picRealXPositive3"
        Me.picRealXPositive3.Size = New System.Drawing.Size(10, 4)
        '
        'picRealYPositive2
        '
        Me.picRealYPositive2.Location = New System.Drawing.Point(190, 156)
        Me.picRealYPositive2.Name = "picRealYPositive2"
        Me.picRealYPositive2.Size = New System.Drawing.Size(10, 4)
        '
        'picCameraY2
        '
        Me.picCameraY2.Location = New System.Drawing.Point(190, 66)
        Me.picCameraY2.Name = "picCameraY2"
        Me.picCameraY2.Size = New System.Drawing.Size(10, 4)
        '
        'picGridLine1
        '
        Me.picGridLine1.Location = New System.Drawing.Point(170, 216)
        Me.picGridLine1.Name = "picGridLine1"
        Me.picGridLine1.Size = New System.Drawing.Size(10, 4)
        '
        'picRealXNegative1
        '
        Me.picRealXNegative1.Location = New System.Drawing.Point(170, 126)
        Me.picRealXNegative1.Name = "picRealXNegative1"
        Me.picRealXNegative1.Size = New System.Drawing.Size(10, 4)
        '
        'picRealYNegative2
        '
        Me.picRealYNegative2.Location = New System.Drawing.Point(190, 186)
        Me.picRealYNegative2.Name = "picRealYNegative2"
        Me.picRealYNegative2.Size = New System.Drawing.Size(10, 4)
        '
        'picCameraX3
        '
        Me.picCameraX3.Location = New System.Drawing.Point(210, 36)
        Me.picCameraX3.Name = "picCameraX3"
        Me.picCameraX3.Size = New System.Drawing.Size(10, 4)
        '
        'picRealYPositive1
        '
        Me.picRealYPositive1.Location = New System.Drawing.Point(170, 156)
        Me.picRealYPositive1.Name = "picRealYPositive1"
        Me.picRealYPositive1.Size = New System.Drawing.Size(10, 4)
        '
        'picRealXPositive2
        '
        Me.picRealXPositive2.Location = New System.Drawing.Point(190, 96)
        Me.picRealXPositive2.Name = "picRealXPositive2"
        Me.picRealXPositive2.Size = New System.Drawing.Size(10, 4)
        '
        'picRealYNegative1
        '
        Me.picRealYNegative1.Location = New System.Drawing.Point(170, 186)
        Me.picRealYNegative1.Name = "picRealYNegative1"
        Me.picRealYNegative1.Size = New System.Drawing.Size(10, 4)
        '
        'picCameraY1
        '
        Me.picCameraY1.Location = New System.Drawing.Point(170, 66)
        Me.picCameraY1.Name = "picCameraY1"
        Me.picCameraY1.Size = New System.Drawing.Size(10, 4)
        '
        'picRealXPositive1
        '
        Me.picRealXPositive1.Location = New System.Drawing.Point(170, 96)
        Me.picRealXPositive1.Name = "picRealXPositive1"
        Me.picRealXPositive1.Size = New System.Drawing.Size(10, 4)
        '
        'picCameraX2
        '
        Me.picCameraX2.Location = New System.Drawing.Point(190, 36)
        Me.picCameraX2.Name = "picCameraX2"
        Me.picCameraX2.Size = New System.Drawing.Size(10, 4)
        '
        'picCameraX1
        '
        Me.picCameraX1.Location = New System.Drawing.Point(170, 36)
        Me.picCameraX1.Name = "picCameraX1"
        Me.picCameraX1.Size = New System.Drawing.Size(10, 4)
        '
        'btnGridLine
        '
        Me.btnGridLine.BorderColor = System.Drawing.Color.Empty
        Me.btnGridLine.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageStyle
        Me.btnGridLine.DataIdent = ""
        Me.btnGridLine.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.btnGridLine.DropDownMenu = Nothing
        Me.btnGridLine.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnGridLine.Icon = Nothing
        Me.btnGridLine.IconDisabled = Nothing
        Me.btnGridLine.ImageDisabled = Nothing
        Me.btnGridLine.ImageEnabledOFF = Nothing
        Me.btnGridLine.ImageEnabledON = Nothing
        Me.btnGridLine.Location = New System.Drawing.Point(266, 207)
        Me.btnGridLine.Name = "btnGridLine"
        Me.btnGridLine.RefreshWindow = Nothing
        Me.btnGridLine.Size = New System.Drawing.Size(60, 20)
        Me.btnGridLine.StopChangeEvent = True
        Me.btnGridLine.TabIndex = 282
        Me.btnGridLine.Text = "変更"
        Me.btnGridLine.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnGridLine.TextIdent = "btnChange"
        Me.btnGridLine.TransparentBackground = False
        Me.btnGridLine.UnitNo = -1
        '
        'btnRealYNegative
        '
        Me.btnRealYNegative.BorderColor = System.Drawing.Color.Empty
        Me.btnRealYNegative.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageStyle
        Me.btnRealYNegative.DataIdent = ""
        Me.btnRealYNegative.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.btnRealYNegative.DropDownMenu = Nothing
        Me.btnRealYNegative.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnRealYNegative.Icon = Nothing
        Me.btnRealYNegative.IconDisabled = Nothing
        Me.btnRealYNegative.ImageDisabled = Nothing
        Me.btnRealYNegative.ImageEnabledOFF = Nothing
        Me.btnRealYNegative.ImageEnabledON = Nothing
        Me.btnRealYNegative.Location = New System.Drawing.Point(266, 177)
        Me.btnRealYNegative.Name = "btnRealYNegative"
        Me.btnRealYNegative.RefreshWindow = Nothing
        Me.btnRealYNegative.Size = New System.Drawing.Size(60, 20)
        Me.btnRealYNegative.StopChangeEvent = True
        Me.btnRealYNegative.TabIndex = 282
        Me.btnRealYNegative.Text = "変更"
        Me.btnRealYNegative.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRealYNegative.TextIdent = "btnChange"
        Me.btnRealYNegative.TransparentBackground = False
        Me.btnRealYNegative.UnitNo = -1
        '
        'btnRealYPositive
        '
        Me.btnRealYPositive.BorderColor = System.Drawing.Color.Empty
        Me.btnRealYPositive.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageStyle
        Me.btnRealYPositive.DataIdent = ""
        Me.btnRealYPositive.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.btnRealYPositive.DropDownMenu = Nothing
        Me.btnRealYPositive.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnRealYPositive.Icon = Nothing
        Me.btnRealYPositive.IconDisabled = Nothing
        Me.btnRealYPositive.ImageDisabled = Nothing
        Me.btnRealYPositive.ImageEnabledOFF = Nothing
        Me.btnRealYPositive.ImageEnabledON = Nothing
        Me.btnRealYPositive.Location = New System.Drawing.Point(266, 147)
        Me.btnRealYPositive.Name = "btnRealYPositive"
        Me.btnRealYPositive.RefreshWindow = Nothing
        Me.btnRealYPositive.Size = New System.Drawing.Size(60, 20)
        Me.btnRealYPositive.StopChangeEvent = True
        Me.btnRealYPositive.TabIndex = 282
        Me.btnRealYPositive.Text = "変更"
        Me.btnRealYPositive.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRealYPositive.TextIdent = "btnChange"
        Me.btnRealYPositive.TransparentBackground = False
        Me.btnRealYPositive.UnitNo = -1
        '
        'btnRealXNegative
        '
        Me.btnRealXNegative.BorderColor = System.Drawing.Color.Empty
        Me.btnRealXNegative.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageStyle
        Me.btnRealXNegative.DataIdent = ""
        Me.btnRealXNegative.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.btnRealXNegative.DropDownMenu = Nothing
        Me.btnRealXNegative.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnRealXNegative.Icon = Nothing
        Me.btnRealXNegative.IconDisabled = Nothing
        Me.btnRealXNegative.ImageDisabled = Nothing
        Me.btnRealXNegative.ImageEnabledOFF = Nothing
        Me.btnRealXNegative.ImageEnabledON = Nothing
        Me.btnRealXNegative.Location = New System.Drawing.Point(266, 117)
        Me.btnRealXNegative.Name = "btnRealXNegative"
        Me.btnRealXNegative.RefreshWindow = Nothing
        Me.btnRealXNegative.Size = New System.Drawing.Size(60, 20)
        Me.btnRealXNegative.StopChangeEvent = True
        Me.btnRealXNegative.TabIndex = 282
        Me.btnRealXNegative.Text = "変更"
        Me.btnRealXNegative.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRealXNegative.TextIdent = "btnChange"
        Me.btnRealXNegative.TransparentBackground = False
        Me.btnRealXNegative.UnitNo = -1
        '
        'btnRealXPositive
        '
        Me.btnRealXPositive.BorderColor = System.Drawing.Color.Empty
        Me.btnRealXPositive.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageStyle
        Me.btnRealXPositive.DataIdent = ""
        Me.btnRealXPositive.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.btnRealXPositive.DropDownMenu = Nothing
        Me.btnRealXPositive.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnRealXPositive.Icon = Nothing
        Me.btnRealXPositive.IconDisabled = Nothing
        Me.btnRealXPositive.ImageDisabled = Nothing
        Me.btnRealXPositive.ImageEnabledOFF = Nothing
        Me.btnRealXPositive.ImageEnabledON = Nothing
        Me.btnRealXPositive.Location = New System.Drawing.Point(266, 87)
        Me.btnRealXPositive.Name = "btnRealXPositive"
        Me.btnRealXPositive.RefreshWindow = Nothing
        Me.btnRealXPositive.Size = New System.Drawing.Size(60, 20)
        Me.btnRealXPositive.StopChangeEvent = True
        Me.btnRealXPositive.TabIndex = 282
        Me.btnRealXPositive.Text = "変更"
        Me.btnRealXPositive.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRealXPositive.TextIdent = "btnChange"
        Me.btnRealXPositive.TransparentBackground = False
        Me.btnRealXPositive.UnitNo = -1
        '
        'btnCameraY
        '
        Me.btnCameraY.BorderColor = System.Drawing.Color.Empty
        Me.btnCameraY.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageStyle
        Me.btnCameraY.DataIdent = ""
        Me.btnCameraY.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.btnCameraY.DropDownMenu = Nothing
        Me.btnCameraY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCameraY.Icon = Nothing
        Me.btnCameraY.IconDisabled = Nothing
        Me.btnCameraY.ImageDisabled = Nothing
        Me.btnCameraY.ImageEnabledOFF = Nothing
        Me.btnCameraY.ImageEnabledON = Nothing
        Me.btnCameraY.Location = New System.Drawing.Point(266, 57)
        Me.btnCameraY.Name = "btnCameraY"
        Me.btnCameraY.RefreshWindow = Nothing
        Me.btnCameraY.Size = New System.Drawing.Size(60, 20)
        Me.btnCameraY.StopChangeEvent = True
        Me.btnCameraY.TabIndex = 282
        Me.btnCameraY.Text = "変更"
        Me.btnCameraY.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCameraY.TextIdent = "btnChange"
        Me.btnCameraY.TransparentBackground = False
        Me.btnCameraY.UnitNo = -1
        '
        'btnCameraX
        '
        Me.btnCameraX.BorderColor = System.Drawing.Color.Empty
        Me.btnCameraX.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageStyle
        Me.btnCameraX.DataIdent = ""
        Me.btnCameraX.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.btnCameraX.DropDownMenu = Nothing
        Me.btnCameraX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCameraX.Icon = Nothing
        Me.btnCameraX.IconDisabled = Nothing
        Me.btnCameraX.ImageDisabled = Nothing
        Me.btnCameraX.ImageEnabledOFF = Nothing
        Me.btnCameraX.ImageEnabledON = Nothing
        Me.btnCameraX.Location = New System.Drawing.Point(266, 27)
        Me.btnCameraX.Name = "btnCameraX"
        Me.btnCameraX.RefreshWindow = Nothing
        Me.btnCameraX.Size = New System.Drawing.Size(60, 20)
        Me.btnCameraX.StopChangeEvent = True
        Me.btnCameraX.TabIndex = 282
        Me.btnCameraX.Text = "変更"
        Me.btnCameraX.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCameraX.TextIdent = "btnChange"
        Me.btnCameraX.TransparentBackground = False
        Me.btnCameraX.UnitNo = -1
        '
        'picGridLine
        '
        Me.picGridLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.picGridLine.Location = New System.Drawing.Point(160, 216)
        Me.picGridLine.Name = "picGridLine"
        Me.picGridLine.Size = New System.Drawing.Size(90, 4)
        '
        'picRealYNegative
        '
        Me.picRealYNegative.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.picRealYNegative.Location = New System.Drawing.Point(160, 186)
        Me.picRealYNegative.Name = "picRealYNegative"
        Me.picRealYNegative.Size = New System.Drawing.Size(90, 4)
        '
        'picRealYPositive
        '
        Me.picRealYPositive.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.picRealYPositive.Location = New System.Drawing.Point(160, 156)
        Me.picRealYPositive.Name = "picRealYPositive"
        Me.picRealYPositive.Size = New System.Drawing.Size(90, 4)
        '
        'picRealXNegative
        '
        Me.picRealXNegative.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.picRealXNegative.Location = New System.Drawing.Point(160, 126)
        Me.picRealXNegative.Name = "picRealXNegative"
        Me.picRealXNegative.Size = New System.Drawing.Size(90, 4)
        '
        'picRealXPositive
        '
        Me.picRealXPositive.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.picRealXPositive.Location = New System.Drawing.Point(160, 96)
        Me.picRealXPositive.Name = "picRealXPositive"
        Me.picRealXPositive.Size = New System.Drawing.Size(90, 4)
        '
        'picCameraX
        '
        Me.picCameraX.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.picCameraX.Location = New System.Drawing.Point(160, 36)
        Me.picCameraX.Name = "picCameraX"
        Me.picCameraX.Size = New System.Drawing.Size(90, 4)
        '
        'lblGridLine
        '
        Me.lblGridLine.DataIdent = ""
        Me.lblGridLine.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblGridLine.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblGridLine.Location = New System.Drawing.Point(9, 210)
        Me.lblGridLine.Name = "lblGridLine"
        Me.lblGridLine.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblGridLine.RefreshWindow = Nothing
        Me.lblGridLine.Size = New System.Drawing.Size(150, 18)
        Me.lblGridLine.StopChangeEvent = True
        Me.lblGridLine.TabIndex = 273
        Me.lblGridLine.Text = "グリッド線 ："
        Me.lblGridLine.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblGridLine.TextIdent = "GridLine"
        Me.lblGridLine.TransparentBackground = True
        Me.lblGridLine.UnitNo = -1
        '
        'lblCalibAxisYN
        '
        Me.lblCalibAxisYN.DataIdent = ""
        Me.lblCalibAxisYN.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblCalibAxisYN.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCalibAxisYN.Location = New System.Drawing.Point(9, 180)
        Me.lblCalibAxisYN.Name = "lblCalibAxisYN"
        Me.lblCalibAxisYN.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibAxisYN.RefreshWindow = Nothing
        Me.lblCalibAxisYN.Size = New System.Drawing.Size(150, 18)
        Me.lblCalibAxisYN.StopChangeEvent = True
        Me.lblCalibAxisYN.TabIndex = 272
        Me.lblCalibAxisYN.Text = "実座標系(Y軸負) ："
        Me.lblCalibAxisYN.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCalibAxisYN.TextIdent = "CalibAxisYN"
        Me.lblCalibAxisYN.TransparentBackground = True
        Me.lblCalibAxisYN.UnitNo = -1
        '
        'lblCalibAxisYP
        '
        Me.lblCalibAxisYP.DataIdent = ""
        Me.lblCalibAxisYP.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblCalibAxisYP.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCalibAxisYP.Location = New System.Drawing.Point(9, 150)
        Me.lblCalibAxisYP.Name = "lblCalibAxisYP"
        Me.lblCalibAxisYP.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibAxisYP.RefreshWindow = Nothing
        Me.lblCalibAxisYP.Size = New System.Drawing.Size(150, 18)
        Me.lblCalibAxisYP.StopChangeEvent = True
        Me.lblCalibAxisYP.TabIndex = 271
        Me.lblCalibAxisYP.Text = "実座標系(Y軸正) ："
        Me.lblCalibAxisYP.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCalibAxisYP.TextIdent = "CalibAxisYP"
        Me.lblCalibAxisYP.TransparentBackground = True
        Me.lblCalibAxisYP.UnitNo = -1
        '
        'lblCalibAxisXN
        '
        Me.lblCalibAxisXN.DataIdent = ""
        Me.lblCalibAxisXN.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblCalibAxisXN.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCalibAxisXN.Location = New System.Drawing.Point(9, 120)
        Me.lblCalibAxisXN.Name = "lblCalibAxisXN"
        Me.lblCalibAxisXN.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibAxisXN.RefreshWindow = Nothing
        Me.lblCalibAxisXN.Size = New System.Drawing.Size(150, 18)
        Me.lblCalibAxisXN.StopChangeEvent = True
        Me.lblCalibAxisXN.TabIndex = 270
        Me.lblCalibAxisXN.Text = "実座標系(X軸負) ："
        Me.lblCalibAxisXN.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCalibAxisXN.TextIdent = "CalibAxisXN"
        Me.lblCalibAxisXN.TransparentBackground = True
        Me.lblCalibAxisXN.UnitNo = -1
        '
        'lblCalibAxisXP
        '
        Me.lblCalibAxisXP.DataIdent = ""
        Me.lblCalibAxisXP.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblCalibAxisXP.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCalibAxisXP.Location = New System.Drawing.Point(9, 90)
        Me.lblCalibAxisXP.Name = "lblCalibAxisXP"
        Me.lblCalibAxisXP.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalibAxisXP.RefreshWindow = Nothing
        Me.lblCalibAxisXP.Size = New System.Drawing.Size(150, 18)
        Me.lblCalibAxisXP.StopChangeEvent = True
        Me.lblCalibAxisXP.TabIndex = 269
        Me.lblCalibAxisXP.Text = "実座標系(X軸正) ："
        Me.lblCalibAxisXP.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCalibAxisXP.TextIdent = "CalibAxisXP"
        Me.lblCalibAxisXP.TransparentBackground = True
        Me.lblCalibAxisXP.UnitNo = -1
        '
        'lblCamAxisY
        '
        Me.lblCamAxisY.DataIdent = ""
        Me.lblCamAxisY.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblCamAxisY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCamAxisY.Location = New System.Drawing.Point(9, 60)
        Me.lblCamAxisY.Name = "lblCamAxisY"
        Me.lblCamAxisY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCamAxisY.RefreshWindow = Nothing
        Me.lblCamAxisY.Size = New System.Drawing.Size(138, 18)
        Me.lblCamAxisY.StopChangeEvent = True
        Me.lblCamAxisY.TabIndex = 268
        Me.lblCamAxisY.Text = "カメラ座標系(Y軸) ："
        Me.lblCamAxisY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCamAxisY.TextIdent = "CamAxisY"
        Me.lblCamAxisY.TransparentBackground = True
        Me.lblCamAxisY.UnitNo = -1
        '
        'lblCamAxisX
        '
        Me.lblCamAxisX.DataIdent = ""
        Me.lblCamAxisX.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblCamAxisX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCamAxisX.Location = New System.Drawing.Point(9, 30)
        Me.lblCamAxisX.Name = "lblCamAxisX"
        Me.lblCamAxisX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCamAxisX.RefreshWindow = Nothing
        Me.lblCamAxisX.Size = New System.Drawing.Size(138, 18)
        Me.lblCamAxisX.StopChangeEvent = True
        Me.lblCamAxisX.TabIndex = 267
        Me.lblCamAxisX.Text = "カメラ座標系(X軸) ："
        Me.lblCamAxisX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCamAxisX.TextIdent = "CamAxisX"
        Me.lblCamAxisX.TransparentBackground = True
        Me.lblCamAxisX.UnitNo = -1
        '
        'picCameraY
        '
        Me.picCameraY.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.picCameraY.Location = New System.Drawing.Point(160, 66)
        Me.picCameraY.Name = "picCameraY"
        Me.picCameraY.Size = New System.Drawing.Size(90, 4)
        '
        'grpDispSettting
        '
        Me.grpDispSettting.Controls.Add(Me.lstDisplayData)
        Me.grpDispSettting.Controls.Add(Me.lblGridInterval)
        Me.grpDispSettting.Controls.Add(Me.valGridInterval)
        Me.grpDispSettting.Controls.Add(Me.chkDispGridLine)
        Me.grpDispSettting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispSettting.FrameWidth = 2
        Me.grpDispSettting.Location = New System.Drawing.Point(13, 15)
        Me.grpDispSettting.Name = "grpDispSettting"
        Me.grpDispSettting.Size = New System.Drawing.Size(341, 178)
        Me.grpDispSettting.TextIdent = "DispSettting"
        Me.grpDispSettting.TitleColor = System.Drawing.Color.Black
        Me.grpDispSettting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDispSettting.TitleText = "表示設定"
        Me.grpDispSettting.TransparentBackground = False
        '
        'lstDisplayData
        '
        Me.lstDisplayData.CheckBoxes = True
        Me.lstDisplayData.Columns.Add(Me.clmDisplayData)
        lvi0.Checked = True
        lvi0.Text = "表示データ0"
        lvi1.Checked = True
        lvi1.Text = "表示データ1"
        lvi2.Checked = True
        lvi2.Text = "表示データ2"
        lvi3.Checked = True
        lvi3.Text = "表示データ3"
        lvi4.Checked = True
        lvi4.Text = "表示データ4"
        lvi5.Checked = True
        lvi5.Text = "表示データ5"
        lvi6.Checked = True
        lvi6.Text = "表示データ6"
        lvi7.Checked = True
        lvi7.Text = "表示データ7"
        Me.lstDisplayData.Items.AddRange(New System.Windows.Forms.ListViewItem() {lvi0, lvi1, lvi2, lvi3, lvi4, lvi5, lvi6, lvi7})
        Me.lstDisplayData.Location = New System.Drawing.Point(8, 20)
        Me.lstDisplayData.Name = "lstDisplayData"
        Me.lstDisplayData.Size = New System.Drawing.Size(312, 92)
        Me.lstDisplayData.TabIndex = 266
        Me.lstDisplayData.View = System.Windows.Forms.View.Details
        '
        'clmDisplayData
        '
        Me.clmDisplayData.Text = "表示データ"
        Me.clmDisplayData.Width = 280
        '
        'lblGridInterval
        '
        Me.lblGridInterval.DataIdent = ""
        Me.lblGridInterval.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblGridInterval.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblGridInterval.Location = New System.Drawing.Point(31, 148)
        Me.lblGridInterval.Name = "lblGridInterval"
        Me.lblGridInterval.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblGridInterval.RefreshWindow = Nothing
        Me.lblGridInterval.Size = New System.Drawing.Size(114, 18)
        Me.lblGridInterval.StopChangeEvent = True
        Me.lblGridInterval.TabIndex = 265
        Me.lblGridInterval.Text = "グリッド線間隔 ："
        Me.lblGridInterval.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblGridInterval.TextIdent = "GridInterval"
        Me.lblGridInterval.TransparentBackground = True
        Me.lblGridInterval.UnitNo = -1
        '
        'valGridInterval
        '
        Me.valGridInterval.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TEXT
        Me.valGridInterval.DataIdent = ""
        Me.valGridInterval.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.valGridInterval.DecimalDigits = 4
        Me.valGridInterval.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valGridInterval.Interval = 10
        Me.valGridInterval.Location = New System.Drawing.Point(160, 144)
        Me.valGridInterval.MaxValue = 9999.9999R
        Me.valGridInterval.MinValue = 0.0001R
        Me.valGridInterval.Name = "valGridInterval"
        Me.valGridInterval.PushChange = 1
        Me.valGridInterval.PushMargin = 500
        Me.valGridInterval.RefreshWindow = Nothing
        Me.valGridInterval.Size = New System.Drawing.Size(160, 25)
        Me.valGridInterval.StopChangeEvent = True
        Me.valGridInterval.TabIndex = 264
        Me.valGridInterval.TextIdent = ""
        Me.valGridInterval.TransparentBackground = True
        Me.valGridInterval.UnitNo = -1
        Me.valGridInterval.Value = 10.0R
        '
        'chkDispGridLine
        '
        Me.chkDispGridLine.DataIdent = ""
        Me.chkDispGridLine.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.chkDispGridLine.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkDispGridLine.Location = New System.Drawing.Point(9, 123)
        Me.chkDispGridLine.Name = "chkDispGridLine"
        Me.chkDispGridLine.RefreshWindow = Nothing
        Me.chkDispGridLine.Size = New System.Drawing.Size(146, 20)
        Me.chkDispGridLine.TabIndex = 4
        Me.chkDispGridLine.Text = "グリッド線"
        Me.chkDispGridLine.TextIdent = "DispGridLine"
        Me.chkDispGridLine.UnitNo = -1
        Me.chkDispGridLine.ValueOff = 0
        Me.chkDispGridLine.ValueOn = 1
        '
        'grpDispPosSetting
        '
        Me.grpDispPosSetting.Controls.Add(Me.cmbAxisDir)
        Me.grpDispPosSetting.Controls.Add(Me.cmbRotation)
        Me.grpDispPosSetting.Controls.Add(Me.cmbStdAxis)
        Me.grpDispPosSetting.Controls.Add(Me.lblAxisDir)
        Me.grpDispPosSetting.Controls.Add(Me.lblRotation)
        Me.grpDispPosSetting.Controls.Add(Me.lblStdAxis)
        Me.grpDispPosSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispPosSetting.FrameWidth = 2
        Me.grpDispPosSetting.Location = New System.Drawing.Point(13, 249)
        Me.grpDispPosSetting.Name = "grpDispPosSetting"
        Me.grpDispPosSetting.Size = New System.Drawing.Size(341, 115)
        Me.grpDispPosSetting.TextIdent = "DispPosSetting"
        Me.grpDispPosSetting.TitleColor = System.Drawing.Color.Black
        Me.grpDispPosSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDispPosSetting.TitleText = "表示位置設定"
        Me.grpDispPosSetting.TransparentBackground = False
        '
        'cmbAxisDir
        '
        Me.cmbAxisDir.DataIdent = ""
        Me.cmbAxisDir.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.cmbAxisDir.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbAxisDir.Location = New System.Drawing.Point(120, 50)
        Me.cmbAxisDir.Name = "cmbAxisDir"
        Me.cmbAxisDir.RefreshWindow = Nothing
        Me.cmbAxisDir.Size = New System.Drawing.Size(200, 20)
        Me.cmbAxisDir.TabIndex = 267
        Me.cmbAxisDir.UnitNo = -1
        '
        'cmbRotation
        '
        Me.cmbRotation.DataIdent = ""
        Me.cmbRotation.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.cmbRotation.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbRotation.Location = New System.Drawing.Point(120, 80)
        Me.cmbRotation.Name = "cmbRotation"
        Me.cmbRotation.RefreshWindow = Nothing
        Me.cmbRotation.Size = New System.Drawing.Size(200, 20)
        Me.cmbRotation.TabIndex = 267
        Me.cmbRotation.UnitNo = -1
        '
        'cmbStdAxis
        '
        Me.cmbStdAxis.DataIdent = ""
        Me.cmbStdAxis.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.cmbStdAxis.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbStdAxis.Location = New System.Drawing.Point(120, 20)
        Me.cmbStdAxis.Name = "cmbStdAxis"
        Me.cmbStdAxis.RefreshWindow = Nothing
        Me.cmbStdAxis.Size = New System.Drawing.Size(200, 20)
        Me.cmbStdAxis.TabIndex = 267
        Me.cmbStdAxis.UnitNo = -1
        '
        'lblAxisDir
        '
        Me.lblAxisDir.DataIdent = ""
        Me.lblAxisDir.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblAxisDir.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisDir.Location = New System.Drawing.Point(9, 54)
        Me.lblAxisDir.Name = "lblAxisDir"
        Me.lblAxisDir.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisDir.RefreshWindow = Nothing
        Me.lblAxisDir.Size = New System.Drawing.Size(105, 18)
        Me.lblAxisDir.StopChangeEvent = True
        Me.lblAxisDir.TabIndex = 266
        Me.lblAxisDir.Text = "軸方向 ："
        Me.lblAxisDir.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisDir.TextIdent = "AxisDir"
        Me.lblAxisDir.TransparentBackground = True
        Me.lblAxisDir.UnitNo = -1
        '
        'lblRotation
        '
        Me.lblRotation.DataIdent = ""
        Me.lblRotation.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblRotation.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotation.Location = New System.Drawing.Point(9, 84)
        Me.lblRotation.Name = "lblRotation"
        Me.lblRotation.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotation.RefreshWindow = Nothing
        Me.lblRotation.Size = New System.Drawing.Size(105, 18)
        Me.lblRotation.StopChangeEvent = True
        Me.lblRotation.TabIndex = 261
        Me.lblRotation.Text = "回転方向 ："
        Me.lblRotation.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotation.TextIdent = "lblRotation"
        Me.lblRotation.TransparentBackground = True
        Me.lblRotation.UnitNo = -1
        '
        'lblStdAxis
        '
        Me.lblStdAxis.DataIdent = ""
        Me.lblStdAxis.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblStdAxis.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStdAxis.Location = New System.Drawing.Point(9, 24)
        Me.lblStdAxis.Name = "lblStdAxis"
        Me.lblStdAxis.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStdAxis.RefreshWindow = Nothing
        Me.lblStdAxis.Size = New System.Drawing.Size(105, 18)
        Me.lblStdAxis.StopChangeEvent = True
        Me.lblStdAxis.TabIndex = 261
        Me.lblStdAxis.Text = "基準軸 ："
        Me.lblStdAxis.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStdAxis.TextIdent = "StdAxis"
        Me.lblStdAxis.TransparentBackground = True
        Me.lblStdAxis.UnitNo = -1
        '
        'grpDispSizeSetting
        '
        Me.grpDispSizeSetting.Controls.Add(Me.valDispWidth)
        Me.grpDispSizeSetting.Controls.Add(Me.lblDispWidth)
        Me.grpDispSizeSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispSizeSetting.FrameWidth = 2
        Me.grpDispSizeSetting.Location = New System.Drawing.Point(13, 195)
        Me.grpDispSizeSetting.Name = "grpDispSizeSetting"
        Me.grpDispSizeSetting.Size = New System.Drawing.Size(341, 52)
        Me.grpDispSizeSetting.TextIdent = "DispSizeSetting"
        Me.grpDispSizeSetting.TitleColor = System.Drawing.Color.Black
        Me.grpDispSizeSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDispSizeSetting.TitleText = "表示サイズ設定"
        Me.grpDispSizeSetting.TransparentBackground = False
        '
        'valDispWidth
        '
        Me.valDispWidth.AdjustMode = FZ_CustomControl.ARRAYSTYLE.TEXT
        Me.valDispWidth.DataIdent = ""
        Me.valDispWidth.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.valDispWidth.DecimalDigits = 4
        Me.valDispWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valDispWidth.Interval = 100
        Me.valDispWidth.Location = New System.Drawing.Point(160, 18)
        Me.valDispWidth.MaxValue = 9999.9999R
        Me.valDispWidth.MinValue = 0.1R
        Me.valDispWidth.Name = "valDispWidth"
        Me.valDispWidth.PushChange = 1
        Me.valDispWidth.PushMargin = 500
        Me.valDispWidth.RefreshWindow = Nothing
        Me.valDispWidth.Size = New System.Drawing.Size(160, 25)
        Me.valDispWidth.StopChangeEvent = True
        Me.valDispWidth.TabIndex = 263
        Me.valDispWidth.TextIdent = ""
        Me.valDispWidth.TransparentBackground = True
        Me.valDispWidth.UnitNo = -1
        Me.valDispWidth.Value = 640.0R
        '
        'lblDispWidth
        '
        Me.lblDispWidth.DataIdent = ""
        Me.lblDispWidth.DataType = FZ_CustomControl.DATATYPE.DATANON
        Me.lblDispWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDispWidth.Location = New System.Drawing.Point(9, 25)
        Me.lblDispWidth.Name = "lblDispWidth"
        Me.lblDispWidth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDispWidth.RefreshWindow = Nothing
        Me.lblDispWidth.Size = New System.Drawing.Size(146, 20)
        Me.lblDispWidth.StopChangeEvent = True
        Me.lblDispWidth.TabIndex = 261
        Me.lblDispWidth.Text = "表示幅 ："
        Me.lblDispWidth.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDispWidth.TextIdent = "DispWidth"
        Me.lblDispWidth.TransparentBackground = True
        Me.lblDispWidth.UnitNo = -1
        '
        'CalibSupportForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1022, 743)
        Me.ControlBox = False
        Me.Controls.Add(Me.tabControl)
        Me.Controls.Add(Me.tabSwitchBtn)
        Me.Name = "CalibSupportForm"
        Me.Text = "キャリブレーションサポートツール"
        Me.tabControl.ResumeLayout(False)
        Me.tabPage1.ResumeLayout(False)
        Me.grpDataInterval.ResumeLayout(False)
        Me.grpCalibDataSetting.ResumeLayout(False)
        Me.grpCalibData.ResumeLayout(False)
        Me.grpDispDataSetting.ResumeLayout(False)
        Me.grpSpecPoint.ResumeLayout(False)
        Me.tabPage2.ResumeLayout(False)
        Me.grpDisplay.ResumeLayout(False)
        Me.grpDispColorSetting.ResumeLayout(False)
        Me.grpDispSettting.ResumeLayout(False)
        Me.grpDispPosSetting.ResumeLayout(False)
        Me.grpDispSizeSetting.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
