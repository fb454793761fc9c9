Imports FZ_CustomControl
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FHV_LightSettingControlLTM_Single
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FHV_LightSettingControlLTM_Single))
        Me.grpLightSetting = New FZ_CustomControl.GroupPanel
        Me.grpAlwaysLight = New FZ_CustomControl.GroupPanel
        Me.chbAlwaysLight = New FZ_CustomControl.CheckBoxEx
        Me.gpnAdjSet = New FZ_CustomControl.GroupPanel
        Me.chbBulkDimming = New FZ_CustomControl.CheckBoxEx
        Me.sldPartsValue = New FZ_CustomControl.SliderSet
        Me.lblNotConnected = New FZ_CustomControl.LabelEx
        Me.picImage = New System.Windows.Forms.PictureBox
        Me.lstLightSetting = New System.Windows.Forms.ListView
        Me.imglstTCC1 = New System.Windows.Forms.ImageList
        Me.ImageTLCsingle = New System.Windows.Forms.ImageList
        Me.grpLightSetting.SuspendLayout()
        Me.grpAlwaysLight.SuspendLayout()
        Me.gpnAdjSet.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpLightSetting
        '
        Me.grpLightSetting.Controls.Add(Me.grpAlwaysLight)
        Me.grpLightSetting.Controls.Add(Me.gpnAdjSet)
        Me.grpLightSetting.Controls.Add(Me.lblNotConnected)
        Me.grpLightSetting.Controls.Add(Me.picImage)
        Me.grpLightSetting.Controls.Add(Me.lstLightSetting)
        Me.grpLightSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLightSetting.FrameWidth = 2
        Me.grpLightSetting.Location = New System.Drawing.Point(0, 0)
        Me.grpLightSetting.Name = "grpLightSetting"
        Me.grpLightSetting.Size = New System.Drawing.Size(341, 308)
        Me.grpLightSetting.TextIdent = ""
        Me.grpLightSetting.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpLightSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpLightSetting.TitleText = "照明調整設定"
        Me.grpLightSetting.TransparentBackground = True
        '
        'grpAlwaysLight
        '
        Me.grpAlwaysLight.Controls.Add(Me.chbAlwaysLight)
        Me.grpAlwaysLight.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpAlwaysLight.FrameWidth = 2
        Me.grpAlwaysLight.Location = New System.Drawing.Point(7, 144)
        Me.grpAlwaysLight.Name = "grpAlwaysLight"
        Me.grpAlwaysLight.Size = New System.Drawing.Size(327, 38)
        Me.grpAlwaysLight.TextIdent = ""
        Me.grpAlwaysLight.TitleColor = System.Drawing.Color.Black
        Me.grpAlwaysLight.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAlwaysLight.TitleText = ""
        Me.grpAlwaysLight.TransparentBackground = False
        '
        'chbAlwaysLight
        '
        Me.chbAlwaysLight.DataIdent = "alwaysLight0"
        Me.chbAlwaysLight.DataType = FZ_CustomControl.DATATYPE.BITFIELD
        Me.chbAlwaysLight.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chbAlwaysLight.Location = New System.Drawing.Point(7, 9)
        Me.chbAlwaysLight.Name = "chbAlwaysLight"
        Me.chbAlwaysLight.RefreshWindow = Nothing
        Me.chbAlwaysLight.Size = New System.Drawing.Size(307, 21)
        Me.chbAlwaysLight.TabIndex = 46
        Me.chbAlwaysLight.Text = "常時点灯"
        Me.chbAlwaysLight.TextIdent = ""
        Me.chbAlwaysLight.UnitNo = -1
        Me.chbAlwaysLight.ValueOff = 0
        Me.chbAlwaysLight.ValueOn = 1
        '
        'gpnAdjSet
        '
        Me.gpnAdjSet.Controls.Add(Me.chbBulkDimming)
        Me.gpnAdjSet.Controls.Add(Me.sldPartsValue)
        Me.gpnAdjSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.gpnAdjSet.FrameWidth = 2
        Me.gpnAdjSet.Location = New System.Drawing.Point(7, 192)
        Me.gpnAdjSet.Name = "gpnAdjSet"
        Me.gpnAdjSet.Size = New System.Drawing.Size(327, 110)
        Me.gpnAdjSet.TextIdent = ""
        Me.gpnAdjSet.TitleColor = System.Drawing.Color.Black
        Me.gpnAdjSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.gpnAdjSet.TitleText = "CH X"
        Me.gpnAdjSet.TransparentBackground = False
        '
        'chbBulkDimming
        '
        Me.chbBulkDimming.DataIdent = ""
        Me.chbBulkDimming.DataType = FZ_CustomControl.DATATYPE.LONG
        Me.chbBulkDimming.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chbBulkDimming.Location = New System.Drawing.Point(7, 29)
        Me.chbBulkDimming.Name = "chbBulkDimming"
        Me.chbBulkDimming.RefreshWindow = Nothing
        Me.chbBulkDimming.Size = New System.Drawing.Size(307, 21)
        Me.chbBulkDimming.TabIndex = 47
        Me.chbBulkDimming.Text = "一括　"
        Me.chbBulkDimming.TextIdent = ""
        Me.chbBulkDimming.UnitNo = -1
        Me.chbBulkDimming.ValueOff = 0
        Me.chbBulkDimming.ValueOn = 1
        '
        'sldPartsValue
        '
        Me.sldPartsValue.BackColor = System.Drawing.SystemColors.Window
        Me.sldPartsValue.DataIdent = "internalLightGain0"
        Me.sldPartsValue.DataType = FZ_CustomControl.DATATYPE.BITFIELD
        Me.sldPartsValue.DecimalDigits = 0
        Me.sldPartsValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.sldPartsValue.Interval = 10
        Me.sldPartsValue.LargeChange = 10.0R
        Me.sldPartsValue.Location = New System.Drawing.Point(7, 56)
        Me.sldPartsValue.MaxValue = 255.0R
        Me.sldPartsValue.Measurement = 0.0R
        Me.sldPartsValue.MinValue = 0.0R
        Me.sldPartsValue.Name = "sldPartsValue"
        Me.sldPartsValue.PushMargin = CType(500, Short)
        Me.sldPartsValue.RefreshWindow = Nothing
        Me.sldPartsValue.Size = New System.Drawing.Size(313, 45)
        Me.sldPartsValue.SliderStyle = FZ_CustomControl.ARRAYSTYLE.HORIZONTAL
        Me.sldPartsValue.SmallChange = 1.0R
        Me.sldPartsValue.StopChangeEvent = True
        Me.sldPartsValue.TabIndex = 45
        Me.sldPartsValue.TabStop = False
        Me.sldPartsValue.TextIdent = ""
        Me.sldPartsValue.TickFrequency = 10.0R
        Me.sldPartsValue.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldPartsValue.Title = "　調整 : "
        Me.sldPartsValue.TrackBarOnly = False
        Me.sldPartsValue.TransparentBackground = True
        Me.sldPartsValue.UnitNo = -1
        '
        'lblNotConnected
        '
        Me.lblNotConnected.DataIdent = ""
        Me.lblNotConnected.DataType = FZ_CustomControl.DATATYPE.LONG
        Me.lblNotConnected.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblNotConnected.Location = New System.Drawing.Point(20, 50)
        Me.lblNotConnected.Name = "lblNotConnected"
        Me.lblNotConnected.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblNotConnected.RefreshWindow = Nothing
        Me.lblNotConnected.Size = New System.Drawing.Size(301, 16)
        Me.lblNotConnected.StopChangeEvent = True
        Me.lblNotConnected.TabIndex = 22
        Me.lblNotConnected.Text = "調整可能な照明が接続されていません。"
        Me.lblNotConnected.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblNotConnected.TextIdent = ""
        Me.lblNotConnected.TransparentBackground = True
        Me.lblNotConnected.UnitNo = -1
        '
        'picImage
        '
        Me.picImage.Location = New System.Drawing.Point(26, 26)
        Me.picImage.Name = "picImage"
        Me.picImage.Size = New System.Drawing.Size(101, 101)
        '
        'lstLightSetting
        '
        Me.lstLightSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lstLightSetting.FullRowSelect = True
        Me.lstLightSetting.Location = New System.Drawing.Point(133, 18)
        Me.lstLightSetting.Name = "lstLightSetting"
        Me.lstLightSetting.Size = New System.Drawing.Size(197, 120)
        Me.lstLightSetting.TabIndex = 17
        Me.lstLightSetting.View = System.Windows.Forms.View.Details
        '
        'imglstTCC1
        '
        Me.imglstTCC1.ImageSize = New System.Drawing.Size(100, 100)
        Me.imglstTCC1.Images.Clear()
        Me.imglstTCC1.Images.Add(CType(resources.GetObject("resource"), System.Drawing.Image))
        '
        'ImageTLCsingle
        '
        Me.ImageTLCsingle.ImageSize = New System.Drawing.Size(100, 100)
        Me.ImageTLCsingle.Images.Clear()
        Me.ImageTLCsingle.Images.Add(CType(resources.GetObject("resource1"), System.Drawing.Image))
        '
        'FHV_LightSettingControlLTM_Single
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.grpLightSetting)
        Me.Name = "FHV_LightSettingControlLTM_Single"
        Me.Size = New System.Drawing.Size(341, 309)
        Me.grpLightSetting.ResumeLayout(False)
        Me.grpAlwaysLight.ResumeLayout(False)
        Me.gpnAdjSet.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpLightSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents lblNotConnected As FZ_CustomControl.LabelEx
    Friend WithEvents picImage As System.Windows.Forms.PictureBox
    Friend WithEvents lstLightSetting As System.Windows.Forms.ListView
    Friend WithEvents imglstTCC1 As System.Windows.Forms.ImageList
    Friend WithEvents gpnAdjSet As FZ_CustomControl.GroupPanel
    Friend WithEvents sldPartsValue As FZ_CustomControl.SliderSet
    Friend WithEvents ImageTLCsingle As System.Windows.Forms.ImageList
    Friend WithEvents chbAlwaysLight As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chbBulkDimming As FZ_CustomControl.CheckBoxEx
    Friend WithEvents grpAlwaysLight As FZ_CustomControl.GroupPanel

End Class
