''' <summary>
''' Holds one node of a tree of parameter rows built from an XmlNodeInfo tree and flattens it into a
''' table view. The constructor runs BuildNodeData, which reads the node's attributes and resolves
''' its ParamDefinition and dialog name. It then builds the children recursively, and each new
''' child's ItemAdded may expand an array template into sibling clones. RowCount and
''' GetDataRowByIndex walk only visible children of expanded rows, so a display index maps to the
''' row on screen. Value and AssignedVariable read and write through the table for its UnitNo and
''' the row's array index, raising ValueChanged. UserRank and the Show flags are pushed down the
''' subtree and feed Visible.
''' </summary>
Public Class ParamDataRow

#Region "Private Variables"

    ''' <summary>
    ''' Param nodes take this level whatever depth the constructor passed, so the level-based expand
    ''' and collapse calls reach every param row with the value 3.
    ''' </summary>
    Private Const LEVEL_PARAM As Integer = 3
    Private m_name As String
    Private m_table As ParamDataTable = Nothing
    Private m_parentRow As ParamDataRow = Nothing
    Private m_paramDef As ParamDefinition = Nothing
    ''' <summary>
    ''' Child rows in display order; array expansion appends clones to the parent's list right after
    ''' the template row.
    ''' </summary>
    Private m_childs As New List(Of ParamDataRow)
    Private m_node As XmlNodeInfo = Nothing
    Private m_isCollapse As Boolean = False
    Private m_level As Integer = 0
    Private m_canAssignVar As Boolean = False
    Private m_canEdit As Boolean = False
    Private m_isDuplicate As Boolean = False
    Private m_nodeType As NodeType = NodeType.group
    ''' <summary>
    ''' Set only for param nodes; when not empty it always starts with "%" because BuildNodeData
    ''' adds the prefix.
    ''' </summary>
    Private m_paramKeyName As String = Nothing
    Private m_valueDialogName As String = ""
    Private m_rank As Integer = 0
    Private m_userRank As Integer = 0
    Private m_enableIdent As ParamDefinition = Nothing
    ''' <summary>
    ''' The row is enabled only when the value of m_enableIdent for the unit and array index equals
    ''' this number.
    ''' </summary>
    Private m_enableValue As Integer = 0
    ''' <summary>
    ''' -1 means the row is not an array element; the index is passed to definition get and set
    ''' calls and fills {0} in Text and Description.
    ''' </summary>
    Private m_arrayIndex As Integer = -1
    Private m_showDuplicates As Boolean = True
    Private m_showReadOnlyItems As Boolean = False
    Private m_checkStatus As ParamDefinition = Nothing

#End Region 'Private Variables

#Region "Event"

    Public Event ValueChanged()

#End Region 'Event

#Region "Constructor"

    ''' <summary>
    ''' Used only by Clone, which fills every field directly instead of rereading the node.
    ''' </summary>
    Private Sub New()

    End Sub

    ''' <summary>
    ''' level is the nesting depth from the parent; BuildNodeData replaces it with LEVEL_PARAM for
    ''' param nodes.
    ''' </summary>
    Friend Sub New(ByVal table As ParamDataTable, ByVal parentRow As ParamDataRow, ByVal node As XmlNodeInfo, ByVal level As Integer)

        m_table = table
        m_parentRow = parentRow
        m_node = node
        m_level = level

        ' DefinitionMapから定義情報を取得する
        BuildNodeData()

    End Sub

#End Region 'Constructor

#Region "Set Data"

    ''' <summary>
    ''' The attributes before the type check are read while m_nodeType still holds its earlier
    ''' value. On the first build that is group, so they come only from the node itself. On Rebuild
    ''' the previous type and key stay, so a missing value can fall back to the definition. An
    ''' attribute that is absent leaves the field unchanged.
    ''' </summary>
    Private Sub BuildNodeData()
        ' データ設定
        m_childs.Clear()
        ' ノード名
        m_name = m_node.KeyName
        ' Attribute
        If IsExistAttribute("rank") Then
            ' GetAttributeInt accepts either a numeric literal or a definition key whose value for
            ' the current unit is used.
            m_rank = GetAttributeInt("rank")
        End If
        If IsExistAttribute("canSetVar") Then
            m_canAssignVar = GetAttributeBool("canSetVar")
        End If
        If IsExistAttribute("canEdit") Then
            m_canEdit = GetAttributeBool("canEdit")
        End If
        If IsExistAttribute("isDuplicate") Then
            m_isDuplicate = GetAttributeBool("isDuplicate")
        End If
        If IsExistAttribute("enableIdent") Then
            ' The attribute holds a definition key; the looked-up definition is read later by
            ' Enable.
            m_enableIdent = m_table.ParamDefinition.Item(GetAttribute("enableIdent"))
        End If
        If IsExistAttribute("enableValue") Then
            m_enableValue = GetAttributeInt("enableValue")
        End If
        If IsExistAttribute("checkStatus") Then
            m_checkStatus = m_table.ParamDefinition.Item(GetAttribute("checkStatus"))
        End If

        ' Nodeタイプ
        Dim st As String = Me.GetAttribute("type")
        If Not String.IsNullOrEmpty(st) Then
            ' Enum.Parse is case-sensitive and throws when the text names no NodeType member.
            m_nodeType = CType([Enum].Parse(GetType(NodeType), st), NodeType)
        End If
        ' Attributeの内容でノードデータ再設定
        If m_nodeType = NodeType.param Then
            m_level = LEVEL_PARAM
            m_paramKeyName = Me.GetAttribute("path")
            ' Example: path "abc" becomes "%abc", and "%abc" is kept as it is.
            If Not String.IsNullOrEmpty(m_paramKeyName) AndAlso m_paramKeyName(0) <> "%"c Then
                m_paramKeyName = "%" & m_paramKeyName
            End If
            m_paramDef = m_table.ParamDefinition.Item(m_paramKeyName)
        End If

        Dim dialogName As String = Me.GetAttribute("dialogName")
        If String.IsNullOrEmpty(dialogName) Then
            If m_nodeType = NodeType.param Then
                ' With no explicit dialogName, the definition's type picks a dialog, and array
                ' types share the scalar dialog. For Case Else the value returned by GetAttribute
                ' is kept as it stands.
                Select Case m_table.ParamDefinition(m_paramKeyName).Type
                    Case ParamDataType.double, ParamDataType.doubleArray
                        dialogName = "ProcItemDialog.DoubleValueDialog"
                    Case ParamDataType.int, ParamDataType.intArray
                        dialogName = "ProcItemDialog.IntegerValueDialog"
                    Case ParamDataType.enum, ParamDataType.enumArray
                        dialogName = "ProcItemDialog.EnumValueDialog"
                    Case ParamDataType.string, ParamDataType.stringArray
                        dialogName = "ProcItemDialog.StringValueDialog"
                    Case ParamDataType.figure
                        dialogName = ""
                    Case Else

                End Select
            Else
                dialogName = ""
            End If
        End If
        m_valueDialogName = dialogName

        ' Child make
        For i As Integer = 0 To m_node.ChildCount - 1
            Dim row As New ParamDataRow(m_table, Me, m_node.Child(i), m_level + 1)
            m_childs.Add(row)
            row.ItemAdded()
        Next

    End Sub

    ''' <summary>
    ''' The children are recreated from the node, so collapse state, UserRank and Show flags set on
    ''' the old children go back to their defaults.
    ''' </summary>
    Friend Sub Rebuild()
        BuildNodeData()

    End Sub

    Private Sub ItemAdded()
        ' Example: arrayStart 1 and arrayCount 3 give this row index 1 and append clones with
        ' indexes 2 and 3 to the parent. An arrayCount of 1 or less adds no clones.
        If IsExistAttribute("arrayStart") AndAlso IsExistAttribute("arrayCount") Then
            Dim arrayStart As Integer = GetAttributeInt("arrayStart")
            Dim arrayCount As Integer = GetAttributeInt("arrayCount")
            SetArrayIndex(arrayStart)
            For i As Integer = 1 To arrayCount - 1
                Dim dr As ParamDataRow = Clone()
                dr.SetArrayIndex(arrayStart + i)
                ' The clone goes straight into the parent's list; its own m_parentRow is already
                ' the parent because Clone copies it.
                m_parentRow.m_childs.Add(dr)
            Next
        ElseIf IsExistAttribute("arrayIndex") Then
            SetArrayIndex(GetAttributeInt("arrayIndex"))
        End If
    End Sub

    ''' <summary>
    ''' Index 0 is this row, and each visible child uses up RowCount indexes. Example: child A has
    ''' RowCount 2 and child B has RowCount 1. Index 3 becomes 2, is not below A's 2, drops to 0,
    ''' and B returns itself. An index past the end returns Nothing.
    ''' </summary>
    Friend Function GetDataRowByIndex(ByVal index As Integer) As ParamDataRow
        If index = 0 Then
            ' この行が該当する場合
            Return Me
        End If
        index -= 1

        For i As Integer = 0 To m_childs.Count - 1
            If m_childs.Item(i).Visible Then
                If index < m_childs.Item(i).RowCount Then
                    Return m_childs.Item(i).GetDataRowByIndex(index)
                Else
                    index -= m_childs.Item(i).RowCount
                End If
            End If
        Next
        ' 該当なし
        Return Nothing
    End Function

    ''' <summary>
    ''' Makes a deep copy of the subtree. Table, node and definitions are shared references, and
    ''' each cloned child's parent is pointed at the new copy.
    ''' </summary>
    Private Function Clone() As ParamDataRow
        Dim row As New ParamDataRow
        row.m_name = m_name
        row.m_table = m_table
        row.m_parentRow = m_parentRow
        row.m_paramDef = m_paramDef
        row.m_node = m_node
        row.m_isCollapse = m_isCollapse
        row.m_level = m_level
        row.m_canAssignVar = m_canAssignVar
        row.m_canEdit = m_canEdit
        row.m_isDuplicate = m_isDuplicate
        row.m_nodeType = m_nodeType
        row.m_paramKeyName = m_paramKeyName
        row.m_valueDialogName = m_valueDialogName
        row.m_rank = m_rank
        row.m_userRank = m_userRank
        row.m_arrayIndex = m_arrayIndex
        row.m_enableIdent = m_enableIdent
        row.m_enableValue = m_enableValue
        row.m_checkStatus = m_checkStatus
        For Each childRow As ParamDataRow In m_childs
            Dim childClone As ParamDataRow = childRow.Clone
            childClone.m_parentRow = row
            row.m_childs.Add(childClone)
        Next
        Return row
    End Function

    ''' <summary>
    ''' Pushes the index through the whole subtree, so nested rows format and read the same array
    ''' element.
    ''' </summary>
    Private Sub SetArrayIndex(ByVal index As Integer)
        m_arrayIndex = index
        For Each childRow As ParamDataRow In m_childs
            childRow.SetArrayIndex(index)
        Next
    End Sub

#End Region 'Set Data

#Region "Function"

    ''' <summary>Check Attribute</summary>
    Public Function IsExistAttribute(ByVal name As String) As Boolean
        ' An empty attribute counts as absent.
        Dim value As String = m_node.GetAttribute(name)
        Return Not String.IsNullOrEmpty(value)
    End Function

    ''' <summary>Get Attribute</summary>
    Public Function GetAttribute(ByVal name As String) As String
        ' For param nodes a missing node attribute falls back to the same attribute on the row's
        ' definition.
        Dim value As String = m_node.GetAttribute(name)
        If String.IsNullOrEmpty(value) Then
            If m_nodeType = NodeType.param Then
                value = m_table.ParamDefinition.Item(m_paramKeyName).GetAttribute(name)
            End If
        End If
        Return value
    End Function

    ''' <summary>Get Attribute Of Integer</summary>
    Public Function GetAttributeInt(ByVal name As String) As Integer
        Dim value As String = GetAttribute(name)
        ' ユニット番号による値差し替えの検討
        If Not IsNumeric(value) Then
            value = m_table.ParamDefinition.Item(value).GetValue(m_table.UnitNo)
        End If
        Return CInt(value)
    End Function

    ''' <summary>Get Attribute Of Double</summary>
    Public Function GetAttributeDouble(ByVal name As String) As Double
        Dim value As String = GetAttribute(name)
        ' ユニット番号による値差し替えの検討
        If Not IsNumeric(value) Then
            value = m_table.ParamDefinition.Item(value).GetValue(m_table.UnitNo)
        End If
        Return CDbl(value)
    End Function

    ''' <summary>Get Attribute Of Boolean</summary>
    Public Function GetAttributeBool(ByVal name As String) As Boolean
        Dim value As String = GetAttribute(name)
        ' ユニット番号による値差し替えの検討
        Dim ret As Boolean = False
        ' TryParse accepts "true" or "false" in any case; any other text is resolved as a
        ' definition key before CBool.
        If Not Boolean.TryParse(value, ret) Then
            value = m_table.ParamDefinition.Item(value).GetValue(m_table.UnitNo)
        End If
        Return CBool(value)
    End Function

#End Region 'Function

#Region "Property For Normal Node"

    Public ReadOnly Property Name() As String
        Get
            Return m_name
        End Get
    End Property

    Public ReadOnly Property ParamDefinitions() As ParamDefinitionCollection
        Get
            Return m_table.ParamDefinition
        End Get
    End Property

    Public ReadOnly Property Level() As Integer
        Get
            Return m_level
        End Get
    End Property

    Public Property Collapse() As Boolean
        Get
            ' A row without children never reports itself collapsed, even when the flag is set.
            If Me.CanCollapse = False Then
                Return False
            End If
            Return m_isCollapse
        End Get
        Set(ByVal value As Boolean)
            ' Raises the event only on a real change; the Node* methods below change the flag
            ' silently.
            If m_isCollapse <> value Then
                m_isCollapse = value
                RaiseEvent ValueChanged()
            End If
        End Set
    End Property

    ''' <summary>
    ''' With child set, the whole subtree is expanded; otherwise only this row.
    ''' </summary>
    Friend Sub NodeExpand(ByVal child As Boolean)
        m_isCollapse = False
        If child Then
            For Each dr As ParamDataRow In m_childs
                dr.NodeExpand(child)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Expands every row in the subtree whose level equals nestLevel and leaves the other rows as
    ''' they are.
    ''' </summary>
    Friend Sub NodeExpandByLevel(ByVal nestLevel As Integer)
        If Me.Level = nestLevel Then
            m_isCollapse = False
        End If
        For Each dr As ParamDataRow In m_childs
            dr.NodeExpandByLevel(nestLevel)
        Next
    End Sub

    ''' <summary>
    ''' With child set, the whole subtree is collapsed; otherwise only this row.
    ''' </summary>
    Friend Sub NodeCollapse(ByVal child As Boolean)
        m_isCollapse = True
        If child Then
            For Each dr As ParamDataRow In m_childs
                dr.NodeCollapse(child)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Collapses every row in the subtree whose level equals nestLevel.
    ''' </summary>
    Friend Sub NodeCollapseByLevel(ByVal nestLevel As Integer)
        If Me.Level = nestLevel Then
            m_isCollapse = True
        End If
        For Each dr As ParamDataRow In m_childs
            dr.NodeCollapseByLevel(nestLevel)
        Next
    End Sub

    Public ReadOnly Property CanCollapse() As Boolean
        Get
            Return Me.ChildCount > 0
        End Get
    End Property

    Public ReadOnly Property CanAssignVariable() As Boolean
        Get
            Return m_canAssignVar
        End Get
    End Property

    Public ReadOnly Property CanEdit() As Boolean
        Get
            Return m_canEdit
        End Get
    End Property

    ''' <summary>Child row node count</summary>
    Public ReadOnly Property ChildCount() As Integer
        Get
            Return m_childs.Count
        End Get
    End Property

    ''' <summary>ChildRow[with Index]</summary>
    Default Public ReadOnly Property ChildRow(ByVal index As Integer) As ParamDataRow
        Get
            Return m_childs(index)
        End Get
    End Property

    ''' <summary>ChildRow[with Name]</summary>
    Default Public ReadOnly Property ChildRow(ByVal name As String) As ParamDataRow
        Get
            For Each dr As ParamDataRow In m_childs
                ' Matching ignores case, and the first match wins when names repeat after array
                ' expansion.
                If String.Compare(name, dr.Name, True) = 0 Then
                    Return dr
                End If
            Next
            Return Nothing
        End Get
    End Property

#End Region 'Property For Normal Node

#Region "Property For Table"

    ''' <summary>
    ''' Counts this row plus every visible row shown under it; a collapsed row counts as 1. Example:
    ''' an expanded row with two visible leaves and one hidden leaf gives 3.
    ''' </summary>
    Public ReadOnly Property RowCount() As Integer
        Get
            Dim c As Integer = 1
            If Me.Collapse Then Return c
            For Each dr As ParamDataRow In m_childs
                If dr.Visible Then
                    c += dr.RowCount
                End If
            Next
            Return c
        End Get
    End Property

    ''' <summary>
    ''' Counts the whole subtree and ignores visibility and collapse.
    ''' </summary>
    Public ReadOnly Property NodeCount() As Integer
        Get
            Dim c As Integer = 1
            For Each dr As ParamDataRow In m_childs
                c += dr.NodeCount
            Next
            Return c
        End Get
    End Property

    ''' <summary>
    ''' Non-param rows use the message text "&lt;name&gt;_title" and param rows use the definition's
    ''' name. "#ERROR" or empty falls back to the raw name, so "Item {0}" with array index 2 gives
    ''' "Item 2".
    ''' </summary>
    Public ReadOnly Property Text() As String
        Get
            Dim formatText As String = ""
            If m_paramDef Is Nothing Then
                formatText = m_table.GetMessageText(m_name & "_title")
            Else
                formatText = m_paramDef.ParamName
            End If
            If (formatText = "#ERROR") OrElse (String.IsNullOrEmpty(formatText)) Then
                Return m_name
            End If
            Return String.Format(formatText, m_arrayIndex)
        End Get
    End Property

    Public ReadOnly Property UnitNo() As Integer
        Get
            Return m_table.UnitNo
        End Get
    End Property

    Public ReadOnly Property ValueDialogName() As String
        Get
            Return m_valueDialogName
        End Get
    End Property

    Public ReadOnly Property Description() As String
        Get
            Dim formatText As String = ""
            If m_paramDef Is Nothing Then
                formatText = m_table.GetMessageText(m_name & "_description")
            Else
                formatText = m_paramDef.Description
            End If
            If (formatText = "#ERROR") OrElse (String.IsNullOrEmpty(formatText)) Then
                Return ""
            End If
            ' Literal backslash sequences in the stored text become real line breaks before
            ' formatting.
            formatText = Replace(formatText, "\r\n", vbNewLine)
            Return String.Format(formatText, m_arrayIndex)
        End Get
    End Property

    Public ReadOnly Property Definition() As ParamDefinition
        Get
            Return m_paramDef
        End Get
    End Property

    Public ReadOnly Property ParentRow() As ParamDataRow
        Get
            Return m_parentRow
        End Get
    End Property

    Public Property Value() As String
        Get
            If (m_paramDef Is Nothing) Then
                Return ""
            End If
            ' Reads the value for the table's unit at this row's array index; rows without a
            ' definition give "".
            Return m_paramDef.GetValue(m_table.UnitNo, m_arrayIndex)
        End Get
        Set(ByVal value As String)
            If (m_paramDef Is Nothing) Then
                Return
            End If
            m_paramDef.SetValue(m_table.UnitNo, m_arrayIndex, value)
            RaiseEvent ValueChanged()
        End Set
    End Property

    Public ReadOnly Property DisplayValue() As String
        Get
            If (m_paramDef Is Nothing) Then
                Return ""
            End If
            Return m_paramDef.GetDisplayValue(m_table.UnitNo, m_arrayIndex)
        End Get
    End Property

    Public Property AssignedVariable() As String
        Get
            If (m_paramDef Is Nothing) Then
                Return ""
            End If
            ' The assigned variable is keyed by the definition's ident formatted with the array
            ' index, so each array element has its own assignment.
            Return m_table.AssignedVariables.GetAssignedVariable(m_paramDef.GetFormattedIdent(m_arrayIndex))
        End Get
        Set(ByVal value As String)
            If (m_paramDef Is Nothing) Then
                Return
            End If

            m_table.AssignedVariables.SetAssignedVariable(m_paramDef.GetFormattedIdent(m_arrayIndex), value, False)
            RaiseEvent ValueChanged()
        End Set
    End Property

    Public ReadOnly Property IsCorrectAssign() As Boolean
        Get
            Return m_table.IsCorrectAssign(Me.AssignedVariable)
        End Get
    End Property

    Public ReadOnly Property Rank() As Integer
        Get
            Return m_rank
        End Get
    End Property

    ''' <summary>
    ''' Setting the rank pushes it through the subtree; Visible hides any row whose rank is above
    ''' it.
    ''' </summary>
    Public Property UserRank() As Integer
        Get
            Return m_userRank
        End Get
        Set(ByVal value As Integer)
            m_userRank = value
            For Each row As ParamDataRow In m_childs
                row.UserRank = value
            Next
        End Set
    End Property

    ''' <summary>
    ''' Pushed through the subtree and read by Visible to hide rows marked isDuplicate.
    ''' </summary>
    Public Property ShowDuplicateItems() As Boolean
        Get
            Return m_showDuplicates
        End Get
        Set(ByVal value As Boolean)
            m_showDuplicates = value
            For Each row As ParamDataRow In m_childs
                row.ShowDuplicateItems = value
            Next
        End Set
    End Property

    ''' <summary>
    ''' Pushed through the subtree and read by Visible to hide read-only rows.
    ''' </summary>
    Public Property ShowReadOnlyItems() As Boolean
        Get
            Return m_showReadOnlyItems
        End Get
        Set(ByVal value As Boolean)
            m_showReadOnlyItems = value
            For Each row As ParamDataRow In m_childs
                row.ShowReadOnlyItems = value
            Next
        End Set
    End Property

    ''' <summary>
    ''' Returns true with no enable definition or a value that is not numeric. Example: with
    ''' enableValue 1, a value of "0" disables the row.
    ''' </summary>
    Public ReadOnly Property Enable() As Boolean
        Get
            If (m_enableIdent Is Nothing) Then
                Return True
            End If
            Dim enableValue As String = m_enableIdent.GetValue(m_table.UnitNo, m_arrayIndex)
            If Not (IsNumeric(enableValue)) Then
                Return True
            End If
            Return CInt(enableValue) = m_enableValue
        End Get
    End Property

    ''' <summary>
    ''' A row is hidden when its rank is above the user rank, when it is disabled, when it is a
    ''' duplicate while duplicates are hidden, or when it is read-only while read-only items are
    ''' hidden.
    ''' </summary>
    Public ReadOnly Property Visible() As Boolean
        Get
            If m_rank > m_userRank Then
                Return False
            End If
            If Not Enable Then
                Return False
            End If
            If Not Me.ShowDuplicateItems Then
                If m_isDuplicate = True Then
                    Return False
                End If
            End If
            If Not Me.ShowReadOnlyItems Then
                If Me.ReadOnly = True Then
                    Return False
                End If
            End If
            Return True
        End Get
    End Property

    Public ReadOnly Property [ReadOnly]() As Boolean
        Get
            ' A group row is read-only only when all its children are, so a group with no children
            ' counts as read-only.
            If (m_paramDef Is Nothing) Then
                Dim childReadOnly As Boolean = True
                For Each childRow As ParamDataRow In m_childs
                    childReadOnly = childReadOnly And childRow.ReadOnly
                Next
                Return childReadOnly
            Else
                Dim ident As String = m_paramDef.GetFormattedIdent(m_arrayIndex)
                Return m_table.IsReadOnly(ident)
            End If
        End Get
    End Property

    Public ReadOnly Property CanEditAssignment() As Boolean
        Get
            ' Only rows with a definition can have their assignment edited; the table's setting
            ' decides the rest.
            If (m_paramDef Is Nothing) Then
                Return False
            End If

            Return m_table.CanEditAssignment
        End Get
    End Property

    Public ReadOnly Property FigureType() As FZ_CustomControlXP.FZ_CustomControl.FIG_TYPE
        Get
            If (m_paramDef Is Nothing) OrElse (m_paramDef.Type <> ParamDataType.figure) Then
                ' Rows that are not figures return the FIG_TYPE default.
                Return Nothing
            End If
            Return m_paramDef.GetUnitFigureType(m_table.UnitNo)
        End Get
    End Property

    ''' <summary>
    ''' Without a status definition there is no error. A value that is not numeric or is negative
    ''' counts as an error, so "-1" flags the row and "0" does not.
    ''' </summary>
    Public ReadOnly Property IsError() As Boolean
        Get
            If (m_checkStatus Is Nothing) Then
                Return False
            End If

            Dim checkStatusValue As String = m_checkStatus.GetValue(m_table.UnitNo, m_arrayIndex)
            If Not (IsNumeric(checkStatusValue)) Then
                Return True
            Else
                Return CInt(checkStatusValue) < 0
            End If
        End Get
    End Property

#End Region 'Property For Table

End Class 'ParamDataRow
