' Shows processing items grouped by kind in a tree and, on a second tab, the unit flow of another
' scene. Every user choice (item, scene, unit, tab) is passed to a ProcItemListPresenter. The view
' redraws itself when the presenter calls OnUpdate with bit flags. Add and insert clicks set a
' flag that only Application.Idle clears, so repeated clicks are dropped until the message loop
' goes idle. Event handlers return early while IsSuspend is set, and a user close only hides the
' window.
Imports AppFrameLib
Imports FZ_CustomControl
Imports FZ_PanDASupport
Imports System.ComponentModel
Imports System.Reflection.Assembly
Imports System.Runtime.InteropServices


Public Class ProcItemListView

    Inherits PanDAView

    ''' <summary>
    ''' Subscribing to Application.Idle here is what later clears isProcessing after each add or
    ''' insert click.
    ''' </summary>
    Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()
        AddHandler Application.Idle, AddressOf Application_Idle
        SetMessageText()
        ' InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub

    ''' <summary>
    ''' The toolbar buttons and their context-menu twins read the same text keys, so both always
    ''' show the same wording.
    ''' </summary>
    Private Sub SetMessageText()
        Me.Text = MessageMgr.GetText("ProcItemTitle")
        btnAdd.ToolTipText = MessageMgr.GetText("MenuAddBottom")
        menuAdd.ToolTipText = MessageMgr.GetText("MenuAddBottom")
        menuAdd.Text = MessageMgr.GetText("MenuAddBottom")
        btnInsert.ToolTipText = MessageMgr.GetText("MenuInsert")
        menuInsert.ToolTipText = MessageMgr.GetText("MenuInsert")
        menuInsert.Text = MessageMgr.GetText("MenuInsert")

        pageItemList.Text = MessageMgr.GetText("ProcItemTitle")
        pageOtherScene.Text = MessageMgr.GetText("OtherSceneTitle")

    End Sub

    ' PrecenterへのCastProperty
    Private ReadOnly Property Presenter() As ProcItemListPresenter
        Get
            ' CType throws InvalidCastException if the inherited m_presenter holds any other
            ' presenter type.
            Return CType(Me.m_presenter, ProcItemListPresenter)
        End Get
    End Property

    ''' <summary>
    ''' Idle fires once the message queue has emptied, so a second click already queued while
    ''' AddUnit or InsertUnit runs still sees isProcessing as True and is ignored.
    ''' </summary>
    Private Sub Application_Idle(ByVal sender As Object, ByVal e As System.EventArgs)
        isProcessing = False
    End Sub
    Private isProcessing As Boolean = False

    ''' <summary>
    ''' Viewの初期化を行う
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub Initialize()
        InitializeUnitComboBox()
        InitializeItemTree()
        ' Initialize can run again through OnUpdate, so the page may already be gone; once
        ' removed, Normal mode does not put it back.
        Select Case Presenter.Mode
            Case Program.Mode.Normal
            Case Program.Mode.Template
                ' テンプレートモードでは別シーンを表示しない
                If Me.TabControl1.TabPages.Contains(Me.pageOtherScene) = True Then
                    Me.TabControl1.TabPages.Remove(Me.pageOtherScene)
                End If
        End Select
    End Sub

    Private Sub InitializeUnitComboBox()

        ' SelectedValue is later matched against SceneNo, so ValueMember must name that property
        ' of the Scene items in the list.
        Me.cmbSceneNo.DisplayMember = "SceneTitleWithNo"
        Me.cmbSceneNo.ValueMember = "SceneNo"
        Me.cmbSceneNo.DataSource = Presenter.GetSceneList()

    End Sub

    Private Sub InitializeItemTree()

        Me.treeItemList.SuspendLayout()
        ' The tree is rebuilt from scratch each time, so earlier nodes and their selection are
        ' discarded.
        Me.treeItemList.Nodes.Clear()
        Me.treeItemList.ImageList = Presenter.IconImage

        ' The order of these Adds fixes the top-level indexes 0 to 6, which the loop below passes
        ' as the item kind; the loop bound 6 must match these seven nodes.
        Me.treeItemList.Nodes.Add(MessageMgr.GetText("KindMeasurement"))
        Me.treeItemList.Nodes.Add(MessageMgr.GetText("KindImageInput"))
        Me.treeItemList.Nodes.Add(MessageMgr.GetText("KindImageChange"))
        Me.treeItemList.Nodes.Add(MessageMgr.GetText("KindSupport"))
        Me.treeItemList.Nodes.Add(MessageMgr.GetText("KindBranch"))
        Me.treeItemList.Nodes.Add(MessageMgr.GetText("KindOutput"))
        Me.treeItemList.Nodes.Add(MessageMgr.GetText("KindDisplay"))
        For i As Integer = 0 To 6
            ' Each kind has its own Try, so a failure shows a message box and leaves only that
            ' kind empty or partly filled before the next kind is loaded.
            Try
                ' Kind nodes use the last image in the list, while child nodes use their ItemNo as
                ' the image index; with 20 images, kind nodes show index 19.
                Me.treeItemList.Nodes(i).ImageIndex = Me.treeItemList.ImageList.Images.Count - 1
                For Each item As ProcItemIdent In Presenter.GetProcItemsByItemKind(i)
                    Dim addNode As New TreeNode(item.ItemTitle)
                    addNode.ImageIndex = item.ItemNo
                    addNode.Tag = item
                    Me.treeItemList.Nodes(i).Nodes.Add(addNode)
                Next
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        Next

        Me.treeItemList.ResumeLayout()
        Me.treeItemList.Invalidate(True)

    End Sub
    ''' <summary>
    ''' type is a bit mask tested flag by flag in this order, so Initialize Or SceneList runs
    ''' Initialize and then rebuilds the scene combo a second time.
    ''' </summary>
    Public Overrides Sub OnUpdate(ByVal sender As Object, ByVal type As Integer)

        If (type And ProcItemListPresenter.UPDATE_TYPE.Initialize) <> 0 Then
            Me.Initialize()
        End If

        If (type And ProcItemListPresenter.UPDATE_TYPE.ToolBar) <> 0 Then
            Me.OnUpdate_ToolBar()
        End If

        If (type And ProcItemListPresenter.UPDATE_TYPE.ProcItemList) <> 0 Then
            Me.OnUpdate_ProcItemList()
        End If

        If (type And ProcItemListPresenter.UPDATE_TYPE.SceneList) <> 0 Then
            Me.OnUpdate_SceneList()
        End If

        If (type And ProcItemListPresenter.UPDATE_TYPE.SceneUnitList) <> 0 Then
            Me.OnUpdate_SceneUnitList()
        End If

    End Sub

    Public Sub OnUpdate_ProcItemList()
        ' Selects the node of the presenter's item; with no item the tree keeps its selection.
        Dim item As ProcItemIdent = Presenter.SelectedItem
        If item Is Nothing Then Exit Sub
        For Each kindNode As TreeNode In Me.treeItemList.Nodes
            For Each node As TreeNode In kindNode.Nodes
                ' Is compares references, so the presenter must hold the very instance stored in
                ' the Tag; an equal but separate object finds no node.
                If node.Tag Is item Then
                    ' Setting SelectedNode may raise AfterSelect, which writes the item back to
                    ' the presenter unless IsSuspend is set.
                    Me.treeItemList.SelectedNode = node
                    Exit Sub
                End If
            Next
        Next
    End Sub

    Private Sub treeItemList_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeItemList.AfterSelect
        If IsSuspend Then
            Exit Sub
        End If
        If e.Node Is Nothing Then
            Exit Sub
        End If
        ' Kind nodes carry no Tag, so selecting a category header sets SelectedItem to Nothing,
        ' and OnUpdate_ToolBar then disables add and insert.
        Dim item As ProcItemIdent = CType(e.Node.Tag, ProcItemIdent)
        Presenter.SelectedItem = item
    End Sub

    ''' <summary>ProcItemをドラッグ</summary>
    ''' <remarks> ドラッグ開始位置をカーソルから少しずらすため、座標を調整</remarks>
    Private Sub treeItemList_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles treeItemList.MouseDown
        If IsSuspend Then
            Exit Sub
        End If
        If e.Button = Windows.Forms.MouseButtons.Left Then
            Presenter.ProcItemDragStart(Me.treeItemList, New Point(-12, 0))
        End If
    End Sub

    Public Sub OnUpdate_SceneList()
        InitializeUnitComboBox()
    End Sub
    Public Sub OnUpdate_SceneUnitList()
        Dim selectedScene As Scene = Presenter.SelectedScene
        If selectedScene Is Nothing Then
            ' With no scene, the combo selection is cleared and the flow is hidden instead of
            ' showing stale units.
            cmbSceneNo.SelectedValue = ""
            ufwOtherScene.Visible = False
        Else
            cmbSceneNo.SelectedValue = selectedScene.SceneNo
            ' Redrawing is held off while the flow is rebuilt and the unit is reselected, so it
            ' repaints once when re-enabled.
            ufwOtherScene.RefreshEnabled = False
            ufwOtherScene.MakeUnitFlow(selectedScene.SceneNo)
            ufwOtherScene.UnitSelect(Presenter.SelectedUnit)
            ufwOtherScene.RefreshEnabled = True
            ufwOtherScene.Visible = True
        End If
    End Sub

    Private Sub cmbSceneNo_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSceneNo.SelectedIndexChanged
        If IsSuspend Then
            Exit Sub
        End If
        ' The combo is bound to the presenter's scene list, so its selected item is a Scene; an
        ' empty selection is not passed on.
        Dim selectScene As Scene = CType(Me.cmbSceneNo.SelectedItem, Scene)
        If selectScene IsNot Nothing Then
            Presenter.SelectedScene = selectScene
        End If
    End Sub

    ''' <summary>UnitをドラッグをHandle。</summary>
    ''' <remarks> ドラッグ開始位置をカーソルから少しずらすため、座標を調整</remarks>
    Private Sub ufwOtherScene_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ufwOtherScene.MouseDown
        If IsSuspend Then
            Exit Sub
        End If
        If Me.Presenter.SelectedScene Is Nothing Then
            Exit Sub
        End If
        Dim selectItem As UnitFlowItem = ufwOtherScene.SelectItem
        If selectItem Is Nothing Then
            Exit Sub
        End If

        ' Clicks in the indent and icon area do not start a drag. For Level 2 and Height 16:
        ' 16*3\8 = 6, 3+6 = 9, 2*9 = 18, 18+16 = 34, so only e.X above 34 drags.
        Dim x As Integer = selectItem.Level * (3 + selectItem.Height * 3 \ 8) + selectItem.Height

        If e.Button = Windows.Forms.MouseButtons.Left AndAlso _
           e.X > x Then

            ' The unit is selected before the drag starts so the presenter knows which unit is
            ' being dragged.
            Presenter.SelectedUnit = ufwOtherScene.SelectUnitNo
            Presenter.SceneUnitDragStart(Me.ufwOtherScene, New Point(-12, 0))
        End If

    End Sub
    Private Sub ufwOtherScene_SelectedItemChange(ByVal item As UnitFlowItem) Handles ufwOtherScene.SelectedItemChange
        If IsSuspend Then
            Exit Sub
        End If

        Presenter.SelectedUnit = item.UnitNo

    End Sub

    Public Sub OnUpdate_ToolBar()
        ' While a unit is being edited, the whole toolbar and context menu are disabled, whatever
        ' the tab state below.
        If Presenter.IsUnitEditing = True Then
            ToolStrip1.Enabled = False
            ContextMenuStrip1.Enabled = False
        Else
            ToolStrip1.Enabled = True
            ContextMenuStrip1.Enabled = True
        End If

        Select Case Presenter.SelectedTabPage
            Case ProcItemListPresenter.TabPage.ProcItem     ' ProcItemタブ
                If Presenter.SelectedItem IsNot Nothing Then
                    Me.btnAdd.Enabled = True
                    Me.menuAdd.Enabled = True
                    Me.btnInsert.Enabled = True
                    Me.menuInsert.Enabled = True
                Else
                    Me.btnAdd.Enabled = False
                    Me.menuAdd.Enabled = False
                    Me.btnInsert.Enabled = False
                    Me.menuInsert.Enabled = False
                End If
            Case ProcItemListPresenter.TabPage.SceneUnit    ' 他シーンタブ
                ' SelectedUnit is a unit number, and a negative value means no unit is selected.
                If Presenter.SelectedUnit >= 0 Then
                    Me.btnAdd.Enabled = True
                    Me.menuAdd.Enabled = True
                    Me.btnInsert.Enabled = True
                    Me.menuInsert.Enabled = True
                Else
                    Me.btnAdd.Enabled = False
                    Me.menuAdd.Enabled = False
                    Me.btnInsert.Enabled = False
                    Me.menuInsert.Enabled = False
                End If
            ' Any other tab value leaves the add and insert states as they were.
            Case Else
        End Select

        ' The icon size is reapplied only when it differs, which avoids resizing the toolbar on
        ' every update.
        Dim size As Size = Me.Presenter.ToolStripImageSize
        If Me.ToolStrip1.ImageScalingSize <> size Then
            Me.ToolStrip1.SetIconImageSize(size)
        End If

    End Sub

    ''' <summary>最下部にユニットを追加する</summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click, menuAdd.Click
        If IsSuspend Then
            Exit Sub
        End If
        If isProcessing Then
            Exit Sub
        End If
        ' The flag is set before the presenter call and stays set until the next idle, even if
        ' AddUnit returns early.
        isProcessing = True

        Presenter.AddUnit()
    End Sub

    ''' <summary>選択ユニットの上に追加する</summary>
    Private Sub btnInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnInsert.Click, menuInsert.Click
        If IsSuspend Then
            Exit Sub
        End If
        If isProcessing Then
            Exit Sub
        End If
        isProcessing = True

        Presenter.InsertUnit()
    End Sub

    Private Sub ProcItemListView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>アプリ終了時はそのまま終了してウィンドウを閉じる（内容は残る）</summary>
    Private Sub ProcItemListView_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Only a close by the user is turned into a hide, keeping the tree and scene state;
        ' application exit and other reasons close the form normally.
        If e.CloseReason = System.Windows.Forms.CloseReason.UserClosing Then
            ' Cancel を True にして、フォームを閉じない
            e.Cancel = True
            ' フォームを隠すだけにする
            Me.Hide()
        End If
    End Sub

    Private Sub TabControl1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged

        If IsSuspend Then
            Exit Sub
        End If
        ' The tab index is cast straight to the enum, so tab order must match TabPage values; in
        ' Template mode the other-scene page is removed, so index 1 never occurs.
        Presenter.SelectedTabPage = CType(TabControl1.SelectedIndex, ProcItemListPresenter.TabPage)

    End Sub

End Class
