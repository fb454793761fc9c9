<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LayoutAlignmentForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LayoutAlignmentForm))
        Me.btnLineup = New FZ_CustomControl.ImageButton()
        Me.btnClose = New FZ_CustomControl.ImageButton()
        Me.grpLineup = New FZ_CustomControl.GroupPanel()
        Me.rdoMode3 = New System.Windows.Forms.RadioButton()
        Me.rdoMode2 = New System.Windows.Forms.RadioButton()
        Me.rdoMode1 = New System.Windows.Forms.RadioButton()
        Me.grpLineup.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnLineup
        '
        Me.btnLineup.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLineup.BorderColor = System.Drawing.Color.Empty
        Me.btnLineup.ButtonStyle = FZ_CustomControl.ButtonStyle.Lightweight
        Me.btnLineup.DataIdent = ""
        Me.btnLineup.DataType = FZ_CustomControl.DATATYPE.BOOL
        Me.btnLineup.DropDownMenu = Nothing
        Me.btnLineup.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnLineup.Icon = Nothing
        Me.btnLineup.IconDisabled = Nothing
        Me.btnLineup.ImageDisabled = CType(resources.GetObject("btnLineup.ImageDisabled"), System.Drawing.Image)
        Me.btnLineup.ImageEnabledOFF = CType(resources.GetObject("btnLineup.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnLineup.ImageEnabledON = CType(resources.GetObject("btnLineup.ImageEnabledON"), System.Drawing.Image)
        Me.btnLineup.Location = New System.Drawing.Point(160, 208)
        Me.btnLineup.Name = "btnLineup"
        Me.btnLineup.RefreshWindow = Nothing
        Me.btnLineup.Size = New System.Drawing.Size(80, 40)
        Me.btnLineup.StopChangeEvent = True
        Me.btnLineup.TabIndex = 1
        Me.btnLineup.Text = "整列"
        Me.btnLineup.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnLineup.TextIdent = ""
        Me.btnLineup.TransparentBackground = False
        Me.btnLineup.UnitNo = -1
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BorderColor = System.Drawing.Color.Empty
        Me.btnClose.ButtonStyle = FZ_CustomControl.ButtonStyle.Lightweight
        Me.btnClose.DataIdent = ""
        Me.btnClose.DataType = FZ_CustomControl.DATATYPE.BOOL
        Me.btnClose.DropDownMenu = Nothing
        Me.btnClose.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnClose.Icon = Nothing
        Me.btnClose.IconDisabled = Nothing
        Me.btnClose.ImageDisabled = CType(resources.GetObject("btnClose.ImageDisabled"), System.Drawing.Image)
        Me.btnClose.ImageEnabledOFF = CType(resources.GetObject("btnClose.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnClose.ImageEnabledON = CType(resources.GetObject("btnClose.ImageEnabledON"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(246, 208)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.RefreshWindow = Nothing
        Me.btnClose.Size = New System.Drawing.Size(80, 40)
        Me.btnClose.StopChangeEvent = True
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "Close"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.TextIdent = ""
        Me.btnClose.TransparentBackground = False
        Me.btnClose.UnitNo = -1
        '
        'grpLineup
        '
        Me.grpLineup.BackColor = System.Drawing.SystemColors.Control
        Me.grpLineup.Controls.Add(Me.rdoMode3)
        Me.grpLineup.Controls.Add(Me.rdoMode2)
        Me.grpLineup.Controls.Add(Me.rdoMode1)
        Me.grpLineup.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLineup.FrameWidth = 2
        Me.grpLineup.Location = New System.Drawing.Point(12, 13)
        Me.grpLineup.Name = "grpLineup"
        Me.grpLineup.Size = New System.Drawing.Size(314, 181)
        Me.grpLineup.TabIndex = 21
        Me.grpLineup.TextIdent = ""
        Me.grpLineup.TitleColor = System.Drawing.Color.Black
        Me.grpLineup.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpLineup.TitleText = ""
        Me.grpLineup.TransparentBackground = False
        '
        'rdoMode3
        '
        Me.rdoMode3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMode3.Image = CType(resources.GetObject("rdoMode3.Image"), System.Drawing.Image)
        Me.rdoMode3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rdoMode3.Location = New System.Drawing.Point(19, 131)
        Me.rdoMode3.Name = "rdoMode3"
        Me.rdoMode3.Size = New System.Drawing.Size(274, 38)
        Me.rdoMode3.TabIndex = 23
        Me.rdoMode3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'rdoMode2
        '
        Me.rdoMode2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMode2.Image = CType(resources.GetObject("rdoMode2.Image"), System.Drawing.Image)
        Me.rdoMode2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rdoMode2.Location = New System.Drawing.Point(19, 78)
        Me.rdoMode2.Name = "rdoMode2"
        Me.rdoMode2.Size = New System.Drawing.Size(274, 38)
        Me.rdoMode2.TabIndex = 22
        Me.rdoMode2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'rdoMode1
        '
        Me.rdoMode1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMode1.Image = CType(resources.GetObject("rdoMode1.Image"), System.Drawing.Image)
        Me.rdoMode1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.rdoMode1.Location = New System.Drawing.Point(19, 25)
        Me.rdoMode1.Name = "rdoMode1"
        Me.rdoMode1.Size = New System.Drawing.Size(274, 38)
        Me.rdoMode1.TabIndex = 21
        Me.rdoMode1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        '
        'LayoutAlignmentForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(341, 260)
        Me.ControlBox = False
        Me.Controls.Add(Me.grpLineup)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.btnLineup)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LayoutAlignmentForm"
        Me.Text = "LineLayoutForm"
        Me.TopMost = True
        Me.grpLineup.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnLineup As FZ_CustomControl.ImageButton
    Friend WithEvents btnClose As FZ_CustomControl.ImageButton
    Friend WithEvents grpLineup As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoMode3 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoMode2 As System.Windows.Forms.RadioButton
    Friend WithEvents rdoMode1 As System.Windows.Forms.RadioButton
End Class
