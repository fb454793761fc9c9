Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region " Windows フォーム デザイナで生成されたコード "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabPoint = New System.Windows.Forms.TabPage
        Me.grpDisplay = New FZ_CustomControl.GroupPanel
        Me.btnDispChange = New FZ_CustomControl.ImageButton
        Me.lblthrFreese = New FZ_CustomControl.LabelEx
        Me.grpPointSet = New FZ_CustomControl.GroupPanel
        Me.btnClearPoint = New FZ_CustomControl.ImageButton
        Me.lstPointSet = New System.Windows.Forms.ListView
        Me.btnEditPoint = New FZ_CustomControl.ImageButton
        Me.lblPintMemo = New FZ_CustomControl.LabelEx
        Me.btnDeletePoint = New FZ_CustomControl.ImageButton
        Me.btnMakeCalibPoint = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.imgMain = New FZ_CustomControl.SetupImageWindow
        Me.tabValue = New System.Windows.Forms.TabPage
        Me.grpValueSet = New FZ_CustomControl.GroupPanel
        Me.btnMakeCalibValue = New FZ_CustomControl.ImageButton
        Me.numChangeY = New FZ_CustomControl.NumericBox
        Me.numChangeX = New FZ_CustomControl.NumericBox
        Me.numCameraY = New FZ_CustomControl.NumericBox
        Me.numCameraX = New FZ_CustomControl.NumericBox
        Me.lblChangeY = New FZ_CustomControl.LabelEx
        Me.lblChangeX = New FZ_CustomControl.LabelEx
        Me.lblCameraY = New FZ_CustomControl.LabelEx
        Me.lblCameraX = New FZ_CustomControl.LabelEx
        Me.cmbOrigin = New FZ_CustomControl.ComboBoxEx
        Me.cmbCoordinate = New FZ_CustomControl.ComboBoxEx
        Me.numBai = New FZ_CustomControl.NumericBox
        Me.lblBai = New FZ_CustomControl.LabelEx
        Me.lblOrigin = New FZ_CustomControl.LabelEx
        Me.lblCoordinate = New FZ_CustomControl.LabelEx
        Me.tabSampling = New System.Windows.Forms.TabPage
        Me.grpDispSetSampling = New FZ_CustomControl.GroupPanel
        Me.rdoYRefUnit = New FZ_CustomControl.RadioButtonEx
        Me.rdoXRefUnit = New FZ_CustomControl.RadioButtonEx
        Me.rdoInputImage0 = New FZ_CustomControl.RadioButtonEx
        Me.grpSamplingSet = New FZ_CustomControl.GroupPanel
        Me.lblSamplingMemo = New FZ_CustomControl.LabelEx
        Me.cmbUnitSelectY = New FZ_CustomControl.ComboBoxEx
        Me.cmbUnitSelectX = New FZ_CustomControl.ComboBoxEx
        Me.btnClearSampling = New FZ_CustomControl.ImageButton
        Me.rioSamplingModeSame = New FZ_CustomControl.RadioButtonEx
        Me.rioSamplingModeDiff = New FZ_CustomControl.RadioButtonEx
        Me.lblUnitSelectY = New FZ_CustomControl.LabelEx
        Me.lblUnitSelectX = New FZ_CustomControl.LabelEx
        Me.btnModelY = New FZ_CustomControl.ImageButton
        Me.btnRegionY = New FZ_CustomControl.ImageButton
        Me.btnDeleteSampling = New FZ_CustomControl.ImageButton
        Me.btnEditSampling = New FZ_CustomControl.ImageButton
        Me.btnMakeCalibSampling = New FZ_CustomControl.ImageButton
        Me.lstSamplingSet = New System.Windows.Forms.ListView
        Me.btnModelX = New FZ_CustomControl.ImageButton
        Me.btnSampling = New FZ_CustomControl.ImageButton
        Me.btnRegionX = New FZ_CustomControl.ImageButton
        Me.figSetArea = New FZ_CustomControl.FigureSetControl
        Me.tabDimesion = New System.Windows.Forms.TabPage
        Me.grpDispSetWidth = New FZ_CustomControl.GroupPanel
        Me.rdoWidthRefUnit = New FZ_CustomControl.RadioButtonEx
        Me.rdoInputImage1 = New FZ_CustomControl.RadioButtonEx
        Me.grpDispSetPoint = New FZ_CustomControl.GroupPanel
        Me.rdoPointRefUnit2 = New FZ_CustomControl.RadioButtonEx
        Me.rdoPointRefUnit1 = New FZ_CustomControl.RadioButtonEx
        Me.rdoInputImage2 = New FZ_CustomControl.RadioButtonEx
        Me.grpDimensionSet = New FZ_CustomControl.GroupPanel
        Me.rioDimModePoint = New FZ_CustomControl.RadioButtonEx
        Me.cmbPointUnitNo1 = New FZ_CustomControl.ComboBoxEx
        Me.rioDimModeWidth = New FZ_CustomControl.RadioButtonEx
        Me.lblPointUnitNo1 = New FZ_CustomControl.LabelEx
        Me.lblPointUnitNo2 = New FZ_CustomControl.LabelEx
        Me.numDimLength = New FZ_CustomControl.NumericBox
        Me.cmbPointUnitNo2 = New FZ_CustomControl.ComboBoxEx
        Me.numDimChangeY = New FZ_CustomControl.NumericBox
        Me.btnRegionPoint1 = New FZ_CustomControl.ImageButton
        Me.btnMakeCalibDim = New FZ_CustomControl.ImageButton
        Me.btnModelPoint1 = New FZ_CustomControl.ImageButton
        Me.btnDimSampling = New FZ_CustomControl.ImageButton
        Me.btnRegionPoint2 = New FZ_CustomControl.ImageButton
        Me.numDimChangeX = New FZ_CustomControl.NumericBox
        Me.btnModelPoint2 = New FZ_CustomControl.ImageButton
        Me.btnRegionWidth = New FZ_CustomControl.ImageButton
        Me.cmbDimCoordinate = New FZ_CustomControl.ComboBoxEx
        Me.numDimCameraY = New FZ_CustomControl.NumericBox
        Me.lblDimCoordinate = New FZ_CustomControl.LabelEx
        Me.cmbWidthUnitNo = New FZ_CustomControl.ComboBoxEx
        Me.lblDimOrigin = New FZ_CustomControl.LabelEx
        Me.lblWidthUnitNo = New FZ_CustomControl.LabelEx
        Me.numDimCameraX = New FZ_CustomControl.NumericBox
        Me.cmbDimOrigin = New FZ_CustomControl.ComboBoxEx
        Me.lblDimLength = New FZ_CustomControl.LabelEx
        Me.lblDimCameraY = New FZ_CustomControl.LabelEx
        Me.lblDimChangeY = New FZ_CustomControl.LabelEx
        Me.lblDimChangeX = New FZ_CustomControl.LabelEx
        Me.lblDimCameraX = New FZ_CustomControl.LabelEx
        Me.tabResult = New System.Windows.Forms.TabPage
        Me.grpParamAjust = New FZ_CustomControl.GroupPanel
        Me.lblAjustMessage2 = New FZ_CustomControl.LabelEx
        Me.lblAjustMessage1 = New FZ_CustomControl.LabelEx
        Me.btnCorrectClear = New FZ_CustomControl.ImageButton
        Me.numCorrectCenterY = New FZ_CustomControl.NumericBox
        Me.numCorrectAngleY = New FZ_CustomControl.NumericBox
        Me.numCorrectScaleY = New FZ_CustomControl.NumericBox
        Me.numCorrectCenterX = New FZ_CustomControl.NumericBox
        Me.numCorrectAngleX = New FZ_CustomControl.NumericBox
        Me.numCorrectScaleX = New FZ_CustomControl.NumericBox
        Me.lblCorrectAngleX = New FZ_CustomControl.LabelEx
        Me.lblCorrectScaleX = New FZ_CustomControl.LabelEx
        Me.lblCorrectScaleY = New FZ_CustomControl.LabelEx
        Me.lblCorrectAngleY = New FZ_CustomControl.LabelEx
        Me.lblCorrectCenterX = New FZ_CustomControl.LabelEx
        Me.lblCorrectCenterY = New FZ_CustomControl.LabelEx
        Me.grpAjustCalib = New FZ_CustomControl.GroupPanel
        Me.lblAngleXYVal = New FZ_CustomControl.LabelEx
        Me.lblAngleXY = New FZ_CustomControl.LabelEx
        Me.lblAngleYVal = New FZ_CustomControl.LabelEx
        Me.lblAngleY = New FZ_CustomControl.LabelEx
        Me.lblAngleXVal = New FZ_CustomControl.LabelEx
        Me.lblAngleX = New FZ_CustomControl.LabelEx
        Me.lblCenterYVal = New FZ_CustomControl.LabelEx
        Me.lblCenterXVal = New FZ_CustomControl.LabelEx
        Me.lblCenterY = New FZ_CustomControl.LabelEx
        Me.lblCenterX = New FZ_CustomControl.LabelEx
        Me.lblScaleYVal = New FZ_CustomControl.LabelEx
        Me.lblScaleY = New FZ_CustomControl.LabelEx
        Me.lblScaleXVal = New FZ_CustomControl.LabelEx
        Me.lblScaleX = New FZ_CustomControl.LabelEx
        Me.lblCalibFVal = New FZ_CustomControl.LabelEx
        Me.lblCalibEVal = New FZ_CustomControl.LabelEx
        Me.lblCalibDVal = New FZ_CustomControl.LabelEx
        Me.lblCalibCVal = New FZ_CustomControl.LabelEx
        Me.lblCalibBVal = New FZ_CustomControl.LabelEx
        Me.lblCalibAVal = New FZ_CustomControl.LabelEx
        Me.lblF = New FZ_CustomControl.LabelEx
        Me.lblE = New FZ_CustomControl.LabelEx
        Me.lblD = New FZ_CustomControl.LabelEx
        Me.lblC = New FZ_CustomControl.LabelEx
        Me.lblB = New FZ_CustomControl.LabelEx
        Me.lblA = New FZ_CustomControl.LabelEx
        Me.grpCalib = New FZ_CustomControl.GroupPanel
        Me.lblAlreadyEdit = New FZ_CustomControl.LabelEx
        Me.btnEditEnable = New FZ_CustomControl.ImageButton
        Me.lblAngleXYSrcVal = New FZ_CustomControl.LabelEx
        Me.lblAngleXYSrc = New FZ_CustomControl.LabelEx
        Me.numCalibFSrc = New FZ_CustomControl.NumericBox
        Me.lblAngleYSrcVal = New FZ_CustomControl.LabelEx
        Me.numCalibESrc = New FZ_CustomControl.NumericBox
        Me.numCalibCSrc = New FZ_CustomControl.NumericBox
        Me.numCalibDSrc = New FZ_CustomControl.NumericBox
        Me.lblAngleYSrc = New FZ_CustomControl.LabelEx
        Me.lblAngleXSrcVal = New FZ_CustomControl.LabelEx
        Me.numCalibBSrc = New FZ_CustomControl.NumericBox
        Me.numCalibASrc = New FZ_CustomControl.NumericBox
        Me.lblAngleXSrc = New FZ_CustomControl.LabelEx
        Me.lblCenterYSrcVal = New FZ_CustomControl.LabelEx
        Me.lblCenterXSrcVal = New FZ_CustomControl.LabelEx
        Me.lblCenterYSrc = New FZ_CustomControl.LabelEx
        Me.lblCenterXSrc = New FZ_CustomControl.LabelEx
        Me.lblScaleYSrcVal = New FZ_CustomControl.LabelEx
        Me.lblScaleYSrc = New FZ_CustomControl.LabelEx
        Me.lblScaleXSrcVal = New FZ_CustomControl.LabelEx
        Me.lblScaleXSrc = New FZ_CustomControl.LabelEx
        Me.lblCalibFSrcVal = New FZ_CustomControl.LabelEx
        Me.lblCalibESrcVal = New FZ_CustomControl.LabelEx
        Me.lblCalibDSrcVal = New FZ_CustomControl.LabelEx
        Me.lblCalibCSrcVal = New FZ_CustomControl.LabelEx
        Me.lblCalibBSrcVal = New FZ_CustomControl.LabelEx
        Me.lblCalibASrcVal = New FZ_CustomControl.LabelEx
        Me.lblFSrc = New FZ_CustomControl.LabelEx
        Me.lblESrc = New FZ_CustomControl.LabelEx
        Me.lblDSrc = New FZ_CustomControl.LabelEx
        Me.lblCSrc = New FZ_CustomControl.LabelEx
        Me.lblBSrc = New FZ_CustomControl.LabelEx
        Me.lblASrc = New FZ_CustomControl.LabelEx
        Me.RadioButton3 = New System.Windows.Forms.RadioButton
        Me.RadioButton4 = New System.Windows.Forms.RadioButton
        Me.ImageButton1 = New FZ_CustomControl.ImageButton
        Me.ImageButton2 = New FZ_CustomControl.ImageButton
        Me.ImageButton3 = New FZ_CustomControl.ImageButton
        Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip
        Me.tcNormal.SuspendLayout()
        Me.tabPoint.SuspendLayout()
        Me.grpDisplay.SuspendLayout()
        Me.grpPointSet.SuspendLayout()
        Me.tabValue.SuspendLayout()
        Me.grpValueSet.SuspendLayout()
        Me.tabSampling.SuspendLayout()
        Me.grpDispSetSampling.SuspendLayout()
        Me.grpSamplingSet.SuspendLayout()
        Me.tabDimesion.SuspendLayout()
        Me.grpDispSetWidth.SuspendLayout()
        Me.grpDispSetPoint.SuspendLayout()
        Me.grpDimensionSet.SuspendLayout()
        Me.tabResult.SuspendLayout()
        Me.grpParamAjust.SuspendLayout()
        Me.grpAjustCalib.SuspendLayout()
        Me.grpCalib.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 0
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabPoint)
        Me.tcNormal.Controls.Add(Me.tabValue)
        Me.tcNormal.Controls.Add(Me.tabSampling)
        Me.tcNormal.Controls.Add(Me.tabDimesion)
        Me.tcNormal.Controls.Add(Me.tabResult)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 2
        '
        'tabPoint
        '
        Me.tabPoint.Controls.Add(Me.imgMainToolStrip)
        Me.tabPoint.Controls.Add(Me.grpDisplay)
        Me.tabPoint.Controls.Add(Me.grpPointSet)
        Me.tabPoint.Controls.Add(Me.btnCancel)
        Me.tabPoint.Controls.Add(Me.btnOK)
        Me.tabPoint.Controls.Add(Me.imgMain)
        Me.tabPoint.Location = New System.Drawing.Point(4, 23)
        Me.tabPoint.Name = "tabPoint"
        Me.tabPoint.Size = New System.Drawing.Size(1016, 701)
        Me.tabPoint.TabIndex = 0
        Me.tabPoint.Text = "点指定"
        '
        'grpDisplay
        '
        Me.grpDisplay.Controls.Add(Me.btnDispChange)
        Me.grpDisplay.Controls.Add(Me.lblthrFreese)
        Me.grpDisplay.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDisplay.FrameWidth = 2
        Me.grpDisplay.Location = New System.Drawing.Point(13, 5)
        Me.grpDisplay.Name = "grpDisplay"
        Me.grpDisplay.Size = New System.Drawing.Size(341, 75)
        Me.grpDisplay.TabIndex = 0
        Me.grpDisplay.TextIdent = "grpDisplay"
        Me.grpDisplay.TitleColor = System.Drawing.Color.Black
        Me.grpDisplay.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDisplay.TitleText = "表示"
        Me.grpDisplay.TransparentBackground = False
        '
        'btnDispChange
        '
        Me.btnDispChange.BorderColor = System.Drawing.Color.Empty
        Me.btnDispChange.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnDispChange.DataIdent = "throughDisp"
        Me.btnDispChange.DataType = FZ_CustomControl.DATATYPE.DATATYPE_TOGGLE_BUTTON
        Me.btnDispChange.DropDownMenu = Nothing
        Me.btnDispChange.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDispChange.Icon = Nothing
        Me.btnDispChange.IconDisabled = Nothing
        Me.btnDispChange.ImageDisabled = Nothing
        Me.btnDispChange.ImageEnabledOFF = Nothing
        Me.btnDispChange.ImageEnabledON = Nothing
        Me.btnDispChange.Location = New System.Drawing.Point(209, 19)
        Me.btnDispChange.Name = "btnDispChange"
        Me.btnDispChange.RefreshWindow = Nothing
        Me.btnDispChange.Size = New System.Drawing.Size(111, 40)
        Me.btnDispChange.StopChangeEvent = True
        Me.btnDispChange.TabIndex = 1
        Me.btnDispChange.Text = "表示切替"
        Me.btnDispChange.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDispChange.TextIdent = "btnDispChange"
        Me.btnDispChange.TransparentBackground = True
        Me.btnDispChange.UnitNo = -1
        '
        'lblthrFreese
        '
        Me.lblthrFreese.DataIdent = ""
        Me.lblthrFreese.DataType = FZ_CustomControl.DATATYPE.NON_DATA
        Me.lblthrFreese.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblthrFreese.Location = New System.Drawing.Point(9, 32)
        Me.lblthrFreese.Name = "lblthrFreese"
        Me.lblthrFreese.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblthrFreese.RefreshWindow = Nothing
        Me.lblthrFreese.Size = New System.Drawing.Size(194, 15)
        Me.lblthrFreese.StopChangeEvent = True
        Me.lblthrFreese.TabIndex = 0
        Me.lblthrFreese.Text = "フリーズ画像を表示中"
        Me.lblthrFreese.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblthrFreese.TextIdent = ""
        Me.lblthrFreese.TransparentBackground = True
        Me.lblthrFreese.UnitNo = -1
        '
        'grpPointSet
        '
        Me.grpPointSet.Controls.Add(Me.btnClearPoint)
        Me.grpPointSet.Controls.Add(Me.lstPointSet)
        Me.grpPointSet.Controls.Add(Me.btnEditPoint)
        Me.grpPointSet.Controls.Add(Me.lblPintMemo)
        Me.grpPointSet.Controls.Add(Me.btnDeletePoint)
        Me.grpPointSet.Controls.Add(Me.btnMakeCalibPoint)
        Me.grpPointSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPointSet.FrameWidth = 2
        Me.grpPointSet.Location = New System.Drawing.Point(13, 86)
        Me.grpPointSet.Name = "grpPointSet"
        Me.grpPointSet.Size = New System.Drawing.Size(341, 550)
        Me.grpPointSet.TabIndex = 1
        Me.grpPointSet.TextIdent = "PointSetup"
        Me.grpPointSet.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpPointSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpPointSet.TitleText = "点指定"
        Me.grpPointSet.TransparentBackground = False
        '
        'btnClearPoint
        '
        Me.btnClearPoint.BorderColor = System.Drawing.Color.Empty
        Me.btnClearPoint.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnClearPoint.DataIdent = "clearPoint"
        Me.btnClearPoint.DataType = FZ_CustomControl.DATATYPE.DATATYPE_TOGGLE_BUTTON
        Me.btnClearPoint.DropDownMenu = Nothing
        Me.btnClearPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnClearPoint.Icon = Nothing
        Me.btnClearPoint.IconDisabled = Nothing
        Me.btnClearPoint.ImageDisabled = Nothing
        Me.btnClearPoint.ImageEnabledOFF = Nothing
        Me.btnClearPoint.ImageEnabledON = Nothing
        Me.btnClearPoint.Location = New System.Drawing.Point(9, 496)
        Me.btnClearPoint.Name = "btnClearPoint"
        Me.btnClearPoint.RefreshWindow = Nothing
        Me.btnClearPoint.Size = New System.Drawing.Size(70, 40)
        Me.btnClearPoint.StopChangeEvent = True
        Me.btnClearPoint.TabIndex = 41
        Me.btnClearPoint.Text = "全点削除"
        Me.btnClearPoint.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClearPoint.TextIdent = "btnClear"
        Me.btnClearPoint.TransparentBackground = False
        Me.btnClearPoint.UnitNo = -1
        '
        'lstPointSet
        '
        Me.lstPointSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lstPointSet.Location = New System.Drawing.Point(9, 91)
        Me.lstPointSet.Name = "lstPointSet"
        Me.lstPointSet.Size = New System.Drawing.Size(323, 399)
        Me.lstPointSet.TabIndex = 40
        Me.lstPointSet.UseCompatibleStateImageBehavior = False
        Me.lstPointSet.View = System.Windows.Forms.View.Details
        '
        'btnEditPoint
        '
        Me.btnEditPoint.BorderColor = System.Drawing.Color.Empty
        Me.btnEditPoint.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnEditPoint.DataIdent = "editPoint"
        Me.btnEditPoint.DataType = FZ_CustomControl.DATATYPE.DATATYPE_TOGGLE_BUTTON
        Me.btnEditPoint.DropDownMenu = Nothing
        Me.btnEditPoint.Enabled = False
        Me.btnEditPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnEditPoint.Icon = Nothing
        Me.btnEditPoint.IconDisabled = Nothing
        Me.btnEditPoint.ImageDisabled = Nothing
        Me.btnEditPoint.ImageEnabledOFF = Nothing
        Me.btnEditPoint.ImageEnabledON = Nothing
        Me.btnEditPoint.Location = New System.Drawing.Point(174, 55)
        Me.btnEditPoint.Name = "btnEditPoint"
        Me.btnEditPoint.RefreshWindow = Nothing
        Me.btnEditPoint.Size = New System.Drawing.Size(75, 30)
        Me.btnEditPoint.StopChangeEvent = True
        Me.btnEditPoint.TabIndex = 39
        Me.btnEditPoint.Text = "編集"
        Me.btnEditPoint.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEditPoint.TextIdent = "btnEdit"
        Me.btnEditPoint.TransparentBackground = False
        Me.btnEditPoint.UnitNo = -1
        '
        'lblPintMemo
        '
        Me.lblPintMemo.DataIdent = ""
        Me.lblPintMemo.DataType = FZ_CustomControl.DATATYPE.NON_DATA
        Me.lblPintMemo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPintMemo.Location = New System.Drawing.Point(6, 32)
        Me.lblPintMemo.Name = "lblPintMemo"
        Me.lblPintMemo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPintMemo.RefreshWindow = Nothing
        Me.lblPintMemo.Size = New System.Drawing.Size(253, 16)
        Me.lblPintMemo.StopChangeEvent = True
        Me.lblPintMemo.TabIndex = 37
        Me.lblPintMemo.Text = "画像をクリックすると点が追加されます"
        Me.lblPintMemo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPintMemo.TextIdent = ""
        Me.lblPintMemo.TransparentBackground = True
        Me.lblPintMemo.UnitNo = -1
        '
        'btnDeletePoint
        '
        Me.btnDeletePoint.BorderColor = System.Drawing.Color.Empty
        Me.btnDeletePoint.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnDeletePoint.DataIdent = "deletePoint"
        Me.btnDeletePoint.DataType = FZ_CustomControl.DATATYPE.DATATYPE_TOGGLE_BUTTON
        Me.btnDeletePoint.DropDownMenu = Nothing
        Me.btnDeletePoint.Enabled = False
        Me.btnDeletePoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDeletePoint.Icon = Nothing
        Me.btnDeletePoint.IconDisabled = Nothing
        Me.btnDeletePoint.ImageDisabled = Nothing
        Me.btnDeletePoint.ImageEnabledOFF = Nothing
        Me.btnDeletePoint.ImageEnabledON = Nothing
        Me.btnDeletePoint.Location = New System.Drawing.Point(255, 55)
        Me.btnDeletePoint.Name = "btnDeletePoint"
        Me.btnDeletePoint.RefreshWindow = Nothing
        Me.btnDeletePoint.Size = New System.Drawing.Size(75, 30)
        Me.btnDeletePoint.StopChangeEvent = True
        Me.btnDeletePoint.TabIndex = 38
        Me.btnDeletePoint.Text = "削除"
        Me.btnDeletePoint.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDeletePoint.TextIdent = "btnDelete"
        Me.btnDeletePoint.TransparentBackground = False
        Me.btnDeletePoint.UnitNo = -1
        '
        'btnMakeCalibPoint
        '
        Me.btnMakeCalibPoint.BorderColor = System.Drawing.Color.Empty
        Me.btnMakeCalibPoint.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnMakeCalibPoint.DataIdent = "makeCalibPoint"
        Me.btnMakeCalibPoint.DataType = FZ_CustomControl.DATATYPE.DATATYPE_TOGGLE_BUTTON
        Me.btnMakeCalibPoint.DropDownMenu = Nothing
        Me.btnMakeCalibPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMakeCalibPoint.Icon = Nothing
        Me.btnMakeCalibPoint.IconDisabled = Nothing
        Me.btnMakeCalibPoint.ImageDisabled = Nothing
        Me.btnMakeCalibPoint.ImageEnabledOFF = Nothing
        Me.btnMakeCalibPoint.ImageEnabledON = Nothing
        Me.btnMakeCalibPoint.Location = New System.Drawing.Point(85, 496)
        Me.btnMakeCalibPoint.Name = "btnMakeCalibPoint"
        Me.btnMakeCalibPoint.RefreshWindow = Nothing
        Me.btnMakeCalibPoint.Size = New System.Drawing.Size(247, 40)
        Me.btnMakeCalibPoint.StopChangeEvent = True
        Me.btnMakeCalibPoint.TabIndex = 32
        Me.btnMakeCalibPoint.Text = "キャリブレーションパラメータを作成"
        Me.btnMakeCalibPoint.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMakeCalibPoint.TextIdent = "btnMakeCalib"
        Me.btnMakeCalibPoint.TransparentBackground = False
        Me.btnMakeCalibPoint.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.NON_DATA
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
        Me.btnCancel.TabIndex = 48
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
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.NON_DATA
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
        Me.btnOK.TabIndex = 47
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'imgMain
        '
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.CurrentCursorState = FZ_CustomControl.CursorState.SetupFill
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
        Me.imgMain.magnification = 1.0R
        Me.imgMain.Name = "imgMain"
        Me.imgMain.origin = New System.Drawing.Point(0, 0)
        Me.imgMain.Size = New System.Drawing.Size(640, 480)
        Me.imgMain.subNo = 0
        Me.imgMain.TabIndex = 44
        Me.imgMain.throughDisp = False
        Me.imgMain.TransparentBackground = True
        Me.imgMain.unitNo = -1
        Me.imgMain.ZoomPosX = 0
        Me.imgMain.ZoomPosY = 0
        Me.imgMain.ZoomRate = 100.0R
        '
        'tabValue
        '
        Me.tabValue.Controls.Add(Me.grpValueSet)
        Me.tabValue.Location = New System.Drawing.Point(4, 23)
        Me.tabValue.Name = "tabValue"
        Me.tabValue.Size = New System.Drawing.Size(1016, 701)
        Me.tabValue.TabIndex = 1
        Me.tabValue.Text = "数値指定"
        '
        'grpValueSet
        '
        Me.grpValueSet.Controls.Add(Me.btnMakeCalibValue)
        Me.grpValueSet.Controls.Add(Me.numChangeY)
        Me.grpValueSet.Controls.Add(Me.numChangeX)
        Me.grpValueSet.Controls.Add(Me.numCameraY)
        Me.grpValueSet.Controls.Add(Me.numCameraX)
        Me.grpValueSet.Controls.Add(Me.lblChangeY)
        Me.grpValueSet.Controls.Add(Me.lblChangeX)
        Me.grpValueSet.Controls.Add(Me.lblCameraY)
        Me.grpValueSet.Controls.Add(Me.lblCameraX)
        Me.grpValueSet.Controls.Add(Me.cmbOrigin)
        Me.grpValueSet.Controls.Add(Me.cmbCoordinate)
        Me.grpValueSet.Controls.Add(Me.numBai)
        Me.grpValueSet.Controls.Add(Me.lblBai)
        Me.grpValueSet.Controls.Add(Me.lblOrigin)
        Me.grpValueSet.Controls.Add(Me.lblCoordinate)
        Me.grpValueSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpValueSet.FrameWidth = 2
        Me.grpValueSet.Location = New System.Drawing.Point(13, 86)
        Me.grpValueSet.Name = "grpValueSet"
        Me.grpValueSet.Size = New System.Drawing.Size(341, 336)
        Me.grpValueSet.TabIndex = 0
        Me.grpValueSet.TextIdent = "ValueSetup"
        Me.grpValueSet.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpValueSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpValueSet.TitleText = "数値指定"
        Me.grpValueSet.TransparentBackground = False
        '
        'btnMakeCalibValue
        '
        Me.btnMakeCalibValue.BorderColor = System.Drawing.Color.Empty
        Me.btnMakeCalibValue.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnMakeCalibValue.DataIdent = "makeCalibValue"
        Me.btnMakeCalibValue.DataType = FZ_CustomControl.DATATYPE.DATATYPE_TOGGLE_BUTTON
        Me.btnMakeCalibValue.DropDownMenu = Nothing
        Me.btnMakeCalibValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMakeCalibValue.Icon = Nothing
        Me.btnMakeCalibValue.IconDisabled = Nothing
        Me.btnMakeCalibValue.ImageDisabled = Nothing
        Me.btnMakeCalibValue.ImageEnabledOFF = Nothing
        Me.btnMakeCalibValue.ImageEnabledON = Nothing
        Me.btnMakeCalibValue.Location = New System.Drawing.Point(6, 285)
        Me.btnMakeCalibValue.Name = "btnMakeCalibValue"
        Me.btnMakeCalibValue.RefreshWindow = Nothing
        Me.btnMakeCalibValue.Size = New System.Drawing.Size(323, 40)
        Me.btnMakeCalibValue.StopChangeEvent = True
        Me.btnMakeCalibValue.TabIndex = 50
        Me.btnMakeCalibValue.Text = "キャリブレーションパラメータを作成"
        Me.btnMakeCalibValue.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMakeCalibValue.TextIdent = "btnMakeCalib"
        Me.btnMakeCalibValue.TransparentBackground = False
        Me.btnMakeCalibValue.UnitNo = -1
        '
        'numChangeY
        '
        Me.numChangeY.BackColor = System.Drawing.SystemColors.Window
        Me.numChangeY.DataIdent = "valTransY"
        Me.numChangeY.DataType = FZ_CustomControl.DATATYPE.DATATYPE_SINGLE_VALUE
        Me.numChangeY.DecimalDigits = 4
        Me.numChangeY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numChangeY.ForeColor = System.Drawing.Color.Black
        Me.numChangeY.Location = New System.Drawing.Point(149, 206)
        Me.numChangeY.MaxValue = POS_MAX
        Me.numChangeY.Measurement = 0
        Me.numChangeY.MinValue = -99999.9999R
        Me.numChangeY.Name = "numChangeY"
        Me.numChangeY.RefreshWindow = Nothing
        Me.numChangeY.Size = New System.Drawing.Size(172, 20)
        Me.numChangeY.StopChangeEvent = True
        Me.numChangeY.TabIndex = 49
        Me.numChangeY.TextIdent = ""
        Me.numChangeY.TransparentBackground = False
        Me.numChangeY.UnitNo = -1
        Me.numChangeY.Value = 0
        Me.numChangeY.Visible = False
        '
        'numChangeX
        '
        Me.numChangeX.BackColor = System.Drawing.SystemColors.Window
        Me.numChangeX.DataIdent = "valTransX"
        Me.numChangeX.DataType = FZ_CustomControl.DATATYPE.DATATYPE_SINGLE_VALUE
        Me.numChangeX.DecimalDigits = 4
        Me.numChangeX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numChangeX.ForeColor = System.Drawing.Color.Black
        Me.numChangeX.Location = New System.Drawing.Point(149, 176)
        Me.numChangeX.MaxValue = POS_MAX
        Me.numChangeX.Measurement = 0
        Me.numChangeX.MinValue = -99999.9999R
        Me.numChangeX.Name = "numChangeX"
        Me.numChangeX.RefreshWindow = Nothing
        Me.numChangeX.Size = New System.Drawing.Size(172, 20)
        Me.numChangeX.StopChangeEvent = True
        Me.numChangeX.TabIndex = 48
        Me.numChangeX.TextIdent = ""
        Me.numChangeX.TransparentBackground = False
        Me.numChangeX.UnitNo = -1
        Me.numChangeX.Value = 0
        Me.numChangeX.Visible = False
        '
        'numCameraY
        '
        Me.numCameraY.BackColor = System.Drawing.SystemColors.Window
        Me.numCameraY.DataIdent = "valCameraY"
        Me.numCameraY.DataType = FZ_CustomControl.DATATYPE.DATATYPE_SINGLE_VALUE
        Me.numCameraY.DecimalDigits = 4
        Me.numCameraY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numCameraY.ForeColor = System.Drawing.Color.Black
        Me.numCameraY.Location = New System.Drawing.Point(149, 146)
        Me.numCameraY.MaxValue = POS_MAX
        Me.numCameraY.Measurement = 0
        Me.numCameraY.MinValue = -99999.9999R
        Me.numCameraY.Name = "numCameraY"
        Me.numCameraY.RefreshWindow = Nothing
        Me.numCameraY.Size = New System.Drawing.Size(172, 20)
        Me.numCameraY.StopChangeEvent = True
        Me.numCameraY.TabIndex = 47
        Me.numCameraY.TextIdent = ""
        Me.numCameraY.TransparentBackground = False
        Me.numCameraY.UnitNo = -1
        Me.numCameraY.Value = 0
        Me.numCameraY.Visible = False
        '
        'numCameraX
        '
        Me.numCameraX.BackColor = System.Drawing.SystemColors.Window
        Me.numCameraX.DataIdent = "valCameraX"
        Me.numCameraX.DataType = FZ_CustomControl.DATATYPE.DATATYPE_SINGLE_VALUE
        Me.numCameraX.DecimalDigits = 4
        Me.numCameraX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numCameraX.ForeColor = System.Drawing.Color.Black
        Me.numCameraX.Location = New System.Drawing.Point(149, 116)
        Me.numCameraX.MaxValue = POS_MAX
        Me.numCameraX.Measurement = 0
        Me.numCameraX.MinValue = -99999.9999R
        Me.numCameraX.Name = "numCameraX"
        Me.numCameraX.RefreshWindow = Nothing
        Me.numCameraX.Size = New System.Drawing.Size(172, 20)
        Me.numCameraX.StopChangeEvent = True
        Me.numCameraX.TabIndex = 46
        Me.numCameraX.TextIdent = ""
        Me.numCameraX.TransparentBackground = False
        Me.numCameraX.UnitNo = -1
        Me.numCameraX.Value = 0
        Me.numCameraX.Visible = False
        '
        'lblChangeY
        '
        Me.lblChangeY.DataIdent = ""
        Me.lblChangeY.DataType = FZ_CustomControl.DATATYPE.NON_DATA
        Me.lblChangeY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblChangeY.Location = New System.Drawing.Point(9, 210)
        Me.lblChangeY.Name = "lblChangeY"
        Me.lblChangeY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblChangeY.RefreshWindow = Nothing
        Me.lblChangeY.Size = New System.Drawing.Size(128, 20)
        Me.lblChangeY.StopChangeEvent = True
        Me.lblChangeY.TabIndex = 45
        Me.lblChangeY.Text = "変更後座標Y :"
        Me.lblChangeY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblChangeY.TextIdent = "lblChangeY"
        Me.lblChangeY.TransparentBackground = True
        Me.lblChangeY.UnitNo = -1
        Me.lblChangeY.Visible = False
        '
        'lblChangeX
        '
        Me.lblChangeX.DataIdent = ""
        Me.lblChangeX.DataType = FZ_CustomControl.DATATYPE.NON_DATA
        Me.lblChangeX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblChangeX.Location = New System.Drawing.Point(9, 180)
        Me.lblChangeX.Name = "lblChangeX"
        Me.lblChangeX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblChangeX.RefreshWindow = Nothing
        Me.lblChangeX.Size = New System.Drawing.Size(128, 20)
        Me.lblChangeX.StopChangeEvent = True
        Me.lblChangeX.TabIndex = 44
        Me.lblChangeX.Text = "変更後座標X :"
        Me.lblChangeX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblChangeX.TextIdent = "lblChangeX"
        Me.lblChangeX.TransparentBackground = True
        Me.lblChangeX.UnitNo = -1
        Me.lblChangeX.Visible = False
        '
        'lblCameraY
        '
        Me.lblCameraY.DataIdent = ""
        Me.lblCameraY.DataType = FZ_CustomControl.DATATYPE.NON_DATA
        Me.lblCameraY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCameraY.Location = New System.Drawing.Point(9, 150)
        Me.lblCameraY.Name = "lblCameraY"
        Me.lblCameraY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCameraY.RefreshWindow = Nothing
        Me.lblCameraY.Size = New System.Drawing.Size(128, 20)
        Me.lblCameraY.StopChangeEvent = True
        Me.lblCameraY.TabIndex = 43
        Me.lblCameraY.Text = "カメラ座標Y :"
        Me.lblCameraY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCameraY.TextIdent = "lblCameraY"
        Me.lblCameraY.TransparentBackground = True
        Me.lblCameraY.UnitNo = -1
        Me.lblCameraY.Visible = False
        '
        'lblCameraX
        '
        Me.lblCameraX.DataIdent = ""
        Me.lblCameraX.DataType = FZ_CustomControl.DATATYPE.NON_DATA
        Me.lblCameraX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCameraX.Location = New System.Drawing.Point(9, 120)
        Me.lblCameraX.Name = "lblCameraX"
        Me.lblCameraX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCameraX.RefreshWindow = Nothing
        Me.lblCameraX.Size = New System.Drawing.Size(128, 20)
        Me.lblCameraX.StopChangeEvent = True
        Me.lblCameraX.TabIndex = 42
        Me.lblCameraX.Text = "カメラ座標X :"
        Me.lblCameraX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCameraX.TextIdent = "lblCameraX"
        Me.lblCameraX.TransparentBackground = True
        Me.lblCameraX.UnitNo = -1
        Me.lblCameraX.Visible = False
        '
        'cmbOrigin
        '
        Me.cmbOrigin.DataIdent = "valOrigin"
        Me.cmbOrigin.DataType = FZ_CustomControl.DATATYPE.DATATYPE_SINGLE_VALUE
        Me.cmbOrigin.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbOrigin.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbOrigin.Location = New System.Drawing.Point(149, 55)
        Me.cmbOrigin.Name = "cmbOrigin"
        Me.cmbOrigin.RefreshWindow = Nothing
        Me.cmbOrigin.Size = New System.Drawing.Size(172, 21)
        Me.cmbOrigin.TabIndex = 41
        Me.cmbOrigin.UnitNo = -1
        '
        'cmbCoordinate
        '
        Me.cmbCoordinate.DataIdent = "valCoordinate"
        Me.cmbCoordinate.DataType = FZ_CustomControl.DATATYPE.DATATYPE_SINGLE_VALUE
        Me.cmbCoordinate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbCoordinate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbCoordinate.Location = New System.Drawing.Point(149, 25)
        Me.cmbCoordinate.Name = "cmbCoordinate"
        Me.cmbCoordinate.RefreshWindow = Nothing
        Me.cmbCoordinate.Size = New System.Drawing.Size(172, 21)
        Me.cmbCoordinate.TabIndex = 40
        Me.cmbCoordinate.UnitNo = -1
        '
        'numBai
        '
        Me.numBai.BackColor = System.Drawing.SystemColors.Window
        Me.numBai.DataIdent = "valScale"
        Me.numBai.DataType = FZ_CustomControl.DATATYPE.DATATYPE_SINGLE_VALUE
        Me.numBai.DecimalDigits = 4
        Me.numBai.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numBai.ForeColor = System.Drawing.Color.Black
        Me.numBai.Location = New System.Drawing.Point(149, 86)
        Me.numBai.MaxValue = 9.9999R
        Me.numBai.Measurement = 1
        Me.numBai.MinValue = 0.0001R
        Me.numBai.Name = "numBai"
        Me.numBai.RefreshWindow = Nothing
        Me.numBai.Size = New System.Drawing.Size(172, 20)
        Me.numBai.StopChangeEvent = True
        Me.numBai.TabIndex = 39
        Me.numBai.TextIdent = ""
        Me.numBai.TransparentBackground = False
        Me.numBai.UnitNo = -1
        Me.numBai.Value = 1
        '
        'lblBai
        '
        Me.lblBai.DataIdent = ""
        Me.lblBai.DataType = FZ_CustomControl.DATATYPE.NON_DATA
        Me.lblBai.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblBai.Location = New System.Drawing.Point(9, 90)
        Me.lblBai.Name = "lblBai"
        Me.lblBai.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBai.RefreshWindow = Nothing
        Me.lblBai.Size = New System.Drawing.Size(128, 20)
        Me.lblBai.StopChangeEvent = True
        Me.lblBai.TabIndex = 38
        Me.lblBai.Text = "倍率 :"
        Me.lblBai.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBai.TextIdent = "lblBai"
        Me.lblBai.TransparentBackground = True
        Me.lblBai.UnitNo = -1
        '
        'lblOrigin
        '
        Me.lblOrigin.DataIdent = ""
        Me.lblOrigin.DataType = FZ_CustomControl.DATATYPE.NON_DATA
        Me.lblOrigin.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOrigin.Location = New System.Drawing.Point(9, 60)
        Me.lblOrigin.Name = "lblOrigin"
        Me.lblOrigin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
    End Sub

#End Region

End Class
