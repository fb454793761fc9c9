Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '注意: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。   
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.tabMenu7 = New System.Windows.Forms.TabPage
        Me.grpTotalJudge = New FZ_CustomControl.GroupPanel
        Me.rdoUndo = New FZ_CustomControl.RadioButtonEx
        Me.rdoDo = New FZ_CustomControl.RadioButtonEx
        Me.coorsetColorArea = New FZ_CustomControl.CoordinateSetControl
        Me.tabMenu5 = New System.Windows.Forms.TabPage
        Me.grpMeasureParaDetail = New FZ_CustomControl.GroupPanel
        Me.btnMeasureBack = New FZ_CustomControl.ImageButton
        Me.lblRotRectAngleRefAxis = New FZ_CustomControl.LabelEx
        Me.rdoRectLongSide = New FZ_CustomControl.RadioButtonEx
        Me.rdoRectShortSide = New FZ_CustomControl.RadioButtonEx
        Me.grpJudgeTest2 = New FZ_CustomControl.GroupPanel
        Me.btnPage31 = New FZ_CustomControl.ImageButton
        Me.btnPage30 = New FZ_CustomControl.ImageButton
        Me.cmbExtJudge8 = New FZ_CustomControl.ComboBoxEx
        Me.imgMain = New FZ_CustomControl.SetupImageWindow
        Me.cmbExtJudge7 = New FZ_CustomControl.ComboBoxEx
        Me.cmbExtJudge6 = New FZ_CustomControl.ComboBoxEx
        Me.cmbExtJudge5 = New FZ_CustomControl.ComboBoxEx
        Me.chkJudge6 = New FZ_CustomControl.CheckBoxEx
        Me.chkJudge7 = New FZ_CustomControl.CheckBoxEx
        Me.chkJudge8 = New FZ_CustomControl.CheckBoxEx
        Me.chkJudge5 = New FZ_CustomControl.CheckBoxEx
        Me.grpJudgeTest1 = New FZ_CustomControl.GroupPanel
        Me.btnPage21 = New FZ_CustomControl.ImageButton
        Me.btnPage20 = New FZ_CustomControl.ImageButton
        Me.cmbExtJudge4 = New FZ_CustomControl.ComboBoxEx
        Me.cmbExtJudge3 = New FZ_CustomControl.ComboBoxEx
        Me.cmbExtJudge2 = New FZ_CustomControl.ComboBoxEx
        Me.cmbExtJudge1 = New FZ_CustomControl.ComboBoxEx
        Me.chkJudge2 = New FZ_CustomControl.CheckBoxEx
        Me.chkJudge3 = New FZ_CustomControl.CheckBoxEx
        Me.chkJudge4 = New FZ_CustomControl.CheckBoxEx
        Me.chkJudge1 = New FZ_CustomControl.CheckBoxEx
        Me.btnMeassure2 = New FZ_CustomControl.ImageButton
        Me.lblMeassurement2 = New FZ_CustomControl.LabelEx
        Me.grpExtConSpec = New FZ_CustomControl.GroupPanel
        Me.rbtExtOR = New FZ_CustomControl.RadioButtonEx
        Me.rbtExtAND = New FZ_CustomControl.RadioButtonEx
        Me.grpExtCondition = New FZ_CustomControl.GroupPanel
        Me.cmbExtCondition3 = New FZ_CustomControl.ComboBoxEx
        Me.cmbExtCondition2 = New FZ_CustomControl.ComboBoxEx
        Me.cmbExtCondition1 = New FZ_CustomControl.ComboBoxEx
        Me.lbxExtV3 = New FZ_CustomControl.LimitBox
        Me.lbxExtV2 = New FZ_CustomControl.LimitBox
        Me.lbxExtV1 = New FZ_CustomControl.LimitBox
        Me.lblMinNum3 = New FZ_CustomControl.LabelEx
        Me.lblMinNum2 = New FZ_CustomControl.LabelEx
        Me.lblMaxNum3 = New FZ_CustomControl.LabelEx
        Me.lblMaxNum2 = New FZ_CustomControl.LabelEx
        Me.lblMinNum1 = New FZ_CustomControl.LabelEx
        Me.lblMaxNum1 = New FZ_CustomControl.LabelEx
        Me.lblMinV3 = New FZ_CustomControl.LabelEx
        Me.lblMinV2 = New FZ_CustomControl.LabelEx
        Me.lblMaxV3 = New FZ_CustomControl.LabelEx
        Me.lblMaxV2 = New FZ_CustomControl.LabelEx
        Me.lblMinV1 = New FZ_CustomControl.LabelEx
        Me.lblMaxV1 = New FZ_CustomControl.LabelEx
        Me.grpMeasurePara = New FZ_CustomControl.GroupPanel
        Me.btnMeasureDetail = New FZ_CustomControl.ImageButton
        Me.grpNeighborhoodMode = New FZ_CustomControl.GroupPanel
        Me.rdoNeighborhoodMode8 = New FZ_CustomControl.RadioButtonEx
        Me.rdoNeighborhoodMode4 = New FZ_CustomControl.RadioButtonEx
        Me.cmbSortCondition = New FZ_CustomControl.ComboBoxEx
        Me.rdoAscend = New FZ_CustomControl.RadioButtonEx
        Me.lblNeighborhoodMode = New FZ_CustomControl.LabelEx
        Me.lblSortOrder = New FZ_CustomControl.LabelEx
        Me.rdoDescend = New FZ_CustomControl.RadioButtonEx
        Me.lblMaxNum = New FZ_CustomControl.NumericBox
        Me.lblMaxN = New FZ_CustomControl.LabelEx
        Me.chkTrimming = New FZ_CustomControl.CheckBoxEx
        Me.chkFillingUpHoles = New FZ_CustomControl.CheckBoxEx
        Me.lblSort = New FZ_CustomControl.LabelEx
        Me.numLabelNo = New FZ_CustomControl.NumericBox
        Me.lblNumber = New FZ_CustomControl.LabelEx
        Me.tabMenu4 = New System.Windows.Forms.TabPage
        Me.grpRefType = New FZ_CustomControl.GroupPanel
        Me.rdoRefUnitType = New FZ_CustomControl.RadioButtonEx
        Me.rdoRefDirectType = New FZ_CustomControl.RadioButtonEx
        Me.grpOutPutValue = New FZ_CustomControl.GroupPanel
        Me.GroupPanel4 = New FZ_CustomControl.GroupPanel
        Me.CheckBoxEx10 = New FZ_CustomControl.CheckBoxEx
        Me.LabelEx1 = New FZ_CustomControl.LabelEx
        Me.LabelEx2 = New FZ_CustomControl.LabelEx
        Me.LabelEx3 = New FZ_CustomControl.LabelEx
        Me.LabelEx4 = New FZ_CustomControl.LabelEx
        Me.GroupPanel5 = New FZ_CustomControl.GroupPanel
        Me.LabelEx5 = New FZ_CustomControl.LabelEx
        Me.NumericBox1 = New FZ_CustomControl.NumericBox
        Me.LabelEx6 = New FZ_CustomControl.LabelEx
        Me.UnitComboBox1 = New FZ_CustomControl.UnitComboBox
        Me.chkOutPutCoordinate = New FZ_CustomControl.CheckBoxEx
        Me.lblOutPutValueY = New FZ_CustomControl.LabelEx
        Me.lblOutPutValueX = New FZ_CustomControl.LabelEx
        Me.lblY = New FZ_CustomControl.LabelEx
        Me.lblX = New FZ_CustomControl.LabelEx
        Me.grpRefUnit = New FZ_CustomControl.GroupPanel
        Me.lblRefUnit = New FZ_CustomControl.LabelEx
        Me.numRefAreaUnit = New FZ_CustomControl.NumericBox
        Me.lblRefAreaUnit = New FZ_CustomControl.LabelEx
        Me.ucbRefUnit = New FZ_CustomControl.UnitComboBox
        Me.grpPosSet = New FZ_CustomControl.GroupPanel
        Me.numRefArea = New FZ_CustomControl.NumericBox
        Me.lblReferenceArea = New FZ_CustomControl.LabelEx
        Me.stdsetColorArea = New FZ_CustomControl.StandardSet
        Me.lblReferencePos = New FZ_CustomControl.LabelEx
        Me.tabMenu3 = New System.Windows.Forms.TabPage
        Me.figsetColorArea = New FZ_CustomControl.FigureSetControl
        Me.tabMenu2 = New System.Windows.Forms.TabPage
        Me.grpDispSet = New FZ_CustomControl.GroupPanel
        Me.chkExtractImage = New FZ_CustomControl.CheckBoxEx
        Me.grpTwovalue = New FZ_CustomControl.GroupPanel
        Me.limTwoValLevel = New FZ_CustomControl.GrayExtractControl
        Me.btnAutoSetting = New FZ_CustomControl.ImageButton
        Me.chkTwoReverse = New FZ_CustomControl.CheckBoxEx
        Me.tabMenu1 = New System.Windows.Forms.TabPage
        Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip
        Me.GroupPanel3 = New FZ_CustomControl.GroupPanel
        Me.cmbImageKind = New FZ_CustomControl.ComboBoxEx
        Me.lblImageKind = New FZ_CustomControl.LabelEx
        Me.grpColorSelectHSV = New FZ_CustomControl.GroupPanel
        Me.btnClear = New FZ_CustomControl.ImageButton
        Me.cmbBackground = New FZ_CustomControl.ComboBoxEx
        Me.chkOrNot = New FZ_CustomControl.CheckBoxEx
        Me.lblBackGround = New FZ_CustomControl.LabelEx
        Me.CheckBoxEx9 = New FZ_CustomControl.CheckBoxEx
        Me.chkAutomatic = New FZ_CustomControl.CheckBoxEx
        Me.colextColorArea = New FZ_CustomControl.ColorExtractControl
        Me.GroupPanel1 = New FZ_CustomControl.GroupPanel
        Me.chkColorSelect = New FZ_CustomControl.CheckBoxEx
        Me.color7 = New FZ_CustomControl.GroupPanel
        Me.color5 = New FZ_CustomControl.GroupPanel
        Me.color3 = New FZ_CustomControl.GroupPanel
        Me.color1 = New FZ_CustomControl.GroupPanel
        Me.CheckBoxEx5 = New FZ_CustomControl.CheckBoxEx
        Me.CheckBoxEx6 = New FZ_CustomControl.CheckBoxEx
        Me.CheckBoxEx7 = New FZ_CustomControl.CheckBoxEx
        Me.CheckBoxEx8 = New FZ_CustomControl.CheckBoxEx
        Me.CheckBoxEx4 = New FZ_CustomControl.CheckBoxEx
        Me.CheckBoxEx3 = New FZ_CustomControl.CheckBoxEx
        Me.CheckBoxEx2 = New FZ_CustomControl.CheckBoxEx
        Me.color0 = New FZ_CustomControl.GroupPanel
        Me.CheckBoxEx1 = New FZ_CustomControl.CheckBoxEx
        Me.color6 = New FZ_CustomControl.GroupPanel
        Me.color4 = New FZ_CustomControl.GroupPanel
        Me.color2 = New FZ_CustomControl.GroupPanel
        Me.rdArea7 = New FZ_CustomControl.RadioButtonEx
        Me.rdArea6 = New FZ_CustomControl.RadioButtonEx
        Me.rdArea5 = New FZ_CustomControl.RadioButtonEx
        Me.rdArea4 = New FZ_CustomControl.RadioButtonEx
        Me.rdArea3 = New FZ_CustomControl.RadioButtonEx
        Me.rdArea2 = New FZ_CustomControl.RadioButtonEx
        Me.rdArea1 = New FZ_CustomControl.RadioButtonEx
        Me.rdArea0 = New FZ_CustomControl.RadioButtonEx
        Me.btnDispAllTab = New FZ_CustomControl.ImageButton
        Me.btnMonoColor = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabMenu6 = New System.Windows.Forms.TabPage
        Me.grpMaskSetting = New FZ_CustomControl.GroupPanel
        Me.btnFreeHandEdit = New FZ_CustomControl.ImageButton
        Me.sliDilateErosion = New FZ_CustomControl.SliderSet
        Me.chkMaskReverse = New FZ_CustomControl.CheckBoxEx
        Me.btnMaskClear = New FZ_CustomControl.ImageButton
        Me.figSetMask = New FZ_CustomControl.FigureSetControl
        Me.grpShowSet = New FZ_CustomControl.GroupPanel
        Me.lblMemoryError = New FZ_CustomControl.LabelEx
        Me.chkExtractImg = New FZ_CustomControl.CheckBoxEx
        Me.cbRegionColor = New FZ_CustomControl.ComboBoxEx
        Me.lblRegionColor = New FZ_CustomControl.LabelEx
        Me.chkchoose = New FZ_CustomControl.ComboBoxEx
        Me.ImageDisplay = New FZ_CustomControl.LabelEx
        Me.pnlFreeHandEdit = New FZ_CustomControl.GroupPanel
        Me.lblFreeHandEdit2 = New FZ_CustomControl.LabelEx
        Me.lblFreeHandEdit1 = New FZ_CustomControl.LabelEx
        Me.grpFreeHandEdit = New FZ_CustomControl.GroupPanel
        Me.ValSetFreeHandEdit = New FZ_CustomControl.ValueSetControl
        Me.lblValFreeHandEdit = New FZ_CustomControl.LabelEx
        Me.rdoFreeHandEditNOT = New FZ_CustomControl.RadioButtonEx
        Me.rdoFreeHandEditOR = New FZ_CustomControl.RadioButtonEx
        Me.btnFreeHandEditFinish = New FZ_CustomControl.ImageButton
        Me.grpStaticMask = New FZ_CustomControl.GroupPanel
        Me.grpManualSet = New FZ_CustomControl.GroupPanel
        Me.lblSelectedRegionType = New FZ_CustomControl.LabelEx
        Me.lblRegion = New FZ_CustomControl.LabelEx
        Me.GroupPanel2 = New FZ_CustomControl.GroupPanel
        Me.rdDeleteOR = New FZ_CustomControl.RadioButtonEx
        Me.rdDeleteNOT = New FZ_CustomControl.RadioButtonEx
        Me.btnMaskUndo = New FZ_CustomControl.ImageButton
        Me.btnMaskEdit = New FZ_CustomControl.ImageButton
        Me.grpStaticImgMask = New FZ_CustomControl.GroupPanel
        Me.lblStaticErrorMes = New FZ_CustomControl.LabelEx
        Me.vscStaticImageNum = New FZ_CustomControl.ValueSetControl
        Me.lblStaticUnitNo = New FZ_CustomControl.LabelEx
        Me.ucbStaticMaskUnit = New FZ_CustomControl.UnitComboBox
        Me.lalStaticImgNo = New FZ_CustomControl.LabelEx
        Me.rdImgMask = New FZ_CustomControl.RadioButtonEx
        Me.rdAnyMask = New FZ_CustomControl.RadioButtonEx
        Me.grpMask = New FZ_CustomControl.GroupPanel
        Me.chkMaskSet = New FZ_CustomControl.CheckBoxEx
        Me.rdStaticMask = New FZ_CustomControl.RadioButtonEx
        Me.rdDynamicMask = New FZ_CustomControl.RadioButtonEx
        Me.grpDynMask = New FZ_CustomControl.GroupPanel
        Me.lblDynErrorMes = New FZ_CustomControl.LabelEx
        Me.vscDynImageNum = New FZ_CustomControl.ValueSetControl
        Me.lblDynUnitNo = New FZ_CustomControl.LabelEx
        Me.lalDynImgNo = New FZ_CustomControl.LabelEx
        Me.ucbDynMaskUnit = New FZ_CustomControl.UnitComboBox
        Me.colorsetMaskMake = New FZ_CustomControl.ColorSetControl
        Me.tabMenuJudege = New System.Windows.Forms.TabPage
        Me.btnMeassure = New FZ_CustomControl.ImageButton
        Me.lblMeassurement = New FZ_CustomControl.LabelEx
        Me.grpJudgeCondition = New FZ_CustomControl.GroupPanel
        Me.cbxJudgeCondition4 = New FZ_CustomControl.ComboBoxEx
        Me.cbxJudgeCondition3 = New FZ_CustomControl.ComboBoxEx
        Me.cbxJudgeCondition2 = New FZ_CustomControl.ComboBoxEx
        Me.cbxJudgeCondition1 = New FZ_CustomControl.ComboBoxEx
        Me.lblFeat3 = New FZ_CustomControl.LabelEx
        Me.lblFeat2 = New FZ_CustomControl.LabelEx
        Me.lblFeat1 = New FZ_CustomControl.LabelEx
        Me.lblFeat0 = New FZ_CustomControl.LabelEx
        Me.btnPage00 = New FZ_CustomControl.ImageButton
        Me.btnPage01 = New FZ_CustomControl.ImageButton
        Me.rbtJudgeExtDispPanel4 = New System.Windows.Forms.Panel
        Me.rbtJudgeExtDisp4 = New FZ_CustomControl.RadioButtonEx
        Me.rbtJudgeExtDispPanel3 = New System.Windows.Forms.Panel
        Me.rbtJudgeExtDisp3 = New FZ_CustomControl.RadioButtonEx
        Me.rbtJudgeExtDispPanel2 = New System.Windows.Forms.Panel
        Me.rbtJudgeExtDisp2 = New FZ_CustomControl.RadioButtonEx
        Me.rbtJudgeExtDispPanel1 = New System.Windows.Forms.Panel
        Me.rbtJudgeExtDisp1 = New FZ_CustomControl.RadioButtonEx
        Me.lbxJudgeV4 = New FZ_CustomControl.LimitBox
        Me.lbxJudgeV3 = New FZ_CustomControl.LimitBox
        Me.lbxJudgeV2 = New FZ_CustomControl.LimitBox
        Me.lblJudgeMinNum4 = New FZ_CustomControl.LabelEx
        Me.lbxJudgeV1 = New FZ_CustomControl.LimitBox
        Me.lblJudgeMinNum3 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMinNum2 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMaxNum4 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMaxNum3 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMaxNum2 = New FZ_CustomControl.LabelEx
        Me.lblJudgeNum4 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMinNum1 = New FZ_CustomControl.LabelEx
        Me.lblJudgeNum3 = New FZ_CustomControl.LabelEx
        Me.lblJudgeNum2 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMinV4 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMaxNum1 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMinV3 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMinV2 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMaxV4 = New FZ_CustomControl.LabelEx
        Me.lblJudgeNum1 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMaxV3 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMaxV2 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMeasureV4 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMinV1 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMeasureV3 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMeasureV2 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMaxV1 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMeasureV1 = New FZ_CustomControl.LabelEx
        Me.grpJudgeCondition2 = New FZ_CustomControl.GroupPanel
        Me.cbxJudgeCondition8 = New FZ_CustomControl.ComboBoxEx
        Me.cbxJudgeCondition7 = New FZ_CustomControl.ComboBoxEx
        Me.cbxJudgeCondition6 = New FZ_CustomControl.ComboBoxEx
        Me.cbxJudgeCondition5 = New FZ_CustomControl.ComboBoxEx
        Me.lblFeat7 = New FZ_CustomControl.LabelEx
        Me.lblFeat = New FZ_CustomControl.LabelEx
        Me.lblFeat6 = New FZ_CustomControl.LabelEx
        Me.lblFeat4 = New FZ_CustomControl.LabelEx
        Me.btnPage10 = New FZ_CustomControl.ImageButton
        Me.rbtJudgeExtDispPanel8 = New System.Windows.Forms.Panel
        Me.rbtJudgeExtDisp8 = New FZ_CustomControl.RadioButtonEx
        Me.btnPage11 = New FZ_CustomControl.ImageButton
        Me.rbtJudgeExtDispPanel7 = New System.Windows.Forms.Panel
        Me.rbtJudgeExtDisp7 = New FZ_CustomControl.RadioButtonEx
        Me.rbtJudgeExtDispPanel6 = New System.Windows.Forms.Panel
        Me.rbtJudgeExtDisp6 = New FZ_CustomControl.RadioButtonEx
        Me.rbtJudgeExtDispPanel5 = New System.Windows.Forms.Panel
        Me.rbtJudgeExtDisp5 = New FZ_CustomControl.RadioButtonEx
        Me.lbxJudgeV8 = New FZ_CustomControl.LimitBox
        Me.lbxJudgeV7 = New FZ_CustomControl.LimitBox
        Me.lbxJudgeV6 = New FZ_CustomControl.LimitBox
        Me.lblJudgeMinNum8 = New FZ_CustomControl.LabelEx
        Me.lbxJudgeV5 = New FZ_CustomControl.LimitBox
        Me.lblJudgeMinNum7 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMinNum6 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMaxNum8 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMaxNum7 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMaxNum6 = New FZ_CustomControl.LabelEx
        Me.lblJudgeNum8 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMinNum5 = New FZ_CustomControl.LabelEx
        Me.lblJudgeNum7 = New FZ_CustomControl.LabelEx
        Me.lblJudgeNum6 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMinV8 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMaxNum5 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMinV7 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMinV6 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMaxV8 = New FZ_CustomControl.LabelEx
        Me.lblJudgeNum5 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMaxV7 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMaxV6 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMeasureV8 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMinV5 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMeasureV7 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMeasureV6 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMaxV5 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMeasureV5 = New FZ_CustomControl.LabelEx
        Me.tabMenu7.SuspendLayout()
        Me.grpTotalJudge.SuspendLayout()
        Me.tabMenu5.SuspendLayout()
        Me.grpMeasureParaDetail.SuspendLayout()
        Me.grpJudgeTest2.SuspendLayout()
        Me.grpJudgeTest1.SuspendLayout()
        Me.grpExtConSpec.SuspendLayout()
        Me.grpExtCondition.SuspendLayout()
        Me.grpMeasurePara.SuspendLayout()
        Me.grpNeighborhoodMode.SuspendLayout()
        Me.tabMenu4.SuspendLayout()
        Me.grpRefType.SuspendLayout()
        Me.grpOutPutValue.SuspendLayout()
        Me.GroupPanel4.SuspendLayout()
        Me.GroupPanel5.SuspendLayout()
        Me.grpRefUnit.SuspendLayout()
        Me.grpPosSet.SuspendLayout()
        Me.tabMenu3.SuspendLayout()
        Me.tabMenu2.SuspendLayout()
        Me.grpDispSet.SuspendLayout()
        Me.grpTwovalue.SuspendLayout()
        Me.tabMenu1.SuspendLayout()
        Me.GroupPanel3.SuspendLayout()
        Me.grpColorSelectHSV.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.tcNormal.SuspendLayout()
        Me.tabMenu6.SuspendLayout()
        Me.grpMaskSetting.SuspendLayout()
        Me.grpShowSet.SuspendLayout()
        Me.pnlFreeHandEdit.SuspendLayout()
        Me.grpFreeHandEdit.SuspendLayout()
        Me.grpStaticMask.SuspendLayout()
        Me.grpManualSet.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.grpStaticImgMask.SuspendLayout()
        Me.grpMask.SuspendLayout()
        Me.grpDynMask.SuspendLayout()
        Me.tabMenuJudege.SuspendLayout()
        Me.grpJudgeCondition.SuspendLayout()
        Me.rbtJudgeExtDispPanel4.SuspendLayout()
        Me.rbtJudgeExtDispPanel3.SuspendLayout()
        Me.rbtJudgeExtDispPanel2.SuspendLayout()
        Me.rbtJudgeExtDispPanel1.SuspendLayout()
        Me.grpJudgeCondition2.SuspendLayout()
        Me.rbtJudgeExtDispPanel8.SuspendLayout()
        Me.rbtJudgeExtDispPanel7.SuspendLayout()
        Me.rbtJudgeExtDispPanel6.SuspendLayout()
        Me.rbtJudgeExtDispPanel5.SuspendLayout()
        Me.SuspendLayout()
        'tsbNormal
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 0
        'tabMenu7
        Me.tabMenu7.Controls.Add(Me.grpTotalJudge)
        Me.tabMenu7.Controls.Add(Me.coorsetColorArea)
        Me.tabMenu7.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu7.Name = "tabMenu7"
        Me.tabMenu7.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu7.TabIndex = 7
        Me.tabMenu7.Tag = ""
        Me.tabMenu7.Text = "出力パラメータ"
        'grpTotalJudge
        Me.grpTotalJudge.Controls.Add(Me.rdoUndo)
        Me.grpTotalJudge.Controls.Add(Me.rdoDo)
        Me.grpTotalJudge.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTotalJudge.FrameWidth = 2
        Me.grpTotalJudge.Location = New System.Drawing.Point(13, 166)
        Me.grpTotalJudge.Name = "grpTotalJudge"
        Me.grpTotalJudge.Size = New System.Drawing.Size(341, 74)
        Me.grpTotalJudge.TabIndex = 0
        Me.grpTotalJudge.TextIdent = ""
        Me.grpTotalJudge.TitleColor = System.Drawing.Color.Black
        Me.grpTotalJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpTotalJudge.TitleText = "総合判定反映"
        Me.grpTotalJudge.TransparentBackground = False
        'rdoUndo
        Me.rdoUndo.Checked = True
        Me.rdoUndo.DataIdent = "overallJudge"
        Me.rdoUndo.DataType = FZ_CustomControl.DATATYPE.COMMON
        Me.rdoUndo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoUndo.Location = New System.Drawing.Point(199, 34)
        Me.rdoUndo.Name = "rdoUndo"
        Me.rdoUndo.RefreshWindow = Nothing
        Me.rdoUndo.Size = New System.Drawing.Size(71, 22)
        Me.rdoUndo.TabIndex = 21
        Me.rdoUndo.TabStop = True
        Me.rdoUndo.Text = "しない"
        Me.rdoUndo.TextIdent = ""
        Me.rdoUndo.TransparentBackground = True
        Me.rdoUndo.UnitNo = -1
        Me.rdoUndo.Value = 1
        'rdoDo
        Me.rdoDo.Checked = True
        Me.rdoDo.DataIdent = "overallJudge"
        Me.rdoDo.DataType = FZ_CustomControl.DATATYPE.COMMON
        Me.rdoDo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDo.Location = New System.Drawing.Point(15, 34)
        Me.rdoDo.Name = "rdoDo"
        Me.rdoDo.RefreshWindow = Nothing
        Me.rdoDo.Size = New System.Drawing.Size(52, 22)
        Me.rdoDo.TabIndex = 20
        Me.rdoDo.TabStop = True
        Me.rdoDo.Text = "する"
        Me.rdoDo.TextIdent = ""
        Me.rdoDo.TransparentBackground = True
        Me.rdoDo.UnitNo = -1
        Me.rdoDo.Value = 0
        'coorsetColorArea
        Me.coorsetColorArea.CalibrationMode = 0
        Me.coorsetColorArea.CalibrationModeSupport = False
        Me.coorsetColorArea.CoordinateData = 0
        Me.coorsetColorArea.DataIdent = ""
        Me.coorsetColorArea.DataIdentCalibrationMode = "calibration"
        Me.coorsetColorArea.DataIdentPositionMode = "outputCoordinate"
        Me.coorsetColorArea.DataType = FZ_CustomControl.DATATYPE.COMMON
        Me.coorsetColorArea.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.coorsetColorArea.Location = New System.Drawing.Point(13, 15)
        Me.coorsetColorArea.Name = "coorsetColorArea"
        Me.coorsetColorArea.RefreshWindow = Nothing
        Me.coorsetColorArea.ScrollMode = 0
        Me.coorsetColorArea.ScrollModeSupport = False
        Me.coorsetColorArea.Size = New System.Drawing.Size(341, 145)
        Me.coorsetColorArea.StopChangeEvent = True
        Me.coorsetColorArea.TabIndex = 14
        Me.coorsetColorArea.TextIdent = ""
        Me.coorsetColorArea.TransparentBackground = True
        Me.coorsetColorArea.UnitNo = -1
        'tabMenu5
        Me.tabMenu5.Controls.Add(Me.grpMeasureParaDetail)
        Me.tabMenu5.Controls.Add(Me.grpJudgeTest2)
        Me.tabMenu5.Controls.Add(Me.grpJudgeTest1)
        Me.tabMenu5.Controls.Add(Me.btnMeassure2)
        Me.tabMenu5.Controls.Add(Me.lblMeassurement2)
        Me.tabMenu5.Controls.Add(Me.grpExtConSpec)
        Me.tabMenu5.Controls.Add(Me.grpExtCondition)
        Me.tabMenu5.Controls.Add(Me.grpMeasurePara)
        Me.tabMenu5.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu5.Name = "tabMenu5"
        Me.tabMenu5.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu5.TabIndex = 5
        Me.tabMenu5.Tag = ""
        Me.tabMenu5.Text = "計測パラメータ"
        'grpMeasureParaDetail
        Me.grpMeasureParaDetail.Controls.Add(Me.btnMeasureBack)
        Me.grpMeasureParaDetail.Controls.Add(Me.lblRotRectAngleRefAxis)
        Me.grpMeasureParaDetail.Controls.Add(Me.rdoRectLongSide)
        Me.grpMeasureParaDetail.Controls.Add(Me.rdoRectShortSide)
        Me.grpMeasureParaDetail.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMeasureParaDetail.FrameWidth = 2
        Me.grpMeasureParaDetail.Location = New System.Drawing.Point(370, 15)
        Me.grpMeasureParaDetail.Name = "grpMeasureParaDetail"
        Me.grpMeasureParaDetail.Size = New System.Drawing.Size(351, 240)
        Me.grpMeasureParaDetail.TabIndex = 0
        Me.grpMeasureParaDetail.TextIdent = "labCond"
        Me.grpMeasureParaDetail.TitleColor = System.Drawing.Color.Black
        Me.grpMeasureParaDetail.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpMeasureParaDetail.TitleText = "ラベリング条件"
        Me.grpMeasureParaDetail.TransparentBackground = False
        'btnMeasureBack
        Me.btnMeasureBack.BorderColor = System.Drawing.Color.Empty
        Me.btnMeasureBack.ButtonStyle = FZ_CustomControl.ButtonStyle.PUSHBUTTON
        Me.btnMeasureBack.DataIdent = ""
        Me.btnMeasureBack.DataType = FZ_CustomControl.DATATYPE.[STRING]
        Me.btnMeasureBack.DropDownMenu = Nothing
        Me.btnMeasureBack.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMeasureBack.Icon = Nothing
        Me.btnMeasureBack.IconDisabled = Nothing
        Me.btnMeasureBack.ImageDisabled = Nothing
        Me.btnMeasureBack.ImageEnabledOFF = Nothing
        Me.btnMeasureBack.ImageEnabledON = Nothing
        Me.btnMeasureBack.Location = New System.Drawing.Point(223, 205)
        Me.btnMeasureBack.Name = "btnMeasureBack"
        Me.btnMeasureBack.RefreshWindow = Nothing
        Me.btnMeasureBack.Size = New System.Drawing.Size(110, 24)
        Me.btnMeasureBack.StopChangeEvent = True
        Me.btnMeasureBack.TabIndex = 66
        Me.btnMeasureBack.Text = "戻る"
        Me.btnMeasureBack.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMeasureBack.TextIdent = "ReturnSetting"
        Me.btnMeasureBack.TransparentBackground = True
        Me.btnMeasureBack.UnitNo = -1
        'lblRotRectAngleRefAxis
        Me.lblRotRectAngleRefAxis.DataIdent = ""
        Me.lblRotRectAngleRefAxis.DataType = FZ_CustomControl.DATATYPE.[STRING]
        Me.lblRotRectAngleRefAxis.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRotRectAngleRefAxis.Location = New System.Drawing.Point(9, 28)
        Me.lblRotRectAngleRefAxis.Name = "lblRotRectAngleRefAxis"
        Me.lblRotRectAngleRefAxis.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotRectAngleRefAxis.RefreshWindow = Nothing
        Me.lblRotRectAngleRefAxis.Size = New System.Drawing.Size(300, 16)
        Me.lblRotRectAngleRefAxis.StopChangeEvent = True
        Me.lblRotRectAngleRefAxis.TabIndex = 63
        Me.lblRotRectAngleRefAxis.Text = "回転矩形角度の基準軸 :"
        Me.lblRotRectAngleRefAxis.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotRectAngleRefAxis.TextIdent = "RectAngleType"
        Me.lblRotRectAngleRefAxis.TransparentBackground = True
        Me.lblRotRectAngleRefAxis.UnitNo = -1
        'rdoRectLongSide
        Me.rdoRectLongSide.Checked = True
        Me.rdoRectLongSide.DataIdent = "rectAngleType"
        Me.rdoRectLongSide.DataType = FZ_CustomControl.DATATYPE.COMMON
        Me.rdoRectLongSide.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoRectLongSide.Location = New System.Drawing.Point(8, 56)
        Me.rdoRectLongSide.Name = "rdoRectLongSide"
        Me.rdoRectLongSide.RefreshWindow = Nothing
        Me.rdoRectLongSide.Size = New System.Drawing.Size(173, 21)
        Me.rdoRectLongSide.TabIndex = 65
        Me.rdoRectLongSide.TabStop = True
        Me.rdoRectLongSide.Text = "長辺"
        Me.rdoRectLongSide.TextIdent = "RectLongSide"
        Me.rdoRectLongSide.TransparentBackground = True
        Me.rdoRectLongSide.UnitNo = -1
        Me.rdoRectLongSide.Value = 0
        'rdoRectShortSide
        Me.rdoRectShortSide.DataIdent = "rectAngleType"
        Me.rdoRectShortSide.DataType = FZ_CustomControl.DATATYPE.COMMON
        Me.rdoRectShortSide.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoRectShortSide.Location = New System.Drawing.Point(8, 80)
        Me.rdoRectShortSide.Name = "rdoRectShortSide"
        Me.rdoRectShortSide.RefreshWindow = Nothing
        Me.rdoRectShortSide.Size = New System.Drawing.Size(173, 21)
        Me.rdoRectShortSide.TabIndex = 64
        Me.rdoRectShortSide.Text = "短辺"
        Me.rdoRectShortSide.TextIdent = "RectShortSide"
        Me.rdoRectShortSide.TransparentBackground = True
        Me.rdoRectShortSide.UnitNo = -1
        Me.rdoRectShortSide.Value = 1
        'grpJudgeTest2
        Me.grpJudgeTest2.Controls.Add(Me.btnPage31)
        Me.grpJudgeTest2.Controls.Add(Me.btnPage30)
        Me.grpJudgeTest2.Controls.Add(Me.cmbExtJudge8)
        Me.grpJudgeTest2.Controls.Add(Me.cmbExtJudge7)
        Me.grpJudgeTest2.Controls.Add(Me.cmbExtJudge6)
        Me.grpJudgeTest2.Controls.Add(Me.cmbExtJudge5)
        Me.grpJudgeTest2.Controls.Add(Me.chkJudge6)
        Me.grpJudgeTest2.Controls.Add(Me.chkJudge7)
        Me.grpJudgeTest2.Controls.Add(Me.chkJudge8)
        Me.grpJudgeTest2.Controls.Add(Me.chkJudge5)
        Me.grpJudgeTest2.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeTest2.FrameWidth = 2
        Me.grpJudgeTest2.Location = New System.Drawing.Point(714, 328)
        Me.grpJudgeTest2.Name = "grpJudgeTest2"
        Me.grpJudgeTest2.Size = New System.Drawing.Size(299, 182)
        Me.grpJudgeTest2.TabIndex = 0
        Me.grpJudgeTest2.TextIdent = "ShowSettingMeasResult"
        Me.grpJudgeTest2.TitleColor = System.Drawing.Color.Black
        Me.grpJudgeTest2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpJudgeTest2.TitleText = "表示設定（計測値）"
        Me.grpJudgeTest2.TransparentBackground = False
        Me.grpJudgeTest2.Visible = False
        'btnPage31
        Me.btnPage31.BorderColor = System.Drawing.Color.Empty
        Me.btnPage31.ButtonStyle = FZ_CustomControl.ButtonStyle.PUSHBUTTON
        Me.btnPage31.DataIdent = ""
        Me.btnPage31.DataType = FZ_CustomControl.DATATYPE.[STRING]
        Me.btnPage31.DropDownMenu = Nothing
        Me.btnPage31.Enabled = False
        Me.btnPage31.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnPage31.Icon = Nothing
        Me.btnPage31.IconDisabled = Nothing
        Me.btnPage31.ImageDisabled = Nothing
        Me.btnPage31.ImageEnabledOFF = Nothing
        Me.btnPage31.ImageEnabledON = Nothing
        Me.btnPage31.Location = New System.Drawing.Point(169, 131)
        Me.btnPage31.Name = "btnPage31"
        Me.btnPage31.RefreshWindow = Nothing
        Me.btnPage31.Size = New System.Drawing.Size(95, 35)
        Me.btnPage31.StopChangeEvent = True
        Me.btnPage31.TabIndex = 68
        Me.btnPage31.Text = "JudgePage31"
        Me.btnPage31.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPage31.TextIdent = "JudgePage1"
        Me.btnPage31.TransparentBackground = False
        Me.btnPage31.UnitNo = -1
        'btnPage30
        Me.btnPage30.BorderColor = System.Drawing.Color.Empty
        Me.btnPage30.ButtonStyle = FZ_CustomControl.ButtonStyle.PUSHBUTTON
        Me.btnPage30.DataIdent = ""
        Me.btnPage30.DataType = FZ_CustomControl.DATATYPE.[STRING]
        Me.btnPage30.DropDownMenu = Nothing
        Me.btnPage30.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnPage30.Icon = Nothing
        Me.btnPage30.IconDisabled = Nothing
        Me.btnPage30.ImageDisabled = Nothing
        Me.btnPage30.ImageEnabledOFF = Nothing
        Me.btnPage30.ImageEnabledON = Nothing
        Me.btnPage30.Location = New System.Drawing.Point(47, 131)
        Me.btnPage30.Name = "btnPage30"
        Me.btnPage30.RefreshWindow = Nothing
        Me.btnPage30.Size = New System.Drawing.Size(95, 35)
        Me.btnPage30.StopChangeEvent = True
        Me.btnPage30.TabIndex = 67
        Me.btnPage30.Text = "JudgePage30"
        Me.btnPage30.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPage30.TextIdent = "JudgePage0"
        Me.btnPage30.TransparentBackground = False
        Me.btnPage30.UnitNo = -1
        'cmbExtJudge8
        Me.cmbExtJudge8.DataIdent = "testDispCond7"
        Me.cmbExtJudge8.DataType = FZ_CustomControl.DATATYPE.COMMON
        Me.cmbExtJudge8.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbExtJudge8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbExtJudge8.Location = New System.Drawing.Point(47, 105)
        Me.cmbExtJudge8.Name = "cmbExtJudge8"
        Me.cmbExtJudge8.RefreshWindow = Me.imgMain
        Me.cmbExtJudge8.Size = New System.Drawing.Size(217, 21)
        Me.cmbExtJudge8.TabIndex = 66
        Me.cmbExtJudge8.UnitNo = -1
        'imgMain
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.CurrentCursorState = FZ_CustomControl.CursorState.ARROW
        Me.imgMain.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgMain.DrawColor = System.Drawing.Color.Green
        Me.imgMain.DrawWidth = 2
        Me.imgMain.Font = New System.Drawing.Font("MS UI Gothic", 9.0!)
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
        'cmbExtJudge7
        Me.cmbExtJudge7.DataIdent = "testDispCond6"
        Me.cmbExtJudge7.DataType = FZ_CustomControl.DATATYPE.COMMON
        Me.cmbExtJudge7.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbExtJudge7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbExtJudge7.Location = New System.Drawing.Point(47, 78)
        Me.cmbExtJudge7.Name = "cmbExtJudge7"
        Me.cmbExtJudge7.RefreshWindow = Me.imgMain
        Me.cmbExtJudge7.Size = New System.Drawing.Size(217, 21)
        Me.cmbExtJudge7.TabIndex = 65
        Me.cmbExtJudge7.UnitNo = -1
        'cmbExtJudge6
        Me.cmbExtJudge6.DataIdent = "testDispCond5"
        Me.cmbExtJudge6.DataType = FZ_CustomControl.DATATYPE.COMMON
        Me.cmbExtJudge6.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbExtJudge6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbExtJudge6.Location = New System.Drawing.Point(47, 51)
        Me.cmbExtJudge6.Name = "cmbExtJudge6"
        Me.cmbExtJudge6.RefreshWindow = Me.imgMain
        Me.cmbExtJudge6.Size = New System.Drawing.Size(217, 21)
        Me.cmbExtJudge6.TabIndex = 64
        Me.cmbExtJudge6.UnitNo = -1
        'cmbExtJudge5
        Me.cmbExtJudge5.DataIdent = "testDispCond4"
        Me.cmbExtJudge5.DataType = FZ_CustomControl.DATATYPE.COMMON
        Me.cmbExtJudge5.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbExtJudge5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbExtJudge5.Location = New System.Drawing.Point(47, 24)
        Me.cmbExtJudge5.Name = "cmbExtJudge5"
        Me.cmbExtJudge5.RefreshWindow = Me.imgMain
        Me.cmbExtJudge5.Size = New System.Drawing.Size(217, 21)
        Me.cmbExtJudge5.TabIndex = 63
        Me.cmbExtJudge5.UnitNo = -1
        'chkJudge6
        Me.chkJudge6.DataIdent = "testDispFlag5"
        Me.chkJudge6.DataType = FZ_CustomControl.DATATYPE.COMMON
        Me.chkJudge6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkJudge6.Location = New System.Drawing.Point(16, 49)
        Me.chkJudge6.Name = "chkJudge6"
        Me.chkJudge6.RefreshWindow = Me.imgMain
        Me.chkJudge6.Size = New System.Drawing.Size(25, 25)
        Me.chkJudge6.TabIndex = 62
        Me.chkJudge6.TextIdent = ""
        Me.chkJudge6.UnitNo = -1
        Me.chkJudge6.ValueOff = 0
        Me.chkJudge6.ValueOn = 1
        'chkJudge7
        Me.chkJudge7.DataIdent = "testDispFlag6"
        Me.chkJudge7.DataType = FZ_CustomControl.DATATYPE.COMMON
        Me.chkJudge7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkJudge7.Location = New System.Drawing.Point(16, 76)
        Me.chkJudge7.Name = "chkJudge7"
        Me.chkJudge7.RefreshWindow = Me.imgMain
        Me.chkJudge7.Size = New System.Drawing.Size(25, 25)
        Me.chkJudge7.TabIndex = 61
        Me.chkJudge7.TextIdent = ""
        Me.chkJudge7.UnitNo = -1
        Me.chkJudge7.ValueOff = 0
        Me.chkJudge7.ValueOn = 1
        'chkJudge8
        Me.chkJudge8.DataIdent = "testDispFlag7"
        Me.chkJudge8.DataType = FZ_CustomControl.DATATYPE.COMMON
        Me.chkJudge8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkJudge8.Location = New System.Drawing.Point(16, 103)
        Me.chkJudge8.Name = "chkJudge8"
        Me.chkJudge8.RefreshWindow = Me.imgMain
        Me.chkJudge8.Size = New System.Drawing.Size(25, 25)
        Me.chkJudge8.TabIndex = 60
        Me.chkJudge8.TextIdent = ""
        Me.chkJudge8.UnitNo = -1
        Me.chkJudge8.ValueOff = 0
        Me.chkJudge8.ValueOn = 1
        'chkJudge5
        Me.chkJudge5.DataIdent = "testDispFlag4"
        Me.chkJudge5.DataType = FZ_CustomControl.DATATYPE.COMMON
        Me.chkJudge5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkJudge5.Location = New System.Drawing.Point(16, 22)
        Me.chkJudge5.Name = "chkJudge5"
        Me.chkJudge5.RefreshWindow = Me.imgMain
        Me.chkJudge5.Size = New System.Drawing.Size(25, 25)
        Me.chkJudge5.TabIndex = 59
        Me.chkJudge5.TextIdent = ""
        Me.chkJudge5.UnitNo = -1
        Me.chkJudge5.ValueOff = 0
        Me.chkJudge5.ValueOn = 1
        'grpJudgeTest1
        Me.grpJudgeTest1.Controls.Add(Me.btnPage21)
        Me.grpJudgeTest1.Controls.Add(Me.btnPage20)
        Me.grpJudgeTest1.Controls.Add(Me.cmbExtJudge4)
        Me.grpJudgeTest1.Controls.Add(Me.cmbExtJudge3)
        Me.grpJudgeTest1.Controls.Add(Me.cmbExtJudge2)
        Me.grpJudgeTest1.Controls.Add(Me.cmbExtJudge1)
        Me.grpJudgeTest1.Controls.Add(Me.chkJudge2)
        Me.grpJudgeTest1.Controls.Add(Me.chkJudge3)
        Me.grpJudgeTest1.Controls.Add(Me.chkJudge4)
        Me.grpJudgeTest1.Controls.Add(Me.chkJudge1)
        Me.grpJudgeTest1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeTest1.FrameWidth = 2
        Me.grpJudgeTest1.Location = New System.Drawing.Point(714, 516)
        Me.grpJudgeTest1.Name = "grpJudgeTest1"
        Me.grpJudgeTest1.Size = New System.Drawing.Size(299, 182)
        Me.grpJudgeTest1.TabIndex = 1
        Me.grpJudgeTest1.TextIdent = "ShowSettingMeasResult"
        Me.grpJudgeTest1.TitleColor = System.Drawing.Color.Black
        Me.grpJudgeTest1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpJudgeTest1.TitleText = "表示設定（計測値）"
        Me.grpJudgeTest1.TransparentBackground = False
        Me.grpJudgeTest1.Visible = False
        'btnPage21
        Me.btnPage21.BorderColor = System.Drawing.Color.Empty
        Me.btnPage21.ButtonStyle = FZ_CustomControl.ButtonStyle.PUSHBUTTON
        Me.btnPage21.DataIdent = ""
        Me.btnPage21.DataType = FZ_CustomControl.DATATYPE.[STRING]
        Me.btnPage21.DropDownMenu = Nothing
        Me.btnPage21.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnPage21.Icon = Nothing
        Me.btnPage21.IconDisabled = Nothing
        Me.btnPage21.ImageDisabled = Nothing
        Me.btnPage21.ImageEnabledOFF = Nothing
        Me.btnPage21.ImageEnabledON = Nothing
        Me.btnPage21.Location = New System.Drawing.Point(169, 131)
        Me.btnPage21.Name = "btnPage21"
        Me.btnPage21.RefreshWindow = Nothing
        Me.btnPage21.Size = New System.Drawing.Size(95, 35)
        Me.btnPage21.StopChangeEvent = True
        Me.btnPage21.TabIndex = 68
        Me.btnPage21.Text = "JudgePage21"
        Me.btnPage21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPage21.TextIdent = "JudgePage1"
        Me.btnPage21.TransparentBackground = False
        Me.btnPage21.UnitNo = -1
        'btnPage20
        Me.btnPage20.BorderColor = System.Drawing.Color.Empty
        Me.btnPage20.ButtonStyle = FZ_CustomControl.ButtonStyle.PUSHBUTTON
        Me.btnPage20.DataIdent = ""
        Me.btnPage20.DataType = FZ_CustomControl.DATATYPE.[STRING]
        Me.btnPage20.DropDownMenu = Nothing
        Me.btnPage20.Enabled = False
        Me.btnPage20.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnPage20.Icon = Nothing
        Me.btnPage20.IconDisabled = Nothing
        Me.btnPage20.ImageDisabled = Nothing
        Me.btnPage20.ImageEnabledOFF = Nothing
        Me.btnPage20.ImageEnabledON = Nothing
        Me.btnPage20.Location = New System.Drawing.Point(47, 131)
        Me.btnPage20.Name = "btnPage20"
        Me.btnPage20.RefreshWindow = Nothing
        Me.btnPage20.Size = New System.Drawing.Size(95, 35)
        Me.btnPage20.StopChangeEvent = True
        Me.btnPage20.TabIndex = 67
        Me.btnPage20.Text = "JudgePage20"
        Me.btnPage20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
    End Sub

End Class
