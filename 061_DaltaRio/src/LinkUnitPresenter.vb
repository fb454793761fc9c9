' Keeps a snapshot of which units are assigned to which scoped variables, pulled from the model,
' hands it to LinkUnitView, and turns the view's jump requests into tab and selection changes on
' the parent MainFormPresenter. ShowForm and Refresh load a new snapshot, raise a VariableList
' update so the view rebuilds its tree, and only then dispose the units of the previous snapshot.
' HideForm disposes the current units, drops the snapshot to Nothing and notifies the view, so a
' hidden window holds no units until the next ShowForm. ToolStripImageSize raises a separate Frame
' update so icon resizing is independent of list rebuilding.
Option Strict On
Option Explicit On

Imports AppFrameLib

''' --------------------------------------------------------------------------------
''' <summary>
'''     割り当てている変数一覧のPresenterクラス</summary>
''' --------------------------------------------------------------------------------
Public Class LinkUnitPresenter
    Inherits PanDAPresenter

    ''' <summary>ModelへのReference</summary>
    Private m_model As Model
    ''' <summary>親PresenterへのReference</summary>
    Private m_parent As MainFormPresenter
    ''' <summary>割り当て情報</summary>
    Private m_assignInfo As Dictionary(Of String, VariableManager.Unit())
    ''' <summary>選択項目</summary>
    Private m_selectedNode As TreeNode

    ''' <summary>ツールストリップのイメージリストサイズ</summary>
    Private m_toolStripIconSize As System.Drawing.Size

    ''' <summary>
    ''' Stores the model and parent that every later reload and jump goes through, then attaches a
    ''' new LinkUnitView through the base class's SetView.
    ''' </summary>
    Public Sub New(ByVal model As Model, ByVal parent As MainFormPresenter)
        m_model = model
        m_parent = parent
        SetView(New LinkUnitView())
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     割り当て情報を取得</summary>
    ''' <returns>
    '''     割り当て情報のコレクション</returns>
    ''' <remarks>
    '''     取得できる情報は参照時のスナップショットです。</remarks>
    ''' --------------------------------------------------------------------------------
    Public Function GetAllAssignUnits() As Dictionary(Of String, VariableManager.Unit())
        ' Returns the field itself rather than a copy: it is Nothing before the first show and
        ' after HideForm, and its units are disposed on the next reload, so callers should read it
        ' only while handling the current update.
        Return m_assignInfo
    End Function

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     情報の更新</summary>
    ''' --------------------------------------------------------------------------------
    Public Sub Refresh()
        ' While the view is hidden nothing is reloaded, so a hidden window keeps whatever snapshot
        ' it had, possibly Nothing.
        If (Me.View.Visible) Then
            ' Viewが表示されているならば更新する
            Dim oldInfo = m_assignInfo
            ' The new snapshot is stored before notifying so the view rebuilds from it; the old
            ' units are disposed only after the rebuild has cleared the tree nodes whose Tags
            ' referenced them.
            m_assignInfo = m_model.GetAllAssignParams()
            RaiseUpdate(UPDATE_TYPE.VariableList)
            DisposeUnits(oldInfo)
        End If
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     割り当て情報のユニットを破棄する</summary>
    ''' --------------------------------------------------------------------------------
    Private Shared Sub DisposeUnits(ByVal info As Dictionary(Of String, VariableManager.Unit()))
        ' Nothing is passed on the first show and after HideForm, when there is no previous
        ' snapshot to release.
        If (info Is Nothing) Then
            Return
        End If
        For Each units In info.Values
            For Each unit In units
                unit.Dispose()
            Next
        Next
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     ユニットへジャンプする</summary>
    ''' <param name="unitNo">
    '''     ユニットNo</param>
    ''' --------------------------------------------------------------------------------
    Public Sub JumpUnitNo(ByVal unitNo As Integer)
        ' Navigation is done only through the parent's properties: the Flow page is selected
        ' first, then the unit by its number.
        m_parent.SelectedTabPage = MainFormPresenter.Page.Flow
        m_parent.SelectedUnitNo = unitNo
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     変数へジャンプする</summary>
    ''' <param name="ident">
    '''     識別子</param>
    ''' --------------------------------------------------------------------------------
    Public Sub JumpVariable(ByVal ident As String)
        ' The identifier is parsed and its scope compared, ignoring case, against the scope idents
        ' of new scene and system variable API instances; a scope matching neither leaves the
        ' parent untouched, and for a match the variable is selected before its tab is shown.
        Dim v = VariableManager.Variable.Parse(ident)
        If (String.Compare(v.Scope, (New VariableManager.SceneVariableAPI()).ScopeIdent, True) = 0) Then
            m_parent.SelectScVariable(v.Name)
            m_parent.SelectedTabPage = MainFormPresenter.Page.SceneVar
        ElseIf (String.Compare(v.Scope, (New VariableManager.SystemVariableAPI()).ScopeIdent, True) = 0) Then
            m_parent.SelectSysVariable(v.Name)
            m_parent.SelectedTabPage = MainFormPresenter.Page.SystemVar
        End If
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     ユニットパラメータへジャンプする</summary>
    ''' <param name="param">
    '''     パラメータ情報</param>
    ''' --------------------------------------------------------------------------------
    Public Sub JumpUnitParam(ByVal param As VariableManager.UnitParam)
        ' The parameter carries its own unit number, so the owning unit is selected before the
        ' parameter itself.
        m_parent.SelectedTabPage = MainFormPresenter.Page.Flow
        m_parent.SelectedUnitNo = param.UnitNo
        m_parent.SelectedUnitParam = param
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     フォームの再表示</summary>
    ''' <param name="owner">
    '''     親フォーム情報</param>
    ''' --------------------------------------------------------------------------------
    Public Sub ShowForm(ByVal owner As Form)
        ' Once the handle exists the form has been shown before and was only hidden, so it is just
        ' made visible again; the first time, Show(owner) creates it as a window owned by owner.
        If (Me.View.IsHandleCreated) Then
            Me.View.Visible = True
        Else
            CType(Me.View, Form).Show(owner)
        End If
        Me.View.BringToFront()
        ' Every show reloads from the model with the same store, notify, then dispose order as
        ' Refresh.
        Dim oldInfo = m_assignInfo
        m_assignInfo = m_model.GetAllAssignParams()
        RaiseUpdate(UPDATE_TYPE.VariableList)
        DisposeUnits(oldInfo)
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     フォームを非表示にする</summary>
    ''' --------------------------------------------------------------------------------
    Public Sub HideForm()
        ' Without a handle the form has never been shown, so there is no window to hide and no
        ' snapshot was loaded.
        If (Not Me.View.IsHandleCreated) Then
            Return
        End If
        ' The VariableList update that follows sees a Nothing snapshot and only clears the tree.
        If (m_assignInfo IsNot Nothing) Then
            For Each units In m_assignInfo.Values
                For Each unit In units
                    unit.Dispose()
                Next
            Next
            m_assignInfo.Clear()
            m_assignInfo = Nothing
            RaiseUpdate(UPDATE_TYPE.VariableList)
        End If
        Me.View.Hide()

    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     変数名を元に変数の存在をチェックする
    ''' </summary>
    ''' <param name="scopedStrictName">スコープ付き厳密名</param>
    ''' <returns>存在する場合、true。</returns>
    ''' --------------------------------------------------------------------------------
    Public Function IsExistVariable(ByVal scopedStrictName As String) As Boolean
        Return (m_model.IsExistVariable(scopedStrictName))
    End Function

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     ツールストリップイメージサイズ</summary>
    ''' --------------------------------------------------------------------------------
    Public Property ToolStripImageSize() As System.Drawing.Size
        Get
            Return m_toolStripIconSize
        End Get

        Set(ByVal value As System.Drawing.Size)
            ' Only a real change raises the Frame update, so assigning the same size repeatedly
            ' does not touch the tool strip.
            If (m_toolStripIconSize <> value) Then
                m_toolStripIconSize = value
                RaiseUpdate(UPDATE_TYPE.Frame)
            End If
        End Set
    End Property

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     更新タイプ</summary>
    ''' --------------------------------------------------------------------------------
    <Flags()> _
    Public Enum UPDATE_TYPE As Integer
        ''' <summary>対象変数一覧</summary>
        VariableList = 1
        ''' <summary>その他フレーム</summary>
        Frame = 2

        ''' <summary>全部</summary>
        ALL = -1
    End Enum

End Class
