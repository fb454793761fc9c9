' Stand-in for the SDK's ProcItemDialog.ParamAvailabilityGridView: shows a VariableManager.ParamAvailabilityTable, a check per
' parameter for "editable" (a click changes it in the table) and its text; a click on a group's text opens or closes it.
Partial Public Class ParamAvailabilityGridView
    Inherits DataGridView

    Private m_table As Object = Nothing

    Public Sub New()
        VirtualMode = True
        AllowUserToAddRows = False
        AllowUserToDeleteRows = False
        RowHeadersVisible = False
        ColumnHeadersVisible = False
        Me.ReadOnly = True
        Columns.Add(New DataGridViewCheckBoxColumn With {.Name = "colEditable", .Width = 32})
        Columns.Add(New DataGridViewTextBoxColumn With {.Name = "colText", .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill})
    End Sub

    ''' <summary>The VariableManager.ParamAvailabilityTable shown; Nothing shows no rows.</summary>
    <System.ComponentModel.DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)>
    Public Property DataTable() As Object
        Get
            Return m_table
        End Get
        Set(ByVal value As Object)
            m_table = value
            RefreshRows()
        End Set
    End Property

    Private Sub RefreshRows()
        RowCount = 0
        If m_table IsNot Nothing Then RowCount = m_table.RowCount
        Invalidate()
    End Sub

    Protected Overrides Sub OnCellValueNeeded(ByVal e As DataGridViewCellValueEventArgs)
        MyBase.OnCellValueNeeded(e)
        If m_table Is Nothing Then Return
        Dim row As Object = m_table.GetRow(e.RowIndex)
        If row Is Nothing Then Return
        If e.ColumnIndex = 0 Then
            e.Value = Not CBool(row.IsReadOnly)
        Else
            e.Value = New String(" "c, Math.Max(0, CInt(row.Level)) * 2) & row.Text
        End If
    End Sub

    Protected Overrides Sub OnCellClick(ByVal e As DataGridViewCellEventArgs)
        MyBase.OnCellClick(e)
        If m_table Is Nothing OrElse e.RowIndex < 0 Then Return
        Dim row As Object = m_table.GetRow(e.RowIndex)
        If row Is Nothing Then Return
        If e.ColumnIndex = 0 Then
            row.IsReadOnly = Not CBool(row.IsReadOnly)
        ElseIf row.CanCollapse Then
            row.Collapse = Not row.Collapse
        End If
        RefreshRows()
    End Sub
End Class
