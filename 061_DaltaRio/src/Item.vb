' Builds the in-memory tree of flow items that a diagram is drawn from, with one TreeNode-based
' Item per unit read from a UnitFlowItem. Each Item's constructor creates its children through
' ItemFactory only when the unit's stored expand flag is set. It then lays the children out with
' SetChildRowColumn and links them with SetChildConnection, so a subtree is complete, placed and
' linked before it is added to its parent. Rows and columns are kept as offsets from the parent
' and summed upward when read, and links are kept as ItemConnection objects on their source item.
Imports FZ_CustomControl

Friend Class Item
  Inherits TreeNode

  ''' <summary>
  ''' Offset from the parent's row; the default 1 places an item one row below its parent.
  ''' </summary>
  Protected m_rowOffset As Integer = 1
  ''' <summary>
  ''' Offset from the parent's column; 0 keeps an item in its parent's column until a layout method
  ''' changes it.
  ''' </summary>
  Protected m_columnOffset As Integer = 0

  Protected m_unitNo As Integer = -1
  Protected m_itemIdent As String = ""
  Protected m_unitTitle As String = ""
  Protected m_unitDisable As Integer = 0
  ''' <summary>
  ''' Last unit number inside this item's block; GetChildItemByUnitNo treats every unit from UnitNo
  ''' up to this value as belonging to the item.
  ''' </summary>
  Protected m_lastUnitNo As Integer = -1

  Protected m_isFloating As Boolean = False
  Protected m_canExpand As Boolean = False

  ''' <summary>
  ''' Outgoing links only: each entry has this item as Source, and duplicates are not filtered out.
  ''' </summary>
  Protected m_connection As New List(Of ItemConnection)
  Protected m_UINode As DiagramParts = Nothing

  Protected m_unitFlowItem As UnitFlowItem = Nothing

  Protected m_isIncorrect As Boolean = False

  Sub New(ByVal flowItem As UnitFlowItem)
    m_unitFlowItem = flowItem
    ' Without a UnitFlowItem nothing else runs, so the item gets no text, no children and no
    ' layout, and a caller such as SceneItem must do that itself.
    If m_unitFlowItem Is Nothing Then Return

    m_unitNo = flowItem.UnitNo
    m_itemIdent = flowItem.ItemIdent
    m_unitTitle = flowItem.Title
    m_unitDisable = flowItem.Disabled()
    ' Records whether the unit has sub-units at all, even when they are not built because the unit
    ' is collapsed.
    m_canExpand = (flowItem.Nodes.Count > 0)
    m_lastUnitNo = flowItem.last_unitno

    Me.Text = (String.Format("{0}.{1}", m_unitNo, m_unitTitle))
    '--- function & subroutine block ---
    If (IsExpand = True) Then
      ' Children depend on the stored expand flag, not on TreeNode expansion, so a collapsed unit
      ' gets no child Items. The ItemFactory recursion builds each child's whole subtree before
      ' the child is added here.
      For Each childFlowItem As UnitFlowItem In flowItem.Nodes
        Me.Nodes.Add(ItemFactory.CreateItem(childFlowItem))
      Next
    End If

    ' Both calls are overridable, so a subclass's layout and linking run here inside the base
    ' constructor, after all children exist and before this item has a parent.
    SetChildRowColumn()
    SetChildConnection()
  End Sub

  ''' <summary>
  ''' Stacks children vertically: the first goes one row under this item, and each later one goes a
  ''' row below the deepest row of the previous child's subtree. For example, with this item at row
  ''' 0 and child 0 reaching row 3, child 1 gets offset 3 - 0 + 1 = 4.
  ''' </summary>
  Public Overridable Sub SetChildRowColumn()
    For index As Integer = 0 To Me.Nodes.Count - 1
      If (index = 0) Then
        Me.Items(index).RowOffset = 1
      Else
        Me.Items(index).RowOffset = Me.Items(index - 1).MaxRowIndex - Me.RowIndex + 1
      End If
    Next

    ' Children are indented one column, except the item returned by LastNode when its ident
    ' matches BlockEndIdentFilter by Like. With the default pattern * any ident matches, so that
    ' item lines up with the block head.
    If (Me.HasChild = True) Then
      For Each childItem As Item In Me.Nodes
        If (childItem Is Me.LastNode) AndAlso (childItem.ItemIdent.ToUpper Like BlockEndIdentFilter.ToUpper) Then
          childItem.ColumnOffset = 0
        Else
          childItem.ColumnOffset = 1
        End If
      Next
    End If
  End Sub

  ''' <summary>
  ''' Links this item to its first child, then each child's exit point (its LastNode, or the child
  ''' itself when it has no children) to the next child, all as Normal. The last child's exit is
  ''' left unlinked here.
  ''' </summary>
  Public Overridable Sub SetChildConnection()
    If (HasChild = False) Then Return

    SetConnection(FirstNode, ConnectionType.Normal)

    For index As Integer = 1 To (Me.Nodes.Count - 1)
      Me.Items(index - 1).LastNode.SetConnection(Me.Items(index), ConnectionType.Normal)
    Next
  End Sub

  Public Sub SetConnection(ByVal dest As Item, ByVal type As ConnectionType)
    If (dest Is Nothing) Then Return
    m_connection.Add(New ItemConnection(Me, dest, type))

  End Sub

  Public Sub ClearConnection()
    m_connection.Clear()
  End Sub

  ''' <summary>
  ''' Searches the whole tree from its root, so any item can look up any unit.
  ''' </summary>
  Public Function GetTreeItemByUnitNo(ByVal unitNo As Integer) As Item
    Dim rootItem As Item = GetRootItem(Me)
    Return GetChildItemByUnitNo(rootItem, unitNo)
  End Function

  Public Shared Function GetRootItem(ByVal targetItem As Item) As Item
    Dim parentItem As Item = targetItem.Parent
    If (parentItem Is Nothing) Then Return targetItem
    Return GetRootItem(parentItem)
  End Function

  ''' <summary>
  ''' Depth-first search: it returns the item itself on an exact number, otherwise the first child
  ''' subtree that returns something. Only then does it return the item itself when unitNo falls in
  ''' UnitNo..m_lastUnitNo. For example, a collapsed block 5 with last unit 9 has no children, so a
  ''' search for 7 returns the block.
  ''' </summary>
  Public Shared Function GetChildItemByUnitNo(ByVal targetItem As Item, ByVal unitNo As Integer) As Item
    If (targetItem.UnitNo = unitNo) Then Return targetItem

    For Each curItem As Item In targetItem.Nodes
      Dim childItem As Item = GetChildItemByUnitNo(curItem, unitNo)
      If (childItem IsNot Nothing) Then Return childItem
    Next

    If (targetItem.UnitNo <= unitNo) AndAlso (unitNo <= targetItem.m_lastUnitNo) Then
      Return targetItem
    End If

    Return Nothing
  End Function

  ''' <summary>
  ''' Reads the unit's expand value from FZ_FormBase, and a nonzero result code counts as collapsed.
  ''' The setter stores 1 or 0 without adding or removing child Items.
  ''' </summary>
  Public Property IsExpand() As Boolean
    Get
      Dim result As Integer
      Dim value As Double = 1
      result = FZ_FormBase.FZ_FormBase.GetUnitData(m_unitNo, "expand", value)
      If (result <> 0) Then Return False
      Return (CInt(value) = 1)
    End Get
    Set(ByVal value As Boolean)
      If (value = True) Then
        FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, "expand", 1)
      Else
        FZ_FormBase.FZ_FormBase.SetUnitData(m_unitNo, "expand", 0)
      End If
    End Set
  End Property

  Public ReadOnly Property CanExpand() As Boolean
    Get
      Return m_canExpand
    End Get
  End Property

  Public ReadOnly Property Connection() As ItemConnection()
    Get
      Return m_connection.ToArray
    End Get
  End Property

  Default Public ReadOnly Property Items(ByVal index As Integer) As Item
    Get
      Return DirectCast(Me.Nodes(index), Item)
    End Get
  End Property

  Public ReadOnly Property Parent() As Item
    Get
      Return DirectCast(MyBase.Parent, Item)
    End Get
  End Property

  ''' <summary>
  ''' Entry point of the item's flow: its first child, or the item itself when it has none.
  ''' </summary>
  Public ReadOnly Property FirstNode() As Item
    Get
      If (HasChild = True) Then
        Return DirectCast(MyBase.FirstNode, Item)
      End If
      Return Me
    End Get
  End Property

  ''' <summary>
  ''' Exit point of the item's flow. For a block it is the descendant whose unit number equals
  ''' last_unitno. If the search misses, returns the block itself, or matches only by range, the
  ''' direct last child is used instead.
  ''' </summary>
  Public ReadOnly Property LastNode() As Item
    Get
      If (HasChild = True) Then
        Dim result As Item = GetChildItemByUnitNo(Me, m_unitFlowItem.last_unitno)
        If (result Is Nothing) OrElse (result Is Me) OrElse (result.UnitNo <> m_unitFlowItem.last_unitno) Then result = DirectCast(MyBase.LastNode, Item)
        Return result
      End If
      Return Me
    End Get
  End Property

  Public ReadOnly Property NextNode() As Item
    Get
      Return DirectCast(MyBase.NextNode, Item)
    End Get
  End Property

  Public ReadOnly Property HasChild() As Boolean
    Get
      Return Me.Nodes.Count > 0
    End Get
  End Property

  ''' <summary>
  ''' Unit number that follows this item's whole range; for example, a block at 3 with last unit 7
  ''' gives 8. Without a UnitFlowItem it is UnitNo + 1.
  ''' </summary>
  Public ReadOnly Property NextUnitNo() As Integer
    Get
      If (m_unitFlowItem Is Nothing) Then Return m_unitNo + 1  '--- unit no
      Return m_unitFlowItem.last_unitno + 1                     '--- unit no
    End Get
  End Property

  Public ReadOnly Property MaxUnitNo() As Integer
    Get
      Dim result As Integer = m_unitNo

      For Each childItem As Item In Me.Nodes
        If (childItem.MaxUnitNo > result) Then
          result = childItem.MaxUnitNo
        End If
      Next
      Return result
    End Get
  End Property

  Public Property RowOffset() As Integer
    Get
      Return m_rowOffset
    End Get
    Set(ByVal value As Integer)
      m_rowOffset = value
    End Set
  End Property

  ''' <summary>
  ''' The absolute row is the sum of offsets up to the root, so moving a parent moves its whole
  ''' subtree; a root's row is its own offset.
  ''' </summary>
  Public ReadOnly Property RowIndex() As Integer
    Get
      If (Parent Is Nothing) Then Return m_rowOffset
      Return Me.Parent.RowIndex + m_rowOffset
    End Get
  End Property

  ''' <summary>
  ''' Deepest row used anywhere in this subtree, recomputed on every read; the layouts place the
  ''' next sibling below it.
  ''' </summary>
  Public ReadOnly Property MaxRowIndex() As Integer
    Get
      Dim result As Integer = RowIndex

      For Each childItem As Item In Me.Nodes
        If (result < childItem.MaxRowIndex) Then result = childItem.MaxRowIndex
      Next
      Return result
    End Get
  End Property

  ''' <summary>
  ''' A root is always column 0 whatever its ColumnOffset; any other item adds its offset to its
  ''' parent's column.
  ''' </summary>
  Public ReadOnly Property ColumnIndex() As Integer
    Get
      If (Parent Is Nothing) Then Return 0
      Return Parent.ColumnIndex + m_columnOffset
    End Get
  End Property

  Public Property ColumnOffset() As Integer
    Get
      Return m_columnOffset
    End Get
    Set(ByVal value As Integer)
      m_columnOffset = value
    End Set
  End Property

  Public ReadOnly Property MaxColumnIndex() As Integer
    Get
      Dim result As Integer = ColumnIndex

      For Each childItem As Item In Nodes
        If (result < childItem.MaxColumnIndex) Then result = childItem.MaxColumnIndex
      Next
      Return result
    End Get
  End Property

  Public Property DiagramParts() As DiagramParts
    Get
      Return m_UINode
    End Get
    Set(ByVal value As DiagramParts)
      m_UINode = value
    End Set
  End Property

  Public ReadOnly Property UnitNo() As Integer
    Get
      Return m_unitNo
    End Get
  End Property

  Public ReadOnly Property Title() As String
    Get
      Return m_unitTitle
    End Get
  End Property

  Public ReadOnly Property ItemIdent() As String
    Get
      Return m_itemIdent
    End Get
  End Property

  Public Overridable ReadOnly Property CanMove() As Boolean
    Get
      Return True
    End Get
  End Property

  ''' <summary>
  ''' Only a stored value of exactly 1 counts as disabled.
  ''' </summary>
  Public ReadOnly Property Disable() As Boolean
    Get
      Return (1 = m_unitDisable)
    End Get
  End Property

  Public Overridable ReadOnly Property CanSetting() As Boolean
    Get
      Return True
    End Get
  End Property

  Public Overridable Property IsFloating() As Boolean
    Get
      Return m_isFloating
    End Get
    Set(ByVal value As Boolean)
      m_isFloating = value
    End Set
  End Property

  ''' <summary>
  ''' Setting the flag pushes the same value down to every descendant.
  ''' </summary>
  Public Overridable Property IsIncorrect() As Boolean
    Get
      Return m_isIncorrect
    End Get
    Set(ByVal value As Boolean)
      m_isIncorrect = value
      For Each childItem As Item In Nodes
        childItem.IsIncorrect = value
      Next
    End Set
  End Property

  ''' <summary>
  ''' Like pattern matched against the upper-cased ident in SetChildRowColumn; the base pattern
  ''' matches any ident.
  ''' </summary>
  Protected Overridable ReadOnly Property BlockEndIdentFilter() As String
    Get
      Return "*"
    End Get
  End Property

End Class

''' <summary>
''' Directed link from Source to Destination with a ConnectionType, stored on the source item and
''' followed by SceneItem's reachability walk.
''' </summary>
Friend Class ItemConnection
  Private m_type As ConnectionType
  Private m_source As Item = Nothing
  Private m_dest As Item = Nothing

  Sub New(ByVal source As Item, ByVal dest As Item, ByVal type As ConnectionType)
    m_source = source
    m_dest = dest
    m_type = type
  End Sub

  Public ReadOnly Property ConnectType() As ConnectionType
    Get
      Return m_type
    End Get
  End Property

  Public ReadOnly Property Source() As Item
    Get
      Return m_source
    End Get
  End Property

  Public ReadOnly Property Destination() As Item
    Get
      Return m_dest
    End Get
  End Property

End Class

''' <summary>
''' Same source, destination and type triple as ItemConnection, but between drawn DiagramParts.
''' </summary>
Friend Class DiagramConnection
  Private m_type As ConnectionType
  Private m_source As DiagramParts = Nothing
  Private m_dest As DiagramParts = Nothing

  Sub New(ByVal source As DiagramParts, ByVal dest As DiagramParts, ByVal type As ConnectionType)
    m_source = source
    m_dest = dest
    m_type = type
  End Sub

  Public ReadOnly Property ConnectType() As ConnectionType
    Get
      Return m_type
    End Get
  End Property

  Public ReadOnly Property Source() As DiagramParts
    Get
      Return m_source
    End Get
  End Property

  Public ReadOnly Property Destination() As DiagramParts
    Get
      Return m_dest
    End Get
  End Property
End Class
