' Stand-in for the controller SDK's control library (FZ_CustomControl): the members of the unit flow that 102 FZ-Flow uses (selecting the nearest selectable entry, moving an entry by drag and drop).
Partial Public Class UnitFlow

    ''' <summary>
    ''' Selects unitNo, or the nearest selectable entry from it in the direction of type, and returns the number
    ''' of the entry selected (-1: none).
    ''' </summary>
    Public Function TryUnitSelect(ByVal unitNo As Integer, ByVal type As SelectType) As Integer
        Dim stepNo As Integer = If(type = SelectType.Down OrElse type = SelectType.Forward, 1, -1)
        unitNo = Math.Max(0, Math.Min(unitNo, UnitCount - 1))
        Do While unitNo >= 0 AndAlso unitNo < UnitCount
            If GetUnitFlowItem(unitNo).CanSelectable Then
                UnitSelect(unitNo)
                Exit Do
            End If
            unitNo += stepNo
        Loop
        Return SelectUnitNo
    End Function

    Protected Overrides Sub OnItemDrag(ByVal e As ItemDragEventArgs)
        MyBase.OnItemDrag(e)
        If Not ItemDragEnabled OrElse TryCast(e.Item, UnitFlowItem) Is Nothing Then Return
        Me.AllowDrop = True
        Me.DoDragDrop(e.Item, DragDropEffects.Move)
    End Sub

    Protected Overrides Sub OnDragOver(ByVal e As DragEventArgs)
        MyBase.OnDragOver(e)
        If e.Data.GetDataPresent(GetType(UnitFlowItem)) Then e.Effect = DragDropEffects.Move
    End Sub

    ''' <summary>An entry dropped on another raises ItemDragDrop(dragged entry, entry under the drop point).</summary>
    Protected Overrides Sub OnDragDrop(ByVal e As DragEventArgs)
        MyBase.OnDragDrop(e)
        Dim fromItem As UnitFlowItem = TryCast(e.Data.GetData(GetType(UnitFlowItem)), UnitFlowItem)
        Dim toItem As UnitFlowItem = TryCast(Me.GetNodeAt(Me.PointToClient(New Point(e.X, e.Y))), UnitFlowItem)
        If fromItem IsNot Nothing AndAlso toItem IsNot Nothing Then RaiseEvent ItemDragDrop(fromItem, toItem)
    End Sub

End Class
