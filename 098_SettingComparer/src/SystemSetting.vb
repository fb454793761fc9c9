' Loads one side of a settings comparison into m_sectionList and shows it against another
' SystemSetting held in m_dstData. There are two sources: an editable instance reads live values
' through ExternalLibAccessor.GetSystemSetting for the sections and keys in the shared Info list,
' and a path instance reads an INI file, which also appends to Info. Initialize adds the columns
' and attaches the cell handlers, and Compare stores the other side, reloads and sets RowCount.
' The handlers then map each grid row through GetParameterInfo onto a flattened tree: one header
' row per section, followed by that section's parameters only while IsExpand is set. SearchUp and
' SearchDown walk from the current cell to the nearest mismatching parameter, expand its section
' and select it.
Imports FarrisZero
Imports System.IO

''PanDAシステム設定データクラス
Public Class SystemSetting : Inherits TargetData

    ''' <summary>
    ''' Set only by the path constructor; loadFile reads it again on every reload.
    ''' </summary>
    Private m_filePath As String                                ''iniファイルパス
    ''' <summary>
    ''' Order of this list is the grid row order; it is cleared and rebuilt on each reload.
    ''' </summary>
    Private m_sectionList As New List(Of SystemSettingParameter)  ''セクション情報リスト
    ''' <summary>
    ''' Other side of the comparison, assigned only in Compare; the dst value column, the
    ''' highlighting and the search mismatch test all read it.
    ''' </summary>
    Private m_dstData As SystemSetting                          ''表示先データ

    ''' <summary>
    ''' Header background used when the section matches the other side.
    ''' </summary>
    Private titleColor As Color = Color.FromArgb(185, 209, 234) ''タイトル色
    ''' <summary>
    ''' Cached regular-style font; m_regularFontBase remembers which grid font it came from, so it
    ''' is rebuilt only when that font object changes.
    ''' </summary>
    Private m_regularFont As Font                               ''通常フォント
    Private m_regularFontBase As Font                           ''通常フォントの元フォント

    '' 表示列
    Private colExpand As New DataGridViewButtonColumn
    Private colSection As New DataGridViewTextBoxColumn
    Private colName As New DataGridViewTextBoxColumn
    Private colSrcVal As New DataGridViewTextBoxColumn
    Private colDstVal As New DataGridViewTextBoxColumn
    Private colResult As New DataGridViewTextBoxColumn

#Region "コンストラクタ"
    ''コンストラクタ
    Public Sub New()
        ' True makes reload take live values through loadMemory.
        m_isEditable = True
        initializeDataGridViewColumn()
    End Sub

    ''コンストラクタ
    Public Sub New(ByVal path As String)
        ' False makes reload re-read the INI file at m_filePath.
        m_isEditable = False
        m_filePath = path
        initializeDataGridViewColumn()
        ' Loads at once so the sections exist before the first Compare, which loads them again.
        loadFile()
    End Sub

    ''DataGridView列初期化
    Private Sub initializeDataGridViewColumn()
        ' 共通スタイル設定
        Dim commonStyle As New DataGridViewCellStyle()
        commonStyle.BackColor = Color.LightGray
        commonStyle.ForeColor = Color.Black
        commonStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

        ' <展開列>
        colExpand.Resizable = DataGridViewTriState.False
        colExpand.FillWeight = 20
        colExpand.Width = 20
        colExpand.DefaultCellStyle = commonStyle
        colExpand.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        colExpand.FlatStyle = FlatStyle.Popup

        ' <セクション列>
        colSection.HeaderText = ExternalLibAccessor.GetText("Section")
        colSection.Name = "section"
        ' Values are supplied by the CellValueNeeded handler, keyed on column index rather than
        ' this property.
        colSection.DataPropertyName = colSection.Name
        colSection.ReadOnly = True
        colSection.SortMode = DataGridViewColumnSortMode.NotSortable
        colSection.MaxInputLength = 100
        colSection.FillWeight = 180
        colSection.Width = 180
        colSection.DefaultCellStyle = commonStyle

        ' <パラメータ名称列>
        colName.HeaderText = ExternalLibAccessor.GetText("Name")
        colName.Name = "name"
        colName.DataPropertyName = colName.Name
        colName.ReadOnly = True
        colName.SortMode = DataGridViewColumnSortMode.NotSortable
        colName.MaxInputLength = 100
        colName.FillWeight = 180
        colName.Width = 180
        colName.DefaultCellStyle = commonStyle

        ' <値列(src)>
        colSrcVal.HeaderText = ExternalLibAccessor.GetText("Val")
        colSrcVal.Name = "SrcVal"
        colSrcVal.DataPropertyName = colSrcVal.Name
        colSrcVal.ReadOnly = True
        colSrcVal.SortMode = DataGridViewColumnSortMode.NotSortable
        colSrcVal.MaxInputLength = 255
        colSrcVal.FillWeight = 160
        colSrcVal.Width = 160
        ' Header colours tell the source value column apart from the other side's column.
        colSrcVal.HeaderCell.Style.BackColor = Color.Pink

        ' <値列(dst)>
        colDstVal.HeaderText = ExternalLibAccessor.GetText("Val")
        colDstVal.Name = "DstVal"
        colDstVal.DataPropertyName = colDstVal.Name
        colDstVal.ReadOnly = True
        colDstVal.SortMode = DataGridViewColumnSortMode.NotSortable
        colDstVal.MaxInputLength = 255
        colDstVal.FillWeight = 160
        colDstVal.Width = 160
        colDstVal.DefaultCellStyle = commonStyle
        colDstVal.HeaderCell.Style.BackColor = Color.LightBlue
        colDstVal.MinimumWidth = 160
        ' The other side's value column takes the remaining width but never shrinks below 160.
        colDstVal.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        colResult.Name = "Result"
        colResult.Visible = False

    End Sub
#End Region 'コンストラクタ

#Region "画面操作"
    ''コントロールの初期化を行う
    ''
    ''[引数]
    ''targetGrid  : 呼び出し元のDataGridView
    ''targetGrid2 : 比較先のDataGridView
    ''
    Public Overrides Sub Initialize _
            (ByRef targetGrid As System.Windows.Forms.DataGridView, _
             Optional ByRef targetGrid2 As System.Windows.Forms.DataGridView = Nothing)
        ' 描画停止
        targetGrid.SuspendLayout()

        ' セルを消去
        targetGrid.Columns.Clear()
        ' Columns are added by hand below and values come from the handlers, so auto-generation
        ' stays off.
        targetGrid.AutoGenerateColumns = False

        ' 列を設定
        targetGrid.Columns.Add(colExpand)
        targetGrid.Columns.Add(colSection)
        targetGrid.Columns.Add(colName)
        targetGrid.Columns.Add(colSrcVal)
        targetGrid.Columns.Add(colDstVal)

        ' 選択の描画再開
        targetGrid.ResumeLayout()

        ' Set after the columns are added, since Index is only meaningful once the column belongs
        ' to the grid; the wider divider separates the two sides.
        targetGrid.Columns(colSrcVal.Index).DividerWidth = 3

        ' 以下イベントを追加
        AddHandler targetGrid.CellContentClick, AddressOf _
           Me.dataGridView_CellContentClick
        AddHandler targetGrid.CellValueNeeded, AddressOf _
            Me.dataGridView_CellValueNeeded
        AddHandler targetGrid.CellFormatting, AddressOf _
            Me.dataGridView_CellFormatting
        AddHandler targetGrid.CellPainting, AddressOf _
            Me.dataGridView_CellPainting

    End Sub

    ''コントロールの設定をリセットする
    ''
    ''[引数]
    ''targetGrid  : 呼び出し元のDataGridView
    ''targetGrid2 : 比較先のDataGridView
    ''
    Public Overrides Sub Reset _
            (ByRef targetGrid As System.Windows.Forms.DataGridView, _
             Optional ByRef targetGrid2 As System.Windows.Forms.DataGridView = Nothing)

        ' イベントを削除
        RemoveHandler targetGrid.CellContentClick, AddressOf _
            Me.dataGridView_CellContentClick
        RemoveHandler targetGrid.CellValueNeeded, AddressOf _
            Me.dataGridView_CellValueNeeded
        RemoveHandler targetGrid.CellFormatting, AddressOf _
            Me.dataGridView_CellFormatting
        RemoveHandler targetGrid.CellPainting, AddressOf _
            Me.dataGridView_CellPainting

    End Sub
#End Region

#Region "機能関数"
    ''データをリロードする
    Private Sub reload()
        ' Reloading on every Compare makes the grid show current data.
        If (m_isEditable) Then
            loadMemory()
        Else
            loadFile()
        End If
    End Sub

    ''比較処理の実行
    ''
    ''[引数]
    ''dstData   : 比較先データ
    ''targetGrid : 呼び出し元のDataGridView
    ''targetGrid2 : 比較先のDataGridView
    ''
    Public Overrides Sub Compare(ByVal dstData As TargetData, _
                                 ByRef targetGrid As System.Windows.Forms.DataGridView, _
                                 Optional ByRef targetGrid2 As System.Windows.Forms.DataGridView = Nothing)

        ' Stored before reload and the refresh so every later paint compares against the new other
        ' side.
        m_dstData = dstData

        ' データのリロード
        reload()

        ' グリッドリフレッシュ
        targetGrid.RowCount = GetRowCount()

        targetGrid.Refresh()

    End Sub
    ''上検索処理
    ''
    ''[引数]
    ''targetGrid : 呼び出し元のDataGridView
    ''targetGrid2 : 比較先のDataGridView
    ''tabIndex   :タブ番号
    ''
    Public Overrides Sub SearchUp _
            (ByRef targetGrid As DataGridView, _
             Optional ByRef targetGrid2 As DataGridView = Nothing, _
             Optional ByVal tabIndex As Integer = 0)

        ' Y is the current row, or -1 when there is none; GetParameterInfo then returns -1 and the
        ' search stops.
        Dim currentCell As Point = targetGrid.CurrentCellAddress
        Dim ret As Integer

        Dim secId As Integer = 0
        Dim paraId As Integer = 0
        Dim isFound As Boolean = False

        If Me.m_sectionList.Count <= 0 Then
            '設定値が取得できない場合、処理をしない
            Return
        End If

        ' ret is 0 on a header row (paraId set to -1) and 1 on a parameter row.
        ret = GetParameterInfo(currentCell.Y, secId, paraId)
        If ret = -1 Then
            Return
        End If

        'セクションの行数とパラメータの行数が同じ行の場合、検索行は逆となる
        If ret = 0 OrElse (ret = 1 And paraId = 0) Then

            For i As Integer = secId - 1 To 0 Step -1
                '当前いる位置の手前に値が存在する場合

                If Me.m_sectionList(i).Param.Count > 0 Then
                    secId = i
                    paraId = Me.m_sectionList(i).Param.Count - 1
                    isFound = True
                    Exit For
                End If
            Next

            ' No earlier section has parameters, so there is nothing above to search.
            If Not isFound Then
                Exit Sub
            End If

        Else
            ' Inside a section, the scan starts one parameter above the current one.
            paraId = paraId - 1
        End If

        If paraId < 0 Then
            paraId = 0
        End If

        ' Walks backward through sections; after each one paraId is reset to the previous
        ' section's last index, which is -1 for an empty section so its inner loop does not run.
        For index As Integer = secId To 0 Step -1

            For j As Integer = paraId To 0 Step -1
                Dim sectionName As String = m_sectionList.Item(index).Section
                Dim paramInfo As SystemSettingParameter.ParamInfo = m_sectionList.Item(index).Param.Item(j)

                ' A mismatch is a parameter missing on this side, or a value different from the
                ' other side's value for the same section and name.
                If (Not (paramInfo.IsExists)) Or _
                    (Not (paramInfo.ValString = m_dstData.GetParameterVal(sectionName, paramInfo.Name))) Then
                    ' ここをサーチ
                    m_sectionList.Item(index).IsExpand = True
                    targetGrid.RowCount = GetRowCount()

                    Dim rowId As Integer = 0
                    GetRowNo(index, j, rowId)

                    ' Column 2 is the name column.
                    targetGrid.CurrentCell = targetGrid(2, rowId)
                    targetGrid.Refresh()
                    ' 検索終了
                    Return
                End If

            Next j

            ' Stops before index - 1 would address a section below zero.
            If (index - 1) < 0 Then
                Exit For
            End If

            paraId = (Me.m_sectionList(index - 1).Param.Count - 1)
        Next index

    End Sub

    ''下検索処理
    ''
    '' [引数]
    '' targetGrid : 呼び出し元のDataGridView
    '' targetGrid2 : 比較先のDataGridView
    '' tabIndex   :タブ番号
    ''
    Public Overrides Sub SearchDown _
            (ByRef targetGrid As DataGridView, _
             Optional ByRef targetGrid2 As DataGridView = Nothing, _
             Optional ByVal tabIndex As Integer = 0)

        Dim currentCell As Point = targetGrid.CurrentCellAddress

        Dim secId As Integer = 0
        Dim paraId As Integer = 0
        Dim ret As Integer = 0

        If Me.m_sectionList.Count <= 0 Then
            '設定値が取得できない場合、処理をしない
            Return
        End If

        ' From a header row, ret is 0 and paraId -1, which the clamp below turns into 0, so the
        ' header's own section is scanned from its first parameter.
        ret = GetParameterInfo(currentCell.Y, secId, paraId)

        If ret = -1 Then
            Return
        End If

        ' From a parameter row, the scan starts at the next parameter and rolls over to the first
        ' parameter of the next section.
        If ret = 1 Then
            paraId = paraId + 1

            If paraId > (Me.m_sectionList(secId).Param.Count - 1) Then
                secId = secId + 1
                paraId = 0

                ' The current parameter was the last one of the last section, so there is nothing
                ' below.
                If secId > (Me.m_sectionList.Count - 1) Then
                    Exit Sub
                End If

            End If

        End If

        If paraId < 0 Then
            paraId = 0
        End If

        For index As Integer = secId To m_sectionList.Count - 1

            ' An empty section gives an empty range and is passed over.
            For j As Integer = paraId To (m_sectionList.Item(index).Param.Count - 1)
                Dim sectionName As String = m_sectionList.Item(index).Section
                Dim paramInfo As SystemSettingParameter.ParamInfo = m_sectionList.Item(index).Param.Item(j)

                If (Not (paramInfo.IsExists)) Or _
                    (Not (paramInfo.ValString = m_dstData.GetParameterVal(sectionName, paramInfo.Name))) Then
                    ' ここをサーチ
                    m_sectionList.Item(index).IsExpand = True
                    targetGrid.RowCount = GetRowCount()

                    Dim rowId As Integer = 0
                    GetRowNo(index, j, rowId)

                    targetGrid.CurrentCell = targetGrid(2, rowId)
                    targetGrid.Refresh()
                    ' 検索終了
                    Return
                End If

            Next j

            ' Every section after the first is scanned from its first parameter.
            paraId = 0
        Next index

    End Sub

    ' そのセクション、パラメーター先頭の行を取得するメソッド
    Private Sub GetRowNo(ByVal secId As Integer, ByVal paraId As Integer, ByRef targetRowId As Integer)

        ' Uses the same layout as GetRowCount: each header adds one row before its parameters are
        ' checked, and expanded sections add one row per parameter. For A(2, expanded) and B(1,
        ' expanded), the target (1,0) gives 1, 3 after A, 4 at B's header, and returns 4. If the
        ' target section is collapsed, the result is the total row count, which is why callers
        ' expand it first.
        targetRowId = 0

        For i As Integer = 0 To m_sectionList.Count - 1
            Dim section As SystemSettingParameter = m_sectionList.Item(i)

            targetRowId = targetRowId + 1

            If (Not section.IsExpand) Then
                ' 展開してない時、
                Continue For
            End If

            ' 展開している時
            For j As Integer = 0 To section.Param.Count - 1

                If i = secId And j = paraId Then
                    Return
                End If

                targetRowId = targetRowId + 1

            Next

        Next

    End Sub
    ''オブジェクトからデータを取り込む
    ''
    Private Function loadMemory() As Boolean

        ' Names come from the shared Info list. A key is marked existing only when
        ' GetSystemSetting returns 0; otherwise val keeps whatever the call left in it and the row
        ' shows grey.
        m_sectionList.Clear()

        For Each secInfo In Info
            Dim param As New SystemSettingParameter(secInfo.SectionName)

            For Each key As String In secInfo.Keys
                Dim val As String = ""

                If (ExternalLibAccessor.GetSystemSetting(secInfo.SectionName, key, val) = 0) Then
                    ' 値が取得できる時
                    param.AddParameter(key, val, True)
                Else
                    ' 値が取得できないとき
                    param.AddParameter(key, val, False)
                End If
            Next

            m_sectionList.Add(param)
        Next

    End Function

    ''REMOTEから取得したiniをロードする
    Private Function loadFile() As Boolean

        m_sectionList.Clear()

        Try

            ' Read as Unicode; the remote flag from StatusManager is passed straight to IniFile.
            Dim fileIni As New IniFile(m_filePath, System.Text.Encoding.Unicode, StatusManager.IsRemote)


            Dim sectionList As String() = fileIni.GetSectionList

            For Each section As String In sectionList
                ' セクション名チェック
                If (section = "PanDA") Then
                    ' スキップ
                    Continue For

                Else
                    Dim infoTemp As New SectionInfo
                    infoTemp.SectionName = section

                    ' 該当セクションの遅キー一覧を取得
                    infoTemp.Keys = fileIni.GetKeyList(section)
                    ' Appended to the shared module list, which this method never clears.
                    Info.Add(infoTemp)

                    Dim paramTemp As New SystemSettingParameter(section)

                    For Each key As String In infoTemp.Keys
                        ' 値が取得できなくても「""」を設定
                        paramTemp.AddParameter(key, fileIni.ReadString(section, key, ""), True)
                    Next

                    m_sectionList.Add(paramTemp)

                End If

            Next

        Catch ex As Exception
            StatusManager.FileLoadError("MessageErrorReadFile", Nothing)
            Return False
        End Try

        Return True

    End Function

    ' rowカウントを返す
    Private Function GetRowCount() As Integer

        ' For A(3, expanded) and B(2, collapsed) the count is 1 + 3 + 1 = 5.
        Dim totalRow As Integer = 0

        For Each param In m_sectionList

            totalRow = totalRow + 1

            ' 展開している時
            If (param.IsExpand) Then
                totalRow = (totalRow + param.Param.Count)
            End If

        Next

        Return totalRow

    End Function
#End Region

#Region "セルイベント"
    ''セルの背景・文字色の設定
    ''
    ''[引数]
    ''sender : 呼び出し元
    ''e      : イベントデータ
    ''
    Private Sub dataGridView_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)

        Dim targetView As DataGridView = DirectCast(sender, DataGridView)
        Dim sectionName As String = ""
        Dim paramInfo As New SystemSettingParameter.ParamInfo
        ' row is 0 for a header, 1 for a parameter and -1 past the data, in which case default
        ' formatting is left alone.
        Dim row As Integer = GetParameterInfo(e.RowIndex, sectionName, paramInfo)

        If row = -1 Then
            Return
        End If

        sender.SuspendLayout()

        If m_regularFont Is Nothing OrElse m_regularFontBase IsNot targetView.Font Then
            m_regularFontBase = targetView.Font
            m_regularFont = New Font(targetView.Font, FontStyle.Regular)
        End If
        e.CellStyle.Font = m_regularFont

        ' The expand column keeps its centred alignment from the column style.
        If e.ColumnIndex <> colExpand.Index Then
            e.CellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
        End If

        ' セクションの場合 
        If (row = 0) Then
            ' Uses SystemSettingParameter's overloaded <>. The header is highlighted when the
            ' other side lacks the section (Nothing never counts as equal) or differs in name,
            ' parameter count, or any name or value at the same position.
            If (GetSectionInfo(sectionName) <> m_dstData.GetSectionInfo(sectionName)) Then
                ' 該当セクションが存在しない場合
                e.CellStyle.BackColor = m_hl_backColor
            Else
                e.CellStyle.BackColor = titleColor
                e.CellStyle.SelectionBackColor = m_hl_selectionBackColor
            End If

            sender.ResumeLayout()
            Return
        End If

        ' <展開列>
        If (e.ColumnIndex = colExpand.Index) Then

            ' Parameter rows show the expand column in the header colour.
            Dim expandPadding As New Padding(25, 0, 0, 0)
            e.CellStyle.BackColor = titleColor
            e.CellStyle.SelectionBackColor = m_hl_selectionBackColor
            e.CellStyle.Padding = expandPadding
            sender.ResumeLayout()
            Return
        End If

        ' A parameter missing on this side is shown grey and gets no mismatch colouring.
        If (Not paramInfo.IsExists) Then
            e.CellStyle.BackColor = Color.LightGray
            e.CellStyle.ForeColor = Color.Black
            sender.ResumeLayout()
            Return
        End If

        ' On a value difference the whole row gets the highlight background, selected names turn
        ' white, and both value columns turn red.
        If (Not (paramInfo.ValString = m_dstData.GetParameterVal(sectionName, paramInfo.Name))) Then
            e.CellStyle.BackColor = m_hl_backColor

            Select Case e.ColumnIndex

                Case colName.Index
                    e.CellStyle.SelectionForeColor = Color.White

                Case colSrcVal.Index, colDstVal.Index
                    e.CellStyle.ForeColor = m_hl_foreColor_red
                    e.CellStyle.SelectionForeColor = m_hl_foreColor_red

            End Select

        End If

        sender.ResumeLayout()

    End Sub

    ''セルをペイントする
    ''
    ''[引数]
    ''sender : 呼び出し元
    ''e      : イベントデータ
    ''
    Private Sub dataGridView_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs)

        Dim targetView As DataGridView = DirectCast(sender, DataGridView)

        ' Drops the bottom border of section and expand cells when the next row's section cell is
        ' empty; CellValueNeeded fills that cell only on header rows.
        If (e.ColumnIndex = colSection.Index Or e.ColumnIndex = colExpand.Index) _
            And (e.RowIndex < targetView.RowCount - 1) _
            AndAlso targetView(Me.colSection.Index, e.RowIndex + 1).Value = "" Then
            e.AdvancedBorderStyle.Bottom = DataGridViewAdvancedCellBorderStyle.None
        End If

        Dim sectionName As String = ""
        Dim paramInfo As New SystemSettingParameter.ParamInfo
        Dim row As Integer = GetParameterInfo(e.RowIndex, sectionName, paramInfo)

        ' Header rows lose their right borders except in the expand column, so the section title
        ' runs as one band across the row.
        If row = 0 AndAlso Not (e.ColumnIndex = Me.colExpand.Index) Then
            e.AdvancedBorderStyle.Right = DataGridViewAdvancedCellBorderStyle.None
        End If

    End Sub

    ''セル値の設定
    ''
    ''[引数]
    ''sender : 呼び出し元
    ''e      : イベントデータ
    ''
    Private Sub dataGridView_CellValueNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValueEventArgs)

        Dim sectionName As String = ""
        Dim paramInfo As New SystemSettingParameter.ParamInfo
        Dim row As Integer = GetParameterInfo(e.RowIndex, sectionName, paramInfo)

        If row = -1 Then
            Return
        End If

        sender.SuspendLayout()

        ' Header rows fill only the +/- marker and the section name; other columns stay empty.
        If (row = 0) Then   ' セクション行の場合
            Select Case e.ColumnIndex
                Case Me.colExpand.Index
                    If (GetSectionInfo(sectionName).IsExpand) Then
                        e.Value = "-"
                    Else
                        e.Value = "+"
                    End If

                Case Me.colSection.Index
                    e.Value = sectionName
            End Select

            sender.ResumeLayout()
            Return

        End If

        ' 下の行に関する処理
        Select Case e.ColumnIndex
            Case Me.colName.Index
                e.Value = paramInfo.Name

            Case Me.colSrcVal.Index
                e.Value = paramInfo.ValString

            Case Me.colDstVal.Index
                ' The other side's value is looked up by section and name, so rows pair by name,
                ' not by position.
                e.Value = m_dstData.GetParameterVal(sectionName, paramInfo.Name)

        End Select

        sender.ResumeLayout()

    End Sub

    ''セルのコンテンツがクリックされたとき
    ''
    ''[引数]
    ''sender : 呼び出し元
    ''e      : イベントデータ
    ''
    Private Sub dataGridView_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        ' Only clicks in the expand column toggle a section.
        If (e.ColumnIndex <> colExpand.Index) Then
            Exit Sub
        End If

        Dim targetView As DataGridView = DirectCast(sender, DataGridView)
        Dim sectionName As String = ""
        Dim paramInfo As New SystemSettingParameter.ParamInfo
        Dim row As Integer = GetParameterInfo(e.RowIndex, sectionName, paramInfo)

        ' Flipping IsExpand and then resetting RowCount inserts or removes the section's parameter
        ' rows below the header.
        If row = 0 Then
            ' セクションの場合
            Dim section As SystemSettingParameter = GetSectionInfo(sectionName)
            section.IsExpand = Not section.IsExpand
            targetView.RowCount = GetRowCount()
            targetView.Refresh()
            targetView.ResumeLayout()
        End If

    End Sub

    ' GridView上の行ナンバーからセクション名とパラメータ情報を取得する関数
    ' 返り値:0;セクション情報行,1;パラメータ情報行
    Private Function GetParameterInfo(ByVal row As Integer, _
                                     ByRef sectionName As String, _
                                     ByRef paramInfo As SystemSettingParameter.ParamInfo _
                                     ) As Integer

        ' currentrow always holds the row of the current section's header. For A(2, expanded) and
        ' B collapsed: row 0 is A's header (returns 0), row 2 is A's second parameter (returns 1),
        ' and row 3 skips past A to reach B's header.
        Dim currentrow As Integer = 0

        sectionName = ""

        For Each param As SystemSettingParameter In m_sectionList

            If currentrow = row Then
                sectionName = param.Section
                ' セクションのタイトル行の処理
                Return 0

            ElseIf Not param.IsExpand Then
                currentrow = currentrow + 1

            ElseIf row > (currentrow + param.Param.Count) Then
                currentrow = currentrow + (param.Param.Count + 1)

            Else
                ' パラメータ行の処理
                sectionName = param.Section
                currentrow = currentrow + 1

                For i As Integer = 0 To param.Param.Count - 1

                    If row = currentrow Then
                        paramInfo = param.Param.Item(i)
                        Return 1
                    End If

                    currentrow = currentrow + 1
                Next

            End If

        Next

        ' Reached for rows past the last row and for negative rows.
        Return -1

    End Function

    ''' <summary>
    ''' Index form used by the searches: sectionIndex counts the sections passed, and paramIndex is
    ''' the position within the section.
    ''' </summary>
    Private Function GetParameterInfo(ByVal row As Integer, _
                                      ByRef sectionIndex As Integer, _
                                      ByRef paramIndex As Integer) As Integer

        Dim currentrow As Integer = 0
        sectionIndex = 0

        For Each param As SystemSettingParameter In m_sectionList

            If currentrow = row Then
                ' The -1 marks a header; SearchUp tests for it and SearchDown clamps it to 0.
                paramIndex = -1
                Return 0

            ElseIf Not param.IsExpand Then
                sectionIndex = sectionIndex + 1
                currentrow = currentrow + 1

            ElseIf row > (currentrow + param.Param.Count) Then
                sectionIndex = sectionIndex + 1
                currentrow = currentrow + (param.Param.Count + 1)

            Else
                ' パラメータ行の処理
                currentrow = currentrow + 1

                For i As Integer = 0 To param.Param.Count - 1

                    If row = currentrow Then
                        paramIndex = i
                        Return 1
                    End If

                    currentrow = currentrow + 1
                Next

            End If

        Next

        Return -1

    End Function

    ' セクション名・パラメータ名から値を取得する関数
    Private Function GetParameterVal(ByVal sectionName As String, ByVal paramName As String) As String

        ' Returns "" when the section is absent. When only the name is absent, Find yields a
        ' default ParamInfo, so the result is Nothing.
        Dim targetSection As SystemSettingParameter = _
                m_sectionList.Find(Function(n) n.Section = sectionName)

        If (targetSection Is Nothing) Then
            Return ""
        End If

        Dim targetParam As SystemSettingParameter.ParamInfo = _
                targetSection.Param.Find(Function(n) n.Name = paramName)

        Return targetParam.ValString

    End Function

    ' セクション名に相当するSystemSettingParameter構造体を返す関数
    Private Function GetSectionInfo(ByVal sectionName As String) As SystemSettingParameter

        ' Nothing when no section has this name.
        Dim targetSection As SystemSettingParameter = _
                m_sectionList.Find(Function(n) n.Section = sectionName)

        Return targetSection

    End Function

#End Region

End Class
