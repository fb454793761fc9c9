''' <summary>
''' Places ParallelizeTask children side by side, all one row under the block. For example, with the
''' block at column 0, a first task whose subtree reaches column 2 sits at column 1 and the next at
''' 2 - 0 + 1 = 3. ParallelizeEnd returns to column 0, one row below the deepest row reached. Other
''' children are indented one column and stacked. Direct tasks get a Parallel link from the block
''' and link their exit Normal to the block's exit. Deeper tasks outside nested ParallelizeBlocks
''' get BranchExtend and are flagged incorrect.
''' </summary>
Friend Class ParallelizeBlock
  Inherits Item

  Public Sub New(ByVal flowItem As FZ_CustomControl.UnitFlowItem)
    MyBase.New(flowItem)
  End Sub

  Public Overrides Sub SetChildRowColumn()
    Dim curRowIndex As Integer = RowIndex
    Dim curColumnIndex As Integer = ColumnIndex

    Dim prevChildItem As Item = Nothing
    Dim prevNormalItem As Item = Nothing

    For Each curItem As Item In Nodes
      Select Case True
        Case TypeOf curItem Is ParallelizeTask
          curItem.RowOffset = 1

          If (prevChildItem IsNot Nothing) Then
            curItem.ColumnOffset = prevChildItem.MaxColumnIndex - Me.ColumnIndex + 1
          Else
            curItem.ColumnOffset = curColumnIndex - Me.ColumnIndex + 1
          End If

          For Each childItem As Item In curItem.Nodes
            childItem.ColumnOffset = 0
          Next

          prevChildItem = curItem
          If (curRowIndex < curItem.MaxRowIndex) Then curRowIndex = curItem.MaxRowIndex

        Case TypeOf curItem Is ParallelizeEnd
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
        Case TypeOf curItem Is ParallelizeTask
          SetConnection(curItem, ConnectionType.Parallel)
          curItem.LastNode.SetConnection(Me.LastNode, ConnectionType.Normal)
          If (list.Contains(curItem) = True) Then list.Remove(curItem)

        Case TypeOf curItem Is ParallelizeEnd

      End Select
    Next

    For Each curItem As Item In list
      SetConnection(curItem, ConnectionType.BranchExtend)
      curItem.IsIncorrect = True
    Next
  End Sub


  Private Sub AddChildCase(ByVal targetItem As Item, ByVal list As List(Of Item))
    Select Case True
      Case TypeOf targetItem Is ParallelizeBlock
        Return

      Case TypeOf targetItem Is ParallelizeTask
        list.Add(targetItem)
    End Select

    For Each childItem As Item In targetItem.Nodes
      AddChildCase(childItem, list)
    Next
  End Sub

End Class
