<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FHV_LensSettingControl
    Inherits System.Windows.Forms.UserControl

    'ユーザーコントロールがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.TimerCamParaCheck = New System.Windows.Forms.Timer()
        Me.grpLenSet2 = New FZ_CustomControl.GroupPanel()
        Me.btnAutoSetFocusC = New FZ_CustomControl.ImageButton()
        Me.sldFocus = New FZ_CustomControl.SliderSet()
        Me.grpFocusSetting = New FZ_CustomControl.GroupPanel()
        Me.LabelEx1 = New FZ_CustomControl.LabelEx()
        Me.Focus_mesure = New FZ_CustomControl.CheckBoxEx()
        Me.lblNotFocus = New FZ_CustomControl.LabelEx()
        Me.btnMaxValReset = New FZ_CustomControl.ImageButton()
        Me.lblFocusMaxVal = New FZ_CustomControl.LabelEx()
        Me.lblFocusMax = New FZ_CustomControl.LabelEx()
        Me.lblFocusVal = New FZ_CustomControl.LabelEx()
        Me.lblFocus = New FZ_CustomControl.LabelEx()
        Me.imgGraph = New FZ_CustomControl.SetupImageWindow()
        Me.grpLenSet2.SuspendLayout()
        Me.grpFocusSetting.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpLenSet2
        '
        Me.grpLenSet2.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grpLenSet2.Controls.Add(Me.btnAutoSetFocusC)
        Me.grpLenSet2.Controls.Add(Me.sldFocus)
        Me.grpLenSet2.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLenSet2.FrameWidth = 2
        Me.grpLenSet2.Location = New System.Drawing.Point(6, 3)
        Me.grpLenSet2.Name = "grpLenSet2"
        Me.grpLenSet2.Size = New System.Drawing.Size(348, 120)
        Me.grpLenSet2.TextIdent = ""
        Me.grpLenSet2.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpLenSet2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpLenSet2.TitleText = "レンズ調整設定"
        Me.grpLenSet2.TransparentBackground = False
        '
        'btnAutoSetFocusC
        '
        Me.btnAutoSetFocusC.BorderColor = System.Drawing.Color.Empty
        Me.btnAutoSetFocusC.ButtonStyle = CType(0, FZ_CustomControl.ButtonStyle)
        Me.btnAutoSetFocusC.DataIdent = "focus0"
        Me.btnAutoSetFocusC.DataType = CType(4, FZ_CustomControl.DATATYPE)
        Me.btnAutoSetFocusC.DropDownMenu = Nothing
        Me.btnAutoSetFocusC.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnAutoSetFocusC.Icon = Nothing
        Me.btnAutoSetFocusC.IconDisabled = Nothing
        Me.btnAutoSetFocusC.ImageDisabled = Nothing
        Me.btnAutoSetFocusC.ImageEnabledOFF = Nothing
        Me.btnAutoSetFocusC.ImageEnabledON = Nothing
        Me.btnAutoSetFocusC.Location = New System.Drawing.Point(199, 72)
        Me.btnAutoSetFocusC.Name = "btnAutoSetFocusC"
        Me.btnAutoSetFocusC.RefreshWindow = Nothing
        Me.btnAutoSetFocusC.Size = New System.Drawing.Size(80, 25)
        Me.btnAutoSetFocusC.StopChangeEvent = True
        Me.btnAutoSetFocusC.TabIndex = 22
        Me.btnAutoSetFocusC.Text = "自動設定"
        Me.btnAutoSetFocusC.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAutoSetFocusC.TextIdent = ""
        Me.btnAutoSetFocusC.TransparentBackground = False
        Me.btnAutoSetFocusC.UnitNo = -1
        '
        'sldFocus
        '
        Me.sldFocus.DataIdent = "focus0"
        Me.sldFocus.DataType = CType(4, FZ_CustomControl.DATATYPE)
        Me.sldFocus.DecimalDigits = 0
        Me.sldFocus.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.sldFocus.Interval = 100
        Me.sldFocus.LargeChange = 10.0R
        Me.sldFocus.Location = New System.Drawing.Point(7, 22)
        Me.sldFocus.MaxValue = 1024.0R
        Me.sldFocus.Measurement = 0.0R
        Me.sldFocus.MinValue = -1024.0R
        Me.sldFocus.Name = "sldFocus"
        Me.sldFocus.PushMargin = 500
        Me.sldFocus.RefreshWindow = Nothing
        Me.sldFocus.Size = New System.Drawing.Size(313, 45)
        Me.sldFocus.SliderStyle = FZ_CustomControl.ARRAYSTYLE.HORIZONTAL
        Me.sldFocus.SmallChange = 1.0R
        Me.sldFocus.StopChangeEvent = True
        Me.sldFocus.TabIndex = 21
        Me.sldFocus.TabStop = False
        Me.sldFocus.Text = "SliderSet6"
        Me.sldFocus.TextIdent = ""
        Me.sldFocus.TickFrequency = 100.0R
        Me.sldFocus.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldFocus.Title = "フォーカス："
        Me.sldFocus.TrackBarOnly = False
        Me.sldFocus.TransparentBackground = True
        Me.sldFocus.UnitNo = -1
        '
        'grpFocusSetting
        '
        Me.grpFocusSetting.Controls.Add(Me.LabelEx1)
        Me.grpFocusSetting.Controls.Add(Me.Focus_mesure)
        Me.grpFocusSetting.Controls.Add(Me.lblNotFocus)
        Me.grpFocusSetting.Controls.Add(Me.btnMaxValReset)
        Me.grpFocusSetting.Controls.Add(Me.lblFocusMaxVal)
        Me.grpFocusSetting.Controls.Add(Me.lblFocusMax)
        Me.grpFocusSetting.Controls.Add(Me.lblFocusVal)
        Me.grpFocusSetting.Controls.Add(Me.lblFocus)
        Me.grpFocusSetting.Controls.Add(Me.imgGraph)
        Me.grpFocusSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFocusSetting.FrameWidth = 2
        Me.grpFocusSetting.Location = New System.Drawing.Point(6, 129)
        Me.grpFocusSetting.Name = "grpFocusSetting"
        Me.grpFocusSetting.Size = New System.Drawing.Size(348, 353)
        Me.grpFocusSetting.TextIdent = ""
        Me.grpFocusSetting.TitleColor = System.Drawing.Color.Black
        Me.grpFocusSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpFocusSetting.TitleText = "lens調整"
        Me.grpFocusSetting.TransparentBackground = False
        '
        'LabelEx1
        '
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.LabelEx1.Location = New System.Drawing.Point(37, 272)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(301, 21)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 8
        Me.LabelEx1.Text = "計測時：フォーカス評価値算出"
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = ""
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'Focus_mesure
        '
        Me.Focus_mesure.DataIdent = ""
        Me.Focus_mesure.DataType = CType(4, FZ_CustomControl.DATATYPE)
        Me.Focus_mesure.Location = New System.Drawing.Point(15, 272)
        Me.Focus_mesure.Name = "Focus_mesure"
        Me.Focus_mesure.RefreshWindow = Nothing
        Me.Focus_mesure.Size = New System.Drawing.Size(36, 21)
        Me.Focus_mesure.TabIndex = 7
        Me.Focus_mesure.Text = "　"
        Me.Focus_mesure.TextIdent = ""
        Me.Focus_mesure.UnitNo = -1
        Me.Focus_mesure.ValueOff = 0
        Me.Focus_mesure.ValueOn = 1
        '
        'lblNotFocus
        '
        Me.lblNotFocus.DataIdent = ""
        Me.lblNotFocus.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblNotFocus.Location = New System.Drawing.Point(15, 97)
        Me.lblNotFocus.Name = "lblNotFocus"
        Me.lblNotFocus.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblNotFocus.RefreshWindow = Nothing
        Me.lblNotFocus.Size = New System.Drawing.Size(323, 34)
        Me.lblNotFocus.StopChangeEvent = True
        Me.lblNotFocus.TabIndex = 6
        Me.lblNotFocus.Text = "調整可能なフォーカスが接続されていません。"
        Me.lblNotFocus.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblNotFocus.TextIdent = ""
        Me.lblNotFocus.TransparentBackground = True
        Me.lblNotFocus.UnitNo = -1
        '
        'btnMaxValReset
        '
        Me.btnMaxValReset.BorderColor = System.Drawing.Color.Empty
        Me.btnMaxValReset.ButtonStyle = CType(0, FZ_CustomControl.ButtonStyle)
        Me.btnMaxValReset.DataIdent = ""
        Me.btnMaxValReset.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.btnMaxValReset.DropDownMenu = Nothing
        Me.btnMaxValReset.Icon = Nothing
        Me.btnMaxValReset.IconDisabled = Nothing
        Me.btnMaxValReset.ImageDisabled = Nothing
        Me.btnMaxValReset.ImageEnabledOFF = Nothing
        Me.btnMaxValReset.ImageEnabledON = Nothing
        Me.btnMaxValReset.Location = New System.Drawing.Point(211, 299)
        Me.btnMaxValReset.Name = "btnMaxValReset"
        Me.btnMaxValReset.RefreshWindow = Nothing
        Me.btnMaxValReset.Size = New System.Drawing.Size(100, 28)
        Me.btnMaxValReset.StopChangeEvent = True
        Me.btnMaxValReset.TabIndex = 5
        Me.btnMaxValReset.Text = "最大値リセット"
        Me.btnMaxValReset.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMaxValReset.TextIdent = ""
        Me.btnMaxValReset.TransparentBackground = False
        Me.btnMaxValReset.UnitNo = -1
        '
        'lblFocusMaxVal
        '
        Me.lblFocusMaxVal.DataIdent = ""
        Me.lblFocusMaxVal.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblFocusMaxVal.Location = New System.Drawing.Point(116, 323)
        Me.lblFocusMaxVal.Name = "lblFocusMaxVal"
        Me.lblFocusMaxVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFocusMaxVal.RefreshWindow = Nothing
        Me.lblFocusMaxVal.Size = New System.Drawing.Size(82, 19)
        Me.lblFocusMaxVal.StopChangeEvent = True
        Me.lblFocusMaxVal.TabIndex = 4
        Me.lblFocusMaxVal.Text = "999.9999"
        Me.lblFocusMaxVal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFocusMaxVal.TextIdent = ""
        Me.lblFocusMaxVal.TransparentBackground = True
        Me.lblFocusMaxVal.UnitNo = -1
        '
        'lblFocusMax
        '
        Me.lblFocusMax.DataIdent = ""
        Me.lblFocusMax.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblFocusMax.Location = New System.Drawing.Point(11, 324)
        Me.lblFocusMax.Name = "lblFocusMax"
        Me.lblFocusMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFocusMax.RefreshWindow = Nothing
        Me.lblFocusMax.Size = New System.Drawing.Size(86, 18)
        Me.lblFocusMax.StopChangeEvent = True
        Me.lblFocusMax.TabIndex = 3
        Me.lblFocusMax.Text = "最大値: "
        Me.lblFocusMax.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFocusMax.TextIdent = ""
        Me.lblFocusMax.TransparentBackground = True
        Me.lblFocusMax.UnitNo = -1
        '
        'lblFocusVal
        '
        Me.lblFocusVal.DataIdent = ""
        Me.lblFocusVal.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblFocusVal.Location = New System.Drawing.Point(118, 299)
        Me.lblFocusVal.Name = "lblFocusVal"
        Me.lblFocusVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFocusVal.RefreshWindow = Nothing
        Me.lblFocusVal.Size = New System.Drawing.Size(122, 19)
        Me.lblFocusVal.StopChangeEvent = True
        Me.lblFocusVal.TabIndex = 2
        Me.lblFocusVal.Text = "999.9999"
        Me.lblFocusVal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFocusVal.TextIdent = ""
        Me.lblFocusVal.TransparentBackground = True
        Me.lblFocusVal.UnitNo = -1
        '
        'lblFocus
        '
        Me.lblFocus.DataIdent = ""
        Me.lblFocus.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblFocus.Location = New System.Drawing.Point(11, 299)
        Me.lblFocus.Name = "lblFocus"
        Me.lblFocus.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFocus.RefreshWindow = Nothing
        Me.lblFocus.Size = New System.Drawing.Size(86, 26)
        Me.lblFocus.StopChangeEvent = True
        Me.lblFocus.TabIndex = 1
        Me.lblFocus.Text = "フォーカス値: "
        Me.lblFocus.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFocus.TextIdent = ""
        Me.lblFocus.TransparentBackground = True
        Me.lblFocus.UnitNo = -1
        '
        'imgGraph
        '
        Me.imgGraph.BackColor = System.Drawing.Color.White
        Me.imgGraph.DrawColor = System.Drawing.Color.Chartreuse
        Me.imgGraph.DrawWidth = 2
        Me.imgGraph.ForeColor = System.Drawing.Color.White
        Me.imgGraph.FrameColor = System.Drawing.Color.LightBlue
        Me.imgGraph.FrameVisible = False
        Me.imgGraph.FrameWidth = CType(2UI, UInteger)
        Me.imgGraph.Image = Nothing
        Me.imgGraph.ImageGraphic = Nothing
        Me.imgGraph.Location = New System.Drawing.Point(11, 26)
        Me.imgGraph.magnification = -1.0R
        Me.imgGraph.Name = "imgGraph"
        Me.imgGraph.origin = New System.Drawing.Point(0, 0)
        Me.imgGraph.Size = New System.Drawing.Size(327, 240)
        Me.imgGraph.subNo = 1
        Me.imgGraph.TabIndex = 0
        Me.imgGraph.throughDisp = False
        Me.imgGraph.TransparentBackground = True
        Me.imgGraph.unitNo = -1
        Me.imgGraph.ZoomPosX = 0
        Me.imgGraph.ZoomPosY = 0
        Me.imgGraph.ZoomRate = 100.0R
        '
        'FHV_LensSettingControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.grpFocusSetting)
        Me.Controls.Add(Me.grpLenSet2)
        Me.Name = "FHV_LensSettingControl"
        Me.Size = New System.Drawing.Size(363, 502)
        Me.grpLenSet2.ResumeLayout(False)
        Me.grpFocusSetting.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents imgMain As FZ_CustomControl.SetupImageWindow
    Friend WithEvents TimerCamParaCheck As System.Windows.Forms.Timer
    Friend WithEvents grpLenSet2 As FZ_CustomControl.GroupPanel
    Friend WithEvents btnAutoSetFocusC As FZ_CustomControl.ImageButton
    Friend WithEvents sldFocus As FZ_CustomControl.SliderSet
    Friend WithEvents grpFocusSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents lblNotFocus As FZ_CustomControl.LabelEx
    Friend WithEvents btnMaxValReset As FZ_CustomControl.ImageButton
    Friend WithEvents lblFocusMaxVal As FZ_CustomControl.LabelEx
    Friend WithEvents lblFocusMax As FZ_CustomControl.LabelEx
    Friend WithEvents lblFocusVal As FZ_CustomControl.LabelEx
    Friend WithEvents lblFocus As FZ_CustomControl.LabelEx
    Friend WithEvents imgGraph As FZ_CustomControl.SetupImageWindow
    Friend WithEvents Focus_mesure As FZ_CustomControl.CheckBoxEx
    Friend WithEvents LabelEx1 As FZ_CustomControl.LabelEx

End Class
