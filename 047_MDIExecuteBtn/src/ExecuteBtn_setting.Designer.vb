<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExecuteBtn_setting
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
        Me.grpOperationSet = New FZ_CustomControl.GroupPanel()
        Me.chkMeasureStop = New System.Windows.Forms.CheckBox()
        Me.varSystem = New VariableManager.Control.VariableSet()
        Me.varScene = New VariableManager.Control.VariableSet()
        Me.chkModeless = New System.Windows.Forms.CheckBox()
        Me.cmbDataType = New System.Windows.Forms.ComboBox()
        Me.lblVariable = New FZ_CustomControl.LabelEx()
        Me.cmbDialogId = New System.Windows.Forms.ComboBox()
        Me.lblDataType = New FZ_CustomControl.LabelEx()
        Me.lblDispMode = New FZ_CustomControl.LabelEx()
        Me.lblDialogId = New FZ_CustomControl.LabelEx()
        Me.grpFontTextSet = New FZ_CustomControl.GroupPanel()
        Me.grpTextSet = New FZ_CustomControl.GroupPanel()
        Me.lblSelectedTextVar = New FZ_CustomControl.LabelEx()
        Me.cmbSelectedTextDataType = New System.Windows.Forms.ComboBox()
        Me.varSelectedText = New VariableManager.Control.VariableSet()
        Me.lblSelectedTextDataType = New FZ_CustomControl.LabelEx()
        Me.lblSelectedDisplayTextIdent = New FZ_CustomControl.LabelEx()
        Me.skSelectedDisplayTextIdent = New FZ_CustomControl.SoftKeyboard()
        Me.lblTextDataType = New FZ_CustomControl.LabelEx()
        Me.lblDisplayTextIdent = New FZ_CustomControl.LabelEx()
        Me.skDisplayTextIdent = New FZ_CustomControl.SoftKeyboard()
        Me.varText = New VariableManager.Control.VariableSet()
        Me.cmbTextDataType = New System.Windows.Forms.ComboBox()
        Me.lblTextVar = New FZ_CustomControl.LabelEx()
        Me.grpColorSet = New FZ_CustomControl.GroupPanel()
        Me.csColorSet = New FZ_CustomControl.ColorSetControl()
        Me.rbSelectColor = New FZ_CustomControl.RadioButtonEx()
        Me.rbBackColor = New FZ_CustomControl.RadioButtonEx()
        Me.rbFontColor = New FZ_CustomControl.RadioButtonEx()
        Me.lblSelect = New System.Windows.Forms.Label()
        Me.grpFontSet = New FZ_CustomControl.GroupPanel()
        Me.cbFontStyleStrikeout = New FZ_CustomControl.CheckBoxEx()
        Me.cbFontStyleUnderLine = New FZ_CustomControl.CheckBoxEx()
        Me.cbFontStyleItalic = New FZ_CustomControl.CheckBoxEx()
        Me.cbFontStyleBold = New FZ_CustomControl.CheckBoxEx()
        Me.lblFontStyle = New FZ_CustomControl.LabelEx()
        Me.sldFontSize = New FZ_CustomControl.SliderSet()
        Me.lblNormal = New System.Windows.Forms.Label()
        Me.grpControl = New FZ_CustomControl.GroupPanel()
        Me.pnlOptionEventParamList = New System.Windows.Forms.Panel()
        Me.lvOptionEventParamList = New System.Windows.Forms.ListView()
        Me.OpEventParamNoCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.OpEventFuncCol = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.lbControlID = New FZ_CustomControl.LabelEx()
        Me.nbControlID = New FZ_CustomControl.NumericBox()
        Me.grpInitialSet = New FZ_CustomControl.GroupPanel()
        Me.rbInactive = New System.Windows.Forms.RadioButton()
        Me.lblInitialStatus = New FZ_CustomControl.LabelEx()
        Me.rbActive = New System.Windows.Forms.RadioButton()
        Me.grpMacroFunc = New FZ_CustomControl.GroupPanel()
        Me.skPostFunc = New FZ_CustomControl.SoftKeyboard()
        Me.lblPostProcess = New FZ_CustomControl.LabelEx()
        Me.skPreFunc = New FZ_CustomControl.SoftKeyboard()
        Me.lblPreProcess = New FZ_CustomControl.LabelEx()
        Me.grpState = New FZ_CustomControl.GroupPanel()
        Me.VarZOrder = New VariableManager.Control.VariableSet()
        Me.VarSelect = New VariableManager.Control.VariableSet()
        Me.lblZOrder = New FZ_CustomControl.LabelEx()
        Me.VarEnable = New VariableManager.Control.VariableSet()
        Me.lblSelectVar = New FZ_CustomControl.LabelEx()
        Me.lblEnableVar = New FZ_CustomControl.LabelEx()
        Me.grpOperationSet.SuspendLayout()
        Me.grpFontTextSet.SuspendLayout()
        Me.grpTextSet.SuspendLayout()
        Me.grpColorSet.SuspendLayout()
        Me.grpFontSet.SuspendLayout()
        Me.grpControl.SuspendLayout()
        Me.pnlOptionEventParamList.SuspendLayout()
        Me.grpInitialSet.SuspendLayout()
        Me.grpMacroFunc.SuspendLayout()
        Me.grpState.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(738, 656)
        Me.btnCancel.StopChangeEvent = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.SystemColors.Control
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnOK.Location = New System.Drawing.Point(657, 656)
        Me.btnOK.StopChangeEvent = False
        '
        'grpOperationSet
        '
        Me.grpOperationSet.Controls.Add(Me.chkMeasureStop)
        Me.grpOperationSet.Controls.Add(Me.varSystem)
        Me.grpOperationSet.Controls.Add(Me.varScene)
        Me.grpOperationSet.Controls.Add(Me.chkModeless)
        Me.grpOperationSet.Controls.Add(Me.cmbDataType)
        Me.grpOperationSet.Controls.Add(Me.lblVariable)
        Me.grpOperationSet.Controls.Add(Me.cmbDialogId)
        Me.grpOperationSet.Controls.Add(Me.lblDataType)
        Me.grpOperationSet.Controls.Add(Me.lblDispMode)
        Me.grpOperationSet.Controls.Add(Me.lblDialogId)
        Me.grpOperationSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grpOperationSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpOperationSet.FrameWidth = 2
        Me.grpOperationSet.Location = New System.Drawing.Point(8, 8)
        Me.grpOperationSet.Name = "grpOperationSet"
        Me.grpOperationSet.Size = New System.Drawing.Size(400, 152)
        Me.grpOperationSet.TabIndex = 14
        Me.grpOperationSet.TextIdent = ""
        Me.grpOperationSet.TitleColor = System.Drawing.Color.Black
        Me.grpOperationSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpOperationSet.TitleText = "Operation Set"
        Me.grpOperationSet.TransparentBackground = False
        '
        'chkMeasureStop
        '
        Me.chkMeasureStop.AutoSize = True
        Me.chkMeasureStop.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkMeasureStop.Location = New System.Drawing.Point(208, 128)
        Me.chkMeasureStop.Name = "chkMeasureStop"
        Me.chkMeasureStop.Size = New System.Drawing.Size(75, 17)
        Me.chkMeasureStop.TabIndex = 24
        Me.chkMeasureStop.Text = "BUSY ON"
        Me.chkMeasureStop.UseMnemonic = False
        Me.chkMeasureStop.UseVisualStyleBackColor = True
        '
        'varSystem
        '
        Me.varSystem.Context = Nothing
        Me.varSystem.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.varSystem.Location = New System.Drawing.Point(205, 78)
        Me.varSystem.Name = "varSystem"
        Me.varSystem.Size = New System.Drawing.Size(187, 20)
        Me.varSystem.TabIndex = 22
        Me.varSystem.Variable = ""
        '
        'varScene
        '
        Me.varScene.Context = Nothing
        Me.varScene.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.varScene.Location = New System.Drawing.Point(205, 78)
        Me.varScene.Name = "varScene"
        Me.varScene.Size = New System.Drawing.Size(187, 20)
        Me.varScene.TabIndex = 22
        Me.varScene.Variable = ""
        '
        'chkModeless
        '
        Me.chkModeless.AutoSize = True
        Me.chkModeless.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkModeless.Location = New System.Drawing.Point(208, 107)
        Me.chkModeless.Name = "chkModeless"
        Me.chkModeless.Size = New System.Drawing.Size(82, 17)
        Me.chkModeless.TabIndex = 21
        Me.chkModeless.Text = "modeless"
        Me.chkModeless.UseMnemonic = False
        Me.chkModeless.UseVisualStyleBackColor = True
        '
        'cmbDataType
        '
        Me.cmbDataType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDataType.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbDataType.FormattingEnabled = True
        Me.cmbDataType.Location = New System.Drawing.Point(205, 24)
        Me.cmbDataType.Name = "cmbDataType"
        Me.cmbDataType.Size = New System.Drawing.Size(187, 21)
        Me.cmbDataType.TabIndex = 20
        '
        'lblVariable
        '
        Me.lblVariable.BackColor = System.Drawing.SystemColors.Control
        Me.lblVariable.DataIdent = ""
        Me.lblVariable.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblVariable.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblVariable.Location = New System.Drawing.Point(16, 78)
        Me.lblVariable.Name = "lblVariable"
        Me.lblVariable.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblVariable.RefreshWindow = Nothing
        Me.lblVariable.Size = New System.Drawing.Size(183, 20)
        Me.lblVariable.StopChangeEvent = True
        Me.lblVariable.TabIndex = 1
        Me.lblVariable.Text = "variable"
        Me.lblVariable.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblVariable.TextIdent = ""
        Me.lblVariable.TransparentBackground = True
        Me.lblVariable.UnitNo = -1
        '
        'cmbDialogId
        '
        Me.cmbDialogId.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDialogId.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbDialogId.FormattingEnabled = True
        Me.cmbDialogId.Location = New System.Drawing.Point(205, 51)
        Me.cmbDialogId.Name = "cmbDialogId"
        Me.cmbDialogId.Size = New System.Drawing.Size(187, 21)
        Me.cmbDialogId.TabIndex = 20
        '
        'lblDataType
        '
        Me.lblDataType.BackColor = System.Drawing.SystemColors.Control
        Me.lblDataType.DataIdent = ""
        Me.lblDataType.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblDataType.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDataType.Location = New System.Drawing.Point(16, 24)
        Me.lblDataType.Name = "lblDataType"
        Me.lblDataType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataType.RefreshWindow = Nothing
        Me.lblDataType.Size = New System.Drawing.Size(183, 20)
        Me.lblDataType.StopChangeEvent = True
        Me.lblDataType.TabIndex = 1
        Me.lblDataType.Text = "Data type"
        Me.lblDataType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDataType.TextIdent = ""
        Me.lblDataType.TransparentBackground = True
        Me.lblDataType.UnitNo = -1
        '
        'lblDispMode
        '
        Me.lblDispMode.BackColor = System.Drawing.SystemColors.Control
        Me.lblDispMode.DataIdent = ""
        Me.lblDispMode.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblDispMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDispMode.Location = New System.Drawing.Point(16, 105)
        Me.lblDispMode.Name = "lblDispMode"
        Me.lblDispMode.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDispMode.RefreshWindow = Nothing
        Me.lblDispMode.Size = New System.Drawing.Size(183, 20)
        Me.lblDispMode.StopChangeEvent = True
        Me.lblDispMode.TabIndex = 1
        Me.lblDispMode.Text = "Diplay mode :"
        Me.lblDispMode.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDispMode.TextIdent = ""
        Me.lblDispMode.TransparentBackground = True
        Me.lblDispMode.UnitNo = -1
        '
        'lblDialogId
        '
        Me.lblDialogId.BackColor = System.Drawing.SystemColors.Control
        Me.lblDialogId.DataIdent = ""
        Me.lblDialogId.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblDialogId.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDialogId.Location = New System.Drawing.Point(16, 51)
        Me.lblDialogId.Name = "lblDialogId"
        Me.lblDialogId.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDialogId.RefreshWindow = Nothing
        Me.lblDialogId.Size = New System.Drawing.Size(183, 20)
        Me.lblDialogId.StopChangeEvent = True
        Me.lblDialogId.TabIndex = 1
        Me.lblDialogId.Text = "Dialog Id"
        Me.lblDialogId.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDialogId.TextIdent = ""
        Me.lblDialogId.TransparentBackground = True
        Me.lblDialogId.UnitNo = -1
        '
        'grpFontTextSet
        '
        Me.grpFontTextSet.Controls.Add(Me.grpTextSet)
        Me.grpFontTextSet.Controls.Add(Me.grpColorSet)
        Me.grpFontTextSet.Controls.Add(Me.lblSelect)
        Me.grpFontTextSet.Controls.Add(Me.grpFontSet)
        Me.grpFontTextSet.Controls.Add(Me.lblNormal)
        Me.grpFontTextSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grpFontTextSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFontTextSet.FrameWidth = 2
        Me.grpFontTextSet.Location = New System.Drawing.Point(416, 8)
        Me.grpFontTextSet.Name = "grpFontTextSet"
        Me.grpFontTextSet.Size = New System.Drawing.Size(400, 616)
        Me.grpFontTextSet.TabIndex = 15
        Me.grpFontTextSet.TextIdent = ""
        Me.grpFontTextSet.TitleColor = System.Drawing.Color.Black
        Me.grpFontTextSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpFontTextSet.TitleText = "Font & Text Set"
        Me.grpFontTextSet.TransparentBackground = False
        '
        'grpTextSet
        '
        Me.grpTextSet.Controls.Add(Me.lblSelectedTextVar)
        Me.grpTextSet.Controls.Add(Me.cmbSelectedTextDataType)
        Me.grpTextSet.Controls.Add(Me.varSelectedText)
        Me.grpTextSet.Controls.Add(Me.lblSelectedTextDataType)
        Me.grpTextSet.Controls.Add(Me.lblSelectedDisplayTextIdent)
        Me.grpTextSet.Controls.Add(Me.skSelectedDisplayTextIdent)
        Me.grpTextSet.Controls.Add(Me.lblTextDataType)
        Me.grpTextSet.Controls.Add(Me.lblDisplayTextIdent)
        Me.grpTextSet.Controls.Add(Me.skDisplayTextIdent)
        Me.grpTextSet.Controls.Add(Me.varText)
        Me.grpTextSet.Controls.Add(Me.cmbTextDataType)
        Me.grpTextSet.Controls.Add(Me.lblTextVar)
        Me.grpTextSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTextSet.FrameWidth = 2
        Me.grpTextSet.Location = New System.Drawing.Point(16, 80)
        Me.grpTextSet.Name = "grpTextSet"
        Me.grpTextSet.Size = New System.Drawing.Size(368, 152)
        Me.grpTextSet.TabIndex = 24
        Me.grpTextSet.TextIdent = ""
        Me.grpTextSet.TitleColor = System.Drawing.Color.Black
        Me.grpTextSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpTextSet.TitleText = "Text Set"
        Me.grpTextSet.TransparentBackground = False
        '
        'lblSelectedTextVar
        '
        Me.lblSelectedTextVar.BackColor = System.Drawing.SystemColors.Control
        Me.lblSelectedTextVar.DataIdent = ""
        Me.lblSelectedTextVar.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblSelectedTextVar.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSelectedTextVar.Location = New System.Drawing.Point(8, 120)
        Me.lblSelectedTextVar.Name = "lblSelectedTextVar"
        Me.lblSelectedTextVar.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSelectedTextVar.RefreshWindow = Nothing
        Me.lblSelectedTextVar.Size = New System.Drawing.Size(144, 20)
        Me.lblSelectedTextVar.StopChangeEvent = True
        Me.lblSelectedTextVar.TabIndex = 36
        Me.lblSelectedTextVar.Text = "var"
        Me.lblSelectedTextVar.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSelectedTextVar.TextIdent = ""
        Me.lblSelectedTextVar.TransparentBackground = True
        Me.lblSelectedTextVar.UnitNo = -1
        '
        'cmbSelectedTextDataType
        '
        Me.cmbSelectedTextDataType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSelectedTextDataType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbSelectedTextDataType.FormattingEnabled = True
        Me.cmbSelectedTextDataType.Location = New System.Drawing.Point(168, 88)
        Me.cmbSelectedTextDataType.Name = "cmbSelectedTextDataType"
        Me.cmbSelectedTextDataType.Size = New System.Drawing.Size(187, 21)
        Me.cmbSelectedTextDataType.TabIndex = 35
        '
        'varSelectedText
        '
        Me.varSelectedText.Location = New System.Drawing.Point(168, 120)
        Me.varSelectedText.Name = "varSelectedText"
        Me.varSelectedText.ScopeFilter = "*"
        Me.varSelectedText.Size = New System.Drawing.Size(187, 20)
        Me.varSelectedText.TabIndex = 37
        Me.varSelectedText.Variable = ""
        '
        'lblSelectedTextDataType
        '
        Me.lblSelectedTextDataType.BackColor = System.Drawing.SystemColors.Control
        Me.lblSelectedTextDataType.DataIdent = ""
        Me.lblSelectedTextDataType.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblSelectedTextDataType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSelectedTextDataType.Location = New System.Drawing.Point(8, 88)
        Me.lblSelectedTextDataType.Name = "lblSelectedTextDataType"
        Me.lblSelectedTextDataType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSelectedTextDataType.RefreshWindow = Nothing
        Me.lblSelectedTextDataType.Size = New System.Drawing.Size(144, 20)
        Me.lblSelectedTextDataType.StopChangeEvent = True
        Me.lblSelectedTextDataType.TabIndex = 34
        Me.lblSelectedTextDataType.Text = "Data type"
        Me.lblSelectedTextDataType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSelectedTextDataType.TextIdent = ""
        Me.lblSelectedTextDataType.TransparentBackground = True
        Me.lblSelectedTextDataType.UnitNo = -1
        '
        'lblSelectedDisplayTextIdent
        '
        Me.lblSelectedDisplayTextIdent.BackColor = System.Drawing.SystemColors.Control
        Me.lblSelectedDisplayTextIdent.DataIdent = ""
        Me.lblSelectedDisplayTextIdent.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblSelectedDisplayTextIdent.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSelectedDisplayTextIdent.Location = New System.Drawing.Point(12, 120)
        Me.lblSelectedDisplayTextIdent.Name = "lblSelectedDisplayTextIdent"
        Me.lblSelectedDisplayTextIdent.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSelectedDisplayTextIdent.RefreshWindow = Nothing
        Me.lblSelectedDisplayTextIdent.Size = New System.Drawing.Size(142, 20)
        Me.lblSelectedDisplayTextIdent.StopChangeEvent = True
        Me.lblSelectedDisplayTextIdent.TabIndex = 32
        Me.lblSelectedDisplayTextIdent.Text = "text"
        Me.lblSelectedDisplayTextIdent.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSelectedDisplayTextIdent.TextIdent = ""
        Me.lblSelectedDisplayTextIdent.TransparentBackground = True
        Me.lblSelectedDisplayTextIdent.UnitNo = -1
        '
        'skSelectedDisplayTextIdent
        '
        Me.skSelectedDisplayTextIdent.BackColor = System.Drawing.SystemColors.Control
        Me.skSelectedDisplayTextIdent.Caption = " "
        Me.skSelectedDisplayTextIdent.DataIdent = ""
        Me.skSelectedDisplayTextIdent.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.skSelectedDisplayTextIdent.ForFileName = False
        Me.skSelectedDisplayTextIdent.JapaneseEnabled = True
        Me.skSelectedDisplayTextIdent.Location = New System.Drawing.Point(168, 120)
        Me.skSelectedDisplayTextIdent.MaxLength = 255
        Me.skSelectedDisplayTextIdent.MinLength = 0
        Me.skSelectedDisplayTextIdent.MultiLine = False
        Me.skSelectedDisplayTextIdent.Name = "skSelectedDisplayTextIdent"
        Me.skSelectedDisplayTextIdent.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skSelectedDisplayTextIdent.ReadOnly = False
        Me.skSelectedDisplayTextIdent.RefreshWindow = Nothing
        Me.skSelectedDisplayTextIdent.Size = New System.Drawing.Size(187, 20)
        Me.skSelectedDisplayTextIdent.StopChangeEvent = True
        Me.skSelectedDisplayTextIdent.TabIndex = 33
        Me.skSelectedDisplayTextIdent.Text = "\"
        Me.skSelectedDisplayTextIdent.TextIdent = ""
        Me.skSelectedDisplayTextIdent.TextIdentCaption = ""
        Me.skSelectedDisplayTextIdent.TextString = ""
        Me.skSelectedDisplayTextIdent.TransparentBackground = True
        Me.skSelectedDisplayTextIdent.UnitNo = -1
        '
        'lblTextDataType
        '
        Me.lblTextDataType.BackColor = System.Drawing.SystemColors.Control
        Me.lblTextDataType.DataIdent = ""
        Me.lblTextDataType.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblTextDataType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTextDataType.Location = New System.Drawing.Point(8, 24)
        Me.lblTextDataType.Name = "lblTextDataType"
        Me.lblTextDataType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTextDataType.RefreshWindow = Nothing
        Me.lblTextDataType.Size = New System.Drawing.Size(152, 20)
        Me.lblTextDataType.StopChangeEvent = True
        Me.lblTextDataType.TabIndex = 1
        Me.lblTextDataType.Text = "Data type"
        Me.lblTextDataType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTextDataType.TextIdent = ""
        Me.lblTextDataType.TransparentBackground = True
        Me.lblTextDataType.UnitNo = -1
        '
        'lblDisplayTextIdent
        '
        Me.lblDisplayTextIdent.BackColor = System.Drawing.SystemColors.Control
        Me.lblDisplayTextIdent.DataIdent = ""
        Me.lblDisplayTextIdent.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblDisplayTextIdent.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDisplayTextIdent.Location = New System.Drawing.Point(8, 56)
        Me.lblDisplayTextIdent.Name = "lblDisplayTextIdent"
        Me.lblDisplayTextIdent.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDisplayTextIdent.RefreshWindow = Nothing
        Me.lblDisplayTextIdent.Size = New System.Drawing.Size(144, 20)
        Me.lblDisplayTextIdent.StopChangeEvent = True
        Me.lblDisplayTextIdent.TabIndex = 4
        Me.lblDisplayTextIdent.Text = "Display Text Ident"
        Me.lblDisplayTextIdent.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDisplayTextIdent.TextIdent = ""
        Me.lblDisplayTextIdent.TransparentBackground = True
        Me.lblDisplayTextIdent.UnitNo = -1
        '
        'skDisplayTextIdent
        '
        Me.skDisplayTextIdent.BackColor = System.Drawing.SystemColors.Control
        Me.skDisplayTextIdent.Caption = " "
        Me.skDisplayTextIdent.DataIdent = ""
        Me.skDisplayTextIdent.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.skDisplayTextIdent.ForFileName = False
        Me.skDisplayTextIdent.JapaneseEnabled = True
        Me.skDisplayTextIdent.Location = New System.Drawing.Point(168, 56)
        Me.skDisplayTextIdent.MaxLength = 255
        Me.skDisplayTextIdent.MinLength = 0
        Me.skDisplayTextIdent.MultiLine = False
        Me.skDisplayTextIdent.Name = "skDisplayTextIdent"
        Me.skDisplayTextIdent.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skDisplayTextIdent.ReadOnly = False
        Me.skDisplayTextIdent.RefreshWindow = Nothing
        Me.skDisplayTextIdent.Size = New System.Drawing.Size(187, 20)
        Me.skDisplayTextIdent.StopChangeEvent = True
        Me.skDisplayTextIdent.TabIndex = 7
        Me.skDisplayTextIdent.Text = "SoftKeyboard1"
        Me.skDisplayTextIdent.TextIdent = ""
        Me.skDisplayTextIdent.TextIdentCaption = ""
        Me.skDisplayTextIdent.TextString = ""
        Me.skDisplayTextIdent.TransparentBackground = True
        Me.skDisplayTextIdent.UnitNo = -1
        '
        'varText
        '
        Me.varText.Location = New System.Drawing.Point(168, 56)
        Me.varText.Name = "varText"
        Me.varText.ScopeFilter = "*"
        Me.varText.Size = New System.Drawing.Size(187, 20)
        Me.varText.TabIndex = 23
        Me.varText.Variable = ""
        '
        'cmbTextDataType
        '
        Me.cmbTextDataType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTextDataType.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbTextDataType.FormattingEnabled = True
        Me.cmbTextDataType.Location = New System.Drawing.Point(168, 24)
        Me.cmbTextDataType.Name = "cmbTextDataType"
        Me.cmbTextDataType.Size = New System.Drawing.Size(187, 21)
        Me.cmbTextDataType.TabIndex = 20
        '
        'lblTextVar
        '
        Me.lblTextVar.BackColor = System.Drawing.SystemColors.Control
        Me.lblTextVar.DataIdent = ""
        Me.lblTextVar.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblTextVar.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTextVar.Location = New System.Drawing.Point(8, 56)
        Me.lblTextVar.Name = "lblTextVar"
        Me.lblTextVar.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTextVar.RefreshWindow = Nothing
        Me.lblTextVar.Size = New System.Drawing.Size(152, 20)
        Me.lblTextVar.StopChangeEvent = True
        Me.lblTextVar.TabIndex = 1
        Me.lblTextVar.Text = "Enable"
        Me.lblTextVar.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTextVar.TextIdent = ""
        Me.lblTextVar.TransparentBackground = True
        Me.lblTextVar.UnitNo = -1
        '
        'grpColorSet
        '
        Me.grpColorSet.Controls.Add(Me.csColorSet)
        Me.grpColorSet.Controls.Add(Me.rbSelectColor)
        Me.grpColorSet.Controls.Add(Me.rbBackColor)
        Me.grpColorSet.Controls.Add(Me.rbFontColor)
        Me.grpColorSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpColorSet.FrameWidth = 2
        Me.grpColorSet.Location = New System.Drawing.Point(16, 368)
        Me.grpColorSet.Name = "grpColorSet"
        Me.grpColorSet.Size = New System.Drawing.Size(367, 232)
        Me.grpColorSet.TabIndex = 21
        Me.grpColorSet.TextIdent = ""
        Me.grpColorSet.TitleColor = System.Drawing.Color.Black
        Me.grpColorSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpColorSet.TitleText = "Color Set"
        Me.grpColorSet.TransparentBackground = False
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
        Me.csColorSet.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.csColorSet.G = 255
        Me.csColorSet.GB = 0
        Me.csColorSet.GG = 0
        Me.csColorSet.GR = 0
        Me.csColorSet.ImageWindow = Nothing
        Me.csColorSet.Location = New System.Drawing.Point(70, 48)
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
        'rbSelectColor
        '
        Me.rbSelectColor.AutoSize = True
        Me.rbSelectColor.DataIdent = ""
        Me.rbSelectColor.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.rbSelectColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rbSelectColor.Location = New System.Drawing.Point(253, 26)
        Me.rbSelectColor.Name = "rbSelectColor"
        Me.rbSelectColor.RefreshWindow = Nothing
        Me.rbSelectColor.Size = New System.Drawing.Size(109, 18)
        Me.rbSelectColor.TabIndex = 2
        Me.rbSelectColor.Text = "Select Color"
        Me.rbSelectColor.TextIdent = ""
        Me.rbSelectColor.TransparentBackground = True
        Me.rbSelectColor.UnitNo = -1
        Me.rbSelectColor.UseMnemonic = False
        Me.rbSelectColor.UseVisualStyleBackColor = True
        Me.rbSelectColor.Value = -9999
        '
        'rbBackColor
        '
        Me.rbBackColor.AutoSize = True
        Me.rbBackColor.DataIdent = ""
        Me.rbBackColor.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.rbBackColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rbBackColor.Location = New System.Drawing.Point(136, 26)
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
        Me.rbBackColor.Value = -9999
        '
        'rbFontColor
        '
        Me.rbFontColor.AutoSize = True
        Me.rbFontColor.Checked = True
        Me.rbFontColor.DataIdent = ""
        Me.rbFontColor.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.rbFontColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rbFontColor.Location = New System.Drawing.Point(19, 26)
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
        Me.rbFontColor.Value = -9999
        '
        'lblSelect
        '
        Me.lblSelect.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblSelect.Font = New System.Drawing.Font("ＭＳ ゴシック", 28.0!, System.Drawing.FontStyle.Bold)
        Me.lblSelect.Location = New System.Drawing.Point(204, 24)
        Me.lblSelect.Name = "lblSelect"
        Me.lblSelect.Size = New System.Drawing.Size(178, 48)
        Me.lblSelect.TabIndex = 16
        Me.lblSelect.Text = "Select"
        Me.lblSelect.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSelect.UseMnemonic = False
        '
        'grpFontSet
        '
        Me.grpFontSet.Controls.Add(Me.cbFontStyleStrikeout)
        Me.grpFontSet.Controls.Add(Me.cbFontStyleUnderLine)
        Me.grpFontSet.Controls.Add(Me.cbFontStyleItalic)
        Me.grpFontSet.Controls.Add(Me.cbFontStyleBold)
        Me.grpFontSet.Controls.Add(Me.lblFontStyle)
        Me.grpFontSet.Controls.Add(Me.sldFontSize)
        Me.grpFontSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFontSet.FrameWidth = 2
        Me.grpFontSet.Location = New System.Drawing.Point(16, 240)
        Me.grpFontSet.Name = "grpFontSet"
        Me.grpFontSet.Size = New System.Drawing.Size(369, 120)
        Me.grpFontSet.TabIndex = 20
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
        Me.cbFontStyleStrikeout.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.cbFontStyleStrikeout.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbFontStyleStrikeout.Location = New System.Drawing.Point(248, 92)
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
        Me.cbFontStyleUnderLine.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.cbFontStyleUnderLine.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbFontStyleUnderLine.Location = New System.Drawing.Point(123, 92)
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
        Me.cbFontStyleItalic.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.cbFontStyleItalic.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbFontStyleItalic.Location = New System.Drawing.Point(248, 72)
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
        Me.cbFontStyleBold.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.cbFontStyleBold.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbFontStyleBold.Location = New System.Drawing.Point(123, 72)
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
        'lblFontStyle
        '
        Me.lblFontStyle.BackColor = System.Drawing.SystemColors.Control
        Me.lblFontStyle.DataIdent = ""
        Me.lblFontStyle.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblFontStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFontStyle.Location = New System.Drawing.Point(19, 70)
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
        'sldFontSize
        '
        Me.sldFontSize.BackColor = System.Drawing.SystemColors.Control
        Me.sldFontSize.DataIdent = ""
        Me.sldFontSize.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.sldFontSize.DecimalDigits = 0
        Me.sldFontSize.Interval = 100
        Me.sldFontSize.LargeChange = 10.0R
        Me.sldFontSize.Location = New System.Drawing.Point(19, 22)
        Me.sldFontSize.MaxValue = 100.0R
        Me.sldFontSize.Measurement = 9.0R
        Me.sldFontSize.MinValue = 1.0R
        Me.sldFontSize.Name = "sldFontSize"
        Me.sldFontSize.PushMargin = 500
        Me.sldFontSize.RefreshWindow = Nothing
        Me.sldFontSize.Size = New System.Drawing.Size(334, 45)
        Me.sldFontSize.SliderStyle = CType(0, FZ_CustomControl.ARRAYSTYLE)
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
        'lblNormal
        '
        Me.lblNormal.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 28.0!, System.Drawing.FontStyle.Bold)
        Me.lblNormal.Location = New System.Drawing.Point(20, 24)
        Me.lblNormal.Name = "lblNormal"
        Me.lblNormal.Size = New System.Drawing.Size(178, 48)
        Me.lblNormal.TabIndex = 15
        Me.lblNormal.Text = "Normal"
        Me.lblNormal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblNormal.UseMnemonic = False
        '
        'grpControl
        '
        Me.grpControl.Controls.Add(Me.pnlOptionEventParamList)
        Me.grpControl.Controls.Add(Me.lbControlID)
        Me.grpControl.Controls.Add(Me.nbControlID)
        Me.grpControl.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grpControl.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpControl.FrameWidth = 2
        Me.grpControl.Location = New System.Drawing.Point(8, 372)
        Me.grpControl.Name = "grpControl"
        Me.grpControl.Size = New System.Drawing.Size(400, 228)
        Me.grpControl.TabIndex = 18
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
        Me.pnlOptionEventParamList.Size = New System.Drawing.Size(371, 168)
        Me.pnlOptionEventParamList.TabIndex = 23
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
        Me.lvOptionEventParamList.Size = New System.Drawing.Size(357, 154)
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
        'lbControlID
        '
        Me.lbControlID.BackColor = System.Drawing.SystemColors.Control
        Me.lbControlID.DataIdent = ""
        Me.lbControlID.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lbControlID.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lbControlID.Location = New System.Drawing.Point(14, 21)
        Me.lbControlID.Name = "lbControlID"
        Me.lbControlID.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbControlID.RefreshWindow = Nothing
        Me.lbControlID.Size = New System.Drawing.Size(124, 20)
        Me.lbControlID.StopChangeEvent = True
        Me.lbControlID.TabIndex = 15
        Me.lbControlID.Text = "Control ID"
        Me.lbControlID.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbControlID.TextIdent = ""
        Me.lbControlID.TransparentBackground = True
        Me.lbControlID.UnitNo = -1
        '
        'nbControlID
        '
        Me.nbControlID.BackColor = System.Drawing.Color.White
        Me.nbControlID.DataIdent = ""
        Me.nbControlID.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.nbControlID.DecimalDigits = 0
        Me.nbControlID.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.nbControlID.ForeColor = System.Drawing.Color.Black
        Me.nbControlID.Location = New System.Drawing.Point(144, 21)
        Me.nbControlID.MaxValue = 999.0R
        Me.nbControlID.Measurement = 0.0R
        Me.nbControlID.MinValue = 0.0R
        Me.nbControlID.Name = "nbControlID"
        Me.nbControlID.RefreshWindow = Nothing
        Me.nbControlID.Size = New System.Drawing.Size(120, 20)
        Me.nbControlID.StopChangeEvent = True
        Me.nbControlID.TabIndex = 0
        Me.nbControlID.Text = "NumericBox1"
        Me.nbControlID.TextIdent = ""
        Me.nbControlID.TransparentBackground = False
        Me.nbControlID.UnitNo = -1
        Me.nbControlID.Value = 0.0R
        '
        'grpInitialSet
        '
        Me.grpInitialSet.Controls.Add(Me.rbInactive)
        Me.grpInitialSet.Controls.Add(Me.lblInitialStatus)
        Me.grpInitialSet.Controls.Add(Me.rbActive)
        Me.grpInitialSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grpInitialSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpInitialSet.FrameWidth = 2
        Me.grpInitialSet.Location = New System.Drawing.Point(8, 606)
        Me.grpInitialSet.Name = "grpInitialSet"
        Me.grpInitialSet.Size = New System.Drawing.Size(400, 55)
        Me.grpInitialSet.TabIndex = 19
        Me.grpInitialSet.TextIdent = ""
        Me.grpInitialSet.TitleColor = System.Drawing.Color.Black
        Me.grpInitialSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpInitialSet.TitleText = "Initial Set"
        Me.grpInitialSet.TransparentBackground = False
        '
        'rbInactive
        '
        Me.rbInactive.AutoSize = True
        Me.rbInactive.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.rbInactive.Location = New System.Drawing.Point(295, 24)
        Me.rbInactive.Name = "rbInactive"
        Me.rbInactive.Size = New System.Drawing.Size(81, 18)
        Me.rbInactive.TabIndex = 12
        Me.rbInactive.TabStop = True
        Me.rbInactive.Text = "Inactive"
        Me.rbInactive.UseMnemonic = False
        Me.rbInactive.UseVisualStyleBackColor = True
        '
        'lblInitialStatus
        '
        Me.lblInitialStatus.BackColor = System.Drawing.SystemColors.Control
        Me.lblInitialStatus.DataIdent = ""
        Me.lblInitialStatus.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblInitialStatus.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblInitialStatus.Location = New System.Drawing.Point(16, 26)
        Me.lblInitialStatus.Name = "lblInitialStatus"
        Me.lblInitialStatus.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblInitialStatus.RefreshWindow = Nothing
        Me.lblInitialStatus.Size = New System.Drawing.Size(142, 20)
        Me.lblInitialStatus.StopChangeEvent = True
        Me.lblInitialStatus.TabIndex = 9
        Me.lblInitialStatus.Text = "Initial Status"
        Me.lblInitialStatus.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblInitialStatus.TextIdent = ""
        Me.lblInitialStatus.TransparentBackground = True
        Me.lblInitialStatus.UnitNo = -1
        '
        'rbActive
        '
        Me.rbActive.AutoSize = True
        Me.rbActive.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.rbActive.Location = New System.Drawing.Point(176, 24)
        Me.rbActive.Name = "rbActive"
        Me.rbActive.Size = New System.Drawing.Size(67, 18)
        Me.rbActive.TabIndex = 11
        Me.rbActive.TabStop = True
        Me.rbActive.Text = "Active"
        Me.rbActive.UseMnemonic = False
        Me.rbActive.UseVisualStyleBackColor = True
        '
        'grpMacroFunc
        '
        Me.grpMacroFunc.Controls.Add(Me.skPostFunc)
        Me.grpMacroFunc.Controls.Add(Me.lblPostProcess)
        Me.grpMacroFunc.Controls.Add(Me.skPreFunc)
        Me.grpMacroFunc.Controls.Add(Me.lblPreProcess)
        Me.grpMacroFunc.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grpMacroFunc.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMacroFunc.FrameWidth = 2
        Me.grpMacroFunc.Location = New System.Drawing.Point(8, 168)
        Me.grpMacroFunc.Name = "grpMacroFunc"
        Me.grpMacroFunc.Size = New System.Drawing.Size(400, 81)
        Me.grpMacroFunc.TabIndex = 15
        Me.grpMacroFunc.TextIdent = ""
        Me.grpMacroFunc.TitleColor = System.Drawing.Color.Black
        Me.grpMacroFunc.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpMacroFunc.TitleText = "Macro function (scene macro)"
        Me.grpMacroFunc.TransparentBackground = True
        '
        'skPostFunc
        '
        Me.skPostFunc.BackColor = System.Drawing.SystemColors.Control
        Me.skPostFunc.Caption = " "
        Me.skPostFunc.DataIdent = ""
        Me.skPostFunc.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.skPostFunc.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.skPostFunc.ForFileName = False
        Me.skPostFunc.JapaneseEnabled = True
        Me.skPostFunc.Location = New System.Drawing.Point(203, 51)
        Me.skPostFunc.MaxLength = 255
        Me.skPostFunc.MinLength = 0
        Me.skPostFunc.MultiLine = False
        Me.skPostFunc.Name = "skPostFunc"
        Me.skPostFunc.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skPostFunc.ReadOnly = False
        Me.skPostFunc.RefreshWindow = Nothing
        Me.skPostFunc.Size = New System.Drawing.Size(187, 20)
        Me.skPostFunc.StopChangeEvent = True
        Me.skPostFunc.TabIndex = 8
        Me.skPostFunc.Text = "skPostFunc"
        Me.skPostFunc.TextIdent = ""
        Me.skPostFunc.TextIdentCaption = ""
        Me.skPostFunc.TextString = ""
        Me.skPostFunc.TransparentBackground = True
        Me.skPostFunc.UnitNo = -1
        '
        'lblPostProcess
        '
        Me.lblPostProcess.BackColor = System.Drawing.SystemColors.Control
        Me.lblPostProcess.DataIdent = ""
        Me.lblPostProcess.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblPostProcess.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPostProcess.Location = New System.Drawing.Point(14, 51)
        Me.lblPostProcess.Name = "lblPostProcess"
        Me.lblPostProcess.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPostProcess.RefreshWindow = Nothing
        Me.lblPostProcess.Size = New System.Drawing.Size(183, 20)
        Me.lblPostProcess.StopChangeEvent = True
        Me.lblPostProcess.TabIndex = 7
        Me.lblPostProcess.Text = "Post-processing function"
        Me.lblPostProcess.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPostProcess.TextIdent = ""
        Me.lblPostProcess.TransparentBackground = True
        Me.lblPostProcess.UnitNo = -1
        '
        'skPreFunc
        '
        Me.skPreFunc.BackColor = System.Drawing.SystemColors.Control
        Me.skPreFunc.Caption = " "
        Me.skPreFunc.DataIdent = ""
        Me.skPreFunc.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.skPreFunc.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.skPreFunc.ForFileName = False
        Me.skPreFunc.JapaneseEnabled = True
        Me.skPreFunc.Location = New System.Drawing.Point(203, 25)
        Me.skPreFunc.MaxLength = 255
        Me.skPreFunc.MinLength = 0
        Me.skPreFunc.MultiLine = False
        Me.skPreFunc.Name = "skPreFunc"
        Me.skPreFunc.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skPreFunc.ReadOnly = False
        Me.skPreFunc.RefreshWindow = Nothing
        Me.skPreFunc.Size = New System.Drawing.Size(187, 20)
        Me.skPreFunc.StopChangeEvent = True
        Me.skPreFunc.TabIndex = 6
        Me.skPreFunc.Text = "skPreFunc"
        Me.skPreFunc.TextIdent = ""
        Me.skPreFunc.TextIdentCaption = ""
        Me.skPreFunc.TextString = ""
        Me.skPreFunc.TransparentBackground = True
        Me.skPreFunc.UnitNo = -1
        '
        'lblPreProcess
        '
        Me.lblPreProcess.BackColor = System.Drawing.SystemColors.Control
        Me.lblPreProcess.DataIdent = ""
        Me.lblPreProcess.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblPreProcess.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblPreProcess.Location = New System.Drawing.Point(14, 25)
        Me.lblPreProcess.Name = "lblPreProcess"
        Me.lblPreProcess.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPreProcess.RefreshWindow = Nothing
        Me.lblPreProcess.Size = New System.Drawing.Size(183, 20)
        Me.lblPreProcess.StopChangeEvent = True
        Me.lblPreProcess.TabIndex = 1
        Me.lblPreProcess.Text = "Preprocessing function"
        Me.lblPreProcess.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPreProcess.TextIdent = ""
        Me.lblPreProcess.TransparentBackground = True
        Me.lblPreProcess.UnitNo = -1
        '
        'grpState
        '
        Me.grpState.Controls.Add(Me.VarZOrder)
        Me.grpState.Controls.Add(Me.VarSelect)
        Me.grpState.Controls.Add(Me.lblZOrder)
        Me.grpState.Controls.Add(Me.VarEnable)
        Me.grpState.Controls.Add(Me.lblSelectVar)
        Me.grpState.Controls.Add(Me.lblEnableVar)
        Me.grpState.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.grpState.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpState.FrameWidth = 2
        Me.grpState.Location = New System.Drawing.Point(8, 256)
        Me.grpState.Name = "grpState"
        Me.grpState.Size = New System.Drawing.Size(400, 108)
        Me.grpState.TabIndex = 20
        Me.grpState.TextIdent = ""
        Me.grpState.TitleColor = System.Drawing.Color.Black
        Me.grpState.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpState.TitleText = "state"
        Me.grpState.TransparentBackground = False
        '
        'VarZOrder
        '
        Me.VarZOrder.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.VarZOrder.Location = New System.Drawing.Point(200, 76)
        Me.VarZOrder.Name = "VarZOrder"
        Me.VarZOrder.ScopeFilter = "*"
        Me.VarZOrder.Size = New System.Drawing.Size(187, 20)
        Me.VarZOrder.TabIndex = 23
        Me.VarZOrder.Variable = ""
        '
        'VarSelect
        '
        Me.VarSelect.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.VarSelect.Location = New System.Drawing.Point(200, 50)
        Me.VarSelect.Name = "VarSelect"
        Me.VarSelect.ScopeFilter = "*"
        Me.VarSelect.Size = New System.Drawing.Size(187, 20)
        Me.VarSelect.TabIndex = 23
        Me.VarSelect.Variable = ""
        '
        'lblZOrder
        '
        Me.lblZOrder.BackColor = System.Drawing.SystemColors.Control
        Me.lblZOrder.DataIdent = ""
        Me.lblZOrder.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblZOrder.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblZOrder.Location = New System.Drawing.Point(11, 76)
        Me.lblZOrder.Name = "lblZOrder"
        Me.lblZOrder.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblZOrder.RefreshWindow = Nothing
        Me.lblZOrder.Size = New System.Drawing.Size(183, 20)
        Me.lblZOrder.StopChangeEvent = True
        Me.lblZOrder.TabIndex = 1
        Me.lblZOrder.Text = "Front/Back"
        Me.lblZOrder.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblZOrder.TextIdent = ""
        Me.lblZOrder.TransparentBackground = True
        Me.lblZOrder.UnitNo = -1
        '
        'VarEnable
        '
        Me.VarEnable.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.VarEnable.Location = New System.Drawing.Point(200, 24)
        Me.VarEnable.Name = "VarEnable"
        Me.VarEnable.ScopeFilter = "*"
        Me.VarEnable.Size = New System.Drawing.Size(187, 20)
        Me.VarEnable.TabIndex = 23
        Me.VarEnable.Variable = ""
        '
        'lblSelectVar
        '
        Me.lblSelectVar.BackColor = System.Drawing.SystemColors.Control
        Me.lblSelectVar.DataIdent = ""
        Me.lblSelectVar.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblSelectVar.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSelectVar.Location = New System.Drawing.Point(11, 50)
        Me.lblSelectVar.Name = "lblSelectVar"
        Me.lblSelectVar.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSelectVar.RefreshWindow = Nothing
        Me.lblSelectVar.Size = New System.Drawing.Size(183, 20)
        Me.lblSelectVar.StopChangeEvent = True
        Me.lblSelectVar.TabIndex = 1
        Me.lblSelectVar.Text = "Select"
        Me.lblSelectVar.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSelectVar.TextIdent = ""
        Me.lblSelectVar.TransparentBackground = True
        Me.lblSelectVar.UnitNo = -1
        '
        'lblEnableVar
        '
        Me.lblEnableVar.BackColor = System.Drawing.SystemColors.Control
        Me.lblEnableVar.DataIdent = ""
        Me.lblEnableVar.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblEnableVar.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblEnableVar.Location = New System.Drawing.Point(11, 24)
        Me.lblEnableVar.Name = "lblEnableVar"
        Me.lblEnableVar.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblEnableVar.RefreshWindow = Nothing
        Me.lblEnableVar.Size = New System.Drawing.Size(183, 20)
        Me.lblEnableVar.StopChangeEvent = True
        Me.lblEnableVar.TabIndex = 1
        Me.lblEnableVar.Text = "Enable"
        Me.lblEnableVar.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblEnableVar.TextIdent = ""
        Me.lblEnableVar.TransparentBackground = True
        Me.lblEnableVar.UnitNo = -1
        '
        'ExecuteBtn_setting
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(825, 695)
        Me.Controls.Add(Me.grpState)
        Me.Controls.Add(Me.grpMacroFunc)
        Me.Controls.Add(Me.grpInitialSet)
        Me.Controls.Add(Me.grpControl)
        Me.Controls.Add(Me.grpFontTextSet)
        Me.Controls.Add(Me.grpOperationSet)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "ExecuteBtn_setting"
        Me.Text = "MDI_DispSetupBtn_setting"
        Me.Controls.SetChildIndex(Me.grpOperationSet, 0)
        Me.Controls.SetChildIndex(Me.grpFontTextSet, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.grpControl, 0)
        Me.Controls.SetChildIndex(Me.grpInitialSet, 0)
        Me.Controls.SetChildIndex(Me.grpMacroFunc, 0)
        Me.Controls.SetChildIndex(Me.grpState, 0)
        Me.grpOperationSet.ResumeLayout(False)
        Me.grpOperationSet.PerformLayout()
        Me.grpFontTextSet.ResumeLayout(False)
        Me.grpTextSet.ResumeLayout(False)
        Me.grpColorSet.ResumeLayout(False)
        Me.grpColorSet.PerformLayout()
        Me.grpFontSet.ResumeLayout(False)
        Me.grpFontSet.PerformLayout()
        Me.grpControl.ResumeLayout(False)
        Me.pnlOptionEventParamList.ResumeLayout(False)
        Me.grpInitialSet.ResumeLayout(False)
        Me.grpInitialSet.PerformLayout()
        Me.grpMacroFunc.ResumeLayout(False)
        Me.grpState.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpOperationSet As FZ_CustomControl.GroupPanel
    Friend WithEvents lblDialogId As FZ_CustomControl.LabelEx
    Friend WithEvents grpFontTextSet As FZ_CustomControl.GroupPanel
    Friend WithEvents lblDisplayTextIdent As FZ_CustomControl.LabelEx
    Friend WithEvents skDisplayTextIdent As FZ_CustomControl.SoftKeyboard
    Friend WithEvents lblNormal As System.Windows.Forms.Label
    Friend WithEvents lblSelect As System.Windows.Forms.Label
    Friend WithEvents grpControl As FZ_CustomControl.GroupPanel
    Friend WithEvents lbControlID As FZ_CustomControl.LabelEx
    Friend WithEvents nbControlID As FZ_CustomControl.NumericBox
    Friend WithEvents grpInitialSet As FZ_CustomControl.GroupPanel
    Friend WithEvents rbInactive As System.Windows.Forms.RadioButton
    Friend WithEvents rbActive As System.Windows.Forms.RadioButton
    Friend WithEvents lblInitialStatus As FZ_CustomControl.LabelEx
    Friend WithEvents grpMacroFunc As FZ_CustomControl.GroupPanel
    Friend WithEvents skPostFunc As FZ_CustomControl.SoftKeyboard
    Friend WithEvents lblPostProcess As FZ_CustomControl.LabelEx
    Friend WithEvents skPreFunc As FZ_CustomControl.SoftKeyboard
    Friend WithEvents lblPreProcess As FZ_CustomControl.LabelEx
    Friend WithEvents grpColorSet As FZ_CustomControl.GroupPanel
    Friend WithEvents csColorSet As FZ_CustomControl.ColorSetControl
    Friend WithEvents rbSelectColor As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rbBackColor As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rbFontColor As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpFontSet As FZ_CustomControl.GroupPanel
    Friend WithEvents cbFontStyleStrikeout As FZ_CustomControl.CheckBoxEx
    Friend WithEvents cbFontStyleUnderLine As FZ_CustomControl.CheckBoxEx
    Friend WithEvents cbFontStyleItalic As FZ_CustomControl.CheckBoxEx
    Friend WithEvents cbFontStyleBold As FZ_CustomControl.CheckBoxEx
    Friend WithEvents sldFontSize As FZ_CustomControl.SliderSet
    Friend WithEvents lblFontStyle As FZ_CustomControl.LabelEx
    Friend WithEvents cmbDialogId As System.Windows.Forms.ComboBox
    Friend WithEvents chkModeless As System.Windows.Forms.CheckBox
    Friend WithEvents lblDispMode As FZ_CustomControl.LabelEx
    Friend WithEvents cmbDataType As System.Windows.Forms.ComboBox
    Friend WithEvents lblVariable As FZ_CustomControl.LabelEx
    Friend WithEvents lblDataType As FZ_CustomControl.LabelEx
    Friend WithEvents varScene As VariableSet
    Friend WithEvents varSystem As VariableSet
    Friend WithEvents chkMeasureStop As System.Windows.Forms.CheckBox
    Friend WithEvents grpState As FZ_CustomControl.GroupPanel
    Friend WithEvents lblSelectVar As FZ_CustomControl.LabelEx
    Friend WithEvents lblEnableVar As FZ_CustomControl.LabelEx
    Friend WithEvents VarEnable As VariableManager.Control.VariableSet
    Friend WithEvents VarSelect As VariableManager.Control.VariableSet
    Friend WithEvents VarZOrder As VariableManager.Control.VariableSet
    Friend WithEvents lblZOrder As FZ_CustomControl.LabelEx
    Friend WithEvents varText As VariableManager.Control.VariableSet
    Friend WithEvents lblTextVar As FZ_CustomControl.LabelEx
    Friend WithEvents cmbTextDataType As System.Windows.Forms.ComboBox
    Friend WithEvents lblTextDataType As FZ_CustomControl.LabelEx
    Friend WithEvents grpTextSet As FZ_CustomControl.GroupPanel
    Friend WithEvents lblSelectedTextVar As FZ_CustomControl.LabelEx
    Friend WithEvents cmbSelectedTextDataType As System.Windows.Forms.ComboBox
    Friend WithEvents varSelectedText As VariableManager.Control.VariableSet
    Friend WithEvents lblSelectedTextDataType As FZ_CustomControl.LabelEx
    Friend WithEvents lblSelectedDisplayTextIdent As FZ_CustomControl.LabelEx
    Friend WithEvents skSelectedDisplayTextIdent As FZ_CustomControl.SoftKeyboard
    Friend WithEvents pnlOptionEventParamList As System.Windows.Forms.Panel
    Friend WithEvents lvOptionEventParamList As System.Windows.Forms.ListView
    Friend WithEvents OpEventParamNoCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents OpEventFuncCol As System.Windows.Forms.ColumnHeader

End Class
