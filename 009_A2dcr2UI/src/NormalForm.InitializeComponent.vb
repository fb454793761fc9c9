' InitializeComponent, which Sub New calls: each control on the page that its name and the code point to, bound
' to the unit data the code reads and writes for it. 057 builds this file too, with V400 defined: its screen
' declares partly other controls (read mode, QR code and display settings), placed where its TransformMode moves
' them.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Pages in the order the tab handler counts them: region, measure parameters, reference point, vertical
    ''' reference points, result strings, output. imgMain, its tool strip and OK/Cancel stand on the first page,
    ''' where the tab handler takes them from; the settings fill the column left of the image. Groups that the
    ''' code shows one at a time share a place: the detail and compare string groups (which the code moves onto
    ''' the measure groups it hides), and the direct and unit groups of both reference pages.
    ''' </summary>
    Private Sub InitializeComponent()
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons()
        Me.tcNormal = New System.Windows.Forms.TabControl()
        Me.tabMenu1 = New System.Windows.Forms.TabPage()
        Me.imgMain = New FZ_CustomControl.SetupImageWindow()
        Me.tabMenu2 = New System.Windows.Forms.TabPage()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.figureRegionSetting = New FZ_CustomControl.FigureSetControl()
        Me.tabMenu3 = New System.Windows.Forms.TabPage()
        Me.tabMenu4 = New System.Windows.Forms.TabPage()
        Me.grpMeasureParamSettig = New FZ_CustomControl.GroupPanel()
        Me.cmbCodeType = New FZ_CustomControl.ComboBoxEx()
        Me.lblCodeType = New FZ_CustomControl.LabelEx()
        Me.btnDetailedSetting = New FZ_CustomControl.ImageButton()
        Me.grpDetailsSetting = New FZ_CustomControl.GroupPanel()
        Me.cmbCodeColor = New FZ_CustomControl.ComboBoxEx()
        Me.lblCodeColor = New FZ_CustomControl.LabelEx()
        Me.lblMirrorImage = New FZ_CustomControl.LabelEx()
        Me.cmbMirrorImage = New FZ_CustomControl.ComboBoxEx()
        Me.grpDataMatrix = New FZ_CustomControl.GroupPanel()
        Me.cmbDMShape = New FZ_CustomControl.ComboBoxEx()
        Me.lblDMSize = New FZ_CustomControl.LabelEx()
        Me.lblDMShape = New FZ_CustomControl.LabelEx()
        Me.grpJudgeCondition = New FZ_CustomControl.GroupPanel()
        Me.lblReadStrNum = New FZ_CustomControl.LabelEx()
        Me.lbxReadStrNum = New FZ_CustomControl.LimitBox()
        Me.lblReadStrNumOut = New FZ_CustomControl.LabelEx()
        Me.lblCompStrOut = New FZ_CustomControl.LabelEx()
        Me.lblCompStrNum = New FZ_CustomControl.LabelEx()
        Me.skbJudgeCompStr = New FZ_CustomControl.SoftKeyboard()
        Me.btnMeasureExcute = New FZ_CustomControl.ImageButton()
        Me.grpAllJudgeReflection = New FZ_CustomControl.GroupPanel()
        Me.rdoOverrallJudgeDoNot = New FZ_CustomControl.RadioButtonEx()
        Me.rdoOverallJudgeDo = New FZ_CustomControl.RadioButtonEx()
        Me.grpIndex = New FZ_CustomControl.GroupPanel()
        Me.listIndex = New System.Windows.Forms.ListView()
        Me.clmNo = New System.Windows.Forms.ColumnHeader()
        Me.clmNum = New System.Windows.Forms.ColumnHeader()
        Me.skbResultCompString = New FZ_CustomControl.SoftKeyboard()
        Me.lblIndexF = New FZ_CustomControl.LabelEx()
        Me.lblCompStr = New FZ_CustomControl.LabelEx()
        Me.lblIndex = New FZ_CustomControl.LabelEx()
        Me.grpMeasureExcute = New FZ_CustomControl.GroupPanel()
        Me.lblMeasurement = New FZ_CustomControl.LabelEx()
        Me.btnDetailedSettingBack = New FZ_CustomControl.ImageButton()
        Me.grpCommunicationOutput = New FZ_CustomControl.GroupPanel()
        Me.lblRsHeader = New FZ_CustomControl.LabelEx()
        Me.chkJudgeConpWildcard = New FZ_CustomControl.CheckBoxEx()
        Me.chkConpWildcard = New FZ_CustomControl.CheckBoxEx()
        Me.btnTeaching = New FZ_CustomControl.ImageButton()
        Me.lblTimeout = New FZ_CustomControl.LabelEx()
        Me.numTimeout = New FZ_CustomControl.NumericBox()
        Me.grpErrorOutput = New FZ_CustomControl.GroupPanel()
        Me.chkErrorOut = New FZ_CustomControl.CheckBoxEx()
        Me.chkOutNG = New FZ_CustomControl.CheckBoxEx()
        Me.grpReadCharOutput = New FZ_CustomControl.GroupPanel()
        Me.chkCodeQualityOutput = New FZ_CustomControl.CheckBoxEx()
        Me.lblFCSFlag = New FZ_CustomControl.LabelEx()
        Me.lblRsFooter = New FZ_CustomControl.LabelEx()
        Me.cmbRsHeader = New FZ_CustomControl.ComboBoxEx()
        Me.rdoFCSNone = New FZ_CustomControl.RadioButtonEx()
        Me.rdoFCSExist = New FZ_CustomControl.RadioButtonEx()
        Me.cmbRsFooter = New FZ_CustomControl.ComboBoxEx()
        Me.cmbCharLength = New FZ_CustomControl.ComboBoxEx()
        Me.chkOutputRangeSpecify = New FZ_CustomControl.CheckBoxEx()
        Me.lbxOutputRangeSpecify = New FZ_CustomControl.LimitBox()
        Me.grpFcsFlag = New FZ_CustomControl.GroupPanel()
        Me.skbErrorMessage = New FZ_CustomControl.SoftKeyboard()
        Me.chkOutCharIOFlag = New FZ_CustomControl.CheckBoxEx()
        Me.chkCharLength = New FZ_CustomControl.CheckBoxEx()
        Me.vscJudgeGrade0NS = New FZ_CustomControl.ValueSetControl()
        Me.lblIntegratedQuality = New FZ_CustomControl.LabelEx()
        Me.lblIntegratedQualityScore = New FZ_CustomControl.LabelEx()
        Me.lblFigureReset = New FZ_CustomControl.LabelEx()
        Me.chkReplaceGS = New FZ_CustomControl.CheckBoxEx()
        Me.grpReplaceGS = New FZ_CustomControl.GroupPanel()
        Me.lblReplaceString = New FZ_CustomControl.LabelEx()
        Me.skbReplaceString = New FZ_CustomControl.SoftKeyboard()
        Me.tabRefPoint = New System.Windows.Forms.TabPage()
        Me.grpOutPutValue = New FZ_CustomControl.GroupPanel()
        Me.chkOutPutCoordinate = New FZ_CustomControl.CheckBoxEx()
        Me.lblOutPutValueTH = New FZ_CustomControl.LabelEx()
        Me.lblOutPutValueY = New FZ_CustomControl.LabelEx()
        Me.lblOutPutValueX = New FZ_CustomControl.LabelEx()
        Me.lblTH = New FZ_CustomControl.LabelEx()
        Me.lblY = New FZ_CustomControl.LabelEx()
        Me.lblX = New FZ_CustomControl.LabelEx()
        Me.grpRefUnit = New FZ_CustomControl.GroupPanel()
        Me.ucbRefUnit = New FZ_CustomControl.UnitComboBox()
        Me.chkRefDataSetting = New FZ_CustomControl.CheckBoxEx()
        Me.grpRefType = New FZ_CustomControl.GroupPanel()
        Me.rdoRefUnitType = New FZ_CustomControl.RadioButtonEx()
        Me.rdoRefDirectType = New FZ_CustomControl.RadioButtonEx()
        Me.btnMeasureRef = New FZ_CustomControl.ImageButton()
        Me.grpRefPos = New FZ_CustomControl.GroupPanel()
        Me.vscAngle = New FZ_CustomControl.ValueSetControl()
        Me.lblPosition = New FZ_CustomControl.LabelEx()
        Me.lblAngle = New FZ_CustomControl.LabelEx()
        Me.stdsetRefPos = New FZ_CustomControl.StandardSet()
        Me.tabVerRefPoint = New System.Windows.Forms.TabPage()
        Me.grpVerRefType = New FZ_CustomControl.GroupPanel()
        Me.rdoVerRefUnitType = New FZ_CustomControl.RadioButtonEx()
        Me.rdoVerRefDirectType = New FZ_CustomControl.RadioButtonEx()
        Me.grpOutPutVerValue = New FZ_CustomControl.GroupPanel()
        Me.chkVerOutPutCoordinate = New FZ_CustomControl.CheckBoxEx()
        Me.lblOutPutValueSXB = New FZ_CustomControl.LabelEx()
        Me.lblOutPutValueSYA = New FZ_CustomControl.LabelEx()
        Me.lblOutPutValueSXA = New FZ_CustomControl.LabelEx()
        Me.lblSYA = New FZ_CustomControl.LabelEx()
        Me.lblSXA = New FZ_CustomControl.LabelEx()
        Me.btnMeasureVerRef = New FZ_CustomControl.ImageButton()
        Me.grpVerRefPos = New FZ_CustomControl.GroupPanel()
        Me.lblRefSetNoVal = New FZ_CustomControl.LabelEx()
        Me.lblReferenceY = New FZ_CustomControl.LabelEx()
        Me.lblReferenceX = New FZ_CustomControl.LabelEx()
        Me.lblStdSetNo = New FZ_CustomControl.LabelEx()
        Me.grpRefPosEditFig = New FZ_CustomControl.GroupPanel()
        Me.vscVerRefPosY = New FZ_CustomControl.ValueSetControl()
        Me.vscVerRefPosX = New FZ_CustomControl.ValueSetControl()
        Me.grpVerRefUnit = New FZ_CustomControl.GroupPanel()
        Me.ucbVerRefUnitA = New FZ_CustomControl.UnitComboBox()
        Me.lblSXB = New FZ_CustomControl.LabelEx()
        Me.lblSYD = New FZ_CustomControl.LabelEx()
        Me.lblOutPutValueSYD = New FZ_CustomControl.LabelEx()
        Me.lblSXD = New FZ_CustomControl.LabelEx()
        Me.lblOutPutValueSXD = New FZ_CustomControl.LabelEx()
        Me.lblSYC = New FZ_CustomControl.LabelEx()
        Me.lblOutPutValueSYC = New FZ_CustomControl.LabelEx()
        Me.lblSXC = New FZ_CustomControl.LabelEx()
        Me.lblOutPutValueSXC = New FZ_CustomControl.LabelEx()
        Me.lblSYB = New FZ_CustomControl.LabelEx()
        Me.lblOutPutValueSYB = New FZ_CustomControl.LabelEx()
        Me.lvVerReferencePos = New System.Windows.Forms.ListView()
        Me.ucbVerRefUnitD = New FZ_CustomControl.UnitComboBox()
        Me.ucbVerRefUnitC = New FZ_CustomControl.UnitComboBox()
        Me.ucbVerRefUnitB = New FZ_CustomControl.UnitComboBox()
        Me.lblVerRefUnitD = New FZ_CustomControl.LabelEx()
        Me.lblVerRefUnitC = New FZ_CustomControl.LabelEx()
        Me.lblVerRefUnitB = New FZ_CustomControl.LabelEx()
        Me.lblVerRefUnitA = New FZ_CustomControl.LabelEx()
        Me.cmbDispColor = New FZ_CustomControl.ComboBoxEx()
        Me.lblDispSize = New FZ_CustomControl.LabelEx()
        Me.lblDispColor = New FZ_CustomControl.LabelEx()
        Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip()
#If V400 Then
        Me.grpCommon = New FZ_CustomControl.GroupPanel()
        Me.lblCodeLength = New FZ_CustomControl.LabelEx()
        Me.cmbDMSizeSquare = New FZ_CustomControl.ComboBoxEx()
        Me.cmbDMSizeRectangle = New FZ_CustomControl.ComboBoxEx()
        Me.grpQRCode = New FZ_CustomControl.GroupPanel()
        Me.lblQRSize = New FZ_CustomControl.LabelEx()
        Me.lblQRModel = New FZ_CustomControl.LabelEx()
        Me.cmbQRSize = New FZ_CustomControl.ComboBoxEx()
        Me.cmbQRModel = New FZ_CustomControl.ComboBoxEx()
        Me.rdoEthernet = New FZ_CustomControl.RadioButtonEx()
        Me.rdoSerial = New FZ_CustomControl.RadioButtonEx()
        Me.grpDispSetting = New FZ_CustomControl.GroupPanel()
        Me.cmbDispSize = New FZ_CustomControl.ValueSetControl()
        Me.chkResultCharDisp = New FZ_CustomControl.CheckBoxEx()
        Me.numCodeLength = New FZ_CustomControl.NumericBox()
        Me.cmbSpeedMode = New FZ_CustomControl.ComboBoxEx()
        Me.lblSpeedMode = New FZ_CustomControl.LabelEx()
        Me.cmbQREccLevel = New FZ_CustomControl.ComboBoxEx()
        Me.lblQREccLevel = New FZ_CustomControl.LabelEx()
        Me.cmbQRShape = New FZ_CustomControl.ComboBoxEx()
        Me.chkCharOutput = New FZ_CustomControl.CheckBoxEx()
        Me.grpOutputDevice = New FZ_CustomControl.GroupPanel()
        Me.chkCodeLengthAuto = New FZ_CustomControl.CheckBoxEx()
        Me.lblMagnify = New FZ_CustomControl.LabelEx()
        Me.valMagnify = New FZ_CustomControl.ValueSetControl()
        Me.chkQZ = New FZ_CustomControl.CheckBoxEx()
        Me.chkMagnifyAuto = New FZ_CustomControl.CheckBoxEx()
        Me.grpQualityDispSetting = New FZ_CustomControl.GroupPanel()
        Me.chkCodeQualityDisp = New FZ_CustomControl.CheckBoxEx()
        Me.grpReadMode = New FZ_CustomControl.GroupPanel()
        Me.rdoDPM = New FZ_CustomControl.RadioButtonEx()
        Me.rdoNormal = New FZ_CustomControl.RadioButtonEx()
        Me.grpMicroQR = New FZ_CustomControl.GroupPanel()
        Me.cmbMicroQRSize = New FZ_CustomControl.ComboBoxEx()
        Me.cmbMicroQREccLevel = New FZ_CustomControl.ComboBoxEx()
        Me.lblMicroQRSize = New FZ_CustomControl.LabelEx()
        Me.lblMicroQREccLevel = New FZ_CustomControl.LabelEx()
        Me.grpCommon2 = New FZ_CustomControl.GroupPanel()
#Else
        Me.cmbDMSize = New FZ_CustomControl.ComboBoxEx()
        Me.grpGradeSetting = New FZ_CustomControl.GroupPanel()
        Me.cmbGradeType = New FZ_CustomControl.ComboBoxEx()
        Me.lblCellSize = New FZ_CustomControl.LabelEx()
        Me.lblPixel = New FZ_CustomControl.LabelEx()
        Me.lblCellSizeValue = New FZ_CustomControl.LabelEx()
        Me.grpResultDisp = New FZ_CustomControl.GroupPanel()
        Me.chkResultDisp = New FZ_CustomControl.CheckBoxEx()
        Me.vscDispSize = New FZ_CustomControl.ValueSetControl()
        Me.chkErrorCellDisp = New FZ_CustomControl.CheckBoxEx()
        Me.grpCompSetting = New FZ_CustomControl.GroupPanel()
        Me.btnCmpStrSettingBack = New FZ_CustomControl.ImageButton()
        Me.lblReadStrValue = New FZ_CustomControl.LabelEx()
        Me.lblReadStrCount = New FZ_CustomControl.LabelEx()
        Me.lblReadStrC = New FZ_CustomControl.LabelEx()
        Me.lblReadStr = New FZ_CustomControl.LabelEx()
        Me.lblCmpStrC = New FZ_CustomControl.LabelEx()
        Me.lblCmpStrValue = New FZ_CustomControl.LabelEx()
        Me.lblCmpStr = New FZ_CustomControl.LabelEx()
        Me.lblCmpStrCount = New FZ_CustomControl.LabelEx()
        Me.btnJudgeCompStr = New FZ_CustomControl.ImageButton()
        Me.btnResultCompString = New FZ_CustomControl.ImageButton()
        Me.txbReadStr = New FZ_CustomControl.TextBoxEx()
        Me.txbJudgeCompStr = New FZ_CustomControl.TextBoxEx()
        Me.btnShowKeyBord = New FZ_CustomControl.ImageButton()
        Me.chkDMRE_Reading = New FZ_CustomControl.CheckBoxEx()
#End If
        Me.SuspendLayout()
        '
        'tsbNormal, tcNormal
        '
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.SetBounds(0, 0, 1024, 28)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SetBounds(0, 28, 1024, 728)
        '
        'tabMenu1: the read region
        '
        Me.tabMenu1.Name = "tabMenu1"
        Me.figureRegionSetting.Name = "figureRegionSetting"
        Me.figureRegionSetting.SetBounds(13, 15, 320, 420)
        Me.figureRegionSetting.DataIdentNum_Figure = 0
        Me.imgMain.Name = "imgMain"
        Me.imgMain.SetBounds(373, 15, 640, 480)
        Me.imgMainToolStrip.Name = "imgMainToolStrip"
        Me.imgMainToolStrip.SetBounds(373, 497, 640, 28)
        Me.imgMainToolStrip.ImageWindow = Me.imgMain
        Me.btnOK.Name = "btnOK"
        Me.btnOK.SetBounds(201, 655, 80, 40)
        Me.btnOK.Text = "OK"
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.SetBounds(287, 655, 80, 40)
        Me.btnCancel.Text = "Cancel"
        Me.tabMenu1.Controls.AddRange(New Control() {Me.figureRegionSetting, Me.imgMain, Me.imgMainToolStrip, Me.btnOK, Me.btnCancel})
        '
        'tabMenu2: measure parameters
        '
        Me.tabMenu2.Name = "tabMenu2"
        Me.grpMeasureParamSettig.Name = "grpMeasureParamSettig"
        Me.grpMeasureParamSettig.TitleText = "Measurement parameters"
        Me.lblCodeType.Name = "lblCodeType"
        Me.lblCodeType.SetBounds(9, 27, 170, 16)
        Me.lblCodeType.Text = "Code type"
        Me.cmbCodeType.Name = "cmbCodeType"
        Me.cmbCodeType.SetBounds(188, 24, 140, 21)
        Me.cmbCodeType.DataIdent = "code_type"
        Me.btnTeaching.Name = "btnTeaching"
        Me.btnTeaching.SetBounds(9, 52, 94, 24)
        Me.btnTeaching.Text = "Teach"
        Me.btnDetailedSetting.Name = "btnDetailedSetting"
        Me.btnDetailedSetting.SetBounds(234, 52, 94, 24)
        Me.btnDetailedSetting.Text = "Details"
        Me.grpMeasureParamSettig.Controls.AddRange(New Control() {Me.lblCodeType, Me.cmbCodeType, Me.btnTeaching, Me.btnDetailedSetting})
        Me.grpReplaceGS.Name = "grpReplaceGS"
        Me.grpReplaceGS.TitleText = "GS replacement"
        Me.chkReplaceGS.Name = "chkReplaceGS"
        Me.chkReplaceGS.Text = "Replace GS"
        Me.chkReplaceGS.DataIdent = "replaceGS"
        Me.lblReplaceString.Name = "lblReplaceString"
        Me.lblReplaceString.Text = "Replace with"
        Me.skbReplaceString.Name = "skbReplaceString"
        Me.skbReplaceString.DataIdent = "replaceString"
        Me.grpMeasureExcute.Name = "grpMeasureExcute"
        Me.lblMeasurement.Name = "lblMeasurement"
        Me.lblMeasurement.SetBounds(9, 7, 200, 16)
        Me.lblMeasurement.Text = "Measure with these settings"
        Me.btnMeasureExcute.Name = "btnMeasureExcute"
        Me.btnMeasureExcute.SetBounds(234, 3, 94, 24)
        Me.btnMeasureExcute.Text = "Measure"
        Me.grpMeasureExcute.Controls.AddRange(New Control() {Me.lblMeasurement, Me.btnMeasureExcute})
        Me.grpJudgeCondition.Name = "grpJudgeCondition"
        Me.grpJudgeCondition.TitleText = "Judgement condition"
        Me.lblReadStrNum.Name = "lblReadStrNum"
        Me.lblReadStrNum.SetBounds(9, 24, 170, 16)
        Me.lblReadStrNum.Text = "Characters read"
        Me.lblReadStrNumOut.Name = "lblReadStrNumOut"
        Me.lblReadStrNumOut.SetBounds(188, 24, 140, 16)
        Me.lbxReadStrNum.Name = "lbxReadStrNum"
        Me.lbxReadStrNum.SetBounds(178, 44, 150, 20)
        Me.lbxReadStrNum.DataIdentLow = "lowerCharNum"
        Me.lbxReadStrNum.DataIdentUpp = "upperCharNum"
        Me.lbxReadStrNum.MinValue = 0
        Me.lbxReadStrNum.MaxValue = 3200
        Me.lblCompStrNum.Name = "lblCompStrNum"
        Me.lblCompStrNum.SetBounds(9, 70, 170, 16)
        Me.lblCompStrNum.Text = "String read"
        Me.lblCompStrOut.Name = "lblCompStrOut"
        Me.lblCompStrOut.SetBounds(9, 94, 319, 16)
        Me.skbJudgeCompStr.Name = "skbJudgeCompStr"
        Me.skbJudgeCompStr.SetBounds(9, 114, 319, 20)
        Me.skbJudgeCompStr.DataIdent = "judgeCompString"
        Me.chkJudgeConpWildcard.Name = "chkJudgeConpWildcard"
        Me.chkJudgeConpWildcard.SetBounds(9, 140, 319, 21)
        Me.chkJudgeConpWildcard.Text = "Use * and ? as wildcards"
        Me.chkJudgeConpWildcard.DataIdent = "judgeCompWildcard"
        Me.lblIntegratedQuality.Name = "lblIntegratedQuality"
        Me.lblIntegratedQuality.SetBounds(9, 170, 170, 16)
        Me.lblIntegratedQuality.Text = "Overall grade"
        Me.lblIntegratedQualityScore.Name = "lblIntegratedQualityScore"
        Me.lblIntegratedQualityScore.SetBounds(188, 170, 140, 16)
        Me.vscJudgeGrade0NS.Name = "vscJudgeGrade0NS"
        Me.vscJudgeGrade0NS.SetBounds(188, 190, 140, 25)
        Me.vscJudgeGrade0NS.DataIdent = "lowerOverallGrade"
        Me.vscJudgeGrade0NS.MinValue = 0
        Me.vscJudgeGrade0NS.MaxValue = 4
        Me.vscJudgeGrade0NS.DecimalDigits = 1
        Me.vscJudgeGrade0NS.PushChange = 0.1
        Me.grpJudgeCondition.Controls.AddRange(New Control() {Me.lblReadStrNum, Me.lblReadStrNumOut, Me.lbxReadStrNum, Me.lblCompStrNum, Me.lblCompStrOut, Me.skbJudgeCompStr, Me.chkJudgeConpWildcard, Me.lblIntegratedQuality, Me.lblIntegratedQualityScore, Me.vscJudgeGrade0NS})
        Me.lblFigureReset.Name = "lblFigureReset"
        Me.lblFigureReset.SetBounds(373, 530, 640, 20)
        Me.lblFigureReset.Text = "Figure reset"
        Me.grpDetailsSetting.Name = "grpDetailsSetting"
        Me.grpDetailsSetting.TitleText = "Detail settings"
        Me.grpDetailsSetting.Visible = False
        Me.lblCodeColor.Name = "lblCodeColor"
        Me.lblCodeColor.Text = "Code colour"
        Me.cmbCodeColor.Name = "cmbCodeColor"
        Me.cmbCodeColor.DataIdent = "code_color"
        Me.lblMirrorImage.Name = "lblMirrorImage"
        Me.lblMirrorImage.Text = "Mirror image"
        Me.cmbMirrorImage.Name = "cmbMirrorImage"
        Me.cmbMirrorImage.DataIdent = "mirrorimage"
        Me.lblTimeout.Name = "lblTimeout"
        Me.lblTimeout.Text = "Timeout [ms]"
        Me.numTimeout.Name = "numTimeout"
        Me.numTimeout.DataIdent = "timeout"
        Me.numTimeout.MinValue = 0
        Me.numTimeout.MaxValue = 9999
        Me.grpDataMatrix.Name = "grpDataMatrix"
        Me.grpDataMatrix.TitleText = "Data Matrix"
        Me.lblDMShape.Name = "lblDMShape"
        Me.lblDMShape.SetBounds(9, 27, 160, 16)
        Me.lblDMShape.Text = "Shape"
        Me.cmbDMShape.Name = "cmbDMShape"
        Me.cmbDMShape.DataIdent = "dm_shape"
        Me.lblDMSize.Name = "lblDMSize"
        Me.lblDMSize.SetBounds(9, 54, 160, 16)
        Me.lblDMSize.Text = "Size"
        Me.btnDetailedSettingBack.Name = "btnDetailedSettingBack"
        Me.btnDetailedSettingBack.Text = "Back"
#If V400 Then
        Me.grpReadMode.Name = "grpReadMode"
        Me.grpReadMode.SetBounds(13, 15, 341, 55)
        Me.grpReadMode.TitleText = "Read mode"
        Me.rdoNormal.Name = "rdoNormal"
        Me.rdoNormal.SetBounds(15, 26, 150, 21)
        Me.rdoNormal.Text = "Normal"
        Me.rdoNormal.DataIdent = "readMode"
        Me.rdoNormal.Value = 0
        Me.rdoDPM.Name = "rdoDPM"
        Me.rdoDPM.SetBounds(188, 26, 140, 21)
        Me.rdoDPM.Text = "DPM"
        Me.rdoDPM.DataIdent = "readMode"
        Me.rdoDPM.Value = 1
        Me.grpReadMode.Controls.AddRange(New Control() {Me.rdoNormal, Me.rdoDPM})
        Me.grpMeasureParamSettig.SetBounds(13, 72, 341, HEIGHT_GRPMEASUREPARAMSETTIG_NEW)
        Me.lblMagnify.Name = "lblMagnify"
        Me.lblMagnify.SetBounds(9, 83, 100, 16)
        Me.lblMagnify.Text = "Magnification"
        Me.chkMagnifyAuto.Name = "chkMagnifyAuto"
        Me.chkMagnifyAuto.SetBounds(112, 80, 70, 21)
        Me.chkMagnifyAuto.Text = "Auto"
        Me.chkMagnifyAuto.DataIdent = "magnifyAuto"
        Me.valMagnify.Name = "valMagnify"
        Me.valMagnify.SetBounds(188, 80, 140, 25)
        Me.valMagnify.DataIdent = "magnifyLevel"
        Me.valMagnify.MinValue = 1
        Me.valMagnify.MaxValue = 2
        Me.grpMeasureParamSettig.Controls.AddRange(New Control() {Me.lblMagnify, Me.chkMagnifyAuto, Me.valMagnify})
        Me.grpDispSetting.Name = "grpDispSetting"
        Me.grpDispSetting.SetBounds(13, LOCATIONY_GRPDISPSETTING_NEW, 341, 116)
        Me.grpDispSetting.TitleText = "Display"
        Me.chkResultCharDisp.Name = "chkResultCharDisp"
        Me.chkResultCharDisp.SetBounds(9, 24, 319, 21)
        Me.chkResultCharDisp.Text = "Show the string read"
        Me.chkResultCharDisp.DataIdent = "resultDisp"
        Me.lblDispColor.SetBounds(9, 55, 170, 16)
        Me.cmbDispColor.SetBounds(188, 52, 140, 21)
        Me.lblDispSize.SetBounds(9, 85, 170, 16)
        Me.cmbDispSize.Name = "cmbDispSize"
        Me.cmbDispSize.SetBounds(188, 80, 140, 25)
        Me.cmbDispSize.DataIdent = "dispSize"
        Me.cmbDispSize.MinValue = 10
        Me.cmbDispSize.MaxValue = 200
        Me.grpDispSetting.Controls.AddRange(New Control() {Me.chkResultCharDisp, Me.lblDispColor, Me.cmbDispColor, Me.lblDispSize, Me.cmbDispSize})
        ' The check box stands outside its group: it turns the whole group on and off.
        Me.chkReplaceGS.SetBounds(13, 301, 341, 20)
        Me.grpReplaceGS.SetBounds(13, 322, 341, 55)
        Me.lblReplaceString.SetBounds(9, 27, 120, 16)
        Me.skbReplaceString.SetBounds(130, 25, 198, 20)
        Me.grpReplaceGS.Controls.AddRange(New Control() {Me.lblReplaceString, Me.skbReplaceString})
        Me.grpMeasureExcute.SetBounds(13, LOCATIONY_GRPMEASUREEXCUTE_NEW, 341, 29)
        Me.grpJudgeCondition.SetBounds(13, LOCATIONY_GRPJUDGECONDITION_NEW, 341, HEIGHT_GRPJUDGECONDITION_NEW)
        Me.grpDetailsSetting.SetBounds(13, 15, 341, HEIGHT_GRPDETAILSSETTING_NEW)
        Me.grpCommon.Name = "grpCommon"
        Me.grpCommon.SetBounds(9, 25, 323, HEIGHT_GRPCOMMON_NEW)
        Me.grpCommon.TitleText = "Common"
        Me.lblCodeColor.SetBounds(9, 27, 160, 16)
        Me.cmbCodeColor.SetBounds(174, 24, 140, 21)
        Me.lblMirrorImage.SetBounds(9, 53, 160, 16)
        Me.cmbMirrorImage.SetBounds(174, 50, 140, 21)
        Me.lblTimeout.SetBounds(9, 79, 160, 16)
        Me.numTimeout.SetBounds(174, 76, 140, 22)
        Me.grpCommon2.Name = "grpCommon2"
        Me.grpCommon2.SetBounds(4, 100, 315, 30)
        Me.lblCodeLength.Name = "lblCodeLength"
        Me.lblCodeLength.SetBounds(5, 7, 100, 16)
        Me.lblCodeLength.Text = "Code length"
        Me.chkCodeLengthAuto.Name = "chkCodeLengthAuto"
        Me.chkCodeLengthAuto.SetBounds(106, 4, 60, 21)
        Me.chkCodeLengthAuto.Text = "Auto"
        Me.chkCodeLengthAuto.DataIdent = "code_lengthAuto"
        Me.numCodeLength.Name = "numCodeLength"
        Me.numCodeLength.SetBounds(170, 4, 140, 22)
        Me.numCodeLength.DataIdent = "code_length"
        Me.numCodeLength.MinValue = 1
        Me.numCodeLength.MaxValue = 256
        Me.grpCommon2.Controls.AddRange(New Control() {Me.lblCodeLength, Me.chkCodeLengthAuto, Me.numCodeLength})
        Me.chkQZ.Name = "chkQZ"
        Me.chkQZ.SetBounds(9, 136, 100, 21)
        Me.chkQZ.Text = "Quiet zone"
        Me.lblSpeedMode.Name = "lblSpeedMode"
        Me.lblSpeedMode.SetBounds(112, 139, 60, 16)
        Me.lblSpeedMode.Text = "Speed"
        Me.cmbSpeedMode.Name = "cmbSpeedMode"
        Me.cmbSpeedMode.SetBounds(174, 136, 140, 21)
        Me.cmbSpeedMode.DataIdent = "speedmode"
        Me.grpCommon.Controls.AddRange(New Control() {Me.lblCodeColor, Me.cmbCodeColor, Me.lblMirrorImage, Me.cmbMirrorImage, Me.lblTimeout, Me.numTimeout, Me.grpCommon2, Me.chkQZ, Me.lblSpeedMode, Me.cmbSpeedMode})
        Me.grpDataMatrix.SetBounds(9, LOCATIONY_GRPDATAMATRIX_NEW, 323, 86)
        Me.cmbDMShape.SetBounds(188, 24, 126, 21)
        Me.cmbDMSizeSquare.Name = "cmbDMSizeSquare"
        Me.cmbDMSizeSquare.SetBounds(188, 51, 126, 21)
        Me.cmbDMSizeSquare.DataIdent = "dm_squSize"
        ' The code shows the one of the two size lists that fits the shape.
        Me.cmbDMSizeRectangle.Name = "cmbDMSizeRectangle"
        Me.cmbDMSizeRectangle.SetBounds(188, 51, 126, 21)
        Me.cmbDMSizeRectangle.DataIdent = "dm_recSize"
        Me.cmbDMSizeRectangle.Visible = False
        Me.grpDataMatrix.Controls.AddRange(New Control() {Me.lblDMShape, Me.cmbDMShape, Me.lblDMSize, Me.cmbDMSizeSquare, Me.cmbDMSizeRectangle})
        Me.grpQRCode.Name = "grpQRCode"
        Me.grpQRCode.SetBounds(9, LOCATIONY_GRPQRCODE_NEW, 323, 110)
        Me.grpQRCode.TitleText = "QR code"
        Me.lblQRModel.Name = "lblQRModel"
        Me.lblQRModel.SetBounds(9, 25, 160, 16)
        Me.lblQRModel.Text = "Version"
        Me.cmbQRModel.Name = "cmbQRModel"
        Me.cmbQRModel.SetBounds(174, 22, 140, 21)
        Me.cmbQRModel.DataIdent = "qr_model"
        Me.lblQRSize.Name = "lblQRSize"
        Me.lblQRSize.SetBounds(9, 47, 160, 16)
        Me.lblQRSize.Text = "Size"
        Me.cmbQRSize.Name = "cmbQRSize"
        Me.cmbQRSize.SetBounds(174, 44, 140, 21)
        Me.cmbQRSize.DataIdent = "qr_size"
        Me.lblQREccLevel.Name = "lblQREccLevel"
        Me.lblQREccLevel.SetBounds(9, 69, 160, 16)
        Me.lblQREccLevel.Text = "Error correction"
        Me.cmbQREccLevel.Name = "cmbQREccLevel"
        Me.cmbQREccLevel.SetBounds(174, 66, 140, 21)
        Me.cmbQREccLevel.DataIdent = "qr_ecclevel"
        Me.cmbQRShape.Name = "cmbQRShape"
        Me.cmbQRShape.SetBounds(174, 88, 140, 21)
        Me.cmbQRShape.DataIdent = "qr_shape"
        Me.grpQRCode.Controls.AddRange(New Control() {Me.lblQRModel, Me.cmbQRModel, Me.lblQRSize, Me.cmbQRSize, Me.lblQREccLevel, Me.cmbQREccLevel, Me.cmbQRShape})
        Me.grpMicroQR.Name = "grpMicroQR"
        Me.grpMicroQR.SetBounds(9, 388, 323, 80)
        Me.grpMicroQR.TitleText = "Micro QR code"
        Me.lblMicroQRSize.Name = "lblMicroQRSize"
        Me.lblMicroQRSize.SetBounds(9, 27, 160, 16)
        Me.lblMicroQRSize.Text = "Size"
        Me.cmbMicroQRSize.Name = "cmbMicroQRSize"
        Me.cmbMicroQRSize.SetBounds(174, 24, 140, 21)
        Me.cmbMicroQRSize.DataIdent = "microqr_size"
        Me.lblMicroQREccLevel.Name = "lblMicroQREccLevel"
        Me.lblMicroQREccLevel.SetBounds(9, 53, 160, 16)
        Me.lblMicroQREccLevel.Text = "Error correction"
        Me.cmbMicroQREccLevel.Name = "cmbMicroQREccLevel"
        Me.cmbMicroQREccLevel.SetBounds(174, 50, 140, 21)
        Me.cmbMicroQREccLevel.DataIdent = "microqr_ecclevel"
        Me.grpMicroQR.Controls.AddRange(New Control() {Me.lblMicroQRSize, Me.cmbMicroQRSize, Me.lblMicroQREccLevel, Me.cmbMicroQREccLevel})
        Me.btnDetailedSettingBack.SetBounds(236, LOCATIONY_BTNDETAILEDSETTINGBACK_NEW, 94, 24)
        Me.grpDetailsSetting.Controls.AddRange(New Control() {Me.grpCommon, Me.grpDataMatrix, Me.grpQRCode, Me.grpMicroQR, Me.btnDetailedSettingBack})
        Me.tabMenu2.Controls.AddRange(New Control() {Me.grpReadMode, Me.grpMeasureParamSettig, Me.grpDispSetting, Me.chkReplaceGS, Me.grpReplaceGS, Me.grpMeasureExcute, Me.grpJudgeCondition, Me.grpDetailsSetting, Me.lblFigureReset})
#Else
        Me.grpMeasureParamSettig.SetBounds(13, 15, 341, 83)
        Me.grpGradeSetting.Name = "grpGradeSetting"
        Me.grpGradeSetting.SetBounds(13, 100, 341, 80)
        Me.grpGradeSetting.TitleText = "Grade"
        Me.cmbGradeType.Name = "cmbGradeType"
        Me.cmbGradeType.SetBounds(9, 24, 319, 21)
        Me.cmbGradeType.DataIdent = "gradeSetting"
        Me.lblCellSize.Name = "lblCellSize"
        Me.lblCellSize.SetBounds(9, 54, 170, 16)
        Me.lblCellSize.Text = "Cell size"
        Me.lblCellSizeValue.Name = "lblCellSizeValue"
        Me.lblCellSizeValue.SetBounds(188, 54, 80, 16)
        Me.lblPixel.Name = "lblPixel"
        Me.lblPixel.SetBounds(272, 54, 56, 16)
        Me.lblPixel.Text = "pixel"
        Me.grpGradeSetting.Controls.AddRange(New Control() {Me.cmbGradeType, Me.lblCellSize, Me.lblCellSizeValue, Me.lblPixel})
        ' The check box turns only the string on and off: it stands in its group.
        Me.grpReplaceGS.SetBounds(13, 186, 341, 78)
        Me.chkReplaceGS.SetBounds(9, 22, 319, 21)
        Me.lblReplaceString.SetBounds(9, 50, 120, 16)
        Me.skbReplaceString.SetBounds(130, 48, 198, 20)
        Me.grpReplaceGS.Controls.AddRange(New Control() {Me.chkReplaceGS, Me.lblReplaceString, Me.skbReplaceString})
        Me.grpMeasureExcute.SetBounds(13, 270, 341, 29)
        Me.grpJudgeCondition.SetBounds(13, 304, 341, 222)
        Me.btnJudgeCompStr.Name = "btnJudgeCompStr"
        Me.btnJudgeCompStr.SetBounds(234, 66, 94, 24)
        Me.btnJudgeCompStr.Text = "Edit..."
        Me.grpJudgeCondition.Controls.Add(Me.btnJudgeCompStr)
        Me.grpDetailsSetting.SetBounds(13, 15, 341, 260)
        Me.lblCodeColor.SetBounds(9, 27, 170, 16)
        Me.cmbCodeColor.SetBounds(188, 24, 140, 21)
        Me.lblMirrorImage.SetBounds(9, 53, 170, 16)
        Me.cmbMirrorImage.SetBounds(188, 50, 140, 21)
        Me.lblTimeout.SetBounds(9, 79, 170, 16)
        Me.numTimeout.SetBounds(188, 76, 140, 22)
        Me.grpDataMatrix.SetBounds(9, 106, 323, 110)
        Me.cmbDMShape.SetBounds(179, 24, 135, 21)
        ' The code fills the size list and binds it to the size of the shape chosen.
        Me.cmbDMSize.Name = "cmbDMSize"
        Me.cmbDMSize.SetBounds(179, 51, 135, 21)
        Me.chkDMRE_Reading.Name = "chkDMRE_Reading"
        Me.chkDMRE_Reading.SetBounds(9, 80, 305, 21)
        Me.chkDMRE_Reading.Text = "Read rectangular extensions (DMRE)"
        Me.chkDMRE_Reading.DataIdent = "DMRE_Reading"
        Me.grpDataMatrix.Controls.AddRange(New Control() {Me.lblDMShape, Me.cmbDMShape, Me.lblDMSize, Me.cmbDMSize, Me.chkDMRE_Reading})
        Me.btnDetailedSettingBack.SetBounds(234, 224, 94, 24)
        Me.grpDetailsSetting.Controls.AddRange(New Control() {Me.lblCodeColor, Me.cmbCodeColor, Me.lblMirrorImage, Me.cmbMirrorImage, Me.lblTimeout, Me.numTimeout, Me.grpDataMatrix, Me.btnDetailedSettingBack})
        Me.grpCompSetting.Name = "grpCompSetting"
        Me.grpCompSetting.SetBounds(13, 15, 341, 212)
        Me.grpCompSetting.TitleText = "Compare string"
        Me.grpCompSetting.Visible = False
        Me.lblReadStr.Name = "lblReadStr"
        Me.lblReadStr.SetBounds(9, 27, 319, 16)
        Me.lblReadStr.Text = "String read"
        Me.txbReadStr.Name = "txbReadStr"
        Me.txbReadStr.SetBounds(9, 46, 319, 22)
        Me.txbReadStr.ReadOnly = True
        Me.lblReadStrC.Name = "lblReadStrC"
        Me.lblReadStrC.SetBounds(9, 74, 170, 16)
        Me.lblReadStrC.Text = "Length"
        Me.lblReadStrValue.Name = "lblReadStrValue"
        Me.lblReadStrValue.SetBounds(188, 74, 60, 16)
        Me.lblReadStrCount.Name = "lblReadStrCount"
        Me.lblReadStrCount.SetBounds(252, 74, 76, 16)
        Me.lblReadStrCount.Text = "characters"
        Me.lblCmpStr.Name = "lblCmpStr"
        Me.lblCmpStr.SetBounds(9, 100, 319, 16)
        Me.lblCmpStr.Text = "Compare string"
        Me.txbJudgeCompStr.Name = "txbJudgeCompStr"
        Me.txbJudgeCompStr.SetBounds(9, 119, 319, 22)
        Me.lblCmpStrC.Name = "lblCmpStrC"
        Me.lblCmpStrC.SetBounds(9, 147, 170, 16)
        Me.lblCmpStrC.Text = "Length"
        Me.lblCmpStrValue.Name = "lblCmpStrValue"
        Me.lblCmpStrValue.SetBounds(188, 147, 60, 16)
        Me.lblCmpStrCount.Name = "lblCmpStrCount"
        Me.lblCmpStrCount.SetBounds(252, 147, 76, 16)
        Me.lblCmpStrCount.Text = "characters"
        Me.btnShowKeyBord.Name = "btnShowKeyBord"
        Me.btnShowKeyBord.SetBounds(9, 176, 94, 24)
        Me.btnShowKeyBord.Text = "Keyboard"
        Me.btnCmpStrSettingBack.Name = "btnCmpStrSettingBack"
        Me.btnCmpStrSettingBack.SetBounds(234, 176, 94, 24)
        Me.btnCmpStrSettingBack.Text = "Back"
        Me.grpCompSetting.Controls.AddRange(New Control() {Me.lblReadStr, Me.txbReadStr, Me.lblReadStrC, Me.lblReadStrValue, Me.lblReadStrCount, Me.lblCmpStr, Me.txbJudgeCompStr, Me.lblCmpStrC, Me.lblCmpStrValue, Me.lblCmpStrCount, Me.btnShowKeyBord, Me.btnCmpStrSettingBack})
        Me.tabMenu2.Controls.AddRange(New Control() {Me.grpMeasureParamSettig, Me.grpGradeSetting, Me.grpReplaceGS, Me.grpMeasureExcute, Me.grpJudgeCondition, Me.grpDetailsSetting, Me.grpCompSetting, Me.lblFigureReset})
#End If
        '
        'tabRefPoint: the reference point, set directly or taken from a unit
        '
        Me.tabRefPoint.Name = "tabRefPoint"
        Me.grpRefType.Name = "grpRefType"
        Me.grpRefType.SetBounds(13, 7, 341, 60)
        Me.grpRefType.TitleText = "Setting"
        Me.rdoRefDirectType.Name = "rdoRefDirectType"
        Me.rdoRefDirectType.SetBounds(15, 26, 150, 21)
        Me.rdoRefDirectType.Text = "Direct"
        Me.rdoRefDirectType.DataIdent = "refSettingType"
        Me.rdoRefDirectType.Value = 0
        Me.rdoRefUnitType.Name = "rdoRefUnitType"
        Me.rdoRefUnitType.SetBounds(188, 26, 140, 21)
        Me.rdoRefUnitType.Text = "Unit"
        Me.rdoRefUnitType.DataIdent = "refSettingType"
        Me.rdoRefUnitType.Value = 1
        Me.grpRefType.Controls.AddRange(New Control() {Me.rdoRefDirectType, Me.rdoRefUnitType})
        Me.grpRefPos.Name = "grpRefPos"
        Me.grpRefPos.SetBounds(13, 76, 341, 125)
        Me.grpRefPos.TitleText = "Reference coordinates"
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.SetBounds(9, 24, 150, 16)
        Me.lblPosition.Text = "Position"
        Me.stdsetRefPos.Name = "stdsetRefPos"
        Me.stdsetRefPos.SetBounds(9, 42, 317, 40)
        Me.stdsetRefPos.DataIdentPosX = "referencePosX"
        Me.stdsetRefPos.DataIdentPosY = "referencePosY"
        Me.stdsetRefPos.MaxX = 99999.9999
        Me.stdsetRefPos.MaxY = 99999.9999
        Me.stdsetRefPos.DecimalDigits = 4
        Me.lblAngle.Name = "lblAngle"
        Me.lblAngle.SetBounds(9, 95, 140, 16)
        Me.lblAngle.Text = "Angle"
        Me.vscAngle.Name = "vscAngle"
        Me.vscAngle.SetBounds(162, 90, 164, 25)
        Me.vscAngle.DataIdent = "referencePosAngle"
        Me.vscAngle.MinValue = -180
        Me.vscAngle.MaxValue = 180
        Me.vscAngle.DecimalDigits = 4
        Me.grpRefPos.Controls.AddRange(New Control() {Me.lblPosition, Me.stdsetRefPos, Me.lblAngle, Me.vscAngle})
        Me.grpRefUnit.Name = "grpRefUnit"
        Me.grpRefUnit.SetBounds(13, 76, 341, 62)
        Me.grpRefUnit.TitleText = "Reference unit"
        Me.ucbRefUnit.Name = "ucbRefUnit"
        Me.ucbRefUnit.SetBounds(120, 26, 200, 22)
        Me.ucbRefUnit.DataIdent = "refUnitNo"
        Me.ucbRefUnit.SupportNothing = True
        Me.grpRefUnit.Controls.Add(Me.ucbRefUnit)
        Me.chkRefDataSetting.Name = "chkRefDataSetting"
        Me.chkRefDataSetting.SetBounds(13, 208, 240, 21)
        Me.chkRefDataSetting.Text = "Take the angle when measuring"
        Me.chkRefDataSetting.DataIdent = "updateAngleFlg"
        Me.btnMeasureRef.Name = "btnMeasureRef"
        Me.btnMeasureRef.SetBounds(260, 206, 94, 24)
        Me.btnMeasureRef.Text = "Measure"
        Me.grpOutPutValue.Name = "grpOutPutValue"
        Me.grpOutPutValue.SetBounds(13, 238, 341, 118)
        Me.grpOutPutValue.TitleText = "Measured data"
        Me.chkOutPutCoordinate.Name = "chkOutPutCoordinate"
        Me.chkOutPutCoordinate.SetBounds(9, 22, 319, 21)
        Me.chkOutPutCoordinate.Text = "Output these coordinates"
        Me.chkOutPutCoordinate.DataIdent = "beforeScrollRefMode"
        Me.lblX.Name = "lblX"
        Me.lblX.SetBounds(24, 48, 79, 16)
        Me.lblX.Text = "X"
        Me.lblOutPutValueX.Name = "lblOutPutValueX"
        Me.lblOutPutValueX.SetBounds(109, 48, 219, 16)
        Me.lblY.Name = "lblY"
        Me.lblY.SetBounds(24, 70, 79, 16)
        Me.lblY.Text = "Y"
        Me.lblOutPutValueY.Name = "lblOutPutValueY"
        Me.lblOutPutValueY.SetBounds(109, 70, 219, 16)
        Me.lblTH.Name = "lblTH"
        Me.lblTH.SetBounds(24, 92, 79, 16)
        Me.lblTH.Text = "Angle"
        Me.lblOutPutValueTH.Name = "lblOutPutValueTH"
        Me.lblOutPutValueTH.SetBounds(109, 92, 219, 16)
        Me.grpOutPutValue.Controls.AddRange(New Control() {Me.chkOutPutCoordinate, Me.lblX, Me.lblOutPutValueX, Me.lblY, Me.lblOutPutValueY, Me.lblTH, Me.lblOutPutValueTH})
        Me.tabRefPoint.Controls.AddRange(New Control() {Me.grpRefType, Me.grpRefPos, Me.grpRefUnit, Me.chkRefDataSetting, Me.btnMeasureRef, Me.grpOutPutValue})
        '
        'tabVerRefPoint: the four vertical reference points, set directly or taken from units
        '
        Me.tabVerRefPoint.Name = "tabVerRefPoint"
        Me.grpVerRefType.Name = "grpVerRefType"
        Me.grpVerRefType.SetBounds(13, 7, 341, 60)
        Me.grpVerRefType.TitleText = "Setting"
        Me.rdoVerRefDirectType.Name = "rdoVerRefDirectType"
        Me.rdoVerRefDirectType.SetBounds(15, 26, 150, 21)
        Me.rdoVerRefDirectType.Text = "Direct"
        Me.rdoVerRefDirectType.DataIdent = "VerRefSettingType"
        Me.rdoVerRefDirectType.Value = 0
        Me.rdoVerRefUnitType.Name = "rdoVerRefUnitType"
        Me.rdoVerRefUnitType.SetBounds(188, 26, 140, 21)
        Me.rdoVerRefUnitType.Text = "Units"
        Me.rdoVerRefUnitType.DataIdent = "VerRefSettingType"
        Me.rdoVerRefUnitType.Value = 1
        Me.grpVerRefType.Controls.AddRange(New Control() {Me.rdoVerRefDirectType, Me.rdoVerRefUnitType})
        Me.grpVerRefPos.Name = "grpVerRefPos"
        Me.grpVerRefPos.SetBounds(13, 76, 341, 258)
        Me.grpVerRefPos.TitleText = "Reference points"
        Me.lvVerReferencePos.Name = "lvVerReferencePos"
        Me.lvVerReferencePos.SetBounds(9, 24, 323, 110)
        Me.lvVerReferencePos.FullRowSelect = True
        Me.lvVerReferencePos.HideSelection = False
        Me.grpRefPosEditFig.Name = "grpRefPosEditFig"
        Me.grpRefPosEditFig.SetBounds(9, 140, 323, 110)
        Me.grpRefPosEditFig.TitleText = "Selected point"
        Me.lblStdSetNo.Name = "lblStdSetNo"
        Me.lblStdSetNo.SetBounds(9, 24, 100, 16)
        Me.lblStdSetNo.Text = "Point"
        Me.lblRefSetNoVal.Name = "lblRefSetNoVal"
        Me.lblRefSetNoVal.SetBounds(120, 24, 190, 16)
        Me.lblReferenceX.Name = "lblReferenceX"
        Me.lblReferenceX.SetBounds(9, 52, 100, 16)
        Me.lblReferenceX.Text = "X"
        Me.vscVerRefPosX.Name = "vscVerRefPosX"
        Me.vscVerRefPosX.SetBounds(120, 48, 190, 25)
        Me.vscVerRefPosX.MaxValue = 99999.9999
        Me.vscVerRefPosX.DecimalDigits = 4
        Me.lblReferenceY.Name = "lblReferenceY"
        Me.lblReferenceY.SetBounds(9, 82, 100, 16)
        Me.lblReferenceY.Text = "Y"
        Me.vscVerRefPosY.Name = "vscVerRefPosY"
        Me.vscVerRefPosY.SetBounds(120, 78, 190, 25)
        Me.vscVerRefPosY.MaxValue = 99999.9999
        Me.vscVerRefPosY.DecimalDigits = 4
        Me.grpRefPosEditFig.Controls.AddRange(New Control() {Me.lblStdSetNo, Me.lblRefSetNoVal, Me.lblReferenceX, Me.vscVerRefPosX, Me.lblReferenceY, Me.vscVerRefPosY})
        Me.grpVerRefPos.Controls.AddRange(New Control() {Me.lvVerReferencePos, Me.grpRefPosEditFig})
        Me.grpVerRefUnit.Name = "grpVerRefUnit"
        Me.grpVerRefUnit.SetBounds(13, 76, 341, 140)
        Me.grpVerRefUnit.TitleText = "Reference units"
        Me.lblVerRefUnitA.Name = "lblVerRefUnitA"
        Me.lblVerRefUnitA.SetBounds(9, 27, 105, 16)
        Me.lblVerRefUnitA.Text = "Upper left"
        Me.ucbVerRefUnitA.Name = "ucbVerRefUnitA"
        Me.ucbVerRefUnitA.SetBounds(120, 24, 200, 22)
        Me.ucbVerRefUnitA.DataIdent = "refAUnitNo"
        Me.ucbVerRefUnitA.SupportNothing = True
        Me.lblVerRefUnitB.Name = "lblVerRefUnitB"
        Me.lblVerRefUnitB.SetBounds(9, 55, 105, 16)
        Me.lblVerRefUnitB.Text = "Lower left"
        Me.ucbVerRefUnitB.Name = "ucbVerRefUnitB"
        Me.ucbVerRefUnitB.SetBounds(120, 52, 200, 22)
        Me.ucbVerRefUnitB.DataIdent = "refBUnitNo"
        Me.ucbVerRefUnitB.SupportNothing = True
        Me.lblVerRefUnitC.Name = "lblVerRefUnitC"
        Me.lblVerRefUnitC.SetBounds(9, 83, 105, 16)
        Me.lblVerRefUnitC.Text = "Lower right"
        Me.ucbVerRefUnitC.Name = "ucbVerRefUnitC"
        Me.ucbVerRefUnitC.SetBounds(120, 80, 200, 22)
        Me.ucbVerRefUnitC.DataIdent = "refCUnitNo"
        Me.ucbVerRefUnitC.SupportNothing = True
        Me.lblVerRefUnitD.Name = "lblVerRefUnitD"
        Me.lblVerRefUnitD.SetBounds(9, 111, 105, 16)
        Me.lblVerRefUnitD.Text = "Upper right"
        Me.ucbVerRefUnitD.Name = "ucbVerRefUnitD"
        Me.ucbVerRefUnitD.SetBounds(120, 108, 200, 22)
        Me.ucbVerRefUnitD.DataIdent = "refDUnitNo"
        Me.ucbVerRefUnitD.SupportNothing = True
        Me.grpVerRefUnit.Controls.AddRange(New Control() {Me.lblVerRefUnitA, Me.ucbVerRefUnitA, Me.lblVerRefUnitB, Me.ucbVerRefUnitB, Me.lblVerRefUnitC, Me.ucbVerRefUnitC, Me.lblVerRefUnitD, Me.ucbVerRefUnitD})
        Me.chkVerOutPutCoordinate.Name = "chkVerOutPutCoordinate"
        Me.chkVerOutPutCoordinate.SetBounds(13, 342, 240, 21)
        Me.chkVerOutPutCoordinate.Text = "Output these coordinates"
        Me.btnMeasureVerRef.Name = "btnMeasureVerRef"
        Me.btnMeasureVerRef.SetBounds(260, 340, 94, 24)
        Me.btnMeasureVerRef.Text = "Measure"
        Me.grpOutPutVerValue.Name = "grpOutPutVerValue"
        Me.grpOutPutVerValue.SetBounds(13, 370, 341, 204)
        Me.grpOutPutVerValue.TitleText = "Measured data"
        Me.lblSXA.Name = "lblSXA"
        Me.lblSXA.SetBounds(24, 24, 100, 16)
        Me.lblSXA.Text = "X upper left"
        Me.lblOutPutValueSXA.Name = "lblOutPutValueSXA"
        Me.lblOutPutValueSXA.SetBounds(130, 24, 198, 16)
        Me.lblSYA.Name = "lblSYA"
        Me.lblSYA.SetBounds(24, 46, 100, 16)
        Me.lblSYA.Text = "Y upper left"
        Me.lblOutPutValueSYA.Name = "lblOutPutValueSYA"
        Me.lblOutPutValueSYA.SetBounds(130, 46, 198, 16)
        Me.lblSXB.Name = "lblSXB"
        Me.lblSXB.SetBounds(24, 68, 100, 16)
        Me.lblSXB.Text = "X lower left"
        Me.lblOutPutValueSXB.Name = "lblOutPutValueSXB"
        Me.lblOutPutValueSXB.SetBounds(130, 68, 198, 16)
        Me.lblSYB.Name = "lblSYB"
        Me.lblSYB.SetBounds(24, 90, 100, 16)
        Me.lblSYB.Text = "Y lower left"
        Me.lblOutPutValueSYB.Name = "lblOutPutValueSYB"
        Me.lblOutPutValueSYB.SetBounds(130, 90, 198, 16)
        Me.lblSXC.Name = "lblSXC"
        Me.lblSXC.SetBounds(24, 112, 100, 16)
        Me.lblSXC.Text = "X lower right"
        Me.lblOutPutValueSXC.Name = "lblOutPutValueSXC"
        Me.lblOutPutValueSXC.SetBounds(130, 112, 198, 16)
        Me.lblSYC.Name = "lblSYC"
        Me.lblSYC.SetBounds(24, 134, 100, 16)
        Me.lblSYC.Text = "Y lower right"
        Me.lblOutPutValueSYC.Name = "lblOutPutValueSYC"
        Me.lblOutPutValueSYC.SetBounds(130, 134, 198, 16)
        Me.lblSXD.Name = "lblSXD"
        Me.lblSXD.SetBounds(24, 156, 100, 16)
        Me.lblSXD.Text = "X upper right"
        Me.lblOutPutValueSXD.Name = "lblOutPutValueSXD"
        Me.lblOutPutValueSXD.SetBounds(130, 156, 198, 16)
        Me.lblSYD.Name = "lblSYD"
        Me.lblSYD.SetBounds(24, 178, 100, 16)
        Me.lblSYD.Text = "Y upper right"
        Me.lblOutPutValueSYD.Name = "lblOutPutValueSYD"
        Me.lblOutPutValueSYD.SetBounds(130, 178, 198, 16)
        Me.grpOutPutVerValue.Controls.AddRange(New Control() {Me.lblSXA, Me.lblOutPutValueSXA, Me.lblSYA, Me.lblOutPutValueSYA, Me.lblSXB, Me.lblOutPutValueSXB, Me.lblSYB, Me.lblOutPutValueSYB,
                                                            Me.lblSXC, Me.lblOutPutValueSXC, Me.lblSYC, Me.lblOutPutValueSYC, Me.lblSXD, Me.lblOutPutValueSXD, Me.lblSYD, Me.lblOutPutValueSYD})
        Me.tabVerRefPoint.Controls.AddRange(New Control() {Me.grpVerRefType, Me.grpVerRefPos, Me.grpVerRefUnit, Me.chkVerOutPutCoordinate, Me.btnMeasureVerRef, Me.grpOutPutVerValue})
        '
        'tabMenu3: the result strings (and the result display)
        '
        Me.tabMenu3.Name = "tabMenu3"
        Me.grpIndex.Name = "grpIndex"
        Me.grpIndex.SetBounds(13, 15, 341, 380)
        Me.grpIndex.TitleText = "Result strings"
        Me.lblIndexF.Name = "lblIndexF"
        Me.lblIndexF.SetBounds(9, 24, 80, 16)
        Me.lblIndexF.Text = "Index"
        Me.lblIndex.Name = "lblIndex"
        Me.lblIndex.SetBounds(95, 24, 60, 16)
        Me.lblIndex.Text = "0"
        Me.listIndex.Name = "listIndex"
        Me.listIndex.SetBounds(9, 44, 323, 250)
        Me.listIndex.HideSelection = False
        Me.listIndex.Columns.AddRange(New ColumnHeader() {Me.clmNo, Me.clmNum})
        Me.lblCompStr.Name = "lblCompStr"
        Me.lblCompStr.SetBounds(9, 300, 200, 16)
        Me.lblCompStr.Text = "Compare string"
        Me.skbResultCompString.Name = "skbResultCompString"
        Me.chkConpWildcard.Name = "chkConpWildcard"
        Me.chkConpWildcard.SetBounds(9, 350, 319, 21)
        Me.chkConpWildcard.Text = "Use * and ? as wildcards"
        Me.chkConpWildcard.DataIdent = "compWildcard"
        Me.grpIndex.Controls.AddRange(New Control() {Me.lblIndexF, Me.lblIndex, Me.listIndex, Me.lblCompStr, Me.skbResultCompString, Me.chkConpWildcard})
        Me.lblDispColor.Name = "lblDispColor"
        Me.lblDispColor.Text = "Colour"
        Me.cmbDispColor.Name = "cmbDispColor"
        Me.cmbDispColor.DataIdent = "dispColor"
        Me.lblDispSize.Name = "lblDispSize"
        Me.lblDispSize.Text = "Size"
#If V400 Then
        Me.skbResultCompString.SetBounds(9, 320, 319, 20)
        Me.grpQualityDispSetting.Name = "grpQualityDispSetting"
        Me.grpQualityDispSetting.SetBounds(13, 400, 341, 55)
        Me.grpQualityDispSetting.TitleText = "Quality display"
        Me.chkCodeQualityDisp.Name = "chkCodeQualityDisp"
        Me.chkCodeQualityDisp.SetBounds(9, 24, 319, 21)
        Me.chkCodeQualityDisp.Text = "Show the code quality"
        Me.chkCodeQualityDisp.DataIdent = "DispqualityFlag"
        Me.grpQualityDispSetting.Controls.Add(Me.chkCodeQualityDisp)
        Me.tabMenu3.Controls.AddRange(New Control() {Me.grpIndex, Me.grpQualityDispSetting})
#Else
        Me.skbResultCompString.SetBounds(9, 320, 230, 20)
        Me.btnResultCompString.Name = "btnResultCompString"
        Me.btnResultCompString.SetBounds(244, 318, 84, 24)
        Me.btnResultCompString.Text = "Edit..."
        Me.grpIndex.Controls.Add(Me.btnResultCompString)
        Me.grpResultDisp.Name = "grpResultDisp"
        Me.grpResultDisp.SetBounds(13, 400, 341, 142)
        Me.grpResultDisp.TitleText = "Result display"
        Me.chkResultDisp.Name = "chkResultDisp"
        Me.chkResultDisp.SetBounds(9, 24, 319, 21)
        Me.chkResultDisp.Text = "Show the string read"
        Me.chkResultDisp.DataIdent = "resultDisp"
        Me.lblDispColor.SetBounds(9, 55, 170, 16)
        Me.cmbDispColor.SetBounds(188, 52, 140, 21)
        Me.lblDispSize.SetBounds(9, 85, 170, 16)
        Me.vscDispSize.Name = "vscDispSize"
        Me.vscDispSize.SetBounds(188, 80, 140, 25)
        Me.vscDispSize.DataIdent = "dispSize"
        Me.vscDispSize.MinValue = 10
        Me.vscDispSize.MaxValue = 200
        Me.chkErrorCellDisp.Name = "chkErrorCellDisp"
        Me.chkErrorCellDisp.SetBounds(9, 112, 319, 21)
        Me.chkErrorCellDisp.Text = "Show error cells"
        Me.grpResultDisp.Controls.AddRange(New Control() {Me.chkResultDisp, Me.lblDispColor, Me.cmbDispColor, Me.lblDispSize, Me.vscDispSize, Me.chkErrorCellDisp})
        Me.tabMenu3.Controls.AddRange(New Control() {Me.grpIndex, Me.grpResultDisp})
#End If
        '
        'tabMenu4: output
        '
        Me.tabMenu4.Name = "tabMenu4"
        Me.grpAllJudgeReflection.Name = "grpAllJudgeReflection"
        Me.grpAllJudgeReflection.SetBounds(13, 15, 341, 55)
        Me.grpAllJudgeReflection.TitleText = "Overall judgement"
        Me.rdoOverallJudgeDo.Name = "rdoOverallJudgeDo"
        Me.rdoOverallJudgeDo.SetBounds(15, 26, 150, 21)
        Me.rdoOverallJudgeDo.Text = "Reflect"
        Me.rdoOverallJudgeDo.DataIdent = "overallJudge"
        Me.rdoOverallJudgeDo.Value = 0
        Me.rdoOverrallJudgeDoNot.Name = "rdoOverrallJudgeDoNot"
        Me.rdoOverrallJudgeDoNot.SetBounds(188, 26, 140, 21)
        Me.rdoOverrallJudgeDoNot.Text = "Do not reflect"
        Me.rdoOverrallJudgeDoNot.DataIdent = "overallJudge"
        Me.rdoOverrallJudgeDoNot.Value = 1
        Me.grpAllJudgeReflection.Controls.AddRange(New Control() {Me.rdoOverallJudgeDo, Me.rdoOverrallJudgeDoNot})
        Me.grpReadCharOutput.Name = "grpReadCharOutput"
        Me.grpReadCharOutput.SetBounds(13, 104, 341, 135)
        Me.grpReadCharOutput.TitleText = "String output"
        Me.chkOutCharIOFlag.Name = "chkOutCharIOFlag"
        Me.chkOutCharIOFlag.SetBounds(9, 24, 319, 21)
        Me.chkOutCharIOFlag.Text = "Output the string read"
        Me.chkOutCharIOFlag.DataIdent = "outcharIOFlag"
        Me.chkOutputRangeSpecify.Name = "chkOutputRangeSpecify"
        Me.chkOutputRangeSpecify.SetBounds(9, 50, 165, 21)
        Me.chkOutputRangeSpecify.Text = "Characters"
        Me.chkOutputRangeSpecify.DataIdent = "out_rng"
        Me.lbxOutputRangeSpecify.Name = "lbxOutputRangeSpecify"
        Me.lbxOutputRangeSpecify.SetBounds(178, 50, 150, 20)
        Me.chkCharLength.Name = "chkCharLength"
        Me.chkCharLength.SetBounds(9, 78, 170, 21)
        Me.chkCharLength.Text = "Check the length"
        Me.cmbCharLength.Name = "cmbCharLength"
        Me.cmbCharLength.SetBounds(188, 76, 140, 21)
        Me.chkCodeQualityOutput.Name = "chkCodeQualityOutput"
        Me.chkCodeQualityOutput.SetBounds(9, 104, 319, 21)
        Me.chkCodeQualityOutput.Text = "Output the code quality"
        Me.grpReadCharOutput.Controls.AddRange(New Control() {Me.chkOutCharIOFlag, Me.chkOutputRangeSpecify, Me.lbxOutputRangeSpecify, Me.chkCharLength, Me.cmbCharLength, Me.chkCodeQualityOutput})
        Me.grpErrorOutput.Name = "grpErrorOutput"
        Me.grpErrorOutput.SetBounds(13, 248, 341, 104)
        Me.grpErrorOutput.TitleText = "Error output"
        Me.chkErrorOut.Name = "chkErrorOut"
        Me.chkErrorOut.SetBounds(9, 24, 319, 21)
        Me.chkErrorOut.Text = "Output a message when no code is read"
        Me.chkErrorOut.DataIdent = "errorOut"
        Me.skbErrorMessage.Name = "skbErrorMessage"
        Me.skbErrorMessage.SetBounds(9, 50, 319, 20)
        Me.skbErrorMessage.DataIdent = "errorMessage"
        Me.chkOutNG.Name = "chkOutNG"
        Me.chkOutNG.SetBounds(9, 76, 319, 21)
        Me.chkOutNG.Text = "Output on NG"
        Me.grpErrorOutput.Controls.AddRange(New Control() {Me.chkErrorOut, Me.skbErrorMessage, Me.chkOutNG})
        Me.grpCommunicationOutput.Name = "grpCommunicationOutput"
        Me.grpCommunicationOutput.SetBounds(13, 362, 341, 190)
        Me.grpCommunicationOutput.TitleText = "Communication"
        Me.lblRsHeader.Name = "lblRsHeader"
        Me.lblRsHeader.SetBounds(9, 27, 170, 16)
        Me.lblRsHeader.Text = "Header"
        Me.cmbRsHeader.Name = "cmbRsHeader"
        Me.cmbRsHeader.SetBounds(188, 24, 140, 21)
        Me.lblRsFooter.Name = "lblRsFooter"
        Me.lblRsFooter.SetBounds(9, 53, 170, 16)
        Me.lblRsFooter.Text = "Footer"
        Me.cmbRsFooter.Name = "cmbRsFooter"
        Me.cmbRsFooter.SetBounds(188, 50, 140, 21)
        Me.grpFcsFlag.Name = "grpFcsFlag"
        Me.grpFcsFlag.SetBounds(9, 76, 323, 46)
        Me.lblFCSFlag.Name = "lblFCSFlag"
        Me.lblFCSFlag.SetBounds(9, 15, 100, 16)
        Me.lblFCSFlag.Text = "FCS"
        Me.rdoFCSNone.Name = "rdoFCSNone"
        Me.rdoFCSNone.SetBounds(120, 12, 95, 21)
        Me.rdoFCSNone.Text = "None"
        Me.rdoFCSExist.Name = "rdoFCSExist"
        Me.rdoFCSExist.SetBounds(220, 12, 95, 21)
        Me.rdoFCSExist.Text = "Add"
        Me.grpFcsFlag.Controls.AddRange(New Control() {Me.lblFCSFlag, Me.rdoFCSNone, Me.rdoFCSExist})
        Me.grpCommunicationOutput.Controls.AddRange(New Control() {Me.lblRsHeader, Me.cmbRsHeader, Me.lblRsFooter, Me.cmbRsFooter, Me.grpFcsFlag})
#If V400 Then
        ' The check box turns the three output groups on and off.
        Me.chkCharOutput.Name = "chkCharOutput"
        Me.chkCharOutput.SetBounds(13, 78, 341, 21)
        Me.chkCharOutput.Text = "Output characters"
        Me.chkCharOutput.DataIdent = "out_char"
        Me.grpOutputDevice.Name = "grpOutputDevice"
        Me.grpOutputDevice.SetBounds(9, 130, 323, 52)
        Me.grpOutputDevice.TitleText = "Output to"
        Me.rdoSerial.Name = "rdoSerial"
        Me.rdoSerial.SetBounds(9, 24, 150, 21)
        Me.rdoSerial.Text = "RS-232C/RS-422"
        Me.rdoSerial.DataIdent = "outputDevice"
        Me.rdoSerial.Value = 0
        Me.rdoEthernet.Name = "rdoEthernet"
        Me.rdoEthernet.SetBounds(170, 24, 145, 21)
        Me.rdoEthernet.Text = "Ethernet"
        Me.rdoEthernet.DataIdent = "outputDevice"
        Me.rdoEthernet.Value = 1
        Me.grpOutputDevice.Controls.AddRange(New Control() {Me.rdoSerial, Me.rdoEthernet})
        Me.grpCommunicationOutput.Controls.Add(Me.grpOutputDevice)
        Me.tabMenu4.Controls.AddRange(New Control() {Me.grpAllJudgeReflection, Me.chkCharOutput, Me.grpReadCharOutput, Me.grpErrorOutput, Me.grpCommunicationOutput})
#Else
        Me.tabMenu4.Controls.AddRange(New Control() {Me.grpAllJudgeReflection, Me.grpReadCharOutput, Me.grpErrorOutput, Me.grpCommunicationOutput})
#End If
        '
        'NormalForm
        '
        Me.tcNormal.TabPages.AddRange(New TabPage() {Me.tabMenu1, Me.tabMenu2, Me.tabRefPoint, Me.tabVerRefPoint, Me.tabMenu3, Me.tabMenu4})
        Me.ClientSize = New Size(1024, 756)
        Me.Controls.AddRange(New Control() {Me.tsbNormal, Me.tcNormal})
        Me.ResumeLayout(False)
    End Sub
End Class
