<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProcItemListView
    Inherits AppFrameLib.PanDAView

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProcItemListView))
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.pageItemList = New System.Windows.Forms.TabPage()
        Me.treeItemList = New FZ_CustomControl.ItemTree()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.menuInsert = New System.Windows.Forms.ToolStripMenuItem()
        Me.pageOtherScene = New System.Windows.Forms.TabPage()
        Me.ufwOtherScene = New FZ_CustomControl.UnitFlow()
        Me.cmbSceneNo = New System.Windows.Forms.ComboBox()
        Me.ToolStrip1 = New DaltaRio.ToolStripEx()
        Me.btnAdd = New System.Windows.Forms.ToolStripButton()
        Me.btnInsert = New System.Windows.Forms.ToolStripButton()
        Me.TabControl1.SuspendLayout()
        Me.pageItemList.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.pageOtherScene.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Alignment = System.Windows.Forms.TabAlignment.Bottom
        Me.TabControl1.Controls.Add(Me.pageItemList)
        Me.TabControl1.Controls.Add(Me.pageOtherScene)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(0, 25)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(277, 430)
        Me.TabControl1.TabIndex = 0
        '
        'pageItemList
        '
        Me.pageItemList.Controls.Add(Me.treeItemList)
        Me.pageItemList.Location = New System.Drawing.Point(4, 4)
        Me.pageItemList.Name = "pageItemList"
        Me.pageItemList.Size = New System.Drawing.Size(269, 402)
        Me.pageItemList.TabIndex = 0
        Me.pageItemList.Text = "ProcItem"
        Me.pageItemList.UseVisualStyleBackColor = True
        '
        'treeItemList
        '
        Me.treeItemList.ContextMenuStrip = Me.ContextMenuStrip1
        Me.treeItemList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeItemList.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.treeItemList.ImageList = Nothing
        Me.treeItemList.Indent = 19
        Me.treeItemList.Location = New System.Drawing.Point(0, 0)
        Me.treeItemList.Name = "treeItemList"
        Me.treeItemList.RefreshEnabled = True
        Me.treeItemList.SelectedImageIndex = -1
        Me.treeItemList.SelectedNode = Nothing
        Me.treeItemList.Size = New System.Drawing.Size(269, 402)
        Me.treeItemList.TabIndex = 0
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuAdd, Me.menuInsert})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(104, 48)
        '
        'menuAdd
        '
        Me.menuAdd.Image = My.Resources.Resources.AddClause_16x
        Me.menuAdd.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.menuAdd.Name = "menuAdd"
        Me.menuAdd.Size = New System.Drawing.Size(103, 22)
        Me.menuAdd.Text = "Add"
        '
        'menuInsert
        '
        Me.menuInsert.Image = My.Resources.Resources.InsertClause_10553_32
        Me.menuInsert.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.menuInsert.Name = "menuInsert"
        Me.menuInsert.Size = New System.Drawing.Size(103, 22)
        Me.menuInsert.Text = "Insert"
        '
        'pageOtherScene
        '
        Me.pageOtherScene.Controls.Add(Me.ufwOtherScene)
        Me.pageOtherScene.Controls.Add(Me.cmbSceneNo)
        Me.pageOtherScene.Location = New System.Drawing.Point(4, 4)
        Me.pageOtherScene.Name = "pageOtherScene"
        Me.pageOtherScene.Size = New System.Drawing.Size(269, 402)
        Me.pageOtherScene.TabIndex = 1
        Me.pageOtherScene.Text = "Other scene"
        Me.pageOtherScene.UseVisualStyleBackColor = True
        '
        'ufwOtherScene
        '
        Me.ufwOtherScene.ContextMenuStrip = Me.ContextMenuStrip1
        Me.ufwOtherScene.DataIdent = ""
        Me.ufwOtherScene.DataType = FZ_CustomControl.DATATYPE.Evaluate
        Me.ufwOtherScene.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ufwOtherScene.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ufwOtherScene.ItemHeight = 26
        Me.ufwOtherScene.Location = New System.Drawing.Point(0, 23)
        Me.ufwOtherScene.Mode = FZ_CustomControl.UnitFlowMode.ReadOnly
        Me.ufwOtherScene.MultiSelect = False
        Me.ufwOtherScene.Name = "ufwOtherScene"
        Me.ufwOtherScene.RefreshEnabled = True
        Me.ufwOtherScene.RefreshWindow = Nothing
        Me.ufwOtherScene.Size = New System.Drawing.Size(269, 379)
        Me.ufwOtherScene.StopChangeEvent = True
        Me.ufwOtherScene.TabIndex = 1
        Me.ufwOtherScene.Text = "UnitFlow1"
        Me.ufwOtherScene.TextIdent = ""
        Me.ufwOtherScene.TransparentBackground = True
        Me.ufwOtherScene.UnitNo = -1
        '
        'cmbSceneNo
        '
        Me.cmbSceneNo.Dock = System.Windows.Forms.DockStyle.Top
        Me.cmbSceneNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSceneNo.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbSceneNo.FormattingEnabled = True
        Me.cmbSceneNo.Location = New System.Drawing.Point(0, 0)
        Me.cmbSceneNo.Name = "cmbSceneNo"
        Me.cmbSceneNo.Size = New System.Drawing.Size(269, 23)
        Me.cmbSceneNo.TabIndex = 0
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AllowItemReorder = True
        Me.ToolStrip1.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAdd, Me.btnInsert})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(277, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnAdd
        '
        Me.btnAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAdd.Image = My.Resources.Resources.AddClause_16x
        Me.btnAdd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(23, 22)
        Me.btnAdd.Text = "ToolStripButton1"
        '
        'btnInsert
        '
        Me.btnInsert.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnInsert.Image = My.Resources.Resources.InsertClause_10553_32
        Me.btnInsert.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnInsert.Name = "btnInsert"
        Me.btnInsert.Size = New System.Drawing.Size(23, 22)
        Me.btnInsert.Text = "ToolStripButton2"
        '
        'ProcItemListView
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(277, 455)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(128, 128)
        Me.Name = "ProcItemListView"
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ProcItemListForm"
        Me.TabControl1.ResumeLayout(False)
        Me.pageItemList.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.pageOtherScene.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents pageItemList As System.Windows.Forms.TabPage
    Friend WithEvents pageOtherScene As System.Windows.Forms.TabPage
    Friend WithEvents ToolStrip1 As ToolStripEx
    Friend WithEvents ufwOtherScene As FZ_CustomControl.UnitFlow
    Friend WithEvents cmbSceneNo As System.Windows.Forms.ComboBox
    Friend WithEvents treeItemList As FZ_CustomControl.ItemTree
    Friend WithEvents btnAdd As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnInsert As System.Windows.Forms.ToolStripButton
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents menuAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents menuInsert As System.Windows.Forms.ToolStripMenuItem
End Class
