<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class DispLoginUser_setting
    Inherits FZ_PanDA.FZ_PanDA_MDIBase_Setting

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
        Me.grpFormat = New FZ_CustomControl.GroupPanel()
        Me.lblSample = New System.Windows.Forms.Label()
        Me.grpColorSet = New FZ_CustomControl.GroupPanel()
        Me.csColorSet = New FZ_CustomControl.ColorSetControl()
        Me.rbBackColor = New FZ_CustomControl.RadioButtonEx()
        Me.rbFontColor = New FZ_CustomControl.RadioButtonEx()
        Me.grpFontSet = New FZ_CustomControl.GroupPanel()
        Me.cbFontStyleStrikeout = New FZ_CustomControl.CheckBoxEx()
        Me.cbFontStyleUnderLine = New FZ_CustomControl.CheckBoxEx()
        Me.cbFontStyleItalic = New FZ_CustomControl.CheckBoxEx()
        Me.cbFontStyleBold = New FZ_CustomControl.CheckBoxEx()
        Me.sldFontSize = New FZ_CustomControl.SliderSet()
        Me.lblFontStyle = New FZ_CustomControl.LabelEx()
        Me.grpFormat.SuspendLayout()
        Me.grpColorSet.SuspendLayout()
        Me.grpFontSet.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnCancel
        '
        Me.btnCancel.BackColor = System.Drawing.SystemColors.Control
        Me.btnCancel.Location = New System.Drawing.Point(360, 534)
        Me.btnCancel.StopChangeEvent = False
        '
        'btnOK
        '
        Me.btnOK.BackColor = System.Drawing.SystemColors.Control
        Me.btnOK.Location = New System.Drawing.Point(279, 534)
        Me.btnOK.StopChangeEvent = False
        '
        'grpFormat
        '
        Me.grpFormat.BackColor = System.Drawing.SystemColors.Control
        Me.grpFormat.Controls.Add(Me.lblSample)
        Me.grpFormat.Controls.Add(Me.grpColorSet)
        Me.grpFormat.Controls.Add(Me.grpFontSet)
        Me.grpFormat.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFormat.FrameWidth = 2
        Me.grpFormat.Location = New System.Drawing.Point(12, 12)
        Me.grpFormat.Name = "grpFormat"
        Me.grpFormat.Size = New System.Drawing.Size(418, 502)
        Me.grpFormat.TabIndex = 43
        Me.grpFormat.TextIdent = ""
        Me.grpFormat.TitleColor = System.Drawing.Color.Black
        Me.grpFormat.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpFormat.TitleText = "Format"
        Me.grpFormat.TransparentBackground = False
        '
        'lblSample
        '
        Me.lblSample.Font = New System.Drawing.Font("ＭＳ ゴシック", 28.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.lblSample.Location = New System.Drawing.Point(115, 13)
        Me.lblSample.Name = "lblSample"
        Me.lblSample.Size = New System.Drawing.Size(178, 76)
        Me.lblSample.TabIndex = 22
        Me.lblSample.Text = "Sample"
        Me.lblSample.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpColorSet
        '
        Me.grpColorSet.BackColor = System.Drawing.SystemColors.Control
        Me.grpColorSet.Controls.Add(Me.csColorSet)
        Me.grpColorSet.Controls.Add(Me.rbBackColor)
        Me.grpColorSet.Controls.Add(Me.rbFontColor)
        Me.grpColorSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpColorSet.FrameWidth = 2
        Me.grpColorSet.Location = New System.Drawing.Point(25, 243)
        Me.grpColorSet.Name = "grpColorSet"
        Me.grpColorSet.Size = New System.Drawing.Size(367, 241)
        Me.grpColorSet.TabIndex = 21
        Me.grpColorSet.TextIdent = ""
        Me.grpColorSet.TitleColor = System.Drawing.Color.Black
        Me.grpColorSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpColorSet.TitleText = "Color Set"
        Me.grpColorSet.TransparentBackground = False
        '
        'csColorSet
        '
        Me.csColorSet.B = 255
        Me.csColorSet.BackColor = System.Drawing.SystemColors.Control
        Me.csColorSet.ColorRangeSupport = True
        Me.csColorSet.CompactMode = True
        Me.csColorSet.DataIdent = ""
        Me.csColorSet.DataIdent_B = ""
        Me.csColorSet.DataIdent_G = ""
        Me.csColorSet.DataIdent_GB = ""
        Me.csColorSet.DataIdent_GG = ""
        Me.csColorSet.DataIdent_GR = ""
        Me.csColorSet.DataIdent_R = ""
        Me.csColorSet.DataType = FZ_CustomControl.DATATYPE.dINTEGER
        Me.csColorSet.G = 255
        Me.csColorSet.GB = 0
        Me.csColorSet.GG = 0
        Me.csColorSet.GR = 0
        Me.csColorSet.ImageWindow = Nothing
        Me.csColorSet.Location = New System.Drawing.Point(70, 53)
        Me.csColorSet.Name = "csColorSet"
        Me.csColorSet.R = 255
        Me.csColorSet.RefreshWindow = Nothing
        Me.csColorSet.Size = New System.Drawing.Size(225, 175)
        Me.csColorSet.StopChangeEvent = True
        Me.csColorSet.TabIndex = 3
        Me.csColorSet.Text = "ColorSetControl1"
        Me.csColorSet.TextIdent = ""
        Me.csColorSet.TransparentBackground = True
        Me.csColorSet.UnitNo = -1
        '
        'rbBackColor
        '
        Me.rbBackColor.AutoSize = True
        Me.rbBackColor.DataIdent = ""
        Me.rbBackColor.DataType = FZ_CustomControl.DATATYPE.dINTEGER
        Me.rbBackColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rbBackColor.Location = New System.Drawing.Point(203, 31)
        Me.rbBackColor.Name = "rbBackColor"
        Me.rbBackColor.RefreshWindow = Nothing
        Me.rbBackColor.Size = New System.Drawing.Size(95, 18)
        Me.rbBackColor.TabIndex = 1
        Me.rbBackColor.Text = "Back Color"
        Me.rbBackColor.TextIdent = ""
        Me.rbBackColor.TransparentBackground = True
        Me.rbBackColor.UnitNo = -1
        Me.rbBackColor.UseVisualStyleBackColor = True
        Me.rbBackColor.Value = -9999
        '
        'rbFontColor
        '
        Me.rbFontColor.AutoSize = True
        Me.rbFontColor.Checked = True
        Me.rbFontColor.DataIdent = ""
        Me.rbFontColor.DataType = FZ_CustomControl.DATATYPE.dINTEGER
        Me.rbFontColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rbFontColor.Location = New System.Drawing.Point(70, 31)
        Me.rbFontColor.Name = "rbFontColor"
        Me.rbFontColor.RefreshWindow = Nothing
        Me.rbFontColor.Size = New System.Drawing.Size(95, 18)
        Me.rbFontColor.TabIndex = 0
        Me.rbFontColor.TabStop = True
        Me.rbFontColor.Text = "Font Color"
        Me.rbFontColor.TextIdent = ""
        Me.rbFontColor.TransparentBackground = True
        Me.rbFontColor.UnitNo = -1
        Me.rbFontColor.UseVisualStyleBackColor = True
        Me.rbFontColor.Value = -9999
        '
        'grpFontSet
        '
        Me.grpFontSet.BackColor = System.Drawing.SystemColors.Control
        Me.grpFontSet.Controls.Add(Me.cbFontStyleStrikeout)
        Me.grpFontSet.Controls.Add(Me.cbFontStyleUnderLine)
        Me.grpFontSet.Controls.Add(Me.cbFontStyleItalic)
        Me.grpFontSet.Controls.Add(Me.cbFontStyleBold)
        Me.grpFontSet.Controls.Add(Me.sldFontSize)
        Me.grpFontSet.Controls.Add(Me.lblFontStyle)
        Me.grpFontSet.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFontSet.FrameWidth = 2
        Me.grpFontSet.Location = New System.Drawing.Point(25, 92)
        Me.grpFontSet.Name = "grpFontSet"
        Me.grpFontSet.Size = New System.Drawing.Size(369, 145)
        Me.grpFontSet.TabIndex = 20
        Me.grpFontSet.TextIdent = ""
        Me.grpFontSet.TitleColor = System.Drawing.Color.Black
        Me.grpFontSet.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpFontSet.TitleText = "Font Set"
        Me.grpFontSet.TransparentBackground = False
        '
        'cbFontStyleStrikeout
        '
        Me.cbFontStyleStrikeout.AutoSize = True
        Me.cbFontStyleStrikeout.DataIdent = ""
        Me.cbFontStyleStrikeout.DataType = FZ_CustomControl.DATATYPE.dINTEGER
        Me.cbFontStyleStrikeout.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbFontStyleStrikeout.Location = New System.Drawing.Point(248, 111)
        Me.cbFontStyleStrikeout.Name = "cbFontStyleStrikeout"
        Me.cbFontStyleStrikeout.RefreshWindow = Nothing
        Me.cbFontStyleStrikeout.Size = New System.Drawing.Size(89, 18)
        Me.cbFontStyleStrikeout.TabIndex = 23
        Me.cbFontStyleStrikeout.Text = "Strikeout"
        Me.cbFontStyleStrikeout.TextIdent = ""
        Me.cbFontStyleStrikeout.UnitNo = -1
        Me.cbFontStyleStrikeout.UseMnemonic = False
        Me.cbFontStyleStrikeout.UseVisualStyleBackColor = True
        Me.cbFontStyleStrikeout.ValueOff = 0
        Me.cbFontStyleStrikeout.ValueOn = 1
        '
        'cbFontStyleUnderLine
        '
        Me.cbFontStyleUnderLine.AutoSize = True
        Me.cbFontStyleUnderLine.DataIdent = ""
        Me.cbFontStyleUnderLine.DataType = FZ_CustomControl.DATATYPE.dINTEGER
        Me.cbFontStyleUnderLine.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbFontStyleUnderLine.Location = New System.Drawing.Point(123, 111)
        Me.cbFontStyleUnderLine.Name = "cbFontStyleUnderLine"
        Me.cbFontStyleUnderLine.RefreshWindow = Nothing
        Me.cbFontStyleUnderLine.Size = New System.Drawing.Size(96, 18)
        Me.cbFontStyleUnderLine.TabIndex = 22
        Me.cbFontStyleUnderLine.Text = "Under Line"
        Me.cbFontStyleUnderLine.TextIdent = ""
        Me.cbFontStyleUnderLine.UnitNo = -1
        Me.cbFontStyleUnderLine.UseMnemonic = False
        Me.cbFontStyleUnderLine.UseVisualStyleBackColor = True
        Me.cbFontStyleUnderLine.ValueOff = 0
        Me.cbFontStyleUnderLine.ValueOn = 1
        '
        'cbFontStyleItalic
        '
        Me.cbFontStyleItalic.AutoSize = True
        Me.cbFontStyleItalic.DataIdent = ""
        Me.cbFontStyleItalic.DataType = FZ_CustomControl.DATATYPE.dINTEGER
        Me.cbFontStyleItalic.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbFontStyleItalic.Location = New System.Drawing.Point(248, 79)
        Me.cbFontStyleItalic.Name = "cbFontStyleItalic"
        Me.cbFontStyleItalic.RefreshWindow = Nothing
        Me.cbFontStyleItalic.Size = New System.Drawing.Size(68, 18)
        Me.cbFontStyleItalic.TabIndex = 21
        Me.cbFontStyleItalic.Text = "Italic"
        Me.cbFontStyleItalic.TextIdent = ""
        Me.cbFontStyleItalic.UnitNo = -1
        Me.cbFontStyleItalic.UseMnemonic = False
        Me.cbFontStyleItalic.UseVisualStyleBackColor = True
        Me.cbFontStyleItalic.ValueOff = 0
        Me.cbFontStyleItalic.ValueOn = 1
        '
        'cbFontStyleBold
        '
        Me.cbFontStyleBold.AutoSize = True
        Me.cbFontStyleBold.DataIdent = ""
        Me.cbFontStyleBold.DataType = FZ_CustomControl.DATATYPE.dINTEGER
        Me.cbFontStyleBold.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbFontStyleBold.Location = New System.Drawing.Point(123, 79)
        Me.cbFontStyleBold.Name = "cbFontStyleBold"
        Me.cbFontStyleBold.RefreshWindow = Nothing
        Me.cbFontStyleBold.Size = New System.Drawing.Size(54, 18)
        Me.cbFontStyleBold.TabIndex = 20
        Me.cbFontStyleBold.Text = "Bold"
        Me.cbFontStyleBold.TextIdent = ""
        Me.cbFontStyleBold.UnitNo = -1
        Me.cbFontStyleBold.UseMnemonic = False
        Me.cbFontStyleBold.UseVisualStyleBackColor = True
        Me.cbFontStyleBold.ValueOff = 0
        Me.cbFontStyleBold.ValueOn = 1
        '
        'sldFontSize
        '
        Me.sldFontSize.BackColor = System.Drawing.SystemColors.Control
        Me.sldFontSize.DataIdent = ""
        Me.sldFontSize.DataType = FZ_CustomControl.DATATYPE.dINTEGER
        Me.sldFontSize.DecimalDigits = 0
        Me.sldFontSize.Interval = 100
        Me.sldFontSize.LargeChange = 10.0R
        Me.sldFontSize.Location = New System.Drawing.Point(19, 26)
        Me.sldFontSize.MaxValue = 100.0R
        Me.sldFontSize.Measurement = 18.0R
        Me.sldFontSize.MinValue = 1.0R
        Me.sldFontSize.Name = "sldFontSize"
        Me.sldFontSize.PushMargin = 500
        Me.sldFontSize.RefreshWindow = Nothing
        Me.sldFontSize.Size = New System.Drawing.Size(334, 45)
        Me.sldFontSize.SliderStyle = FZ_CustomControl.ARRAYSTYLE.STYLE_FLAT
        Me.sldFontSize.SmallChange = 1.0R
        Me.sldFontSize.StopChangeEvent = True
        Me.sldFontSize.TabIndex = 19
        Me.sldFontSize.TabStop = False
        Me.sldFontSize.Text = "SliderSet1"
        Me.sldFontSize.TextIdent = ""
        Me.sldFontSize.TickFrequency = 10.0R
        Me.sldFontSize.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldFontSize.Title = "Size :"
        Me.sldFontSize.TrackBarOnly = False
        Me.sldFontSize.TransparentBackground = True
        Me.sldFontSize.UnitNo = -1
        '
        'lblFontStyle
        '
        Me.lblFontStyle.BackColor = System.Drawing.SystemColors.Control
        Me.lblFontStyle.DataIdent = ""
        Me.lblFontStyle.DataType = FZ_CustomControl.DATATYPE.dINTEGER
        Me.lblFontStyle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFontStyle.Location = New System.Drawing.Point(19, 77)
        Me.lblFontStyle.Name = "lblFontStyle"
        Me.lblFontStyle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFontStyle.RefreshWindow = Nothing
        Me.lblFontStyle.Size = New System.Drawing.Size(92, 20)
        Me.lblFontStyle.StopChangeEvent = True
        Me.lblFontStyle.TabIndex = 1
        Me.lblFontStyle.Text = "Style :"
        Me.lblFontStyle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFontStyle.TextIdent = ""
        Me.lblFontStyle.TransparentBackground = True
        Me.lblFontStyle.UnitNo = -1
        '
        'DispLoginUser_setting
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.ClientSize = New System.Drawing.Size(447, 573)
        Me.Controls.Add(Me.grpFormat)
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Name = "DispLoginUser_setting"
        Me.Text = "MDI_DispLoginUser_setting"
        Me.Controls.SetChildIndex(Me.btnOK, 0)
        Me.Controls.SetChildIndex(Me.btnCancel, 0)
        Me.Controls.SetChildIndex(Me.grpFormat, 0)
        Me.grpFormat.ResumeLayout(False)
        Me.grpColorSet.ResumeLayout(False)
        Me.grpColorSet.PerformLayout()
        Me.grpFontSet.ResumeLayout(False)
        Me.grpFontSet.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpFormat As FZ_CustomControl.GroupPanel
    Friend WithEvents grpColorSet As FZ_CustomControl.GroupPanel
    Friend WithEvents csColorSet As FZ_CustomControl.ColorSetControl
    Friend WithEvents rbBackColor As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rbFontColor As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpFontSet As FZ_CustomControl.GroupPanel
    Friend WithEvents cbFontStyleStrikeout As FZ_CustomControl.CheckBoxEx
    Friend WithEvents cbFontStyleUnderLine As FZ_CustomControl.CheckBoxEx
    Friend WithEvents cbFontStyleItalic As FZ_CustomControl.CheckBoxEx
    Friend WithEvents cbFontStyleBold As FZ_CustomControl.CheckBoxEx
    Friend WithEvents sldFontSize As FZ_CustomControl.SliderSet
    Friend WithEvents lblFontStyle As FZ_CustomControl.LabelEx
    Friend WithEvents lblSample As System.Windows.Forms.Label
End Class
