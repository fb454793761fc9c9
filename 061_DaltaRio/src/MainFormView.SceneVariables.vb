' Shows the scene variables and the unit flow held by the Presenter in the form's controls, and
' passes grid, button and menu actions back to the Presenter. The OnUpdate_ methods take a
' RefreshManager, read Presenter state and set grid contents, labels and Enabled/Checked flags.
' The event handlers mostly return early while IsSuspend is set, and otherwise call a Presenter
' method. The scene variable grid is rebuilt from a DataTable filtered to matching rows.
' m_scVarIndexTable records which variable index each visible row shows, so OnUpdate_SceneVarList
' must fill it before OnUpdate_SceneRow or the selection code can find a row. Handlers turn a grid
' row back into a variable index by reading the number column through GetSceneVarIndex.
Imports AppFrameLib.MessageManager
Imports VariableManager
Imports FZ_CustomControl

Partial Public Class MainFormView
    Inherits AppFrameLib.PanDAView

    ''' <summary>Show SceneVar tool.</summary>
    Public Sub OnUpdate_SceneVarTool(ByVal refreshMgr As RefreshManager)

        '**** Single Var ****
        Dim editVarIdx As Integer = Presenter.SelectedScVariableIndex
        ' While a grid cell is being edited, every list action and the whole scene-variable
        ' context menu are disabled. EditingControlShowing sets this flag and CellEndEdit clears
        ' it.
        If Presenter.ScVariableEditMode Then
            btnScAdd.Enabled = False
            btnScCopy.Enabled = False
            btnScFilter.Enabled = False
            btnScOpen.Enabled = False
            btnScRemove.Enabled = False
            btnScSave.Enabled = False
            btnShowLink2.Enabled = False
            cmenuSceneVar.Enabled = False

        ElseIf editVarIdx < 0 Then
            ' With no variable selected (index below zero), the list-level actions stay available.
            ' Copy and delete act on the selected variable, so they are disabled in their toolbar,
            ' context-menu and main-menu forms.
            btnScAdd.Enabled = True
            btnScFilter.Enabled = True
            btnScOpen.Enabled = True
            btnScSave.Enabled = True
            btnShowLink2.Enabled = True

            btnScCopy.Enabled = False
            cmenuScCopy.Enabled = False
            menuScCopy.Enabled = False

            btnScRemove.Enabled = False
            cmenuScDelete.Enabled = False
            menuScDelete.Enabled = False

            cmenuSceneVar.Enabled = True

        Else
            ' A variable is selected and no cell is being edited, so every scene-variable action
            ' is enabled, including copy and delete.
            btnScAdd.Enabled = True
            btnScFilter.Enabled = True
            btnScOpen.Enabled = True
            btnScSave.Enabled = True
            btnShowLink2.Enabled = True
            btnScCopy.Enabled = True
            cmenuScCopy.Enabled = True
            menuScCopy.Enabled = True
            btnScRemove.Enabled = True
            cmenuScDelete.Enabled = True
            menuScDelete.Enabled = True

            cmenuSceneVar.Enabled = True
        End If

        '**** Filter ****
        txtScFilter.Text = Presenter.SceneVariableFilter
        ' An empty filter gives a white box; any filter text tints it, which marks that the list
        ' below is narrowed.
        If txtScFilter.Text = "" Then
            txtScFilter.BackColor = Color.White
        Else
            txtScFilter.BackColor = Color.PaleTurquoise
        End If

    End Sub

    ''' <summary>Show SceneVar variable list.</summary>
    Public Sub OnUpdate_SceneVarList(ByVal refreshMgr As RefreshManager)

        'Change Font
        Me.dgvSceneVar.Font = Me.Font

        ' The label shows available bytes over total capacity; for example, 120 available out of
        ' 512 gives "120 / 512 Byte". OnUpdate_SceneRow builds the same text.
        Dim sceneCap As Integer = Presenter.GetSceneCapacity()
        Dim scAvailable As Integer = Presenter.GetSceneAvailable()
        Me.lblScAvailable.Text = scAvailable.ToString() & " / " & sceneCap.ToString() & " Byte"

        '**** DataTable ****
        Dim dt As New DataTable()
        ' Columns take the grid columns' names. Every column holds strings except Type, which
        ' holds VariableType values for the type column's drop-down.
        dt.Columns.Add(colScNo.Name)
        dt.Columns.Add(colScName.Name)
        dt.Columns.Add(colScType.Name, GetType(VariableType))
        dt.Columns.Add(colScElement.Name)
        dt.Columns.Add(colScInit.Name)
        dt.Columns.Add(colScValue.Name)
        dt.Columns.Add(colScComment.Name)
        ' Visible stores each row's filter match. The DataView's RowFilter below hides
        ' non-matching rows, but they stay in the table.
        dt.Columns.Add("Visible")

        ' The index table is rebuilt in step with the loop below: entry n is the variable index
        ' shown in visible grid row n. OnUpdate_SceneRow and the selection code below rely on this
        ' mapping.
        m_scVarIndexTable.Clear()

        Dim vars As Variable() = Presenter.GetScVariables()
        Dim i As Integer
        ' Every variable gets a DataRow, but only matching ones are appended to the index table.
        ' With 5 variables of which 1 and 3 match, the table becomes {1, 3}, and visible grid row
        ' 1 shows variable 3.
        For i = 0 To vars.Length - 1

            Dim visible As Boolean = Presenter.IsMatchSceneVariable(i)
            If visible Then m_scVarIndexTable.Add(i)

            Dim v As Variable = vars(i)
            Dim r As DataRow = dt.NewRow()

            ' The first field stores the variable's array position as text. GetSceneVarIndex
            ' converts it back, so a grid row still maps to the right variable even when the
            ' filter hides earlier rows.
            r.ItemArray = New Object() {i.ToString(), v.Name, v.Type, v.ElementString, _
                             v.DisplayInitialValueString, v.DisplayValueString, v.Comment, visible}
            dt.Rows.Add(r)
        Next

        Dim dv As New DataView(dt)
        dv.RowFilter = "Visible = true"   'filter criteria
        ' The previous DataView is captured before rebinding and disposed only after the grid
        ' points at the new view.
        Dim oldDV As DataView = CType(Me.dgvSceneVar.DataSource, DataView)
        Me.dgvSceneVar.DataSource = dv

        If oldDV IsNot Nothing Then oldDV.Dispose()

        '**** Selected Scene variable ****
        Dim selIdx As Integer = Presenter.SelectedScVariableIndex
        ' A negative Presenter index clears the current cell. Otherwise the current cell moves
        ' only when there is none or it sits on a different variable. If the selected variable is
        ' filtered out, the grid selection is left as it is.
        If selIdx < 0 Then
            Me.dgvSceneVar.CurrentCell = Nothing
        ElseIf Me.dgvSceneVar.CurrentCell Is Nothing OrElse GetSceneVarIndex(Me.dgvSceneVar.CurrentCell.RowIndex) <> selIdx Then
            If m_scVarIndexTable.IndexOf(selIdx) >= 0 Then
                'Change current cell
                Dim row As Integer = m_scVarIndexTable.IndexOf(selIdx)
                ' The position in the index table equals the visible grid row because both were
                ' filled in the same order. The name column is used as the cell to land on.
                Me.dgvSceneVar.CurrentCell = Me.dgvSceneVar.Rows(row).Cells(colScName.Index)
            End If
        End If

        ' The grid is not repainted here directly; it is queued with the RefreshManager passed in.
        refreshMgr.Invalidate(Me.dgvSceneVar)
    End Sub

    ''' <summary>
    ''' Refreshes the byte label and rewrites the cells of a single row, the one for
    ''' Presenter.EditVarIndex, instead of rebuilding the table as OnUpdate_SceneVarList does.
    ''' </summary>
    Public Sub OnUpdate_SceneRow(ByVal refreshMgr As RefreshManager)

        Dim sceneCap As Integer = Presenter.GetSceneCapacity()
        Dim scAvailable As Integer = Presenter.GetSceneAvailable()
        Me.lblScAvailable.Text = scAvailable.ToString() & " / " & sceneCap.ToString() & " Byte"

        '**** Redraw ****
        Dim varIdx As Integer = Presenter.EditVarIndex
        ' IndexOf maps the variable index to its visible row. A result of -1 means the variable is
        ' not in the visible list, so only the label is updated. This depends on m_scVarIndexTable
        ' from the last full list refresh.
        Dim row As Integer = m_scVarIndexTable.IndexOf(varIdx)
        If row < 0 Then Exit Sub

        Dim vars As Variable() = Presenter.GetScVariables()

        ' Every displayed field except the number column is rewritten from the Presenter's current
        ' variable array.
        Me.dgvSceneVar.Rows(row).Cells(colScName.Index).Value = vars(varIdx).Name
        Me.dgvSceneVar.Rows(row).Cells(colScType.Index).Value = vars(varIdx).Type
        Me.dgvSceneVar.Rows(row).Cells(colScElement.Index).Value = vars(varIdx).ElementString
        Me.dgvSceneVar.Rows(row).Cells(colScInit.Index).Value = vars(varIdx).DisplayInitialValueString
        Me.dgvSceneVar.Rows(row).Cells(colScValue.Index).Value = vars(varIdx).DisplayValueString
        Me.dgvSceneVar.Rows(row).Cells(colScComment.Index).Value = vars(varIdx).Comment

        ' Only this row is repainted, not the whole grid.
        Me.dgvSceneVar.InvalidateRow(row)

    End Sub

    ''' <summary>
    ''' One handler serves the toolbar button, the main-menu item and the context-menu item. Like
    ''' the handlers below, it does nothing while IsSuspend is set.
    ''' </summary>
    Private Sub btnScOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScOpen.Click, menuScOpen.Click, cmenuScOpen.Click
        If IsSuspend Then Exit Sub
        Presenter.LoadSceneVariables()
    End Sub

    ''' <summary>
    ''' Saving goes through the Presenter; the grid is not read here.
    ''' </summary>
    Private Sub btnScSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScSave.Click, menuScSave.Click, cmenuScSave.Click
        If IsSuspend Then Exit Sub
        Presenter.SaveSceneVariables()
    End Sub

    ''' <summary>
    ''' Adds a variable through the Presenter. The grid shows the new variable on its next list
    ''' refresh.
    ''' </summary>
    Private Sub btnScAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScAdd.Click, cmenuScAdd.Click, menuScAdd.Click
        If IsSuspend Then Exit Sub
        Presenter.AddScVariable()
    End Sub

    ''' <summary>
    ''' Copy acts on the Presenter's selected variable. OnUpdate_SceneVarTool disables its triggers
    ''' when nothing is selected.
    ''' </summary>
    Private Sub btnScCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScCopy.Click, cmenuScCopy.Click, menuScCopy.Click
        If IsSuspend Then Exit Sub
        Presenter.CopyScVariable()
    End Sub

    ''' <summary>
    ''' Removes the Presenter's selected variable. The delete triggers are disabled when the
    ''' selection index is negative.
    ''' </summary>
    Private Sub btnScRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScRemove.Click, cmenuScDelete.Click, menuScDelete.Click
        If IsSuspend Then Exit Sub
        Presenter.RemoveSelectedScVariable()
    End Sub

    ''' <summary>
    ''' The filter text is set by the Presenter. OnUpdate_SceneVarTool then reflects it in
    ''' txtScFilter and its colour.
    ''' </summary>
    Private Sub btnScFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScFilter.Click, menuScFilter.Click, cmenuScFilter.Click
        If IsSuspend Then Exit Sub
        Presenter.SetSceneVariableFilter()
    End Sub

    ''' <summary>
    ''' Refresh is handed entirely to the Presenter.
    ''' </summary>
    Private Sub btnScRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnScRefresh.Click, cmenuScRefresh.Click, menuScRefresh.Click
        If IsSuspend Then Exit Sub
        Presenter.RefreshScVariable()
    End Sub

    ''' <summary>
    ''' Reads the variable index stored as text in a row's number column and converts it to Integer.
    ''' A negative row index returns -1 without touching the grid.
    ''' </summary>
    Private Function GetSceneVarIndex(ByVal rowIndex As Integer) As Integer
        If rowIndex < 0 Then Return -1
        Return CType(Me.dgvSceneVar.Rows(rowIndex).Cells(colScNo.Index).Value, Integer)
    End Function

    '========================================================================================================
    '==== DataGridView Event
    '========================================================================================================
    Private Sub dgvSceneVar_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgvSceneVar.EditingControlShowing
        ' Edit mode is set as soon as the editor appears, which disables the list actions on the
        ' next tool refresh.
        Presenter.ScVariableEditMode = True

        Dim txt As TextBox = Nothing
        If TypeOf e.Control Is TextBox Then txt = CType(e.Control, TextBox)

        ' In the name column the editor text is replaced with the variable's symbol from the
        ' Presenter. Outside edit mode, CellFormatting shows an ident instead of the raw name.
        If txt IsNot Nothing AndAlso Me.dgvSceneVar.CurrentCell.OwningColumn Is colScName Then

            Dim varIdx As Integer = GetSceneVarIndex(Me.dgvSceneVar.CurrentCell.OwningRow.Index)
            txt.Text = Presenter.GetScVariableSymbol(varIdx)
        End If
    End Sub

    Private Sub dgvSceneVar_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSceneVar.CellEndEdit
        Presenter.ScVariableEditMode = False
    End Sub

    ''' <summary>Draw cell.</summary>
    Private Sub dgvSceneVar_CellFormatting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgvSceneVar.CellFormatting
        ' These changes affect only what is drawn: replacing e.Value does not change the stored
        ' cell value. In every handled column, read-only variables get a gold background.
        Dim g As DataGridView = CType(sender, DataGridView)

        Dim varIdx As Integer = GetSceneVarIndex(e.RowIndex)

        Select Case e.ColumnIndex
            Case colScName.Index
                ' Outside edit mode the stored name is shown as the Presenter's ident. While the
                ' cell is editing, the value is left for the editor.
                If Not g.Rows(e.RowIndex).Cells(e.ColumnIndex).IsInEditMode Then
                    e.Value = Presenter.GetScVariableIdentFromName(CType(e.Value, String))
                    e.FormattingApplied = True
                End If
                If Presenter.IsReadOnlyScVariable(varIdx) Then
                    e.CellStyle.BackColor = Color.Gold
                Else
                    e.CellStyle.BackColor = Color.White
                End If

            ' Type and Element set the same colour for normal and selected states, so selecting
            ' them shows no highlight. Read-only rows stay gold either way.
            Case colScType.Index
                If Presenter.IsReadOnlyScVariable(varIdx) Then
                    e.CellStyle.BackColor = Color.Gold
                    e.CellStyle.SelectionBackColor = Color.Gold
                Else
                    e.CellStyle.BackColor = SystemColors.Control
                    e.CellStyle.SelectionBackColor = SystemColors.Control
                End If

            Case colScElement.Index
                If Presenter.IsReadOnlyScVariable(varIdx) Then
                    e.CellStyle.BackColor = Color.Gold
                    e.CellStyle.SelectionBackColor = Color.Gold
                Else
                    e.CellStyle.BackColor = SystemColors.Control
                    e.CellStyle.SelectionBackColor = SystemColors.Control
                End If

            Case colScValue.Index
                ' Array variables show an empty, greyed value cell. For a read-only array, the
                ' following check still overrides the background with gold, but the selection
                ' colours stay grey.
                If Presenter.IsArrayScVariable(varIdx) Then
                    e.Value = ""
                    e.FormattingApplied = True
                    e.CellStyle.BackColor = SystemColors.Control
                    e.CellStyle.SelectionBackColor = SystemColors.Control
                    e.CellStyle.ForeColor = SystemColors.ControlText
                    e.CellStyle.SelectionForeColor = SystemColors.ControlText
                End If
                If Presenter.IsReadOnlyScVariable(varIdx) Then
                    e.CellStyle.BackColor = Color.Gold
                End If

            Case colScInit.Index
                ' Arrays are blanked here in the same way. The If/Else that follows always
                ' replaces the background with gold or white, so only the selection and text
                ' colours keep the grey styling.
                If Presenter.IsArrayScVariable(varIdx) Then
                    e.Value = ""
                    e.FormattingApplied = True
                    e.CellStyle.BackColor = SystemColors.Control
                    e.CellStyle.SelectionBackColor = SystemColors.Control
                    e.CellStyle.ForeColor = SystemColors.ControlText
                    e.CellStyle.SelectionForeColor = SystemColors.ControlText
                End If
                If Presenter.IsReadOnlyScVariable(varIdx) Then
                    e.CellStyle.BackColor = Color.Gold
                Else
                    e.CellStyle.BackColor = Color.White
                End If

            Case colScComment.Index
                ' Outside edit mode the stored comment goes through ConvertToLocalizedText. A
                ' value that cannot be cast to String falls back to the empty string.
                If Not g.Rows(e.RowIndex).Cells(e.ColumnIndex).IsInEditMode Then

                    Dim text As String = ""
                    Try
                        text = CType(e.Value, String)
                    Catch ex As Exception

                    End Try

                    e.Value = AppFrameLib.MessageManager.ConvertToLocalizedText(text)
                    e.FormattingApplied = True
                End If
                If Presenter.IsReadOnlyScVariable(varIdx) Then
                    e.CellStyle.BackColor = Color.Gold
                Else
                    e.CellStyle.BackColor = Color.White
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Clicks in the button-like columns open Presenter dialogs for the clicked row's variable.
    ''' Clicks in any other column are ignored.
    ''' </summary>
    Private Sub dgvSceneVar_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSceneVar.CellContentClick
        If IsSuspend Then Exit Sub

        Dim varIdx As Integer = GetSceneVarIndex(e.RowIndex)

        Select Case e.ColumnIndex
            Case colScNameSet.Index
                'Change name dialog
                Presenter.ShowScNameChangeDialog(varIdx)

            Case colScCommentSet.Index
                'Change comment dialog
                Presenter.ShowScCommentChangeDialog(varIdx)

            Case colScArraydef.Index
                'Show Arraydef form
                Presenter.ShowScVarArrayDef(varIdx)

            Case colScValueSet.Index
                'Show value setting form
                Presenter.ShowScValueSetForm(varIdx)

            Case colScInitSet.Index
                'Show Init value setting form
                Presenter.ShowScVarInitialValue(varIdx)
        End Select
    End Sub

    ''' <summary>
    ''' Checks run only while the current cell is in edit mode. Setting e.Cancel after the warning
    ''' keeps the cell in edit mode with the rejected text, so the value is not committed.
    ''' </summary>
    Private Sub dgvSceneVar_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgvSceneVar.CellValidating
        If IsSuspend Then Exit Sub
        If Not Me.dgvSceneVar.IsCurrentCellInEditMode Then Exit Sub

        Dim varIdx As Integer = GetSceneVarIndex(e.RowIndex)
        Select Case e.ColumnIndex
            Case colScName.Index
                'Name
                Dim ok As Boolean = Presenter.CheckSetScVarName(varIdx, CType(e.FormattedValue, String))
                ' The name is checked against the text the user typed, as given in FormattedValue.
                If Not ok Then
                    MessageMgr.ShowWarnningDialog(Me, "MessageWarnningCheckVarName", "MessageErrorTitle")
                    e.Cancel = True
                End If

            Case colScValue.Index
                'Value
                Dim ok As Boolean = Presenter.CheckSetScVariableValue(varIdx, e.FormattedValue.ToString())
                ' A value the Presenter cannot accept for this variable shows the parse warning.
                If Not ok Then
                    MessageMgr.ShowWarnningDialog(Me, "MessageErrorParse", "MessageErrorTitle")
                    e.Cancel = True
                End If

            Case colScInit.Index
                'Init
                Dim ok As Boolean = Presenter.CheckScVariableInitialValue(varIdx, e.FormattedValue.ToString())
                ' The initial value is checked the same way as the current value, with the same
                ' parse warning.
                If Not ok Then
                    MessageMgr.ShowWarnningDialog(Me, "MessageErrorParse", "MessageErrorTitle")
                    e.Cancel = True
                End If

            Case colScComment.Index
                'Comment
                Dim ok As Boolean = Presenter.CheckVarComment(e.FormattedValue.ToString())
                ' The comment check does not depend on the variable index.
                If Not ok Then
                    MessageMgr.ShowWarnningDialog(Me, "MessageWarnningCheckVarComment", "MessageErrorTitle")
                    e.Cancel = True
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Pushes a committed cell change into the Presenter. A failed setter shows an error but does
    ''' not restore the cell. The type column has no case here.
    ''' </summary>
    Private Sub dgvSceneVar_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSceneVar.CellValueChanged
        If IsSuspend Then Exit Sub

        Dim varIdx As Integer = GetSceneVarIndex(e.RowIndex)

        Dim ok As Boolean = True
        Select Case e.ColumnIndex
            Case colScName.Index
                'Name
                ok = Presenter.SetScVariableName(varIdx, CType(Me.dgvSceneVar.Rows(e.RowIndex).Cells(e.ColumnIndex).Value, String))
                If Not ok Then
                    MessageMgr.ShowErrorDialog(Me, "MessageErrorChangeError", "MessageErrorTitle")
                End If

            Case colScValue.Index
                'Value
                ok = Presenter.SetScVariableValue(varIdx, CType(Me.dgvSceneVar.Rows(e.RowIndex).Cells(e.ColumnIndex).FormattedValue, String))
                If Not ok Then
                    MessageMgr.ShowErrorDialog(Me, "MessageErrorChangeError", "MessageErrorTitle")
                End If

            Case colScInit.Index
                'Init
                ok = Presenter.SetScVariableInitialValue(varIdx, CType(Me.dgvSceneVar.Rows(e.RowIndex).Cells(e.ColumnIndex).FormattedValue, String))
                If Not ok Then
                    MessageMgr.ShowErrorDialog(Me, "MessageErrorChangeError", "MessageErrorTitle")
                End If

            Case colScComment.Index
                'Comment
                ok = Presenter.SetScVariableComment(varIdx, CType(Me.dgvSceneVar.Rows(e.RowIndex).Cells(e.ColumnIndex).FormattedValue, String))
                If Not ok Then
                    MessageMgr.ShowErrorDialog(Me, "MessageErrorChangeError", "MessageErrorTitle")
                End If
        End Select
    End Sub

    Private Sub dgvSceneVar_CellMouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvSceneVar.CellMouseDown
        ' A right-click marks the clicked cell as selected. Header cells (negative indices) and
        ' other mouse buttons are ignored.
        If e.Button <> Windows.Forms.MouseButtons.Right OrElse e.RowIndex < 0 OrElse e.ColumnIndex < 0 Then Exit Sub

        Dim dgvCell As DataGridViewCell = Me.dgvSceneVar(e.ColumnIndex, e.RowIndex)
        dgvCell.Selected = True
    End Sub

    ''' <summary>
    ''' Entering a cell makes its variable the Presenter's selection. OnUpdate_SceneVarTool and
    ''' OnUpdate_SceneVarList read this selection back.
    ''' </summary>
    Private Sub dgvSceneVar_CellEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvSceneVar.CellEnter
        If IsSuspend Then Exit Sub

        Dim varIdx As Integer = GetSceneVarIndex(e.RowIndex)
        Presenter.SelectedScVariableIndex = varIdx
    End Sub

    Private Sub dgvSceneVar_CurrentCellDirtyStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvSceneVar.CurrentCellDirtyStateChanged
        If IsSuspend Then Exit Sub

        'Commit Combobox value when dropdown item is changed
        If Me.dgvSceneVar.IsCurrentCellDirty Then
            ' A type edit is committed as soon as the cell becomes dirty, rather than when the
            ' user leaves the cell.
            If Me.dgvSceneVar.CurrentCell.ColumnIndex = colScType.Index Then
                Me.dgvSceneVar.CommitEdit(DataGridViewDataErrorContexts.Commit)
            End If
        End If
    End Sub

    Private Sub dgvSceneVar_CellPainting(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgvSceneVar.CellPainting
        ' Only the name column header is custom-painted. The default background and border are
        ' drawn without text, then an icon is added when a filter is active, and then the caption.
        ' e.Handled stops the default painting.
        If e.RowIndex = -1 AndAlso e.ColumnIndex = colScName.Index Then
            e.Paint(e.ClipBounds, e.PaintParts And Not DataGridViewPaintParts.ContentForeground)

            Dim textBounds As Rectangle = e.CellBounds
            ' The caption starts 2 pixels inside the cell. With a filter active it starts at 14
            ' pixels, since the 12-pixel icon shifts it right.
            Dim rect As New Rectangle(textBounds.X + 2, e.CellBounds.Y, e.CellBounds.Width, e.CellBounds.Height)
            If Presenter.SceneVariableFilter <> "" Then
                Dim fy As Integer = 12
                Using icon As Image = My.Resources.Resources.Filter2HS
                    e.Graphics.DrawImage(icon, rect.X, (rect.Height - fy) \ 2, fy, fy)
                End Using
                rect.X += fy
            End If

            Dim sf As New StringFormat()
            sf.LineAlignment = StringAlignment.Center
            ' The caption is the localized "VarName" text, centred vertically in the rectangle.
            e.Graphics.DrawString(MessageMgr.GetText("VarName"), Me.dgvSceneVar.Font, Brushes.Black, CType(rect, RectangleF), sf)
            sf.Dispose()
            e.Handled = True
        End If
    End Sub

    Private Sub dgvSceneVar_ColumnHeaderMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgvSceneVar.ColumnHeaderMouseClick
        ' Header clicks on the name or type column ask the Presenter to sort. Other headers do
        ' nothing here.
        If e.ColumnIndex = colScName.Index Then
            Presenter.SortSceneVariableByName()
        ElseIf e.ColumnIndex = colScType.Index Then
            Presenter.SortSceneVariableByType()
        End If
    End Sub

    '========================================================================================================

    Public Sub OnUpdate_ParamArea(ByVal refreshMgr As RefreshManager)
        ' The label reads as the unit number, a dot and the title; for example, unit 3 titled
        ' "Search" gives "3.Search".
        Dim unitNo As Integer = Presenter.SelectedUnitNo
        Me.lblUnitParam.Text = unitNo.ToString() & "." & Presenter.SelectedUnitTitle
    End Sub

    '======================================================
    ' Returns whether UnitFlow has changed
    '======================================================
    Private Function IsFlowChanged() As Boolean
        ' A change is reported when the counts differ, when an item's ident differs ignoring case,
        ' or when its disabled state differs from the Presenter's unit mask. Null items are
        ' skipped rather than counted as changed.
        Dim items As String() = Presenter.GetUnitItemIdentList()
        If Me.ufwFlow.UnitCount <> items.Length Then
            Return True
        End If

        Dim i As Integer
        For i = 0 To items.Length - 1
            Dim item As UnitFlowItem = Me.ufwFlow.GetUnitFlowItem(i)
            If item Is Nothing Then Continue For

            If String.Compare(item.ItemIdent, items(i), True) <> 0 Then Return True
            If item.Disabled() <> Presenter.GetUnitMask(item.UnitNo) Then Return True
        Next
        Return False
    End Function

    Public Sub OnUpdate_ToolMenu(ByVal refreshMgr As RefreshManager)
        ' ok is False when the selected unit number is outside 0 to UnitCount-1 or the unit is a
        ' termination unit. With 5 units, -1 or 5 gives False. Most unit commands below follow ok.
        lblFlowTitle.Text = Presenter.GetSceneTitle()

        Dim ok As Boolean = True
        Dim unitNo As Integer = Presenter.SelectedUnitNo
        If unitNo < 0 OrElse unitNo >= Presenter.UnitCount Or Presenter.IsTerminationUnit Then ok = False

        ' This visibility uses the raw unit number and does not depend on ok.
        Me.toolUnitEditOld.Visible = Presenter.IsExeStyleUI(unitNo)

        ' During unit editing, every toolbar, drop-down, context-menu and main-menu item is
        ' disabled first. Then only the setting entries and the edit tools are re-enabled.
        ' btnAllMenu stays enabled so its drop-down, where only tmenuSetting is enabled, can still
        ' open.
        If Presenter.IsUnitEditing Then
            '
            ' Unit editing (Only "End Editing" button is available)
            '

            '----ToolBar----
            For Each item As ToolStripItem In Me.toolFlow1.Items
                item.Enabled = False
            Next

            Me.btnAllMenu.Enabled = True
            For Each item As ToolStripItem In Me.btnAllMenu.DropDownItems
                item.Enabled = False
            Next

            Me.tmenuSetting.Enabled = True

            '----ToolBar2----
            For Each item As ToolStripItem In Me.toolFlow2.Items
                item.Enabled = False
            Next

            Me.btnUnitSetting.Enabled = True


            '----ContextMenu----
            For Each item As ToolStripItem In Me.cmenuUnitFlow.Items
                item.Enabled = False
            Next

            Me.cmenuSetting.Enabled = True


            '----Menu----
            For Each item As ToolStripItem In Me.menuFlow.DropDownItems
                item.Enabled = False
            Next
            Me.menuSetting.Enabled = True

            Me.toolUnitEditBase.Enabled = ok
            Me.toolUnitEditOld.Enabled = True
            Me.toolUnitEdit.Enabled = True
            ' Dragging flow items is switched off while a unit is being edited.
            Me.ufwFlow.ItemDragEnabled = False

        Else
            '
            ' Normal
            '

            '----ToolBar----
            For Each item As ToolStripItem In Me.toolFlow1.Items
                ' Normal mode first enables every item, then the rules below disable specific
                ' ones. Later assignments overwrite earlier ones, so this order decides the final
                ' state.
                item.Enabled = True
            Next

            For Each item As ToolStripItem In Me.btnAllMenu.DropDownItems
                item.Enabled = True
            Next


            '----ToolBar2----
            For Each item As ToolStripItem In Me.toolFlow2.Items
                item.Enabled = True
            Next

            '----ContextMenu----
            For Each item As ToolStripItem In Me.cmenuUnitFlow.Items
                item.Enabled = True
            Next

            '----Menu----
            For Each item As ToolStripItem In Me.menuFlow.DropDownItems
                item.Enabled = True
            Next

            ' Items can be dragged only in single-select mode.
            Me.ufwFlow.ItemDragEnabled = Not Presenter.IsMultiSelect
            ' Paste is available only while the Presenter holds copied units.
            If Presenter.IsCopied() Then
                Me.btnUnitPaste.Enabled = True
                Me.tmenuPaste.Enabled = True
                Me.cmenuPaste.Enabled = True
                Me.menuPaste.Enabled = True
            Else
                Me.btnUnitPaste.Enabled = False
                Me.tmenuPaste.Enabled = False
                Me.cmenuPaste.Enabled = False
                Me.menuPaste.Enabled = False
            End If


            '==== UnitEdit ====

            Me.btnUnitCopy.Enabled = ok
            Me.tmenuCopy.Enabled = ok
            Me.cmenuCopy.Enabled = ok
            Me.menuCopy.Enabled = ok

            Me.btnUnitDelete.Enabled = ok
            Me.tmenuDelete.Enabled = ok
            Me.cmenuDelete.Enabled = ok
            Me.menuDelete.Enabled = ok

            ' A folder-end entry cannot be renamed, even when ok is True.
            If Presenter.IsFolderEnd Then
                Me.btnUnitRename.Enabled = False
                Me.tmenuRename.Enabled = False
                Me.cmenuRename.Enabled = False
                Me.menuRename.Enabled = False
            Else
                Me.btnUnitRename.Enabled = ok
                Me.tmenuRename.Enabled = ok
                Me.cmenuRename.Enabled = ok
                Me.menuRename.Enabled = ok
            End If

            Me.btnUnitSave.Enabled = ok
            Me.tmenuSave.Enabled = ok
            Me.cmenuSave.Enabled = ok
            Me.menuSave.Enabled = ok

            Me.btnUnitSetting.Enabled = ok
            Me.tmenuSetting.Enabled = ok
            Me.cmenuSetting.Enabled = ok
            Me.menuSetting.Enabled = ok


            '--- Edit Start/End ---
            Me.toolUnitEditBase.Enabled = ok
            Me.toolUnitEditOld.Enabled = True
            Me.toolUnitEdit.Enabled = True


            '--- Enable / Disable ---
            Me.btnUnitEnable.Enabled = ok
            Me.tmenuEnable.Enabled = ok
            Me.cmenuEnable.Enabled = ok
            Me.menuEnable.Enabled = ok

            '--- UnitMove Up ---
            If ok AndAlso unitNo <> 0 Then
                ' Move up needs a valid unit other than the first one. With 5 units, unit 0 cannot
                ' move up and unit 4 cannot move down.
                Me.btnUnitUp.Enabled = True
                Me.tmenuMoveUp.Enabled = True
                Me.cmenuMoveUp.Enabled = True
                Me.menuMoveUp.Enabled = True
            Else
                Me.btnUnitUp.Enabled = False
                Me.tmenuMoveUp.Enabled = False
                Me.cmenuMoveUp.Enabled = False
                Me.menuMoveUp.Enabled = False
            End If

            '--- UnitMove Down ---
            If ok AndAlso unitNo <> Presenter.UnitCount - 1 Then
                Me.btnUnitDown.Enabled = True
                Me.tmenuMoveDown.Enabled = True
                Me.cmenuMoveDown.Enabled = True
                Me.menuMoveDown.Enabled = True
            Else
                Me.btnUnitDown.Enabled = False
                Me.tmenuMoveDown.Enabled = False
                Me.cmenuMoveDown.Enabled = False
                Me.menuMoveDown.Enabled = False
            End If

            ' The multi-select block runs last and overrides earlier settings. Rename, save,
            ' setting, move and add-folder are disabled, and every multi-select toggle is checked.
            ' Copy and delete then depend only on whether any units exist, not on ok.
            If Presenter.IsMultiSelect Then
                '-- Selected multiple units --
                Me.btnUnitRename.Enabled = False
                Me.tmenuRename.Enabled = False
                Me.cmenuRename.Enabled = False
                Me.menuRename.Enabled = False

                Me.btnUnitSave.Enabled = False
                Me.tmenuSave.Enabled = False
                Me.cmenuSave.Enabled = False
                Me.menuSave.Enabled = False

                Me.btnUnitSetting.Enabled = False
                Me.tmenuSetting.Enabled = False
                Me.cmenuSetting.Enabled = False
                Me.menuSetting.Enabled = False

                Me.btnUnitUp.Enabled = False
                Me.tmenuMoveUp.Enabled = False
                Me.cmenuMoveUp.Enabled = False
                Me.menuMoveUp.Enabled = False

                Me.btnUnitDown.Enabled = False
                Me.tmenuMoveDown.Enabled = False
                Me.cmenuMoveDown.Enabled = False
                Me.menuMoveDown.Enabled = False

                Me.btnAddFolder.Enabled = False
                Me.tmenuAddFolder.Enabled = False
                Me.cmenuAddFolder.Enabled = False
                Me.menuAddFolder.Enabled = False


                Me.btnMultiSelect.Checked = True
                Me.tmenuMulti.Checked = True
                Me.cmenuMulti.Checked = True
                Me.menuMulti.Checked = True

                If Presenter.UnitCount > 0 Then
                    Me.btnUnitCopy.Enabled = True
                    Me.tmenuCopy.Enabled = True
                    Me.cmenuCopy.Enabled = True
                    Me.menuCopy.Enabled = True

                    Me.btnUnitDelete.Enabled = True
                    Me.tmenuDelete.Enabled = True
                    Me.cmenuDelete.Enabled = True
                    Me.menuDelete.Enabled = True
                Else
                    Me.btnUnitCopy.Enabled = False
                    Me.tmenuCopy.Enabled = False
                    Me.cmenuCopy.Enabled = False
                    Me.menuCopy.Enabled = False

                    Me.btnUnitDelete.Enabled = False
                    Me.tmenuDelete.Enabled = False
                    Me.cmenuDelete.Enabled = False
                    Me.menuDelete.Enabled = False
                End If

            Else

                ' With a single selection, add-folder is always enabled and the multi-select
                ' toggles are unchecked.
                Me.btnAddFolder.Enabled = True
                Me.tmenuAddFolder.Enabled = True
                Me.cmenuAddFolder.Enabled = True
                Me.menuAddFolder.Enabled = True


                Me.btnMultiSelect.Checked = False
                Me.tmenuMulti.Checked = False
                Me.cmenuMulti.Checked = False
                Me.menuMulti.Checked = False

            End If


        End If
    End Sub

    '==== Refresh Flow ====
    Public Sub OnUpdate_FlowList(ByVal refreshMgr As RefreshManager)
        ' The size trackbar mirrors the Presenter's item height. Redraw of the flow control is
        ' held between BeginControlUpdate and EndControlUpdate, then the control is queued for
        ' invalidation.
        Me.tbarFlowSize.Value = Presenter.ItemHeight

        Win32Control.BeginControlUpdate(Me.ufwFlow)

        If Me.ufwFlow.MultiSelect <> Presenter.IsMultiSelect Then
            Me.ufwFlow.MultiSelect = Presenter.IsMultiSelect
        End If

        ' flowChanged is taken before MakeUnitFlow runs, so it compares the items as they stood
        ' before this refresh.
        Dim flowChanged As Boolean = IsFlowChanged()

        Me.ufwFlow.MakeUnitFlow(False)                  'initial make
        Dim idx As Integer

        Dim editUnits As List(Of Integer) = Presenter.EditUnitList
        ' Units in the edit list have the localized StatusEditing text put before their title.
        ' Null items are skipped.
        For idx = 0 To Me.ufwFlow.UnitCount - 1
            Dim uitem As FZ_CustomControl.UnitFlowItem = Me.ufwFlow.GetUnitFlowItem(idx)
            If uitem Is Nothing Then Continue For

            '*** Rename title during editing ***
            If editUnits.Contains(uitem.UnitNo) Then uitem.Title = MessageMgr.GetText("StatusEditing") & " " & Presenter.GetUnitTitle(uitem.UnitNo)
        Next

        ' The control is asked to select the Presenter's unit. The comparison below then checks
        ' whether that selection was taken.
        Me.ufwFlow.UnitSelect(Presenter.SelectedUnitNo)               'Selected Unit

        ' The view scrolls to the selection only when the flow changed or the control's selected
        ' unit differs from the Presenter's.
        If flowChanged Or Me.ufwFlow.SelectUnitNo <> Presenter.SelectedUnitNo Then
            Me.ufwFlow.EnsureVisible(Presenter.SelectedUnitNo)
        End If


        '==== Item Size ====
        If Me.ufwFlow.ItemHeight <> Presenter.ItemHeight Then Me.ufwFlow.ItemHeight = Presenter.ItemHeight


        ' The update bracket is closed before the invalidation is queued.
        Win32Control.EndControlUpdate(Me.ufwFlow)
        refreshMgr.Invalidate(Me.ufwFlow, True)
    End Sub

End Class
