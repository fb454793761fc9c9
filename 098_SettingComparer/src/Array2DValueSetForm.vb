''' <summary>
''' Edits the values of a one- or two-dimensional variable in a grid, with one cell per element. The
''' constructor sizes the grid from the variable's dimensions and labels the row and column headers
''' with element indexes. It then loads each cell by reading the variable's Value under an index key
''' built from m_elemFormat. Each edited cell is checked against the variable's type. Only the OK
''' button writes every cell back through the same keys; Cancel closes without touching the
''' variable.
''' </summary>
Public Class Array2DValueSetForm
    Inherits FZ_PanDAForm.FZ_PanDAForm
    Implements IValueSetForm

    Private m_isSuspend As Boolean = False
    Private m_variable As VariableManager.Variable = Nothing
    ''' <summary>
    ''' Composite format that turns a row and column index into an element key and header text; for
    ''' example, "{0},{1}" gives "2,3" for row 2, column 3.
    ''' </summary>
    Private m_elemFormat As String = ""

    Public Sub New(ByVal variable As VariableManager.Variable)

        InitializeComponent()
        MyBase.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        m_variable = variable

        Dim colCnt As Integer = 0

        ' Any other dimension count leaves colCnt at 0, so the grid gets no columns.
        Select Case variable.Dimensition
            Case 1
                ' The format ignores the column argument, so row r maps to key "r".
                m_elemFormat = "{0}"
                colCnt = 1
            Case 2
                m_elemFormat = "{0},{1}"
                colCnt = variable.Element(1)
        End Select

        Me.dgvArrayValue.ColumnCount = colCnt
        For i As Integer = 0 To colCnt - 1
            CType(Me.dgvArrayValue.Columns(i), DataGridViewTextBoxColumn).MaxInputLength = 4095
            ' Column headers show the index pair for row 0, such as "0,4" for column 4 in two
            ' dimensions, or "0" for the single one-dimensional column.
            dgvArrayValue.Columns(i).HeaderText = String.Format(m_elemFormat, 0, i)
            dgvArrayValue.Columns(i).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            dgvArrayValue.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
            dgvArrayValue.Columns(i).Width = 60
        Next

        dgvArrayValue.RowCount = m_variable.Elements(0)
        For r As Integer = 0 To dgvArrayValue.RowCount - 1
            dgvArrayValue.Rows(r).HeaderCell.Value = String.Format(m_elemFormat, r, 0)
            dgvArrayValue.Rows(r).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Next

        For r As Integer = 0 To dgvArrayValue.RowCount - 1
            For c As Integer = 0 To dgvArrayValue.ColumnCount - 1
                dgvArrayValue.Rows(r).Cells(c).Value = m_variable.Value(String.Format(m_elemFormat, r, c))
            Next c
        Next r

        SetMessageText()

    End Sub

    Private Sub SetMessageText()

        MyBase.OpenTextData("SettingComparer")
        MyBase.Text = String.Format(MyBase.GetText("ValueSetTitle"), Me.m_variable.Type.DisplayName)
        Me.btnOk.Text = MyBase.GetText("MenuOK")
        Me.btnCancel.Text = MyBase.GetText("MenuCancel")

    End Sub

    Public Overloads Function ShowDialog() As System.Windows.Forms.DialogResult Implements IValueSetForm.ShowDialog
        Return MyBase.ShowDialog
    End Function

    Private Sub dgvArrayValue_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvArrayValue.CellValidating


        If Me.m_isSuspend = True Then Exit Sub

        If e.ColumnIndex < 0 Then Exit Sub
        If e.ColumnIndex >= Me.dgvArrayValue.Columns.Count Then Exit Sub
        If e.RowIndex < 0 Then Exit Sub
        If e.RowIndex >= Me.dgvArrayValue.RowCount Then Exit Sub

        ' Only cells being edited are parsed, so leaving an unchanged cell passes without a check.
        If Me.dgvArrayValue(e.ColumnIndex, e.RowIndex).IsInEditMode = False Then
            Exit Sub
        End If

        If m_variable.Type.CanParse(e.FormattedValue.ToString()) = False Then
            MessageMgr.ShowWarnningDialog(Me, "MessageErrorParse", "MessageErrorTitle")
            ' Cancelling keeps focus in the cell until its text parses as the variable's type.
            e.Cancel = True
        End If

    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim val As String

        For r As Integer = 0 To Me.dgvArrayValue.RowCount - 1
            For c As Integer = 0 To Me.dgvArrayValue.ColumnCount - 1
                val = CStr(Me.dgvArrayValue.Rows(r).Cells(c).Value)
                ' Empty cells hold Nothing, so an empty string is stored for them instead.
                If val Is Nothing Then val = ""
                m_variable.Value(String.Format(Me.m_elemFormat, r, c)) = val
            Next
        Next

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub dgvArrayValue_ColumnAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles dgvArrayValue.ColumnAdded
        ' A DataGridView rejects a total FillWeight over 65535. Keeping each column at 1 instead
        ' of the default 100 lets wide arrays add many columns.
        e.Column.FillWeight = 1.0F
    End Sub

    Private Sub btnKeybord_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnKeybord.Click
        FZ_CustomControl.ScreenKeyboard.Show()
    End Sub
End Class
