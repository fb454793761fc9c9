Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ArrayValueSetForm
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.skbFind = New FZ_CustomControl.SoftKeyboard2()
        Me.dgvVarValue = New System.Windows.Forms.DataGridView()
        Me.colElement = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.colValue = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblFind = New System.Windows.Forms.Label()
        Me.btnFind = New System.Windows.Forms.Button()
        CType(Me.dgvVarValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'skbFind
        '
        Me.skbFind.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.skbFind.BackColor = System.Drawing.SystemColors.Control
        Me.skbFind.Caption = " "
        Me.skbFind.DataIdent = ""
        Me.skbFind.DataType = FZ_CustomControl.DATATYPE.DTString
        Me.skbFind.ForFileName = False
        Me.skbFind.JapaneseEnabled = True
        Me.skbFind.Location = New System.Drawing.Point(88, 16)
        Me.skbFind.MaxLength = 255
        Me.skbFind.MinLength = 0
        Me.skbFind.MultiLine = False
        Me.skbFind.Name = "skbFind"
        Me.skbFind.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbFind.ReadOnly = False
        Me.skbFind.RefreshWindow = Nothing
        Me.skbFind.Size = New System.Drawing.Size(144, 20)
        Me.skbFind.StopChangeEvent = True
        Me.skbFind.TabIndex = 1
        Me.skbFind.TabStop = False
        Me.skbFind.Text = "SoftKeyboard21"
        Me.skbFind.TextIdent = ""
        Me.skbFind.TextIdentCaption = ""
        Me.skbFind.TextString = ""
        Me.skbFind.TransparentBackground = True
        Me.skbFind.UnitNo = -1
        Me.skbFind.WordWrap = True
        '
        'dgvVarValue
        '
        Me.dgvVarValue.AllowUserToAddRows = False
        Me.dgvVarValue.AllowUserToDeleteRows = False
        Me.dgvVarValue.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvVarValue.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvVarValue.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.colElement, Me.colValue})
        Me.dgvVarValue.Location = New System.Drawing.Point(8, 48)
        Me.dgvVarValue.MultiSelect = False
        Me.dgvVarValue.Name = "dgvVarValue"
        Me.dgvVarValue.RowHeadersVisible = False
        Me.dgvVarValue.RowTemplate.Height = 21
        Me.dgvVarValue.Size = New System.Drawing.Size(288, 353)
        Me.dgvVarValue.TabIndex = 0
        '
        'colElement
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.ControlText
        Me.colElement.DefaultCellStyle = DataGridViewCellStyle3
        Me.colElement.HeaderText = "element"
        Me.colElement.Name = "colElement"
        Me.colElement.ReadOnly = True
        Me.colElement.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'colValue
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.colValue.DefaultCellStyle = DataGridViewCellStyle4
        Me.colValue.FillWeight = 160.0!
        Me.colValue.HeaderText = "value"
        Me.colValue.MaxInputLength = 255
        Me.colValue.Name = "colValue"
        Me.colValue.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.colValue.Width = 160
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(128, 408)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(80, 40)
        Me.btnOk.TabIndex = 4
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(216, 408)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblFind
        '
        Me.lblFind.AutoSize = True
        Me.lblFind.Location = New System.Drawing.Point(8, 20)
        Me.lblFind.Name = "lblFind"
        Me.lblFind.Size = New System.Drawing.Size(45, 15)
        Me.lblFind.TabIndex = 3
        Me.lblFind.Text = "Label1"
        '
        'btnFind
        '
        Me.btnFind.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFind.Location = New System.Drawing.Point(240, 15)
        Me.btnFind.Name = "btnFind"
        Me.btnFind.Size = New System.Drawing.Size(56, 23)
        Me.btnFind.TabIndex = 2
        Me.btnFind.Text = "move"
        Me.btnFind.UseVisualStyleBackColor = True
        '
        'ArrayValueSetForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(308, 456)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnFind)
        Me.Controls.Add(Me.lblFind)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.dgvVarValue)
        Me.Controls.Add(Me.skbFind)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MinimumSize = New System.Drawing.Size(256, 256)
        Me.Name = "ArrayValueSetForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ArrayValueSetForm"
        CType(Me.dgvVarValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents skbFind As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents dgvVarValue As System.Windows.Forms.DataGridView
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblFind As System.Windows.Forms.Label
    Friend WithEvents btnFind As System.Windows.Forms.Button
    Friend WithEvents colElement As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents colValue As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
