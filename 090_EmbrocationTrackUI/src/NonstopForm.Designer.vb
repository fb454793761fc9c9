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

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NonstopForm))
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.tsbNonstop = New FZ_CustomControl.TabSwitchButtons()
        Me.tcNonstop = New System.Windows.Forms.TabControl()
        Me.tabMenu1 = New System.Windows.Forms.TabPage()
        Me.grpJudgeCond = New FZ_CustomControl.GroupPanel()
        Me.lblLenShortValue = New FZ_CustomControl.LabelEx()
        Me.lmtLenShort = New FZ_CustomControl.LimitBox()
        Me.lmtLenLong = New FZ_CustomControl.LimitBox()
        Me.lblShortLen = New FZ_CustomControl.LabelEx()
        Me.lblLenLongValue = New FZ_CustomControl.LabelEx()
        Me.lblLongLen = New FZ_CustomControl.LabelEx()
        Me.lmtLackWidth = New FZ_CustomControl.LimitBox()
        Me.lblLackWidthValue = New FZ_CustomControl.LabelEx()
        Me.lblLackWidth = New FZ_CustomControl.LabelEx()
        Me.lmtMinWidth = New FZ_CustomControl.LimitBox()
        Me.lblMaxWidthValue = New FZ_CustomControl.LabelEx()
        Me.lmtMaxWidth = New FZ_CustomControl.LimitBox()
        Me.lmtAveWidth = New FZ_CustomControl.LimitBox()
        Me.lblAveWidthValue = New FZ_CustomControl.LabelEx()
        Me.lblAveWidth = New FZ_CustomControl.LabelEx()
        Me.lblMinWidthValue = New FZ_CustomControl.LabelEx()
        Me.lblMaxWidth = New FZ_CustomControl.LabelEx()
        Me.lblMinWidth = New FZ_CustomControl.LabelEx()
        Me.tcNonstop.SuspendLayout()
        Me.tabMenu1.SuspendLayout()
        Me.grpJudgeCond.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Maintaining
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.Str
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = CType(resources.GetObject("btnOK.ImageDisabled"), System.Drawing.Image)
        Me.btnOK.ImageEnabledOFF = CType(resources.GetObject("btnOK.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnOK.ImageEnabledON = CType(resources.GetObject("btnOK.ImageEnabledON"), System.Drawing.Image)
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
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Maintaining
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.Str
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = CType(resources.GetObject("btnCancel.ImageDisabled"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledOFF = CType(resources.GetObject("btnCancel.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledON = CType(resources.GetObject("btnCancel.ImageEnabledON"), System.Drawing.Image)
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
        Me.tsbNonstop.ButtonImageDisabled = CType(resources.GetObject("tsbNonstop.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNonstop.ButtonImageOFF = CType(resources.GetObject("tsbNonstop.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNonstop.ButtonImageON = CType(resources.GetObject("tsbNonstop.ButtonImageON"), System.Drawing.Image)
        Me.tsbNonstop.ButtonWidth = 120
        Me.tsbNonstop.Location = New System.Drawing.Point(0, 0)
        Me.tsbNonstop.Name = "tsbNonstop"
        Me.tsbNonstop.Size = New System.Drawing.Size(400, 40)
        Me.tsbNonstop.TabControl = Nothing
        Me.tsbNonstop.TabIndex = 2
        '
        'tcNonstop
        '
        Me.tcNonstop.Controls.Add(Me.tabMenu1)
        Me.tcNonstop.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tcNonstop.Location = New System.Drawing.Point(0, 16)
        Me.tcNonstop.Name = "tcNonstop"
        Me.tcNonstop.SelectedIndex = 0
        Me.tcNonstop.Size = New System.Drawing.Size(400, 560)
        Me.tcNonstop.TabIndex = 3
        '
        'tabMenu1
        '
        Me.tabMenu1.Controls.Add(Me.grpJudgeCond)
        Me.tabMenu1.Controls.Add(Me.btnOK)
        Me.tabMenu1.Controls.Add(Me.btnCancel)
        Me.tabMenu1.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu1.Name = "tabMenu1"
        Me.tabMenu1.Size = New System.Drawing.Size(392, 533)
        Me.tabMenu1.Text = "判定条件"
        '
        'grpJudgeCond
        '
        Me.grpJudgeCond.Controls.Add(Me.lblLenShortValue)
        Me.grpJudgeCond.Controls.Add(Me.lmtLenShort)
        Me.grpJudgeCond.Controls.Add(Me.lmtLenLong)
        Me.grpJudgeCond.Controls.Add(Me.lblShortLen)
        Me.grpJudgeCond.Controls.Add(Me.lblLenLongValue)
        Me.grpJudgeCond.Controls.Add(Me.lblLongLen)
        Me.grpJudgeCond.Controls.Add(Me.lmtLackWidth)
        Me.grpJudgeCond.Controls.Add(Me.lblLackWidthValue)
        Me.grpJudgeCond.Controls.Add(Me.lblLackWidth)
        Me.grpJudgeCond.Controls.Add(Me.lmtMinWidth)
        Me.grpJudgeCond.Controls.Add(Me.lblMaxWidthValue)
        Me.grpJudgeCond.Controls.Add(Me.lmtMaxWidth)
        Me.grpJudgeCond.Controls.Add(Me.lmtAveWidth)
        Me.grpJudgeCond.Controls.Add(Me.lblAveWidthValue)
        Me.grpJudgeCond.Controls.Add(Me.lblAveWidth)
        Me.grpJudgeCond.Controls.Add(Me.lblMinWidthValue)
        Me.grpJudgeCond.Controls.Add(Me.lblMaxWidth)
        Me.grpJudgeCond.Controls.Add(Me.lblMinWidth)
        Me.grpJudgeCond.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeCond.FrameWidth = 2
        Me.grpJudgeCond.Location = New System.Drawing.Point(3, 8)
        Me.grpJudgeCond.Name = "grpJudgeCond"
        Me.grpJudgeCond.Size = New System.Drawing.Size(341, 332)
        Me.grpJudgeCond.TextIdent = ""
        Me.grpJudgeCond.TitleColor = System.Drawing.Color.Black
        Me.grpJudgeCond.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpJudgeCond.TitleText = ""
        Me.grpJudgeCond.TransparentBackground = False
        '
        'lblLenShortValue
        '
        Me.lblLenShortValue.DataIdent = "lenShort"
        Me.lblLenShortValue.DataType = FZ_CustomControl.DATATYPE.Str
        Me.lblLenShortValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblLenShortValue.Location = New System.Drawing.Point(175, 70)
        Me.lblLenShortValue.Name = "lblLenShortValue"
        Me.lblLenShortValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLenShortValue.RefreshWindow = Nothing
        Me.lblLenShortValue.Size = New System.Drawing.Size(149, 14)
        Me.lblLenShortValue.StopChangeEvent = True
        Me.lblLenShortValue.TabIndex = 63
        Me.lblLenShortValue.Text = "9999999.999"
        Me.lblLenShortValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLenShortValue.TextIdent = ""
        Me.lblLenShortValue.TransparentBackground = True
        Me.lblLenShortValue.UnitNo = -1
        '
        'lmtLenShort
        '
        Me.lmtLenShort.ArrayMode = FZ_CustomControl.ARRAYSTYLE.OneDimension
        Me.lmtLenShort.BackColor = System.Drawing.SystemColors.Window
        Me.lmtLenShort.DataIdent = ""
        Me.lmtLenShort.DataIdentLow = "lowerLenShort"
        Me.lmtLenShort.DataIdentUpp = "upperLenShort"
        Me.lmtLenShort.DataType = FZ_CustomControl.DATATYPE.Float
        Me.lmtLenShort.DecimalDigits = 4
        Me.lmtLenShort.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lmtLenShort.Location = New System.Drawing.Point(71, 88)
        Me.lmtLenShort.LowValue = 0
        Me.lmtLenShort.MaxValue = 99999.9999
        Me.lmtLenShort.MinValue = 0
        Me.lmtLenShort.Name = "lmtLenShort"
        Me.lmtLenShort.RefreshWindow = Nothing
        Me.lmtLenShort.Size = New System.Drawing.Size(257, 20)
        Me.lmtLenShort.StopChangeEvent = True
        Me.lmtLenShort.TabIndex = 65
        Me.lmtLenShort.Text = "LimitBox1"
        Me.lmtLenShort.TextIdent = ""
        Me.lmtLenShort.TransparentBackground = True
        Me.lmtLenShort.UnitNo = -1
        Me.lmtLenShort.UppValue = 99999.9999
        '
        'lmtLenLong
        '
        Me.lmtLenLong.ArrayMode = FZ_CustomControl.ARRAYSTYLE.OneDimension
        Me.lmtLenLong.BackColor = System.Drawing.SystemColors.Window
        Me.lmtLenLong.DataIdent = ""
        Me.lmtLenLong.DataIdentLow = "lowerLenLong"
        Me.lmtLenLong.DataIdentUpp = "upperLenLong"
        Me.lmtLenLong.DataType = FZ_CustomControl.DATATYPE.Float
        Me.lmtLenLong.DecimalDigits = 4
        Me.lmtLenLong.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lmtLenLong.Location = New System.Drawing.Point(71, 39)
        Me.lmtLenLong.LowValue = 0
        Me.lmtLenLong.MaxValue = 99999.9999
        Me.lmtLenLong.MinValue = 0
        Me.lmtLenLong.Name = "lmtLenLong"
        Me.lmtLenLong.RefreshWindow = Nothing
        Me.lmtLenLong.Size = New System.Drawing.Size(257, 20)
        Me.lmtLenLong.StopChangeEvent = True
        Me.lmtLenLong.TabIndex = 62
        Me.lmtLenLong.Text = "LimitBox1"
        Me.lmtLenLong.TextIdent = ""
        Me.lmtLenLong.TransparentBackground = True
        Me.lmtLenLong.UnitNo = -1
        Me.lmtLenLong.UppValue = 99999.9999
        '
        'lblShortLen
        '
        Me.lblShortLen.DataIdent = ""
        Me.lblShortLen.DataType = FZ_CustomControl.DATATYPE.Str
        Me.lblShortLen.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblShortLen.Location = New System.Drawing.Point(9, 70)
        Me.lblShortLen.Name = "lblShortLen"
        Me.lblShortLen.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblShortLen.RefreshWindow = Nothing
        Me.lblShortLen.Size = New System.Drawing.Size(143, 14)
        Me.lblShortLen.StopChangeEvent = True
        Me.lblShortLen.TabIndex = 64
        Me.lblShortLen.Text = "経路長（短）："
        Me.lblShortLen.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblShortLen.TextIdent = "LenShort"
        Me.lblShortLen.TransparentBackground = True
        Me.lblShortLen.UnitNo = -1
        '
        'lblLenLongValue
        '
        Me.lblLenLongValue.DataIdent = "lenLong"
        Me.lblLenLongValue.DataType = FZ_CustomControl.DATATYPE.Str
        Me.lblLenLongValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblLenLongValue.Location = New System.Drawing.Point(175, 19)
        Me.lblLenLongValue.Name = "lblLenLongValue"
        Me.lblLenLongValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLenLongValue.RefreshWindow = Nothing
        Me.lblLenLongValue.Size = New System.Drawing.Size(150, 12)
        Me.lblLenLongValue.StopChangeEvent = True
        Me.lblLenLongValue.TabIndex = 66
        Me.lblLenLongValue.Text = "9999999.999"
        Me.lblLenLongValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLenLongValue.TextIdent = ""
        Me.lblLenLongValue.TransparentBackground = True
        Me.lblLenLongValue.UnitNo = -1
        '
        'lblLongLen
        '
        Me.lblLongLen.DataIdent = ""
        Me.lblLongLen.DataType = FZ_CustomControl.DATATYPE.Str
        Me.lblLongLen.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblLongLen.Location = New System.Drawing.Point(9, 19)
        Me.lblLongLen.Name = "lblLongLen"
        Me.lblLongLen.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLongLen.RefreshWindow = Nothing
        Me.lblLongLen.Size = New System.Drawing.Size(143, 14)
        Me.lblLongLen.StopChangeEvent = True
        Me.lblLongLen.TabIndex = 61
        Me.lblLongLen.Text = "経路長（長）:"
        Me.lblLongLen.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLongLen.TextIdent = "LenLong"
        Me.lblLongLen.TransparentBackground = True
        Me.lblLongLen.UnitNo = -1
        '
        'lmtLackWidth
        '
        Me.lmtLackWidth.ArrayMode = FZ_CustomControl.ARRAYSTYLE.OneDimension
        Me.lmtLackWidth.BackColor = System.Drawing.SystemColors.Window
        Me.lmtLackWidth.DataIdent = ""
        Me.lmtLackWidth.DataIdentLow = "lowerLackWidth"
        Me.lmtLackWidth.DataIdentUpp = "upperLackWidth"
        Me.lmtLackWidth.DataType = FZ_CustomControl.DATATYPE.Float
        Me.lmtLackWidth.DecimalDigits = 4
        Me.lmtLackWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lmtLackWidth.Location = New System.Drawing.Point(71, 297)
        Me.lmtLackWidth.LowValue = 0
        Me.lmtLackWidth.MaxValue = 99999.9999
        Me.lmtLackWidth.MinValue = 0
        Me.lmtLackWidth.Name = "lmtLackWidth"
        Me.lmtLackWidth.RefreshWindow = Nothing
        Me.lmtLackWidth.Size = New System.Drawing.Size(257, 20)
        Me.lmtLackWidth.StopChangeEvent = True
        Me.lmtLackWidth.TabIndex = 10
        Me.lmtLackWidth.Text = "LimitBox2"
        Me.lmtLackWidth.TextIdent = ""
        Me.lmtLackWidth.TransparentBackground = True
        Me.lmtLackWidth.UnitNo = -1
        Me.lmtLackWidth.UppValue = 99999.9999
        '
        'lblLackWidthValue
        '
        Me.lblLackWidthValue.DataIdent = "lackWidth"
        Me.lblLackWidthValue.DataType = FZ_CustomControl.DATATYPE.Str
        Me.lblLackWidthValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblLackWidthValue.Location = New System.Drawing.Point(175, 279)
        Me.lblLackWidthValue.Name = "lblLackWidthValue"
        Me.lblLackWidthValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLackWidthValue.RefreshWindow = Nothing
        Me.lblLackWidthValue.Size = New System.Drawing.Size(150, 16)
        Me.lblLackWidthValue.StopChangeEvent = True
        Me.lblLackWidthValue.TabIndex = 11
        Me.lblLackWidthValue.Text = "9999999.999"
        Me.lblLackWidthValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLackWidthValue.TextIdent = ""
        Me.lblLackWidthValue.TransparentBackground = True
        Me.lblLackWidthValue.UnitNo = -1
        '
        'lblLackWidth
        '
        Me.lblLackWidth.DataIdent = ""
        Me.lblLackWidth.DataType = FZ_CustomControl.DATATYPE.Str
        Me.lblLackWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblLackWidth.Location = New System.Drawing.Point(9, 279)
        Me.lblLackWidth.Name = "lblLackWidth"
        Me.lblLackWidth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLackWidth.RefreshWindow = Nothing
        Me.lblLackWidth.Size = New System.Drawing.Size(97, 16)
        Me.lblLackWidth.StopChangeEvent = True
        Me.lblLackWidth.TabIndex = 9
        Me.lblLackWidth.Text = "途切れ幅:"
        Me.lblLackWidth.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLackWidth.TextIdent = "LackWidth"
        Me.lblLackWidth.TransparentBackground = True
        Me.lblLackWidth.UnitNo = -1
        '
        'lmtMinWidth
        '
        Me.lmtMinWidth.ArrayMode = FZ_CustomControl.ARRAYSTYLE.OneDimension
        Me.lmtMinWidth.BackColor = System.Drawing.SystemColors.Window
        Me.lmtMinWidth.DataIdent = ""
        Me.lmtMinWidth.DataIdentLow = "lowerMinWidth"
        Me.lmtMinWidth.DataIdentUpp = "upperMinWidth"
        Me.lmtMinWidth.DataType = FZ_CustomControl.DATATYPE.Float
        Me.lmtMinWidth.DecimalDigits = 4
        Me.lmtMinWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lmtMinWidth.Location = New System.Drawing.Point(71, 139)
        Me.lmtMinWidth.LowValue = 0
        Me.lmtMinWidth.MaxValue = 99999.9999
        Me.lmtMinWidth.MinValue = 0
        Me.lmtMinWidth.Name = "lmtMinWidth"
        Me.lmtMinWidth.RefreshWindow = Nothing
        Me.lmtMinWidth.Size = New System.Drawing.Size(257, 20)
        Me.lmtMinWidth.StopChangeEvent = True
        Me.lmtMinWidth.TabIndex = 1
        Me.lmtMinWidth.Text = "LimitBox1"
        Me.lmtMinWidth.TextIdent = ""
        Me.lmtMinWidth.TransparentBackground = True
        Me.lmtMinWidth.UnitNo = -1
        Me.lmtMinWidth.UppValue = 99999.9999
        '
        'lblMaxWidthValue
        '
        Me.lblMaxWidthValue.DataIdent = "area"
        Me.lblMaxWidthValue.DataType = FZ_CustomControl.DATATYPE.Str
        Me.lblMaxWidthValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMaxWidthValue.Location = New System.Drawing.Point(175, 174)
        Me.lblMaxWidthValue.Name = "lblMaxWidthValue"
        Me.lblMaxWidthValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMaxWidthValue.RefreshWindow = Nothing
        Me.lblMaxWidthValue.Size = New System.Drawing.Size(150, 14)
        Me.lblMaxWidthValue.StopChangeEvent = True
        Me.lblMaxWidthValue.TabIndex = 2
        Me.lblMaxWidthValue.Text = "9999999.999"
        Me.lblMaxWidthValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMaxWidthValue.TextIdent = ""
        Me.lblMaxWidthValue.TransparentBackground = True
        Me.lblMaxWidthValue.UnitNo = -1
        '
        'lmtMaxWidth
        '
        Me.lmtMaxWidth.ArrayMode = FZ_CustomControl.ARRAYSTYLE.OneDimension
        Me.lmtMaxWidth.BackColor = System.Drawing.SystemColors.Window
        Me.lmtMaxWidth.DataIdent = ""
        Me.lmtMaxWidth.DataIdentLow = "lowerMaxWidth"
        Me.lmtMaxWidth.DataIdentUpp = "upperMaxWidth"
        Me.lmtMaxWidth.DataType = FZ_CustomControl.DATATYPE.Float
        Me.lmtMaxWidth.DecimalDigits = 4
        Me.lmtMaxWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lmtMaxWidth.Location = New System.Drawing.Point(71, 192)
        Me.lmtMaxWidth.LowValue = 0
        Me.lmtMaxWidth.MaxValue = 99999.9999
        Me.lmtMaxWidth.MinValue = 0
        Me.lmtMaxWidth.Name = "lmtMaxWidth"
        Me.lmtMaxWidth.RefreshWindow = Nothing
        Me.lmtMaxWidth.Size = New System.Drawing.Size(257, 20)
        Me.lmtMaxWidth.StopChangeEvent = True
        Me.lmtMaxWidth.TabIndex = 4
        Me.lmtMaxWidth.Text = "LimitBox1"
        Me.lmtMaxWidth.TextIdent = ""
        Me.lmtMaxWidth.TransparentBackground = True
        Me.lmtMaxWidth.UnitNo = -1
        Me.lmtMaxWidth.UppValue = 99999.9999
        '
        'lmtAveWidth
        '
        Me.lmtAveWidth.ArrayMode = FZ_CustomControl.ARRAYSTYLE.OneDimension
        Me.lmtAveWidth.BackColor = System.Drawing.SystemColors.Window
        Me.lmtAveWidth.DataIdent = ""
        Me.lmtAveWidth.DataIdentLow = "lowerAveWidth"
        Me.lmtAveWidth.DataIdentUpp = "upperAveWidth"
        Me.lmtAveWidth.DataType = FZ_CustomControl.DATATYPE.Float
        Me.lmtAveWidth.DecimalDigits = 4
        Me.lmtAveWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lmtAveWidth.Location = New System.Drawing.Point(71, 245)
        Me.lmtAveWidth.LowValue = 0
        Me.lmtAveWidth.MaxValue = 99999.9999
        Me.lmtAveWidth.MinValue = 0
        Me.lmtAveWidth.Name = "lmtAveWidth"
        Me.lmtAveWidth.RefreshWindow = Nothing
        Me.lmtAveWidth.Size = New System.Drawing.Size(257, 20)
        Me.lmtAveWidth.StopChangeEvent = True
        Me.lmtAveWidth.TabIndex = 7
        Me.lmtAveWidth.Text = "LimitBox2"
        Me.lmtAveWidth.TextIdent = ""
        Me.lmtAveWidth.TransparentBackground = True
        Me.lmtAveWidth.UnitNo = -1
        Me.lmtAveWidth.UppValue = 99999.9999
        '
        'lblAveWidthValue
        '
        Me.lblAveWidthValue.DataIdent = "gravityY"
        Me.lblAveWidthValue.DataType = FZ_CustomControl.DATATYPE.Str
        Me.lblAveWidthValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAveWidthValue.Location = New System.Drawing.Point(175, 227)
        Me.lblAveWidthValue.Name = "lblAveWidthValue"
        Me.lblAveWidthValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAveWidthValue.RefreshWindow = Nothing
        Me.lblAveWidthValue.Size = New System.Drawing.Size(150, 16)
        Me.lblAveWidthValue.StopChangeEvent = True
        Me.lblAveWidthValue.TabIndex = 8
        Me.lblAveWidthValue.Text = "9999999.999"
        Me.lblAveWidthValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAveWidthValue.TextIdent = ""
        Me.lblAveWidthValue.TransparentBackground = True
        Me.lblAveWidthValue.UnitNo = -1
        '
        'lblAveWidth
        '
        Me.lblAveWidth.DataIdent = ""
        Me.lblAveWidth.DataType = FZ_CustomControl.DATATYPE.Str
        Me.lblAveWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAveWidth.Location = New System.Drawing.Point(9, 227)
        Me.lblAveWidth.Name = "lblAveWidth"
        Me.lblAveWidth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAveWidth.RefreshWindow = Nothing
        Me.lblAveWidth.Size = New System.Drawing.Size(97, 16)
        Me.lblAveWidth.StopChangeEvent = True
        Me.lblAveWidth.TabIndex = 6
        Me.lblAveWidth.Text = "平均幅:"
        Me.lblAveWidth.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAveWidth.TextIdent = "AveWidth"
        Me.lblAveWidth.TransparentBackground = True
        Me.lblAveWidth.UnitNo = -1
        '
        'lblMinWidthValue
        '
        Me.lblMinWidthValue.DataIdent = "gravityX"
        Me.lblMinWidthValue.DataType = FZ_CustomControl.DATATYPE.Str
        Me.lblMinWidthValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMinWidthValue.Location = New System.Drawing.Point(175, 119)
        Me.lblMinWidthValue.Name = "lblMinWidthValue"
        Me.lblMinWidthValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMinWidthValue.RefreshWindow = Nothing
        Me.lblMinWidthValue.Size = New System.Drawing.Size(150, 12)
        Me.lblMinWidthValue.StopChangeEvent = True
        Me.lblMinWidthValue.TabIndex = 5
        Me.lblMinWidthValue.Text = "9999999.999"
        Me.lblMinWidthValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMinWidthValue.TextIdent = ""
        Me.lblMinWidthValue.TransparentBackground = True
        Me.lblMinWidthValue.UnitNo = -1
        '
        'lblMaxWidth
        '
        Me.lblMaxWidth.DataIdent = ""
        Me.lblMaxWidth.DataType = FZ_CustomControl.DATATYPE.Str
        Me.lblMaxWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMaxWidth.Location = New System.Drawing.Point(9, 174)
        Me.lblMaxWidth.Name = "lblMaxWidth"
        Me.lblMaxWidth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMaxWidth.RefreshWindow = Nothing
        Me.lblMaxWidth.Size = New System.Drawing.Size(97, 14)
        Me.lblMaxWidth.StopChangeEvent = True
        Me.lblMaxWidth.TabIndex = 3
        Me.lblMaxWidth.Text = "最大幅："
        Me.lblMaxWidth.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMaxWidth.TextIdent = "MaxWidth"
        Me.lblMaxWidth.TransparentBackground = True
        Me.lblMaxWidth.UnitNo = -1
        '
        'lblMinWidth
        '
        Me.lblMinWidth.DataIdent = ""
        Me.lblMinWidth.DataType = FZ_CustomControl.DATATYPE.Str
        Me.lblMinWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMinWidth.Location = New System.Drawing.Point(9, 119)
        Me.lblMinWidth.Name = "lblMinWidth"
        Me.lblMinWidth.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMinWidth.RefreshWindow = Nothing
        Me.lblMinWidth.Size = New System.Drawing.Size(97, 14)
        Me.lblMinWidth.StopChangeEvent = True
        Me.lblMinWidth.TabIndex = 0
        Me.lblMinWidth.Text = "最小幅:"
        Me.lblMinWidth.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMinWidth.TextIdent = "MinWidth"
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
        Me.tabMenu1.ResumeLayout(False)
        Me.grpJudgeCond.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents tsbNonstop As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNonstop As System.Windows.Forms.TabControl
    Friend WithEvents tabMenu1 As System.Windows.Forms.TabPage
    Friend WithEvents grpJudgeCond As FZ_CustomControl.GroupPanel
    Friend WithEvents lmtLackWidth As FZ_CustomControl.LimitBox
    Friend WithEvents lblLackWidthValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblLackWidth As FZ_CustomControl.LabelEx
    Friend WithEvents lmtMinWidth As FZ_CustomControl.LimitBox
    Friend WithEvents lblMaxWidthValue As FZ_CustomControl.LabelEx
    Friend WithEvents lmtMaxWidth As FZ_CustomControl.LimitBox
    Friend WithEvents lmtAveWidth As FZ_CustomControl.LimitBox
    Friend WithEvents lblAveWidthValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblAveWidth As FZ_CustomControl.LabelEx
    Friend WithEvents lblMinWidthValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblMaxWidth As FZ_CustomControl.LabelEx
    Friend WithEvents lblMinWidth As FZ_CustomControl.LabelEx
    Friend WithEvents lblLenShortValue As FZ_CustomControl.LabelEx
    Friend WithEvents lmtLenShort As FZ_CustomControl.LimitBox
    Friend WithEvents lmtLenLong As FZ_CustomControl.LimitBox
    Friend WithEvents lblShortLen As FZ_CustomControl.LabelEx
    Friend WithEvents lblLenLongValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblLongLen As FZ_CustomControl.LabelEx
End Class
