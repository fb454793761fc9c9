<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class RegImageLoadConfirmForm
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpTypeSelect = New System.Windows.Forms.GroupBox
        Me.skbSubDirName = New FZ_CustomControl.SoftKeyboard2
        Me.rdoRename = New System.Windows.Forms.RadioButton
        Me.rdoOverwrite = New System.Windows.Forms.RadioButton
        Me.lblMessage0 = New System.Windows.Forms.Label
        Me.btnContinue = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.grpTypeSelect.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grpTypeSelect
        '
        Me.grpTypeSelect.Controls.Add(Me.skbSubDirName)
        Me.grpTypeSelect.Controls.Add(Me.rdoRename)
        Me.grpTypeSelect.Controls.Add(Me.rdoOverwrite)
        Me.grpTypeSelect.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.grpTypeSelect.Location = New System.Drawing.Point(8, 48)
        Me.grpTypeSelect.Name = "grpTypeSelect"
        Me.grpTypeSelect.Size = New System.Drawing.Size(616, 80)
        Me.grpTypeSelect.TabIndex = 1
        Me.grpTypeSelect.TabStop = False
        Me.grpTypeSelect.Text = "読み込み方法の選択"
        '
        'skbSubDirName
        '
        Me.skbSubDirName.BackColor = System.Drawing.SystemColors.Control
        Me.skbSubDirName.Caption = " "
        Me.skbSubDirName.DataIdent = ""
        Me.skbSubDirName.DataType = FZ_CustomControl.DATATYPE.[NULL]
        Me.skbSubDirName.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.skbSubDirName.ForFileName = False
        Me.skbSubDirName.JapaneseEnabled = True
        Me.skbSubDirName.Location = New System.Drawing.Point(232, 48)
        Me.skbSubDirName.MaxLength = 128
        Me.skbSubDirName.MinLength = 0
        Me.skbSubDirName.MultiLine = False
        Me.skbSubDirName.Name = "skbSubDirName"
        Me.skbSubDirName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbSubDirName.ReadOnly = False
        Me.skbSubDirName.RefreshWindow = Nothing
        Me.skbSubDirName.Size = New System.Drawing.Size(340, 20)
        Me.skbSubDirName.StopChangeEvent = True
        Me.skbSubDirName.TabIndex = 3
        Me.skbSubDirName.TabStop = False
        Me.skbSubDirName.Text = "SoftKeyboard21"
        Me.skbSubDirName.TextIdent = ""
        Me.skbSubDirName.TextIdentCaption = ""
        Me.skbSubDirName.TextString = ""
        Me.skbSubDirName.TransparentBackground = True
        Me.skbSubDirName.UnitNo = -1
        Me.skbSubDirName.WordWrap = True
        '
        'rdoRename
        '
        Me.rdoRename.AutoSize = True
        Me.rdoRename.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.rdoRename.Location = New System.Drawing.Point(16, 48)
        Me.rdoRename.Name = "rdoRename"
        Me.rdoRename.Size = New System.Drawing.Size(145, 19)
        Me.rdoRename.TabIndex = 2
        Me.rdoRename.TabStop = True
        Me.rdoRename.Text = "名前を変更して読み込む"
        Me.rdoRename.UseVisualStyleBackColor = True
        '
        'rdoOverwrite
        '
        Me.rdoOverwrite.AutoSize = True
        Me.rdoOverwrite.Checked = True
        Me.rdoOverwrite.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.rdoOverwrite.Location = New System.Drawing.Point(16, 24)
        Me.rdoOverwrite.Name = "rdoOverwrite"
        Me.rdoOverwrite.Size = New System.Drawing.Size(77, 19)
        Me.rdoOverwrite.TabIndex = 2
        Me.rdoOverwrite.TabStop = True
        Me.rdoOverwrite.Text = "上書きする"
        Me.rdoOverwrite.UseVisualStyleBackColor = True
        '
        'lblMessage0
        '
        Me.lblMessage0.AutoSize = True
        Me.lblMessage0.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.lblMessage0.Location = New System.Drawing.Point(8, 8)
        Me.lblMessage0.Name = "lblMessage0"
        Me.lblMessage0.Size = New System.Drawing.Size(435, 30)
        Me.lblMessage0.TabIndex = 2
        Me.lblMessage0.Text = "既に同名の登録画像フォルダが存在します。登録画像の読み込み方法を選択してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "キャンセルするとシ" & _
            "ーンのみ読み込まれます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'btnContinue
        '
        Me.btnContinue.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnContinue.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnContinue.Location = New System.Drawing.Point(457, 273)
        Me.btnContinue.Name = "btnContinue"
        Me.btnContinue.Size = New System.Drawing.Size(80, 40)
        Me.btnContinue.TabIndex = 3
        Me.btnContinue.Text = "Continue"
        Me.btnContinue.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.btnCancel.Location = New System.Drawing.Point(545, 273)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = Global.DaltaRio.My.Resources.Resources.loadType3
        Me.PictureBox1.Location = New System.Drawing.Point(8, 136)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(616, 128)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox1.TabIndex = 0
        Me.PictureBox1.TabStop = False
        '
        'RegImageLoadConfirmForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(633, 323)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnContinue)
        Me.Controls.Add(Me.lblMessage0)
        Me.Controls.Add(Me.grpTypeSelect)
        Me.Controls.Add(Me.PictureBox1)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "RegImageLoadConfirmForm"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "上書き確認"
        Me.grpTypeSelect.ResumeLayout(False)
        Me.grpTypeSelect.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents grpTypeSelect As System.Windows.Forms.GroupBox
    Friend WithEvents rdoRename As System.Windows.Forms.RadioButton
    Friend WithEvents rdoOverwrite As System.Windows.Forms.RadioButton
    Friend WithEvents lblMessage0 As System.Windows.Forms.Label
    Friend WithEvents btnContinue As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents skbSubDirName As FZ_CustomControl.SoftKeyboard2
End Class
