<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataGrid_setting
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
        Me.grpOperation = New FZ_CustomControl.GroupPanel
        Me.skbCellEditCallback = New FZ_CustomControl.SoftKeyboard
        Me.lblCellEditCallback = New FZ_CustomControl.LabelEx
        Me.skbSelectedColumn = New FZ_CustomControl.SoftKeyboard
        Me.lblColSelected = New FZ_CustomControl.LabelEx
        Me.skbSeletedRow = New FZ_CustomControl.SoftKeyboard
        Me.lblRowSelected = New FZ_CustomControl.LabelEx
        Me.skbCellSelectCallback = New FZ_CustomControl.SoftKeyboard
        Me.lblCellSelectCallback = New FZ_CustomControl.LabelEx
        Me.skbCellColor = New FZ_CustomControl.SoftKeyboard
        Me.skbCellData = New FZ_CustomControl.SoftKeyboard
        Me.cbMacroType = New System.Windows.Forms.ComboBox
        Me.lblCellColor = New FZ_CustomControl.LabelEx
        Me.lblDataIdent = New FZ_CustomControl.LabelEx
        Me.lblMacroType = New FZ_CustomControl.LabelEx
        Me.skUnitName = New FZ_CustomControl.SoftKeyboard
        Me.lblUnitName = New FZ_CustomControl.LabelEx
        Me.lblCellAlign = New FZ_CustomControl.LabelEx
        Me.skbCellFormat = New FZ_CustomControl.SoftKeyboard
        Me.lblCellEdit = New FZ_CustomControl.LabelEx
        Me.skbCellEdit = New FZ_CustomControl.SoftKeyboard
        Me.lblRowCount = New FZ_CustomControl.LabelEx
        Me.lblColCount = New FZ_CustomControl.LabelEx
        Me.skbRowCount = New FZ_CustomControl.SoftKeyboard
        Me.skbColCount = New FZ_CustomControl.SoftKeyboard
        Me.lblColWidth = New FZ_CustomControl.LabelEx
        Me.grpMacro = New FZ_CustomControl.GroupPanel
        Me.grpFormat = New FZ_CustomControl.GroupPanel
        Me.skbRowHeight = New FZ_CustomControl.SoftKeyboard
        Me.lblRowHeight = New FZ_CustomControl.LabelEx
        Me.skbColWidth = New FZ_CustomControl.SoftKeyboard
        Me.grpCell = New FZ_CustomControl.GroupPanel
        Me.lblCellJudgeMax = New FZ_CustomControl.LabelEx
        Me.skbCellJudgeMax = New FZ_CustomControl.SoftKeyboard
        Me.lblCellJudgeMin = New FZ_CustomControl.LabelEx
        Me.skbCellJudgeMin = New FZ_CustomControl.SoftKeyboard
        Me.grpControl = New FZ_CustomControl.GroupPanel
        Me.pnlOptionEventParamList = New System.Windows.Forms.Panel
        Me.lvOptionEventParamList = New System.Windows.Forms.ListView
        Me.OpEventParamNoCol = New System.Windows.Forms.ColumnHeader
        Me.OpEventFuncCol = New System.Windows.Forms.ColumnHeader
        Me.lblControlID = New FZ_CustomControl.LabelEx
        Me.nbControlID = New FZ_CustomControl.NumericBox
        Me.grpFontSet = New FZ_CustomControl.GroupPanel
        Me.lblSample = New System.Windows.Forms.Label
        Me.cbFontStyleStrikeout = New FZ_CustomControl.CheckBoxEx
        Me.cbFontStyleUnderLine = New FZ_CustomControl.CheckBoxEx
        Me.cbFontStyleItalic = New FZ_CustomControl.CheckBoxEx
        Me.cbFontStyleBold = New FZ_CustomControl.CheckBoxEx
        Me.sldFontSize = New FZ_CustomControl.SliderSet
        Me.lblFontStyle = New FZ_CustomControl.LabelEx
        Me.grpState = New FZ_CustomControl.GroupPanel
        Me.VarZOrder = New VariableManager.Control.VariableSet
        Me.lblZOrder = New FZ_CustomControl.LabelEx
        Me.grpOperation.SuspendLayout()
        Me.grpMacro.SuspendLayout()
        Me.grpFormat.SuspendLayout()
        Me.grpCell.SuspendLayout()
        Me.grpControl.SuspendLayout()
        Me.pnlOptionEventParamList.SuspendLayout()
        Me.grpFontSet.SuspendLayout()
        Me.grpState.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Location = New System.Drawing.Point(639, 584)
        Me.btnCancel.StopChangeEvent = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.SystemColors.Control
        Me.btnOK.Location = New System.Drawing.Point(558, 584)
        Me.btnOK.StopChangeEvent = False
        '
        'grpOperation
        '
        Me.grpOperation.Controls.Add(Me.skbCellEditCallback)
        Me.grpOperation.Controls.Add(Me.lblCellEditCallback)
        Me.grpOperation.Controls.Add(Me.skbSelectedColumn)
        Me.grpOperation.Controls.Add(Me.lblColSelected)
        Me.grpOperation.Controls.Add(Me.skbSeletedRow)
        Me.grpOperation.Controls.Add(Me.lblRowSelected)
        Me.grpOperation.Controls.Add(Me.skbCellSelectCallback)
        Me.grpOperation.Controls.Add(Me.lblCellSelectCallback)
        Me.grpOperation.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpOperation.FrameWidth = 2
        Me.grpOperation.Location = New System.Drawing.Point(8, 240)
        Me.grpOperation.Name = "grpOperation"
        Me.grpOperation.Size = New System.Drawing.Size(330, 128)
        Me.grpOperation.TabIndex = 33
        Me.grpOperation.TextIdent = ""
        Me.grpOperation.TitleColor = System.Drawing.Color.Black
        Me.grpOperation.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpOperation.TitleText = "Operation"
        Me.grpOperation.TransparentBackground = False
        '
        'skbCellEditCallback
        '
        Me.skbCellEditCallback.BackColor = System.Drawing.SystemColors.Control
        Me.skbCellEditCallback.Caption = " "
        Me.skbCellEditCallback.DataIdent = ""
        Me.skbCellEditCallback.DataType = FZ_CustomControl.DATATYPE.STR
        Me.skbCellEditCallback.ForFileName = False
        Me.skbCellEditCallback.JapaneseEnabled = True
        Me.skbCellEditCallback.Location = New System.Drawing.Point(174, 46)
        Me.skbCellEditCallback.MaxLength = 255
        Me.skbCellEditCallback.MinLength = 0
        Me.skbCellEditCallback.MultiLine = False
        Me.skbCellEditCallback.Name = "skbCellEditCallback"
        Me.skbCellEditCallback.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbCellEditCallback.ReadOnly = False
        Me.skbCellEditCallback.RefreshWindow = Nothing
        Me.skbCellEditCallback.Size = New System.Drawing.Size(142, 20)
        Me.skbCellEditCallback.StopChangeEvent = True
        Me.skbCellEditCallback.TabIndex = 28
        Me.skbCellEditCallback.Text = "SoftKeyboard10"
        Me.skbCellEditCallback.TextIdent = ""
        Me.skbCellEditCallback.TextIdentCaption = ""
        Me.skbCellEditCallback.TextString = ""
        Me.skbCellEditCallback.TransparentBackground = True
        Me.skbCellEditCallback.UnitNo = -1
        '
        'lblCellEditCallback
        '
        Me.lblCellEditCallback.BackColor = System.Drawing.SystemColors.Control
        Me.lblCellEditCallback.DataIdent = ""
        Me.lblCellEditCallback.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblCellEditCallback.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCellEditCallback.Location = New System.Drawing.Point(14, 46)
        Me.lblCellEditCallback.Name = "lblCellEditCallback"
        Me.lblCellEditCallback.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCellEditCallback.RefreshWindow = Nothing
        Me.lblCellEditCallback.Size = New System.Drawing.Size(142, 20)
        Me.lblCellEditCallback.StopChangeEvent = True
        Me.lblCellEditCallback.TabIndex = 27
        Me.lblCellEditCallback.Text = "Cell Edit"
        Me.lblCellEditCallback.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCellEditCallback.TextIdent = ""
        Me.lblCellEditCallback.TransparentBackground = True
        Me.lblCellEditCallback.UnitNo = -1
        '
        'skbSelectedColumn
        '
        Me.skbSelectedColumn.BackColor = System.Drawing.SystemColors.Control
        Me.skbSelectedColumn.Caption = " "
        Me.skbSelectedColumn.DataIdent = ""
        Me.skbSelectedColumn.DataType = FZ_CustomControl.DATATYPE.STR
        Me.skbSelectedColumn.ForFileName = False
        Me.skbSelectedColumn.JapaneseEnabled = True
        Me.skbSelectedColumn.Location = New System.Drawing.Point(174, 98)
        Me.skbSelectedColumn.MaxLength = 255
        Me.skbSelectedColumn.MinLength = 0
        Me.skbSelectedColumn.MultiLine = False
        Me.skbSelectedColumn.Name = "skbSelectedColumn"
        Me.skbSelectedColumn.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbSelectedColumn.ReadOnly = False
        Me.skbSelectedColumn.RefreshWindow = Nothing
        Me.skbSelectedColumn.Size = New System.Drawing.Size(142, 20)
        Me.skbSelectedColumn.StopChangeEvent = True
        Me.skbSelectedColumn.TabIndex = 22
        Me.skbSelectedColumn.Text = "SoftKeyboard7"
        Me.skbSelectedColumn.TextIdent = ""
        Me.skbSelectedColumn.TextIdentCaption = ""
        Me.skbSelectedColumn.TextString = ""
        Me.skbSelectedColumn.TransparentBackground = True
        Me.skbSelectedColumn.UnitNo = -1
        '
        'lblColSelected
        '
        Me.lblColSelected.BackColor = System.Drawing.SystemColors.Control
        Me.lblColSelected.DataIdent = ""
        Me.lblColSelected.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblColSelected.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblColSelected.Location = New System.Drawing.Point(14, 98)
        Me.lblColSelected.Name = "lblColSelected"
        Me.lblColSelected.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblColSelected.RefreshWindow = Nothing
        Me.lblColSelected.Size = New System.Drawing.Size(142, 20)
        Me.lblColSelected.StopChangeEvent = True
        Me.lblColSelected.TabIndex = 21
        Me.lblColSelected.Text = "Selected Column"
        Me.lblColSelected.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblColSelected.TextIdent = ""
        Me.lblColSelected.TransparentBackground = True
        Me.lblColSelected.UnitNo = -1
        '
        'skbSeletedRow
        '
        Me.skbSeletedRow.BackColor = System.Drawing.SystemColors.Control
        Me.skbSeletedRow.Caption = " "
        Me.skbSeletedRow.DataIdent = ""
        Me.skbSeletedRow.DataType = FZ_CustomControl.DATATYPE.STR
        Me.skbSeletedRow.ForFileName = False
        Me.skbSeletedRow.JapaneseEnabled = True
        Me.skbSeletedRow.Location = New System.Drawing.Point(174, 72)
        Me.skbSeletedRow.MaxLength = 255
        Me.skbSeletedRow.MinLength = 0
        Me.skbSeletedRow.MultiLine = False
        Me.skbSeletedRow.Name = "skbSeletedRow"
        Me.skbSeletedRow.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbSeletedRow.ReadOnly = False
        Me.skbSeletedRow.RefreshWindow = Nothing
        Me.skbSeletedRow.Size = New System.Drawing.Size(142, 20)
        Me.skbSeletedRow.StopChangeEvent = True
        Me.skbSeletedRow.TabIndex = 20
        Me.skbSeletedRow.Text = "SoftKeyboard6"
        Me.skbSeletedRow.TextIdent = ""
        Me.skbSeletedRow.TextIdentCaption = ""
        Me.skbSeletedRow.TextString = ""
        Me.skbSeletedRow.TransparentBackground = True
        Me.skbSeletedRow.UnitNo = -1
        '
        'lblRowSelected
        '
        Me.lblRowSelected.BackColor = System.Drawing.SystemColors.Control
        Me.lblRowSelected.DataIdent = ""
        Me.lblRowSelected.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblRowSelected.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRowSelected.Location = New System.Drawing.Point(14, 72)
        Me.lblRowSelected.Name = "lblRowSelected"
        Me.lblRowSelected.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRowSelected.RefreshWindow = Nothing
        Me.lblRowSelected.Size = New System.Drawing.Size(142, 20)
        Me.lblRowSelected.StopChangeEvent = True
        Me.lblRowSelected.TabIndex = 19
        Me.lblRowSelected.Text = "Selected Row"
        Me.lblRowSelected.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRowSelected.TextIdent = ""
        Me.lblRowSelected.TransparentBackground = True
        Me.lblRowSelected.UnitNo = -1
        '
        'skbCellSelectCallback
        '
        Me.skbCellSelectCallback.BackColor = System.Drawing.SystemColors.Control
        Me.skbCellSelectCallback.Caption = " "
        Me.skbCellSelectCallback.DataIdent = ""
        Me.skbCellSelectCallback.DataType = FZ_CustomControl.DATATYPE.STR
        Me.skbCellSelectCallback.ForFileName = False
        Me.skbCellSelectCallback.JapaneseEnabled = True
        Me.skbCellSelectCallback.Location = New System.Drawing.Point(174, 20)
        Me.skbCellSelectCallback.MaxLength = 255
        Me.skbCellSelectCallback.MinLength = 0
        Me.skbCellSelectCallback.MultiLine = False
        Me.skbCellSelectCallback.Name = "skbCellSelectCallback"
        Me.skbCellSelectCallback.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbCellSelectCallback.ReadOnly = False
        Me.skbCellSelectCallback.RefreshWindow = Nothing
        Me.skbCellSelectCallback.Size = New System.Drawing.Size(142, 20)
        Me.skbCellSelectCallback.StopChangeEvent = True
        Me.skbCellSelectCallback.TabIndex = 18
        Me.skbCellSelectCallback.Text = "SoftKeyboard5"
        Me.skbCellSelectCallback.TextIdent = ""
        Me.skbCellSelectCallback.TextIdentCaption = ""
        Me.skbCellSelectCallback.TextString = ""
        Me.skbCellSelectCallback.TransparentBackground = True
        Me.skbCellSelectCallback.UnitNo = -1
        '
        'lblCellSelectCallback
        '
        Me.lblCellSelectCallback.BackColor = System.Drawing.SystemColors.Control
        Me.lblCellSelectCallback.DataIdent = ""
        Me.lblCellSelectCallback.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblCellSelectCallback.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCellSelectCallback.Location = New System.Drawing.Point(14, 20)
        Me.lblCellSelectCallback.Name = "lblCellSelectCallback"
        Me.lblCellSelectCallback.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCellSelectCallback.RefreshWindow = Nothing
        Me.lblCellSelectCallback.Size = New System.Drawing.Size(142, 20)
        Me.lblCellSelectCallback.StopChangeEvent = True
        Me.lblCellSelectCallback.TabIndex = 17
        Me.lblCellSelectCallback.Text = "Cell Select"
        Me.lblCellSelectCallback.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCellSelectCallback.TextIdent = ""
        Me.lblCellSelectCallback.TransparentBackground = True
        Me.lblCellSelectCallback.UnitNo = -1
        '
        'skbCellColor
        '
        Me.skbCellColor.BackColor = System.Drawing.SystemColors.Control
        Me.skbCellColor.Caption = " "
        Me.skbCellColor.DataIdent = ""
        Me.skbCellColor.DataType = FZ_CustomControl.DATATYPE.STR
        Me.skbCellColor.ForFileName = False
        Me.skbCellColor.JapaneseEnabled = True
        Me.skbCellColor.Location = New System.Drawing.Point(216, 48)
        Me.skbCellColor.MaxLength = 255
        Me.skbCellColor.MinLength = 0
        Me.skbCellColor.MultiLine = False
        Me.skbCellColor.Name = "skbCellColor"
        Me.skbCellColor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbCellColor.ReadOnly = False
        Me.skbCellColor.RefreshWindow = Nothing
        Me.skbCellColor.Size = New System.Drawing.Size(142, 20)
        Me.skbCellColor.StopChangeEvent = True
        Me.skbCellColor.TabIndex = 8
        Me.skbCellColor.Text = "SoftKeyboard1"
        Me.skbCellColor.TextIdent = ""
        Me.skbCellColor.TextIdentCaption = ""
        Me.skbCellColor.TextString = ""
        Me.skbCellColor.TransparentBackground = True
        Me.skbCellColor.UnitNo = -1
        '
        'skbCellData
        '
        Me.skbCellData.BackColor = System.Drawing.SystemColors.Control
        Me.skbCellData.Caption = " "
        Me.skbCellData.DataIdent = ""
        Me.skbCellData.DataType = FZ_CustomControl.DATATYPE.STR
        Me.skbCellData.ForFileName = False
        Me.skbCellData.JapaneseEnabled = True
        Me.skbCellData.Location = New System.Drawing.Point(216, 22)
        Me.skbCellData.MaxLength = 255
        Me.skbCellData.MinLength = 0
        Me.skbCellData.MultiLine = False
        Me.skbCellData.Name = "skbCellData"
        Me.skbCellData.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbCellData.ReadOnly = False
        Me.skbCellData.RefreshWindow = Nothing
        Me.skbCellData.Size = New System.Drawing.Size(142, 20)
        Me.skbCellData.StopChangeEvent = True
        Me.skbCellData.TabIndex = 7
        Me.skbCellData.Text = "SoftKeyboard1"
        Me.skbCellData.TextIdent = ""
        Me.skbCellData.TextIdentCaption = ""
        Me.skbCellData.TextString = ""
        Me.skbCellData.TransparentBackground = True
        Me.skbCellData.UnitNo = -1
        '
        'cbMacroType
        '
        Me.cbMacroType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbMacroType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.cbMacroType.FormattingEnabled = True
        Me.cbMacroType.Items.AddRange(New Object() {"Macro Unit", "Scene Macro", "Comm Macro"})
        Me.cbMacroType.Location = New System.Drawing.Point(174, 22)
        Me.cbMacroType.Name = "cbMacroType"
        Me.cbMacroType.Size = New System.Drawing.Size(142, 21)
        Me.cbMacroType.TabIndex = 4
        '
        'lblCellColor
        '
        Me.lblCellColor.BackColor = System.Drawing.SystemColors.Control
        Me.lblCellColor.DataIdent = ""
        Me.lblCellColor.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblCellColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCellColor.Location = New System.Drawing.Point(9, 48)
        Me.lblCellColor.Name = "lblCellColor"
        Me.lblCellColor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCellColor.RefreshWindow = Nothing
        Me.lblCellColor.Size = New System.Drawing.Size(142, 20)
        Me.lblCellColor.StopChangeEvent = True
        Me.lblCellColor.TabIndex = 3
        Me.lblCellColor.Text = "Cell Color"
        Me.lblCellColor.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCellColor.TextIdent = ""
        Me.lblCellColor.TransparentBackground = True
        Me.lblCellColor.UnitNo = -1
        '
        'lblDataIdent
        '
        Me.lblDataIdent.BackColor = System.Drawing.SystemColors.Control
        Me.lblDataIdent.DataIdent = ""
        Me.lblDataIdent.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblDataIdent.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDataIdent.Location = New System.Drawing.Point(9, 22)
        Me.lblDataIdent.Name = "lblDataIdent"
        Me.lblDataIdent.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataIdent.RefreshWindow = Nothing
        Me.lblDataIdent.Size = New System.Drawing.Size(142, 20)
        Me.lblDataIdent.StopChangeEvent = True
        Me.lblDataIdent.TabIndex = 2
        Me.lblDataIdent.Text = "Cell Data"
        Me.lblDataIdent.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDataIdent.TextIdent = ""
        Me.lblDataIdent.TransparentBackground = True
        Me.lblDataIdent.UnitNo = -1
        '
        'lblMacroType
        '
        Me.lblMacroType.BackColor = System.Drawing.SystemColors.Control
        Me.lblMacroType.DataIdent = ""
        Me.lblMacroType.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblMacroType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMacroType.Location = New System.Drawing.Point(14, 23)
        Me.lblMacroType.Name = "lblMacroType"
        Me.lblMacroType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMacroType.RefreshWindow = Nothing
        Me.lblMacroType.Size = New System.Drawing.Size(100, 20)
        Me.lblMacroType.StopChangeEvent = True
        Me.lblMacroType.TabIndex = 0
        Me.lblMacroType.Text = "Macro Type"
        Me.lblMacroType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMacroType.TextIdent = ""
        Me.lblMacroType.TransparentBackground = True
        Me.lblMacroType.UnitNo = -1
        '
        'skUnitName
        '
        Me.skUnitName.BackColor = System.Drawing.SystemColors.Control
        Me.skUnitName.Caption = " "
        Me.skUnitName.DataIdent = ""
        Me.skUnitName.DataType = FZ_CustomControl.DATATYPE.STR
        Me.skUnitName.ForFileName = False
        Me.skUnitName.JapaneseEnabled = True
        Me.skUnitName.Location = New System.Drawing.Point(174, 59)
        Me.skUnitName.MaxLength = 255
        Me.skUnitName.MinLength = 0
        Me.skUnitName.MultiLine = False
        Me.skUnitName.Name = "skUnitName"
        Me.skUnitName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skUnitName.ReadOnly = False
        Me.skUnitName.RefreshWindow = Nothing
        Me.skUnitName.Size = New System.Drawing.Size(142, 20)
        Me.skUnitName.StopChangeEvent = True
        Me.skUnitName.TabIndex = 6
        Me.skUnitName.Text = "SoftKeyboard1"
        Me.skUnitName.TextIdent = ""
        Me.skUnitName.TextIdentCaption = ""
        Me.skUnitName.TextString = ""
        Me.skUnitName.TransparentBackground = True
        Me.skUnitName.UnitNo = -1
        '
        'lblUnitName
        '
        Me.lblUnitName.BackColor = System.Drawing.SystemColors.Control
        Me.lblUnitName.DataIdent = ""
        Me.lblUnitName.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblUnitName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblUnitName.Location = New System.Drawing.Point(14, 59)
        Me.lblUnitName.Name = "lblUnitName"
        Me.lblUnitName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUnitName.RefreshWindow = Nothing
        Me.lblUnitName.Size = New System.Drawing.Size(142, 20)
        Me.lblUnitName.StopChangeEvent = True
        Me.lblUnitName.TabIndex = 1
        Me.lblUnitName.Text = "Macro Unit"
        Me.lblUnitName.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUnitName.TextIdent = ""
        Me.lblUnitName.TransparentBackground = True
        Me.lblUnitName.UnitNo = -1
        '
        'lblCellAlign
        '
        Me.lblCellAlign.BackColor = System.Drawing.SystemColors.Control
        Me.lblCellAlign.DataIdent = ""
        Me.lblCellAlign.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblCellAlign.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCellAlign.Location = New System.Drawing.Point(9, 74)
        Me.lblCellAlign.Name = "lblCellAlign"
        Me.lblCellAlign.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCellAlign.RefreshWindow = Nothing
        Me.lblCellAlign.Size = New System.Drawing.Size(142, 20)
        Me.lblCellAlign.StopChangeEvent = True
        Me.lblCellAlign.TabIndex = 9
        Me.lblCellAlign.Text = "Cell Align"
        Me.lblCellAlign.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCellAlign.TextIdent = ""
        Me.lblCellAlign.TransparentBackground = True
        Me.lblCellAlign.UnitNo = -1
        '
        'skbCellFormat
        '
        Me.skbCellFormat.BackColor = System.Drawing.SystemColors.Control
        Me.skbCellFormat.Caption = " "
        Me.skbCellFormat.DataIdent = ""
        Me.skbCellFormat.DataType = FZ_CustomControl.DATATYPE.STR
        Me.skbCellFormat.ForFileName = False
        Me.skbCellFormat.JapaneseEnabled = True
        Me.skbCellFormat.Location = New System.Drawing.Point(216, 74)
        Me.skbCellFormat.MaxLength = 255
        Me.skbCellFormat.MinLength = 0
        Me.skbCellFormat.MultiLine = False
        Me.skbCellFormat.Name = "skbCellFormat"
        Me.skbCellFormat.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbCellFormat.ReadOnly = False
        Me.skbCellFormat.RefreshWindow = Nothing
        Me.skbCellFormat.Size = New System.Drawing.Size(142, 20)
        Me.skbCellFormat.StopChangeEvent = True
        Me.skbCellFormat.TabIndex = 10
        Me.skbCellFormat.Text = "SoftKeyboard1"
        Me.skbCellFormat.TextIdent = ""
        Me.skbCellFormat.TextIdentCaption = ""
        Me.skbCellFormat.TextString = ""
        Me.skbCellFormat.TransparentBackground = True
        Me.skbCellFormat.UnitNo = -1
        '
        'lblCellEdit
        '
        Me.lblCellEdit.BackColor = System.Drawing.SystemColors.Control
        Me.lblCellEdit.DataIdent = ""
        Me.lblCellEdit.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblCellEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCellEdit.Location = New System.Drawing.Point(9, 100)
        Me.lblCellEdit.Name = "lblCellEdit"
        Me.lblCellEdit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCellEdit.RefreshWindow = Nothing
        Me.lblCellEdit.Size = New System.Drawing.Size(142, 20)
        Me.lblCellEdit.StopChangeEvent = True
        Me.lblCellEdit.TabIndex = 11
        Me.lblCellEdit.Text = "Cell Edit"
        Me.lblCellEdit.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCellEdit.TextIdent = ""
        Me.lblCellEdit.TransparentBackground = True
        Me.lblCellEdit.UnitNo = -1
        '
        'skbCellEdit
        '
        Me.skbCellEdit.BackColor = System.Drawing.SystemColors.Control
        Me.skbCellEdit.Caption = " "
        Me.skbCellEdit.DataIdent = ""
        Me.skbCellEdit.DataType = FZ_CustomControl.DATATYPE.STR
        Me.skbCellEdit.ForFileName = False
        Me.skbCellEdit.JapaneseEnabled = True
        Me.skbCellEdit.Location = New System.Drawing.Point(216, 100)
        Me.skbCellEdit.MaxLength = 255
        Me.skbCellEdit.MinLength = 0
        Me.skbCellEdit.MultiLine = False
        Me.skbCellEdit.Name = "skbCellEdit"
        Me.skbCellEdit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbCellEdit.ReadOnly = False
        Me.skbCellEdit.RefreshWindow = Nothing
        Me.skbCellEdit.Size = New System.Drawing.Size(142, 20)
        Me.skbCellEdit.StopChangeEvent = True
        Me.skbCellEdit.TabIndex = 12
        Me.skbCellEdit.Text = "SoftKeyboard2"
        Me.skbCellEdit.TextIdent = ""
        Me.skbCellEdit.TextIdentCaption = ""
        Me.skbCellEdit.TextString = ""
        Me.skbCellEdit.TransparentBackground = True
        Me.skbCellEdit.UnitNo = -1
        '
        'lblRowCount
        '
        Me.lblRowCount.BackColor = System.Drawing.SystemColors.Control
        Me.lblRowCount.DataIdent = ""
        Me.lblRowCount.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblRowCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRowCount.Location = New System.Drawing.Point(14, 21)
        Me.lblRowCount.Name = "lblRowCount"
        Me.lblRowCount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRowCount.RefreshWindow = Nothing
        Me.lblRowCount.Size = New System.Drawing.Size(142, 20)
        Me.lblRowCount.StopChangeEvent = True
        Me.lblRowCount.TabIndex = 13
        Me.lblRowCount.Text = "Row count (行)"
        Me.lblRowCount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRowCount.TextIdent = ""
        Me.lblRowCount.TransparentBackground = True
        Me.lblRowCount.UnitNo = -1
        '
        'lblColCount
        '
        Me.lblColCount.BackColor = System.Drawing.SystemColors.Control
        Me.lblColCount.DataIdent = ""
        Me.lblColCount.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblColCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblColCount.Location = New System.Drawing.Point(14, 47)
        Me.lblColCount.Name = "lblColCount"
        Me.lblColCount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblColCount.RefreshWindow = Nothing
        Me.lblColCount.Size = New System.Drawing.Size(142, 20)
        Me.lblColCount.StopChangeEvent = True
        Me.lblColCount.TabIndex = 14
        Me.lblColCount.Text = "Column count (列)"
        Me.lblColCount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblColCount.TextIdent = ""
        Me.lblColCount.TransparentBackground = True
        Me.lblColCount.UnitNo = -1
        '
        'skbRowCount
        '
        Me.skbRowCount.BackColor = System.Drawing.SystemColors.Control
        Me.skbRowCount.Caption = " "
        Me.skbRowCount.DataIdent = ""
        Me.skbRowCount.DataType = FZ_CustomControl.DATATYPE.STR
        Me.skbRowCount.ForFileName = False
        Me.skbRowCount.JapaneseEnabled = True
        Me.skbRowCount.Location = New System.Drawing.Point(174, 21)
        Me.skbRowCount.MaxLength = 255
        Me.skbRowCount.MinLength = 0
        Me.skbRowCount.MultiLine = False
        Me.skbRowCount.Name = "skbRowCount"
        Me.skbRowCount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbRowCount.ReadOnly = False
        Me.skbRowCount.RefreshWindow = Nothing
        Me.skbRowCount.Size = New System.Drawing.Size(142, 20)
        Me.skbRowCount.StopChangeEvent = True
        Me.skbRowCount.TabIndex = 15
        Me.skbRowCount.Text = "SoftKeyboard1"
        Me.skbRowCount.TextIdent = ""
        Me.skbRowCount.TextIdentCaption = ""
        Me.skbRowCount.TextString = ""
        Me.skbRowCount.TransparentBackground = True
        Me.skbRowCount.UnitNo = -1
        '
        'skbColCount
        '
        Me.skbColCount.BackColor = System.Drawing.SystemColors.Control
        Me.skbColCount.Caption = " "
        Me.skbColCount.DataIdent = ""
        Me.skbColCount.DataType = FZ_CustomControl.DATATYPE.STR
        Me.skbColCount.ForFileName = False
        Me.skbColCount.JapaneseEnabled = True
        Me.skbColCount.Location = New System.Drawing.Point(173, 47)
        Me.skbColCount.MaxLength = 255
        Me.skbColCount.MinLength = 0
        Me.skbColCount.MultiLine = False
        Me.skbColCount.Name = "skbColCount"
        Me.skbColCount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbColCount.ReadOnly = False
        Me.skbColCount.RefreshWindow = Nothing
        Me.skbColCount.Size = New System.Drawing.Size(143, 20)
        Me.skbColCount.StopChangeEvent = True
        Me.skbColCount.TabIndex = 16
        Me.skbColCount.Text = "SoftKeyboard1"
        Me.skbColCount.TextIdent = ""
        Me.skbColCount.TextIdentCaption = ""
        Me.skbColCount.TextString = ""
        Me.skbColCount.TransparentBackground = True
        Me.skbColCount.UnitNo = -1
        '
        'lblColWidth
        '
        Me.lblColWidth.BackColor = System.Drawing.SystemColors.Control
        Me.lblColWidth.DataIdent = ""
        Me.lblColWidth.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblColWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblColWidth.Location = New System.Drawing.Point(14, 73)
        Me.lblColWidth.Name = "lblColWidth"
        Me.lblColWidth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblColWidth.RefreshWindow = Nothing
        Me.lblColWidth.Size = New System.Drawing.Size(142, 20)
        Me.lblColWidth.StopChangeEvent = True
        Me.lblColWidth.TabIndex = 24
        Me.lblColWidth.Text = "Column width"
        Me.lblColWidth.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblColWidth.TextIdent = ""
        Me.lblColWidth.TransparentBackground = True
        Me.lblColWidth.UnitNo = -1
        '
        'grpMacro
        '
        Me.grpMacro.Controls.Add(Me.cbMacroType)
        Me.grpMacro.Controls.Add(Me.skUnitName)
        Me.grpMacro.Controls.Add(Me.lblMacroType)
        Me.grpMacro.Controls.Add(Me.lblUnitName)
        Me.grpMacro.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMacro.FrameWidth = 2
        Me.grpMacro.Location = New System.Drawing.Point(8, 8)
        Me.grpMacro.Name = "grpMacro"
        Me.grpMacro.Size = New System.Drawing.Size(330, 92)
        Me.grpMacro.TabIndex = 34
        Me.grpMacro.TextIdent = ""
        Me.grpMacro.TitleColor = System.Drawing.Color.Black
        Me.grpMacro.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpMacro.TitleText = "Macro"
        Me.grpMacro.TransparentBackground = False
        '
        'grpFormat
        '
        Me.grpFormat.Controls.Add(Me.skbRowHeight)
        Me.grpFormat.Controls.Add(Me.lblRowHeight)
        Me.grpFormat.Controls.Add(Me.skbColWidth)
        Me.grpFormat.Controls.Add(Me.lblRowCount)
        Me.grpFormat.Controls.Add(Me.skbRowCount)
        Me.grpFormat.Controls.Add(Me.lblColCount)
        Me.grpFormat.Controls.Add(Me.lblColWidth)
        Me.grpFormat.Controls.Add(Me.skbColCount)
        Me.grpFormat.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFormat.FrameWidth = 2
        Me.grpFormat.Location = New System.Drawing.Point(8, 104)
        Me.grpFormat.Name = "grpFormat"
        Me.grpFormat.Size = New System.Drawing.Size(330, 128)
        Me.grpFormat.TabIndex = 35
        Me.grpFormat.TextIdent = ""
        Me.grpFormat.TitleColor = System.Drawing.Color.Black
        Me.grpFormat.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpFormat.TitleText = "Format"
        Me.grpFormat.TransparentBackground = False
        '
        'skbRowHeight
        '
        Me.skbRowHeight.BackColor = System.Drawing.SystemColors.Control
        Me.skbRowHeight.Caption = " "
        Me.skbRowHeight.DataIdent = ""
        Me.skbRowHeight.DataType = FZ_CustomControl.DATATYPE.STR
        Me.skbRowHeight.ForFileName = False
        Me.skbRowHeight.JapaneseEnabled = True
        Me.skbRowHeight.Location = New System.Drawing.Point(173, 99)
        Me.skbRowHeight.MaxLength = 255
        Me.skbRowHeight.MinLength = 0
        Me.skbRowHeight.MultiLine = False
        Me.skbRowHeight.Name = "skbRowHeight"
        Me.skbRowHeight.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbRowHeight.ReadOnly = False
        Me.skbRowHeight.RefreshWindow = Nothing
        Me.skbRowHeight.Size = New System.Drawing.Size(143, 20)
        Me.skbRowHeight.StopChangeEvent = True
        Me.skbRowHeight.TabIndex = 32
        Me.skbRowHeight.Text = "SoftKeyboard1"
        Me.skbRowHeight.TextIdent = ""
        Me.skbRowHeight.TextIdentCaption = ""
        Me.skbRowHeight.TextString = ""
        Me.skbRowHeight.TransparentBackground = True
        Me.skbRowHeight.UnitNo = -1
        '
        'lblRowHeight
        '
        Me.lblRowHeight.BackColor = System.Drawing.SystemColors.Control
        Me.lblRowHeight.DataIdent = ""
        Me.lblRowHeight.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblRowHeight.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRowHeight.Location = New System.Drawing.Point(14, 99)
        Me.lblRowHeight.Name = "lblRowHeight"
        Me.lblRowHeight.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRowHeight.RefreshWindow = Nothing
        Me.lblRowHeight.Size = New System.Drawing.Size(142, 20)
        Me.lblRowHeight.StopChangeEvent = True
        Me.lblRowHeight.TabIndex = 31
        Me.lblRowHeight.Text = "Row height"
        Me.lblRowHeight.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRowHeight.TextIdent = ""
        Me.lblRowHeight.TransparentBackground = True
        Me.lblRowHeight.UnitNo = -1
        '
        'skbColWidth
        '
        Me.skbColWidth.BackColor = System.Drawing.SystemColors.Control
        Me.skbColWidth.Caption = " "
        Me.skbColWidth.DataIdent = ""
        Me.skbColWidth.DataType = FZ_CustomControl.DATATYPE.STR
        Me.skbColWidth.ForFileName = False
        Me.skbColWidth.JapaneseEnabled = True
        Me.skbColWidth.Location = New System.Drawing.Point(173, 73)
        Me.skbColWidth.MaxLength = 255
        Me.skbColWidth.MinLength = 0
        Me.skbColWidth.MultiLine = False
        Me.skbColWidth.Name = "skbColWidth"
        Me.skbColWidth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbColWidth.ReadOnly = False
        Me.skbColWidth.RefreshWindow = Nothing
        Me.skbColWidth.Size = New System.Drawing.Size(143, 20)
        Me.skbColWidth.StopChangeEvent = True
        Me.skbColWidth.TabIndex = 30
        Me.skbColWidth.Text = "SoftKeyboard1"
        Me.skbColWidth.TextIdent = ""
        Me.skbColWidth.TextIdentCaption = ""
        Me.skbColWidth.TextString = ""
        Me.skbColWidth.TransparentBackground = True
        Me.skbColWidth.UnitNo = -1
        '
        'grpCell
        '
        Me.grpCell.Controls.Add(Me.lblCellJudgeMax)
        Me.grpCell.Controls.Add(Me.skbCellJudgeMax)
        Me.grpCell.Controls.Add(Me.lblCellJudgeMin)
        Me.grpCell.Controls.Add(Me.skbCellJudgeMin)
        Me.grpCell.Controls.Add(Me.lblDataIdent)
        Me.grpCell.Controls.Add(Me.skbCellData)
        Me.grpCell.Controls.Add(Me.lblCellColor)
        Me.grpCell.Controls.Add(Me.skbCellColor)
        Me.grpCell.Controls.Add(Me.lblCellAlign)
        Me.grpCell.Controls.Add(Me.skbCellFormat)
        Me.grpCell.Controls.Add(Me.lblCellEdit)
        Me.grpCell.Controls.Add(Me.skbCellEdit)
        Me.grpCell.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCell.FrameWidth = 2
        Me.grpCell.Location = New System.Drawing.Point(344, 8)
        Me.grpCell.Name = "grpCell"
        Me.grpCell.Size = New System.Drawing.Size(375, 188)
        Me.grpCell.TabIndex = 36
        Me.grpCell.TextIdent = ""
        Me.grpCell.TitleColor = System.Drawing.Color.Black
        Me.grpCell.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpCell.TitleText = "Cell"
        Me.grpCell.TransparentBackground = False
        '
        'lblCellJudgeMax
        '
        Me.lblCellJudgeMax.BackColor = System.Drawing.SystemColors.Control
        Me.lblCellJudgeMax.DataIdent = ""
        Me.lblCellJudgeMax.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblCellJudgeMax.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCellJudgeMax.Location = New System.Drawing.Point(9, 152)
        Me.lblCellJudgeMax.Name = "lblCellJudgeMax"
        Me.lblCellJudgeMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCellJudgeMax.RefreshWindow = Nothing
        Me.lblCellJudgeMax.Size = New System.Drawing.Size(142, 20)
        Me.lblCellJudgeMax.StopChangeEvent = True
        Me.lblCellJudgeMax.TabIndex = 17
        Me.lblCellJudgeMax.Text = "Cell Judge Max"
        Me.lblCellJudgeMax.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCellJudgeMax.TextIdent = ""
        Me.lblCellJudgeMax.TransparentBackground = True
        Me.lblCellJudgeMax.UnitNo = -1
        '
        'skbCellJudgeMax
        '
        Me.skbCellJudgeMax.BackColor = System.Drawing.SystemColors.Control
        Me.skbCellJudgeMax.Caption = " "
        Me.skbCellJudgeMax.DataIdent = ""
        Me.skbCellJudgeMax.DataType = FZ_CustomControl.DATATYPE.STR
        Me.skbCellJudgeMax.ForFileName = False
        Me.skbCellJudgeMax.JapaneseEnabled = True
        Me.skbCellJudgeMax.Location = New System.Drawing.Point(216, 152)
        Me.skbCellJudgeMax.MaxLength = 255
        Me.skbCellJudgeMax.MinLength = 0
        Me.skbCellJudgeMax.MultiLine = False
        Me.skbCellJudgeMax.Name = "skbCellJudgeMax"
        Me.skbCellJudgeMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbCellJudgeMax.ReadOnly = False
        Me.skbCellJudgeMax.RefreshWindow = Nothing
        Me.skbCellJudgeMax.Size = New System.Drawing.Size(142, 20)
        Me.skbCellJudgeMax.StopChangeEvent = True
        Me.skbCellJudgeMax.TabIndex = 18
        Me.skbCellJudgeMax.TextIdent = ""
        Me.skbCellJudgeMax.TextIdentCaption = ""
        Me.skbCellJudgeMax.TextString = ""
        Me.skbCellJudgeMax.TransparentBackground = True
        Me.skbCellJudgeMax.UnitNo = -1
        '
        'lblCellJudgeMin
        '
        Me.lblCellJudgeMin.BackColor = System.Drawing.SystemColors.Control
        Me.lblCellJudgeMin.DataIdent = ""
        Me.lblCellJudgeMin.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblCellJudgeMin.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCellJudgeMin.Location = New System.Drawing.Point(9, 126)
        Me.lblCellJudgeMin.Name = "lblCellJudgeMin"
        Me.lblCellJudgeMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCellJudgeMin.RefreshWindow = Nothing
        Me.lblCellJudgeMin.Size = New System.Drawing.Size(142, 20)
        Me.lblCellJudgeMin.StopChangeEvent = True
        Me.lblCellJudgeMin.TabIndex = 15
        Me.lblCellJudgeMin.Text = "Cell Judge Min"
        Me.lblCellJudgeMin.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCellJudgeMin.TextIdent = ""
        Me.lblCellJudgeMin.TransparentBackground = True
        Me.lblCellJudgeMin.UnitNo = -1
        '
        'skbCellJudgeMin
        '
        Me.skbCellJudgeMin.BackColor = System.Drawing.SystemColors.Control
        Me.skbCellJudgeMin.Caption = " "
        Me.skbCellJudgeMin.DataIdent = ""
        Me.skbCellJudgeMin.DataType = FZ_CustomControl.DATATYPE.STR
        Me.skbCellJudgeMin.ForFileName = False
        Me.skbCellJudgeMin.JapaneseEnabled = True
        Me.skbCellJudgeMin.Location = New System.Drawing.Point(216, 126)
        Me.skbCellJudgeMin.MaxLength = 255
        Me.skbCellJudgeMin.MinLength = 0
        Me.skbCellJudgeMin.MultiLine = False
        Me.skbCellJudgeMin.Name = "skbCellJudgeMin"
        Me.skbCellJudgeMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbCellJudgeMin.ReadOnly = False
        Me.skbCellJudgeMin.RefreshWindow = Nothing
        Me.skbCellJudgeMin.Size = New System.Drawing.Size(142, 20)
        Me.skbCellJudgeMin.StopChangeEvent = True
        Me.skbCellJudgeMin.TabIndex = 16
        Me.skbCellJudgeMin.TextIdent = ""
        Me.skbCellJudgeMin.TextIdentCaption = ""
        Me.skbCellJudgeMin.TextString = ""
        Me.skbCellJudgeMin.TransparentBackground = True
        Me.skbCellJudgeMin.UnitNo = -1
        '
        'grpControl
        '
        Me.grpControl.Controls.Add(Me.pnlOptionEventParamList)
        Me.grpControl.Controls.Add(Me.lblControlID)
        Me.grpControl.Controls.Add(Me.nbControlID)
        Me.grpControl.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpControl.FrameWidth = 2
        Me.grpControl.Location = New System.Drawing.Point(344, 208)
        Me.grpControl.Name = "grpControl"
        Me.grpControl.Size = New System.Drawing.Size(375, 224)
        Me.grpControl.TabIndex = 37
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
        Me.pnlOptionEventParamList.Location = New System.Drawing.Point(15, 52)
        Me.pnlOptionEventParamList.Name = "pnlOptionEventParamList"
        Me.pnlOptionEventParamList.Padding = New System.Windows.Forms.Padding(6)
        Me.pnlOptionEventParamList.Size = New System.Drawing.Size(343, 160)
        Me.pnlOptionEventParamList.TabIndex = 20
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
        Me.lvOptionEventParamList.Size = New System.Drawing.Size(329, 146)
        Me.lvOptionEventParamList.TabIndex = 19
        Me.lvOptionEventParamList.UseCompatibleStateImageBehavior = False
        Me.lvOptionEventParamList.View = System.Windows.Forms.View.Details
        '
        'OpEventParamNoCol
        '
        Me.OpEventParamNoCol.Width = 130
        '
        'OpEventFuncCol
        '
        Me.OpEventFuncCol.Width = 150
        '
        'lblControlID
        '
        Me.lblControlID.BackColor = System.Drawing.SystemColors.Control
        Me.lblControlID.DataIdent = ""
        Me.lblControlID.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblControlID.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblControlID.Location = New System.Drawing.Point(7, 23)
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
        Me.nbControlID.DataType = FZ_CustomControl.DATATYPE.STR
        Me.nbControlID.DecimalDigits = 0
        Me.nbControlID.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.nbControlID.ForeColor = System.Drawing.Color.Black
        Me.nbControlID.Location = New System.Drawing.Point(214, 23)
        Me.nbControlID.MaxValue = 999.0R
        Me.nbControlID.Measurement = 0.0R
        Me.nbControlID.MinValue = 0.0R
        Me.nbControlID.Name = "nbControlID"
        Me.nbControlID.RefreshWindow = Nothing
        Me.nbControlID.Size = New System.Drawing.Size(142, 20)
        Me.nbControlID.StopChangeEvent = True
        Me.nbControlID.TabIndex = 0
        Me.nbControlID.Text = "NumericBox1"
        Me.nbControlID.TextIdent = ""
        Me.nbControlID.TransparentBackground = False
        Me.nbControlID.UnitNo = -1
        Me.nbControlID.Value = 0.0R
        '
        'grpFontSet
        '
        Me.grpFontSet.Controls.Add(Me.lblSample)
        Me.grpFontSet.Controls.Add(Me.cbFontStyleStrikeout)
        Me.grpFontSet.Controls.Add(Me.cbFontStyleUnderLine)
        Me.grpFontSet.Controls.Add(Me.cbFontStyleItalic)
        Me.grpFontSet.Controls.Add(Me.cbFontStyleBold)
        Me.grpFontSet.Controls.Add(Me.sldFontSize)
        Me.grpFontSet.Controls.Add(Me.lblFontStyle)
        Me.grpFontSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFontSet.FrameWidth = 2
        Me.grpFontSet.Location = New System.Drawing.Point(8, 440)
        Me.grpFontSet.Name = "grpFontSet"
        Me.grpFontSet.Size = New System.Drawing.Size(711, 128)
        Me.grpFontSet.TabIndex = 38
        Me.grpFontSet.TextIdent = ""
        Me.grpFontSet.TitleColor = System.Drawing.Color.Black
        Me.grpFontSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpFontSet.TitleText = "Font Set"
        Me.grpFontSet.TransparentBackground = False
        '
        'lblSample
        '
        Me.lblSample.Font = New System.Drawing.Font("ＭＳ ゴシック", 28.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblSample.Location = New System.Drawing.Point(373, 24)
        Me.lblSample.Name = "lblSample"
        Me.lblSample.Size = New System.Drawing.Size(308, 88)
        Me.lblSample.TabIndex = 24
        Me.lblSample.Text = "Sample"
        Me.lblSample.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSample.UseMnemonic = False
        '
        'cbFontStyleStrikeout
        '
        Me.cbFontStyleStrikeout.AutoSize = True
        Me.cbFontStyleStrikeout.DataIdent = ""
        Me.cbFontStyleStrikeout.DataType = FZ_CustomControl.DATATYPE.STR
        Me.cbFontStyleStrikeout.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbFontStyleStrikeout.Location = New System.Drawing.Point(240, 100)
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
        Me.cbFontStyleUnderLine.DataType = FZ_CustomControl.DATATYPE.STR
        Me.cbFontStyleUnderLine.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbFontStyleUnderLine.Location = New System.Drawing.Point(123, 100)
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
        Me.cbFontStyleItalic.DataType = FZ_CustomControl.DATATYPE.STR
        Me.cbFontStyleItalic.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbFontStyleItalic.Location = New System.Drawing.Point(240, 75)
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
        Me.cbFontStyleBold.DataType = FZ_CustomControl.DATATYPE.STR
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
        Me.sldFontSize.DataType = FZ_CustomControl.DATATYPE.STR
        Me.sldFontSize.DecimalDigits = 0
        Me.sldFontSize.Interval = 100
        Me.sldFontSize.LargeChange = 10.0R
        Me.sldFontSize.Location = New System.Drawing.Point(19, 26)
        Me.sldFontSize.MaxValue = 100.0R
        Me.sldFontSize.Measurement = 14.0R
        Me.sldFontSize.MinValue = 1.0R
        Me.sldFontSize.Name = "sldFontSize"
        Me.sldFontSize.PushMargin = CType(500, Short)
        Me.sldFontSize.RefreshWindow = Nothing
        Me.sldFontSize.Size = New System.Drawing.Size(293, 45)
        Me.sldFontSize.SliderStyle = FZ_CustomControl.ARRAYSTYLE.VERTICAL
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
        Me.lblFontStyle.DataType = FZ_CustomControl.DATATYPE.STR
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
        'grpState
        '
        Me.grpState.Controls.Add(Me.VarZOrder)
        Me.grpState.Controls.Add(Me.lblZOrder)
        Me.grpState.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpState.FrameWidth = 2
        Me.grpState.Location = New System.Drawing.Point(8, 376)
        Me.grpState.Name = "grpState"
        Me.grpState.Size = New System.Drawing.Size(330, 56)
        Me.grpState.TabIndex = 39
        Me.grpState.TextIdent = ""
        Me.grpState.TitleColor = System.Drawing.Color.Black
        Me.grpState.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpState.TitleText = "state"
        Me.grpState.TransparentBackground = False
        '
        'VarZOrder
        '
        Me.VarZOrder.Location = New System.Drawing.Point(176, 24)
        Me.VarZOrder.Name = "VarZOrder"
        Me.VarZOrder.ScopeFilter = "*"
        Me.VarZOrder.Size = New System.Drawing.Size(142, 20)
        Me.VarZOrder.TabIndex = 23
        Me.VarZOrder.Variable = ""
        '
        'lblZOrder
        '
        Me.lblZOrder.BackColor = System.Drawing.SystemColors.Control
        Me.lblZOrder.DataIdent = ""
        Me.lblZOrder.DataType = FZ_CustomControl.DATATYPE.STR
        Me.lblZOrder.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblZOrder.Location = New System.Drawing.Point(11, 24)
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
        'DataGrid_setting
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(728, 630)
        Me.Controls.Add(Me.grpState)
        Me.Controls.Add(Me.grpCell)
        Me.Controls.Add(Me.grpFontSet)
        Me.Controls.Add(Me.grpControl)
        Me.Controls.Add(Me.grpFormat)
        Me.Controls.Add(Me.grpMacro)
        Me.Controls.Add(Me.grpOperation)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "DataGrid_setting"
        Me.Text = "MDI_DataGrid_setting"
        Me.Controls.SetChildIndex(Me.grpOperation, 0)
        Me.Controls.SetChildIndex(Me.grpMacro, 0)
        Me.Controls.SetChildIndex(Me.grpFormat, 0)
        Me.Controls.SetChildIndex(Me.grpControl, 0)
        Me.Controls.SetChildIndex(Me.grpFontSet, 0)
        Me.Controls.SetChildIndex(Me.grpCell, 0)
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.grpState, 0)
        Me.grpOperation.ResumeLayout(False)
        Me.grpMacro.ResumeLayout(False)
        Me.grpFormat.ResumeLayout(False)
        Me.grpCell.ResumeLayout(False)
        Me.grpControl.ResumeLayout(False)
        Me.pnlOptionEventParamList.ResumeLayout(False)
        Me.grpFontSet.ResumeLayout(False)
        Me.grpFontSet.PerformLayout()
        Me.grpState.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpOperation As FZ_CustomControl.GroupPanel
    Friend WithEvents skbCellColor As FZ_CustomControl.SoftKeyboard
    Friend WithEvents skbCellData As FZ_CustomControl.SoftKeyboard
    Friend WithEvents skUnitName As FZ_CustomControl.SoftKeyboard
    Friend WithEvents cbMacroType As System.Windows.Forms.ComboBox
    Friend WithEvents lblCellColor As FZ_CustomControl.LabelEx
    Friend WithEvents lblDataIdent As FZ_CustomControl.LabelEx
    Friend WithEvents lblUnitName As FZ_CustomControl.LabelEx
    Friend WithEvents lblMacroType As FZ_CustomControl.LabelEx
    Friend WithEvents skbCellFormat As FZ_CustomControl.SoftKeyboard
    Friend WithEvents lblCellAlign As FZ_CustomControl.LabelEx
    Friend WithEvents skbCellEdit As FZ_CustomControl.SoftKeyboard
    Friend WithEvents lblCellEdit As FZ_CustomControl.LabelEx
    Friend WithEvents skbRowCount As FZ_CustomControl.SoftKeyboard
    Friend WithEvents lblColCount As FZ_CustomControl.LabelEx
    Friend WithEvents lblRowCount As FZ_CustomControl.LabelEx
    Friend WithEvents skbSelectedColumn As FZ_CustomControl.SoftKeyboard
    Friend WithEvents lblColSelected As FZ_CustomControl.LabelEx
    Friend WithEvents skbSeletedRow As FZ_CustomControl.SoftKeyboard
    Friend WithEvents lblRowSelected As FZ_CustomControl.LabelEx
    Friend WithEvents skbCellSelectCallback As FZ_CustomControl.SoftKeyboard
    Friend WithEvents lblCellSelectCallback As FZ_CustomControl.LabelEx
    Friend WithEvents skbColCount As FZ_CustomControl.SoftKeyboard
    Friend WithEvents lblColWidth As FZ_CustomControl.LabelEx
    Friend WithEvents skbCellEditCallback As FZ_CustomControl.SoftKeyboard
    Friend WithEvents lblCellEditCallback As FZ_CustomControl.LabelEx
    Friend WithEvents grpMacro As FZ_CustomControl.GroupPanel
    Friend WithEvents grpFormat As FZ_CustomControl.GroupPanel
    Friend WithEvents skbColWidth As FZ_CustomControl.SoftKeyboard
    Friend WithEvents grpCell As FZ_CustomControl.GroupPanel
    Friend WithEvents grpControl As FZ_CustomControl.GroupPanel
    Friend WithEvents lblControlID As FZ_CustomControl.LabelEx
    Friend WithEvents nbControlID As FZ_CustomControl.NumericBox
    Friend WithEvents skbRowHeight As FZ_CustomControl.SoftKeyboard
    Friend WithEvents lblRowHeight As FZ_CustomControl.LabelEx
    Friend WithEvents lblCellJudgeMin As FZ_CustomControl.LabelEx
    Friend WithEvents skbCellJudgeMin As FZ_CustomControl.SoftKeyboard
    Friend WithEvents lblCellJudgeMax As FZ_CustomControl.LabelEx
    Friend WithEvents skbCellJudgeMax As FZ_CustomControl.SoftKeyboard
    Friend WithEvents grpFontSet As FZ_CustomControl.GroupPanel
    Friend WithEvents cbFontStyleStrikeout As FZ_CustomControl.CheckBoxEx
    Friend WithEvents cbFontStyleUnderLine As FZ_CustomControl.CheckBoxEx
    Friend WithEvents cbFontStyleItalic As FZ_CustomControl.CheckBoxEx
    Friend WithEvents cbFontStyleBold As FZ_CustomControl.CheckBoxEx
    Friend WithEvents sldFontSize As FZ_CustomControl.SliderSet
    Friend WithEvents lblFontStyle As FZ_CustomControl.LabelEx
    Friend WithEvents lblSample As System.Windows.Forms.Label
    Friend WithEvents lvOptionEventParamList As System.Windows.Forms.ListView
    Friend WithEvents OpEventParamNoCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents OpEventFuncCol As System.Windows.Forms.ColumnHeader
    Friend WithEvents grpState As FZ_CustomControl.GroupPanel
    Friend WithEvents VarZOrder As VariableManager.Control.VariableSet
    Friend WithEvents lblZOrder As FZ_CustomControl.LabelEx
    Friend WithEvents pnlOptionEventParamList As System.Windows.Forms.Panel
End Class
