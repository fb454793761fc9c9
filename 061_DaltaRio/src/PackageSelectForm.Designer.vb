<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PackageSelectForm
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
        Me.lstPackage = New System.Windows.Forms.ListView
        Me.colPackageName = New System.Windows.Forms.ColumnHeader
        Me.lblPass = New System.Windows.Forms.Label
        Me.txtPassword = New System.Windows.Forms.MaskedTextBox
        Me.btnOk = New System.Windows.Forms.Button
        Me.btnCancel = New System.Windows.Forms.Button
        Me.lblPackage = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lstPackage
        '
        Me.lstPackage.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colPackageName})
        Me.lstPackage.HideSelection = False
        Me.lstPackage.Location = New System.Drawing.Point(8, 32)
        Me.lstPackage.MultiSelect = False
        Me.lstPackage.Name = "lstPackage"
        Me.lstPackage.Size = New System.Drawing.Size(512, 200)
        Me.lstPackage.TabIndex = 0
        Me.lstPackage.UseCompatibleStateImageBehavior = False
        Me.lstPackage.View = System.Windows.Forms.View.Details
        '
        'colPackageName
        '
        Me.colPackageName.Width = 240
        '
        'lblPass
        '
        Me.lblPass.AutoSize = True
        Me.lblPass.Location = New System.Drawing.Point(8, 248)
        Me.lblPass.Name = "lblPass"
        Me.lblPass.Size = New System.Drawing.Size(62, 15)
        Me.lblPass.TabIndex = 1
        Me.lblPass.Text = "Password"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(8, 264)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(512, 23)
        Me.txtPassword.TabIndex = 2
        '
        'btnOk
        '
        Me.btnOk.Location = New System.Drawing.Point(352, 296)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(80, 40)
        Me.btnOk.TabIndex = 3
        Me.btnOk.Text = "Button1"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(440, 296)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Button1"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblPackage
        '
        Me.lblPackage.AutoSize = True
        Me.lblPackage.Location = New System.Drawing.Point(8, 8)
        Me.lblPackage.Name = "lblPackage"
        Me.lblPackage.Size = New System.Drawing.Size(41, 15)
        Me.lblPackage.TabIndex = 1
        Me.lblPackage.Text = "select"
        '
        'PackageSelectForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(528, 345)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOk)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.lblPackage)
        Me.Controls.Add(Me.lblPass)
        Me.Controls.Add(Me.lstPackage)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Name = "PackageSelectForm"
        Me.Text = "PackageSelectForm"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lstPackage As System.Windows.Forms.ListView
    Friend WithEvents colPackageName As System.Windows.Forms.ColumnHeader
    Friend WithEvents lblPass As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.MaskedTextBox
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblPackage As System.Windows.Forms.Label
End Class
