<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DispText_setting
    Inherits FZ_PanDA.FZ_PanDA_MDIBase_Setting

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpControl = New FZ_CustomControl.GroupPanel
        Me.pnlOptionEventParamList = New System.Windows.Forms.Panel
        Me.lvOptionEventParamList = New System.Windows.Forms.ListView
        Me.OpEventParamNoCol = New System.Windows.Forms.ColumnHeader
        Me.OpEventFuncCol = New System.Windows.Forms.ColumnHeader
        Me.lblControlID = New FZ_CustomControl.LabelEx
        Me.nbControlID = New FZ_CustomControl.NumericBox
        Me.lblDataIdent = New FZ_CustomControl.LabelEx
        Me.skIdent = New FZ_CustomControl.SoftKeyboard
        Me.grpData = New FZ_CustomControl.GroupPanel
        Me.skData = New FZ_CustomControl.SoftKeyboard
        Me.cbSystemDataIdent0 = New System.Windows.Forms.ComboBox
        Me.cbAlign = New System.Windows.Forms.ComboBox
        Me.cbValueType = New System.Windows.Forms.ComboBox
        Me.varScene = New VariableManager.Control.VariableSet
        Me.varSystem = New VariableManager.Control.VariableSet
        Me.nbDigits = New FZ_CustomControl.NumericBox
        Me.lblValueType = New FZ_CustomControl.LabelEx
        Me.lblDecimalDigits = New FZ_CustomControl.LabelEx
        Me.lblVariable = New FZ_CustomControl.LabelEx
        Me.lblData = New FZ_CustomControl.LabelEx
        Me.lblAlign = New FZ_CustomControl.LabelEx
        Me.lblSystemIdent0 = New FZ_CustomControl.LabelEx
        Me.lblJudgeMin = New FZ_CustomControl.LabelEx
        Me.skDataJudgeMin = New FZ_CustomControl.SoftKeyboard
        Me.lblJudgeMax = New FZ_CustomControl.LabelEx
        Me.cbMacroType = New System.Windows.Forms.ComboBox
        Me.skUnitName = New FZ_CustomControl.SoftKeyboard
        Me.skDataJudgeMax = New FZ_CustomControl.SoftKeyboard
        Me.lblMacroType = New FZ_CustomControl.LabelEx
        Me.lblUnitName = New FZ_CustomControl.LabelEx
        Me.grpFormat = New FZ_CustomControl.GroupPanel
        Me.grpColorSet = New FZ_CustomControl.GroupPanel
        Me.rbBackColorNG = New FZ_CustomControl.RadioButtonEx
        Me.rbFontColorNG = New FZ_CustomControl.RadioButtonEx
        Me.csColorSet = New FZ_CustomControl.ColorSetControl
        Me.rbBackColor = New FZ_CustomControl.RadioButtonEx
        Me.rbFontColor = New FZ_CustomControl.RadioButtonEx
        Me.grpFontSet = New FZ_CustomControl.GroupPanel
        Me.cbFontStyleStrikeout = New FZ_CustomControl.CheckBoxEx
        Me.cbFontStyleUnderLine = New FZ_CustomControl.CheckBoxEx
        Me.cbFontStyleItalic = New FZ_CustomControl.CheckBoxEx
        Me.cbFontStyleBold = New FZ_CustomControl.CheckBoxEx
        Me.sldFontSize = New FZ_CustomControl.SliderSet
        Me.lblFontStyle = New FZ_CustomControl.LabelEx
        Me.lblNG = New System.Windows.Forms.Label
        Me.lblNormal = New System.Windows.Forms.Label
        Me.grpState = New FZ_CustomControl.GroupPanel
        Me.VarZOrder = New VariableManager.Control.VariableSet
        Me.lblZOrder = New FZ_CustomControl.LabelEx
        Me.grpControl.SuspendLayout()
        Me.pnlOptionEventParamList.SuspendLayout()
        Me.grpData.SuspendLayout()
        Me.grpFormat.SuspendLayout()
        Me.grpColorSet.SuspendLayout()
        Me.grpFontSet.SuspendLayout()
        Me.grpState.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Location = New System.Drawing.Point(726, 529)
        Me.btnCancel.StopChangeEvent = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.SystemColors.Control
        Me.btnOK.Location = New System.Drawing.Point(645, 529)
        Me.btnOK.StopChangeEvent = False
        '
        'grpControl
        '
        Me.grpControl.Controls.Add(Me.pnlOptionEventParamList)
        Me.grpControl.Controls.Add(Me.lblControlID)
        Me.grpControl.Controls.Add(Me.nbControlID)
        Me.grpControl.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpControl.FrameWidth = 2
        Me.grpControl.Location = New System.Drawing.Point(8, 328)
        Me.grpControl.Name = "grpControl"
        Me.grpControl.Size = New System.Drawing.Size(368, 186)
        Me.grpControl.TabIndex = 42
        Me.grpControl.TextIdent = ""
        Me.grpControl.TitleColor = System.Drawing.Color.Black
        Me.grpControl.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpControl.TitleText = "Control"
        Me.grpControl.TransparentBackground = False
        '
        'pnlOptionEventParamList
        '
        Me.pnlOptionEventParamList.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlOptionEventParamList.Controls.Add(Me.lvOptionEventParamList)
        Me.pnlOptionEventParamList.Location = New System.Drawing.Point(16, 49)
        Me.pnlOptionEventParamList.Name = "pnlOptionEventParamList"
        Me.pnlOptionEventParamList.Padding = New System.Windows.Forms.Padding(6)
        Me.pnlOptionEventParamList.Size = New System.Drawing.Size(343, 123)
        Me.pnlOptionEventParamList.TabIndex = 22
        '
        'lvOptionEventParamList
        '
        Me.lvOptionEventParamList.BackColor = System.Drawing.SystemColors.Control
        Me.lvOptionEventParamList.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lvOptionEventParamList.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.OpEventParamNoCol, Me.OpEventFuncCol})
        Me.lvOptionEventParamList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lvOptionEventParamList.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.None
        Me.lvOptionEventParamList.Location = New System.Drawing.Point(6, 6)
        Me.lvOptionEventParamList.MultiSelect = False
        Me.lvOptionEventParamList.Name = "lvOptionEventParamList"
        Me.lvOptionEventParamList.Size = New System.Drawing.Size(329, 109)
        Me.lvOptionEventParamList.TabIndex = 19
        Me.lvOptionEventParamList.UseCompatibleStateImageBehavior = False
        Me.lvOptionEventParamList.View = System.Windows.Forms.View.Details
        '
        'OpEventParamNoCol
        '
        Me.OpEventParamNoCol.Width = 128
        '
        'OpEventFuncCol
        '
        Me.OpEventFuncCol.Width = 150
        '
        'lblControlID
        '
        Me.lblControlID.BackColor = System.Drawing.SystemColors.Control
        Me.lblControlID.DataIdent = ""
        Me.lblControlID.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.lblControlID.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblControlID.Location = New System.Drawing.Point(14, 23)
        Me.lblControlID.Name = "lblControlID"
        Me.lblControlID.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblControlID.RefreshWindow = Nothing
        Me.lblControlID.Size = New System.Drawing.Size(142, 20)
        Me.lblControlID.StopChangeEvent = True
        Me.lblControlID.TabIndex = 15
        Me.lblControlID.Text = "Control ID"
        Me.lblControlID.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblControlID.TextIdent = ""
        Me.lblControlID.TransparentBackground = True
        Me.lblControlID.UnitNo = -1
        '
        'nbControlID
        '
        Me.nbControlID.BackColor = System.Drawing.Color.White
        Me.nbControlID.DataIdent = ""
        Me.nbControlID.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.nbControlID.DecimalDigits = 0
        Me.nbControlID.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.nbControlID.ForeColor = System.Drawing.Color.Black
        Me.nbControlID.Location = New System.Drawing.Point(209, 23)
        Me.nbControlID.MaxValue = 999.0R
        Me.nbControlID.Measurement = 0.0R
        Me.nbControlID.MinValue = 0.0R
        Me.nbControlID.Name = "nbControlID"
        Me.nbControlID.RefreshWindow = Nothing
        Me.nbControlID.Size = New System.Drawing.Size(150, 20)
        Me.nbControlID.StopChangeEvent = True
        Me.nbControlID.TabIndex = 0
        Me.nbControlID.Text = "NumericBox1"
        Me.nbControlID.TextIdent = ""
        Me.nbControlID.TransparentBackground = False
        Me.nbControlID.UnitNo = -1
        Me.nbControlID.Value = 0.0R
        '
        'lblDataIdent
        '
        Me.lblDataIdent.BackColor = System.Drawing.SystemColors.Control
        Me.lblDataIdent.DataIdent = ""
        Me.lblDataIdent.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.lblDataIdent.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDataIdent.Location = New System.Drawing.Point(14, 75)
        Me.lblDataIdent.Name = "lblDataIdent"
        Me.lblDataIdent.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataIdent.RefreshWindow = Nothing
        Me.lblDataIdent.Size = New System.Drawing.Size(142, 20)
        Me.lblDataIdent.StopChangeEvent = True
        Me.lblDataIdent.TabIndex = 2
        Me.lblDataIdent.Text = "Data / Ident"
        Me.lblDataIdent.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDataIdent.TextIdent = ""
        Me.lblDataIdent.TransparentBackground = True
        Me.lblDataIdent.UnitNo = -1
        '
        'skIdent
        '
        Me.skIdent.BackColor = System.Drawing.SystemColors.Control
        Me.skIdent.Caption = " "
        Me.skIdent.DataIdent = ""
        Me.skIdent.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.skIdent.ForFileName = False
        Me.skIdent.JapaneseEnabled = True
        Me.skIdent.Location = New System.Drawing.Point(209, 75)
        Me.skIdent.MaxLength = 255
        Me.skIdent.MinLength = 0
        Me.skIdent.MultiLine = False
        Me.skIdent.Name = "skIdent"
        Me.skIdent.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skIdent.ReadOnly = False
        Me.skIdent.RefreshWindow = Nothing
        Me.skIdent.Size = New System.Drawing.Size(148, 20)
        Me.skIdent.StopChangeEvent = True
        Me.skIdent.TabIndex = 7
        Me.skIdent.Text = "SoftKeyboard1"
        Me.skIdent.TextIdent = ""
        Me.skIdent.TextIdentCaption = ""
        Me.skIdent.TextString = ""
        Me.skIdent.TransparentBackground = True
        Me.skIdent.UnitNo = -1
        '
        'grpData
        '
        Me.grpData.Controls.Add(Me.skData)
        Me.grpData.Controls.Add(Me.cbSystemDataIdent0)
        Me.grpData.Controls.Add(Me.cbAlign)
        Me.grpData.Controls.Add(Me.cbValueType)
        Me.grpData.Controls.Add(Me.varScene)
        Me.grpData.Controls.Add(Me.varSystem)
        Me.grpData.Controls.Add(Me.nbDigits)
        Me.grpData.Controls.Add(Me.lblValueType)
        Me.grpData.Controls.Add(Me.lblDecimalDigits)
        Me.grpData.Controls.Add(Me.lblVariable)
        Me.grpData.Controls.Add(Me.lblData)
        Me.grpData.Controls.Add(Me.lblAlign)
        Me.grpData.Controls.Add(Me.lblSystemIdent0)
        Me.grpData.Controls.Add(Me.lblJudgeMin)
        Me.grpData.Controls.Add(Me.skDataJudgeMin)
        Me.grpData.Controls.Add(Me.lblJudgeMax)
        Me.grpData.Controls.Add(Me.cbMacroType)
        Me.grpData.Controls.Add(Me.skUnitName)
        Me.grpData.Controls.Add(Me.skDataJudgeMax)
        Me.grpData.Controls.Add(Me.lblMacroType)
        Me.grpData.Controls.Add(Me.lblUnitName)
        Me.grpData.Controls.Add(Me.lblDataIdent)
        Me.grpData.Controls.Add(Me.skIdent)
        Me.grpData.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpData.FrameWidth = 2
        Me.grpData.Location = New System.Drawing.Point(8, 8)
        Me.grpData.Name = "grpData"
        Me.grpData.Size = New System.Drawing.Size(368, 244)
        Me.grpData.TabIndex = 39
        Me.grpData.TextIdent = ""
        Me.grpData.TitleColor = System.Drawing.Color.Black
        Me.grpData.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpData.TitleText = "Data"
        Me.grpData.TransparentBackground = False
        '
        'skData
        '
        Me.skData.BackColor = System.Drawing.SystemColors.Control
        Me.skData.Caption = " "
        Me.skData.DataIdent = ""
        Me.skData.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.skData.ForFileName = False
        Me.skData.JapaneseEnabled = True
        Me.skData.Location = New System.Drawing.Point(209, 75)
        Me.skData.MaxLength = 255
        Me.skData.MinLength = 0
        Me.skData.MultiLine = False
        Me.skData.Name = "skData"
        Me.skData.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skData.ReadOnly = False
        Me.skData.RefreshWindow = Nothing
        Me.skData.Size = New System.Drawing.Size(148, 20)
        Me.skData.StopChangeEvent = True
        Me.skData.TabIndex = 49
        Me.skData.Text = "SoftKeyboard1"
        Me.skData.TextIdent = ""
        Me.skData.TextIdentCaption = ""
        Me.skData.TextString = ""
        Me.skData.TransparentBackground = True
        Me.skData.UnitNo = -1
        '
        'cbSystemDataIdent0
        '
        Me.cbSystemDataIdent0.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbSystemDataIdent0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cbSystemDataIdent0.FormattingEnabled = True
        Me.cbSystemDataIdent0.Location = New System.Drawing.Point(209, 49)
        Me.cbSystemDataIdent0.Name = "cbSystemDataIdent0"
        Me.cbSystemDataIdent0.Size = New System.Drawing.Size(148, 21)
        Me.cbSystemDataIdent0.TabIndex = 44
        '
        'cbAlign
        '
        Me.cbAlign.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbAlign.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cbAlign.FormattingEnabled = True
        Me.cbAlign.Items.AddRange(New Object() {"Left", "Center", "Right"})
        Me.cbAlign.Location = New System.Drawing.Point(209, 182)
        Me.cbAlign.Name = "cbAlign"
        Me.cbAlign.Size = New System.Drawing.Size(148, 21)
        Me.cbAlign.TabIndex = 12
        '
        'cbValueType
        '
        Me.cbValueType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbValueType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cbValueType.FormattingEnabled = True
        Me.cbValueType.Items.AddRange(New Object() {"Direct", "UnitData", "SceneData", "SystemData", "GlobalData"})
        Me.cbValueType.Location = New System.Drawing.Point(209, 104)
        Me.cbValueType.Name = "cbValueType"
        Me.cbValueType.Size = New System.Drawing.Size(147, 21)
        Me.cbValueType.TabIndex = 15
        '
        'varScene
        '
        Me.varScene.Context = Nothing
        Me.varScene.Location = New System.Drawing.Point(209, 75)
        Me.varScene.Name = "varScene"
        Me.varScene.Size = New System.Drawing.Size(148, 20)
        Me.varScene.TabIndex = 44
        Me.varScene.Variable = ""
        '
        'varSystem
        '
        Me.varSystem.Context = Nothing
        Me.varSystem.Location = New System.Drawing.Point(209, 75)
        Me.varSystem.Name = "varSystem"
        Me.varSystem.Size = New System.Drawing.Size(148, 20)
        Me.varSystem.TabIndex = 44
        Me.varSystem.Variable = ""
        '
        'nbDigits
        '
        Me.nbDigits.BackColor = System.Drawing.Color.White
        Me.nbDigits.DataIdent = ""
        Me.nbDigits.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.nbDigits.DecimalDigits = 0
        Me.nbDigits.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.nbDigits.ForeColor = System.Drawing.Color.Black
        Me.nbDigits.Location = New System.Drawing.Point(209, 209)
        Me.nbDigits.MaxValue = 10.0R
        Me.nbDigits.Measurement = 0.0R
        Me.nbDigits.MinValue = -1.0R
        Me.nbDigits.Name = "nbDigits"
        Me.nbDigits.RefreshWindow = Nothing
        Me.nbDigits.Size = New System.Drawing.Size(148, 20)
        Me.nbDigits.StopChangeEvent = True
        Me.nbDigits.TabIndex = 48
        Me.nbDigits.Text = "NumericBox2"
        Me.nbDigits.TextIdent = ""
        Me.nbDigits.TransparentBackground = False
        Me.nbDigits.UnitNo = -1
        Me.nbDigits.Value = 0.0R
        '
        'lblValueType
        '
        Me.lblValueType.BackColor = System.Drawing.SystemColors.Control
        Me.lblValueType.DataIdent = ""
        Me.lblValueType.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.lblValueType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblValueType.Location = New System.Drawing.Point(14, 104)
        Me.lblValueType.Name = "lblValueType"
        Me.lblValueType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblValueType.RefreshWindow = Nothing
        Me.lblValueType.Size = New System.Drawing.Size(189, 20)
        Me.lblValueType.StopChangeEvent = True
        Me.lblValueType.TabIndex = 14
        Me.lblValueType.Text = "Data Type"
        Me.lblValueType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblValueType.TextIdent = ""
        Me.lblValueType.TransparentBackground = True
        Me.lblValueType.UnitNo = -1
        '
        'lblDecimalDigits
        '
        Me.lblDecimalDigits.BackColor = System.Drawing.SystemColors.Control
        Me.lblDecimalDigits.DataIdent = ""
        Me.lblDecimalDigits.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.lblDecimalDigits.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDecimalDigits.Location = New System.Drawing.Point(14, 209)
        Me.lblDecimalDigits.Name = "lblDecimalDigits"
        Me.lblDecimalDigits.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDecimalDigits.RefreshWindow = Nothing
        Me.lblDecimalDigits.Size = New System.Drawing.Size(189, 20)
        Me.lblDecimalDigits.StopChangeEvent = True
        Me.lblDecimalDigits.TabIndex = 46
        Me.lblDecimalDigits.Text = "Decimal digits"
        Me.lblDecimalDigits.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDecimalDigits.TextIdent = ""
        Me.lblDecimalDigits.TransparentBackground = True
        Me.lblDecimalDigits.UnitNo = -1
        '
        'lblVariable
        '
        Me.lblVariable.BackColor = System.Drawing.SystemColors.Control
        Me.lblVariable.DataIdent = ""
        Me.lblVariable.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.lblVariable.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblVariable.Location = New System.Drawing.Point(13, 76)
        Me.lblVariable.Name = "lblVariable"
        Me.lblVariable.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblVariable.RefreshWindow = Nothing
        Me.lblVariable.Size = New System.Drawing.Size(189, 20)
        Me.lblVariable.StopChangeEvent = True
        Me.lblVariable.TabIndex = 13
        Me.lblVariable.Text = "Data"
        Me.lblVariable.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblVariable.TextIdent = ""
        Me.lblVariable.TransparentBackground = True
        Me.lblVariable.UnitNo = -1
        '
        'lblData
        '
        Me.lblData.BackColor = System.Drawing.SystemColors.Control
        Me.lblData.DataIdent = ""
        Me.lblData.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.lblData.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblData.Location = New System.Drawing.Point(14, 75)
        Me.lblData.Name = "lblData"
        Me.lblData.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblData.RefreshWindow = Nothing
        Me.lblData.Size = New System.Drawing.Size(189, 20)
        Me.lblData.StopChangeEvent = True
        Me.lblData.TabIndex = 13
        Me.lblData.Text = "Data"
        Me.lblData.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblData.TextIdent = ""
        Me.lblData.TransparentBackground = True
        Me.lblData.UnitNo = -1
        '
        'lblAlign
        '
        Me.lblAlign.BackColor = System.Drawing.SystemColors.Control
        Me.lblAlign.DataIdent = ""
        Me.lblAlign.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.lblAlign.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAlign.Location = New System.Drawing.Point(14, 183)
        Me.lblAlign.Name = "lblAlign"
        Me.lblAlign.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAlign.RefreshWindow = Nothing
        Me.lblAlign.Size = New System.Drawing.Size(189, 20)
        Me.lblAlign.StopChangeEvent = True
        Me.lblAlign.TabIndex = 44
        Me.lblAlign.Text = "Align"
        Me.lblAlign.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAlign.TextIdent = ""
        Me.lblAlign.TransparentBackground = True
        Me.lblAlign.UnitNo = -1
        '
        'lblSystemIdent0
        '
        Me.lblSystemIdent0.BackColor = System.Drawing.SystemColors.Control
        Me.lblSystemIdent0.DataIdent = ""
        Me.lblSystemIdent0.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.lblSystemIdent0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSystemIdent0.Location = New System.Drawing.Point(14, 49)
        Me.lblSystemIdent0.Name = "lblSystemIdent0"
        Me.lblSystemIdent0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSystemIdent0.RefreshWindow = Nothing
        Me.lblSystemIdent0.Size = New System.Drawing.Size(189, 20)
        Me.lblSystemIdent0.StopChangeEvent = True
        Me.lblSystemIdent0.TabIndex = 12
        Me.lblSystemIdent0.Text = "Unit"
        Me.lblSystemIdent0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSystemIdent0.TextIdent = ""
        Me.lblSystemIdent0.TransparentBackground = True
        Me.lblSystemIdent0.UnitNo = -1
        '
        'lblJudgeMin
        '
        Me.lblJudgeMin.BackColor = System.Drawing.SystemColors.Control
        Me.lblJudgeMin.DataIdent = ""
        Me.lblJudgeMin.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.lblJudgeMin.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMin.Location = New System.Drawing.Point(14, 156)
        Me.lblJudgeMin.Name = "lblJudgeMin"
        Me.lblJudgeMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMin.RefreshWindow = Nothing
        Me.lblJudgeMin.Size = New System.Drawing.Size(189, 20)
        Me.lblJudgeMin.StopChangeEvent = True
        Me.lblJudgeMin.TabIndex = 10
        Me.lblJudgeMin.Text = "Judge Min"
        Me.lblJudgeMin.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMin.TextIdent = ""
        Me.lblJudgeMin.TransparentBackground = True
        Me.lblJudgeMin.UnitNo = -1
        '
        'skDataJudgeMin
        '
        Me.skDataJudgeMin.BackColor = System.Drawing.SystemColors.Control
        Me.skDataJudgeMin.Caption = " "
        Me.skDataJudgeMin.DataIdent = ""
        Me.skDataJudgeMin.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.skDataJudgeMin.ForFileName = False
        Me.skDataJudgeMin.JapaneseEnabled = True
        Me.skDataJudgeMin.Location = New System.Drawing.Point(209, 156)
        Me.skDataJudgeMin.MaxLength = 255
        Me.skDataJudgeMin.MinLength = 0
        Me.skDataJudgeMin.MultiLine = False
        Me.skDataJudgeMin.Name = "skDataJudgeMin"
        Me.skDataJudgeMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skDataJudgeMin.ReadOnly = False
        Me.skDataJudgeMin.RefreshWindow = Nothing
        Me.skDataJudgeMin.Size = New System.Drawing.Size(148, 20)
        Me.skDataJudgeMin.StopChangeEvent = True
        Me.skDataJudgeMin.TabIndex = 11
        Me.skDataJudgeMin.Text = "SoftKeyboard1"
        Me.skDataJudgeMin.TextIdent = ""
        Me.skDataJudgeMin.TextIdentCaption = ""
        Me.skDataJudgeMin.TextString = ""
        Me.skDataJudgeMin.TransparentBackground = True
        Me.skDataJudgeMin.UnitNo = -1
        '
        'lblJudgeMax
        '
        Me.lblJudgeMax.BackColor = System.Drawing.SystemColors.Control
        Me.lblJudgeMax.DataIdent = ""
        Me.lblJudgeMax.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.lblJudgeMax.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMax.Location = New System.Drawing.Point(14, 130)
        Me.lblJudgeMax.Name = "lblJudgeMax"
        Me.lblJudgeMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMax.RefreshWindow = Nothing
        Me.lblJudgeMax.Size = New System.Drawing.Size(189, 20)
        Me.lblJudgeMax.StopChangeEvent = True
        Me.lblJudgeMax.TabIndex = 8
        Me.lblJudgeMax.Text = "Judge Max"
        Me.lblJudgeMax.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMax.TextIdent = ""
        Me.lblJudgeMax.TransparentBackground = True
        Me.lblJudgeMax.UnitNo = -1
        '
        'cbMacroType
        '
        Me.cbMacroType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMacroType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cbMacroType.FormattingEnabled = True
        Me.cbMacroType.Items.AddRange(New Object() {"Direct", "UnitData", "SceneData", "SystemData", "GlobalData"})
        Me.cbMacroType.Location = New System.Drawing.Point(209, 22)
        Me.cbMacroType.Name = "cbMacroType"
        Me.cbMacroType.Size = New System.Drawing.Size(147, 21)
        Me.cbMacroType.TabIndex = 4
        '
        'skUnitName
        '
        Me.skUnitName.BackColor = System.Drawing.SystemColors.Control
        Me.skUnitName.Caption = " "
        Me.skUnitName.DataIdent = ""
        Me.skUnitName.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.skUnitName.ForFileName = False
        Me.skUnitName.JapaneseEnabled = True
        Me.skUnitName.Location = New System.Drawing.Point(209, 49)
        Me.skUnitName.MaxLength = 255
        Me.skUnitName.MinLength = 0
        Me.skUnitName.MultiLine = False
        Me.skUnitName.Name = "skUnitName"
        Me.skUnitName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skUnitName.ReadOnly = False
        Me.skUnitName.RefreshWindow = Nothing
        Me.skUnitName.Size = New System.Drawing.Size(148, 20)
        Me.skUnitName.StopChangeEvent = True
        Me.skUnitName.TabIndex = 6
        Me.skUnitName.Text = "SoftKeyboard1"
        Me.skUnitName.TextIdent = ""
        Me.skUnitName.TextIdentCaption = ""
        Me.skUnitName.TextString = ""
        Me.skUnitName.TransparentBackground = True
        Me.skUnitName.UnitNo = -1
        '
        'skDataJudgeMax
        '
        Me.skDataJudgeMax.BackColor = System.Drawing.SystemColors.Control
        Me.skDataJudgeMax.Caption = " "
        Me.skDataJudgeMax.DataIdent = ""
        Me.skDataJudgeMax.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.skDataJudgeMax.ForFileName = False
        Me.skDataJudgeMax.JapaneseEnabled = True
        Me.skDataJudgeMax.Location = New System.Drawing.Point(209, 130)
        Me.skDataJudgeMax.MaxLength = 255
        Me.skDataJudgeMax.MinLength = 0
        Me.skDataJudgeMax.MultiLine = False
        Me.skDataJudgeMax.Name = "skDataJudgeMax"
        Me.skDataJudgeMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skDataJudgeMax.ReadOnly = False
        Me.skDataJudgeMax.RefreshWindow = Nothing
        Me.skDataJudgeMax.Size = New System.Drawing.Size(148, 20)
        Me.skDataJudgeMax.StopChangeEvent = True
        Me.skDataJudgeMax.TabIndex = 9
        Me.skDataJudgeMax.Text = "SoftKeyboard1"
        Me.skDataJudgeMax.TextIdent = ""
        Me.skDataJudgeMax.TextIdentCaption = ""
        Me.skDataJudgeMax.TextString = ""
        Me.skDataJudgeMax.TransparentBackground = True
        Me.skDataJudgeMax.UnitNo = -1
        '
        'lblMacroType
        '
        Me.lblMacroType.BackColor = System.Drawing.SystemColors.Control
        Me.lblMacroType.DataIdent = ""
        Me.lblMacroType.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.lblMacroType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMacroType.Location = New System.Drawing.Point(14, 23)
        Me.lblMacroType.Name = "lblMacroType"
        Me.lblMacroType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMacroType.RefreshWindow = Nothing
        Me.lblMacroType.Size = New System.Drawing.Size(189, 20)
        Me.lblMacroType.StopChangeEvent = True
        Me.lblMacroType.TabIndex = 0
        Me.lblMacroType.Text = "Data Type"
        Me.lblMacroType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMacroType.TextIdent = ""
        Me.lblMacroType.TransparentBackground = True
        Me.lblMacroType.UnitNo = -1
        '
        'lblUnitName
        '
        Me.lblUnitName.BackColor = System.Drawing.SystemColors.Control
        Me.lblUnitName.DataIdent = ""
        Me.lblUnitName.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.lblUnitName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblUnitName.Location = New System.Drawing.Point(14, 49)
        Me.lblUnitName.Name = "lblUnitName"
        Me.lblUnitName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUnitName.RefreshWindow = Nothing
        Me.lblUnitName.Size = New System.Drawing.Size(189, 20)
        Me.lblUnitName.StopChangeEvent = True
        Me.lblUnitName.TabIndex = 1
        Me.lblUnitName.Text = "Unit"
        Me.lblUnitName.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUnitName.TextIdent = ""
        Me.lblUnitName.TransparentBackground = True
        Me.lblUnitName.UnitNo = -1
        '
        'grpFormat
        '
        Me.grpFormat.Controls.Add(Me.grpColorSet)
        Me.grpFormat.Controls.Add(Me.grpFontSet)
        Me.grpFormat.Controls.Add(Me.lblNG)
        Me.grpFormat.Controls.Add(Me.lblNormal)
        Me.grpFormat.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFormat.FrameWidth = 2
        Me.grpFormat.Location = New System.Drawing.Point(384, 8)
        Me.grpFormat.Name = "grpFormat"
        Me.grpFormat.Size = New System.Drawing.Size(418, 504)
        Me.grpFormat.TabIndex = 43
        Me.grpFormat.TextIdent = ""
        Me.grpFormat.TitleColor = System.Drawing.Color.Black
        Me.grpFormat.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpFormat.TitleText = "Format"
        Me.grpFormat.TransparentBackground = False
        '
        'grpColorSet
        '
        Me.grpColorSet.Controls.Add(Me.rbBackColorNG)
        Me.grpColorSet.Controls.Add(Me.rbFontColorNG)
        Me.grpColorSet.Controls.Add(Me.csColorSet)
        Me.grpColorSet.Controls.Add(Me.rbBackColor)
        Me.grpColorSet.Controls.Add(Me.rbFontColor)
        Me.grpColorSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpColorSet.FrameWidth = 2
        Me.grpColorSet.Location = New System.Drawing.Point(16, 232)
        Me.grpColorSet.Name = "grpColorSet"
        Me.grpColorSet.Size = New System.Drawing.Size(384, 260)
        Me.grpColorSet.TabIndex = 23
        Me.grpColorSet.TextIdent = ""
        Me.grpColorSet.TitleColor = System.Drawing.Color.Black
        Me.grpColorSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpColorSet.TitleText = "Color Set"
        Me.grpColorSet.TransparentBackground = False
        '
        'rbBackColorNG
        '
        Me.rbBackColorNG.AutoSize = True
        Me.rbBackColorNG.DataIdent = ""
        Me.rbBackColorNG.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.rbBackColorNG.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rbBackColorNG.Location = New System.Drawing.Point(198, 50)
        Me.rbBackColorNG.Name = "rbBackColorNG"
        Me.rbBackColorNG.RefreshWindow = Nothing
        Me.rbBackColorNG.Size = New System.Drawing.Size(116, 18)
        Me.rbBackColorNG.TabIndex = 5
        Me.rbBackColorNG.Text = "Back Color NG"
        Me.rbBackColorNG.TextIdent = ""
        Me.rbBackColorNG.TransparentBackground = True
        Me.rbBackColorNG.UnitNo = -1
        Me.rbBackColorNG.UseMnemonic = False
        Me.rbBackColorNG.UseVisualStyleBackColor = True
        Me.rbBackColorNG.Value = CType(-9999, Short)
        '
        'rbFontColorNG
        '
        Me.rbFontColorNG.AutoSize = True
        Me.rbFontColorNG.DataIdent = ""
        Me.rbFontColorNG.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.rbFontColorNG.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rbFontColorNG.Location = New System.Drawing.Point(61, 50)
        Me.rbFontColorNG.Name = "rbFontColorNG"
        Me.rbFontColorNG.RefreshWindow = Nothing
        Me.rbFontColorNG.Size = New System.Drawing.Size(116, 18)
        Me.rbFontColorNG.TabIndex = 4
        Me.rbFontColorNG.Text = "Font Color NG"
        Me.rbFontColorNG.TextIdent = ""
        Me.rbFontColorNG.TransparentBackground = True
        Me.rbFontColorNG.UnitNo = -1
        Me.rbFontColorNG.UseMnemonic = False
        Me.rbFontColorNG.UseVisualStyleBackColor = True
        Me.rbFontColorNG.Value = CType(-9999, Short)
        '
        'csColorSet
        '
        Me.csColorSet.B = 255
        Me.csColorSet.BackColor = System.Drawing.SystemColors.Control
        Me.csColorSet.ColorRangeSupport = True
        Me.csColorSet.CompactMode = True
        Me.csColorSet.DataIdent = ""
        Me.csColorSet.DataIdent_B = ""
        Me.csColorSet.DataIdent_G = ""
        Me.csColorSet.DataIdent_GB = ""
        Me.csColorSet.DataIdent_GG = ""
        Me.csColorSet.DataIdent_GR = ""
        Me.csColorSet.DataIdent_R = ""
        Me.csColorSet.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.csColorSet.G = 255
        Me.csColorSet.GB = 0
        Me.csColorSet.GG = 0
        Me.csColorSet.GR = 0
        Me.csColorSet.ImageWindow = Nothing
        Me.csColorSet.Location = New System.Drawing.Point(78, 74)
        Me.csColorSet.Name = "csColorSet"
        Me.csColorSet.R = 255
        Me.csColorSet.RefreshWindow = Nothing
        Me.csColorSet.Size = New System.Drawing.Size(225, 175)
        Me.csColorSet.StopChangeEvent = True
        Me.csColorSet.TabIndex = 3
        Me.csColorSet.Text = "ColorSetControl1"
        Me.csColorSet.TextIdent = ""
        Me.csColorSet.TransparentBackground = True
        Me.csColorSet.UnitNo = -1
        '
        'rbBackColor
        '
        Me.rbBackColor.AutoSize = True
        Me.rbBackColor.DataIdent = ""
        Me.rbBackColor.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.rbBackColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rbBackColor.Location = New System.Drawing.Point(198, 24)
        Me.rbBackColor.Name = "rbBackColor"
        Me.rbBackColor.RefreshWindow = Nothing
        Me.rbBackColor.Size = New System.Drawing.Size(95, 18)
        Me.rbBackColor.TabIndex = 1
        Me.rbBackColor.Text = "Back Color"
        Me.rbBackColor.TextIdent = ""
        Me.rbBackColor.TransparentBackground = True
        Me.rbBackColor.UnitNo = -1
        Me.rbBackColor.UseMnemonic = False
        Me.rbBackColor.UseVisualStyleBackColor = True
        Me.rbBackColor.Value = CType(-9999, Short)
        '
        'rbFontColor
        '
        Me.rbFontColor.AutoSize = True
        Me.rbFontColor.Checked = True
        Me.rbFontColor.DataIdent = ""
        Me.rbFontColor.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.rbFontColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rbFontColor.Location = New System.Drawing.Point(61, 24)
        Me.rbFontColor.Name = "rbFontColor"
        Me.rbFontColor.RefreshWindow = Nothing
        Me.rbFontColor.Size = New System.Drawing.Size(95, 18)
        Me.rbFontColor.TabIndex = 0
        Me.rbFontColor.TabStop = True
        Me.rbFontColor.Text = "Font Color"
        Me.rbFontColor.TextIdent = ""
        Me.rbFontColor.TransparentBackground = True
        Me.rbFontColor.UnitNo = -1
        Me.rbFontColor.UseMnemonic = False
        Me.rbFontColor.UseVisualStyleBackColor = True
        Me.rbFontColor.Value = CType(-9999, Short)
        '
        'grpFontSet
        '
        Me.grpFontSet.Controls.Add(Me.cbFontStyleStrikeout)
        Me.grpFontSet.Controls.Add(Me.cbFontStyleUnderLine)
        Me.grpFontSet.Controls.Add(Me.cbFontStyleItalic)
        Me.grpFontSet.Controls.Add(Me.cbFontStyleBold)
        Me.grpFontSet.Controls.Add(Me.sldFontSize)
        Me.grpFontSet.Controls.Add(Me.lblFontStyle)
        Me.grpFontSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFontSet.FrameWidth = 2
        Me.grpFontSet.Location = New System.Drawing.Point(16, 88)
        Me.grpFontSet.Name = "grpFontSet"
        Me.grpFontSet.Size = New System.Drawing.Size(384, 136)
        Me.grpFontSet.TabIndex = 22
        Me.grpFontSet.TextIdent = ""
        Me.grpFontSet.TitleColor = System.Drawing.Color.Black
        Me.grpFontSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpFontSet.TitleText = "Font Set"
        Me.grpFontSet.TransparentBackground = False
        '
        'cbFontStyleStrikeout
        '
        Me.cbFontStyleStrikeout.AutoSize = True
        Me.cbFontStyleStrikeout.DataIdent = ""
        Me.cbFontStyleStrikeout.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.cbFontStyleStrikeout.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbFontStyleStrikeout.Location = New System.Drawing.Point(248, 104)
        Me.cbFontStyleStrikeout.Name = "cbFontStyleStrikeout"
        Me.cbFontStyleStrikeout.RefreshWindow = Nothing
        Me.cbFontStyleStrikeout.Size = New System.Drawing.Size(89, 18)
        Me.cbFontStyleStrikeout.TabIndex = 23
        Me.cbFontStyleStrikeout.Text = "Strikeout"
        Me.cbFontStyleStrikeout.TextIdent = ""
        Me.cbFontStyleStrikeout.UnitNo = -1
        Me.cbFontStyleStrikeout.UseMnemonic = False
        Me.cbFontStyleStrikeout.UseVisualStyleBackColor = True
        Me.cbFontStyleStrikeout.ValueOff = 0
        Me.cbFontStyleStrikeout.ValueOn = 1
        '
        'cbFontStyleUnderLine
        '
        Me.cbFontStyleUnderLine.AutoSize = True
        Me.cbFontStyleUnderLine.DataIdent = ""
        Me.cbFontStyleUnderLine.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.cbFontStyleUnderLine.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbFontStyleUnderLine.Location = New System.Drawing.Point(123, 104)
        Me.cbFontStyleUnderLine.Name = "cbFontStyleUnderLine"
        Me.cbFontStyleUnderLine.RefreshWindow = Nothing
        Me.cbFontStyleUnderLine.Size = New System.Drawing.Size(96, 18)
        Me.cbFontStyleUnderLine.TabIndex = 22
        Me.cbFontStyleUnderLine.Text = "Under Line"
        Me.cbFontStyleUnderLine.TextIdent = ""
        Me.cbFontStyleUnderLine.UnitNo = -1
        Me.cbFontStyleUnderLine.UseMnemonic = False
        Me.cbFontStyleUnderLine.UseVisualStyleBackColor = True
        Me.cbFontStyleUnderLine.ValueOff = 0
        Me.cbFontStyleUnderLine.ValueOn = 1
        '
        'cbFontStyleItalic
        '
        Me.cbFontStyleItalic.AutoSize = True
        Me.cbFontStyleItalic.DataIdent = ""
        Me.cbFontStyleItalic.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.cbFontStyleItalic.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbFontStyleItalic.Location = New System.Drawing.Point(248, 75)
        Me.cbFontStyleItalic.Name = "cbFontStyleItalic"
        Me.cbFontStyleItalic.RefreshWindow = Nothing
        Me.cbFontStyleItalic.Size = New System.Drawing.Size(68, 18)
        Me.cbFontStyleItalic.TabIndex = 21
        Me.cbFontStyleItalic.Text = "Italic"
        Me.cbFontStyleItalic.TextIdent = ""
        Me.cbFontStyleItalic.UnitNo = -1
        Me.cbFontStyleItalic.UseMnemonic = False
        Me.cbFontStyleItalic.UseVisualStyleBackColor = True
        Me.cbFontStyleItalic.ValueOff = 0
        Me.cbFontStyleItalic.ValueOn = 1
        '
        'cbFontStyleBold
        '
        Me.cbFontStyleBold.AutoSize = True
        Me.cbFontStyleBold.DataIdent = ""
        Me.cbFontStyleBold.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.cbFontStyleBold.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbFontStyleBold.Location = New System.Drawing.Point(123, 75)
        Me.cbFontStyleBold.Name = "cbFontStyleBold"
        Me.cbFontStyleBold.RefreshWindow = Nothing
        Me.cbFontStyleBold.Size = New System.Drawing.Size(54, 18)
        Me.cbFontStyleBold.TabIndex = 20
        Me.cbFontStyleBold.Text = "Bold"
        Me.cbFontStyleBold.TextIdent = ""
        Me.cbFontStyleBold.UnitNo = -1
        Me.cbFontStyleBold.UseMnemonic = False
        Me.cbFontStyleBold.UseVisualStyleBackColor = True
        Me.cbFontStyleBold.ValueOff = 0
        Me.cbFontStyleBold.ValueOn = 1
        '
        'sldFontSize
        '
        Me.sldFontSize.BackColor = System.Drawing.SystemColors.Control
        Me.sldFontSize.DataIdent = ""
        Me.sldFontSize.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.sldFontSize.DecimalDigits = 0
        Me.sldFontSize.Interval = 100
        Me.sldFontSize.LargeChange = 10.0R
        Me.sldFontSize.Location = New System.Drawing.Point(19, 26)
        Me.sldFontSize.MaxValue = 100.0R
        Me.sldFontSize.Measurement = 9.0R
        Me.sldFontSize.MinValue = 1.0R
        Me.sldFontSize.Name = "sldFontSize"
        Me.sldFontSize.PushMargin = CType(500, Short)
        Me.sldFontSize.RefreshWindow = Nothing
        Me.sldFontSize.Size = New System.Drawing.Size(334, 45)
        Me.sldFontSize.SliderStyle = FZ_CustomControl.ARRAYSTYLE.AS_HORIZONTAL
        Me.sldFontSize.SmallChange = 1.0R
        Me.sldFontSize.StopChangeEvent = True
        Me.sldFontSize.TabIndex = 19
        Me.sldFontSize.TabStop = False
        Me.sldFontSize.Text = "SliderSet1"
        Me.sldFontSize.TextIdent = ""
        Me.sldFontSize.TickFrequency = 10.0R
        Me.sldFontSize.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldFontSize.Title = "Size :"
        Me.sldFontSize.TrackBarOnly = False
        Me.sldFontSize.TransparentBackground = True
        Me.sldFontSize.UnitNo = -1
        '
        'lblFontStyle
        '
        Me.lblFontStyle.BackColor = System.Drawing.SystemColors.Control
        Me.lblFontStyle.DataIdent = ""
        Me.lblFontStyle.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.lblFontStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFontStyle.Location = New System.Drawing.Point(19, 73)
        Me.lblFontStyle.Name = "lblFontStyle"
        Me.lblFontStyle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFontStyle.RefreshWindow = Nothing
        Me.lblFontStyle.Size = New System.Drawing.Size(92, 20)
        Me.lblFontStyle.StopChangeEvent = True
        Me.lblFontStyle.TabIndex = 1
        Me.lblFontStyle.Text = "Style :"
        Me.lblFontStyle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFontStyle.TextIdent = ""
        Me.lblFontStyle.TransparentBackground = True
        Me.lblFontStyle.UnitNo = -1
        '
        'lblNG
        '
        Me.lblNG.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNG.Font = New System.Drawing.Font("ＭＳ ゴシック", 28.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblNG.Location = New System.Drawing.Point(215, 27)
        Me.lblNG.Name = "lblNG"
        Me.lblNG.Size = New System.Drawing.Size(178, 52)
        Me.lblNG.TabIndex = 21
        Me.lblNG.Text = "NG"
        Me.lblNG.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNG.UseMnemonic = False
        '
        'lblNormal
        '
        Me.lblNormal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 28.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblNormal.Location = New System.Drawing.Point(17, 27)
        Me.lblNormal.Name = "lblNormal"
        Me.lblNormal.Size = New System.Drawing.Size(178, 52)
        Me.lblNormal.TabIndex = 20
        Me.lblNormal.Text = "Normal"
        Me.lblNormal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNormal.UseMnemonic = False
        '
        'grpState
        '
        Me.grpState.Controls.Add(Me.VarZOrder)
        Me.grpState.Controls.Add(Me.lblZOrder)
        Me.grpState.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpState.FrameWidth = 2
        Me.grpState.Location = New System.Drawing.Point(8, 264)
        Me.grpState.Name = "grpState"
        Me.grpState.Size = New System.Drawing.Size(368, 56)
        Me.grpState.TabIndex = 44
        Me.grpState.TextIdent = ""
        Me.grpState.TitleColor = System.Drawing.Color.Black
        Me.grpState.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpState.TitleText = "state"
        Me.grpState.TransparentBackground = False
        '
        'VarZOrder
        '
        Me.VarZOrder.Location = New System.Drawing.Point(209, 24)
        Me.VarZOrder.Name = "VarZOrder"
        Me.VarZOrder.ScopeFilter = "*"
        Me.VarZOrder.Size = New System.Drawing.Size(148, 20)
        Me.VarZOrder.TabIndex = 23
        Me.VarZOrder.Variable = ""
        '
        'lblZOrder
        '
        Me.lblZOrder.BackColor = System.Drawing.SystemColors.Control
        Me.lblZOrder.DataIdent = ""
        Me.lblZOrder.DataType = FZ_CustomControl.DATATYPE.DT_BOOL
        Me.lblZOrder.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblZOrder.Location = New System.Drawing.Point(14, 24)
        Me.lblZOrder.Name = "lblZOrder"
        Me.lblZOrder.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblZOrder.RefreshWindow = Nothing
        Me.lblZOrder.Size = New System.Drawing.Size(142, 20)
        Me.lblZOrder.StopChangeEvent = True
        Me.lblZOrder.TabIndex = 1
        Me.lblZOrder.Text = "Front/Back"
        Me.lblZOrder.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblZOrder.TextIdent = ""
        Me.lblZOrder.TransparentBackground = True
        Me.lblZOrder.UnitNo = -1
        '
        'DispText_setting
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(813, 568)
        Me.Controls.Add(Me.grpState)
        Me.Controls.Add(Me.grpData)
        Me.Controls.Add(Me.grpFormat)
        Me.Controls.Add(Me.grpControl)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "DispText_setting"
        Me.Text = "MDI_DispText_setting"
        Me.Controls.SetChildIndex(Me.grpControl, 0)
        Me.Controls.SetChildIndex(Me.grpFormat, 0)
        Me.Controls.SetChildIndex(Me.grpData, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.grpState, 0)
        Me.grpControl.ResumeLayout(False)
        Me.pnlOptionEventParamList.ResumeLayout(False)
        Me.grpData.ResumeLayout(False)
        Me.grpFormat.ResumeLayout(False)
        Me.grpColorSet.ResumeLayout(False)
        Me.grpColorSet.PerformLayout()
        Me.grpFontSet.ResumeLayout(False)
        Me.grpFontSet.PerformLayout()
        Me.grpState.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpControl As FZ_CustomControl.GroupPanel
    Friend WithEvents lblControlID As FZ_CustomControl.LabelEx
    Friend WithEvents nbControlID As FZ_CustomControl.NumericBox
    Friend WithEvents lblDataIdent As FZ_CustomControl.LabelEx
    Friend WithEvents skIdent As FZ_CustomControl.SoftKeyboard
    Friend WithEvents grpData As FZ_CustomControl.GroupPanel
    Friend WithEvents cbMacroType As System.Windows.Forms.ComboBox
    Friend WithEvents skUnitName As FZ_CustomControl.SoftKeyboard
    Friend WithEvents lblMacroType As FZ_CustomControl.LabelEx
    Friend WithEvents lblUnitName As FZ_CustomControl.LabelEx
    Friend WithEvents grpFormat As FZ_CustomControl.GroupPanel
    Friend WithEvents lblAlign As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeMax As FZ_CustomControl.LabelEx
    Friend WithEvents skDataJudgeMax As FZ_CustomControl.SoftKeyboard
    Friend WithEvents lblDecimalDigits As FZ_CustomControl.LabelEx
    Friend WithEvents nbDigits As FZ_CustomControl.NumericBox
    Friend WithEvents cbAlign As System.Windows.Forms.ComboBox
    Friend WithEvents lblSystemIdent0 As FZ_CustomControl.LabelEx
    Friend WithEvents lblData As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeMin As FZ_CustomControl.LabelEx
    Friend WithEvents skDataJudgeMin As FZ_CustomControl.SoftKeyboard
    Friend WithEvents cbValueType As System.Windows.Forms.ComboBox
    Friend WithEvents lblValueType As FZ_CustomControl.LabelEx
    Friend WithEvents grpFontSet As FZ_CustomControl.GroupPanel
    Friend WithEvents cbFontStyleStrikeout As FZ_CustomControl.CheckBoxEx
    Friend WithEvents cbFontStyleUnderLine As FZ_CustomControl.CheckBoxEx
    Friend WithEvents cbFontStyleItalic As FZ_CustomControl.CheckBoxEx
    Friend WithEvents cbFontStyleBold As FZ_CustomControl.CheckBoxEx
    Friend WithEvents sldFontSize As FZ_CustomControl.SliderSet
    Friend WithEvents lblFontStyle As FZ_CustomControl.LabelEx
    Friend WithEvents lblNG As System.Windows.Forms.Label
    Friend WithEvents lblNormal As System.Windows.Forms.Label
    Friend WithEvents grpColorSet As FZ_CustomControl.GroupPanel
    Friend WithEvents rbBackColorNG As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rbFontColorNG As FZ_CustomControl.RadioButtonEx
    Friend WithEvents csColorSet As FZ_CustomControl.ColorSetControl
    Friend WithEvents rbBackColor As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rbFontColor As FZ_CustomControl.RadioButtonEx
    Friend WithEvents cbSystemDataIdent0 As System.Windows.Forms.ComboBox
    Friend WithEvents skData As FZ_CustomControl.SoftKeyboard
    Friend WithEvents varScene As VariableManager.Control.VariableSet
    Friend WithEvents varSystem As VariableManager.Control.VariableSet
    Friend WithEvents grpState As FZ_CustomControl.GroupPanel
    Friend WithEvents VarZOrder As VariableManager.Control.VariableSet
    Friend WithEvents lblZOrder As FZ_CustomControl.LabelEx
    Friend WithEvents lblVariable As FZ_CustomControl.LabelEx

    Friend WithEvents pnlOptionEventParamList As System.Windows.Forms.Panel
    Friend WithEvents lvOptionEventParamList As System.Windows.Forms.ListView
    Friend WithEvents OpEventParamNoCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents OpEventFuncCol As System.Windows.Forms.ColumnHeader
End Class
