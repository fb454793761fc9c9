<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArrayDefineForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.dgvDimension = New System.Windows.Forms.DataGridView()
        Me.colLabel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colElement = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnUp = New System.Windows.Forms.Button()
        Me.btnDown = New System.Windows.Forms.Button()
        Me.btnKeybord = New FZ_CustomControl.ImageButton()
        CType(Me.dgvDimension, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(80, 280)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(75, 40)
        Me.btnOk.TabIndex = 3
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(160, 280)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(75, 40)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'dgvDimension
        '
        Me.dgvDimension.AllowUserToAddRows = False
        Me.dgvDimension.AllowUserToDeleteRows = False
        Me.dgvDimension.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvDimension.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvDimension.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colLabel, Me.colElement})
        Me.dgvDimension.Location = New System.Drawing.Point(8, 8)
        Me.dgvDimension.Name = "dgvDimension"
        Me.dgvDimension.RowHeadersVisible = False
        Me.dgvDimension.RowTemplate.Height = 21
        Me.dgvDimension.Size = New System.Drawing.Size(184, 264)
        Me.dgvDimension.TabIndex = 0
        '
        'colLabel
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.colLabel.DefaultCellStyle = DataGridViewCellStyle1
        Me.colLabel.FillWeight = 80.0!
        Me.colLabel.HeaderText = ""
        Me.colLabel.Name = "colLabel"
        Me.colLabel.ReadOnly = True
        Me.colLabel.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colLabel.Width = 80
        '
        'colElement
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "N0"
        DataGridViewCellStyle2.NullValue = Nothing
        Me.colElement.DefaultCellStyle = DataGridViewCellStyle2
        Me.colElement.FillWeight = 80.0!
        Me.colElement.HeaderText = "element"
        Me.colElement.MaxInputLength = 10
        Me.colElement.Name = "colElement"
        Me.colElement.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colElement.Width = 80
        '
        'btnUp
        '
        Me.btnUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnUp.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnUp.Location = New System.Drawing.Point(200, 8)
        Me.btnUp.Name = "btnUp"
        Me.btnUp.Size = New System.Drawing.Size(32, 48)
        Me.btnUp.TabIndex = 1
        Me.btnUp.Text = "+"
        Me.btnUp.UseVisualStyleBackColor = True
        '
        'btnDown
        '
        Me.btnDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDown.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnDown.Location = New System.Drawing.Point(200, 64)
        Me.btnDown.Name = "btnDown"
        Me.btnDown.Size = New System.Drawing.Size(32, 48)
        Me.btnDown.TabIndex = 2
        Me.btnDown.Text = "-"
        Me.btnDown.UseVisualStyleBackColor = True
        '
        'btnKeybord
        '
        Me.btnKeybord.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnKeybord.BorderColor = System.Drawing.Color.Empty
        Me.btnKeybord.ButtonStyle = CType(0, FZ_CustomControl.ButtonStyle)
        Me.btnKeybord.DataIdent = ""
        Me.btnKeybord.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.btnKeybord.DropDownMenu = Nothing
        Me.btnKeybord.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnKeybord.Icon = Nothing
        Me.btnKeybord.IconDisabled = Nothing
        Me.btnKeybord.ImageDisabled = Nothing
        Me.btnKeybord.ImageEnabledOFF = Nothing
        Me.btnKeybord.ImageEnabledON = Nothing
        Me.btnKeybord.Location = New System.Drawing.Point(192, 248)
        Me.btnKeybord.Name = "btnKeybord"
        Me.btnKeybord.RefreshWindow = Nothing
        Me.btnKeybord.Size = New System.Drawing.Size(24, 24)
        Me.btnKeybord.StopChangeEvent = True
        Me.btnKeybord.TabIndex = 5
        Me.btnKeybord.Text = "..."
        Me.btnKeybord.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnKeybord.TextIdent = ""
        Me.btnKeybord.TransparentBackground = True
        Me.btnKeybord.UnitNo = -1
        '
        'ArrayDefineForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(239, 329)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnKeybord)
        Me.Controls.Add(Me.btnDown)
        Me.Controls.Add(Me.btnUp)
        Me.Controls.Add(Me.dgvDimension)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MinimumSize = New System.Drawing.Size(128, 256)
        Me.Name = "ArrayDefineForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Array"
        CType(Me.dgvDimension, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents dgvDimension As System.Windows.Forms.DataGridView
    Friend WithEvents btnUp As System.Windows.Forms.Button
    Friend WithEvents btnDown As System.Windows.Forms.Button
    Friend WithEvents colLabel As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colElement As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents btnKeybord As FZ_CustomControl.ImageButton
End Class
