Option Strict On

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DispSetupBtn
    Inherits FZ_PanDA.FZ_PanDA_MDIBase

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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button = New AppFrameLib.Control.PressEffectButton
        Me.SuspendLayout()
        '
        'Button
        '
        Me.Button.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Button.Font = New System.Drawing.Font(DefaultFontName, 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Button.GradientValue = 50
        Me.Button.Location = New System.Drawing.Point(0, 0)
        Me.Button.Name = "Button"
        Me.Button.PushColor = System.Drawing.Color.FromArgb(CType(CType(150, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(20, Byte), Integer))
        Me.Button.Size = New System.Drawing.Size(116, 59)
        Me.Button.TabIndex = 3
        Me.Button.Text = "Button"
        Me.Button.UseMnemonic = False
        Me.Button.UseVisualStyleBackColor = True
        '
        'DispSetupBtn
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(116, 59)
        Me.Controls.Add(Me.Button)
        Me.Name = "DispSetupBtn"
        Me.Text = "DispSetupBtn"
        Me.Controls.SetChildIndex(Me.Button, 0)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Button As AppFrameLib.Control.PressEffectButton

End Class
