' Dialog for binding a setting either to a scene or system variable, with optional array element
' text, or to a plain integer, reported through IVariableAssign.AssignedVariable. The constructor
' parses the incoming text to pick the tab and preselect the matching row. It fills the grid with
' the variables whose scoped identifier matches a Like pattern and registers each one as a
' completion candidate. Entering a grid cell, editing the element text and accepting a completion
' each rewrite AssignedVariable, whose setter also refreshes the preview label. The filter button
' hides rows that fail a SearchExpression pattern and can record each new pattern in a history
' list supplied by the caller.
Imports AppFrameLib

Namespace Control
Public Class ValueVaribleAssignForm
    Inherits FZ_PanDAForm.FZ_PanDAForm
    Implements IVariableAssign

    ''' <summary>
    ''' Resource name passed to every MessageManager.GetText lookup in this form.
    ''' </summary>
    Private Const MSGFILE As String = "VariableManager"

    ''' <summary>
    ''' scopeFilter is a VB Like pattern tested against each variable's ScopedIdent; the default "*"
    ''' keeps every variable.
    ''' </summary>
    Public Sub New(assignedVariableText As String, Optional scopeFilter As String = "*")
        InitializeComponent()

        'フォームのボーダーを直す。Designer上でSizableにしてもこの状態になってしまう。
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable


        ' Assigning through the property stores the incoming text and updates the preview label
        ' before any row is selected.
        AssignedVariable = assignedVariableText
        '言語対応
        SetMessageText()

        '初期選択
        Dim itemSelected As Boolean = False

        '当該データはフォーマット文字列から調べる。
        Dim initialData As Variable = Nothing
        Dim num As Integer = 0
        ' Text that parses as an integer opens the numeric tab; anything else is treated as a
        ' variable reference, and a parse exception leaves no initial selection.
        Try
            If Integer.TryParse(assignedVariableText, num) Then
                tabDataKind.SelectedIndex = 1
                valValue.Value = num
            Else
                tabDataKind.SelectedIndex = 0
                initialData = Variable.Parse(assignedVariableText)
            End If
        Catch ex As Exception
            initialData = Nothing
        End Try

        If initialData IsNot Nothing Then
            ' The element part is taken from the original text so the preselected array index is
            ' kept in the box.
            txtArrayElement.Text = initialData.Type.GetVarElemTextFromIdent(assignedVariableText)
        Else
            txtArrayElement.Text = ""
        End If

        '変数を列挙
        Dim sceneVarMan = VariableManager.GetSceneVariableManager
        Dim systemVarMan = VariableManager.GetSystemVariableManager
        ' Row 0 is reserved for the "delete" entry: it never holds a Variable, so the formatting
        ' handler shows the delete text there and entering it clears the assignment.
        dgvVariableList.RowCount = 1 + sceneVarMan.Count + systemVarMan.Count

        ' index only advances for variables that pass the scope filter, so filtered-out variables
        ' leave no gaps.
        Dim index As Integer = 1
        dgvVariableList.SuspendLayout()

        For Each item As Variable In sceneVarMan.Variables
            If Not item.ScopedIdent Like scopeFilter Then Continue For

            Dim comment As String = MessageManager.ConvertToLocalizedText(item.Comment)
            dgvVariableList.Rows(index).Cells(colVariableIdent.Index).Value = item
            dgvVariableList.Rows(index).Cells(colScope.Index).Value = item.ScopeDisplayName
            dgvVariableList.Rows(index).Cells(colType.Index).Value = item.Type.DisplayName
            dgvVariableList.Rows(index).Cells(colComment.Index).Value = comment
            ' The identifier match ignores case; if several rows match, the last one wins.
            If initialData IsNot Nothing AndAlso
                String.Compare(item.ScopedIdent, initialData.ScopedIdent, True) = 0 Then
                m_selectedVar = item
                ' CellEnter is not yet attached here, so this selection does not overwrite the
                ' element text or AssignedVariable taken from the constructor argument.
                dgvVariableList.CurrentCell = dgvVariableList.Rows(index).Cells(colVariableIdent.Index)
            End If
            ' Completion candidates use the variable text with an empty element string, paired
            ' with the localized comment.
            popup.AddWord(New CandidateWord(item.ScopedDataText(item.EmptyElementString), comment))
            index += 1
        Next

        For Each item As Variable In systemVarMan.Variables
            If Not item.ScopedIdent Like scopeFilter Then Continue For

            Dim comment As String = MessageManager.ConvertToLocalizedText(item.Comment)
            dgvVariableList.Rows(index).Cells(colVariableIdent.Index).Value = item
            dgvVariableList.Rows(index).Cells(colScope.Index).Value = item.ScopeDisplayName
            dgvVariableList.Rows(index).Cells(colType.Index).Value = item.Type.DisplayName
            dgvVariableList.Rows(index).Cells(colComment.Index).Value = comment
            If initialData IsNot Nothing AndAlso
                String.Compare(item.ScopedIdent, initialData.ScopedIdent, True) = 0 Then
                m_selectedVar = item
                dgvVariableList.CurrentCell = dgvVariableList.Rows(index).Cells(colVariableIdent.Index)
            End If
            popup.AddWord(New CandidateWord(item.ScopedDataText(item.EmptyElementString), comment))
            index += 1
        Next

        ' Trims the rows allocated for variables that the scope filter skipped; for example, 5
        ' scene and 3 system variables with 6 passing give 9 allocated and 7 kept rows.
        dgvVariableList.RowCount = index

        dgvVariableList.ResumeLayout()

        ' Handlers are attached only after the grid and text box are filled, so initial setup
        ' raises none of them.
        AddHandler dgvVariableList.CellEnter, AddressOf dgvVariableList_CellEnter
        AddHandler dgvVariableList.CellFormatting, AddressOf dgvVariableList_CellFormatting
        AddHandler txtArrayElement.TextChanged, AddressOf txtArrayElement_TextChanged

    End Sub

    Private Sub SetMessageText()
        Me.Text = MessageManager.GetText(MSGFILE, "VariableAssignTitle")

        colVariableIdent.HeaderText = MessageManager.GetText(MSGFILE, "VarName")
        colScope.HeaderText = MessageManager.GetText(MSGFILE, "VariableAssignScope")
        colType.HeaderText = MessageManager.GetText(MSGFILE, "VarType")
        colComment.HeaderText = MessageManager.GetText(MSGFILE, "VarComment")

        lblArrayElement.Text = MessageManager.GetText(MSGFILE, "VariableAssignElement")

        btnOk.Text = MessageManager.GetText(MSGFILE, "MenuOK")
        btnCancel.Text = MessageManager.GetText(MSGFILE, "MenuCancel")

        btnFilter.Text = MessageManager.GetText(MSGFILE, "VariableFilterLabel")
        btnFilter.ToolTipText = MessageManager.GetText(MSGFILE, "VariableFilterLabel")
    End Sub

    ''' <summary>
    ''' In the variable tab the stored text is returned; in the numeric tab the current number is
    ''' returned as text, for example "42".
    ''' </summary>
    Public Property AssignedVariable As String Implements IVariableAssign.AssignedVariable
        Get
            Select Case tabDataKind.SelectedIndex
                Case 0  '変数設定ページ
                    Return m_assignedVariable
                Case 1  '数値設定ページ
                    Return valValue.Value.ToString
            End Select
            Return m_assignedVariable
        End Get
        Set(value As String)
            m_assignedVariable = value
            ' An empty value means the binding is removed, so the label shows the delete wording
            ' instead.
            If m_assignedVariable <> "" Then
                lblAssignText.Text = String.Format(MessageManager.GetText(MSGFILE, "VariableAssignSetting"), m_assignedVariable)
            Else
                lblAssignText.Text = String.Format(MessageManager.GetText(MSGFILE, "VariableAssignSetting"), MessageManager.GetText(MSGFILE, "VariableAssignDelete"))
            End If
        End Set
    End Property
    ''' <summary>
    ''' Last variable text written by the setter, including the element part.
    ''' </summary>
    Private m_assignedVariable As String = ""

    ''' <summary>
    ''' Variable of the row last entered; Nothing while the delete row is current or after a filter
    ''' is applied.
    ''' </summary>
    Private m_selectedVar As Variable = Nothing

    ''' <summary>
    ''' Last accepted filter pattern, offered as the starting text the next time the filter dialog
    ''' opens.
    ''' </summary>
    Private m_filter As String = ""

    ''' <summary>
    ''' List supplied by the caller and modified in place; while it is Nothing, no autocomplete is
    ''' offered and no history is kept.
    ''' </summary>
    Private m_filterHistory As List(Of String) = Nothing

    Public Property FilterHistory As List(Of String)
        Get
            Return m_filterHistory
        End Get
        Set(value As List(Of String))
            m_filterHistory = value
        End Set
    End Property

    Public Property ToolStripImageSize As Size
        Get
            Return Me.ToolStrip1.ImageScalingSize
        End Get
        Set(value As Size)
            ' AutoSize is switched off while the image size changes, then restored and the layout
            ' is performed again so the strip is resized for the new images.
            If Me.ToolStrip1.ImageScalingSize <> value Then
                Me.ToolStrip1.AutoSize = False
                Me.ToolStrip1.ImageScalingSize = value
                Me.ToolStrip1.AutoSize = True
                Me.ToolStrip1.PerformLayout()
            End If
        End Set
    End Property


    ''' <summary>
    ''' owner must be an IWin32Window or the cast throws; the DialogResult comes back as its integer
    ''' value, for example 1 for OK and 2 for Cancel.
    ''' </summary>
    Public Overloads Function ShowDialog(owner As Object) As Integer Implements IVariableAssign.ShowDialog
        Return CInt(Me.ShowDialog(DirectCast(owner, IWin32Window)))
    End Function

    Public Overloads Sub Dispose() Implements IVariableAssign.Dispose
        MyBase.Dispose()
    End Sub

    Private Sub btnOk_Click(sender As System.Object, e As System.EventArgs) Handles btnOk.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(sender As System.Object, e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub


    Private Sub dgvVariableList_CellEnter(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs)
        If TypeOf dgvVariableList.Rows(e.RowIndex).Cells(colVariableIdent.Index).Value Is Variable Then
            'ソート時に対応
            m_selectedVar = DirectCast(dgvVariableList.Rows(e.RowIndex).Cells(0).Value, Variable)

            ' Resetting the element text also raises TextChanged, which rebuilds AssignedVariable;
            ' the next line sets the same value explicitly.
            txtArrayElement.Text = m_selectedVar.EmptyElementString

            AssignedVariable = m_selectedVar.ScopedDataText(txtArrayElement.Text)

            ' Only array variables accept element text, so the box is disabled for scalars.
            If m_selectedVar.Type.IsArray Then
                txtArrayElement.Enabled = True
            Else
                txtArrayElement.Enabled = False
            End If
        Else
            ' The non-variable row is the delete entry, so entering it clears the binding.
            m_selectedVar = Nothing
            AssignedVariable = ""
            txtArrayElement.Enabled = False
        End If
    End Sub

    '解除用の文字列修正
    Private Sub dgvVariableList_CellFormatting(sender As System.Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs)
        Dim dgv = DirectCast(sender, DataGridView)
        If e.ColumnIndex = colVariableIdent.Index Then
            If TypeOf dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value Is Variable Then

                Dim item = DirectCast(dgv.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, Variable)

                ' The grid cell holds the Variable object itself; only its displayed text is
                ' replaced here, and the sort order follows that object.
                e.Value = item.ScopedIdentWithSize

                ' Variables whose scope is "SY" are drawn in red, all others in black.
                If item.Scope = "SY" Then
                    e.CellStyle.ForeColor = Color.Red
                Else
                    e.CellStyle.ForeColor = Color.Black
                End If
            Else
                e.Value = MessageManager.GetText(MSGFILE, "VariableAssignDelete")
            End If
            ' Marks the value as final so the grid does not apply its own conversion to the
            ' Variable object.
            e.FormattingApplied = True
        End If
    End Sub

    Private Sub txtArrayElement_TextChanged(sender As System.Object, e As System.EventArgs)
        ' With no variable selected, any element text yields an empty, delete-style assignment.
        If m_selectedVar IsNot Nothing Then
            AssignedVariable = m_selectedVar.ScopedDataText(txtArrayElement.Text)
        Else
            AssignedVariable = ""
        End If
    End Sub

    Private Sub btnKeybord_Click(sender As System.Object, e As System.EventArgs) Handles btnKeybord.Click
        FZ_CustomControl.ScreenKeyboard.Show()
        txtArrayElement.Focus()
    End Sub

    '該当の変数を絞り込む。
    Private Sub btnFilter_Click(sender As System.Object, e As System.EventArgs) Handles btnFilter.Click
        Dim desc As String = MessageManager.GetText(MSGFILE, "VariableFilterDescription1") + vbCrLf +
                            MessageManager.GetText(MSGFILE, "VariableFilterDescription2") + vbCrLf +
                            MessageManager.GetText(MSGFILE, "VariableFilterDescription3")
        Dim caption As String = MessageManager.GetText(MSGFILE, "VariableFilterTitle")
        Dim labelstr As String = MessageManager.GetText(MSGFILE, "VariableFilterLabel")
        ' The dialog opens with the previous filter; the validation handler keeps it open until
        ' the pattern is accepted.
        Using dlg As New StringSetForm(caption, labelstr, desc, m_filter)
            If m_filterHistory IsNot Nothing Then
                dlg.SetAutoComplate(m_filterHistory.ToArray)
            End If

            '正規表現として正しい書式かバリデーションを行う。
            AddHandler dlg.TextValidating, AddressOf Filter_TextValidating

            If dlg.ShowDialog(Me) = DialogResult.OK Then
                m_filter = dlg.TextString

                lblFilter.Text = m_filter
                If m_filter = "" Then
                    lblFilter.BackColor = Color.White
                Else
                    lblFilter.BackColor = Color.PaleTurquoise
                End If

                ' A pattern is added to the history only once, and an empty pattern is stored like
                ' any other.
                If m_filterHistory IsNot Nothing AndAlso m_filterHistory.Contains(m_filter) = False Then
                    m_filterHistory.Add(m_filter)
                End If

                For i = 0 To dgvVariableList.RowCount - 1
                    ' The delete row holds no Variable, so it stays visible whatever the filter
                    ' is.
                    If TypeOf dgvVariableList.Rows(i).Cells(colVariableIdent.Index).Value Is Variable Then
                        Dim item = DirectCast(dgvVariableList.Rows(i).Cells(colVariableIdent.Index).Value, Variable)
                        dgvVariableList.Rows(i).Visible = SearchExpression.IsMatch(item.ScopedIdent, lblFilter.Text)
                    End If
                Next

                ' Jumping to the delete row drops any selection that might now be hidden; the
                ' explicit reset below covers the case where that cell was already current and
                ' CellEnter does not fire.
                dgvVariableList.CurrentCell = dgvVariableList.Rows(0).Cells(0)
                m_selectedVar = Nothing
            End If

            '検証用イベントハンドラの破棄
            RemoveHandler dlg.TextValidating, AddressOf Filter_TextValidating
        End Using

    End Sub

    ''' <summary>
    ''' Rejects patterns that SearchExpression.CheckPattern refuses, showing an error and cancelling
    ''' so the filter dialog stays open.
    ''' </summary>
    Public Sub Filter_TextValidating(sender As Object, e As ValueChangeEventArgs)
        Dim result = SearchExpression.CheckPattern(e.NewValue)
        If result = False Then
            '検索パターンとしてエラー
            MessageDialog.ShowMessageDialog(Me, MessageManager.GetText(MSGFILE, "VariableFilterError"),
                                            MessageManager.GetText(MSGFILE, "ErrorTitle"),
                                            MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Completion popup whose candidate words are added once, in the constructor.
    ''' </summary>
    Private WithEvents popup As New IntellisenseForm

    Private Sub txtArrayElement_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtArrayElement.KeyPress
        ' Typing "." with at least two characters before the caret sends those two characters to
        ' the popup as the lookup key.
        If e.KeyChar = "."c AndAlso txtArrayElement.SelectionStart >= 2 Then
            Dim key = txtArrayElement.Text.Substring(txtArrayElement.SelectionStart - 2, 2)
            popup.ShowForm(Me, Me.PointToScreen(txtArrayElement.Location), key)
            ' When a candidate is accepted the typed dot is suppressed, because the inserted
            ' completion supplies the rest of the text.
            If popup.DialogResult = Windows.Forms.DialogResult.OK Then e.Handled = True

        End If
    End Sub

    Private Sub popup_CandidateDecided(sender As System.Object, e As CandidateEventArgs) Handles popup.CandidateDecided
        ' Only the part of the candidate beyond the typed input is inserted at the caret; for
        ' example, a 2-character input and a 6-character candidate insert the last 4 characters,
        ' replacing any selected text.
        txtArrayElement.SelectedText = e.ReturnValue.Substring(e.InputValue.Length)
    End Sub
End Class
End Namespace
