<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NormalForm
	Inherits ProcItemForm.ProcItemForm

    'Form はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons()
        Me.tcNormal = New System.Windows.Forms.TabControl()
        Me.tabJudge = New System.Windows.Forms.TabPage()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.pnlJudge = New FZ_CustomControl.GroupPanel()
        Me.GroupPanel1 = New FZ_CustomControl.GroupPanel()
        Me.rbOneNG = New FZ_CustomControl.RadioButtonEx()
        Me.rbAllNG = New FZ_CustomControl.RadioButtonEx()
        Me.lblJudgeMode = New FZ_CustomControl.LabelEx()
        Me.pnlJudgeCalc = New FZ_CustomControl.GroupPanel()
        Me.lblCulcResultNG = New FZ_CustomControl.LabelEx()
        Me.lblTitleCulcResultNG = New FZ_CustomControl.LabelEx()
        Me.listJudge = New FZ_CustomControl.CalculationList()
        Me.tabImage = New System.Windows.Forms.TabPage()
        Me.pnlImageMode = New FZ_CustomControl.GroupPanel()
        Me.cbsetImageFlag = New FZ_CustomControl.CheckBoxEx()
        Me.ucbImage = New FZ_CustomControl.UnitComboBox()
        Me.LabelEx1 = New FZ_CustomControl.LabelEx()
        Me.vsSaveCount = New FZ_CustomControl.ValueSetControl()
        Me.lblSaveCount = New FZ_CustomControl.LabelEx()
        Me.imgMain = New FZ_CustomControl.SetupImageWindow()
        Me.tabData = New System.Windows.Forms.TabPage()
        Me.pnlData = New FZ_CustomControl.GroupPanel()
        Me.lblCulcResultDATA = New FZ_CustomControl.LabelEx()
        Me.lblTitleCulcResultDATA = New FZ_CustomControl.LabelEx()
        Me.chkViewCmt = New FZ_CustomControl.CheckBoxEx()
        Me.cbSaveData = New FZ_CustomControl.CheckBoxEx()
        Me.clData = New FZ_CustomControl.CalculationList()
        Me.tabOutput = New System.Windows.Forms.TabPage()
        Me.grpTotalJudge = New FZ_CustomControl.GroupPanel()
        Me.rdoUndo = New FZ_CustomControl.RadioButtonEx()
        Me.rdoDo = New FZ_CustomControl.RadioButtonEx()
        Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip()
        Me.tcNormal.SuspendLayout()
        Me.tabJudge.SuspendLayout()
        Me.pnlJudge.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.pnlJudgeCalc.SuspendLayout()
        Me.tabImage.SuspendLayout()
        Me.pnlImageMode.SuspendLayout()
        Me.tabData.SuspendLayout()
        Me.pnlData.SuspendLayout()
        Me.tabOutput.SuspendLayout()
        Me.grpTotalJudge.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 0
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabJudge)
        Me.tcNormal.Controls.Add(Me.tabImage)
        Me.tcNormal.Controls.Add(Me.tabData)
        Me.tcNormal.Controls.Add(Me.tabOutput)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabJudge
        '
        Me.tabJudge.Controls.Add(Me.btnCancel)
        Me.tabJudge.Controls.Add(Me.btnOK)
        Me.tabJudge.Controls.Add(Me.pnlJudge)
        Me.tabJudge.Controls.Add(Me.pnlJudgeCalc)
        Me.tabJudge.Location = New System.Drawing.Point(4, 23)
        Me.tabJudge.Name = "tabJudge"
        Me.tabJudge.Size = New System.Drawing.Size(1016, 701)
        Me.tabJudge.TabIndex = 0
        Me.tabJudge.Text = "ＮＧ判定"
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.STANDARD
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.DEFAULT
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = CType(resources.GetObject("btnCancel.ImageDisabled"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledOFF = CType(resources.GetObject("btnCancel.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledON = CType(resources.GetObject("btnCancel.ImageEnabledON"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(287, 659)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 6
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = "btnCancel"
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.STANDARD
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.DEFAULT
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = CType(resources.GetObject("btnOK.ImageDisabled"), System.Drawing.Image)
        Me.btnOK.ImageEnabledOFF = CType(resources.GetObject("btnOK.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnOK.ImageEnabledON = CType(resources.GetObject("btnOK.ImageEnabledON"), System.Drawing.Image)
        Me.btnOK.Location = New System.Drawing.Point(201, 659)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 5
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = "OK"
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'pnlJudge
        '
        Me.pnlJudge.Controls.Add(Me.GroupPanel1)
        Me.pnlJudge.Controls.Add(Me.lblJudgeMode)
        Me.pnlJudge.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlJudge.FrameWidth = 2
        Me.pnlJudge.Location = New System.Drawing.Point(13, 15)
        Me.pnlJudge.Name = "pnlJudge"
        Me.pnlJudge.Size = New System.Drawing.Size(364, 54)
        Me.pnlJudge.TabIndex = 7
        Me.pnlJudge.TextIdent = "pnlJudge"
        Me.pnlJudge.TitleColor = System.Drawing.Color.Black
        Me.pnlJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlJudge.TitleText = "ＮＧ保存設定"
        Me.pnlJudge.TransparentBackground = False
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Controls.Add(Me.rbOneNG)
        Me.GroupPanel1.Controls.Add(Me.rbAllNG)
        Me.GroupPanel1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel1.FrameWidth = 0
        Me.GroupPanel1.Location = New System.Drawing.Point(127, 19)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(223, 24)
        Me.GroupPanel1.TabIndex = 0
        Me.GroupPanel1.TextIdent = ""
        Me.GroupPanel1.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel1.TitleText = ""
        Me.GroupPanel1.TransparentBackground = False
        '
        'rbOneNG
        '
        Me.rbOneNG.DataIdent = "judgeMode"
        Me.rbOneNG.DataType = FZ_CustomControl.DATATYPE.HEXADECIMAL
        Me.rbOneNG.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rbOneNG.Location = New System.Drawing.Point(3, 3)
        Me.rbOneNG.Name = "rbOneNG"
        Me.rbOneNG.RefreshWindow = Nothing
        Me.rbOneNG.Size = New System.Drawing.Size(109, 20)
        Me.rbOneNG.TabIndex = 1
        Me.rbOneNG.Text = "いずれかNG"
        Me.rbOneNG.TextIdent = "rbOneNG"
        Me.rbOneNG.TransparentBackground = True
        Me.rbOneNG.UnitNo = -1
        Me.rbOneNG.Value = 0
        '
        'rbAllNG
        '
        Me.rbAllNG.DataIdent = "judgeMode"
        Me.rbAllNG.DataType = FZ_CustomControl.DATATYPE.HEXADECIMAL
        Me.rbAllNG.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rbAllNG.Location = New System.Drawing.Point(118, 3)
        Me.rbAllNG.Name = "rbAllNG"
        Me.rbAllNG.RefreshWindow = Nothing
        Me.rbAllNG.Size = New System.Drawing.Size(78, 20)
        Me.rbAllNG.TabIndex = 0
        Me.rbAllNG.Text = "全てNG"
        Me.rbAllNG.TextIdent = "rbAllNG"
        Me.rbAllNG.TransparentBackground = True
        Me.rbAllNG.UnitNo = -1
        Me.rbAllNG.Value = 1
        '
        'lblJudgeMode
        '
        Me.lblJudgeMode.DataIdent = ""
        Me.lblJudgeMode.DataType = FZ_CustomControl.DATATYPE.DEFAULT
        Me.lblJudgeMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMode.Location = New System.Drawing.Point(9, 22)
        Me.lblJudgeMode.Name = "lblJudgeMode"
        Me.lblJudgeMode.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMode.RefreshWindow = Nothing
        Me.lblJudgeMode.Size = New System.Drawing.Size(112, 18)
        Me.lblJudgeMode.StopChangeEvent = True
        Me.lblJudgeMode.TabIndex = 0
        Me.lblJudgeMode.Text = "判定モード :"
        Me.lblJudgeMode.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMode.TextIdent = "lblJudgeMode"
        Me.lblJudgeMode.TransparentBackground = True
        Me.lblJudgeMode.UnitNo = -1
        '
        'pnlJudgeCalc
        '
        Me.pnlJudgeCalc.Controls.Add(Me.lblCulcResultNG)
        Me.pnlJudgeCalc.Controls.Add(Me.lblTitleCulcResultNG)
        Me.pnlJudgeCalc.Controls.Add(Me.listJudge)
        Me.pnlJudgeCalc.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlJudgeCalc.FrameWidth = 2
        Me.pnlJudgeCalc.Location = New System.Drawing.Point(13, 75)
        Me.pnlJudgeCalc.Name = "pnlJudgeCalc"
        Me.pnlJudgeCalc.Size = New System.Drawing.Size(984, 476)
        Me.pnlJudgeCalc.TabIndex = 8
        Me.pnlJudgeCalc.TextIdent = "pnlJudgeCalc"
        Me.pnlJudgeCalc.TitleColor = System.Drawing.Color.Black
        Me.pnlJudgeCalc.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlJudgeCalc.TitleText = "判定演算式"
        Me.pnlJudgeCalc.TransparentBackground = True
        '
        'lblCulcResultNG
        '
        Me.lblCulcResultNG.DataIdent = ""
        Me.lblCulcResultNG.DataType = FZ_CustomControl.DATATYPE.DEFAULT
        Me.lblCulcResultNG.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCulcResultNG.Location = New System.Drawing.Point(652, 373)
        Me.lblCulcResultNG.Name = "lblCulcResultNG"
        Me.lblCulcResultNG.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCulcResultNG.RefreshWindow = Nothing
        Me.lblCulcResultNG.Size = New System.Drawing.Size(200, 16)
        Me.lblCulcResultNG.StopChangeEvent = True
        Me.lblCulcResultNG.TabIndex = 12
        Me.lblCulcResultNG.Text = "0.0000"
        Me.lblCulcResultNG.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCulcResultNG.TextIdent = ""
        Me.lblCulcResultNG.TransparentBackground = True
        Me.lblCulcResultNG.UnitNo = -1
        '
        'lblTitleCulcResultNG
        '
        Me.lblTitleCulcResultNG.DataIdent = ""
        Me.lblTitleCulcResultNG.DataType = FZ_CustomControl.DATATYPE.DEFAULT
        Me.lblTitleCulcResultNG.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTitleCulcResultNG.Location = New System.Drawing.Point(537, 373)
        Me.lblTitleCulcResultNG.Name = "lblTitleCulcResultNG"
        Me.lblTitleCulcResultNG.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTitleCulcResultNG.RefreshWindow = Nothing
        Me.lblTitleCulcResultNG.Size = New System.Drawing.Size(121, 21)
        Me.lblTitleCulcResultNG.StopChangeEvent = True
        Me.lblTitleCulcResultNG.TabIndex = 10
        Me.lblTitleCulcResultNG.Text = "現在の演算結果："
        Me.lblTitleCulcResultNG.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTitleCulcResultNG.TextIdent = "lblTitleCulcResult"
        Me.lblTitleCulcResultNG.TransparentBackground = True
        Me.lblTitleCulcResultNG.UnitNo = -1
        '
        'listJudge
        '
        Me.listJudge.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.listJudge.CalculateCount = 8
        Me.listJudge.CommentEnabled = False
        Me.listJudge.DataIdent = ""
        Me.listJudge.DataIdentHeader_Calc = "judgeStr"
        Me.listJudge.DataIdentHeader_Comment = "commentJudge"
        Me.listJudge.DataIdentHeader_JdgLow = "lowerJudge"
        Me.listJudge.DataIdentHeader_JdgUpp = "upperJudge"
        Me.listJudge.DataIdentHeader_Result = "judgeData"
        Me.listJudge.DataType = FZ_CustomControl.DATATYPE.HEXADECIMAL
        Me.listJudge.DecimalDigits = 4
        Me.listJudge.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.listJudge.JudgeEnabled = False
        Me.listJudge.Location = New System.Drawing.Point(18, 42)
        Me.listJudge.MaxLengthCalculate = 256
        Me.listJudge.MaxLengthComment = 1000
        Me.listJudge.Name = "listJudge"
        Me.listJudge.RefreshWindow = Nothing
        Me.listJudge.SelectedIndex = 0
        Me.listJudge.Size = New System.Drawing.Size(944, 402)
        Me.listJudge.StopChangeEvent = True
        Me.listJudge.TabIndex = 11
        Me.listJudge.TextIdent = ""
        Me.listJudge.TransparentBackground = True
        Me.listJudge.UnitNo = -1
        '
        'tabImage
        '
        Me.tabImage.Controls.Add(Me.imgMainToolStrip)
        Me.tabImage.Controls.Add(Me.pnlImageMode)
        Me.tabImage.Controls.Add(Me.imgMain)
        Me.tabImage.Location = New System.Drawing.Point(4, 23)
        Me.tabImage.Name = "tabImage"
        Me.tabImage.Size = New System.Drawing.Size(1016, 701)
        Me.tabImage.TabIndex = 1
        Me.tabImage.Text = "画像保存"
        '
        'pnlImageMode
        '
        Me.pnlImageMode.Controls.Add(Me.cbsetImageFlag)
        Me.pnlImageMode.Controls.Add(Me.ucbImage)
        Me.pnlImageMode.Controls.Add(Me.LabelEx1)
        Me.pnlImageMode.Controls.Add(Me.vsSaveCount)
        Me.pnlImageMode.Controls.Add(Me.lblSaveCount)
        Me.pnlImageMode.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlImageMode.FrameWidth = 2
        Me.pnlImageMode.Location = New System.Drawing.Point(13, 15)
        Me.pnlImageMode.Name = "pnlImageMode"
        Me.pnlImageMode.Size = New System.Drawing.Size(344, 125)
        Me.pnlImageMode.TabIndex = 0
        Me.pnlImageMode.TextIdent = "pnlImageMode"
        Me.pnlImageMode.TitleColor = System.Drawing.Color.Black
        Me.pnlImageMode.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlImageMode.TitleText = "画像保存設定"
        Me.pnlImageMode.TransparentBackground = False
        '
        'cbsetImageFlag
        '
        Me.cbsetImageFlag.DataIdent = "setImageFlag"
        Me.cbsetImageFlag.DataType = FZ_CustomControl.DATATYPE.HEXADECIMAL
        Me.cbsetImageFlag.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbsetImageFlag.Location = New System.Drawing.Point(11, 94)
        Me.cbsetImageFlag.Name = "cbsetImageFlag"
        Me.cbsetImageFlag.RefreshWindow = Nothing
        Me.cbsetImageFlag.Size = New System.Drawing.Size(291, 22)
        Me.cbsetImageFlag.TabIndex = 14
        Me.cbsetImageFlag.Text = "以降の処理ユニットに画像を設定する"
        Me.cbsetImageFlag.TextIdent = "cbsetImageFlag"
        Me.cbsetImageFlag.UnitNo = -1
        Me.cbsetImageFlag.ValueOff = 0
        Me.cbsetImageFlag.ValueOn = 1
        '
        'ucbImage
        '
        Me.ucbImage.DataIdent = "unitNo"
        Me.ucbImage.DataType = FZ_CustomControl.DATATYPE.HEXADECIMAL
        Me.ucbImage.FilterCategories = Nothing
        Me.ucbImage.FilterCategory = 0
        Me.ucbImage.FilterItemName = ""
        Me.ucbImage.ItemNo = -1
        Me.ucbImage.Location = New System.Drawing.Point(129, 59)
        Me.ucbImage.MaxUnitNo = -1
        Me.ucbImage.MinUnitNo = -1
        Me.ucbImage.Name = "ucbImage"
        Me.ucbImage.NothingString = ""
        Me.ucbImage.RefreshEnabled = True
        Me.ucbImage.RefreshWindow = Nothing
        Me.ucbImage.Size = New System.Drawing.Size(203, 22)
        Me.ucbImage.StopChangeEvent = True
        Me.ucbImage.SupportNothing = True
        Me.ucbImage.TabIndex = 13
        Me.ucbImage.TextIdent = ""
        Me.ucbImage.TransparentBackground = True
        Me.ucbImage.UnitNo = -1
        '
        'LabelEx1
        '
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = FZ_CustomControl.DATATYPE.DEFAULT
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx1.Location = New System.Drawing.Point(11, 59)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(112, 18)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 12
        Me.LabelEx1.Text = "処理ユニット :"
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = "lblUnit"
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'vsSaveCount
        '
        Me.vsSaveCount.AdjustMode = FZ_CustomControl.ARRAYSTYLE.VERTICAL
        Me.vsSaveCount.DataIdent = "saveCount"
        Me.vsSaveCount.DataType = FZ_CustomControl.DATATYPE.HEXADECIMAL
        Me.vsSaveCount.DecimalDigits = 0
        Me.vsSaveCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.vsSaveCount.Interval = 100
        Me.vsSaveCount.Location = New System.Drawing.Point(196, 25)
        Me.vsSaveCount.MaxValue = 4
        Me.vsSaveCount.MinValue = 1
        Me.vsSaveCount.Name = "vsSaveCount"
        Me.vsSaveCount.PushChange = 1
        Me.vsSaveCount.PushMargin = 500
        Me.vsSaveCount.RefreshWindow = Nothing
        Me.vsSaveCount.Size = New System.Drawing.Size(136, 25)
        Me.vsSaveCount.StopChangeEvent = True
        Me.vsSaveCount.TabIndex = 11
        Me.vsSaveCount.TextIdent = ""
        Me.vsSaveCount.TransparentBackground = True
        Me.vsSaveCount.UnitNo = -1
        Me.vsSaveCount.Value = 1
        '
        'lblSaveCount
        '
        Me.lblSaveCount.DataIdent = ""
        Me.lblSaveCount.DataType = FZ_CustomControl.DATATYPE.DEFAULT
        Me.lblSaveCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSaveCount.Location = New System.Drawing.Point(11, 25)
        Me.lblSaveCount.Name = "lblSaveCount"
        Me.lblSaveCount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSaveCount.RefreshWindow = Nothing
        Me.lblSaveCount.Size = New System.Drawing.Size(158, 18)
        Me.lblSaveCount.StopChangeEvent = True
        Me.lblSaveCount.TabIndex = 9
        Me.lblSaveCount.Text = "保存回数 :"
        Me.lblSaveCount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSaveCount.TextIdent = "lblSaveCount"
        Me.lblSaveCount.TransparentBackground = True
        Me.lblSaveCount.UnitNo = -1
        '
        'imgMain
        '
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.CurrentCursorState = FZ_CustomControl.CursorState.NORMAL
        Me.imgMain.DrawColor = System.Drawing.Color.Green
        Me.imgMain.DrawWidth = 2
        Me.imgMain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.imgMain.FrameColor = System.Drawing.Color.LightBlue
        Me.imgMain.FrameVisible = False
        Me.imgMain.FrameWidth = CType(2UI, UInteger)
        Me.imgMain.HandMode = False
        Me.imgMain.IgnoreHandMode = False
        Me.imgMain.Image = Nothing
        Me.imgMain.ImageGraphic = Nothing
        Me.imgMain.Location = New System.Drawing.Point(373, 15)
        Me.imgMain.magnification = 1
        Me.imgMain.Name = "imgMain"
        Me.imgMain.origin = New System.Drawing.Point(0, 0)
        Me.imgMain.Size = New System.Drawing.Size(640, 480)
        Me.imgMain.subNo = 0
        Me.imgMain.TabIndex = 0
        Me.imgMain.throughDisp = False
        Me.imgMain.TransparentBackground = True
        Me.imgMain.unitNo = -1
        Me.imgMain.ZoomPosX = 0
        Me.imgMain.ZoomPosY = 0
        Me.imgMain.ZoomRate = 100.0R
        '
        'tabData
        '
        Me.tabData.Controls.Add(Me.pnlData)
        Me.tabData.Location = New System.Drawing.Point(4, 23)
        Me.tabData.Name = "tabData"
        Me.tabData.Size = New System.Drawing.Size(1016, 701)
        Me.tabData.TabIndex = 2
        Me.tabData.Text = "データ保存"
        '
        'pnlData
        '
        Me.pnlData.Controls.Add(Me.lblCulcResultDATA)
        Me.pnlData.Controls.Add(Me.lblTitleCulcResultDATA)
        Me.pnlData.Controls.Add(Me.chkViewCmt)
        Me.pnlData.Controls.Add(Me.cbSaveData)
        Me.pnlData.Controls.Add(Me.clData)
        Me.pnlData.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlData.FrameWidth = 2
        Me.pnlData.Location = New System.Drawing.Point(13, 15)
        Me.pnlData.Name = "pnlData"
        Me.pnlData.Size = New System.Drawing.Size(984, 609)
        Me.pnlData.TabIndex = 0
        Me.pnlData.TextIdent = "pnlData"
        Me.pnlData.TitleColor = System.Drawing.Color.Black
        Me.pnlData.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlData.TitleText = "保存データ"
        Me.pnlData.TransparentBackground = True
        '
        'lblCulcResultDATA
        '
        Me.lblCulcResultDATA.DataIdent = ""
        Me.lblCulcResultDATA.DataType = FZ_CustomControl.DATATYPE.DEFAULT
        Me.lblCulcResultDATA.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCulcResultDATA.Location = New System.Drawing.Point(652, 509)
        Me.lblCulcResultDATA.Name = "lblCulcResultDATA"
        Me.lblCulcResultDATA.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCulcResultDATA.RefreshWindow = Nothing
        Me.lblCulcResultDATA.Size = New System.Drawing.Size(200, 16)
        Me.lblCulcResultDATA.StopChangeEvent = True
        Me.lblCulcResultDATA.TabIndex = 15
        Me.lblCulcResultDATA.Text = "0.0000"
        Me.lblCulcResultDATA.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCulcResultDATA.TextIdent = ""
        Me.lblCulcResultDATA.TransparentBackground = True
        Me.lblCulcResultDATA.UnitNo = -1
        '
        'lblTitleCulcResultDATA
        '
        Me.lblTitleCulcResultDATA.DataIdent = ""
        Me.lblTitleCulcResultDATA.DataType = FZ_CustomControl.DATATYPE.DEFAULT
        Me.lblTitleCulcResultDATA.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTitleCulcResultDATA.Location = New System.Drawing.Point(537, 509)
        Me.lblTitleCulcResultDATA.Name = "lblTitleCulcResultDATA"
        Me.lblTitleCulcResultDATA.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTitleCulcResultDATA.RefreshWindow = Nothing
        Me.lblTitleCulcResultDATA.Size = New System.Drawing.Size(121, 21)
        Me.lblTitleCulcResultDATA.StopChangeEvent = True
        Me.lblTitleCulcResultDATA.TabIndex = 14
        Me.lblTitleCulcResultDATA.Text = "現在の演算結果："
        Me.lblTitleCulcResultDATA.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTitleCulcResultDATA.TextIdent = "lblTitleCulcResult"
        Me.lblTitleCulcResultDATA.TransparentBackground = True
        Me.lblTitleCulcResultDATA.UnitNo = -1
        '
        'chkViewCmt
        '
        Me.chkViewCmt.DataIdent = "commentView0"
        Me.chkViewCmt.DataType = FZ_CustomControl.DATATYPE.DIRECT
        Me.chkViewCmt.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkViewCmt.Location = New System.Drawing.Point(145, 383)
        Me.chkViewCmt.Name = "chkViewCmt"
        Me.chkViewCmt.RefreshWindow = Nothing
        Me.chkViewCmt.Size = New System.Drawing.Size(152, 20)
        Me.chkViewCmt.TabIndex = 13
        Me.chkViewCmt.Text = "コメントを表示する"
        Me.chkViewCmt.TextIdent = "CommentView"
        Me.chkViewCmt.UnitNo = -1
        Me.chkViewCmt.ValueOff = 0
        Me.chkViewCmt.ValueOn = 1
        '
        'cbSaveData
        '
        Me.cbSaveData.DataIdent = "saveType"
        Me.cbSaveData.DataType = FZ_CustomControl.DATATYPE.HEXADECIMAL
        Me.cbSaveData.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbSaveData.Location = New System.Drawing.Point(18, 29)
        Me.cbSaveData.Name = "cbSaveData"
        Me.cbSaveData.RefreshWindow = Nothing
        Me.cbSaveData.Size = New System.Drawing.Size(156, 22)
        Me.cbSaveData.TabIndex = 12
        Me.cbSaveData.Text = "データを保存する"
        Me.cbSaveData.TextIdent = "cbSaveData"
        Me.cbSaveData.UnitNo = -1
        Me.cbSaveData.ValueOff = 0
        Me.cbSaveData.ValueOn = 1
        '
        'clData
        '
        Me.clData.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.clData.CalculateCount = 16
        Me.clData.CommentEnabled = False
        Me.clData.DataIdent = ""
        Me.clData.DataIdentHeader_Calc = "setupData"
        Me.clData.DataIdentHeader_Comment = "comment"
        Me.clData.DataIdentHeader_JdgLow = "lowerCalc"
        Me.clData.DataIdentHeader_JdgUpp = "upperCalc"
        Me.clData.DataIdentHeader_Result = "resultData"
        Me.clData.DataType = FZ_CustomControl.DATATYPE.HEXADECIMAL
        Me.clData.DecimalDigits = 4
        Me.clData.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.clData.JudgeEnabled = False
        Me.clData.Location = New System.Drawing.Point(18, 62)
        Me.clData.MaxLengthCalculate = 256
        Me.clData.MaxLengthComment = 1000
        Me.clData.Name = "clData"
        Me.clData.RefreshWindow = Nothing
        Me.clData.SelectedIndex = 0
        Me.clData.Size = New System.Drawing.Size(944, 515)
        Me.clData.StopChangeEvent = True
        Me.clData.TabIndex = 11
        Me.clData.TextIdent = ""
        Me.clData.TransparentBackground = True
        Me.clData.UnitNo = -1
        '
        'tabOutput
        '
        Me.tabOutput.Controls.Add(Me.grpTotalJudge)
        Me.tabOutput.Location = New System.Drawing.Point(4, 23)
        Me.tabOutput.Name = "tabOutput"
        Me.tabOutput.Size = New System.Drawing.Size(1016, 701)
        Me.tabOutput.TabIndex = 3
        Me.tabOutput.Text = "出力パラメータ"
        '
        'grpTotalJudge
        '
        Me.grpTotalJudge.Controls.Add(Me.rdoUndo)
        Me.grpTotalJudge.Controls.Add(Me.rdoDo)
        Me.grpTotalJudge.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTotalJudge.FrameWidth = 2
        Me.grpTotalJudge.Location = New System.Drawing.Point(13, 5)
        Me.grpTotalJudge.Name = "grpTotalJudge"
        Me.grpTotalJudge.Size = New System.Drawing.Size(341, 74)
        Me.grpTotalJudge.TabIndex = 0
        Me.grpTotalJudge.TextIdent = "Reflect"
        Me.grpTotalJudge.TitleColor = System.Drawing.Color.Black
        Me.grpTotalJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpTotalJudge.TitleText = "総合判定反映"
        Me.grpTotalJudge.TransparentBackground = False
        '
        'rdoUndo
        '
        Me.rdoUndo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoUndo.Checked = True
        Me.rdoUndo.DataIdent = "overallJudge"
        Me.rdoUndo.DataType = FZ_CustomControl.DATATYPE.HEXADECIMAL
        Me.rdoUndo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoUndo.Location = New System.Drawing.Point(199, 34)
        Me.rdoUndo.Name = "rdoUndo"
        Me.rdoUndo.RefreshWindow = Nothing
        Me.rdoUndo.Size = New System.Drawing.Size(70, 22)
        Me.rdoUndo.TabIndex = 6
        Me.rdoUndo.Text = "しない"
        Me.rdoUndo.TextIdent = "DoNot"
        Me.rdoUndo.TransparentBackground = True
        Me.rdoUndo.UnitNo = -1
        Me.rdoUndo.UseVisualStyleBackColor = False
        Me.rdoUndo.Value = 1
        '
        'rdoDo
        '
        Me.rdoDo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoDo.Checked = True
        Me.rdoDo.DataIdent = "overallJudge"
        Me.rdoDo.DataType = FZ_CustomControl.DATATYPE.HEXADECIMAL
        Me.rdoDo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDo.Location = New System.Drawing.Point(15, 34)
        Me.rdoDo.Name = "rdoDo"
        Me.rdoDo.RefreshWindow = Nothing
        Me.rdoDo.Size = New System.Drawing.Size(52, 22)
        Me.rdoDo.TabIndex = 5
        Me.rdoDo.Text = "する"
        Me.rdoDo.TextIdent = "Do"
        Me.rdoDo.TransparentBackground = True
        Me.rdoDo.UnitNo = -1
        Me.rdoDo.UseVisualStyleBackColor = False
        Me.rdoDo.Value = 0
        '
        'imgMainToolStrip
        '
        Me.imgMainToolStrip.DataIdent = ""
        Me.imgMainToolStrip.DataType = FZ_CustomControl.DATATYPE.DEFAULT
        Me.imgMainToolStrip.HandMode = False
        Me.imgMainToolStrip.ImageWindow = Me.imgMain
        Me.imgMainToolStrip.Location = New System.Drawing.Point(373, 495)
        Me.imgMainToolStrip.Margin = New System.Windows.Forms.Padding(48, 24, 48, 24)
        Me.imgMainToolStrip.MoveLength = 20
        Me.imgMainToolStrip.MoveMode = False
        Me.imgMainToolStrip.Name = "imgMainToolStrip"
        Me.imgMainToolStrip.RefreshWindow = Nothing
        Me.imgMainToolStrip.Size = New System.Drawing.Size(640, 31)
        Me.imgMainToolStrip.StopChangeEvent = True
        Me.imgMainToolStrip.TabIndex = 2
        Me.imgMainToolStrip.TextIdent = ""
        Me.imgMainToolStrip.ThumbnailVisible = False
        Me.imgMainToolStrip.TransparentBackground = True
        Me.imgMainToolStrip.UnitNo = -1
        Me.imgMainToolStrip.ZoomMax = 16
        Me.imgMainToolStrip.ZoomMin = 0.01
        Me.imgMainToolStrip.ZoomRatio = 0.1
        '
        'NormalForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1022, 743)
        Me.ControlBox = False
        Me.Controls.Add(Me.tcNormal)
        Me.Controls.Add(Me.tsbNormal)
        Me.Name = "NormalForm"
        Me.tcNormal.ResumeLayout(False)
        Me.tabJudge.ResumeLayout(False)
        Me.pnlJudge.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.pnlJudgeCalc.ResumeLayout(False)
        Me.tabImage.ResumeLayout(False)
        Me.pnlImageMode.ResumeLayout(False)
        Me.tabData.ResumeLayout(False)
        Me.pnlData.ResumeLayout(False)
        Me.tabOutput.ResumeLayout(False)
        Me.grpTotalJudge.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tabImage As System.Windows.Forms.TabPage
    Friend WithEvents tabData As System.Windows.Forms.TabPage
    Friend WithEvents imgMain As FZ_CustomControl.SetupImageWindow
    Friend WithEvents tabJudge As System.Windows.Forms.TabPage
    Friend WithEvents pnlJudgeCalc As FZ_CustomControl.GroupPanel
    Friend WithEvents listJudge As FZ_CustomControl.CalculationList
    Friend WithEvents pnlImageMode As FZ_CustomControl.GroupPanel
    Friend WithEvents pnlJudge As FZ_CustomControl.GroupPanel
    Friend WithEvents GroupPanel1 As FZ_CustomControl.GroupPanel
    Friend WithEvents rbOneNG As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rbAllNG As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblJudgeMode As FZ_CustomControl.LabelEx
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents lblSaveCount As FZ_CustomControl.LabelEx
    Friend WithEvents vsSaveCount As FZ_CustomControl.ValueSetControl
    Friend WithEvents ucbImage As FZ_CustomControl.UnitComboBox
    Friend WithEvents LabelEx1 As FZ_CustomControl.LabelEx
    Friend WithEvents pnlData As FZ_CustomControl.GroupPanel
    Friend WithEvents clData As FZ_CustomControl.CalculationList
    Friend WithEvents cbsetImageFlag As FZ_CustomControl.CheckBoxEx
    Friend WithEvents cbSaveData As FZ_CustomControl.CheckBoxEx
    Friend WithEvents tabOutput As System.Windows.Forms.TabPage
    Friend WithEvents grpTotalJudge As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoUndo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoDo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents chkViewCmt As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblTitleCulcResultNG As FZ_CustomControl.LabelEx
    Friend WithEvents lblCulcResultNG As FZ_CustomControl.LabelEx
    Friend WithEvents lblCulcResultDATA As FZ_CustomControl.LabelEx
    Friend WithEvents lblTitleCulcResultDATA As FZ_CustomControl.LabelEx
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip

End Class
