' Stand-in for the SDK's ProcItemDialog.ParamListPage: lists a unit's input and output parameters (the paramList of its SETTINGUI
' page, through VariableManager.ParamDataTable) with value and assigned variable. A value is edited in its cell and written at once;
' a click on a variable cell picks a variable, kept when the screen closes with OK; a click on a group opens or closes it.
Partial Public Class ParamListPage
    Inherits ProcItemSettingPage

    Private m_tables As New List(Of Object)
    Private m_rows As New List(Of Object)
    Friend WithEvents dgvParams As New DataGridView

    Public Sub New(ByVal node As Object, ByVal unitNo As Integer)
        Title = node.GetAttribute("title")
        If Title = "" Then Title = node.KeyName
        Dim definitions As Object = ProcItemUiFactory.CallVariableManager("ParamDefinition", "GetUnitParamDefinitions", unitNo)
        Dim list As Object = node("paramList")
        For Each kind As String In New String() {"input", "output"}
            If list Is Nothing OrElse list(kind) Is Nothing Then Continue For
            m_tables.Add(ProcItemUiFactory.CallVariableManager("ParamDataTable", "CreateParamDataTable", unitNo, list(kind), definitions, kind & "Assignment"))
        Next
        dgvParams.Dock = DockStyle.Fill
        dgvParams.VirtualMode = True
        dgvParams.AllowUserToAddRows = False
        dgvParams.AllowUserToDeleteRows = False
        dgvParams.RowHeadersVisible = False
        dgvParams.SelectionMode = DataGridViewSelectionMode.FullRowSelect
        dgvParams.Columns.Add("colName", "Parameter")
        dgvParams.Columns.Add("colValue", "Value")
        dgvParams.Columns.Add("colVariable", "Variable")
        dgvParams.Columns(0).ReadOnly = True
        dgvParams.Columns(2).ReadOnly = True
        dgvParams.Columns(0).Width = 200
        dgvParams.Columns(2).Width = 160
        Controls.Add(dgvParams)
        RefreshRows()
    End Sub

    Private Sub RefreshRows()
        m_rows.Clear()
        For Each table As Object In m_tables
            For i As Integer = 0 To table.RowCount - 1
                m_rows.Add(table.GetRow(i))
            Next
        Next
        dgvParams.RowCount = 0
        dgvParams.RowCount = m_rows.Count
        dgvParams.Invalidate()
    End Sub

    Public Overrides ReadOnly Property IsEmpty() As Boolean
        Get
            Return m_rows.Count = 0
        End Get
    End Property

    Public Overrides Property ShowReadOnlyParameters() As Boolean
        Get
            Return MyBase.ShowReadOnlyParameters
        End Get
        Set(ByVal value As Boolean)
            MyBase.ShowReadOnlyParameters = value
            For Each table As Object In m_tables
                table.ShowReadOnlyItems = value
            Next
            RefreshRows()
        End Set
    End Property

    Public Overrides Sub SetUserRank(ByVal rank As Integer)
        For Each table As Object In m_tables
            table.UserRank = rank
        Next
        RefreshRows()
    End Sub

    Public Overrides Sub ValueUpdatedProc()
        RefreshRows()
    End Sub

    Private Function FindRow(ByVal ident As String) As Integer
        For i As Integer = 0 To m_rows.Count - 1
            If m_rows(i).Definition IsNot Nothing AndAlso String.Compare(m_rows(i).Definition.Ident, ident, True) = 0 Then Return i
        Next
        Return -1
    End Function

    Public Overrides Function ContainParameter(ByVal ident As String) As Boolean
        Return FindRow(ident) >= 0
    End Function

    Public Overrides Sub SelectParameter(ByVal ident As String)
        Dim index As Integer = FindRow(ident)
        If index >= 0 Then dgvParams.CurrentCell = dgvParams.Rows(index).Cells(0)
    End Sub

    Public Overrides Function GetParameterName(ByVal ident As String) As String
        Dim index As Integer = FindRow(ident)
        If index < 0 Then Return ""
        Return m_rows(index).Text
    End Function

    Public Overrides Sub ClosingProc(ByVal e As System.ComponentModel.CancelEventArgs)
        If DialogResult <> DialogResult.OK Then Return
        For Each table As Object In m_tables
            table.AssignedVariables.Flush()
        Next
    End Sub

    Private Sub dgvParams_CellValueNeeded(ByVal sender As Object, ByVal e As DataGridViewCellValueEventArgs) Handles dgvParams.CellValueNeeded
        If e.RowIndex >= m_rows.Count Then Return
        Dim row As Object = m_rows(e.RowIndex)
        Select Case e.ColumnIndex
            Case 0 : e.Value = New String(" "c, Math.Max(0, CInt(row.Level)) * 2) & row.Text
            Case 1 : e.Value = row.DisplayValue
            Case 2 : e.Value = row.AssignedVariable
        End Select
    End Sub

    Private Sub dgvParams_CellBeginEdit(ByVal sender As Object, ByVal e As DataGridViewCellCancelEventArgs) Handles dgvParams.CellBeginEdit
        Dim row As Object = m_rows(e.RowIndex)
        e.Cancel = row.Definition Is Nothing OrElse row.[ReadOnly]
    End Sub

    Private Sub dgvParams_CellValuePushed(ByVal sender As Object, ByVal e As DataGridViewCellValueEventArgs) Handles dgvParams.CellValuePushed
        m_rows(e.RowIndex).Value = CStr(e.Value)
        dgvParams.Invalidate()
    End Sub

    Private Sub dgvParams_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvParams.CellClick
        If e.RowIndex < 0 OrElse e.RowIndex >= m_rows.Count Then Return
        Dim row As Object = m_rows(e.RowIndex)
        If e.ColumnIndex = 0 AndAlso row.CanCollapse Then
            row.Collapse = Not row.Collapse
            RefreshRows()
        ElseIf e.ColumnIndex = 2 AndAlso row.CanAssignVariable AndAlso row.CanEditAssignment Then
            Dim dialog As Object = ProcItemUiFactory.CallVariableManager("Control.VariableFormFactory", "CreateVariableAssignForm", CStr(row.AssignedVariable), "*")
            Using form As Form = DirectCast(dialog, Form)
                If form.ShowDialog(FindForm()) = DialogResult.OK Then
                    row.AssignedVariable = dialog.AssignedVariable
                    RefreshRows()
                End If
            End Using
        End If
    End Sub
End Class
