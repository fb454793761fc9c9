<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FolderExplorerEx
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FolderExplorerEx))
        Me.lstSceneSubDir = New System.Windows.Forms.ListView()
        Me.colFoderName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.colUpdateTime = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmenuCreate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmenuDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmenuEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.btnCreate = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnEdit = New System.Windows.Forms.ToolStripButton()
        Me.pnlButtonArea = New System.Windows.Forms.Panel()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.pnlButtonArea.SuspendLayout()
        Me.SuspendLayout()
        '
        'lstSceneSubDir
        '
        Me.lstSceneSubDir.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colFoderName, Me.colUpdateTime})
        Me.lstSceneSubDir.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lstSceneSubDir.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstSceneSubDir.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.lstSceneSubDir.FullRowSelect = True
        Me.lstSceneSubDir.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstSceneSubDir.HideSelection = False
        Me.lstSceneSubDir.Location = New System.Drawing.Point(0, 25)
        Me.lstSceneSubDir.MultiSelect = False
        Me.lstSceneSubDir.Name = "lstSceneSubDir"
        Me.lstSceneSubDir.Size = New System.Drawing.Size(484, 235)
        Me.lstSceneSubDir.SmallImageList = Me.ImageList1
        Me.lstSceneSubDir.TabIndex = 0
        Me.lstSceneSubDir.UseCompatibleStateImageBehavior = False
        Me.lstSceneSubDir.View = System.Windows.Forms.View.Details
        '
        'colFoderName
        '
        Me.colFoderName.Text = "FolderName"
        Me.colFoderName.Width = 229
        '
        'colUpdateTime
        '
        Me.colUpdateTime.Text = "LastUpdateTime"
        Me.colUpdateTime.Width = 220
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmenuCreate, Me.ToolStripMenuItem1, Me.cmenuDelete, Me.ToolStripMenuItem2, Me.cmenuEdit})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(156, 82)
        '
        'cmenuCreate
        '
        Me.cmenuCreate.Image = My.Resources.Resources.AddFolder2
        Me.cmenuCreate.Name = "cmenuCreate"
        Me.cmenuCreate.Size = New System.Drawing.Size(155, 22)
        Me.cmenuCreate.Text = "Create"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(152, 6)
        '
        'cmenuDelete
        '
        Me.cmenuDelete.Image = My.Resources.Resources.Cancel
        Me.cmenuDelete.Name = "cmenuDelete"
        Me.cmenuDelete.ShortcutKeys = System.Windows.Forms.Keys.Delete
        Me.cmenuDelete.Size = New System.Drawing.Size(155, 22)
        Me.cmenuDelete.Text = "Delete"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(152, 6)
        '
        'cmenuEdit
        '
        Me.cmenuEdit.Image = My.Resources.Resources.Edit
        Me.cmenuEdit.Name = "cmenuEdit"
        Me.cmenuEdit.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.cmenuEdit.Size = New System.Drawing.Size(155, 22)
        Me.cmenuEdit.Text = "EditName"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "Folder-002.png")
        Me.ImageList1.Images.SetKeyName(1, "GoToParentFolderHS.png")
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnCreate, Me.ToolStripSeparator2, Me.btnDelete, Me.ToolStripSeparator1, Me.btnEdit})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(484, 25)
        Me.ToolStrip1.TabIndex = 1
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnCreate
        '
        Me.btnCreate.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCreate.Image = My.Resources.Resources.AddFolder
        Me.btnCreate.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCreate.Name = "btnCreate"
        Me.btnCreate.Size = New System.Drawing.Size(23, 22)
        Me.btnCreate.Text = "ToolStripButton1"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'btnDelete
        '
        Me.btnDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDelete.Image = My.Resources.Resources.Cancel
        Me.btnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(23, 22)
        Me.btnDelete.Text = "ToolStripButton2"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'btnEdit
        '
        Me.btnEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnEdit.Image = My.Resources.Resources.Edit
        Me.btnEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(23, 22)
        Me.btnEdit.Text = "ToolStripButton1"
        '
        'pnlButtonArea
        '
        Me.pnlButtonArea.Controls.Add(Me.btnCancel)
        Me.pnlButtonArea.Controls.Add(Me.btnOk)
        Me.pnlButtonArea.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtonArea.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.pnlButtonArea.Location = New System.Drawing.Point(0, 260)
        Me.pnlButtonArea.Name = "pnlButtonArea"
        Me.pnlButtonArea.Size = New System.Drawing.Size(484, 56)
        Me.pnlButtonArea.TabIndex = 2
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.btnCancel.Location = New System.Drawing.Point(394, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.btnOk.Location = New System.Drawing.Point(306, 8)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(80, 40)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'FolderExplorerEx
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(484, 316)
        Me.Controls.Add(Me.lstSceneSubDir)
        Me.Controls.Add(Me.pnlButtonArea)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.MinimizeBox = False
        Me.Name = "FolderExplorerEx"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FolderExplorer"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.pnlButtonArea.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstSceneSubDir As System.Windows.Forms.ListView
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents btnCreate As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents pnlButtonArea As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents colFoderName As System.Windows.Forms.ColumnHeader
    Friend WithEvents colUpdateTime As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmenuCreate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmenuDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmenuEdit As System.Windows.Forms.ToolStripMenuItem
End Class
