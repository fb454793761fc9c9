' Lays out and connects the children of a select block on a grid. SetChildRowColumn places the
' case nodes side by side one row down, other children stacked in the next column, and the end
' node below the lowest row reached. SetChildConnection joins the block to its end node and to
' each direct case. Each direct case's last node is joined back to the block's end. Cases found
' deeper in the tree, but not inside nested select blocks, are flagged as incorrect.
Imports System.Windows.Forms

Friend Class SelectBlock
    Inherits Item
    Public Sub New(ByVal flowItem As FZ_CustomControl.UnitFlowItem)
        MyBase.New(flowItem)
    End Sub

    ''' <summary>
    ''' Offsets are relative to the block's own row and column. Row and column hold the largest
    ''' indices reached so far, so only children earlier in Nodes count toward them.
    ''' </summary>
    Public Overrides Sub SetChildRowColumn()
        Dim row As Integer = Me.RowIndex
        Dim column As Integer = Me.ColumnIndex

        Dim preCase As Item = Nothing
        Dim preChild As Item = Nothing

        For Each child As Item In Me.Nodes
            Select Case True
                Case TypeOf child Is SelectCase
                    child.RowOffset = 1
                    If Not preCase Is Nothing Then
                        ' Each later case starts one column to the right of the previous case's
                        ' widest column; the first starts right of any non-case children seen
                        ' before it.
                        child.ColumnOffset = preCase.MaxColumnIndex - Me.ColumnIndex + 1
                    Else
                        child.ColumnOffset = column - Me.ColumnIndex + 1
                    End If
                    For Each nested As Item In child.Nodes
                        nested.ColumnOffset = 0
                    Next
                    preCase = child

                    If row < child.MaxRowIndex Then
                        row = child.MaxRowIndex
                    End If
                Case TypeOf child Is SelectEnd
                    child.ColumnOffset = 0
                    ' The end node goes one row below the deepest child visited. For example, a
                    ' block at row 3 whose deepest case reaches row 5 gives the end an offset of 5
                    ' − 3 + 1 = 3, which puts it at row 6.
                    child.RowOffset = row - Me.RowIndex + 1
                Case Else
                    child.ColumnOffset = 1
                    If preChild Is Nothing Then
                        child.RowOffset = 1
                    Else
                        ' Stacks each non-case child directly under the previous one by adding
                        ' that child's row span. For example, a child at offset 1 that spans 2
                        ' rows places the next child at offset 3.
                        child.RowOffset = preChild.RowOffset + (preChild.MaxRowIndex - preChild.RowIndex + 1)
                    End If
                    preChild = child

                    If column < child.MaxColumnIndex Then
                        column = child.MaxColumnIndex
                    End If
                    If row < child.MaxRowIndex Then
                        row = child.MaxRowIndex
                    End If
            End Select
        Next
    End Sub

    Public Overrides Sub SetChildConnection()
        SetConnection(LastNode, ConnectionType.Branch)

        ' Collects every SelectCase in the subtree, without entering nested select blocks, so that
        ' only the misplaced cases remain after the direct ones are removed.
        Dim cases As New List(Of Item)
        For Each child As Item In Me.Nodes
            'Add child case to list.
            AddChildCase(child, cases)
        Next

        For Each child As Item In Me.Nodes
            Select Case True
                Case TypeOf child Is SelectCase
                    SetConnection(child, ConnectionType.Branch)
                    child.LastNode.SetConnection(LastNode, ConnectionType.Normal)

                    If cases.Contains(child) Then
                        cases.Remove(child)
                    End If
                Case TypeOf child Is SelectEnd
            End Select
        Next

        ' Cases that are not direct children get an extended branch connection and are marked
        ' incorrect.
        For Each caseItem As Item In cases
            SetConnection(caseItem, ConnectionType.BranchExtend)
            caseItem.IsIncorrect = True
        Next
    End Sub

    ''' <summary>
    ''' Stops at a nested SelectBlock, including when the starting node is one. A SelectCase is
    ''' added and its own children are searched too.
    ''' </summary>
    Private Sub AddChildCase(ByVal node As Item, ByVal list As List(Of Item))
        Select Case True
            Case TypeOf node Is SelectBlock
                Return
            Case TypeOf node Is SelectCase
                list.Add(node)
        End Select

        For Each child As Item In node.Nodes
            AddChildCase(child, list)
        Next
    End Sub
End Class
