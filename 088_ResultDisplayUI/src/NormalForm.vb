Option Strict Off
Option Explicit On 

Imports FZ_FormBase
Imports ProcItemForm
Imports FZ_CustomControl

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '  'Form はコンポーネント設計ツールで使うのに必要です。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()

        Me.tcNormal = New System.Windows.Forms.TabControl()
        Me.tabDisplay = New System.Windows.Forms.TabPage()
        Me.imgMain = New FZ_CustomControl.SetupImageWindow()
        Me.chkDispAll = New FZ_CustomControl.CheckBoxEx()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.pnlText = New FZ_CustomControl.GroupPanel()
        Me.lblS07 = New FZ_CustomControl.LabelEx()
        Me.chkStringCut = New FZ_CustomControl.CheckBoxEx()
        Me.lmtStringCut = New FZ_CustomControl.LimitBox()
        Me.cmbUnitString = New FZ_CustomControl.ComboBoxEx()
        Me.cmbStrUnit = New FZ_CustomControl.UnitComboBox()
        Me.lblS06 = New FZ_CustomControl.LabelEx()
        Me.lblS05 = New FZ_CustomControl.LabelEx()
        Me.cmbSmallNumber = New FZ_CustomControl.ComboBoxEx()
        Me.cmbInteger = New FZ_CustomControl.ComboBoxEx()
        Me.btnDetail = New FZ_CustomControl.ImageButton()
        Me.lblS02 = New FZ_CustomControl.LabelEx()
        Me.lbJudge = New FZ_CustomControl.LimitBox()
        Me.skStringNG = New FZ_CustomControl.SoftKeyboard()
        Me.skStringOK = New FZ_CustomControl.SoftKeyboard()
        Me.lblS04 = New FZ_CustomControl.LabelEx()
        Me.lblS03 = New FZ_CustomControl.LabelEx()
        Me.lblS01 = New FZ_CustomControl.LabelEx()
        Me.rbCalculate = New FZ_CustomControl.RadioButtonEx()
        Me.rbNumeric = New FZ_CustomControl.RadioButtonEx()
        Me.btnPanelSTitle = New FZ_CustomControl.ImageButton()
        Me.btnPanelSCancel = New FZ_CustomControl.ImageButton()
        Me.btnPanelSOK = New FZ_CustomControl.ImageButton()
        Me.txtValTY = New FZ_CustomControl.LabelEx()
        Me.txtValTX = New FZ_CustomControl.LabelEx()
        Me.lblTxtPosX = New FZ_CustomControl.LabelEx()
        Me.clbT1 = New FZ_CustomControl.CalculationBox()
        Me.clbT2 = New FZ_CustomControl.CalculationBox()
        Me.skString = New FZ_CustomControl.SoftKeyboard()
        Me.clbJudge = New FZ_CustomControl.CalculationBox()
        Me.clbProcItem = New FZ_CustomControl.UnitComboBox()
        Me.LabelEx12 = New FZ_CustomControl.LabelEx()
        Me.tssText = New FZ_CustomControl.TextStyleSet()
        Me.cmbDate = New FZ_CustomControl.ComboBoxEx()
        Me.clbValue = New FZ_CustomControl.CalculationBox()
        Me.stsPosition = New FZ_CustomControl.StandardSet()
        Me.pnlFigSetting = New FZ_CustomControl.GroupPanel()
        Me.figsetSetting = New FZ_CustomControl.FigureSetControl()
        Me.pnlFigure = New FZ_CustomControl.GroupPanel()
        Me.cmbUnitGraphic = New FZ_CustomControl.ComboBoxEx()
        Me.valSubNo = New FZ_CustomControl.ValueSetControl()
        Me.lblSubNo = New FZ_CustomControl.LabelEx()
        Me.lblProcName = New FZ_CustomControl.LabelEx()
        Me.btnDetailF = New FZ_CustomControl.ImageButton()
        Me.cmbDisplaySet = New FZ_CustomControl.ComboBoxEx()
        Me.pnlScale = New FZ_CustomControl.GroupPanel()
        Me.vallength = New FZ_CustomControl.ValueSetControl()
        Me.valInterval = New FZ_CustomControl.ValueSetControl()
        Me.rdoPix = New FZ_CustomControl.RadioButtonEx()
        Me.rdoCalib = New FZ_CustomControl.RadioButtonEx()
        Me.lblUnit = New FZ_CustomControl.LabelEx()
        Me.lbllength = New FZ_CustomControl.LabelEx()
        Me.lblInterval = New FZ_CustomControl.LabelEx()
        Me.chkScaleFlag = New FZ_CustomControl.CheckBoxEx()
        Me.pnlFigCursor = New FZ_CustomControl.GroupPanel()
        Me.stsCursor = New FZ_CustomControl.StandardSet()
        Me.LabelEx14 = New FZ_CustomControl.LabelEx()
        Me.pnlFigEdit = New FZ_CustomControl.GroupPanel()
        Me.btnPanelFEdit = New FZ_CustomControl.ImageButton()
        Me.LabelEx13 = New FZ_CustomControl.LabelEx()
        Me.rbCalculateF = New FZ_CustomControl.RadioButtonEx()
        Me.rbNumericF = New FZ_CustomControl.RadioButtonEx()
        Me.txtValF6 = New FZ_CustomControl.LabelEx()
        Me.lblF6 = New FZ_CustomControl.LabelEx()
        Me.clbF6 = New FZ_CustomControl.CalculationBox()
        Me.txtValF5 = New FZ_CustomControl.LabelEx()
        Me.lblF5 = New FZ_CustomControl.LabelEx()
        Me.clbF5 = New FZ_CustomControl.CalculationBox()
        Me.btnPanelFTitle = New FZ_CustomControl.ImageButton()
        Me.btnPanelFCancel = New FZ_CustomControl.ImageButton()
        Me.btnPanelFOK = New FZ_CustomControl.ImageButton()
        Me.displaySetF = New FZ_CustomControl.DisplaySet()
        Me.txtValF4 = New FZ_CustomControl.LabelEx()
        Me.lblF4 = New FZ_CustomControl.LabelEx()
        Me.clbF4 = New FZ_CustomControl.CalculationBox()
        Me.txtValF3 = New FZ_CustomControl.LabelEx()
        Me.lblF3 = New FZ_CustomControl.LabelEx()
        Me.clbF3 = New FZ_CustomControl.CalculationBox()
        Me.txtValF2 = New FZ_CustomControl.LabelEx()
        Me.lblF2 = New FZ_CustomControl.LabelEx()
        Me.clbF2 = New FZ_CustomControl.CalculationBox()
        Me.txtValF1 = New FZ_CustomControl.LabelEx()
        Me.lblF1 = New FZ_CustomControl.LabelEx()
        Me.clbF1 = New FZ_CustomControl.CalculationBox()
        Me.pnlView = New FZ_CustomControl.GroupPanel()
        Me.btnCopy = New FZ_CustomControl.ImageButton()
        Me.btnPaste = New FZ_CustomControl.ImageButton()
        Me.btnClear = New FZ_CustomControl.ImageButton()
        Me.btnAdd = New FZ_CustomControl.ImageButton()
        Me.btnEdit = New FZ_CustomControl.ImageButton()
        Me.listDisplay = New System.Windows.Forms.ListView()
        Me.clmItem = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmTitle = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.grpCond = New FZ_CustomControl.GroupPanel()
        Me.lblJudgeCond = New FZ_CustomControl.LabelEx()
        Me.rdoOKDisp = New FZ_CustomControl.RadioButtonEx()
        Me.lblMeasVal = New FZ_CustomControl.LabelEx()
        Me.lblJudgEequation = New FZ_CustomControl.LabelEx()
        Me.limitJudge = New FZ_CustomControl.LimitBox()
        Me.lblMessure = New FZ_CustomControl.LabelEx()
        Me.rdoNGDisp = New FZ_CustomControl.RadioButtonEx()
        Me.clbJudgeDisp = New FZ_CustomControl.CalculationBox()
        Me.rdoAlwaysDisp = New FZ_CustomControl.RadioButtonEx()
        Me.lblDispCond = New FZ_CustomControl.LabelEx()
        Me.tabDispPosition = New System.Windows.Forms.TabPage()
        Me.GroupPanel1 = New FZ_CustomControl.GroupPanel()
        Me.grpDispNg = New FZ_CustomControl.GroupPanel()
        Me.RadDispNgBlack = New FZ_CustomControl.RadioButtonEx()
        Me.RadDispNgCenter = New FZ_CustomControl.RadioButtonEx()
        Me.RadDispNgFit = New FZ_CustomControl.RadioButtonEx()
        Me.grpDispOk = New FZ_CustomControl.GroupPanel()
        Me.RadDispOkBlack = New FZ_CustomControl.RadioButtonEx()
        Me.RadDispOkCenter = New FZ_CustomControl.RadioButtonEx()
        Me.RadDispOkFit = New FZ_CustomControl.RadioButtonEx()
        Me.GrpSetPosition = New FZ_CustomControl.GroupPanel()
        Me.RadSetPositionNone = New FZ_CustomControl.RadioButtonEx()
        Me.RadSetPositionAlways = New FZ_CustomControl.RadioButtonEx()
        Me.RadSetPositionOkNg = New FZ_CustomControl.RadioButtonEx()
        Me.RadSetPositionOk = New FZ_CustomControl.RadioButtonEx()
        Me.LabelEx22 = New FZ_CustomControl.LabelEx()
        Me.LabelEx21 = New FZ_CustomControl.LabelEx()
        Me.LabelEx18 = New FZ_CustomControl.LabelEx()
        Me.LabelEx19 = New FZ_CustomControl.LabelEx()
        Me.LabelEx20 = New FZ_CustomControl.LabelEx()
        Me.LabelEx7 = New FZ_CustomControl.LabelEx()
        Me.limJudge = New FZ_CustomControl.LimitBox()
        Me.calcCenterJudge = New FZ_CustomControl.CalculationBox()
        Me.LabelEx8 = New FZ_CustomControl.LabelEx()
        Me.LabelEx9 = New FZ_CustomControl.LabelEx()
        Me.calcOutDispMag = New FZ_CustomControl.CalculationBox()
        Me.calcDispMag = New FZ_CustomControl.CalculationBox()
        Me.calcDispY = New FZ_CustomControl.CalculationBox()
        Me.calcOutDispY = New FZ_CustomControl.CalculationBox()
        Me.calcDispX = New FZ_CustomControl.CalculationBox()
        Me.LabelEx10 = New FZ_CustomControl.LabelEx()
        Me.calcOutDispX = New FZ_CustomControl.CalculationBox()
        Me.LabelJudgeExpr = New FZ_CustomControl.LabelEx()
        Me.LabelEx15 = New FZ_CustomControl.LabelEx()
        Me.LabelEx16 = New FZ_CustomControl.LabelEx()
        Me.LabelEx17 = New FZ_CustomControl.LabelEx()
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons()
        Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip()
        Me.tcNormal.SuspendLayout()
        Me.tabDisplay.SuspendLayout()
        Me.pnlText.SuspendLayout()
        Me.pnlFigSetting.SuspendLayout()
        Me.pnlFigure.SuspendLayout()
        Me.pnlScale.SuspendLayout()
        Me.pnlFigCursor.SuspendLayout()
        Me.pnlFigEdit.SuspendLayout()
        Me.pnlView.SuspendLayout()
        Me.grpCond.SuspendLayout()
        Me.tabDispPosition.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.grpDispNg.SuspendLayout()
        Me.grpDispOk.SuspendLayout()
        Me.GrpSetPosition.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabDisplay)
        Me.tcNormal.Controls.Add(Me.tabDispPosition)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabDisplay
        '
        Me.tabDisplay.BackColor = System.Drawing.SystemColors.Control
        Me.tabDisplay.Controls.Add(Me.imgMainToolStrip)
        Me.tabDisplay.Controls.Add(Me.chkDispAll)
        Me.tabDisplay.Controls.Add(Me.btnCancel)
        Me.tabDisplay.Controls.Add(Me.btnOK)
        Me.tabDisplay.Controls.Add(Me.imgMain)
        Me.tabDisplay.Controls.Add(Me.pnlText)
        Me.tabDisplay.Controls.Add(Me.pnlFigSetting)
        Me.tabDisplay.Controls.Add(Me.pnlFigure)
        Me.tabDisplay.Controls.Add(Me.pnlView)
        Me.tabDisplay.Controls.Add(Me.grpCond)
        Me.tabDisplay.Location = New System.Drawing.Point(4, 23)
        Me.tabDisplay.Name = "tabDisplay"
        Me.tabDisplay.Size = New System.Drawing.Size(1016, 701)
        Me.tabDisplay.TabIndex = 0
        Me.tabDisplay.Text = "結果表示"
        '
        'imgMain
        '
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.CurrentCursorState = FZ_CustomControl.CursorState.Resize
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
        Me.imgMain.ZoomRate = 100.0R
        '
        'chkDispAll
        '
        Me.chkDispAll.DataIdent = ""
        Me.chkDispAll.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.chkDispAll.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkDispAll.Location = New System.Drawing.Point(3, 616)
        Me.chkDispAll.Name = "chkDispAll"
        Me.chkDispAll.RefreshWindow = Nothing
        Me.chkDispAll.Size = New System.Drawing.Size(194, 21)
        Me.chkDispAll.TabIndex = 8
        Me.chkDispAll.Text = "全ての設定項目を表示する"
        Me.chkDispAll.TextIdent = ""
        Me.chkDispAll.UnitNo = -1
        Me.chkDispAll.ValueOff = CType(0, Short)
        Me.chkDispAll.ValueOn = CType(1, Short)
        Me.chkDispAll.Visible = False
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Icon
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.INTEGER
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
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Icon
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.INTEGER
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
        'pnlText
        '
        Me.pnlText.Controls.Add(Me.lblS07)
        Me.pnlText.Controls.Add(Me.chkStringCut)
        Me.pnlText.Controls.Add(Me.lmtStringCut)
        Me.pnlText.Controls.Add(Me.cmbUnitString)
        Me.pnlText.Controls.Add(Me.cmbStrUnit)
        Me.pnlText.Controls.Add(Me.lblS06)
        Me.pnlText.Controls.Add(Me.lblS05)
        Me.pnlText.Controls.Add(Me.cmbSmallNumber)
        Me.pnlText.Controls.Add(Me.cmbInteger)
        Me.pnlText.Controls.Add(Me.btnDetail)
        Me.pnlText.Controls.Add(Me.lblS02)
        Me.pnlText.Controls.Add(Me.lbJudge)
        Me.pnlText.Controls.Add(Me.skStringNG)
        Me.pnlText.Controls.Add(Me.skStringOK)
        Me.pnlText.Controls.Add(Me.lblS04)
        Me.pnlText.Controls.Add(Me.lblS03)
        Me.pnlText.Controls.Add(Me.lblS01)
        Me.pnlText.Controls.Add(Me.rbCalculate)
        Me.pnlText.Controls.Add(Me.rbNumeric)
        Me.pnlText.Controls.Add(Me.btnPanelSTitle)
        Me.pnlText.Controls.Add(Me.btnPanelSCancel)
        Me.pnlText.Controls.Add(Me.btnPanelSOK)
        Me.pnlText.Controls.Add(Me.txtValTY)
        Me.pnlText.Controls.Add(Me.txtValTX)
        Me.pnlText.Controls.Add(Me.lblTxtPosX)
        Me.pnlText.Controls.Add(Me.clbT1)
        Me.pnlText.Controls.Add(Me.clbT2)
        Me.pnlText.Controls.Add(Me.skString)
        Me.pnlText.Controls.Add(Me.clbJudge)
        Me.pnlText.Controls.Add(Me.clbProcItem)
        Me.pnlText.Controls.Add(Me.LabelEx12)
        Me.pnlText.Controls.Add(Me.tssText)
        Me.pnlText.Controls.Add(Me.cmbDate)
        Me.pnlText.Controls.Add(Me.clbValue)
        Me.pnlText.Controls.Add(Me.stsPosition)
        Me.pnlText.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlText.FrameWidth = 2
        Me.pnlText.Location = New System.Drawing.Point(3, 15)
        Me.pnlText.Name = "pnlText"
        Me.pnlText.Size = New System.Drawing.Size(364, 600)
        Me.pnlText.TabIndex = 9
        Me.pnlText.TextIdent = ""
        Me.pnlText.TitleColor = System.Drawing.Color.Black
        Me.pnlText.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlText.TitleText = "任意文字表示"
        Me.pnlText.TransparentBackground = True
        '
        'lblS07
        '
        Me.lblS07.DataIdent = ""
        Me.lblS07.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.lblS07.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblS07.Location = New System.Drawing.Point(9, 190)
        Me.lblS07.Name = "lblS07"
        Me.lblS07.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblS07.RefreshWindow = Nothing
        Me.lblS07.Size = New System.Drawing.Size(138, 20)
        Me.lblS07.StopChangeEvent = True
        Me.lblS07.TabIndex = 56
        Me.lblS07.Text = "表示文字列 : "
        Me.lblS07.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblS07.TextIdent = ""
        Me.lblS07.TransparentBackground = True
        Me.lblS07.UnitNo = -1
        '
        'chkStringCut
        '
        Me.chkStringCut.DataIdent = "strRange_00"
        Me.chkStringCut.DataType = FZ_CustomControl.DATATYPE.STR_255
        Me.chkStringCut.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkStringCut.Location = New System.Drawing.Point(9, 217)
        Me.chkStringCut.Name = "chkStringCut"
        Me.chkStringCut.RefreshWindow = Nothing
        Me.chkStringCut.Size = New System.Drawing.Size(200, 21)
        Me.chkStringCut.TabIndex = 55
        Me.chkStringCut.Text = "表示範囲を指定する"
        Me.chkStringCut.TextIdent = ""
        Me.chkStringCut.UnitNo = -1
        Me.chkStringCut.ValueOff = CType(0, Short)
        Me.chkStringCut.ValueOn = CType(1, Short)
        '
        'lmtStringCut
        '
        Me.lmtStringCut.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.lmtStringCut.DataIdent = ""
        Me.lmtStringCut.DataIdentLow = "strlenLow_00"
        Me.lmtStringCut.DataIdentUpp = "strlenUpper_00"
        Me.lmtStringCut.DataType = FZ_CustomControl.DATATYPE.STR_255
        Me.lmtStringCut.DecimalDigits = 0
        Me.lmtStringCut.Location = New System.Drawing.Point(168, 243)
        Me.lmtStringCut.LowValue = 1.0R
        Me.lmtStringCut.MaxValue = 3200.0R
        Me.lmtStringCut.MinValue = 1.0R
        Me.lmtStringCut.Name = "lmtStringCut"
        Me.lmtStringCut.RefreshWindow = Nothing
        Me.lmtStringCut.Size = New System.Drawing.Size(180, 20)
        Me.lmtStringCut.StopChangeEvent = True
        Me.lmtStringCut.TabIndex = 54
        Me.lmtStringCut.TextIdent = ""
        Me.lmtStringCut.TransparentBackground = True
        Me.lmtStringCut.UnitNo = -1
        Me.lmtStringCut.UppValue = 3200.0R
        '
        'cmbUnitString
        '
        Me.cmbUnitString.DataIdent = "stringIdent_00"
        Me.cmbUnitString.DataType = FZ_CustomControl.DATATYPE.STR_255
        Me.cmbUnitString.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbUnitString.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbUnitString.Location = New System.Drawing.Point(150, 188)
        Me.cmbUnitString.Name = "cmbUnitString"
        Me.cmbUnitString.RefreshWindow = Nothing
        Me.cmbUnitString.Size = New System.Drawing.Size(200, 21)
        Me.cmbUnitString.TabIndex = 53
        Me.cmbUnitString.UnitNo = -1
        '
        'cmbStrUnit
        '
        Me.cmbStrUnit.DataIdent = "unitNo_00"
        Me.cmbStrUnit.DataType = FZ_CustomControl.DATATYPE.STR_255
        Me.cmbStrUnit.FilterCategories = Nothing
        Me.cmbStrUnit.FilterCategory = CType(0, Short)
        Me.cmbStrUnit.FilterItemName = "2DCode|Barcode|CharacterInspect|2dcrV400|CharacterRecognition|BarcodeCC|2dcr2"
        Me.cmbStrUnit.ItemNo = -1
        Me.cmbStrUnit.Location = New System.Drawing.Point(150, 162)
        Me.cmbStrUnit.MaxUnitNo = -1
        Me.cmbStrUnit.MinUnitNo = -1
        Me.cmbStrUnit.Name = "cmbStrUnit"
        Me.cmbStrUnit.NothingString = "なし"
        Me.cmbStrUnit.RefreshEnabled = True
        Me.cmbStrUnit.RefreshWindow = Nothing
        Me.cmbStrUnit.Size = New System.Drawing.Size(200, 22)
        Me.cmbStrUnit.StopChangeEvent = True
        Me.cmbStrUnit.SupportNothing = True
        Me.cmbStrUnit.TabIndex = 52
        Me.cmbStrUnit.TextIdent = ""
        Me.cmbStrUnit.TransparentBackground = True
        Me.cmbStrUnit.UnitNo = -1
        '
        'lblS06
        '
        Me.lblS06.DataIdent = ""
        Me.lblS06.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.lblS06.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblS06.Location = New System.Drawing.Point(329, 228)
        Me.lblS06.Name = "lblS06"
        Me.lblS06.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblS06.RefreshWindow = Nothing
        Me.lblS06.Size = New System.Drawing.Size(32, 16)
        Me.lblS06.StopChangeEvent = True
        Me.lblS06.TabIndex = 51
        Me.lblS06.Text = "桁"
        Me.lblS06.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblS06.TextIdent = ""
        Me.lblS06.TransparentBackground = True
        Me.lblS06.UnitNo = -1
        '
        'lblS05
        '
        Me.lblS05.DataIdent = ""
        Me.lblS05.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.lblS05.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblS05.Location = New System.Drawing.Point(329, 194)
        Me.lblS05.Name = "lblS05"
        Me.lblS05.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblS05.RefreshWindow = Nothing
        Me.lblS05.Size = New System.Drawing.Size(32, 16)
        Me.lblS05.StopChangeEvent = True
        Me.lblS05.TabIndex = 50
        Me.lblS05.Text = "桁"
        Me.lblS05.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblS05.TextIdent = ""
        Me.lblS05.TransparentBackground = True
        Me.lblS05.UnitNo = -1
        '
        'cmbSmallNumber
        '
        Me.cmbSmallNumber.DataIdent = "decimalDigit_00"
        Me.cmbSmallNumber.DataType = FZ_CustomControl.DATATYPE.STR_255
        Me.cmbSmallNumber.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbSmallNumber.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbSmallNumber.items.AddRange(New Object() {"0", "1", "2", "3", "4"})
        Me.cmbSmallNumber.Location = New System.Drawing.Point(276, 224)
        Me.cmbSmallNumber.Name = "cmbSmallNumber"
        Me.cmbSmallNumber.RefreshWindow = Nothing
        Me.cmbSmallNumber.Size = New System.Drawing.Size(53, 21)
        Me.cmbSmallNumber.TabIndex = 49
        Me.cmbSmallNumber.UnitNo = -1
        '
        'cmbInteger
        '
        Me.cmbInteger.DataIdent = "integerDigit_00"
        Me.cmbInteger.DataType = FZ_CustomControl.DATATYPE.STR_255
        Me.cmbInteger.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbInteger.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbInteger.items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10"})
        Me.cmbInteger.Location = New System.Drawing.Point(276, 190)
        Me.cmbInteger.Name = "cmbInteger"
        Me.cmbInteger.RefreshWindow = Nothing
        Me.cmbInteger.Size = New System.Drawing.Size(53, 21)
        Me.cmbInteger.TabIndex = 48
        Me.cmbInteger.UnitNo = -1
        '
        'btnDetail
        '
        Me.btnDetail.BorderColor = System.Drawing.Color.Empty
        Me.btnDetail.ButtonStyle = FZ_CustomControl.ButtonStyle.Icon
        Me.btnDetail.DataIdent = ""
        Me.btnDetail.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.btnDetail.DropDownMenu = Nothing
        Me.btnDetail.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDetail.Icon = Nothing
        Me.btnDetail.IconDisabled = Nothing
        Me.btnDetail.ImageDisabled = Nothing
        Me.btnDetail.ImageEnabledOFF = Nothing
        Me.btnDetail.ImageEnabledON = Nothing
        Me.btnDetail.Location = New System.Drawing.Point(276, 465)
        Me.btnDetail.Name = "btnDetail"
        Me.btnDetail.RefreshWindow = Nothing
        Me.btnDetail.Size = New System.Drawing.Size(80, 40)
        Me.btnDetail.StopChangeEvent = True
        Me.btnDetail.TabIndex = 45
        Me.btnDetail.Text = "詳細設定"
        Me.btnDetail.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDetail.TextIdent = ""
        Me.btnDetail.TransparentBackground = False
        Me.btnDetail.UnitNo = -1
        '
        'lblS02
        '
        Me.lblS02.DataIdent = ""
        Me.lblS02.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.lblS02.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblS02.Location = New System.Drawing.Point(9, 190)
        Me.lblS02.Name = "lblS02"
        Me.lblS02.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblS02.RefreshWindow = Nothing
        Me.lblS02.Size = New System.Drawing.Size(108, 20)
        Me.lblS02.StopChangeEvent = True
        Me.lblS02.TabIndex = 43
        Me.lblS02.Text = "判定条件 : "
        Me.lblS02.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblS02.TextIdent = ""
        Me.lblS02.TransparentBackground = True
        Me.lblS02.UnitNo = -1
        '
        'lbJudge
        '
        Me.lbJudge.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.lbJudge.DataIdent = ""
        Me.lbJudge.DataIdentLow = "judgeLow_00"
        Me.lbJudge.DataIdentUpp = "judgeUpp_00"
        Me.lbJudge.DataType = FZ_CustomControl.DATATYPE.STR_255
        Me.lbJudge.DecimalDigits = 4
        Me.lbJudge.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lbJudge.Location = New System.Drawing.Point(89, 190)
        Me.lbJudge.LowValue = -9999999.999R
        Me.lbJudge.MaxValue = 999999999.9999R
        Me.lbJudge.MinValue = -999999999.9999R
        Me.lbJudge.Name = "lbJudge"
        Me.lbJudge.RefreshWindow = Nothing
        Me.lbJudge.Size = New System.Drawing.Size(269, 20)
        Me.lbJudge.StopChangeEvent = True
        Me.lbJudge.TabIndex = 42
        Me.lbJudge.TextIdent = ""
        Me.lbJudge.TransparentBackground = True
        Me.lbJudge.UnitNo = -1
        Me.lbJudge.UppValue = 999999999.9999R
        '
        'skStringNG
        '
        Me.skStringNG.Caption = "設定文字"
        Me.skStringNG.DataIdent = "stringNG_00"
        Me.skStringNG.DataType = FZ_CustomControl.DATATYPE.STR_255
        Me.skStringNG.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skStringNG.ForFileName = False
        Me.skStringNG.JapaneseEnabled = True
        Me.skStringNG.Location = New System.Drawing.Point(130, 246)
        Me.skStringNG.MaxLength = DATABOUNDARY
        Me.skStringNG.MinLength = 0
        Me.skStringNG.MultiLine = False
        Me.skStringNG.Name = "skStringNG"
        Me.skStringNG.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skStringNG.ReadOnly = False
        Me.skStringNG.RefreshWindow = Nothing
        Me.skStringNG.Size = New System.Drawing.Size(227, 20)
        Me.skStringNG.StopChangeEvent = True
        Me.skStringNG.TabIndex = 41
        Me.skStringNG.TextIdent = ""
        Me.skStringNG.TextIdentCaption = ""
        Me.skStringNG.TextString = ""
        Me.skStringNG.TransparentBackground = True
        Me.skStringNG.UnitNo = -1
        '
        'skStringOK
        '
        Me.skStringOK.Caption = "設定文字"
        Me.skStringOK.DataIdent = "stringOK_00"
        Me.skStringOK.DataType = FZ_CustomControl.DATATYPE.STR_255
        Me.skStringOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skStringOK.ForFileName = False
        Me.skStringOK.JapaneseEnabled = True
        Me.skStringOK.Location = New System.Drawing.Point(130, 220)
        Me.skStringOK.MaxLength = DATABOUNDARY
        Me.skStringOK.MinLength = 0
        Me.skStringOK.MultiLine = False
        Me.skStringOK.Name = "skStringOK"
        Me.skStringOK.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skStringOK.ReadOnly = False
        Me.skStringOK.RefreshWindow = Nothing
        Me.skStringOK.Size = New System.Drawing.Size(227, 20)
        Me.skStringOK.StopChangeEvent = True
        Me.skStringOK.TabIndex = 40
        Me.skStringOK.TextIdent = ""
        Me.skStringOK.TextIdentCaption = ""
        Me.skStringOK.TextString = ""
        Me.skStringOK.TransparentBackground = True
        Me.skStringOK.UnitNo = -1
        '
        'lblS04
        '
        Me.lblS04.DataIdent = ""
        Me.lblS04.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.lblS04.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblS04.Location = New System.Drawing.Point(9, 246)
        Me.lblS04.Name = "lblS04"
        Me.lblS04.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblS04.RefreshWindow = Nothing
        Me.lblS04.Size = New System.Drawing.Size(108, 16)
        Me.lblS04.StopChangeEvent = True
        Me.lblS04.TabIndex = 39
        Me.lblS04.Text = "NG文字 : "
        Me.lblS04.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblS04.TextIdent = ""
        Me.lblS04.TransparentBackground = True
        Me.lblS04.UnitNo = -1
        '
        'lblS03
        '
        Me.lblS03.DataIdent = ""
        Me.lblS03.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.lblS03.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblS03.Location = New System.Drawing.Point(9, 224)
        Me.lblS03.Name = "lblS03"
        Me.lblS03.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblS03.RefreshWindow = Nothing
        Me.lblS03.Size = New System.Drawing.Size(108, 20)
        Me.lblS03.StopChangeEvent = True
        Me.lblS03.TabIndex = 38
        Me.lblS03.Text = "OK文字 : "
        Me.lblS03.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblS03.TextIdent = ""
        Me.lblS03.TransparentBackground = True
        Me.lblS03.UnitNo = -1
        '
        'lblS01
        '
        Me.lblS01.DataIdent = ""
        Me.lblS01.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.lblS01.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblS01.Location = New System.Drawing.Point(9, 165)
        Me.lblS01.Name = "lblS01"
        Me.lblS01.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblS01.RefreshWindow = Nothing
        Me.lblS01.Size = New System.Drawing.Size(91, 19)
        Me.lblS01.StopChangeEvent = True
        Me.lblS01.TabIndex = 33
        Me.lblS01.Text = "設定文字 : "
        Me.lblS01.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblS01.TextIdent = ""
        Me.lblS01.TransparentBackground = True
        Me.lblS01.UnitNo = -1
        '
        'rbCalculate
        '
        Me.rbCalculate.DataIdent = ""
        Me.rbCalculate.DataType = FZ_CustomControl.DATATYPE.STR_255
        Me.rbCalculate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rbCalculate.Location = New System.Drawing.Point(259, 26)
        Me.rbCalculate.Name = "rbCalculate"
        Me.rbCalculate.RefreshWindow = Nothing
        Me.rbCalculate.Size = New System.Drawing.Size(87, 20)
        Me.rbCalculate.TabIndex = 29
        Me.rbCalculate.Text = "演算指定"
        Me.rbCalculate.TextIdent = ""
        Me.rbCalculate.TransparentBackground = True
        Me.rbCalculate.UnitNo = -1
        Me.rbCalculate.Value = CType(-9999, Short)
        '
        'rbNumeric
        '
        Me.rbNumeric.DataIdent = ""
        Me.rbNumeric.DataType = FZ_CustomControl.DATATYPE.STR_255
        Me.rbNumeric.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rbNumeric.Location = New System.Drawing.Point(147, 26)
        Me.rbNumeric.Name = "rbNumeric"
        Me.rbNumeric.RefreshWindow = Nothing
        Me.rbNumeric.Size = New System.Drawing.Size(87, 20)
        Me.rbNumeric.TabIndex = 28
        Me.rbNumeric.Text = "数値指定"
        Me.rbNumeric.TextIdent = ""
        Me.rbNumeric.TransparentBackground = True
        Me.rbNumeric.UnitNo = -1
        Me.rbNumeric.Value = CType(-9999, Short)
        '
        'btnPanelSTitle
        '
        Me.btnPanelSTitle.BorderColor = System.Drawing.Color.Empty
        Me.btnPanelSTitle.ButtonStyle = FZ_CustomControl.ButtonStyle.Icon
        Me.btnPanelSTitle.DataIdent = "title_00"
        Me.btnPanelSTitle.DataType = FZ_CustomControl.DATATYPE.STR_255
        Me.btnPanelSTitle.DropDownMenu = Nothing
        Me.btnPanelSTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnPanelSTitle.Icon = Nothing
        Me.btnPanelSTitle.IconDisabled = Nothing
        Me.btnPanelSTitle.ImageDisabled = Nothing
        Me.btnPanelSTitle.ImageEnabledOFF = Nothing
        Me.btnPanelSTitle.ImageEnabledON = Nothing
        Me.btnPanelSTitle.Location = New System.Drawing.Point(9, 541)
        Me.btnPanelSTitle.Name = "btnPanelSTitle"
        Me.btnPanelSTitle.RefreshWindow = Nothing
        Me.btnPanelSTitle.Size = New System.Drawing.Size(120, 40)
        Me.btnPanelSTitle.StopChangeEvent = True
        Me.btnPanelSTitle.TabIndex = 21
        Me.btnPanelSTitle.Text = "タイトル変更"
        Me.btnPanelSTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPanelSTitle.TextIdent = ""
        Me.btnPanelSTitle.TransparentBackground = False
        Me.btnPanelSTitle.UnitNo = -1
        '
        'btnPanelSCancel
        '
        Me.btnPanelSCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnPanelSCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Icon
        Me.btnPanelSCancel.DataIdent = ""
        Me.btnPanelSCancel.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.btnPanelSCancel.DropDownMenu = Nothing
        Me.btnPanelSCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnPanelSCancel.Icon = Nothing
        Me.btnPanelSCancel.IconDisabled = Nothing
        Me.btnPanelSCancel.ImageDisabled = Nothing
        Me.btnPanelSCancel.ImageEnabledOFF = Nothing
        Me.btnPanelSCancel.ImageEnabledON = Nothing
        Me.btnPanelSCancel.Location = New System.Drawing.Point(276, 541)
        Me.btnPanelSCancel.Name = "btnPanelSCancel"
        Me.btnPanelSCancel.RefreshWindow = Nothing
        Me.btnPanelSCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnPanelSCancel.StopChangeEvent = True
        Me.btnPanelSCancel.TabIndex = 20
        Me.btnPanelSCancel.Text = "キャンセル"
        Me.btnPanelSCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPanelSCancel.TextIdent = ""
        Me.btnPanelSCancel.TransparentBackground = False
        Me.btnPanelSCancel.UnitNo = -1
        '
        'btnPanelSOK
        '
        Me.btnPanelSOK.BorderColor = System.Drawing.Color.Empty
        Me.btnPanelSOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Icon
        Me.btnPanelSOK.DataIdent = ""
        Me.btnPanelSOK.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.btnPanelSOK.DropDownMenu = Nothing
        Me.btnPanelSOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnPanelSOK.Icon = Nothing
        Me.btnPanelSOK.IconDisabled = Nothing
        Me.btnPanelSOK.ImageDisabled = Nothing
        Me.btnPanelSOK.ImageEnabledOFF = Nothing
        Me.btnPanelSOK.ImageEnabledON = Nothing
        Me.btnPanelSOK.Location = New System.Drawing.Point(190, 541)
        Me.btnPanelSOK.Name = "btnPanelSOK"
        Me.btnPanelSOK.RefreshWindow = Nothing
        Me.btnPanelSOK.Size = New System.Drawing.Size(80, 40)
        Me.btnPanelSOK.StopChangeEvent = True
        Me.btnPanelSOK.TabIndex = 19
        Me.btnPanelSOK.Text = "OK"
        Me.btnPanelSOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPanelSOK.TextIdent = ""
        Me.btnPanelSOK.TransparentBackground = False
        Me.btnPanelSOK.UnitNo = -1
        '
        'txtValTY
        '
        Me.txtValTY.DataIdent = ""
        Me.txtValTY.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.txtValTY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.txtValTY.Location = New System.Drawing.Point(91, 94)
        Me.txtValTY.Name = "txtValTY"
        Me.txtValTY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtValTY.RefreshWindow = Nothing
        Me.txtValTY.Size = New System.Drawing.Size(90, 16)
        Me.txtValTY.StopChangeEvent = True
        Me.txtValTY.TabIndex = 14
        Me.txtValTY.Text = "0.000"
        Me.txtValTY.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.txtValTY.TextIdent = ""
        Me.txtValTY.TransparentBackground = True
        Me.txtValTY.UnitNo = -1
        '
        'txtValTX
        '
        Me.txtValTX.DataIdent = ""
        Me.txtValTX.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.txtValTX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.txtValTX.Location = New System.Drawing.Point(91, 58)
        Me.txtValTX.Name = "txtValTX"
        Me.txtValTX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtValTX.RefreshWindow = Nothing
        Me.txtValTX.Size = New System.Drawing.Size(90, 16)
        Me.txtValTX.StopChangeEvent = True
        Me.txtValTX.TabIndex = 11
        Me.txtValTX.Text = "0.000"
        Me.txtValTX.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.txtValTX.TextIdent = ""
        Me.txtValTX.TransparentBackground = True
        Me.txtValTX.UnitNo = -1
        '
        'lblTxtPosX
        '
        Me.lblTxtPosX.DataIdent = ""
        Me.lblTxtPosX.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.lblTxtPosX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTxtPosX.Location = New System.Drawing.Point(9, 58)
        Me.lblTxtPosX.Name = "lblTxtPosX"
        Me.lblTxtPosX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTxtPosX.RefreshWindow = Nothing
        Me.lblTxtPosX.Size = New System.Drawing.Size(106, 16)
        Me.lblTxtPosX.StopChangeEvent = True
        Me.lblTxtPosX.TabIndex = 10
        Me.lblTxtPosX.Text = "表示座標 : "
        Me.lblTxtPosX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTxtPosX.TextIdent = ""
        Me.lblTxtPosX.TransparentBackground = True
        Me.lblTxtPosX.UnitNo = -1
        '
        'clbT1
        '
        Me.clbT1.CalculateStr = ""
        Me.clbT1.DataIdent = "positionX_00"
        Me.clbT1.DataType = FZ_CustomControl.DATATYPE.STR_255
        Me.clbT1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.clbT1.Location = New System.Drawing.Point(190, 56)
        Me.clbT1.MaxLength = 256
        Me.clbT1.Name = "clbT1"
        Me.clbT1.RefreshWindow = Nothing
        Me.clbT1.Size = New System.Drawing.Size(160, 20)
        Me.clbT1.StopChangeEvent = True
        Me.clbT1.TabIndex = 9
        Me.clbT1.TextIdent = ""
        Me.clbT1.TransparentBackground = True
        Me.clbT1.UnitNo = -1
        '
        'clbT2
        '
        Me.clbT2.CalculateStr = ""
        Me.clbT2.DataIdent = "positionY_00"
        Me.clbT2.DataType = FZ_CustomControl.DATATYPE.STR_255
        Me.clbT2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.clbT2.Location = New System.Drawing.Point(190, 92)
        Me.clbT2.MaxLength = 256
        Me.clbT2.Name = "clbT2"
        Me.InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
