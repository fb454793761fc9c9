<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Dim ListViewItemsItem As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"0", "■", "■", "□", "", "", "", "", "", "", "", "", "", "", "", "", ""}, -1)
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.vsbPreview = New System.Windows.Forms.VScrollBar
        Me.pnlFooter = New System.Windows.Forms.Panel
        Me.lstParallelPreview = New System.Windows.Forms.ListView
        Me.colNo = New System.Windows.Forms.ColumnHeader
        Me.col15 = New System.Windows.Forms.ColumnHeader
        Me.col14 = New System.Windows.Forms.ColumnHeader
        Me.col13 = New System.Windows.Forms.ColumnHeader
        Me.col12 = New System.Windows.Forms.ColumnHeader
        Me.col11 = New System.Windows.Forms.ColumnHeader
        Me.col10 = New System.Windows.Forms.ColumnHeader
        Me.col9 = New System.Windows.Forms.ColumnHeader
        Me.col8 = New System.Windows.Forms.ColumnHeader
        Me.col7 = New System.Windows.Forms.ColumnHeader
        Me.col6 = New System.Windows.Forms.ColumnHeader
        Me.col5 = New System.Windows.Forms.ColumnHeader
        Me.col4 = New System.Windows.Forms.ColumnHeader
        Me.col3 = New System.Windows.Forms.ColumnHeader
        Me.col2 = New System.Windows.Forms.ColumnHeader
        Me.col1 = New System.Windows.Forms.ColumnHeader
        Me.col0 = New System.Windows.Forms.ColumnHeader
        Me.colDec = New System.Windows.Forms.ColumnHeader
        Me.colHex = New System.Windows.Forms.ColumnHeader
        Me.colBuffer = New System.Windows.Forms.ColumnHeader
        Me.pnlPreviewLeftMargin = New System.Windows.Forms.Panel
        Me.pnlPreviewRightMargin = New System.Windows.Forms.Panel
        Me.splPreviewDataRightMargin = New System.Windows.Forms.Splitter
        Me.splContainerNormal = New System.Windows.Forms.SplitContainer
        Me.splContainerNormal.Panel2.SuspendLayout()
        Me.splContainerNormal.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.ButtonWidth = 156
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Margin = New System.Windows.Forms.Padding(4)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 0
        '
        'vsbPreview
        '
        Me.vsbPreview.Dock = System.Windows.Forms.DockStyle.Right
        Me.vsbPreview.Location = New System.Drawing.Point(992, 0)
        Me.vsbPreview.Name = "vsbPreview"
        Me.vsbPreview.Size = New System.Drawing.Size(20, 242)
        Me.vsbPreview.TabIndex = 16
        '
        'pnlFooter
        '
        Me.pnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlFooter.Location = New System.Drawing.Point(11, 242)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(1001, 8)
        Me.pnlFooter.TabIndex = 0
        '
        'lstParallelPreview
        '
        Me.lstParallelPreview.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.colNo, Me.col15, Me.col14, Me.col13, Me.col12, Me.col11, Me.col10, Me.col9, Me.col8, Me.col7, Me.col6, Me.col5, Me.col4, Me.col3, Me.col2, Me.col1, Me.col0, Me.colDec, Me.colHex, Me.colBuffer})
        Me.lstParallelPreview.Dock = System.Windows.Forms.DockStyle.Fill
        Me.lstParallelPreview.Enabled = False
        Me.lstParallelPreview.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lstParallelPreview.FullRowSelect = True
        Me.lstParallelPreview.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lstParallelPreview.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItemsItem})
        Me.lstParallelPreview.Location = New System.Drawing.Point(11, 0)
        Me.lstParallelPreview.Name = "lstParallelPreview"
        Me.lstParallelPreview.Size = New System.Drawing.Size(1001, 250)
        Me.lstParallelPreview.TabIndex = 12
        Me.lstParallelPreview.UseCompatibleStateImageBehavior = False
        Me.lstParallelPreview.View = System.Windows.Forms.View.Details
        '
        'colNo
        '
        Me.colNo.Text = "出力回数"
        Me.colNo.Width = 140
        '
        'col15
        '
        Me.col15.Text = "15"
        Me.col15.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col15.Width = 26
        '
        'col14
        '
        Me.col14.Text = "14"
        Me.col14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col14.Width = 26
        '
        'col13
        '
        Me.col13.Text = "13"
        Me.col13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col13.Width = 26
        '
        'col12
        '
        Me.col12.Text = "12"
        Me.col12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col12.Width = 26
        '
        'col11
        '
        Me.col11.Text = "11"
        Me.col11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col11.Width = 26
        '
        'col10
        '
        Me.col10.Text = "10"
        Me.col10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col10.Width = 26
        '
        'col9
        '
        Me.col9.Text = "9"
        Me.col9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col9.Width = 26
        '
        'col8
        '
        Me.col8.Text = "8"
        Me.col8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col8.Width = 26
        '
        'col7
        '
        Me.col7.Text = "7"
        Me.col7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col7.Width = 26
        '
        'col6
        '
        Me.col6.Text = "6"
        Me.col6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col6.Width = 26
        '
        'col5
        '
        Me.col5.Text = "5"
        Me.col5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col5.Width = 26
        '
        'col4
        '
        Me.col4.Text = "4"
        Me.col4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col4.Width = 26
        '
        'col3
        '
        Me.col3.Text = "3"
        Me.col3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col3.Width = 26
        '
        'col2
        '
        Me.col2.Text = "2"
        Me.col2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col2.Width = 26
        '
        'col1
        '
        Me.col1.Text = "1"
        Me.col1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col1.Width = 26
        '
        'col0
        '
        Me.col0.Text = "0"
        Me.col0.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.col0.Width = 26
        '
        'colDec
        '
        Me.colDec.Text = "値(DEC)"
        Me.colDec.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colDec.Width = 110
        '
        'colHex
        '
        Me.colHex.Text = "値(HEX)"
        Me.colHex.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.colHex.Width = 110
        '
        'colBuffer
        '
        Me.colBuffer.Text = ""
        Me.colBuffer.Width = 215
        '
        'pnlPreviewLeftMargin
        '
        Me.pnlPreviewLeftMargin.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlPreviewLeftMargin.Location = New System.Drawing.Point(0, 0)
        Me.pnlPreviewLeftMargin.Name = "pnlPreviewLeftMargin"
        Me.pnlPreviewLeftMargin.Size = New System.Drawing.Size(11, 250)
        Me.pnlPreviewLeftMargin.TabIndex = 17
        '
        'pnlPreviewRightMargin
        '
        Me.pnlPreviewRightMargin.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlPreviewRightMargin.Location = New System.Drawing.Point(1012, 0)
        Me.pnlPreviewRightMargin.Name = "pnlPreviewRightMargin"
        Me.pnlPreviewRightMargin.Size = New System.Drawing.Size(7, 250)
        Me.pnlPreviewRightMargin.TabIndex = 18
        '
        'splPreviewDataRightMargin
        '
        Me.splPreviewDataRightMargin.Dock = System.Windows.Forms.DockStyle.Right
        Me.splPreviewDataRightMargin.Enabled = False
        Me.splPreviewDataRightMargin.Location = New System.Drawing.Point(1019, 0)
        Me.splPreviewDataRightMargin.Name = "splPreviewDataRightMargin"
        Me.splPreviewDataRightMargin.Size = New System.Drawing.Size(3, 250)
        Me.splPreviewDataRightMargin.TabIndex = 19
        Me.splPreviewDataRightMargin.TabStop = False
        '
        'splContainerNormal
        '
        Me.splContainerNormal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splContainerNormal.Location = New System.Drawing.Point(0, 0)
        Me.splContainerNormal.Name = "splContainerNormal"
        Me.splContainerNormal.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splContainerNormal.Panel2
        '
        Me.splContainerNormal.Panel2.Controls.Add(Me.vsbPreview)
        Me.splContainerNormal.Panel2.Controls.Add(Me.pnlFooter)
        Me.splContainerNormal.Panel2.Controls.Add(Me.lstParallelPreview)
        Me.splContainerNormal.Panel2.Controls.Add(Me.pnlPreviewLeftMargin)
        Me.splContainerNormal.Panel2.Controls.Add(Me.pnlPreviewRightMargin)
        Me.splContainerNormal.Panel2.Controls.Add(Me.splPreviewDataRightMargin)
        Me.splContainerNormal.Size = New System.Drawing.Size(1022, 743)
        Me.splContainerNormal.SplitterDistance = 489
        Me.splContainerNormal.TabIndex = 0
        '
        'NormalForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1022, 743)
        Me.ControlBox = False
        Me.Controls.Add(Me.splContainerNormal)
        Me.Controls.Add(Me.tsbNormal)
        Me.Name = "NormalForm"
        Me.splContainerNormal.Panel2.ResumeLayout(False)
        Me.splContainerNormal.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents pnlPreviewLeftMargin As System.Windows.Forms.Panel
    Friend WithEvents pnlPreviewRightMargin As System.Windows.Forms.Panel
    Friend WithEvents splPreviewDataRightMargin As System.Windows.Forms.Splitter
    Friend WithEvents lstParallelPreview As System.Windows.Forms.ListView
    Friend WithEvents colNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents col15 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col10 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col9 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col8 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col7 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col6 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col5 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents col0 As System.Windows.Forms.ColumnHeader
    Friend WithEvents vsbPreview As System.Windows.Forms.VScrollBar
    Friend WithEvents colDec As System.Windows.Forms.ColumnHeader
    Friend WithEvents colHex As System.Windows.Forms.ColumnHeader
    Friend WithEvents colBuffer As System.Windows.Forms.ColumnHeader
    Friend WithEvents pnlFooter As System.Windows.Forms.Panel
    Friend WithEvents splContainerNormal As System.Windows.Forms.SplitContainer
End Class
