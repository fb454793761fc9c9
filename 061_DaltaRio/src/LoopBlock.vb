''' <summary>
''' After the base sequential links, adds a Branch link from the loop's exit item back to the loop
''' head. Each LoopExit in its body, not counting those inside nested LoopBlocks, loses its earlier
''' links and gets one Break link to that exit item.
''' </summary>
Friend Class LoopBlock
  Inherits Item

  Public Sub New(ByVal flowItem As FZ_CustomControl.UnitFlowItem)
    MyBase.New(flowItem)
  End Sub

  Public Overrides Sub SetChildConnection()
    MyBase.SetChildConnection()

    LastNode.SetConnection(Me, ConnectionType.Branch)

    Dim list As New List(Of Item)
    AddChildLoopExit(Me, list)

    For Each exitItem As Item In list
      exitItem.ClearConnection()
      exitItem.SetConnection(LastNode, ConnectionType.Break)
    Next
  End Sub

  Private Sub AddChildLoopExit(ByVal node As Item, ByVal list As List(Of Item))
    If (TypeOf node Is LoopExit) Then
      list.Add(node)
    End If

    For Each childItem As Item In node.Nodes
      If (TypeOf childItem Is LoopBlock) Then
        '--- nested loop, ignore... ---
      Else
        AddChildLoopExit(childItem, list)
      End If
    Next
  End Sub
End Class
