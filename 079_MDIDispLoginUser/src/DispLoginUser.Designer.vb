<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DispLoginUser
    Inherits FZ_PanDA.FZ_PanDA_MDIBase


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
        Me.pnlIcon = New System.Windows.Forms.Panel
        Me.lblUserName = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'pnlIcon
        '
        Me.pnlIcon.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlIcon.BackColor = System.Drawing.Color.Teal
        Me.pnlIcon.BackgroundImage = Global.MDI_DispLoginUser.My.Resources.Resources.Logout
        Me.pnlIcon.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.pnlIcon.Location = New System.Drawing.Point(381, 0)
        Me.pnlIcon.Margin = New System.Windows.Forms.Padding(0)
        Me.pnlIcon.Name = "pnlIcon"
        Me.pnlIcon.Size = New System.Drawing.Size(64, 64)
        Me.pnlIcon.TabIndex = 3
        '
        'lblUserName
        '
        Me.lblUserName.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lblUserName.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserName.Location = New System.Drawing.Point(0, 0)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(445, 67)
        Me.lblUserName.TabIndex = 4
        Me.lblUserName.Text = "Label1"
        Me.lblUserName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblUserName.UseMnemonic = False
        '
        'DispLoginUser
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(445, 67)
        Me.Controls.Add(Me.pnlIcon)
        Me.Controls.Add(Me.lblUserName)
        Me.Name = "DispLoginUser"
        Me.Text = "MDI_DispLoginUser"
        Me.Controls.SetChildIndex(Me.lblUserName, 0)
        Me.Controls.SetChildIndex(Me.pnlIcon, 0)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlIcon As System.Windows.Forms.Panel
    Friend WithEvents lblUserName As System.Windows.Forms.Label

End Class
