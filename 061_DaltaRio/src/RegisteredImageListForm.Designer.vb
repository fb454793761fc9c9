<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RegisteredImageListForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(RegisteredImageListForm))
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lstImage = New DaltaRio.SafeListView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmenuAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmenuAddLastImage = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmenuAddFileImage = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmenuLoad = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmenuSave = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmenuDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmenuRename = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmenuSelectAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.imglstRegImage = New System.Windows.Forms.ImageList(Me.components)
        Me.tbarImageSize = New System.Windows.Forms.TrackBar()
        Me.picZoomIn = New System.Windows.Forms.PictureBox()
        Me.picZoomOut = New System.Windows.Forms.PictureBox()
        Me.pnlZoom = New System.Windows.Forms.Panel()
        Me.pnlImageArea = New System.Windows.Forms.Panel()
        Me.toolFileManagement = New DaltaRio.ToolStripEx()
        Me.btnAddList = New System.Windows.Forms.ToolStripDropDownButton()
        Me.btnAddLastImage = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnAddFileImage = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnLoad = New System.Windows.Forms.ToolStripButton()
        Me.btnSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnRename = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip3 = New System.Windows.Forms.ToolStrip()
        Me.lblRegImgSub = New System.Windows.Forms.ToolStripLabel()
        Me.lblRegImageSubDir = New DaltaRio.ToolStripSpringTextBox()
        Me.btnSetRegImgDir = New System.Windows.Forms.ToolStripButton()
        Me.ToolStrip2 = New System.Windows.Forms.ToolStrip()
        Me.lblRegImg = New System.Windows.Forms.ToolStripLabel()
        Me.lblRegImageDir = New DaltaRio.ToolStripSpringTextBox()
        Me.btnSetRegImgRootDir = New System.Windows.Forms.ToolStripButton()
        Me.pnlButton = New System.Windows.Forms.FlowLayoutPanel()
        Me.btnRegist = New System.Windows.Forms.Button()
        Me.pnlButtom = New System.Windows.Forms.Panel()
        Me.ContextMenuStrip1.SuspendLayout()
        CType(Me.tbarImageSize, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZoomIn, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picZoomOut, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlZoom.SuspendLayout()
        Me.pnlImageArea.SuspendLayout()
        Me.toolFileManagement.SuspendLayout()
        Me.ToolStrip3.SuspendLayout()
        Me.ToolStrip2.SuspendLayout()
        Me.pnlButton.SuspendLayout()
        Me.pnlButtom.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.btnClose.Location = New System.Drawing.Point(192, 8)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0, 8, 8, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(80, 40)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lstImage
        '
        Me.lstImage.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lstImage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstImage.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.lstImage.GridLines = True
        Me.lstImage.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstImage.LargeImageList = Me.imglstRegImage
        Me.lstImage.Location = New System.Drawing.Point(0, 75)
        Me.lstImage.Name = "lstImage"
        Me.lstImage.Size = New System.Drawing.Size(622, 309)
        Me.lstImage.TabIndex = 1
        Me.lstImage.UseCompatibleStateImageBehavior = False
        Me.lstImage.VirtualMode = True
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmenuAdd, Me.ToolStripMenuItem3, Me.cmenuLoad, Me.cmenuSave, Me.ToolStripMenuItem2, Me.cmenuDelete, Me.ToolStripMenuItem4, Me.cmenuRename, Me.ToolStripMenuItem1, Me.cmenuSelectAll})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(178, 160)
        '
        'cmenuAdd
        '
        Me.cmenuAdd.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmenuAddLastImage, Me.cmenuAddFileImage})
        Me.cmenuAdd.Image = My.Resources.Resources.action_add_16xLG
        Me.cmenuAdd.Name = "cmenuAdd"
        Me.cmenuAdd.Size = New System.Drawing.Size(177, 22)
        Me.cmenuAdd.Text = "Add"
        '
        'cmenuAddLastImage
        '
        Me.cmenuAddLastImage.Image = My.Resources.Resources.action_add_16xLG
        Me.cmenuAddLastImage.Name = "cmenuAddLastImage"
        Me.cmenuAddLastImage.Size = New System.Drawing.Size(164, 22)
        Me.cmenuAddLastImage.Text = "add last image"
        '
        'cmenuAddFileImage
        '
        Me.cmenuAddFileImage.Image = My.Resources.Resources.action_add_16xLG
        Me.cmenuAddFileImage.Name = "cmenuAddFileImage"
        Me.cmenuAddFileImage.Size = New System.Drawing.Size(164, 22)
        Me.cmenuAddFileImage.Text = "Add File Image"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(174, 6)
        '
        'cmenuLoad
        '
        Me.cmenuLoad.Image = My.Resources.Resources.openHS
        Me.cmenuLoad.Name = "cmenuLoad"
        Me.cmenuLoad.Size = New System.Drawing.Size(177, 22)
        Me.cmenuLoad.Text = "Load"
        '
        'cmenuSave
        '
        Me.cmenuSave.Image = My.Resources.Resources.saveHS
        Me.cmenuSave.Name = "cmenuSave"
        Me.cmenuSave.Size = New System.Drawing.Size(177, 22)
        Me.cmenuSave.Text = "Save"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(174, 6)
        '
        'cmenuDelete
        '
        Me.cmenuDelete.Image = My.Resources.Resources.Cancel
        Me.cmenuDelete.Name = "cmenuDelete"
        Me.cmenuDelete.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.cmenuDelete.Size = New System.Drawing.Size(177, 22)
        Me.cmenuDelete.Text = "Delete"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(174, 6)
        '
        'cmenuRename
        '
        Me.cmenuRename.Image = My.Resources.Resources.Edit
        Me.cmenuRename.Name = "cmenuRename"
        Me.cmenuRename.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.cmenuRename.Size = New System.Drawing.Size(177, 22)
        Me.cmenuRename.Text = "Rename"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(174, 6)
        '
        'cmenuSelectAll
        '
        Me.cmenuSelectAll.Name = "cmenuSelectAll"
        Me.cmenuSelectAll.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.cmenuSelectAll.Size = New System.Drawing.Size(177, 22)
        Me.cmenuSelectAll.Text = "Select All"
        '
        'imglstRegImage
        '
        Me.imglstRegImage.ColorDepth = System.Windows.Forms.ColorDepth.Depth24Bit
        Me.imglstRegImage.ImageSize = New System.Drawing.Size(64, 64)
        Me.imglstRegImage.TransparentColor = System.Drawing.Color.Transparent
        '
        'tbarImageSize
        '
        Me.tbarImageSize.AutoSize = False
        Me.tbarImageSize.LargeChange = 1
        Me.tbarImageSize.Location = New System.Drawing.Point(24, 8)
        Me.tbarImageSize.Maximum = 3
        Me.tbarImageSize.Minimum = 1
        Me.tbarImageSize.Name = "tbarImageSize"
        Me.tbarImageSize.Size = New System.Drawing.Size(96, 24)
        Me.tbarImageSize.TabIndex = 5
        Me.tbarImageSize.TabStop = False
        Me.tbarImageSize.TickStyle = System.Windows.Forms.TickStyle.None
        Me.tbarImageSize.Value = 1
        '
        'picZoomIn
        '
        Me.picZoomIn.Image = My.Resources.Resources.Zoom_In
        Me.picZoomIn.Location = New System.Drawing.Point(120, 8)
        Me.picZoomIn.Name = "picZoomIn"
        Me.picZoomIn.Size = New System.Drawing.Size(16, 16)
        Me.picZoomIn.TabIndex = 6
        Me.picZoomIn.TabStop = False
        '
        'picZoomOut
        '
        Me.picZoomOut.Image = My.Resources.Resources.Zoom_Out
        Me.picZoomOut.Location = New System.Drawing.Point(8, 8)
        Me.picZoomOut.Name = "picZoomOut"
        Me.picZoomOut.Size = New System.Drawing.Size(16, 16)
        Me.picZoomOut.TabIndex = 6
        Me.picZoomOut.TabStop = False
        '
        'pnlZoom
        '
        Me.pnlZoom.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlZoom.Controls.Add(Me.picZoomOut)
        Me.pnlZoom.Controls.Add(Me.picZoomIn)
        Me.pnlZoom.Controls.Add(Me.tbarImageSize)
        Me.pnlZoom.Location = New System.Drawing.Point(0, 0)
        Me.pnlZoom.Name = "pnlZoom"
        Me.pnlZoom.Size = New System.Drawing.Size(144, 40)
        Me.pnlZoom.TabIndex = 7
        '
        'pnlImageArea
        '
        Me.pnlImageArea.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlImageArea.Controls.Add(Me.lstImage)
        Me.pnlImageArea.Controls.Add(Me.toolFileManagement)
        Me.pnlImageArea.Controls.Add(Me.ToolStrip3)
        Me.pnlImageArea.Controls.Add(Me.ToolStrip2)
        Me.pnlImageArea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlImageArea.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.pnlImageArea.Location = New System.Drawing.Point(0, 0)
        Me.pnlImageArea.Name = "pnlImageArea"
        Me.pnlImageArea.Size = New System.Drawing.Size(624, 386)
        Me.pnlImageArea.TabIndex = 11
        '
        'toolFileManagement
        '
        Me.toolFileManagement.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.toolFileManagement.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAddList, Me.ToolStripSeparator2, Me.btnLoad, Me.btnSave, Me.ToolStripSeparator1, Me.btnDelete, Me.ToolStripSeparator3, Me.btnRename})
        Me.toolFileManagement.Location = New System.Drawing.Point(0, 50)
        Me.toolFileManagement.Name = "toolFileManagement"
        Me.toolFileManagement.Size = New System.Drawing.Size(622, 25)
        Me.toolFileManagement.TabIndex = 0
        Me.toolFileManagement.Text = "ToolStrip1"
        '
        'btnAddList
        '
        Me.btnAddList.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAddList.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAddLastImage, Me.btnAddFileImage})
        Me.btnAddList.Image = My.Resources.Resources.action_add_16xLG
        Me.btnAddList.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAddList.Name = "btnAddList"
        Me.btnAddList.Size = New System.Drawing.Size(29, 22)
        Me.btnAddList.Text = "ToolStripDropDownButton1"
        '
        'btnAddLastImage
        '
        Me.btnAddLastImage.Image = My.Resources.Resources.action_add_16xLG
        Me.btnAddLastImage.Name = "btnAddLastImage"
        Me.btnAddLastImage.Size = New System.Drawing.Size(160, 22)
        Me.btnAddLastImage.Text = "add last image"
        '
        'btnAddFileImage
        '
        Me.btnAddFileImage.Image = My.Resources.Resources.action_add_16xLG
        Me.btnAddFileImage.Name = "btnAddFileImage"
        Me.btnAddFileImage.Size = New System.Drawing.Size(160, 22)
        Me.btnAddFileImage.Text = "add file image"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'btnLoad
        '
        Me.btnLoad.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnLoad.Image = My.Resources.Resources.openHS
        Me.btnLoad.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.Size = New System.Drawing.Size(23, 22)
        Me.btnLoad.Text = "ToolStripButton1"
        '
        'btnSave
        '
        Me.btnSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSave.Image = My.Resources.Resources.saveHS
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(23, 22)
        Me.btnSave.Text = "ToolStripButton2"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'btnDelete
        '
        Me.btnDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDelete.Image = My.Resources.Resources.Cancel
        Me.btnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(23, 22)
        Me.btnDelete.Text = "Delete"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'btnRename
        '
        Me.btnRename.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRename.Image = My.Resources.Resources.Edit
        Me.btnRename.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRename.Name = "btnRename"
        Me.btnRename.Size = New System.Drawing.Size(23, 22)
        Me.btnRename.Text = "ToolStripButton1"
        '
        'ToolStrip3
        '
        Me.ToolStrip3.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.ToolStrip3.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblRegImgSub, Me.lblRegImageSubDir, Me.btnSetRegImgDir})
        Me.ToolStrip3.Location = New System.Drawing.Point(0, 25)
        Me.ToolStrip3.Name = "ToolStrip3"
        Me.ToolStrip3.Size = New System.Drawing.Size(622, 25)
        Me.ToolStrip3.TabIndex = 3
        Me.ToolStrip3.Text = "ToolStrip3"
        '
        'lblRegImgSub
        '
        Me.lblRegImgSub.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.lblRegImgSub.Name = "lblRegImgSub"
        Me.lblRegImgSub.Size = New System.Drawing.Size(85, 22)
        Me.lblRegImgSub.Text = "シーンディレクトリ"
        '
        'lblRegImageSubDir
        '
        Me.lblRegImageSubDir.BackColor = System.Drawing.Color.White
        Me.lblRegImageSubDir.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRegImageSubDir.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.lblRegImageSubDir.Name = "lblRegImageSubDir"
        Me.lblRegImageSubDir.ReadOnly = True
        Me.lblRegImageSubDir.Size = New System.Drawing.Size(471, 25)
        Me.lblRegImageSubDir.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnSetRegImgDir
        '
        Me.btnSetRegImgDir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSetRegImgDir.Image = My.Resources.Resources.btnEdit
        Me.btnSetRegImgDir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSetRegImgDir.Name = "btnSetRegImgDir"
        Me.btnSetRegImgDir.Size = New System.Drawing.Size(23, 22)
        '
        'ToolStrip2
        '
        Me.ToolStrip2.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.ToolStrip2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblRegImg, Me.lblRegImageDir, Me.btnSetRegImgRootDir})
        Me.ToolStrip2.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip2.Name = "ToolStrip2"
        Me.ToolStrip2.Size = New System.Drawing.Size(622, 25)
        Me.ToolStrip2.TabIndex = 2
        Me.ToolStrip2.Text = "ToolStrip2"
        '
        'lblRegImg
        '
        Me.lblRegImg.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblRegImg.Name = "lblRegImg"
        Me.lblRegImg.Size = New System.Drawing.Size(55, 22)
        Me.lblRegImg.Text = "登録先："
        '
        'lblRegImageDir
        '
        Me.lblRegImageDir.BackColor = System.Drawing.Color.White
        Me.lblRegImageDir.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblRegImageDir.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.lblRegImageDir.Name = "lblRegImageDir"
        Me.lblRegImageDir.ReadOnly = True
        Me.lblRegImageDir.Size = New System.Drawing.Size(501, 25)
        Me.lblRegImageDir.TextBoxTextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'btnSetRegImgRootDir
        '
        Me.btnSetRegImgRootDir.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSetRegImgRootDir.Image = My.Resources.Resources.btnEdit
        Me.btnSetRegImgRootDir.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnSetRegImgRootDir.Name = "btnSetRegImgRootDir"
        Me.btnSetRegImgRootDir.Size = New System.Drawing.Size(23, 22)
        '
        'pnlButton
        '
        Me.pnlButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlButton.Controls.Add(Me.btnClose)
        Me.pnlButton.Controls.Add(Me.btnRegist)
        Me.pnlButton.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.pnlButton.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.pnlButton.Location = New System.Drawing.Point(344, 0)
        Me.pnlButton.Name = "pnlButton"
        Me.pnlButton.Size = New System.Drawing.Size(280, 56)
        Me.pnlButton.TabIndex = 13
        '
        'btnRegist
        '
        Me.btnRegist.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRegist.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.btnRegist.Location = New System.Drawing.Point(104, 8)
        Me.btnRegist.Margin = New System.Windows.Forms.Padding(0, 8, 8, 8)
        Me.btnRegist.Name = "btnRegist"
        Me.btnRegist.Size = New System.Drawing.Size(80, 40)
        Me.btnRegist.TabIndex = 1
        Me.btnRegist.Text = "regist"
        Me.btnRegist.UseVisualStyleBackColor = True
        Me.btnRegist.Visible = False
        '
        'pnlButtom
        '
        Me.pnlButtom.Controls.Add(Me.pnlZoom)
        Me.pnlButtom.Controls.Add(Me.pnlButton)
        Me.pnlButtom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtom.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.pnlButtom.Location = New System.Drawing.Point(0, 386)
        Me.pnlButtom.Name = "pnlButtom"
        Me.pnlButtom.Size = New System.Drawing.Size(624, 56)
        Me.pnlButtom.TabIndex = 15
        '
        'RegisteredImageListForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(624, 442)
        Me.Controls.Add(Me.pnlImageArea)
        Me.Controls.Add(Me.pnlButtom)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(480, 200)
        Me.Name = "RegisteredImageListForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "RegisteredImageListForm"
        Me.ContextMenuStrip1.ResumeLayout(False)
        CType(Me.tbarImageSize, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZoomIn, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picZoomOut, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlZoom.ResumeLayout(False)
        Me.pnlImageArea.ResumeLayout(False)
        Me.pnlImageArea.PerformLayout()
        Me.toolFileManagement.ResumeLayout(False)
        Me.toolFileManagement.PerformLayout()
        Me.ToolStrip3.ResumeLayout(False)
        Me.ToolStrip3.PerformLayout()
        Me.ToolStrip2.ResumeLayout(False)
        Me.ToolStrip2.PerformLayout()
        Me.pnlButton.ResumeLayout(False)
        Me.pnlButtom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lstImage As DaltaRio.SafeListView
    Friend WithEvents imglstRegImage As System.Windows.Forms.ImageList
    Friend WithEvents tbarImageSize As System.Windows.Forms.TrackBar
    Friend WithEvents picZoomIn As System.Windows.Forms.PictureBox
    Friend WithEvents picZoomOut As System.Windows.Forms.PictureBox
    Friend WithEvents pnlZoom As System.Windows.Forms.Panel
    Friend WithEvents pnlImageArea As System.Windows.Forms.Panel
    Friend WithEvents toolFileManagement As DaltaRio.ToolStripEx
    Friend WithEvents btnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmenuDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmenuAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents pnlButton As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents pnlButtom As System.Windows.Forms.Panel
    Friend WithEvents ToolStrip2 As System.Windows.Forms.ToolStrip
    Friend WithEvents lblRegImg As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lblRegImageDir As DaltaRio.ToolStripSpringTextBox
    Friend WithEvents btnLoad As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmenuLoad As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmenuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStrip3 As System.Windows.Forms.ToolStrip
    Friend WithEvents lblRegImgSub As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lblRegImageSubDir As DaltaRio.ToolStripSpringTextBox
    Friend WithEvents btnSetRegImgDir As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAddList As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents btnAddLastImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnAddFileImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmenuAddLastImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmenuAddFileImage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnRegist As System.Windows.Forms.Button
    Friend WithEvents cmenuRename As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnRename As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmenuSelectAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSetRegImgRootDir As System.Windows.Forms.ToolStripButton
End Class
