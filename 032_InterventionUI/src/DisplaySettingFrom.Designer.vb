<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DisplaySettingFrom
    Inherits FZ_PanDAForm.FZ_PanDAForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.lblLineWidth = New FZ_CustomControl.LabelEx
        Me.sldLineWidth = New FZ_CustomControl.SliderSet
        Me.colsetEdge = New FZ_CustomControl.ColorSetControl
        Me.lblColorSet = New FZ_CustomControl.LabelEx
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.P1
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.RAM
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(287, 338)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 4
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'lblLineWidth
        '
        Me.lblLineWidth.BackColor = System.Drawing.SystemColors.Control
        Me.lblLineWidth.DataIdent = ""
        Me.lblLineWidth.DataType = FZ_CustomControl.DATATYPE.RAM
        Me.lblLineWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLineWidth.Location = New System.Drawing.Point(9, 285)
        Me.lblLineWidth.Name = "lblLineWidth"
        Me.lblLineWidth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLineWidth.RefreshWindow = Nothing
        Me.lblLineWidth.Size = New System.Drawing.Size(110, 35)
        Me.lblLineWidth.StopChangeEvent = True
        Me.lblLineWidth.TabIndex = 111
        Me.lblLineWidth.Text = "線幅（pix）："
        Me.lblLineWidth.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLineWidth.TextIdent = ""
        Me.lblLineWidth.TransparentBackground = True
        Me.lblLineWidth.UnitNo = -1
        '
        'sldLineWidth
        '
        Me.sldLineWidth.BackColor = System.Drawing.SystemColors.Control
        Me.sldLineWidth.DataIdent = ""
        Me.sldLineWidth.DataType = FZ_CustomControl.DATATYPE.RAM
        Me.sldLineWidth.DecimalDigits = 0
        Me.sldLineWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldLineWidth.Interval = 1
        Me.sldLineWidth.LargeChange = 1
        Me.sldLineWidth.Location = New System.Drawing.Point(70, 280)
        Me.sldLineWidth.MaxValue = 10
        Me.sldLineWidth.Measurement = 2
        Me.sldLineWidth.MinValue = 1
        Me.sldLineWidth.Name = "sldLineWidth"
        Me.sldLineWidth.PushMargin = 500
        Me.sldLineWidth.RefreshWindow = Nothing
        Me.sldLineWidth.Size = New System.Drawing.Size(295, 45)
        Me.sldLineWidth.SliderStyle = FZ_CustomControl.ARRAYSTYLE.SINGLE
        Me.sldLineWidth.SmallChange = 1
        Me.sldLineWidth.StopChangeEvent = True
        Me.sldLineWidth.TabIndex = 110
        Me.sldLineWidth.TabStop = False
        Me.sldLineWidth.TextIdent = ""
        Me.sldLineWidth.TickFrequency = 1
        Me.sldLineWidth.TickStyle = System.Windows.Forms.TickStyle.None
        Me.sldLineWidth.Title = ""
        Me.sldLineWidth.TrackBarOnly = False
        Me.sldLineWidth.TransparentBackground = True
        Me.sldLineWidth.UnitNo = -1
        '
        'colsetEdge
        '
        Me.colsetEdge.B = 0
        Me.colsetEdge.BackColor = System.Drawing.SystemColors.Control
        Me.colsetEdge.ColorRangeSupport = False
        Me.colsetEdge.CompactMode = False
        Me.colsetEdge.DataIdent = ""
        Me.colsetEdge.DataIdent_B = ""
        Me.colsetEdge.DataIdent_G = ""
        Me.colsetEdge.DataIdent_GB = ""
        Me.colsetEdge.DataIdent_GG = ""
        Me.colsetEdge.DataIdent_GR = ""
        Me.colsetEdge.DataIdent_R = ""
        Me.colsetEdge.DataType = FZ_CustomControl.DATATYPE.RAM
        Me.colsetEdge.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.colsetEdge.G = 255
        Me.colsetEdge.GB = 0
        Me.colsetEdge.GG = 0
        Me.colsetEdge.GR = 0
        Me.colsetEdge.ImageWindow = Nothing
        Me.colsetEdge.Location = New System.Drawing.Point(135, 20)
        Me.colsetEdge.Name = "colsetEdge"
        Me.colsetEdge.R = 0
        Me.colsetEdge.RefreshWindow = Nothing
        Me.colsetEdge.Size = New System.Drawing.Size(225, 250)
        Me.colsetEdge.StopChangeEvent = True
        Me.colsetEdge.TabIndex = 109
        Me.colsetEdge.TextIdent = ""
        Me.colsetEdge.TransparentBackground = True
        Me.colsetEdge.UnitNo = -1
        '
        'lblColorSet
        '
        Me.lblColorSet.BackColor = System.Drawing.SystemColors.Control
        Me.lblColorSet.DataIdent = ""
        Me.lblColorSet.DataType = FZ_CustomControl.DATATYPE.RAM
        Me.lblColorSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblColorSet.Location = New System.Drawing.Point(9, 20)
        Me.lblColorSet.Name = "lblColorSet"
        Me.lblColorSet.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblColorSet.RefreshWindow = Nothing
        Me.lblColorSet.Size = New System.Drawing.Size(64, 19)
        Me.lblColorSet.StopChangeEvent = True
        Me.lblColorSet.TabIndex = 108
        Me.lblColorSet.Text = "色設定："
        Me.lblColorSet.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblColorSet.TextIdent = ""
        Me.lblColorSet.TransparentBackground = True
        Me.lblColorSet.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.P1
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.RAM
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(201, 339)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 112
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'DisplaySettingFrom
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(414, 392)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.lblLineWidth)
        Me.Controls.Add(Me.sldLineWidth)
        Me.Controls.Add(Me.colsetEdge)
        Me.Controls.Add(Me.lblColorSet)
        Me.Controls.Add(Me.btnCancel)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "DisplaySettingFrom"
        Me.Text = "表示設定"
        Me.TopMost = False
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents lblLineWidth As FZ_CustomControl.LabelEx
    Friend WithEvents sldLineWidth As FZ_CustomControl.SliderSet
    Friend WithEvents colsetEdge As FZ_CustomControl.ColorSetControl
    Friend WithEvents lblColorSet As FZ_CustomControl.LabelEx
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
End Class
