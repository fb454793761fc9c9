''' <summary>
''' Edits the initial value of a one- or two-dimensional array as a grid, with the value kept as one
''' comma-separated string laid out row by row. The constructor sizes the grid from the dimension
''' sizes, writes the headers and spreads the string over the cells. Cell validation rejects text
''' the variable type cannot parse, and any text that contains a comma, because a comma would shift
''' every later element. OK joins the cells back in the same row-major order into InitialValue,
''' which keeps its empty default if the dialog is cancelled.
''' </summary>
Public Class Array2DInitialValueSetForm
    Implements IInitialValueSetForm
    Public Sub New(ByVal type As VariableManager.VariableType, ByVal elements() As Integer, ByVal initialValue As String)

        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        Me.FormBorderStyle = FormBorderStyle.Sizable

        m_type = type

        Dim elemCount As Integer = 0

        ' With one dimension the grid is a single column of elements(0) rows; with two it has
        ' elements(0) rows and elements(1) columns, so {3,4} gives 3 rows by 4 columns.
        Select Case elements.Length
            Case 1
                m_elemFormat = "{0}"
                elemCount = 1
            Case 2
                m_elemFormat = "{0},{1}"
                elemCount = elements(1)
        End Select

        '列数設定
        dgvArrayValue.ColumnCount = elemCount

        'DataGridViewのヘッダー設定
        For i As Integer = 0 To elemCount - 1
            CType(Me.dgvArrayValue.Columns(i), DataGridViewTextBoxColumn).MaxInputLength = 4095
            ' Column headers use row 0, so in two dimensions column 2 reads "0,2"; in one
            ' dimension the single header reads "0".
            dgvArrayValue.Columns(i).HeaderText = String.Format(m_elemFormat, 0, i)
            dgvArrayValue.Columns(i).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvArrayValue.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            dgvArrayValue.Columns(i).Width = 60
        Next i

        '行数設定
        dgvArrayValue.RowCount = elements(0)

        '行名
        For j As Integer = 0 To dgvArrayValue.RowCount - 1
            ' Row headers use column 0, so row 1 reads "1,0" in two dimensions and "1" in one.
            dgvArrayValue.Rows(j).HeaderCell.Value = String.Format(m_elemFormat, j, 0)
            dgvArrayValue.Rows(j).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Next j

        '初期値設定
        Dim srcIndex As Integer = 0
        Dim store As String = initialValue
        ' For example, "1,2,3,4,5" on a 2x2 grid fills row 0 with 1,2 and row 1 with 3,4, and the
        ' fifth value is dropped; a shorter string leaves the remaining cells empty.
        Dim srcValue() As String = Split(store, ",")
        For j As Integer = 0 To dgvArrayValue.RowCount - 1
            For i As Integer = 0 To dgvArrayValue.ColumnCount - 1
                ' Exit For only leaves the column loop, but each later row also exits at once
                ' because srcIndex stops growing.
                If srcValue.Length <= srcIndex Then Exit For
                dgvArrayValue.Rows(j).Cells(i).Value = srcValue(srcIndex)
                srcIndex += 1
            Next i
        Next j

        SetMessageText()
    End Sub

    Private Sub SetMessageText()
        OpenTextData("SettingComparer")

        Me.Text = String.Format(GetText("ValueInitSetTitle"), m_type.DisplayName)

        btnOk.Text = GetText("MenuOK")
        btnCancel.Text = GetText("MenuCancel")
    End Sub

    Public Shadows Function ShowDialog() As System.Windows.Forms.DialogResult Implements IInitialValueSetForm.ShowDialog
        Return MyBase.ShowDialog
    End Function

    Private m_isSuspend As Boolean = False

    Private Sub dgvArrayValue_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvArrayValue.CellValidating
        If m_isSuspend Then
            Exit Sub
        End If

        ' Events for cells outside the current grid bounds are ignored.
        If e.ColumnIndex >= 0 Then
            If e.ColumnIndex >= dgvArrayValue.Columns.Count Then
                Exit Sub
            End If
            If e.RowIndex < 0 Then
                Exit Sub
            End If
            If e.RowIndex >= dgvArrayValue.RowCount Then
                Exit Sub
            End If

            '編集中以外は設定されないので編集中のみチェック
            If dgvArrayValue.Item(e.ColumnIndex, e.RowIndex).IsInEditMode = False Then Exit Sub


            '入力値が取りうる値かどうか
            If m_type.CanParse(e.FormattedValue.ToString) = False OrElse
                e.FormattedValue.ToString.IndexOf(",") >= 0 Then
                ' Setting e.Cancel keeps focus in the cell until the text is valid.
                MessageMgr.ShowWarnningDialog(Me, "MessageErrorParse", "MessageErrorTitle")

                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim srcIndex As Integer = 0
        Dim store As String = ""
        For j As Integer = 0 To dgvArrayValue.RowCount - 1
            For i As Integer = 0 To dgvArrayValue.ColumnCount - 1
                Dim dtext As String = CStr(dgvArrayValue.Rows(j).Cells(i).Value)
                ' Empty cells still take their slot, so cells 1, empty, 3, 4 give "1,,3,4".
                If dtext Is Nothing Then dtext = ""
                store &= dtext & ","
            Next
        Next
        ' TrimEnd strips every trailing comma, so trailing empty cells vanish: "1,2,," becomes
        ' "1,2", which reloads into the same cells.
        m_initialValue = store.TrimEnd(","c)

        MyBase.DialogResult = Windows.Forms.DialogResult.OK
        MyBase.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        MyBase.DialogResult = Windows.Forms.DialogResult.Cancel
        MyBase.Close()
    End Sub

    Private m_type As VariableManager.VariableType = Nothing
    Private m_initialValue As String = ""
    Private m_elemFormat As String = ""
    Private m_elements() As Integer

    Public ReadOnly Property InitialValue() As String Implements IInitialValueSetForm.InitialValue
        Get
            Return m_initialValue
        End Get
    End Property

    Private Sub dgvArrayValue_ColumnAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles dgvArrayValue.ColumnAdded
        ' The default weight is 100 and the grid caps the total at 65535, so a weight of 1 allows
        ' far more columns.
        e.Column.FillWeight = 1.0F
    End Sub

    Private Sub btnKeybord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKeybord.Click
        FZ_CustomControl.ScreenKeyboard.Show()
    End Sub
End Class
