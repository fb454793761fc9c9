<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AllViewerForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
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
        Me.pnlFunc = New System.Windows.Forms.Panel()
        Me.btnNext = New FZ_CustomControl.ImageButton()
        Me.btnForward = New FZ_CustomControl.ImageButton()
        Me.btnNarrow = New FZ_CustomControl.ImageButton()
        Me.btnMin = New FZ_CustomControl.ImageButton()
        Me.btnMax = New FZ_CustomControl.ImageButton()
        Me.btnEnlarge = New FZ_CustomControl.ImageButton()
        Me.btnSave = New FZ_CustomControl.ImageButton()
        Me.btnClose = New FZ_CustomControl.ImageButton()
        Me.pnlContainer = New System.Windows.Forms.Panel()
        Me.picFlow = New System.Windows.Forms.PictureBox()
        Me.pnlFunc.SuspendLayout()
        Me.pnlContainer.SuspendLayout()
        Me.SuspendLayout()
        '
        'pnlFunc
        '
        Me.pnlFunc.BackColor = System.Drawing.SystemColors.ControlLight
        Me.pnlFunc.Controls.Add(Me.btnNext)
        Me.pnlFunc.Controls.Add(Me.btnForward)
        Me.pnlFunc.Controls.Add(Me.btnNarrow)
        Me.pnlFunc.Controls.Add(Me.btnMin)
        Me.pnlFunc.Controls.Add(Me.btnMax)
        Me.pnlFunc.Controls.Add(Me.btnEnlarge)
        Me.pnlFunc.Controls.Add(Me.btnSave)
        Me.pnlFunc.Controls.Add(Me.btnClose)
        Me.pnlFunc.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.pnlFunc.Location = New System.Drawing.Point(0, 704)
        Me.pnlFunc.Name = "pnlFunc"
        Me.pnlFunc.Size = New System.Drawing.Size(1022, 39)
        '
        'btnNext
        '
        Me.btnNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNext.BorderColor = System.Drawing.Color.Empty
        Me.btnNext.ButtonStyle = FZ_CustomControl.ButtonStyle.NormalButton
        Me.btnNext.DataIdent = ""
        Me.btnNext.DataType = FZ_CustomControl.DATATYPE.LOCALDATA
        Me.btnNext.DropDownMenu = Nothing
        Me.btnNext.Enabled = False
        Me.btnNext.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnNext.Icon = Nothing
        Me.btnNext.IconDisabled = Nothing
        Me.btnNext.ImageDisabled = Nothing
        Me.btnNext.ImageEnabledOFF = Nothing
        Me.btnNext.ImageEnabledON = Nothing
        Me.btnNext.Location = New System.Drawing.Point(610, 8)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.RefreshWindow = Nothing
        Me.btnNext.Size = New System.Drawing.Size(58, 26)
        Me.btnNext.StopChangeEvent = True
        Me.btnNext.TabIndex = 12
        Me.btnNext.Text = ">>"
        Me.btnNext.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnNext.TextIdent = ""
        Me.btnNext.TransparentBackground = True
        Me.btnNext.UnitNo = -1
        '
        'btnForward
        '
        Me.btnForward.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnForward.BorderColor = System.Drawing.Color.Empty
        Me.btnForward.ButtonStyle = FZ_CustomControl.ButtonStyle.NormalButton
        Me.btnForward.DataIdent = ""
        Me.btnForward.DataType = FZ_CustomControl.DATATYPE.LOCALDATA
        Me.btnForward.DropDownMenu = Nothing
        Me.btnForward.Enabled = False
        Me.btnForward.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnForward.Icon = Nothing
        Me.btnForward.IconDisabled = Nothing
        Me.btnForward.ImageDisabled = Nothing
        Me.btnForward.ImageEnabledOFF = Nothing
        Me.btnForward.ImageEnabledON = Nothing
        Me.btnForward.Location = New System.Drawing.Point(546, 8)
        Me.btnForward.Name = "btnForward"
        Me.btnForward.RefreshWindow = Nothing
        Me.btnForward.Size = New System.Drawing.Size(58, 26)
        Me.btnForward.StopChangeEvent = True
        Me.btnForward.TabIndex = 11
        Me.btnForward.Text = "<<"
        Me.btnForward.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnForward.TextIdent = ""
        Me.btnForward.TransparentBackground = True
        Me.btnForward.UnitNo = -1
        '
        'btnNarrow
        '
        Me.btnNarrow.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnNarrow.BorderColor = System.Drawing.Color.Empty
        Me.btnNarrow.ButtonStyle = FZ_CustomControl.ButtonStyle.NormalButton
        Me.btnNarrow.DataIdent = ""
        Me.btnNarrow.DataType = FZ_CustomControl.DATATYPE.LOCALDATA
        Me.btnNarrow.DropDownMenu = Nothing
        Me.btnNarrow.Enabled = False
        Me.btnNarrow.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnNarrow.Icon = Nothing
        Me.btnNarrow.IconDisabled = Nothing
        Me.btnNarrow.ImageDisabled = Nothing
        Me.btnNarrow.ImageEnabledOFF = Nothing
        Me.btnNarrow.ImageEnabledON = Nothing
        Me.btnNarrow.Location = New System.Drawing.Point(103, 8)
        Me.btnNarrow.Name = "btnNarrow"
        Me.btnNarrow.RefreshWindow = Nothing
        Me.btnNarrow.Size = New System.Drawing.Size(78, 26)
        Me.btnNarrow.StopChangeEvent = True
        Me.btnNarrow.TabIndex = 9
        Me.btnNarrow.Text = "縮小"
        Me.btnNarrow.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnNarrow.TextIdent = ""
        Me.btnNarrow.TransparentBackground = True
        Me.btnNarrow.UnitNo = -1
        '
        'btnMin
        '
        Me.btnMin.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnMin.BorderColor = System.Drawing.Color.Empty
        Me.btnMin.ButtonStyle = FZ_CustomControl.ButtonStyle.NormalButton
        Me.btnMin.DataIdent = ""
        Me.btnMin.DataType = FZ_CustomControl.DATATYPE.LOCALDATA
        Me.btnMin.DropDownMenu = Nothing
        Me.btnMin.Enabled = False
        Me.btnMin.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnMin.Icon = Nothing
        Me.btnMin.IconDisabled = Nothing
        Me.btnMin.ImageDisabled = Nothing
        Me.btnMin.ImageEnabledOFF = Nothing
        Me.btnMin.ImageEnabledON = Nothing
        Me.btnMin.Location = New System.Drawing.Point(19, 8)
        Me.btnMin.Name = "btnMin"
        Me.btnMin.RefreshWindow = Nothing
        Me.btnMin.Size = New System.Drawing.Size(78, 26)
        Me.btnMin.StopChangeEvent = True
        Me.btnMin.TabIndex = 9
        Me.btnMin.Text = "最小"
        Me.btnMin.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMin.TextIdent = ""
        Me.btnMin.TransparentBackground = True
        Me.btnMin.UnitNo = -1
        '
        'btnMax
        '
        Me.btnMax.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnMax.BorderColor = System.Drawing.Color.Empty
        Me.btnMax.ButtonStyle = FZ_CustomControl.ButtonStyle.NormalButton
        Me.btnMax.DataIdent = ""
        Me.btnMax.DataType = FZ_CustomControl.DATATYPE.LOCALDATA
        Me.btnMax.DropDownMenu = Nothing
        Me.btnMax.Enabled = False
        Me.btnMax.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnMax.Icon = Nothing
        Me.btnMax.IconDisabled = Nothing
        Me.btnMax.ImageDisabled = Nothing
        Me.btnMax.ImageEnabledOFF = Nothing
        Me.btnMax.ImageEnabledON = Nothing
        Me.btnMax.Location = New System.Drawing.Point(271, 8)
        Me.btnMax.Name = "btnMax"
        Me.btnMax.RefreshWindow = Nothing
        Me.btnMax.Size = New System.Drawing.Size(78, 26)
        Me.btnMax.StopChangeEvent = True
        Me.btnMax.TabIndex = 9
        Me.btnMax.Text = "最大"
        Me.btnMax.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMax.TextIdent = ""
        Me.btnMax.TransparentBackground = True
        Me.btnMax.UnitNo = -1
        '
        'btnEnlarge
        '
        Me.btnEnlarge.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnEnlarge.BorderColor = System.Drawing.Color.Empty
        Me.btnEnlarge.ButtonStyle = FZ_CustomControl.ButtonStyle.NormalButton
        Me.btnEnlarge.DataIdent = ""
        Me.btnEnlarge.DataType = FZ_CustomControl.DATATYPE.LOCALDATA
        Me.btnEnlarge.DropDownMenu = Nothing
        Me.btnEnlarge.Enabled = False
        Me.btnEnlarge.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnEnlarge.Icon = Nothing
        Me.btnEnlarge.IconDisabled = Nothing
        Me.btnEnlarge.ImageDisabled = Nothing
        Me.btnEnlarge.ImageEnabledOFF = Nothing
        Me.btnEnlarge.ImageEnabledON = Nothing
        Me.btnEnlarge.Location = New System.Drawing.Point(187, 8)
        Me.btnEnlarge.Name = "btnEnlarge"
        Me.btnEnlarge.RefreshWindow = Nothing
        Me.btnEnlarge.Size = New System.Drawing.Size(78, 26)
        Me.btnEnlarge.StopChangeEvent = True
        Me.btnEnlarge.TabIndex = 9
        Me.btnEnlarge.Text = "拡大"
        Me.btnEnlarge.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEnlarge.TextIdent = ""
        Me.btnEnlarge.TransparentBackground = True
        Me.btnEnlarge.UnitNo = -1
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnSave.BorderColor = System.Drawing.Color.Empty
        Me.btnSave.ButtonStyle = FZ_CustomControl.ButtonStyle.NormalButton
        Me.btnSave.DataIdent = ""
        Me.btnSave.DataType = FZ_CustomControl.DATATYPE.LOCALDATA
        Me.btnSave.DropDownMenu = Nothing
        Me.btnSave.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnSave.Icon = Nothing
        Me.btnSave.IconDisabled = Nothing
        Me.btnSave.ImageDisabled = Nothing
        Me.btnSave.ImageEnabledOFF = Nothing
        Me.btnSave.ImageEnabledON = Nothing
        Me.btnSave.Location = New System.Drawing.Point(355, 8)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.RefreshWindow = Nothing
        Me.btnSave.Size = New System.Drawing.Size(78, 26)
        Me.btnSave.StopChangeEvent = True
        Me.btnSave.TabIndex = 9
        Me.btnSave.Text = "保存"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSave.TextIdent = ""
        Me.btnSave.TransparentBackground = True
        Me.btnSave.UnitNo = -1
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BorderColor = System.Drawing.Color.Empty
        Me.btnClose.ButtonStyle = FZ_CustomControl.ButtonStyle.NormalButton
        Me.btnClose.DataIdent = ""
        Me.btnClose.DataType = FZ_CustomControl.DATATYPE.LOCALDATA
        Me.btnClose.DropDownMenu = Nothing
        Me.btnClose.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnClose.Icon = Nothing
        Me.btnClose.IconDisabled = Nothing
        Me.btnClose.ImageDisabled = Nothing
        Me.btnClose.ImageEnabledOFF = Nothing
        Me.btnClose.ImageEnabledON = Nothing
        Me.btnClose.Location = New System.Drawing.Point(439, 8)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.RefreshWindow = Nothing
        Me.btnClose.Size = New System.Drawing.Size(78, 26)
        Me.btnClose.StopChangeEvent = True
        Me.btnClose.TabIndex = 10
        Me.btnClose.Text = "閉じる"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.TextIdent = ""
        Me.btnClose.TransparentBackground = True
        Me.btnClose.UnitNo = -1
        '
        'pnlContainer
        '
        Me.pnlContainer.AutoScroll = True
        Me.pnlContainer.Controls.Add(Me.picFlow)
        Me.pnlContainer.Dock = System.Windows.Forms.DockStyle.Top
        Me.pnlContainer.Location = New System.Drawing.Point(0, 0)
        Me.pnlContainer.Name = "pnlContainer"
        Me.pnlContainer.Size = New System.Drawing.Size(1022, 666)
        '
        'picFlow
        '
        Me.picFlow.Location = New System.Drawing.Point(57, 53)
        Me.picFlow.Name = "picFlow"
        Me.picFlow.Size = New System.Drawing.Size(501, 422)
        '
        'AllViewerForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1022, 743)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlContainer)
        Me.Controls.Add(Me.pnlFunc)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "AllViewerForm"
        Me.Text = "Flow viewer"
        Me.pnlFunc.ResumeLayout(False)
        Me.pnlContainer.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnSave As FZ_CustomControl.ImageButton
    Friend WithEvents btnClose As FZ_CustomControl.ImageButton
    Friend WithEvents pnlFunc As System.Windows.Forms.Panel
    Friend WithEvents pnlContainer As System.Windows.Forms.Panel
    Friend WithEvents picFlow As System.Windows.Forms.PictureBox
    Friend WithEvents btnNarrow As FZ_CustomControl.ImageButton
    Friend WithEvents btnMin As FZ_CustomControl.ImageButton
    Friend WithEvents btnMax As FZ_CustomControl.ImageButton
    Friend WithEvents btnEnlarge As FZ_CustomControl.ImageButton
    Friend WithEvents btnNext As FZ_CustomControl.ImageButton
    Friend WithEvents btnForward As FZ_CustomControl.ImageButton
End Class
