<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NonstopForm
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
        Dim Resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NonstopForm))
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.tsbNonstop = New FZ_CustomControl.TabSwitchButtons()
        Me.tcNonstop = New System.Windows.Forms.TabControl()
        Me.tabMenu0 = New System.Windows.Forms.TabPage()
        Me.grpJudge = New FZ_CustomControl.GroupPanel()
        Me.lblMeasLostPoint = New FZ_CustomControl.LabelEx()
        Me.lblLostPoint = New FZ_CustomControl.LabelEx()
        Me.limLostPoint = New FZ_CustomControl.LimitBox()
        Me.lblMaxWidth = New FZ_CustomControl.LabelEx()
        Me.lblRadius = New FZ_CustomControl.LabelEx()
        Me.lblAveWidth = New FZ_CustomControl.LabelEx()
        Me.lblMinRadius = New FZ_CustomControl.LabelEx()
        Me.limMinWidth = New FZ_CustomControl.LimitBox()
        Me.limMaxWidth = New FZ_CustomControl.LimitBox()
        Me.limAveWidth = New FZ_CustomControl.LimitBox()
        Me.lblMaxRadius = New FZ_CustomControl.LabelEx()
        Me.lblMinWidth = New FZ_CustomControl.LabelEx()
        Me.tcNonstop.SuspendLayout()
        Me.tabMenu0.SuspendLayout()
        Me.grpJudge.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageSwitchButton
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.NON
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = CType(Resources.GetObject("btnOK.ImageDisabled"), System.Drawing.Image)
        Me.btnOK.ImageEnabledOFF = CType(Resources.GetObject("btnOK.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnOK.ImageEnabledON = CType(Resources.GetObject("btnOK.ImageEnabledON"), System.Drawing.Image)
        Me.btnOK.Location = New System.Drawing.Point(223, 491)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.ImageSwitchButton
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.NON
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = CType(Resources.GetObject("btnCancel.ImageDisabled"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledOFF = CType(Resources.GetObject("btnCancel.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledON = CType(Resources.GetObject("btnCancel.ImageEnabledON"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(309, 491)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'tsbNonstop
        '
        Me.tsbNonstop.ButtonImageDisabled = CType(Resources.GetObject("tsbNonstop.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNonstop.ButtonImageOFF = CType(Resources.GetObject("tsbNonstop.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNonstop.ButtonImageON = CType(Resources.GetObject("tsbNonstop.ButtonImageON"), System.Drawing.Image)
        Me.tsbNonstop.ButtonWidth = 120
        Me.tsbNonstop.Location = New System.Drawing.Point(0, 0)
        Me.tsbNonstop.Name = "tsbNonstop"
        Me.tsbNonstop.Size = New System.Drawing.Size(400, 40)
        Me.tsbNonstop.TabControl = Nothing
        Me.tsbNonstop.TabIndex = 2
        '
        'tcNonstop
        '
        Me.tcNonstop.Controls.Add(Me.tabMenu0)
        Me.tcNonstop.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tcNonstop.Location = New System.Drawing.Point(0, 16)
        Me.tcNonstop.Name = "tcNonstop"
        Me.tcNonstop.SelectedIndex = 0
        Me.tcNonstop.Size = New System.Drawing.Size(400, 560)
        Me.tcNonstop.TabIndex = 3
        '
        'tabMenu0
        '
        Me.tabMenu0.Controls.Add(Me.grpJudge)
        Me.tabMenu0.Controls.Add(Me.btnOK)
        Me.tabMenu0.Controls.Add(Me.btnCancel)
        Me.tabMenu0.Location = New System.Drawing.Point(4, 22)
        Me.tabMenu0.Name = "tabMenu0"
        Me.tabMenu0.Size = New System.Drawing.Size(392, 534)
        Me.tabMenu0.Text = "判定条件"
        '
        'grpJudge
        '
        Me.grpJudge.Controls.Add(Me.lblMeasLostPoint)
        Me.grpJudge.Controls.Add(Me.lblLostPoint)
        Me.grpJudge.Controls.Add(Me.limLostPoint)
        Me.grpJudge.Controls.Add(Me.lblMaxWidth)
        Me.grpJudge.Controls.Add(Me.lblRadius)
        Me.grpJudge.Controls.Add(Me.lblAveWidth)
        Me.grpJudge.Controls.Add(Me.lblMinRadius)
        Me.grpJudge.Controls.Add(Me.limMinWidth)
        Me.grpJudge.Controls.Add(Me.limMaxWidth)
        Me.grpJudge.Controls.Add(Me.limAveWidth)
        Me.grpJudge.Controls.Add(Me.lblMaxRadius)
        Me.grpJudge.Controls.Add(Me.lblMinWidth)
        Me.grpJudge.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudge.FrameWidth = 2
        Me.grpJudge.Location = New System.Drawing.Point(15, 34)
        Me.grpJudge.Name = "grpJudge"
        Me.grpJudge.Size = New System.Drawing.Size(341, 248)
        Me.grpJudge.TextIdent = "JudgementPara"
        Me.grpJudge.TitleColor = System.Drawing.Color.Black
        Me.grpJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpJudge.TitleText = "判定条件"
        Me.grpJudge.TransparentBackground = False
        '
        'lblMeasLostPoint
        '
        Me.lblMeasLostPoint.DataIdent = ""
        Me.lblMeasLostPoint.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblMeasLostPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasLostPoint.Location = New System.Drawing.Point(193, 186)
        Me.lblMeasLostPoint.Name = "lblMeasLostPoint"
        Me.lblMeasLostPoint.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasLostPoint.RefreshWindow = Nothing
        Me.lblMeasLostPoint.Size = New System.Drawing.Size(120, 17)
        Me.lblMeasLostPoint.StopChangeEvent = True
        Me.lblMeasLostPoint.TabIndex = 32
        Me.lblMeasLostPoint.Text = "0"
        Me.lblMeasLostPoint.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasLostPoint.TextIdent = ""
        Me.lblMeasLostPoint.TransparentBackground = True
        Me.lblMeasLostPoint.UnitNo = -1
        '
        'lblLostPoint
        '
        Me.lblLostPoint.DataIdent = ""
        Me.lblLostPoint.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblLostPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblLostPoint.Location = New System.Drawing.Point(10, 186)
        Me.lblLostPoint.Name = "lblLostPoint"
        Me.lblLostPoint.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLostPoint.RefreshWindow = Nothing
        Me.lblLostPoint.Size = New System.Drawing.Size(140, 17)
        Me.lblLostPoint.StopChangeEvent = True
        Me.lblLostPoint.TabIndex = 31
        Me.lblLostPoint.Text = "非検出点数 : "
        Me.lblLostPoint.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLostPoint.TextIdent = "LostPoint"
        Me.lblLostPoint.TransparentBackground = True
        Me.lblLostPoint.UnitNo = -1
        '
        'limLostPoint
        '
        Me.limLostPoint.ArrayMode = FZ_CustomControl.ARRAYSTYLE.UP1_LOW1
        Me.limLostPoint.DataIdent = ""
        Me.limLostPoint.DataIdentLow = "lowerLostPoint"
        Me.limLostPoint.DataIdentUpp = "upperLostPoint"
        Me.limLostPoint.DataType = FZ_CustomControl.DATATYPE.LIMT
        Me.limLostPoint.DecimalDigits = 0
        Me.limLostPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limLostPoint.Location = New System.Drawing.Point(43, 206)
        Me.limLostPoint.LowValue = 0.0R
        Me.limLostPoint.MaxValue = 3600.0R
        Me.limLostPoint.MinValue = 0.0R
        Me.limLostPoint.Name = "limLostPoint"
        Me.limLostPoint.RefreshWindow = Nothing
        Me.limLostPoint.Size = New System.Drawing.Size(275, 20)
        Me.limLostPoint.StopChangeEvent = True
        Me.limLostPoint.TabIndex = 30
        Me.limLostPoint.Text = "LimitBox11"
        Me.limLostPoint.TextIdent = ""
        Me.limLostPoint.TransparentBackground = True
        Me.limLostPoint.UnitNo = -1
        Me.limLostPoint.UppValue = 100.0R
        '
        'lblMaxWidth
        '
        Me.lblMaxWidth.DataIdent = ""
        Me.lblMaxWidth.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblMaxWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMaxWidth.Location = New System.Drawing.Point(193, 30)
        Me.lblMaxWidth.Name = "lblMaxWidth"
        Me.lblMaxWidth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMaxWidth.RefreshWindow = Nothing
        Me.lblMaxWidth.Size = New System.Drawing.Size(120, 17)
        Me.lblMaxWidth.StopChangeEvent = True
        Me.lblMaxWidth.TabIndex = 8
        Me.lblMaxWidth.Text = "0"
        Me.lblMaxWidth.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMaxWidth.TextIdent = ""
        Me.lblMaxWidth.TransparentBackground = True
        Me.lblMaxWidth.UnitNo = -1
        '
        'lblRadius
        '
        Me.lblRadius.DataIdent = ""
        Me.lblRadius.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblRadius.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRadius.Location = New System.Drawing.Point(10, 30)
        Me.lblRadius.Name = "lblRadius"
        Me.lblRadius.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRadius.RefreshWindow = Nothing
        Me.lblRadius.Size = New System.Drawing.Size(140, 17)
        Me.lblRadius.StopChangeEvent = True
        Me.lblRadius.TabIndex = 7
        Me.lblRadius.Text = "最大エッジ幅："
        Me.lblRadius.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRadius.TextIdent = "MaxEdgeWidth"
        Me.lblRadius.TransparentBackground = True
        Me.lblRadius.UnitNo = -1
        '
        'lblAveWidth
        '
        Me.lblAveWidth.DataIdent = ""
        Me.lblAveWidth.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblAveWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAveWidth.Location = New System.Drawing.Point(193, 130)
        Me.lblAveWidth.Name = "lblAveWidth"
        Me.lblAveWidth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAveWidth.RefreshWindow = Nothing
        Me.lblAveWidth.Size = New System.Drawing.Size(120, 17)
        Me.lblAveWidth.StopChangeEvent = True
        Me.lblAveWidth.TabIndex = 5
        Me.lblAveWidth.Text = "0"
        Me.lblAveWidth.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAveWidth.TextIdent = ""
        Me.lblAveWidth.TransparentBackground = True
        Me.lblAveWidth.UnitNo = -1
        '
        'lblMinRadius
        '
        Me.lblMinRadius.DataIdent = ""
        Me.lblMinRadius.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblMinRadius.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMinRadius.Location = New System.Drawing.Point(10, 130)
        Me.lblMinRadius.Name = "lblMinRadius"
        Me.lblMinRadius.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMinRadius.RefreshWindow = Nothing
        Me.lblMinRadius.Size = New System.Drawing.Size(140, 17)
        Me.lblMinRadius.StopChangeEvent = True
        Me.lblMinRadius.TabIndex = 4
        Me.lblMinRadius.Text = "平均エッジ幅 :"
        Me.lblMinRadius.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMinRadius.TextIdent = "AveEdgeWidth"
        Me.lblMinRadius.TransparentBackground = True
        Me.lblMinRadius.UnitNo = -1
        '
        'limMinWidth
        '
        Me.limMinWidth.ArrayMode = FZ_CustomControl.ARRAYSTYLE.UP1_LOW1
        Me.limMinWidth.DataIdent = ""
        Me.limMinWidth.DataIdentLow = "lower_min_width"
        Me.limMinWidth.DataIdentUpp = "upper_min_width"
        Me.limMinWidth.DataType = FZ_CustomControl.DATATYPE.LIMT
        Me.limMinWidth.DecimalDigits = 4
        Me.limMinWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limMinWidth.Location = New System.Drawing.Point(43, 100)
        Me.limMinWidth.LowValue = 0.0R
        Me.limMinWidth.MaxValue = 99999.9999R
        Me.limMinWidth.MinValue = 0.0R
        Me.limMinWidth.Name = "limMinWidth"
        Me.limMinWidth.RefreshWindow = Nothing
        Me.limMinWidth.Size = New System.Drawing.Size(275, 20)
        Me.limMinWidth.StopChangeEvent = True
        Me.limMinWidth.TabIndex = 0
        Me.limMinWidth.Text = "LimitBox1"
        Me.limMinWidth.TextIdent = ""
        Me.limMinWidth.TransparentBackground = True
        Me.limMinWidth.UnitNo = -1
        Me.limMinWidth.UppValue = 99999.9999R
        '
        'limMaxWidth
        '
        Me.limMaxWidth.ArrayMode = FZ_CustomControl.ARRAYSTYLE.UP1_LOW1
        Me.limMaxWidth.DataIdent = ""
        Me.limMaxWidth.DataIdentLow = "lower_max_width"
        Me.limMaxWidth.DataIdentUpp = "upper_max_width"
        Me.limMaxWidth.DataType = FZ_CustomControl.DATATYPE.LIMT
        Me.limMaxWidth.DecimalDigits = 4
        Me.limMaxWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limMaxWidth.Location = New System.Drawing.Point(43, 50)
        Me.limMaxWidth.LowValue = 0.0R
        Me.limMaxWidth.MaxValue = 99999.9999R
        Me.limMaxWidth.MinValue = 0.0R
        Me.limMaxWidth.Name = "limMaxWidth"
        Me.limMaxWidth.RefreshWindow = Nothing
        Me.limMaxWidth.Size = New System.Drawing.Size(275, 20)
        Me.limMaxWidth.StopChangeEvent = True
        Me.limMaxWidth.TabIndex = 6
        Me.limMaxWidth.Text = "LimitBox4"
        Me.limMaxWidth.TextIdent = ""
        Me.limMaxWidth.TransparentBackground = True
        Me.limMaxWidth.UnitNo = -1
        Me.limMaxWidth.UppValue = 99999.9999R
        '
        'limAveWidth
        '
        Me.limAveWidth.ArrayMode = FZ_CustomControl.ARRAYSTYLE.UP1_LOW1
        Me.limAveWidth.DataIdent = ""
        Me.limAveWidth.DataIdentLow = "lower_ave_width"
        Me.limAveWidth.DataIdentUpp = "upper_ave_width"
        Me.limAveWidth.DataType = FZ_CustomControl.DATATYPE.LIMT
        Me.limAveWidth.DecimalDigits = 4
        Me.limAveWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limAveWidth.Location = New System.Drawing.Point(43, 150)
        Me.limAveWidth.LowValue = 0.0R
        Me.limAveWidth.MaxValue = 99999.9999R
        Me.limAveWidth.MinValue = 0.0R
        Me.limAveWidth.Name = "limAveWidth"
        Me.limAveWidth.RefreshWindow = Nothing
        Me.limAveWidth.Size = New System.Drawing.Size(275, 20)
        Me.limAveWidth.StopChangeEvent = True
        Me.limAveWidth.TabIndex = 3
        Me.limAveWidth.Text = "LimitBox2"
        Me.limAveWidth.TextIdent = ""
        Me.limAveWidth.TransparentBackground = True
        Me.limAveWidth.UnitNo = -1
        Me.limAveWidth.UppValue = 99999.9999R
        '
        'lblMaxRadius
        '
        Me.lblMaxRadius.DataIdent = ""
        Me.lblMaxRadius.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblMaxRadius.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMaxRadius.Location = New System.Drawing.Point(10, 80)
        Me.lblMaxRadius.Name = "lblMaxRadius"
        Me.lblMaxRadius.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMaxRadius.RefreshWindow = Nothing
        Me.lblMaxRadius.Size = New System.Drawing.Size(140, 17)
        Me.lblMaxRadius.StopChangeEvent = True
        Me.lblMaxRadius.TabIndex = 1
        Me.lblMaxRadius.Text = "最小エッジ幅 : "
        Me.lblMaxRadius.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMaxRadius.TextIdent = "MinEdgeWidth"
        Me.lblMaxRadius.TransparentBackground = True
        Me.lblMaxRadius.UnitNo = -1
        '
        'lblMinWidth
        '
        Me.lblMinWidth.DataIdent = ""
        Me.lblMinWidth.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblMinWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMinWidth.Location = New System.Drawing.Point(191, 80)
        Me.lblMinWidth.Name = "lblMinWidth"
        Me.lblMinWidth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMinWidth.RefreshWindow = Nothing
        Me.lblMinWidth.Size = New System.Drawing.Size(120, 17)
        Me.lblMinWidth.StopChangeEvent = True
        Me.lblMinWidth.TabIndex = 2
        Me.lblMinWidth.Text = "0"
        Me.lblMinWidth.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMinWidth.TextIdent = ""
        Me.lblMinWidth.TransparentBackground = True
        Me.lblMinWidth.UnitNo = -1
        '
        'NonstopForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(398, 575)
        Me.ControlBox = False
        Me.Controls.Add(Me.tcNonstop)
        Me.Controls.Add(Me.tsbNonstop)
        Me.Name = "NonstopForm"
        Me.tcNonstop.ResumeLayout(False)
        Me.tabMenu0.ResumeLayout(False)
        Me.grpJudge.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents tsbNonstop As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNonstop As System.Windows.Forms.TabControl
    Friend WithEvents tabMenu0 As System.Windows.Forms.TabPage
    Friend WithEvents grpJudge As FZ_CustomControl.GroupPanel
    Friend WithEvents lblMeasLostPoint As FZ_CustomControl.LabelEx
    Friend WithEvents lblLostPoint As FZ_CustomControl.LabelEx
    Friend WithEvents limLostPoint As FZ_CustomControl.LimitBox
    Friend WithEvents lblMaxWidth As FZ_CustomControl.LabelEx
    Friend WithEvents lblRadius As FZ_CustomControl.LabelEx
    Friend WithEvents lblAveWidth As FZ_CustomControl.LabelEx
    Friend WithEvents lblMinRadius As FZ_CustomControl.LabelEx
    Friend WithEvents limMinWidth As FZ_CustomControl.LimitBox
    Friend WithEvents limMaxWidth As FZ_CustomControl.LimitBox
    Friend WithEvents limAveWidth As FZ_CustomControl.LimitBox
    Friend WithEvents lblMaxRadius As FZ_CustomControl.LabelEx
    Friend WithEvents lblMinWidth As FZ_CustomControl.LabelEx

End Class
