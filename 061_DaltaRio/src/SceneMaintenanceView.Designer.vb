<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SceneMaintenanceView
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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.pnlSceneList = New System.Windows.Forms.Panel()
        Me.lstScene = New System.Windows.Forms.ListBox()
        Me.CmenuSceneList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tmenuOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmenuLoadScene = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmenuLoadSceneEx = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmenuSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmenuSaveScene = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmenuSaveSceneEx = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.tmenuSaveSceneAsTemplate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.tmenuCopy = New System.Windows.Forms.ToolStripMenuItem()
        Me.tmenuPaste = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.tmenuClear = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.tmenuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnSwitch = New System.Windows.Forms.Button()
        Me.ToolStrip1 = New DaltaRio.ToolStripEx()
        Me.btnAddNewScene = New System.Windows.Forms.ToolStripButton()
        Me.btnOpen = New System.Windows.Forms.ToolStripDropDownButton()
        Me.btnLoadScene = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnLoadSceneEx = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnSave = New System.Windows.Forms.ToolStripDropDownButton()
        Me.btnSaveScene = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnSaveSceneEx = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSaveSceneAsTemplate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnCopy = New System.Windows.Forms.ToolStripButton()
        Me.btnPaste = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnClear = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnEdit = New System.Windows.Forms.ToolStripButton()
        Me.pnlSceneList.SuspendLayout()
        Me.CmenuSceneList.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlSceneList
        '
        Me.pnlSceneList.BackColor = System.Drawing.SystemColors.Control
        Me.pnlSceneList.Controls.Add(Me.lstScene)
        Me.pnlSceneList.Controls.Add(Me.Panel1)
        Me.pnlSceneList.Controls.Add(Me.ToolStrip1)
        Me.pnlSceneList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSceneList.Location = New System.Drawing.Point(0, 0)
        Me.pnlSceneList.Name = "pnlSceneList"
        Me.pnlSceneList.Size = New System.Drawing.Size(638, 455)
        Me.pnlSceneList.TabIndex = 24
        '
        'lstScene
        '
        Me.lstScene.BackColor = System.Drawing.Color.White
        Me.lstScene.ContextMenuStrip = Me.CmenuSceneList
        Me.lstScene.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstScene.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstScene.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lstScene.ItemHeight = 16
        Me.lstScene.Location = New System.Drawing.Point(0, 25)
        Me.lstScene.Name = "lstScene"
        Me.lstScene.Size = New System.Drawing.Size(638, 372)
        Me.lstScene.TabIndex = 11
        '
        'CmenuSceneList
        '
        Me.CmenuSceneList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tmenuOpen, Me.tmenuSave, Me.ToolStripMenuItem2, Me.tmenuCopy, Me.tmenuPaste, Me.ToolStripMenuItem1, Me.tmenuClear, Me.ToolStripMenuItem3, Me.tmenuEdit})
        Me.CmenuSceneList.Name = "CmenuSceneList"
        Me.CmenuSceneList.Size = New System.Drawing.Size(153, 176)
        '
        'tmenuOpen
        '
        Me.tmenuOpen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tmenuLoadScene, Me.tmenuLoadSceneEx})
        Me.tmenuOpen.Image = My.Resources.Resources.openHS
        Me.tmenuOpen.Name = "tmenuOpen"
        Me.tmenuOpen.Size = New System.Drawing.Size(152, 22)
        Me.tmenuOpen.Text = "Open"
        '
        'tmenuLoadScene
        '
        Me.tmenuLoadScene.Image = My.Resources.Resources.SceneData
        Me.tmenuLoadScene.Name = "tmenuLoadScene"
        Me.tmenuLoadScene.Size = New System.Drawing.Size(106, 22)
        Me.tmenuLoadScene.Text = "Load"
        '
        'tmenuLoadSceneEx
        '
        Me.tmenuLoadSceneEx.Image = My.Resources.Resources.SceneAndImage1
        Me.tmenuLoadSceneEx.Name = "tmenuLoadSceneEx"
        Me.tmenuLoadSceneEx.Size = New System.Drawing.Size(106, 22)
        Me.tmenuLoadSceneEx.Text = "Load2"
        '
        'tmenuSave
        '
        Me.tmenuSave.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tmenuSaveScene, Me.tmenuSaveSceneEx, Me.ToolStripMenuItem5, Me.tmenuSaveSceneAsTemplate})
        Me.tmenuSave.Image = My.Resources.Resources.saveHS
        Me.tmenuSave.Name = "tmenuSave"
        Me.tmenuSave.Size = New System.Drawing.Size(152, 22)
        Me.tmenuSave.Text = "Save"
        '
        'tmenuSaveScene
        '
        Me.tmenuSaveScene.Image = My.Resources.Resources.SceneData
        Me.tmenuSaveScene.Name = "tmenuSaveScene"
        Me.tmenuSaveScene.Size = New System.Drawing.Size(161, 22)
        Me.tmenuSaveScene.Text = "Save"
        '
        'tmenuSaveSceneEx
        '
        Me.tmenuSaveSceneEx.Image = My.Resources.Resources.SceneAndImage1
        Me.tmenuSaveSceneEx.Name = "tmenuSaveSceneEx"
        Me.tmenuSaveSceneEx.Size = New System.Drawing.Size(161, 22)
        Me.tmenuSaveSceneEx.Text = "Save2"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(158, 6)
        '
        'tmenuSaveSceneAsTemplate
        '
        Me.tmenuSaveSceneAsTemplate.Image = My.Resources.Resources.btnSaveAsTemplate
        Me.tmenuSaveSceneAsTemplate.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.tmenuSaveSceneAsTemplate.Name = "tmenuSaveSceneAsTemplate"
        Me.tmenuSaveSceneAsTemplate.Size = New System.Drawing.Size(161, 22)
        Me.tmenuSaveSceneAsTemplate.Text = "Save as template"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(149, 6)
        '
        'tmenuCopy
        '
        Me.tmenuCopy.Image = My.Resources.Resources.CopyHS
        Me.tmenuCopy.Name = "tmenuCopy"
        Me.tmenuCopy.Size = New System.Drawing.Size(152, 22)
        Me.tmenuCopy.Text = "Copy"
        '
        'tmenuPaste
        '
        Me.tmenuPaste.Image = My.Resources.Resources.PasteHS
        Me.tmenuPaste.Name = "tmenuPaste"
        Me.tmenuPaste.Size = New System.Drawing.Size(152, 22)
        Me.tmenuPaste.Text = "Paste"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(149, 6)
        '
        'tmenuClear
        '
        Me.tmenuClear.Image = My.Resources.Resources.Cancel
        Me.tmenuClear.Name = "tmenuClear"
        Me.tmenuClear.Size = New System.Drawing.Size(152, 22)
        Me.tmenuClear.Text = "Delete"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(149, 6)
        '
        'tmenuEdit
        '
        Me.tmenuEdit.Image = My.Resources.Resources.Information
        Me.tmenuEdit.Name = "tmenuEdit"
        Me.tmenuEdit.Size = New System.Drawing.Size(152, 22)
        Me.tmenuEdit.Text = "Edit"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.btnSwitch)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 406)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(638, 49)
        Me.Panel1.TabIndex = 23
        '
        'btnSwitch
        '
        Me.btnSwitch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSwitch.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.btnSwitch.Image = My.Resources.Resources.btnSwitch1
        Me.btnSwitch.Location = New System.Drawing.Point(550, 4)
        Me.btnSwitch.Name = "btnSwitch"
        Me.btnSwitch.Size = New System.Drawing.Size(80, 40)
        Me.btnSwitch.TabIndex = 0
        Me.btnSwitch.Text = "切り替え"
        Me.btnSwitch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSwitch.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAddNewScene, Me.btnOpen, Me.btnSave, Me.ToolStripSeparator2, Me.btnCopy, Me.btnPaste, Me.ToolStripSeparator1, Me.btnClear, Me.ToolStripSeparator3, Me.btnEdit})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(638, 25)
        Me.ToolStrip1.TabIndex = 12
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnAddNewScene
        '
        Me.btnAddNewScene.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAddNewScene.Image = My.Resources.Resources.action_add_16xLG
        Me.btnAddNewScene.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAddNewScene.Name = "btnAddNewScene"
        Me.btnAddNewScene.Size = New System.Drawing.Size(23, 22)
        Me.btnAddNewScene.Text = "ToolStripButton1"
        '
        'btnOpen
        '
        Me.btnOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnOpen.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnLoadScene, Me.btnLoadSceneEx})
        Me.btnOpen.Image = My.Resources.Resources.openHS
        Me.btnOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(29, 22)
        Me.btnOpen.Text = "ToolStripDropDownButton1"
        '
        'btnLoadScene
        '
        Me.btnLoadScene.Image = My.Resources.Resources.SceneData
        Me.btnLoadScene.Name = "btnLoadScene"
        Me.btnLoadScene.Size = New System.Drawing.Size(109, 22)
        Me.btnLoadScene.Text = "Load"
        '
        'btnLoadSceneEx
        '
        Me.btnLoadSceneEx.Image = My.Resources.Resources.SceneAndImage1
        Me.btnLoadSceneEx.Name = "btnLoadSceneEx"
        Me.btnLoadSceneEx.Size = New System.Drawing.Size(109, 22)
        Me.btnLoadSceneEx.Text = "Load2"
        '
        'btnSave
        '
        Me.btnSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSave.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSaveScene, Me.btnSaveSceneEx, Me.ToolStripMenuItem4, Me.btnSaveSceneAsTemplate})
        Me.btnSave.Image = My.Resources.Resources.saveHS
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(29, 22)
        Me.btnSave.Text = "ToolStripDropDownButton1"
        '
        'btnSaveScene
        '
        Me.btnSaveScene.Image = My.Resources.Resources.SceneData
        Me.btnSaveScene.Name = "btnSaveScene"
        Me.btnSaveScene.Size = New System.Drawing.Size(177, 22)
        Me.btnSaveScene.Text = "Save"
        '
        'btnSaveSceneEx
        '
        Me.btnSaveSceneEx.Image = My.Resources.Resources.SceneAndImage1
        Me.btnSaveSceneEx.Name = "btnSaveSceneEx"
        Me.btnSaveSceneEx.Size = New System.Drawing.Size(177, 22)
        Me.btnSaveSceneEx.Text = "Save2"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(174, 6)
        '
        'btnSaveSceneAsTemplate
        '
        Me.btnSaveSceneAsTemplate.Image = My.Resources.Resources.btnSaveAsTemplate
        Me.btnSaveSceneAsTemplate.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.btnSaveSceneAsTemplate.Name = "btnSaveSceneAsTemplate"
        Me.btnSaveSceneAsTemplate.Size = New System.Drawing.Size(177, 22)
        Me.btnSaveSceneAsTemplate.Text = "Save as template"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'btnCopy
        '
        Me.btnCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCopy.Image = My.Resources.Resources.CopyHS
        Me.btnCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(23, 22)
        Me.btnCopy.Text = "ToolStripButton1"
        '
        'btnPaste
        '
        Me.btnPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnPaste.Image = My.Resources.Resources.PasteHS
        Me.btnPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnPaste.Name = "btnPaste"
        Me.btnPaste.Size = New System.Drawing.Size(23, 22)
        Me.btnPaste.Text = "ToolStripButton2"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'btnClear
        '
        Me.btnClear.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnClear.Image = My.Resources.Resources.Cancel
        Me.btnClear.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClear.Name = "btnClear"
        Me.btnClear.Size = New System.Drawing.Size(23, 22)
        Me.btnClear.Text = "ToolStripButton3"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'btnEdit
        '
        Me.btnEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnEdit.Image = My.Resources.Resources.Information
        Me.btnEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(23, 22)
        Me.btnEdit.Text = "ToolStripButton1"
        '
        'SceneMaintenanceView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(638, 455)
        Me.Controls.Add(Me.pnlSceneList)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "SceneMaintenanceView"
        Me.Text = "SceneMaintenanceView"
        Me.pnlSceneList.ResumeLayout(False)
        Me.pnlSceneList.PerformLayout()
        Me.CmenuSceneList.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlSceneList As System.Windows.Forms.Panel
    Friend WithEvents lstScene As System.Windows.Forms.ListBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSwitch As System.Windows.Forms.Button
    Friend WithEvents ToolStrip1 As ToolStripEx
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPaste As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClear As System.Windows.Forms.ToolStripButton
    Friend WithEvents CmenuSceneList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tmenuOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmenuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tmenuCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmenuPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tmenuClear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tmenuEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents btnSaveScene As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnSaveSceneEx As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnOpen As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents btnLoadScene As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnLoadSceneEx As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmenuSaveScene As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmenuSaveSceneEx As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmenuLoadScene As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmenuLoadSceneEx As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnAddNewScene As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSaveSceneAsTemplate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmenuSaveSceneAsTemplate As System.Windows.Forms.ToolStripMenuItem
End Class
