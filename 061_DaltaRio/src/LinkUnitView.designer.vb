<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LinkUnitView
    Inherits AppFrameLib.PanDAView

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LinkUnitView))
        Me.treeLinkdData = New System.Windows.Forms.TreeView()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.menuMove = New System.Windows.Forms.ToolStripMenuItem()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.toolLinkUnit = New DaltaRio.ToolStripEx()
        Me.btnMove = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnRefresh = New System.Windows.Forms.ToolStripButton()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.toolLinkUnit.SuspendLayout()
        Me.SuspendLayout()
        '
        'treeLinkdData
        '
        Me.treeLinkdData.ContextMenuStrip = Me.ContextMenuStrip1
        Me.treeLinkdData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.treeLinkdData.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.treeLinkdData.Location = New System.Drawing.Point(0, 25)
        Me.treeLinkdData.Name = "treeLinkdData"
        Me.treeLinkdData.Size = New System.Drawing.Size(217, 295)
        Me.treeLinkdData.TabIndex = 1
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.menuMove})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(105, 26)
        '
        'menuMove
        '
        Me.menuMove.Name = "menuMove"
        Me.menuMove.Size = New System.Drawing.Size(104, 22)
        Me.menuMove.Text = "Move"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 320)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(217, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'toolLinkUnit
        '
        Me.toolLinkUnit.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.toolLinkUnit.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnMove, Me.ToolStripSeparator1, Me.btnRefresh})
        Me.toolLinkUnit.Location = New System.Drawing.Point(0, 0)
        Me.toolLinkUnit.Name = "toolLinkUnit"
        Me.toolLinkUnit.Size = New System.Drawing.Size(217, 25)
        Me.toolLinkUnit.TabIndex = 2
        Me.toolLinkUnit.Text = "ToolStrip1"
        '
        'btnMove
        '
        Me.btnMove.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnMove.Image = My.Resources.Resources.Select0
        Me.btnMove.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnMove.Name = "btnMove"
        Me.btnMove.Size = New System.Drawing.Size(23, 22)
        Me.btnMove.Text = "ToolStripButton1"
        Me.btnMove.Visible = False
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        Me.ToolStripSeparator1.Visible = False
        '
        'btnRefresh
        '
        Me.btnRefresh.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnRefresh.Image = My.Resources.Resources.Refresh
        Me.btnRefresh.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(23, 22)
        Me.btnRefresh.Text = "ToolStripButton1"
        '
        'LinkUnitView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(217, 342)
        Me.Controls.Add(Me.treeLinkdData)
        Me.Controls.Add(Me.toolLinkUnit)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(128, 128)
        Me.Name = "LinkUnitView"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.[Show]
        Me.Text = "LinkUnitView"
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.toolLinkUnit.ResumeLayout(False)
        Me.toolLinkUnit.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents treeLinkdData As System.Windows.Forms.TreeView
    Friend WithEvents toolLinkUnit As ToolStripEx
    Friend WithEvents btnMove As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnRefresh As System.Windows.Forms.ToolStripButton
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents menuMove As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
End Class
