<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DataGrid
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
        Me.components = New System.ComponentModel.Container()
        Me.gridMain = New System.Windows.Forms.DataGridView()
        Me.tmRunKeyboard = New System.Windows.Forms.Timer(Me.components)
        CType(Me.gridMain, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gridMain
        '
        Me.gridMain.AllowUserToAddRows = False
        Me.gridMain.AllowUserToDeleteRows = False
        Me.gridMain.AllowUserToResizeColumns = False
        Me.gridMain.AllowUserToResizeRows = False
        Me.gridMain.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gridMain.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.DisableResizing
        Me.gridMain.ColumnHeadersVisible = False
        Me.gridMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.gridMain.Location = New System.Drawing.Point(0, 0)
        Me.gridMain.MultiSelect = False
        Me.gridMain.Name = "gridMain"
        Me.gridMain.RowHeadersVisible = False
        Me.gridMain.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.gridMain.RowTemplate.Height = 21
        Me.gridMain.Size = New System.Drawing.Size(445, 326)
        Me.gridMain.TabIndex = 3
        '
        'tmRunKeyboard
        '
        Me.tmRunKeyboard.Interval = 500
        '
        'DataGrid
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(445, 326)
        Me.Controls.Add(Me.gridMain)
        Me.Location = New System.Drawing.Point(0, 0)
        Me.Name = "DataGrid"
        Me.Text = "MDI_DataGrid"
        Me.Controls.SetChildIndex(Me.gridMain, 0)
        CType(Me.gridMain, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents gridMain As System.Windows.Forms.DataGridView
    Friend WithEvents tmRunKeyboard As System.Windows.Forms.Timer
End Class
