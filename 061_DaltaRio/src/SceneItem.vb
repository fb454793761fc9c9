' Builds the root of the item tree for the whole flow from a UnitFlow made in editor mode. It adds
' top-level items from unit 0, jumping each time to NextUnitNo so a block's inner units are left
' to the block, and stops after adding the first Dummy. It then stacks the top-level items in
' column 0 from row 0, links them in order, and lets every Branch add its own links. Finally it
' marks as floating each item that cannot be reached from the first item by following connections.
Imports FZ_CustomControl

Friend Class SceneItem
  Inherits Item

  Public Sub New()
    ' The base constructor returns at once for Nothing, so all building and layout happen below.
    MyBase.New(Nothing)
    MyBase.RowOffset = 0
    MyBase.ColumnOffset = 0

    Dim flow As New UnitFlow
    flow.Mode = UnitFlowMode.es_Editor
    flow.MakeUnitFlow()

    Dim unitCount As Integer = FZ_FormBase.FZ_FormBase.GetUnitCount()
    Dim curUnitNo As Integer = 0

    Do
      Dim curItem As Item = ItemFactory.CreateItem(flow.GetUnitFlowItem(curUnitNo))
      Me.Nodes.Add(curItem)
      curUnitNo = curItem.NextUnitNo

      '--- Dead end ---
      If (TypeOf curItem Is Dummy) Then
        Exit Do
      End If
    Loop

    SetChildRowColumn()
    SetChildConnection()
    UpdateFloatingState()
  End Sub

  Public Overrides Sub SetChildRowColumn()
    For index As Integer = 0 To (Me.Nodes.Count - 1)
      If (index = 0) Then
        Me.Items(index).RowOffset = 0
      Else
        Me.Items(index).RowOffset = Me.Items(index - 1).MaxRowIndex - Me.RowIndex + 1
      End If
      Me.Items(index).ColumnOffset = 0
    Next
  End Sub

  Private Sub SetBranch(ByVal targetItem As Item)
    '--- find all branches ---
    If (TypeOf targetItem Is Branch) Then
      Dim branchItem As Branch = DirectCast(targetItem, Branch)
      branchItem.SetBranchConnection()
    End If

    For Each childItem As Item In targetItem.Nodes
      SetBranch(childItem)
    Next
  End Sub

  Public Overrides Sub SetChildConnection()
    MyBase.SetChildConnection()
    SetBranch(Me)
  End Sub

  Public Sub UpdateFloatingState()
    SetChildFloatingState(Me, True)

    If (Nodes.Count > 0) Then
      SetConnectedState(FirstNode)
    End If
  End Sub

  Private Sub SetChildFloatingState(ByVal targetItem As Item, ByVal state As Boolean)
    targetItem.IsFloating = state
    For Each childItem As Item In targetItem.Nodes
      SetChildFloatingState(childItem, state)
    Next
  End Sub

  ''' <summary>
  ''' An item that is already cleared ends the walk, which also stops loop-back links from recursing
  ''' forever.
  ''' </summary>
  Private Sub SetConnectedState(ByVal targetItem As Item)
    If (targetItem.IsFloating = False) Then Return

    '--- reset state ---
    targetItem.IsFloating = False

    '--- reset state of connected item ---
    For Each conn As ItemConnection In targetItem.Connection
      SetConnectedState(conn.Destination)
    Next
  End Sub

End Class
