<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExecuteBtn
    Inherits FZ_PanDA.FZ_PanDA_MDIBase

#Region "Dispose"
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
#End Region

#Region "Windows フォーム デザイナーで必要です。"
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    Friend WithEvents Button As AppFrameLib.Control.PressEffectButton
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button = New AppFrameLib.Control.PressEffectButton
        Me.SuspendLayout()
        '
        'Button
        '
        Me.Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button.Font = New System.Drawing.Font(ExecuteBtn.DefaultFontName, 28!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Button.GradientValue = 50
        Me.Button.Location = New System.Drawing.Point(0, 0)
        Me.Button.Name = "Button"
        Me.Button.PushColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.Button.Size = New System.Drawing.Size(116, 59)
        Me.Button.TabIndex = 3
        Me.Button.Text = "Button1"
        Me.Button.UseMnemonic = False
        Me.Button.UseVisualStyleBackColor = True
        '
        'ExecuteBtn
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(116, 59)
        Me.Controls.Add(Me.Button)
        Me.Name = "ExecuteBtn"
        Me.Text = "DispSetupBtn"
        Me.Controls.SetChildIndex(Me.Button, 0)
        Me.ResumeLayout(False)

    End Sub
#End Region

End Class
