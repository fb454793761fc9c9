<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SceneMaintenance
    Inherits FZ_PanDAForm.FZ_PanDAForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lstScene = New System.Windows.Forms.ListBox
        Me.CmenuSceneList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tmenuOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.tmenuSave = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator
        Me.tmenuCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.tmenuPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator
        Me.tmenuClear = New System.Windows.Forms.ToolStripMenuItem
        Me.txtSelectSceneDescription = New System.Windows.Forms.TextBox
        Me.lblSceneGroup = New System.Windows.Forms.Label
        Me.lblCurrentScene = New System.Windows.Forms.Label
        Me.pnlSceneList = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.btnSwitch = New System.Windows.Forms.Button
        Me.ToolStrip1 = New ToolStripEx
        Me.btnOpen = New System.Windows.Forms.ToolStripButton
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.btnCopy = New System.Windows.Forms.ToolStripButton
        Me.btnPaste = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnClear = New System.Windows.Forms.ToolStripButton
        Me.pnlBottom = New System.Windows.Forms.Panel
        Me.btnClose = New System.Windows.Forms.Button
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer
        Me.txtSelectSceneMaker = New System.Windows.Forms.Label
        Me.txtSelectSceneTitle = New System.Windows.Forms.Label
        Me.lblSelectSceneTitle = New System.Windows.Forms.Label
        Me.lblSelectSceneDescription = New System.Windows.Forms.Label
        Me.lblSelectSceneMaker = New System.Windows.Forms.Label
        Me.ToolStrip2 = New ToolStripEx
        Me.btnSceneEdit = New System.Windows.Forms.ToolStripButton
        Me.txtSelectedSceneTitle = New System.Windows.Forms.Label
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip
        Me.menuFile = New System.Windows.Forms.ToolStripMenuItem
        Me.menuClose = New System.Windows.Forms.ToolStripMenuItem
        Me.pnlSceneGroup = New System.Windows.Forms.Panel
        Me.pnlSceneGroupTitle = New System.Windows.Forms.Panel
        Me.txtSceneGroupTitle = New System.Windows.Forms.Label
        Me.btnSceneGroupTitle = New FZ_CustomControl.ImageButton
        Me.btnEdit = New System.Windows.Forms.Button
        Me.btnSgpSwitch = New System.Windows.Forms.Button
        Me.wokerSceneLoad = New System.ComponentModel.BackgroundWorker
        Me.workerSceneSave = New System.ComponentModel.BackgroundWorker
        Me.pnlScene = New System.Windows.Forms.Panel
        Me.CmenuSceneList.SuspendLayout()
        Me.pnlSceneList.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.pnlBottom.SuspendLayout()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.pnlSceneGroup.SuspendLayout()
        Me.pnlSceneGroupTitle.SuspendLayout()
        Me.pnlScene.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstScene
        '
        Me.lstScene.BackColor = System.Drawing.Color.White
        Me.lstScene.ContextMenuStrip = Me.CmenuSceneList
        Me.lstScene.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstScene.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.lstScene.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lstScene.ItemHeight = 16
        Me.lstScene.Location = New System.Drawing.Point(0, 45)
        Me.lstScene.Name = "lstScene"
        Me.lstScene.Size = New System.Drawing.Size(295, 388)
        Me.lstScene.TabIndex = 11
        '
        'CmenuSceneList
        '
        Me.CmenuSceneList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tmenuOpen, Me.tmenuSave, Me.ToolStripMenuItem2, Me.tmenuCopy, Me.tmenuPaste, Me.ToolStripMenuItem1, Me.tmenuClear})
        Me.CmenuSceneList.Name = "CmenuSceneList"
        Me.CmenuSceneList.Size = New System.Drawing.Size(115, 126)
        '
        'tmenuOpen
        '
        Me.tmenuOpen.Image = My.Resources.Resources.openHS
        Me.tmenuOpen.Name = "tmenuOpen"
        Me.tmenuOpen.Size = New System.Drawing.Size(114, 22)
        Me.tmenuOpen.Text = "Open"
        '
        'tmenuSave
        '
        Me.tmenuSave.Image = My.Resources.Resources.saveHS
        Me.tmenuSave.Name = "tmenuSave"
        Me.tmenuSave.Size = New System.Drawing.Size(114, 22)
        Me.tmenuSave.Text = "Save"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(111, 6)
        '
        'tmenuCopy
        '
        Me.tmenuCopy.Image = My.Resources.Resources.CopyHS
        Me.tmenuCopy.Name = "tmenuCopy"
        Me.tmenuCopy.Size = New System.Drawing.Size(114, 22)
        Me.tmenuCopy.Text = "Copy"
        '
        'tmenuPaste
        '
        Me.tmenuPaste.Image = My.Resources.Resources.PasteHS
        Me.tmenuPaste.Name = "tmenuPaste"
        Me.tmenuPaste.Size = New System.Drawing.Size(114, 22)
        Me.tmenuPaste.Text = "Paste"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(111, 6)
        '
        'tmenuClear
        '
        Me.tmenuClear.Image = My.Resources.Resources.Cancel
        Me.tmenuClear.Name = "tmenuClear"
        Me.tmenuClear.Size = New System.Drawing.Size(114, 22)
        Me.tmenuClear.Text = "Delete"
        '
        'txtSelectSceneDescription
        '
        Me.txtSelectSceneDescription.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSelectSceneDescription.BackColor = System.Drawing.Color.White
        Me.txtSelectSceneDescription.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSelectSceneDescription.Location = New System.Drawing.Point(16, 192)
        Me.txtSelectSceneDescription.Multiline = True
        Me.txtSelectSceneDescription.Name = "txtSelectSceneDescription"
        Me.txtSelectSceneDescription.ReadOnly = True
        Me.txtSelectSceneDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtSelectSceneDescription.Size = New System.Drawing.Size(475, 286)
        Me.txtSelectSceneDescription.TabIndex = 22
        '
        'lblSceneGroup
        '
        Me.lblSceneGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.lblSceneGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblSceneGroup.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSceneGroup.Location = New System.Drawing.Point(0, 0)
        Me.lblSceneGroup.Name = "lblSceneGroup"
        Me.lblSceneGroup.Size = New System.Drawing.Size(799, 20)
        Me.lblSceneGroup.TabIndex = 12
        Me.lblSceneGroup.Text = "SceneGroup"
        Me.lblSceneGroup.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCurrentScene
        '
        Me.lblCurrentScene.BackColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.lblCurrentScene.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblCurrentScene.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblCurrentScene.Location = New System.Drawing.Point(0, 0)
        Me.lblCurrentScene.Name = "lblCurrentScene"
        Me.lblCurrentScene.Size = New System.Drawing.Size(295, 20)
        Me.lblCurrentScene.TabIndex = 22
        Me.lblCurrentScene.Text = "Scene"
        Me.lblCurrentScene.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCurrentScene.UseMnemonic = False
        '
        'pnlSceneList
        '
        Me.pnlSceneList.BackColor = System.Drawing.SystemColors.Control
        Me.pnlSceneList.Controls.Add(Me.lstScene)
        Me.pnlSceneList.Controls.Add(Me.Panel1)
        Me.pnlSceneList.Controls.Add(Me.ToolStrip1)
        Me.pnlSceneList.Controls.Add(Me.lblCurrentScene)
        Me.pnlSceneList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSceneList.Location = New System.Drawing.Point(0, 0)
        Me.pnlSceneList.Name = "pnlSceneList"
        Me.pnlSceneList.Size = New System.Drawing.Size(295, 489)
        Me.pnlSceneList.TabIndex = 23
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.Panel1.Controls.Add(Me.btnSwitch)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(0, 440)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(295, 49)
        Me.Panel1.TabIndex = 23
        '
        'btnSwitch
        '
        Me.btnSwitch.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSwitch.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.btnSwitch.Image = My.Resources.Resources.btnSwitch1
        Me.btnSwitch.Location = New System.Drawing.Point(207, 4)
        Me.btnSwitch.Name = "btnSwitch"
        Me.btnSwitch.Size = New System.Drawing.Size(80, 40)
        Me.btnSwitch.TabIndex = 0
        Me.btnSwitch.Text = "切り替え"
        Me.btnSwitch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSwitch.UseVisualStyleBackColor = True
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStrip1.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnOpen, Me.btnSave, Me.ToolStripSeparator2, Me.btnCopy, Me.btnPaste, Me.ToolStripSeparator1, Me.btnClear})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 20)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(295, 25)
        Me.ToolStrip1.TabIndex = 12
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnOpen
        '
        Me.btnOpen.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnOpen.Image = My.Resources.Resources.openHS
        Me.btnOpen.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnOpen.Name = "btnOpen"
        Me.btnOpen.Size = New System.Drawing.Size(23, 22)
        Me.btnOpen.Text = "ToolStripButton1"
        '
        'btnSave
        '
        Me.btnSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSave.Image = My.Resources.Resources.saveHS
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(23, 22)
        Me.btnSave.Text = "ToolStripButton1"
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
        'pnlBottom
        '
        Me.pnlBottom.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlBottom.Controls.Add(Me.btnClose)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 585)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(801, 58)
        Me.pnlBottom.TabIndex = 24
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.btnClose.Location = New System.Drawing.Point(712, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(80, 40)
        Me.btnClose.TabIndex = 12
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.SplitContainer1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.SplitContainer1.Location = New System.Drawing.Point(0, 0)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainer1.Panel1.Controls.Add(Me.pnlSceneList)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.BackColor = System.Drawing.SystemColors.Control
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtSelectSceneMaker)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtSelectSceneTitle)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblSelectSceneTitle)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblSelectSceneDescription)
        Me.SplitContainer1.Panel2.Controls.Add(Me.lblSelectSceneMaker)
        Me.SplitContainer1.Panel2.Controls.Add(Me.ToolStrip2)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtSelectedSceneTitle)
        Me.SplitContainer1.Panel2.Controls.Add(Me.txtSelectSceneDescription)
        Me.SplitContainer1.Size = New System.Drawing.Size(799, 489)
        Me.SplitContainer1.SplitterDistance = 295
        Me.SplitContainer1.TabIndex = 24
        '
        'txtSelectSceneMaker
        '
        Me.txtSelectSceneMaker.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSelectSceneMaker.AutoEllipsis = True
        Me.txtSelectSceneMaker.BackColor = System.Drawing.Color.White
        Me.txtSelectSceneMaker.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtSelectSceneMaker.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSelectSceneMaker.Location = New System.Drawing.Point(16, 136)
        Me.txtSelectSceneMaker.Name = "txtSelectSceneMaker"
        Me.txtSelectSceneMaker.Size = New System.Drawing.Size(475, 23)
        Me.txtSelectSceneMaker.TabIndex = 27
        Me.txtSelectSceneMaker.UseMnemonic = False
        '
        'txtSelectSceneTitle
        '
        Me.txtSelectSceneTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSelectSceneTitle.AutoEllipsis = True
        Me.txtSelectSceneTitle.BackColor = System.Drawing.Color.White
        Me.txtSelectSceneTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtSelectSceneTitle.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSelectSceneTitle.Location = New System.Drawing.Point(16, 80)
        Me.txtSelectSceneTitle.Name = "txtSelectSceneTitle"
        Me.txtSelectSceneTitle.Size = New System.Drawing.Size(475, 23)
        Me.txtSelectSceneTitle.TabIndex = 27
        Me.txtSelectSceneTitle.UseMnemonic = False
        '
        'lblSelectSceneTitle
        '
        Me.lblSelectSceneTitle.AutoSize = True
        Me.lblSelectSceneTitle.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSelectSceneTitle.Location = New System.Drawing.Point(8, 56)
        Me.lblSelectSceneTitle.Name = "lblSelectSceneTitle"
        Me.lblSelectSceneTitle.Size = New System.Drawing.Size(30, 15)
        Me.lblSelectSceneTitle.TabIndex = 25
        Me.lblSelectSceneTitle.Text = "title"
        '
        'lblSelectSceneDescription
        '
        Me.lblSelectSceneDescription.AutoSize = True
        Me.lblSelectSceneDescription.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSelectSceneDescription.Location = New System.Drawing.Point(8, 168)
        Me.lblSelectSceneDescription.Name = "lblSelectSceneDescription"
        Me.lblSelectSceneDescription.Size = New System.Drawing.Size(35, 15)
        Me.lblSelectSceneDescription.TabIndex = 26
        Me.lblSelectSceneDescription.Text = "Note"
        '
        'lblSelectSceneMaker
        '
        Me.lblSelectSceneMaker.AutoSize = True
        Me.lblSelectSceneMaker.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSelectSceneMaker.Location = New System.Drawing.Point(8, 112)
        Me.lblSelectSceneMaker.Name = "lblSelectSceneMaker"
        Me.lblSelectSceneMaker.Size = New System.Drawing.Size(49, 15)
        Me.lblSelectSceneMaker.TabIndex = 25
        Me.lblSelectSceneMaker.Text = "creater"
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSceneEdit})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 20)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(500, 25)
        Me.ToolStrip2.TabIndex = 24
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'btnSceneEdit
        '
        Me.btnSceneEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSceneEdit.Image = My.Resources.Resources.EditTableHS
        Me.btnSceneEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSceneEdit.Name = "btnSceneEdit"
        Me.btnSceneEdit.Size = New System.Drawing.Size(23, 22)
        Me.btnSceneEdit.Text = "ToolStripButton1"
        '
        'txtSelectedSceneTitle
        '
        Me.txtSelectedSceneTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.txtSelectedSceneTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.txtSelectedSceneTitle.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSelectedSceneTitle.Location = New System.Drawing.Point(0, 0)
        Me.txtSelectedSceneTitle.Name = "txtSelectedSceneTitle"
        Me.txtSelectedSceneTitle.Size = New System.Drawing.Size(500, 20)
        Me.txtSelectedSceneTitle.TabIndex = 23
        Me.txtSelectedSceneTitle.Text = "Scene"
        Me.txtSelectedSceneTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtSelectedSceneTitle.UseMnemonic = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuFile})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(801, 24)
        Me.MenuStrip1.TabIndex = 26
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'menuFile
        '
        Me.menuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuClose})
        Me.menuFile.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.menuFile.Name = "menuFile"
        Me.menuFile.Size = New System.Drawing.Size(50, 20)
        Me.menuFile.Text = "Menu"
        '
        'menuClose
        '
        Me.menuClose.Name = "menuClose"
        Me.menuClose.Size = New System.Drawing.Size(105, 22)
        Me.menuClose.Text = "Close"
        '
        'pnlSceneGroup
        '
        Me.pnlSceneGroup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlSceneGroup.Controls.Add(Me.pnlSceneGroupTitle)
        Me.pnlSceneGroup.Controls.Add(Me.btnEdit)
        Me.pnlSceneGroup.Controls.Add(Me.btnSgpSwitch)
        Me.pnlSceneGroup.Controls.Add(Me.lblSceneGroup)
        Me.pnlSceneGroup.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlSceneGroup.Location = New System.Drawing.Point(0, 24)
        Me.pnlSceneGroup.Name = "pnlSceneGroup"
        Me.pnlSceneGroup.Size = New System.Drawing.Size(801, 70)
        Me.pnlSceneGroup.TabIndex = 27
        '
        'pnlSceneGroupTitle
        '
        Me.pnlSceneGroupTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlSceneGroupTitle.Controls.Add(Me.txtSceneGroupTitle)
        Me.pnlSceneGroupTitle.Controls.Add(Me.btnSceneGroupTitle)
        Me.pnlSceneGroupTitle.Location = New System.Drawing.Point(8, 32)
        Me.pnlSceneGroupTitle.Name = "pnlSceneGroupTitle"
        Me.pnlSceneGroupTitle.Size = New System.Drawing.Size(600, 24)
        Me.pnlSceneGroupTitle.TabIndex = 28
        '
        'txtSceneGroupTitle
        '
        Me.txtSceneGroupTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtSceneGroupTitle.AutoEllipsis = True
        Me.txtSceneGroupTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.txtSceneGroupTitle.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.txtSceneGroupTitle.Location = New System.Drawing.Point(0, 0)
        Me.txtSceneGroupTitle.Name = "txtSceneGroupTitle"
        Me.txtSceneGroupTitle.Size = New System.Drawing.Size(576, 23)
        Me.txtSceneGroupTitle.TabIndex = 28
        '
        'btnSceneGroupTitle
        '
        Me.btnSceneGroupTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSceneGroupTitle.BorderColor = System.Drawing.Color.Empty
        Me.btnSceneGroupTitle.ButtonStyle = FZ_CustomControl.ButtonStyle.Command
        Me.btnSceneGroupTitle.DataIdent = ""
        Me.btnSceneGroupTitle.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.btnSceneGroupTitle.DropDownMenu = Nothing
        Me.btnSceneGroupTitle.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnSceneGroupTitle.Icon = Nothing
        Me.btnSceneGroupTitle.IconDisabled = Nothing
        Me.btnSceneGroupTitle.ImageDisabled = Nothing
        Me.btnSceneGroupTitle.ImageEnabledOFF = Nothing
        Me.btnSceneGroupTitle.ImageEnabledON = Nothing
        Me.btnSceneGroupTitle.Location = New System.Drawing.Point(576, 0)
        Me.btnSceneGroupTitle.Name = "btnSceneGroupTitle"
        Me.btnSceneGroupTitle.RefreshWindow = Nothing
        Me.btnSceneGroupTitle.Size = New System.Drawing.Size(24, 24)
        Me.btnSceneGroupTitle.StopChangeEvent = True
        Me.btnSceneGroupTitle.TabIndex = 29
        Me.btnSceneGroupTitle.Text = "..."
        Me.btnSceneGroupTitle.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSceneGroupTitle.TextIdent = ""
        Me.btnSceneGroupTitle.TransparentBackground = True
        Me.btnSceneGroupTitle.UnitNo = -1
        '
        'btnEdit
        '
        Me.btnEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEdit.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.btnEdit.Image = My.Resources.Resources.EditTableHS
        Me.btnEdit.Location = New System.Drawing.Point(712, 24)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(80, 40)
        Me.btnEdit.TabIndex = 0
        Me.btnEdit.Text = "Edit"
        Me.btnEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnEdit.UseVisualStyleBackColor = True
        '
        'btnSgpSwitch
        '
        Me.btnSgpSwitch.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSgpSwitch.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.btnSgpSwitch.Image = My.Resources.Resources.btnSwitch1
        Me.btnSgpSwitch.Location = New System.Drawing.Point(624, 24)
        Me.btnSgpSwitch.Name = "btnSgpSwitch"
        Me.btnSgpSwitch.Size = New System.Drawing.Size(80, 40)
        Me.btnSgpSwitch.TabIndex = 0
        Me.btnSgpSwitch.Text = "switch"
        Me.btnSgpSwitch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnSgpSwitch.UseVisualStyleBackColor = True
        '
        'pnlScene
        '
        Me.pnlScene.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlScene.Controls.Add(Me.SplitContainer1)
        Me.pnlScene.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlScene.Location = New System.Drawing.Point(0, 94)
        Me.pnlScene.Name = "pnlScene"
        Me.pnlScene.Size = New System.Drawing.Size(801, 491)
        Me.pnlScene.TabIndex = 29
        '
        'SceneMaintenance
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(801, 643)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlScene)
        Me.Controls.Add(Me.pnlSceneGroup)
        Me.Controls.Add(Me.pnlBottom)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MainMenuStrip = Me.MenuStrip1
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SceneMaintenance"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Scene maintenance"
        Me.CmenuSceneList.ResumeLayout(False)
        Me.pnlSceneList.ResumeLayout(False)
        Me.pnlSceneList.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.pnlBottom.ResumeLayout(False)
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        Me.SplitContainer1.Panel2.PerformLayout()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.pnlSceneGroup.ResumeLayout(False)
        Me.pnlSceneGroupTitle.ResumeLayout(False)
        Me.pnlScene.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstScene As System.Windows.Forms.ListBox
    Friend WithEvents txtSelectSceneDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblSceneGroup As System.Windows.Forms.Label
    Friend WithEvents pnlSceneList As System.Windows.Forms.Panel
    Friend WithEvents lblCurrentScene As System.Windows.Forms.Label
    Friend WithEvents ToolStrip1 As ToolStripEx
    Friend WithEvents SplitContainer1 As System.Windows.Forms.SplitContainer
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents btnCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnPaste As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClear As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtSelectedSceneTitle As System.Windows.Forms.Label
    Friend WithEvents btnOpen As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStrip2 As ToolStripEx
    Friend WithEvents btnSceneEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblSelectSceneMaker As System.Windows.Forms.Label
    Friend WithEvents lblSelectSceneDescription As System.Windows.Forms.Label
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents menuFile As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlSceneGroup As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnSwitch As System.Windows.Forms.Button
    Friend WithEvents btnEdit As System.Windows.Forms.Button
    Friend WithEvents btnSgpSwitch As System.Windows.Forms.Button
    Friend WithEvents lblSelectSceneTitle As System.Windows.Forms.Label
    Friend WithEvents txtSelectSceneMaker As System.Windows.Forms.Label
    Friend WithEvents txtSelectSceneTitle As System.Windows.Forms.Label
    Friend WithEvents txtSceneGroupTitle As System.Windows.Forms.Label
    Friend WithEvents pnlSceneGroupTitle As System.Windows.Forms.Panel
    Friend WithEvents btnSceneGroupTitle As FZ_CustomControl.ImageButton
    Friend WithEvents CmenuSceneList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tmenuCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmenuPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tmenuClear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmenuOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tmenuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents menuClose As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents wokerSceneLoad As System.ComponentModel.BackgroundWorker
    Friend WithEvents workerSceneSave As System.ComponentModel.BackgroundWorker
    Friend WithEvents pnlScene As System.Windows.Forms.Panel

End Class
