' Implements a grid display control whose layout, cell text, colours, alignment, editability and
' range limits all come from named macro variables listed in a JSON-serialized settings object.
' Each refresh deserializes SettingData into a DataDef, wraps its macro scope and unit number in a
' DataSource, and reads per-row array variables whose elements are semicolon-separated cell
' values. UpdateAllCells rebuilds the columns and rows and fills the shared gridParam arrays,
' which UpdateAllCellsValue and AddNewRow later reuse for range colouring, so a full rebuild has
' to come before value-only refreshes. Clicks and committed edits flow the other way: the row
' string and the selected indices are written back to variables, and a callback label is sent
' through the gosub variable.
Imports System.ComponentModel
Imports AppFrameLib.MessageManager

Public Class DataGrid

    ''' <summary>Macroの指定</summary> 
    Public Enum MacroType
        MacroUnit
        SceneMacro
        CommMacro
    End Enum

    ''' <summary>
    ''' OptionEventProc only checks that an incoming event number is one of these values; which of
    ''' the three arrived makes no difference to what it does.
    ''' </summary>
    Private Enum OptionEvent
        All = 224
        Local = 480
        Remote = 736
    End Enum

    ''' <summary>
    ''' Multiples of 1000, so a control ID from 0 to 999 can be added to them in one parameter. For
    ''' example, 11005 splits into control 5 and UpdateSelectCell.
    ''' </summary>
    Private Enum OptionEventParam
        Display = 2000
        Hide = 3000
        UpdateAllCell = 10000
        UpdateSelectCell = 11000
        AddNewRow = 12000
    End Enum


    ''' <summary>行数・列数の範囲</summary>
    Private Enum ROW_PARAM
        NUM_MIN = 1
        NUM_MAX = 128
        DEFAULT_HEIGHT = 24
        HEIGHT_MIN = 3 
        HEIGHT_MAX = 65536
    End Enum

    ''' <summary>
    ''' Column bounds. Widths of 0 fall back to DEFAULT_WIDTH, and other widths are clamped into
    ''' WIDTH_MIN..WIDTH_MAX.
    ''' </summary>
    Private Enum COL_PARAM
        NUM_MIN = 1
        NUM_MAX = 32
        DEFAULT_WIDTH = 100
        WIDTH_MIN = 2
        WIDTH_MAX = 65536
    End Enum

    ''' <summary>
    ''' The face used for every grid font. Only the size and style flags come from the settings.
    ''' </summary>
    Public Const DefaultFontName As String = "ＭＳ ゴシック"
    Public Const DefaultFontSize As Integer = 14

    ''' <summary>
    ''' Applied as MaxInputLength to each text column, so a user can type at most 31 characters into
    ''' a cell.
    ''' </summary>
    Private Const CELL_INPUT_CHARS As Integer = 31      ''テキスト入力時の文字数制限

    ''' <summary>テキストの水平位置</summary>
    Private Enum CellTextAlign
        Left = 0
        Center = 1
        Right = 2
    End Enum

    ''' <summary>
    ''' Per-cell alignment, editability and judge bounds kept between refreshes. UpdateAllCells
    ''' replaces it, AddNewRow extends it, and UpdateAllCellsValue reads the bounds from it without
    ''' reloading them.
    ''' </summary>
    Private gridParam As DataGridParam

    ''' <summary>
    ''' Re-entry guard for gridMain_CellValueChanged. It stays set while that handler writes the row
    ''' back and runs the edit callback.
    ''' </summary>
    Private flgCellValueChanged As Boolean = False
    ''' <summary>
    ''' Set by CellParsing and cleared by CellEndEdit. CellValueChanged acts only while it is set,
    ''' so values assigned by code during refreshes are not written back or reported.
    ''' </summary>
    Private flgCellParsing As Boolean = False

    ''' <summary>
    ''' Produces the JSON for a fresh control: scene-macro scope, unit 0, every variable name empty
    ''' and the default font size. With empty names, every lookup yields 0 or "", so the grid has
    ''' one row and one column.
    ''' </summary>
    Public Shared ReadOnly Property DefaultSetting() As String
        Get
            Dim obj As New DataDef()
            obj.Macro = MacroType.SceneMacro
            obj.unitNo = 0
            obj.rowCount = ""
            obj.colCount = ""
            obj.colWidth = ""
            obj.rowHeight = ""
            obj.cellSelectCallback = ""
            obj.cellEditCallback = ""
            obj.selectedRow = ""
            obj.selectedCol = ""
            obj.cellData = ""
            obj.cellColor = ""
            obj.cellFormat = ""
            obj.cellEditEnable = ""
            obj.cellJudgeMin = ""
            obj.cellJudgeMax = ""
            obj.controlID = 0
            obj.fontSize = DefaultFontSize
            obj.fontStyleBold = False
            obj.fontStyleItalic = False
            obj.fontStyleUnderLine = False
            obj.fontStyleStrikeout = False

            ' Goes through the same length check as saved settings, so the dialog appears here too
            ' if the text is too long.
            Return ObjToString(obj)
        End Get
    End Property

    Public Sub New()

        InitializeComponent()

        ' Allows transparent-background settings for this control in the base class.
        CanTransparentSetting = True

    End Sub

    ''' <summary>設定データ変更</summary>
    Protected Overrides Sub SettingDataChange()
        MyBase.SettingDataChange()
        ' Parsing first lets malformed or empty settings stop the rebuild before any grid state is
        ' touched.
        Dim dataDef As DataDef = StringToObj(SettingData)
        If dataDef Is Nothing Then Exit Sub
        UpdateAllCells()
    End Sub

    ''' <summary>設定データ作成</summary>
    Protected Overrides Sub MakeSettingData()

    End Sub

    ''' <summary>文字列テーブルのセット</summary>
    Protected Overrides Sub SetMessageText()
        MyBase.SetMessageText()

    End Sub

    ''' <summary>オプションイベント</summary>
    ''' <param name="eventNo">イベント番号</param>
    ''' <param name="parameter">パラメータ</param>
    Public Overrides Sub OptionEventProc(ByVal eventNo As Integer, ByVal parameter As Integer)
        ' The control ID carried in the low three digits of parameter must match this grid's own
        ' ID, or the event belongs to another control.
        MyBase.OptionEventProc(eventNo, parameter)
        Dim dataDef As DataDef = StringToObj(SettingData)
        Dim controlID As Integer = parameter Mod 1000
        If (controlID <> dataDef.controlID) Then Return
        'parameterにcontrolIDが加算されているので、イベントはeventNo以外を加算せずに定義
        If (Not [Enum].IsDefined(GetType(OptionEvent), eventNo)) Then Return
        ' Removes the control ID so only the action code remains. For example, parameter 2003 with
        ' controlID 3 leaves 2000, which is Display.
        Dim ev As Integer = parameter - controlID

        Select Case (ev)
            Case OptionEventParam.Display 'Display
                ' Display and Hide only change the z-order within the parent; visibility is not
                ' toggled.
                Me.BringToFront()
            Case OptionEventParam.Hide 'Hide
                Me.SendToBack()
            Case OptionEventParam.UpdateAllCell 'UpdateAllCell
                UpdateAllCells()
            Case OptionEventParam.UpdateSelectCell 'UpdateSelectedCell
                UpdateSelectedCellValue()
            Case OptionEventParam.AddNewRow 'AddNewRow
                AddNewRow()
        End Select

    End Sub

    ''' <summary>Measure画面初期表示処理</summary>
    Public Overrides Sub MeasureInitProc()
        ' Refreshes only the cell values, colours and z-order. Row and column structure is left as
        ' the last UpdateAllCells built it.
        MyBase.MeasureInitProc()
        UpdateAllCellsValue()
        UpdateControlState()
    End Sub

    ''' <summary>Measure画面表示中処理</summary>
    Public Overrides Sub MeasureDispProc()
        MyBase.MeasureDispProc()
        UpdateAllCellsValue()
        UpdateControlState()
    End Sub

    ''' <summary>場面が遷移した際の処理</summary>
    Public Overrides Sub SceneChangeProc(ByVal initial As Boolean)
        MyBase.SceneChangeProc(initial)

    End Sub

    ''' <summary>設定データを文字列に変換</summary>
    Public Shared Function ObjToString(ByVal obj As DataDef) As String

        ' DataContractJsonSerializer writes only the members marked DataMember in DataDef, as
        ' UTF-8 JSON text.
        Dim ds As New System.Runtime.Serialization.Json.DataContractJsonSerializer(GetType(DataDef))
        Dim ms As New System.IO.MemoryStream()

        If obj IsNot Nothing Then
            ds.WriteObject(ms, obj)
            Dim setting_str As String = System.Text.Encoding.UTF8.GetString(ms.ToArray())

            ' Settings that are too long are rejected with a dialog, and Nothing is returned
            ' instead of the string.
            If (chkSettingLen(setting_str)) Then
                Return setting_str
            Else
                FZ_CustomControl.MessageDialog.Show(
                                "Failed to save setting data." + vbCrLf +
                                "Setting data is too long.")
            End If

        End If
        Return Nothing

    End Function


    ''' <summary>文字列を設定データに変換</summary>
    Public Shared Function StringToObj(ByVal strData As String) As DataDef

        ' Empty settings return Nothing without a dialog. Only text that fails to deserialize
        ' shows the load error.
        If String.IsNullOrEmpty(strData) Then
            Return Nothing
        End If

        Dim obj As DataDef
        Try
            Dim ms As New System.IO.MemoryStream(System.Text.Encoding.UTF8.GetBytes(strData))
            Dim ds As New System.Runtime.Serialization.Json.DataContractJsonSerializer(GetType(DataDef))
            ' JSON members missing from the text keep their default values, so a string field such
            ' as stateZOrder can come back as Nothing.
            obj = ds.ReadObject(ms)
            Return obj

        Catch
            ' 読み込むファイルの内容が、指定した型と異なる時、例外が発生

            FZ_CustomControl.MessageDialog.Show(
                            "Failed to load setting data.")
        End Try

        Return Nothing

    End Function

    ''' <summary>設定データの長さをテスト(Objメモリクラッシュ対策)</summary>
    Public Shared Function chkSettingLen(ByVal str As String) As Boolean
        ' Estimates the size of the stored key that prefixes the settings: a fixed label, the
        ' assembly file name, the namespace and the class name, three separators and 20 characters
        ' of slack.
        Dim dllFileName As String = System.IO.Path.GetFileName(System.Reflection.Assembly.GetExecutingAssembly().Location)
        Dim setLen As Integer =
            "LayoutSettingX_X=".Length + dllFileName.Length + 1 +
            GetType(DataGrid).Namespace.Length + 1 +
            GetType(DataGrid).Name.Length + 1 + 20
        Dim fullLen As Integer = setLen + str.Length
        ' The combined length must stay below 1,000,000 characters. A string that would reach
        ' exactly that total fails.
        If (fullLen < 1000000) Then
            Return True
        Else
            Return False
        End If
    End Function

    ''' <summary>
    ''' CInt rounds, so "2.5" yields 2 under banker's rounding. Any conversion failure sets value to
    ''' 0 and returns False, and callers then skip the value.
    ''' </summary>
    Private Function ParseIntValue(ByVal valueString As String, ByRef value As Integer) As Boolean
        Try
            value = CInt(valueString)
        Catch ex As Exception
            value = 0
            Return False
        End Try
        Return True
    End Function

    ''' <summary>制御用変数によるコントロール状態（表示位置、表示・非表示、有効・無効など）の更新</summary>
    Private Sub UpdateControlState()
        ' Reads the z-order variable on every Measure refresh, so a macro can raise or lower the
        ' grid by changing a number.
        Dim dataDef As DataDef = StringToObj(SettingData)
        If dataDef Is Nothing Then Exit Sub

        '表示状態制御
        If (dataDef.stateZOrder <> "") Then

            'マクロ・システムデータを取得
            Dim result As Integer
            Dim value As String = "0"
            ' 制御用変数に存在しない場合や、値が"前面/背面"以外の場合、何もしない.
            result = VariableManager.Variable.GetValue(dataDef.stateZOrder, value)
            If (result = 0 AndAlso IsNumeric(value)) Then
                Dim zOrder As Integer = 0
                If (ParseIntValue(value, zOrder)) Then
                    ' Only the sign matters. For example, 5 brings the grid to the front, -1 sends
                    ' it back, and 0 changes nothing.
                    If (zOrder > 0) Then
                        Me.BringToFront()
                    ElseIf (zOrder < 0) Then
                        Me.SendToBack()
                    End If
                End If
            Else
                ' ignore invalid value
            End If
        Else
            '制御用変数が未設定の時は何もしない
        End If
    End Sub

    ''' <summary>グリッド全体の更新</summary>
    Public Sub UpdateAllCells()

        Dim dataDef As DataDef = StringToObj(SettingData)

        ' Layout stays suspended while columns, rows and cells are rebuilt, so the grid lays out
        ' once when ResumeLayout runs at the end.
        SuspendLayout()

        Dim source As New DataSource(dataDef)
        '列数設定
        gridMain.Columns.Clear()
        ' The column count is clamped to 1..32, so an empty name, which reads as 0, still yields
        ' one column, and "40" yields 32.
        Dim colNum As Integer = GetValue(source, dataDef.colCount, 1, 32)
        For i As Integer = 0 To colNum - 1
            Try
                ' A failure while adding one column is swallowed, and the loops that follow use
                ' the actual ColumnCount.
                Dim column As New DataGridViewTextBoxColumn()
                column.MinimumWidth = 2
                column.MaxInputLength = CELL_INPUT_CHARS
                gridMain.Columns.Add(column)
            Catch ex As Exception
            End Try
        Next

        '列幅設定
        For i As Integer = 0 To gridMain.ColumnCount - 1
            Try
                ' Each width comes from element i of the colWidth array variable, for example
                ' "W(2)" for the third column, unless colWidth is itself a number applied to every
                ' column.
                Dim width As Integer = GetValueFromArray(source, dataDef.colWidth, i)
                ' Worked example: 0 becomes 100, 1 becomes 2, 70000 becomes 65536, and 80 is kept
                ' as it is.
                If (width = 0) Then
                    width = COL_PARAM.DEFAULT_WIDTH
                ElseIf (width < COL_PARAM.WIDTH_MIN) Then
                    width = COL_PARAM.WIDTH_MIN
                ElseIf (width > COL_PARAM.WIDTH_MAX) Then
                    width = COL_PARAM.WIDTH_MAX
                End If
                gridMain.Columns(i).Width = width
            Catch ex As Exception
                gridMain.Columns(i).Width = COL_PARAM.DEFAULT_WIDTH
            End Try
        Next

        '行数設定
        gridMain.RowCount = GetValue(source, dataDef.rowCount, 1, 128)

        '行幅設定
        For i As Integer = 0 To gridMain.RowCount - 1
            Try
                Dim height As Integer = GetValueFromArray(source, dataDef.rowHeight, i)
                ' The same rule as for widths: 0 becomes 24, 1 becomes 3, and values above 65536
                ' are capped.
                If (height = 0) Then
                    height = ROW_PARAM.DEFAULT_HEIGHT
                ElseIf (height < ROW_PARAM.HEIGHT_MIN) Then
                    height = ROW_PARAM.HEIGHT_MIN
                ElseIf (height > ROW_PARAM.HEIGHT_MAX) Then
                    height = ROW_PARAM.HEIGHT_MAX
                End If
                gridMain.Rows(i).Height = height
            Catch ex As Exception
                gridMain.Rows(i).Height = ROW_PARAM.DEFAULT_HEIGHT
            End Try
        Next

        'フォント設定
        gridMain.Font = New Font(DefaultFontName, dataDef.fontSize, GetFontStyle(dataDef))

        'データセット取得
        Dim cellData As String(,) = GetStringData2DArray(source, dataDef.cellData, gridMain.ColumnCount, gridMain.RowCount)
        Dim cellColor As Integer(,) = GetColorData2DArray(source, dataDef.cellColor, gridMain.ColumnCount, gridMain.RowCount)

        ' These arrays are stored in gridParam, not kept local, because later value-only refreshes
        ' and AddNewRow reuse them.
        gridParam.textAlign = GetIntegerData2DArray(source, dataDef.cellFormat, gridMain.ColumnCount, gridMain.RowCount)
        gridParam.isEdit = GetBooleanData2DArray(source, dataDef.cellEditEnable, gridMain.ColumnCount, gridMain.RowCount)
        gridParam.minVal = GetDoubleData2DArray(source, dataDef.cellJudgeMin, gridMain.ColumnCount, gridMain.RowCount)
        gridParam.maxVal = GetDoubleData2DArray(source, dataDef.cellJudgeMax, gridMain.ColumnCount, gridMain.RowCount)

        For y As Integer = 0 To gridMain.RowCount - 1
            For x As Integer = 0 To gridMain.ColumnCount - 1
                Try
                    With gridMain.Rows(y).Cells(x)
                        ' Text that looks like a localized-string reference is converted before
                        ' display, and other text is shown as it is.
                        .Value = TryGetLanguageString(cellData(y, x))
                        .Style.BackColor = Color.FromArgb(cellColor(y, x))
                        .Style.Alignment = GetTextAlign(gridParam.textAlign(y, x))
                        ' Cells whose editEnable element is missing or non-numeric become
                        ' read-only, because the boolean arrays default to False.
                        .ReadOnly = Not gridParam.isEdit(y, x)

                        ' The foreground is reset to opaque black on each pass, so a cell that
                        ' returns to its range loses the red colouring.
                        .Style.ForeColor = Color.FromArgb(&HFF000000)
                        If (IsNumeric(.Value)) Then
                            ' Range colouring applies only when at least one judge variable name
                            ' is set. With only a maximum given, the minimum array holds zeros, so
                            ' negative values also turn red.
                            If (dataDef.cellJudgeMin <> "") Or (dataDef.cellJudgeMax <> "") Then
                                Try
                                    ' Bounds are inclusive. With min 0 and max 10, "10" stays
                                    ' black and "12" turns opaque red.
                                    If (Not IsRange(.Value, gridParam.minVal(y, x), gridParam.maxVal(y, x))) Then
                                        .Style.ForeColor = Color.FromArgb(&HFFFF0000)
                                    End If
                                Catch ex As Exception

                                End Try
                            End If
                        End If
                    End With
                Catch ex As Exception

                End Try
            Next
        Next

        ResumeLayout()
    End Sub

    ''' <summary>全てのCellの値を更新</summary>
    Public Sub UpdateAllCellsValue()
        ' Unlike UpdateAllCells, this refresh keeps the current row and column counts and re-reads
        ' only cell text and colours.
        Dim dataDef As DataDef = StringToObj(SettingData)
        If dataDef Is Nothing Then Exit Sub
        Dim source As New DataSource(dataDef)

        SuspendLayout()

        Try
            'データセット取得
            Dim cellData As String(,) = GetStringData2DArray(source, dataDef.cellData, gridMain.ColumnCount, gridMain.RowCount)
            Dim cellColor As Integer(,) = GetColorData2DArray(source, dataDef.cellColor, gridMain.ColumnCount, gridMain.RowCount)

            For y As Integer = 0 To gridMain.RowCount - 1
                For x As Integer = 0 To gridMain.ColumnCount - 1
                    With gridMain.Rows(y).Cells(x)
                        .Value = TryGetLanguageString(cellData(y, x))
                        .Style.BackColor = Color.FromArgb(cellColor(y, x))
                        .Style.ForeColor = Color.FromArgb(&HFF000000)
                        If (IsNumeric(.Value)) Then
                            If (dataDef.cellJudgeMin <> "") Or (dataDef.cellJudgeMax <> "") Then
                                Try
                                    ' Uses the bounds from the last UpdateAllCells. If none has
                                    ' run, gridParam is empty, the inner Catch takes the
                                    ' exception, and the text stays black.
                                    If (Not IsRange(.Value, gridParam.minVal(y, x), gridParam.maxVal(y, x))) Then
                                        .Style.ForeColor = Color.FromArgb(&HFFFF0000)
                                    End If
                                Catch ex As Exception
                                End Try
                            End If
                        End If

                    End With
                Next
            Next
        Catch ex As Exception
        End Try
        ResumeLayout()
    End Sub

    ''' <summary>多国語対応</summary>
    ''' <returns>多国語応なら応する文字列を返す</returns>
    Private Function TryGetLanguageString(ByVal srcString As String) As String
        Dim convText As String
        ''多国語対応(Linked_Listとその中に含まれる文字列であること)
        If (srcString.StartsWith("\") AndAlso srcString.Count(Function(c As Char) c = "\"c) >= 2) Then
            convText = ConvertToLocalizedText(srcString)
        Else
            convText = srcString
        End If
        Return convText
    End Function

    ''' <summary>選択セルの値を更新</summary>
    Public Sub UpdateSelectedCellValue()
        Dim dataDef As DataDef = StringToObj(SettingData)

        Dim source As New DataSource(dataDef)

        '選択セル取得
        Dim selectedRow As Integer = GetValue(source, dataDef.selectedRow)
        Dim selectedCell As Integer = GetValue(source, dataDef.selectedCol)

        ' Returns early when either index falls outside 0..count. IsRange is inclusive at both
        ' ends.
        If (IsRange(selectedRow, 0, gridMain.RowCount)) Then           ' IsRangeは引数が真の場合Trueを返す
            If (Not IsRange(selectedCell, 0, gridMain.ColumnCount)) Then Return 'RETURN
        Else : Return 'RETURN
        End If

        SuspendLayout()

        Try

            ' Only the one cell is reloaded: its text, its colour, its alignment and whether it is
            ' read-only.
            Dim cell As DataGridViewCell = gridMain.Rows(selectedRow).Cells(selectedCell)
            cell.Value = TryGetLanguageString(GetStringData(source, dataDef.cellData, selectedCell, selectedRow))
            Dim cellColor As Long = GetColorData(source, dataDef.cellColor, selectedCell, selectedRow)
            ' GetColorData already adds the opaque alpha and returns -1, which is opaque white,
            ' when the element is missing or invalid.
            cell.Style.BackColor = Color.FromArgb(CInt(cellColor))
            cell.Style.Alignment = GetTextAlign(GetIntegerData(source, dataDef.cellFormat, selectedCell, selectedRow))
            cell.ReadOnly = Not GetBooleanData(source, dataDef.cellEditEnable, selectedCell, selectedRow)
            cell = Nothing
        Catch

        Finally
            ResumeLayout()
        End Try
    End Sub

    Public Sub AddNewRow()
        ' At 128 rows no row is added, and the settings and variables are left untouched.
        If (gridMain.RowCount >= ROW_PARAM.NUM_MAX) Then Exit Sub

        Dim dataDef As DataDef = StringToObj(SettingData)

        Dim source As New DataSource(dataDef)

        SuspendLayout()

        Try
            Dim rowIndex As Integer

            ' The new row is added first, so rowIndex is its position and the array variable
            ' element of the same index describes it.
            gridMain.Rows.Add()

            rowIndex = gridMain.Rows.Count - 1


            ' Each array holds one element for every current column, parsed from the
            ' semicolon-separated string of element rowIndex.
            Dim raCellData() As String = GetStringDataArray(source, dataDef.cellData, rowIndex, gridMain.ColumnCount)
            Dim raCellColor() As Integer = GetColorDataArray(source, dataDef.cellColor, rowIndex, gridMain.ColumnCount)
            Dim raTextAlign() As Integer = GetIntegerDataArray(source, dataDef.cellFormat, rowIndex, gridMain.ColumnCount)
            Dim raIsEdit() As Boolean = GetBooleanDataArray(source, dataDef.cellEditEnable, rowIndex, gridMain.ColumnCount)
            Dim raMinVal() As Double = GetDoubleDataArray(source, dataDef.cellJudgeMin, rowIndex, gridMain.ColumnCount)
            Dim raMaxVal() As Double = GetDoubleDataArray(source, dataDef.cellJudgeMax, rowIndex, gridMain.ColumnCount)

            ' The per-cell arrays are grown before the new row is written. ResizeArray copies the
            ' old rows, so earlier rows keep their formats and bounds.
            gridParam.textAlign = ResizeArray(gridParam.textAlign, gridMain.RowCount, gridMain.ColumnCount)
            gridParam.isEdit = ResizeArray(gridParam.isEdit, gridMain.RowCount, gridMain.ColumnCount)
            gridParam.minVal = ResizeArray(gridParam.minVal, gridMain.RowCount, gridMain.ColumnCount)
            gridParam.maxVal = ResizeArray(gridParam.maxVal, gridMain.RowCount, gridMain.ColumnCount)

            Dim i As Integer
            For i = 0 To gridMain.Columns.Count - 1
                gridParam.textAlign(gridMain.RowCount - 1, i) = raTextAlign(i)
                gridParam.isEdit(gridMain.RowCount - 1, i) = raIsEdit(i)
                gridParam.minVal(gridMain.RowCount - 1, i) = raMinVal(i)
                gridParam.maxVal(gridMain.RowCount - 1, i) = raMaxVal(i)
            Next
            With gridMain.Rows(rowIndex)
                Dim height As Integer = GetValueFromArray(source, dataDef.rowHeight, rowIndex)
                ' Unlike UpdateAllCells, the height here is not clamped. Only 0 is replaced by the
                ' default 24.
                If (height = 0) Then height = ROW_PARAM.DEFAULT_HEIGHT
                .Height = height
                Dim j As Integer
                For j = 0 To gridMain.Columns.Count - 1
                    .Cells(j).Value = TryGetLanguageString(raCellData(j))
                    .Cells(j).Style.BackColor = Color.FromArgb(raCellColor(j))
                    .Cells(j).Style.Alignment = GetTextAlign(raTextAlign(j))
                    .Cells(j).ReadOnly = Not raIsEdit(j)

                Next
            End With

            ' Writing the new count back to the rowCount variable lets a later UpdateAllCells
            ' rebuild the same number of rows. For example, adding at index 4 stores 5.
            SetValue(source, dataDef.rowCount, rowIndex + 1)
        Catch
        End Try

        ResumeLayout()
    End Sub

    ''' <summary>2次元配列の上限を変更（既存の値は保持）</summary>
    Private Shared Function ResizeArray(Of T)(ByVal src As T(,), ByVal rowMax As Integer, ByVal colMax As Integer) As T(,)
        ' VB array bounds are upper indices, so dst has rowMax+1 rows and colMax+1 columns.
        ' Passing the row count leaves one spare row beyond the last used index.
        Dim dst(rowMax, colMax) As T
        If src IsNot Nothing Then
            ' The copy stops at whichever upper bound is smaller, so shrinking drops trailing rows
            ' and columns and growing leaves new slots at their defaults.
            For r As Integer = 0 To Math.Min(src.GetUpperBound(0), rowMax)
                For c As Integer = 0 To Math.Min(src.GetUpperBound(1), colMax)
                    dst(r, c) = src(r, c)
                Next
            Next
        End If
        Return dst
    End Function


#Region "Grid"

    Private Sub gridMain_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridMain.CellValueChanged
        ' The parsing check comes after the re-entry check. Together they limit write-back to
        ' values the user has just committed.
        If flgCellValueChanged Then Return
        If Not flgCellParsing Then Return
        flgCellValueChanged = True
        Dim dataDef As DataDef = StringToObj(SettingData)
        Dim source As New DataSource(dataDef)

        Dim x As Integer = e.ColumnIndex
        Dim y As Integer = e.RowIndex
        ' The whole row string is rebuilt from the current cells with the edited value in column
        ' x, so every cell of the row is written back, not just one.
        SetStringData(source, dataDef.cellData, gridMain.Rows(y).Cells(x).Value, x, y)
        SetValue(source, dataDef.selectedCol, x)
        SetValue(source, dataDef.selectedRow, y)

        ' The callback runs after the data and selection are stored, so the macro can read the
        ' edited cell and its coordinates.
        CallMacro(source, dataDef.cellEditCallback)

        ' Any exception from the writes above is swallowed inside those helpers, so the flag is
        ' still cleared here.
        flgCellValueChanged = False
    End Sub

    Private Sub gridMain_CellParsing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellParsingEventArgs) Handles gridMain.CellParsing
        ' CellParsing fires when the user commits typed text, which is how edits are told apart
        ' from values set by code.
        flgCellParsing = True
    End Sub


    Private Sub gridMain_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridMain.CellEndEdit
        ' Cleared when editing ends, so later assignments made by code do not count as user edits.
        flgCellParsing = False
    End Sub

    ''' <summary>GridのUnit設定変数からの値取得</summary>
    ''' <param name="source">データソース</param>
    ''' <param name="str">変数名</param>
    ''' <returns>取得された値</returns>
    Public Function GetValue(ByVal source As DataSource, ByVal str As String) As Double
        ' Empty names read as 0, which the clamped overload then raises to its minimum.
        Try
            If String.IsNullOrEmpty(str) Then
                Return 0
            End If

            ''' この時点で純粋に数値であればそれを返す
            If IsNumeric(str) Then Return Integer.Parse(str)

            ''' この時点でマクロ変数であることが確定している

            Dim val As Double = 0
            Try

                Select Case source.macro
                    Case MacroType.MacroUnit
                        ' Unit lookups only happen for unit numbers from 0 to one less than the
                        ' unit count. Otherwise val stays 0.
                        If source.unitNo >= 0 AndAlso source.unitNo < FZ_FormBase.FZ_FormBase.GetUnitCount() Then
                            FZ_FormBase.FZ_FormBase.GetUnitData(source.unitNo, str, val)
                        End If

                    Case MacroType.SceneMacro
                        FZ_FormBase.FZ_FormBase.GetSceneData(str, val)

                    Case MacroType.CommMacro
                        ' Communication macros are read from the system data group "Macro_IO"
                        ' under the same variable name.
                        FZ_FormBase.FZ_FormBase.GetSystemData("Macro_IO", str, val)

                End Select
            Catch ex As Exception

            End Try
            Return val

        Catch ex As Exception
            Return 0
        Finally

        End Try
    End Function

    ''' <summary>GridのUnit設定変数からの値取得</summary>
    ''' <param name="source">データソース</param>
    ''' <param name="str">変数名</param>
    ''' <param name="min">最小値</param>
    ''' <param name="max">最大値</param>  
    ''' <returns>取得された値</returns>
    Public Function GetValue(ByVal source As DataSource, ByVal str As String, ByVal min As Double, ByVal max As Double) As Double
        ' Worked example: min 1 and max 32 turn 0 into 1, 40 into 32, and leave 7 as 7.
        Dim val As Double = GetValue(source, str)
        If (val < min) Then
            Return min
        ElseIf (val > max) Then
            Return max
        End If

        Return val
    End Function

    ''' <summary>Gridの設定配列変数からの値取得</summary>
    ''' <param name="source">データソース</param>
    ''' <param name="str">値（配列変数）</param>
    ''' <returns>取得された値</returns>
    Public Function GetValueFromArray(ByVal source As DataSource, ByVal str As String, ByVal x As Integer) As Double
        ' Returns 0 for an empty name, the number itself for a literal, or element x of the named
        ' array variable.
        Try
            If String.IsNullOrEmpty(str) Then
                Return 0
            End If

            ''' この時点で純粋に数値であればそれを返す
            If IsNumeric(str) Then Return Double.Parse(str)

            ''' この時点でマクロ変数であることが確定している

            Dim val As Double = 0
            Try

                Select Case source.macro
                    Case MacroType.MacroUnit
                        If source.unitNo >= 0 AndAlso source.unitNo < FZ_FormBase.FZ_FormBase.GetUnitCount() Then
                            ' The element is addressed by appending the index in parentheses, so
                            ' name "H" and x = 3 read "H(3)".
                            FZ_FormBase.FZ_FormBase.GetUnitData(source.unitNo, str + "(" + x.ToString() + ")", val)
                        End If

                    Case MacroType.SceneMacro
                        FZ_FormBase.FZ_FormBase.GetSceneData(str + "(" + x.ToString() + ")", val)

                    Case MacroType.CommMacro
                        FZ_FormBase.FZ_FormBase.GetSystemData("Macro_IO", str + "(" + x.ToString() + ")", val)

                End Select
            Catch ex As Exception

            End Try
            Return val

        Catch ex As Exception
            Return 0
        Finally

        End Try
    End Function

    ''' <summary>Gridの設定配列変数からの文字列取得</summary>
    ''' <param name="source">データソース</param>
    ''' <param name="str">文字列（配列変数）</param>
    Public Function GetStringFromArray(ByVal source As DataSource, ByVal str As String, ByVal index As Integer) As String
        ' Returns "" for an empty name, for an out-of-range unit number, or when the lookup
        ' throws. Split then yields a single empty element.
        Dim rdata As String = ""
        If String.IsNullOrEmpty(str) Then Return rdata
        Try
            Select Case source.macro
                Case MacroType.MacroUnit
                    If (source.unitNo >= 0) AndAlso (source.unitNo < FZ_FormBase.FZ_FormBase.GetUnitCount()) Then
                        FZ_FormBase.FZ_FormBase.GetUnitData(source.unitNo, str + "(" + index.ToString() + ")", rdata)
                    End If

                Case MacroType.SceneMacro
                    FZ_FormBase.FZ_FormBase.GetSceneData(str + "(" + index.ToString() + ")", rdata)

                Case MacroType.CommMacro
                    FZ_FormBase.FZ_FormBase.GetSystemData("Macro_IO", str + "(" + index.ToString() + ")", rdata)

            End Select
        Catch ex As Exception
            ' do nothing
        End Try
        Return rdata
    End Function

    ' ***書き込み系 注意：（）は無限ループの原因になる可能性がある printf(str(Y)+"です", parts_count)
    ''' <summary>Gridの設定配列変数に文字列を設定</summary>
    ''' <param name="source">データソース</param>
    ''' <param name="str">文字列（配列変数）</param>
    Public Sub SetStringFromArray(ByVal source As DataSource, ByVal str As String, ByVal index As Integer, ByVal data As String)
        ' An empty name writes nothing, so edits are simply not stored when cellData is unset.
        If String.IsNullOrEmpty(str) Then Return
        Try
            Select Case source.macro
                Case MacroType.MacroUnit
                    If (source.unitNo >= 0) AndAlso (source.unitNo < FZ_FormBase.FZ_FormBase.GetUnitCount()) Then
                        FZ_FormBase.FZ_FormBase.SetUnitData(source.unitNo, str + "(" + index.ToString() + ")", data)
                    End If

                Case MacroType.SceneMacro
                    FZ_FormBase.FZ_FormBase.SetSceneData(str + "(" + index.ToString() + ")", data)

                Case MacroType.CommMacro
                    FZ_FormBase.FZ_FormBase.SetSystemData("Macro_IO", str + "(" + index.ToString() + ")", data)

            End Select
        Catch ex As Exception
            ' do nothing
        End Try
    End Sub

    ''' <summary>メインユニットの設定変数に数値を設定</summary>
    ''' <param name="source">データソース</param>
    ''' <param name="str">値</param>
    Public Sub SetValue(ByVal source As DataSource, ByVal str As String, ByVal data As Double)
        ' Unlike the readers, an empty or numeric str is passed through unchanged as the variable
        ' name.
        Try
            Select Case source.macro
                Case MacroType.MacroUnit
                    If (source.unitNo >= 0) AndAlso (source.unitNo < FZ_FormBase.FZ_FormBase.GetUnitCount()) Then
                        FZ_FormBase.FZ_FormBase.SetUnitData(source.unitNo, str, data)
                    End If

                Case MacroType.SceneMacro
                    FZ_FormBase.FZ_FormBase.SetSceneData(str, data)

                Case MacroType.CommMacro
                    FZ_FormBase.FZ_FormBase.SetSystemData("Macro_IO", str, data)
            End Select

        Catch ex As Exception
            ' do nothing
        End Try
    End Sub

    ''' <summary>コールバックマクロの呼び出し</summary>
    ''' <param name="source">データソース</param>
    ''' <param name="str">マクロラベル</param>
    Public Sub CallMacro(ByVal source As DataSource, ByVal str As String)
        ' A callback is requested by writing the label into the variable named "gosub" in the
        ' chosen scope, not by calling a routine directly.
        Try
            Select Case source.macro
                Case MacroType.MacroUnit
                    If (source.unitNo >= 0) AndAlso (source.unitNo < FZ_FormBase.FZ_FormBase.GetUnitCount()) Then
                        ' An out-of-range unit number sends no callback.
                        FZ_FormBase.FZ_FormBase.SetUnitData(source.unitNo, "gosub", str)
                    End If

                Case MacroType.SceneMacro
                    FZ_FormBase.FZ_FormBase.SetSceneData("gosub", str)

                Case MacroType.CommMacro
                    FZ_FormBase.FZ_FormBase.SetSystemData("Macro_IO", "gosub", str)
            End Select

        Catch ex As Exception
            ' do nothing
        End Try
    End Sub

    Private Sub gridMain_EditingControlShowing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles gridMain.EditingControlShowing
        ' The keyboard is shown from a timer tick instead of from this event, so the editing
        ' control is in place before the screen keyboard opens.
        tmRunKeyboard.Start()
    End Sub

    Private Sub tmRunKeyboard_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmRunKeyboard.Tick
        ' Stopping first makes the timer fire once per editing session.
        tmRunKeyboard.Stop()
        FZ_CustomControl.ScreenKeyboard.Show()
    End Sub

    Private Sub gridMain_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles gridMain.CellClick
        ' The chosen column and row are stored before the select callback runs, so the macro reads
        ' the clicked coordinates.
        Dim dataDef As DataDef = StringToObj(SettingData)


        Dim rowIndex As Integer = e.RowIndex
        Dim columnIndex As Integer = e.ColumnIndex

        Dim source As New DataSource(dataDef)

        SetValue(source, dataDef.selectedCol, columnIndex)
        SetValue(source, dataDef.selectedRow, rowIndex)

        CallMacro(source, dataDef.cellSelectCallback)

    End Sub

    Public Shared Function GetFontStyle(ByRef dataSet As DataDef) As FontStyle
        ' The flags are combined bit by bit. For example, bold plus underline gives Bold Or
        ' Underline, and no flags give Regular.
        Dim style As FontStyle = (If(dataSet.fontStyleBold, FontStyle.Bold, 0) Or If(dataSet.fontStyleItalic, FontStyle.Italic, 0) Or If(dataSet.fontStyleUnderLine, FontStyle.Underline, 0) Or If(dataSet.fontStyleStrikeout, FontStyle.Strikeout, 0))

        Return style
    End Function

    Public Shared Function GetTextAlign(ByVal textAlign As Integer) As DataGridViewContentAlignment
        ' Codes 0, 1 and 2 map to left, centre and right. Any other code, for example 5 or -1,
        ' falls back to left.
        Select Case CType(textAlign, CellTextAlign)
            Case CellTextAlign.Left
                Return DataGridViewContentAlignment.MiddleLeft
            Case CellTextAlign.Center
                Return DataGridViewContentAlignment.MiddleCenter
            Case CellTextAlign.Right
                Return DataGridViewContentAlignment.MiddleRight
            Case Else
                Return DataGridViewContentAlignment.MiddleLeft
        End Select
    End Function

    ''' <summary>配列変数からの値取得</summary>
    ''' <param name="source">データソース</param>
    ''' <param name="xNum">列数</param>
    ''' <param name="yNum">行数</param>
    ''' <returns>Cell表示オプション情報</returns>
    Private Function GetDoubleData2DArray(ByVal source As DataSource, ByVal ident As String, ByVal xNum As Integer, ByVal yNum As Integer) As Double(,)
        ' Sized with upper bounds yNum and xNum, so there is one spare row and column. Only
        ' indices below the counts are filled.
        Dim data(yNum, xNum) As Double

        For y As Integer = 0 To yNum - 1
            ' One array element per grid row. For example, "1.5;abc;" fills columns 0 and 1 with
            ' 1.5 and 0.
            Dim raStr As String() = GetStringFromArray(source, ident, y).Split(";"c)
            For x As Integer = 0 To xNum - 1
                Try
                    ' Missing or non-numeric elements become 0, which is also what the range check
                    ' then compares against.
                    If (x < raStr.Count AndAlso IsNumeric(raStr(x))) Then
                        data(y, x) = CDbl(raStr(x))
                    Else
                        data(y, x) = 0
                    End If
                Catch ex As Exception
                    data(y, x) = 0
                End Try
            Next
        Next

        Return data
    End Function

    ''' <summary>Gridの設定配列変数からの値取得</summary>
    ''' <param name="source">データソース</param>
    ''' <param name="y">位置(y)</param>
    ''' <returns>取得された値</returns>
    Private Function GetDoubleDataArray(ByVal source As DataSource, ByVal ident As String, ByVal y As Integer, ByVal num As Integer) As Double()
        ' One row's worth of values for AddNewRow. The array again has one extra slot, beyond num.
        Dim data() As Double = New Double(num) {}
        Dim raStr As String() = GetStringFromArray(source, ident, y).Split(";"c)
        For x As Integer = 0 To num - 1
            Try
                If (x < raStr.Count AndAlso IsNumeric(raStr(x))) Then
                    data(x) = CDbl(raStr(x))
                Else
                    data(x) = 0
                End If
            Catch ex As Exception
                data(x) = 0
            End Try
        Next

        Return data
    End Function

    ''' <summary>Gridの設定配列変数からの値取得</summary>
    ''' <param name="source">データソース</param>
    ''' <param name="x">位置(x)</param>
    ''' <param name="y">位置(y)</param>
    ''' <returns>取得された値</returns>
    Private Function GetDoubleData(ByVal source As DataSource, ByVal ident As Double, ByVal x As Double, ByVal y As Double) As Double

        ' Reads the single element of column x from row y's array variable, with the same zero
        ' defaults as the array readers.
        Dim raStr As String() = GetStringFromArray(source, ident, y).Split(";"c)
        Try
            If (x < raStr.Count AndAlso IsNumeric(raStr(x))) Then
                Return CDbl(raStr(x))
            Else
                Return 0
            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>配列変数からの値取得</summary>
    ''' <param name="source">データソース</param>
    ''' <param name="xNum">列数</param>
    ''' <param name="yNum">行数</param>
    ''' <returns>Cell表示オプション情報</returns>
    Private Function GetIntegerData2DArray(ByVal source As DataSource, ByVal ident As String, ByVal xNum As Integer, ByVal yNum As Integer) As Integer(,)
        ' Integer version of the 2D reader, used for alignment codes. CInt rounds non-integral
        ' text such as "1.6" to 2.
        Dim data(yNum, xNum) As Integer

        For y As Integer = 0 To yNum - 1
            Dim raStr As String() = GetStringFromArray(source, ident, y).Split(";"c)
            For x As Integer = 0 To xNum - 1
                Try
                    If (x < raStr.Count AndAlso IsNumeric(raStr(x))) Then
                        data(y, x) = CInt(raStr(x))
                    Else
                        data(y, x) = 0
                    End If
                Catch ex As Exception
                    data(y, x) = 0
                End Try
            Next
        Next

        Return data
    End Function

    ''' <summary>Gridの設定配列変数からの値取得</summary>
    ''' <param name="source">データソース</param>
    ''' <param name="y">位置(y)</param>
    ''' <returns>取得された値</returns>
    Private Function GetIntegerDataArray(ByVal source As DataSource, ByVal ident As String, ByVal y As Integer, ByVal num As Integer) As Integer()
        ' One row of alignment codes for a newly added row. Missing elements read as 0, which is
        ' left alignment.
        Dim data() As Integer = New Integer(num) {}
        Dim raStr As String() = GetStringFromArray(source, ident, y).Split(";"c)
        For x As Integer = 0 To num - 1
            Try
                If (x < raStr.Count AndAlso IsNumeric(raStr(x))) Then
                    data(x) = CInt(raStr(x))
                Else
                    data(x) = 0
                End If
            Catch ex As Exception
                data(x) = 0
            End Try
        Next

        Return data
    End Function

    ''' <summary>Gridの設定配列変数からの値取得</summary>
    ''' <param name="source">データソース</param>
    ''' <param name="x">位置(x)</param>
    ''' <param name="y">位置(y)</param>
    ''' <returns>取得された値</returns>
    Private Function GetIntegerData(ByVal source As DataSource, ByVal ident As String, ByVal x As Integer, ByVal y As Integer) As Integer

        ' Single-cell alignment code for UpdateSelectedCellValue. A missing element gives 0, which
        ' is left alignment.
        Dim raStr As String() = GetStringFromArray(source, ident, y).Split(";"c)
        Try
            If (x < raStr.Count AndAlso IsNumeric(raStr(x))) Then
                Return CInt(raStr(x))
            Else
                Return 0
            End If
        Catch ex As Exception
            Return 0
        End Try
    End Function

    ''' <summary>配列変数から色情報を取得</summary>
    ''' <param name="source">データソース</param>
    ''' <returns>Cell表示情報</returns>
    Private Function GetColorData2DArray(ByVal source As DataSource, ByVal ident As String, ByVal xNum As Integer, ByVal yNum As Integer) As Integer(,)
        ' Each element is treated as an RGB value, and the alpha byte is forced to opaque by
        ' adding &HFF000000. For example, "255" becomes &HFF0000FF, opaque blue.
        Dim data(yNum, xNum) As Integer

        For y As Integer = 0 To yNum - 1
            Dim raStr As String() = GetStringFromArray(source, ident, y).Split(";"c)
            For x As Integer = 0 To xNum - 1
                Try
                    If (x < raStr.Count AndAlso IsNumeric(raStr(x))) Then
                        data(y, x) = &HFF000000 + CInt(raStr(x))
                    Else
                        ' A missing or invalid element gives &HFFFFFFFF, opaque white, as the cell
                        ' background.
                        data(y, x) = &HFFFFFFFF
                    End If
                Catch ex As Exception
                    data(y, x) = &HFFFFFFFF
                End Try
            Next
        Next

        Return data
    End Function


    ''' <summary>Gridの設定配列変数からの色情報取得(1列）</summary>
    ''' <param name="source">データソース</param>
    ''' <param name="index">位置(y)</param>
    ''' <returns>取得された値</returns>
    Private Function GetColorDataArray(ByVal source As DataSource, ByVal ident As String, ByVal index As Integer, ByVal num As Integer) As Integer()
        ' The -1 default here is the same bit pattern as &HFFFFFFFF, so new rows also default to
        ' opaque white.
        Dim data() As Integer = New Integer(num) {}
        Dim raStr As String() = GetStringFromArray(source, ident, index).Split(";"c)
        For x As Integer = 0 To num - 1
            Try
                If (x < raStr.Count AndAlso IsNumeric(raStr(x))) Then
                    data(x) = &HFF000000 + CInt(raStr(x))
                Else
                    data(x) = -1
                End If
            Catch ex As Exception
                data(x) = -1
            End Try
        Next

        Return data
    End Function


    ''' <summary>GridのID設定変数からの値取得</summary>
    ''' <param name="source">データソース</param>
    ''' <param name="ident">Gridの識別子</param>
    ''' <param name="x">位置(x)</param>
    ''' <param name="y">位置(y)</param>
    ''' <returns>取得された値</returns>
    Private Function GetColorData(ByVal source As DataSource, ByVal ident As String, ByVal x As Integer, ByVal y As Integer) As Integer

        ' Single-cell colour for UpdateSelectedCellValue, using the same alpha rule and the same
        ' white default as the array readers.
        Dim raStr As String() = GetStringFromArray(source, ident, y).Split(";"c)
        Try
            If (x < raStr.Count AndAlso IsNumeric(raStr(x))) Then
                Return &HFF000000 + CInt(raStr(x))
            Else
                Return -1
            End If
        Catch ex As Exception
            Return -1
        End Try
    End Function


    ''' <summary>GridのCell配列より文字列情報取得</summary>
    ''' <param name="source">データソース</param>
    ''' <param name="ident">識別子</param>
    ''' <returns>文字列情報</returns>
    Private Function GetStringData2DArray(ByVal source As DataSource, ByVal ident As String, ByVal xNum As String, ByVal yNum As String) As String(,)
        ' Counts are passed as numbers and converted with CInt. Cells beyond the split elements
        ' are set to "" rather than left as Nothing.
        Dim data(CInt(yNum), CInt(xNum)) As String

        For y As Integer = 0 To CInt(yNum - 1)
            Dim raStr As String() = GetStringFromArray(source, ident, y).Split(";"c)
            For x As Integer = 0 To CInt(xNum - 1)
                ' The trailing semicolon written by SetStringData creates an extra empty element,
                ' which lies beyond the last column and is ignored.
                If (x < raStr.Count) Then
                    data(y, x) = raStr(x)
                Else
                    data(y, x) = ""
                End If
            Next
        Next

        Return data
    End Function

    Private Function GetStringDataArray(ByVal source As DataSource, ByVal ident As String, ByVal y As Integer, ByVal num As Integer) As String()
        ' Text for each column of one newly added row, read from element y of the cellData
        ' variable.
        Dim data() As String = New String(num) {}
        Dim raStr As String() = GetStringFromArray(source, ident, y).Split(";"c)
        For x As Integer = 0 To num - 1
            If (x < raStr.Count) Then
                data(x) = raStr(x)
            Else
                data(x) = ""
            End If
        Next

        Return data
    End Function

    Private Function GetStringData(ByVal source As DataSource, ByVal ident As String, ByVal x As String, ByVal y As String) As String
        Dim raStr As String() = GetStringFromArray(source, ident, CInt(y)).Split(";"c)
        ' A column beyond the split elements gives "", so a short row string shows empty cells.
        If (x < raStr.Count) Then
            Return raStr(CInt(x))
        Else
            Return ""
        End If
    End Function


    ''' <summary>Gridのの文字列情報を変数に設定</summary>
    ''' <param name="source">データソース</param>
    ''' <param name="ident">Gridの識別子</param>
    ''' <param name="x">位置(x)</param>
    ''' <param name="y">位置(y)</param>
    Private Sub SetStringData(ByVal source As DataSource, ByVal ident As String, ByVal data As String, ByVal x As Integer, ByVal y As Integer)
        ' Concatenates every column of row y with a trailing semicolon. For example, three cells
        ' "a", "9" and "c" with x = 1 give "a;9;c;".
        Dim str As String = ""

        For i As Integer = 0 To gridMain.ColumnCount - 1
            If (i = x) Then
                str += data + ";"
            Else
                str += gridMain.Rows(y).Cells(i).Value + ";"
            End If
        Next
        ' The whole row is stored as one element y of the array variable, replacing what was
        ' there.
        SetStringFromArray(source, ident, y, str)
    End Sub

    ''' <summary>配列変数からのBoolean値取得</summary>
    ''' <param name="source">データソース</param>
    ''' <param name="xNum">列数</param>
    ''' <param name="yNum">行数</param>
    ''' <returns>Cell表示オプション情報</returns>
    Private Function GetBooleanData2DArray(ByVal source As DataSource, ByVal ident As String, ByVal xNum As Integer, ByVal yNum As Integer) As Boolean(,)
        ' Any numeric text other than zero is True, so "2" is editable, while "0" and non-numeric
        ' text are read-only.
        Dim data(yNum, xNum) As Boolean

        For y As Integer = 0 To yNum - 1
            Dim raStr As String() = GetStringFromArray(source, ident, y).Split(";"c)
            For x As Integer = 0 To xNum - 1
                Try
                    If (x < raStr.Count AndAlso IsNumeric(raStr(x))) Then
                        data(y, x) = CBool(CInt(raStr(x)))
                    Else
                        data(y, x) = False
                    End If
                Catch ex As Exception
                    data(y, x) = False
                End Try
            Next
        Next

        Return data
    End Function

    Private Function GetBooleanDataArray(ByVal source As DataSource, ByVal ident As String, ByVal y As Integer, ByVal num As Integer) As Boolean()
        ' One row of edit flags for AddNewRow, with False where no element exists.
        Dim data(num) As Boolean
        Dim raStr As String() = GetStringFromArray(source, ident, y).Split(";"c)
        For x As Integer = 0 To num - 1
            Try
                If (x < raStr.Count AndAlso IsNumeric(raStr(x))) Then
                    data(x) = CBool(CInt(raStr(x)))
                Else
                    data(x) = False
                End If
            Catch ex As Exception
                data(x) = False
            End Try
        Next

        Return data
    End Function
    ''' <summary>Gridの設定配列変数からの値取得</summary>
    ''' <param name="source">データソース</param>
    ''' <param name="x">位置(x)</param>
    ''' <param name="y">位置(y)</param>
    ''' <returns>取得された値</returns>
    Private Function GetBooleanData(ByVal source As DataSource, ByVal ident As String, ByVal x As Integer, ByVal y As Integer) As Boolean


        ' Single-cell edit flag for UpdateSelectedCellValue, using the same nonzero-is-True rule.
        Dim raStr As String() = GetStringFromArray(source, ident, y).Split(";"c)
        Try
            If (x < raStr.Count AndAlso IsNumeric(raStr(x))) Then
                Return CBool(CInt(raStr(x)))
            Else
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function


    ''' <summary>
    ''' Inclusive at both ends, so a value equal to min or to max counts as in range.
    ''' </summary>
    Private Function IsRange(ByVal value As Double, ByVal min As Double, ByVal max As Double) As Boolean
        If (value < min) OrElse (value > max) Then Return False
        Return True
    End Function

#End Region

    ''' <summary>データソース定義</summary>
    Public Structure DataSource
        ''' <summary>
        ''' A small value copy of the scope and the resolved unit number, created fresh from the
        ''' settings on each refresh or event.
        ''' </summary>
        Public macro As MacroType
        Public unitNo As Integer
        Public Sub New(ByVal data As DataDef)
            macro = data.Macro
            ' The unit setting is text, so it is resolved here from either a number or a unit
            ' label.
            unitNo = GetMacroUnit(data.unitNo)
        End Sub

        Public Function GetMacroUnit(ByVal UnitName As String) As Integer

            Dim ret As Integer = -1

            Try
                ' A numeric setting is used directly. For example, "2" gives unit 2 without any
                ' lookup.
                If (IsNumeric(UnitName)) Then
                    Return Integer.Parse(UnitName)
                End If

                Dim rdata As String = ""
                Dim varName As String = "unitLabel:" + UnitName

                ' A label is looked up in the scene variable "unitLabel:" plus the name, but only
                ' when that name stays under 32 characters. A longer name leaves rdata empty and
                ' the result -1.
                If (varName.Length < 32) Then
                    FZ_FormBase.FZ_FormBase.GetSceneData(varName, rdata)
                End If


                ' A label whose variable holds no number resolves to -1, and every unit-scoped
                ' read and write then becomes a no-op.
                If (IsNumeric(rdata)) Then
                    Return CInt(rdata)
                End If

            Catch ex As Exception
                ret = -1
            End Try

            Return ret
        End Function
    End Structure

    ''' <summary>Gridコントロール設定データ定義</summary>
    <Runtime.Serialization.DataContract()>
    Public Class DataDef

        ''' <summary>マクロ種別</summary>
        <Runtime.Serialization.DataMember()>
        Public Macro As MacroType

        ''' <summary>
        ''' Most members below hold either a literal number or the name of a macro variable, and
        ''' many name array variables read per row.
        ''' </summary>
        <Runtime.Serialization.DataMember()>
        Public unitNo As String
        <Runtime.Serialization.DataMember()>
        Public rowCount As String
        <Runtime.Serialization.DataMember()>
        Public colCount As String
        <Runtime.Serialization.DataMember()>
        Public colWidth As String       ''必要に応じてシンタックスハイライトに追加
        <Runtime.Serialization.DataMember()>
        Public rowHeight As String       ''必要に応じてシンタックスハイライトに追加
        <Runtime.Serialization.DataMember()>
        Public cellSelectCallback As String       ''必要に応じてシンタックスハイライトに追加
        <Runtime.Serialization.DataMember()>
        Public cellEditCallback As String       ''必要に応じてシンタックスハイライトに追加
        <Runtime.Serialization.DataMember()>
        Public selectedRow As String       ''必要に応じてシンタックスハイライトに追加
        <Runtime.Serialization.DataMember()>
        Public selectedCol As String       ''必要に応じてシンタックスハイライトに追加
        ''' <summary>
        ''' Names the array variable whose element y holds row y's cell texts separated by
        ''' semicolons. Edits are written back to it.
        ''' </summary>
        <Runtime.Serialization.DataMember()>
        Public cellData As String       ''必要に応じてシンタックスハイライトに追加
        <Runtime.Serialization.DataMember()>
        Public cellColor As String       ''必要に応じてシンタックスハイライトに追加
        <Runtime.Serialization.DataMember()>
        Public cellFormat As String       ''必要に応じてシンタックスハイライトに追加
        <Runtime.Serialization.DataMember()>
        Public cellEditEnable As String       ''必要に応じてシンタックスハイライトに追加
        <Runtime.Serialization.DataMember()>
        Public cellJudgeMin As String       ''必要に応じてシンタックスハイライトに追加
        <Runtime.Serialization.DataMember()>
        Public cellJudgeMax As String       ''必要に応じてシンタックスハイライトに追加
        ''' <summary>
        ''' Compared with the low three digits of the option-event parameter to decide whether an
        ''' event targets this grid.
        ''' </summary>
        <Runtime.Serialization.DataMember()>
        Public controlID As Integer       ''必要に応じてシンタックスハイライトに追加
        ''' <summary>
        ''' Names a numeric variable whose sign brings the grid to the front or sends it to the back
        ''' on Measure refreshes.
        ''' </summary>
        <Runtime.Serialization.DataMember()>
        Public stateZOrder As String

        <Runtime.Serialization.DataMember()>
        Public fontSize As Integer
        <Runtime.Serialization.DataMember()>
        Public fontStyleBold As Boolean
        <Runtime.Serialization.DataMember()>
        Public fontStyleItalic As Boolean
        <Runtime.Serialization.DataMember()>
        Public fontStyleUnderLine As Boolean
        <Runtime.Serialization.DataMember()>
        Public fontStyleStrikeout As Boolean

    End Class

    ''' <summary>
    ''' All four arrays are indexed (row, column) and are sized one larger than the grid in each
    ''' dimension.
    ''' </summary>
    Public Structure DataGridParam
        Public textAlign(,) As Integer
        Public isEdit(,) As Boolean
        Public minVal(,) As Double
        Public maxVal(,) As Double
    End Structure

End Class
