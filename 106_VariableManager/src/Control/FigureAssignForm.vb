' Lets the user edit a figure-assignment variable as a list of up to eight shapes (box, ellipse,
' circle, circle with W), each holding an OR/NOT flag and string parameters.
' FigureList.ParseAssignText splits the incoming text into tokens, and each figure's constructor
' consumes its own parameters from a shared queue; FigureList.ToString and each figure's ToString
' write the same comma layout back out through AssignedVariable. The form keeps the parsed list
' and a selected index as shared state, and each add, delete, selection or parameter edit changes
' that state and then calls OnUpdate, which rebuilds the list view and resizes the detail grid.
' The grid fetches its cells on demand from the selected figure through the IFigure members.
' m_isSuspend stops the selection events that OnUpdate itself raises from feeding back into the
' selection.
Namespace Control
Public Class FigureAssignForm
    Implements IVariableAssign

    ''' <summary>メッセージファイル名</summary>
    Private Const MSGFILE As String = "VariableManager"
    ''' <summary>図形の最大数</summary>
    Private Const FIG_MAX As Integer = 8

    ''' <summary>図形リスト</summary>
    Private m_figureList As FigureList = Nothing
    ''' <summary>選択グラフィック図形インデックス</summary>
    Private m_selectedFigureIndex As Integer = -1
    ''' <summary>更新中抑止フラグ</summary>
    Private m_isSuspend As Boolean = False
    ''' <summary>表示可能な図形の種類</summary>
    Private m_type As FZ_CustomControl.FIG_TYPE = FZ_CustomControl.FIG_TYPE.UNDEFINED

    ''' <summary>
    ''' コンストラクタ
    ''' </summary>
    ''' <param name="assignedVariable"></param>
    Public Sub New(ByVal assignedVariable As String, ByVal type As FZ_CustomControl.FIG_TYPE, Optional ByVal scopeFilter As String = "*")

        Me.InitializeComponent()

        ' The text is parsed at once. Text that is empty or does not start with FIG leaves the
        ' list empty, so the form opens with no figures.
        Me.m_figureList = New FigureList(assignedVariable)
        ' m_type is read as a flag mask by OnUpdate, which disables the add button of each shape
        ' type whose bit it lacks.
        Me.m_type = type

        Me.SetMessageText()

        ' On the first refresh m_selectedFigureIndex is still -1, so no row is selected and the
        ' detail grid starts with zero rows.
        Me.OnUpdate()

    End Sub

    ''' <summary>
    ''' メッセージ設定
    ''' </summary>
    Private Sub SetMessageText()
        ' Captions are looked up by key in the VariableManager message file, so the button and
        ' column texts come from that file.
        Me.btnOk.Text = AppFrameLib.MessageManager.GetText(MSGFILE, "MenuOK")
        Me.btnCancel.Text = AppFrameLib.MessageManager.GetText(MSGFILE, "MenuCancel")

        Me.colFigureName.Text = AppFrameLib.MessageManager.GetText(MSGFILE, "FIG_REGIST")
        Me.colText.Text = AppFrameLib.MessageManager.GetText(MSGFILE, "VariableAssignTitle")
        Me.colFigParamName.HeaderText = AppFrameLib.MessageManager.GetText(MSGFILE, "FigureAssignParamName")
        Me.colFigParamValue.HeaderText = AppFrameLib.MessageManager.GetText(MSGFILE, "VarValue")
    End Sub

    ''' <summary>
    ''' 表示更新
    ''' </summary>
    Private Sub OnUpdate()
        ' Set before any item's Selected property is changed below. Those changes raise
        ' lstFigures.SelectedIndexChanged, and that handler returns early while this flag is True
        ' instead of re-entering OnUpdate and overwriting m_selectedFigureIndex.
        Me.m_isSuspend = True

        '---------------------------------------------------------------------------
        ' メニューの表示設定
        '---------------------------------------------------------------------------
        If (Me.m_type And FZ_CustomControl.FIG_TYPE.SHOW_BOX) = FZ_CustomControl.FIG_TYPE.UNDEFINED Then
            ' A button is disabled when masking m_type with its shape flag yields UNDEFINED.
            ' Nothing in this class re-enables these buttons, and m_type is only assigned in the
            ' constructor, so the first call decides their state.
            Me.btnAddBox.Enabled = False
        End If
        If (Me.m_type And FZ_CustomControl.FIG_TYPE.SHOW_CIRCLE) = FZ_CustomControl.FIG_TYPE.UNDEFINED Then
            Me.btnAddCircle.Enabled = False
        End If
        If (Me.m_type And FZ_CustomControl.FIG_TYPE.SHOW_CIRCLEW) = FZ_CustomControl.FIG_TYPE.UNDEFINED Then
            Me.btnAddCircleW.Enabled = False
        End If
        If (Me.m_type And FZ_CustomControl.FIG_TYPE.SHOW_ELLIPSE) = FZ_CustomControl.FIG_TYPE.UNDEFINED Then
            Me.btnAddEllipse.Enabled = False
        End If
        '---------------------------------------------------------------------------
        '  リストの更新
        '---------------------------------------------------------------------------
        Me.lstFigures.SuspendLayout()
        ' The item count is brought to the figure count by appending blank two-column rows or
        ' trimming from the end. Existing items are reused and only their text is rewritten below.
        While Me.lstFigures.Items.Count < Me.m_figureList.Count
            Dim v As New ListViewItem("")
            v.SubItems.Add("")
            Me.lstFigures.Items.Add(v)
        End While
        While Me.lstFigures.Items.Count > Me.m_figureList.Count
            Me.lstFigures.Items.RemoveAt(Me.lstFigures.Items.Count - 1)
        End While
        For i As Integer = 0 To Me.lstFigures.Items.Count - 1
            ' Column 0 shows the zero-based position and the localized shape name, such as
            ' 2.<circle name>. Column 1 shows the figure's own assignment text, such as
            ' CIRCLE,OR,10,20,5.
            Me.lstFigures.Items.Item(i).SubItems.Item(0).Text = i.ToString() & "." & Me.m_figureList.Item(i).Name
            Me.lstFigures.Items.Item(i).SubItems.Item(1).Text = Me.m_figureList.Item(i).ToString()
            '選択状態
            If Me.m_selectedFigureIndex = i Then
                ' The highlight colours are painted on the item as well as setting Selected, so
                ' the chosen row looks selected apart from the list view's own selection drawing.
                Me.lstFigures.Items.Item(i).BackColor = SystemColors.Highlight
                Me.lstFigures.Items.Item(i).ForeColor = SystemColors.HighlightText
                Me.lstFigures.Items.Item(i).Selected = True
            Else
                Me.lstFigures.Items.Item(i).BackColor = Color.White
                Me.lstFigures.Items.Item(i).ForeColor = Color.Black
                Me.lstFigures.Items.Item(i).Selected = False
            End If
        Next
        Me.lstFigures.ResumeLayout()
        Me.lstFigures.Invalidate()
        '---------------------------------------------------------------------------
        '  グリッドの更新
        '---------------------------------------------------------------------------
        Me.dgvDetail.SuspendLayout()

        ' An index of -1, or one past the end, gives an empty grid and "-" as the group caption.
        ' Otherwise the grid gets one row per parameter of the selected figure, for example 5 for
        ' a box or 4 for a circle, and dgvDetail_CellValueNeeded supplies each cell later.
        If Me.m_selectedFigureIndex < 0 OrElse Me.m_selectedFigureIndex >= Me.m_figureList.Count Then
            Me.dgvDetail.RowCount = 0
            Me.grpDetail.Text = "-"
        Else
            Me.dgvDetail.RowCount = Me.m_figureList.Item(Me.m_selectedFigureIndex).DataCount

            Me.grpDetail.Text = Me.m_selectedFigureIndex.ToString() & "." & Me.SelectedFigure.Name
        End If
        Me.dgvDetail.ResumeLayout()
        Me.dgvDetail.Invalidate()

        ' The flag is cleared only after both controls are rebuilt, so user selection changes are
        ' handled again from here on.
        Me.m_isSuspend = False

    End Sub


#Region "IVariableAssign"
    '戻り値を変数アサインに設定します。
    Public Property AssignedVariable() As String Implements IVariableAssign.AssignedVariable
        Get
            ' Serializes the current list. An empty list yields an empty string; otherwise the
            ' result is, for example, FIG,1,BOX,OR,0,0,10,10.
            Return Me.m_figureList.ToString()
        End Get
        Set(ByVal value As String)
            ' Replaces the whole list by parsing value. m_selectedFigureIndex and the controls are
            ' left as they are.
            Me.m_figureList = New FigureList(value)
        End Set
    End Property

    Public Overloads Sub Dispose() Implements IVariableAssign.Dispose
        MyBase.Dispose()
    End Sub

    Public Shadows Function ShowDialog(ByVal owner As Object) As Integer Implements IVariableAssign.ShowDialog
        ' owner is cast to IWin32Window, so it has to be a window such as a Form. The DialogResult
        ' is returned as its integer value, for example 1 for OK.
        Return CInt(MyBase.ShowDialog(CType(owner, IWin32Window)))
    End Function
#End Region

    ''' <summary>
    ''' 選択中図形リスト
    ''' </summary>
    ''' <returns></returns>
    Private ReadOnly Property SelectedFigure As IFigure
        Get
            ' Returns Nothing when there is no list or when the index is -1 or out of range.
            ' Callers therefore test the result for Nothing instead of checking the index
            ' themselves.
            If Me.m_figureList Is Nothing Then
                Return Nothing
            End If

            If Me.m_selectedFigureIndex < 0 OrElse Me.m_selectedFigureIndex >= Me.m_figureList.Count Then
                Return Nothing
            End If

            Return Me.m_figureList.Item(Me.m_selectedFigureIndex)
        End Get
    End Property

    ''' <summary>四角追加</summary>
    Private Sub btnAddBox_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddBox.Click
        ' At most FIG_MAX (8) figures are allowed. A ninth add returns without changing the list
        ' or refreshing the form.
        If Me.m_figureList.Count >= FIG_MAX Then
            Return
        End If

        ' A new box starts with the OR flag and empty coordinates. It becomes the selected figure,
        ' so its five parameters show in the grid straight away.
        Dim v As New Box()
        Me.m_figureList.Add(v)
        ' Count - 1 is the index of the item just appended. For example, adding to a list of three
        ' gives index 3.
        Me.m_selectedFigureIndex = Me.m_figureList.Count - 1

        Me.OnUpdate()
    End Sub

    ''' <summary>円追加</summary>
    Private Sub btnAddCircle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddCircle.Click
        If Me.m_figureList.Count >= FIG_MAX Then
            Return
        End If

        ' Follows the same steps as the box: check the cap, append a default circle with four
        ' parameters, select it and refresh.
        Dim v As New CIRCLE()
        Me.m_figureList.Add(v)
        Me.m_selectedFigureIndex = Me.m_figureList.Count - 1


        Me.OnUpdate()
    End Sub

    ''' <summary>円追加（ID付き）</summary>
    Private Sub btnAddCircleW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddCircleW.Click
        If Me.m_figureList.Count >= FIG_MAX Then
            Return
        End If

        ' A default CIRCLEW has five parameters, the circle's four plus W, and is selected just
        ' like the other shapes.
        Dim v As New CIRCLEW()
        Me.m_figureList.Add(v)
        Me.m_selectedFigureIndex = Me.m_figureList.Count - 1

        Me.OnUpdate()
    End Sub

    ''' <summary>楕円追加</summary>
    Private Sub btnAddEllipse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddEllipse.Click

        If Me.m_figureList.Count >= FIG_MAX Then
            Return
        End If

        ' A default ellipse has the OR flag and empty centre and radii, and it becomes the
        ' selection.
        Dim v As New ELLIPSE()
        Me.m_figureList.Add(v)
        Me.m_selectedFigureIndex = Me.m_figureList.Count - 1

        Me.OnUpdate()
    End Sub

    ''' <summary>図形削除</summary>
    Private Sub btnDeleteFigure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteFigure.Click
        ' Nothing is deleted from an empty list or when no figure is selected.
        If Me.m_figureList.Count <= 0 Then
            Return
        End If

        If Me.SelectedFigure Is Nothing Then
            Return
        End If

        ' List.Remove finds the figure with Equals. The figure classes do not override Equals, so
        ' the instance at the selected index is removed and any later figures move down one
        ' position.
        Me.m_figureList.Remove(Me.SelectedFigure)
        ' The selection is cleared because the old index would now point at the next figure or
        ' past the end. The next OnUpdate then empties the grid.
        Me.m_selectedFigureIndex = -1

        Me.OnUpdate()
    End Sub

    ''' <summary>
    ''' [...]クリック
    ''' </summary>
    Private Sub dgvDetail_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvDetail.CellContentClick
        ' An editor opens only for a click on the "..." column in a valid parameter row of the
        ' selected figure. Header clicks arrive with RowIndex -1 and are ignored.
        If Me.SelectedFigure Is Nothing Then
            Return
        End If
        If e.ColumnIndex <> Me.colFigParamValueSet.Index Then
            Return
        End If
        If e.RowIndex < 0 Then
            Return
        End If
        If e.RowIndex >= Me.SelectedFigure.DataCount Then
            Return
        End If

        Dim current As String = Me.SelectedFigure.GetDataVlue(e.RowIndex)

        ' Row 0 is the OR/NOT flag in every figure type and is edited with OrNotSettingForm. Rows
        ' 1 and up hold coordinates or sizes, which are edited as calculation strings in
        ' CalcDialog.
        If e.RowIndex = 0 Then
            Using dialog As New OrNotSettingForm()
                dialog.Value = current
                If dialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    Me.SelectedFigure.SetDataValue(0, dialog.Value)
                End If
            End Using
        Else
            '四角図形より右で計算系
            Using dialog As New FZ_CustomControl.CalcDialog()
                dialog.CalculateStr = current
                If dialog.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                    ' The string returned by the dialog is stored unchanged in the parameter at
                    ' the clicked row.
                    Me.SelectedFigure.SetDataValue(e.RowIndex, dialog.CalculateStr)
                End If
            End Using
        End If

        ' The refresh lets the list view's assignment text and the grid show the new value. A
        ' cancelled dialog also reaches this point, with nothing changed.
        Me.OnUpdate()
    End Sub

    ''' <summary>
    ''' パラメータリストのセル値取得
    ''' </summary>
    Private Sub dgvDetail_CellValueNeeded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValueEventArgs) Handles dgvDetail.CellValueNeeded
        ' The grid requests cells one by one: the name, value and "..." columns are served from
        ' the selected figure, and any other column is left empty. A row index outside a figure's
        ' parameters gets an empty string from the figure itself.
        If Me.SelectedFigure Is Nothing Then
            Return
        End If

        Select Case e.ColumnIndex
            Case Me.colFigParamName.Index
                e.Value = Me.SelectedFigure.GetDataName(e.RowIndex)
            Case Me.colFigParamValue.Index
                e.Value = Me.SelectedFigure.GetDataVlue(e.RowIndex)
            Case Me.colFigParamValueSet.Index
                e.Value = "..."
        End Select
    End Sub

    ''' <summary>
    ''' 図形リスト選択
    ''' </summary>
    Private Sub lstFigures_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstFigures.SelectedIndexChanged
        ' Ignores the selection events that OnUpdate raises while it sets Selected on items.
        If Me.m_isSuspend Then
            Return
        End If

        ' Exactly one selected item selects that figure. Zero or several selected items clear the
        ' selection, which empties the grid.
        If Me.lstFigures.SelectedIndices.Count = 1 Then
            Me.m_selectedFigureIndex = Me.lstFigures.SelectedIndices(0)
        Else
            Me.m_selectedFigureIndex = -1
        End If

        Me.OnUpdate()

    End Sub

    ''' <summary>
    ''' OKボタン
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Setting DialogResult before Close makes ShowDialog return OK (1). The edited list can
        ' still be read through AssignedVariable after the form closes.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' キャンセルボタン
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' A Cancel result tells the caller to discard the edits. m_figureList itself is not rolled
        ' back.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' 図形リストクラス
    ''' </summary>
    Friend Class FigureList
        Inherits List(Of IFigure)

        ''' <summary>パース対象の区切り文字</summary>
        Private Const SPLIT_STR As String = ","


        ''' <summary>
        ''' パース
        ''' </summary>
        ''' <param name="assignText"></param>
        ''' <returns></returns>
        Public Shared Function ParseAssignText(ByVal assignText As String) As String()
            Dim splited As New List(Of String)
            Dim current As String = ""
            ' level counts open parentheses, so a comma inside a call or expression is kept as
            ' part of its token.
            Dim level As Integer = 0
            For index As Integer = 0 To assignText.Length - 1
                ' Example: "FIG,1,BOX,OR,a(1,2),3,4,5" yields FIG, 1, BOX, OR, a(1,2), 3, 4, 5. A
                ' comma ends a token only at depth 0.
                If assignText(index) = SPLIT_STR AndAlso level = 0 Then
                    ' Each token is trimmed, so spaces around the separators are dropped while
                    ' spaces inside a token stay.
                    current = current.Trim()
                    splited.Add(current)
                    current = ""
                ElseIf assignText(index) = "(" Then
                    current = current & assignText(index)
                    level = level + 1
                ElseIf assignText(index) = ")" Then
                    current = current & assignText(index)
                    level = level - 1
                Else
                    current = current & assignText(index)
                End If
            Next
            ' The last token is always added even when it is empty. An empty input therefore gives
            ' one empty token, and a trailing comma gives a final empty token.
            current = current.Trim()
            splited.Add(current)
            Return splited.ToArray
        End Function

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        ''' <param name="assignedText">変数値</param>
        Public Sub New(ByVal assignedText As String)

            Dim n As Integer
            Dim parsedText As String() = FigureAssignForm.FigureList.ParseAssignText(assignedText)
            Dim itemQueue As New Queue(Of String)(parsedText)

            ' The queue holds at least one token here, because ParseAssignText always adds the
            ' last one.
            If itemQueue.Count > 0 Then
                ' The first token must be FIG, compared without regard to case; otherwise the list
                ' stays empty.
                If String.Compare("FIG", itemQueue.Dequeue, True) <> 0 Then Return

                If itemQueue.Count > 0 Then
                    ' The next token is the figure count. A count that is not numeric stops
                    ' parsing and leaves the list empty.
                    If Not IsNumeric(itemQueue.Peek) Then Return
                    ' CInt rounds a fractional count to the nearest even integer, so "2.5" becomes
                    ' 2. A count of 0 or less adds no figures.
                    n = CInt(itemQueue.Dequeue)
                    For ii As Integer = 0 To n - 1
                        ' Parsing stops when the tokens run out, and the figures already built are
                        ' kept. A count larger than the number of figures that follow is therefore
                        ' accepted.
                        If itemQueue.Count <= 0 Then
                            Return
                        End If
                        ' Shape names are upper-cased before comparison, so "box" matches. Each
                        ' constructor takes its own parameters from the shared queue, which leaves
                        ' the next shape name at the front.
                        Dim figName As String = itemQueue.Dequeue.ToUpper
                        If figName = "BOX" Then        '四角

                            Me.Add(New Box(itemQueue))
                        ElseIf figName = "ELLIPSE" Then        '楕円

                            Me.Add(New ELLIPSE(itemQueue))
                        ElseIf figName = "CIRCLE" Then     '丸

                            Me.Add(New CIRCLE(itemQueue))
                        ElseIf figName = "CIRCLEW" Then     '丸

                            Me.Add(New CIRCLEW(itemQueue))
                        Else
                            ' An unknown shape name ends parsing. That name and every token after
                            ' it are dropped.
                            Exit For
                        End If
                    Next
                End If
            End If

        End Sub

        ''' <summary>
        ''' 変数アサインのテキストに変換します。
        ''' </summary>
        ''' <returns></returns>
        Public Overrides Function ToString() As String
            ' An empty list serializes to an empty string rather than FIG,0. The parser would read
            ' either one back as an empty list.
            If Me.Count = 0 Then
                Return ""
            End If
            Dim value As New System.Text.StringBuilder()
            ' The layout is FIG, then the count, then each figure's own comma-separated text; one
            ' box gives FIG,1,BOX,OR,x1,y1,x2,y2. The constructor reads the count back as n.
            value.Append("FIG,")
            value.Append(Me.Count.ToString())
            For index As Integer = 0 To Me.Count - 1
                value.Append(",")
                value.Append(Me.Item(index).ToString())
            Next
            Return value.ToString()
        End Function

    End Class

    ''' <summary>
    ''' 四角定義
    ''' </summary>
    ''' <remarks></remarks>
    Friend Class Box
        Implements IFigure

        ''' <summary>
        ''' A new figure defaults to the OR flag, and its coordinates start empty.
        ''' </summary>
        Private m_orNot As String = "OR"
        Private m_x1 As String = ""
        Private m_y1 As String = ""
        Private m_x2 As String = ""
        Private m_y2 As String = ""

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>コンストラクタ</summary>
        Public Sub New(ByVal assignedQueue As Queue(Of String))

            ' With fewer than five tokens left, the queue is emptied and the box keeps its
            ' defaults. The box is still added to the list, and the FigureList loop then stops at
            ' its next check for an empty queue.
            If assignedQueue.Count < 5 Then
                assignedQueue.Clear()
                Return
            End If

            ' The tokens are read in the same order that ToString writes them: flag, X1, Y1, X2,
            ' Y2.
            Me.m_orNot = assignedQueue.Dequeue
            Me.m_x1 = assignedQueue.Dequeue
            Me.m_y1 = assignedQueue.Dequeue
            Me.m_x2 = assignedQueue.Dequeue
            Me.m_y2 = assignedQueue.Dequeue
        End Sub

        ''' <summary>
        ''' 変数アサインのテキストに変換します。
        ''' </summary>
        ''' <returns></returns>
        Public Overrides Function ToString() As String
            ' Values are written unquoted, so only commas inside parentheses survive a round trip
            ' through ParseAssignText.
            Return String.Format("BOX,{0},{1},{2},{3},{4}", _
                                 m_orNot, _
                                 m_x1, _
                                 m_y1, _
                                 m_x2, _
                                 m_y2)
        End Function

        Public ReadOnly Property DataCount() As Integer Implements IFigure.DataCount
            Get
                ' Gives five grid rows. This count must match the indexes handled by GetDataVlue,
                ' SetDataValue and GetDataName.
                Return 5
            End Get
        End Property

        ''' <summary>パラメータ値取得</summary>
        ''' <param name="index">0:OR/NOT 1:X1 2:Y1 3:X2 4:Y2</param>
        Public Function GetDataVlue(ByVal index As Integer) As String Implements IFigure.GetDataVlue
            ' Index 0 is the flag and 1 to 4 are the coordinates. Any other index returns an empty
            ' string, so a stray grid request shows a blank cell.
            Select Case index
                Case 0 : Return Me.m_orNot
                Case 1 : Return Me.m_x1
                Case 2 : Return Me.m_y1
                Case 3 : Return Me.m_x2
                Case 4 : Return Me.m_y2
                Case Else
                    Return ""
            End Select
        End Function

        ''' <summary>パラメータ値設定</summary>
        ''' <param name="index">0:OR/NOT 1:X1 2:Y1 3:X2 4:Y2</param>
        Public Sub SetDataValue(ByVal index As Integer, ByVal value As String) Implements IFigure.SetDataValue
            ' An index outside 0 to 4 is ignored without error.
            Select Case index
                Case 0 : Me.m_orNot = value
                Case 1 : Me.m_x1 = value
                Case 2 : Me.m_y1 = value
                Case 3 : Me.m_x2 = value
                Case 4 : Me.m_y2 = value
            End Select
        End Sub

        ''' <summary>パラメータ項目名</summary>
        Public Function GetDataName(ByVal index As Integer) As String Implements IFigure.GetDataName
            Select Case index
                ' The flag label is fixed text, while the coordinate labels come from the message
                ' file.
                Case 0 : Return "OR/NOT"
                Case 1 : Return AppFrameLib.MessageManager.GetText(MSGFILE, "FigureAssignBox1")
                Case 2 : Return AppFrameLib.MessageManager.GetText(MSGFILE, "FigureAssignBox2")
                Case 3 : Return AppFrameLib.MessageManager.GetText(MSGFILE, "FigureAssignBox3")
                Case 4 : Return AppFrameLib.MessageManager.GetText(MSGFILE, "FigureAssignBox4")
                Case Else
                    Return ""
            End Select
        End Function

        Public ReadOnly Property Name() As String Implements IFigure.Name
            Get
                Return AppFrameLib.MessageManager.GetText(MSGFILE, "FIG_BOX")
            End Get
        End Property

    End Class

    ''' <summary>
    ''' 楕円定義
    ''' </summary>
    ''' <remarks></remarks>
    Friend Class ELLIPSE
        Implements IFigure

        Private m_orNot As String = "OR"
        Private m_cx As String = ""
        Private m_cy As String = ""
        Private m_rx As String = ""
        Private m_ry As String = ""

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>コンストラクタ</summary>
        Public Sub New(ByVal assignedQueue As Queue(Of String))

            ' Uses the same rule as Box: five tokens are needed (flag, CX, CY, RX, RY); otherwise
            ' the queue is cleared and the defaults are kept.
            If assignedQueue.Count < 5 Then
                assignedQueue.Clear()
                Return
            End If

            Me.m_orNot = assignedQueue.Dequeue
            Me.m_cx = assignedQueue.Dequeue
            Me.m_cy = assignedQueue.Dequeue
            Me.m_rx = assignedQueue.Dequeue
            Me.m_ry = assignedQueue.Dequeue
        End Sub


        ''' <summary>
        ''' 変数アサインのテキストに変換します。
        ''' </summary>
        ''' <returns></returns>
        Public Overrides Function ToString() As String
            ' Writes ELLIPSE,flag,CX,CY,RX,RY, for example ELLIPSE,OR,50,50,20,10, in the order
            ' the constructor reads it.
            Return String.Format("ELLIPSE,{0},{1},{2},{3},{4}", _
                                 Me.m_orNot, _
                                 Me.m_cx, _
                                 Me.m_cy, _
                                 Me.m_rx, _
                                 Me.m_ry)
        End Function

        Public ReadOnly Property DataCount() As Integer Implements IFigure.DataCount
            Get
                Return 5
            End Get
        End Property

        ''' <summary>パラメータ値取得</summary>
        ''' <param name="index">0:OR/NOT 1:CX 2:CY 3:RX 4:RY</param>
        Public Function GetDataVlue(ByVal index As Integer) As String Implements IFigure.GetDataVlue
            ' The indexes match the constructor's token order: 0 flag, 1 CX, 2 CY, 3 RX, 4 RY.
            Select Case index
                Case 0 : Return Me.m_orNot
                Case 1 : Return Me.m_cx
                Case 2 : Return Me.m_cy
                Case 3 : Return Me.m_rx
                Case 4 : Return Me.m_ry
                Case Else
                    Return ""
            End Select
        End Function

        ''' <summary>パラメータ値設定</summary>
        ''' <param name="index">0:OR/NOT 1:CX 2:CY 3:RX 4:RY</param>
        Public Sub SetDataValue(ByVal index As Integer, ByVal value As String) Implements IFigure.SetDataValue
            Select Case index
                Case 0 : Me.m_orNot = value
                Case 1 : Me.m_cx = value
                Case 2 : Me.m_cy = value
                Case 3 : Me.m_rx = value
                Case 4 : Me.m_ry = value
            End Select
        End Sub

        ''' <summary>パラメータ項目名</summary>
        Public Function GetDataName(ByVal index As Integer) As String Implements IFigure.GetDataName
            Select Case index
                Case 0 : Return "OR/NOT"
                Case 1 : Return AppFrameLib.MessageManager.GetText(MSGFILE, "FigureAssignEllipse1")
                Case 2 : Return AppFrameLib.MessageManager.GetText(MSGFILE, "FigureAssignEllipse2")
                Case 3 : Return AppFrameLib.MessageManager.GetText(MSGFILE, "FigureAssignEllipse3")
                Case 4 : Return AppFrameLib.MessageManager.GetText(MSGFILE, "FigureAssignEllipse4")
                Case Else
                    Return ""
            End Select
        End Function

        Public ReadOnly Property Name() As String Implements IFigure.Name
            Get
                Return AppFrameLib.MessageManager.GetText(MSGFILE, "FIG_ELLIPSE")
            End Get
        End Property

    End Class

    ''' <summary>
    ''' 円定義
    ''' </summary>
    ''' <remarks></remarks>
    Friend Class CIRCLE
        Implements IFigure
        Private m_orNot As String = "OR"
        Private m_cx As String = ""
        Private m_cy As String = ""
        Private m_r As String = ""

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>コンストラクタ</summary>
        Public Sub New(ByVal assignedQueue As Queue(Of String))

            ' A circle takes four tokens, one fewer than the other shapes, so this check is
            ' against 4 rather than 5.
            If assignedQueue.Count < 4 Then
                assignedQueue.Clear()
                Return
            End If

            Me.m_orNot = assignedQueue.Dequeue
            Me.m_cx = assignedQueue.Dequeue
            Me.m_cy = assignedQueue.Dequeue
            Me.m_r = assignedQueue.Dequeue
        End Sub

        ''' <summary>
        ''' 変数アサインのテキストに変換します。
        ''' </summary>
        ''' <returns></returns>
        Public Overrides Function ToString() As String
            ' Writes CIRCLE,flag,CX,CY,R, for example CIRCLE,NOT,100,80,15.
            Return String.Format("CIRCLE,{0},{1},{2},{3}", _
                                 m_orNot, _
                                 m_cx, _
                                 m_cy, _
                                 m_r)
        End Function

        Public ReadOnly Property DataCount() As Integer Implements IFigure.DataCount
            Get
                ' Gives four rows, matching indexes 0 to 3 below. Index 4 falls through to the
                ' empty default.
                Return 4
            End Get
        End Property

        ''' <summary>パラメータ値取得</summary>
        ''' <param name="index">0:OR/NOT 1:CX 2:CY 3:R</param>
        Public Function GetDataVlue(ByVal index As Integer) As String Implements IFigure.GetDataVlue
            Select Case index
                Case 0 : Return Me.m_orNot
                Case 1 : Return Me.m_cx
                Case 2 : Return Me.m_cy
                Case 3 : Return Me.m_r
                Case Else
                    Return ""
            End Select
        End Function

        ''' <summary>パラメータ値設定</summary>
        ''' <param name="index">0:OR/NOT 1:CX 2:CY 3:R</param>
        Public Sub SetDataValue(ByVal index As Integer, ByVal value As String) Implements IFigure.SetDataValue
            Select Case index
                Case 0 : Me.m_orNot = value
                Case 1 : Me.m_cx = value
                Case 2 : Me.m_cy = value
                Case 3 : Me.m_r = value
            End Select
        End Sub

        ''' <summary>パラメータ項目名</summary>
        Public Function GetDataName(ByVal index As Integer) As String Implements IFigure.GetDataName
            Select Case index
                Case 0 : Return "OR/NOT"
                Case 1 : Return AppFrameLib.MessageManager.GetText(MSGFILE, "FigureAssignCircle1")
                Case 2 : Return AppFrameLib.MessageManager.GetText(MSGFILE, "FigureAssignCircle2")
                Case 3 : Return AppFrameLib.MessageManager.GetText(MSGFILE, "FigureAssignCircle3")
                Case Else
                    Return ""
            End Select
        End Function
        Public ReadOnly Property Name() As String Implements IFigure.Name
            Get
                Return AppFrameLib.MessageManager.GetText(MSGFILE, "FIG_CIRCLE")
            End Get
        End Property

    End Class


    ''' <summary>
    ''' 円定義W（ズレ量+-付き）
    ''' </summary>
    ''' <remarks></remarks>
    Friend Class CIRCLEW
        Implements IFigure

        Private m_orNot As String = "OR"
        Private m_cx As String = ""
        Private m_cy As String = ""
        Private m_r As String = ""
        Private m_w As String = ""

        ''' <summary>
        ''' コンストラクタ
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>コンストラクタ</summary>
        Public Sub New(ByVal assignedQueue As Queue(Of String))

            ' Needs five tokens, the circle's four plus W; otherwise the queue is cleared and the
            ' defaults are kept.
            If assignedQueue.Count < 5 Then
                assignedQueue.Clear()
                Return
            End If

            Me.m_orNot = assignedQueue.Dequeue
            Me.m_cx = assignedQueue.Dequeue
            Me.m_cy = assignedQueue.Dequeue
            Me.m_r = assignedQueue.Dequeue
            Me.m_w = assignedQueue.Dequeue

        End Sub

        ''' <summary>
        ''' 変数アサインのテキストに変換します。
        ''' </summary>
        ''' <returns></returns>
        Public Overrides Function ToString() As String
            ' Writes CIRCLEW,flag,CX,CY,R,W. The extra W field is what sets this layout apart from
            ' CIRCLE.
            Return String.Format("CIRCLEW,{0},{1},{2},{3},{4}", _
                                 m_orNot, _
                                 m_cx, _
                                 m_cy, _
                                 m_r, _
                                 m_w)
        End Function

        Public ReadOnly Property DataCount() As Integer Implements IFigure.DataCount
            Get
                Return 5
            End Get
        End Property

        ''' <summary>パラメータ値取得</summary>
        ''' <param name="index">0:OR/NOT 1:CX 2:CY 3:R 4:W</param>
        Public Function GetDataVlue(ByVal index As Integer) As String Implements IFigure.GetDataVlue
            Select Case index
                Case 0 : Return Me.m_orNot
                Case 1 : Return Me.m_cx
                Case 2 : Return Me.m_cy
                Case 3 : Return Me.m_r
                ' Index 4 holds W, which is why DataCount is 5 here against 4 for CIRCLE.
                Case 4 : Return Me.m_w
                Case Else
                    Return ""
            End Select
        End Function

        ''' <summary>パラメータ値設定</summary>
        ''' <param name="index">0:OR/NOT 1:CX 2:CY 3:R 4:W</param>
        Public Sub SetDataValue(ByVal index As Integer, ByVal value As String) Implements IFigure.SetDataValue
            Select Case index
                Case 0 : Me.m_orNot = value
                Case 1 : Me.m_cx = value
                Case 2 : Me.m_cy = value
                Case 3 : Me.m_r = value
                Case 4 : Me.m_w = value
            End Select
        End Sub

        ''' <summary>パラメータ項目名</summary>
        Public Function GetDataName(ByVal index As Integer) As String Implements IFigure.GetDataName
            Select Case index
                Case 0 : Return "OR/NOT"
                Case 1 : Return AppFrameLib.MessageManager.GetText(MSGFILE, "FigureAssignCircleW1")
                Case 2 : Return AppFrameLib.MessageManager.GetText(MSGFILE, "FigureAssignCircleW2")
                Case 3 : Return AppFrameLib.MessageManager.GetText(MSGFILE, "FigureAssignCircleW3")
                Case 4 : Return AppFrameLib.MessageManager.GetText(MSGFILE, "FigureAssignCircleW4")
                Case Else
                    Return ""
            End Select
        End Function

        Public ReadOnly Property Name() As String Implements IFigure.Name
            Get
                Return AppFrameLib.MessageManager.GetText(MSGFILE, "FIG_CIRCLEW")
            End Get
        End Property

    End Class

    ''' <summary>
    ''' 図形インターフェース
    ''' </summary>
    Friend Interface IFigure
        ''' <summary>図形表示項目名</summary>
        ReadOnly Property Name() As String
        ''' <summary>パラメータ項目数</summary>
        ReadOnly Property DataCount() As Integer
        ''' <summary>パラメータ値取得</summary>
        Function GetDataVlue(ByVal index As Integer) As String
        ''' <summary>パラメータ項目名取得</summary>
        Function GetDataName(ByVal index As Integer) As String
        ''' <summary>パラメータ値設定</summary>
        Sub SetDataValue(ByVal index As Integer, ByVal value As String)
    End Interface

End Class
End Namespace
