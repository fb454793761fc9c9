''' <summary>
''' Edits the per-element values of one array variable in a two-column grid, which callers show
''' modally through the interface's ShowDialog. The constructor copies each element name and its
''' current value into its own row. The validating handler rejects value cells whose text the
''' variable's type cannot parse. OK writes every row back into the variable, while Cancel writes
''' nothing. The suspend flag is raised while the constructor fills the grid, so validation ignores
''' those assignments.
''' </summary>
Public Class ArrayValueSetForm
    Implements IValueSetForm

#Region "メンバー変数"

    Private m_isSuspend As Boolean = False
    Private m_variable As VariableManager.Variable = Nothing

#End Region


#Region "コンストラクタ"
    Public Sub New(ByVal variable As VariableManager.Variable)

        ' この呼び出しはデザイナで必要です。
        InitializeComponent()

        ' この呼び出しは FZ_PanDAForm を介してのみ行うこと 
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable


        Me.colValue.MaxInputLength = 4095

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        m_variable = variable

        Dim elements() As String = m_variable.ElementStrings
        SetMessageText()

        m_isSuspend = True
        ' Gives one row per element in ElementStrings order, so row i always pairs with
        ' elements(i), both here and when OK writes the rows back.
        dgvVarValue.RowCount = elements.Length
        For index As Integer = 0 To elements.Length - 1
            dgvVarValue.Rows(index).Cells(colElement.Index).Value = elements(index)
            dgvVarValue.Rows(index).Cells(colValue.Index).Value = m_variable.Value(elements(index))
        Next
        m_isSuspend = False
    End Sub

    Private Sub SetMessageText()
        Me.Text = String.Format(MessageMgr.GetText("ValueSetTitle"), m_variable.Type.DisplayName)
        lblFind.Text = MessageMgr.GetText("ArrayValueText")
        btnFind.Text = MessageMgr.GetText("ArrayValueMove")
        colElement.HeaderText = MessageMgr.GetText("ArrayValueElem")

        colValue.HeaderText = MessageMgr.GetText("ArrayValueValue")

        btnOk.Text = MessageMgr.GetText("MenuOK")
        btnCancel.Text = MessageMgr.GetText("MenuCancel")
    End Sub
#End Region


    Public Overloads Function ShowDialog() As System.Windows.Forms.DialogResult Implements IValueSetForm.ShowDialog
        Return MyBase.ShowDialog()
    End Function

    Private Sub dgvVarValue_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvVarValue.CellValidating

        If m_isSuspend = True Then
            Return
        End If

        If e.ColumnIndex < 0 Then
            Return
        End If

        If e.ColumnIndex >= dgvVarValue.Columns.Count Then
            Return
        End If

        If e.RowIndex < 0 Then
            Return
        End If

        If e.RowIndex >= dgvVarValue.RowCount Then
            Return
        End If

        ' Only a cell the user is actually editing is checked. Leaving an untouched cell passes,
        ' even if its stored value would not parse.
        If dgvVarValue(e.ColumnIndex, e.RowIndex).IsInEditMode = False Then
            Return
        End If

        Select Case e.ColumnIndex
            Case colValue.Index

                ' Setting e.Cancel keeps focus in the cell, so the user must type parsable text or
                ' cancel the edit before moving on.
                If m_variable.Type.CanParse(e.FormattedValue.ToString()) = False Then
                    MessageMgr.ShowWarnningDialog(Me, "MessageErrorParse", "MessageErrorTitle")
                    e.Cancel = True
                End If
        End Select

    End Sub

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click

        Dim findElement As String = skbFind.TextString

        For index As Integer = 0 To dgvVarValue.Rows.Count - 1
            ' The match is case-insensitive and on the whole element name. The first matching
            ' row's value cell becomes current; with no match, the current cell stays where it
            ' was.
            If String.Compare(findElement, CType(dgvVarValue.Rows(index).Cells(colElement.Index).Value, String), True) = 0 Then
                dgvVarValue.CurrentCell = dgvVarValue.Rows(index).Cells(colValue.Index)
                Return
            End If
        Next

    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click

        For i As Integer = 0 To dgvVarValue.Rows.Count - 1
            Dim value As String = CType(dgvVarValue.Rows.Item(i).Cells(colValue.Index).Value, String)
            ' A cleared or never-set cell reads as Nothing, so it is stored as an empty string
            ' instead.
            If value Is Nothing Then
                value = ""
            End If
            Dim element As String = CType(dgvVarValue.Rows.Item(i).Cells(colElement.Index).Value, String)

            ' Every row is written back, edited or not, keyed by the element name in its first
            ' column.
            m_variable.Value(element) = value
        Next

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

End Class
