Imports System.Windows.Forms

Namespace Control
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IntellisenseForm
    Inherits System.Windows.Forms.Form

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(IntellisenseForm))
        Me.lstWord = New System.Windows.Forms.ListBox()
        Me.imgItemIcon = New System.Windows.Forms.ImageList(Me.components)
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.SuspendLayout()
        '
        'lstWord
        '
        Me.lstWord.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstWord.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lstWord.FormattingEnabled = True
        Me.lstWord.ItemHeight = 15
        Me.lstWord.Items.AddRange(New Object() {"aaaaa", "bbbbb"})
        Me.lstWord.Location = New System.Drawing.Point(0, 0)
        Me.lstWord.Margin = New System.Windows.Forms.Padding(2)
        Me.lstWord.Name = "lstWord"
        Me.lstWord.Size = New System.Drawing.Size(212, 139)
        Me.lstWord.TabIndex = 0
        '
        'imgItemIcon
        '
        Me.imgItemIcon.ImageStream = CType(resources.GetObject("imgItemIcon.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imgItemIcon.TransparentColor = System.Drawing.Color.Transparent
        Me.imgItemIcon.Images.SetKeyName(0, "Code_16x.png")
        Me.imgItemIcon.Images.SetKeyName(1, "Type_16x.png")
        Me.imgItemIcon.Images.SetKeyName(2, "Class_yellow_16x.png")
        Me.imgItemIcon.Images.SetKeyName(3, "Method_purple_16x.png")
        '
        'ToolTip1
        '
        Me.ToolTip1.ShowAlways = True
        '
        'IntellisenseForm
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(212, 139)
        Me.ControlBox = False
        Me.Controls.Add(Me.lstWord)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "IntellisenseForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents lstWord As System.Windows.Forms.ListBox
    Friend WithEvents imgItemIcon As System.Windows.Forms.ImageList
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
End Namespace
