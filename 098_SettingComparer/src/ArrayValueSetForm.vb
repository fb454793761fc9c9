' Shows a dialog with one grid row per element of a Variable, holding the element key and that
' element's current value, and writes the edited values back when OK is pressed. The constructor
' fills the grid while m_isSuspend is set, so CellValidating ignores the cell changes made during
' loading. After that, each value cell the user edits is checked with the variable type's
' CanParse, and focus stays in the cell until the text parses. The find button moves to the value
' cell of a matching element. Cancel closes without touching the variable.
Imports FZ_FormBase
Imports FZ_CustomControl
Imports FZ_PanDAForm
Imports VariableManager
Public Class ArrayValueSetForm
    Inherits FZ_PanDAForm.FZ_PanDAForm
    Implements IValueSetForm

    ''' <summary>
    ''' True only while the constructor populates the grid, so validation is skipped for those
    ''' changes.
    ''' </summary>
    Private m_isSuspend As Boolean = False
    Private m_variable As Variable = Nothing

    Public Sub New(ByVal variable As Variable)
        InitializeComponent()
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable

        colValue.MaxInputLength = 4095

        m_variable = variable
        Dim elements() As String = m_variable.ElementStrings

        ' Must follow the assignment of m_variable, because the title uses
        ' m_variable.Type.DisplayName.
        SetMessageText()
        m_isSuspend = True
        ' Setting RowCount first creates exactly one row per element, so the loop index addresses
        ' rows directly in ElementStrings order.
        dgvVarValue.RowCount = elements.Length
        For index As Integer = 0 To elements.Length - 1
            dgvVarValue.Rows(index).Cells(colElement.Index).Value = elements(index)
            dgvVarValue.Rows(index).Cells(colValue.Index).Value = m_variable.Value(elements(index))
        Next
        m_isSuspend = False

    End Sub

    Private Sub SetMessageText()
        Me.OpenTextData("SettingComparer")
        Me.Text = String.Format(Me.GetText("ValueSetTitle"), m_variable.Type.DisplayName)
        Me.lblFind.Text = Me.GetText("ArrayValueText")
        Me.btnFind.Text = Me.GetText("ArrayValueMove")
        Me.colElement.HeaderText = Me.GetText("ArrayValueElem")
        Me.colValue.HeaderText = Me.GetText("ArrayValueValue")

        Me.btnOk.Text = Me.GetText("MenuOK")
        Me.btnCancel.Text = Me.GetText("MenuCancel")
    End Sub


    Public Function ShowDialog() As System.Windows.Forms.DialogResult Implements IValueSetForm.ShowDialog
        Return MyBase.ShowDialog()
    End Function

    Private Sub dgvVarValue_CellValidating(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvVarValue.CellValidating
        If m_isSuspend Then Exit Sub

        ' Negative indices mean header cells, and the upper checks reject any index outside the
        ' grid.
        If e.ColumnIndex < 0 Then Exit Sub
        If e.ColumnIndex >= dgvVarValue.Columns.Count Then Exit Sub

        If e.RowIndex < 0 Then Exit Sub
        If e.RowIndex >= dgvVarValue.RowCount Then Exit Sub

        ' Only cells the user actually edited are parsed, so moving focus across untouched cells
        ' never raises the warning.
        If Not dgvVarValue(e.ColumnIndex, e.RowIndex).IsInEditMode Then Exit Sub

        Select Case e.ColumnIndex
            Case colValue.Index
                ' Only the value column is checked; setting e.Cancel keeps the edit open until
                ' CanParse accepts the text.
                If Not m_variable.Type.CanParse(e.FormattedValue.ToString) Then

                    MessageMgr.ShowWarnningDialog(Me, "MessageErrorParse", "MessageErrorTitle")
                    e.Cancel = True

                End If
        End Select
    End Sub

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        Dim findString As String = Me.skbFind.TextString

        For index As Integer = 0 To Me.dgvVarValue.Rows.Count - 1
            Dim targetString As String = CStr(Me.dgvVarValue.Rows(index).Cells(colElement.Index).Value)
            ' The comparison ignores case and returns at the first match, so later rows with the
            ' same element are never reached; with no match the current cell stays where it was.
            If String.Compare(findString, targetString, True) = 0 Then
                Me.dgvVarValue.CurrentCell = Me.dgvVarValue.Rows(index).Cells(colValue.Index)
                return
            End If
        Next
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        For index As Integer = 0 To Me.dgvVarValue.Rows.Count - 1
            Dim value As String = CStr(Me.dgvVarValue.Rows(index).Cells(colValue.Index).Value)
            ' An empty cell reads as Nothing and is stored as "".
            if value Is nothing then value = ""
            Dim element As String = CStr(Me.dgvVarValue.Rows(index).Cells(colElement.Index).Value)
            ' Every row is written back, including rows the user never edited.
            Me.m_variable.Value(element) = value
        Next
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
End Class
