' A dialog for choosing which scene or system variable a control binds to, and which array
' element, producing the identifier text in AssignedVariable. The constructor fills a grid with
' variables whose scoped identifier matches the scope pattern, starting at row 1, so row 0 holds
' no Variable and stands for removing the binding. Each listed variable is also added as a
' candidate to an autocomplete popup used in the element box. Entering a grid cell or editing the
' element box updates m_selectedVar and rebuilds AssignedVariable, whose setter refreshes the
' label showing the pending assignment. A filter button hides rows that fail a validated search
' expression and records new expressions in a history list supplied by the caller.
Imports System.Windows.Forms
Imports AppFrameLib
Imports VariableManager.Variable
Imports VariableManager.VariableType
Imports VariableManager.VariableManager

Namespace Control
''' <summary>Dialog that assign a variable to controls.</summary>
Public Class VariableAssignForm
    Inherits FZ_PanDAForm.FZ_PanDAForm
    Implements IVariableAssign

    ''' <summary>
    ''' Identifier text the dialog will return; an empty string makes the label show the delete
    ''' message instead of a name.
    ''' </summary>
    Private m_assignedVariable As String = ""  '自身がバインドしている変数
    ''' <summary>
    ''' Set when the constructor finds the row matching the current binding, replaced by CellEnter
    ''' and cleared by a filter change; the element box handler needs it to rebuild
    ''' AssignedVariable.
    ''' </summary>
    Private m_selectedVar As Variable = Nothing   '選択されている変数
    ''' <summary>
    ''' Starts empty and is passed as the initial text of the filter dialog each time it opens.
    ''' </summary>
    Private m_filter As String = ""      '表示する変数のフィルター

    ''' <summary>
    ''' Stays Nothing unless FilterHistory is set; when set, the caller's own list feeds
    ''' autocomplete and receives new filters.
    ''' </summary>
    Dim m_filterHistory As List(Of String) = Nothing
    Private Const MSGFILE = "VariableManager"

    Public Sub New(ByVal assignedVariable As String, _
                   Optional ByVal scopeFilter As String = "*")

        ' 設計者のサポートに必要です。
        InitializeComponent()

        ' 初期化を InitializeComponent() 呼び出しの後で追加します。
        MyBase.FormBorderStyle = FormBorderStyle.Sizable

        ' Assigned through the property so the assignment label is filled from the start.
        Me.AssignedVariable = assignedVariable
        SetMessageText()

        Dim sv As Variable = Nothing
        ' A binding that fails to parse is treated like no binding: the element box is emptied and
        ' no row is preselected.
        Try
            sv = Variable.Parse(assignedVariable)
        Catch ex As Exception
            sv = Nothing
        End Try
        If sv IsNot Nothing Then
            Me.txtArrayElement.Text = sv.Type.GetVarElemTextFromIdent(assignedVariable)
        Else
            Me.txtArrayElement.Text = ""
        End If

        Dim svm As VariableManager = GetSceneVariableManager()
        Dim sysvm As VariableManager = GetSystemVariableManager()
        ' Sized for the delete row plus every variable before filtering, then trimmed to the rows
        ' actually filled. Example: 5 scene and 3 system variables give 9 rows; if only 4 match,
        ' row ends at 5 and RowCount becomes 5.
        Me.dgvVariableList.RowCount = 1 + svm.Count + sysvm.Count
        Dim row As Integer = 1
        Me.dgvVariableList.SuspendLayout()
        For Each v As Variable In svm.Variables
            ' VB Like pattern matching; the default "*" lets every identifier through.
            If Not v.ScopedIdent Like scopeFilter Then
                Continue For
            End If
            Dim comment As String = MessageManager.ConvertToLocalizedText(v.Comment)
            Me.dgvVariableList.Rows(row).Cells(colVariableIdent.Index).Value = v
            Me.dgvVariableList.Rows(row).Cells(colScope.Index).Value = v.ScopeDisplayName
            Me.dgvVariableList.Rows(row).Cells(colType.Index).Value = v.Type.DisplayName
            Me.dgvVariableList.Rows(row).Cells(colComment.Index).Value = comment
            ' Case-insensitive match against the parsed binding; if several rows match, the last
            ' one stays selected.
            If sv IsNot Nothing AndAlso _
               String.Compare(v.ScopedIdent, sv.ScopedIdent, True) = 0 Then
                Me.m_selectedVar = v
                Me.dgvVariableList.CurrentCell = Me.dgvVariableList.Rows(row).Cells(colVariableIdent.Index)
            End If
            ' The popup candidate is the scoped text built with the variable's empty element
            ' string.
            popup.AddWord(New CandidateWord(v.ScopedDataText(v.EmptyElementString), comment))
            row += 1
        Next

        ' System variables follow the scene ones, continuing the same row counter.
        For Each v As Variable In sysvm.Variables
            If Not v.ScopedIdent Like scopeFilter Then
                Continue For
            End If
            Dim comment As String = MessageManager.ConvertToLocalizedText(v.Comment)
            Me.dgvVariableList.Rows(row).Cells(colVariableIdent.Index).Value = v
            Me.dgvVariableList.Rows(row).Cells(colScope.Index).Value = v.ScopeDisplayName
            Me.dgvVariableList.Rows(row).Cells(colType.Index).Value = v.Type.DisplayName
            Me.dgvVariableList.Rows(row).Cells(colComment.Index).Value = comment
            If sv IsNot Nothing AndAlso _
               String.Compare(v.ScopedIdent, sv.ScopedIdent, True) = 0 Then
                Me.m_selectedVar = v
                Me.dgvVariableList.CurrentCell = Me.dgvVariableList.Rows(row).Cells(colVariableIdent.Index)
            End If
            popup.AddWord(New CandidateWord(v.ScopedDataText(v.EmptyElementString), comment))
            row += 1
        Next

        Me.dgvVariableList.RowCount = row
        Me.dgvVariableList.ResumeLayout()

        ' Handlers are attached only after the grid and element box are filled, so setting
        ' CurrentCell and the element text above does not fire them and overwrite the given
        ' binding.
        AddHandler Me.dgvVariableList.CellEnter, AddressOf dgvVariableList_CellEnter
        AddHandler Me.dgvVariableList.CellFormatting, AddressOf dgvVariableList_CellFormatting
        AddHandler Me.txtArrayElement.TextChanged, AddressOf txtArrayElement_TextChanged
    End Sub

    ''' <summary>
    ''' All captions come from the VariableManager message file, so the form shows localized text.
    ''' </summary>
    Private Sub SetMessageText()
        Me.Text = MessageManager.GetText(MSGFILE, "VariableAssignTitle")

        Me.colVariableIdent.HeaderText = MessageManager.GetText(MSGFILE, "VarName")
        Me.colScope.HeaderText = MessageManager.GetText(MSGFILE, "VariableAssignScope")
        Me.colType.HeaderText = MessageManager.GetText(MSGFILE, "VarType")
        Me.colComment.HeaderText = MessageManager.GetText(MSGFILE, "VarComment")

        Me.lblArrayElement.Text = MessageManager.GetText(MSGFILE, "VariableAssignElement")
        Me.btnOk.Text = MessageManager.GetText(MSGFILE, "MenuOK")
        Me.btnCancel.Text = MessageManager.GetText(MSGFILE, "MenuCancel")

        Me.btnFilter.Text = MessageManager.GetText(MSGFILE, "VariableFilterLabel")
        Me.btnFilter.ToolTipText = MessageManager.GetText(MSGFILE, "VariableFilterLabel")
    End Sub

#Region "プロパティ"
    Public Property AssignedVariable() As String Implements IVariableAssign.AssignedVariable
        Get
            Return m_assignedVariable
        End Get
        Set(ByVal value As String)
            m_assignedVariable = value
            ' An empty binding is shown as the delete message inside the same format string.
            If m_assignedVariable <> "" Then
                Me.lblAssignText.Text = String.Format(MessageManager.GetText(MSGFILE, "VariableAssignSetting"), m_assignedVariable)
            Else
                Me.lblAssignText.Text = String.Format(MessageManager.GetText(MSGFILE, "VariableAssignSetting"), MessageManager.GetText(MSGFILE, "VariableAssignDelete"))
            End If
        End Set
    End Property

    ''' <summary>フィルター履歴を取得または設定します。</summary>
    Public Property FilterHistory() As System.Collections.Generic.List(Of System.String)
        Get
            Return m_filterHistory
        End Get
        Set(ByVal value As System.Collections.Generic.List(Of System.String))
            m_filterHistory = value
        End Set
    End Property

    ''' <summary>ツールバーのイメージサイズを取得または設定します。</summary>
    Public Property ToolStripImageSize() As System.Drawing.Size
        Get
            Return Me.ToolStrip1.ImageScalingSize
        End Get
        Set(ByVal value As System.Drawing.Size)
            ' The new size is set with AutoSize off, then AutoSize is restored and layout rerun so
            ' the strip resizes to the new images.
            If Me.ToolStrip1.ImageScalingSize <> value Then
                Me.ToolStrip1.AutoSize = False
                Me.ToolStrip1.ImageScalingSize = value
                Me.ToolStrip1.AutoSize = True
                Me.ToolStrip1.PerformLayout()
            End If
        End Set
    End Property
#End Region

#Region "メソッド"
    ''' <summary>
    ''' PanDAが対話ウィンドウを表示するときに呼んでいます<para></para>
    ''' 固定センテンス4.0変数管理でのメソッド<para></para>
    ''' </summary>
    ''' <param name="owner">ダイアログの親になるWin32オブジェクト</param>
    Public Shadows Function ShowDialog(owner As Object) As Integer Implements IVariableAssign.ShowDialog
        ' Shadows the base method so the interface can pass an untyped owner; the OK and Cancel
        ' buttons set the DialogResult that is returned as an Integer.
        Return MyBase.ShowDialog(owner)
    End Function

    Public Overloads Sub Dispose() Implements IVariableAssign.Dispose
        MyBase.Dispose()
    End Sub
#End Region

#Region "イベント処理"
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub dgvVariableList_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)
        ' Row 0 holds no Variable, so entering it clears the selection and empties
        ' AssignedVariable, meaning the binding is removed.
        If TypeOf Me.dgvVariableList.Rows(e.RowIndex).Cells(colVariableIdent.Index).Value Is Variable Then
            Me.m_selectedVar = Me.dgvVariableList.Rows(e.RowIndex).Cells(0).Value
            ' Resetting the element text raises TextChanged, which rebuilds AssignedVariable; the
            ' next line derives the same value directly from the box.
            Me.txtArrayElement.Text = Me.m_selectedVar.EmptyElementString
            Me.AssignedVariable = Me.m_selectedVar.ScopedDataText(Me.txtArrayElement.Text)
            ' The element box is editable only for array types.
            If Me.m_selectedVar.Type.IsArray Then
                Me.txtArrayElement.Enabled = True
            Else
                Me.txtArrayElement.Enabled = False
            End If
        Else
            Me.m_selectedVar = Nothing
            Me.AssignedVariable = ""
            Me.txtArrayElement.Enabled = False
        End If
    End Sub

    Private Sub dgvVariableList_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs)
        Dim dgv As DataGridView = DirectCast(sender, DataGridView)
        ' Only the identifier column gets custom text; other columns show the strings stored by
        ' the constructor.
        Select Case e.ColumnIndex
            Case Me.colVariableIdent.Index
                If TypeOf dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value Is Variable Then
                    Dim v As Variable = DirectCast(dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, Variable)
                    e.Value = v.ScopedIdentWithSize
                    ' Variables of scope "SY" are drawn in red, all others in black.
                    If v.Scope = "SY" Then
                        e.CellStyle.ForeColor = Drawing.Color.Red
                    Else
                        e.CellStyle.ForeColor = Drawing.Color.Black
                    End If
                Else
                    ' The cell with no Variable, row 0, shows the delete label.
                    e.Value = MessageManager.GetText(MSGFILE, "VariableAssignDelete")
                End If
                e.FormattingApplied = True

        End Select
    End Sub

    Private Sub txtArrayElement_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Without a selected variable any element text is ignored and the binding is emptied.
        If Me.m_selectedVar IsNot Nothing Then
            Me.AssignedVariable = Me.m_selectedVar.ScopedDataText(Me.txtArrayElement.Text)
        Else
            Me.AssignedVariable = ""
        End If
    End Sub

    ''' <summary>
    ''' Focus moves to the element box so on-screen keyboard input lands there.
    ''' </summary>
    Private Sub btnKeybord_Click(sender As Object, e As EventArgs) Handles btnKeybord.Click
        FZ_CustomControl.ScreenKeyboard.Show()
        txtArrayElement.Focus()
    End Sub

    Private Sub btnFilter_Click(sender As Object, e As EventArgs) Handles btnFilter.Click
        'フィルター式入力ダイアログ表示()
        Dim msg As String = MessageManager.GetText(MSGFILE, "VariableFilterDescription1") & vbCrLf & _
            MessageManager.GetText(MSGFILE, "VariableFilterDescription2") & vbCrLf & _
            MessageManager.GetText(MSGFILE, "VariableFilterDescription3")
        Dim title As String = MessageManager.GetText(MSGFILE, "VariableFilterTitle")
        Dim label As String = MessageManager.GetText(MSGFILE, "VariableFilterLabel")
        ' Prefilled with the current filter; the validating handler rejects bad patterns before OK
        ' is accepted.
        Using dialog As New StringSetForm(title, label, msg, m_filter)
            If m_filterHistory IsNot Nothing Then
                dialog.SetAutoComplate(m_filterHistory.ToArray())
            End If
            AddHandler dialog.TextValidating, AddressOf Filter_TextValidating
            Dim ret As DialogResult = dialog.ShowDialog(Me)
            'フィルター変更()
            If ret = Windows.Forms.DialogResult.OK Then
                m_filter = dialog.TextString
                Me.lblFilter.Text = m_filter
                If m_filter = "" Then
                    Me.lblFilter.BackColor = Color.White
                Else
                    Me.lblFilter.BackColor = Color.PaleTurquoise
                End If
                ' Filters already in the history are not added again.
                If m_filterHistory IsNot Nothing AndAlso Not m_filterHistory.Contains(m_filter) Then
                    'filter履歴に追加
                    m_filterHistory.Add(m_filter)
                End If
                ' Rows without a Variable, such as row 0, keep their visibility; each other row is
                ' matched against the new filter shown in lblFilter.
                For i As Integer = 0 To Me.dgvVariableList.RowCount - 1 Step 1
                    If TypeOf Me.dgvVariableList.Rows(i).Cells(colVariableIdent.Index).Value Is Variable Then
                        Dim v As Variable = DirectCast(Me.dgvVariableList.Rows(i).Cells(colVariableIdent.Index).Value, Variable)
                        Me.dgvVariableList.Rows(i).Visible = SearchExpression.IsMatch(v.ScopedIdent, lblFilter.Text)
                    End If
                Next i

                ' Row 0 is never hidden, so the current cell moves there in case the selected row
                ' was just hidden; the selection is also cleared explicitly.
                Me.dgvVariableList.CurrentCell = Me.dgvVariableList.Rows(0).Cells(0)
                m_selectedVar = Nothing
            End If
            ' Detached before the Using block disposes the dialog.
            RemoveHandler dialog.TextValidating, AddressOf Filter_TextValidating
        End Using
    End Sub

    ''' <summary>
    ''' Shows an error and sets e.Cancel when SearchExpression.CheckPattern rejects the new text.
    ''' </summary>
    Public Sub Filter_TextValidating(ByVal sender As Object, ByVal e As ValueChangeEventArgs)
        Dim isValid As Boolean = SearchExpression.CheckPattern(e.NewValue)
        If Not isValid Then
            MessageDialog.ShowMessageDialog(Me, MessageManager.GetText(MSGFILE, "VariableFilterError"), MessageManager.GetText(MSGFILE, "ErrorTitle"), _
                                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Filled with one candidate per listed variable in the constructor.
    ''' </summary>
    Private WithEvents popup As New IntellisenseForm

    Private Sub txtArrayElement_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtArrayElement.KeyPress
        'ピリオドなら２文字前を取り出してpopupへ送る
        If e.KeyChar = "."c AndAlso Me.txtArrayElement.SelectionStart >= 2 Then
            Dim keyword As String = Me.txtArrayElement.Text.Substring(Me.txtArrayElement.SelectionStart - 2, 2)
            popup.ShowForm(Me, Me.PointToScreen(txtArrayElement.Location), keyword)
            ' When a candidate was accepted, the typed period is suppressed because the inserted
            ' text replaces it.
            If popup.DialogResult = Windows.Forms.DialogResult.OK Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub popup_CandidateDecided(sender As Object, e As CandidateEventArgs) Handles popup.CandidateDecided
        ' Inserts at the caret only the part of the chosen candidate beyond the typed input.
        ' Example: input of length 2 and a candidate of length 6 insert the candidate's last 4
        ' characters.
        Me.txtArrayElement.SelectedText = e.ReturnValue.Substring(e.InputValue.Length)
    End Sub
#End Region

End Class
End Namespace
