<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SceneGroupSwitchForm
    Inherits FZ_FormBase.FZ_FormBase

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
        Me.cmbSceneGroup = New FZ_CustomControl.SceneGroupComboBox()
        Me.lblSceneGroup = New FZ_CustomControl.LabelEx()
        Me.chkSaveSceneGroup = New System.Windows.Forms.CheckBox()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'cmbSceneGroup
        '
        Me.cmbSceneGroup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSceneGroup.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmbSceneGroup.Location = New System.Drawing.Point(128, 8)
        Me.cmbSceneGroup.Name = "cmbSceneGroup"
        Me.cmbSceneGroup.SceneGroupNo = -1
        Me.cmbSceneGroup.Size = New System.Drawing.Size(288, 23)
        Me.cmbSceneGroup.TabIndex = 8
        '
        'lblSceneGroup
        '
        Me.lblSceneGroup.BackColor = System.Drawing.SystemColors.Control
        Me.lblSceneGroup.DataIdent = ""
        Me.lblSceneGroup.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblSceneGroup.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblSceneGroup.Location = New System.Drawing.Point(8, 8)
        Me.lblSceneGroup.Name = "lblSceneGroup"
        Me.lblSceneGroup.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSceneGroup.RefreshWindow = Nothing
        Me.lblSceneGroup.Size = New System.Drawing.Size(120, 22)
        Me.lblSceneGroup.StopChangeEvent = True
        Me.lblSceneGroup.TabIndex = 12
        Me.lblSceneGroup.Text = "Scene group:"
        Me.lblSceneGroup.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSceneGroup.TextIdent = ""
        Me.lblSceneGroup.TransparentBackground = True
        Me.lblSceneGroup.UnitNo = -1
        '
        'chkSaveSceneGroup
        '
        Me.chkSaveSceneGroup.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.chkSaveSceneGroup.Location = New System.Drawing.Point(8, 40)
        Me.chkSaveSceneGroup.Name = "chkSaveSceneGroup"
        Me.chkSaveSceneGroup.Size = New System.Drawing.Size(320, 21)
        Me.chkSaveSceneGroup.TabIndex = 14
        Me.chkSaveSceneGroup.Text = "SceneGroupSave"
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnOK.Location = New System.Drawing.Point(248, 73)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.TabIndex = 15
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(336, 73)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.TabIndex = 16
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'SceneGroupSwitchForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(425, 122)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.chkSaveSceneGroup)
        Me.Controls.Add(Me.cmbSceneGroup)
        Me.Controls.Add(Me.lblSceneGroup)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "SceneGroupSwitchForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Scene group switch"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbSceneGroup As FZ_CustomControl.SceneGroupComboBox
    Friend WithEvents lblSceneGroup As FZ_CustomControl.LabelEx
    Friend WithEvents chkSaveSceneGroup As System.Windows.Forms.CheckBox
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
