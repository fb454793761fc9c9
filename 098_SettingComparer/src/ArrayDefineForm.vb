''' <summary>
''' Dialog for editing the size of each dimension of an array variable. The constructor fills one
''' grid row per dimension. The up and down buttons add trailing rows up to four or remove them down
''' to one. Cell validation rejects typed sizes outside 1 to 1024. OK rebuilds the size array from
''' the grid and accepts it only if the product of all sizes is between 1 and 10240. Callers read
''' Elements after the dialog closes.
''' </summary>
Public Class ArrayDefineForm

    Private m_isSuspend As Boolean = False
    Private m_elements() As Integer = Nothing
    Private m_varName As String

    Public Sub New(ByVal varName As String, ByVal elements() As Integer)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        m_varName = varName
        m_elements = elements
        SetMessageText()

        ' Validation is suspended while the constructor writes cells, so CellValidating ignores
        ' these programmatic values.
        m_isSuspend = True
        dgvDimension.RowCount = elements.Length
        For index As Integer = 0 To elements.Length - 1
            ' Row labels are 1-based, so index 0 is formatted with 1.
            dgvDimension.Rows(index).Cells(colLabel.Index).Value = String.Format(GetText("ArrayRowHeader"), index + 1)
            dgvDimension.Rows(index).Cells(colElement.Index).Value = elements(index).ToString()
        Next
        m_isSuspend = False
    End Sub

    Private Sub SetMessageText()
        OpenTextData("SettingComparer")
        Me.Text = m_varName + " : " + GetText("ArrayDefTitle")
        colElement.HeaderText = GetText("ArrayColunmHeader")
        btnOk.Text = GetText("MenuOK")
        btnCancel.Text = GetText("MenuCancel")
    End Sub

    Public ReadOnly Property Elements() As Integer()
        Get
            Return m_elements
        End Get
    End Property
    Private Sub btnUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUp.Click
        ' Stops adding at four dimensions. The new row starts at size 1, so the element total does
        ' not change.
        If dgvDimension.Rows.Count >= 4 Then
            Return
        End If
        dgvDimension.Rows.Add(String.Format(GetText("ArrayRowHeader"), dgvDimension.Rows.Count + 1), 1)
    End Sub

    Private Sub btnDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDown.Click
        ' The last row is never removed, so at least one dimension always remains.
        If dgvDimension.Rows.Count > 1 Then
            dgvDimension.Rows.RemoveAt(dgvDimension.Rows.Count - 1)
        End If
    End Sub

    Private Sub dgvDimension_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvDimension.CellValidating
        If m_isSuspend = True Then Return
        If e.ColumnIndex < 0 Then Return
        If e.ColumnIndex >= Me.dgvDimension.Columns.Count Then Return
        If e.RowIndex < 0 Then Return
        If e.RowIndex >= Me.dgvDimension.RowCount Then Return

        ' Only values typed into an active editor are checked. Other values are checked again when
        ' OK is pressed.
        If Me.dgvDimension(e.ColumnIndex, e.RowIndex).IsInEditMode = False Then
            'エディタがセットされていない時は、無効
            Return
        End If
        Dim num As Integer
        Select Case e.ColumnIndex
            Case colElement.Index
                'Elementの検査
                num = 0
                If Integer.TryParse(e.FormattedValue.ToString(), num) = False Then
                    MessageMgr.ShowWarnningDialog(Me, "ArrayDefTypeMissmatch", "MessageErrorTitle")
                    e.Cancel = True
                ElseIf num < 1 OrElse num > 1024 Then
                    MessageMgr.ShowWarnningDialog(Me, "ArrayDefTypeMissmatch", "MessageErrorTitle")
                    e.Cancel = True
                End If
        End Select

    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim totalElement As Integer = 1
        Dim elements() As Integer
        Try
            elements = New Integer(dgvDimension.Rows.Count - 1) {}
            For index As Integer = 0 To elements.Length - 1
                ' CInt throws on a value it cannot convert, and the Catch then shows the mismatch
                ' error and keeps the dialog open.
                elements(index) = CInt(dgvDimension.Rows(index).Cells(colElement.Index).Value)
                totalElement *= elements(index)
            Next
            m_elements = elements
        Catch ex As Exception
            MessageMgr.ShowErrorDialog(Me, "ArrayDefTypeMissmatch", "MessageErrorTitle")
            Return
        End Try

        ' For example, sizes 10 and 1024 give 10240 and are accepted, while 100 and 200 give 20000
        ' and are rejected.
        If totalElement > 10240 OrElse totalElement <= 0 Then
            MessageMgr.ShowErrorDialog(Me, "MessageErrorElement", "MessageErrorTitle")
            Return
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub btnKeybord_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnKeybord.Click
        FZ_CustomControl.ScreenKeyboard.Show()
    End Sub
End Class
