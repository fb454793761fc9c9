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

    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    'Windows フォーム デザイナーにより必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.lblTotalByte = New FZ_CustomControl.LabelEx
        Me.btnOutputSelect = New FZ_CustomControl.ImageButton
        Me.pnlPreviewString = New System.Windows.Forms.Panel
        Me.vsbPreviewString = New System.Windows.Forms.VScrollBar
        Me.txtPreviewString = New FZ_CustomControl.TextBoxEx
        Me.pnlPreviewBinary = New System.Windows.Forms.Panel
        Me.vsbPreviewBinary = New System.Windows.Forms.VScrollBar
        Me.txtPreviewData = New FZ_CustomControl.TextBoxEx
        Me.txtPreviewAddress = New FZ_CustomControl.TextBoxEx
        Me.splPreviewDataRightMargin = New System.Windows.Forms.Splitter
        Me.pnlPreviewRightMargin = New System.Windows.Forms.Panel
        Me.splPreviewLeftMarginData = New System.Windows.Forms.Splitter
        Me.pnlPreviewLeftMargin = New System.Windows.Forms.Panel
        Me.pnlFooter = New System.Windows.Forms.Panel
        Me.pnlHeader = New System.Windows.Forms.Panel
        Me.splContainerNormal = New System.Windows.Forms.SplitContainer
        Me.pnlPreviewString.SuspendLayout()
        Me.pnlPreviewBinary.SuspendLayout()
        Me.pnlHeader.SuspendLayout()
        Me.splContainerNormal.Panel1.SuspendLayout()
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
        'lblTotalByte
        '
        Me.lblTotalByte.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotalByte.BackColor = System.Drawing.SystemColors.Control
        Me.lblTotalByte.DataIdent = ""
        Me.lblTotalByte.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.lblTotalByte.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTotalByte.Location = New System.Drawing.Point(912, 409)
        Me.lblTotalByte.Name = "lblTotalByte"
        Me.lblTotalByte.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTotalByte.RefreshWindow = Nothing
        Me.lblTotalByte.Size = New System.Drawing.Size(100, 17)
        Me.lblTotalByte.StopChangeEvent = True
        Me.lblTotalByte.TabIndex = 4
        Me.lblTotalByte.Text = "00000Byte"
        Me.lblTotalByte.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblTotalByte.TextIdent = ""
        Me.lblTotalByte.TransparentBackground = True
        Me.lblTotalByte.UnitNo = -1
        '
        'btnOutputSelect
        '
        Me.btnOutputSelect.BorderColor = System.Drawing.Color.Empty
        Me.btnOutputSelect.ButtonStyle = FZ_CustomControl.ButtonStyle.NOMALBUTTON
        Me.btnOutputSelect.DataIdent = "XXXX"
        Me.btnOutputSelect.DataType = FZ_CustomControl.DATATYPE.SELECT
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
        Me.btnOutputSelect.TabIndex = 8
        Me.btnOutputSelect.Text = "Output"
        Me.btnOutputSelect.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOutputSelect.TextIdent = ""
        Me.btnOutputSelect.TransparentBackground = False
        Me.btnOutputSelect.UnitNo = -1
        '
        'pnlPreviewString
        '
        Me.pnlPreviewString.Controls.Add(Me.vsbPreviewString)
        Me.pnlPreviewString.Controls.Add(Me.txtPreviewString)
        Me.pnlPreviewString.Dock = System.Windows.Forms.DockStyle.Fill
        Me.pnlPreviewString.Location = New System.Drawing.Point(10, 0)
        Me.pnlPreviewString.Name = "pnlPreviewString"
        Me.pnlPreviewString.Size = New System.Drawing.Size(542, 258)
        Me.pnlPreviewString.TabIndex = 0
        '
        'vsbPreviewString
        '
        Me.vsbPreviewString.Dock = System.Windows.Forms.DockStyle.Right
        Me.vsbPreviewString.Location = New System.Drawing.Point(522, 0)
        Me.vsbPreviewString.Name = "vsbPreviewString"
        Me.vsbPreviewString.Size = New System.Drawing.Size(20, 258)
        Me.vsbPreviewString.TabIndex = 0
        '
        'txtPreviewString
        '
        Me.txtPreviewString.DataIdent = ""
        Me.txtPreviewString.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.txtPreviewString.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPreviewString.DoSubClass = False
        Me.txtPreviewString.Enabled = False
        Me.txtPreviewString.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.txtPreviewString.HideSelection = False
        Me.txtPreviewString.Location = New System.Drawing.Point(0, 0)
        Me.txtPreviewString.Multiline = True
        Me.txtPreviewString.Name = "txtPreviewString"
        Me.txtPreviewString.ReadOnly = True
        Me.txtPreviewString.RefreshWindow = Nothing
        Me.txtPreviewString.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtPreviewString.Size = New System.Drawing.Size(542, 258)
        Me.txtPreviewString.TabIndex = 2
        Me.txtPreviewString.TextIdent = ""
        Me.txtPreviewString.UnitNo = -1
        '
        'pnlPreviewBinary
        '
        Me.pnlPreviewBinary.Controls.Add(Me.vsbPreviewBinary)
        Me.pnlPreviewBinary.Controls.Add(Me.txtPreviewData)
        Me.pnlPreviewBinary.Controls.Add(Me.txtPreviewAddress)
        Me.pnlPreviewBinary.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlPreviewBinary.Location = New System.Drawing.Point(552, 0)
        Me.pnlPreviewBinary.Name = "pnlPreviewBinary"
        Me.pnlPreviewBinary.Size = New System.Drawing.Size(460, 258)
        Me.pnlPreviewBinary.TabIndex = 1
        '
        'vsbPreviewBinary
        '
        Me.vsbPreviewBinary.Dock = System.Windows.Forms.DockStyle.Right
        Me.vsbPreviewBinary.Location = New System.Drawing.Point(440, 0)
        Me.vsbPreviewBinary.Name = "vsbPreviewBinary"
        Me.vsbPreviewBinary.Size = New System.Drawing.Size(20, 258)
        Me.vsbPreviewBinary.TabIndex = 12
        '
        'txtPreviewData
        '
        Me.txtPreviewData.DataIdent = ""
        Me.txtPreviewData.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.txtPreviewData.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtPreviewData.DoSubClass = False
        Me.txtPreviewData.Enabled = False
        Me.txtPreviewData.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.txtPreviewData.HideSelection = False
        Me.txtPreviewData.Location = New System.Drawing.Point(75, 0)
        Me.txtPreviewData.Multiline = True
        Me.txtPreviewData.Name = "txtPreviewData"
        Me.txtPreviewData.ReadOnly = True
        Me.txtPreviewData.RefreshWindow = Nothing
        Me.txtPreviewData.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtPreviewData.Size = New System.Drawing.Size(385, 258)
        Me.txtPreviewData.TabIndex = 11
        Me.txtPreviewData.TextIdent = ""
        Me.txtPreviewData.UnitNo = -1
        '
        'txtPreviewAddress
        '
        Me.txtPreviewAddress.DataIdent = ""
        Me.txtPreviewAddress.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.txtPreviewAddress.Dock = System.Windows.Forms.DockStyle.Left
        Me.txtPreviewAddress.DoSubClass = False
        Me.txtPreviewAddress.Enabled = False
        Me.txtPreviewAddress.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.txtPreviewAddress.Location = New System.Drawing.Point(0, 0)
        Me.txtPreviewAddress.Multiline = True
        Me.txtPreviewAddress.Name = "txtPreviewAddress"
        Me.txtPreviewAddress.ReadOnly = True
        Me.txtPreviewAddress.RefreshWindow = Nothing
        Me.txtPreviewAddress.Size = New System.Drawing.Size(75, 258)
        Me.txtPreviewAddress.TabIndex = 10
        Me.txtPreviewAddress.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPreviewAddress.TextIdent = ""
        Me.txtPreviewAddress.UnitNo = -1
        '
        'splPreviewDataRightMargin
        '
        Me.splPreviewDataRightMargin.Dock = System.Windows.Forms.DockStyle.Right
        Me.splPreviewDataRightMargin.Enabled = False
        Me.splPreviewDataRightMargin.Location = New System.Drawing.Point(1012, 0)
        Me.splPreviewDataRightMargin.Name = "splPreviewDataRightMargin"
        Me.splPreviewDataRightMargin.Size = New System.Drawing.Size(3, 258)
        Me.splPreviewDataRightMargin.TabIndex = 2
        Me.splPreviewDataRightMargin.TabStop = False
        '
        'pnlPreviewRightMargin
        '
        Me.pnlPreviewRightMargin.Dock = System.Windows.Forms.DockStyle.Right
        Me.pnlPreviewRightMargin.Location = New System.Drawing.Point(1015, 0)
        Me.pnlPreviewRightMargin.Name = "pnlPreviewRightMargin"
        Me.pnlPreviewRightMargin.Size = New System.Drawing.Size(7, 258)
        Me.pnlPreviewRightMargin.TabIndex = 3
        '
        'splPreviewLeftMarginData
        '
        Me.splPreviewLeftMarginData.Enabled = False
        Me.splPreviewLeftMarginData.Location = New System.Drawing.Point(7, 0)
        Me.splPreviewLeftMarginData.Name = "splPreviewLeftMarginData"
        Me.splPreviewLeftMarginData.Size = New System.Drawing.Size(3, 258)
        Me.splPreviewLeftMarginData.TabIndex = 4
        Me.splPreviewLeftMarginData.TabStop = False
        '
        'pnlPreviewLeftMargin
        '
        Me.pnlPreviewLeftMargin.Dock = System.Windows.Forms.DockStyle.Left
        Me.pnlPreviewLeftMargin.Location = New System.Drawing.Point(0, 0)
        Me.pnlPreviewLeftMargin.Name = "pnlPreviewLeftMargin"
        Me.pnlPreviewLeftMargin.Size = New System.Drawing.Size(7, 258)
        Me.pnlPreviewLeftMargin.TabIndex = 5
        '
        'pnlFooter
        '
        Me.pnlFooter.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlFooter.Location = New System.Drawing.Point(0, 258)
        Me.pnlFooter.Name = "pnlFooter"
        Me.pnlFooter.Size = New System.Drawing.Size(1022, 8)
        Me.pnlFooter.TabIndex = 5
        '
        'pnlHeader
        '
        Me.pnlHeader.Controls.Add(Me.btnOutputSelect)
        Me.pnlHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlHeader.Location = New System.Drawing.Point(0, 0)
        Me.pnlHeader.Name = "pnlHeader"
        Me.pnlHeader.Size = New System.Drawing.Size(1022, 40)
        Me.pnlHeader.TabIndex = 4
        '
        'splContainerNormal
        '
        Me.splContainerNormal.Dock = System.Windows.Forms.DockStyle.Fill
        Me.splContainerNormal.Location = New System.Drawing.Point(0, 40)
        Me.splContainerNormal.Name = "splContainerNormal"
        Me.splContainerNormal.Orientation = System.Windows.Forms.Orientation.Horizontal
        '
        'splContainerNormal.Panel1
        '
        Me.splContainerNormal.Panel1.Controls.Add(Me.lblTotalByte)
        '
        'splContainerNormal.Panel2
        '
        Me.splContainerNormal.Panel2.Controls.Add(Me.pnlPreviewString)
        Me.splContainerNormal.Panel2.Controls.Add(Me.pnlPreviewBinary)
        Me.splContainerNormal.Panel2.Controls.Add(Me.splPreviewDataRightMargin)
        Me.splContainerNormal.Panel2.Controls.Add(Me.pnlPreviewRightMargin)
        Me.splContainerNormal.Panel2.Controls.Add(Me.splPreviewLeftMarginData)
        Me.splContainerNormal.Panel2.Controls.Add(Me.pnlPreviewLeftMargin)
        Me.splContainerNormal.Panel2.Controls.Add(Me.pnlFooter)
        Me.splContainerNormal.Size = New System.Drawing.Size(1022, 703)
        Me.splContainerNormal.SplitterDistance = 433
        Me.splContainerNormal.TabIndex = 5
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
        Me.pnlPreviewString.ResumeLayout(False)
        Me.pnlPreviewString.PerformLayout()
        Me.pnlPreviewBinary.ResumeLayout(False)
        Me.pnlPreviewBinary.PerformLayout()
        Me.pnlHeader.ResumeLayout(False)
        Me.splContainerNormal.Panel1.ResumeLayout(False)
        Me.splContainerNormal.Panel2.ResumeLayout(False)
        Me.splContainerNormal.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents pnlPreviewLeftMargin As System.Windows.Forms.Panel
    Friend WithEvents pnlPreviewRightMargin As System.Windows.Forms.Panel
    Friend WithEvents txtPreviewString As FZ_CustomControl.TextBoxEx
    Friend WithEvents splPreviewLeftMarginData As System.Windows.Forms.Splitter
    Friend WithEvents splPreviewDataRightMargin As System.Windows.Forms.Splitter
    Friend WithEvents vsbPreviewString As System.Windows.Forms.VScrollBar
    Friend WithEvents txtPreviewAddress As FZ_CustomControl.TextBoxEx
    Friend WithEvents txtPreviewData As FZ_CustomControl.TextBoxEx
    Friend WithEvents pnlPreviewString As System.Windows.Forms.Panel
    Friend WithEvents pnlPreviewBinary As System.Windows.Forms.Panel
    Friend WithEvents vsbPreviewBinary As System.Windows.Forms.VScrollBar
    Friend WithEvents btnOutputSelect As FZ_CustomControl.ImageButton
    Friend WithEvents lblTotalByte As FZ_CustomControl.LabelEx
    Friend WithEvents pnlHeader As System.Windows.Forms.Panel
    Friend WithEvents pnlFooter As System.Windows.Forms.Panel
    Friend WithEvents splContainerNormal As System.Windows.Forms.SplitContainer

End Class
