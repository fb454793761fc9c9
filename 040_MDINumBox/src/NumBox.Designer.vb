<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NumBox
    Inherits FZ_PanDA.FZ_PanDA_MDIBase

    '*******************************************************************************************************
    '*******************************************************************************************************
    '***　　　　　　　　　　　　ここから下の行は追加または変更を行わないでください。　　　　　　　　　　　***
    '***　　　　　　　　　　次の行以降に各種定型コードを記述すること。　　　　　　　　　　　　　　　　　　　***
    '*******************************************************************************************************
    '*******************************************************************************************************

    Friend WithEvents NumericBox As FZ_CustomControl.NumericBox

    Private components As System.ComponentModel.IContainer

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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.NumericBox = New FZ_CustomControl.NumericBox
        Me.SuspendLayout()
        '
        'NumericBox
        '
        Me.NumericBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.NumericBox.BackColor = System.Drawing.Color.White
        Me.NumericBox.DataIdent = ""
        Me.NumericBox.DataType = FZ_CustomControl.DATATYPE.None
        Me.NumericBox.DecimalDigits = 4
        Me.NumericBox.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.NumericBox.ForeColor = System.Drawing.Color.Black
        Me.NumericBox.Location = New System.Drawing.Point(12, 12)
        Me.NumericBox.MaxValue = 9999999.999R
        Me.NumericBox.Measurement = 0
        Me.NumericBox.MinValue = -9999999.999R
        Me.NumericBox.Name = "NumericBox"
        Me.NumericBox.RefreshWindow = Nothing
        Me.NumericBox.Size = New System.Drawing.Size(245, 20)
        Me.NumericBox.StopChangeEvent = True
        Me.NumericBox.TabIndex = 3
        Me.NumericBox.Text = "NumericBox1"
        Me.NumericBox.TextIdent = ""
        Me.NumericBox.TransparentBackground = False
        Me.NumericBox.UnitNo = -1
        Me.NumericBox.Value = 0
        '
        'NumBox
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(269, 84)
        Me.Controls.Add(Me.NumericBox)
        Me.Name = "NumBox"
        Me.Text = "NumBox"
        Me.Controls.SetChildIndex(Me.NumericBox, 0)
        Me.ResumeLayout(False)

    End Sub

    '*******************************************************************************************************
    '*******************************************************************************************************
    '***　　　　　　　　　　　　ここから上の行は追加または変更を行わないでください。　　　　　　　　　　　***
    '***　　　　　　　　　　前の行以前に各種定型コードを記述すること。　　　　　　　　　　　　　　　　　　　***
    '*******************************************************************************************************
    '*******************************************************************************************************

End Class
