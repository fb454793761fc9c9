' Tool window that shows the presenter's assignment snapshot as a three-level tree: each scoped
' variable name, the units assigned to it, and each unit's input and output parameters, with every
' node's Tag holding the matching Variable, Unit or UnitParam. Updates arrive from the presenter
' through OnUpdate as bit flags: VariableList rebuilds the tree and Frame resizes the tool strip
' icons. The Move button, its menu item and a node double-click read the selected node's Tag type
' and call the matching presenter jump. A user close only hides the window, so the same instance
' can be shown again.
Option Strict On
Option Explicit On

Imports AppFrameLib

''' --------------------------------------------------------------------------------
''' <summary>
'''     割り当てられている変数一覧のビュー</summary>
''' --------------------------------------------------------------------------------
Public Class LinkUnitView
    Inherits PanDAView

    ''' <summary>タイトルカラー</summary>
    Private TITLE_COLOR As System.Drawing.Color = System.Drawing.Color.FromArgb(185, 209, 234)

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     コンストラクタ</summary>
    ''' --------------------------------------------------------------------------------
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable
        ' The captions are set once, after InitializeComponent has created the controls they are
        ' written to.
        SetMessageText()

    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     言語ファイルから文字列を設定するための関数</summary>
    ''' --------------------------------------------------------------------------------
    Private Sub SetMessageText()
        MyBase.Text = MessageMgr.GetText("LinkUnitTitle")
        btnRefresh.Text = MessageMgr.GetText("LinkUnitUpdate")
        btnMove.Text = MessageMgr.GetText("LinkUnitMove")
        menuMove.Text = MessageMgr.GetText("LinkUnitMove")
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     Presenter</summary>
    ''' --------------------------------------------------------------------------------
    Private ReadOnly Property Presenter() As LinkUnitPresenter
        Get
            ' The base view stores its presenter untyped; CType throws InvalidCastException if
            ' this view was attached to any other presenter type.
            Return CType(m_presenter, LinkUnitPresenter)
        End Get
    End Property

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     更新通知</summary>
    ''' <param name="sender">
    '''     通知元オブジェクト</param>
    ''' <param name="type">
    '''     更新情報 </param>
    ''' --------------------------------------------------------------------------------
    Public Overrides Sub OnUpdate(ByVal sender As Object, ByVal type As Integer)
        ' Each flag is tested on its own, so ALL (-1) or a combined value of 3 runs both handlers,
        ' the list first.
        If ((type And LinkUnitPresenter.UPDATE_TYPE.VariableList) <> 0) Then
            OnUpdate_VariableList()
        End If
        If ((type And LinkUnitPresenter.UPDATE_TYPE.Frame) <> 0) Then
            OnUpdate_Frame()
        End If
    End Sub

    Public Sub OnUpdate_Frame()
        ' Comparing first means SetIconImageSize runs only when the strip's scaling size actually
        ' differs.
        Dim imageSize = Presenter.ToolStripImageSize
        If (Me.toolLinkUnit.ImageScalingSize <> imageSize) Then
            Me.toolLinkUnit.SetIconImageSize(imageSize)
        End If
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     更新通知</summary>
    ''' --------------------------------------------------------------------------------
    Public Sub OnUpdate_VariableList()
        ' Layout stays suspended for the whole clear and rebuild, and both exits, including the
        ' early return, resume it.
        treeLinkdData.SuspendLayout()
        treeLinkdData.Nodes.Clear()

        ' 情報の取得
        Dim info = Presenter.GetAllAssignUnits()
        ' Nothing means the presenter holds no snapshot, before the first show or after HideForm,
        ' so the tree is left empty.
        If (info Is Nothing) Then
            treeLinkdData.ResumeLayout()
            Return
        End If

        ' データの登録
        For Each scopedName In info.Keys

            Dim nodeVar = New TreeNode(scopedName)
            ' The parsed Variable in Tag lets the move handlers recognise a variable node by type;
            ' the jump itself is made from the node's Text.
            nodeVar.Tag = VariableManager.Variable.Parse(scopedName)

            ' A variable that still has units assigned but no longer exists in the model is drawn
            ' in red and gets the deleted text appended to its label.
            If (Not Presenter.IsExistVariable(scopedName)) Then
                nodeVar.ForeColor = System.Drawing.Color.Red
                nodeVar.Text &= MessageMgr.GetText("LinkUnitDeleted")
            End If

            For Each unit In info(scopedName)
                Dim nodeUnit = New TreeNode(unit.UnitTitleWithNo)
                nodeUnit.Tag = unit
                For Each param In unit.InputParams
                    ' The prefixes are padded to equal width, two spaces after "[IN]" and one
                    ' after "[OUT]", so parameter names line up; inputs are always listed before
                    ' outputs.
                    Dim nodeParam = New TreeNode("[IN]  " & param.DisplayName)
                    nodeParam.Tag = param
                    nodeUnit.Nodes.Add(nodeParam)
                Next
                For Each param In unit.OutputParams
                    Dim nodeParam = New TreeNode("[OUT] " & param.DisplayName)
                    nodeParam.Tag = param
                    nodeUnit.Nodes.Add(nodeParam)
                Next
                ' Each subtree is built fully before being attached, the unit to its variable here
                ' and the variable to the tree below.
                nodeVar.Nodes.Add(nodeUnit)
            Next
            treeLinkdData.Nodes.Add(nodeVar)
        Next
        treeLinkdData.ResumeLayout()

    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     フォームクロージングイベント</summary>
    ''' --------------------------------------------------------------------------------
    Private Sub LinkUnitView_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only a user close is cancelled and turned into a hide; other close reasons close
        ' normally. Hiding here does not call the presenter's HideForm, so the current snapshot
        ' and its units stay loaded until the next ShowForm replaces them.
        If (e.CloseReason = System.Windows.Forms.CloseReason.UserClosing) Then
            e.Cancel = True
            Me.Hide()
        End If
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     移動ボタン押下</summary>
    ''' --------------------------------------------------------------------------------
    Private Sub btnMove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMove.Click, menuMove.Click
        ' Clicks are ignored while the base view reports IsSuspend.
        If (IsSuspend) Then
            Return
        End If
        If (treeLinkdData.SelectedNode IsNot Nothing) Then
            If (treeLinkdData.SelectedNode.Tag Is Nothing) Then
                Return
            End If
            ' The Tag type picks the target: a Unit jumps by its number, a UnitParam to that
            ' parameter, and a Variable passes the node text as the scoped identifier; any other
            ' Tag does nothing.
            If (TypeOf (treeLinkdData.SelectedNode.Tag) Is VariableManager.Unit) Then
                Presenter.JumpUnitNo(CType(treeLinkdData.SelectedNode.Tag, VariableManager.Unit).UnitNo)
            ElseIf (TypeOf (treeLinkdData.SelectedNode.Tag) Is VariableManager.UnitParam) Then
                Presenter.JumpUnitParam(CType(treeLinkdData.SelectedNode.Tag, VariableManager.UnitParam))
            ElseIf (TypeOf (treeLinkdData.SelectedNode.Tag) Is VariableManager.Variable) Then
                Presenter.JumpVariable(treeLinkdData.SelectedNode.Text)
            End If
        End If
    End Sub

    ''' --------------------------------------------------------------------------------
    ''' <summary>
    '''     更新ボタン押下</summary>
    ''' --------------------------------------------------------------------------------
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        If (IsSuspend) Then
            Return
        End If
        ' The button sits on this form, so it can only be clicked while the form is visible, which
        ' lets Refresh reload from the model.
        Presenter.Refresh()
    End Sub

    Private Sub treeLinkdData_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeLinkdData.AfterSelect
        ' A node without a Tag, or with a Tag of another type, disables both the Move button and
        ' its menu item.
        If (e.Node Is Nothing OrElse e.Node.Tag Is Nothing) Then
            Me.btnMove.Enabled = False
            Me.menuMove.Enabled = False
        ElseIf (TypeOf (e.Node.Tag) Is VariableManager.Unit) Then
            Me.btnMove.Visible = True
            Me.menuMove.Visible = True
        ElseIf (TypeOf (e.Node.Tag) Is VariableManager.UnitParam) Then
            Me.btnMove.Visible = True
            Me.menuMove.Visible = True
        ElseIf (TypeOf (e.Node.Tag) Is VariableManager.Variable) Then
            Me.btnMove.Visible = True
            Me.menuMove.Visible = True
        Else
            Me.btnMove.Enabled = False
            Me.menuMove.Enabled = False
        End If
    End Sub

    Private Sub treeLinkdData_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles treeLinkdData.MouseDown
        ' A right click selects the node under the pointer, so the context menu's Move acts on
        ' that node; clicking empty space gives Nothing and clears the selection.
        If (e.Button = Windows.Forms.MouseButtons.Right) Then
            treeLinkdData.SelectedNode = treeLinkdData.GetNodeAt(e.X, e.Y)
        End If
    End Sub


    ''' <summary>
    ''' A double-click uses the same Tag dispatch and IsSuspend guard as the Move button, applied to
    ''' the clicked node instead of the selection.
    ''' </summary>
    Private Sub treeLinkdData_NodeMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles treeLinkdData.NodeMouseDoubleClick
        If (IsSuspend) Then
            Return
        End If
        If (e.Node IsNot Nothing) Then
            If (e.Node.Tag Is Nothing) Then
                Return
            End If
            If (TypeOf (e.Node.Tag) Is VariableManager.Unit) Then
                Presenter.JumpUnitNo(CType(e.Node.Tag, VariableManager.Unit).UnitNo)
            ElseIf (TypeOf (e.Node.Tag) Is VariableManager.UnitParam) Then
                Presenter.JumpUnitParam(CType(e.Node.Tag, VariableManager.UnitParam))
            ElseIf (TypeOf (e.Node.Tag) Is VariableManager.Variable) Then
                Presenter.JumpVariable(e.Node.Text)
            End If
        End If
    End Sub

    Private Sub LinkUnitView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

    End Sub
End Class
