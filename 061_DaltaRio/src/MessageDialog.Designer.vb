<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MessageDialog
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
        Me.pnlButtonArea = New System.Windows.Forms.Panel
        Me.layoutButton = New System.Windows.Forms.FlowLayoutPanel
        Me.btnCancel = New System.Windows.Forms.Button
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnNo = New System.Windows.Forms.Button
        Me.btnYes = New System.Windows.Forms.Button
        Me.pnlCheckBoxArea = New System.Windows.Forms.Panel
        Me.chkAllWrite = New System.Windows.Forms.CheckBox
        Me.lblMessage = New System.Windows.Forms.Label
        Me.picIcon = New System.Windows.Forms.PictureBox
        Me.pnlIcon = New System.Windows.Forms.Panel
        Me.layoutMessage = New System.Windows.Forms.FlowLayoutPanel
        Me.pnlButtonArea.SuspendLayout()
        Me.layoutButton.SuspendLayout()
        Me.pnlCheckBoxArea.SuspendLayout()
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlIcon.SuspendLayout()
        Me.layoutMessage.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlButtonArea
        '
        Me.pnlButtonArea.BackColor = System.Drawing.SystemColors.Control
        Me.pnlButtonArea.Controls.Add(Me.layoutButton)
        Me.pnlButtonArea.Controls.Add(Me.pnlCheckBoxArea)
        Me.pnlButtonArea.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtonArea.Location = New System.Drawing.Point(0, 66)
        Me.pnlButtonArea.Name = "pnlButtonArea"
        Me.pnlButtonArea.Size = New System.Drawing.Size(680, 56)
        Me.pnlButtonArea.TabIndex = 0
        '
        'layoutButton
        '
        Me.layoutButton.Controls.Add(Me.btnCancel)
        Me.layoutButton.Controls.Add(Me.btnOk)
        Me.layoutButton.Controls.Add(Me.btnNo)
        Me.layoutButton.Controls.Add(Me.btnYes)
        Me.layoutButton.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutButton.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.layoutButton.Location = New System.Drawing.Point(240, 0)
        Me.layoutButton.Name = "layoutButton"
        Me.layoutButton.Size = New System.Drawing.Size(440, 56)
        Me.layoutButton.TabIndex = 3
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(352, 8)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(0, 8, 8, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(264, 8)
        Me.btnOk.Margin = New System.Windows.Forms.Padding(0, 8, 8, 8)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(80, 40)
        Me.btnOk.TabIndex = 1
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnNo
        '
        Me.btnNo.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnNo.Location = New System.Drawing.Point(176, 8)
        Me.btnNo.Margin = New System.Windows.Forms.Padding(0, 8, 8, 8)
        Me.btnNo.Name = "btnNo"
        Me.btnNo.Size = New System.Drawing.Size(80, 40)
        Me.btnNo.TabIndex = 1
        Me.btnNo.Text = "No"
        Me.btnNo.UseVisualStyleBackColor = True
        '
        'btnYes
        '
        Me.btnYes.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnYes.Location = New System.Drawing.Point(88, 8)
        Me.btnYes.Margin = New System.Windows.Forms.Padding(0, 8, 8, 8)
        Me.btnYes.Name = "btnYes"
        Me.btnYes.Size = New System.Drawing.Size(80, 40)
        Me.btnYes.TabIndex = 1
        Me.btnYes.Text = "Yes"
        Me.btnYes.UseVisualStyleBackColor = True
        '
        'pnlCheckBoxArea
        '
        Me.pnlCheckBoxArea.Controls.Add(Me.chkAllWrite)
        Me.pnlCheckBoxArea.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlCheckBoxArea.Location = New System.Drawing.Point(0, 0)
        Me.pnlCheckBoxArea.Name = "pnlCheckBoxArea"
        Me.pnlCheckBoxArea.Size = New System.Drawing.Size(240, 56)
        Me.pnlCheckBoxArea.TabIndex = 3
        '
        'chkAllWrite
        '
        Me.chkAllWrite.AutoSize = True
        Me.chkAllWrite.Location = New System.Drawing.Point(8, 8)
        Me.chkAllWrite.Name = "chkAllWrite"
        Me.chkAllWrite.Size = New System.Drawing.Size(198, 19)
        Me.chkAllWrite.TabIndex = 2
        Me.chkAllWrite.Text = "Applied to all of the following."
        Me.chkAllWrite.UseVisualStyleBackColor = True
        '
        'lblMessage
        '
        Me.lblMessage.AutoSize = True
        Me.lblMessage.Location = New System.Drawing.Point(64, 16)
        Me.lblMessage.Margin = New System.Windows.Forms.Padding(16)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.Size = New System.Drawing.Size(43, 15)
        Me.lblMessage.TabIndex = 3
        Me.lblMessage.Text = "本文１"
        Me.lblMessage.UseMnemonic = False
        '
        'picIcon
        '
        Me.picIcon.Location = New System.Drawing.Point(16, 16)
        Me.picIcon.Name = "picIcon"
        Me.picIcon.Size = New System.Drawing.Size(32, 32)
        Me.picIcon.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.picIcon.TabIndex = 2
        Me.picIcon.TabStop = False
        '
        'pnlIcon
        '
        Me.pnlIcon.Controls.Add(Me.picIcon)
        Me.pnlIcon.Location = New System.Drawing.Point(0, 0)
        Me.pnlIcon.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlIcon.Name = "pnlIcon"
        Me.pnlIcon.Size = New System.Drawing.Size(48, 64)
        Me.pnlIcon.TabIndex = 4
        '
        'layoutMessage
        '
        Me.layoutMessage.AutoSize = True
        Me.layoutMessage.Controls.Add(Me.pnlIcon)
        Me.layoutMessage.Controls.Add(Me.lblMessage)
        Me.layoutMessage.Dock = System.Windows.Forms.DockStyle.Fill
        Me.layoutMessage.Location = New System.Drawing.Point(0, 0)
        Me.layoutMessage.Name = "layoutMessage"
        Me.layoutMessage.Size = New System.Drawing.Size(680, 66)
        Me.layoutMessage.TabIndex = 1
        '
        'MessageDialog
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackColor = System.Drawing.SystemColors.Window
        Me.ClientSize = New System.Drawing.Size(680, 122)
        Me.ControlBox = False
        Me.Controls.Add(Me.layoutMessage)
        Me.Controls.Add(Me.pnlButtonArea)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "MessageDialog"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "MessageDialog"
        Me.pnlButtonArea.ResumeLayout(False)
        Me.layoutButton.ResumeLayout(False)
        Me.pnlCheckBoxArea.ResumeLayout(False)
        Me.pnlCheckBoxArea.PerformLayout()
        CType(Me.picIcon, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlIcon.ResumeLayout(False)
        Me.layoutMessage.ResumeLayout(False)
        Me.layoutMessage.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pnlButtonArea As System.Windows.Forms.Panel
    Friend WithEvents btnNo As System.Windows.Forms.Button
    Friend WithEvents btnYes As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents picIcon As System.Windows.Forms.PictureBox
    Friend WithEvents lblMessage As System.Windows.Forms.Label
    Friend WithEvents chkAllWrite As System.Windows.Forms.CheckBox
    Friend WithEvents layoutButton As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents pnlCheckBoxArea As System.Windows.Forms.Panel
    Friend WithEvents pnlIcon As System.Windows.Forms.Panel
    Friend WithEvents layoutMessage As System.Windows.Forms.FlowLayoutPanel
End Class
