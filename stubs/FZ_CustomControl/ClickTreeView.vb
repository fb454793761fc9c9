' Stand-in for the controller SDK's control library (FZ_CustomControl): the tree under its UnitFlow and ItemTree, whose press and release reach the handlers as the controller's controls give them, where Mono's TreeView differs.
Public Class ClickTreeView
    Inherits TreeView

    ''' <summary>The entry selected by the press of the click under way: its selection again on the release raises no AfterSelect.</summary>
    Private _clickSelected As TreeNode

    ''' <summary>
    ''' A left press selects its entry before MouseDown is raised, so that the MouseDown handlers read the new selection
    ''' (Mono's TreeView selects only on the button's release). A press on a plus/minus or check box selects nothing.
    ''' </summary>
    Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
        _clickSelected = Nothing
        If e.Button = MouseButtons.Left Then
            Dim hit As TreeViewHitTestInfo = Me.HitTest(e.Location)
            If hit.Node IsNot Nothing AndAlso hit.Node IsNot Me.SelectedNode AndAlso hit.Location <> TreeViewHitTestLocations.PlusMinus AndAlso hit.Location <> TreeViewHitTestLocations.StateImage Then
                Me.SelectedNode = hit.Node
                _clickSelected = hit.Node
            End If
        End If
        MyBase.OnMouseDown(e)
    End Sub

    ''' <summary>
    ''' MouseUp carries the release in the control's own coordinates. Mono packs a release left of the control so that its
    ''' Y reads -1 (the negative X runs over it); that point is taken from the pointer.
    ''' </summary>
    Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
        If e.X < 0 AndAlso e.Y = -1 Then
            Dim p As Point = Me.PointToClient(Control.MousePosition)
            e = New MouseEventArgs(e.Button, e.Clicks, p.X, p.Y, e.Delta)
        End If
        MyBase.OnMouseUp(e)
        _clickSelected = Nothing
    End Sub

    ''' <summary>True for the selection, on the release, of the entry that the press selected already.</summary>
    Protected Function RepeatsPress(ByVal e As TreeViewEventArgs) As Boolean
        Return e.Action = TreeViewAction.ByMouse AndAlso e.Node Is _clickSelected
    End Function

    Protected Overrides Sub OnAfterSelect(ByVal e As TreeViewEventArgs)
        If Not RepeatsPress(e) Then MyBase.OnAfterSelect(e)
    End Sub
End Class
