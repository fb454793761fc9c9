<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ProcItemEditableForm
    Inherits ProcItemForm.ProcItemForm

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
        Me.grpAllEditable = New System.Windows.Forms.GroupBox
        Me.chkInputVariable = New System.Windows.Forms.CheckBox
        Me.chkOutputVariable = New System.Windows.Forms.CheckBox
        Me.rdoAllEditable = New System.Windows.Forms.RadioButton
        Me.rdoNoEditable = New System.Windows.Forms.RadioButton
        Me.rdoSetEditableParam = New System.Windows.Forms.RadioButton
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.grpAllEditable.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpAllEditable
        '
        Me.grpAllEditable.Controls.Add(Me.chkInputVariable)
        Me.grpAllEditable.Controls.Add(Me.chkOutputVariable)
        Me.grpAllEditable.Controls.Add(Me.rdoAllEditable)
        Me.grpAllEditable.Controls.Add(Me.rdoNoEditable)
        Me.grpAllEditable.Controls.Add(Me.rdoSetEditableParam)
        Me.grpAllEditable.Location = New System.Drawing.Point(8, 8)
        Me.grpAllEditable.Name = "grpAllEditable"
        Me.grpAllEditable.Size = New System.Drawing.Size(336, 124)
        Me.grpAllEditable.TabIndex = 3
        Me.grpAllEditable.TabStop = False
        Me.grpAllEditable.Text = "編集許可設定"
        '
        'chkInputVariable
        '
        Me.chkInputVariable.AutoSize = True
        Me.chkInputVariable.Location = New System.Drawing.Point(24, 80)
        Me.chkInputVariable.Name = "chkInputVariable"
        Me.chkInputVariable.Size = New System.Drawing.Size(175, 19)
        Me.chkInputVariable.TabIndex = 5
        Me.chkInputVariable.Text = "変数割付の編集を許可(入力)"
        Me.chkInputVariable.UseVisualStyleBackColor = True
        '
        'chkOutputVariable
        '
        Me.chkOutputVariable.AutoSize = True
        Me.chkOutputVariable.Location = New System.Drawing.Point(24, 100)
        Me.chkOutputVariable.Name = "chkOutputVariable"
        Me.chkOutputVariable.Size = New System.Drawing.Size(175, 19)
        Me.chkOutputVariable.TabIndex = 4
        Me.chkOutputVariable.Text = "変数割付の編集を許可(出力)"
        Me.chkOutputVariable.UseVisualStyleBackColor = True
        '
        'rdoAllEditable
        '
        Me.rdoAllEditable.AutoSize = True
        Me.rdoAllEditable.Location = New System.Drawing.Point(8, 20)
        Me.rdoAllEditable.Name = "rdoAllEditable"
        Me.rdoAllEditable.Size = New System.Drawing.Size(102, 19)
        Me.rdoAllEditable.TabIndex = 3
        Me.rdoAllEditable.TabStop = True
        Me.rdoAllEditable.Text = "すべて編集許可"
        Me.rdoAllEditable.UseVisualStyleBackColor = True
        '
        'rdoNoEditable
        '
        Me.rdoNoEditable.AutoSize = True
        Me.rdoNoEditable.Location = New System.Drawing.Point(8, 40)
        Me.rdoNoEditable.Name = "rdoNoEditable"
        Me.rdoNoEditable.Size = New System.Drawing.Size(102, 19)
        Me.rdoNoEditable.TabIndex = 2
        Me.rdoNoEditable.TabStop = True
        Me.rdoNoEditable.Text = "すべて編集禁止"
        Me.rdoNoEditable.UseVisualStyleBackColor = True
        '
        'rdoSetEditableParam
        '
        Me.rdoSetEditableParam.AutoSize = True
        Me.rdoSetEditableParam.Location = New System.Drawing.Point(8, 60)
        Me.rdoSetEditableParam.Name = "rdoSetEditableParam"
        Me.rdoSetEditableParam.Size = New System.Drawing.Size(126, 19)
        Me.rdoSetEditableParam.TabIndex = 2
        Me.rdoSetEditableParam.TabStop = True
        Me.rdoSetEditableParam.Text = "パラメータ個別に指定"
        Me.rdoSetEditableParam.UseVisualStyleBackColor = True
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(176, 136)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(80, 32)
        Me.btnOk.TabIndex = 5
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(264, 136)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 32)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'ProcItemEditableForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(352, 175)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.grpAllEditable)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "ProcItemEditableForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "ProcItemEditableForm"
        Me.grpAllEditable.ResumeLayout(False)
        Me.grpAllEditable.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpAllEditable As System.Windows.Forms.GroupBox
    Friend WithEvents chkInputVariable As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutputVariable As System.Windows.Forms.CheckBox
    Friend WithEvents rdoAllEditable As System.Windows.Forms.RadioButton
    Friend WithEvents rdoNoEditable As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSetEditableParam As System.Windows.Forms.RadioButton
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
