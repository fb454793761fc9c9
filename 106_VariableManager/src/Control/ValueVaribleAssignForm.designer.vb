Namespace Control
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ValueVaribleAssignForm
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
        Me.tabDataKind = New System.Windows.Forms.TabControl()
        Me.pageVariable = New System.Windows.Forms.TabPage()
        Me.pnlVarArea = New System.Windows.Forms.Panel()
        Me.dgvVariableList = New System.Windows.Forms.DataGridView()
        Me.colVariableIdent = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colScope = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colType = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colComment = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ToolStrip1 = New ProcItemDialog.ToolStripEx()
        Me.lblFilter = New System.Windows.Forms.ToolStripTextBox()
        Me.btnFilter = New System.Windows.Forms.ToolStripButton()
        Me.btnKeybord = New FZ_CustomControl.ImageButton()
        Me.lblAssignText = New System.Windows.Forms.Label()
        Me.lblArrayElement = New System.Windows.Forms.Label()
        Me.txtArrayElement = New System.Windows.Forms.TextBox()
        Me.pageValue = New System.Windows.Forms.TabPage()
        Me.valValue = New FZ_CustomControl.ValueSetControl()
        Me.pnlBottom = New DrawGipPanel()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.tabDataKind.SuspendLayout()
        Me.pageVariable.SuspendLayout()
        Me.pnlVarArea.SuspendLayout()
        CType(Me.dgvVariableList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ToolStrip1.SuspendLayout()
        Me.pageValue.SuspendLayout()
        Me.pnlBottom.SuspendLayout()
        Me.SuspendLayout()
        '
        'tabDataKind
        '
        Me.tabDataKind.Controls.Add(Me.pageVariable)
        Me.tabDataKind.Controls.Add(Me.pageValue)
        Me.tabDataKind.Dock = System.Windows.Forms.DockStyle.Fill
        Me.tabDataKind.Location = New System.Drawing.Point(0, 0)
        Me.tabDataKind.Name = "tabDataKind"
        Me.tabDataKind.SelectedIndex = 0
        Me.tabDataKind.Size = New System.Drawing.Size(632, 402)
        Me.tabDataKind.TabIndex = 0
        '
        'pageVariable
        '
        Me.pageVariable.Controls.Add(Me.pnlVarArea)
        Me.pageVariable.Controls.Add(Me.btnKeybord)
        Me.pageVariable.Controls.Add(Me.lblAssignText)
        Me.pageVariable.Controls.Add(Me.lblArrayElement)
        Me.pageVariable.Controls.Add(Me.txtArrayElement)
        Me.pageVariable.Location = New System.Drawing.Point(4, 24)
        Me.pageVariable.Name = "pageVariable"
        Me.pageVariable.Padding = New System.Windows.Forms.Padding(3)
        Me.pageVariable.Size = New System.Drawing.Size(624, 374)
        Me.pageVariable.TabIndex = 0
        Me.pageVariable.Text = "Variable"
        '
        'pnlVarArea
        '
        Me.pnlVarArea.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.pnlVarArea.Controls.Add(Me.dgvVariableList)
        Me.pnlVarArea.Controls.Add(Me.ToolStrip1)
        Me.pnlVarArea.Location = New System.Drawing.Point(8, 32)
        Me.pnlVarArea.Name = "pnlVarArea"
        Me.pnlVarArea.Size = New System.Drawing.Size(608, 298)
        Me.pnlVarArea.TabIndex = 18
        '
        'dgvVariableList
        '
        Me.dgvVariableList.AllowUserToAddRows = False
        Me.dgvVariableList.AllowUserToDeleteRows = False
        Me.dgvVariableList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvVariableList.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colVariableIdent, Me.colScope, Me.colType, Me.colComment})
        Me.dgvVariableList.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvVariableList.Location = New System.Drawing.Point(0, 25)
        Me.dgvVariableList.MultiSelect = False
        Me.dgvVariableList.Name = "dgvVariableList"
        Me.dgvVariableList.ReadOnly = True
        Me.dgvVariableList.RowHeadersVisible = False
        Me.dgvVariableList.RowTemplate.Height = 21
        Me.dgvVariableList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgvVariableList.Size = New System.Drawing.Size(608, 273)
        Me.dgvVariableList.TabIndex = 8
        '
        'colVariableIdent
        '
        Me.colVariableIdent.FillWeight = 120.0!
        Me.colVariableIdent.HeaderText = "Variable"
        Me.colVariableIdent.Name = "colVariableIdent"
        Me.colVariableIdent.ReadOnly = True
        Me.colVariableIdent.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colVariableIdent.Width = 120
        '
        'colScope
        '
        Me.colScope.HeaderText = "Kind"
        Me.colScope.Name = "colScope"
        Me.colScope.ReadOnly = True
        Me.colScope.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colType
        '
        Me.colType.HeaderText = "Type"
        Me.colType.Name = "colType"
        Me.colType.ReadOnly = True
        Me.colType.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colComment
        '
        Me.colComment.FillWeight = 260.0!
        Me.colComment.HeaderText = "Comment"
        Me.colComment.Name = "colComment"
        Me.colComment.ReadOnly = True
        Me.colComment.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colComment.Width = 260
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblFilter, Me.btnFilter})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(608, 25)
        Me.ToolStrip1.TabIndex = 9
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'lblFilter
        '
        Me.lblFilter.BackColor = System.Drawing.Color.White
        Me.lblFilter.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblFilter.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblFilter.Name = "lblFilter"
        Me.lblFilter.ReadOnly = True
        Me.lblFilter.Size = New System.Drawing.Size(120, 25)
        '
        'btnFilter
        '
        Me.btnFilter.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnFilter.Image = My.Resources.Resources.Filter2HS
        Me.btnFilter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnFilter.Name = "btnFilter"
        Me.btnFilter.Size = New System.Drawing.Size(23, 22)
        Me.btnFilter.Text = "ToolStripButton1"
        '
        'btnKeybord
        '
        Me.btnKeybord.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnKeybord.BorderColor = System.Drawing.Color.Empty
        Me.btnKeybord.ButtonStyle = FZ_CustomControl.ButtonStyle.NormalButton
        Me.btnKeybord.DataIdent = ""
        Me.btnKeybord.DataType = FZ_CustomControl.DATATYPE.None
        Me.btnKeybord.DropDownMenu = Nothing
        Me.btnKeybord.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnKeybord.Icon = Nothing
        Me.btnKeybord.IconDisabled = Nothing
        Me.btnKeybord.ImageDisabled = Nothing
        Me.btnKeybord.ImageEnabledOFF = Nothing
        Me.btnKeybord.ImageEnabledON = Nothing
        Me.btnKeybord.Location = New System.Drawing.Point(408, 338)
        Me.btnKeybord.Name = "btnKeybord"
        Me.btnKeybord.RefreshWindow = Nothing
        Me.btnKeybord.Size = New System.Drawing.Size(23, 23)
        Me.btnKeybord.StopChangeEvent = True
        Me.btnKeybord.TabIndex = 17
        Me.btnKeybord.Text = "..."
        Me.btnKeybord.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnKeybord.TextIdent = ""
        Me.btnKeybord.TransparentBackground = True
        Me.btnKeybord.UnitNo = -1
        '
        'lblAssignText
        '
        Me.lblAssignText.AutoSize = True
        Me.lblAssignText.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.lblAssignText.Location = New System.Drawing.Point(8, 4)
        Me.lblAssignText.Name = "lblAssignText"
        Me.lblAssignText.Size = New System.Drawing.Size(35, 15)
        Me.lblAssignText.TabIndex = 16
        Me.lblAssignText.Text = "aaaa"
        Me.lblAssignText.UseMnemonic = False
        '
        'lblArrayElement
        '
        Me.lblArrayElement.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblArrayElement.AutoSize = True
        Me.lblArrayElement.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.lblArrayElement.Location = New System.Drawing.Point(8, 341)
        Me.lblArrayElement.Name = "lblArrayElement"
        Me.lblArrayElement.Size = New System.Drawing.Size(55, 15)
        Me.lblArrayElement.TabIndex = 15
        Me.lblArrayElement.Text = "element"
        '
        'txtArrayElement
        '
        Me.txtArrayElement.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtArrayElement.Font = New System.Drawing.Font("Meiryo UI", 10.0!)
        Me.txtArrayElement.Location = New System.Drawing.Point(96, 338)
        Me.txtArrayElement.MaxLength = 256
        Me.txtArrayElement.Name = "txtArrayElement"
        Me.txtArrayElement.Size = New System.Drawing.Size(312, 24)
        Me.txtArrayElement.TabIndex = 14
        '
        'pageValue
        '
        Me.pageValue.Controls.Add(Me.valValue)
        Me.pageValue.Location = New System.Drawing.Point(4, 22)
        Me.pageValue.Name = "pageValue"
        Me.pageValue.Padding = New System.Windows.Forms.Padding(3)
        Me.pageValue.Size = New System.Drawing.Size(624, 376)
        Me.pageValue.TabIndex = 1
        Me.pageValue.Text = "Value"
        '
        'valValue
        '
        Me.valValue.AdjustMode = FZ_CustomControl.ARRAYSTYLE.DefaultSetting
        Me.valValue.BackColor = System.Drawing.SystemColors.Control
        Me.valValue.DataIdent = ""
        Me.valValue.DataType = FZ_CustomControl.DATATYPE.None
        Me.valValue.DecimalDigits = 0
        Me.valValue.Interval = 100
        Me.valValue.Location = New System.Drawing.Point(8, 8)
        Me.valValue.MaxValue = 9999999.0R
        Me.valValue.MinValue = -9999999.0R
        Me.valValue.Name = "valValue"
        Me.valValue.PushChange = 1.0R
        Me.valValue.PushMargin = 500
        Me.valValue.RefreshWindow = Nothing
        Me.valValue.Size = New System.Drawing.Size(200, 25)
        Me.valValue.StopChangeEvent = True
        Me.valValue.TabIndex = 0
        Me.valValue.Text = "ValueSetControl1"
        Me.valValue.TextIdent = ""
        Me.valValue.TransparentBackground = True
        Me.valValue.UnitNo = -1
        Me.valValue.Value = 0.0R
        '
        'pnlBottom
        '
        Me.pnlBottom.Controls.Add(Me.btnOk)
        Me.pnlBottom.Controls.Add(Me.btnCancel)
        Me.pnlBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlBottom.Location = New System.Drawing.Point(0, 402)
        Me.pnlBottom.Name = "pnlBottom"
        Me.pnlBottom.Size = New System.Drawing.Size(632, 56)
        Me.pnlBottom.TabIndex = 2
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(454, 8)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(80, 40)
        Me.btnOk.TabIndex = 2
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(543, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'ValueVaribleAssignForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(632, 458)
        Me.ControlBox = False
        Me.Controls.Add(Me.tabDataKind)
        Me.Controls.Add(Me.pnlBottom)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.Name = "ValueVaribleAssignForm"
        Me.Text = "ValueVaribleAssignForm"
        Me.tabDataKind.ResumeLayout(False)
        Me.pageVariable.ResumeLayout(False)
        Me.pageVariable.PerformLayout()
        Me.pnlVarArea.ResumeLayout(False)
        Me.pnlVarArea.PerformLayout()
        CType(Me.dgvVariableList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.pageValue.ResumeLayout(False)
        Me.pnlBottom.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tabDataKind As System.Windows.Forms.TabControl
    Friend WithEvents pageVariable As System.Windows.Forms.TabPage
    Friend WithEvents pageValue As System.Windows.Forms.TabPage
    Friend WithEvents pnlBottom As DrawGipPanel
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents pnlVarArea As System.Windows.Forms.Panel
    Friend WithEvents dgvVariableList As System.Windows.Forms.DataGridView
    Friend WithEvents colVariableIdent As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colScope As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colType As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colComment As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ToolStrip1 As ProcItemDialog.ToolStripEx
    Friend WithEvents lblFilter As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents btnFilter As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnKeybord As FZ_CustomControl.ImageButton
    Friend WithEvents lblAssignText As System.Windows.Forms.Label
    Friend WithEvents lblArrayElement As System.Windows.Forms.Label
    Friend WithEvents txtArrayElement As System.Windows.Forms.TextBox
    Friend WithEvents valValue As FZ_CustomControl.ValueSetControl
End Class
End Namespace
