<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UnitAvailabilityForm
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
        Me.pnlButtonArea = New DaltaRio.DrawGripPanel
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.chkInputVariable = New System.Windows.Forms.CheckBox
        Me.chkOutputVariable = New System.Windows.Forms.CheckBox
        Me.dgvMain = New ProcItemDialog.ParamAvailabilityGridView
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.rdoAllEditable = New System.Windows.Forms.RadioButton
        Me.rdoSetEditableParam = New System.Windows.Forms.RadioButton
        Me.grpSetEditableParam = New System.Windows.Forms.GroupBox
        Me.grpUnitEditable = New System.Windows.Forms.GroupBox
        Me.pnlSettingArea = New System.Windows.Forms.Panel
        Me.pnlButtonArea.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.grpSetEditableParam.SuspendLayout()
        Me.grpUnitEditable.SuspendLayout()
        Me.pnlSettingArea.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlButtonArea
        '
        Me.pnlButtonArea.Controls.Add(Me.btnOk)
        Me.pnlButtonArea.Controls.Add(Me.btnCancel)
        Me.pnlButtonArea.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlButtonArea.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.pnlButtonArea.Location = New System.Drawing.Point(0, 482)
        Me.pnlButtonArea.Name = "pnlButtonArea"
        Me.pnlButtonArea.Size = New System.Drawing.Size(584, 59)
        Me.pnlButtonArea.TabIndex = 6
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnOk.Location = New System.Drawing.Point(406, 8)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(80, 40)
        Me.btnOk.TabIndex = 0
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.btnCancel.Location = New System.Drawing.Point(494, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'chkInputVariable
        '
        Me.chkInputVariable.AutoSize = True
        Me.chkInputVariable.Location = New System.Drawing.Point(8, 8)
        Me.chkInputVariable.Name = "chkInputVariable"
        Me.chkInputVariable.Size = New System.Drawing.Size(175, 19)
        Me.chkInputVariable.TabIndex = 0
        Me.chkInputVariable.Text = "変数割付の編集を許可(入力)"
        Me.chkInputVariable.UseVisualStyleBackColor = True
        '
        'chkOutputVariable
        '
        Me.chkOutputVariable.AutoSize = True
        Me.chkOutputVariable.Location = New System.Drawing.Point(8, 32)
        Me.chkOutputVariable.Name = "chkOutputVariable"
        Me.chkOutputVariable.Size = New System.Drawing.Size(175, 19)
        Me.chkOutputVariable.TabIndex = 0
        Me.chkOutputVariable.Text = "変数割付の編集を許可(出力)"
        Me.chkOutputVariable.UseVisualStyleBackColor = True
        '
        'dgvMain
        '
        Me.dgvMain.DataTable = Nothing
        Me.dgvMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgvMain.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dgvMain.Location = New System.Drawing.Point(3, 19)
        Me.dgvMain.Name = "dgvMain"
        Me.dgvMain.Size = New System.Drawing.Size(570, 325)
        Me.dgvMain.TabIndex = 7
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkInputVariable)
        Me.Panel1.Controls.Add(Me.chkOutputVariable)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel1.Location = New System.Drawing.Point(3, 344)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(570, 55)
        Me.Panel1.TabIndex = 8
        '
        'rdoAllEditable
        '
        Me.rdoAllEditable.AutoSize = True
        Me.rdoAllEditable.Location = New System.Drawing.Point(8, 24)
        Me.rdoAllEditable.Name = "rdoAllEditable"
        Me.rdoAllEditable.Size = New System.Drawing.Size(102, 19)
        Me.rdoAllEditable.TabIndex = 1
        Me.rdoAllEditable.TabStop = True
        Me.rdoAllEditable.Text = "すべて編集許可"
        Me.rdoAllEditable.UseVisualStyleBackColor = True
        '
        'rdoSetEditableParam
        '
        Me.rdoSetEditableParam.AutoSize = True
        Me.rdoSetEditableParam.Location = New System.Drawing.Point(8, 48)
        Me.rdoSetEditableParam.Name = "rdoSetEditableParam"
        Me.rdoSetEditableParam.Size = New System.Drawing.Size(126, 19)
        Me.rdoSetEditableParam.TabIndex = 1
        Me.rdoSetEditableParam.TabStop = True
        Me.rdoSetEditableParam.Text = "パラメータ個別に指定"
        Me.rdoSetEditableParam.UseVisualStyleBackColor = True
        '
        'grpSetEditableParam
        '
        Me.grpSetEditableParam.Controls.Add(Me.dgvMain)
        Me.grpSetEditableParam.Controls.Add(Me.Panel1)
        Me.grpSetEditableParam.Dock = System.Windows.Forms.DockStyle.Fill
        Me.grpSetEditableParam.Location = New System.Drawing.Point(4, 80)
        Me.grpSetEditableParam.Name = "grpSetEditableParam"
        Me.grpSetEditableParam.Size = New System.Drawing.Size(576, 402)
        Me.grpSetEditableParam.TabIndex = 2
        Me.grpSetEditableParam.TabStop = False
        Me.grpSetEditableParam.Text = "個別指定"
        '
        'grpUnitEditable
        '
        Me.grpUnitEditable.Controls.Add(Me.rdoAllEditable)
        Me.grpUnitEditable.Controls.Add(Me.rdoSetEditableParam)
        Me.grpUnitEditable.Dock = System.Windows.Forms.DockStyle.Top
        Me.grpUnitEditable.Location = New System.Drawing.Point(4, 4)
        Me.grpUnitEditable.Name = "grpUnitEditable"
        Me.grpUnitEditable.Size = New System.Drawing.Size(576, 76)
        Me.grpUnitEditable.TabIndex = 2
        Me.grpUnitEditable.TabStop = False
        Me.grpUnitEditable.Text = "編集許可設定"
        '
        'pnlSettingArea
        '
        Me.pnlSettingArea.Controls.Add(Me.grpSetEditableParam)
        Me.pnlSettingArea.Controls.Add(Me.grpUnitEditable)
        Me.pnlSettingArea.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlSettingArea.Location = New System.Drawing.Point(0, 0)
        Me.pnlSettingArea.Name = "pnlSettingArea"
        Me.pnlSettingArea.Padding = New System.Windows.Forms.Padding(4, 4, 4, 0)
        Me.pnlSettingArea.Size = New System.Drawing.Size(584, 482)
        Me.pnlSettingArea.TabIndex = 1
        '
        'UnitAvailabilityForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(584, 541)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlSettingArea)
        Me.Controls.Add(Me.pnlButtonArea)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.Name = "UnitAvailabilityForm"
        Me.Text = "UnitAvailabilityView"
        Me.pnlButtonArea.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.grpSetEditableParam.ResumeLayout(False)
        Me.grpUnitEditable.ResumeLayout(False)
        Me.grpUnitEditable.PerformLayout()
        Me.pnlSettingArea.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlButtonArea As DaltaRio.DrawGripPanel
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents dgvMain As ProcItemDialog.ParamAvailabilityGridView
    Friend WithEvents chkInputVariable As System.Windows.Forms.CheckBox
    Friend WithEvents chkOutputVariable As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents rdoSetEditableParam As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAllEditable As System.Windows.Forms.RadioButton
    Friend WithEvents grpSetEditableParam As System.Windows.Forms.GroupBox
    Friend WithEvents grpUnitEditable As System.Windows.Forms.GroupBox
    Friend WithEvents pnlSettingArea As System.Windows.Forms.Panel
End Class
