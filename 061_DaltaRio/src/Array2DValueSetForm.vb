' Shows the current element values of a one- or two-dimensional array variable in an editable grid
' and writes the edits back into that variable. Each cell is addressed by an index string built
' from one format, "r" or "r,c", which serves both as the key into the variable's Value and as
' header text. The constructor fills every cell from the variable, validation rejects text the
' variable's type cannot parse, and only OK copies the grid back, so Cancel leaves the variable
' unchanged.
Imports VariableManager

Public Class Array2DValueSetForm
    Implements IValueSetForm
    Private m_isSuspend As Boolean = False
    ''' <summary>
    ''' The variable is edited in place, so the caller's object holds the new values after OK.
    ''' </summary>
    Private m_variable As Variable = Nothing
    Private m_elemFormat As String = ""


    Public Sub New(ByVal variable As Variable)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable

        ' InitializeComponent() 呼び出しの後で初期化処理を追加します。
        m_variable = variable

        Dim colcount As Integer = 0

        ' The row count comes from Elements(0) and, for two dimensions, the column count from
        ' Element(1). For any other value of Dimensition no columns are created.
        Select Case variable.Dimensition
            Case 1
                m_elemFormat = "{0}"
                colcount = 1
            Case 2
                m_elemFormat = "{0},{1}"
                colcount = variable.Element(1)
        End Select

        Me.dgvArrayValue.ColumnCount = colcount
        For index As Integer = 0 To colcount - 1
            CType(Me.dgvArrayValue.Columns.Item(index), DataGridViewTextBoxColumn).MaxInputLength = 4095
            Me.dgvArrayValue.Columns.Item(index).HeaderText = String.Format(m_elemFormat, 0, index)
            Me.dgvArrayValue.Columns.Item(index).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            Me.dgvArrayValue.Columns.Item(index).SortMode = DataGridViewColumnSortMode.NotSortable
            Me.dgvArrayValue.Columns.Item(index).Width = 60
        Next


        Me.dgvArrayValue.RowCount = m_variable.Elements(0)
        For index As Integer = 0 To dgvArrayValue.RowCount - 1
            Me.dgvArrayValue.Rows.Item(index).HeaderCell.Value = String.Format(m_elemFormat, index, 0)
            Me.dgvArrayValue.Rows.Item(index).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Next


        For rowindex As Integer = 0 To Me.dgvArrayValue.RowCount - 1
            For colindex As Integer = 0 To Me.dgvArrayValue.ColumnCount - 1
                ' For a 2D variable, the cell in row 1, column 2 reads Value("1,2"); for 1D, the
                ' "{0}" format drops the column index and the key is just "1".
                Me.dgvArrayValue.Rows.Item(rowindex).Cells.Item(colindex).Value = m_variable.Value(String.Format(m_elemFormat, rowindex, colindex))
            Next
        Next

        SetMessageText()
    End Sub

    Private Sub SetMessageText()
        Me.Text = String.Format(MessageMgr.GetText("ValueSetTitle"), m_variable.Type.DisplayName)
        Me.btnOk.Text = MessageMgr.GetText("MenuOK")
        Me.btnCancel.Text = MessageMgr.GetText("MenuCancel")
    End Sub

    Public Shadows Function ShowDialog() As System.Windows.Forms.DialogResult Implements IValueSetForm.ShowDialog
        Return MyBase.ShowDialog()
    End Function

    Private Sub dgvArrayValue_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvArrayValue.CellValidating
        If m_isSuspend = True Then Return
        If 0 <= e.ColumnIndex Then
            If e.ColumnIndex >= Me.dgvArrayValue.Columns.Count Then Return
            If e.RowIndex < 0 Then Return
            If e.RowIndex >= Me.dgvArrayValue.RowCount Then Return
            ' Cells not in edit mode are skipped, so values loaded by the constructor pass without
            ' a check.
            If Me.dgvArrayValue.Item(e.ColumnIndex, e.RowIndex).IsInEditMode = False Then Return

            ' Unlike the initial-value form, commas are not refused here, because each cell is
            ' stored under its own key rather than joined into one string.
            If (m_variable.Type.CanParse(e.FormattedValue.ToString) = False) Then
                MessageMgr.ShowWarnningDialog(Me, "MessageErrorParse", "MessageErrorTitle")
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        For rowindex As Integer = 0 To Me.dgvArrayValue.RowCount - 1
            For colindex As Integer = 0 To Me.dgvArrayValue.ColumnCount - 1
                Dim val As String = CStr(Me.dgvArrayValue.Rows.Item(rowindex).Cells.Item(colindex).Value)
                ' Empty cells are written back as empty strings rather than Nothing.
                If val Is Nothing Then val = ""
                m_variable.Value(String.Format(m_elemFormat, rowindex, colindex)) = val
            Next
        Next

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' A FillWeight of 1 instead of the default 100 keeps the grid's total fill weight below its
    ''' 65535 limit when a variable has many columns.
    ''' </summary>
    Private Sub dgvArrayValue_ColumnAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles dgvArrayValue.ColumnAdded
        e.Column.FillWeight = 1.0F
    End Sub

    ''' <summary>
    ''' Opens the screen keyboard so that values can be typed without a physical keyboard.
    ''' </summary>
    Private Sub btnKeybord_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnKeybord.Click
        FZ_CustomControl.ScreenKeyboard.Show()
    End Sub
End Class
