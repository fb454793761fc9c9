' Compares one scene's flow and variables with another SceneData and shows the differences in two
' grids, from which the user can copy the other scene's settings into this one. Compare runs
' ProgressDialog_DoWork as a background worker body. That body loads both scenes, reads unit data
' for the leading units whose identifiers match, sets per-parameter result flags and builds a
' sorted DataTable for the variable grid. The flow grid has no data source. Its rows are derived
' from expansion flags, which every toggle here changes in both scenes at once, so one row index
' names the same parameter in each.
Imports VariableManager

''' <summary>
''' Initialize must run before Compare so that the columns and event handlers exist on the grids.
''' Reset detaches exactly the handlers Initialize attached. Calling Initialize twice on the same
''' grids without Reset in between attaches every handler twice, because AddHandler does not check
''' for an existing subscription.
''' </summary>
Public Class SceneData
	Inherits TargetData

	''' <summary>
	''' Empty for a scene read from memory. When set, loadFile loads the file into scene slot ScnNo,
	''' and DoWork clears that slot again once the target's unit data has been read.
	''' </summary>
	Public FilePath As String
	''' <summary>
	''' Scene slot the external library is switched to before anything is read. For a file-backed
	''' instance it is an empty slot chosen at construction.
	''' </summary>
	Public ScnNo As Integer
	''' <summary>
	''' Comparison target assigned by Compare. DoWork, the merge handlers, the cell handlers and the
	''' search routines all read its lists, so Compare has to run before any of them.
	''' </summary>
	Private m_dstData As SceneData
	''' <summary>
	''' Unit identifiers in scene order, filled by loadFlowMemory. The common prefix of this list
	''' and the target's list decides how many units are compared. IsChangeFlow compares the list
	''' with the live scene to detect units added, removed or reordered.
	''' </summary>
	Private m_UnitIdentList As New List(Of String)
	''' <summary>
	''' Unit data built by LoadFlowUnitInfo. On the compared scene it holds only the matching
	''' prefix; on the target it holds every unit. For any i below the prefix length, index i
	''' therefore names the same unit in both lists.
	''' </summary>
	Private m_UnitList As New List(Of UnitData)
	''' <summary>
	''' Variables read by loadVariableMemory, looked up by exact name through GetVariableParameter
	''' and edited in place by the variable grid handlers.
	''' </summary>
	Private m_VariableParamList As New List(Of SceneVariableParameter)
	''' <summary>
	''' View over the name-sorted variable table built by CompareVariable; it becomes the variable
	''' grid's DataSource.
	''' </summary>
	Private m_dataView As DataView
    ''' <summary>
    ''' Set on a target scene once its unit data has been read, so later Compare calls reuse that
    ''' data instead of reading the scene or file again.
    ''' </summary>
    Private m_IsLoadedFile As Boolean = False
	''' <summary>
	''' Passed to the progress dialog and also reported as the final progress value at the end of
	''' DoWork.
	''' </summary>
	Private Const TMP_SCN_NO As Integer = 100

	''' <summary>
	''' Flow grid columns. FlowInitialize adds them in a fixed order that puts colFlowName at index
	''' 3, the column the search routines select.
	''' </summary>
	Private colFlowExpandUnit As New DataGridViewButtonColumn
	Private colFlowExpand As New DataGridViewButtonColumn
	Private colFlowExpandSub As New DataGridViewButtonColumn
	Private colFlowName As New DataGridViewTextBoxColumn
	Private colFlowSrcVariable As New DataGridViewTextBoxColumn
	Private colFlowVariableSet As New DataGridViewButtonColumn
	Private colFlowDstVariable As New DataGridViewTextBoxColumn
	Private colFlowSrcValue As New DataGridViewTextBoxColumn
	Private colFlowValueSet As New DataGridViewButtonColumn
	Private colFlowDstValue As New DataGridViewTextBoxColumn
	Private colFlowDescription As New DataGridViewTextBoxColumn
	Private colFlowMerge As New DataGridViewButtonColumn
	Private colFlowResult As New DataGridViewTextBoxColumn

    ''' <summary>
    ''' Variable grid columns. Each bound column's Name is also its DataPropertyName and the name of
    ''' the matching DataTable column built in CompareVariable, so renaming either side breaks the
    ''' binding. The six result columns are never added to the grid and exist only in that table.
    ''' </summary>
    Private colVariableName As New DataGridViewTextBoxColumn
    Private colVariableSrcType As New DataGridViewTextBoxColumn
    Private colVariableTypeSet As New DataGridViewButtonColumn
    Private colVariableSrcElement As New DataGridViewTextBoxColumn
    Private colVariableElementSet As New DataGridViewButtonColumn
    Private colVariableSrcIniVal As New DataGridViewTextBoxColumn
    Private colVariableIniValSet As New DataGridViewButtonColumn
    Private colVariableSrcVal As New DataGridViewTextBoxColumn
    Private colVariableValSet As New DataGridViewButtonColumn
    Private colVariableDstType As New DataGridViewTextBoxColumn
    Private colVariableDstElement As New DataGridViewTextBoxColumn
    Private colVariableDstIniVal As New DataGridViewTextBoxColumn
    Private colVariableDstVal As New DataGridViewTextBoxColumn
    Private colVariableSrcComment As New DataGridViewTextBoxColumn
    Private colVariableDstComment As New DataGridViewTextBoxColumn
    Private colVariableCommentSet As New DataGridViewButtonColumn
    Private colVariableTypeResult As New DataGridViewTextBoxColumn
    Private colVariableElementResult As New DataGridViewTextBoxColumn
    Private colVariableIniValResult As New DataGridViewTextBoxColumn
    Private colVariableValResult As New DataGridViewTextBoxColumn
    Private colVariableCommentResult As New DataGridViewTextBoxColumn
    Private colVariableMerge As New DataGridViewButtonColumn
    Private colVariableResult As New DataGridViewTextBoxColumn

	''' <summary>
	''' Kind of a flow grid row. The values 0, 1 and 2 are also compared as plain literals in
	''' several methods (paramKind = 1 means inputs), so the members must not be renumbered.
	''' </summary>
	Private Enum RowKind
        UnitTitle = 0
        InParam
        OutParam
    End Enum

	''' <summary>
	''' Set while the handlers write cells themselves, so variableDataGridView_CellValueChanged
	''' ignores those writes instead of pushing them back into the variable.
	''' </summary>
	Private isCellValChanging As Boolean = False
	''' <summary>
	''' The gray read-only look, the white editable look and the control-coloured button look. They
	''' are used as column defaults and reused by SetFlowDefaultStyle to restore unhighlighted
	''' colours.
	''' </summary>
	Private cellStyle As New DataGridViewCellStyle
	Private valueCellStyle As New DataGridViewCellStyle
	Private valueSetCellStyle As New DataGridViewCellStyle
	''' <summary>
	''' These fonts are created lazily from the grid's own font on the first formatting call and
	''' then reused for every later cell.
	''' </summary>
	Private variableRegularFont As System.Drawing.Font
	Private flowRegularFont As System.Drawing.Font
	Private flowTitleFont As System.Drawing.Font

    ''' <summary>
    ''' For a scene held in memory. An editable scene is read later, inside DoWork. A read-only one
    ''' is read right away, so its lists are filled before it serves as a comparison target.
    ''' </summary>
    Public Sub New(ByVal sceneNo As Integer, ByVal isEditable As Boolean)
        Me.ScnNo = sceneNo
        Me.m_isEditable = isEditable
        Me.FilePath = ""
        m_IsLoadedFile = False
        Me.initializeDataGridViewColumn()
        If isEditable = False Then
            Me.loadMemory()
        End If
	End Sub

	''' <summary>
	''' For a scene stored in a file. The instance is never editable, and its scene number is an
	''' empty slot taken from the library, so loading the file does not overwrite an occupied scene.
	''' </summary>
	Public Sub New(ByVal path As String)
        Me.m_isEditable = False
        Me.FilePath = path
        m_IsLoadedFile = False
        Me.initializeDataGridViewColumn()
		Me.ScnNo = ExternalLibAccessor.GetLastEmptySceneNo()
	End Sub

    ''' <summary>
    ''' Only configures column objects and shared styles; nothing is attached to a grid until
    ''' FlowInitialize and VariableInitialize add the columns. Header captions come from
    ''' ExternalLibAccessor.GetText, so that accessor is called during construction.
    ''' </summary>
    Private Sub initializeDataGridViewColumn()
        cellStyle.BackColor = Color.LightGray
        cellStyle.ForeColor = Color.Black
        cellStyle.SelectionForeColor = Color.White
        valueCellStyle.BackColor = Color.White
        valueCellStyle.ForeColor = Color.Black
        valueCellStyle.SelectionForeColor = Color.White
        valueSetCellStyle.BackColor = SystemColors.Control
        valueSetCellStyle.ForeColor = SystemColors.ControlText
        valueSetCellStyle.SelectionForeColor = Color.White

        '表示項目設定機能 Start
        '変換項目名()
        colVariableName.HeaderText = ExternalLibAccessor.GetText("VariableName")
        ' This Name is also the DataTable column that CellContentClick, CellFormatting and the
        ' search routines read.
        colVariableName.Name = "Name"
        colVariableName.DataPropertyName = colVariableName.Name
        colVariableName.ReadOnly = True
        colVariableName.SortMode = DataGridViewColumnSortMode.NotSortable
        colVariableName.MaxInputLength = 100
        colVariableName.FillWeight = 180
        colVariableName.Width = 180
        colVariableName.DefaultCellStyle = cellStyle
        colVariableName.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        '元_種類, 幅120 -> 130
		colVariableSrcType.HeaderText = ExternalLibAccessor.GetText("VariableType")
        colVariableSrcType.Name = "Type"
        colVariableSrcType.DataPropertyName = colVariableSrcType.Name
        colVariableSrcType.ReadOnly = True
        colVariableSrcType.SortMode = DataGridViewColumnSortMode.NotSortable
        colVariableSrcType.FillWeight = 130
        colVariableSrcType.Width = 130
        colVariableSrcType.DefaultCellStyle = cellStyle
        ' Pink headers mark this scene's columns and light blue headers mark the target's columns.
        colVariableSrcType.HeaderCell.Style.BackColor = Color.Pink

        '元_要素
		colVariableSrcElement.HeaderText = ExternalLibAccessor.GetText("Element")
        colVariableSrcElement.Name = "Element"
        colVariableSrcElement.DataPropertyName = colVariableSrcElement.Name
        colVariableSrcElement.ReadOnly = True
        colVariableSrcElement.SortMode = DataGridViewColumnSortMode.NotSortable
        colVariableSrcElement.FillWeight = 90
        colVariableSrcElement.Width = 90
        colVariableSrcElement.DefaultCellStyle = cellStyle
        colVariableSrcElement.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        colVariableSrcElement.HeaderCell.Style.BackColor = Color.Pink

        '元_種類ボタン
        colVariableTypeSet.Text = "..."
		colVariableTypeSet.Resizable = DataGridViewTriState.False
        '表示設定_変換設定(種類)幅40 -> 24
        colVariableTypeSet.FillWeight = 24
        colVariableTypeSet.Width = 24
        ' UseColumnTextForButtonValue makes every row show the column Text without needing a bound
        ' value.
        colVariableTypeSet.UseColumnTextForButtonValue = True
        colVariableTypeSet.DefaultCellStyle = valueSetCellStyle
        colVariableTypeSet.FlatStyle = FlatStyle.Popup
        colVariableTypeSet.HeaderCell.Style.BackColor = Color.Pink

        '元_要素ボタン
        colVariableElementSet.Text = "..."
		colVariableElementSet.Resizable = DataGridViewTriState.False
        '表示設定_変換設定(要素)幅40 -> 24
        colVariableElementSet.FillWeight = 24
        colVariableElementSet.Width = 24
        colVariableElementSet.UseColumnTextForButtonValue = True
        colVariableElementSet.DefaultCellStyle = valueSetCellStyle
        colVariableElementSet.FlatStyle = FlatStyle.Popup
        colVariableElementSet.HeaderCell.Style.BackColor = Color.Pink

        'すべて設定
        colVariableCommentSet.Text = "..."
		colVariableCommentSet.Resizable = DataGridViewTriState.False
		colVariableCommentSet.FillWeight = 28
		colVariableCommentSet.Width = 28
        colVariableCommentSet.UseColumnTextForButtonValue = True
        colVariableCommentSet.DefaultCellStyle = valueSetCellStyle
        colVariableCommentSet.FlatStyle = FlatStyle.Popup
        colVariableCommentSet.HeaderCell.Style.BackColor = Color.Pink

        '元_初期値
		colVariableSrcIniVal.HeaderText = ExternalLibAccessor.GetText("IniVal")
        colVariableSrcIniVal.Name = "SrcIniVal"
		colVariableSrcIniVal.DataPropertyName = colVariableSrcIniVal.Name
        '変数ビルダ文字数制限     1024->255->1024へ修正
        colVariableSrcIniVal.MaxInputLength = 1024
		colVariableSrcIniVal.ReadOnly = False
		colVariableSrcIniVal.SortMode = DataGridViewColumnSortMode.NotSortable
		colVariableSrcIniVal.FillWeight = 70
		colVariableSrcIniVal.Width = 70
		colVariableSrcIniVal.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
		colVariableSrcIniVal.HeaderCell.Style.BackColor = Color.Pink

        ' 元_初期値ボタン
        colVariableIniValSet.Text = "..."
		colVariableIniValSet.Resizable = DataGridViewTriState.False
        '表示設定_変換設定(初期値)幅40 -> 24
		colVariableIniValSet.FillWeight = 24
		colVariableIniValSet.Width = 24
        colVariableIniValSet.UseColumnTextForButtonValue = True
        colVariableIniValSet.DefaultCellStyle = valueSetCellStyle
        colVariableIniValSet.FlatStyle = FlatStyle.Popup
        colVariableIniValSet.HeaderCell.Style.BackColor = Color.Pink

        '元_値
		colVariableSrcVal.HeaderText = ExternalLibAccessor.GetText("Val")
		colVariableSrcVal.Name = "SrcVal"
		colVariableSrcVal.DataPropertyName = colVariableSrcVal.Name
		colVariableSrcVal.MaxInputLength = 1024
		colVariableSrcVal.ReadOnly = False
		colVariableSrcVal.SortMode = DataGridViewColumnSortMode.NotSortable
        colVariableSrcVal.FillWeight = 70
        colVariableSrcVal.Width = 70
        colVariableSrcVal.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
		colVariableSrcVal.HeaderCell.Style.BackColor = Color.Pink

        '元_値ボタン
		colVariableValSet.Text = "..."
		colVariableValSet.Resizable = DataGridViewTriState.False
        colVariableValSet.FillWeight = 24
        colVariableValSet.Width = 24
        colVariableValSet.UseColumnTextForButtonValue = True
        colVariableValSet.DefaultCellStyle = valueSetCellStyle
        colVariableValSet.FlatStyle = FlatStyle.Popup
        colVariableValSet.HeaderCell.Style.BackColor = Color.Pink

        '先_種類, 幅120 -> 130
		colVariableDstType.HeaderText = ExternalLibAccessor.GetText("VariableType")
		colVariableDstType.Name = "DstType"
		colVariableDstType.DataPropertyName = colVariableDstType.Name
		colVariableDstType.ReadOnly = True
		colVariableDstType.SortMode = DataGridViewColumnSortMode.NotSortable
		colVariableDstType.FillWeight = 130
		colVariableDstType.Width = 130
		colVariableDstType.DefaultCellStyle = cellStyle
		colVariableDstType.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
		colVariableDstType.HeaderCell.Style.BackColor = Color.LightBlue


        '先_要素
		colVariableDstElement.HeaderText = ExternalLibAccessor.GetText("Element")
		colVariableDstElement.Name = "DstElement"
		colVariableDstElement.DataPropertyName = colVariableDstElement.Name
		colVariableDstElement.ReadOnly = True
		colVariableDstElement.SortMode = DataGridViewColumnSortMode.NotSortable
		colVariableDstElement.FillWeight = 90
		colVariableDstElement.Width = 90
		colVariableDstElement.DefaultCellStyle = cellStyle
		colVariableDstElement.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
		colVariableDstElement.HeaderCell.Style.BackColor = Color.LightBlue

        '先_初期値
		colVariableDstIniVal.HeaderText = ExternalLibAccessor.GetText("IniVal")
		colVariableDstIniVal.Name = "DstIniVal"
		colVariableDstIniVal.DataPropertyName = colVariableDstIniVal.Name
		colVariableDstIniVal.MaxInputLength = 1024
		colVariableDstIniVal.ReadOnly = True
		colVariableDstIniVal.SortMode = DataGridViewColumnSortMode.NotSortable
		colVariableDstIniVal.FillWeight = 70
		colVariableDstIniVal.Width = 70
		colVariableDstIniVal.DefaultCellStyle = cellStyle
		colVariableDstIniVal.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
		colVariableDstIniVal.HeaderCell.Style.BackColor = Color.LightBlue

        '先_値
		colVariableDstVal.HeaderText = ExternalLibAccessor.GetText("Val")
		colVariableDstVal.Name = "DstVal"
		colVariableDstVal.DataPropertyName = colVariableDstVal.Name
		colVariableDstVal.MaxInputLength = 1024
		colVariableDstVal.ReadOnly = True
		colVariableDstVal.SortMode = DataGridViewColumnSortMode.NotSortable
		colVariableDstVal.FillWeight = 70
		colVariableDstVal.Width = 70
		colVariableDstVal.DefaultCellStyle = cellStyle
		colVariableDstVal.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
		colVariableDstVal.HeaderCell.Style.BackColor = Color.LightBlue

        '元_コメント
		colVariableSrcComment.HeaderText = ExternalLibAccessor.GetText("Comment")
        colVariableSrcComment.Name = "SrcComment"
        colVariableSrcComment.DataPropertyName = colVariableSrcComment.Name
        colVariableSrcComment.MaxInputLength = 200
        colVariableSrcComment.ReadOnly = False
        colVariableSrcComment.SortMode = DataGridViewColumnSortMode.NotSortable
        colVariableSrcComment.FillWeight = 160
		colVariableSrcComment.Width = 160
        colVariableSrcComment.HeaderCell.Style.BackColor = Color.Pink

        '先_コメント
		colVariableDstComment.HeaderText = ExternalLibAccessor.GetText("Comment")
		colVariableDstComment.Name = "DstComment"
		colVariableDstComment.DataPropertyName = colVariableDstComment.Name
		colVariableDstComment.MaxInputLength = 200
		colVariableDstComment.ReadOnly = True
		colVariableDstComment.SortMode = DataGridViewColumnSortMode.NotSortable
        '表示設定_フロー(タイトル)幅120 -> 160
		colVariableDstComment.FillWeight = 160
		colVariableDstComment.Width = 160
		colVariableDstComment.DefaultCellStyle = cellStyle
		colVariableDstComment.HeaderCell.Style.BackColor = Color.LightBlue
        ' MinimumWidth together with Fill lets this last visible column absorb spare width without
        ' shrinking below 160.
        colVariableDstComment.MinimumWidth = 160
        colVariableDstComment.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        '採用ボタン
        colVariableMerge.Text = "<-"
		colVariableMerge.Resizable = DataGridViewTriState.False
		colVariableMerge.FillWeight = 28
		colVariableMerge.Width = 28
        colVariableMerge.UseColumnTextForButtonValue = True
        colVariableMerge.DefaultCellStyle = valueSetCellStyle
        colVariableMerge.FlatStyle = FlatStyle.Popup
        '表示項目設定機能 End

        '非表示列_種類比較結果
        colVariableTypeResult.Name = "TypeResult"
        colVariableTypeResult.Visible = False

        '非表示列_要素比較結果
        colVariableElementResult.Name = "ElementResult"
        colVariableElementResult.Visible = False

        '非表示列_初期値比較結果
        colVariableIniValResult.Name = "IniValResult"
        colVariableIniValResult.Visible = False

        '非表示列_値比較結果
        colVariableValResult.Name = "ValResult"
        colVariableValResult.Visible = False

        '非表示列_コメント比較結果
        colVariableCommentResult.Name = "CommentResult"
        colVariableCommentResult.Visible = False

        '非表示列_比較結果
        colVariableResult.Name = "Result"
        colVariableResult.Visible = False

        '表示項目設定機能 Start
		colFlowExpandUnit.Resizable = DataGridViewTriState.False
		colFlowExpandUnit.FillWeight = 20
		colFlowExpandUnit.Width = 20
		colFlowExpandUnit.DefaultCellStyle = cellStyle
		colFlowExpandUnit.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		colFlowExpandUnit.FlatStyle = FlatStyle.Popup

        Me.colFlowExpand.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		Me.colFlowExpand.FillWeight = 20
		Me.colFlowExpand.Width = 20
		Me.colFlowExpand.DefaultCellStyle = cellStyle
        Me.colFlowExpand.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.colFlowExpand.FlatStyle = System.Windows.Forms.FlatStyle.Popup

        Me.colFlowExpandSub.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colFlowExpandSub.FillWeight = 20
        Me.colFlowExpandSub.Width = 20
		Me.colFlowExpandSub.DefaultCellStyle = cellStyle
		Me.colFlowExpandSub.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		Me.colFlowExpandSub.FlatStyle = System.Windows.Forms.FlatStyle.Popup

        '変換項目名()
        Me.colFlowName.HeaderText = ExternalLibAccessor.GetText("ParameterName")
        Me.colFlowName.FillWeight = 129
        Me.colFlowName.Width = 129
        Me.colFlowName.DefaultCellStyle = Me.cellStyle
        Me.colFlowName.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		Me.colFlowName.SortMode = DataGridViewColumnSortMode.NotSortable


		'元_変数
		Me.colFlowSrcVariable.HeaderText = ExternalLibAccessor.GetText("Variable")
		Me.colFlowSrcVariable.FillWeight = 105
		Me.colFlowSrcVariable.Width = 105
		Me.colFlowSrcVariable.DefaultCellStyle = Me.valueCellStyle
		Me.colFlowSrcVariable.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		Me.colFlowSrcVariable.SortMode = DataGridViewColumnSortMode.NotSortable
		Me.colFlowSrcVariable.HeaderCell.Style.BackColor = System.Drawing.Color.Pink

		'元_変数ボタン
        Me.colFlowVariableSet.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		Me.colFlowVariableSet.FillWeight = 24
		Me.colFlowVariableSet.Width = 24
		Me.colFlowVariableSet.DefaultCellStyle = Me.valueSetCellStyle
		Me.colFlowVariableSet.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		Me.colFlowVariableSet.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.colFlowVariableSet.HeaderCell.Style.BackColor = System.Drawing.Color.Pink

		'先_変数
		Me.colFlowDstVariable.HeaderText = ExternalLibAccessor.GetText("Variable")
		Me.colFlowDstVariable.FillWeight = 105
		Me.colFlowDstVariable.Width = 105
		Me.colFlowDstVariable.DefaultCellStyle = Me.cellStyle
		Me.colFlowDstVariable.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		Me.colFlowDstVariable.SortMode = DataGridViewColumnSortMode.NotSortable
		Me.colFlowDstVariable.HeaderCell.Style.BackColor = System.Drawing.Color.LightBlue

		'元_値
		Me.colFlowSrcValue.HeaderText = ExternalLibAccessor.GetText("Val")
		Me.colFlowSrcValue.FillWeight = 80
		Me.colFlowSrcValue.Width = 80
		Me.colFlowSrcValue.DefaultCellStyle = Me.valueCellStyle
		Me.colFlowSrcValue.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		Me.colFlowSrcValue.SortMode = DataGridViewColumnSortMode.NotSortable
		Me.colFlowSrcValue.HeaderCell.Style.BackColor = System.Drawing.Color.Pink


		'元_値ボタン
        Me.colFlowValueSet.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
		Me.colFlowValueSet.FillWeight = 28
		Me.colFlowValueSet.Width = 28
		Me.colFlowValueSet.DefaultCellStyle = Me.valueSetCellStyle
		Me.colFlowValueSet.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
		Me.colFlowValueSet.FlatStyle = System.Windows.Forms.FlatStyle.Popup
		Me.colFlowValueSet.HeaderCell.Style.BackColor = System.Drawing.Color.Pink

		'先_値
		Me.colFlowDstValue.HeaderText = ExternalLibAccessor.GetText("Val")
		Me.colFlowDstValue.FillWeight = 80
		Me.colFlowDstValue.Width = 80
		Me.colFlowDstValue.DefaultCellStyle = Me.cellStyle
		Me.colFlowDstValue.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		Me.colFlowDstValue.SortMode = DataGridViewColumnSortMode.NotSortable
		Me.colFlowDstValue.HeaderCell.Style.BackColor = System.Drawing.Color.LightBlue

        '元_説明
        Me.colFlowDescription.HeaderText = ExternalLibAccessor.GetText("Comment")
        '表示設定_フロー(コメント)幅 200->300
        Me.colFlowDescription.FillWeight = 300
		Me.colFlowDescription.Width = 300
		Me.colFlowDescription.DefaultCellStyle = Me.cellStyle
		Me.colFlowDescription.DefaultCellStyle.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		Me.colFlowDescription.SortMode = DataGridViewColumnSortMode.NotSortable
        Me.colFlowDescription.MinimumWidth = 160
		Me.colFlowDescription.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill


		'表示設定_フロー(操作ボタン)ボタン大きさ 30 -> 28
		Me.colFlowMerge.Text = "<-"
        Me.colFlowMerge.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colFlowMerge.FillWeight = 28
        Me.colFlowMerge.Width = 28
        Me.colFlowMerge.UseColumnTextForButtonValue = True
        Me.colFlowMerge.DefaultCellStyle = Me.valueSetCellStyle
        Me.colFlowMerge.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        '表示項目設定機能 End

        Me.colFlowResult.Name = "Result"
        Me.colFlowResult.Visible = False

    End Sub

    ''' <summary>
    ''' Attaches columns and handlers to both grids. VariableInitialize dereferences targetGrid2, so
    ''' a variable grid has to be passed here even though the parameter is optional.
    ''' </summary>
    Public Overrides Sub Initialize(ByRef targetGrid As DataGridView, Optional ByRef targetGrid2 As DataGridView = Nothing)
        Me.FlowInitialize(targetGrid)
        Me.VariableInitialize(targetGrid2)
    End Sub

    ''' <summary>
    ''' Detaches the handlers attached by Initialize. Call it before initialising the same grids
    ''' again or handing them to another SceneData.
    ''' </summary>
    Public Overrides Sub Reset(ByRef targetGrid As DataGridView, Optional ByRef targetGrid2 As DataGridView = Nothing)
        Me.FlowResetHandler(targetGrid)
        Me.VariablewResetHandler(targetGrid2)
    End Sub

	''' <summary>
	''' Runs the loading and comparison under a progress dialog, then updates the grids according to
	''' the worker's result. OK repaints both grids and Abort leaves them untouched. Any other
	''' result, which is a user cancel, binds an empty variable table.
	''' </summary>
	Public Overrides Sub Compare(ByVal dstData As TargetData, ByRef targetGrid As DataGridView, Optional ByRef targetGrid2 As DataGridView = Nothing)
        Dim rtn As DialogResult

		' Throws if dstData is any TargetData other than SceneData.
		m_dstData = CType(dstData, SceneData)

		' Emptying the flow grid first stops it from requesting cells from unit lists that the
		' worker is about to clear and refill.
		targetGrid.RowCount = 0

		' ProgressDialog_DoWork is the worker body. Its e.Result becomes dlg.Result, which is read
		' below.
		Dim dlg As New SettingComparer.ProgressDialog(ExternalLibAccessor.GetText("LoadCompareDataTitle"), AddressOf ProgressDialog_DoWork, TMP_SCN_NO)
		rtn = dlg.ShowDialog(Me.parent)
		' The dialog's own return value is replaced by the worker's result, which DoWork sets to
		' OK, Abort or Cancel.
		rtn = CType(dlg.Result, DialogResult)
        If rtn = DialogResult.Abort Then
            dlg.Dispose()
            Exit Sub
        End If
        dlg.Dispose()

		If rtn = DialogResult.Abort Then
			Exit Sub
		ElseIf rtn = DialogResult.OK Then
			' The flow grid is refreshed before the variable grid. The variable grid is skipped
			' when no second grid was passed.
			Me.FlowDataGridUpdate(targetGrid)
			If targetGrid2 IsNot Nothing Then
				Me.VariableDataGridUpdate(targetGrid2)
			End If

		Else '中断
            StatusManager.Cancel("MessageCancelLoadData", Nothing)

            '空のデータセットを作成
            Dim dv As DataView
            Dim dt As DataTable
            Dim dtSelectAllRow() As DataRow

            Dim dtEmpty As New DataTable

            'DataTable data structure:
            '0:Name, 1:Type, 2:Element, 3:IniVal, 4:Val, 5:Comment, 6:DstType, 7:DstElement, 8:DstIniVal, 9:DstVal, 10:DstComment, 11:Type_Result
            '12:Element_Result, 13:IniVal_Result, 14:Val_Result, 15:Comment_Result, 16:Result
            dtEmpty.Columns.Add(Me.colVariableName.Name)
            dtEmpty.Columns.Add(Me.colVariableSrcType.Name, GetType(VariableManager.VariableType))
            dtEmpty.Columns.Add(Me.colVariableSrcElement.Name)
            dtEmpty.Columns.Add(Me.colVariableSrcIniVal.Name)
            dtEmpty.Columns.Add(Me.colVariableSrcVal.Name)
            dtEmpty.Columns.Add(Me.colVariableSrcComment.Name)

            dtEmpty.Columns.Add(Me.colVariableDstType.Name, GetType(VariableManager.VariableType))
            dtEmpty.Columns.Add(Me.colVariableDstElement.Name)
            dtEmpty.Columns.Add(Me.colVariableDstIniVal.Name)
            dtEmpty.Columns.Add(Me.colVariableDstVal.Name)
            dtEmpty.Columns.Add(Me.colVariableDstComment.Name)

            dtEmpty.Columns.Add(Me.colVariableTypeResult.Name)
            dtEmpty.Columns.Add(Me.colVariableElementResult.Name)
            dtEmpty.Columns.Add(Me.colVariableIniValResult.Name)
            dtEmpty.Columns.Add(Me.colVariableValResult.Name)
            dtEmpty.Columns.Add(Me.colVariableCommentResult.Name)
            dtEmpty.Columns.Add(Me.colVariableResult.Name)

            dtEmpty.Columns.Add("Visible")

            'ソート
            dtSelectAllRow = CType(dtEmpty.Select(Nothing, "Name ASC").Clone, DataRow())

            dt = New DataTable
            dt = dtEmpty.Clone

            For Each dr As DataRow In dtSelectAllRow
                dt.ImportRow(dr)
            Next

            m_dataView = New DataView(dt)

            m_dataView.RowFilter = "Visible = true"

            If targetGrid2 IsNot Nothing Then
                ' The old view is disposed only after the grid has switched to the new one, so the
                ' grid never holds a disposed source.
                dv = CType(targetGrid2.DataSource, DataView)
                targetGrid2.DataSource = m_dataView
                If dv IsNot Nothing Then
                    dv.Dispose()
                End If
            End If
        End If
	End Sub

	''' <summary>
	''' tabIndex 0 searches the flow grid; any other value searches the variable grid.
	''' </summary>
	Public Overrides Sub SearchUp(ByRef targetGrid As DataGridView, Optional ByRef targetGrid2 As DataGridView = Nothing, Optional ByVal tabIndex As Integer = 0)
		If tabIndex = 0 Then
			Me.FlowSearchUp(targetGrid)
        Else
            Me.VariableSearchUp(targetGrid2)
        End If
	End Sub

	''' <summary>
	''' Same tab rule as SearchUp: 0 searches the flow grid and any other value the variable grid.
	''' </summary>
	Public Overrides Sub SearchDown(ByRef targetGrid As DataGridView, Optional ByRef targetGrid2 As DataGridView = Nothing, Optional ByVal tabIndex As Integer = 0)
		If tabIndex = 0 Then
			Me.FlowSearchDown(targetGrid)
        Else
            Me.VariableSearchDown(targetGrid2)
        End If
	End Sub


	''' <summary>
	''' Worker body. Order matters: the target's file must be loaded before its identifiers exist,
	''' and both identifier lists must exist before the matching prefix is counted. Unit data must
	''' then be read before CompareFlow runs. Progress runs from 0 to 50 while units load and from
	''' 50 to 100 while variables are compared.
	''' </summary>
	Private Sub ProgressDialog_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)
		Dim bw As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)

		'----どうも・・・DLL呼び出しスレッドのセーフティに難がある
		ExternalLibAccessor.Initialize()

		'最初の進捗状況(動作確認用)
		sender.ReportProgress(0, 0.ToString & ExternalLibAccessor.GetText("LoadCompareDataProgress"))

		' 読み込むシーンがファイルで未ロードなら・・
		If m_dstData.FilePath <> "" And m_dstData.m_IsLoadedFile = False Then
			If Not m_dstData.loadFile() Then
				e.Result = DialogResult.Abort
				Return
			End If
		End If

		' Editable scenes are read from the live scene. Read-only scenes are read through
		' loadFile.
		If m_isEditable = True Then
			' メモリから読み込む
			If (Not Me.loadMemory) Then
				e.Result = DialogResult.Abort
				Return
			End If
		Else
			'ファイルから読み込む
			If (Not Me.loadFile) Then
				e.Result = DialogResult.Abort
				Return
			End If
		End If

		' ユニットデータに displayNoの情報を追記するためにフロー情報を読み込みなおす
		Dim LoadResult As Boolean
		' Number of leading units whose identifiers are identical in both scenes; only these units
		' are compared. Example: identifiers A,B,C here and A,B,D,E in the target give 2.
		Dim unitSameActionCnt As Integer = Me.GetFlowDisplayUnitCount()

		'進捗率が右往左往する原因となっている統合されたユニット(追加仕様)も進捗率に加味
		If m_dstData.m_IsLoadedFile = False Then
			' The target reads all of its units at progress offset 0. With a prefix of 3 and 5
			' target units, totalNum is 8. The target's units then report 0 to 25 percent, and
			' this scene's units, offset by 5, report about 31 to 44.
			LoadResult = m_dstData.LoadFlowUnitInfo(m_dstData.m_UnitIdentList.Count, unitSameActionCnt + m_dstData.m_UnitIdentList.Count, 0, CType(sender, System.ComponentModel.BackgroundWorker), e)
			If m_dstData.FilePath <> "" Then   'ファイルから読み込んだ場合
				' The temporary scene slot holding the file is cleared once its unit data has been
				' read into m_UnitList.
				ExternalLibAccessor.ClearScene(m_dstData.ScnNo)
			End If
			If LoadResult = False Then
				e.Result = DialogResult.Abort
				Return
			End If
			' LoadFlowUnitInfo returns True on cancellation and only sets e.Cancel, so the cancel
			' has to be checked separately from the load result.
			If e.Cancel = True Then
				e.Result = DialogResult.Cancel
				Return
			End If

			' Later Compare calls skip this block and reuse the target's unit data.
			m_dstData.m_IsLoadedFile = True
		End If

		'フロー比較元先
		LoadResult = Me.LoadFlowUnitInfo(unitSameActionCnt, unitSameActionCnt + m_dstData.m_UnitIdentList.Count, m_dstData.m_UnitIdentList.Count, CType(sender, System.ComponentModel.BackgroundWorker), e)
		If LoadResult = False Then
			e.Result = DialogResult.Abort
			Return
		End If
		If e.Cancel = True Then
			e.Result = DialogResult.Cancel
			Return
		End If


		'最初の読み込み時・ファイル選択時は先のフロー開閉状態を移す
		If m_dstData.m_IsLoadedFile = True Then
			m_dstData.CopyExpand(Me)
		End If

		sender.ReportProgress(50, 50.ToString & ExternalLibAccessor.GetText("LoadCompareDataProgress"))

		' Flow results are computed first. The variable table follows, and its progress continues
		' from 50.
		CompareFlow()
		Me.CompareVariable(sender)


		'最後の進捗状況(動作確認用)
		sender.ReportProgress(TMP_SCN_NO, TMP_SCN_NO.ToString & ExternalLibAccessor.GetText("LoadCompareDataProgress"))

		' OK tells Compare to refresh both grids.
		e.Result = DialogResult.OK

	End Sub

	'成功ならTrue 失敗ならFalse
	Private Function loadMemory() As Boolean

		'------------------
		'各変数の処理
		'-------------------

		Dim currentScnNo As Integer
		' Switches to ScnNo if another scene is selected, reads the unit identifiers and
		' variables, then switches back. A nonzero ChangeScene result is reported and ends the
		' load with False.
		currentScnNo = ExternalLibAccessor.GetSceneNo()

		If ScnNo <> currentScnNo Then
			If ExternalLibAccessor.ChangeScene(ScnNo) <> 0 Then
				StatusManager.NotContinueError("MessageErrorChangeScene", Nothing)
				Return False
			End If
		End If

		' パラメータ読み込み処理
		If (Not Me.loadFlowMemory) Then
			Return False
		End If
		' 変数読み込み処理
		Me.loadVariableMemory()

		' 選択シーン番号復帰
		If ScnNo <> currentScnNo Then
			' Restores the previously selected scene so that reading does not change the library's
			' current scene.
			If ExternalLibAccessor.ChangeScene(currentScnNo) <> 0 Then
				StatusManager.NotContinueError("MessageErrorChangeScene", Nothing)
				Return False
			End If
		End If

		Return True

	End Function
	'成功ならTrue 失敗ならFalse
    Private Function loadFile() As Boolean
        ' Loads the file into slot ScnNo, then reads it like any in-memory scene. An exception is
        ' reported, and the function ends with Visual Basic's default return value, False.
        Try

            ' 一旦内部変数にて読み込み
            ' 読込シーン番号を空シーンとして読み込む
            If (ExternalLibAccessor.LoadScene(ScnNo, FilePath) <> 0) Then
                StatusManager.FileLoadError("MessageErrorReadFile", Nothing)
                Return False
            End If

            If (Not Me.loadMemory) Then
                Return False
            End If

            Return True
        Catch ex As Exception
            StatusManager.FileLoadError("MessageErrorReadFile", Nothing)
        End Try
    End Function

	Private Sub VariableInitialize(ByRef targetGrid As DataGridView)
		' Read-only scenes lock the value and comment columns. These are the same column objects
		' later added to the grid, so the setting carries over.
		If Me.m_isEditable = False Then
			colVariableSrcVal.ReadOnly = True
            colVariableSrcComment.ReadOnly = True
		End If

		' Columns are added by hand in this order. Turning AutoGenerateColumns off keeps the
		' DataView's result and Visible columns out of the grid.
		targetGrid.AutoGenerateColumns = False
		targetGrid.Columns.Clear()
        targetGrid.Columns.Add(colVariableName)
        targetGrid.Columns.Add(colVariableSrcType)
        targetGrid.Columns.Add(colVariableTypeSet)
        targetGrid.Columns.Add(colVariableSrcElement)
        targetGrid.Columns.Add(colVariableElementSet)
        targetGrid.Columns.Add(colVariableSrcIniVal)
        targetGrid.Columns.Add(colVariableIniValSet)
        targetGrid.Columns.Add(colVariableSrcVal)
        targetGrid.Columns.Add(colVariableValSet)
        targetGrid.Columns.Add(colVariableSrcComment)
        targetGrid.Columns.Add(colVariableCommentSet)
        targetGrid.Columns.Add(colVariableMerge)
        targetGrid.Columns.Add(colVariableDstType)
        targetGrid.Columns.Add(colVariableDstElement)
        targetGrid.Columns.Add(colVariableDstIniVal)
        targetGrid.Columns.Add(colVariableDstVal)
        targetGrid.Columns.Add(colVariableDstComment)
        ' Wider dividers separate this scene's edit buttons, the merge button and the target's
        ' columns.
        targetGrid.Columns(colVariableCommentSet.Index).DividerWidth = 3
        targetGrid.Columns(Me.colVariableMerge.Index).DividerWidth = 3


		AddHandler targetGrid.CellContentClick, AddressOf Me.variableDataGridView_CellContentClick
		AddHandler targetGrid.CellValidating, AddressOf Me.variableDataGridView_CellValidating
		AddHandler targetGrid.CellValueChanged, AddressOf Me.variableDataGridView_CellValueChanged
        AddHandler targetGrid.CellFormatting, AddressOf Me.variableDataGridView_CellFormatting
    End Sub

    Private Sub VariablewResetHandler(ByRef targetGrid As DataGridView)
        RemoveHandler targetGrid.CellContentClick, AddressOf Me.variableDataGridView_CellContentClick
        RemoveHandler targetGrid.CellValidating, AddressOf Me.variableDataGridView_CellValidating
        RemoveHandler targetGrid.CellValueChanged, AddressOf Me.variableDataGridView_CellValueChanged
        RemoveHandler targetGrid.CellFormatting, AddressOf Me.variableDataGridView_CellFormatting
    End Sub

	''' <summary>
	''' Builds one row per variable of this scene, then one row per variable that only the target
	''' has. It then sorts by name and wraps the result in m_dataView. It runs on the worker thread,
	''' so it fills a private DataTable and leaves the grid alone.
	''' </summary>
	Private Sub CompareVariable(ByVal sender As Object)
		Dim bw As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)

		Dim dt As DataTable
		Dim dtSelectAllRow() As DataRow

		'非同期処理のためにメモリ上にデータテーブルを作成しておく
		Dim dtEmpty As New DataTable

        '表示項目設定機能 Start
        'DataTable data structure:
        '0:Name, 1:Type, 2:Element, 3:IniVal, 4:Val, 5:Comment, 6:DstType, 7:DstElement, 8:DstIniVal, 9:DstVal, 10:DstComment, 11:Type_Result
        '12:Element_Result, 13:IniVal_Result, 14:Val_Result, 15:Comment_Result, 16:Result
		dtEmpty.Columns.Add(Me.colVariableName.Name)
        dtEmpty.Columns.Add(Me.colVariableSrcType.Name, GetType(VariableManager.VariableType))
        dtEmpty.Columns.Add(Me.colVariableSrcElement.Name)
        dtEmpty.Columns.Add(Me.colVariableSrcIniVal.Name)
        dtEmpty.Columns.Add(Me.colVariableSrcVal.Name)
        dtEmpty.Columns.Add(Me.colVariableSrcComment.Name)
        dtEmpty.Columns.Add(Me.colVariableDstType.Name, GetType(VariableManager.VariableType))
        dtEmpty.Columns.Add(Me.colVariableDstElement.Name)
        dtEmpty.Columns.Add(Me.colVariableDstIniVal.Name)
        dtEmpty.Columns.Add(Me.colVariableDstVal.Name)
        dtEmpty.Columns.Add(Me.colVariableDstComment.Name)
        dtEmpty.Columns.Add(Me.colVariableTypeResult.Name)
        dtEmpty.Columns.Add(Me.colVariableElementResult.Name)
        dtEmpty.Columns.Add(Me.colVariableIniValResult.Name)
        dtEmpty.Columns.Add(Me.colVariableValResult.Name)
        dtEmpty.Columns.Add(Me.colVariableCommentResult.Name)
        dtEmpty.Columns.Add(Me.colVariableResult.Name)
        dtEmpty.Columns.Add("Visible")
        '表示項目設定機能 End

		' 1phase: 自身の変数定義を比較対象の比較結果を生成
		Dim count As Integer = 0

		' progressNum counts every row that will be added: all of this scene's variables plus the
		' target-only ones. Progress therefore ends at exactly 100, and the divisor is never zero
		' once a row exists.
		Dim progressNum As Integer = 0        '進捗率計算用・処理の終わりが確定
		Dim i As Integer
		Dim j As Integer
		For i = 0 To m_dstData.m_VariableParamList.Count - 1
			If Me.GetVariableParameter(m_dstData.m_VariableParamList(i).Name) Is Nothing Then
				progressNum = progressNum + 1
			End If
		Next
		progressNum = progressNum + m_VariableParamList.Count

		Dim param As SceneVariableParameter
		Dim paramDst As SceneVariableParameter
		Dim isSameName As Boolean
		Dim isSameType As Boolean
		Dim isSameElement As Boolean
		Dim isSameIniVal As Boolean
		Dim isSameVal As Boolean
		Dim isSameComment As Boolean
		For j = 0 To m_VariableParamList.Count - 1
			param = m_VariableParamList(j)
			' Variables are paired by name only. A missing partner leaves paramDst as Nothing.
			paramDst = m_dstData.GetVariableParameter(param.Name)

			Dim srcTypeResult As Integer = 0
			Dim srcElementResult As Integer = 0
			Dim srcIniValResult As Integer = 0
			Dim srcValResult As Integer = 0
			Dim srcCommentResult As Integer = 0
			Dim srcResult As Integer = 0
			Dim srcType As VariableType = VariableType.Invalid
			Dim srcElement As String = ""
			Dim srcIniVal As String = ""
			Dim srcVal As String = ""
			Dim srcComment As String = ""
			Dim tempIniVal As String = ""                        '文字列が255を超えた場合の処理用
			Dim tempVal As String = ""

			' Only this scene has the variable, so every result is -1. The target-side cells stay
			' empty with type Invalid.
			If paramDst Is Nothing Then
				srcTypeResult = -1
				srcElementResult = -1
				srcIniValResult = -1
				srcValResult = -1
				srcCommentResult = -1
				srcResult = -1
			Else
				srcType = paramDst.Type
				srcElement = paramDst.ElementString
				'イニシャル変数名に改行コードが含まれている場合、カンマを除去します。（例：”CPLResistanceTable = ”,”,”）
				srcIniVal = paramDst.IniValString
				' Trailing commas are stripped from the target's display value only. For example,
				' "1,2,,," becomes "1,2", and a value made only of commas becomes empty.
				While srcIniVal.Length > 0
					If srcIniVal(srcIniVal.Length - 1) <> "," Then
						Exit While
					End If
					srcIniVal = srcIniVal.Remove(srcIniVal.Length - 1, 1)
				End While

				'表示文字数の制限変更
				If srcIniVal.Length > 255 Then
					tempIniVal = srcIniVal.Substring(0, 252)
					srcIniVal = tempIniVal
					srcIniVal = srcIniVal & "..."
				End If
                srcVal = paramDst.ValString
                'イニシャル変数名に改行コードが含まれている場合、カンマを除去します。（例：”CPLResistanceTable = ”,”,”）
                While srcVal.Length > 0
                    If srcVal(srcVal.Length - 1) <> "," Then
                        Exit While
                    End If
                    srcVal = srcVal.Remove(srcVal.Length - 1, 1)
                End While

                '表示文字数の制限変更
                If srcVal.Length > 255 Then
                    tempVal = srcVal.Substring(0, 252)
                    srcVal = tempVal
                    srcVal = srcVal & "..."
                End If

                srcComment = paramDst.Comment

				' IsSame reports each field through ByRef flags. srcResult marks the whole row,
				' while the flags below mark individual cells.
				If Not param.IsSame(paramDst, isSameName, isSameType, isSameElement, isSameIniVal, isSameVal, isSameComment) Then
					srcResult = EnumResultType.Modify
				End If
				' A type difference also marks element, initial value and value, and an element
				' difference also marks initial value and value. Those cells therefore turn red
				' even when their text matches.
				If Not isSameType Then
					srcTypeResult = EnumResultType.Modify
					srcElementResult = EnumResultType.Modify
					srcIniValResult = EnumResultType.Modify
					srcValResult = EnumResultType.Modify
				End If
				If Not isSameElement Then
					srcElementResult = EnumResultType.Modify
					srcIniValResult = EnumResultType.Modify
					srcValResult = EnumResultType.Modify
				End If
				If Not isSameIniVal Then
					srcIniValResult = EnumResultType.Modify
				End If
				If Not isSameVal Then
					srcValResult = EnumResultType.Modify
				End If
				If Not isSameComment Then
					srcCommentResult = EnumResultType.Modify
				End If
			End If

			'0:Name, 1:Type, 2:Element, 3:IniVal, 4:Val, 5:Comment, 6:DstType, 7:DstElement, 8:DstIniVal, 9:DstVal, 10:DstComment, 
			'11:Type_Result, 12:Element_Result, 13:IniVal_Result, 14:Val_Result, 15:Comment_Result, 16:Result, 17:Visible
            Dim drModify As DataRow = dtEmpty.NewRow
            drModify.ItemArray = New Object() {param.Name, _
                                                param.Type, _
                                                param.ElementString, _
                                                param.IniValString, _
                                                param.ValString, _
                                                param.Comment, _
                                                srcType, _
                                                srcElement, _
                                                srcIniVal, _
                                                srcVal, _
                                                srcComment, _
                                                srcTypeResult, _
                                                srcElementResult, _
                                                srcIniValResult, _
                                                srcValResult, _
                                                srcCommentResult, _
                                                srcResult, _
                                                True}

            dtEmpty.Rows.Add(drModify)

            count = count + 1

			' Second half of the progress range. For example, 2 rows done out of 4 gives 2 / 4 *
			' 100 / 2 + 50 = 75.
			Dim progress As Integer = CInt(CDbl(count) / CDbl(progressNum) * 100 / 2 + 50)
			bw.ReportProgress(progress, progress.ToString & ExternalLibAccessor.GetText("LoadCompareDataProgress"))
		Next

		Dim dr As DataRow

        '比較先追加の場合
        For k As Integer = 0 To m_dstData.m_VariableParamList.Count - 1
            ' Target-only variables get -2 in every result column and Invalid on this scene's
            ' side. CellContentClick reads that Invalid type to offer adding the variable.
            If Me.GetVariableParameter(m_dstData.m_VariableParamList(k).Name) Is Nothing Then
                dr = dtEmpty.NewRow
                '0:Name, 1:Type, 2:Element, 3:IniVal, 4:Val, 5:Comment, 6:DstType, 7:DstElement, 8:DstIniVal, 9:DstVal, 10:DstComment, 
                '11:Type_Result, 12:Element_Result, 13:IniVal_Result, 14:Val_Result, 15:Comment_Result, 16:Result, 17:Visible
                dr.ItemArray = New Object() {m_dstData.m_VariableParamList(k).Name, _
                                                        VariableType.Invalid, _
                                                        "", _
                                                        "", _
                                                        "", _
                                                        "", _
                                                        m_dstData.m_VariableParamList(k).Type, _
                                                        m_dstData.m_VariableParamList(k).ElementString, _
                                                        m_dstData.m_VariableParamList(k).IniValString, _
                                                        m_dstData.m_VariableParamList(k).ValString, _
                                                        m_dstData.m_VariableParamList(k).Comment, _
                                                        -2, _
                                                        -2, _
                                                        -2, _
                                                        -2, _
                                                        -2, _
                                                        -2, _
                                                        True}

                dtEmpty.Rows.Add(dr)

                count = count + 1

                Dim progress As Integer = CInt(CDbl(count) / CDbl(progressNum) * 100 / 2 + 50)
                bw.ReportProgress(progress, progress.ToString & ExternalLibAccessor.GetText("LoadCompareDataProgress"))
            End If
        Next

		'ソート
		dtSelectAllRow = CType(dtEmpty.Select(Nothing, "Name ASC").Clone, DataRow())

		dt = New DataTable
		dt = dtEmpty.Clone

		'DataTableへレコードのインポート
		For Each dr In dtSelectAllRow
			dt.ImportRow(dr)
		Next


		m_dataView = New DataView(dt)
	End Sub

	Private Sub VariableDataGridUpdate(ByRef targetGrid As DataGridView)

        ' Every row is created with Visible True, so this filter keeps all rows, and grid row n
        ' stays table row n.
        m_dataView.RowFilter = "Visible = true"

        Dim dv As DataView
        dv = CType(targetGrid.DataSource, DataView)
        ' The source is swapped before the old view is disposed, so the grid never binds to a
        ' disposed view.
        targetGrid.DataSource = m_dataView
        If dv IsNot Nothing Then
            dv.Dispose()
        End If
    End Sub

	Private Sub loadVariableMemory()

		' The list is rebuilt from scratch on every read, so a variable removed from the scene
		' disappears from it.
		m_VariableParamList.Clear()

		Dim variables() As VariableManager.Variable = ExternalLibAccessor.GetSceneVariables()
		Dim param As VariableManager.Variable
		For Each param In variables
			' Editable scenes build each parameter from the library's variable object. Read-only
			' scenes build it from the object's individual fields plus the text from GetValString.
			If m_isEditable = True Then
				m_VariableParamList.Add(New SceneVariableParameter(param))
			Else
				m_VariableParamList.Add(New SceneVariableParameter(param.Name, param.SymbolName, param.Type, param.Comment, param.ElementString, param.InitialValue, SceneVariableParameter.GetValString(param)))
			End If
		Next

	End Sub

    ''' <summary>
    ''' Handles the variable grid's buttons. The set buttons delegate to this scene's parameter. The
    ''' merge button has three cases, chosen by which side's type is Invalid: add the target's
    ''' variable, remove this scene's variable, or copy the target's fields over. Afterwards the
    ''' row's source cells are rewritten from the parameter.
    ''' </summary>
    Private Sub variableDataGridView_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
		If e.RowIndex < 0 Or e.ColumnIndex < 0 Then
			Exit Sub
		End If

		Dim target As DataGridView = CType(sender, DataGridView)

		' The row's name cell is the lookup key into m_VariableParamList. A target-only row yields
		' Nothing here.
		Dim stextColVariableName As String = CStr(target.Rows(e.RowIndex).Cells(Me.colVariableName.Index).Value)

		Dim param As SceneVariableParameter = Me.GetVariableParameter(stextColVariableName)

		' Clicks are ignored while the current cell is in edit mode, and on read-only scenes.
		If target.CurrentCell.IsInEditMode Then
			Exit Sub
		End If
		If Me.m_isEditable = False Then
			Exit Sub
		End If

		If e.ColumnIndex = Me.colVariableTypeSet.Index Then
			If param Is Nothing Then
				Exit Sub
			End If
			param.ChangeType()
		ElseIf e.ColumnIndex = Me.colVariableElementSet.Index Then
			If param Is Nothing Then
				Exit Sub
			End If
			param.ChangeElement()
		ElseIf e.ColumnIndex = Me.colVariableIniValSet.Index Then
			If param Is Nothing Then
				Exit Sub
			End If
			param.ChangeIniValue()
		ElseIf e.ColumnIndex = Me.colVariableValSet.Index Then
			If param Is Nothing Then
				Exit Sub
			End If
			param.ChangeValue()
		ElseIf e.ColumnIndex = Me.colVariableCommentSet.Index Then
			If param Is Nothing Then
				Exit Sub
			End If
			param.ChangeComment()
		ElseIf e.ColumnIndex = Me.colVariableMerge.Index Then
			' Invalid on this side means the variable exists only in the target. Invalid on both
			' sides does nothing.
			If CType(target.Rows(e.RowIndex).Cells(Me.colVariableSrcType.Index).Value, VariableType) = VariableType.Invalid Then
				If CType(target.Rows(e.RowIndex).Cells(Me.colVariableDstType.Index).Value, VariableType) = VariableType.Invalid Then
					Exit Sub
				Else
					If StatusManager.OKCancelQuestion("QuestionMerge", Nothing) <> System.Windows.Forms.DialogResult.OK Then
						Exit Sub
					End If
					Dim name As String = target.Rows(e.RowIndex).Cells(Me.colVariableName.Index).Value.ToString
					Dim paramDst As SceneVariableParameter = Me.m_dstData.GetVariableParameter(name)

					' Refuses the add and warns when this scene already holds a variable with that
					' name.
					Dim param2 As SceneVariableParameter = Me.GetVariableParameter(paramDst.Name)
					If param2 IsNot Nothing Then
						StatusManager.ContinueError("MessageWarnningCheckVarName", Nothing)
						Exit Sub
					Else
						'追加処理
						ExternalLibAccessor.AddNewSceneVariable(paramDst.SymbolName, paramDst.Type)
					End If
					' The newly added scene variable is wrapped and given the target's element,
					' comment, initial value and value before it joins the list.
					Dim param3 As New SceneVariableParameter(ExternalLibAccessor.GetSceneVariable(name))
					param3.ElementString = paramDst.ElementString
					param3.Comment = paramDst.Comment
					param3.IniValString = paramDst.IniValString
					param3.ValString = paramDst.ValString

					Me.m_VariableParamList.Add(param3)

					param = param3
				End If
			Else
				' Only this scene has the variable. After confirmation the merge removes it from
				' the scene and from the list, and param becomes Nothing so the row's source cells
				' are blanked.
				If CType(target.Rows(e.RowIndex).Cells(Me.colVariableDstType.Index).Value, VariableType) = VariableType.Invalid Then
					'削除するや否や
					Dim name As String
					If CType(target.Rows(e.RowIndex).Cells(Me.colVariableSrcType.Index).Value, VariableType) = VariableType.Invalid Then
						Exit Sub
					Else
						If StatusManager.OKCancelQuestion("QuestionMerge", Nothing) <> System.Windows.Forms.DialogResult.OK Then
							Exit Sub
						End If
						name = target.Rows(e.RowIndex).Cells(Me.colVariableName.Index).Value.ToString
						ExternalLibAccessor.RemoveSceneVariable(name)
						Me.m_VariableParamList.Remove(Me.m_VariableParamList.Find(Function(param_) param_.Name = name))
						param = Nothing
					End If

				Else
					' Both sides exist. After confirmation every field is copied from the target's
					' parameter onto this one.
					If param Is Nothing Then
						Exit Sub
					End If
					Dim paramDst As SceneVariableParameter = Me.m_dstData.GetVariableParameter(param.Name)
					If paramDst Is Nothing Then
						Exit Sub
					End If
					If StatusManager.OKCancelQuestion("QuestionMerge", Nothing) <> System.Windows.Forms.DialogResult.OK Then
						Exit Sub
					End If
					param.Type = paramDst.Type
					param.ElementString = paramDst.ElementString
					param.Comment = paramDst.Comment
					param.IniValString = paramDst.IniValString
					param.ValString = paramDst.ValString
				End If
			End If

		End If

		'ここで比較元を更新
		Me.isCellValChanging = True
		Me.UpdateVariableSrcVal(param, target, e.RowIndex)
		Me.isCellValChanging = False

	End Sub

    ''' <summary>
    ''' Checks only text typed into a cell that is being edited. Values go through
    ''' CheckChangeSceneVariableValue and comments through CheckSceneVariableComment. Setting
    ''' e.Cancel keeps the editor open after the error message.
    ''' </summary>
    Private Sub variableDataGridView_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs)
        Dim target As DataGridView = CType(sender, DataGridView)
        If target.IsCurrentCellInEditMode Then
            Dim bSucceded As Boolean
            Dim name As String = CStr(target.Rows(e.RowIndex).Cells(Me.colVariableName.Index).Value)

            If e.ColumnIndex = Me.colVariableSrcIniVal.Index Or _
				e.ColumnIndex = Me.colVariableSrcVal.Index Then
                bSucceded = ExternalLibAccessor.CheckChangeSceneVariableValue(name, e.FormattedValue.ToString())
                If bSucceded = False Then
                    StatusManager.ContinueError("MessageErrorParse", Nothing)
                    e.Cancel = True
                End If
            ElseIf e.ColumnIndex = Me.colVariableSrcComment.Index Then
                Dim bval As Boolean = ExternalLibAccessor.CheckSceneVariableComment(e.FormattedValue.ToString())
                If bval = False Then
                    StatusManager.ContinueError("MessageWarnningCheckVarComment", Nothing)
                    e.Cancel = True
                End If
            End If
        End If
    End Sub

	''' <summary>
	''' Applies a committed edit to the parameter, then rewrites the row from the parameter so that
	''' the grid shows what was actually stored.
	''' </summary>
	Private Sub variableDataGridView_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)

		Dim target As DataGridView = CType(sender, DataGridView)

		If Me.isCellValChanging Then
			Exit Sub
		End If
		If Me.m_isEditable = False Then
			Exit Sub
		End If

		' Rows for target-only variables have no parameter here, so edits on them are dropped.
		Dim param As SceneVariableParameter = Me.GetVariableParameter(CStr(target.Rows(e.RowIndex).Cells(Me.colVariableName.Index).Value))

        If param Is Nothing Then
            Exit Sub
        End If

        If e.ColumnIndex = Me.colVariableSrcComment.Index Then
            param.ChangeComment(CStr(target.Rows(e.RowIndex).Cells(e.ColumnIndex).FormattedValue))
        ElseIf e.ColumnIndex = Me.colVariableSrcIniVal.Index Then
            param.ChangeIniValue(CStr(target.Rows(e.RowIndex).Cells(e.ColumnIndex).FormattedValue))
        ElseIf e.ColumnIndex = Me.colVariableSrcVal.Index Then
            param.ChangeValue(CStr(target.Rows(e.RowIndex).Cells(e.ColumnIndex).FormattedValue))
        End If


		Me.isCellValChanging = True

		Me.UpdateVariableSrcVal(param, target, e.RowIndex)

		Me.isCellValChanging = False

		target.Refresh()

	End Sub

    ''' <summary>
    ''' Runs for every painted cell of the variable grid. It sets button visibility and cell
    ''' editability from the row's source type, then colours from the hidden result columns of the
    ''' bound table.
    ''' </summary>
    Private Sub variableDataGridView_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs)
        Dim target As DataGridView = CType(sender, DataGridView)
        Dim dv As DataView
        Dim dr As DataRow

        Dim styleLabelEnable As DataGridViewCellStyle
        Dim styleLabelDisable As DataGridViewCellStyle

        Dim iResultType As Integer
        Dim iResultTypeElement As Integer
        Dim iResultIniVal As Integer
        Dim iResultComment As Integer
        Dim iResultVal As Integer
        Dim iResult As Integer
        Dim dt As DataTable

		'ビルドタイプ、初期値設定、値設定の行が灰色
		'編集可能な行は白色
		styleLabelDisable = New DataGridViewCellStyle
		' A 25-pixel left padding on a button column 24 to 28 pixels wide leaves the button no
		' room. styleLabelDisable therefore hides the button, and styleLabelEnable shows it.
		styleLabelDisable.Padding = New Padding(25, 0, 0, 0)
		styleLabelEnable = New DataGridViewCellStyle
		styleLabelEnable.Padding = New Padding(0, 0, 0, 0)

		' The regular font is created once from the grid's font and reused for every cell.
		If Me.variableRegularFont Is Nothing Then
			Me.variableRegularFont = New System.Drawing.Font(target.Font, FontStyle.Regular)
		End If
		e.CellStyle.Font = Me.variableRegularFont

        '設定ボタン類
        If e.ColumnIndex = Me.colVariableTypeSet.Index Or _
            e.ColumnIndex = Me.colVariableIniValSet.Index Or _
            e.ColumnIndex = Me.colVariableValSet.Index Or _
            e.ColumnIndex = Me.colVariableCommentSet.Index Then
            'ビルドタイプinvalidの場合は灰色
            If CType(target.Rows(e.RowIndex).Cells(colVariableSrcType.Index).Value, VariableType) = VariableType.Invalid Then
                target.Rows(e.RowIndex).Cells(e.ColumnIndex).Style = styleLabelDisable
            Else
                target.Rows(e.RowIndex).Cells(e.ColumnIndex).Style = styleLabelEnable
            End If
        ElseIf e.ColumnIndex = colVariableElementSet.Index Then
            ' The element button is shown only for source types not listed here.
            Select Case CType(target.Rows(e.RowIndex).Cells(colVariableSrcType.Index).Value, VariableType)
                Case VariableType.Invalid, VariableType.Integer, VariableType.IntegerSave, VariableType.Double, VariableType.DoubleSave, VariableType.String, VariableType.StringSave
                    target.Rows(e.RowIndex).Cells(e.ColumnIndex).Style = styleLabelDisable
                Case Else
                    target.Rows(e.RowIndex).Cells(e.ColumnIndex).Style = styleLabelEnable
            End Select
        ElseIf e.ColumnIndex = colVariableSrcIniVal.Index Or _
            e.ColumnIndex = colVariableSrcVal.Index Then

            '値セル
            Select Case CType(target.Rows(e.RowIndex).Cells(colVariableSrcType.Index).Value, VariableType)
                ' Value cells of Invalid and array types are made read-only and gray.
                Case VariableType.Invalid, VariableType.IntegerArray, VariableType.IntegerArraySave, VariableType.DoubleArray, VariableType.DoubleArraySave, VariableType.StringArray, VariableType.StringArraySave
                    target.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly = True
                    e.CellStyle.BackColor = Color.LightGray
                Case Else
                    target.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly = False
            End Select

            ' Read-only scenes lock value cells whatever the type.
            If Me.m_isEditable = False Then
                target.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly = True
            End If

        ElseIf e.ColumnIndex = Me.colVariableSrcComment.Index Then
            If Me.m_isEditable = False Or CType(target.Rows(e.RowIndex).Cells(colVariableSrcType.Index).Value, VariableType) = VariableType.Invalid Then
                target.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly = True
            Else
                target.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly = False
            End If
        End If

        ' Results are read by table position. This depends on the view keeping table order, as set
        ' up in CompareVariable and VariableDataGridUpdate.
        dv = CType(target.DataSource, DataView)
        dt = dv.Table

        dr = dt.Rows(e.RowIndex)


        iResultType = CInt(dr.Item(Me.colVariableTypeResult.Name))
        iResultTypeElement = CInt(dr.Item(Me.colVariableElementResult.Name))
        iResultIniVal = CInt(dr.Item(Me.colVariableIniValResult.Name))
        iResultVal = CInt(dr.Item(Me.colVariableValResult.Name))
        iResultComment = CInt(dr.Item(Me.colVariableCommentResult.Name))
        iResult = CInt(dr.Item(Me.colVariableResult.Name))

        ' Nonzero covers Modify, -1 and -2, so rows present on only one side are also highlighted
        ' and show their merge button.
        If iResult <> 0 Then
            e.CellStyle.BackColor = m_hl_backColor
            If e.ColumnIndex = Me.colVariableMerge.Index Then
                target.Rows(e.RowIndex).Cells(e.ColumnIndex).Style = styleLabelEnable
            End If
        Else
            If e.ColumnIndex = Me.colVariableMerge.Index Then
                target.Rows(e.RowIndex).Cells(e.ColumnIndex).Style = styleLabelDisable
            End If
        End If

        Dim iResultCell As Integer = 0
        Select Case e.ColumnIndex
            ' Example: a target-only row holds -2 in every result column, so all of its paired
            ' source and target columns turn red.
            Case Me.colVariableSrcType.Index, Me.colVariableDstType.Index
                If iResultType <> 0 Then
                    iResultCell = 1
                End If
            Case Me.colVariableSrcElement.Index, Me.colVariableDstElement.Index
                If iResultTypeElement <> 0 Then
                    iResultCell = 1
                End If
            Case Me.colVariableSrcIniVal.Index, Me.colVariableDstIniVal.Index
                If iResultIniVal <> 0 Then
                    iResultCell = 1
                End If
            Case Me.colVariableSrcVal.Index, Me.colVariableDstVal.Index
                If iResultVal <> 0 Then
                    iResultCell = 1
                End If
            Case Me.colVariableSrcComment.Index, Me.colVariableDstComment.Index
                If iResultComment <> 0 Then
                    iResultCell = 1
                End If
        End Select

        If iResult <> 0 Then
            If iResultCell = 1 Then
                e.CellStyle.ForeColor = m_hl_foreColor_red
                e.CellStyle.SelectionForeColor = m_hl_foreColor_red
            Else
                e.CellStyle.SelectionForeColor = Color.White
            End If
        End If


        If e.ColumnIndex = Me.colVariableName.Index Or _
			e.ColumnIndex = Me.colVariableSrcType.Index Or _
			e.ColumnIndex = Me.colVariableDstType.Index Or _
			e.ColumnIndex = Me.colVariableSrcComment.Index Or _
			e.ColumnIndex = Me.colVariableDstComment.Index Then
            e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        Else
            e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        End If
    End Sub

    ''' <summary>
    ''' Writes the parameter's fields into the source cells of one row. Nothing, as after a removal,
    ''' resets those cells to an empty Invalid entry and keeps the name.
    ''' </summary>
    Private Sub UpdateVariableSrcVal(ByVal param As SceneVariableParameter, ByVal target As DataGridView, ByVal rowIndex As Integer)
        If param Is Nothing Then
            target.Rows(rowIndex).Cells(Me.colVariableSrcType.Index).Value = VariableType.Invalid
            target.Rows(rowIndex).Cells(Me.colVariableSrcElement.Index).Value = ""
            target.Rows(rowIndex).Cells(Me.colVariableSrcIniVal.Index).Value = ""
            target.Rows(rowIndex).Cells(Me.colVariableSrcVal.Index).Value = ""
            target.Rows(rowIndex).Cells(Me.colVariableSrcComment.Index).Value = ""
        Else
            target.Rows(rowIndex).Cells(Me.colVariableName.Index).Value = param.Name
            target.Rows(rowIndex).Cells(Me.colVariableSrcType.Index).Value = param.Type
            target.Rows(rowIndex).Cells(Me.colVariableSrcElement.Index).Value = param.ElementString
            target.Rows(rowIndex).Cells(Me.colVariableSrcIniVal.Index).Value = param.IniValString
            target.Rows(rowIndex).Cells(Me.colVariableSrcVal.Index).Value = param.ValString
            target.Rows(rowIndex).Cells(Me.colVariableSrcComment.Index).Value = param.Comment
        End If

    End Sub

	Private Function GetVariableParameter(ByVal name As String) As SceneVariableParameter

		' Returns the first variable whose Name matches exactly, or Nothing when none does.
		Return Me.m_VariableParamList.Find(Function(param) param.Name = name)

	End Function
	
	''' <summary>
	''' Moves the current cell to the nearest earlier row whose hidden Result is nonzero, keeping
	''' the column. If no such row exists, the selection stays where it is.
	''' </summary>
	Private Sub VariableSearchUp(ByRef targetGrid As DataGridView)

		Dim currentAddress As Point = targetGrid.CurrentCellAddress

		Dim dv As DataView
		Dim dt As DataTable

		Dim pos As Point = currentAddress

		dv = CType(targetGrid.DataSource, DataView)
		dt = dv.Table

		Dim iResult As Integer

		While pos.Y > 0
			Dim dr As DataRow = dt.Rows(pos.Y - 1)


			iResult = CInt(dr.Item(Me.colVariableResult.Name))

			If iResult <> 0 Then
				targetGrid.CurrentCell = targetGrid(pos.X, pos.Y - 1)
				Exit While
			Else
				pos.Y = pos.Y - 1
			End If
		End While

	End Sub

	''' <summary>
	''' Moves the current cell to the nearest later row whose hidden Result is nonzero, keeping the
	''' column. If no such row exists, the selection stays where it is.
	''' </summary>
	Private Sub VariableSearchDown(ByRef targetGrid As DataGridView)

		Dim currentAddress As Point = targetGrid.CurrentCellAddress

		Dim dv As DataView
		Dim dt As DataTable

		Dim pos As Point = currentAddress

		dv = CType(targetGrid.DataSource, DataView)
		dt = dv.Table

		Dim iResult As Integer

		While pos.Y < targetGrid.RowCount - 1
			Dim dr As DataRow = dt.Rows(pos.Y + 1)


			iResult = CInt(dr.Item(Me.colVariableResult.Name))

			If iResult <> 0 Then
				targetGrid.CurrentCell = targetGrid(pos.X, pos.Y + 1)
				Exit While
			Else
				pos.Y = pos.Y + 1
			End If
		End While
	End Sub

	''' <summary>
	''' The flow grid is unbound: it has a RowCount but no DataSource, and CellValueNeeded supplies
	''' every value. The add order fixes the column indexes used elsewhere; colFlowName gets index
	''' 3.
	''' </summary>
	Private Sub FlowInitialize(ByRef targetGrid As DataGridView)
		targetGrid.SuspendLayout()
		targetGrid.Columns.Clear()
		targetGrid.AutoGenerateColumns = False
        targetGrid.Columns.Add(Me.colFlowExpandUnit)
        targetGrid.Columns.Add(Me.colFlowExpand)
        targetGrid.Columns.Add(Me.colFlowExpandSub)
        targetGrid.Columns.Add(Me.colFlowName)
        targetGrid.Columns.Add(Me.colFlowSrcVariable)
        targetGrid.Columns.Add(Me.colFlowVariableSet)
        targetGrid.Columns.Add(Me.colFlowSrcValue)
        targetGrid.Columns.Add(Me.colFlowValueSet)
        targetGrid.Columns.Add(Me.colFlowMerge)
        targetGrid.Columns.Add(Me.colFlowDstVariable)
        targetGrid.Columns.Add(Me.colFlowDstValue)
        targetGrid.Columns.Add(Me.colFlowDescription)
        targetGrid.Columns.Add(Me.colFlowResult)
        targetGrid.Columns(Me.colFlowValueSet.Index).DividerWidth = 3

        AddHandler targetGrid.CellContentClick, AddressOf Me.flowDataGridView_CellContentClick
		AddHandler targetGrid.CellValueNeeded, AddressOf Me.flowDataGridView_CellValueNeeded
		AddHandler targetGrid.CellFormatting, AddressOf Me.flowDataGridView_CellFormatting
		AddHandler targetGrid.CellPainting, AddressOf Me.flowDataGridView_CellPainting
		AddHandler targetGrid.CellErrorTextNeeded, AddressOf Me.flowDataGridView_CellErrorTextNeeded
		targetGrid.ResumeLayout()
	End Sub
	''' <summary>
	''' Detaches the five flow grid handlers attached by FlowInitialize.
	''' </summary>
	Public Sub FlowResetHandler(ByRef targetGrid As DataGridView)
        RemoveHandler targetGrid.CellContentClick, AddressOf Me.flowDataGridView_CellContentClick
        RemoveHandler targetGrid.CellValueNeeded, AddressOf Me.flowDataGridView_CellValueNeeded
		RemoveHandler targetGrid.CellFormatting, AddressOf Me.flowDataGridView_CellFormatting
		RemoveHandler targetGrid.CellPainting, AddressOf Me.flowDataGridView_CellPainting
		RemoveHandler targetGrid.CellErrorTextNeeded, AddressOf Me.flowDataGridView_CellErrorTextNeeded
    End Sub


    '成功ならTrue 失敗ならFalse
    Private Function loadFlowMemory() As Boolean
        ' Refills m_UnitIdentList with each unit's identifier in scene order, switching to ScnNo
        ' first when needed.
        Dim unitNum As Integer
        Dim i As Integer


        Me.m_UnitIdentList.Clear()

        Dim currentScnNo As Integer

        currentScnNo = ExternalLibAccessor.GetSceneNo()

        If ScnNo <> currentScnNo Then
            If ExternalLibAccessor.ChangeScene(ScnNo) <> 0 Then
                StatusManager.NotContinueError("MessageErrorChangeScene", Nothing)
                Return False
            End If
        End If

        '--------------------
        'each variable process
        '--------------------
        unitNum = ExternalLibAccessor.GetUnitCount()

        For i = 0 To unitNum - 1
            Me.m_UnitIdentList.Add(ExternalLibAccessor.GetUnitItemIdent(i))
        Next


        Return True
    End Function

    Private Sub CompareFlow()

        ' Sets the result flags on this scene's units by pairing them with the target's units at
        ' the same positions.
        Me.CompareFlowUnitData(Me.m_dstData.m_UnitList)

    End Sub


    ''' <summary>
	''' フロー情報のDataGridViewを更新する
	''' </summary>
	''' <param name="targetGrid"></param>
	''' <remarks></remarks>
	Private Sub FlowDataGridUpdate(ByRef targetGrid As DataGridView)
		' Rows are virtual, so setting RowCount from the current expansion state is the whole
		' update; Refresh then requests the values again.
		Dim UnitDisplayNum As Integer
		UnitDisplayNum = Me.GetFlowDisplayUnitCount()
		targetGrid.RowCount = Me.GetFlowRowCount(UnitDisplayNum)
		targetGrid.Refresh()

	End Sub

	''' <summary>
	''' フロー情報で同一のものが一致するユニット数を取得
	''' </summary>
	''' <returns></returns>
	''' <remarks></remarks>
	Private Function GetFlowDisplayUnitCount() As Integer
		Dim i As Integer

		i = 0
        ' The loop leaves i at the first mismatch, or at Count when it runs to the end. For A,B
        ' against A,B,C it returns 2, and an empty list returns 0.
        For i = 0 To Me.m_UnitIdentList.Count - 1
            If i >= Me.m_dstData.m_UnitIdentList.Count Then
                Exit For
            End If

            If Me.m_UnitIdentList(i) <> Me.m_dstData.m_UnitIdentList(i) Then
                Exit For
            End If
        Next

        Return i

    End Function


    ''' <summary>
    ''' フロー情報を読み込む
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function LoadFlowUnitInfo(ByVal unitNum As Integer, ByVal totalNum As Integer, ByVal offset As Integer, ByVal bw As System.ComponentModel.BackgroundWorker, ByRef e As System.ComponentModel.DoWorkEventArgs) As Boolean
        ' Reads unitNum units into m_UnitList, building memory-backed units for editable scenes
        ' and file-backed units otherwise. On cancellation it restores the previous scene, sets
        ' e.Cancel and still returns True. Progress is (i + offset) / totalNum scaled to the range
        ' 0 to 50.
        Dim i As Integer
		Dim currentScnNo As Integer

		currentScnNo = ExternalLibAccessor.GetSceneNo()

		Me.m_UnitList.Clear()

		If ScnNo <> currentScnNo Then
			If ExternalLibAccessor.ChangeScene(ScnNo) <> 0 Then
				StatusManager.NotContinueError("MessageErrorChangeScene", Nothing)
				Return False
			End If
		End If

		For i = 0 To unitNum - 1
			If m_isEditable = True Then
				Me.m_UnitList.Add(New UnitDataFromMemory(ExternalLibAccessor.GetUnitInfo(i)))
			Else
				Me.m_UnitList.Add(New UnitDataFromFile(ExternalLibAccessor.GetUnitInfo(i)))

			End If


			' Cancellation is checked after each unit, so a cancel stops the read with the units
			' read so far left in m_UnitList.
			If bw.CancellationPending Then
				If ScnNo <> currentScnNo Then
					If ExternalLibAccessor.ChangeScene(currentScnNo) <> 0 Then
						StatusManager.NotContinueError("MessageErrorChangeScene", Nothing)
						Return False
					End If
				End If
				e.Cancel = True
				Return True
			End If
			bw.ReportProgress(CInt(CDbl(i + offset) / CDbl(totalNum) * 100 / 2), CInt(CDbl(i + offset) / CDbl(totalNum) * 100 / 2).ToString & ExternalLibAccessor.GetText("LoadCompareDataProgress"))
		Next

		Return True
	End Function

	''' <summary>
	''' Pairs unit i with dst(i) and parameter k with the target's parameter k. dst has at least as
	''' many units because this scene's list holds only the matching prefix. When the target has
	''' fewer parameters, the first surplus parameter is marked Modify and the loop over that list
	''' ends.
	''' </summary>
	Private Sub CompareFlowUnitData(ByVal dst As List(Of UnitData))
		Dim i As Integer
		Dim paramIdx As Integer
		Dim i2 As Integer
		For i = 0 To Me.m_UnitList.Count - 1
			Me.m_UnitList(i).ResultName = EnumResultType.NoneCompare
			For paramIdx = 0 To Me.m_UnitList(i).InParams.Count - 1
				If dst(i).InParams.Count <= paramIdx Then
					Me.m_UnitList(i).InParams(paramIdx).ResultAssignedVariable = EnumResultType.Modify
					Me.m_UnitList(i).InParams(paramIdx).ResultValue = EnumResultType.Modify
					Exit For
				End If
				' Input parameters compare both the assigned variable and the value; output
				' parameters below compare only the assigned variable.
				If Me.m_UnitList(i).InParams(paramIdx).AssignedVariable <> dst(i).InParams(paramIdx).AssignedVariable Then
					Me.m_UnitList(i).InParams(paramIdx).ResultAssignedVariable = EnumResultType.Modify
				Else
					Me.m_UnitList(i).InParams(paramIdx).ResultAssignedVariable = EnumResultType.NoneCompare
				End If
				If Me.m_UnitList(i).InParams(paramIdx).Value <> dst(i).InParams(paramIdx).Value Then
					Me.m_UnitList(i).InParams(paramIdx).ResultValue = EnumResultType.Modify
				Else
					Me.m_UnitList(i).InParams(paramIdx).ResultValue = EnumResultType.NoneCompare
				End If
			Next

			For i2 = 0 To Me.m_UnitList(i).OutParams.Count - 1
				If dst(i).OutParams.Count <= i2 Then
					Me.m_UnitList(i).OutParams(i2).ResultAssignedVariable = EnumResultType.Modify
					Exit For
				End If
                If Me.m_UnitList(i).OutParams(i2).AssignedVariable <> dst(i).OutParams(i2).AssignedVariable Then
                    Me.m_UnitList(i).OutParams(i2).ResultAssignedVariable = EnumResultType.Modify
                Else
                    Me.m_UnitList(i).OutParams(i2).ResultAssignedVariable = EnumResultType.NoneCompare
                End If
            Next

		Next
	End Sub

	''' <summary>
	''' A collapsed unit takes one row. An expanded unit takes its title, IN title and OUT title
	''' rows plus the rows of its expanded sections. Example: a collapsed unit and an expanded unit
	''' showing 4 IN rows with OUT collapsed give 1 + 1 + 1 + 4 + 1 = 8 rows.
	''' </summary>
	Private Function GetFlowRowCount(ByVal unitNum As Integer) As Integer
		Dim i As Integer

		i = 0
		' An extra last row holds the TooManyDifference notice when the unit lists differ.
		If Not Me.IsAllUnitCompare() Then
			i = i + 1
		End If
		For unitIndex As Integer = 0 To unitNum - 1
			If Me.m_UnitList(unitIndex).IsExpand Then
				i = i + 1
				i = i + 1
				If Me.m_UnitList(unitIndex).IsInExpand Then
					i = i + Me.m_UnitList(unitIndex).InputParamRowCount
				End If
				i = i + 1
				If Me.m_UnitList(unitIndex).IsOutExpand Then
					i = i + Me.m_UnitList(unitIndex).OutputParamRowCount
				End If
			Else
				i = i + 1
			End If
		Next
		Return i
	End Function

	Private Function IsAllUnitCompare() As Boolean
		Dim i As Integer
		i = Me.GetFlowDisplayUnitCount()

		' True only when both identifier lists have the same length and identical content.
		If i <> Me.m_UnitIdentList.Count Or _
		i <> Me.m_dstData.m_UnitIdentList.Count Then

			Return False
		End If

		Return True
	End Function


	''' <summary>
	''' Looks the row up in both scenes. Both share the same expansion state, so title is this
	''' scene's parameter and param the target's parameter at that row. The ByRef outputs of the
	''' second call are the ones used below.
	''' </summary>
	Private Sub flowDataGridView_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs)
		Dim dataGrid As DataGridView = CType(sender, DataGridView)
		Dim param As UnitParameter
		Dim title As UnitParameter
		Dim paramtitle As Integer
		Dim isValid As Boolean
		Dim unitNo As Integer
		Dim ret As DialogResult


		title = GetFlowParam(e.RowIndex, e.ColumnIndex, isValid, unitNo, paramtitle)
		param = Me.m_dstData.GetFlowParam(e.RowIndex, e.ColumnIndex, isValid, unitNo, paramtitle)

		If isValid = False Then
			Exit Sub
		End If

		dataGrid.SuspendLayout()

		'ユニットタイトル
		If title Is Nothing Then
			' Title rows: an expand button flips the same flag on both units, so their row layouts
			' stay aligned, and then RowCount is recomputed.
			If e.ColumnIndex = Me.colFlowExpandUnit.Index Then
				Dim unit As UnitData = Me.m_UnitList.Item(unitNo)
				Dim unitdst As UnitData = Me.m_dstData.m_UnitList.Item(unitNo)

				If paramtitle = RowKind.UnitTitle Then
					'ユニットタイトル
					unit.IsExpand = Not unit.IsExpand
					unitdst.IsExpand = Not unitdst.IsExpand
				End If
				Me.m_UnitList.Item(unitNo) = unit
				Me.m_dstData.m_UnitList.Item(unitNo) = unitdst


				dataGrid.RowCount = Me.GetFlowRowCount(Me.GetFlowDisplayUnitCount())
				dataGrid.Refresh()
				dataGrid.ResumeLayout()
			ElseIf e.ColumnIndex = Me.colFlowExpand.Index Then
				Dim unit As UnitData = Me.m_UnitList.Item(unitNo)
				Dim unitdst As UnitData = Me.m_dstData.m_UnitList.Item(unitNo)

				If paramtitle = RowKind.InParam Then
					'入力パラメータ title
					unit.IsInExpand = Not unit.IsInExpand
					unitdst.IsInExpand = Not unitdst.IsInExpand
				ElseIf paramtitle = RowKind.OutParam Then
					'出力パラメータ title
					unit.IsOutExpand = Not unit.IsOutExpand
					unitdst.IsOutExpand = Not unitdst.IsOutExpand
				End If
				Me.m_UnitList.Item(unitNo) = unit
				Me.m_dstData.m_UnitList.Item(unitNo) = unitdst


				dataGrid.RowCount = Me.GetFlowRowCount(Me.GetFlowDisplayUnitCount())
				dataGrid.Refresh()
				dataGrid.ResumeLayout()
			ElseIf e.ColumnIndex = Me.colFlowMerge.Index Then
				' Merge on a title row copies every differing parameter beneath it, and only when
				' something differs.
				If GetTitleRowResult(title, unitNo, paramtitle) = False Then
					ret = StatusManager.OKCancelQuestion("QuestionMerge", Nothing)
					If ret = System.Windows.Forms.DialogResult.OK Then
						Me.SetDstParamUnder(title, unitNo, paramtitle, dataGrid)
						dataGrid.Refresh()
					End If
				End If
			End If

			dataGrid.ResumeLayout()
			Return
		End If

		If title Is Nothing Or param Is Nothing Then
			dataGrid.ResumeLayout()
			Return
		End If

		'見出し
		If title.Type.Equals(UnitParam.ParamType.Group) Then
			If e.ColumnIndex = Me.colFlowExpandSub.Index Then
				'子パラメータスタート
				title.IsExpand = Not title.IsExpand
				param.IsExpand = Not param.IsExpand
				dataGrid.RowCount = Me.GetFlowRowCount(Me.GetFlowDisplayUnitCount())
				dataGrid.Refresh()
			ElseIf e.ColumnIndex = Me.colFlowMerge.Index Then
                If GetGroupRowResult(title, unitNo, paramtitle) = False Then
                    ret = StatusManager.OKCancelQuestion("QuestionMerge", Nothing)
                    If ret = System.Windows.Forms.DialogResult.OK Then
                        Me.SetDstParamUnder(title, unitNo, paramtitle, dataGrid)
                        dataGrid.Refresh()
                    End If
                End If

            End If
        ElseIf title.Type.Equals(UnitParam.ParamType.Repeat) Then
            If e.ColumnIndex = Me.colFlowExpandSub.Index Then
                title.IsExpand = Not title.IsExpand
                param.IsExpand = Not param.IsExpand
                dataGrid.RowCount = Me.GetFlowRowCount(Me.GetFlowDisplayUnitCount())
                dataGrid.Refresh()
            End If
        ElseIf title.Type.Equals(UnitParam.ParamType.Value) Then
            ' Value-type parameters only open the unit's setting dialog and show the resulting
            ' value; this branch checks no edit permission.
            If e.ColumnIndex = Me.colFlowValueSet.Index Then
                Dim dlg As ProcItemDialog.IProcItemDialog = Me.m_UnitList.Item(unitNo).GetSettingDialog(title.Index)
                If dlg IsNot Nothing Then
                    dlg.ShowSettingDialog(Me.parent)
                    'パラメータの更新
                    dataGrid.Item(Me.colFlowSrcValue.Index, e.RowIndex).Value = title.Value

                    dataGrid.Refresh()
                End If
            End If
        Else

			If e.ColumnIndex = Me.colFlowVariableSet.Index Then
				' Read-only scenes ignore the variable button.
				If Not Me.m_isEditable Then
					sender.ResumeLayout()
					Return
				End If
				Dim frm As VariableManager.Control.VariableAssignForm
				Dim oldVariable As String
				frm = New VariableManager.Control.VariableAssignForm(title.AssignedVariable, "*")
				Try
					If frm.ShowDialog(Me.parent) <> DialogResult.OK Then
						sender.ResumeLayout()
						Return
					End If
					oldVariable = title.AssignedVariable
					' paramtitle 1 is RowKind.InParam. Anything else is treated as an output
					' parameter.
					If paramtitle = 1 Then
						CType(Me.m_UnitList.Item(unitNo), UnitDataFromMemory).SetInputAssignVariable(title.Ident, frm.AssignedVariable)
					Else
						CType(Me.m_UnitList.Item(unitNo), UnitDataFromMemory).SetOutputAssignVariable(title.Ident, frm.AssignedVariable)
					End If
					CType(Me.m_UnitList.Item(unitNo), UnitDataFromMemory).FlushAssignInfo()
					dataGrid.Item(Me.colFlowSrcVariable.Index, e.RowIndex).Value = frm.AssignedVariable

					' If the scene's units no longer match the identifiers read at load, the user
					' either re-compares or the assignment is rolled back to oldVariable.
					If Me.IsChangeFlow() Then
						If StatusManager.OKCancelQuestion("QuestionSetValReCompare", Nothing) = DialogResult.OK Then
							Me.Compare(Me.m_dstData, dataGrid)
						Else
							If paramtitle = 1 Then
								CType(Me.m_UnitList.Item(unitNo), UnitDataFromMemory).SetInputAssignVariable(title.Ident, oldVariable)
							Else
								CType(Me.m_UnitList.Item(unitNo), UnitDataFromMemory).SetOutputAssignVariable(title.Ident, oldVariable)
							End If
							CType(Me.m_UnitList.Item(unitNo), UnitDataFromMemory).FlushAssignInfo()
						End If
					End If

					dataGrid.Refresh()

				Finally
					If frm IsNot Nothing Then
						frm.Dispose()
					End If
				End Try
			ElseIf e.ColumnIndex = Me.colFlowValueSet.Index Then
				If Not Me.m_isEditable Then
					sender.ResumeLayout()
					Return
				End If
				Dim oldValue As String
				' Saved so that the change can be undone when the user declines to re-compare.
				oldValue = title.SettingValue
				Dim dlg As ProcItemDialog.IProcItemDialog = Me.m_UnitList.Item(unitNo).GetSettingDialog(title.Index)
				If dlg Is Nothing Then
					sender.ResumeLayout()
					Return
				End If

				dlg.ShowSettingDialog(Me.parent)
				'パラメータの更新
				dataGrid.Item(Me.colFlowSrcValue.Index, e.RowIndex).Value = title.Value

				If Me.IsChangeFlow() Then
					If StatusManager.OKCancelQuestion("QuestionSetValReCompare", Nothing) = DialogResult.OK Then
						Me.Compare(Me.m_dstData, dataGrid)
					Else
						Me.m_UnitList.Item(unitNo).SetInParamValue(title, oldValue)
					End If
				End If

				dataGrid.Refresh()

				'--------------------------
				'追加箇所（項目の採用）
				'--------------------------
			ElseIf e.ColumnIndex = Me.colFlowMerge.Index Then
				' Merge applies only to a row whose value or variable differs.
				If title.ResultValue <> EnumResultType.Modify And _
					title.ResultAssignedVariable <> EnumResultType.Modify Then
					sender.ResumeLayout()
					Return
				End If

				ret = StatusManager.OKCancelQuestion("QuestionMerge", Nothing)
				If ret = System.Windows.Forms.DialogResult.OK Then
					' The old setting value and variable are kept for the rollback below.
					Dim setValue As String = title.SettingValue
					Dim assignedVariable As String = title.AssignedVariable

					Me.SetDstParam(title, unitNo, paramtitle, param)

					If Me.IsChangeFlow() Then
						If StatusManager.OKCancelQuestion("QuestionSetValReCompare", Nothing) = DialogResult.OK Then
							Me.Compare(Me.m_dstData, dataGrid)
						Else
							If paramtitle = 1 Then 'INパラメータ
								CType(Me.m_UnitList.Item(unitNo), UnitDataFromMemory).SetInputAssignVariable(title.Ident, assignedVariable)
								CType(Me.m_UnitList.Item(unitNo), UnitDataFromMemory).FlushAssignInfo()
								CType(Me.m_UnitList.Item(unitNo), UnitDataFromMemory).SetInParamValue(title, setValue)
							Else 'OUTパラメータ
								CType(Me.m_UnitList.Item(unitNo), UnitDataFromMemory).SetOutputAssignVariable(title.Ident, assignedVariable)
								CType(Me.m_UnitList.Item(unitNo), UnitDataFromMemory).FlushAssignInfo()
							End If
						End If
					End If

					dataGrid.Refresh()
				End If
			End If
		End If

		sender.ResumeLayout()
	End Sub

	''' <summary>
	''' Copies the target parameter into this scene. Inputs receive the variable assignment and the
	''' setting value; outputs receive only the assignment. The cast requires this scene's units to
	''' be UnitDataFromMemory, which LoadFlowUnitInfo creates for editable scenes.
	''' </summary>
	Private Sub SetDstParam(ByVal param As UnitParameter, ByVal unitNo As Integer, ByVal paramKind As Integer, ByVal dstParam As UnitParameter)
		If paramKind = 1 Then 'INパラメータ
			CType(Me.m_UnitList.Item(unitNo), UnitDataFromMemory).SetInputAssignVariable(param.Ident, dstParam.AssignedVariable)
			CType(Me.m_UnitList.Item(unitNo), UnitDataFromMemory).FlushAssignInfo()
			CType(Me.m_UnitList.Item(unitNo), UnitDataFromMemory).SetInParamValue(param, dstParam.SettingValue)
		Else 'OUTパラメータ
			CType(Me.m_UnitList.Item(unitNo), UnitDataFromMemory).SetOutputAssignVariable(param.Ident, dstParam.AssignedVariable)
			CType(Me.m_UnitList.Item(unitNo), UnitDataFromMemory).FlushAssignInfo()

		End If
	End Sub

	''' <summary>
	''' Bulk merge for a title or group row. For each parameter it changes, it stores the previous
	''' identifier, setting value and variable in parallel lists that share index k. A declined
	''' re-compare uses these lists to restore the old values.
	''' </summary>
	Private Sub SetDstParamUnder(ByVal param As UnitParameter, ByVal unitNo As Integer, ByVal paramKind As Integer, ByRef dataGrid As DataGridView)

		' 0番目以外の多重差し込みへの対応を追加

		Dim SetInParamIdxList As New List(Of Integer)
		Dim SetInParamList As New List(Of String)
		Dim setInValue As New List(Of String)
		Dim setNewVariable As New List(Of String)
		Dim setOutIdentList As New List(Of String)
		Dim setOutVariable As New List(Of String)

		Dim index As Integer
		Dim param2 As UnitParameter
		Dim j As Integer
		Dim dstParam2 As UnitParameter
		Dim index_ As Integer
		Dim listDst As List(Of UnitParameter)
		Dim param4 As UnitParameter
		Dim unitDataMemory As UnitDataFromMemory
		Dim k As Integer
		Dim k_ As Integer

		If param Is Nothing Then 'タイトル行
			' A unit title row copies the unit title when ResultName is 1 and then covers both
			' sections. An IN or OUT title row (paramKind 1 or 2) covers only its own section.
			If paramKind = 0 And Me.m_UnitList(unitNo).ResultName = 1 Then 'ユニットタイトル
				Me.m_UnitList(unitNo).SetUnitTitle(unitNo, Me.m_dstData.m_UnitList(unitNo).UnitTitle)
			End If
			If paramKind = 0 Or paramKind = 1 Then 'INパラメータ
				For index = 0 To Me.m_UnitList(unitNo).InParams.Count - 1
					param2 = Me.m_UnitList(unitNo).InParams(index)
					If param2.ResultValue = 1 Or param2.ResultAssignedVariable = 1 Then

						SetInParamIdxList.Add(index)

						SetInParamList.Add(param2.Ident)
						setInValue.Add(param2.SettingValue)
						setNewVariable.Add(param2.AssignedVariable)

						' The old values are recorded before SetDstParam overwrites them.
						Me.SetDstParam(param2, unitNo, 1, Me.m_dstData.m_UnitList(unitNo).InParams(index))
					End If
				Next
			End If
			If paramKind = 0 Or paramKind = 2 Then 'OUTパラメータ
				For j = 0 To Me.m_UnitList(unitNo).OutParams.Count - 1
					dstParam2 = Me.m_UnitList(unitNo).OutParams(j)
					If dstParam2.ResultValue = 1 Or dstParam2.ResultAssignedVariable = 1 Then

						setOutIdentList.Add(dstParam2.Ident)
						setOutVariable.Add(dstParam2.AssignedVariable)
						Me.SetDstParam(dstParam2, unitNo, 2, Me.m_dstData.m_UnitList(unitNo).OutParams(j))
                    End If
                Next
            End If
        Else '行はパラメーター名
            If param.Type = UnitParam.ParamType.Group Then

                If paramKind = 1 Then 'INパラメータ
                    listDst = Me.m_UnitList(unitNo).InParams
                Else 'OUTパラメータ
                    listDst = Me.m_UnitList(unitNo).OutParams
                End If

                index_ = 0

                ' Group members start at the first parameter whose Index exceeds the group's Index
                ' and end before the next group. Example: Indexes 0 (group), 1, 2, 3 (group), 4
                ' with the group at 0 cover 1 and 2.
                For index_ = 0 To listDst.Count - 1
                    If listDst(index_).Index > param.Index Then
                        Exit For
                    End If
                Next

                For k_ = index_ To listDst.Count - 1
                    param4 = listDst(k_)

                    If param4.Type = UnitParam.ParamType.Group Then
                        Exit For
                    End If

                    If param4.ResultValue = 1 Or param4.ResultAssignedVariable = 1 Then
                        If paramKind = 1 Then 'INパラメータ

                            SetInParamIdxList.Add(k_)

                            SetInParamList.Add(param4.Ident)
                            setInValue.Add(param4.SettingValue)
                            setNewVariable.Add(param4.AssignedVariable)
                            Me.SetDstParam(param4, unitNo, paramKind, Me.m_dstData.m_UnitList(unitNo).InParams(k_))
                        Else 'OUTパラメータ

                            setOutIdentList.Add(param4.Ident)
                            setOutVariable.Add(param4.AssignedVariable)
                            Me.SetDstParam(param4, unitNo, paramKind, Me.m_dstData.m_UnitList(unitNo).OutParams(k_))
                        End If
                    End If
                Next
            End If
        End If

        ' Same rollback rule as single merges, applied to every parameter recorded above.
        If Me.IsChangeFlow() Then
            If StatusManager.OKCancelQuestion("QuestionSetValReCompare", Nothing) = DialogResult.OK Then
                Me.Compare(Me.m_dstData, dataGrid)
            Else
                unitDataMemory = CType(Me.m_UnitList(unitNo), UnitDataFromMemory)

                For k = 0 To SetInParamIdxList.Count - 1
                    unitDataMemory.SetInputAssignVariable(SetInParamList(k), setNewVariable(k))
                    unitDataMemory.FlushAssignInfo()
                    unitDataMemory.SetInParamValue(Me.m_UnitList(unitNo).InParams(SetInParamIdxList(k)), setInValue(k))
                Next

                For j = 0 To setOutIdentList.Count - 1
                    unitDataMemory.SetOutputAssignVariable(setOutIdentList(j), setOutVariable(j))
                    unitDataMemory.FlushAssignInfo()
                Next
            End If
        End If

        dataGrid.Refresh()

    End Sub

	'フロー構成（ユニット生成、削除、入れ替え等）が変わったかどうか
	Private Function IsChangeFlow() As Boolean
		' Reads the unit identifiers from the live scene. A different count or any identifier out
		' of place means units were added, removed or reordered since load, so the row mapping is
		' stale. A failed scene switch counts as unchanged.
		Dim currentScnNo As Integer

		currentScnNo = ExternalLibAccessor.GetSceneNo()

		If ScnNo <> currentScnNo Then
			If ExternalLibAccessor.ChangeScene(ScnNo) <> 0 Then
				StatusManager.NotContinueError("MessageErrorChangeScene", Nothing)
				Return False
			End If
		End If

		Dim unitNum As Integer = ExternalLibAccessor.GetUnitCount()
		Dim i As Integer

		If Me.m_UnitIdentList.Count <> unitNum Then
			Return True
		End If

		For i = 0 To unitNum - 1
			If Me.m_UnitIdentList(i) <> ExternalLibAccessor.GetUnitItemIdent(i) Then
				Return True
			End If
		Next

		Return False
	End Function


	''' <summary>
	''' Supplies every flow cell on demand. The row's meaning comes from GetFlowParam on both
	''' scenes, and any exception leaves the cell empty.
	''' </summary>
	Private Sub flowDataGridView_CellValueNeeded(ByVal sender As Object, ByVal e As DataGridViewCellValueEventArgs)
		Try

			Dim title As UnitParameter
			Dim paramdst As UnitParameter
			Dim grid As DataGridView
			Dim unitNo As Integer
			Dim isValid As Boolean
			Dim paramKind As Integer

            title = GetFlowParam(e.RowIndex, e.ColumnIndex, isValid, unitNo, paramKind)
			paramdst = Me.m_dstData.GetFlowParam(e.RowIndex, e.ColumnIndex, isValid, unitNo, paramKind)
            grid = CType(sender, DataGridView)

			' The trailing notice row exists only when the unit lists differ, and it shows text
			' only in the name column.
			If Me.IsAllUnitCompare() = False And _
				e.RowIndex = CInt(grid.RowCount - 1) Then
				If e.ColumnIndex = Me.colFlowName.Index Then
					e.Value = ExternalLibAccessor.GetText("TooManyDifference")
				End If
				Return
			End If

			If isValid = False Then
				Return
			End If

			sender.SuspendLayout()

			' Title rows show +/- in the column that matches their level. Their name is the unit
			' title, or IN or OUT.
			If title Is Nothing Then
				If e.ColumnIndex = Me.colFlowExpandUnit.Index Then
					If paramKind = 0 Then
						If Me.m_UnitList(unitNo).IsExpand Then
							e.Value = "-"
						Else
							e.Value = "+"
						End If
					End If
				ElseIf e.ColumnIndex = Me.colFlowExpand.Index Then
					If paramKind = 1 Then
						If Me.m_UnitList(unitNo).IsInExpand Then
							e.Value = "-"
						Else
							e.Value = "+"
						End If
					ElseIf paramKind = 2 Then
						If Me.m_UnitList(unitNo).IsOutExpand Then
							e.Value = "-"
						Else
							e.Value = "+"
						End If
					End If
				ElseIf e.ColumnIndex = Me.colFlowName.Index Then
					If paramKind = 0 Then
						e.Value = Me.m_UnitList(unitNo).UnitTitleWithNo
					Else
						If paramKind = 1 Then
							e.Value = "IN"
						ElseIf paramKind = 2 Then
							e.Value = "OUT"
						End If
					End If
				End If

				sender.ResumeLayout()
				Return
			End If

			' A row with no target parameter at the same position stays empty.
			If paramdst Is Nothing Then
				sender.ResumeLayout()
				Return
			End If

			If title.Type = UnitParam.ParamType.Group Then
				Select Case e.ColumnIndex

					'サブの中の+が表示される場所
					Case Me.colFlowExpandSub.Index
						If title.IsExpand Then
							e.Value = "-"
						Else
							e.Value = "+"
						End If

					Case Me.colFlowName.Index
						e.Value = title.DisplayName

				End Select

				sender.ResumeLayout()
				Return
			End If


			' Repeat rows have no Return. After the +/- and the name they continue into the
			' general switch below and also show variable, value and comment.
			If title.Type = UnitParam.ParamType.Repeat Then

				Select Case e.ColumnIndex

					'サブの中の+が表示される場所
					Case Me.colFlowExpandSub.Index
						If title.IsExpand Then
							e.Value = "-"
						Else
							e.Value = "+"
						End If

					Case Me.colFlowName.Index
						e.Value = title.DisplayName

				End Select

				sender.ResumeLayout()
			End If

			Select Case e.ColumnIndex

				Case Me.colFlowSrcVariable.Index						'//元_変数
					e.Value = title.AssignedVariable

				Case Me.colFlowDstVariable.Index			'//先_変数

					e.Value = paramdst.AssignedVariable

				Case Me.colFlowVariableSet.Index			'//元_変数ボタン
					e.Value = "..."


				Case Me.colFlowName.Index				 '//パラメーター名
					e.Value = title.DisplayName

				Case Me.colFlowSrcValue.Index					'//元_値
					e.Value = title.Value

				Case Me.colFlowDstValue.Index					'//先_値
					e.Value = paramdst.Value

				Case Me.colFlowValueSet.Index					'//元_値ボタン
					' Shows "..." when no variable is assigned and a different glyph once one is
					' assigned.
					If title.AssignedVariable = "" Then
						e.Value = "..."
					Else
						e.Value = "◀"
					End If


				Case Me.colFlowDescription.Index				'//コメント
					e.Value = title.Comment

			End Select


			sender.ResumeLayout()

			Return
		Catch ex As Exception
			Return
		End Try
	End Sub


	''' <summary>
	''' 指定位置のパラメータを返す
	''' </summary>
	''' <param name="rowIndex"></param>
	''' <param name="columnIndex"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Private Function GetFlowParam(ByVal rowIndex As Integer, ByVal columnIndex As Integer, ByRef result As Boolean, ByRef unitNo As Integer, ByRef paramKind As Integer) As UnitParameter
		' Maps a row to a parameter. result False means the row lies outside the units, such as
		' the notice row, or the section is empty. result True with Nothing marks a unit, IN or
		' OUT title row; otherwise the parameter with the matching Index is returned.
		Dim params As List(Of UnitParameter)
		Dim unitIndex As Integer
		Dim paramIndex As Integer
		Dim unit As UnitData

		unitIndex = 0
		paramIndex = 0
		paramKind = 0

		result = False

		GetParamIndexFromRowNo(rowIndex, unitIndex, paramKind, paramIndex)

		If unitIndex < 0 OrElse _
	   Me.m_UnitList.Count <= unitIndex Then
			Return Nothing
		End If

		If paramIndex = -1 Then
			unitNo = unitIndex
			result = True
			Return Nothing
		End If

		unit = Me.m_UnitList.Item(unitIndex)

		'パラメータを読み込む
		If paramKind = 1 Then
			params = unit.InParams
		Else
			params = unit.OutParams
		End If

		If params Is Nothing OrElse 0 >= params.Count Then
			Return Nothing
		End If

		result = True
		unitNo = unitIndex
		Return params.Find(Function(param_) param_.Index = paramIndex)

	End Function

	''' <summary>
	''' DataGridViewのRowIndexからパラメータの位置を取得
	''' </summary>
	''' <param name="rowIndex"></param>
	''' <param name="unitIndex"></param>
	''' <param name="paramKind"></param>
	''' <param name="paramIndex"></param>
	''' <remarks></remarks>
	Private Sub GetParamIndexFromRowNo(ByVal rowIndex As Integer, ByRef unitIndex As Integer, ByRef paramKind As Integer, ByRef paramIndex As Integer)

		' Walks the units in order, adding up the rows each one occupies. Example: a collapsed
		' unit 0 is row 0, and an expanded unit 1 with two plain IN rows and OUT collapsed spans
		' rows 1 to 5. Its title is row 1, the IN title row 2, the parameters rows 3 and 4 and the
		' OUT title row 5, so row 4 yields unit 1, InParam and the second parameter's Index.
		unitIndex = -1
		paramIndex = -1

		paramKind = RowKind.UnitTitle

		If rowIndex < 0 Then
			Exit Sub
		End If

		Dim currentRowIndex As Integer = 0
		Dim i As Integer

		For i = 0 To Me.m_UnitList.Count - 1
			If rowIndex = currentRowIndex Then
				unitIndex = i
				paramKind = RowKind.UnitTitle
				paramIndex = -1
				Exit Sub
			End If

			If Me.m_UnitList(i).IsExpand = False Then
				currentRowIndex = currentRowIndex + 1
			Else
				Dim addRow As Integer = 0
				' The three header rows: unit title, IN title and OUT title.
				addRow = addRow + 3
				If Me.m_UnitList(i).IsInExpand Then
					addRow = addRow + Me.m_UnitList(i).InputParamRowCount
				End If
				If Me.m_UnitList(i).IsOutExpand Then
					addRow = addRow + Me.m_UnitList(i).OutputParamRowCount
				End If

				' The row lies beyond this unit, so the whole unit is skipped.
				If rowIndex >= currentRowIndex + addRow Then
					currentRowIndex = currentRowIndex + addRow
				Else
					unitIndex = i

					If rowIndex = currentRowIndex + 1 Then
						unitIndex = i
						paramKind = RowKind.InParam
						paramIndex = -1
						Exit Sub
					End If

					If Me.m_UnitList(i).IsInExpand Then
						currentRowIndex = currentRowIndex + 1
						Dim params As List(Of UnitParameter) = Me.m_UnitList(i).InParams
						Dim titleExpand As Boolean = True
						Dim subExpand As Boolean = True

						' A group always takes a row. A repeat takes one only inside an expanded
						' group, and a plain parameter only when both its group and its repeat are
						' expanded. InputParamRowCount and OutputParamRowCount must count the same
						' way, or rows and parameters drift apart.
						For Each param As UnitParameter In params

							If param.Type.Equals(UnitParam.ParamType.Group) Then
								currentRowIndex = currentRowIndex + 1
								titleExpand = param.IsExpand
								subExpand = param.IsExpand
							ElseIf titleExpand AndAlso param.Type.Equals(UnitParam.ParamType.Repeat) Then
								currentRowIndex = currentRowIndex + 1
								subExpand = param.IsExpand
							ElseIf titleExpand Then
								If subExpand Then
									currentRowIndex = currentRowIndex + 1
								End If
							End If

							If currentRowIndex = rowIndex Then
								paramKind = RowKind.InParam
								paramIndex = param.Index
								Exit Sub
							End If
						Next
					Else
						currentRowIndex = currentRowIndex + 1
					End If

					If rowIndex = currentRowIndex + 1 Then
						unitIndex = i
						paramKind = RowKind.OutParam
						paramIndex = -1
						Exit Sub
					End If

					If Me.m_UnitList(i).IsOutExpand Then
						currentRowIndex = currentRowIndex + 1
						Dim params As List(Of UnitParameter) = Me.m_UnitList(i).OutParams
						Dim titleExpand As Boolean = True
						Dim subExpand As Boolean = True

						For Each param As UnitParameter In params

							If param.Type.Equals(UnitParam.ParamType.Group) Then
								currentRowIndex = currentRowIndex + 1
								titleExpand = param.IsExpand
								subExpand = param.IsExpand
							ElseIf titleExpand AndAlso param.Type.Equals(UnitParam.ParamType.Repeat) Then
								currentRowIndex = currentRowIndex + 1
								subExpand = param.IsExpand
							ElseIf titleExpand Then
								If subExpand Then
									currentRowIndex = currentRowIndex + 1
								End If
							End If

							If currentRowIndex = rowIndex Then
								paramKind = RowKind.OutParam
								paramIndex = param.Index
								Exit Sub
							End If
						Next
					End If
				End If
			End If
		Next
	End Sub

	''' <summary>
	''' パラメーターの位置からRowIndexを割り出す
	''' </summary>
	''' <param name="unitIndex"></param>
	''' <param name="paramKind"></param>
	''' <param name="paramIndex"></param>
	''' <param name="rowIndex"></param>
	''' <remarks></remarks>
	Private Sub GetRowNoFromParamIndex(ByVal unitIndex As Integer, ByVal paramKind As Integer, ByVal paramIndex As Integer, ByRef rowIndex As Integer)
        ' Inverse of GetParamIndexFromRowNo. It starts at -1, adds the title and IN title rows of
        ' each expanded unit, and for the target parameter adds GetParamRowCount. Example: an
        ' expanded first unit whose target IN parameter is the second visible row gives -1 + 1 + 1
        ' + 2 = 3. The section's expansion flag is not checked for the target, so callers expand
        ' it first.
        Dim i As Integer


		rowIndex = -1

        For i = 0 To Me.m_UnitList.Count - 1
            If Me.m_UnitList(i).IsExpand Then
                rowIndex = rowIndex + 1
                rowIndex = rowIndex + 1
                If i = unitIndex And paramKind = 1 Then
                    rowIndex = rowIndex + Me.GetParamRowCount(Me.m_UnitList(i).InParams, paramIndex)
                    Exit Sub
                End If
                If Me.m_UnitList(i).IsInExpand Then
                    rowIndex = rowIndex + Me.m_UnitList(i).InputParamRowCount
                End If
                rowIndex = rowIndex + 1
                If i = unitIndex And paramKind = 2 Then
                    rowIndex = rowIndex + Me.GetParamRowCount(Me.m_UnitList(i).OutParams, paramIndex)
                    Exit Sub
                End If
                If Me.m_UnitList(i).IsOutExpand Then
                    rowIndex = rowIndex + Me.m_UnitList(i).OutputParamRowCount
                End If
            Else
                rowIndex = rowIndex + 1
            End If
        Next

    End Sub

	''' <summary>
	''' パラメーターを含めたIndexまでの行数を返す
	''' </summary>
	''' <param name="params"></param>
	''' <param name="paramIndex"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Private Function GetParamRowCount(ByVal params As List(Of UnitParameter), ByVal paramIndex As Integer) As Integer

		' Counts visible rows up to and including the parameter with paramIndex, using the
		' visibility rule of GetParamIndexFromRowNo. If that parameter is absent or hidden, it
		' returns the section's whole visible count.
		Dim count As Integer = 0
		Dim titleExpand As Boolean = True
		Dim subExpand As Boolean = True

		For Each param As UnitParameter In params

			If param.Type.Equals(UnitParam.ParamType.Group) Then
				count = count + 1

				titleExpand = param.IsExpand
				subExpand = param.IsExpand
			ElseIf titleExpand AndAlso param.Type.Equals(UnitParam.ParamType.Repeat) Then
				count = count + 1

				subExpand = param.IsExpand
			ElseIf titleExpand Then
				If subExpand Then
					count = count + 1

					If paramIndex = param.Index Then
						Return count
					End If
				End If
			End If

		Next

		Return count

	End Function

    ''' <summary>
    ''' Styling is recomputed for every cell: button visibility first, then highlight colours, then
    ''' alignment.
    ''' </summary>
    Private Sub flowDataGridView_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs)
        Dim param As UnitParameter
		Dim paramtitle As Integer
		Dim isValid As Boolean
		Dim dataGrid As DataGridView = CType(sender, DataGridView)

		Dim unitNo As Integer

		param = GetFlowParam(e.RowIndex, e.ColumnIndex, isValid, unitNo, paramtitle)

		UpdateFlowExpandButtonCell(dataGrid, e.RowIndex, e.ColumnIndex, param, paramtitle)

        UpdateFlowHighLight(dataGrid, param, unitNo, paramtitle, e)

		If e.ColumnIndex = Me.colFlowExpandUnit.Index Or _
		e.ColumnIndex = Me.colFlowExpand.Index Or _
		e.ColumnIndex = Me.colFlowExpandSub.Index Then
			e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
		ElseIf e.ColumnIndex = Me.colFlowName.Index Or _
		e.ColumnIndex = Me.colFlowDescription.Index Or _
		e.ColumnIndex = Me.colFlowSrcValue.Index Or _
		e.ColumnIndex = Me.colFlowDstValue.Index Or _
		e.ColumnIndex = Me.colFlowSrcVariable.Index Or _
		e.ColumnIndex = Me.colFlowDstVariable.Index Then
			e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
		End If

	End Sub

	''' <summary>
	''' Only the merge column is affected. A 25-pixel left padding on its 28-pixel width hides the
	''' button, and zero padding shows it.
	''' </summary>
	Private Sub SetMergeButton(ByRef e As DataGridViewCellFormattingEventArgs, ByVal flg As Boolean)
		If Not e.ColumnIndex = Me.colFlowMerge.Index Then
			Return
		End If

		If flg Then
			e.CellStyle.Padding = New Padding(0, 0, 0, 0)
		Else
			e.CellStyle.Padding = New Padding(25, 0, 0, 0)
		End If
	End Sub
    ''' <summary>
    ''' Chooses colours for each cell. The notice row is red. Title and group rows get the title
    ''' blue when everything beneath them matches and the highlight otherwise. Parameter rows are
    ''' highlighted with red text in whichever of variable or value differs.
    ''' </summary>
    Private Sub UpdateFlowHighLight(ByVal target As DataGridView, ByVal param As UnitParameter, ByVal unitNo As Integer, ByVal paramKind As Integer, ByRef e As DataGridViewCellFormattingEventArgs)

		'All unit compared
		If Me.IsAllUnitCompare() = False And _
			e.RowIndex = CInt(target.RowCount - 1) Then
			Me.SetFlowErrortColor(target, e, False)
			Return
		End If


		'//非ハイライト
		If Me.flowRegularFont Is Nothing Then
			Me.flowRegularFont = New System.Drawing.Font(target.Font, System.Drawing.FontStyle.Regular)
		End If
		e.CellStyle.Font = Me.flowRegularFont

		If param Is Nothing Then
			' GetTitleRowResult is True when nothing under this title differs, which gives the
			' plain title style.
			If Me.GetTitleRowResult(param, unitNo, paramKind) Then
				Me.SetFlowDefaultTitleStyle(target, e)
			ElseIf (paramKind = RowKind.InParam Or paramKind = RowKind.OutParam) And _
				e.ColumnIndex = Me.colFlowExpandUnit.Index Then
				Me.SetFlowDefaultTitleStyle(target, e)
			Else
				Me.SetFlowHighLightColor(target, e, True)
			End If
			' A unit whose name differs gets a red name even though its row may be otherwise
			' styled.
			If paramKind = RowKind.UnitTitle And _
				Me.m_UnitList(unitNo).ResultName = EnumResultType.Modify And _
				e.ColumnIndex = Me.colFlowName.Index Then
				e.CellStyle.ForeColor = m_hl_foreColor_red
				e.CellStyle.SelectionForeColor = m_hl_foreColor_red
			End If

			'//タイトル文字列を太字・下線に
			If e.ColumnIndex = Me.colFlowName.Index Then
				If Me.flowTitleFont Is Nothing Then
					Me.flowTitleFont = New System.Drawing.Font(target.Font, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline)
				End If
				e.CellStyle.Font = Me.flowTitleFont
			End If
		Else
			Select Case param.Type

				Case UnitParam.ParamType.Group
					If Me.GetGroupRowResult(param, unitNo, paramKind) Then
						Me.SetFlowDefaultTitleStyle(target, e) 'Default style.
					Else
						If Not e.ColumnIndex = Me.colFlowExpandUnit.Index And _
							Not e.ColumnIndex = Me.colFlowExpand.Index Then
							Me.SetFlowHighLightColor(target, e, True) 'Highlight style.
						Else 'open close.
							Me.SetFlowDefaultTitleStyle(target, e)
						End If
					End If

				Case Else
					' The expand columns are left out, so the +/- markers keep their normal
					' colours on differing rows.
					If (param.ResultValue = EnumResultType.Modify Or _
						param.ResultAssignedVariable = EnumResultType.Modify) And _
						Not e.ColumnIndex = Me.colFlowExpandUnit.Index And _
						Not e.ColumnIndex = Me.colFlowExpand.Index And _
						Not e.ColumnIndex = Me.colFlowExpandSub.Index Then

						Me.SetFlowHighLightColor(target, e, True)

						Select Case e.ColumnIndex

							Case Me.colFlowSrcVariable.Index, Me.colFlowDstVariable.Index  '//元先_変数
								If param.ResultAssignedVariable = EnumResultType.Modify Then
									e.CellStyle.ForeColor = m_hl_foreColor_red
									e.CellStyle.SelectionForeColor = m_hl_foreColor_red
								End If


							Case Me.colFlowSrcValue.Index, Me.colFlowDstValue.Index   '//元先_値
								If param.ResultValue = EnumResultType.Modify Then
									e.CellStyle.ForeColor = m_hl_foreColor_red
									e.CellStyle.SelectionForeColor = m_hl_foreColor_red
								End If

						End Select

					Else
						Me.SetFlowDefaultStyle(e, param, paramKind)

					End If
			End Select
		End If

	End Sub

	''' <summary>
	''' True when nothing under the title row differs. A unit title also checks the unit's name
	''' result and both sections.
	''' </summary>
	Private Function GetTitleRowResult(ByVal param As UnitParameter, ByVal unitNo As Integer, ByVal paramKind As Integer) As Boolean
		Dim param_ As UnitParameter

		If paramKind = RowKind.UnitTitle Then
			'Unit detected.
			If Me.m_UnitList(unitNo).ResultName = EnumResultType.Modify Then
				Return False
			End If
			For Each param_ In Me.m_UnitList(unitNo).InParams
				If param_.ResultValue = EnumResultType.Modify Or _
					param_.ResultAssignedVariable = EnumResultType.Modify Then
					Return False
				End If
			Next
			For Each param_ In Me.m_UnitList(unitNo).OutParams
				If param_.ResultValue = EnumResultType.Modify Or _
					param_.ResultAssignedVariable = EnumResultType.Modify Then
					Return False
				End If
			Next
		ElseIf paramKind = RowKind.InParam Then
			For Each param_ In Me.m_UnitList(unitNo).InParams
				If param_.ResultValue = EnumResultType.Modify Or _
					param_.ResultAssignedVariable = EnumResultType.Modify Then
					Return False
				End If
			Next
		ElseIf paramKind = RowKind.OutParam Then
			For Each param_ In Me.m_UnitList(unitNo).OutParams
				If param_.ResultValue = EnumResultType.Modify Or _
					param_.ResultAssignedVariable = EnumResultType.Modify Then
					Return False
				End If
			Next
		End If

		Return True

	End Function

	''' <summary>
	''' True when no parameter of the group differs, using the same member range as
	''' SetDstParamUnder.
	''' </summary>
	Private Function GetGroupRowResult(ByVal param As UnitParameter, ByVal unitNo As Integer, ByVal paramKind As Integer) As Boolean
		Dim params As List(Of UnitParameter)
		If paramKind = RowKind.InParam Then
			params = Me.m_UnitList(unitNo).InParams
		Else
			params = Me.m_UnitList(unitNo).OutParams
		End If

		Dim i As Integer = 0
		For i = 0 To params.Count - 1
			If params(i).Index > param.Index Then
				Exit For
			End If
		Next

		Dim i_ As Integer
		Dim param_ As UnitParameter

		For i_ = i To params.Count - 1
			param_ = params(i_)
			If param_.Type.Equals(UnitParam.ParamType.Group) Then
				Exit For
			End If

			If param_.ResultValue = EnumResultType.Modify Or _
				param_.ResultAssignedVariable = EnumResultType.Modify Then
				Return False
			End If
		Next

		Return True

	End Function

	Private Sub SetFlowHighLightColor(ByVal target As DataGridView, ByRef e As DataGridViewCellFormattingEventArgs, ByVal mergeBtn As Boolean)
		'set back color.
		e.CellStyle.SelectionForeColor = Color.White

		' Colours the whole row through its DefaultCellStyle, so the highlight also covers cells
		' that are not styled individually.
		target.Rows(e.RowIndex).DefaultCellStyle.BackColor = m_hl_backColor

		If e.ColumnIndex = Me.colFlowExpandUnit.Index Or _
		e.ColumnIndex = Me.colFlowExpand.Index Or _
		e.ColumnIndex = Me.colFlowExpandSub.Index Then
			e.CellStyle.SelectionBackColor = m_hl_selectionBackColor
			e.CellStyle.SelectionForeColor = m_hl_foreColor_black
		End If

		'Progress Merge button style.
		Me.SetMergeButton(e, mergeBtn)
	End Sub

	''' <summary>
	''' Uses the red highlight colour as the notice row's background, and keeps the merge button
	''' hidden.
	''' </summary>
	Private Sub SetFlowErrortColor(ByVal target As DataGridView, ByRef e As DataGridViewCellFormattingEventArgs, ByVal mergeBtn As Boolean)
		'set back color.
		e.CellStyle.SelectionForeColor = Color.White

		target.Rows(e.RowIndex).DefaultCellStyle.BackColor = m_hl_foreColor_red

		If e.ColumnIndex = Me.colFlowExpandUnit.Index Or _
		e.ColumnIndex = Me.colFlowExpand.Index Or _
		e.ColumnIndex = Me.colFlowExpandSub.Index Then
			e.CellStyle.SelectionBackColor = m_hl_foreColor_red
			e.CellStyle.SelectionForeColor = m_hl_foreColor_black
		End If

		'Progress Merge button style.
		Me.SetMergeButton(e, mergeBtn)
	End Sub

	''' <summary>
	''' Restores unhighlighted colours per column. Value-type parameters get the gray look in the
	''' variable columns, matching their hidden variable button. Other input value cells look
	''' editable (white), and output ones look gray.
	''' </summary>
	Private Sub SetFlowDefaultStyle(ByRef e As DataGridViewCellFormattingEventArgs, ByVal param As UnitParameter, ByVal paramKind As Integer)
		'set back column.
		Select Case e.ColumnIndex
			Case Me.colFlowValueSet.Index
				e.CellStyle.BackColor = Me.valueSetCellStyle.BackColor
				e.CellStyle.ForeColor = Me.valueSetCellStyle.ForeColor
				e.CellStyle.SelectionForeColor = Me.valueSetCellStyle.SelectionForeColor
			Case Me.colFlowVariableSet.Index
				If param.Type = UnitParam.ParamType.Value Then
					e.CellStyle.BackColor = Me.cellStyle.BackColor
					e.CellStyle.ForeColor = Me.cellStyle.ForeColor
					e.CellStyle.SelectionForeColor = Me.cellStyle.SelectionForeColor
				Else
					e.CellStyle.BackColor = Me.valueSetCellStyle.BackColor
					e.CellStyle.ForeColor = Me.valueSetCellStyle.ForeColor
					e.CellStyle.SelectionForeColor = Me.valueSetCellStyle.SelectionForeColor
				End If
			Case Me.colFlowExpandUnit.Index, Me.colFlowExpand.Index, Me.colFlowExpandSub.Index
				e.CellStyle.BackColor = Me.cellStyle.BackColor
				e.CellStyle.ForeColor = Me.cellStyle.ForeColor
				e.CellStyle.SelectionBackColor = Me.cellStyle.BackColor
				e.CellStyle.SelectionForeColor = Me.cellStyle.SelectionForeColor
			Case Me.colFlowName.Index, Me.colFlowDstVariable.Index, Me.colFlowDstValue.Index, Me.colFlowDescription.Index, Me.colFlowMerge.Index
				e.CellStyle.BackColor = Me.cellStyle.BackColor
				e.CellStyle.ForeColor = Me.cellStyle.ForeColor
				e.CellStyle.SelectionForeColor = Me.cellStyle.SelectionForeColor
			Case Me.colFlowSrcVariable.Index
				If param.Type = UnitParam.ParamType.Value Then
					e.CellStyle.BackColor = Me.cellStyle.BackColor
					e.CellStyle.ForeColor = Me.cellStyle.ForeColor
					e.CellStyle.SelectionForeColor = Me.cellStyle.SelectionForeColor
				Else
					e.CellStyle.BackColor = Me.valueCellStyle.BackColor
					e.CellStyle.ForeColor = Me.valueCellStyle.ForeColor
					e.CellStyle.SelectionForeColor = Me.valueCellStyle.SelectionForeColor
				End If
			Case Else
				If paramKind = RowKind.InParam Then
					e.CellStyle.BackColor = Me.valueCellStyle.BackColor
					e.CellStyle.ForeColor = Me.valueCellStyle.ForeColor
					e.CellStyle.SelectionForeColor = Me.valueCellStyle.SelectionForeColor
				Else
					e.CellStyle.BackColor = Me.cellStyle.BackColor
					e.CellStyle.ForeColor = Me.cellStyle.ForeColor
					e.CellStyle.SelectionForeColor = Me.cellStyle.SelectionForeColor
				End If
		End Select

		Me.SetMergeButton(e, False)
	End Sub

	'見出しのスタイル
	Private Sub SetFlowDefaultTitleStyle(ByVal target As DataGridView, ByRef e As DataGridViewCellFormattingEventArgs)
		' Fixed title background. In the expand columns, the selection keeps the +/- text colour.
		e.CellStyle.BackColor = Color.FromArgb(185, 209, 234)
		e.CellStyle.SelectionBackColor = m_hl_selectionBackColor

		If e.ColumnIndex = Me.colFlowExpandUnit.Index Or _
		e.ColumnIndex = Me.colFlowExpand.Index Or _
		e.ColumnIndex = Me.colFlowExpandSub.Index Then
			e.CellStyle.SelectionForeColor = e.CellStyle.ForeColor
		End If

		Me.SetMergeButton(e, False)
	End Sub

	'セルの+ - 表示（ユニットのタイトル）
	Private Sub UpdateFlowExpandButtonCell(ByVal target As DataGridView, ByVal row As Integer, ByVal col As Integer, ByVal param As UnitParameter, ByVal paramKind As Integer)
		' styleBtn pads the cell by 25 pixels and squeezes the button out of sight; styleBtnHide
		' has no padding and therefore shows the button. Only the five button columns are styled
		' here.
		Dim styleBtn As New DataGridViewCellStyle
		styleBtn.Padding = New Padding(25, 0, 0, 0)
		Dim styleBtnHide As New DataGridViewCellStyle
		styleBtnHide.Padding = New Padding(0, 0, 0, 0)
		Dim style As DataGridViewCellStyle

		'at the end of list.
		If Me.IsAllUnitCompare() = False And _
			row = CInt(target.RowCount - 1) Then
			If col = Me.colFlowExpandUnit.Index Or _
		col = Me.colFlowExpand.Index Or _
		col = Me.colFlowExpandSub.Index Or _
		col = Me.colFlowVariableSet.Index Or _
		col = Me.colFlowValueSet.Index Then
				style = styleBtn
				target.SuspendLayout()
				target.Rows(row).Cells(col).Style = style
				target.ResumeLayout()
				Return
			End If
		End If

		If col = Me.colFlowExpandUnit.Index Or _
			col = Me.colFlowExpand.Index Or _
			col = Me.colFlowExpandSub.Index Or _
			col = Me.colFlowVariableSet.Index Or _
			col = Me.colFlowValueSet.Index Then
			If param Is Nothing Then
				' Title rows show only their own expand button: unit titles in colFlowExpandUnit,
				' and IN and OUT titles in colFlowExpand.
				If paramKind = RowKind.UnitTitle And col = Me.colFlowExpandUnit.Index Or _
					paramKind = RowKind.InParam And col = Me.colFlowExpand.Index Or _
					paramKind = RowKind.OutParam And col = Me.colFlowExpand.Index Then
					style = styleBtnHide
				Else
					style = styleBtn
				End If
			ElseIf param.Type = UnitParam.ParamType.Group Then
				' Group rows show only their sub-expand button.
				If col = Me.colFlowExpandSub.Index Then
					'開閉ボタンの位置
					style = styleBtnHide
				Else
					style = styleBtn
				End If
			ElseIf paramKind = RowKind.InParam Then
				' And binds tighter than Or here. Input parameters always show the value button,
				' and show the variable button unless they are Value-type.
				If col = Me.colFlowValueSet.Index Or _
					col = Me.colFlowVariableSet.Index And Not param.Type = UnitParam.ParamType.Value Then
					style = styleBtnHide
				Else
					style = styleBtn
				End If
			ElseIf col = Me.colFlowVariableSet.Index Then
				style = styleBtnHide
			Else
				style = styleBtn
			End If
			target.SuspendLayout()
			target.Rows(row).Cells(col).Style = style
			target.ResumeLayout()
		End If

	End Sub

	''' <summary>
	''' Removes borders so that title and group rows read as one strip and the expand columns form
	''' continuous vertical lines. A cell loses its bottom border when the next row has no marker in
	''' that column or in any expand column to its left.
	''' </summary>
	Private Sub flowDataGridView_CellPainting(ByVal sender As Object, ByVal e As DataGridViewCellPaintingEventArgs)
		Dim param As UnitParameter
		Dim paramtitle As Integer
		Dim isValid As Boolean
		Dim dataGrid As DataGridView = CType(sender, DataGridView)

		'at the end of list.
		If Me.IsAllUnitCompare() = False And _
			e.RowIndex = CInt(dataGrid.RowCount - 1) Then
			e.AdvancedBorderStyle.Right = DataGridViewAdvancedCellBorderStyle.None
			Return
		End If

		Dim unitNo As Integer

		param = GetFlowParam(e.RowIndex, e.ColumnIndex, isValid, unitNo, paramtitle)
		If isValid = False Then
			Return
		End If

		'----exclude cells.
		If param Is Nothing OrElse _
			param.Type = UnitParam.ParamType.Group OrElse _
			e.ColumnIndex = Me.colFlowExpandUnit.Index OrElse _
		e.ColumnIndex = Me.colFlowExpand.Index Then

			e.AdvancedBorderStyle.Right = DataGridViewAdvancedCellBorderStyle.None
		End If

		If e.RowIndex < dataGrid.RowCount - 1 Then
			Select Case e.ColumnIndex
				Case Me.colFlowExpandUnit.Index
					If dataGrid.Item(e.ColumnIndex, e.RowIndex + 1).Value = "" Then
						e.AdvancedBorderStyle.Bottom = DataGridViewAdvancedCellBorderStyle.None
					End If
				Case Me.colFlowExpand.Index
					If dataGrid.Item(e.ColumnIndex, e.RowIndex + 1).Value = "" And _
						dataGrid.Item(Me.colFlowExpandUnit.Index, e.RowIndex + 1).Value = "" Then
						e.AdvancedBorderStyle.Bottom = DataGridViewAdvancedCellBorderStyle.None
					End If
				Case Me.colFlowExpandSub.Index
					If dataGrid.Item(e.ColumnIndex, e.RowIndex + 1).Value = "" And _
						dataGrid.Item(Me.colFlowExpand.Index, e.RowIndex + 1).Value = "" And _
						dataGrid.Item(Me.colFlowExpandUnit.Index, e.RowIndex + 1).Value = "" Then

						e.AdvancedBorderStyle.Bottom = DataGridViewAdvancedCellBorderStyle.None
					End If
			End Select
		End If


	End Sub

	''' <summary>
	''' Gives the source variable cell an error text when the parameter's assignment check result is
	''' Modify; the grid shows it as an error icon.
	''' </summary>
	Private Sub flowDataGridView_CellErrorTextNeeded(ByVal sender As Object, ByVal e As DataGridViewCellErrorTextNeededEventArgs)
		Dim param As UnitParameter
		Dim paramtitle As Integer
		Dim isValid As Boolean

		'errortext

		If e.ColumnIndex = Me.colFlowSrcVariable.Index Then

			Dim unitNo As Integer

			param = GetFlowParam(e.RowIndex, e.ColumnIndex, isValid, unitNo, paramtitle)
			If isValid = False Or param Is Nothing Then
				Return
			End If

			If param.ResultVariableCorrectAssign = EnumResultType.Modify Then
				e.ErrorText = ExternalLibAccessor.GetText("MessageAssignSettingError")
			End If
		End If

	End Sub

	''' <summary>
	''' Finds the nearest earlier differing parameter. It steps one position back with
	''' SearchBeforeParamIndex, scans the rest of the current unit backwards (OUT, then IN), then
	''' scans whole earlier units, last parameter first.
	''' </summary>
	Private Sub FlowSearchUp(ByRef targetGrid As DataGridView)

		Dim unitIndex As Integer = 0
		Dim paramIndex As Integer = 0
		Dim paramKind As Integer = 0

		Dim currentAddress As Point = targetGrid.CurrentCellAddress
		Dim pos As Point = currentAddress
		pos.X = 3

		Dim count As Integer

		If Me.m_UnitList.Count <= 0 Then
			Exit Sub
		End If


		If currentAddress.Y <= 0 Then
			Exit Sub
		End If

		Me.GetParamIndexFromRowNo(currentAddress.Y, unitIndex, paramKind, paramIndex) '選択されているもののユニットタイトルかINかOUTを取得

		If Not Me.SearchBeforeParamIndex(unitIndex, paramKind, paramIndex) Then
			Exit Sub
		End If

        If 0 <= unitIndex Then

            If Me.m_UnitList.Count <= unitIndex Then
                Exit Sub
            End If

            count = CInt(Me.m_UnitList.Item(unitIndex).OutParams.Count - 1)

            ' Starting in OUT: scan OUT back to its first parameter, then continue from the last
            ' IN position.
            If paramKind = RowKind.OutParam Then
                count = Me.GetParamRowIndex(Me.m_UnitList.Item(unitIndex).OutParams, paramIndex)

                If 0 <= count AndAlso Me.ParameterListSearchUp(targetGrid, unitIndex, RowKind.OutParam, count) Then
                    Exit Sub
                End If

                count = Me.m_UnitList.Item(unitIndex).InParams.Count - 1
            End If
            If paramKind = RowKind.InParam Then
                count = Me.GetParamRowIndex(Me.m_UnitList.Item(unitIndex).InParams, paramIndex)
            End If
            ' GetParamRowIndex returns -1 when the Index is not in the list, which skips the scan.
            If 0 <= count AndAlso Me.ParameterListSearchUp(targetGrid, unitIndex, RowKind.InParam, count) Then
                Exit Sub
            End If

            unitIndex = unitIndex - 1
            If 0 > unitIndex Then
                Exit Sub
            End If

            While True
                If Me.ParameterListSearchUp(targetGrid, unitIndex, RowKind.OutParam, Me.m_UnitList.Item(unitIndex).OutParams.Count - 1) Then
                    Exit Sub
                End If

                If Me.ParameterListSearchUp(targetGrid, unitIndex, RowKind.InParam, Me.m_UnitList.Item(unitIndex).InParams.Count - 1) Then
                    Exit Sub
                End If

                unitIndex = unitIndex - 1
                If 0 > unitIndex Then
                    Exit Sub
                End If
            End While
        End If

	End Sub

	''' <summary>
	''' Moves (unitIndex, paramKind, paramIndex) to the previous parameter in flow order, crossing
	''' from OUT to IN and then to the previous unit's last parameter. Returns False once it runs
	''' past the first unit. Starting from the notice row, where unitIndex is -1, it begins at the
	''' last unit's last parameter.
	''' </summary>
	Private Function SearchBeforeParamIndex(ByRef unitIndex As Integer, ByRef paramKind As Integer, ByRef paramIndex As Integer) As Boolean

		Dim i As Integer

		If Me.IsAllUnitCompare() = False And _
			unitIndex < 0 Then

			unitIndex = CInt(Me.m_UnitList.Count - 1)
			If Me.m_UnitList.Item(unitIndex).OutParams.Count > 0 Then
				paramKind = RowKind.OutParam
				paramIndex = Me.m_UnitList.Item(unitIndex).OutParams.Last.Index
				Return True
			End If
			If Me.m_UnitList.Item(unitIndex).InParams.Count > 0 Then
				paramKind = RowKind.InParam
				paramIndex = Me.m_UnitList.Item(unitIndex).InParams.Last.Index
				Return True
			End If
			Return SearchBeforeParamIndex(unitIndex, paramKind, paramIndex)
		End If

		Select Case paramKind

            Case RowKind.UnitTitle

                unitIndex = unitIndex - 1
                If unitIndex < 0 Then
                    Return False
                End If
                If Me.m_UnitList.Item(unitIndex).OutParams.Count > 0 Then
                    paramKind = RowKind.OutParam
                    paramIndex = Me.m_UnitList.Item(unitIndex).OutParams.Last.Index
                    Return True
                End If
                If Me.m_UnitList.Item(unitIndex).InParams.Count > 0 Then
                    paramKind = RowKind.InParam
                    paramIndex = Me.m_UnitList.Item(unitIndex).InParams.Last.Index
                    Return True
                End If
                Return SearchBeforeParamIndex(unitIndex, paramKind, paramIndex)

            Case RowKind.InParam

                ' A paramIndex below 0 means the IN title row itself, so the search moves to the
                ' previous unit.
                If paramIndex < 0 OrElse paramIndex = Me.m_UnitList.Item(unitIndex).InParams.First.Index Then
                    unitIndex = unitIndex - 1
                    If unitIndex < 0 Then
                        Return False
                    End If
                    If Me.m_UnitList.Item(unitIndex).OutParams.Count > 0 Then
                        paramKind = RowKind.OutParam
                        paramIndex = Me.m_UnitList.Item(unitIndex).OutParams.Last.Index
                        Return True
                    End If

                    If Me.m_UnitList.Item(unitIndex).InParams.Count > 0 Then
                        paramKind = RowKind.InParam
                        paramIndex = Me.m_UnitList.Item(unitIndex).InParams.Last.Index
                        Return True
                    End If

                    paramKind = RowKind.UnitTitle
                    Return SearchBeforeParamIndex(unitIndex, paramKind, paramIndex)

                End If

                For i = Me.m_UnitList.Item(unitIndex).InParams.Count - 1 To 0 Step -1
                    If Me.m_UnitList.Item(unitIndex).InParams.Item(i).Index = paramIndex Then
                        paramIndex = Me.m_UnitList.Item(unitIndex).InParams.Item(i - 1).Index
                        Return True
                    End If
                Next

            Case RowKind.OutParam

                If paramIndex < 0 OrElse paramIndex = Me.m_UnitList.Item(unitIndex).OutParams.First.Index Then

                    If Me.m_UnitList.Item(unitIndex).InParams.Count > 0 Then
                        paramKind = RowKind.InParam
                        paramIndex = Me.m_UnitList.Item(unitIndex).InParams.Last.Index
                        Return True
                    End If

                    paramKind = RowKind.UnitTitle
                    Return SearchBeforeParamIndex(unitIndex, paramKind, paramIndex)

                End If

                For i = Me.m_UnitList.Item(unitIndex).OutParams.Count - 1 To 0 Step -1
                    If Me.m_UnitList.Item(unitIndex).OutParams.Item(i).Index = paramIndex Then
                        paramIndex = Me.m_UnitList.Item(unitIndex).OutParams.Item(i - 1).Index
                        Return True
                    End If
                Next
        End Select

		Return False
	End Function

	''' <summary>
	''' Forward counterpart of FlowSearchUp. When the search passes the last compared unit and the
	''' unit lists differ, the notice row is selected instead.
	''' </summary>
	Private Sub FlowSearchDown(ByRef targetGrid As DataGridView)

		Dim unitIndex As Integer = 0
		Dim paramIndex As Integer = 0
		Dim paramKind As Integer = 0


		Dim currentAddress As Point = targetGrid.CurrentCellAddress
		Dim pos As Point = currentAddress
		pos.X = 3

		If Me.m_UnitList.Count <= 0 Then
			Exit Sub
		End If

		Me.GetParamIndexFromRowNo(currentAddress.Y, unitIndex, paramKind, paramIndex)
		If unitIndex < 0 Then
			Exit Sub
		End If

		If Not Me.SearchNextParamIndex(unitIndex, paramKind, paramIndex) Then
			' SearchNextParamIndex advances unitIndex past the end before returning False, and
			' this test detects that.
			If Me.m_UnitList.Count <= unitIndex And _
				Not Me.IsAllUnitCompare() Then
				targetGrid.CurrentCell = targetGrid.Item(3, CInt(targetGrid.RowCount - 1))
				targetGrid.Refresh()
			End If
		ElseIf 0 <= unitIndex Then

			If Me.m_UnitList.Count <= unitIndex Then
				Exit Sub
			End If

			Dim count As Integer = 0
			If Not paramKind = RowKind.OutParam Then
				count = Me.GetParamRowIndex(Me.m_UnitList.Item(unitIndex).InParams, paramIndex)

				If 0 <= count AndAlso Me.ParameterListSearchDown(targetGrid, unitIndex, RowKind.InParam, count) Then
					Exit Sub
				End If
				count = 0
			End If
			If paramKind = RowKind.OutParam Then
				count = Me.GetParamRowIndex(Me.m_UnitList.Item(unitIndex).OutParams, paramIndex)
			End If
			If 0 <= count AndAlso Me.ParameterListSearchDown(targetGrid, unitIndex, RowKind.OutParam, count) Then
				Exit Sub
			End If

			unitIndex = unitIndex + 1
			If Me.m_UnitList.Count <= unitIndex Then
				If Not Me.IsAllUnitCompare() Then
					targetGrid.CurrentCell = targetGrid.Item(3, CInt(targetGrid.RowCount - 1))
					targetGrid.Refresh()
				End If
			Else
				While True
					If Me.ParameterListSearchDown(targetGrid, unitIndex, RowKind.InParam, 0) Then
						Exit Sub
					End If

					If Me.ParameterListSearchDown(targetGrid, unitIndex, RowKind.OutParam, 0) Then
						Exit Sub
					End If

					unitIndex = unitIndex + 1
					If Me.m_UnitList.Count <= unitIndex Then
						If Me.IsAllUnitCompare() Then
							Exit While
						End If

						targetGrid.CurrentCell = targetGrid.Item(3, CInt(targetGrid.RowCount - 1))
						targetGrid.Refresh()
						Exit Sub
					End If
				End While
			End If
		End If
	End Sub

	''' <summary>
	''' Advances to the next parameter in flow order. It skips empty sections and moves from a
	''' unit's last output to the next unit's first input; it returns False after the last unit.
	''' </summary>
	Private Function SearchNextParamIndex(ByRef unitIndex As Integer, ByRef paramKind As Integer, ByRef paramIndex As Integer) As Boolean

		Dim i As Integer
		Select Case paramKind

            Case RowKind.UnitTitle

                paramKind = RowKind.InParam
                paramIndex = -1
                Return SearchNextParamIndex(unitIndex, paramKind, paramIndex)

            Case RowKind.InParam

                If Me.m_UnitList.Item(unitIndex).InParams.Count <= 0 Then
                    paramKind = RowKind.OutParam
                    paramIndex = -1
                    Return SearchNextParamIndex(unitIndex, paramKind, paramIndex)
                End If

                If paramIndex = Me.m_UnitList.Item(unitIndex).InParams.Last.Index Then
                    paramKind = RowKind.OutParam
                    paramIndex = -1
                    Return SearchNextParamIndex(unitIndex, paramKind, paramIndex)
                End If

                If paramIndex < 0 Then
                    paramIndex = Me.m_UnitList.Item(unitIndex).InParams.First.Index
                    Return True
                End If

                For i = 0 To Me.m_UnitList.Item(unitIndex).InParams.Count - 1
                    If Me.m_UnitList.Item(unitIndex).InParams.Item(i).Index = paramIndex Then
                        paramIndex = Me.m_UnitList.Item(unitIndex).InParams.Item(i + 1).Index
                        Return True
                    End If
                Next

            Case RowKind.OutParam

                If Me.m_UnitList.Item(unitIndex).OutParams.Count <= 0 OrElse _
                paramIndex = Me.m_UnitList.Item(unitIndex).OutParams.Last.Index Then

                    unitIndex = unitIndex + 1
                    If Me.m_UnitList.Count - 1 < unitIndex Then
                        Return False
                    End If

                    paramKind = RowKind.UnitTitle
                    paramIndex = -1
                    Return SearchNextParamIndex(unitIndex, paramKind, paramIndex)

                End If

                If paramIndex < 0 Then
                    paramIndex = Me.m_UnitList.Item(unitIndex).OutParams.First.Index
                    Return True
                End If

                For i = 0 To Me.m_UnitList.Item(unitIndex).OutParams.Count - 1
                    If Me.m_UnitList.Item(unitIndex).OutParams.Item(i).Index = paramIndex Then
                        paramIndex = Me.m_UnitList.Item(unitIndex).OutParams.Item(i + 1).Index
                        Return True
                    End If
                Next

        End Select

        Return False
    End Function

	''' <summary>
	''' パラメーター配列の中から対象パラメーターまでの行数を返す
	''' </summary>
	''' <param name="params"></param>
	''' <param name="paramIndex"></param>
	''' <returns></returns>
	''' <remarks></remarks>
	Private Function GetParamRowIndex(ByVal params As List(Of UnitParameter), ByVal paramIndex As Integer) As Integer
		' Returns the parameter's 0-based position in the list, or -1 if no parameter has that
		' Index.
		Dim count As Integer
		Dim param As UnitParameter

		count = 0

		For Each param In params
			If paramIndex = param.Index Then
				Return count
			End If
			count = count + 1
		Next

		Return -1
	End Function

	''' <summary>
	''' Scans from list position paramRowId for the first differing parameter. On a hit it expands
	''' the unit, the section and the nearest enclosing group in both scenes, resizes the grid and
	''' selects column 3 of the computed row.
	''' </summary>
	Private Function ParameterListSearchDown(ByRef targetGrid As DataGridView, ByVal unitIndex As Integer, ByVal paramKind As Integer, ByVal paramRowId As Integer) As Boolean
		Dim params1 As List(Of UnitParameter)
		Dim params2 As List(Of UnitParameter)
		Dim param1 As UnitParameter
		Dim unit1 As UnitData
		Dim unit2 As UnitData
		Dim rowIndex As Integer
		Dim j As Integer
		Dim k As Integer

		unit1 = Me.m_UnitList.Item(unitIndex)
		unit2 = Me.m_dstData.m_UnitList.Item(unitIndex)

		If paramKind = RowKind.UnitTitle Or _
			paramKind = RowKind.InParam Then

			params1 = unit1.InParams
			params2 = unit2.InParams
			paramKind = RowKind.InParam
		Else
			params1 = unit1.OutParams
			params2 = unit2.OutParams
			paramKind = RowKind.OutParam
		End If

		For j = paramRowId To params1.Count - 1
			param1 = params1(j)

			If param1.ResultValue = EnumResultType.Modify Or _
				param1.ResultAssignedVariable = EnumResultType.Modify Then
				unit1.IsExpand = True
				unit2.IsExpand = True
				If paramKind = RowKind.InParam Then
					unit1.IsInExpand = True
					unit2.IsInExpand = True
				Else
					unit1.IsOutExpand = True
					unit2.IsOutExpand = True
				End If

				' Walks back to the nearest group at or before the hit. The same position is
				' expanded in the target's list so that both layouts stay aligned.
				For k = j To 0 Step -1
					If params1(k).Type = UnitParam.ParamType.Group Then
						params1(k).IsExpand = True
						params2(k).IsExpand = True
						Exit For
					End If
				Next

				' RowCount has to grow before the row is selected, because the newly expanded rows
				' do not exist yet.
				targetGrid.RowCount = Me.GetFlowRowCount(Me.GetFlowDisplayUnitCount())

                rowIndex = 0
                Me.GetRowNoFromParamIndex(unitIndex, paramKind, params1(j).Index, rowIndex)
                targetGrid.CurrentCell = targetGrid.Item(3, rowIndex)
                targetGrid.Refresh()

                Return True
            End If
        Next

		Return False

	End Function

	''' <summary>
	''' Backward counterpart of ParameterListSearchDown: it scans from paramRowId down to position 0
	''' with the same expand-and-select steps.
	''' </summary>
	Private Function ParameterListSearchUp(ByRef targetGrid As DataGridView, ByVal unitIndex As Integer, ByVal paramKind As Integer, ByVal paramRowId As Integer) As Boolean
		Dim params1 As List(Of UnitParameter)
		Dim params2 As List(Of UnitParameter)
		Dim param1 As UnitParameter
		Dim unit1 As UnitData
		Dim unit2 As UnitData
		Dim rowIndex As Integer
		Dim j As Integer
		Dim k As Integer

		unit1 = Me.m_UnitList.Item(unitIndex)
		unit2 = Me.m_dstData.m_UnitList.Item(unitIndex)

		If paramKind = RowKind.UnitTitle Or _
			paramKind = RowKind.InParam Then

			params1 = unit1.InParams
			params2 = unit2.InParams
			paramKind = RowKind.InParam
		Else
			params1 = unit1.OutParams
			params2 = unit2.OutParams
			paramKind = RowKind.OutParam
		End If

		For j = paramRowId To 0 Step -1
			param1 = params1(j)

			If param1.ResultValue = EnumResultType.Modify Or _
				param1.ResultAssignedVariable = EnumResultType.Modify Then
				unit1.IsExpand = True
				unit2.IsExpand = True
				If paramKind = RowKind.InParam Then
					unit1.IsInExpand = True
					unit2.IsInExpand = True
				Else
					unit1.IsOutExpand = True
					unit2.IsOutExpand = True
				End If

				For k = j To 0 Step -1
					If params1(k).Type = UnitParam.ParamType.Group Then
						params1(k).IsExpand = True
						params2(k).IsExpand = True
						Exit For
					End If
				Next

				targetGrid.RowCount = Me.GetFlowRowCount(Me.GetFlowDisplayUnitCount())

                rowIndex = 0
                Me.GetRowNoFromParamIndex(unitIndex, paramKind, params1(j).Index, rowIndex)
                targetGrid.CurrentCell = targetGrid.Item(3, rowIndex)
                targetGrid.Refresh()

                Return True
            End If
        Next

		Return False

	End Function


	''' <summary>
	''' 最初の読み込み時・ファイル選択時は先のフロー開閉状態を移す
	''' </summary>
	''' <param name="src"></param>
	''' <remarks></remarks>
	Private Sub CopyExpand(ByVal src As SceneData)

		' Copies expansion flags from src onto this instance for the leading units whose
		' identifiers match, stopping at the first mismatch or missing unit. Any exception ends
		' the copy and keeps what was already copied.
		Try
			Dim i As Integer
			Dim j As Integer
			Dim k As Integer

			i = 0
			For i = 0 To Me.m_UnitIdentList.Count - 1

				'比較先にユニットがない場合
				If i >= src.m_UnitIdentList.Count Then
					Return
				End If

				'ユニットが違うもの同士の場合
				If Not Me.m_UnitIdentList(i) = src.m_UnitIdentList(i) Then
					Return
				End If

				'拡張・縮小のコピー
				Me.m_UnitList(i).IsExpand = src.m_UnitList(i).IsExpand
				Me.m_UnitList(i).IsInExpand = src.m_UnitList(i).IsInExpand
				Me.m_UnitList(i).IsOutExpand = src.m_UnitList(i).IsOutExpand
				For j = 0 To Me.m_UnitList(i).InParams.Count - 1
					Me.m_UnitList(i).InParams(j).IsExpand = src.m_UnitList(i).InParams(j).IsExpand
				Next

				For k = 0 To Me.m_UnitList(i).OutParams.Count - 1
					Me.m_UnitList(i).OutParams(k).IsExpand = src.m_UnitList(i).OutParams(k).IsExpand
				Next
			Next
		Catch ex As Exception
			Return
		End Try

	End Sub

End Class
