''' <summary>
''' Parameter form of a unit whose setting screen is its own program: the unit's input and output
''' parameters with their values and assigned variables. A double click assigns a variable (or,
''' for an input with a setting dialog, sets the value); OK and Cancel end the unit's editing.
''' </summary>
Public Class UnitPropertyView
    Inherits AppFrameLib.PanDAView

    Private WithEvents dgvInput As New DataGridView
    Private WithEvents dgvOutput As New DataGridView
    Private WithEvents btnOk As New Button
    Private WithEvents btnCancel As New Button
    Private pnlBottom As New DrawGripPanel

    Public Sub New()
        ' The button positions below are computed from this 640-pixel width.
        Me.ClientSize = New Size(640, 480)
        Me.FormBorderStyle = FormBorderStyle.Sizable
        Me.ShowInTaskbar = False
        ' Both grids get the same setup: read-only, no added or deleted rows, whole-row selection,
        ' and name, value and variable columns. Values change only through the presenter on a
        ' double click.
        For Each grid As DataGridView In New DataGridView() {dgvInput, dgvOutput}
            grid.ReadOnly = True
            grid.AllowUserToAddRows = False
            grid.AllowUserToDeleteRows = False
            grid.RowHeadersVisible = False
            grid.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            grid.AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill
            grid.Columns.Add("colName", MessageMgr.GetText("ParamName"))
            grid.Columns.Add("colValue", MessageMgr.GetText("ParamValue"))
            grid.Columns.Add("colVariable", MessageMgr.GetText("ParamVariable"))
        Next
        ' A horizontal split puts the input grid above the output grid.
        Dim split As New SplitContainer
        split.Dock = DockStyle.Fill
        split.Orientation = Orientation.Horizontal
        dgvInput.Dock = DockStyle.Fill
        dgvOutput.Dock = DockStyle.Fill
        split.Panel1.Controls.Add(dgvInput)
        split.Panel2.Controls.Add(dgvOutput)

        pnlBottom.Dock = DockStyle.Bottom
        pnlBottom.Height = 48
        pnlBottom.Width = Me.ClientSize.Width ' the buttons keep their place from the right as the panel docks
        btnOk.Text = MessageMgr.GetText("MenuOK")
        btnCancel.Text = MessageMgr.GetText("MenuCancel")
        ' With width 640, OK spans 440 to 528 and Cancel 536 to 624, leaving a 16-pixel right
        ' margin that the Right anchor keeps as the form resizes.
        btnOk.SetBounds(ClientSize.Width - 200, 8, 88, 32)
        btnCancel.SetBounds(ClientSize.Width - 104, 8, 88, 32)
        btnOk.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        btnCancel.Anchor = AnchorStyles.Top Or AnchorStyles.Right
        pnlBottom.Controls.AddRange(New Control() {btnOk, btnCancel})

        ' The split fills the space the bottom panel leaves, because the panel is added later and
        ' so is docked first.
        Me.Controls.Add(split)
        Me.Controls.Add(pnlBottom)
    End Sub

    Private ReadOnly Property Presenter() As UnitPropertyPresenter
        Get
            Return CType(m_presenter, UnitPropertyPresenter)
        End Get
    End Property

    Public Overrides Sub OnUpdate(ByVal sender As Object, ByVal type As Integer)
        ' The title is the unit number, a dot and the unit title, e.g. unit 5 titled "Calc" gives
        ' "5.Calc".
        Me.Text = Presenter.SetupUnitNo.ToString() & "." & Presenter.SetupUnitTitle
        ' Both grids are rebuilt on every update, whatever the update type.
        FillGrid(dgvInput, Presenter.GetInputParamRowCount(), AddressOf Presenter.GetInputParamIndexFromRowNo, AddressOf Presenter.GetInputParam)
        FillGrid(dgvOutput, Presenter.GetOutputParamRowCount(), AddressOf Presenter.GetOutputParamIndexFromRowNo, AddressOf Presenter.GetOutputParam)
        Dim editing As Boolean = Presenter.IsUnitEditing
        ' OK and Cancel are usable only while the unit is being edited.
        btnOk.Enabled = editing
        btnCancel.Enabled = editing
    End Sub

    Private Sub FillGrid(ByVal grid As DataGridView, ByVal rowCount As Integer, _
                         ByVal indexOfRow As Func(Of Integer, Integer), ByVal paramAt As Func(Of Integer, VariableManager.UnitParam))
        ' Clearing drops the current selection, and each update starts the rows afresh.
        grid.Rows.Clear()
        For row As Integer = 0 To rowCount - 1
            ' The presenter maps a row number to a parameter index. Rows whose parameter is
            ' Nothing are skipped, so grid rows and presenter rows can differ, and the Tag keeps
            ' the real index.
            Dim index As Integer = indexOfRow(row)
            Dim param As VariableManager.UnitParam = paramAt(index)
            If param Is Nothing Then Continue For
            Dim added As Integer = grid.Rows.Add(param.DisplayName, param.Value, param.AssignedVariable)
            grid.Rows(added).Tag = index
        Next
    End Sub

    Private Sub dgvInput_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvInput.CellDoubleClick
        ' RowIndex -1 is a double click on the column header.
        If IsSuspend OrElse e.RowIndex < 0 Then Exit Sub
        ' The parameter index stored by FillGrid, not the grid row number.
        Dim index As Integer = CInt(dgvInput.Rows(e.RowIndex).Tag)
        Dim param As VariableManager.UnitParam = Presenter.GetInputParam(index)
        ' An input with a setting dialog gets its value set; any other input, and every output,
        ' gets a variable assigned.
        If param IsNot Nothing AndAlso param.HasSettingDialog Then
            Presenter.SetInputValue(index)
        Else
            Presenter.AssignInputVariable(index)
        End If
    End Sub

    Private Sub dgvOutput_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvOutput.CellDoubleClick
        If IsSuspend OrElse e.RowIndex < 0 Then Exit Sub
        Presenter.AssignOutputVariable(CInt(dgvOutput.Rows(e.RowIndex).Tag))
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOk.Click
        ' Unlike the grid handlers, OK and Cancel do not check IsSuspend.
        Presenter.EndEditUnitOk()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        Presenter.EndEditUnitCancel()
    End Sub

    ''' <summary>
    ''' The close box cancels the editing; the form is hidden, not closed, so it can be shown again.
    ''' </summary>
    Private Sub UnitPropertyView_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        ' Only a close by the user is intercepted; any other close reason lets the form close.
        If e.CloseReason <> CloseReason.UserClosing Then Exit Sub
        e.Cancel = True
        ' When no editing is in progress, the close box is cancelled and nothing else happens.
        If Presenter.IsUnitEditing Then Presenter.EndEditUnitCancel()
    End Sub

End Class
