''' <summary>
''' Parameter Available Flag Table Record(Line) Class
''' </summary>
Public Class ParamAvailabilityRow
    Private m_text As String
    ''' <summary>
    ''' One or more editable-data idents; the table reads the initial state from the first one and
    ''' passes the whole array when saving.
    ''' </summary>
    Private m_ident() As String
    Private m_table As ParamAvailabilityTable = Nothing
    Private m_parentRow As ParamAvailabilityRow = Nothing
    ''' <summary>
    ''' Children in display order; the table adds to this list directly through Childs.
    ''' </summary>
    Private m_childs As New List(Of ParamAvailabilityRow)
    Private m_isCollapse As Boolean = False
    ''' <summary>
    ''' -1 for the hidden root, 0 for groups and 1 for parameters, as assigned by the table's
    ''' constructor.
    ''' </summary>
    Private m_level As Integer = 0
    ''' <summary>
    ''' Starts read-only; a parameter becomes editable only when the table sets it from the saved
    ''' settings.
    ''' </summary>
    Private m_isReadOnly As Boolean = True

    Public Event ValueChanged()

    ''' <summary>
    ''' ParamAvailabilityTable creates the rows, and after building the tree it subscribes to
    ''' ValueChanged on each one.
    ''' </summary>
    Friend Sub New(ByVal table As ParamAvailabilityTable, ByVal parentRow As ParamAvailabilityRow, ByVal level As Integer)
        m_table = table
        m_parentRow = parentRow
        m_level = level
    End Sub

    ''' <summary>
    ''' Maps a flat display index to a row by a depth-first walk: index 0 is this row, and each
    ''' visible child's subtree then uses up RowCount positions. E.g. with children A (RowCount 3)
    ''' and B (RowCount 1), index 4 becomes 3 after this row, passes A leaving 0, and returns B.
    ''' Past the end it returns Nothing.
    ''' </summary>
    Friend Function GetDataRowByIndex(ByVal index As Integer) As ParamAvailabilityRow
        If (index = 0) Then
            Return Me
        Else
            index -= 1
        End If

        For i As Integer = 0 To Me.m_childs.Count - 1
            If (m_childs(i).Visible = True) Then
                If (index < m_childs(i).RowCount) Then
                    Return m_childs(i).GetDataRowByIndex(index)
                Else
                    index -= m_childs(i).RowCount
                End If
            End If
        Next
        Return Nothing
    End Function


    ''' <summary>
    ''' While the table is all-editable, reads report False and writes are dropped, so the stored
    ''' flag keeps its earlier value and returns once all-editable is off.
    ''' </summary>
    Public Property IsReadOnly() As Boolean
        Set(ByVal value As Boolean)
            If (m_table.IsAllEditable = True) Then
                Return
            End If

            m_isReadOnly = value
        End Set
        Get
            If (m_table.IsAllEditable = True) Then
                Return False
            End If

            Return m_isReadOnly
        End Get
    End Property

    ''' <summary>
    ''' Applies the state to this row and every descendant; the root and groups also get the flag,
    ''' although the table saves only level-1 rows.
    ''' </summary>
    Public Sub SetAllParamState(ByVal readOnlyState As Boolean)
        Me.IsReadOnly = readOnlyState

        For Each curRow As ParamAvailabilityRow In m_childs
            curRow.SetAllParamState(readOnlyState)
        Next
    End Sub

    Public Property Text() As String
        Get
            Return m_text
        End Get
        Friend Set(ByVal value As String)
            m_text = value
        End Set
    End Property
    Public Property Ident() As String()
        Get
            Return m_ident
        End Get
        Friend Set(ByVal value As String())
            m_ident = value
        End Set
    End Property
    Public ReadOnly Property Level() As Integer
        Get
            Return m_level
        End Get
    End Property
    Public Property Collapse() As Boolean
        Get
            ' A row without children never reports collapsed, even if its flag is set.
            If (Me.CanCollapse = False) Then
                Return False
            End If
            Return m_isCollapse
        End Get
        Set(ByVal value As Boolean)
            ' Only a real change raises ValueChanged, which makes the table clear its cached row
            ' lookups.
            If (m_isCollapse = value) Then
                Return
            End If

            m_isCollapse = value

            RaiseEvent ValueChanged()
        End Set
    End Property
    Public ReadOnly Property CanCollapse() As Boolean
        Get
            Return (Me.ChildCount > 0)
        End Get
    End Property
    Public ReadOnly Property ChildCount() As Integer
        Get
            Return m_childs.Count
        End Get
    End Property
    Public ReadOnly Property EditableDataCount() As Integer
        Get
            Dim count As Integer = 0

            ' Reads the stored flag directly, so the table's all-editable mode does not change
            ' this count.
            If (m_isReadOnly = False) Then
                count += 1
            End If

            For Each curRow As ParamAvailabilityRow In m_childs
                count += curRow.EditableDataCount
            Next
            Return count
        End Get
    End Property
    Default Public ReadOnly Property ChildRow(ByVal index As Integer) As ParamAvailabilityRow
        Get
            Return m_childs(index)
        End Get
    End Property
    Public ReadOnly Property ParentRow() As ParamAvailabilityRow
        Get
            Return m_parentRow
        End Get
    End Property
    Public ReadOnly Property Visible() As Boolean
        Get
            ' Always True, so every child takes part in RowCount and in index lookups.
            Return True
        End Get
    End Property
    ''' <summary>
    ''' Number of display lines this row takes: itself plus, when expanded, the lines of each
    ''' visible child. E.g. a group with three parameters counts 4 when expanded and 1 when
    ''' collapsed.
    ''' </summary>
    Public ReadOnly Property RowCount() As Integer
        Get
            Dim count As Integer = 1

            If (Me.Collapse = False) Then
                For Each curRow As ParamAvailabilityRow In m_childs
                    If (curRow.Visible = True) Then
                        count += curRow.RowCount
                    End If
                Next
            End If
            Return count
        End Get
    End Property

    Friend ReadOnly Property Childs() As List(Of ParamAvailabilityRow)
        Get
            Return m_childs
        End Get
    End Property

    ''' <summary>
    ''' The NodeExpand and NodeCollapse methods set the flag directly and raise no ValueChanged, so
    ''' the caller must notify afterwards; the table does this through OnValueChanged.
    ''' </summary>
    Friend Sub NodeExpand(ByVal child As Boolean)
        m_isCollapse = False
        If (child = True) Then
            For Each curRow As ParamAvailabilityRow In m_childs
                curRow.NodeExpand(child)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Changes only rows whose Level equals nestLevel but walks the whole subtree, so level 0
    ''' reaches every group.
    ''' </summary>
    Friend Sub NodeExpandByLevel(ByVal nestLevel As Integer)
        If (Me.Level = nestLevel) Then
            m_isCollapse = False
        End If

        For Each curRow As ParamAvailabilityRow In m_childs
            curRow.NodeExpandByLevel(nestLevel)
        Next
    End Sub

    Friend Sub NodeCollapse(ByVal child As Boolean)
        m_isCollapse = True
        If (child = True) Then
            For Each curRow As ParamAvailabilityRow In m_childs
                curRow.NodeCollapse(child)
            Next
        End If
    End Sub

    Friend Sub NodeCollapseByLevel(ByVal nestLevel As Integer)
        If (Me.Level = nestLevel) Then
            m_isCollapse = True
        End If

        For Each curRow As ParamAvailabilityRow In m_childs
            curRow.NodeCollapseByLevel(nestLevel)
        Next
    End Sub
End Class
