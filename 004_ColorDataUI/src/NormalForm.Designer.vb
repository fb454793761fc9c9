Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.tabMenu5 = New System.Windows.Forms.TabPage
        Me.grpTotalJudge = New FZ_CustomControl.GroupPanel
        Me.rdoUndo = New FZ_CustomControl.RadioButtonEx
        Me.rdoDo = New FZ_CustomControl.RadioButtonEx
        Me.tabMenu4 = New System.Windows.Forms.TabPage
        Me.btnMeassureMono = New FZ_CustomControl.ImageButton
        Me.lblMeassurementMono = New FZ_CustomControl.LabelEx
        Me.grpJudgeCondMono = New FZ_CustomControl.GroupPanel
        Me.limDiffDev = New FZ_CustomControl.LimitBox
        Me.lblDiffDev = New FZ_CustomControl.LabelEx
        Me.limAveDiff = New FZ_CustomControl.LimitBox
        Me.lblDiffAve = New FZ_CustomControl.LabelEx
        Me.lblDiffDevTitle = New FZ_CustomControl.LabelEx
        Me.lblDiffAveTitle = New FZ_CustomControl.LabelEx
        Me.tabMenu3 = New System.Windows.Forms.TabPage
        Me.grpJudgeCondition = New FZ_CustomControl.GroupPanel
        Me.lblAverageColor = New FZ_CustomControl.LabelEx
        Me.limColorVal = New FZ_CustomControl.LimitBox
        Me.lblColor = New FZ_CustomControl.LabelEx
        Me.lblAverage = New FZ_CustomControl.LabelEx
        Me.lblColorVal = New FZ_CustomControl.LabelEx
        Me.limAveColor = New FZ_CustomControl.LimitBox
        Me.btnMeassure = New FZ_CustomControl.ImageButton
        Me.lblMeassurement = New FZ_CustomControl.LabelEx
        Me.grpJudgeCond = New FZ_CustomControl.GroupPanel
        Me.lblVValue = New FZ_CustomControl.LabelEx
        Me.lblSValue = New FZ_CustomControl.LabelEx
        Me.lblHValue = New FZ_CustomControl.LabelEx
        Me.lblJudgeNumV = New FZ_CustomControl.LabelEx
        Me.lblJudgeNumS = New FZ_CustomControl.LabelEx
        Me.lblJudgeNumH = New FZ_CustomControl.LabelEx
        Me.chkAutomatic = New FZ_CustomControl.CheckBoxEx
        Me.ColorExtractControl1 = New FZ_CustomControl.ColorExtractControl
        Me.imgMain = New FZ_CustomControl.SetupImageWindow
        Me.tabMenu2 = New System.Windows.Forms.TabPage
        Me.grpReference = New FZ_CustomControl.GroupPanel
        Me.btnReference = New FZ_CustomControl.ImageButton
        Me.colsetReference = New FZ_CustomControl.ColorSetControl
        Me.grpParam = New FZ_CustomControl.GroupPanel
        Me.chkSeikiUmu = New FZ_CustomControl.CheckBoxEx
        Me.tabMenu1 = New System.Windows.Forms.TabPage
        Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip
        Me.cbStandard = New FZ_CustomControl.CheckBoxEx
        Me.btnDispAllTab = New FZ_CustomControl.ImageButton
        Me.btnMonoColor = New FZ_CustomControl.ImageButton
        Me.figsetAria = New FZ_CustomControl.FigureSetControl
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
        Me.GroupPanel1 = New FZ_CustomControl.GroupPanel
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
        Me.tabMenu5.SuspendLayout()
        Me.grpTotalJudge.SuspendLayout()
        Me.tabMenu4.SuspendLayout()
        Me.grpJudgeCondMono.SuspendLayout()
        Me.tabMenu3.SuspendLayout()
        Me.grpJudgeCondition.SuspendLayout()
        Me.grpJudgeCond.SuspendLayout()
        Me.tabMenu2.SuspendLayout()
        Me.grpReference.SuspendLayout()
        Me.grpParam.SuspendLayout()
        Me.tabMenu1.SuspendLayout()
        Me.tcNormal.SuspendLayout()
        Me.tabMenu6.SuspendLayout()
        Me.grpMaskSetting.SuspendLayout()
        Me.grpShowSet.SuspendLayout()
        Me.pnlFreeHandEdit.SuspendLayout()
        Me.grpFreeHandEdit.SuspendLayout()
        Me.grpStaticMask.SuspendLayout()
        Me.grpManualSet.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.grpStaticImgMask.SuspendLayout()
        Me.grpMask.SuspendLayout()
        Me.grpDynMask.SuspendLayout()
        Me.SuspendLayout()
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
        'tabMenu5
        '
        Me.tabMenu5.Controls.Add(Me.grpTotalJudge)
        Me.tabMenu5.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu5.Name = "tabMenu5"
        Me.tabMenu5.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu5.TabIndex = 5
        Me.tabMenu5.Tag = ""
        Me.tabMenu5.Text = "出力パラメータ"
        '
        'grpTotalJudge
        '
        Me.grpTotalJudge.Controls.Add(Me.rdoUndo)
        Me.grpTotalJudge.Controls.Add(Me.rdoDo)
        Me.grpTotalJudge.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTotalJudge.FrameWidth = 2
        Me.grpTotalJudge.Location = New System.Drawing.Point(13, 15)
        Me.grpTotalJudge.Name = "grpTotalJudge"
        Me.grpTotalJudge.Size = New System.Drawing.Size(341, 74)
        Me.grpTotalJudge.TabIndex = 0
        Me.grpTotalJudge.TextIdent = ""
        Me.grpTotalJudge.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpTotalJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpTotalJudge.TitleText = "総合判定反映"
        Me.grpTotalJudge.TransparentBackground = False
        '
        'rdoUndo
        '
        Me.rdoUndo.Checked = True
        Me.rdoUndo.DataIdent = "overallJudge"
        Me.rdoUndo.DataType = FZ_CustomControl.DATATYPE.DT_FUNCGROUP_SET
        Me.rdoUndo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoUndo.Location = New System.Drawing.Point(199, 34)
        Me.rdoUndo.Name = "rdoUndo"
        Me.rdoUndo.RefreshWindow = Nothing
        Me.rdoUndo.Size = New System.Drawing.Size(73, 21)
        Me.rdoUndo.TabIndex = 3
        Me.rdoUndo.TabStop = True
        Me.rdoUndo.Text = "しない"
        Me.rdoUndo.TextIdent = ""
        Me.rdoUndo.TransparentBackground = True
        Me.rdoUndo.UnitNo = -1
        Me.rdoUndo.Value = 1
        '
        'rdoDo
        '
        Me.rdoDo.Checked = True
        Me.rdoDo.DataIdent = "overallJudge"
        Me.rdoDo.DataType = FZ_CustomControl.DATATYPE.DT_FUNCGROUP_SET
        Me.rdoDo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDo.Location = New System.Drawing.Point(15, 34)
        Me.rdoDo.Name = "rdoDo"
        Me.rdoDo.RefreshWindow = Nothing
        Me.rdoDo.Size = New System.Drawing.Size(52, 21)
        Me.rdoDo.TabIndex = 2
        Me.rdoDo.TabStop = True
        Me.rdoDo.Text = "する"
        Me.rdoDo.TextIdent = ""
        Me.rdoDo.TransparentBackground = True
        Me.rdoDo.UnitNo = -1
        Me.rdoDo.Value = 0
        '
        'tabMenu4
        '
        Me.tabMenu4.Controls.Add(Me.btnMeassureMono)
        Me.tabMenu4.Controls.Add(Me.lblMeassurementMono)
        Me.tabMenu4.Controls.Add(Me.grpJudgeCondMono)
        Me.tabMenu4.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu4.Name = "tabMenu4"
        Me.tabMenu4.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu4.TabIndex = 4
        Me.tabMenu4.Tag = "MONO"
        Me.tabMenu4.Text = "判定条件"
        '
        'btnMeassureMono
        '
        Me.btnMeassureMono.BorderColor = System.Drawing.Color.Empty
        Me.btnMeassureMono.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnMeassureMono.DataIdent = "autoMeasure"
        Me.btnMeassureMono.DataType = FZ_CustomControl.DATATYPE.DT_TOGGLE_RUN
        Me.btnMeassureMono.DropDownMenu = Nothing
        Me.btnMeassureMono.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMeassureMono.Icon = Nothing
        Me.btnMeassureMono.IconDisabled = Nothing
        Me.btnMeassureMono.ImageDisabled = Nothing
        Me.btnMeassureMono.ImageEnabledOFF = Nothing
        Me.btnMeassureMono.ImageEnabledON = Nothing
        Me.btnMeassureMono.Location = New System.Drawing.Point(248, 16)
        Me.btnMeassureMono.Name = "btnMeassureMono"
        Me.btnMeassureMono.RefreshWindow = Nothing
        Me.btnMeassureMono.Size = New System.Drawing.Size(94, 24)
        Me.btnMeassureMono.StopChangeEvent = True
        Me.btnMeassureMono.TabIndex = 54
        Me.btnMeassureMono.Text = "計測"
        Me.btnMeassureMono.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMeassureMono.TextIdent = ""
        Me.btnMeassureMono.TransparentBackground = False
        Me.btnMeassureMono.UnitNo = -1
        '
        'lblMeassurementMono
        '
        Me.lblMeassurementMono.DataIdent = ""
        Me.lblMeassurementMono.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.lblMeassurementMono.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeassurementMono.Location = New System.Drawing.Point(22, 20)
        Me.lblMeassurementMono.Name = "lblMeassurementMono"
        Me.lblMeassurementMono.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeassurementMono.RefreshWindow = Nothing
        Me.lblMeassurementMono.Size = New System.Drawing.Size(241, 18)
        Me.lblMeassurementMono.StopChangeEvent = True
        Me.lblMeassurementMono.TabIndex = 53
        Me.lblMeassurementMono.Text = "この処理項目をテスト計測する"
        Me.lblMeassurementMono.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeassurementMono.TextIdent = ""
        Me.lblMeassurementMono.TransparentBackground = True
        Me.lblMeassurementMono.UnitNo = -1
        '
        'grpJudgeCondMono
        '
        Me.grpJudgeCondMono.Controls.Add(Me.limDiffDev)
        Me.grpJudgeCondMono.Controls.Add(Me.lblDiffDev)
        Me.grpJudgeCondMono.Controls.Add(Me.limAveDiff)
        Me.grpJudgeCondMono.Controls.Add(Me.lblDiffAve)
        Me.grpJudgeCondMono.Controls.Add(Me.lblDiffDevTitle)
        Me.grpJudgeCondMono.Controls.Add(Me.lblDiffAveTitle)
        Me.grpJudgeCondMono.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeCondMono.FrameWidth = 2
        Me.grpJudgeCondMono.Location = New System.Drawing.Point(13, 50)
        Me.grpJudgeCondMono.Name = "grpJudgeCondMono"
        Me.grpJudgeCondMono.Size = New System.Drawing.Size(341, 137)
        Me.grpJudgeCondMono.TabIndex = 55
        Me.grpJudgeCondMono.TextIdent = ""
        Me.grpJudgeCondMono.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpJudgeCondMono.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpJudgeCondMono.TitleText = "判定条件"
        Me.grpJudgeCondMono.TransparentBackground = False
        '
        'limDiffDev
        '
        Me.limDiffDev.ArrayMode = FZ_CustomControl.ARRAYSTYLE.FC_PLANE
        Me.limDiffDev.DataIdent = ""
        Me.limDiffDev.DataIdentLow = "monoLowerDeviation"
        Me.limDiffDev.DataIdentUpp = "monoUpperDeviation"
        Me.limDiffDev.DataType = FZ_CustomControl.DATATYPE.DT_FUNCGROUP_SET
        Me.limDiffDev.DecimalDigits = 0
        Me.limDiffDev.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limDiffDev.Location = New System.Drawing.Point(127, 100)
        Me.limDiffDev.LowValue = 0
        Me.limDiffDev.MaxValue = 221
        Me.limDiffDev.MinValue = 0
        Me.limDiffDev.Name = "limDiffDev"
        Me.limDiffDev.RefreshWindow = Nothing
        Me.limDiffDev.Size = New System.Drawing.Size(200, 20)
        Me.limDiffDev.StopChangeEvent = True
        Me.limDiffDev.TabIndex = 5
        Me.limDiffDev.TextIdent = ""
        Me.limDiffDev.TransparentBackground = True
        Me.limDiffDev.UnitNo = -1
        Me.limDiffDev.UppValue = 221
        '
        'lblDiffDev
        '
        Me.lblDiffDev.DataIdent = "monoDeviation"
        Me.lblDiffDev.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.lblDiffDev.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDiffDev.Location = New System.Drawing.Point(144, 82)
        Me.lblDiffDev.Name = "lblDiffDev"
        Me.lblDiffDev.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDiffDev.RefreshWindow = Nothing
        Me.lblDiffDev.Size = New System.Drawing.Size(84, 16)
        Me.lblDiffDev.StopChangeEvent = True
        Me.lblDiffDev.TabIndex = 4
        Me.lblDiffDev.Text = "999.99"
        Me.lblDiffDev.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDiffDev.TextIdent = ""
        Me.lblDiffDev.TransparentBackground = True
        Me.lblDiffDev.UnitNo = -1
        '
        'limAveDiff
        '
        Me.limAveDiff.ArrayMode = FZ_CustomControl.ARRAYSTYLE.FC_PLANE
        Me.limAveDiff.DataIdent = ""
        Me.limAveDiff.DataIdentLow = "monoLowerDifference"
        Me.limAveDiff.DataIdentUpp = "monoUpperDiffrence"
        Me.limAveDiff.DataType = FZ_CustomControl.DATATYPE.DT_FUNCGROUP_SET
        Me.limAveDiff.DecimalDigits = 0
        Me.limAveDiff.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limAveDiff.Location = New System.Drawing.Point(127, 44)
        Me.limAveDiff.LowValue = 0
        Me.limAveDiff.MaxValue = 442
        Me.limAveDiff.MinValue = 0
        Me.limAveDiff.Name = "limAveDiff"
        Me.limAveDiff.RefreshWindow = Nothing
        Me.limAveDiff.Size = New System.Drawing.Size(200, 20)
        Me.limAveDiff.StopChangeEvent = True
        Me.limAveDiff.TabIndex = 3
        Me.limAveDiff.TextIdent = ""
        Me.limAveDiff.TransparentBackground = True
        Me.limAveDiff.UnitNo = -1
        Me.limAveDiff.UppValue = 442
        '
        'lblDiffAve
        '
        Me.lblDiffAve.DataIdent = "monoAverage"
        Me.lblDiffAve.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.lblDiffAve.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDiffAve.Location = New System.Drawing.Point(144, 26)
        Me.lblDiffAve.Name = "lblDiffAve"
        Me.lblDiffAve.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDiffAve.RefreshWindow = Nothing
        Me.lblDiffAve.Size = New System.Drawing.Size(84, 16)
        Me.lblDiffAve.StopChangeEvent = True
        Me.lblDiffAve.TabIndex = 2
        Me.lblDiffAve.Text = "999.99"
        Me.lblDiffAve.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDiffAve.TextIdent = ""
        Me.lblDiffAve.TransparentBackground = True
        Me.lblDiffAve.UnitNo = -1
        '
        'lblDiffDevTitle
        '
        Me.lblDiffDevTitle.DataIdent = ""
        Me.lblDiffDevTitle.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.lblDiffDevTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDiffDevTitle.Location = New System.Drawing.Point(9, 82)
        Me.lblDiffDevTitle.Name = "lblDiffDevTitle"
        Me.lblDiffDevTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDiffDevTitle.RefreshWindow = Nothing
        Me.lblDiffDevTitle.Size = New System.Drawing.Size(135, 16)
        Me.lblDiffDevTitle.StopChangeEvent = True
        Me.lblDiffDevTitle.TabIndex = 1
        Me.lblDiffDevTitle.Text = "濃度偏差 : "
        Me.lblDiffDevTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDiffDevTitle.TextIdent = ""
        Me.lblDiffDevTitle.TransparentBackground = True
        Me.lblDiffDevTitle.UnitNo = -1
        '
        'lblDiffAveTitle
        '
        Me.lblDiffAveTitle.DataIdent = ""
        Me.lblDiffAveTitle.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.lblDiffAveTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDiffAveTitle.Location = New System.Drawing.Point(9, 26)
        Me.lblDiffAveTitle.Name = "lblDiffAveTitle"
        Me.lblDiffAveTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDiffAveTitle.RefreshWindow = Nothing
        Me.lblDiffAveTitle.Size = New System.Drawing.Size(128, 16)
        Me.lblDiffAveTitle.StopChangeEvent = True
        Me.lblDiffAveTitle.TabIndex = 0
        Me.lblDiffAveTitle.Text = "濃度平均 : "
        Me.lblDiffAveTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDiffAveTitle.TextIdent = ""
        Me.lblDiffAveTitle.TransparentBackground = True
        Me.lblDiffAveTitle.UnitNo = -1
        '
        'tabMenu3
        '
        Me.tabMenu3.Controls.Add(Me.grpJudgeCondition)
        Me.tabMenu3.Controls.Add(Me.btnMeassure)
        Me.tabMenu3.Controls.Add(Me.lblMeassurement)
        Me.tabMenu3.Controls.Add(Me.grpJudgeCond)
        Me.tabMenu3.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu3.Name = "tabMenu3"
        Me.tabMenu3.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu3.TabIndex = 3
        Me.tabMenu3.Tag = "COLOR"
        Me.tabMenu3.Text = "判定条件"
        '
        'grpJudgeCondition
        '
        Me.grpJudgeCondition.Controls.Add(Me.lblAverageColor)
        Me.grpJudgeCondition.Controls.Add(Me.limColorVal)
        Me.grpJudgeCondition.Controls.Add(Me.lblColor)
        Me.grpJudgeCondition.Controls.Add(Me.lblAverage)
        Me.grpJudgeCondition.Controls.Add(Me.lblColorVal)
        Me.grpJudgeCondition.Controls.Add(Me.limAveColor)
        Me.grpJudgeCondition.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeCondition.FrameWidth = 2
        Me.grpJudgeCondition.Location = New System.Drawing.Point(13, 50)
        Me.grpJudgeCondition.Name = "grpJudgeCondition"
        Me.grpJudgeCondition.Size = New System.Drawing.Size(341, 137)
        Me.grpJudgeCondition.TabIndex = 0
        Me.grpJudgeCondition.TextIdent = "RGBJudgeCond"
        Me.grpJudgeCondition.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpJudgeCondition.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpJudgeCondition.TitleText = "RGB 判定条件"
        Me.grpJudgeCondition.TransparentBackground = False
        '
        'lblAverageColor
        '
        Me.lblAverageColor.DataIdent = ""
        Me.lblAverageColor.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.lblAverageColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAverageColor.Location = New System.Drawing.Point(9, 26)
        Me.lblAverageColor.Name = "lblAverageColor"
        Me.lblAverageColor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAverageColor.RefreshWindow = Nothing
        Me.lblAverageColor.Size = New System.Drawing.Size(123, 16)
        Me.lblAverageColor.StopChangeEvent = True
        Me.lblAverageColor.TabIndex = 29
        Me.lblAverageColor.Text = "平均色差 : "
        Me.lblAverageColor.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAverageColor.TextIdent = ""
        Me.lblAverageColor.TransparentBackground = True
        Me.lblAverageColor.UnitNo = -1
        '
        'limColorVal
        '
        Me.limColorVal.ArrayMode = FZ_CustomControl.ARRAYSTYLE.FC_PLANE
        Me.limColorVal.DataIdent = ""
        Me.limColorVal.DataIdentLow = "lowerDeviation"
        Me.limColorVal.DataIdentUpp = "upperDeviation"
        Me.limColorVal.DataType = FZ_CustomControl.DATATYPE.DT_FUNCGROUP_SET
        Me.limColorVal.DecimalDigits = 0
        Me.limColorVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limColorVal.Location = New System.Drawing.Point(127, 100)
        Me.limColorVal.LowValue = 0
        Me.limColorVal.MaxValue = 221
        Me.limColorVal.MinValue = 0
        Me.limColorVal.Name = "limColorVal"
        Me.limColorVal.RefreshWindow = Nothing
        Me.limColorVal.Size = New System.Drawing.Size(200, 20)
        Me.limColorVal.StopChangeEvent = True
        Me.limColorVal.TabIndex = 34
        Me.limColorVal.TextIdent = ""
        Me.limColorVal.TransparentBackground = True
        Me.limColorVal.UnitNo = -1
        Me.limColorVal.UppValue = 221
        '
        'lblColor
        '
        Me.lblColor.DataIdent = ""
        Me.lblColor.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.lblColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblColor.Location = New System.Drawing.Point(9, 82)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblColor.RefreshWindow = Nothing
        Me.lblColor.Size = New System.Drawing.Size(116, 16)
        Me.lblColor.StopChangeEvent = True
        Me.lblColor.TabIndex = 30
        Me.lblColor.Text = "色偏差 : "
        Me.lblColor.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblColor.TextIdent = ""
        Me.lblColor.TransparentBackground = True
        Me.lblColor.UnitNo = -1
        '
        'lblAverage
        '
        Me.lblAverage.DataIdent = "difference"
        Me.lblAverage.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.lblAverage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAverage.Location = New System.Drawing.Point(144, 26)
        Me.lblAverage.Name = "lblAverage"
        Me.lblAverage.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAverage.RefreshWindow = Nothing
        Me.lblAverage.Size = New System.Drawing.Size(91, 16)
        Me.lblAverage.StopChangeEvent = True
        Me.lblAverage.TabIndex = 31
        Me.lblAverage.Text = "999.99"
        Me.lblAverage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAverage.TextIdent = ""
        Me.lblAverage.TransparentBackground = True
        Me.lblAverage.UnitNo = -1
        '
        'lblColorVal
        '
        Me.lblColorVal.DataIdent = "deviation"
        Me.lblColorVal.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.lblColorVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblColorVal.Location = New System.Drawing.Point(144, 82)
        Me.lblColorVal.Name = "lblColorVal"
        Me.lblColorVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblColorVal.RefreshWindow = Nothing
        Me.lblColorVal.Size = New System.Drawing.Size(91, 16)
        Me.lblColorVal.StopChangeEvent = True
        Me.lblColorVal.TabIndex = 33
        Me.lblColorVal.Text = "999.99"
        Me.lblColorVal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblColorVal.TextIdent = ""
        Me.lblColorVal.TransparentBackground = True
        Me.lblColorVal.UnitNo = -1
        '
        'limAveColor
        '
        Me.limAveColor.ArrayMode = FZ_CustomControl.ARRAYSTYLE.FC_PLANE
        Me.limAveColor.DataIdent = ""
        Me.limAveColor.DataIdentLow = "lowerDifference"
        Me.limAveColor.DataIdentUpp = "upperDifference"
        Me.limAveColor.DataType = FZ_CustomControl.DATATYPE.DT_FUNCGROUP_SET
        Me.limAveColor.DecimalDigits = 0
        Me.limAveColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limAveColor.Location = New System.Drawing.Point(127, 44)
        Me.limAveColor.LowValue = 0
        Me.limAveColor.MaxValue = 442
        Me.limAveColor.MinValue = 0
        Me.limAveColor.Name = "limAveColor"
        Me.limAveColor.RefreshWindow = Nothing
        Me.limAveColor.Size = New System.Drawing.Size(200, 20)
        Me.limAveColor.StopChangeEvent = True
        Me.limAveColor.TabIndex = 32
        Me.limAveColor.TextIdent = ""
        Me.limAveColor.TransparentBackground = True
        Me.limAveColor.UnitNo = -1
        Me.limAveColor.UppValue = 442
        '
        'btnMeassure
        '
        Me.btnMeassure.BorderColor = System.Drawing.Color.Empty
        Me.btnMeassure.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnMeassure.DataIdent = "autoMeasure"
        Me.btnMeassure.DataType = FZ_CustomControl.DATATYPE.DT_TOGGLE_RUN
        Me.btnMeassure.DropDownMenu = Nothing
        Me.btnMeassure.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMeassure.Icon = Nothing
        Me.btnMeassure.IconDisabled = Nothing
        Me.btnMeassure.ImageDisabled = Nothing
        Me.btnMeassure.ImageEnabledOFF = Nothing
        Me.btnMeassure.ImageEnabledON = Nothing
        Me.btnMeassure.Location = New System.Drawing.Point(248, 16)
        Me.btnMeassure.Name = "btnMeassure"
        Me.btnMeassure.RefreshWindow = Nothing
        Me.btnMeassure.Size = New System.Drawing.Size(94, 24)
        Me.btnMeassure.StopChangeEvent = True
        Me.btnMeassure.TabIndex = 54
        Me.btnMeassure.Text = "計測"
        Me.btnMeassure.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMeassure.TextIdent = ""
        Me.btnMeassure.TransparentBackground = False
        Me.btnMeassure.UnitNo = -1
        '
        'lblMeassurement
        '
        Me.lblMeassurement.DataIdent = ""
        Me.lblMeassurement.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.lblMeassurement.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeassurement.Location = New System.Drawing.Point(22, 20)
        Me.lblMeassurement.Name = "lblMeassurement"
        Me.lblMeassurement.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeassurement.RefreshWindow = Nothing
        Me.lblMeassurement.Size = New System.Drawing.Size(241, 18)
        Me.lblMeassurement.StopChangeEvent = True
        Me.lblMeassurement.TabIndex = 53
        Me.lblMeassurement.Text = "この処理項目をテスト計測する"
        Me.lblMeassurement.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeassurement.TextIdent = ""
        Me.lblMeassurement.TransparentBackground = True
        Me.lblMeassurement.UnitNo = -1
        '
        'grpJudgeCond
        '
        Me.grpJudgeCond.Controls.Add(Me.lblVValue)
        Me.grpJudgeCond.Controls.Add(Me.lblSValue)
        Me.grpJudgeCond.Controls.Add(Me.lblHValue)
        Me.grpJudgeCond.Controls.Add(Me.lblJudgeNumV)
        Me.grpJudgeCond.Controls.Add(Me.lblJudgeNumS)
        Me.grpJudgeCond.Controls.Add(Me.lblJudgeNumH)
        Me.grpJudgeCond.Controls.Add(Me.chkAutomatic)
        Me.grpJudgeCond.Controls.Add(Me.ColorExtractControl1)
        Me.grpJudgeCond.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeCond.FrameWidth = 2
        Me.grpJudgeCond.Location = New System.Drawing.Point(13, 201)
        Me.grpJudgeCond.Name = "grpJudgeCond"
        Me.grpJudgeCond.Size = New System.Drawing.Size(341, 415)
        Me.grpJudgeCond.TabIndex = 55
        Me.grpJudgeCond.TextIdent = "HSVJudgeCond"
        Me.grpJudgeCond.TitleColor = System.Drawing.Color.Black
        Me.grpJudgeCond.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpJudgeCond.TitleText = "HSV 判定条件"
        Me.grpJudgeCond.TransparentBackground = False
        '
        'lblVValue
        '
        Me.lblVValue.DataIdent = ""
        Me.lblVValue.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.lblVValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblVValue.Location = New System.Drawing.Point(36, 386)
        Me.lblVValue.Name = "lblVValue"
        Me.lblVValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblVValue.RefreshWindow = Nothing
        Me.lblVValue.Size = New System.Drawing.Size(99, 14)
        Me.lblVValue.StopChangeEvent = True
        Me.lblVValue.TabIndex = 28
        Me.lblVValue.Text = "Average V :"
        Me.lblVValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblVValue.TextIdent = "VValue"
        Me.lblVValue.TransparentBackground = True
        Me.lblVValue.UnitNo = -1
        '
        'lblSValue
        '
        Me.lblSValue.DataIdent = ""
        Me.lblSValue.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.lblSValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSValue.Location = New System.Drawing.Point(36, 362)
        Me.lblSValue.Name = "lblSValue"
        Me.lblSValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSValue.RefreshWindow = Nothing
        Me.lblSValue.Size = New System.Drawing.Size(99, 14)
        Me.lblSValue.StopChangeEvent = True
        Me.lblSValue.TabIndex = 27
        Me.lblSValue.Text = "Average S :"
        Me.lblSValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSValue.TextIdent = "SValue"
        Me.lblSValue.TransparentBackground = True
        Me.lblSValue.UnitNo = -1
        '
        'lblHValue
        '
        Me.lblHValue.DataIdent = ""
        Me.lblHValue.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.lblHValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblHValue.Location = New System.Drawing.Point(36, 340)
        Me.lblHValue.Name = "lblHValue"
        Me.lblHValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblHValue.RefreshWindow = Nothing
        Me.lblHValue.Size = New System.Drawing.Size(99, 14)
        Me.lblHValue.StopChangeEvent = True
        Me.lblHValue.TabIndex = 24
        Me.lblHValue.Text = "Average H :"
        Me.lblHValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblHValue.TextIdent = "HValue"
        Me.lblHValue.TransparentBackground = True
        Me.lblHValue.UnitNo = -1
        '
        'lblJudgeNumV
        '
        Me.lblJudgeNumV.DataIdent = ""
        Me.lblJudgeNumV.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.lblJudgeNumV.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeNumV.Location = New System.Drawing.Point(153, 386)
        Me.lblJudgeNumV.Name = "lblJudgeNumV"
        Me.lblJudgeNumV.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeNumV.RefreshWindow = Nothing
        Me.lblJudgeNumV.Size = New System.Drawing.Size(114, 16)
        Me.lblJudgeNumV.StopChangeEvent = True
        Me.lblJudgeNumV.TabIndex = 26
        Me.lblJudgeNumV.Text = "0"
        Me.lblJudgeNumV.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeNumV.TextIdent = ""
        Me.lblJudgeNumV.TransparentBackground = True
        Me.lblJudgeNumV.UnitNo = -1
        '
        'lblJudgeNumS
        '
        Me.lblJudgeNumS.DataIdent = ""
        Me.lblJudgeNumS.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.lblJudgeNumS.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeNumS.Location = New System.Drawing.Point(153, 362)
        Me.lblJudgeNumS.Name = "lblJudgeNumS"
        Me.lblJudgeNumS.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeNumS.RefreshWindow = Nothing
        Me.lblJudgeNumS.Size = New System.Drawing.Size(114, 16)
        Me.lblJudgeNumS.StopChangeEvent = True
        Me.lblJudgeNumS.TabIndex = 25
        Me.lblJudgeNumS.Text = "0"
        Me.lblJudgeNumS.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeNumS.TextIdent = ""
        Me.lblJudgeNumS.TransparentBackground = True
        Me.lblJudgeNumS.UnitNo = -1
        '
        'lblJudgeNumH
        '
        Me.lblJudgeNumH.DataIdent = ""
        Me.lblJudgeNumH.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.lblJudgeNumH.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeNumH.Location = New System.Drawing.Point(153, 340)
        Me.lblJudgeNumH.Name = "lblJudgeNumH"
        Me.lblJudgeNumH.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeNumH.RefreshWindow = Nothing
        Me.lblJudgeNumH.Size = New System.Drawing.Size(114, 16)
        Me.lblJudgeNumH.StopChangeEvent = True
        Me.lblJudgeNumH.TabIndex = 24
        Me.lblJudgeNumH.Text = "0"
        Me.lblJudgeNumH.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeNumH.TextIdent = ""
        Me.lblJudgeNumH.TransparentBackground = True
        Me.lblJudgeNumH.UnitNo = -1
        '
        'chkAutomatic
        '
        Me.chkAutomatic.DataIdent = "HSVJudgeCond"
        Me.chkAutomatic.DataType = FZ_CustomControl.DATATYPE.DT_TOGGLE_RUN
        Me.chkAutomatic.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkAutomatic.Location = New System.Drawing.Point(9, 25)
        Me.chkAutomatic.Name = "chkAutomatic"
        Me.chkAutomatic.RefreshWindow = Nothing
        Me.chkAutomatic.Size = New System.Drawing.Size(89, 21)
        Me.chkAutomatic.TabIndex = 1
        Me.chkAutomatic.Text = "Automatic"
        Me.chkAutomatic.TextIdent = ""
        Me.chkAutomatic.UnitNo = -1
        Me.chkAutomatic.ValueOff = 0
        Me.chkAutomatic.ValueOn = 1
        '
        'ColorExtractControl1
        '
        Me.ColorExtractControl1.AutoSetting = False
        Me.ColorExtractControl1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ColorExtractControl1.DataIdent = "tempPixelColor"
        Me.ColorExtractControl1.DataIdent_HLow = "lowerH"
        Me.ColorExtractControl1.DataIdent_HUpp = "upperH"
        Me.ColorExtractControl1.DataIdent_SLow = "lowerS"
        Me.ColorExtractControl1.DataIdent_SUpp = "upperS"
        Me.ColorExtractControl1.DataIdent_VLow = "lowerV"
        Me.ColorExtractControl1.DataIdent_VUpp = "upperV"
        Me.ColorExtractControl1.DataType = FZ_CustomControl.DATATYPE.DT_FUNCGROUP_SET
        Me.ColorExtractControl1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ColorExtractControl1.GetColorMode = FZ_CustomControl.ColorMode.Get_7Point
        Me.ColorExtractControl1.H_Low = 0
        Me.ColorExtractControl1.H_Upp = 359
        Me.ColorExtractControl1.ImageWindow = Nothing
        Me.ColorExtractControl1.Location = New System.Drawing.Point(11, 59)
        Me.ColorExtractControl1.Name = "ColorExtractControl1"
        Me.ColorExtractControl1.RefreshWindow = Nothing
        Me.ColorExtractControl1.S_Low = 0
        Me.ColorExtractControl1.S_Upp = 255
        Me.ColorExtractControl1.Size = New System.Drawing.Size(300, 280)
        Me.ColorExtractControl1.StopChangeEvent = True
        Me.ColorExtractControl1.TabIndex = 0
        Me.ColorExtractControl1.TextIdent = ""
        Me.ColorExtractControl1.TransparentBackground = True
        Me.ColorExtractControl1.UnitNo = -1
        Me.ColorExtractControl1.V_Low = 0
        Me.ColorExtractControl1.V_Upp = 255
        '
        'imgMain
        '
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.CurrentCursorState = FZ_CustomControl.CursorState.CTL_STATE_UNKOWN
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
        Me.imgMain.TabIndex = 0
        Me.imgMain.throughDisp = False
        Me.imgMain.TransparentBackground = True
        Me.imgMain.unitNo = -1
        Me.imgMain.ZoomPosX = 0
        Me.imgMain.ZoomPosY = 0
        Me.imgMain.ZoomRate = 100
        '
        'tabMenu2
        '
        Me.tabMenu2.Controls.Add(Me.grpReference)
        Me.tabMenu2.Controls.Add(Me.grpParam)
        Me.tabMenu2.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu2.Name = "tabMenu2"
        Me.tabMenu2.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu2.TabIndex = 2
        Me.tabMenu2.Tag = "COLOR"
        Me.tabMenu2.Text = "計測パラメータ"
        '
        'grpReference
        '
        Me.grpReference.Controls.Add(Me.btnReference)
        Me.grpReference.Controls.Add(Me.colsetReference)
        Me.grpReference.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpReference.FrameWidth = 2
        Me.grpReference.Location = New System.Drawing.Point(13, 95)
        Me.grpReference.Name = "grpReference"
        Me.grpReference.Size = New System.Drawing.Size(341, 320)
        Me.grpReference.TabIndex = 0
        Me.grpReference.TextIdent = ""
        Me.grpReference.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpReference.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpReference.TitleText = "基準色"
        Me.grpReference.TransparentBackground = True
        '
        'btnReference
        '
        Me.btnReference.BorderColor = System.Drawing.Color.Empty
        Me.btnReference.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnReference.DataIdent = "automatic"
        Me.btnReference.DataType = FZ_CustomControl.DATATYPE.DT_TOGGLE_RUN
        Me.btnReference.DropDownMenu = Nothing
        Me.btnReference.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnReference.Icon = Nothing
        Me.btnReference.IconDisabled = Nothing
        Me.btnReference.ImageDisabled = Nothing
        Me.btnReference.ImageEnabledOFF = Nothing
        Me.btnReference.ImageEnabledON = Nothing
        Me.btnReference.Location = New System.Drawing.Point(227, 264)
        Me.btnReference.Name = "btnReference"
        Me.btnReference.RefreshWindow = Nothing
        Me.btnReference.Size = New System.Drawing.Size(100, 40)
        Me.btnReference.StopChangeEvent = True
        Me.btnReference.TabIndex = 8
        Me.btnReference.Text = "自動設定"
        Me.btnReference.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnReference.TextIdent = ""
        Me.btnReference.TransparentBackground = False
        Me.btnReference.UnitNo = -1
        '
        'colsetReference
        '
        Me.colsetReference.B = 0
        Me.colsetReference.ColorRangeSupport = False
        Me.colsetReference.CompactMode = False
        Me.colsetReference.DataIdent = ""
        Me.colsetReference.DataIdent_B = "referenceB"
        Me.colsetReference.DataIdent_G = "referenceG"
        Me.colsetReference.DataIdent_GB = ""
        Me.colsetReference.DataIdent_GG = ""
        Me.colsetReference.DataIdent_GR = ""
        Me.colsetReference.DataIdent_R = "referenceR"
        Me.colsetReference.DataType = FZ_CustomControl.DATATYPE.DT_FUNCGROUP_SET
        Me.colsetReference.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.colsetReference.G = 0
        Me.colsetReference.GB = 0
        Me.colsetReference.GG = 0
        Me.colsetReference.GR = 0
        Me.colsetReference.ImageWindow = Nothing
        Me.colsetReference.Location = New System.Drawing.Point(58, 25)
        Me.colsetReference.Name = "colsetReference"
        Me.colsetReference.R = 0
        Me.colsetReference.RefreshWindow = Nothing
        Me.colsetReference.Size = New System.Drawing.Size(225, 250)
        Me.colsetReference.StopChangeEvent = True
        Me.colsetReference.TabIndex = 7
        Me.colsetReference.TextIdent = ""
        Me.colsetReference.TransparentBackground = True
        Me.colsetReference.UnitNo = -1
        '
        'grpParam
        '
        Me.grpParam.Controls.Add(Me.chkSeikiUmu)
        Me.grpParam.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpParam.FrameWidth = 2
        Me.grpParam.Location = New System.Drawing.Point(13, 15)
        Me.grpParam.Name = "grpParam"
        Me.grpParam.Size = New System.Drawing.Size(341, 74)
        Me.grpParam.TabIndex = 1
        Me.grpParam.TextIdent = ""
        Me.grpParam.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpParam.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpParam.TitleText = "補正条件"
        Me.grpParam.TransparentBackground = False
        '
        'chkSeikiUmu
        '
        Me.chkSeikiUmu.DataIdent = "normalization"
        Me.chkSeikiUmu.DataType = FZ_CustomControl.DATATYPE.DT_FUNCGROUP_SET
        Me.chkSeikiUmu.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkSeikiUmu.Location = New System.Drawing.Point(15, 34)
        Me.chkSeikiUmu.Name = "chkSeikiUmu"
        Me.chkSeikiUmu.RefreshWindow = Nothing
        Me.chkSeikiUmu.Size = New System.Drawing.Size(121, 21)
        Me.chkSeikiUmu.TabIndex = 3
        Me.chkSeikiUmu.Text = "正規化"
        Me.chkSeikiUmu.TextIdent = ""
        Me.chkSeikiUmu.UnitNo = -1
        Me.chkSeikiUmu.ValueOff = 0
        Me.chkSeikiUmu.ValueOn = 1
        '
        'tabMenu1
        '
        Me.tabMenu1.Controls.Add(Me.imgMainToolStrip)
        Me.tabMenu1.Controls.Add(Me.cbStandard)
        Me.tabMenu1.Controls.Add(Me.btnDispAllTab)
        Me.tabMenu1.Controls.Add(Me.btnMonoColor)
        Me.tabMenu1.Controls.Add(Me.figsetAria)
        Me.tabMenu1.Controls.Add(Me.btnCancel)
        Me.tabMenu1.Controls.Add(Me.btnOK)
        Me.tabMenu1.Controls.Add(Me.imgMain)
        Me.tabMenu1.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu1.Name = "tabMenu1"
        Me.tabMenu1.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu1.TabIndex = 0
        Me.tabMenu1.Tag = ""
        Me.tabMenu1.Text = "領域設定"
        '
        'imgMainToolStrip
        '
        Me.imgMainToolStrip.DataIdent = ""
        Me.imgMainToolStrip.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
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
        Me.imgMainToolStrip.TabIndex = 15
        Me.imgMainToolStrip.TextIdent = ""
        Me.imgMainToolStrip.ThumbnailVisible = False
        Me.imgMainToolStrip.TransparentBackground = True
        Me.imgMainToolStrip.UnitNo = -1
        Me.imgMainToolStrip.ZoomMax = 16
        Me.imgMainToolStrip.ZoomMin = 0.01
        Me.imgMainToolStrip.ZoomRatio = 0.1
        '
        'cbStandard
        '
        Me.cbStandard.DataIdent = "standardFlag"
        Me.cbStandard.DataType = FZ_CustomControl.DATATYPE.DT_FUNCGROUP_SET
        Me.cbStandard.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbStandard.Location = New System.Drawing.Point(13, 451)
        Me.cbStandard.Name = "cbStandard"
        Me.cbStandard.RefreshWindow = Nothing
        Me.cbStandard.Size = New System.Drawing.Size(250, 21)
        Me.cbStandard.TabIndex = 14
        Me.cbStandard.Text = "領域設定時に基準色を自動設定する"
        Me.cbStandard.TextIdent = "cbStandard"
        Me.cbStandard.UnitNo = -1
        Me.cbStandard.ValueOff = 0
        Me.cbStandard.ValueOn = 1
        '
        'btnDispAllTab
        '
        Me.btnDispAllTab.BorderColor = System.Drawing.Color.Empty
        Me.btnDispAllTab.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnDispAllTab.DataIdent = ""
        Me.btnDispAllTab.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.btnDispAllTab.DropDownMenu = Nothing
        Me.btnDispAllTab.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDispAllTab.Icon = Nothing
        Me.btnDispAllTab.IconDisabled = Nothing
        Me.btnDispAllTab.ImageDisabled = Nothing
        Me.btnDispAllTab.ImageEnabledOFF = Nothing
        Me.btnDispAllTab.ImageEnabledON = Nothing
        Me.btnDispAllTab.Location = New System.Drawing.Point(589, 659)
        Me.btnDispAllTab.Name = "btnDispAllTab"
        Me.btnDispAllTab.RefreshWindow = Nothing
        Me.btnDispAllTab.Size = New System.Drawing.Size(120, 40)
        Me.btnDispAllTab.StopChangeEvent = True
        Me.btnDispAllTab.TabIndex = 13
        Me.btnDispAllTab.Text = "全タブ表示"
        Me.btnDispAllTab.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDispAllTab.TextIdent = ""
        Me.btnDispAllTab.TransparentBackground = False
        Me.btnDispAllTab.UnitNo = -1
        Me.btnDispAllTab.Visible = False
        '
        'btnMonoColor
        '
        Me.btnMonoColor.BorderColor = System.Drawing.Color.Empty
        Me.btnMonoColor.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnMonoColor.DataIdent = ""
        Me.btnMonoColor.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.btnMonoColor.DropDownMenu = Nothing
        Me.btnMonoColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMonoColor.Icon = Nothing
        Me.btnMonoColor.IconDisabled = Nothing
        Me.btnMonoColor.ImageDisabled = Nothing
        Me.btnMonoColor.ImageEnabledOFF = Nothing
        Me.btnMonoColor.ImageEnabledON = Nothing
        Me.btnMonoColor.Location = New System.Drawing.Point(463, 659)
        Me.btnMonoColor.Name = "btnMonoColor"
        Me.btnMonoColor.RefreshWindow = Nothing
        Me.btnMonoColor.Size = New System.Drawing.Size(120, 40)
        Me.btnMonoColor.StopChangeEvent = True
        Me.btnMonoColor.TabIndex = 7
        Me.btnMonoColor.Text = "モノクロに変更"
        Me.btnMonoColor.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMonoColor.TextIdent = ""
        Me.btnMonoColor.TransparentBackground = False
        Me.btnMonoColor.UnitNo = -1
        Me.btnMonoColor.Visible = False
        '
        'figsetAria
        '
        Me.figsetAria.CautionMessage = "図形登録してください"
        Me.figsetAria.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.figsetAria.CircleMode = FZ_CustomControl.CircleMode.CM_CIRCLE
        Me.figsetAria.DataIdent = "areaFigure"
        Me.figsetAria.DataIdentNum_Figure = 0
        Me.figsetAria.DataType = FZ_CustomControl.DATATYPE.DT_FUNCGROUP_SET
        Me.figsetAria.DeleteDisable = False
        Me.figsetAria.ExclusionMode = True
        Me.figsetAria.FigureKind = FZ_CustomControl.DLGFIGURE_KIND.FD_RECTANGLE
        Me.figsetAria.FigureMax = 1
        Me.figsetAria.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.figsetAria.ImageWindow = Nothing
        Me.figsetAria.LineArrowMode = False
        Me.figsetAria.Location = New System.Drawing.Point(13, 15)
        Me.figsetAria.Name = "figsetAria"
        Me.figsetAria.NotOnlyFigureEnabled = False
        Me.figsetAria.OrNotEnabled = True
        Me.figsetAria.RefreshWindow = Nothing
        Me.figsetAria.SelectedIndex = 0
        Me.figsetAria.Size = New System.Drawing.Size(320, 420)
        Me.figsetAria.StopChangeEvent = True
        Me.figsetAria.TabIndex = 5
        Me.figsetAria.TextIdent = ""
        Me.figsetAria.TransparentBackground = True
        Me.figsetAria.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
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
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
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
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabMenu1)
        Me.tcNormal.Controls.Add(Me.tabMenu6)
        Me.tcNormal.Controls.Add(Me.tabMenu2)
        Me.tcNormal.Controls.Add(Me.tabMenu3)
        Me.tcNormal.Controls.Add(Me.tabMenu4)
        Me.tcNormal.Controls.Add(Me.tabMenu5)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabMenu6
        '
        Me.tabMenu6.Controls.Add(Me.grpMaskSetting)
        Me.tabMenu6.Controls.Add(Me.btnMaskClear)
        Me.tabMenu6.Controls.Add(Me.figSetMask)
        Me.tabMenu6.Controls.Add(Me.grpShowSet)
        Me.tabMenu6.Controls.Add(Me.pnlFreeHandEdit)
        Me.tabMenu6.Controls.Add(Me.grpStaticMask)
        Me.tabMenu6.Controls.Add(Me.grpMask)
        Me.tabMenu6.Controls.Add(Me.grpDynMask)
        Me.tabMenu6.Controls.Add(Me.colorsetMaskMake)
        Me.tabMenu6.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu6.Name = "tabMenu6"
        Me.tabMenu6.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu6.TabIndex = 1
        Me.tabMenu6.Text = "マスク生成"
        '
        'grpMaskSetting
        '
        Me.grpMaskSetting.Controls.Add(Me.btnFreeHandEdit)
        Me.grpMaskSetting.Controls.Add(Me.sliDilateErosion)
        Me.grpMaskSetting.Controls.Add(Me.chkMaskReverse)
        Me.grpMaskSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMaskSetting.FrameWidth = 2
        Me.grpMaskSetting.Location = New System.Drawing.Point(349, 388)
        Me.grpMaskSetting.Name = "grpMaskSetting"
        Me.grpMaskSetting.Size = New System.Drawing.Size(341, 173)
        Me.grpMaskSetting.TabIndex = 0
        Me.grpMaskSetting.TextIdent = ""
        Me.grpMaskSetting.TitleColor = System.Drawing.Color.Black
        Me.grpMaskSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpMaskSetting.TitleText = "静的マスク調整"
        Me.grpMaskSetting.TransparentBackground = False
        Me.grpMaskSetting.Visible = False
        '
        'btnFreeHandEdit
        '
        Me.btnFreeHandEdit.BorderColor = System.Drawing.Color.Empty
        Me.btnFreeHandEdit.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnFreeHandEdit.DataIdent = "freeHandEdit"
        Me.btnFreeHandEdit.DataType = FZ_CustomControl.DATATYPE.DT_TOGGLE_RUN
        Me.btnFreeHandEdit.DropDownMenu = Nothing
        Me.btnFreeHandEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnFreeHandEdit.Icon = Nothing
        Me.btnFreeHandEdit.IconDisabled = Nothing
        Me.btnFreeHandEdit.ImageDisabled = Nothing
        Me.btnFreeHandEdit.ImageEnabledOFF = Nothing
        Me.btnFreeHandEdit.ImageEnabledON = Nothing
        Me.btnFreeHandEdit.Location = New System.Drawing.Point(169, 121)
        Me.btnFreeHandEdit.Name = "btnFreeHandEdit"
        Me.btnFreeHandEdit.RefreshWindow = Nothing
        Me.btnFreeHandEdit.Size = New System.Drawing.Size(147, 40)
        Me.btnFreeHandEdit.StopChangeEvent = True
        Me.btnFreeHandEdit.TabIndex = 19
        Me.btnFreeHandEdit.Text = "フリーハンド編集"
        Me.btnFreeHandEdit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnFreeHandEdit.TextIdent = ""
        Me.btnFreeHandEdit.TransparentBackground = True
        Me.btnFreeHandEdit.UnitNo = -1
        '
        'sliDilateErosion
        '
        Me.sliDilateErosion.DataIdent = "dilateErodeLevel"
        Me.sliDilateErosion.DataType = FZ_CustomControl.DATATYPE.DT_TOGGLE_RUN
        Me.sliDilateErosion.DecimalDigits = 0
        Me.sliDilateErosion.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sliDilateErosion.Interval = 100
        Me.sliDilateErosion.LargeChange = 1.0R
        Me.sliDilateErosion.Location = New System.Drawing.Point(10, 49)
        Me.sliDilateErosion.MaxValue = 10
        Me.sliDilateErosion.Measurement = 0
        Me.sliDilateErosion.MinValue = -10
        Me.sliDilateErosion.Name = "sliDilateErosion"
        Me.sliDilateErosion.PushMargin = 500
        Me.sliDilateErosion.RefreshWindow = Nothing
        Me.sliDilateErosion.Size = New System.Drawing.Size(268, 70)
        Me.sliDilateErosion.SliderStyle = FZ_CustomControl.ARRAYSTYLE.FC_SOLID
        Me.sliDilateErosion.SmallChange = 1.0R
        Me.sliDilateErosion.StopChangeEvent = True
        Me.sliDilateErosion.TabIndex = 10
        Me.sliDilateErosion.TabStop = False
        Me.sliDilateErosion.Text = "SliderSet1"
        Me.sliDilateErosion.TextIdent = ""
        Me.sliDilateErosion.TickFrequency = 10.0R
        Me.sliDilateErosion.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sliDilateErosion.Title = "膨張収縮レベル"
        Me.sliDilateErosion.TrackBarOnly = False
        Me.sliDilateErosion.TransparentBackground = True
        Me.sliDilateErosion.UnitNo = -1
        '
        'chkMaskReverse
        '
        Me.chkMaskReverse.DataIdent = "InvertMask"
        Me.chkMaskReverse.DataType = FZ_CustomControl.DATATYPE.DT_TOGGLE_RUN
        Me.chkMaskReverse.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkMaskReverse.Location = New System.Drawing.Point(7, 20)
        Me.chkMaskReverse.Name = "chkMaskReverse"
        Me.chkMaskReverse.RefreshWindow = Nothing
        Me.chkMaskReverse.Size = New System.Drawing.Size(113, 21)
        Me.chkMaskReverse.TabIndex = 6
        Me.chkMaskReverse.Text = "領域反転"
        Me.chkMaskReverse.TextIdent = ""
        Me.chkMaskReverse.UnitNo = -1
        Me.chkMaskReverse.ValueOff = 0
        Me.chkMaskReverse.ValueOn = 1
        '
        'btnMaskClear
        '
        Me.btnMaskClear.BorderColor = System.Drawing.Color.Empty
        Me.btnMaskClear.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnMaskClear.DataIdent = "clearMask"
        Me.btnMaskClear.DataType = FZ_CustomControl.DATATYPE.DT_TOGGLE_RUN
        Me.btnMaskClear.DropDownMenu = Nothing
        Me.btnMaskClear.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMaskClear.Icon = Nothing
        Me.btnMaskClear.IconDisabled = Nothing
        Me.btnMaskClear.ImageDisabled = Nothing
        Me.btnMaskClear.ImageEnabledOFF = Nothing
        Me.btnMaskClear.ImageEnabledON = Nothing
        Me.btnMaskClear.Location = New System.Drawing.Point(610, 568)
        Me.btnMaskClear.Name = "btnMaskClear"
        Me.btnMaskClear.RefreshWindow = Nothing
        Me.btnMaskClear.Size = New System.Drawing.Size(64, 40)
        Me.btnMaskClear.StopChangeEvent = True
        Me.btnMaskClear.TabIndex = 3
        Me.btnMaskClear.Text = "クリア"
        Me.btnMaskClear.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMaskClear.TextIdent = ""
        Me.btnMaskClear.TransparentBackground = True
        Me.btnMaskClear.UnitNo = -1
        '
        'figSetMask
        '
        Me.figSetMask.CautionMessage = "図形登録してください"
        Me.figSetMask.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.figSetMask.CircleMode = FZ_CustomControl.CircleMode.CM_CIRCLE
        Me.figSetMask.DataIdent = "MaskSetting"
        Me.figSetMask.DataIdentNum_Figure = 0
        Me.figSetMask.DataType = FZ_CustomControl.DATATYPE.DT_FUNCGROUP_SET
        Me.figSetMask.DeleteDisable = False
        Me.figSetMask.ExclusionMode = True
        Me.figSetMask.FigureKind = FZ_CustomControl.DLGFIGURE_KIND.FD_RECTANGLE
        Me.figSetMask.FigureMax = 1
        Me.figSetMask.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.figSetMask.ImageWindow = Nothing
        Me.figSetMask.LineArrowMode = False
        Me.figSetMask.Location = New System.Drawing.Point(696, 218)
        Me.figSetMask.Name = "figSetMask"
        Me.figSetMask.NotOnlyFigureEnabled = False
        Me.figSetMask.OrNotEnabled = True
        Me.figSetMask.RefreshWindow = Nothing
        Me.figSetMask.SelectedIndex = 0
        Me.figSetMask.Size = New System.Drawing.Size(320, 420)
        Me.figSetMask.StopChangeEvent = True
        Me.figSetMask.TabIndex = 10
        Me.figSetMask.TextIdent = ""
        Me.figSetMask.TransparentBackground = True
        Me.figSetMask.UnitNo = -1
        '
        'grpShowSet
        '
        Me.grpShowSet.Controls.Add(Me.lblMemoryError)
        Me.grpShowSet.Controls.Add(Me.cbRegionColor)
        Me.grpShowSet.Controls.Add(Me.lblRegionColor)
        Me.grpShowSet.Controls.Add(Me.chkchoose)
        Me.grpShowSet.Controls.Add(Me.ImageDisplay)
        Me.grpShowSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpShowSet.FrameWidth = 2
        Me.grpShowSet.Location = New System.Drawing.Point(13, 550)
        Me.grpShowSet.Name = "grpShowSet"
        Me.grpShowSet.Size = New System.Drawing.Size(341, 100)
        Me.grpShowSet.TabIndex = 11
        Me.grpShowSet.TextIdent = ""
        Me.grpShowSet.TitleColor = System.Drawing.Color.Black
        Me.grpShowSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpShowSet.TitleText = "表示設定"
        Me.grpShowSet.TransparentBackground = False
        '
        'lblMemoryError
        '
        Me.lblMemoryError.DataIdent = ""
        Me.lblMemoryError.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.lblMemoryError.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMemoryError.ForeColor = System.Drawing.Color.Red
        Me.lblMemoryError.Location = New System.Drawing.Point(174, 46)
        Me.lblMemoryError.Name = "lblMemoryError"
        Me.lblMemoryError.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMemoryError.RefreshWindow = Nothing
        Me.lblMemoryError.Size = New System.Drawing.Size(164, 20)
        Me.lblMemoryError.StopChangeEvent = True
        Me.lblMemoryError.TabIndex = 47
        Me.lblMemoryError.Text = "メモリ不足"
        Me.lblMemoryError.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMemoryError.TextIdent = "ImgMemoryError"
        Me.lblMemoryError.TransparentBackground = True
        Me.lblMemoryError.UnitNo = -1
        '
        'cbRegionColor
        '
        Me.cbRegionColor.DataIdent = "maskRegionColor"
        Me.cbRegionColor.DataType = FZ_CustomControl.DATATYPE.DT_FUNCGROUP_SET
        Me.cbRegionColor.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbRegionColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbRegionColor.Location = New System.Drawing.Point(174, 69)
        Me.cbRegionColor.Name = "cbRegionColor"
        Me.cbRegionColor.RefreshWindow = Me.imgMain
        Me.cbRegionColor.Size = New System.Drawing.Size(138, 21)
        Me.cbRegionColor.TabIndex = 46
        Me.cbRegionColor.UnitNo = -1
        '
        'lblRegionColor
        '
        Me.lblRegionColor.DataIdent = ""
        Me.lblRegionColor.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.lblRegionColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRegionColor.Location = New System.Drawing.Point(20, 72)
        Me.lblRegionColor.Name = "lblRegionColor"
        Me.lblRegionColor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRegionColor.RefreshWindow = Nothing
        Me.lblRegionColor.Size = New System.Drawing.Size(130, 20)
        Me.lblRegionColor.StopChangeEvent = True
        Me.lblRegionColor.TabIndex = 45
        Me.lblRegionColor.Text = "選択領域色 :"
        Me.lblRegionColor.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRegionColor.TextIdent = ""
        Me.lblRegionColor.TransparentBackground = True
        Me.lblRegionColor.UnitNo = -1
        '
        'chkchoose
        '
        Me.chkchoose.DataIdent = "chkchoose"
        Me.chkchoose.DataType = FZ_CustomControl.DATATYPE.DT_TOGGLE_RUN
        Me.chkchoose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.chkchoose.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkchoose.Location = New System.Drawing.Point(174, 20)
        Me.chkchoose.Name = "chkchoose"
        Me.chkchoose.RefreshWindow = Nothing
        Me.chkchoose.Size = New System.Drawing.Size(138, 21)
        Me.chkchoose.TabIndex = 44
        Me.chkchoose.UnitNo = -1
        '
        'ImageDisplay
        '
        Me.ImageDisplay.DataIdent = ""
        Me.ImageDisplay.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.ImageDisplay.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ImageDisplay.Location = New System.Drawing.Point(20, 23)
        Me.ImageDisplay.Name = "ImageDisplay"
        Me.ImageDisplay.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.ImageDisplay.RefreshWindow = Nothing
        Me.ImageDisplay.Size = New System.Drawing.Size(98, 20)
        Me.ImageDisplay.StopChangeEvent = True
        Me.ImageDisplay.TabIndex = 35
        Me.ImageDisplay.Text = "画像種類 :"
        Me.ImageDisplay.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.ImageDisplay.TextIdent = ""
        Me.ImageDisplay.TransparentBackground = True
        Me.ImageDisplay.UnitNo = -1
        '
        'pnlFreeHandEdit
        '
        Me.pnlFreeHandEdit.Controls.Add(Me.lblFreeHandEdit2)
        Me.pnlFreeHandEdit.Controls.Add(Me.lblFreeHandEdit1)
        Me.pnlFreeHandEdit.Controls.Add(Me.grpFreeHandEdit)
        Me.pnlFreeHandEdit.Controls.Add(Me.btnFreeHandEditFinish)
        Me.pnlFreeHandEdit.FrameColor = System.Drawing.SystemColors.Control
        Me.pnlFreeHandEdit.FrameWidth = 0
        Me.pnlFreeHandEdit.Location = New System.Drawing.Point(675, 15)
        Me.pnlFreeHandEdit.Name = "pnlFreeHandEdit"
        Me.pnlFreeHandEdit.Size = New System.Drawing.Size(341, 196)
        Me.pnlFreeHandEdit.TabIndex = 12
        Me.pnlFreeHandEdit.TextIdent = ""
        Me.pnlFreeHandEdit.TitleColor = System.Drawing.Color.Black
        Me.pnlFreeHandEdit.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlFreeHandEdit.TitleText = ""
        Me.pnlFreeHandEdit.TransparentBackground = False
        '
        'lblFreeHandEdit2
        '
        Me.lblFreeHandEdit2.DataIdent = ""
        Me.lblFreeHandEdit2.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.lblFreeHandEdit2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFreeHandEdit2.Location = New System.Drawing.Point(3, 162)
        Me.lblFreeHandEdit2.Name = "lblFreeHandEdit2"
        Me.lblFreeHandEdit2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFreeHandEdit2.RefreshWindow = Nothing
        Me.lblFreeHandEdit2.Size = New System.Drawing.Size(241, 18)
        Me.lblFreeHandEdit2.StopChangeEvent = True
        Me.lblFreeHandEdit2.TabIndex = 21
        Me.lblFreeHandEdit2.Text = "再度マスク生成すると無効になります"
        Me.lblFreeHandEdit2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFreeHandEdit2.TextIdent = ""
        Me.lblFreeHandEdit2.TransparentBackground = True
        Me.lblFreeHandEdit2.UnitNo = -1
        '
        'lblFreeHandEdit1
        '
        Me.lblFreeHandEdit1.DataIdent = ""
        Me.lblFreeHandEdit1.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.lblFreeHandEdit1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFreeHandEdit1.Location = New System.Drawing.Point(3, 138)
        Me.lblFreeHandEdit1.Name = "lblFreeHandEdit1"
        Me.lblFreeHandEdit1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFreeHandEdit1.RefreshWindow = Nothing
        Me.lblFreeHandEdit1.Size = New System.Drawing.Size(241, 18)
        Me.lblFreeHandEdit1.StopChangeEvent = True
        Me.lblFreeHandEdit1.TabIndex = 19
        Me.lblFreeHandEdit1.Text = "フリーハンドにて編集した内容は"
        Me.lblFreeHandEdit1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFreeHandEdit1.TextIdent = ""
        Me.lblFreeHandEdit1.TransparentBackground = True
        Me.lblFreeHandEdit1.UnitNo = -1
        '
        'grpFreeHandEdit
        '
        Me.grpFreeHandEdit.Controls.Add(Me.ValSetFreeHandEdit)
        Me.grpFreeHandEdit.Controls.Add(Me.lblValFreeHandEdit)
        Me.grpFreeHandEdit.Controls.Add(Me.rdoFreeHandEditNOT)
        Me.grpFreeHandEdit.Controls.Add(Me.rdoFreeHandEditOR)
        Me.grpFreeHandEdit.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFreeHandEdit.FrameWidth = 2
        Me.grpFreeHandEdit.Location = New System.Drawing.Point(3, 3)
        Me.grpFreeHandEdit.Name = "grpFreeHandEdit"
        Me.grpFreeHandEdit.Size = New System.Drawing.Size(335, 127)
        Me.grpFreeHandEdit.TabIndex = 22
        Me.grpFreeHandEdit.TextIdent = ""
        Me.grpFreeHandEdit.TitleColor = System.Drawing.Color.Black
        Me.grpFreeHandEdit.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpFreeHandEdit.TitleText = "フリーハンド編集"
        Me.grpFreeHandEdit.TransparentBackground = False
        '
        'ValSetFreeHandEdit
        '
        Me.ValSetFreeHandEdit.AdjustMode = FZ_CustomControl.ARRAYSTYLE.FC_PLANE
        Me.ValSetFreeHandEdit.DataIdent = "freeHandEditVal"
        Me.ValSetFreeHandEdit.DataType = FZ_CustomControl.DATATYPE.DT_TOGGLE_RUN
        Me.ValSetFreeHandEdit.DecimalDigits = 0
        Me.ValSetFreeHandEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.ValSetFreeHandEdit.Interval = 100
        Me.ValSetFreeHandEdit.Location = New System.Drawing.Point(127, 70)
        Me.ValSetFreeHandEdit.MaxValue = 20
        Me.ValSetFreeHandEdit.MinValue = 1
        Me.ValSetFreeHandEdit.Name = "ValSetFreeHandEdit"
        Me.ValSetFreeHandEdit.PushChange = 1.0R
        Me.ValSetFreeHandEdit.PushMargin = 500
        Me.ValSetFreeHandEdit.RefreshWindow = Nothing
        Me.ValSetFreeHandEdit.Size = New System.Drawing.Size(142, 25)
        Me.ValSetFreeHandEdit.StopChangeEvent = True
        Me.ValSetFreeHandEdit.TabIndex = 22
        Me.ValSetFreeHandEdit.Text = "ValueSetControl2"
        Me.ValSetFreeHandEdit.TextIdent = ""
        Me.ValSetFreeHandEdit.TransparentBackground = True
        Me.ValSetFreeHandEdit.UnitNo = -1
        Me.ValSetFreeHandEdit.Value = 1
        '
        'lblValFreeHandEdit
        '
        Me.lblValFreeHandEdit.DataIdent = ""
        Me.lblValFreeHandEdit.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.lblValFreeHandEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblValFreeHandEdit.Location = New System.Drawing.Point(17, 75)
        Me.lblValFreeHandEdit.Name = "lblValFreeHandEdit"
        Me.lblValFreeHandEdit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblValFreeHandEdit.RefreshWindow = Nothing
        Me.lblValFreeHandEdit.Size = New System.Drawing.Size(104, 20)
        Me.lblValFreeHandEdit.StopChangeEvent = True
        Me.lblValFreeHandEdit.TabIndex = 21
        Me.lblValFreeHandEdit.Text = "ドットサイズ"
        Me.lblValFreeHandEdit.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblValFreeHandEdit.TextIdent = ""
        Me.lblValFreeHandEdit.TransparentBackground = True
        Me.lblValFreeHandEdit.UnitNo = -1
        '
        'rdoFreeHandEditNOT
        '
        Me.rdoFreeHandEditNOT.Checked = True
        Me.rdoFreeHandEditNOT.DataIdent = "freeHandEditMode"
        Me.rdoFreeHandEditNOT.DataType = FZ_CustomControl.DATATYPE.DT_TOGGLE_RUN
        Me.rdoFreeHandEditNOT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoFreeHandEditNOT.Location = New System.Drawing.Point(17, 30)
        Me.rdoFreeHandEditNOT.Name = "rdoFreeHandEditNOT"
        Me.rdoFreeHandEditNOT.RefreshWindow = Nothing
        Me.rdoFreeHandEditNOT.Size = New System.Drawing.Size(126, 21)
        Me.rdoFreeHandEditNOT.TabIndex = 20
        Me.rdoFreeHandEditNOT.TabStop = True
        Me.rdoFreeHandEditNOT.Text = "マスク追加"
        Me.rdoFreeHandEditNOT.TextIdent = ""
        Me.rdoFreeHandEditNOT.TransparentBackground = True
        Me.rdoFreeHandEditNOT.UnitNo = -1
        Me.rdoFreeHandEditNOT.Value = -9999
        '
        'rdoFreeHandEditOR
        '
        Me.rdoFreeHandEditOR.DataIdent = "freeHandEditMode"
        Me.rdoFreeHandEditOR.DataType = FZ_CustomControl.DATATYPE.DT_TOGGLE_RUN
        Me.rdoFreeHandEditOR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoFreeHandEditOR.Location = New System.Drawing.Point(158, 30)
        Me.rdoFreeHandEditOR.Name = "rdoFreeHandEditOR"
        Me.rdoFreeHandEditOR.RefreshWindow = Nothing
        Me.rdoFreeHandEditOR.Size = New System.Drawing.Size(126, 21)
        Me.rdoFreeHandEditOR.TabIndex = 19
        Me.rdoFreeHandEditOR.Text = "マスク削除"
        Me.rdoFreeHandEditOR.TextIdent = ""
        Me.rdoFreeHandEditOR.TransparentBackground = True
        Me.rdoFreeHandEditOR.UnitNo = -1
        Me.rdoFreeHandEditOR.Value = -9999
        '
        'btnFreeHandEditFinish
        '
        Me.btnFreeHandEditFinish.BorderColor = System.Drawing.Color.Empty
        Me.btnFreeHandEditFinish.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnFreeHandEditFinish.DataIdent = "freeHandEditReturn"
        Me.btnFreeHandEditFinish.DataType = FZ_CustomControl.DATATYPE.DT_TOGGLE_RUN
        Me.btnFreeHandEditFinish.DropDownMenu = Nothing
        Me.btnFreeHandEditFinish.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnFreeHandEditFinish.Icon = Nothing
        Me.btnFreeHandEditFinish.IconDisabled = Nothing
        Me.btnFreeHandEditFinish.ImageDisabled = Nothing
        Me.btnFreeHandEditFinish.ImageEnabledOFF = Nothing
        Me.btnFreeHandEditFinish.ImageEnabledON = Nothing
        Me.btnFreeHandEditFinish.Location = New System.Drawing.Point(250, 145)
        Me.btnFreeHandEditFinish.Name = "btnFreeHandEditFinish"
        Me.btnFreeHandEditFinish.RefreshWindow = Nothing
        Me.btnFreeHandEditFinish.Size = New System.Drawing.Size(64, 40)
        Me.btnFreeHandEditFinish.StopChangeEvent = True
        Me.btnFreeHandEditFinish.TabIndex = 18
        Me.btnFreeHandEditFinish.Text = "戻る"
        Me.btnFreeHandEditFinish.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnFreeHandEditFinish.TextIdent = ""
        Me.btnFreeHandEditFinish.TransparentBackground = True
        Me.btnFreeHandEditFinish.UnitNo = -1
        '
        'grpStaticMask
        '
        Me.grpStaticMask.Controls.Add(Me.grpManualSet)
        Me.grpStaticMask.Controls.Add(Me.grpStaticImgMask)
        Me.grpStaticMask.Controls.Add(Me.rdImgMask)
        Me.grpStaticMask.Controls.Add(Me.rdAnyMask)
        Me.grpStaticMask.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpStaticMask.FrameWidth = 2
        Me.grpStaticMask.Location = New System.Drawing.Point(349, 15)
        Me.grpStaticMask.Name = "grpStaticMask"
        Me.grpStaticMask.Size = New System.Drawing.Size(341, 365)
        Me.grpStaticMask.TabIndex = 13
        Me.grpStaticMask.TextIdent = ""
        Me.grpStaticMask.TitleColor = System.Drawing.Color.Black
        Me.grpStaticMask.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpStaticMask.TitleText = "静的マスク生成"
        Me.grpStaticMask.TransparentBackground = False
        '
        'grpManualSet
        '
        Me.grpManualSet.Controls.Add(Me.lblSelectedRegionType)
        Me.grpManualSet.Controls.Add(Me.lblRegion)
        Me.grpManualSet.Controls.Add(Me.GroupPanel1)
        Me.grpManualSet.Controls.Add(Me.btnMaskUndo)
        Me.grpManualSet.Controls.Add(Me.btnMaskEdit)
        Me.grpManualSet.FrameColor = System.Drawing.SystemColors.Control
        Me.grpManualSet.FrameWidth = 0
        Me.grpManualSet.Location = New System.Drawing.Point(2, 48)
        Me.grpManualSet.Name = "grpManualSet"
        Me.grpManualSet.Size = New System.Drawing.Size(325, 197)
        Me.grpManualSet.TabIndex = 0
        Me.grpManualSet.TextIdent = ""
        Me.grpManualSet.TitleColor = System.Drawing.Color.Black
        Me.grpManualSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpManualSet.TitleText = ""
        Me.grpManualSet.TransparentBackground = False
        '
        'lblSelectedRegionType
        '
        Me.lblSelectedRegionType.DataIdent = ""
        Me.lblSelectedRegionType.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.lblSelectedRegionType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSelectedRegionType.Location = New System.Drawing.Point(7, 119)
        Me.lblSelectedRegionType.Name = "lblSelectedRegionType"
        Me.lblSelectedRegionType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSelectedRegionType.RefreshWindow = Nothing
        Me.lblSelectedRegionType.Size = New System.Drawing.Size(104, 20)
        Me.lblSelectedRegionType.StopChangeEvent = True
        Me.lblSelectedRegionType.TabIndex = 22
        Me.lblSelectedRegionType.Text = "選択領域種類 :"
        Me.lblSelectedRegionType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSelectedRegionType.TextIdent = ""
        Me.lblSelectedRegionType.TransparentBackground = True
        Me.lblSelectedRegionType.UnitNo = -1
        '
        'lblRegion
        '
        Me.lblRegion.DataIdent = ""
        Me.lblRegion.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.lblRegion.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRegion.Location = New System.Drawing.Point(8, 3)
        Me.lblRegion.Name = "lblRegion"
        Me.lblRegion.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRegion.RefreshWindow = Nothing
        Me.lblRegion.Size = New System.Drawing.Size(104, 20)
        Me.lblRegion.StopChangeEvent = True
        Me.lblRegion.TabIndex = 25
        Me.lblRegion.Text = "生成範囲 :"
        Me.lblRegion.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRegion.TextIdent = "MakeRegion"
        Me.lblRegion.TransparentBackground = True
        Me.lblRegion.UnitNo = -1
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Controls.Add(Me.rdDeleteOR)
        Me.GroupPanel1.Controls.Add(Me.rdDeleteNOT)
        Me.GroupPanel1.FrameColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.FrameWidth = 0
        Me.GroupPanel1.Location = New System.Drawing.Point(139, 110)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(172, 34)
        Me.GroupPanel1.TabIndex = 26
        Me.GroupPanel1.TextIdent = ""
        Me.GroupPanel1.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel1.TitleText = ""
        Me.GroupPanel1.TransparentBackground = False
        '
        'rdDeleteOR
        '
        Me.rdDeleteOR.DataIdent = "figure3Type"
        Me.rdDeleteOR.DataType = FZ_CustomControl.DATATYPE.DT_TOGGLE_RUN
        Me.rdDeleteOR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdDeleteOR.Location = New System.Drawing.Point(11, 7)
        Me.rdDeleteOR.Name = "rdDeleteOR"
        Me.rdDeleteOR.RefreshWindow = Nothing
        Me.rdDeleteOR.Size = New System.Drawing.Size(62, 21)
        Me.rdDeleteOR.TabIndex = 14
        Me.rdDeleteOR.Text = "OR"
        Me.rdDeleteOR.TextIdent = ""
        Me.rdDeleteOR.TransparentBackground = True
        Me.rdDeleteOR.UnitNo = -1
        Me.rdDeleteOR.Value = -9999
        '
        'rdDeleteNOT
        '
        Me.rdDeleteNOT.DataIdent = "figure3Type"
        Me.rdDeleteNOT.DataType = FZ_CustomControl.DATATYPE.DT_TOGGLE_RUN
        Me.rdDeleteNOT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdDeleteNOT.Location = New System.Drawing.Point(103, 7)
        Me.rdDeleteNOT.Name = "rdDeleteNOT"
        Me.rdDeleteNOT.RefreshWindow = Nothing
        Me.rdDeleteNOT.Size = New System.Drawing.Size(62, 21)
        Me.rdDeleteNOT.TabIndex = 13
        Me.rdDeleteNOT.Text = "NOT"
        Me.rdDeleteNOT.TextIdent = ""
        Me.rdDeleteNOT.TransparentBackground = True
        Me.rdDeleteNOT.UnitNo = -1
        Me.rdDeleteNOT.Value = -9999
        '
        'btnMaskUndo
        '
        Me.btnMaskUndo.BorderColor = System.Drawing.Color.Empty
        Me.btnMaskUndo.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnMaskUndo.DataIdent = "maskUndo"
        Me.btnMaskUndo.DataType = FZ_CustomControl.DATATYPE.DT_TOGGLE_RUN
        Me.btnMaskUndo.DropDownMenu = Nothing
        Me.btnMaskUndo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMaskUndo.Icon = Nothing
        Me.btnMaskUndo.IconDisabled = Nothing
        Me.btnMaskUndo.ImageDisabled = Nothing
        Me.btnMaskUndo.ImageEnabledOFF = Nothing
        Me.btnMaskUndo.ImageEnabledON = Nothing
        Me.btnMaskUndo.Location = New System.Drawing.Point(7, 149)
        Me.btnMaskUndo.Name = "btnMaskUndo"
        Me.btnMaskUndo.RefreshWindow = Nothing
        Me.btnMaskUndo.Size = New System.Drawing.Size(147, 40)
        Me.btnMaskUndo.StopChangeEvent = True
        Me.btnMaskUndo.TabIndex = 4
        Me.btnMaskUndo.Text = "直前の選択を元に戻る"
        Me.btnMaskUndo.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMaskUndo.TextIdent = ""
        Me.btnMaskUndo.TransparentBackground = True
        Me.btnMaskUndo.UnitNo = -1
        '
        'btnMaskEdit
        '
        Me.btnMaskEdit.BorderColor = System.Drawing.Color.Empty
        Me.btnMaskEdit.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnMaskEdit.DataIdent = "figure3"
        Me.btnMaskEdit.DataType = FZ_CustomControl.DATATYPE.DT_TOGGLE_RUN
        Me.btnMaskEdit.DropDownMenu = Nothing
        Me.btnMaskEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMaskEdit.Icon = Nothing
        Me.btnMaskEdit.IconDisabled = Nothing
        Me.btnMaskEdit.ImageDisabled = Nothing
        Me.btnMaskEdit.ImageEnabledOFF = Nothing
        Me.btnMaskEdit.ImageEnabledON = Nothing
        Me.btnMaskEdit.Location = New System.Drawing.Point(164, 149)
        Me.btnMaskEdit.Name = "btnMaskEdit"
        Me.btnMaskEdit.RefreshWindow = Nothing
        Me.btnMaskEdit.Size = New System.Drawing.Size(147, 40)
        Me.btnMaskEdit.StopChangeEvent = True
        Me.btnMaskEdit.TabIndex = 5
        Me.btnMaskEdit.Text = "選択領域を編集する"
        Me.btnMaskEdit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMaskEdit.TextIdent = ""
        Me.btnMaskEdit.TransparentBackground = True
        Me.btnMaskEdit.UnitNo = -1
        '
        'grpStaticImgMask
        '
        Me.grpStaticImgMask.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grpStaticImgMask.Controls.Add(Me.lblStaticErrorMes)
        Me.grpStaticImgMask.Controls.Add(Me.vscStaticImageNum)
        Me.grpStaticImgMask.Controls.Add(Me.lblStaticUnitNo)
        Me.grpStaticImgMask.Controls.Add(Me.ucbStaticMaskUnit)
        Me.grpStaticImgMask.Controls.Add(Me.lalStaticImgNo)
        Me.grpStaticImgMask.FrameColor = System.Drawing.SystemColors.Control
        Me.grpStaticImgMask.FrameWidth = 0
        Me.grpStaticImgMask.Location = New System.Drawing.Point(3, 252)
        Me.grpStaticImgMask.Name = "grpStaticImgMask"
        Me.grpStaticImgMask.Size = New System.Drawing.Size(325, 104)
        Me.grpStaticImgMask.TabIndex = 1
        Me.grpStaticImgMask.TextIdent = ""
        Me.grpStaticImgMask.TitleColor = System.Drawing.Color.Black
        Me.grpStaticImgMask.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpStaticImgMask.TitleText = ""
        Me.grpStaticImgMask.TransparentBackground = False
        '
        'lblStaticErrorMes
        '
        Me.lblStaticErrorMes.DataIdent = ""
        Me.lblStaticErrorMes.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.lblStaticErrorMes.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStaticErrorMes.Location = New System.Drawing.Point(13, 79)
        Me.lblStaticErrorMes.Name = "lblStaticErrorMes"
        Me.lblStaticErrorMes.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStaticErrorMes.RefreshWindow = Nothing
        Me.lblStaticErrorMes.Size = New System.Drawing.Size(300, 20)
        Me.lblStaticErrorMes.StopChangeEvent = True
        Me.lblStaticErrorMes.TabIndex = 25
        Me.lblStaticErrorMes.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStaticErrorMes.TextIdent = ""
        Me.lblStaticErrorMes.TransparentBackground = True
        Me.lblStaticErrorMes.UnitNo = -1
        '
        'vscStaticImageNum
        '
        Me.vscStaticImageNum.AdjustMode = FZ_CustomControl.ARRAYSTYLE.FC_PLANE
        Me.vscStaticImageNum.DataIdent = "StaticImageNo"
        Me.vscStaticImageNum.DataType = FZ_CustomControl.DATATYPE.DT_TOGGLE_RUN
        Me.vscStaticImageNum.DecimalDigits = 0
        Me.vscStaticImageNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.vscStaticImageNum.Interval = 100
        Me.vscStaticImageNum.Location = New System.Drawing.Point(184, 49)
        Me.vscStaticImageNum.MaxValue = 20
        Me.vscStaticImageNum.MinValue = 0
        Me.vscStaticImageNum.Name = "vscStaticImageNum"
        Me.vscStaticImageNum.PushChange = 1.0R
        Me.vscStaticImageNum.PushMargin = 500
        Me.vscStaticImageNum.RefreshWindow = Nothing
        Me.vscStaticImageNum.Size = New System.Drawing.Size(132, 25)
        Me.vscStaticImageNum.StopChangeEvent = True
        Me.vscStaticImageNum.TabIndex = 24
        Me.vscStaticImageNum.Text = "ValueSetControl2"
        Me.vscStaticImageNum.TextIdent = ""
        Me.vscStaticImageNum.TransparentBackground = True
        Me.vscStaticImageNum.UnitNo = -1
        Me.vscStaticImageNum.Value = 0
        '
        'lblStaticUnitNo
        '
        Me.lblStaticUnitNo.DataIdent = ""
        Me.lblStaticUnitNo.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.lblStaticUnitNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblStaticUnitNo.Location = New System.Drawing.Point(12, 17)
        Me.lblStaticUnitNo.Name = "lblStaticUnitNo"
        Me.lblStaticUnitNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStaticUnitNo.RefreshWindow = Nothing
        Me.lblStaticUnitNo.Size = New System.Drawing.Size(120, 20)
        Me.lblStaticUnitNo.StopChangeEvent = True
        Me.lblStaticUnitNo.TabIndex = 17
        Me.lblStaticUnitNo.Text = "ユニット番号 :"
        Me.lblStaticUnitNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStaticUnitNo.TextIdent = ""
        Me.lblStaticUnitNo.TransparentBackground = True
        Me.lblStaticUnitNo.UnitNo = -1
        '
        'ucbStaticMaskUnit
        '
        Me.ucbStaticMaskUnit.DataIdent = "StaticUnitNo"
        Me.ucbStaticMaskUnit.DataType = FZ_CustomControl.DATATYPE.DT_FUNCGROUP_SET
        Me.ucbStaticMaskUnit.FilterCategories = New Integer() {2}
        Me.ucbStaticMaskUnit.FilterCategory = 0
        Me.ucbStaticMaskUnit.FilterItemName = "FineMatchingAnalysisAI"
        Me.ucbStaticMaskUnit.ItemNo = -1
        Me.ucbStaticMaskUnit.Location = New System.Drawing.Point(142, 13)
        Me.ucbStaticMaskUnit.MaxUnitNo = -1
        Me.ucbStaticMaskUnit.MinUnitNo = -1
        Me.ucbStaticMaskUnit.Name = "ucbStaticMaskUnit"
        Me.ucbStaticMaskUnit.NothingString = ""
        Me.ucbStaticMaskUnit.RefreshEnabled = True
        Me.ucbStaticMaskUnit.RefreshWindow = Me.imgMain
        Me.ucbStaticMaskUnit.Size = New System.Drawing.Size(174, 22)
        Me.ucbStaticMaskUnit.StopChangeEvent = True
        Me.ucbStaticMaskUnit.SupportNothing = True
        Me.ucbStaticMaskUnit.TabIndex = 15
        Me.ucbStaticMaskUnit.TextIdent = ""
        Me.ucbStaticMaskUnit.TransparentBackground = True
        Me.ucbStaticMaskUnit.UnitNo = -1
        '
        'lalStaticImgNo
        '
        Me.lalStaticImgNo.DataIdent = ""
        Me.lalStaticImgNo.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.lalStaticImgNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lalStaticImgNo.Location = New System.Drawing.Point(13, 57)
        Me.lalStaticImgNo.Name = "lalStaticImgNo"
        Me.lalStaticImgNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lalStaticImgNo.RefreshWindow = Nothing
        Me.lalStaticImgNo.Size = New System.Drawing.Size(140, 20)
        Me.lalStaticImgNo.StopChangeEvent = True
        Me.lalStaticImgNo.TabIndex = 18
        Me.lalStaticImgNo.Text = "画像データ番号 :"
        Me.lalStaticImgNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lalStaticImgNo.TextIdent = ""
        Me.lalStaticImgNo.TransparentBackground = True
        Me.lalStaticImgNo.UnitNo = -1
        '
        'rdImgMask
        '
        Me.rdImgMask.DataIdent = "staticMaskType"
        Me.rdImgMask.DataType = FZ_CustomControl.DATATYPE.DT_FUNCGROUP_SET
        Me.rdImgMask.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdImgMask.Location = New System.Drawing.Point(117, 22)
        Me.rdImgMask.Name = "rdImgMask"
        Me.rdImgMask.RefreshWindow = Nothing
        Me.rdImgMask.Size = New System.Drawing.Size(185, 21)
        Me.rdImgMask.TabIndex = 14
        Me.rdImgMask.Text = "他ユニット画像から生成 "
        Me.rdImgMask.TextIdent = ""
        Me.rdImgMask.TransparentBackground = True
        Me.rdImgMask.UnitNo = -1
        Me.rdImgMask.Value = 1
        '
        'rdAnyMask
        '
        Me.rdAnyMask.Checked = True
        Me.rdAnyMask.DataIdent = "staticMaskType"
        Me.rdAnyMask.DataType = FZ_CustomControl.DATATYPE.DT_FUNCGROUP_SET
        Me.rdAnyMask.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdAnyMask.Location = New System.Drawing.Point(8, 22)
        Me.rdAnyMask.Name = "rdAnyMask"
        Me.rdAnyMask.RefreshWindow = Nothing
        Me.rdAnyMask.Size = New System.Drawing.Size(114, 21)
        Me.rdAnyMask.TabIndex = 13
        Me.rdAnyMask.TabStop = True
        Me.rdAnyMask.Text = "手動で生成"
        Me.rdAnyMask.TextIdent = ""
        Me.rdAnyMask.TransparentBackground = True
        Me.rdAnyMask.UnitNo = -1
        Me.rdAnyMask.Value = 0
        '
        'grpMask
        '
        Me.grpMask.Controls.Add(Me.chkMaskSet)
        Me.grpMask.Controls.Add(Me.rdStaticMask)
        Me.grpMask.Controls.Add(Me.rdDynamicMask)
        Me.grpMask.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMask.FrameWidth = 2
        Me.grpMask.Location = New System.Drawing.Point(13, 15)
        Me.grpMask.Name = "grpMask"
        Me.grpMask.Size = New System.Drawing.Size(341, 54)
        Me.grpMask.TabIndex = 14
        Me.grpMask.TextIdent = ""
        Me.grpMask.TitleColor = System.Drawing.Color.Black
        Me.grpMask.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpMask.TitleText = "　　マスク設定"
        Me.grpMask.TransparentBackground = False
        '
        'chkMaskSet
        '
        Me.chkMaskSet.DataIdent = "isMask"
        Me.chkMaskSet.DataType = FZ_CustomControl.DATATYPE.DT_FUNCGROUP_SET
        Me.chkMaskSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkMaskSet.Location = New System.Drawing.Point(7, 0)
        Me.chkMaskSet.Name = "chkMaskSet"
        Me.chkMaskSet.RefreshWindow = Me.imgMain
        Me.chkMaskSet.Size = New System.Drawing.Size(21, 21)
        Me.chkMaskSet.TabIndex = 15
        Me.chkMaskSet.TextIdent = ""
        Me.chkMaskSet.UnitNo = -1
        Me.chkMaskSet.ValueOff = 0
        Me.chkMaskSet.ValueOn = 1
        '
        'rdStaticMask
        '
        Me.rdStaticMask.DataIdent = "maskType"
        Me.rdStaticMask.DataType = FZ_CustomControl.DATATYPE.DT_FUNCGROUP_SET
        Me.rdStaticMask.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdStaticMask.Location = New System.Drawing.Point(8, 22)
        Me.rdStaticMask.Name = "rdStaticMask"
        Me.rdStaticMask.RefreshWindow = Nothing
        Me.rdStaticMask.Size = New System.Drawing.Size(108, 21)
        Me.rdStaticMask.TabIndex = 14
        Me.rdStaticMask.Text = "静的マスク"
        Me.rdStaticMask.TextIdent = ""
        Me.rdStaticMask.TransparentBackground = True
        Me.rdStaticMask.UnitNo = -1
        Me.rdStaticMask.Value = 0
        '
        'rdDynamicMask
        '
        Me.rdDynamicMask.DataIdent = "maskType"
        Me.rdDynamicMask.DataType = FZ_CustomControl.DATATYPE.DT_FUNCGROUP_SET
        Me.rdDynamicMask.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdDynamicMask.Location = New System.Drawing.Point(167, 22)
        Me.rdDynamicMask.Name = "rdDynamicMask"
        Me.rdDynamicMask.RefreshWindow = Nothing
        Me.rdDynamicMask.Size = New System.Drawing.Size(116, 21)
        Me.rdDynamicMask.TabIndex = 13
        Me.rdDynamicMask.Text = "動的マスク"
        Me.rdDynamicMask.TextIdent = ""
        Me.rdDynamicMask.TransparentBackground = True
        Me.rdDynamicMask.UnitNo = -1
        Me.rdDynamicMask.Value = 1
        '
        'grpDynMask
        '
        Me.grpDynMask.Controls.Add(Me.lblDynErrorMes)
        Me.grpDynMask.Controls.Add(Me.vscDynImageNum)
        Me.grpDynMask.Controls.Add(Me.lblDynUnitNo)
        Me.grpDynMask.Controls.Add(Me.lalDynImgNo)
        Me.grpDynMask.Controls.Add(Me.ucbDynMaskUnit)
        Me.grpDynMask.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDynMask.FrameWidth = 2
        Me.grpDynMask.Location = New System.Drawing.Point(13, 77)
        Me.grpDynMask.Name = "grpDynMask"
        Me.grpDynMask.Size = New System.Drawing.Size(341, 118)
        Me.grpDynMask.TabIndex = 15
        Me.grpDynMask.TextIdent = ""
        Me.grpDynMask.TitleColor = System.Drawing.Color.Black
        Me.grpDynMask.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDynMask.TitleText = "ユニット参照"
        Me.grpDynMask.TransparentBackground = False
        '
        'lblDynErrorMes
        '
        Me.lblDynErrorMes.DataIdent = ""
        Me.lblDynErrorMes.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.lblDynErrorMes.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDynErrorMes.Location = New System.Drawing.Point(12, 92)
        Me.lblDynErrorMes.Name = "lblDynErrorMes"
        Me.lblDynErrorMes.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDynErrorMes.RefreshWindow = Nothing
        Me.lblDynErrorMes.Size = New System.Drawing.Size(300, 20)
        Me.lblDynErrorMes.StopChangeEvent = True
        Me.lblDynErrorMes.TabIndex = 24
        Me.lblDynErrorMes.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDynErrorMes.TextIdent = ""
        Me.lblDynErrorMes.TransparentBackground = True
        Me.lblDynErrorMes.UnitNo = -1
        '
        'vscDynImageNum
        '
        Me.vscDynImageNum.AdjustMode = FZ_CustomControl.ARRAYSTYLE.FC_PLANE
        Me.vscDynImageNum.DataIdent = "DynImageNo"
        Me.vscDynImageNum.DataType = FZ_CustomControl.DATATYPE.DT_TOGGLE_RUN
        Me.vscDynImageNum.DecimalDigits = 0
        Me.vscDynImageNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.vscDynImageNum.Interval = 100
        Me.vscDynImageNum.Location = New System.Drawing.Point(189, 55)
        Me.vscDynImageNum.MaxValue = 20
        Me.vscDynImageNum.MinValue = 0
        Me.vscDynImageNum.Name = "vscDynImageNum"
        Me.vscDynImageNum.PushChange = 1.0R
        Me.vscDynImageNum.PushMargin = 500
        Me.vscDynImageNum.RefreshWindow = Nothing
        Me.vscDynImageNum.Size = New System.Drawing.Size(132, 25)
        Me.vscDynImageNum.StopChangeEvent = True
        Me.vscDynImageNum.TabIndex = 23
        Me.vscDynImageNum.Text = "ValueSetControl2"
        Me.vscDynImageNum.TextIdent = ""
        Me.vscDynImageNum.TransparentBackground = True
        Me.vscDynImageNum.UnitNo = -1
        Me.vscDynImageNum.Value = 0
        '
        'lblDynUnitNo
        '
        Me.lblDynUnitNo.DataIdent = ""
        Me.lblDynUnitNo.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.lblDynUnitNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDynUnitNo.Location = New System.Drawing.Point(12, 29)
        Me.lblDynUnitNo.Name = "lblDynUnitNo"
        Me.lblDynUnitNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDynUnitNo.RefreshWindow = Nothing
        Me.lblDynUnitNo.Size = New System.Drawing.Size(120, 20)
        Me.lblDynUnitNo.StopChangeEvent = True
        Me.lblDynUnitNo.TabIndex = 18
        Me.lblDynUnitNo.Text = "ユニット番号 :"
        Me.lblDynUnitNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDynUnitNo.TextIdent = ""
        Me.lblDynUnitNo.TransparentBackground = True
        Me.lblDynUnitNo.UnitNo = -1
        '
        'lalDynImgNo
        '
        Me.lalDynImgNo.DataIdent = ""
        Me.lalDynImgNo.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.lalDynImgNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lalDynImgNo.Location = New System.Drawing.Point(12, 61)
        Me.lalDynImgNo.Name = "lalDynImgNo"
        Me.lalDynImgNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lalDynImgNo.RefreshWindow = Nothing
        Me.lalDynImgNo.Size = New System.Drawing.Size(140, 20)
        Me.lalDynImgNo.StopChangeEvent = True
        Me.lalDynImgNo.TabIndex = 14
        Me.lalDynImgNo.Text = "画像データ番号 :"
        Me.lalDynImgNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lalDynImgNo.TextIdent = ""
        Me.lalDynImgNo.TransparentBackground = True
        Me.lalDynImgNo.UnitNo = -1
        '
        'ucbDynMaskUnit
        '
        Me.ucbDynMaskUnit.DataIdent = "DynUnitNo"
        Me.ucbDynMaskUnit.DataType = FZ_CustomControl.DATATYPE.DT_FUNCGROUP_SET
        Me.ucbDynMaskUnit.FilterCategories = New Integer() {2}
        Me.ucbDynMaskUnit.FilterCategory = 0
        Me.ucbDynMaskUnit.FilterItemName = "FineMatchingAnalysisAI"
        Me.ucbDynMaskUnit.ItemNo = -1
        Me.ucbDynMaskUnit.Location = New System.Drawing.Point(147, 25)
        Me.ucbDynMaskUnit.MaxUnitNo = -1
        Me.ucbDynMaskUnit.MinUnitNo = -1
        Me.ucbDynMaskUnit.Name = "ucbDynMaskUnit"
        Me.ucbDynMaskUnit.NothingString = ""
        Me.ucbDynMaskUnit.RefreshEnabled = True
        Me.ucbDynMaskUnit.RefreshWindow = Me.imgMain
        Me.ucbDynMaskUnit.Size = New System.Drawing.Size(174, 22)
        Me.ucbDynMaskUnit.StopChangeEvent = True
        Me.ucbDynMaskUnit.SupportNothing = True
        Me.ucbDynMaskUnit.TabIndex = 12
        Me.ucbDynMaskUnit.TextIdent = ""
        Me.ucbDynMaskUnit.TransparentBackground = True
        Me.ucbDynMaskUnit.UnitNo = -1
        '
        'colorsetMaskMake
        '
        Me.colorsetMaskMake.B = 0
        Me.colorsetMaskMake.ColorRangeSupport = True
        Me.colorsetMaskMake.CompactMode = False
        Me.colorsetMaskMake.DataIdent = ""
        Me.colorsetMaskMake.DataIdent_B = ""
        Me.colorsetMaskMake.DataIdent_G = ""
        Me.colorsetMaskMake.DataIdent_GB = ""
        Me.colorsetMaskMake.DataIdent_GG = ""
        Me.colorsetMaskMake.DataIdent_GR = ""
        Me.colorsetMaskMake.DataIdent_R = ""
        Me.colorsetMaskMake.DataType = FZ_CustomControl.DATATYPE.DT_LABEL
        Me.colorsetMaskMake.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.colorsetMaskMake.G = 0
        Me.colorsetMaskMake.GB = 0
        Me.colorsetMaskMake.GG = 0
        Me.colorsetMaskMake.GR = 0
        Me.colorsetMaskMake.ImageWindow = Me.imgMain
        Me.colorsetMaskMake.Location = New System.Drawing.Point(13, 203)
        Me.colorsetMaskMake.Name = "colorsetMaskMake"
        Me.colorsetMaskMake.R = 0
        Me.colorsetMaskMake.RefreshWindow = Me.imgMain
        Me.colorsetMaskMake.Size = New System.Drawing.Size(225, 360)
        Me.colorsetMaskMake.StopChangeEvent = True
        Me.colorsetMaskMake.TabIndex = 9
        Me.colorsetMaskMake.Text = "ColorSetControl1"
        Me.colorsetMaskMake.TextIdent = ""
        Me.colorsetMaskMake.TransparentBackground = True
        Me.colorsetMaskMake.UnitNo = -1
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
        Me.tabMenu5.ResumeLayout(False)
        Me.grpTotalJudge.ResumeLayout(False)
        Me.tabMenu4.ResumeLayout(False)
        Me.grpJudgeCondMono.ResumeLayout(False)
        Me.tabMenu3.ResumeLayout(False)
        Me.grpJudgeCondition.ResumeLayout(False)
        Me.grpJudgeCond.ResumeLayout(False)
        Me.tabMenu2.ResumeLayout(False)
        Me.grpReference.ResumeLayout(False)
        Me.grpParam.ResumeLayout(False)
        Me.tabMenu1.ResumeLayout(False)
        Me.tcNormal.ResumeLayout(False)
        Me.tabMenu6.ResumeLayout(False)
        Me.grpMaskSetting.ResumeLayout(False)
        Me.grpShowSet.ResumeLayout(False)
        Me.pnlFreeHandEdit.ResumeLayout(False)
        Me.grpFreeHandEdit.ResumeLayout(False)
        Me.grpStaticMask.ResumeLayout(False)
        Me.grpManualSet.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.grpStaticImgMask.ResumeLayout(False)
        Me.grpMask.ResumeLayout(False)
        Me.grpDynMask.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
