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
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.btnOutputSelect = New FZ_CustomControl.ImageButton
        Me.vsbPreview = New System.Windows.Forms.VScrollBar
        Me.splPreviewDataRightMargin = New System.Windows.Forms.Splitter
        Me.pnlPreviewRightMargin = New System.Windows.Forms.Panel
        Me.txtPreviewData = New FZ_CustomControl.TextBoxEx
        Me.splPreviewAddressData = New System.Windows.Forms.Splitter
        Me.txtPreviewAddress = New FZ_CustomControl.TextBoxEx
        Me.splPreviewLeftMarginAddress = New System.Windows.Forms.Splitter
        Me.pnlPreviewLeftMargin = New System.Windows.Forms.Panel
        Me.pnlFooter = New System.Windows.Forms.Panel
        Me.pnlHeader = New System.Windows.Forms.Panel
        Me.splContainerNormal = New System.Windows.Forms.SplitContainer
        Me.pnlHeader.SuspendLayout()
        Me.splContainerNormal.Panel2.SuspendLayout()
        Me.splContainerNormal.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.ButtonWidth = 162
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 0
        '
        'btnOutputSelect
        '
        Me.btnOutputSelect.BorderColor = System.Drawing.Color.Empty
        Me.btnOutputSelect.ButtonStyle = FZ_CustomControl.ButtonStyle.OnOff
        Me.btnOutputSelect.DataIdent = "XXXX"
        Me.btnOutputSelect.DataType = FZ_CustomControl.DATATYPE.FL_INTEGER
        Me.btnOutputSelect.DropDownMenu = Nothing
        Me.btnOutputSelect.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOutputSelect.Icon = Nothing
        Me.btnOutputSelect.IconDisabled = Nothing
        Me.btnOutputSelect.ImageDisabled = Nothing
        Me.btnOutputSelect.ImageEnabledOFF = Nothing
        Me.btnOutputSelect.ImageEnabledON = Nothing
        Me.btnOutputSelect.Location = New System.Drawing.Point(16, 8)
        Me.btnOutputSelect.Name = "btnOutputSelect"
        Me.btnOutputSelect.RefreshWindow = Nothing
        Me.btnOutputSelect.Size = New System.Drawing.Size(80, 24)
        Me.btnOutputSelect.StopChangeEvent = True
        Me.btnOutputSelect.TabIndex = 7
        Me.btnOutputSelect.Text = "Output"
        Me.btnOutputSelect.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOutputSelect.TextIdent = ""
        Me.btnOutputSelect.TransparentBackground = False
        Me.btnOutputSelect.UnitNo = -1
        '
        'vsbPreview
        '
        Me.vsbPreview.Dock = System.Windows.Forms.DockStyle.Right
        Me.vsbPreview.Location = New System.Drawing.Point(992, 0)
        Me.vsbPreview.Name = "vsbPreview"
        Me.vsbPreview.Size = New System.Drawing.Size(20, 256)
        Me.vsbPreview.TabIndex = 0
        '
        'splPreviewDataRightMargin
        '
        Me.splPreviewDataRightMargin.Dock = System.Windows.Forms.DockStyle.Right
        Me.splPreviewDataRightMargin.Enabled = False
        Me.splPreviewDataRightMargin.Location = New System.Drawing.Point(1012, 0)
        Me.splPreviewDataRightMargin.Name = "splPreviewDataRightMargin"
        Me.splPreviewDataRightMargin.Size = New System.Drawing.Size(3, 256)
        Me.splPreviewDataRightMargin.TabIndex = 1
        Me.splPreviewDataRightMargin.TabStop = False
        '
        'pnlPreviewRightMargin
        '
        Me.pnlPreviewRightMargin.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlPreviewRightMargin.Location = New System.Drawing.Point(1015, 0)
        Me.pnlPreviewRightMargin.Name = "pnlPreviewRightMargin"
        Me.pnlPreviewRightMargin.Size = New System.Drawing.Size(7, 256)
        Me.pnlPreviewRightMargin.TabIndex = 2
        '
        'txtPreviewData
        '
        Me.txtPreviewData.DataIdent = ""
        Me.txtPreviewData.DataType = FZ_CustomControl.DATATYPE.FL_NONE
        Me.txtPreviewData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPreviewData.DoSubClass = False
        Me.txtPreviewData.Enabled = False
        Me.txtPreviewData.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.txtPreviewData.HideSelection = False
        Me.txtPreviewData.Location = New System.Drawing.Point(105, 0)
        Me.txtPreviewData.Multiline = True
        Me.txtPreviewData.Name = "txtPreviewData"
        Me.txtPreviewData.ReadOnly = True
        Me.txtPreviewData.RefreshWindow = Nothing
        Me.txtPreviewData.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPreviewData.Size = New System.Drawing.Size(917, 256)
        Me.txtPreviewData.TabIndex = 8
        Me.txtPreviewData.TextIdent = ""
        Me.txtPreviewData.UnitNo = -1
        '
        'splPreviewAddressData
        '
        Me.splPreviewAddressData.Enabled = False
        Me.splPreviewAddressData.Location = New System.Drawing.Point(102, 0)
        Me.splPreviewAddressData.Name = "splPreviewAddressData"
        Me.splPreviewAddressData.Size = New System.Drawing.Size(3, 256)
        Me.splPreviewAddressData.TabIndex = 9
        Me.splPreviewAddressData.TabStop = False
        '
        'txtPreviewAddress
        '
        Me.txtPreviewAddress.DataIdent = ""
        Me.txtPreviewAddress.DataType = FZ_CustomControl.DATATYPE.FL_NONE
        Me.txtPreviewAddress.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtPreviewAddress.DoSubClass = False
        Me.txtPreviewAddress.Enabled = False
        Me.txtPreviewAddress.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.txtPreviewAddress.Location = New System.Drawing.Point(10, 0)
        Me.txtPreviewAddress.Multiline = True
        Me.txtPreviewAddress.Name = "txtPreviewAddress"
        Me.txtPreviewAddress.ReadOnly = True
        Me.txtPreviewAddress.RefreshWindow = Nothing
        Me.txtPreviewAddress.Size = New System.Drawing.Size(92, 256)
        Me.txtPreviewAddress.TabIndex = 9
        Me.txtPreviewAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPreviewAddress.TextIdent = ""
        Me.txtPreviewAddress.UnitNo = -1
        '
        'splPreviewLeftMarginAddress
        '
        Me.splPreviewLeftMarginAddress.Enabled = False
        Me.splPreviewLeftMarginAddress.Location = New System.Drawing.Point(7, 0)
        Me.splPreviewLeftMarginAddress.Name = "splPreviewLeftMarginAddress"
        Me.splPreviewLeftMarginAddress.Size = New System.Drawing.Size(3, 256)
        Me.splPreviewLeftMarginAddress.TabIndex = 10
        Me.splPreviewLeftMarginAddress.TabStop = False
        '
        'pnlPreviewLeftMargin
        '
        Me.pnlPreviewLeftMargin.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlPreviewLeftMargin.Location = New System.Drawing.Point(0, 0)
        Me.pnlPreviewLeftMargin.Name = "pnlPreviewLeftMargin"
        Me.pnlPreviewLeftMargin.Size = New System.Drawing.Size(7, 256)
        Me.pnlPreviewLeftMargin.TabIndex = 11
        '
        'pnlFooter
        '
        Me.pnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlFooter.Location = New System.Drawing.Point(0, 256)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(1022, 8)
        Me.pnlFooter.TabIndex = 0
        '
        'pnlHeader
        '
        Me.pnlHeader.Controls.Add(Me.btnOutputSelect)
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(1022, 40)
        Me.pnlHeader.TabIndex = 7
        '
        'splContainerNormal
        '
        Me.splContainerNormal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splContainerNormal.Location = New System.Drawing.Point(0, 40)
        Me.splContainerNormal.Name = "splContainerNormal"
        Me.splContainerNormal.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splContainerNormal.Panel2
        '
        Me.splContainerNormal.Panel2.Controls.Add(Me.vsbPreview)
        Me.splContainerNormal.Panel2.Controls.Add(Me.splPreviewDataRightMargin)
        Me.splContainerNormal.Panel2.Controls.Add(Me.pnlPreviewRightMargin)
        Me.splContainerNormal.Panel2.Controls.Add(Me.txtPreviewData)
        Me.splContainerNormal.Panel2.Controls.Add(Me.splPreviewAddressData)
        Me.splContainerNormal.Panel2.Controls.Add(Me.txtPreviewAddress)
        Me.splContainerNormal.Panel2.Controls.Add(Me.splPreviewLeftMarginAddress)
        Me.splContainerNormal.Panel2.Controls.Add(Me.pnlPreviewLeftMargin)
        Me.splContainerNormal.Panel2.Controls.Add(Me.pnlFooter)
        Me.splContainerNormal.Size = New System.Drawing.Size(1022, 703)
        Me.splContainerNormal.SplitterDistance = 435
        Me.splContainerNormal.TabIndex = 0
        '
        'NormalForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1022, 743)
        Me.ControlBox = False
        Me.Controls.Add(Me.splContainerNormal)
        Me.Controls.Add(Me.pnlHeader)
        Me.Controls.Add(Me.tsbNormal)
        Me.Name = "NormalForm"
        Me.pnlHeader.ResumeLayout(False)
        Me.splContainerNormal.Panel2.ResumeLayout(False)
        Me.splContainerNormal.Panel2.PerformLayout()
        Me.splContainerNormal.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents pnlPreviewLeftMargin As System.Windows.Forms.Panel
    Friend WithEvents pnlPreviewRightMargin As System.Windows.Forms.Panel
    Friend WithEvents txtPreviewAddress As FZ_CustomControl.TextBoxEx
    Friend WithEvents txtPreviewData As FZ_CustomControl.TextBoxEx
    Friend WithEvents splPreviewAddressData As System.Windows.Forms.Splitter
    Friend WithEvents splPreviewLeftMarginAddress As System.Windows.Forms.Splitter
    Friend WithEvents splPreviewDataRightMargin As System.Windows.Forms.Splitter
    Friend WithEvents vsbPreview As System.Windows.Forms.VScrollBar
    Friend WithEvents btnOutputSelect As FZ_CustomControl.ImageButton
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents pnlFooter As System.Windows.Forms.Panel
    Friend WithEvents splContainerNormal As System.Windows.Forms.SplitContainer
End Class
