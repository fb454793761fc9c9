<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IPAddressTextBox
    Inherits System.Windows.Forms.UserControl

    'UserControl overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.txtPart1 = New System.Windows.Forms.TextBox()
        Me.txtPart2 = New System.Windows.Forms.TextBox()
        Me.txtPart3 = New System.Windows.Forms.TextBox()
        Me.txtPart4 = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'txtPart1
        '
        Me.txtPart1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPart1.Location = New System.Drawing.Point(0, 0)
        Me.txtPart1.MaxLength = 3
        Me.txtPart1.Name = "txtPart1"
        Me.txtPart1.Size = New System.Drawing.Size(40, 19)
        Me.txtPart1.TabIndex = 0
        Me.txtPart1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPart2
        '
        Me.txtPart2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPart2.Location = New System.Drawing.Point(46, 0)
        Me.txtPart2.MaxLength = 3
        Me.txtPart2.Name = "txtPart2"
        Me.txtPart2.Size = New System.Drawing.Size(40, 19)
        Me.txtPart2.TabIndex = 1
        Me.txtPart2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPart3
        '
        Me.txtPart3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPart3.Location = New System.Drawing.Point(92, 0)
        Me.txtPart3.MaxLength = 3
        Me.txtPart3.Name = "txtPart3"
        Me.txtPart3.Size = New System.Drawing.Size(40, 19)
        Me.txtPart3.TabIndex = 2
        Me.txtPart3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPart4
        '
        Me.txtPart4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txtPart4.Location = New System.Drawing.Point(138, 0)
        Me.txtPart4.MaxLength = 3
        Me.txtPart4.Name = "txtPart4"
        Me.txtPart4.Size = New System.Drawing.Size(40, 19)
        Me.txtPart4.TabIndex = 3
        Me.txtPart4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'IPAddressTextBox
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.txtPart4)
        Me.Controls.Add(Me.txtPart3)
        Me.Controls.Add(Me.txtPart2)
        Me.Controls.Add(Me.txtPart1)
        Me.Name = "IPAddressTextBox"
        Me.Size = New System.Drawing.Size(178, 19)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtPart1 As System.Windows.Forms.TextBox
    Friend WithEvents txtPart2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPart3 As System.Windows.Forms.TextBox
    Friend WithEvents txtPart4 As System.Windows.Forms.TextBox

End Class
