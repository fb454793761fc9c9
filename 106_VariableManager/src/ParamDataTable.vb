' Presents a unit's parameter list as a tree of ParamDataRow objects, with the hidden root row
' excluded, and maps flat visible row numbers onto that tree. The factory methods locate the input
' or output list in the unit's IXVANOR SETTINGUI definition, and the constructor builds the root
' row and subscribes to ValueChanged on every row. Display settings such as user rank, duplicate
' items and read-only items are stored here and pushed down to the root. Every structural, value
' or setting change clears the row-number cache through one of the On* methods before raising the
' matching event. RebuildTable must detach the handlers, rebuild the tree, reattach them and then
' reapply the settings, in that order.
Imports ProcItemDialog
Imports UnitDataControl
Imports FZ_FormBase

''' <summary>
''' パラメータ情報を保持するテーブルクラス
''' </summary>
Public Class ParamDataTable
    Private m_unitNo As Integer
    Private m_listRoot As XmlNodeInfo = Nothing
    Private m_def As ParamDefinitionCollection = Nothing

    Private m_rootNode As ParamDataRow = Nothing

    Private m_assignedVar As AssignedVariables = Nothing
    Private m_editableParams As EditableParameters = Nothing
    Private m_selectedRowNo As Integer = -1
    Private m_varAssignment As String = ""
    Private m_userRank As Integer = 0
    Private m_showDuplicateItems As Boolean = True

    Private m_sceneVar As VariableManager = VariableManager.GetSceneVariableManager()
    Private m_systemVar As VariableManager = VariableManager.GetSystemVariableManager()

    ''' <summary>
    ''' Text-data handle opened in the constructor and used by GetMessageText for the table's
    ''' lifetime.
    ''' </summary>
    Private m_messageHandle As IntPtr = IntPtr.Zero
    Private m_showReadOnlyItems As Boolean = False
    ''' <summary>
    ''' Ident passed to AssignedVariables and checked by CanEditAssignment. The factories supply
    ''' "inputAssignment" or "outputAssignment".
    ''' </summary>
    Private m_assignedDataIdent As String = ""

    ''' <summary>
    ''' 行番号をＩｎｄｅｘとするデータキャッシュテーブル
    ''' </summary>
    Private m_rowIndexTable As New Dictionary(Of Integer, ParamDataRow)

    ''' <param name="unitNo">設定ファイルを開く対象の装置No.</param>
    ''' <param name="listRoot">パラメータ一覧のXML記述を取得するためのNodeInfo</param>
    ''' <param name="paramDefine">パラメータ定義セット</param>
    ''' <returns>新しいインスタンス</returns>
    ''' <remarks>装置のパラメータをセットアップ</remarks>
    Public Shared Function CreateParamDataTable(ByVal unitNo As Integer, ByVal listRoot As XmlNodeInfo, ByVal paramDefine As ParamDefinitionCollection, ByVal assignedDataIdent As String) As ParamDataTable
        Return New ParamDataTable(unitNo, listRoot, paramDefine, assignedDataIdent)
    End Function

    ''' <summary>
    ''' 入力パラメタテーブル作成
    ''' </summary>
    ''' <param name="unitNo">入力パラメタテーブル作成する装置No.を指定する</param>
    ''' <returns>インスタンス作成不可の場合はNothing</returns>
    Public Shared Function CreateInputParamTable(ByVal unitNo As Integer) As ParamDataTable
        Dim itemIdent As String = GetUnitItemIdent(unitNo)
        Dim inputData As XmlNodeInfo = Nothing
        Dim settingUi As XmlNodeInfo = UiDefinitions.GetDefine(itemIdent, "IXVANOR", "SETTINGUI")
        Dim i As Integer
        ' Only the first SETTINGUI child whose type matches "ProcItemDialog.ParamListPage",
        ' ignoring case, is used. Its paramList/input element becomes the list root.
        For i = 0 To settingUi.ChildCount - 1
            Dim classType As String = settingUi(i).GetAttribute("type")
            If (Not String.IsNullOrEmpty(classType)) AndAlso
                String.Compare(classType, "ProcItemDialog.ParamListPage", True) = 0 Then
                '入力パラメータData定義を取得
                inputData = settingUi(i)("paramList")("input")
                Exit For
            End If
        Next
        ' Nothing is returned when no matching page exists, so callers must check the result.
        If inputData Is Nothing Then Return Nothing
        '入力パラメータData定義が取得できた場合
        Return New ParamDataTable(unitNo,
                        inputData, Global.VariableManager.ParamDefinition.GetUnitParamDefinitions(unitNo), "inputAssignment")
    End Function

    ''' <summary>
    ''' 出力パラメタテーブル作成
    ''' </summary>
    ''' <param name="unitNo">出力パラメタテーブル作成する装置No.を指定する</param>
    ''' <returns>インスタンス作成不可の場合はNothing</returns>
    Public Shared Function CreateOutputParamTable(ByVal unitNo As Integer) As ParamDataTable
        Dim itemIdent As String = GetUnitItemIdent(unitNo)
        Dim outputData As XmlNodeInfo = Nothing
        Dim settingUi As XmlNodeInfo = UiDefinitions.GetDefine(itemIdent, "IXVANOR", "SETTINGUI")
        Dim i As Integer
        For i = 0 To settingUi.ChildCount - 1
            Dim classType As String = settingUi(i).GetAttribute("type")
            If (Not String.IsNullOrEmpty(classType)) AndAlso
                String.Compare(classType, "ProcItemDialog.ParamListPage", True) = 0 Then
                '出力パラメータData定義を取得
                outputData = settingUi(i)("paramList")("output")
                Exit For
            End If
        Next
        If outputData Is Nothing Then Return Nothing
        '出力パラメータData定義が取得できた場合
        Return New ParamDataTable(unitNo,
                        outputData, Global.VariableManager.ParamDefinition.GetUnitParamDefinitions(unitNo), "outputAssignment")
    End Function

    Private Sub New(ByVal targetUnitNo As Integer, ByVal listRoot As XmlNodeInfo, ByVal paramDefine As ParamDefinitionCollection, ByVal assignedDataIdent As String)
        m_unitNo = targetUnitNo
        m_listRoot = listRoot
        m_def = paramDefine
        Me.m_assignedDataIdent = assignedDataIdent
        m_assignedVar = New AssignedVariables(targetUnitNo, m_assignedDataIdent)
        m_editableParams = New EditableParameters(targetUnitNo)
        ' The root row has no parent and index -1. It is never shown, which is why RowCount,
        ' NodeCount and GetRow all offset by one.
        m_rootNode = New ParamDataRow(Me, Nothing, listRoot, -1)
        AddEventHandler(m_rootNode)
        Dim itemIdent As String = GetUnitItemIdent(targetUnitNo)
        ' The handle is keyed by the unit's item ident, so message idents resolve against that
        ' unit's text data.
        m_messageHandle = OpenTextData(itemIdent, 0)
    End Sub

    ''' <summary>
    ''' Visible row n is tree position n + 1, because position 0 is the hidden root. Results are
    ''' cached until the next change event clears the table. A position past the end is cached as
    ''' Nothing.
    ''' </summary>
    Public Function GetRow(ByVal rowIndex As Integer) As ParamDataRow
        If rowIndex < 0 Then Return Nothing
        If Not m_rowIndexTable.ContainsKey(rowIndex) Then
            m_rowIndexTable.Add(rowIndex, GetDataRowByIndex(m_rootNode, rowIndex + 1))
        End If
        Return m_rowIndexTable(rowIndex)
    End Function
    ''' <summary>
    ''' Walks the visible children and subtracts each child's RowCount until the remaining index
    ''' falls inside one subtree. For example, root children A (RowCount 3) and B (RowCount 1) with
    ''' index 4: 4 - 1 = 3, which is not below 3, so index becomes 0. The walk then enters B and
    ''' returns B.
    ''' </summary>
    Friend Function GetDataRowByIndex(ByVal row As ParamDataRow, ByVal index As Integer) As ParamDataRow
        If index = 0 Then Return row

        ' This step accounts for the current row itself, which occupies position 0 of its own
        ' subtree.
        index -= 1
        For i = 0 To row.ChildCount - 1
            ' Hidden children take up no rows, so they are skipped entirely.
            If row(i).Visible Then
                If index < row(i).RowCount Then
                    Return GetDataRowByIndex(row(i), index)
                Else
                    index -= row(i).RowCount
                End If
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' 全ノード数 ルートは含まない
    ''' </summary>
    Public ReadOnly Property NodeCount() As Integer
        Get
            ' Subtracts one to exclude the hidden root.
            Return m_rootNode.NodeCount - 1
        End Get
    End Property
    ''' <summary>
    ''' 表示されている行数
    ''' </summary>
    Public ReadOnly Property RowCount() As Integer
        Get
            Return m_rootNode.RowCount - 1
        End Get
    End Property

    ''' <summary>
    ''' 対象の装置番号
    ''' </summary>
    Public ReadOnly Property UnitNo() As Integer
        Get
            Return m_unitNo
        End Get
    End Property
    ''' <summary>
    ''' パラメータ定義セット
    ''' </summary>
    Public ReadOnly Property ParamDefinition() As ParamDefinitionCollection
        Get
            Return m_def
        End Get
    End Property
    ''' <summary>
    ''' 変数割付管理クラス
    ''' </summary>
    Public ReadOnly Property AssignedVariables() As AssignedVariables
        Get
            Return m_assignedVar
        End Get
    End Property
    ''' <summary>
    ''' ユーザランク設定プロパティ
    ''' </summary>
    Public Property UserRank() As Integer
        Get
            Return m_userRank
        End Get
        Set(ByVal value As Integer)
            m_userRank = value
            ' The field is stored even before the tree exists, so RebuildTable can reapply it
            ' later.
            If m_rootNode Is Nothing Then Exit Property

            m_rootNode.UserRank = value
            OnTableChanged()
        End Set
    End Property
    ''' <summary>
    ''' 重複項目を表示するか設定 
    ''' 既定で重複して設定可能な項目はレコード以下の全てのパラメータ要素
    ''' </summary>
    Public Property ShowDuplicateItems() As Boolean
        Get
            Return m_showDuplicateItems
        End Get
        Set(ByVal value As Boolean)
            m_showDuplicateItems = value
            If m_rootNode Is Nothing Then Exit Property

            m_rootNode.ShowDuplicateItems = value
            OnTableChanged()
        End Set
    End Property
    ''' <summary>
    ''' 読み取り専用項目を表示するか設定
    ''' </summary>
    Public Property ShowReadOnlyItems() As Boolean
        Get
            Return m_showReadOnlyItems
        End Get
        Set(ByVal value As Boolean)
            m_showReadOnlyItems = value
            If m_rootNode Is Nothing Then Exit Property

            m_rootNode.ShowReadOnlyItems = value
            OnTableChanged()
        End Set
    End Property

    ''' <summary>
    ''' 正しく代入された変数を含む割付文字列かチェック
    ''' </summary>
    ''' <returns>正しく代入された変数を含む割付文字列の場合すべてTrue,異なる場合False</returns>
    Public Function IsCorrectAssign(ByVal assignText As String) As Boolean

        ' Text with no variable references counts as correct.
        Dim varNames As String() = Unit.GetVarStrictNamesFromAssignText(assignText)
        If varNames.Length <= 0 Then
            Return True
        End If

        ' Each name must exist in the scene or system manager whose scope ident matches its own.
        ' Names in any other scope are not checked and do not cause False.
        For Each varName As String In varNames
            Dim scopeIdent As String = Variable.GetScopeIndet(varName)

            If scopeIdent = m_sceneVar.ScopeIdent Then
                If Not m_sceneVar.IsExistStrictName(varName) Then
                    Return False
                End If
            ElseIf scopeIdent = m_systemVar.ScopeIdent Then
                If Not m_systemVar.IsExistStrictName(varName) Then
                    Return False
                End If
            End If
        Next
        Return True
    End Function


    ''' <summary>
    ''' The table subscribes to every row individually, so any row's ValueChanged reaches
    ''' OnValueChanged.
    ''' </summary>
    Private Sub AddEventHandler(ByVal row As ParamDataRow)
        AddHandler row.ValueChanged, AddressOf OnValueChanged
        For i = 0 To row.ChildCount - 1
            AddEventHandler(row(i))
        Next
    End Sub
    Private Sub RemoveEventHandler(ByVal row As ParamDataRow)
        RemoveHandler row.ValueChanged, AddressOf OnValueChanged
        For i = 0 To row.ChildCount - 1
            RemoveEventHandler(row(i))
        Next
    End Sub
    ''' <summary>
    ''' テーブルの再構築
    ''' </summary>
    Public Sub RebuildTable()
        ' Variable managers and assignments are refreshed before the rows rebuild, so the rebuilt
        ' rows see current data.
        m_sceneVar.Refresh()
        m_systemVar.Refresh()
        m_assignedVar.Rebuild()
        ' Handlers are removed from the rows that exist before the rebuild. They are then attached
        ' to the resulting tree.
        RemoveEventHandler(m_rootNode)
        m_rootNode.Rebuild()
        AddEventHandler(m_rootNode)
        ' The stored display settings are written straight to the root here, without
        ' OnTableChanged. The single TableRebuild event below then notifies listeners.
        m_rootNode.UserRank = UserRank
        m_rootNode.ShowDuplicateItems = m_showDuplicateItems
        m_rootNode.ShowReadOnlyItems = m_showReadOnlyItems
        OnTableRebuild()
    End Sub
    Public Event TableValueChanged()
    Public Event TableChanged()
    Public Event TableRebuild()
    ''' <summary>
    ''' Each of the three notifiers clears the row cache first, so handlers calling GetRow get
    ''' freshly computed rows.
    ''' </summary>
    Friend Sub OnTableChanged()
        m_rowIndexTable.Clear()
        RaiseEvent TableChanged()
    End Sub
    Friend Sub OnTableRebuild()
        m_rowIndexTable.Clear()
        RaiseEvent TableRebuild()
    End Sub
    Friend Sub OnValueChanged()
        m_rowIndexTable.Clear()
        RaiseEvent TableValueChanged()
    End Sub

    Public Function GetMessageText(ByVal ident As String) As String
        Return FZ_FormBase.GetText(m_messageHandle, ident)
    End Function
    Public Function IsReadOnly(ByVal ident As String) As Boolean
        Return m_editableParams.IsReadOnly(ident)
    End Function
    Public ReadOnly Property CanEditAssignment() As Boolean
        Get
            ' Assignment editing is allowed unless the assignment ident given at construction is
            ' marked read-only.
            Return Not m_editableParams.IsReadOnly(m_assignedDataIdent)
        End Get
    End Property

    Public Sub ExpandAll()
        ' Expands each top-level row. The table raises TableChanged once afterwards, not once per
        ' row.
        For i = 0 To m_rootNode.ChildCount - 1
            m_rootNode(i).NodeExpand(True)
        Next
        Me.OnTableChanged()
    End Sub
    Public Sub CollapseAll()
        For i = 0 To m_rootNode.ChildCount - 1
            m_rootNode(i).NodeCollapse(True)
        Next
        Me.OnTableChanged()
    End Sub
    Public Sub ExpandLevel(ByVal nestLevel As Integer)
        m_rootNode.NodeExpandByLevel(nestLevel)
        Me.OnTableChanged()
    End Sub
    Public Sub CollapseLevel(ByVal nestLevel As Integer)
        m_rootNode.NodeCollapseByLevel(nestLevel)
        Me.OnTableChanged()
    End Sub
    Public ReadOnly Property IsAllEditable() As Boolean
        Get
            Return m_editableParams.IsAllEditable
        End Get
    End Property
End Class
