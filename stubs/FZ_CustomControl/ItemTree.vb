' Stand-in for the controller SDK's control library (FZ_CustomControl): a tree of processing items (a press selects its item: ClickTreeView).
Partial Public Class ItemTree
    Inherits ClickTreeView

    ''' <summary>False holds redrawing until it is set True again.</summary>
    Public Property RefreshEnabled As Boolean
        Get
            Return _refresh
        End Get
        Set(ByVal value As Boolean)
            If value = _refresh Then Return
            _refresh = value
            If value Then Me.EndUpdate() Else Me.BeginUpdate()
        End Set
    End Property
    Private _refresh As Boolean = True

    ''' <summary>Scrolls the selected item into view.</summary>
    Public Sub EnsureVisible()
        If Me.SelectedNode IsNot Nothing Then Me.SelectedNode.EnsureVisible()
    End Sub
End Class
