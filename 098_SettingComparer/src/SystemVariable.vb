''' <summary>
''' Loads one side of a system-variable comparison and shows it beside another SystemVariable in a
''' DataGridView. The values come either from live variables in ExternalLibAccessor (editable) or
''' from a tab-separated file (read-only). Initialize adds the columns and cell handlers, and Reset
''' removes those handlers. Compare runs ProgressDialog_DoWork in the background, which reloads this
''' side, matches parameters by Name against the other object's m_paramList and builds a name-sorted
''' table of per-field difference codes; Compare then binds that table. Button clicks, cell edits
''' and the '&lt;-' merge change this side's SystemVariableParameter objects and write them back
''' into the bound row.
''' </summary>
Friend Class SystemVariable
    Inherits TargetData

#Region "Definitions"

    ''' <summary>
    ''' Path given to the read-only constructor. loadFile reads it directly, or copies it to a
    ''' temporary file first in remote, non-command-line mode. It is not set on the editable
    ''' instance, which loads from memory instead.
    ''' </summary>
    Dim m_filePath As String                                'インポートファイルフルパス
    ''' <summary>
    ''' Parameters of this side, in load order. GetParameter searches this list by Name, and the
    ''' merge button adds to it or removes from it, so the grid row and this list must be changed
    ''' together.
    ''' </summary>
    Dim m_paramList As New List(Of SystemVariableParameter)  'PrameterList

    'Diff Target
    Dim m_dstData As SystemVariable

    ''' <summary>
    ''' View built on the worker thread by ProgressDialog_DoWork and bound by Compare. It wraps a
    ''' copy of the table whose rows were imported already sorted by Name, and the view adds no
    ''' sort, so view row i is table row i. SearchUp, SearchDown and CellFormatting rely on that
    ''' index match.
    ''' </summary>
    Dim m_dataView As DataView

    'DataGridViews
    Dim colName As New DataGridViewTextBoxColumn
    ''' <summary>
    ''' Src columns (pink headers) show this object's values, and each '...' button column next to a
    ''' field calls the matching Change method of the src parameter.
    ''' </summary>
    Dim colSrcType As New DataGridViewTextBoxColumn
    Dim colTypeSet As New DataGridViewButtonColumn
    Dim colSrcElement As New DataGridViewTextBoxColumn
    Dim colElementSet As New DataGridViewButtonColumn
    Dim colSrcIniVal As New DataGridViewTextBoxColumn
    Dim colIniValSet As New DataGridViewButtonColumn
    Dim colSrcVal As New DataGridViewTextBoxColumn
    Dim colValSet As New DataGridViewButtonColumn
    ''' <summary>
    ''' Dst columns (light blue headers) are all read-only and grey. They show the compared object's
    ''' values, and nothing here writes to them after binding.
    ''' </summary>
    Dim colDstType As New DataGridViewTextBoxColumn
    Dim colDstElement As New DataGridViewTextBoxColumn
    Dim colDstIniVal As New DataGridViewTextBoxColumn
    Dim colDstVal As New DataGridViewTextBoxColumn
    Dim colSrcComment As New DataGridViewTextBoxColumn
    Dim colDstComment As New DataGridViewTextBoxColumn
    Dim colCommentSet As New DataGridViewButtonColumn
    ''' <summary>
    ''' The six result columns are never added to the grid. They only supply names for hidden
    ''' DataTable columns holding the difference codes, which CellFormatting and the search methods
    ''' read straight from the DataRow.
    ''' </summary>
    Dim colTypeResult As New DataGridViewTextBoxColumn
    Dim colElementResult As New DataGridViewTextBoxColumn
    Dim colIniValResult As New DataGridViewTextBoxColumn
    Dim colValResult As New DataGridViewTextBoxColumn
    Dim colCommentResult As New DataGridViewTextBoxColumn
    ''' <summary>
    ''' '&lt;-' button column between the two sides. A click copies the dst parameter onto the src
    ''' one, adds a missing src parameter, or removes a src-only one, depending on which side of the
    ''' row is Invalid.
    ''' </summary>
    Dim colMerge As New DataGridViewButtonColumn
    Dim colResult As New DataGridViewTextBoxColumn

    ''' <summary>
    ''' True while UpdateSrcVal writes cells from code, so dataGridView_CellValueChanged ignores
    ''' those writes instead of pushing them back into the parameter and re-entering itself.
    ''' </summary>
    Dim isCellValChanging As Boolean = False

    'CellFormatting用フォント（グリッドのフォント毎に一度だけ作成）
    Dim m_regularFont As Font
    ''' <summary>
    ''' Grid font that m_regularFont was built from. It is compared by reference, so a new Font is
    ''' created only when the grid's Font object changes, not on every CellFormatting call.
    ''' </summary>
    Dim m_regularFontSource As Font

#End Region

#Region "Constractors"

    'Constractor
    Public Sub New()

        ' Editable instance: the parameter list starts empty and is filled from
        ' ExternalLibAccessor by reload when Compare runs.
        MyBase.New()

        ' Must be set before the columns are built, because initializeDataGridViewColumn makes the
        ' src value and comment columns read-only only when this flag is False.
        m_isEditable = True
        'initializeDataGridViewColumn
        InitializeDataGridViewColumn()

    End Sub

    ''' <summary>
    ''' Read-only instance for a file. The path is kept for later reloads, and the flag is cleared
    ''' before the columns are built so the src columns start read-only. The file is parsed at once;
    ''' a failure is reported through StatusManager and leaves m_paramList partly or wholly empty.
    ''' </summary>
    Public Sub New(ByVal path As String)

        'SystemVariableパラメータを初期化
        MyBase.New()

        'TargetData = ReadOnly
        m_isEditable = False

        'ファイルパス保持
        m_filePath = path

        'initializeDataGridViewColumn
        InitializeDataGridViewColumn()

        'read Data
        loadFile()

    End Sub

#End Region

#Region "Initialize DataGridView"

    '**********************************************************************
    '機能：DataGridView関連カラムの初期化
    '引数：なし
    '返値：なし
    '**********************************************************************
    Private Sub initializeDataGridViewColumn()

        ' Grey background marks columns the user cannot type into. Button columns get a centered,
        ' control-colored style instead.
        Dim readOnlyDefaultCellsStyle As New DataGridViewCellStyle
        readOnlyDefaultCellsStyle.BackColor = Color.LightGray
        readOnlyDefaultCellsStyle.ForeColor = Color.Black
        Dim buttonColumnCellStyle As New DataGridViewCellStyle
        buttonColumnCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        buttonColumnCellStyle.BackColor = System.Drawing.SystemColors.Control
        buttonColumnCellStyle.ForeColor = System.Drawing.SystemColors.ControlText

        'Initialize Columns
        'Name
        colName.HeaderText = ExternalLibAccessor.GetText("VariableName")
        ' Name doubles as DataPropertyName, so each column binds to the DataTable column of the
        ' same name created in ProgressDialog_DoWork and in Compare's empty-table branch. Renaming
        ' one side breaks the binding.
        colName.Name = "Name"
        colName.DataPropertyName = colName.Name
        colName.ReadOnly = True
        colName.SortMode = DataGridViewColumnSortMode.NotSortable
        colName.MaxInputLength = 100
        colName.FillWeight = 110
        colName.Width = 110
        colName.DefaultCellStyle = readOnlyDefaultCellsStyle
        colName.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

        'Type
        '変数タイプ名を直接表示
        colSrcType.HeaderText = ExternalLibAccessor.GetText("VariableType")
        colSrcType.Name = "Type"
        colSrcType.DataPropertyName = colSrcType.Name
        colSrcType.ReadOnly = True
        colSrcType.SortMode = DataGridViewColumnSortMode.NotSortable
        colSrcType.FillWeight = 130
        colSrcType.Width = 130
        colSrcType.DefaultCellStyle = readOnlyDefaultCellsStyle
        colSrcType.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        ' Header back colors are drawn only because Initialize turns off
        ' EnableHeadersVisualStyles. Pink marks the src side and light blue the dst side.
        colSrcType.HeaderCell.Style.BackColor = Color.Pink
        '変数タイプの設定ボタン
        colTypeSet.Text = "..."
        colTypeSet.Resizable = DataGridViewTriState.False
        colTypeSet.FillWeight = 24
        colTypeSet.Width = 24
        ' The column's Text is shown on every button instead of a cell value, so these button
        ' columns need no bound data.
        colTypeSet.UseColumnTextForButtonValue = True
        colTypeSet.DefaultCellStyle = buttonColumnCellStyle
        colTypeSet.FlatStyle = FlatStyle.Popup
        colTypeSet.HeaderCell.Style.BackColor = Color.Pink


        'Element
        colSrcElement.HeaderText = ExternalLibAccessor.GetText("Element")
        colSrcElement.Name = "Element"
        colSrcElement.DataPropertyName = colSrcElement.Name
        colSrcElement.ReadOnly = True
        colSrcElement.SortMode = DataGridViewColumnSortMode.NotSortable
        colSrcElement.FillWeight = 90
        colSrcElement.Width = 90
        colSrcElement.DefaultCellStyle = readOnlyDefaultCellsStyle
        colSrcElement.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        colSrcElement.HeaderCell.Style.BackColor = Color.Pink

        '要素数の設定ボタン
        colElementSet.Text = "..."
        colElementSet.Resizable = DataGridViewTriState.False
        colElementSet.FillWeight = 24
        colElementSet.Width = 24
        colElementSet.UseColumnTextForButtonValue = True
        colElementSet.DefaultCellStyle = buttonColumnCellStyle
        colElementSet.FlatStyle = FlatStyle.Popup
        colElementSet.HeaderCell.Style.BackColor = Color.Pink

        '説明欄の設定ボタン
        colCommentSet.Text = "..."
        colCommentSet.Resizable = DataGridViewTriState.False
        colCommentSet.FillWeight = 28
        colCommentSet.Width = 28
        colCommentSet.UseColumnTextForButtonValue = True
        colCommentSet.DefaultCellStyle = buttonColumnCellStyle
        colCommentSet.FlatStyle = FlatStyle.Popup
        colCommentSet.HeaderCell.Style.BackColor = Color.Pink

        'IniValue
        colSrcIniVal.HeaderText = ExternalLibAccessor.GetText("IniVal")
        colSrcIniVal.Name = "SrcIniVal"
        colSrcIniVal.DataPropertyName = colSrcIniVal.Name
        ' Up to 1024 characters may be typed here, although the dst display text is cut to 255
        ' characters in ProgressDialog_DoWork.
        colSrcIniVal.MaxInputLength = 1024         ''20150305 internal
        ' Editable at column level. The block at the end of this method and CellFormatting lock it
        ' for the file side, for array types and for rows with no src parameter.
        colSrcIniVal.ReadOnly = False
        colSrcIniVal.SortMode = DataGridViewColumnSortMode.NotSortable
        colSrcIniVal.FillWeight = 70
        colSrcIniVal.Width = 70
        colSrcIniVal.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        colSrcIniVal.HeaderCell.Style.BackColor = Color.Pink

        '初期値の設定ボタン
        colIniValSet.Text = "..."
        colIniValSet.Resizable = DataGridViewTriState.False
        colIniValSet.FillWeight = 24
        colIniValSet.Width = 24
        colIniValSet.UseColumnTextForButtonValue = True
        colIniValSet.DefaultCellStyle = buttonColumnCellStyle
        colIniValSet.FlatStyle = FlatStyle.Popup
        colIniValSet.HeaderCell.Style.BackColor = Color.Pink

        'Value
        colSrcVal.HeaderText = ExternalLibAccessor.GetText("Val")
        colSrcVal.Name = "SrcVal"
        colSrcVal.DataPropertyName = colSrcVal.Name
        colSrcVal.MaxInputLength = 1024
        colSrcVal.ReadOnly = False
        colSrcVal.SortMode = DataGridViewColumnSortMode.NotSortable
        colSrcVal.FillWeight = 70
        colSrcVal.Width = 70
        colSrcVal.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        colSrcVal.HeaderCell.Style.BackColor = Color.Pink

        '値の設定ボタン
        colValSet.Text = "..."
        colValSet.Resizable = DataGridViewTriState.False
        colValSet.FillWeight = 24
        colValSet.Width = 24
        colValSet.UseColumnTextForButtonValue = True
        colValSet.DefaultCellStyle = buttonColumnCellStyle
        colValSet.FlatStyle = FlatStyle.Popup
        colValSet.HeaderCell.Style.BackColor = Color.Pink

        'Type
        '変数タイプ名を直接表示
        colDstType.HeaderText = ExternalLibAccessor.GetText("VariableType")
        colDstType.Name = "DstType"
        colDstType.DataPropertyName = colDstType.Name
        colDstType.ReadOnly = True
        colDstType.SortMode = DataGridViewColumnSortMode.NotSortable
        colDstType.FillWeight = 130
        colDstType.Width = 130
        colDstType.DefaultCellStyle = readOnlyDefaultCellsStyle
        colDstType.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        colDstType.HeaderCell.Style.BackColor = Color.LightBlue

        'Element
        colDstElement.HeaderText = ExternalLibAccessor.GetText("Element")
        colDstElement.Name = "DstElement"
        colDstElement.DataPropertyName = colDstElement.Name
        colDstElement.ReadOnly = True
        colDstElement.SortMode = DataGridViewColumnSortMode.NotSortable
        colDstElement.FillWeight = 90
        colDstElement.Width = 90
        colDstElement.DefaultCellStyle = readOnlyDefaultCellsStyle
        colDstElement.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        colDstElement.HeaderCell.Style.BackColor = Color.LightBlue

        'IniValue
        colDstIniVal.HeaderText = ExternalLibAccessor.GetText("IniVal")
        colDstIniVal.Name = "DstIniVal"
        colDstIniVal.DataPropertyName = colDstIniVal.Name
        colDstIniVal.MaxInputLength = 1024
        colDstIniVal.ReadOnly = True
        colDstIniVal.SortMode = DataGridViewColumnSortMode.NotSortable
        colDstIniVal.FillWeight = 70
        colDstIniVal.Width = 70
        colDstIniVal.DefaultCellStyle = readOnlyDefaultCellsStyle
        colDstIniVal.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        colDstIniVal.HeaderCell.Style.BackColor = Color.LightBlue

        'Value
        colDstVal.HeaderText = ExternalLibAccessor.GetText("Val")
        colDstVal.Name = "DstVal"
        colDstVal.DataPropertyName = colDstVal.Name
        colDstVal.MaxInputLength = 1024
        colDstVal.ReadOnly = True
        colDstVal.SortMode = DataGridViewColumnSortMode.NotSortable
        colDstVal.FillWeight = 70
        colDstVal.Width = 70
        colDstVal.DefaultCellStyle = readOnlyDefaultCellsStyle
        colDstVal.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
        colDstVal.HeaderCell.Style.BackColor = Color.LightBlue

        'Comment
        colSrcComment.HeaderText = ExternalLibAccessor.GetText("Comment")
        colSrcComment.Name = "SrcComment"
        colSrcComment.DataPropertyName = colSrcComment.Name
        colSrcComment.MaxInputLength = 200
        colSrcComment.ReadOnly = False
        colSrcComment.SortMode = DataGridViewColumnSortMode.NotSortable
        colSrcComment.FillWeight = 160
        colSrcComment.Width = 160
        colSrcComment.HeaderCell.Style.BackColor = Color.Pink

        'Comment
        colDstComment.HeaderText = ExternalLibAccessor.GetText("Comment")
        colDstComment.Name = "DstComment"
        colDstComment.DataPropertyName = colDstComment.Name
        colDstComment.MaxInputLength = 200
        colDstComment.ReadOnly = True
        colDstComment.SortMode = DataGridViewColumnSortMode.NotSortable
        colDstComment.FillWeight = 160
        colDstComment.Width = 160
        colDstComment.DefaultCellStyle = readOnlyDefaultCellsStyle
        colDstComment.HeaderCell.Style.BackColor = Color.LightBlue
        ' Only DstComment fills the remaining grid width, and it keeps a 160-pixel minimum, so
        ' extra space goes to the right edge.
        colDstComment.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
        colDstComment.MinimumWidth = 160

        'Merge
        colMerge.Text = "<-"
        colMerge.Resizable = DataGridViewTriState.False
        colMerge.FillWeight = 28
        colMerge.Width = 28
        colMerge.UseColumnTextForButtonValue = True
        colMerge.DefaultCellStyle = buttonColumnCellStyle
        colMerge.FlatStyle = FlatStyle.Popup

        ' Column-level lock for the file side. CellFormatting also sets cell-level ReadOnly on
        ' each row as it is painted.
        If Not m_isEditable Then
            colSrcIniVal.ReadOnly = True
            colSrcVal.ReadOnly = True
            colSrcComment.ReadOnly = True
        End If

        ' Hidden columns are only named here. Their names define the DataTable's difference-code
        ' columns.
        colTypeResult.Name = "TypeResult"
        colTypeResult.Visible = False
        colElementResult.Name = "ElementResult"
        colElementResult.Visible = False
        colIniValResult.Name = "IniValResult"
        colIniValResult.Visible = False
        colValResult.Name = "ValResult"
        colValResult.Visible = False
        colCommentResult.Name = "CommentResult"
        colCommentResult.Visible = False
        colResult.Name = "Result"
        colResult.Visible = False

    End Sub

#End Region

#Region "TargetData Implementation"

    '**********************************************************************
    '機能：比較対象データの初期化
    '引数：targetGrid ... Outputする先のDataGridViewオブジェクト
    '      targetGrid2 ... DataGridViewを2つ使用する場合の、追加DataGridViewオブジェクト
    '返値：なし
    '**********************************************************************
    Public Overloads Overrides Sub Initialize(ByRef targetGrid As DataGridView, Optional ByRef targetGrid2 As DataGridView = Nothing)

        ' Columns are declared by hand. Auto-generation would also show the hidden code columns
        ' and Visible from the bound table.
        targetGrid.AutoGenerateColumns = False

        ' Clearing first lets Initialize run again on the same grid, because adding the same
        ' column objects twice is rejected by DataGridView.
        targetGrid.Columns.Clear()
        ' Add order fixes each column's Index, which the handlers and UpdateSrcVal use: src block,
        ' then the merge button, then the dst block.
        targetGrid.Columns.Add(colName)
        targetGrid.Columns.Add(colSrcType)
        targetGrid.Columns.Add(colTypeSet)
        targetGrid.Columns.Add(colSrcElement)
        targetGrid.Columns.Add(colElementSet)
        targetGrid.Columns.Add(colSrcIniVal)
        targetGrid.Columns.Add(colIniValSet)
        targetGrid.Columns.Add(colSrcVal)
        targetGrid.Columns.Add(colValSet)
        targetGrid.Columns.Add(colSrcComment)
        targetGrid.Columns.Add(colCommentSet)
        targetGrid.Columns.Add(colMerge)
        targetGrid.Columns.Add(colDstType)
        targetGrid.Columns.Add(colDstElement)
        targetGrid.Columns.Add(colDstIniVal)
        targetGrid.Columns.Add(colDstVal)
        targetGrid.Columns.Add(colDstComment)

        ' Thicker dividers after the comment button and after the merge button separate the src
        ' block, the merge column and the dst block.
        targetGrid.Columns(colCommentSet.Index).DividerWidth = 3
        targetGrid.Columns(colMerge.Index).DividerWidth = 3

        ' Lets the pink and light blue HeaderCell back colors be drawn instead of the system
        ' theme.
        targetGrid.EnableHeadersVisualStyles = False

        'Add EventHandler
        AddHandler targetGrid.CellContentClick, AddressOf dataGridView_CellContentClick
        ' These handlers should be detached through Reset before Initialize is called again on the
        ' same grid; otherwise each event would run the handler twice.
        AddHandler targetGrid.CellValidating, AddressOf dataGridView_CellValidating
        AddHandler targetGrid.CellValueChanged, AddressOf dataGridView_CellValueChanged
        AddHandler targetGrid.CellFormatting, AddressOf dataGridView_CellFormatting

    End Sub

    '**********************************************************************
    '機能：比較対象データのリセット（ファイル・外部モジュールから再読み込み）
    '引数：targetGrid ... Outputする先のDataGridViewオブジェクト
    '　　　targetGrid2 ... DataGridViewを2つ使用する場合の、追加DataGridViewオブジェクト
    '返値：なし
    '**********************************************************************
    Public Overloads Overrides Sub Reset(ByRef targetGrid As DataGridView, Optional ByRef targetGrid2 As DataGridView = Nothing)

        'EventHandler remove
        RemoveHandler targetGrid.CellContentClick, AddressOf dataGridView_CellContentClick
        ' Only detaches the handlers added by Initialize; columns, m_paramList and bound data stay
        ' as they are. RemoveHandler on a handler that was never attached does nothing.
        RemoveHandler targetGrid.CellValidating, AddressOf dataGridView_CellValidating
        RemoveHandler targetGrid.CellValueChanged, AddressOf dataGridView_CellValueChanged
        RemoveHandler targetGrid.CellFormatting, AddressOf dataGridView_CellFormatting

    End Sub

    '**********************************************************************
    '機能：SystemVariableClass情報の再読み込み
    '引数：bw ... 進捗報告先のBackgroundWorker
    '返値：なし
    '**********************************************************************
    Private Sub reload(ByVal bw As System.ComponentModel.BackgroundWorker)

        'system var読み込み
        If m_isEditable Then
            '編集可能な場合は、メモリから読み込み
            ExternalLibAccessor.Initialize()
            ' ExternalLibAccessor.Initialize is called before every memory load. loadMemory then
            ' reports progress from 0 to 50%.
            loadMemory(bw)
        Else
            ' The file side re-reads m_filePath on every compare. It reports no progress, so the
            ' bar jumps straight to the 50% report in ProgressDialog_DoWork.
            loadFile()
        End If

    End Sub

    '**********************************************************************
    '機能：比較処理
    '引数：dstData ... 比較対象データオブジェクト
    '　　　targetGrid ... Outputする先のDataGridViewオブジェクト
    '　　　targetGrid2 ... DataGridViewを2つ使用する場合の、追加DataGridViewオブジェクト
    '返値：なし
    '**********************************************************************
    Public Overloads Overrides Sub Compare(ByVal dstData As TargetData, ByRef targetGrid As DataGridView, Optional ByRef targetGrid2 As DataGridView = Nothing)

        '比較対象セット
        m_dstData = dstData

        '非同期処理開始
        Dim pdlg As ProgressDialog = New ProgressDialog(ExternalLibAccessor.GetText("LoadCompareDataTitle"), AddressOf ProgressDialog_DoWork, 100)
        ' ShowDialog blocks until the dialog closes. The dialog's Result, not the ShowDialog
        ' return value, decides which branch runs below.
        Dim dr As DialogResult = pdlg.ShowDialog(parent)
        dr = pdlg.Result
        ' Abort leaves the grid bound to whatever it showed before this call.
        If dr = Windows.Forms.DialogResult.Abort Then
            pdlg.Dispose()
            Exit Sub
        End If

        pdlg.Dispose()

        If dr = Windows.Forms.DialogResult.Abort Then
            Exit Sub
        End If

        ' OK means the worker built m_dataView. It is bound first, and the previous DataView is
        ' disposed only after the grid has switched away from it.
        If dr = Windows.Forms.DialogResult.OK Then
            'Filter設定

            Dim prev As DataView

            ' Every row is created with Visible set to True, and nothing in this class changes
            ' that value.
            m_dataView.RowFilter = "Visible = true"
            prev = CType(targetGrid.DataSource, DataView)
            targetGrid.DataSource = m_dataView
            If prev IsNot Nothing Then
                prev.Dispose()
            End If
        Else
            'エラー
            StatusManager.Cancel("MessageCancelLoadData", Nothing)

            ' Any other result binds an empty table with the same columns. Column bindings and the
            ' DataRow lookups in CellFormatting then still find the column names they expect.
            Dim prev As DataView

            Dim rows() As DataRow
            Dim copiedTable As DataTable

            Dim tempTable As New DataTable
            tempTable.Columns.Add(colName.Name)
            tempTable.Columns.Add(colSrcType.Name, GetType(VariableManager.VariableType))
            tempTable.Columns.Add(colSrcElement.Name)
            tempTable.Columns.Add(colSrcIniVal.Name)
            tempTable.Columns.Add(colSrcVal.Name)
            tempTable.Columns.Add(colSrcComment.Name)
            tempTable.Columns.Add(colDstType.Name, GetType(VariableManager.VariableType))
            tempTable.Columns.Add(colDstElement.Name)
            tempTable.Columns.Add(colDstIniVal.Name)
            tempTable.Columns.Add(colDstVal.Name)
            tempTable.Columns.Add(colDstComment.Name)
            tempTable.Columns.Add(colTypeResult.Name)
            tempTable.Columns.Add(colElementResult.Name)
            tempTable.Columns.Add(colIniValResult.Name)
            tempTable.Columns.Add(colValResult.Name)
            tempTable.Columns.Add(colCommentResult.Name)
            tempTable.Columns.Add(colResult.Name)
            '可視属性
            tempTable.Columns.Add("Visible")

            ' Same sort-and-copy step as in ProgressDialog_DoWork; on an empty table it yields an
            ' empty copy with the full schema.
            rows = tempTable.Select(Nothing, "Name ASC")
            copiedTable = New DataTable
            copiedTable = tempTable.Clone

            For Each row As DataRow In rows
                copiedTable.ImportRow(row)
            Next

            m_dataView = New DataView(copiedTable)
            m_dataView.RowFilter = "Visible = true"
            prev = CType(targetGrid.DataSource, DataView)
            targetGrid.DataSource = m_dataView
            If prev IsNot Nothing Then
                prev.Dispose()
            End If
        End If

    End Sub

    '**********************************************************************
    '機能：次の（上の）差分セルへのカーソル移動
    '引数：targetGrid ... Outputする先のDataGridViewオブジェクト
    '　　　targetGrid2 ... DataGridViewを2つ使用する場合の、追加DataGridViewオブジェクト
    '返値：なし
    '**********************************************************************
    Public Overloads Overrides Sub SearchUp(ByRef targetGrid As DataGridView, Optional ByRef targetGrid2 As DataGridView = Nothing, Optional ByVal tabIndex As Integer = 0)

        Dim current As Point
        Dim dataView As DataView
        Dim dataTable As DataTable

        ' CurrentCellAddress is (-1,-1) when no cell is current, so the loop below does not run.
        current = targetGrid.CurrentCellAddress
        Dim location As Point = current

        ' Grid rows map to DataTable rows by index. This holds because rows were imported in Name
        ' order and the view applies no sort.
        dataView = CType(targetGrid.DataSource, DataView)
        dataTable = dataView.Table
        While location.Y > 0
            Dim row As DataRow

            row = dataTable.Rows(location.Y - 1)
            ' Any nonzero Result counts as a difference: 1 for a differing pair, -1 for a src-only
            ' row, -2 for a dst-only row. Example: from row 5, rows 4 and 3 with Result 0 are
            ' skipped, and row 2 with -1 becomes current in the same column.
            Dim result As Integer = CType(row(colResult.Name), Integer)
            If result <> 0 Then
                'Visibleの場合
                targetGrid.CurrentCell = targetGrid(location.X, location.Y - 1)
                ' If no earlier difference exists, the loop ends at row 0 and the current cell is
                ' left unchanged.
                Exit Sub
            End If

            location.Y = location.Y - 1
        End While


    End Sub

    '**********************************************************************
    '機能：次の（下の）差分セルへのカーソル移動
    '引数：targetGrid ... Outputする先のDataGridViewオブジェクト
    '　　　targetGrid2 ... DataGridViewを2つ使用する場合の、追加DataGridViewオブジェクト
    '返値：なし
    '**********************************************************************
    Public Overloads Overrides Sub SearchDown(ByRef targetGrid As DataGridView, Optional ByRef targetGrid2 As DataGridView = Nothing, Optional ByVal tabIndex As Integer = 0)

        Dim current As Point
        Dim dataView As DataView
        Dim dataTable As DataTable

        current = targetGrid.CurrentCellAddress
        Dim location As Point = current

        dataView = CType(targetGrid.DataSource, DataView)
        dataTable = dataView.Table

        ' Mirror of SearchUp. It scans the rows below the current one and moves to the first with
        ' a nonzero Result in the same column; if there is none, nothing changes.
        While location.Y < targetGrid.RowCount - 1
            Dim row As DataRow

            row = dataTable.Rows(location.Y + 1)
            Dim result As Integer = CType(row(colResult.Name), Integer)
            If result <> 0 Then
                'Visibleの場合
                targetGrid.CurrentCell = targetGrid(location.X, location.Y + 1)
                Exit Sub
            End If

            location.Y = location.Y + 1
        End While

    End Sub

#End Region

#Region "Threading Implementation"

    '**********************************************************************
    '機能：ProgressDialogのDoWorkで呼ばれるイベント処理
    '引数：sender ... イベント発生オブジェクト
    '　　　e ... 引数
    '返値：なし
    '**********************************************************************
    Private Sub ProgressDialog_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs)

        ' Runs on the BackgroundWorker's thread, with sender being the worker. This method reports
        ' 50% to 100%, after reload has covered 0 to 50% on the editable side.
        Dim bw As System.ComponentModel.BackgroundWorker = CType(sender, System.ComponentModel.BackgroundWorker)

        'editable ?
        If Not m_isEditable Then
            'srcのみ Editable
            colSrcVal.ReadOnly = False
            colSrcComment.ReadOnly = False
        End If


        Dim rows() As DataRow
        Dim copiedTable As DataTable

        ' Schema shared with Compare's empty-table branch: name, five src fields, five dst fields,
        ' six difference codes and Visible. The ItemArray rows below must follow exactly this
        ' order.
        Dim tempTable As New DataTable

        'makeTable
        tempTable.Columns.Add(colName.Name)
        ' The two type columns are typed VariableType so the handlers can cast cell values back;
        ' every other column holds text.
        tempTable.Columns.Add(colSrcType.Name, GetType(VariableManager.VariableType))
        tempTable.Columns.Add(colSrcElement.Name)
        tempTable.Columns.Add(colSrcIniVal.Name)
        tempTable.Columns.Add(colSrcVal.Name)
        tempTable.Columns.Add(colSrcComment.Name)
        tempTable.Columns.Add(colDstType.Name, GetType(VariableManager.VariableType))
        tempTable.Columns.Add(colDstElement.Name)
        tempTable.Columns.Add(colDstIniVal.Name)
        tempTable.Columns.Add(colDstVal.Name)
        tempTable.Columns.Add(colDstComment.Name)
        tempTable.Columns.Add(colTypeResult.Name)
        tempTable.Columns.Add(colElementResult.Name)
        tempTable.Columns.Add(colIniValResult.Name)
        tempTable.Columns.Add(colValResult.Name)
        tempTable.Columns.Add(colCommentResult.Name)
        tempTable.Columns.Add(colResult.Name)
        '可視属性
        tempTable.Columns.Add("Visible")

        'reload Class Data
        reload(bw)

        '50%
        sender.ReportProgress(50, 50.ToString + ExternalLibAccessor.GetText("LoadCompareDataProgress"))

        ' Only this side was reloaded above. The dst object's m_paramList is used as it was last
        ' loaded, which for a file side happens in its constructor.
        Dim dst As SystemVariable = m_dstData

        'パラメータセット・差異が一行ことになる
        Dim count As Integer = 0
        ' Total progress steps: one per src parameter plus one per dst parameter whose Name is
        ' missing here. For example, 10 src parameters and 3 dst-only ones give 13.
        Dim countTotal As Integer = 0
        Dim countProg As Integer = 0

        'Count Max Progress
        For i As Integer = 0 To dst.m_paramList.Count - 1
            ' GetParameter is a linear scan, so this counting pass and the dst-only loop below
            ' each cost about src × dst name comparisons.
            If GetParameter(dst.m_paramList(i).Name) Is Nothing Then
                countTotal += 1
            End If
        Next

        countTotal += m_paramList.Count


        '3) SystemVariableすべてが見つかる場合
        For i As Integer = 0 To m_paramList.Count - 1
            Dim srcParam As SystemVariableParameter
            Dim dstParam As SystemVariableParameter

            Dim srcParamVisible As Boolean
            Dim srcNameResult As Boolean
            Dim srcElemResult As Boolean
            Dim srcIniValResult As Boolean
            Dim srcValResult As Boolean
            Dim srcCommentResult As Boolean

            'result
            Dim typeResult As Integer              '0: same value, 1: diff value, 2: err
            ' Codes stored per row: 0 same, 1 different, -1 src-only row, -2 dst-only row. Result
            ' summarizes the whole row, and the searches treat any nonzero value as a difference.
            Dim elementResult As Integer
            Dim iniValResult As Integer
            Dim valResult As Integer
            Dim commentResult As Integer
            Dim result As Integer

            'copy row parameters to vars
            Dim srcParamType As VariableManager.VariableType
            Dim srcElem As String
            Dim srcIniVal As String
            Dim srcVal As String
            Dim srcComment As String

            '変数取得
            srcParam = m_paramList(i)
            ' Matching is by Name only. A dst parameter found here is handled in this loop and is
            ' skipped by the dst-only loop below.
            dstParam = dst.GetParameter(srcParam.Name)

            typeResult = 0
            elementResult = 0
            iniValResult = 0
            valResult = 0
            commentResult = 0
            result = 0
            srcParamType = VariableManager.VariableType.Invalid
            srcElem = ""
            srcIniVal = ""
            srcVal = ""
            srcComment = ""

            '「srcのみに存在するパラメータ」
            If dstParam Is Nothing Then
                'result
                typeResult = -1    'undefined
                ' -1 in every code marks a src-only row. Its dst columns keep the Invalid type and
                ' empty strings.
                elementResult = -1 'undefined
                iniValResult = -1  'undefined
                valResult = -1     'undefined
                commentResult = -1 'undefined
                result = -1        'undefined
            Else
                'init
                srcParamType = dstParam.Type
                ' These locals hold the dst parameter's display values, despite their src-style
                ' names; they fill the Dst columns of the row.
                srcElem = dstParam.ElementString
                srcIniVal = dstParam.IniValString

                '表示長の制限する(===NOT ERROR=== const SystemVariablePrmDlgFrmIniVal_MaxLength As Integer = 1024;)
                While srcIniVal.Length > 0
                    ' Trailing commas are stripped first; for example '1,2,,,' becomes '1,2'.
                    If srcIniVal(srcIniVal.Length - 1) <> "," Then
                        Exit While
                    End If
                    srcIniVal = srcIniVal.Remove(srcIniVal.Length - 1, 1)
                End While
                ' Text over 255 characters keeps its first 252 characters plus '...', so the cell
                ' shows exactly 255. A 300-character value loses its last 48 characters.
                If srcIniVal.Length > 255 Then
                    srcIniVal = srcIniVal.Substring(0, 252)
                    srcIniVal = srcIniVal + "..."
                End If

                srcVal = dstParam.ValString
                '表示長の制限する(===NOT ERROR=== const SystemVariablePrmDlgFrmVal_MaxLength As Integer = 1024; )
                While srcVal.Length > 0
                    If srcVal(srcVal.Length - 1) <> "," Then
                        Exit While
                    End If
                    srcVal = srcVal.Remove(srcVal.Length - 1, 1)
                End While
                ' Same comma stripping and 255-character cut as the initial value above.
                If srcVal.Length > 255 Then
                    srcVal = srcVal.Substring(0, 252)
                    srcVal = srcVal + "..."
                End If

                srcComment = dstParam.Comment


                '設定値が一致ならば差異なし.一致でないならば差異あり
                If Not srcParam.IsSame(dstParam, srcNameResult, srcElemResult, _
                                        srcIniValResult, srcValResult, srcCommentResult, _
                                        srcParamVisible) Then
                    ' Result becomes 1 whenever IsSame reports the pair as different. The
                    ' per-field codes set below only decide which individual cells CellFormatting
                    ' turns red.
                    result = 1
                End If

                '中身をなくしてEditableではないものを作る
                If Not srcElemResult Then
                    ' Each False flag from IsSame marks one or more field codes as 1. A field code
                    ' of 1 turns that field's src and dst cells red, but only while the row's
                    ' Result is nonzero.
                    typeResult = 1
                    elementResult = 1
                    iniValResult = 1
                    valResult = 1
                End If
                If Not srcIniValResult Then
                    elementResult = 1
                    iniValResult = 1
                    valResult = 1
                End If
                If Not srcValResult Then
                    iniValResult = 1
                End If
                If Not srcCommentResult Then
                    valResult = 1
                End If
                If Not srcParamVisible Then
                    commentResult = 1
                End If
            End If

            'AmendもDstAmendもなし
            Dim newRow As DataRow

            ' Values must follow the table's column order exactly, ending with the six codes and
            ' Visible set to True.
            newRow = tempTable.NewRow()
            newRow.ItemArray = New Object() {srcParam.Name, _
                                            srcParam.Type, srcParam.ElementString, srcParam.IniValString, srcParam.ValString, srcParam.Comment, _
                                            srcParamType, srcElem, srcIniVal, srcVal, srcComment, _
                                            typeResult, elementResult, iniValResult, valResult, commentResult, result, True}

            tempTable.Rows.Add(newRow)


            count += 1
            countProg += 1
            ' Second half of the bar. With countTotal 4, the first row reports CInt(1/4*100/2+50)
            ' = CInt(62.5) = 62, because CInt rounds halves to even; the last row reaches 100.
            bw.ReportProgress(CInt(countProg / countTotal * 100 / 2 + 50), CInt(countProg / countTotal * 100 / 2 + 50).ToString + ExternalLibAccessor.GetText("LoadCompareDataProgress"))

        Next

        Dim i2 As Integer
        '(4) dstパラメータsvnのみ存在するパラメータ
        For i2 = 0 To dst.m_paramList.Count - 1
            Dim dParam As SystemVariableParameter

            '変数取得
            dParam = dst.m_paramList(i2)
            ' Dst-only parameters get an Invalid src type, empty src fields and -2 in every code.
            ' CellFormatting uses the Invalid type to hide the src buttons and lock the src cells.
            If GetParameter((dParam.Name)) Is Nothing Then
                Dim newRow As DataRow

                'Amendなし、DstAmendあり
                newRow = tempTable.NewRow
                newRow.ItemArray = New Object() {dParam.Name, _
                                                 VariableManager.VariableType.Invalid, "", "", "", "", _
                                                 dParam.Type, dParam.ElementString, dParam.IniValString, dParam.ValString, dParam.Comment, _
                                                 -2, -2, -2, -2, -2, -2, True}
                tempTable.Rows.Add(newRow)
                count += 1
                countProg += 1

                bw.ReportProgress(CInt(countProg / countTotal * 100 / 2 + 50), CInt(countProg / countTotal * 100 / 2 + 50).ToString + ExternalLibAccessor.GetText("LoadCompareDataProgress"))
            End If
        Next

        ' Select with no filter returns every row sorted by Name. Matched, src-only and dst-only
        ' rows therefore end up interleaved alphabetically.
        rows = tempTable.Select(Nothing, "Name ASC")

        Dim row2 As DataRow

        copiedTable = New DataTable
        ' Clone copies only the schema, so ImportRow fills the new table in sorted physical order,
        ' which the view and the index lookups depend on.
        copiedTable = tempTable.Clone

        For Each row2 In rows
            copiedTable.ImportRow(row2)
        Next

        ' Kept in a field because Compare binds it on the UI thread after the dialog has closed.
        m_dataView = New DataView(copiedTable)
        '100%
        sender.ReportProgress(100, 100.ToString + ExternalLibAccessor.GetText("LoadCompareDataProgress"))

        ' Compare binds m_dataView only when the dialog's Result is OK.
        e.Result = Windows.Forms.DialogResult.OK
    End Sub

#End Region

#Region "Load SystemVariable"

    '**********************************************************************
    '機能：外部参照クラスから変数情報を取得
    '引数：bw ... 進捗報告先のBackgroundWorker
    '返値：成否
    '**********************************************************************
    Private Function loadMemory(ByVal bw As System.ComponentModel.BackgroundWorker) As Boolean

        'Paramterリストのクリア
        m_paramList.Clear()

        Dim syspram As VariableManager.Variable
        Dim nAllNum As Integer
        Dim nNowNum As Integer

        '外部モジュールからデータ取得
        Dim sysparamList() As VariableManager.Variable = ExternalLibAccessor.GetSystemVariables()
        ' nAllNum is the progress divisor. An empty array skips the loop, so no division by zero
        ' occurs.
        nAllNum = sysparamList.Length
        nNowNum = 0

        'SystemVariableオブジェクトに格納
        For Each syspram In sysparamList
            ' Each external variable is wrapped as it is. Progress runs from 0 to 50%; for
            ' example, the 3rd of 6 reports CInt(3/6*100/2) = 25.
            m_paramList.Add(New SystemVariableParameter(syspram))
            nNowNum = nNowNum + 1
            bw.ReportProgress(CInt(nNowNum / nAllNum * 100 / 2), CInt(nNowNum / nAllNum * 100 / 2).ToString + ExternalLibAccessor.GetText("LoadCompareDataProgress"))
        Next

    End Function

    '**********************************************************************
    '機能：変数情報ファイルのロード
    '引数：なし
    '返値：成否
    '**********************************************************************
    Private Function loadFile() As Boolean
        ' filePath starts as the real path and is replaced by a temporary path only in remote,
        ' non-command-line mode. The Finally block deletes it only in that same mode, so outside
        ' it the source file is left in place.
        Dim filePath As String = m_filePath

        Try

            '初期化
            m_paramList.Clear()

            Dim fileLines As New ArrayList             'ファイル格納用

            'リモートから取得している場合、ローカルのテンポラリを作成
            If StatusManager.IsRemote And Not StatusManager.IsCommandLineMode Then
                ' GetTempFileName creates a new local file; GetFile is then given the remote path
                ' and this temporary path.
                filePath = System.IO.Path.GetTempFileName()
                '編集中じゃないため、取得してOK
                FZ_FormBase.FZ_FormBase.GetFile(m_filePath, filePath)
            End If

            'ファイルオープン
            Using textFieldParser As New Microsoft.VisualBasic.FileIO.TextFieldParser(filePath, System.Text.Encoding.GetEncoding("UTF-8"))

                With textFieldParser
                    ' Tab-separated fields, with quotes honored so a quoted field may contain
                    ' tabs. Whitespace is kept, so values with leading or trailing spaces survive.
                    .TextFieldType = FileIO.FieldType.Delimited
                    .HasFieldsEnclosedInQuotes = True
                    .TrimWhiteSpace = False             '20140904 internal
                    .Delimiters = New String() {vbTab}
                End With

                ' All rows are read into memory first, and the parser is closed before any
                ' variable is built.
                While Not textFieldParser.EndOfData
                    Dim aryLine() As String = textFieldParser.ReadFields()
                    fileLines.Add(aryLine)
                End While

                textFieldParser.Close()
            End Using

            '一行ずつ読み込み
            Dim name As String = ""
            Dim symbolName As String = ""
            ' These locals carry state across lines. After an array header line they hold its
            ' name, type and collected values until srcElementCount element lines have been read.
            Dim type As VariableManager.VariableType = VariableManager.VariableType.Invalid
            Dim typeComment As String = ""
            Dim elementString As String = ""
            Dim defVal As String = ""
            Dim iniVal As String = ""

            Dim srcElementCount As Integer = 0
            ' linectr only marks the first line, a header row that is skipped.
            Dim linectr As Integer = 0

            For Each aryLine() As String In fileLines
                'ヘッダ行は読み飛ばす
                If linectr = 0 Then
                    linectr += 1
                    'alt File
                ElseIf srcElementCount > 0 Then
                    ' Element line of an array: field 3 is appended to the default list and field
                    ' 4 to the initial value list, each followed by a comma.
                    defVal += aryLine(3) + ","
                    If type = VariableManager.VariableType.DoubleArraySave Then
                        Dim tmp As Double = 0
                        ' For DoubleArraySave, the initial value is round-tripped through Double
                        ' in the current culture, so '1.50' becomes '1.5'. Text that does not
                        ' parse is kept unchanged.
                        If Double.TryParse(aryLine(4), tmp) Then
                            iniVal += tmp.ToString + ","
                        Else
                            iniVal += aryLine(4) + ","
                        End If
                    Else
                        iniVal += aryLine(4) + ","
                    End If


                    srcElementCount -= 1
                    ' After the last element, defaults lose every trailing comma, so empty
                    ' elements at the end vanish, while initial values lose only the final
                    ' separator. Example: defaults '0','','' give '0'; initial values '1','2','3'
                    ' give '1,2,3'.
                    If srcElementCount <= 0 Then
                        '配列要素の時は末尾の","を除去
                        While (defVal.Length > 0) AndAlso (defVal(defVal.Length - 1) = ",")
                            defVal = defVal.Remove(defVal.Length - 1, 1)
                        End While
                        iniVal = iniVal.Remove(iniVal.Length - 1, 1)

                        'SystemVariableParameterを作成する
                        m_paramList.Add(New SystemVariableParameter(name, symbolName, type, typeComment, elementString, defVal, iniVal))
                    End If
                Else
                    'System Var
                    name = ""
                    ' A line that is not an array element is either a scalar or an array header.
                    ' State is reset, then GetDefinition derives name, symbol, type, element count
                    ' and element text from field 0.
                    srcElementCount = 0
                    elementString = ""
                    type = VariableManager.VariableType.Invalid
                    GetDefinition(aryLine(0), name, symbolName, srcElementCount, elementString, type)

                    '#数の型の時は単一要素として扱う
                    typeComment = aryLine(2)
                    '文字列と#数配列
                    If type = VariableManager.VariableType.IntegerArray _
                        OrElse type = VariableManager.VariableType.IntegerArraySave _
                        OrElse type = VariableManager.VariableType.DoubleArray _
                        OrElse type = VariableManager.VariableType.DoubleArraySave _
                        OrElse type = VariableManager.VariableType.StringArray _
                        OrElse type = VariableManager.VariableType.StringArraySave Then
                        '複合要素
                        defVal = ""
                        ' Array header: values are collected from the following element lines, so
                        ' no parameter is added for this line.
                        iniVal = ""
                        Continue For
                    End If

                    '単一要素
                    elementString = ""
                    ' Scalar line: field 3 is the default and field 4 the initial value.
                    ' DoubleSave values are normalized through Double as in the array case.
                    defVal = aryLine(3)
                    If type = VariableManager.VariableType.DoubleSave Then
                        Dim tmp As Double = 0
                        If Double.TryParse(aryLine(4), tmp) Then
                            iniVal = tmp.ToString
                        Else
                            iniVal = aryLine(4)
                        End If
                    Else
                        iniVal = aryLine(4)
                    End If
                    'System Var Parameter
                    m_paramList.Add(New SystemVariableParameter(name, symbolName, type, typeComment, elementString, defVal, iniVal))

                End If
            Next aryLine

            ' Returns True only when every line was read. Any exception, such as a short line
            ' without field 4, reports a load error and returns False, with m_paramList holding
            ' whatever was added before the failure.
            Return True

        Catch ex As Exception
            StatusManager.FileLoadError("MessageErrorReadFile", Nothing)
            Return False
        Finally
            ' Only the temporary copy made in remote, non-command-line mode is deleted, whether
            ' loading succeeded or failed.
            If StatusManager.IsRemote AndAlso Not StatusManager.IsCommandLineMode _
                AndAlso System.IO.File.Exists(filePath) Then
                System.IO.File.Delete(filePath)
            End If
        End Try
    End Function

    '**********************************************************************
    '機能：変数定義の取得
    '引数：target ... 対象文字列
    '　　　name ... 変数名（出力）
    '　　　symbolName ... シンボル名（出力）
    '　　　elementCount... 要素数（個数）
    '　　　elementString ... 要素数を部位で表した文字列
    '　　　type ... 変数タイプ（出力)
    '返値：なし
    '**********************************************************************
    Private Sub GetDefinition(ByVal targetStr As String, ByRef name As String, ByRef symbolName As String, ByRef elementCount As Integer, ByRef elementStr As String, ByRef type As VariableManager.VariableType)

        'NAME
        name = targetStr

        'Type
        type = VariableManager.VariableType.GetTypeFromIdent(targetStr)

        'Symbolname
        symbolName = type.GetSymbolNameFromIdent(targetStr)

        'Element
        If type.IsArray Then
            ' For an array, the dimension sizes multiply into elementCount and are joined with
            ' commas into elementStr. Example: sizes {3,4} give elementCount 12 and elementStr
            ' '3,4', so loadFile then expects 12 element lines.
            Dim element As Integer() = type.GetVarElemFromIdent(targetStr)

            Dim tmp As Integer

            'Element
            elementCount = 1
            For Each tmp In element
                Dim param As String = CType(tmp, String)
                elementCount *= param
                ' elementStr is appended to, so the caller must pass it in empty, as loadFile does
                ' before each call.
                elementStr += param.ToString + ","
            Next
            elementStr = elementStr.Remove(elementStr.Length - 1, 1)

            'Name
            Dim pos As Integer = targetStr.IndexOf("(")
            ' The stored name keeps the text up to and including '(' and closes it, so 'X(3,4)'
            ' becomes 'X()'.
            name = targetStr.Substring(0, pos + 1) + ")"
        End If

    End Sub

#End Region

#Region "Control Event"

    '**********************************************************************
    '機能：DataGridViewのボタンをクリックしたときの動きを定義する
    '引数：object ... 呼び出し元オブジェクト
    '　　　e ... 引数
    '返値：なし
    '**********************************************************************
    Private Sub dataGridView_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        If e.RowIndex < 0 Or e.ColumnIndex < 0 Then
            'ヘッダ
            Exit Sub
        End If

        Dim dataGridView As DataGridView = CType(sender, DataGridView)

        ' The src parameter is found by the row's Name. It is Nothing for dst-only rows, which
        ' only the merge button can act on.
        Dim name As String = CType(dataGridView.Rows(e.RowIndex).Cells(colName.Index).Value, String)
        Dim param As SystemVariableParameter = GetParameter(name)

        ' Clicks are ignored while the current cell is in edit mode. On the read-only file side
        ' every button click does nothing.
        If dataGridView.CurrentCell.IsInEditMode Then
            Exit Sub
        End If

        If Not m_isEditable Then
            Exit Sub
        End If

        Dim columnIndex As Integer = e.ColumnIndex

        ' Each '...' button calls the matching Change method of the src parameter. Afterwards
        ' UpdateSrcVal copies the parameter's values back into the row.
        If columnIndex = colTypeSet.Index Then
            '変数タイプの設定ボタンをクリックしたとき
            If param Is Nothing Then
                Exit Sub
            End If

            param.ChangeType()

        ElseIf columnIndex = colElementSet.Index Then
            '要素数の設定ボタンをクリックしたとき
            If param Is Nothing Then
                Exit Sub
            End If

            param.ChangeElement()

        ElseIf columnIndex = colIniValSet.Index Then
            '初期値の設定ボタンをクリックしたとき
            If param Is Nothing Then
                Exit Sub
            End If

            param.ChangeIniValue()

        ElseIf columnIndex = colValSet.Index Then
            '値の設定ボタンをクリックしたとき
            If param Is Nothing Then
                Exit Sub
            End If
            param.ChangeValue()

        ElseIf columnIndex = colCommentSet.Index Then
            If param Is Nothing Then
                Exit Sub
            End If
            param.ChangeComment()

        ElseIf columnIndex = colMerge.Index Then
            '<-ボタンをクリックしたとき

            'Mergeボタンを押したときはsrcの情報をdstに反映させる

            If CType(dataGridView.Rows(e.RowIndex).Cells(colSrcType.Index).Value, VariableManager.VariableType) = VariableManager.VariableType.Invalid Then
                '追加する
                If CType(dataGridView.Rows(e.RowIndex).Cells(colDstType.Index).Value, VariableManager.VariableType) = VariableManager.VariableType.Invalid Then
                    ' Both types Invalid: there is nothing to merge.
                    Exit Sub
                End If

                ' Each merge path asks for OK first; any other answer leaves the row, the list and
                ' the live variables unchanged.
                If StatusManager.OKCancelQuestion("QuestionMerge", Nothing) <> Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If

                Dim name2 As String = dataGridView.Rows(e.RowIndex).Cells(colName.Index).Value.ToString

                ' Dst-only row: unless a src parameter already has this Name, a live variable is
                ' created from the dst symbol name and type and read back by the row name. It then
                ' receives the dst element, comment, initial and current values and is added to
                ' m_paramList.
                Dim dstParam2 As SystemVariableParameter = m_dstData.GetParameter(name2)
                Dim srcParam2 As SystemVariableParameter = GetParameter(dstParam2.Name)
                If srcParam2 IsNot Nothing Then
                    ' A src parameter with the same Name already exists, so a warning is shown and
                    ' nothing is added.
                    StatusManager.ContinueError("MessageWarnningCheckVarName", Nothing)
                    Exit Sub
                End If

                'source作成はexternalに任せる
                ExternalLibAccessor.AddNewSystemVariable(dstParam2.SymbolName, dstParam2.Type)

                '参照してみる
                Dim newParam As New SystemVariableParameter(ExternalLibAccessor.GetSystemVariable(name2))

                'パラメータに追加
                newParam.ElementString = dstParam2.ElementString
                newParam.Comment = dstParam2.Comment
                newParam.IniValString = dstParam2.IniValString
                newParam.ValString = dstParam2.ValString

                m_paramList.Add(newParam)

                ' param now refers to the new parameter, so UpdateSrcVal fills the src cells of
                ' this row.
                param = newParam

            ElseIf CType(dataGridView.Rows(e.RowIndex).Cells(colDstType.Index).Value, VariableManager.VariableType) = VariableManager.VariableType.Invalid Then
                'SystemVariableの削除
                If CType(dataGridView.Rows(e.RowIndex).Cells(colSrcType.Index).Value, VariableManager.VariableType) = VariableManager.VariableType.Invalid Then
                    Exit Sub
                End If

                If StatusManager.OKCancelQuestion("QuestionMerge", Nothing) <> Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If

                Dim name2 As String = dataGridView.Rows(e.RowIndex).Cells(colName.Index).Value.ToString

                ' Src-only row: the live variable is removed by name and its parameter is dropped
                ' from m_paramList. param becomes Nothing, so UpdateSrcVal blanks the src cells
                ' and sets the type to Invalid.
                ExternalLibAccessor.RemoveSystemVariable(name2)

                '既存パラメータからの削除
                m_paramList.Remove(m_paramList.Find(Function(n) n.Name = name2))

                param = Nothing

            Else
                If param Is Nothing Then
                    Exit Sub
                End If

                ' Row present on both sides: all five fields are copied from the dst parameter
                ' onto the src parameter, so '<-' means dst into src.
                Dim dstParam As SystemVariableParameter = m_dstData.GetParameter(param.Name)
                If dstParam Is Nothing Then
                    Exit Sub
                End If

                If StatusManager.OKCancelQuestion("QuestionMerge", Nothing) <> Windows.Forms.DialogResult.OK Then
                    Exit Sub
                End If

                param.Type = dstParam.Type
                param.ElementString = dstParam.ElementString
                param.Comment = dstParam.Comment
                param.IniValString = dstParam.IniValString
                param.ValString = dstParam.ValString

            End If

        End If

        'Paramがある場合
        '値のアップデートフラグを立てる

        isCellValChanging = True
        ' The guard keeps the cell writes in UpdateSrcVal from re-entering CellValueChanged. The
        ' row's difference codes are not recomputed, so highlighting still reflects the last
        ' Compare.
        UpdateSrcVal(param, dataGridView, e.RowIndex)
        isCellValChanging = False


    End Sub

    '**********************************************************************
    '機能：DataGridViewのデータを検証するための動作を定義する
    '引数：object ... 呼び出し元オブジェクト
    '　　　e ... 引数
    '返値：なし
    '**********************************************************************
    Private Sub dataGridView_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs)

        Dim dataGridView As DataGridView = CType(sender, DataGridView)
        ' Only values typed into an editor are checked; leaving a cell that was not being edited
        ' passes.
        If Not dataGridView.IsCurrentCellInEditMode Then
            Exit Sub
        End If

        Dim name As String = CType(dataGridView.Rows(e.RowIndex).Cells(colName.Index).Value, String)

        '入力値の検証

        If e.ColumnIndex = colSrcIniVal.Index OrElse e.ColumnIndex = colSrcVal.Index Then
            '初期値、設定値の場合
            Dim ret As Boolean = ExternalLibAccessor.CheckChangeSystemVariableValue(name, e.FormattedValue.ToString)
            ' The external check decides by variable name whether the text fits that variable. On
            ' failure the edit is cancelled, which keeps focus in the cell with the typed text.
            If ret = False Then
                StatusManager.ContinueError("MessageErrorParse", Nothing)
                e.Cancel = True
            End If
        ElseIf e.ColumnIndex = colSrcComment.Index Then
            ' Comments are checked without reference to the variable; a rejected comment also
            ' cancels the edit.
            Dim ret As Boolean = ExternalLibAccessor.CheckSystemVariableComment(e.FormattedValue.ToString)
            If ret = False Then
                StatusManager.ContinueError("MessageWarnningCheckVarComment", Nothing)
                e.Cancel = True
            End If

        End If

    End Sub

    '**********************************************************************
    '機能：DataGridViewのデータ変更後の動作を定義する
    '引数：object ... 呼び出し元オブジェクト
    '　　　e ... 引数
    '返値：なし
    '**********************************************************************
    Private Sub dataGridView_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

        Dim dataGridView As DataGridView = CType(sender, DataGridView)

        ' Writes made by UpdateSrcVal are ignored here, since they only mirror the parameter.
        If isCellValChanging Then
            Exit Sub
        End If

        If Not m_isEditable Then
            Exit Sub
        End If

        ' The row's Name locates the src parameter. Dst-only rows have none and are skipped.
        Dim param As SystemVariableParameter = GetParameter(CType(dataGridView.Rows(e.RowIndex).Cells(colName.Index).Value, String))
        If param Is Nothing Then
            Exit Sub
        End If

        '複数セルを変更すると、２回発生する (bug? チェックできない)
        Dim columnIndex As Integer = e.ColumnIndex

        ' The edited text is pushed into the parameter through the string overloads of the Change
        ' methods. Edits in other columns are ignored.
        If columnIndex = colSrcComment.Index Then
            param.ChangeComment(CType(dataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).FormattedValue, String))

        ElseIf columnIndex = colSrcIniVal.Index Then
            param.ChangeIniValue(CType(dataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).FormattedValue, String))

        ElseIf columnIndex = colSrcVal.Index Then
            param.ChangeValue(CType(dataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).FormattedValue, String))

        End If

        isCellValChanging = True
        ' The parameter's values are then written back to the row, so the grid shows whatever the
        ' Change method stored.
        UpdateSrcVal(param, dataGridView, e.RowIndex)
        isCellValChanging = False


        'この処理がないとセルのスタイル変更処理が行われない
        dataGridView.Refresh()

    End Sub

    '**********************************************************************
    '機能：DataGridViewの表示関連動作を定義する
    '引数：object ... 呼び出し元オブジェクト
    '　　　e ... 引数
    '返値：なし
    '**********************************************************************
    Private Sub dataGridView_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)

        Dim dataGridView As DataGridView = CType(sender, DataGridView)

        '全セルreset
        ''keep selection style of cells
        Dim guardCellsStyle As New DataGridViewCellStyle
        ' A left padding of 25 in a 24- or 28-pixel button column leaves no width for the button
        ' face, so this style hides the button. The zero-padding style shows it.
        guardCellsStyle.Padding = New Padding(25, 0, 0, 0)

        Dim sameCellsStyle As New DataGridViewCellStyle
        sameCellsStyle.Padding = New Padding(0, 0, 0, 0)


        ' The regular font is rebuilt only when the grid's Font object changes, instead of
        ' allocating a Font on every formatting call.
        If m_regularFont Is Nothing OrElse m_regularFontSource IsNot dataGridView.Font Then
            m_regularFontSource = dataGridView.Font
            m_regularFont = New Font(dataGridView.Font, FontStyle.Regular)
        End If
        e.CellStyle.Font = m_regularFont

        Dim columnIndex As Integer = e.ColumnIndex

        Dim srcType As VariableManager.VariableType

        ' The type, initial value, value and comment buttons are hidden on rows with no src
        ' parameter, which have an Invalid src type.
        If columnIndex = colTypeSet.Index OrElse columnIndex = colIniValSet.Index OrElse _
            columnIndex = colValSet.Index OrElse columnIndex = colCommentSet.Index Then
            If CType(dataGridView.Rows(e.RowIndex).Cells(colSrcType.Index).Value, VariableManager.VariableType) = VariableManager.VariableType.Invalid Then
                dataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).Style = guardCellsStyle
            Else
                dataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).Style = sameCellsStyle
            End If

        ElseIf columnIndex = colElementSet.Index Then
            ' The element button is shown only for array types; scalar and Invalid rows hide it.
            srcType = CType(dataGridView.Rows(e.RowIndex).Cells(colSrcType.Index).Value, VariableManager.VariableType)
            If (srcType = VariableManager.VariableType.Invalid) Or
                (srcType = VariableManager.VariableType.Integer) Or
                (srcType = VariableManager.VariableType.IntegerSave) Or
                (srcType = VariableManager.VariableType.Double) Or
                (srcType = VariableManager.VariableType.DoubleSave) Or
                (srcType = VariableManager.VariableType.String) Or
                (srcType = VariableManager.VariableType.StringSave) Then
                dataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).Style = guardCellsStyle
            Else
                dataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).Style = sameCellsStyle
            End If

        ElseIf columnIndex = colSrcIniVal.Index OrElse columnIndex = colSrcVal.Index Then

            ' Initial value and value can be typed only for scalar src types. Arrays and missing
            ' src parameters are locked and greyed, so array values can change only through the
            ' '...' buttons.
            srcType = CType(dataGridView.Rows(e.RowIndex).Cells(colSrcType.Index).Value, VariableManager.VariableType)
            '文字列と#数配列
            If (srcType = VariableManager.VariableType.Invalid) Or _
                (srcType = VariableManager.VariableType.IntegerArray) Or _
                (srcType = VariableManager.VariableType.IntegerArraySave) Or _
                (srcType = VariableManager.VariableType.DoubleArray) Or _
                (srcType = VariableManager.VariableType.DoubleArraySave) Or _
                (srcType = VariableManager.VariableType.StringArray) Or _
                (srcType = VariableManager.VariableType.StringArraySave) Then

                dataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly = True
                e.CellStyle.BackColor = Color.LightGray
            Else
                dataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly = False
            End If

            ' The file side locks these cells whatever the type is.
            If Not m_isEditable Then
                dataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly = True
            End If

        ElseIf columnIndex = colSrcComment.Index Then
            ' The comment cell is locked on the file side and on rows with no src parameter.
            If Not m_isEditable Or CType(dataGridView.Rows(e.RowIndex).Cells(colSrcType.Index).Value, VariableManager.VariableType) = VariableManager.VariableType.Invalid Then
                dataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly = True
            Else
                dataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly = False
            End If

        End If

        'Merge前の値で動作
        Dim dataView As DataView = CType(dataGridView.DataSource, DataView)
        Dim dataTable As DataTable = dataView.Table
        Dim row As DataRow
        ' Codes are read from the DataRow at the grid row's index, which relies on the view
        ' keeping table order.
        row = dataTable.Rows(e.RowIndex)

        ' The code columns store text, so CType converts it back; for example '-1' becomes -1.
        Dim typeResult As Integer = CType(row(colTypeResult.Name), Integer)
        Dim elementResult As Integer = CType(row(colElementResult.Name), Integer)
        Dim iniValResult As Integer = CType(row(colIniValResult.Name), Integer)
        Dim valResult As Integer = CType(row(colValResult.Name), Integer)
        Dim commentResult As Integer = CType(row(colCommentResult.Name), Integer)
        ''0: same value, 1: diff value, 2: err

        Dim result As Integer = CType(row(colResult.Name), Integer)
        ''0: same value, 1: left only value, 2: right only value, 3: left has default but right dosen't, 4: left dosen't but right has default

        If result <> 0 Then
            ' Every cell of a row with a nonzero Result gets the base class highlight color, and
            ' only such rows show the merge button.
            e.CellStyle.BackColor = m_hl_backColor

            If e.ColumnIndex = colMerge.Index Then
                dataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).Style = sameCellsStyle
            End If
        Else
            If e.ColumnIndex = colMerge.Index Then
                dataGridView.Rows(e.RowIndex).Cells(e.ColumnIndex).Style = guardCellsStyle
            End If

        End If

        '差異ハイライト色+Mergeボタンスタイル再設定
        Dim diffResult As Integer = 0
        ''0:same, 1:diff

        If columnIndex = colSrcType.Index OrElse columnIndex = colDstType.Index Then
            ' The per-field code decides whether this column's src and dst cells count as
            ' different.
            If typeResult <> 0 Then
                diffResult = 1
            End If

        ElseIf columnIndex = colSrcElement.Index OrElse columnIndex = colDstElement.Index Then
            If elementResult <> 0 Then
                diffResult = 1
            End If

        ElseIf columnIndex = colSrcIniVal.Index OrElse columnIndex = colDstIniVal.Index Then
            If iniValResult <> 0 Then
                diffResult = 1
            End If

        ElseIf columnIndex = colSrcVal.Index OrElse columnIndex = colDstVal.Index Then
            If valResult <> 0 Then
                diffResult = 1
            End If

        ElseIf columnIndex = colSrcComment.Index OrElse columnIndex = colDstComment.Index Then
            If commentResult <> 0 Then
                diffResult = 1
            End If
        End If

        If result <> 0 Then
            ' Red text needs both a differing row and a differing field. Other cells of a
            ' differing row keep their color but get white selection text.
            If diffResult = 1 Then
                '差異あり,Viewでredにする
                e.CellStyle.ForeColor = m_hl_foreColor_red
                e.CellStyle.SelectionForeColor = m_hl_foreColor_red
            Else
                '選択色をwhiteにする
                e.CellStyle.SelectionForeColor = Color.White
            End If
        End If

        ' Text columns are re-aligned left on every paint, whatever their default style says.
        Dim cols() As Integer = {colName.Index, colSrcType.Index, colDstType.Index, colSrcComment.Index, colDstComment.Index}
        If cols.Contains(e.ColumnIndex) Then
            e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        End If

    End Sub

#End Region

#Region "Utility"

    '**********************************************************************
    '機能：1つのSrcパラメータ情報の更新
    '引数：param ... Srcパラメータオブジェクト
    '　　　targetGrid ... Outputする先のDataGridViewオブジェクト
    '返値：なし
    '**********************************************************************
    Private Sub UpdateSrcVal(ByVal param As SystemVariableParameter, ByVal target As DataGridView, ByVal rowIndex As Integer)

        ' Nothing clears the src cells, as after a merge removes the src parameter. The row stays,
        ' with its Name and dst values.
        If param Is Nothing Then
            target.Rows(rowIndex).Cells(colSrcType.Index).Value = VariableManager.VariableType.Invalid
            target.Rows(rowIndex).Cells(colSrcElement.Index).Value = ""
            target.Rows(rowIndex).Cells(colSrcIniVal.Index).Value = ""
            target.Rows(rowIndex).Cells(colSrcVal.Index).Value = ""
            target.Rows(rowIndex).Cells(colSrcComment.Index).Value = ""

        Else

            ' These writes go through the bound DataView into the DataTable and raise
            ' CellValueChanged, which callers suppress with isCellValChanging.
            target.Rows(rowIndex).Cells(colName.Index).Value = param.Name
            target.Rows(rowIndex).Cells(colSrcType.Index).Value = param.Type
            target.Rows(rowIndex).Cells(colSrcElement.Index).Value = param.ElementString
            target.Rows(rowIndex).Cells(colSrcIniVal.Index).Value = param.IniValString
            target.Rows(rowIndex).Cells(colSrcVal.Index).Value = param.ValString
            target.Rows(rowIndex).Cells(colSrcComment.Index).Value = param.Comment

        End If

    End Sub

    '**********************************************************************
    '機能：名前をキーにしてSrcパラメータを取得
    '引数：name ... SystemVariableのName
    '返値：取得したParameter情報クラス.見つからない場合、Nothingを返す
    '**********************************************************************
    Private Function GetParameter(ByVal name As String) As SystemVariableParameter
        ' Returns the first parameter whose Name equals name, or Nothing, by a linear scan over
        ' m_paramList.
        Return m_paramList.Find(Function(n) n.Name = name)
    End Function

#End Region

End Class
