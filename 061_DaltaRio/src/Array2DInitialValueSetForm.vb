' Builds an editable grid for choosing the initial value of a one- or two-dimensional array type
' and turns it into one comma-separated string. The constructor sizes the grid from the element
' counts, labels rows and columns with index text, and spreads the incoming string over the cells
' row by row. Each cell edit is checked against the type before it is accepted, and OK joins the
' cells back in the same row-major order into the value read through InitialValue.
Imports VariableManager

Public Class Array2DInitialValueSetForm
    Implements IInitialValueSetForm
    Private m_isSuspend As Boolean = False
    Private m_type As VariableType = Nothing
    Private m_initialValue As String = ""
    Private m_elemFormat As String = ""
    Private m_elements() As Integer

    ''' <summary>
    ''' The first entry of elements is the row count and, for two dimensions, the second is the
    ''' column count, so a one-dimensional array becomes a single column. For any other length of
    ''' elements no columns are created.
    ''' </summary>
    Public Sub New(ByVal type As VariableType, ByVal elements() As Integer, ByVal initialValue As String)
        InitializeComponent()
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable

        m_type = type

        Dim colcount As Integer = 0

        Select Case elements.Length
            Case 1
                m_elemFormat = "{0}"
                colcount = 1
            Case 2
                m_elemFormat = "{0},{1}"
                colcount = elements(1)
        End Select

        Me.dgvArrayValue.ColumnCount = colcount
        For index As Integer = 0 To colcount - 1
            CType(Me.dgvArrayValue.Columns.Item(index), DataGridViewTextBoxColumn).MaxInputLength = 4095
            ' Headers show the index of the first cell in each column, so column 2 of a 2D grid
            ' reads "0,2" while a 1D grid's only column reads "0"; row headers below do the same
            ' with the row index.
            Me.dgvArrayValue.Columns.Item(index).HeaderText = String.Format(m_elemFormat, 0, index)
            Me.dgvArrayValue.Columns.Item(index).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
            Me.dgvArrayValue.Columns.Item(index).SortMode = DataGridViewColumnSortMode.NotSortable
            Me.dgvArrayValue.Columns.Item(index).Width = 60
        Next


        Me.dgvArrayValue.RowCount = elements(0)
        For index As Integer = 0 To dgvArrayValue.RowCount - 1
            Me.dgvArrayValue.Rows.Item(index).HeaderCell.Value = String.Format(m_elemFormat, index, 0)
            Me.dgvArrayValue.Rows.Item(index).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
        Next

        Dim count As Integer = 0
        Dim initVal As String = initialValue
        ' Values are laid out row-major: for a 2x3 grid, "1,2,3,4" fills row 0 with 1, 2 and 3,
        ' puts 4 in the first cell of row 1 and leaves the rest empty. Values beyond the number of
        ' cells are ignored.
        Dim valuestr() As String = Split(initVal, ",")
        For rowindex As Integer = 0 To Me.dgvArrayValue.RowCount - 1
            For colindex As Integer = 0 To Me.dgvArrayValue.ColumnCount - 1
                ' Once the values run out, the inner loop ends at once on every remaining row, so
                ' no cell past the last value is touched.
                If valuestr.Length <= count Then Exit For
                Me.dgvArrayValue.Rows.Item(rowindex).Cells.Item(colindex).Value = valuestr(count)
                count += 1
            Next
        Next

        SetMessageText()
    End Sub

    Private Sub SetMessageText()
        Me.Text = String.Format(MessageMgr.GetText("ValueInitSetTitle"), m_type.DisplayName)
        Me.btnOk.Text = MessageMgr.GetText("MenuOK")
        Me.btnCancel.Text = MessageMgr.GetText("MenuCancel")
    End Sub


    ''' <summary>
    ''' Shadows the form's ShowDialog so that the interface member opens this form modally.
    ''' </summary>
    Public Shadows Function ShowDialog() As System.Windows.Forms.DialogResult Implements IInitialValueSetForm.ShowDialog
        Return MyBase.ShowDialog()
    End Function

    Private Sub dgvArrayValue_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvArrayValue.CellValidating
        If m_isSuspend = True Then Return
        If 0 <= e.ColumnIndex Then
            If e.ColumnIndex >= Me.dgvArrayValue.Columns.Count Then Return
            If e.RowIndex < 0 Then Return
            If e.RowIndex >= Me.dgvArrayValue.RowCount Then Return
            ' Only a cell the user is actually editing is checked, so values placed by the
            ' constructor are not rechecked.
            If Me.dgvArrayValue.Item(e.ColumnIndex, e.RowIndex).IsInEditMode = False Then Return

            ' Commas are refused because the stored value uses them to separate elements, and a
            ' value containing one would shift every later element when the string is split again.
            If m_type.CanParse(e.FormattedValue.ToString) = False OrElse e.FormattedValue.ToString.IndexOf(",") >= 0 Then
                MessageMgr.ShowWarnningDialog(Me, "MessageErrorParse", "MessageErrorTitle")
                e.Cancel = True
            End If
        End If
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim count As Integer = 0
        Dim initVal As String = ""
        Dim val As String = ""
        For rowindex As Integer = 0 To Me.dgvArrayValue.RowCount - 1
            For colindex As Integer = 0 To Me.dgvArrayValue.ColumnCount - 1
                val = CStr(Me.dgvArrayValue.Rows.Item(rowindex).Cells.Item(colindex).Value)
                If val Is Nothing Then val = ""
                initVal &= val & ","
            Next
        Next
        ' Trimming drops the separator after the last cell, but it also drops any trailing empty
        ' cells: cells "1", "" and "" give "1,,," and then "1".
        m_initialValue = initVal.TrimEnd(","c)

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public ReadOnly Property InitialValue() As String Implements IInitialValueSetForm.InitialValue
        Get
            Return m_initialValue
        End Get
    End Property

    ''' <summary>
    ''' A FillWeight of 1 instead of the default 100 keeps the grid's total fill weight below its
    ''' 65535 limit when an array has many columns.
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
