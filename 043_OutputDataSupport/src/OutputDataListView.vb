' Shows output entries in a Windows Forms list view whose rows match, index for index, both the
' OutputData list and the parent processing-item form's keyed UnitDataS values. OutputDataType
' picks one of three layouts (string, IO, parallel), and InitControl builds the columns for it.
' DispOutputDataList then fills the rows, and the up, down, insert, delete and edit buttons
' reorder or change entries. After each change, UnitDataUpdate rewrites every entry under
' "output"/"title" keys numbered by row, IO offsets are recalculated, and OnPreviewDataUpdate asks
' the form to rebuild the preview and raises the preview event. The last row is normally a shared
' blank entry that accepts inserts but cannot be moved, edited or deleted.
Imports System.Runtime.InteropServices
Public Class OutputDataListView


#Region "定数"
    ''' <summary>出力データを示す識別子</summary>
    Public Const IDENT_OUTPUT = "output"

    ''' <summary>出力データのタイトルを示す識別子</summary>
    Public Const IDENT_TITLE = "title"

    ''' <summary>出力データ数の最大値</summary>
    Public Const COUNT_OUTPUT_MAX As Integer = 1024

    ''' <summary>マルチファンクション並列出力の出力数の最大値</summary>
    Public Const COUNT_PARALLEL_OUTPUT_MAX As Integer = 256

    ''' <summary>スタイル設定時に、スタイル名の定数に割り付けている値</summary>
    Const GWL_STYLE As Integer = -16
#End Region

#Region "API"
    ''' <summary>
    ''' In this class, GetWindowLong and SetWindowLong are called only from SetListViewStyles, to
    ''' read and rewrite the list view's window style word at index GWL_STYLE.
    ''' </summary>
    <DllImportAttribute("Win32API.dll")> _
    Public Shared Function GetWindowLong(ByVal hWnd As IntPtr, ByVal nIndex As Integer) As IntPtr
    End Function

    <DllImportAttribute("Win32API.dll")> _
    Public Shared Function SetWindowLong(ByVal hWnd As IntPtr, ByVal nIndex As Integer, ByVal dwNewLong As IntPtr) As IntPtr
    End Function
#End Region


#Region "プロパティ"
    ''' <summary>
    ''' Parent processing-item form. Its UnitDataS indexer stores every entry's output text and
    ''' title and produces previews. Almost every method dereferences it, so InitControl or
    ''' ParentForm must set it before rows are shown or changed.
    ''' </summary>
    Private m_frmProcItem As ProcItemForm.ProcItemForm = Nothing

    ''' <summary>
    ''' Chooses the column layout, the key digit count and the preview keys. InitControl builds
    ''' columns from it, so changing it afterwards leaves columns built for the old layout while
    ''' SubItems are written for the new one.
    ''' </summary>
    Private m_enmOutputDataType As OutputTypes = OutputTypes.OutputString
    ''' <summary>出力データのタイプを示す値</summary>
    Public Property OutputDataType() As OutputTypes
        Get
            Return m_enmOutputDataType
        End Get
        Set(ByVal value As OutputTypes)
            m_enmOutputDataType = value
        End Set
    End Property

    ''' <summary>
    ''' Entries behind the rows. Index i here is row i in lstOutputData and key suffix i in
    ''' UnitDataS, and every add, remove or swap in this class updates list and view together so the
    ''' three stay aligned.
    ''' </summary>
    Private m_clsOutputDataList As List(Of OutputData) = Nothing
    ''' <summary>出力データリスト</summary>
    Public Property OutputDataList() As List(Of OutputData)
        Get
            Return m_clsOutputDataList
        End Get
        Set(ByVal value As List(Of OutputData))
            m_clsOutputDataList = value
        End Set
    End Property

    ''' <summary>
    ''' 親コントロール：処理項目フォーム
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property ParentForm() As ProcItemForm.ProcItemForm
        Get
            Return m_frmProcItem
        End Get
        Set(ByVal value As ProcItemForm.ProcItemForm)
            m_frmProcItem = value
        End Set
    End Property

    ''' <summary>
    ''' Maps an OutputData.DataTypes value, used as an Integer key, to the text shown in the type
    ''' column. If a data type is missing, the Dictionary indexer throws KeyNotFoundException when a
    ''' row with that type is added or updated.
    ''' </summary>
    Private m_dicDataTypeMessageMap As Dictionary(Of Integer, String) = Nothing
    ''' <summary>
    ''' データタイプのメッセージマップ情報
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property DataTypeMessageMap() As Dictionary(Of Integer, String)
        Get
            Return m_dicDataTypeMessageMap
        End Get
        Set(ByVal value As Dictionary(Of Integer, String))
            m_dicDataTypeMessageMap = value
        End Set
    End Property

    ''' <summary>
    ''' Blank entry used as the trailing row. AddBlankData appends this same instance each time, so
    ''' the blank at the end of the list is a shared object rather than a fresh one.
    ''' </summary>
    Private m_clsBlankData As OutputData = Nothing
    ''' <summary>
    ''' ブランクを表す情報
    ''' </summary>
    ''' <value></value>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Property BlankData() As OutputData
        Get
            Return m_clsBlankData
        End Get
        Set(ByVal value As OutputData)
            m_clsBlankData = value
        End Set
    End Property

    ''' <summary>
    ''' Key and Value are passed as the two text arguments of the delete confirmation dialog in
    ''' btnDelete_Click.
    ''' </summary>
    Private m_strDeleteConfirmMessageInfo As KeyValuePair(Of String, String)

    ''' <summary>
    ''' アイテムの選択状態の変更をリスナーに通知する場合True
    ''' 通知しない場合はFalse
    ''' </summary>
    ''' <remarks></remarks>
    Private m_blnIsRaiseSelectedIndexChangedEvent As Boolean = True

    ''' <summary>
    ''' 変換して渡る値（パラレル出力：値出力[ # ]）
    ''' </summary>
    ''' <remarks></remarks>
    Private m_strValueOutputNo As String
#End Region

#Region "イベント"
    ''' <summary>出力データの追加が行われた場合に発生するイベント</summary>
    Public Event OutputDataAdd(ByVal sender As OutputDataListView, ByVal e As OutputDataChangeEventArgs)

    ''' <summary>変更前に出力データの編集の必要がある場合に発生するイベント</summary>
    Public Event OutputDataEdit(ByVal sender As OutputDataListView, ByVal e As OutputDataChangeEventArgs)

    ''' <summary>出力データの更新後に発生するイベント</summary>
    Public Event OutputDataUpdate(ByVal sender As OutputDataListView, ByVal e As OutputDataChangeEventArgs)

    ''' <summary>プレビュー画面の更新を行う必要がある場合に発生するイベント</summary>
    Public Event PreviewDataUpdate(ByVal sender As OutputDataListView, ByVal e As PreviewDataUpdateEventArgs)

    ''' <summary>アイテムの選択状態が変更された場合に発生するイベント</summary>
    Public Event SelectedIndexChanged(ByVal sender As OutputDataListView, ByVal e As SelectedIndexChangedEventArgs)

#End Region

#Region "列挙体"
    ''' <summary>ListViewのスタイル</summary>
    <Flags()> _
    Private Enum ListViewStyles
        ''' <summary>グリッド線</summary>
        GridLines = &H1

        ''' <summary>単一選択</summary>
        SingleSelect = &H4

        ''' <summary>非アクティブ選択非表示</summary>
        HideSelection = &H8
    End Enum

    ''' <summary>出力文字列のリストカラム番号</summary>
    Private Enum OutputStringListViewColumns
        ''' <summary>出力番号</summary>
        OutputNo = 0

        ''' <summary>データタイプ</summary>
        DataType = 1

        ''' <summary>データ値</summary>
        DataValue = 2

        ''' <summary>プレビュー</summary>
        DataValuePreview = 3

        ''' <summary>タイトル</summary>
        Title = 4
    End Enum

    ''' <summary>出力データのリストカラム番号</summary>
    Private Enum OutputIOListViewColumns
        ''' <summary>出力番号</summary>
        OutputNo = 0

        ''' <summary>オフセット</summary>
        Offset = 1

        ''' <summary>データタイプ</summary>
        DataType = 2

        ''' <summary>データ値</summary>
        DataValue = 3

        ''' <summary>プレビュー</summary>
        DataValuePreview = 4

        ''' <summary>タイトル</summary>
        Title = 5
    End Enum

    ''' <summary>マルチファンクション並列出力のリストカラム番号</summary>
    Private Enum OutputParallelListViewColumns
        ''' <summary>出力番号</summary>
        OutputNo = 0

        ''' <summary>データタイプ</summary>
        DataType = 1

        ''' <summary>データ値</summary>
        DataValue = 2

        ''' <summary>タイトル</summary>
        Title = 3
    End Enum

    ''' <summary>出力データタイプ</summary>
    Public Enum OutputTypes
        ''' <summary>出力文字列</summary>
        OutputString = 0

        ''' <summary>出力データ</summary>
        OutputIO = 1

        ''' <summary>マルチファンクション並列出力</summary>
        OutputParallel = 2
    End Enum

#End Region

#Region "OutputDataChangeEventArgs"
    ''' <summary>出力データが変更された際に発生するイベントの引数を定義するクラス</summary>
    Public Class OutputDataChangeEventArgs
        Inherits EventArgs

        ''' <summary>変更の種類</summary>
        Property ChangeType() As ChangeKinds

        ''' <summary>変更の対象となるアイテムの行インデックス値</summary>
        Property TargetRowIndex() As Integer

        ''' <summary>挿入を行う場所のインデックス</summary>
        Property InsertIndex() As Integer

        ''' <summary>変更の対象となる出力データ</summary>
        Property TargetOutputData() As OutputData = Nothing

        ''' <summary>
        ''' 出力データ変更イベントの引数クラスの新しいインスタンスを作成します。
        ''' </summary>
        ''' <param name="changeType">変更の種類</param>
        ''' <param name="rowIndex">追加行のインデックス値</param>
        ''' <param name="insertIndex">挿入を行うインデックス値</param>
        ''' <param name="outputData">対象の出力データ情報</param>
        Public Sub New(ByVal changeType As ChangeKinds, ByVal rowIndex As Integer, ByVal insertIndex As Integer, ByVal outputData As OutputData)
            ' The indexes are stored as given. The list-change notifications from the button
            ' handlers pass 0, 0 and Nothing, so only the Add event from OnOutputDataAdd and the
            ' Edit event from OnOutputDataEdit carry meaningful index fields.
            Me.ChangeType = changeType
            Me.TargetRowIndex = rowIndex
            Me.InsertIndex = insertIndex
            Me.TargetOutputData = outputData
        End Sub

        ''' <summary>イベントの発生を行った際の変更種類を表す値</summary>
        Public Enum ChangeKinds
            ''' <summary>行の挿入等</summary>
            Add = 0

            ''' <summary>選択項目の削除等</summary>
            Delete = 1

            ''' <summary>選択項目の編集前</summary>
            Edit = 2
        End Enum
    End Class
#End Region

#Region "PreviewChangeEventArgs"
    ''' <summary>プレビュー画面の表示を更新する必要があった場合に発生するイベントの引数を定義するクラス</summary>
    Public Class PreviewDataUpdateEventArgs
        Inherits EventArgs

        ''' <summary>出力文字列</summary>
        Property OutputString() As String

        ''' <summary>出力データ</summary>
        Property OutputData() As String

        ''' <summary>出力文字列のオフセット値</summary>
        Property OutputStringOffset() As String

        ''' <summary>出力データのオフセット値</summary>
        Property OutputDataOffset() As String

        ''' <summary>
        ''' プレビュー更新イベントの引数クラスの新しいインスタンスを作成します。
        ''' </summary>
        ''' <param name="outputData">出力データ</param>
        Public Sub New(ByVal outputData As String)
            ' The single-argument form puts the value into OutputData and leaves the string and
            ' both offsets empty. The IO and parallel layouts use it.
            Me.New(String.Empty, outputData, String.Empty, String.Empty)
        End Sub

        ''' <summary>
        ''' プレビュー更新イベントの引数クラスの新しいインスタンスを作成します。
        ''' </summary>
        ''' <param name="outputString">出力文字列</param>
        ''' <param name="outputData">出力データ</param>
        ''' <param name="outputStringOffset">出力文字列のオフセット値</param>
        ''' <param name="outputDataOffset">出力データのオフセット値</param>
        Public Sub New(ByVal outputString As String, ByVal outputData As String, ByVal outputStringOffset As String, ByVal outputDataOffset As String)
            Me.OutputString = outputString
            Me.OutputData = outputData
            Me.OutputStringOffset = outputStringOffset
            Me.OutputDataOffset = outputDataOffset
        End Sub

    End Class
#End Region

#Region "SelectedIndexChangedEventArgs"
    ''' <summary>アイテムの選択状態が変更された場合に発生するイベントの引数を定義するクラス</summary>
    Public Class SelectedIndexChangedEventArgs
        Inherits EventArgs

        ''' <summary>選択項目の行インデックス値</summary>
        Property TargetRowIndex() As Integer

        ''' <summary>選択項目の出力データ</summary>
        Property TargetOutputData() As OutputData = Nothing

        ''' <summary>
        ''' 選択状態変更イベントの引数の新しいインスタンスを生成します。
        ''' </summary>
        ''' <param name="rowIndex">対象項目の行インデックス</param>
        ''' <param name="outputData">対象項目の出力データ</param>
        Public Sub New(ByVal rowIndex As Integer, ByVal outputData As OutputData)
            ' rowIndex is -1 and outputData is Nothing when OnSelectedIndexChanged finds no
            ' selection.
            Me.TargetRowIndex = rowIndex
            Me.TargetOutputData = outputData
        End Sub

    End Class
#End Region

#Region "メソッド"

#Region "イベントデリゲート"

    ''' <summary>アップボタンの押下に伴うイベントを処理するメソッド</summary>
    Private Sub btnUp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUp.Click
        ' SelectedIndices(0) throws when nothing is selected. ChangeButtonEnable disables this
        ' button in that case, on row 0 and on the blank, so index - 1 is always a data row here.
        Dim index As Integer = Me.lstOutputData.SelectedIndices(0)

        ' The swap changes only the rows and the list. The form's keyed data keeps the old order
        ' until UnitDataUpdate below rewrites it.
        ShiftOutputData(index, index - 1)

        Me.UnitDataUpdate()

        ' Listeners receive Edit with zero indexes and no entry. The event only signals that the
        ' list as a whole changed.
        RaiseEvent OutputDataUpdate(Me, New OutputDataChangeEventArgs(OutputDataChangeEventArgs.ChangeKinds.Edit, 0, 0, Nothing))

        ' Runs after UnitDataUpdate so the form builds the preview from the new order.
        Me.OnPreviewDataUpdate()

    End Sub

    ''' <summary>
    ''' Writes every entry, blank included, to the parent form under IDENT_OUTPUT or IDENT_TITLE
    ''' plus the row index. The index has three digits in the parallel layout and four otherwise, so
    ''' row 7 gives output007 or output0007. Keys above the last row are not touched, so a caller
    ''' that shortens the list must clear the vacated key itself, as btnDelete_Click does.
    ''' </summary>
    Private Sub UnitDataUpdate()

        Dim data As OutputData = Nothing
        Dim outputNo As Integer = 0
        Dim i As Integer = Nothing
        ' The key comes from the list position, not from anything stored in the entry, so after a
        ' swap each entry's data lands under the other key.
        For i = 0 To Me.m_clsOutputDataList.Count - 1
            data = m_clsOutputDataList(i)
            If Me.OutputDataType = OutputTypes.OutputParallel Then
                Me.m_frmProcItem.UnitDataS(IDENT_OUTPUT & i.ToString("D3")) = data.OriginalOutputData
                Me.m_frmProcItem.UnitDataS(IDENT_TITLE & i.ToString("D3")) = data.Title
            Else
                Me.m_frmProcItem.UnitDataS(IDENT_OUTPUT & i.ToString("D4")) = data.OriginalOutputData
                Me.m_frmProcItem.UnitDataS(IDENT_TITLE & i.ToString("D4")) = data.Title
            End If
        Next

        ' IO offsets depend on the order just written, so they are recalculated afterwards.
        ' AssignOffset then writes the output text again for entries whose offset moved.
        If Me.OutputDataType = OutputTypes.OutputIO Then
            AssignOffset()
        End If

    End Sub

    ''' <summary>ダウンボタンの押下に伴うイベントを処理するメソッド</summary>
    Private Sub btnDown_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDown.Click
        ' Mirror of btnUp_Click. ChangeButtonEnable disables this button on the row just before
        ' the trailing blank, so index + 1 never lands on the blank.
        Dim index As Integer = Me.lstOutputData.SelectedIndices(0)

        ShiftOutputData(index, index + 1)

        Me.UnitDataUpdate()

        RaiseEvent OutputDataUpdate(Me, New OutputDataChangeEventArgs(OutputDataChangeEventArgs.ChangeKinds.Edit, 0, 0, Nothing))

        Me.OnPreviewDataUpdate()
    End Sub

    ''' <summary>挿入ボタンの押下に伴うイベントを処理するメソッド</summary>
    Private Sub btnInsert_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInsert.Click

        ' Try/Finally switches the selection-notification flag back on, including on the early
        ' Exit Sub paths.
        Try
            Dim count As Integer
            Dim insertIndex As Integer
            Dim isBlankSelected As Boolean
            ' 選択項目のインデックス番号
            count = Me.lstOutputData.Items.Count
            insertIndex = Me.lstOutputData.SelectedIndices(0)
            ' The trailing row is the blank, so selecting it means appending at the end. For
            ' example, with two data rows plus the blank and row 2 selected, count is 3 and
            ' isBlankSelected is True.
            isBlankSelected = (insertIndex = count - 1)   ' ブランクが選択されている場合

            ' アイテムの選択状態が変更されても、リスナーには通知しないようにする
            m_blnIsRaiseSelectedIndexChangedEvent = False

            ' Listeners perform the add, for example through AddOutputData. The row count
            ' afterwards tells this method what they did.
            Me.OnOutputDataAdd(insertIndex, insertIndex)

            ' An unchanged count means nothing was added. A lower count means rows were removed
            ' without a replacement, so only the blank row is restored.
            If count = Me.lstOutputData.Items.Count Then
                Exit Sub
            ElseIf count > Me.lstOutputData.Items.Count Then
                Me.AddBlankData()
                Exit Sub
            End If

            ' 最終項目の選択を解除
            Me.lstOutputData.Items(Me.lstOutputData.Items.Count - 2).Selected = False

            ' 項目の移動
            For i As Integer = Me.lstOutputData.Items.Count - 2 To insertIndex + 1 Step -1

                ' Moves the new entry, which sits just before the trailing blank at Count-2, down
                ' to insertIndex by adjacent swaps. For example, A, B, blank with B selected
                ' (insertIndex 1) becomes A, B, N, blank, and one swap of rows 2 and 1 gives A, N,
                ' B, blank. When the blank was selected, the loop runs zero times because the new
                ' entry is already at insertIndex.
                Me.ShiftOutputData(i, i - 1)

            Next

            ' 元々ブランクが選択されていたなら選択状態復帰
            If isBlankSelected Then
                ' With no swaps made, selecting Count-2 puts the cursor on the new entry, which
                ' now holds the position the blank had.
                Me.lstOutputData.Items(Me.lstOutputData.Items.Count - 2).Selected = True
            End If

            ' Every row from insertIndex upward changed position, so all keys are rewritten, not
            ' only the inserted one.
            Me.UnitDataUpdate()
            RaiseEvent OutputDataUpdate(Me, New OutputDataChangeEventArgs(OutputDataChangeEventArgs.ChangeKinds.Add, 0, 0, Nothing))

            ' 選択状態が変更された場合、リスナーに通知するようにする
            m_blnIsRaiseSelectedIndexChangedEvent = True

            ' プレビューの生成を行う
            Me.OnPreviewDataUpdate()

        Finally
            m_blnIsRaiseSelectedIndexChangedEvent = True

        End Try

    End Sub

    ''' <summary>削除ボタンの押下に伴うイベントを処理するメソッド</summary>
    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        Dim res As DialogResult

        Try
            ' アイテムの選択状態が変更されても、リスナーには通知しないようにする
            m_blnIsRaiseSelectedIndexChangedEvent = False

            ' The dialog runs while selection notifications are off. Any result other than OK
            ' leaves rows and keys unchanged.
            res = FZ_CustomControl.MessageDialog.Show _
                            (Me.m_frmProcItem, _
                             Me.m_strDeleteConfirmMessageInfo.Key, _
                             Me.m_strDeleteConfirmMessageInfo.Value, _
                             MessageBoxButtons.OKCancel, True)

            If res <> DialogResult.OK Then
                Exit Sub
            End If

            ' 既存のブランク削除
            Me.DeleteBlankData()

            Dim selectedIndex As Integer
            ' Read after the blank row is removed. Delete is disabled on the blank, so this index
            ' points at a data row.
            selectedIndex = Me.lstOutputData.SelectedIndices(0)

            ' 項目の移動
            For i As Integer = selectedIndex To Me.lstOutputData.Items.Count - 1 - 1

                ' Carries the selected entry to the last row by adjacent swaps without moving the
                ' selection. For example, A, B, C with A selected becomes B, A, C and then B, C,
                ' A, leaving A last for removal.
                Me.ShiftOutputData(i, i + 1, False)

            Next

            ' 項目の削除
            Me.DeleteOutputData(Me.lstOutputData.Items.Count - 1)
            ' The last position now holds the deleted entry. Its keys were emptied by
            ' DeleteOutputData just before, because UnitDataUpdate later rewrites only the
            ' remaining, lower indexes. It is then removed from both list and view.
            Me.m_clsOutputDataList.RemoveAt(Me.lstOutputData.Items.Count - 1)
            Me.lstOutputData.Items.RemoveAt(Me.lstOutputData.Items.Count - 1)

            ' 選択位置の設定
            Dim setIndex As Integer
            ' If the list is now empty, nothing is selected here. AddBlankData then selects the
            ' blank as the only row.
            If Me.lstOutputData.Items.Count > 0 Then
                ' Keeps the cursor at the same position, or on the new last row when the removed
                ' entry was last. For example, deleting row 2 of three leaves rows 0 and 1 and
                ' selects row 1.
                setIndex = Math.Min(Me.lstOutputData.Items.Count - 1, selectedIndex)
                Me.lstOutputData.Items(setIndex).Selected = True
            End If

            ' 項目が足りないブランクを追加
            Me.AddBlankData()

            ' 対象項目の更新フラグの設定
            Me.UnitDataUpdate()
            ' Listeners get Delete with zero indexes and no entry, after the keys already reflect
            ' the shorter list.
            RaiseEvent OutputDataUpdate(Me, New OutputDataChangeEventArgs(OutputDataChangeEventArgs.ChangeKinds.Delete, 0, 0, Nothing))

            ' 選択状態が変更された場合、リスナーに通知するようにする
            m_blnIsRaiseSelectedIndexChangedEvent = True

            ' プレビューの生成を行う
            Me.OnPreviewDataUpdate()

        Finally
            m_blnIsRaiseSelectedIndexChangedEvent = True

        End Try


    End Sub

    ''' <summary>編集ボタンの押下に伴うイベントを処理するメソッド</summary>
    Private Sub btnEdit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        Me.OnOutputDataEdit()

    End Sub

    ''' <summary>
    ''' リスト項目が選択された場合に発生するイベントを処理するメソッド
    ''' その選択されたデータのすべての情報をリスナーに通知する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub lstOutputData_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstOutputData.SelectedIndexChanged

        ' Button states are refreshed on every selection change, including changes made while
        ' notifications are suppressed.
        Me.ChangeButtonEnable()

        ' The flag is False only inside btnInsert_Click and btnDelete_Click, so the intermediate
        ' selections made while rows are shuffled are not reported. OnPreviewDataUpdate reports
        ' the final selection instead.
        If m_blnIsRaiseSelectedIndexChangedEvent Then
            Me.OnSelectedIndexChanged()
        End If

        If Me.lstOutputData.SelectedIndices.Count <= 0 Then
            Exit Sub
        End If
    End Sub
#End Region

#Region "パブリックメソッド"

    ''' <summary>
    ''' ListViewの行構造の初期化を行う
    ''' </summary>
    ''' <param name="parentForm"></param>
    ''' <remarks></remarks>
    Public Sub InitControl(ByVal parentForm As ProcItemForm.ProcItemForm)

        ' 必要なプロパティの初期化
        Me.m_frmProcItem = parentForm

        ' ListViewの幅情報の定義
        Dim widthArray() As Integer = Nothing
        Dim typeWidthArray() As Integer = Nothing
        ' OutputDataType must be one of the three layouts before this runs, since the column loop
        ' below reads widthArray.
        Select Case Me.m_enmOutputDataType

            Case OutputTypes.OutputString
                ' A width of -2 makes the Windows Forms ListView size that column to its header.
                ' The width counts (5, 6 and 4) match the OutputString, OutputIO and
                ' OutputParallel column enums.
                widthArray = New Integer() {50, 150, 250, 250, -2}

            Case OutputTypes.OutputIO
                widthArray = New Integer() {50, 100, 150, 250, 250, -2}

            Case OutputTypes.OutputParallel
                widthArray = New Integer() {-2, 110, 250, -2}
                ' Minimum widths for the parallel layout, applied further down so the auto-sized
                ' columns do not end up narrower than these.
                typeWidthArray = New Integer() {90, 110, 250, -2}

        End Select

        ' 行構造の設定
        For i As Integer = 0 To widthArray.Length - 1
            ' Columns are added with empty header text, in the order the layout's column enum
            ' expects.
            Me.lstOutputData.Columns.Add("", widthArray(i), HorizontalAlignment.Left)
        Next

        ' Both the rows and any existing entry list are emptied, so the view shows nothing until
        ' DispOutputDataList or AddBlankData adds rows.
        Me.lstOutputData.Items.Clear()
        If Not m_clsOutputDataList Is Nothing Then
            Me.m_clsOutputDataList.Clear()
        End If

        Me.SetMessage()

        If Not typeWidthArray Is Nothing AndAlso typeWidthArray.Length > 0 Then
            For i As Integer = 0 To widthArray.Length - 1
                Me.lstOutputData.Columns(i).Width = widthArray(i)
                ' Assigning the -2 width first lets the control resolve it to an actual pixel
                ' width, which Math.Max then raises to the minimum. For example, a first column
                ' resolving to 60 becomes 90, while one resolving to 120 stays 120.
                Me.lstOutputData.Columns(i).Width = Math.Max(Me.lstOutputData.Columns(i).Width, typeWidthArray(i))
            Next
        End If


    End Sub

    ''' <summary>
    ''' オフセット値の再設定を行う
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub AssignOffset()

        ' タイプにより処理の判断
        If Me.OutputDataType <> OutputTypes.OutputIO Then Exit Sub

        If Not Me.m_clsOutputDataList Is Nothing Then
            ' An empty list leaves nothing to place.
            If Me.m_clsOutputDataList.Count = 0 Then
                Exit Sub
            End If
            ' 各データのオフセット値の再計算を行う
            Dim comparisonOffset As Integer
            Dim currentData As OutputData = Nothing
            ' comparisonOffset is the running position: the sum of DataSize over the earlier
            ' entries, skipping blank, numeric and invalid entries.
            comparisonOffset = 0
            currentData = Nothing
            Dim index As Integer
            For index = 0 To Me.m_clsOutputDataList.Count - 1
                currentData = Me.m_clsOutputDataList(index)

                ' These types take no offset and add no size, so the running offset passes over
                ' them unchanged.
                If currentData.DataType = OutputData.DataTypes.Blank _
                    OrElse currentData.DataType = OutputData.DataTypes.NumericData _
                        OrElse currentData.DataType = OutputData.DataTypes.InvalidData Then
                    ' ブランクの場合 , 数値データの場合 , 無効データの場合
                    Continue For
                End If

                ' Only entries whose stored offset differs are rewritten. For example, entries of
                ' size 4 and 2 get offsets 0 and 4; if the 2-size entry is moved to the front,
                ' they become 0 and 2.
                If comparisonOffset <> currentData.Offset Then
                    currentData.UpdateOffset(comparisonOffset)

                    ' 更新フラグの設定
                    If Me.OutputDataType = OutputTypes.OutputParallel Then
                        Me.m_frmProcItem.UnitDataS(IDENT_OUTPUT & index.ToString("D3")) = currentData.ChangedOutputData
                    Else
                        ' ChangedOutputData, read after UpdateOffset, goes under the four-digit
                        ' output key before CommitData is called.
                        Me.m_frmProcItem.UnitDataS(IDENT_OUTPUT & index.ToString("D4")) = currentData.ChangedOutputData
                    End If

                    currentData.CommitData()

                    ' アイテムの更新
                    UpdateOutputDataListItem(index, currentData)
                End If
                ' The size is added whether or not the offset changed, so every later entry is
                ' placed after this one.
                comparisonOffset = comparisonOffset + currentData.DataSize

            Next
        End If

    End Sub

    ''' <summary>
    ''' プレビュー更新処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CreatePreviewData()
        ' Lets the owning form request a preview rebuild without any list change.
        Me.OnPreviewDataUpdate()
    End Sub

#End Region

#Region "プライベートメソッド"
    ''' <summary>
    ''' 出力データリストの構築を行う
    ''' </summary>
    ''' <param name="dataList">表示を行いたい値（Nothing で追加）</param>
    ''' <param name="initSelectIndex">構築直後におけるアイテムの初期選択位置をListViewの先頭にする場合True</param>
    ''' <remarks>テレグラム変更ダイアログから戻ってきた場合のみ、</remarks>
    Public Sub DispOutputDataList(Optional ByVal dataList As List(Of OutputData) = Nothing, Optional ByVal initSelectIndex As Boolean = True)

        If Not dataList Is Nothing Then
            ' When a different list object is passed, the old one is cleared before being dropped,
            ' which also empties it for any other holder. Passing the current list again keeps its
            ' contents.
            If Not m_clsOutputDataList Is Nothing AndAlso Not m_clsOutputDataList Is dataList Then
                Me.m_clsOutputDataList.Clear()
                Me.m_clsOutputDataList = Nothing
            End If

            Me.m_clsOutputDataList = dataList

        End If

        ' If no list was given now or before, nothing is drawn.
        If Me.m_clsOutputDataList Is Nothing Then
            Exit Sub
        End If

        Dim lastSelectIndex As Integer = 0
        ' アイテムの初期選択位置をListViewの先頭にしない場合、設定されたインデックスのアイテムに初期選択設定
        If Not initSelectIndex _
            AndAlso Me.lstOutputData.Items.Count > 0 _
            AndAlso Me.lstOutputData.SelectedIndices.Count > 0 Then
            ' The previous selection is kept only when the caller asks for it and a row was
            ' selected; otherwise row 0 is selected.
            lastSelectIndex = Me.lstOutputData.SelectedIndices(0)
        End If

        Me.lstOutputData.Items.Clear()

        Dim data As OutputData
        For Each data In Me.m_clsOutputDataList
            Me.AddOutputDataListItem(data)
        Next

        If Me.lstOutputData.Items.Count > 0 Then
            ' A kept index beyond the new row count is clamped to the last row. For example, row 5
            ' selected before a rebuild to three rows selects row 2.
            If Me.lstOutputData.Items.Count <= lastSelectIndex Then
                Me.lstOutputData.Items(Me.lstOutputData.Items.Count - 1).Selected = True
            Else
                Me.lstOutputData.Items(lastSelectIndex).Selected = True
            End If
        End If

        ' オフセットの再割当
        Me.UnitDataUpdate()

        Me.ChangeButtonEnable()

        ' Grid lines, single selection and the HideSelection bit are applied on every rebuild.
        ' SetListViewStyles only adds bits that are not already set.
        Me.SetListViewStyles(ListViewStyles.GridLines Or ListViewStyles.SingleSelect _
            Or ListViewStyles.HideSelection)

        ' The preview is rebuilt last, after keys and offsets have been written for the new rows.
        Me.OnPreviewDataUpdate()

    End Sub

    ''' <summary>
    ''' 出力データリストにデータの追加を行う
    ''' </summary>
    ''' <param name="rowIndex">追加を行いたい場所のインデックス</param>
    ''' <param name="data">追加を行う出力データ</param>
    ''' <remarks></remarks>
    Public Sub AddOutputData(ByVal rowIndex As Integer, ByVal data As OutputData)

        ' The entry is always appended at the end, whatever rowIndex is. rowIndex only picks the
        ' row to select, which is why btnInsert_Click moves the entry into place afterwards.
        Me.m_clsOutputDataList.Add(data)
        data.CommitData()
        Me.AddOutputDataListItem(data)

        ' The previous selection is cleared first so the new selection replaces it.
        If Me.lstOutputData.SelectedIndices.Count > 0 Then
            Me.lstOutputData.Items(Me.lstOutputData.SelectedIndices(0)).Selected = False
        End If

        ' rowIndex must be an existing row after the append, or the Items indexer throws.
        Me.lstOutputData.Items(rowIndex).Selected = True

    End Sub

    ''' <summary>
    ''' 出力データリストにブランク行を追加する
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub AddBlankData(Optional ByVal blankData As OutputData = Nothing)

        ' Passing an entry replaces the stored blank; calling with none reuses the stored one.
        If Not blankData Is Nothing Then
            Me.m_clsBlankData = blankData
        End If

        ' View and list receive the same object in the same step, keeping row and list indexes
        ' aligned.
        Me.AddOutputDataListItem(Me.m_clsBlankData)
        Me.m_clsOutputDataList.Add(Me.m_clsBlankData)

        ' When the blank is the only row it becomes the selection, so Insert is usable on an empty
        ' list.
        If Me.lstOutputData.Items.Count = 1 Then
            Me.lstOutputData.Items(0).Selected = True
        End If

        Me.ChangeButtonEnable()

    End Sub


    ''' <summary>
    ''' 出器データ情報の更新を行う
    ''' </summary>
    ''' <param name="rowIndex">更新を行いたい場所のインデックス</param>
    ''' <param name="data">更新を行う出力データ</param>
    ''' <remarks></remarks>
    Public Sub UpdateOutputData(ByVal rowIndex As Integer, ByVal data As OutputData)

        ' 出力データが変更されている場合、新しい出力データに更新
        If data.IsChangedOutputData Then
            ' Output text is written only when the entry reports a change, while the title is
            ' written every time. rowIndex gives the key suffix; for example, 12 becomes output012
            ' in the parallel layout and output0012 otherwise.
            If Me.OutputDataType = OutputTypes.OutputParallel Then
                Me.m_frmProcItem.UnitDataS(IDENT_OUTPUT & rowIndex.ToString("D3")) = data.ChangedOutputData
            Else
                Me.m_frmProcItem.UnitDataS(IDENT_OUTPUT & rowIndex.ToString("D4")) = data.ChangedOutputData
            End If
        End If

        ' タイトルの設定
        If Me.OutputDataType = OutputTypes.OutputParallel Then
            Me.m_frmProcItem.UnitDataS(IDENT_TITLE & rowIndex.ToString("D3")) = data.Title
        Else
            Me.m_frmProcItem.UnitDataS(IDENT_TITLE & rowIndex.ToString("D4")) = data.Title
        End If

        data.CommitData()

        ' 項目の更新
        Me.UpdateOutputDataListItem(rowIndex, data)

    End Sub

    ''' <summary>
    ''' 出力データ情報の削除を行う
    ''' </summary>
    ''' <param name="outputNos">削除を行いたいデータのインデックス</param>
    ''' <remarks></remarks>
    Public Sub DeleteOutputData(ByVal ParamArray outputNos() As Integer)

        ' Called with no indexes, it does nothing.
        If outputNos Is Nothing OrElse outputNos.Length = 0 Then
            Exit Sub
        End If

        For Each index As Integer In outputNos
            ' タグ情報の設定
            If Me.OutputDataType = OutputTypes.OutputParallel Then
                ' Both keys for each index are overwritten with empty text, using the same three-
                ' or four-digit form as UnitDataUpdate so the same keys are hit.
                Me.m_frmProcItem.UnitDataS(IDENT_OUTPUT & index.ToString("D3")) = ""
                Me.m_frmProcItem.UnitDataS(IDENT_TITLE & index.ToString("D3")) = ""
            Else
                Me.m_frmProcItem.UnitDataS(IDENT_OUTPUT & index.ToString("D4")) = ""
                Me.m_frmProcItem.UnitDataS(IDENT_TITLE & index.ToString("D4")) = ""
            End If
        Next

    End Sub

    ''' <summary>
    ''' 最後にブランクが存在する場合、ブランクを削除する
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub DeleteBlankData()

        ' Removes only a trailing Blank entry; a list that ends with data is left as is.
        If Me.m_clsOutputDataList.Count = 0 Then
            Exit Sub
        End If

        Dim selectIndex As Integer = Me.m_clsOutputDataList.Count - 1
        If Me.m_clsOutputDataList(selectIndex).DataType <> OutputData.DataTypes.Blank Then
            Exit Sub
        End If

        ' The row is deselected, then removed from the view, then the list entry at the same index
        ' goes too, keeping both aligned.
        Me.lstOutputData.Items(selectIndex).Selected = False
        Me.lstOutputData.Items.RemoveAt(selectIndex)
        Me.m_clsOutputDataList.RemoveAt(selectIndex)

    End Sub

    ''' <summary>
    ''' 出力データリストに設定されているアイテムの追加を行う
    ''' </summary>
    ''' <param name="data">追加する出力データ</param>
    ''' <remarks></remarks>
    Private Sub AddOutputDataListItem(ByVal data As OutputData)

        ' アイテム情報の構築
        Dim dataType As String = m_dicDataTypeMessageMap(data.DataType)
        ' The row number is the current row count, which equals the index the new row will get. It
        ' is shown as-is in the string and IO layouts, and in the parallel layout as outputNo + 1
        ' formatted through m_strValueOutputNo.
        Dim outputNo As Integer = Me.lstOutputData.Items.Count
        Dim lvItemStringArray() As String = Nothing
        Select Case Me.m_enmOutputDataType

            Case OutputTypes.OutputString
                lvItemStringArray = New String() {outputNo.ToString, _
                                                  dataType, _
                                                  data.DataValue, _
                                                  data.DataValuePreview, _
                                                  FZ_FormBase.FZ_FormBase.GetLanguageString(data.Title)}

            Case OutputTypes.OutputIO
                ' A negative offset is shown as an empty cell.
                lvItemStringArray = New String() {outputNo.ToString, _
                                                  If(data.Offset < 0, "", data.Offset.ToString), _
                                                  dataType, _
                                                  data.DataValue, _
                                                  data.DataValuePreview, _
                                                  FZ_FormBase.FZ_FormBase.GetLanguageString(data.Title)}

            Case OutputTypes.OutputParallel
                ' ↓マルチファンクション並列出力の場合、T（タイミング）出力時のプレビュー設定
                Select Case data.DataType
                    ' For JudgeData rows, the value column shows the preview text and the title
                    ' column shows only the first part of the title as split by
                    ' Common.SplitAtNewLine.
                    Case OutputData.DataTypes.JudgeData

                        ' タイミング値出力
                        lvItemStringArray = New String() {String.Format(m_strValueOutputNo, outputNo + 1), _
                                                          dataType, _
                                                          data.DataValuePreview, _
                                                          FZ_FormBase.FZ_FormBase.GetLanguageString(Common.SplitAtNewLine(data.Title)(0))}

                    ' Every other type shows DataValue and the whole title.
                    Case Else '↑マルチファンクション並列出力の場合、T（タイミング）出力時のプレビュー設定、↑

                        ' 通常の出力
                        lvItemStringArray = New String() {String.Format(m_strValueOutputNo, outputNo + 1), _
                                                          dataType, _
                                                          data.DataValue, _
                                                          FZ_FormBase.FZ_FormBase.GetLanguageString(data.Title)}

                End Select

        End Select

        ' アイテム追加
        Dim item As ListViewItem = Me.lstOutputData.Items.Add(New ListViewItem(lvItemStringArray))

    End Sub

    ''' <summary>
    ''' 出力データリストに設定されているアイテムの更新を行う
    ''' </summary>
    ''' <param name="index">更新を行いたいアイテムのインデックス</param>
    ''' <param name="data">更新内容となる出力データ</param>
    ''' <remarks></remarks>
    Private Sub UpdateOutputDataListItem(ByVal index As Integer, ByVal data As OutputData)

        ' The number column is never rewritten, so a row keeps its position number while its
        ' contents change. The entry is also stored back into the list at the same index, which is
        ' how ShiftOutputData swaps entries.
        Dim dataType As String = m_dicDataTypeMessageMap(data.DataType)
        Dim item As ListViewItem = Me.lstOutputData.Items(index)

        Select Case Me.m_enmOutputDataType

            Case OutputTypes.OutputString
                ' SubItems are addressed through the column enum of the current layout, so their
                ' indexes must match the columns InitControl built.
                item.SubItems(OutputStringListViewColumns.DataType).Text = dataType
                item.SubItems(OutputStringListViewColumns.DataValue).Text = data.DataValue
                item.SubItems(OutputStringListViewColumns.DataValuePreview).Text = data.DataValuePreview
                item.SubItems(OutputStringListViewColumns.Title).Text = FZ_FormBase.FZ_FormBase.GetLanguageString(data.Title)

            Case OutputTypes.OutputIO
                item.SubItems(OutputIOListViewColumns.DataType).Text = dataType
                item.SubItems(OutputIOListViewColumns.Offset).Text = If(data.Offset < 0, "", data.Offset.ToString)
                item.SubItems(OutputIOListViewColumns.DataValue).Text = data.DataValue
                item.SubItems(OutputIOListViewColumns.DataValuePreview).Text = data.DataValuePreview
                item.SubItems(OutputIOListViewColumns.Title).Text = FZ_FormBase.FZ_FormBase.GetLanguageString(data.Title)

            Case OutputTypes.OutputParallel
                ' ↓マルチファンクション並列出力の場合、T（タイミング）出力時のプレビュー設定
                Select Case data.DataType
                    ' Same JudgeData display rule as AddOutputDataListItem: preview text in the
                    ' value column and the first title part only.
                    Case OutputData.DataTypes.JudgeData
                        ' タイミング値出力
                        item.SubItems(OutputParallelListViewColumns.DataType).Text = dataType
                        item.SubItems(OutputParallelListViewColumns.DataValue).Text = data.DataValuePreview
                        item.SubItems(OutputParallelListViewColumns.Title).Text = FZ_FormBase.FZ_FormBase.GetLanguageString( _
                                                                        Common.SplitAtNewLine(data.Title)(0))

                    Case Else '↑マルチファンクション並列出力の場合、T（タイミング）出力時のプレビュー設定、↑

                        ' 通常出力
                        item.SubItems(OutputParallelListViewColumns.DataType).Text = dataType
                        item.SubItems(OutputParallelListViewColumns.DataValue).Text = data.DataValue
                        item.SubItems(OutputParallelListViewColumns.Title).Text = FZ_FormBase.FZ_FormBase.GetLanguageString(data.Title)

                End Select

        End Select

        ' 行の更新
        Me.m_clsOutputDataList(index) = data

    End Sub

    ''' <summary>
    ''' ボタンの有効無効状態を更新する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ChangeButtonEnable()

        ' With no selection, every button is disabled. This keeps the SelectedIndices(0) reads in
        ' the click handlers valid.
        If Me.lstOutputData.SelectedIndices.Count = 0 Then
            Me.btnUp.Enabled = False
            Me.btnDown.Enabled = False
            Me.btnInsert.Enabled = False
            Me.btnDelete.Enabled = False
            Me.btnEdit.Enabled = False
            Exit Sub
        End If

        Dim index As Integer = Me.lstOutputData.SelectedIndices(0)
        Dim selectedData As OutputData = Me.m_clsOutputDataList(index)
        Dim insertFlg As Boolean = Nothing

        ' Insert stays enabled while the data rows, not counting the trailing blank, number fewer
        ' than the limit. For example, 1024 data rows plus the blank give 1024 < 1024, which
        ' disables Insert in the string and IO layouts; the parallel layout stops at 256.
        Select Case Me.m_enmOutputDataType
            Case OutputTypes.OutputString
                '出力データ数は１〜１０２４ Ｆ版：出力リスト１ＭＢ対応
                insertFlg = Me.lstOutputData.Items.Count - 1 < COUNT_OUTPUT_MAX

            Case OutputTypes.OutputIO
                insertFlg = Me.lstOutputData.Items.Count - 1 < COUNT_OUTPUT_MAX

            Case OutputTypes.OutputParallel
                insertFlg = Me.lstOutputData.Items.Count - 1 < COUNT_PARALLEL_OUTPUT_MAX

        End Select

        ' Only Insert applies to the blank, and inserting there appends at the end.
        If selectedData.DataType = OutputData.DataTypes.Blank Then
            ' 選択項目がブランクの場合は、上向き、下向き、削除、編集の無効化
            Me.btnUp.Enabled = False
            Me.btnDown.Enabled = False
            Me.btnInsert.Enabled = insertFlg
            Me.btnDelete.Enabled = False
            Me.btnEdit.Enabled = False
        Else
            Me.btnUp.Enabled = (index <> 0)
            ' Down is disabled on the row just before the blank, the last data row; Up is disabled
            ' on row 0.
            Me.btnDown.Enabled = (index <> Me.lstOutputData.Items.Count - 2)
            Me.btnInsert.Enabled = insertFlg
            Me.btnDelete.Enabled = True
            Me.btnEdit.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' OutputDataAddイベントリーズナーに通知を行う
    ''' </summary>
    ''' <param name="targetIndex">挿入を行いたい場所のインデックス</param>
    ''' <param name="insertIndex">挿入を行う場所のインデックス</param>
    ''' <remarks></remarks>
    Private Sub OnOutputDataAdd(ByVal targetIndex As Integer, ByVal insertIndex As Integer)

        ' TargetRowIndex carries the index of the current last entry, normally the blank, and
        ' InsertIndex carries the selected row. No OutputData is passed.
        Dim targetRow As Integer = Me.m_clsOutputDataList.Count - 1
        RaiseEvent OutputDataAdd(Me, New OutputDataChangeEventArgs(OutputDataChangeEventArgs.ChangeKinds.Add, targetRow, insertIndex, Nothing))

    End Sub

    ''' <summary>
    ''' OutputDataEditイベントのリスナーに通知を行う
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub OnOutputDataEdit()

        If Me.lstOutputData.SelectedIndices.Count = 0 Then
            Exit Sub
        End If

        Dim selectIndex As Integer = Me.lstOutputData.SelectedIndices(0)
        Dim dataBefore As OutputData = Me.m_clsOutputDataList(selectIndex)
        ' The original output text is saved before the event because the listener may change or
        ' replace the entry at selectIndex. Re-reading the list afterwards picks up either case.
        Dim origOutputData As String = dataBefore.OriginalOutputData
        RaiseEvent OutputDataEdit(Me, New OutputDataChangeEventArgs(OutputDataChangeEventArgs.ChangeKinds.Edit, selectIndex, selectIndex, dataBefore))
        Dim dataAfter As OutputData = Me.m_clsOutputDataList(selectIndex)
        ' Only a change in OriginalOutputData triggers rewriting keys, the update event and a new
        ' preview; an unchanged value skips all three.
        If Not origOutputData.Equals(dataAfter.OriginalOutputData) Then
            Me.UnitDataUpdate()
            RaiseEvent OutputDataUpdate(Me, New OutputDataChangeEventArgs(OutputDataChangeEventArgs.ChangeKinds.Edit, 0, 0, Nothing))
            Me.OnPreviewDataUpdate()
        End If

    End Sub

    ''' <summary>
    ''' PreviewDataUpdateイベントの通知を行う（プレビュー画面も併せて更新）
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub OnPreviewDataUpdate()

        Dim previewArgs As PreviewDataUpdateEventArgs = Nothing

        Select Case Me.m_enmOutputDataType
            Case OutputTypes.OutputString
                Dim outputString As String = String.Empty
                Dim outputData As String = String.Empty
                Dim outputStringOffset As String = String.Empty
                Dim outputDataOffset As String = String.Empty
                ' Writing 1 to the create key asks the form to build the preview. It must come
                ' before the reads, which fetch the built output and its two offsets.
                Me.m_frmProcItem.UnitDataS("createOutputString") = 1
                outputString = Me.m_frmProcItem.UnitDataS("outputString")
                outputData = Me.m_frmProcItem.UnitDataS("outputData")
                outputStringOffset = Me.m_frmProcItem.UnitDataS("offset_wcs")
                outputDataOffset = Me.m_frmProcItem.UnitDataS("offset_mbs")

                previewArgs = New PreviewDataUpdateEventArgs(outputString, _
                    outputData, outputStringOffset, outputDataOffset)

            Case OutputTypes.OutputIO
                Dim outputData As String = String.Empty
                Me.m_frmProcItem.UnitDataS("createOutputData") = 1
                outputData = Me.m_frmProcItem.UnitDataS("outputData")

                previewArgs = New PreviewDataUpdateEventArgs(outputData)

            Case OutputTypes.OutputParallel
                Dim outputBitString As String = String.Empty
                ' Each layout uses its own create key and result key. The IO and parallel layouts
                ' read back a single string.
                Me.m_frmProcItem.UnitDataS("createOutputBitString") = 1
                outputBitString = Me.m_frmProcItem.UnitDataS("outputBitString")

                previewArgs = New PreviewDataUpdateEventArgs(outputBitString)

        End Select

        ' プレビューの更新を行うイベントの通知
        RaiseEvent PreviewDataUpdate(Me, previewArgs)
        ' Selection is always reported after a preview, whatever
        ' m_blnIsRaiseSelectedIndexChangedEvent holds, so listeners see the final selection after
        ' an insert or delete.
        Me.OnSelectedIndexChanged()

    End Sub

    ''' <summary>
    ''' SelectedIndexChangedイベントのリスナーにイベントの通知を行う
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub OnSelectedIndexChanged()

        Dim selectIndex As Integer = -1
        Dim selectItem As OutputData = Nothing

        ' The selected row index is used directly as the list index, which relies on list and view
        ' staying aligned.
        If Me.lstOutputData.SelectedIndices.Count > 0 Then
            selectIndex = Me.lstOutputData.SelectedIndices(0)
            selectItem = Me.m_clsOutputDataList(selectIndex)
        End If

        RaiseEvent SelectedIndexChanged(Me, New SelectedIndexChangedEventArgs(selectIndex, selectItem))

    End Sub

    ''' <summary>
    ''' アイテムの移動を行う
    ''' </summary>
    ''' <param name="srcIndex">移動を行う元データのインデックス番号</param>
    ''' <param name="destIndex">移動を行う宛先のインデックス番号</param>
    ''' <remarks></remarks>
    Private Sub ShiftOutputData(ByVal srcIndex As Integer, ByVal destIndex As Integer, Optional ByVal isChangeSelected As Boolean = True)

        ' Out-of-range indexes are ignored without error. For example, moving row 0 up would ask
        ' for destIndex -1 and return here.
        If srcIndex < 0 OrElse srcIndex > Me.lstOutputData.Items.Count - 1 OrElse _
            destIndex < 0 OrElse destIndex > Me.lstOutputData.Items.Count - 1 Then
            Exit Sub
        End If

        If srcIndex = destIndex Then
            Exit Sub
        End If

        ' Both entries are read before either write, because each UpdateOutputDataListItem call
        ' stores its entry into the list.
        Dim srcData As OutputData = Me.m_clsOutputDataList(srcIndex)
        Dim destData As OutputData = Me.m_clsOutputDataList(destIndex)

        ' タグ＆データの書き換え
        Me.UpdateOutputDataListItem(srcIndex, destData)
        Me.UpdateOutputDataListItem(destIndex, srcData)

        ' 選択フラグの編集
        If isChangeSelected Then

            ' The selection follows the moved entry. btnDelete_Click passes False so the cursor
            ' stays put while the deleted entry travels down.
            If Me.lstOutputData.Items.Count > destIndex Then
                Me.lstOutputData.Items(destIndex).Selected = True
            End If

            If Me.lstOutputData.Items.Count > srcIndex Then
                Me.lstOutputData.Items(srcIndex).Selected = False
            End If
        End If

    End Sub

    ''' <summary>
    ''' ListViewの属性設定を行う
    ''' </summary>
    ''' <param name="enableStyles">有効にする属性</param>
    ''' <remarks></remarks>
    Private Sub SetListViewStyles(ByVal enableStyles As ListViewStyles)

        ' The current style word is read first so existing bits are kept and only the requested
        ' ones are ORed in.
        Dim prevStyles As Integer = GetWindowLong(Me.lstOutputData.Handle, GWL_STYLE)

        If (enableStyles And ListViewStyles.GridLines) = ListViewStyles.GridLines Then
            ' Grid lines are set through the managed GridLines property; only SingleSelect and
            ' HideSelection are written as raw style bits.
            Me.lstOutputData.GridLines = True
        End If

        If (enableStyles And ListViewStyles.SingleSelect) = ListViewStyles.SingleSelect AndAlso _
           (prevStyles And ListViewStyles.SingleSelect) <> ListViewStyles.SingleSelect Then
            prevStyles = prevStyles Or ListViewStyles.SingleSelect
        End If

        If (enableStyles And ListViewStyles.HideSelection) = ListViewStyles.HideSelection AndAlso _
           (prevStyles And ListViewStyles.HideSelection) <> ListViewStyles.HideSelection Then
            prevStyles = prevStyles Or ListViewStyles.HideSelection
        End If

        ' The merged word is written back even when no bit changed.
        SetWindowLong(Me.lstOutputData.Handle, GWL_STYLE, prevStyles)

    End Sub

#End Region

#End Region

End Class
