<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Array2DInitialValueSetForm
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Me.dgvArrayValue = New System.Windows.Forms.DataGridView
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnKeybord = New FZ_CustomControl.ImageButton
        CType(Me.dgvArrayValue, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvArrayValue
        '
        Me.dgvArrayValue.AllowUserToAddRows = False
        Me.dgvArrayValue.AllowUserToDeleteRows = False
        Me.dgvArrayValue.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.dgvArrayValue.DefaultCellStyle = DataGridViewCellStyle1
        Me.dgvArrayValue.Location = New System.Drawing.Point(8, 8)
        Me.dgvArrayValue.Name = "dgvArrayValue"
        Me.dgvArrayValue.RowHeadersWidth = 80
        Me.dgvArrayValue.RowTemplate.Height = 21
        Me.dgvArrayValue.Size = New System.Drawing.Size(656, 456)
        Me.dgvArrayValue.TabIndex = 0
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(608, 472)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.TabIndex = 7
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(520, 472)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(80, 40)
        Me.btnOk.TabIndex = 6
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnKeybord
        '
        Me.btnKeybord.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnKeybord.BorderColor = System.Drawing.Color.Empty
        Me.btnKeybord.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnKeybord.DataIdent = ""
        Me.btnKeybord.DataType = FZ_CustomControl.DATATYPE.EXCLUSIVE
        Me.btnKeybord.DropDownMenu = Nothing
        Me.btnKeybord.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnKeybord.Icon = Nothing
        Me.btnKeybord.IconDisabled = Nothing
        Me.btnKeybord.ImageDisabled = Nothing
        Me.btnKeybord.ImageEnabledOFF = Nothing
        Me.btnKeybord.ImageEnabledON = Nothing
        Me.btnKeybord.Location = New System.Drawing.Point(664, 8)
        Me.btnKeybord.Name = "btnKeybord"
        Me.btnKeybord.RefreshWindow = Nothing
        Me.btnKeybord.Size = New System.Drawing.Size(24, 24)
        Me.btnKeybord.StopChangeEvent = True
        Me.btnKeybord.TabIndex = 8
        Me.btnKeybord.Text = "..."
        Me.btnKeybord.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnKeybord.TextIdent = ""
        Me.btnKeybord.TransparentBackground = True
        Me.btnKeybord.UnitNo = -1
        '
        'Array2DInitialValueSetForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(696, 520)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnKeybord)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.dgvArrayValue)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.MinimumSize = New System.Drawing.Size(256, 256)
        Me.Name = "Array2DInitialValueSetForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Array2DValueSetForm"
        CType(Me.dgvArrayValue, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvArrayValue As System.Windows.Forms.DataGridView
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnKeybord As FZ_CustomControl.ImageButton
End Class
