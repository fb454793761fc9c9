<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class addAccessPoint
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
        Me.Labl_DispName = New System.Windows.Forms.Label
        Me.Label_Ident = New System.Windows.Forms.Label
        Me.Label_Pass = New System.Windows.Forms.Label
        Me.InputDispName = New FZ_CustomControl.SoftKeyboard2
        Me.InputIndent = New FZ_CustomControl.SoftKeyboard2
        Me.TextPass = New System.Windows.Forms.TextBox
        Me.btnFolder = New System.Windows.Forms.Button
        Me.btnOK = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Labl_DispName
        '
        Me.Labl_DispName.AutoSize = True
        Me.Labl_DispName.Location = New System.Drawing.Point(25, 5)
        Me.Labl_DispName.Name = "Labl_DispName"
        Me.Labl_DispName.Size = New System.Drawing.Size(41, 12)
        Me.Labl_DispName.TabIndex = 0
        Me.Labl_DispName.Text = "表示名"
        '
        'Label_Ident
        '
        Me.Label_Ident.AutoSize = True
        Me.Label_Ident.Location = New System.Drawing.Point(25, 8)
        Me.Label_Ident.Name = "Label_Ident"
        Me.Label_Ident.Size = New System.Drawing.Size(41, 12)
        Me.Label_Ident.TabIndex = 1
        Me.Label_Ident.Text = "識別名"
        '
        'Label_Pass
        '
        Me.Label_Pass.AutoSize = True
        Me.Label_Pass.Location = New System.Drawing.Point(25, 49)
        Me.Label_Pass.Name = "Label_Pass"
        Me.Label_Pass.Size = New System.Drawing.Size(48, 12)
        Me.Label_Pass.TabIndex = 2
        Me.Label_Pass.Text = "絶対パス"
        '
        'InputDispName
        '
        Me.InputDispName.BackColor = System.Drawing.SystemColors.Control
        Me.InputDispName.Caption = " "
        Me.InputDispName.DataIdent = ""
        Me.InputDispName.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.InputDispName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InputDispName.ForFileName = False
        Me.InputDispName.JapaneseEnabled = True
        Me.InputDispName.Location = New System.Drawing.Point(25, 20)
        Me.InputDispName.MaxLength = 255
        Me.InputDispName.MinLength = 0
        Me.InputDispName.MultiLine = False
        Me.InputDispName.Name = "InputDispName"
        Me.InputDispName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.InputDispName.ReadOnly = False
        Me.InputDispName.RefreshWindow = Nothing
        Me.InputDispName.Size = New System.Drawing.Size(259, 20)
        Me.InputDispName.StopChangeEvent = True
        Me.InputDispName.TabIndex = 3
        Me.InputDispName.TabStop = False
        Me.InputDispName.Text = "SoftKeyboard21"
        Me.InputDispName.TextIdent = ""
        Me.InputDispName.TextIdentCaption = ""
        Me.InputDispName.TextString = ""
        Me.InputDispName.TransparentBackground = True
        Me.InputDispName.UnitNo = -1
        Me.InputDispName.WordWrap = True
        '
        'InputIndent
        '
        Me.InputIndent.BackColor = System.Drawing.SystemColors.Control
        Me.InputIndent.Caption = " "
        Me.InputIndent.DataIdent = ""
        Me.InputIndent.DataType = FZ_CustomControl.DATATYPE.TEXT
        Me.InputIndent.Dock = System.Windows.Forms.DockStyle.Fill
        Me.InputIndent.ForFileName = False
        Me.InputIndent.JapaneseEnabled = True
        Me.InputIndent.Location = New System.Drawing.Point(25, 25)
        Me.InputIndent.Margin = New System.Windows.Forms.Padding(3, 0, 3, 3)
        Me.InputIndent.MaxLength = 255
        Me.InputIndent.MinLength = 0
        Me.InputIndent.MultiLine = False
        Me.InputIndent.Name = "InputIndent"
        Me.InputIndent.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.InputIndent.ReadOnly = False
        Me.InputIndent.RefreshWindow = Nothing
        Me.InputIndent.Size = New System.Drawing.Size(259, 20)
        Me.InputIndent.StopChangeEvent = True
        Me.InputIndent.TabIndex = 4
        Me.InputIndent.TabStop = False
        Me.InputIndent.Text = "SoftKeyboard22"
        Me.InputIndent.TextIdent = ""
        Me.InputIndent.TextIdentCaption = ""
        Me.InputIndent.TextString = ""
        Me.InputIndent.TransparentBackground = True
        Me.InputIndent.UnitNo = -1
        Me.InputIndent.WordWrap = True
        '
        'TextPass
        '
        Me.TextPass.BackColor = System.Drawing.Color.White
        Me.TextPass.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TextPass.Location = New System.Drawing.Point(25, 20)
        Me.TextPass.Name = "TextPass"
        Me.TextPass.ReadOnly = True
        Me.TextPass.Size = New System.Drawing.Size(409, 19)
        Me.TextPass.TabIndex = 5
        '
        'btnFolder
        '
        Me.btnFolder.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFolder.Location = New System.Drawing.Point(437, 20)
        Me.btnFolder.Name = "btnFolder"
        Me.btnFolder.Size = New System.Drawing.Size(37, 20)
        Me.btnFolder.TabIndex = 6
        Me.btnFolder.Text = "・・・"
        Me.btnFolder.UseVisualStyleBackColor = True
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.Location = New System.Drawing.Point(306, 127)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.TabIndex = 7
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(392, 127)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.TabIndex = 8
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.InputIndent)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Padding = New System.Windows.Forms.Padding(25, 25, 200, 0)
        Me.Panel1.Size = New System.Drawing.Size(484, 46)
        Me.Panel1.TabIndex = 9
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.TextPass)
        Me.Panel2.Controls.Add(Me.btnFolder)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel2.Location = New System.Drawing.Point(0, 46)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(25, 20, 50, 0)
        Me.Panel2.Size = New System.Drawing.Size(484, 40)
        Me.Panel2.TabIndex = 10
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.InputDispName)
        Me.Panel3.Controls.Add(Me.Labl_DispName)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel3.Location = New System.Drawing.Point(0, 86)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Padding = New System.Windows.Forms.Padding(25, 20, 200, 0)
        Me.Panel3.Size = New System.Drawing.Size(484, 45)
        Me.Panel3.TabIndex = 11
        '
        'addAccessPoint
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(484, 171)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.Label_Pass)
        Me.Controls.Add(Me.Label_Ident)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(500, 210)
        Me.Name = "addAccessPoint"
        Me.Text = "アクセスフォルダ追加"
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Labl_DispName As System.Windows.Forms.Label
    Friend WithEvents Label_Ident As System.Windows.Forms.Label
    Friend WithEvents Label_Pass As System.Windows.Forms.Label
    Friend WithEvents InputDispName As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents InputIndent As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents TextPass As System.Windows.Forms.TextBox
    Friend WithEvents btnFolder As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
End Class
