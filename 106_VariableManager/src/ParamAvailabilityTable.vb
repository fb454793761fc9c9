' Builds a two-level tree of ParamAvailabilityRow objects, groups holding parameters under a
' hidden root, from a unit's editable parameter list and exposes its visible rows as a flat
' indexed list. The nested AvailabilitySettings loads the unit's editable idents from scene data,
' sets each parameter's initial read-only state, and writes the list back. Collapse changes rise
' through ValueChanged to OnValueChanged, which clears the row index cache and raises
' TableValueChanged. Row edits stay in memory until ApplySetting copies each parameter's state
' into the settings and saves them.
Imports FZ_CustomControl

''' <summary>
''' Parameter Available Flag Table Class
''' </summary>
Public Class ParamAvailabilityTable
    ''' <summary>
    ''' Setting Definition File Content
    ''' </summary>
    Private Class AvailabilitySettings
        Private m_unitNo As Integer = -1
        Private m_editableIdents As New List(Of String)
        Private m_allEditable As Boolean = False
        Public Sub New(ByVal unitNo As Integer)
            m_unitNo = unitNo
            Dim re As Integer
            Dim paramData As String = ""
            ' Stored in scene data under "editableData:" plus the unit number, e.g.
            ' "editableData:3" for unit 3; a nonzero return leaves the list empty, so every ident
            ' reads as read-only.
            re = FZ_FormBase.FZ_FormBase.GetSceneData("editableData:" + unitNo.ToString, paramData)
            If (re <> 0) Then
                Return
            End If

            Dim idents() As String = Split(paramData, ";")
            ' If the whole string equals allEditable in any case, that ends the parse; allEditable
            ' as any single list item also turns the mode on and discards the idents collected so
            ' far.
            If (String.Compare(paramData, "allEditable", True) = 0) Then
                m_allEditable = True
                Return
            End If

            ' Empty items from doubled or trailing semicolons are skipped; idents keep their case,
            ' and later List.Contains lookups are case-sensitive.
            For Each id As String In idents
                If (String.IsNullOrEmpty(id)) Then
                    Continue For
                End If
                If (String.Compare(id, "allEditable", True) = 0) Then
                    m_allEditable = True
                    m_editableIdents.Clear()
                    Return
                Else
                    m_editableIdents.Add(id)
                End If
            Next
        End Sub
        ''' <summary>
        ''' An ident is editable if the list holds it or any of its dot-separated prefixes. E.g. for
        ''' "a.b.c" it checks "a", then "a.b", then "a.b.c", so listing "a" makes the whole branch
        ''' editable.
        ''' </summary>
        Public Function IsReadOnly(ByVal ident As String) As Boolean
            If (m_allEditable = True) Then
                Return False
            End If

            Dim idents() As String = Split(ident, ".")
            If (idents.Length <= 0) Then
                Return False
            End If

            Dim id As String = idents(0)
            If (m_editableIdents.Contains(id) = True) Then
                Return False
            End If

            For i As Integer = 1 To idents.Length - 1
                id += "." + idents(i)
                If (m_editableIdents.Contains(id) = True) Then
                    Return False
                End If
            Next
            Return True
        End Function
        ''' <summary>
        ''' Duplicates are skipped, so the saved list holds each ident once.
        ''' </summary>
        Public Sub AddEditableParameter(ByVal ident As String)
            If (m_editableIdents.Contains(ident) = False) Then
                m_editableIdents.Add(ident)
            End If
        End Sub
        Public Sub AddEditableParameter(ByVal idents() As String)
            For Each id In idents
                AddEditableParameter(id)
            Next
        End Sub
        Public Sub RemoveEditableParameter(ByVal ident As String)
            If (m_editableIdents.Contains(ident) = True) Then
                m_editableIdents.Remove(ident)
            End If
        End Sub
        Public Sub RemoveEditableParameter(ByVal idents() As String)
            For Each id In idents
                RemoveEditableParameter(id)
            Next
        End Sub
        Public Property AllEditable() As Boolean
            Set(value As Boolean)
                m_allEditable = value
            End Set
            Get
                Return m_allEditable
            End Get
        End Property
        Public Sub Clear()
            m_allEditable = False
            m_editableIdents.Clear()
        End Sub
        ''' <summary>
        ''' All-editable is saved as the single marker word in place of the list, so individual
        ''' idents are not written while it is on; otherwise idents are joined by semicolons with no
        ''' trailing one, e.g. "a;b.c".
        ''' </summary>
        Public Sub ApplySettings()
            If (m_allEditable = True) Then
                FZ_FormBase.FZ_FormBase.SetSceneData("editableData:" + m_unitNo.ToString, "allEditable")
            Else
                Dim sb As New System.Text.StringBuilder
                For i As Integer = 0 To m_editableIdents.Count - 1
                    sb.Append(m_editableIdents(i))
                    sb.Append(";")
                Next
                FZ_FormBase.FZ_FormBase.SetSceneData("editableData:" + m_unitNo.ToString, sb.ToString.TrimEnd(";"c))
            End If
        End Sub
    End Class

    Private m_unitNo As Integer
    Private m_rootNode As ParamAvailabilityRow = Nothing
    Private m_settings As AvailabilitySettings = Nothing
    ''' <summary>
    ''' Cache from display row index to row; cleared on every change so that indexes match the
    ''' current collapse state.
    ''' </summary>
    Private m_rowIndexTable As New Dictionary(Of Integer, ParamAvailabilityRow)

    ''' <summary>
    ''' Table Value Changed Event
    ''' </summary>
    Public Event TableValueChanged()

    ''' <summary>
    ''' Create Table Collection Class
    ''' </summary>
    ''' <param name="unitNo">Unit No</param>
    ''' <returns>Table Collection Object</returns>
    Public Shared Function CreateParamAvailableTable(ByVal unitNo As Integer) As ParamAvailabilityTable
        Dim unitIdent As String = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo)

        Return New ParamAvailabilityTable(unitNo, Unit.GetUnitInfo(unitNo).EditableList)
    End Function

    ''' <summary>
    ''' Walks the parameter list once. Each Group item becomes a new level-0 row under the root and
    ''' the parent for the parameters that follow it. SubGroup items are skipped, and every other
    ''' item becomes a level-1 row under the current parent, so parameters before the first group
    ''' attach to the root directly.
    ''' </summary>
    Private Sub New(ByVal unitNo As Integer, ByVal unitParams As List(Of UnitParam))
        m_unitNo = unitNo
        m_settings = New AvailabilitySettings(unitNo)

        'root
        m_rootNode = New ParamAvailabilityRow(Me, Nothing, -1)

        Dim parentRow As ParamAvailabilityRow = m_rootNode
        For i As Integer = 0 To unitParams.Count - 1
            If (unitParams(i).Type = UnitParam.ParamType.Group) Then 'group
                Dim groupRow As New ParamAvailabilityRow(Me, m_rootNode, 0)
                groupRow.Text = unitParams(i).DisplayName
                parentRow = groupRow
                m_rootNode.Childs.Add(parentRow)
            ElseIf (unitParams(i).Type = UnitParam.ParamType.SubGroup) Then 'sub-group
                Continue For
            Else
                Dim paramRow As New ParamAvailabilityRow(Me, parentRow, 1) 'parameter
                paramRow.Text = unitParams(i).DisplayName
                paramRow.Ident = unitParams(i).EditableData
                ' Only rows with at least one ident read an initial state, taken from the first
                ' ident; the others stay read-only.
                If (paramRow.Ident IsNot Nothing AndAlso paramRow.Ident.Length > 0) Then
                    paramRow.IsReadOnly = m_settings.IsReadOnly(unitParams(i).EditableData(0))
                End If
                parentRow.Childs.Add(paramRow)
            End If
        Next

        ' Handlers are attached after the tree is complete, because the recursion reaches only
        ' rows already in the child lists.
        AddEventHandler(m_rootNode)
    End Sub
    Private Sub New(ByVal unitNo As Integer, ByVal listRoot As XmlNodeInfo, ByVal paramDefine As ParamDefinitionCollection)
    End Sub
    ''' <summary>
    ''' Same depth-first index walk as ParamAvailabilityRow.GetDataRowByIndex, driven from the table
    ''' through the row indexer.
    ''' </summary>
    Friend Function GetDataRowByIndex(ByVal row As ParamAvailabilityRow, ByVal index As Integer) As ParamAvailabilityRow
        If (index = 0) Then
            Return row
        Else
            index -= 1
        End If

        For i As Integer = 0 To row.ChildCount - 1
            If (row(i).Visible = True) Then
                If (index < row(i).RowCount) Then
                    Return Me.GetDataRowByIndex(row(i), index)
                Else
                    index -= row(i).RowCount
                End If
            End If
        Next
        Return Nothing
    End Function
    Private Sub AddEventHandler(ByVal row As ParamAvailabilityRow)
        AddHandler row.ValueChanged, AddressOf Me.OnValueChanged

        For i As Integer = 0 To row.ChildCount - 1
            AddEventHandler(row(i))
        Next
    End Sub
    Private Sub RemoveEventHandler(ByVal row As ParamAvailabilityRow)
        RemoveHandler row.ValueChanged, AddressOf Me.OnValueChanged

        For i As Integer = 0 To row.ChildCount - 1
            RemoveEventHandler(row(i))
        Next
    End Sub

    ''' <summary>
    ''' The cache is cleared before the event, so TableValueChanged handlers that call GetRow get
    ''' rows for the new layout.
    ''' </summary>
    Friend Sub OnValueChanged()
        m_rowIndexTable.Clear()
        RaiseEvent TableValueChanged()
    End Sub
    ''' <summary>
    ''' Recurses through the root and groups, whose Level is -1 or 0, and records only parameter
    ''' rows: each of a row's idents is added when editable and removed when read-only. While
    ''' all-editable is on, every parameter reads as editable, so all idents are added.
    ''' </summary>
    Private Sub UpdateSettings(ByVal row As ParamAvailabilityRow, ByVal settings As AvailabilitySettings)
        If (row.Level <= 0) Then
            For i As Integer = 0 To row.ChildCount - 1
                UpdateSettings(row(i), settings)
            Next
        Else
            If (row.IsReadOnly = True) Then
                settings.RemoveEditableParameter(row.Ident)
            Else
                settings.AddEditableParameter(row.Ident)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Get Row Object
    ''' </summary>
    ''' <param name="rowIndex">Row Index</param>
    ''' <returns>Row Object</returns>
    Public Function GetRow(ByVal rowIndex As Integer) As ParamAvailabilityRow
        ' Display index 0 is the first row under the hidden root, so the walk from the root uses
        ' rowIndex + 1; an index past the end caches and returns Nothing.
        If (rowIndex < 0) Then
            Return Nothing
        End If

        If (m_rowIndexTable.ContainsKey(rowIndex) = False) Then
            m_rowIndexTable.Add(rowIndex, Me.GetDataRowByIndex(m_rootNode, rowIndex + 1))
        End If

        Return m_rowIndexTable(rowIndex)
    End Function

    ''' <summary>
    ''' Row Count
    ''' </summary>
    Public ReadOnly Property RowCount() As Integer
        Get
            ' Leaves out the hidden root row itself.
            Return m_rootNode.RowCount - 1
        End Get
    End Property

    ''' <summary>
    ''' Expand Row
    ''' </summary>
    ''' <param name="nestLevel">Expand Row Level</param>
    Public Sub ExpandLevel(ByVal nestLevel As Integer)
        ' Level 0 targets groups and level 1 targets parameters, which have no children and so
        ' never show as collapsed.
        m_rootNode.NodeExpandByLevel(nestLevel)
        Me.OnValueChanged()
    End Sub
    ''' <summary>
    ''' Collapse Row
    ''' </summary>
    ''' <param name="nestLevel">Collapse Row Level</param>
    Public Sub CollapseLevel(ByVal nestLevel As Integer)
        m_rootNode.NodeCollapseByLevel(nestLevel)
        Me.OnValueChanged()
    End Sub

    ''' <summary>
    ''' Argument Edit Permission of Unit Setting
    ''' </summary>
    Public Property CanEditInputVariable() As Boolean
        Set(ByVal value As Boolean)
            ' Input and output assignment permissions live in the same ident list as the
            ' parameters, under fixed idents, and ApplySetting saves them with it.
            If (value = True) Then
                m_settings.AddEditableParameter("inputAssignment")
            Else
                m_settings.RemoveEditableParameter("inputAssignment")
            End If
        End Set
        Get
            ' Reports True whenever all-editable is on, whatever the list holds.
            Return m_settings.IsReadOnly("inputAssignment") = False
        End Get
    End Property
    ''' <summary>
    ''' Return Value Edit Permission of Unit Setting
    ''' </summary>
    Public Property CanEditOutputVariable() As Boolean
        Set(ByVal value As Boolean)
            If (value = True) Then
                m_settings.AddEditableParameter("outputAssignment")
            Else
                m_settings.RemoveEditableParameter("outputAssignment")
            End If
        End Set
        Get
            Return m_settings.IsReadOnly("outputAssignment") = False
        End Get
    End Property

    ''' <summary>
    ''' All Parameter Editable Permission of Unit Setting
    ''' </summary>
    Public Property IsAllEditable() As Boolean
        Set(ByVal value As Boolean)
            ' Only the settings flag changes; rows see it at once through IsAllEditable, but no
            ' TableValueChanged is raised.
            m_settings.AllEditable = value
        End Set
        Get
            Return m_settings.AllEditable
        End Get
    End Property

    ''' <summary>
    ''' Set All Parameter Edit Permission
    ''' </summary>
    ''' <param name="isReadOnly">Parameter Edit Permission</param>
    Public Sub SetAllParamState(ByVal isReadOnly As Boolean)
        ' Has no effect on rows while all-editable is on, because the row setter drops writes in
        ' that mode.
        m_rootNode.SetAllParamState(isReadOnly)

        Me.OnValueChanged()
    End Sub

    ''' <summary>
    ''' Apply Unit Setting
    ''' </summary>
    Public Sub ApplySetting()
        ' Row states must be copied into the settings first, because ApplySettings writes only
        ' what the settings object holds.
        Me.UpdateSettings(m_rootNode, m_settings)

        m_settings.ApplySettings()
    End Sub
End Class
