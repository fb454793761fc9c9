''' <summary>
''' Places MultiImagingTask children side by side, each one row below the block and one column right
''' of the previous task's widest column. Each task's own children sit under it at offset 0. Other
''' children are indented one column and stacked, and MultiImagingEnd returns to the block's column
''' just below the deepest row reached so far. The block links to each direct task as Parallel, and
''' each task's exit links Normal to the block's exit. Tasks found deeper, outside nested
''' MultiImagingBlocks, get a BranchExtend link and are marked incorrect along with their subtrees.
''' </summary>
Friend Class MultiImagingBlock
  Inherits Item

  Public Sub New(ByVal flowItem As FZ_CustomControl.UnitFlowItem)
    MyBase.New(flowItem)
  End Sub

  Public Overrides Sub SetChildRowColumn()
    Dim curRowIndex As Integer = Me.RowIndex
    Dim curColumnIndex As Integer = Me.ColumnIndex

    Dim prevChildItem As Item = Nothing
    Dim prevNormalItem As Item = Nothing

    For Each curItem As Item In Nodes
      Select Case True
        Case TypeOf curItem Is MultiImagingTask
          curItem.RowOffset = 1

          If (prevChildItem IsNot Nothing) Then
            curItem.ColumnOffset = prevChildItem.MaxColumnIndex - Me.ColumnIndex + 1
          Else
            curItem.ColumnOffset = curColumnIndex - Me.ColumnIndex + 1 '--- add 1 for tracking
          End If

          For Each childItem As Item In curItem.Nodes
            childItem.ColumnOffset = 0
          Next

          prevChildItem = curItem
          If (curRowIndex < curItem.MaxRowIndex) Then curRowIndex = curItem.MaxRowIndex

        Case TypeOf curItem Is MultiImagingEnd
          curItem.ColumnOffset = 0
          curItem.RowOffset = curRowIndex - Me.RowIndex + 1

        Case Else '--- normal item ---
          curItem.ColumnOffset = 1

          If (prevNormalItem Is Nothing) Then
            curItem.RowOffset = 1
          Else
            curItem.RowOffset = prevNormalItem.RowOffset + prevNormalItem.MaxRowIndex - prevNormalItem.RowIndex + 1
          End If
          prevNormalItem = curItem

          If (curColumnIndex < curItem.MaxColumnIndex) Then curColumnIndex = curItem.MaxColumnIndex
          If (curRowIndex < curItem.MaxRowIndex) Then curRowIndex = curItem.MaxRowIndex
      End Select
    Next
  End Sub

  Public Overrides Sub SetChildConnection()
    Dim list As New List(Of Item)

    For Each curItem As Item In Nodes
      AddChildCase(curItem, list)
    Next

    For Each curItem As Item In Nodes
      Select Case True
        Case TypeOf curItem Is MultiImagingTask
          SetConnection(curItem, ConnectionType.Parallel)
          curItem.LastNode.SetConnection(Me.LastNode, ConnectionType.Normal)
          If (list.Contains(curItem) = True) Then list.Remove(curItem)

        Case TypeOf curItem Is MultiImagingEnd

      End Select
    Next

    For Each curItem As Item In list
      SetConnection(curItem, ConnectionType.BranchExtend)
      curItem.IsIncorrect = True
    Next
  End Sub

  Private Sub AddChildCase(ByVal targetItem As Item, ByVal list As List(Of Item))
    Select Case True
      Case TypeOf targetItem Is MultiImagingBlock
        Return

      Case TypeOf targetItem Is MultiImagingTask
        list.Add(targetItem)
    End Select

    For Each childItem As Item In targetItem.Nodes
      AddChildCase(childItem, list)
    Next
  End Sub

End Class
