' Lets the user edit an array variable's initial value as one grid row per element, then returns
' it as a single comma-separated string. The constructor splits the incoming string into the value
' column. The validating handler rejects entries that cannot be parsed or that contain commas, and
' the OK handler joins the cells back together. Callers show the form through ShowDialog and then
' read InitialValue, which holds the joined text only after OK was pressed.
Imports VariableManager

Public Class ArrayInitialValueSetForm
    Inherits FZ_PanDAForm.FZ_PanDAForm
    Implements IInitialValueSetForm

    ''' <summary>
    ''' True while the constructor fills the grid, so CellValidating ignores the programmatic
    ''' writes.
    ''' </summary>
    Private m_isSuspend As Boolean = False
    Private m_type As VariableType = Nothing
    Private m_initialValue As String = ""
    Public Sub New(ByVal type As VariableType _
                 , ByVal elementStrings() As String _
                 , ByVal initialValue As String _
                 )

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        ' 値の入力欄を最大 4095 文字に設定
        colValue.MaxInputLength = &HFFF
        ' メッセージの設定
        m_type = type
        SetMessageText()
        m_isSuspend = True
        dgvVarValue.RowCount = elementStrings.Length
        ' Pieces map to rows by position. For example, "1,2" with three elements fills rows 0 and
        ' 1 and leaves row 2 blank, and any pieces beyond the element count are dropped.
        Dim initValueSplitter As String() = Split(initialValue, ",")

        For i As Integer = 0 To elementStrings.Length - 1
            dgvVarValue.Rows(i).Cells(colElement.Index).Value = elementStrings(i)
            If i < initValueSplitter.Length Then
                dgvVarValue.Rows(i).Cells(colValue.Index).Value = initValueSplitter(i)
            End If
        Next i
        m_isSuspend = False
    End Sub

    Private Sub SetMessageText()
        OpenTextData("SettingComparer")
        Text = String.Format(GetText("ValueInitSetTitle"), m_type.DisplayName)
        lblFind.Text = GetText("ArrayValueText")
        btnFind.Text = GetText("ArrayValueMove")
        colElement.HeaderText = GetText("ArrayValueElem")
        colValue.HeaderText = GetText("ArrayValueValue")
        btnOk.Text = GetText("MenuOK")
        btnCancel.Text = GetText("MenuCancel")
    End Sub

    Public Shadows Function ShowDialog() As System.Windows.Forms.DialogResult Implements IInitialValueSetForm.ShowDialog
        Return MyBase.ShowDialog()
    End Function

    Private Sub dgvVarValue_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvVarValue.CellValidating

        ' Only edits the user is making are checked, so out-of-range indexes and cells not in edit
        ' mode pass unchecked.
        If m_isSuspend Then
            Return
        End If
        If (e.ColumnIndex < 0) Then
            Return
        End If
        If (e.ColumnIndex >= dgvVarValue.Columns.Count) Then
            Return
        End If
        If (e.RowIndex < 0) Then
            Return
        End If
        If (e.RowIndex >= dgvVarValue.RowCount) Then
            Return
        End If
        If (Not dgvVarValue(e.ColumnIndex, e.RowIndex).IsInEditMode) Then
            Return
        End If

        Select Case e.ColumnIndex
            Case colValue.Index
                '値入力欄のバリデート
                If (Not m_type.CanParse(e.FormattedValue.ToString()) OrElse e.FormattedValue.ToString.IndexOf(",") >= 0) Then
                    '解析できない場合は警告ダイアログを表示
                    MessageMgr.ShowWarnningDialog(Me, "MessageErrorParse", "MessageErrorTitle")
                    ' A comma is refused even if the type can parse it, because it would split
                    ' into an extra element when btnOk_Click joins the values.
                    e.Cancel = True
                Else
                    Return
                End If
            Case Else
                Return
        End Select
    End Sub

    Private Sub btnFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFind.Click
        Dim findText As String = skbFind.TextString
        For i As Integer = 0 To dgvVarValue.Rows.Count - 1
            ' The element name must match the search text in full, ignoring case, and only the
            ' first matching row is selected.
            If (String.Compare(findText, CStr(dgvVarValue.Rows(i).Cells(colElement.Index).Value), True) = 0) Then
                dgvVarValue.CurrentCell = dgvVarValue.Rows(i).Cells(colValue.Index)
                Return
            End If
        Next i
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Dim result As String = ""
        For i As Integer = 0 To dgvVarValue.Rows.Count - 1
            result &= CStr(dgvVarValue.Rows(i).Cells(colValue.Index).Value) & ","
        Next i
        ' TrimEnd strips every trailing comma, so trailing blank cells disappear too: values "1",
        ' "", "" give "1,,," and then "1".
        m_initialValue = result.TrimEnd(","c)

        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' Remains an empty string unless OK was clicked.
    ''' </summary>
    Public ReadOnly Property InitialValue() As String Implements IInitialValueSetForm.InitialValue
        Get
            Return m_initialValue
        End Get
    End Property
End Class
