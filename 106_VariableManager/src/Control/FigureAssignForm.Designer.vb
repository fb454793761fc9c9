Namespace Control
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FigureAssignForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FigureAssignForm))
        Me.pnlBottom = New System.Windows.Forms.Panel
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.dgvDetail = New System.Windows.Forms.DataGridView
        Me.colFigParamName = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colFigParamValue = New System.Windows.Forms.DataGridViewTextBoxColumn
        Me.colFigParamValueSet = New System.Windows.Forms.DataGridViewButtonColumn
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.lstFigures = New System.Windows.Forms.ListView
        Me.colFigureName = New System.Windows.Forms.ColumnHeader
        Me.colText = New System.Windows.Forms.ColumnHeader
        Me.ToolStrip1 = New ProcItemDialog.ToolStripEx
        Me.btnAddBox = New System.Windows.Forms.ToolStripButton
        Me.btnAddCircle = New System.Windows.Forms.ToolStripButton
        Me.btnAddCircleW = New System.Windows.Forms.ToolStripButton
        Me.btnAddEllipse = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnDeleteFigure = New System.Windows.Forms.ToolStripButton
        Me.grpDetail = New System.Windows.Forms.GroupBox
        Me.pnlBottom.SuspendLayout()
        CType(Me.dgvDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.grpDetail.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.btnOk)
        Me.pnlBottom.Controls.Add(Me.btnCancel)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 440)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(436, 56)
        Me.pnlBottom.TabIndex = 1
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(258, 8)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(80, 40)
        Me.btnOk.TabIndex = 2
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(347, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'dgvDetail
        '
        Me.dgvDetail.AllowUserToAddRows = False
        Me.dgvDetail.AllowUserToDeleteRows = False
        Me.dgvDetail.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDetail.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colFigParamName, Me.colFigParamValue, Me.colFigParamValueSet})
        Me.dgvDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvDetail.Location = New System.Drawing.Point(7, 19)
        Me.dgvDetail.Name = "dgvDetail"
        Me.dgvDetail.ReadOnly = True
        Me.dgvDetail.RowHeadersVisible = False
        Me.dgvDetail.RowTemplate.Height = 21
        Me.dgvDetail.Size = New System.Drawing.Size(422, 198)
        Me.dgvDetail.TabIndex = 2
        Me.dgvDetail.VirtualMode = True
        '
        'colFigParamName
        '
        Me.colFigParamName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colFigParamName.HeaderText = "name"
        Me.colFigParamName.Name = "colFigParamName"
        Me.colFigParamName.ReadOnly = True
        Me.colFigParamName.Width = 180
        '
        'colFigParamValue
        '
        Me.colFigParamValue.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.colFigParamValue.HeaderText = "value"
        Me.colFigParamValue.Name = "colFigParamValue"
        Me.colFigParamValue.ReadOnly = True
        '
        'colFigParamValueSet
        '
        Me.colFigParamValueSet.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.None
        Me.colFigParamValueSet.FillWeight = 28.0!
        Me.colFigParamValueSet.HeaderText = ""
        Me.colFigParamValueSet.Name = "colFigParamValueSet"
        Me.colFigParamValueSet.ReadOnly = True
        Me.colFigParamValueSet.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.colFigParamValueSet.Width = 28
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Controls.Add(Me.ToolStrip1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(436, 216)
        Me.Panel1.TabIndex = 3
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.lstFigures)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 25)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(8, 8, 8, 4)
        Me.Panel2.Size = New System.Drawing.Size(436, 191)
        Me.Panel2.TabIndex = 2
        '
        'lstFigures
        '
        Me.lstFigures.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colFigureName, Me.colText})
        Me.lstFigures.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstFigures.FullRowSelect = True
        Me.lstFigures.GridLines = True
        Me.lstFigures.Location = New System.Drawing.Point(8, 8)
        Me.lstFigures.MultiSelect = False
        Me.lstFigures.Name = "lstFigures"
        Me.lstFigures.Size = New System.Drawing.Size(420, 179)
        Me.lstFigures.TabIndex = 1
        Me.lstFigures.UseCompatibleStateImageBehavior = False
        Me.lstFigures.View = System.Windows.Forms.View.Details
        '
        'colFigureName
        '
        Me.colFigureName.Width = 132
        '
        'colText
        '
        Me.colText.Text = ""
        Me.colText.Width = 290
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnAddBox, Me.btnAddCircle, Me.btnAddCircleW, Me.btnAddEllipse, Me.ToolStripSeparator1, Me.btnDeleteFigure})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(436, 25)
        Me.ToolStrip1.TabIndex = 0
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'btnAddBox
        '
        Me.btnAddBox.AutoToolTip = False
        Me.btnAddBox.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAddBox.Image = CType(resources.GetObject("btnAddBox.Image"), System.Drawing.Image)
        Me.btnAddBox.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAddBox.Name = "btnAddBox"
        Me.btnAddBox.Size = New System.Drawing.Size(23, 22)
        Me.btnAddBox.Text = "ToolStripButton1"
        '
        'btnAddCircle
        '
        Me.btnAddCircle.AutoToolTip = False
        Me.btnAddCircle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAddCircle.Image = CType(resources.GetObject("btnAddCircle.Image"), System.Drawing.Image)
        Me.btnAddCircle.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAddCircle.Name = "btnAddCircle"
        Me.btnAddCircle.Size = New System.Drawing.Size(23, 22)
        Me.btnAddCircle.Text = "ToolStripButton2"
        '
        'btnAddCircleW
        '
        Me.btnAddCircleW.AutoToolTip = False
        Me.btnAddCircleW.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAddCircleW.Image = CType(resources.GetObject("btnAddCircleW.Image"), System.Drawing.Image)
        Me.btnAddCircleW.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAddCircleW.Name = "btnAddCircleW"
        Me.btnAddCircleW.Size = New System.Drawing.Size(23, 22)
        Me.btnAddCircleW.Text = "ToolStripButton3"
        '
        'btnAddEllipse
        '
        Me.btnAddEllipse.AutoToolTip = False
        Me.btnAddEllipse.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnAddEllipse.Image = CType(resources.GetObject("btnAddEllipse.Image"), System.Drawing.Image)
        Me.btnAddEllipse.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnAddEllipse.Name = "btnAddEllipse"
        Me.btnAddEllipse.Size = New System.Drawing.Size(23, 22)
        Me.btnAddEllipse.Text = "ToolStripButton4"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'btnDeleteFigure
        '
        Me.btnDeleteFigure.AutoToolTip = False
        Me.btnDeleteFigure.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDeleteFigure.Image = CType(resources.GetObject("btnDeleteFigure.Image"), System.Drawing.Image)
        Me.btnDeleteFigure.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDeleteFigure.Name = "btnDeleteFigure"
        Me.btnDeleteFigure.Size = New System.Drawing.Size(23, 22)
        Me.btnDeleteFigure.Text = "ToolStripButton5"
        '
        'grpDetail
        '
        Me.grpDetail.Controls.Add(Me.dgvDetail)
        Me.grpDetail.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpDetail.Location = New System.Drawing.Point(0, 216)
        Me.grpDetail.Name = "grpDetail"
        Me.grpDetail.Padding = New System.Windows.Forms.Padding(7, 3, 7, 7)
        Me.grpDetail.Size = New System.Drawing.Size(436, 224)
        Me.grpDetail.TabIndex = 4
        Me.grpDetail.TabStop = False
        '
        'FigureAssignForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(436, 496)
        Me.ControlBox = False
        Me.Controls.Add(Me.grpDetail)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlBottom)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "FigureAssignForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "FigureAssignForm"
        Me.pnlBottom.ResumeLayout(False)
        CType(Me.dgvDetail, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.grpDetail.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlBottom As System.Windows.Forms.Panel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents dgvDetail As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lstFigures As System.Windows.Forms.ListView
    Friend WithEvents colFigureName As System.Windows.Forms.ColumnHeader
    Friend WithEvents ToolStrip1 As ProcItemDialog.ToolStripEx
    Friend WithEvents btnAddBox As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAddCircle As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAddCircleW As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnAddEllipse As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnDeleteFigure As System.Windows.Forms.ToolStripButton
    Friend WithEvents grpDetail As System.Windows.Forms.GroupBox
    Friend WithEvents colText As System.Windows.Forms.ColumnHeader
    Friend WithEvents colFigParamName As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFigParamValue As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colFigParamValueSet As System.Windows.Forms.DataGridViewButtonColumn
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
End Class
End Namespace
