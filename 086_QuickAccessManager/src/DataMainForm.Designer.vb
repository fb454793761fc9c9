<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataMainForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(DataMainForm))
        Me.Btn_Panel = New System.Windows.Forms.Panel()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.Title_Panel = New System.Windows.Forms.Panel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripBtnUp = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripBtnDown = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripBtnInsert = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripBtnDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripBtnEdit = New System.Windows.Forms.ToolStripButton()
        Me.List_Panel = New System.Windows.Forms.Panel()
        Me.lstAccessData = New System.Windows.Forms.ListView()
        Me.ColHead_Ident = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColHead_Pass = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColHead_DispName = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Btn_Panel.SuspendLayout()
        Me.Title_Panel.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.List_Panel.SuspendLayout()
        Me.SuspendLayout()
        '
        'Btn_Panel
        '
        Me.Btn_Panel.Controls.Add(Me.btnCancel)
        Me.Btn_Panel.Controls.Add(Me.btnOk)
        Me.Btn_Panel.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Btn_Panel.Location = New System.Drawing.Point(0, 253)
        Me.Btn_Panel.Name = "Btn_Panel"
        Me.Btn_Panel.Size = New System.Drawing.Size(629, 50)
        Me.Btn_Panel.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(536, 5)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(450, 5)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(80, 40)
        Me.btnOk.TabIndex = 7
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'Title_Panel
        '
        Me.Title_Panel.Controls.Add(Me.ToolStrip1)
        Me.Title_Panel.Dock = System.Windows.Forms.DockStyle.Top
        Me.Title_Panel.Location = New System.Drawing.Point(0, 0)
        Me.Title_Panel.Name = "Title_Panel"
        Me.Title_Panel.Size = New System.Drawing.Size(629, 23)
        Me.Title_Panel.TabIndex = 1
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripBtnUp, Me.ToolStripBtnDown, Me.ToolStripBtnInsert, Me.ToolStripBtnDelete, Me.ToolStripBtnEdit})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(629, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripBtnUp
        '
        Me.ToolStripBtnUp.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripBtnUp.Image = CType(resources.GetObject("ToolStripBtnUp.Image"), System.Drawing.Image)
        Me.ToolStripBtnUp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripBtnUp.Name = "ToolStripBtnUp"
        Me.ToolStripBtnUp.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripBtnUp.Text = "ToolStripButton1"
        Me.ToolStripBtnUp.ToolTipText = "上移動"
        '
        'ToolStripBtnDown
        '
        Me.ToolStripBtnDown.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripBtnDown.Image = CType(resources.GetObject("ToolStripBtnDown.Image"), System.Drawing.Image)
        Me.ToolStripBtnDown.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripBtnDown.Name = "ToolStripBtnDown"
        Me.ToolStripBtnDown.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripBtnDown.Text = "ToolStripButton1"
        Me.ToolStripBtnDown.ToolTipText = "下移動"
        '
        'ToolStripBtnInsert
        '
        Me.ToolStripBtnInsert.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripBtnInsert.Image = CType(resources.GetObject("ToolStripBtnInsert.Image"), System.Drawing.Image)
        Me.ToolStripBtnInsert.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripBtnInsert.Name = "ToolStripBtnInsert"
        Me.ToolStripBtnInsert.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripBtnInsert.Text = "ToolStripButton1"
        Me.ToolStripBtnInsert.ToolTipText = "追加"
        '
        'ToolStripBtnDelete
        '
        Me.ToolStripBtnDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripBtnDelete.Image = CType(resources.GetObject("ToolStripBtnDelete.Image"), System.Drawing.Image)
        Me.ToolStripBtnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripBtnDelete.Name = "ToolStripBtnDelete"
        Me.ToolStripBtnDelete.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripBtnDelete.Text = "ToolStripButton1"
        Me.ToolStripBtnDelete.ToolTipText = "削除"
        '
        'ToolStripBtnEdit
        '
        Me.ToolStripBtnEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripBtnEdit.Image = CType(resources.GetObject("ToolStripBtnEdit.Image"), System.Drawing.Image)
        Me.ToolStripBtnEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripBtnEdit.Name = "ToolStripBtnEdit"
        Me.ToolStripBtnEdit.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripBtnEdit.Text = "ToolStripButton1"
        Me.ToolStripBtnEdit.ToolTipText = "編集"
        '
        'List_Panel
        '
        Me.List_Panel.Controls.Add(Me.lstAccessData)
        Me.List_Panel.Dock = System.Windows.Forms.DockStyle.Fill
        Me.List_Panel.Location = New System.Drawing.Point(0, 23)
        Me.List_Panel.Name = "List_Panel"
        Me.List_Panel.Size = New System.Drawing.Size(629, 230)
        Me.List_Panel.TabIndex = 2
        '
        'lstAccessData
        '
        Me.lstAccessData.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColHead_Ident, Me.ColHead_Pass, Me.ColHead_DispName})
        Me.lstAccessData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstAccessData.FullRowSelect = True
        Me.lstAccessData.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstAccessData.Location = New System.Drawing.Point(0, 0)
        Me.lstAccessData.Name = "lstAccessData"
        Me.lstAccessData.Size = New System.Drawing.Size(629, 230)
        Me.lstAccessData.TabIndex = 0
        Me.lstAccessData.UseCompatibleStateImageBehavior = False
        Me.lstAccessData.View = System.Windows.Forms.View.Details
        '
        'ColHead_Ident
        '
        Me.ColHead_Ident.Text = "識別名"
        Me.ColHead_Ident.Width = 123
        '
        'ColHead_Pass
        '
        Me.ColHead_Pass.Text = "絶対パス"
        Me.ColHead_Pass.Width = 366
        '
        'ColHead_DispName
        '
        Me.ColHead_DispName.Text = "表示名"
        Me.ColHead_DispName.Width = 135
        '
        'DataMainForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(629, 303)
        Me.Controls.Add(Me.List_Panel)
        Me.Controls.Add(Me.Title_Panel)
        Me.Controls.Add(Me.Btn_Panel)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(645, 342)
        Me.Name = "DataMainForm"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "クイックアクセス設定ツール"
        Me.Btn_Panel.ResumeLayout(False)
        Me.Title_Panel.ResumeLayout(False)
        Me.Title_Panel.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.List_Panel.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Btn_Panel As System.Windows.Forms.Panel
    Friend WithEvents Title_Panel As System.Windows.Forms.Panel
    Friend WithEvents List_Panel As System.Windows.Forms.Panel
    Friend WithEvents lstAccessData As System.Windows.Forms.ListView
    Friend WithEvents ColHead_DispName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColHead_Ident As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColHead_Pass As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripBtnUp As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripBtnDown As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripBtnInsert As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripBtnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripBtnEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
End Class
