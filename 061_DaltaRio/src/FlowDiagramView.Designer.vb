<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FlowDiagramView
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FlowDiagramView))
        Me.cmenuUnitFlow = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmenuAddFolder = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.cmenuLoad = New System.Windows.Forms.ToolStripMenuItem
        Me.cmenuSave = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.cmenuMoveUp = New System.Windows.Forms.ToolStripMenuItem
        Me.cmenuMoveDown = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripSeparator
        Me.cmenuCopy = New System.Windows.Forms.ToolStripMenuItem
        Me.cmenuPaste = New System.Windows.Forms.ToolStripMenuItem
        Me.cmenuDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator
        Me.cmenuRename = New System.Windows.Forms.ToolStripMenuItem
        Me.cmenuEnable = New System.Windows.Forms.ToolStripMenuItem
        Me.pnlNote = New System.Windows.Forms.Panel
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lineBreak = New System.Windows.Forms.Panel
        Me.lineParallel = New System.Windows.Forms.Panel
        Me.lineBranch = New System.Windows.Forms.Panel
        Me.lineNormal = New System.Windows.Forms.Panel
        Me.lblBreak = New System.Windows.Forms.Label
        Me.lblFloating = New System.Windows.Forms.Label
        Me.lblParallel = New System.Windows.Forms.Label
        Me.lblBranch = New System.Windows.Forms.Label
        Me.lblNormal = New System.Windows.Forms.Label
        Me.lblNoteTitle = New System.Windows.Forms.Label
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip
        Me.strLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.ufwFlow = New DaltaRio.UnitFlowDiagram
        Me.toolFlow2 = New DaltaRio.ToolStripEx
        Me.btnAddFolder = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.btnUnitLoad = New System.Windows.Forms.ToolStripButton
        Me.btnUnitSave = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.btnUnitUp = New System.Windows.Forms.ToolStripButton
        Me.btnUnitDown = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnUnitCopy = New System.Windows.Forms.ToolStripButton
        Me.btnUnitPaste = New System.Windows.Forms.ToolStripButton
        Me.btnUnitDelete = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.btnUnitRename = New System.Windows.Forms.ToolStripButton
        Me.btnUnitEnable = New System.Windows.Forms.ToolStripButton
        Me.btnNote = New System.Windows.Forms.ToolStripButton
        Me.btnCapture = New System.Windows.Forms.ToolStripButton
        Me.cmenuUnitFlow.SuspendLayout()
        Me.pnlNote.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.toolFlow2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmenuUnitFlow
        '
        Me.cmenuUnitFlow.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmenuAddFolder, Me.ToolStripSeparator6, Me.cmenuLoad, Me.cmenuSave, Me.ToolStripSeparator5, Me.cmenuMoveUp, Me.cmenuMoveDown, Me.ToolStripMenuItem4, Me.cmenuCopy, Me.cmenuPaste, Me.cmenuDelete, Me.ToolStripMenuItem5, Me.cmenuRename, Me.cmenuEnable})
        Me.cmenuUnitFlow.Name = "cmenuUnitFlow"
        Me.cmenuUnitFlow.Size = New System.Drawing.Size(169, 248)
        '
        'cmenuAddFolder
        '
        Me.cmenuAddFolder.Image = My.Resources.Resources.AddFolder
        Me.cmenuAddFolder.ImageTransparentColor = System.Drawing.Color.Fuchsia
        Me.cmenuAddFolder.Name = "cmenuAddFolder"
        Me.cmenuAddFolder.Size = New System.Drawing.Size(168, 22)
        Me.cmenuAddFolder.Text = "Add folder"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(165, 6)
        '
        'cmenuLoad
        '
        Me.cmenuLoad.Image = My.Resources.Resources.openHS
        Me.cmenuLoad.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmenuLoad.Name = "cmenuLoad"
        Me.cmenuLoad.Size = New System.Drawing.Size(168, 22)
        Me.cmenuLoad.Text = "Load unit"
        '
        'cmenuSave
        '
        Me.cmenuSave.Image = My.Resources.Resources.saveHS
        Me.cmenuSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmenuSave.Name = "cmenuSave"
        Me.cmenuSave.Size = New System.Drawing.Size(168, 22)
        Me.cmenuSave.Text = "Save unit"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(165, 6)
        '
        'cmenuMoveUp
        '
        Me.cmenuMoveUp.Image = My.Resources.Resources.btnMoveUp
        Me.cmenuMoveUp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmenuMoveUp.Name = "cmenuMoveUp"
        Me.cmenuMoveUp.Size = New System.Drawing.Size(168, 22)
        Me.cmenuMoveUp.Text = "Move up unit"
        '
        'cmenuMoveDown
        '
        Me.cmenuMoveDown.Image = My.Resources.Resources.btnMoveDown
        Me.cmenuMoveDown.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmenuMoveDown.Name = "cmenuMoveDown"
        Me.cmenuMoveDown.Size = New System.Drawing.Size(168, 22)
        Me.cmenuMoveDown.Text = "Move down unit"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(165, 6)
        '
        'cmenuCopy
        '
        Me.cmenuCopy.Image = My.Resources.Resources.CopyHS
        Me.cmenuCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmenuCopy.Name = "cmenuCopy"
        Me.cmenuCopy.Size = New System.Drawing.Size(168, 22)
        Me.cmenuCopy.Text = "Copy unit"
        '
        'cmenuPaste
        '
        Me.cmenuPaste.Image = My.Resources.Resources.PasteHS
        Me.cmenuPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmenuPaste.Name = "cmenuPaste"
        Me.cmenuPaste.Size = New System.Drawing.Size(168, 22)
        Me.cmenuPaste.Text = "Paste unit"
        '
        'cmenuDelete
        '
        Me.cmenuDelete.Image = My.Resources.Resources.delete
        Me.cmenuDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmenuDelete.Name = "cmenuDelete"
        Me.cmenuDelete.Size = New System.Drawing.Size(168, 22)
        Me.cmenuDelete.Text = "Delete unit"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(165, 6)
        '
        'cmenuRename
        '
        Me.cmenuRename.Image = My.Resources.Resources.Edit
        Me.cmenuRename.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmenuRename.Name = "cmenuRename"
        Me.cmenuRename.Size = New System.Drawing.Size(168, 22)
        Me.cmenuRename.Text = "Rename unit"
        '
        'cmenuEnable
        '
        Me.cmenuEnable.Image = My.Resources.Resources.btnUnitDisable
        Me.cmenuEnable.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.cmenuEnable.Name = "cmenuEnable"
        Me.cmenuEnable.Size = New System.Drawing.Size(168, 22)
        Me.cmenuEnable.Text = "Switch ON/OFF"
        '
        'pnlNote
        '
        Me.pnlNote.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlNote.BackColor = System.Drawing.Color.White
        Me.pnlNote.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlNote.Controls.Add(Me.Panel1)
        Me.pnlNote.Controls.Add(Me.lineBreak)
        Me.pnlNote.Controls.Add(Me.lineParallel)
        Me.pnlNote.Controls.Add(Me.lineBranch)
        Me.pnlNote.Controls.Add(Me.lineNormal)
        Me.pnlNote.Controls.Add(Me.lblBreak)
        Me.pnlNote.Controls.Add(Me.lblFloating)
        Me.pnlNote.Controls.Add(Me.lblParallel)
        Me.pnlNote.Controls.Add(Me.lblBranch)
        Me.pnlNote.Controls.Add(Me.lblNormal)
        Me.pnlNote.Controls.Add(Me.lblNoteTitle)
        Me.pnlNote.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.pnlNote.Location = New System.Drawing.Point(440, 26)
        Me.pnlNote.Name = "pnlNote"
        Me.pnlNote.Size = New System.Drawing.Size(180, 150)
        Me.pnlNote.TabIndex = 2
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.MistyRose
        Me.Panel1.Location = New System.Drawing.Point(8, 117)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(32, 20)
        Me.Panel1.TabIndex = 3
        '
        'lineBreak
        '
        Me.lineBreak.BackColor = System.Drawing.Color.MediumOrchid
        Me.lineBreak.Location = New System.Drawing.Point(8, 77)
        Me.lineBreak.Name = "lineBreak"
        Me.lineBreak.Size = New System.Drawing.Size(32, 4)
        Me.lineBreak.TabIndex = 2
        '
        'lineParallel
        '
        Me.lineParallel.BackColor = System.Drawing.Color.MediumSeaGreen
        Me.lineParallel.Location = New System.Drawing.Point(8, 101)
        Me.lineParallel.Name = "lineParallel"
        Me.lineParallel.Size = New System.Drawing.Size(32, 4)
        Me.lineParallel.TabIndex = 2
        '
        'lineBranch
        '
        Me.lineBranch.BackColor = System.Drawing.Color.CornflowerBlue
        Me.lineBranch.Location = New System.Drawing.Point(8, 53)
        Me.lineBranch.Name = "lineBranch"
        Me.lineBranch.Size = New System.Drawing.Size(32, 4)
        Me.lineBranch.TabIndex = 2
        '
        'lineNormal
        '
        Me.lineNormal.BackColor = System.Drawing.Color.Gray
        Me.lineNormal.Location = New System.Drawing.Point(8, 29)
        Me.lineNormal.Name = "lineNormal"
        Me.lineNormal.Size = New System.Drawing.Size(32, 4)
        Me.lineNormal.TabIndex = 2
        '
        'lblBreak
        '
        Me.lblBreak.AutoSize = True
        Me.lblBreak.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.lblBreak.Location = New System.Drawing.Point(48, 72)
        Me.lblBreak.Name = "lblBreak"
        Me.lblBreak.Size = New System.Drawing.Size(60, 15)
        Me.lblBreak.TabIndex = 1
        Me.lblBreak.Text = "ループ中断"
        '
        'lblFloating
        '
        Me.lblFloating.AutoSize = True
        Me.lblFloating.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.lblFloating.Location = New System.Drawing.Point(48, 120)
        Me.lblFloating.Name = "lblFloating"
        Me.lblFloating.Size = New System.Drawing.Size(77, 15)
        Me.lblFloating.TabIndex = 1
        Me.lblFloating.Text = "未接続ユニット"
        '
        'lblParallel
        '
        Me.lblParallel.AutoSize = True
        Me.lblParallel.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.lblParallel.Location = New System.Drawing.Point(48, 96)
        Me.lblParallel.Name = "lblParallel"
        Me.lblParallel.Size = New System.Drawing.Size(55, 15)
        Me.lblParallel.TabIndex = 1
        Me.lblParallel.Text = "並列実行"
        '
        'lblBranch
        '
        Me.lblBranch.AutoSize = True
        Me.lblBranch.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.lblBranch.Location = New System.Drawing.Point(48, 48)
        Me.lblBranch.Name = "lblBranch"
        Me.lblBranch.Size = New System.Drawing.Size(31, 15)
        Me.lblBranch.TabIndex = 1
        Me.lblBranch.Text = "分岐"
        '
        'lblNormal
        '
        Me.lblNormal.AutoSize = True
        Me.lblNormal.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.lblNormal.Location = New System.Drawing.Point(48, 24)
        Me.lblNormal.Name = "lblNormal"
        Me.lblNormal.Size = New System.Drawing.Size(53, 15)
        Me.lblNormal.TabIndex = 1
        Me.lblNormal.Text = "次ユニット"
        '
        'lblNoteTitle
        '
        Me.lblNoteTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(185, Byte), Integer), CType(CType(209, Byte), Integer), CType(CType(234, Byte), Integer))
        Me.lblNoteTitle.Dock = System.Windows.Forms.DockStyle.Top
        Me.lblNoteTitle.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.lblNoteTitle.Location = New System.Drawing.Point(0, 0)
        Me.lblNoteTitle.Name = "lblNoteTitle"
        Me.lblNoteTitle.Size = New System.Drawing.Size(178, 20)
        Me.lblNoteTitle.TabIndex = 0
        Me.lblNoteTitle.Text = "凡例"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.strLabel})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 433)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(638, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'strLabel
        '
        Me.strLabel.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.strLabel.Name = "strLabel"
        Me.strLabel.Size = New System.Drawing.Size(623, 17)
        Me.strLabel.Spring = True
        Me.strLabel.Text = " "
        Me.strLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ufwFlow
        '
        Me.ufwFlow.AutoScroll = True
        Me.ufwFlow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ufwFlow.CanDragDrop = True
        Me.ufwFlow.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ufwFlow.ItemContextMenuStrip = Me.cmenuUnitFlow
        Me.ufwFlow.Location = New System.Drawing.Point(0, 25)
        Me.ufwFlow.Name = "ufwFlow"
        Me.ufwFlow.Size = New System.Drawing.Size(638, 408)
        Me.ufwFlow.TabIndex = 0
        '
        'toolFlow2
        '
        Me.toolFlow2.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.toolFlow2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAddFolder, Me.ToolStripSeparator4, Me.btnUnitLoad, Me.btnUnitSave, Me.ToolStripSeparator3, Me.btnUnitUp, Me.btnUnitDown, Me.ToolStripSeparator1, Me.btnUnitCopy, Me.btnUnitPaste, Me.btnUnitDelete, Me.ToolStripSeparator2, Me.btnUnitRename, Me.btnUnitEnable, Me.btnNote, Me.btnCapture})
        Me.toolFlow2.Location = New System.Drawing.Point(0, 0)
        Me.toolFlow2.Name = "toolFlow2"
        Me.toolFlow2.Size = New System.Drawing.Size(638, 25)
        Me.toolFlow2.TabIndex = 1
        Me.toolFlow2.Text = "ToolStrip1"
        '
        'btnAddFolder
        '
        Me.btnAddFolder.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAddFolder.Image = My.Resources.Resources.AddFolder
        Me.btnAddFolder.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAddFolder.Name = "btnAddFolder"
        Me.btnAddFolder.Size = New System.Drawing.Size(23, 22)
        Me.btnAddFolder.Text = "insert folder"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 25)
        '
        'btnUnitLoad
        '
        Me.btnUnitLoad.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUnitLoad.Image = My.Resources.Resources.openHS
        Me.btnUnitLoad.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUnitLoad.Name = "btnUnitLoad"
        Me.btnUnitLoad.Size = New System.Drawing.Size(23, 22)
        Me.btnUnitLoad.Text = "Load unit"
        '
        'btnUnitSave
        '
        Me.btnUnitSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUnitSave.Image = My.Resources.Resources.saveHS
        Me.btnUnitSave.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUnitSave.Name = "btnUnitSave"
        Me.btnUnitSave.Size = New System.Drawing.Size(23, 22)
        Me.btnUnitSave.Text = "Save unit"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'btnUnitUp
        '
        Me.btnUnitUp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUnitUp.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnitUp.Image = My.Resources.Resources.btnMoveUp
        Me.btnUnitUp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUnitUp.Name = "btnUnitUp"
        Me.btnUnitUp.Size = New System.Drawing.Size(23, 22)
        Me.btnUnitUp.Text = "ToolStripButton1"
        '
        'btnUnitDown
        '
        Me.btnUnitDown.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUnitDown.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnitDown.Image = My.Resources.Resources.btnMoveDown
        Me.btnUnitDown.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUnitDown.Name = "btnUnitDown"
        Me.btnUnitDown.Size = New System.Drawing.Size(23, 22)
        Me.btnUnitDown.Text = "ToolStripButton2"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'btnUnitCopy
        '
        Me.btnUnitCopy.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUnitCopy.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnitCopy.Image = My.Resources.Resources.CopyHS
        Me.btnUnitCopy.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUnitCopy.Name = "btnUnitCopy"
        Me.btnUnitCopy.Size = New System.Drawing.Size(23, 22)
        Me.btnUnitCopy.Text = "ToolStripButton1"
        '
        'btnUnitPaste
        '
        Me.btnUnitPaste.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUnitPaste.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnitPaste.Image = My.Resources.Resources.PasteHS
        Me.btnUnitPaste.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUnitPaste.Name = "btnUnitPaste"
        Me.btnUnitPaste.Size = New System.Drawing.Size(23, 22)
        Me.btnUnitPaste.Text = "ToolStripButton2"
        '
        'btnUnitDelete
        '
        Me.btnUnitDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUnitDelete.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnitDelete.Image = My.Resources.Resources.Cancel
        Me.btnUnitDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUnitDelete.Name = "btnUnitDelete"
        Me.btnUnitDelete.Size = New System.Drawing.Size(23, 22)
        Me.btnUnitDelete.Text = "ToolStripButton3"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'btnUnitRename
        '
        Me.btnUnitRename.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUnitRename.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnitRename.Image = My.Resources.Resources.Edit
        Me.btnUnitRename.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUnitRename.Name = "btnUnitRename"
        Me.btnUnitRename.Size = New System.Drawing.Size(23, 22)
        Me.btnUnitRename.Text = "ToolStripButton1"
        '
        'btnUnitEnable
        '
        Me.btnUnitEnable.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnUnitEnable.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnUnitEnable.Image = My.Resources.Resources.btnUnitDisable
        Me.btnUnitEnable.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnUnitEnable.Name = "btnUnitEnable"
        Me.btnUnitEnable.Size = New System.Drawing.Size(23, 22)
        Me.btnUnitEnable.Text = "ToolStripButton1"
        '
        'btnNote
        '
        Me.btnNote.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnNote.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNote.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.btnNote.Image = My.Resources.Resources.window2
        Me.btnNote.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNote.Name = "btnNote"
        Me.btnNote.Size = New System.Drawing.Size(23, 22)
        '
        'btnCapture
        '
        Me.btnCapture.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnCapture.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnCapture.Image = My.Resources.Resources.Bitmap
        Me.btnCapture.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCapture.Name = "btnCapture"
        Me.btnCapture.Size = New System.Drawing.Size(23, 22)
        '
        'FlowDiagramView
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(638, 455)
        Me.Controls.Add(Me.pnlNote)
        Me.Controls.Add(Me.ufwFlow)
        Me.Controls.Add(Me.toolFlow2)
        Me.Controls.Add(Me.StatusStrip1)
        Me.DoubleBuffered = True
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(256, 256)
        Me.Name = "FlowDiagramView"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "FlowDiagramView"
        Me.cmenuUnitFlow.ResumeLayout(False)
        Me.pnlNote.ResumeLayout(False)
        Me.pnlNote.PerformLayout()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.toolFlow2.ResumeLayout(False)
        Me.toolFlow2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ufwFlow As DaltaRio.UnitFlowDiagram
    Friend WithEvents toolFlow2 As DaltaRio.ToolStripEx
    Friend WithEvents btnUnitUp As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnUnitDown As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnUnitCopy As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnUnitPaste As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnUnitDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnUnitRename As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnUnitEnable As System.Windows.Forms.ToolStripButton
    Friend WithEvents cmenuUnitFlow As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmenuMoveUp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmenuMoveDown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmenuCopy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmenuPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmenuDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmenuRename As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmenuEnable As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pnlNote As System.Windows.Forms.Panel
    Friend WithEvents lblNoteTitle As System.Windows.Forms.Label
    Friend WithEvents lblParallel As System.Windows.Forms.Label
    Friend WithEvents lblBranch As System.Windows.Forms.Label
    Friend WithEvents lblNormal As System.Windows.Forms.Label
    Friend WithEvents lineParallel As System.Windows.Forms.Panel
    Friend WithEvents lineBranch As System.Windows.Forms.Panel
    Friend WithEvents lineNormal As System.Windows.Forms.Panel
    Friend WithEvents btnNote As System.Windows.Forms.ToolStripButton
    Friend WithEvents lineBreak As System.Windows.Forms.Panel
    Friend WithEvents lblBreak As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblFloating As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents strLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents btnAddFolder As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnUnitLoad As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnUnitSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmenuAddFolder As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmenuLoad As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmenuSave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnCapture As System.Windows.Forms.ToolStripButton
End Class
