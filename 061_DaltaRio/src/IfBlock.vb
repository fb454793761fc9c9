''' <summary>
''' If block: the units of the true branch stack one column in, the else branch (IfElse) goes
''' beside them and the end (IfEnd) returns below both. Without IfElse the block branches
''' straight to its end.
''' </summary>
Friend Class IfBlock
  Inherits Item

  Public Sub New(ByVal flowItem As FZ_CustomControl.UnitFlowItem)
    MyBase.New(flowItem)
  End Sub

  ''' <summary>
  ''' Offsets are set relative to this block. curRowIndex tracks the deepest row used so far, and
  ''' curColumnIndex tracks the widest column seen so far.
  ''' </summary>
  Public Overrides Sub SetChildRowColumn()
    Dim curRowIndex As Integer = RowIndex
    Dim curColumnIndex As Integer = ColumnIndex
    Dim prevNormalItem As Item = Nothing

    For Each curItem As Item In Nodes
      Select Case True
        Case TypeOf curItem Is IfElse
          curItem.RowOffset = 1
          ' The else column is one past the widest true-branch column seen before it in Nodes.
          ' Example: with the block at column 2 and the true branch reaching column 4, the offset
          ' is 4 - 2 + 1 = 3.
          curItem.ColumnOffset = curColumnIndex - Me.ColumnIndex + 1
          For Each childItem As Item In curItem.Nodes
            childItem.ColumnOffset = 0
          Next
          ' The else branch's depth joins the maximum, so IfEnd goes below whichever branch is
          ' deeper.
          If (curRowIndex < curItem.MaxRowIndex) Then curRowIndex = curItem.MaxRowIndex
        Case TypeOf curItem Is IfEnd
          curItem.ColumnOffset = 0
          ' Example: with the block at row 5 and the deepest row at 9, the offset is 9 - 5 + 1 =
          ' 5.
          curItem.RowOffset = curRowIndex - Me.RowIndex + 1
        Case Else '--- true branch ---
          curItem.ColumnOffset = 1
          If (prevNormalItem Is Nothing) Then
            curItem.RowOffset = 1
          Else
            ' Each later true-branch item starts one row below the last row of the item before it.
            curItem.RowOffset = prevNormalItem.RowOffset + prevNormalItem.MaxRowIndex - prevNormalItem.RowIndex + 1
          End If
          prevNormalItem = curItem
          If (curColumnIndex < curItem.MaxColumnIndex) Then curColumnIndex = curItem.MaxColumnIndex
          If (curRowIndex < curItem.MaxRowIndex) Then curRowIndex = curItem.MaxRowIndex
      End Select
    Next
  End Sub

  Public Overrides Sub SetChildConnection()
    Dim prevNormalItem As Item = Nothing
    Dim elseItem As Item = Nothing

    For Each curItem As Item In Nodes
      Select Case True
        Case TypeOf curItem Is IfElse
          elseItem = curItem
        Case TypeOf curItem Is IfEnd
        Case Else
          If (prevNormalItem Is Nothing) Then
            SetConnection(curItem, ConnectionType.Normal)
          Else
            ' Items are chained through the previous item's LastNode, so a nested block hands on
            ' from its own end.
            prevNormalItem.LastNode.SetConnection(curItem, ConnectionType.Normal)
          End If
          prevNormalItem = curItem
      End Select
    Next

    If (prevNormalItem Is Nothing) Then
      ' An empty true branch links the block straight to its end.
      SetConnection(LastNode, ConnectionType.Normal)
    Else
      prevNormalItem.LastNode.SetConnection(LastNode, ConnectionType.Normal)
    End If

    If (elseItem Is Nothing) Then
      ' Without an else, the branch link also goes straight to the end.
      SetConnection(LastNode, ConnectionType.Branch)
    Else
      SetConnection(elseItem, ConnectionType.Branch)
      elseItem.LastNode.SetConnection(LastNode, ConnectionType.Normal)
    End If
  End Sub

End Class
