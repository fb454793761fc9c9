Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '''<summary>
    '''デザイナ サポートに必要なメソッドです。
    '''このメソッドの内容をコード エディタで変更しないでください。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim ListViewItem1 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"インデックス0", "0"}, -1)
        Dim ListViewItem2 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"モデル0", " "}, -1)
        Dim ListViewItem3 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"モデル1", " "}, -1)
        Dim ListViewItem4 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"モデル2", " "}, -1)
        Dim ListViewItem5 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"モデル3", " "}, -1)
        Dim ListViewItem6 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"モデル4", " "}, -1)
        Dim ListViewItem7 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem(New String() {"インデックス0", "0"}, -1)
        Dim ListViewItem8 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem9 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem10 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem11 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem12 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem13 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem14 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem15 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem16 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem17 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem18 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem19 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem20 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem21 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem22 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem23 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem24 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem25 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem26 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem27 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem28 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem29 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem30 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem31 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem32 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem33 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem34 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem35 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem36 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem37 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem38 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem39 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem40 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem41 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim ListViewItem42 As System.Windows.Forms.ListViewItem = New System.Windows.Forms.ListViewItem("")
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tcNormal = New System.Windows.Forms.TabControl()
        Me.tabModel = New System.Windows.Forms.TabPage()
        Me.imgModel = New FZ_CustomControl.SetupImageWindow()
        Me.pnlString = New FZ_CustomControl.GroupPanel()
        Me.lblstring2 = New FZ_CustomControl.LabelEx()
        Me.string3 = New FZ_CustomControl.SoftKeyboard()
        Me.lblstring1 = New FZ_CustomControl.LabelEx()
        Me.string2 = New FZ_CustomControl.SoftKeyboard()
        Me.lblstring0 = New FZ_CustomControl.LabelEx()
        Me.string1 = New FZ_CustomControl.SoftKeyboard()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.imgMain = New FZ_CustomControl.SetupImageWindow()
        Me.grppnlIndex = New FZ_CustomControl.GroupPanel()
        Me.grpPanelPage1 = New FZ_CustomControl.GroupPanel()
        Me.lblSeidoValue = New FZ_CustomControl.LabelEx()
        Me.lblStabValue = New FZ_CustomControl.LabelEx()
        Me.trkStab = New FZ_CustomControl.SliderSet()
        Me.chkTurn1 = New FZ_CustomControl.CheckBoxEx()
        Me.trkSeido1 = New FZ_CustomControl.SliderSet()
        Me.lblStab = New FZ_CustomControl.LabelEx()
        Me.lblHighSpeed1A = New FZ_CustomControl.LabelEx()
        Me.lblHighSeido1 = New FZ_CustomControl.LabelEx()
        Me.lblHighSpeed1 = New FZ_CustomControl.LabelEx()
        Me.lblAntei1 = New FZ_CustomControl.LabelEx()
        Me.lblSeido1 = New FZ_CustomControl.LabelEx()
        Me.grpTurn1 = New FZ_CustomControl.GroupPanel()
        Me.lblTurnRange1 = New FZ_CustomControl.LabelEx()
        Me.limTurnRange1 = New FZ_CustomControl.LimitBox()
        Me.chkSerch1 = New FZ_CustomControl.CheckBoxEx()
        Me.lblMessage2 = New FZ_CustomControl.LabelEx()
        Me.lblMessage = New FZ_CustomControl.LabelEx()
        Me.pnlModel = New FZ_CustomControl.GroupPanel()
        Me.listIndex = New System.Windows.Forms.ListView()
        Me.clmNo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmNum = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.listModel = New System.Windows.Forms.ListView()
        Me.clmModel = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmCenter = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnDelete = New FZ_CustomControl.ImageButton()
        Me.btnEdit = New FZ_CustomControl.ImageButton()
        Me.btnEntry = New FZ_CustomControl.ImageButton()
        Me.grppnlRegister = New FZ_CustomControl.GroupPanel()
        Me.figsetSetting = New FZ_CustomControl.FigureSetControl()
        Me.tabParameter = New System.Windows.Forms.TabPage()
        Me.GroupPanel3 = New FZ_CustomControl.GroupPanel()
        Me.vsDCand = New FZ_CustomControl.ValueSetControl()
        Me.lblDCand = New FZ_CustomControl.LabelEx()
        Me.vsRCand = New FZ_CustomControl.ValueSetControl()
        Me.lblRCand = New FZ_CustomControl.LabelEx()
        Me.vsCorr = New FZ_CustomControl.ValueSetControl()
        Me.lblCorr = New FZ_CustomControl.LabelEx()
        Me.lblCharacter = New FZ_CustomControl.LabelEx()
        Me.listParam = New System.Windows.Forms.ListView()
        Me.clmChar = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmCorr = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmRCand = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmDCand = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cbAllSet = New FZ_CustomControl.CheckBoxEx()
        Me.tabAuto = New System.Windows.Forms.TabPage()
        Me.btnClearModel = New FZ_CustomControl.ImageButton()
        Me.btnAutoModel = New FZ_CustomControl.ImageButton()
        Me.rbRegion = New FZ_CustomControl.RadioButtonEx()
        Me.btnAutoRegion = New FZ_CustomControl.ImageButton()
        Me.rbModel = New FZ_CustomControl.RadioButtonEx()
        Me.btnPage1_2 = New FZ_CustomControl.ImageButton()
        Me.LabelEx5 = New FZ_CustomControl.LabelEx()
        Me.LabelEx6 = New FZ_CustomControl.LabelEx()
        Me.LabelEx7 = New FZ_CustomControl.LabelEx()
        Me.LabelEx8 = New FZ_CustomControl.LabelEx()
        Me.btnPage1 = New FZ_CustomControl.ImageButton()
        Me.lblSerchSpeed = New FZ_CustomControl.LabelEx()
        Me.trbarSerchSpeed = New FZ_CustomControl.SliderSet()
        Me.btnPage2 = New FZ_CustomControl.ImageButton()
        Me.chkSerch = New FZ_CustomControl.CheckBoxEx()
        Me.GroupPanel1 = New FZ_CustomControl.GroupPanel()
        Me.LabelEx1 = New FZ_CustomControl.LabelEx()
        Me.rdoSou = New FZ_CustomControl.RadioButtonEx()
        Me.rdoKei = New FZ_CustomControl.RadioButtonEx()
        Me.chkSubPic = New FZ_CustomControl.CheckBoxEx()
        Me.limTurnRange = New FZ_CustomControl.LimitBox()
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons()
        Me.sldValue = New FZ_CustomControl.SliderSet()
        Me.menuIndex = New System.Windows.Forms.ContextMenu()
        Me.MenuItem1 = New System.Windows.Forms.MenuItem()
        Me.MenuItem2 = New System.Windows.Forms.MenuItem()
        Me.MenuItem3 = New System.Windows.Forms.MenuItem()
        Me.MenuItem4 = New System.Windows.Forms.MenuItem()
        Me.MenuItem5 = New System.Windows.Forms.MenuItem()
        Me.MenuItem6 = New System.Windows.Forms.MenuItem()
        Me.MenuItem7 = New System.Windows.Forms.MenuItem()
        Me.MenuItem8 = New System.Windows.Forms.MenuItem()
        Me.MenuItem9 = New System.Windows.Forms.MenuItem()
        Me.MenuItem10 = New System.Windows.Forms.MenuItem()
        Me.MenuItem11 = New System.Windows.Forms.MenuItem()
        Me.MenuItem12 = New System.Windows.Forms.MenuItem()
        Me.MenuItem13 = New System.Windows.Forms.MenuItem()
        Me.MenuItem14 = New System.Windows.Forms.MenuItem()
        Me.MenuItem15 = New System.Windows.Forms.MenuItem()
        Me.MenuItem16 = New System.Windows.Forms.MenuItem()
        Me.MenuItem17 = New System.Windows.Forms.MenuItem()
        Me.MenuItem18 = New System.Windows.Forms.MenuItem()
        Me.MenuItem19 = New System.Windows.Forms.MenuItem()
        Me.MenuItem20 = New System.Windows.Forms.MenuItem()
        Me.MenuItem21 = New System.Windows.Forms.MenuItem()
        Me.MenuItem22 = New System.Windows.Forms.MenuItem()
        Me.MenuItem23 = New System.Windows.Forms.MenuItem()
        Me.MenuItem24 = New System.Windows.Forms.MenuItem()
        Me.MenuItem25 = New System.Windows.Forms.MenuItem()
        Me.MenuItem26 = New System.Windows.Forms.MenuItem()
        Me.MenuItem27 = New System.Windows.Forms.MenuItem()
        Me.MenuItem28 = New System.Windows.Forms.MenuItem()
        Me.MenuItem29 = New System.Windows.Forms.MenuItem()
        Me.MenuItem30 = New System.Windows.Forms.MenuItem()
        Me.MenuItem31 = New System.Windows.Forms.MenuItem()
        Me.MenuItem32 = New System.Windows.Forms.MenuItem()
        Me.MenuItem33 = New System.Windows.Forms.MenuItem()
        Me.MenuItem34 = New System.Windows.Forms.MenuItem()
        Me.MenuItem35 = New System.Windows.Forms.MenuItem()
        Me.MenuItem36 = New System.Windows.Forms.MenuItem()
        Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip()
        Me.tcNormal.SuspendLayout
        Me.tabModel.SuspendLayout
        Me.pnlString.SuspendLayout
        Me.grppnlIndex.SuspendLayout
        Me.grpPanelPage1.SuspendLayout
        Me.grpTurn1.SuspendLayout
        Me.pnlModel.SuspendLayout
        Me.grppnlRegister.SuspendLayout
        Me.tabParameter.SuspendLayout
        Me.GroupPanel3.SuspendLayout
        Me.tabAuto.SuspendLayout
        Me.GroupPanel1.SuspendLayout
        Me.SuspendLayout
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabModel)
        Me.tcNormal.Controls.Add(Me.tabParameter)
        Me.tcNormal.Controls.Add(Me.tabAuto)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabModel
        '
        Me.tabModel.Controls.Add(Me.imgMainToolStrip)
        Me.tabModel.Controls.Add(Me.imgModel)
        Me.tabModel.Controls.Add(Me.pnlString)
        Me.tabModel.Controls.Add(Me.btnCancel)
        Me.tabModel.Controls.Add(Me.btnOK)
        Me.tabModel.Controls.Add(Me.grppnlIndex)
        Me.tabModel.Controls.Add(Me.grppnlRegister)
        Me.tabModel.Controls.Add(Me.imgMain)
        Me.tabModel.Location = New System.Drawing.Point(4, 23)
        Me.tabModel.Name = "tabModel"
        Me.tabModel.Size = New System.Drawing.Size(1016, 701)
        Me.tabModel.TabIndex = 0
        Me.tabModel.Text = "モデル登録"
        '
        'imgModel
        '
        Me.imgModel.BackColor = System.Drawing.Color.Black
        Me.imgModel.CurrentCursorState = FZ_CustomControl.CursorState.[Default]
        Me.imgModel.DrawColor = System.Drawing.Color.Green
        Me.imgModel.DrawWidth = 2
        Me.imgModel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.imgModel.FrameColor = System.Drawing.Color.LightBlue
        Me.imgModel.FrameVisible = false
        Me.imgModel.FrameWidth = CType(2,UInteger)
        Me.imgModel.HandMode = false
        Me.imgModel.IgnoreHandMode = false
        Me.imgModel.Image = Nothing
        Me.imgModel.ImageGraphic = Nothing
        Me.imgModel.Location = New System.Drawing.Point(373, 15)
        Me.imgModel.magnification = 1R
        Me.imgModel.Name = "imgModel"
        Me.imgModel.origin = New System.Drawing.Point(0, 0)
        Me.imgModel.Size = New System.Drawing.Size(640, 480)
        Me.imgModel.subNo = 0
        Me.imgModel.TabIndex = 7
        Me.imgModel.throughDisp = false
        Me.imgModel.TransparentBackground = true
        Me.imgModel.unitNo = -1
        Me.imgModel.ZoomPosX = 0
        Me.imgModel.ZoomPosY = 0
        Me.imgModel.ZoomRate = 100R
        '
        'pnlString
        '
        Me.pnlString.Controls.Add(Me.lblstring2)
        Me.pnlString.Controls.Add(Me.string3)
        Me.pnlString.Controls.Add(Me.lblstring1)
        Me.pnlString.Controls.Add(Me.string2)
        Me.pnlString.Controls.Add(Me.lblstring0)
        Me.pnlString.Controls.Add(Me.string1)
        Me.pnlString.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlString.FrameWidth = 2
        Me.pnlString.Location = New System.Drawing.Point(691, 528)
        Me.pnlString.Name = "pnlString"
        Me.pnlString.Size = New System.Drawing.Size(294, 113)
        Me.pnlString.TabIndex = 8
        Me.pnlString.TextIdent = "pnlString"
        Me.pnlString.TitleColor = System.Drawing.Color.Black
        Me.pnlString.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.pnlString.TitleText = "文字列設定"
        Me.pnlString.TransparentBackground = false
        '
        'lblstring2
        '
        Me.lblstring2.DataIdent = ""
        Me.lblstring2.DataType = FZ_CustomControl.DATATYPE.OTHER_TYPE
        Me.lblstring2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.lblstring2.Location = New System.Drawing.Point(18, 78)
        Me.lblstring2.Name = "lblstring2"
        Me.lblstring2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblstring2.RefreshWindow = Nothing
        Me.lblstring2.Size = New System.Drawing.Size(120, 16)
        Me.lblstring2.StopChangeEvent = true
        Me.lblstring2.TabIndex = 5
        Me.lblstring2.Text = "文字列 24～35 :"
        Me.lblstring2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblstring2.TextIdent = "lblstring2"
        Me.lblstring2.TransparentBackground = true
        Me.lblstring2.UnitNo = -1
        '
        'string3
        '
        Me.string3.Caption = " "
        Me.string3.DataIdent = "string"
        Me.string3.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.string3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.string3.ForFileName = false
        Me.string3.JapaneseEnabled = true
        Me.string3.Location = New System.Drawing.Point(144, 76)
        Me.string3.MaxLength = 12
        Me.string3.MinLength = 12
        Me.string3.MultiLine = false
        Me.string3.Name = "string3"
        Me.string3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.string3.ReadOnly = false
        Me.string3.RefreshWindow = Nothing
        Me.string3.Size = New System.Drawing.Size(127, 20)
        Me.string3.StopChangeEvent = true
        Me.string3.TabIndex = 4
        Me.string3.Text = "SoftKeyboard3"
        Me.string3.TextIdent = ""
        Me.string3.TextIdentCaption = ""
        Me.string3.TextString = "0123456789AB"
        Me.string3.TransparentBackground = false
        Me.string3.UnitNo = -1
        '
        'lblstring1
        '
        Me.lblstring1.DataIdent = ""
        Me.lblstring1.DataType = FZ_CustomControl.DATATYPE.OTHER_TYPE
        Me.lblstring1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.lblstring1.Location = New System.Drawing.Point(18, 52)
        Me.lblstring1.Name = "lblstring1"
        Me.lblstring1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblstring1.RefreshWindow = Nothing
        Me.lblstring1.Size = New System.Drawing.Size(120, 16)
        Me.lblstring1.StopChangeEvent = true
        Me.lblstring1.TabIndex = 3
        Me.lblstring1.Text = "文字列 12～23 :"
        Me.lblstring1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblstring1.TextIdent = "lblstring1"
        Me.lblstring1.TransparentBackground = true
        Me.lblstring1.UnitNo = -1
        '
        'string2
        '
        Me.string2.Caption = " "
        Me.string2.DataIdent = "string"
        Me.string2.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.string2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.string2.ForFileName = false
        Me.string2.JapaneseEnabled = true
        Me.string2.Location = New System.Drawing.Point(144, 50)
        Me.string2.MaxLength = 12
        Me.string2.MinLength = 12
        Me.string2.MultiLine = false
        Me.string2.Name = "string2"
        Me.string2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.string2.ReadOnly = false
        Me.string2.RefreshWindow = Nothing
        Me.string2.Size = New System.Drawing.Size(127, 20)
        Me.string2.StopChangeEvent = true
        Me.string2.TabIndex = 2
        Me.string2.Text = "SoftKeyboard2"
        Me.string2.TextIdent = ""
        Me.string2.TextIdentCaption = ""
        Me.string2.TextString = "0123456789AB"
        Me.string2.TransparentBackground = false
        Me.string2.UnitNo = -1
        '
        'lblstring0
        '
        Me.lblstring0.DataIdent = ""
        Me.lblstring0.DataType = FZ_CustomControl.DATATYPE.OTHER_TYPE
        Me.lblstring0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.lblstring0.Location = New System.Drawing.Point(18, 26)
        Me.lblstring0.Name = "lblstring0"
        Me.lblstring0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblstring0.RefreshWindow = Nothing
        Me.lblstring0.Size = New System.Drawing.Size(120, 16)
        Me.lblstring0.StopChangeEvent = true
        Me.lblstring0.TabIndex = 1
        Me.lblstring0.Text = "文字列  0～11 :"
        Me.lblstring0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblstring0.TextIdent = "lblstring0"
        Me.lblstring0.TransparentBackground = true
        Me.lblstring0.UnitNo = -1
        '
        'string1
        '
        Me.string1.Caption = " "
        Me.string1.DataIdent = "string"
        Me.string1.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.string1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.string1.ForFileName = false
        Me.string1.JapaneseEnabled = true
        Me.string1.Location = New System.Drawing.Point(144, 24)
        Me.string1.MaxLength = 12
        Me.string1.MinLength = 12
        Me.string1.MultiLine = false
        Me.string1.Name = "string1"
        Me.string1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.string1.ReadOnly = false
        Me.string1.RefreshWindow = Nothing
        Me.string1.Size = New System.Drawing.Size(127, 20)
        Me.string1.StopChangeEvent = true
        Me.string1.TabIndex = 0
        Me.string1.Text = "SoftKeyboard1"
        Me.string1.TextIdent = ""
        Me.string1.TextIdentCaption = ""
        Me.string1.TextString = "0123456789AB"
        Me.string1.TransparentBackground = false
        Me.string1.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Image
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.OTHER_TYPE
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(287, 659)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = true
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = "Cancel"
        Me.btnCancel.TransparentBackground = false
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Image
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.OTHER_TYPE
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(201, 659)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = true
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = "OK"
        Me.btnOK.TransparentBackground = false
        Me.btnOK.UnitNo = -1
        '
        'imgMain
        '
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.CurrentCursorState = FZ_CustomControl.CursorState.[Default]
        Me.imgMain.DrawColor = System.Drawing.Color.Green
        Me.imgMain.DrawWidth = 2
        Me.imgMain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.imgMain.FrameColor = System.Drawing.Color.LightBlue
        Me.imgMain.FrameVisible = false
        Me.imgMain.FrameWidth = CType(2,UInteger)
        Me.imgMain.HandMode = false
        Me.imgMain.IgnoreHandMode = false
        Me.imgMain.Image = Nothing
        Me.imgMain.ImageGraphic = Nothing
        Me.imgMain.Location = New System.Drawing.Point(373, 15)
        Me.imgMain.magnification = 1R
        Me.imgMain.Name = "imgMain"
        Me.imgMain.origin = New System.Drawing.Point(0, 0)
        Me.imgMain.Size = New System.Drawing.Size(640, 480)
        Me.imgMain.subNo = 0
        Me.imgMain.TabIndex = 0
        Me.imgMain.throughDisp = false
        Me.imgMain.TransparentBackground = true
        Me.imgMain.unitNo = -1
        Me.imgMain.ZoomPosX = 0
        Me.imgMain.ZoomPosY = 0
        Me.imgMain.ZoomRate = 100R
        '
        'grppnlIndex
        '
        Me.grppnlIndex.Controls.Add(Me.grpPanelPage1)
        Me.grppnlIndex.Controls.Add(Me.lblMessage2)
        Me.grppnlIndex.Controls.Add(Me.lblMessage)
        Me.grppnlIndex.Controls.Add(Me.pnlModel)
        Me.grppnlIndex.FrameColor = System.Drawing.SystemColors.Control
        Me.grppnlIndex.FrameWidth = 0
        Me.grppnlIndex.Location = New System.Drawing.Point(0, 0)
        Me.grppnlIndex.Name = "grppnlIndex"
        Me.grppnlIndex.Size = New System.Drawing.Size(364, 656)
        Me.grppnlIndex.TabIndex = 9
        Me.grppnlIndex.TextIdent = ""
        Me.grppnlIndex.TitleColor = System.Drawing.SystemColors.Control
        Me.grppnlIndex.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.grppnlIndex.TitleText = ""
        Me.grppnlIndex.TransparentBackground = true
        '
        'grpPanelPage1
        '
        Me.grpPanelPage1.Controls.Add(Me.lblSeidoValue)
        Me.grpPanelPage1.Controls.Add(Me.lblStabValue)
        Me.grpPanelPage1.Controls.Add(Me.trkStab)
        Me.grpPanelPage1.Controls.Add(Me.chkTurn1)
        Me.grpPanelPage1.Controls.Add(Me.trkSeido1)
        Me.grpPanelPage1.Controls.Add(Me.lblStab)
        Me.grpPanelPage1.Controls.Add(Me.lblHighSpeed1A)
        Me.grpPanelPage1.Controls.Add(Me.lblHighSeido1)
        Me.grpPanelPage1.Controls.Add(Me.lblHighSpeed1)
        Me.grpPanelPage1.Controls.Add(Me.lblAntei1)
        Me.grpPanelPage1.Controls.Add(Me.lblSeido1)
        Me.grpPanelPage1.Controls.Add(Me.grpTurn1)
        Me.grpPanelPage1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPanelPage1.FrameWidth = 2
        Me.grpPanelPage1.Location = New System.Drawing.Point(13, 5)
        Me.grpPanelPage1.Name = "grpPanelPage1"
        Me.grpPanelPage1.Size = New System.Drawing.Size(341, 218)
        Me.grpPanelPage1.TabIndex = 0
        Me.grpPanelPage1.TextIdent = "ModelParam"
        Me.grpPanelPage1.TitleColor = System.Drawing.Color.Black
        Me.grpPanelPage1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.grpPanelPage1.TitleText = "モデルパラメータ"
        Me.grpPanelPage1.TransparentBackground = true
        '
        'lblSeidoValue
        '
        Me.lblSeidoValue.DataIdent = "accuracy"
        Me.lblSeidoValue.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.lblSeidoValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.lblSeidoValue.Location = New System.Drawing.Point(70, 169)
        Me.lblSeidoValue.Name = "lblSeidoValue"
        Me.lblSeidoValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSeidoValue.RefreshWindow = Nothing
        Me.lblSeidoValue.Size = New System.Drawing.Size(20, 20)
        Me.lblSeidoValue.StopChangeEvent = true
        Me.lblSeidoValue.TabIndex = 37
        Me.lblSeidoValue.Text = "00"
        Me.lblSeidoValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblSeidoValue.TextIdent = ""
        Me.lblSeidoValue.TransparentBackground = true
        Me.lblSeidoValue.UnitNo = -1
        '
        'lblStabValue
        '
        Me.lblStabValue.DataIdent = "stability"
        Me.lblStabValue.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.lblStabValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.lblStabValue.Location = New System.Drawing.Point(70, 128)
        Me.lblStabValue.Name = "lblStabValue"
        Me.lblStabValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStabValue.RefreshWindow = Nothing
        Me.lblStabValue.Size = New System.Drawing.Size(20, 18)
        Me.lblStabValue.StopChangeEvent = true
        Me.lblStabValue.TabIndex = 36
        Me.lblStabValue.Text = "00"
        Me.lblStabValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblStabValue.TextIdent = ""
        Me.lblStabValue.TransparentBackground = true
        Me.lblStabValue.UnitNo = -1
        '
        'trkStab
        '
        Me.trkStab.DataIdent = "accuracy"
        Me.trkStab.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.trkStab.DecimalDigits = 0
        Me.trkStab.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.trkStab.Interval = 100
        Me.trkStab.LargeChange = 1
        Me.trkStab.Location = New System.Drawing.Point(134, 165)
        Me.trkStab.MaxValue = 3
        Me.trkStab.Measurement = 2
        Me.trkStab.MinValue = 1
        Me.trkStab.Name = "trkStab"
        Me.trkStab.PushMargin = 500
        Me.trkStab.RefreshWindow = Nothing
        Me.trkStab.Size = New System.Drawing.Size(131, 45)
        Me.trkStab.SliderStyle = FZ_CustomControl.ARRAYSTYLE.ONE
        Me.trkStab.SmallChange = 1
        Me.trkStab.StopChangeEvent = true
        Me.trkStab.TabIndex = 33
        Me.trkStab.TabStop = false
        Me.trkStab.TextIdent = ""
        Me.trkStab.TickFrequency = 1
        Me.trkStab.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.trkStab.Title = "label"
        Me.trkStab.TrackBarOnly = true
        Me.trkStab.TransparentBackground = true
        Me.trkStab.UnitNo = -1
        '
        'chkTurn1
        '
        Me.chkTurn1.DataIdent = "rotation"
        Me.chkTurn1.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.chkTurn1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.chkTurn1.Location = New System.Drawing.Point(19, 24)
        Me.chkTurn1.Name = "chkTurn1"
        Me.chkTurn1.RefreshWindow = Nothing
        Me.chkTurn1.Size = New System.Drawing.Size(18, 18)
        Me.chkTurn1.TabIndex = 22
        Me.chkTurn1.TextIdent = ""
        Me.chkTurn1.UnitNo = -1
        Me.chkTurn1.ValueOff = 0
        Me.chkTurn1.ValueOn = 1
        '
        'trkSeido1
        '
        Me.trkSeido1.DataIdent = "stability"
        Me.trkSeido1.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.trkSeido1.DecimalDigits = 0
        Me.trkSeido1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.trkSeido1.Interval = 100
        Me.trkSeido1.LargeChange = 1
        Me.trkSeido1.Location = New System.Drawing.Point(134, 123)
        Me.trkSeido1.MaxValue = 15
        Me.trkSeido1.Measurement = 13
        Me.trkSeido1.MinValue = 1
        Me.trkSeido1.Name = "trkSeido1"
        Me.trkSeido1.PushMargin = 500
        Me.trkSeido1.RefreshWindow = Nothing
        Me.trkSeido1.Size = New System.Drawing.Size(131, 45)
        Me.trkSeido1.SliderStyle = FZ_CustomControl.ARRAYSTYLE.ONE
        Me.trkSeido1.SmallChange = 1
        Me.trkSeido1.StopChangeEvent = true
        Me.trkSeido1.TabIndex = 10
        Me.trkSeido1.TabStop = false
        Me.trkSeido1.TextIdent = ""
        Me.trkSeido1.TickFrequency = 1
        Me.trkSeido1.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.trkSeido1.Title = "label"
        Me.trkSeido1.TrackBarOnly = true
        Me.trkSeido1.TransparentBackground = true
        Me.trkSeido1.UnitNo = -1
        '
        'lblStab
        '
        Me.lblStab.DataIdent = ""
        Me.lblStab.DataType = FZ_CustomControl.DATATYPE.OTHER_TYPE
        Me.lblStab.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.lblStab.Location = New System.Drawing.Point(281, 130)
        Me.lblStab.Name = "lblStab"
        Me.lblStab.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStab.RefreshWindow = Nothing
        Me.lblStab.Size = New System.Drawing.Size(53, 18)
        Me.lblStab.StopChangeEvent = true
        Me.lblStab.TabIndex = 30
        Me.lblStab.Text = "安定"
        Me.lblStab.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStab.TextIdent = "Stab"
        Me.lblStab.TransparentBackground = true
        Me.lblStab.UnitNo = -1
        '
        'lblHighSpeed1A
        '
        Me.lblHighSpeed1A.DataIdent = ""
        Me.lblHighSpeed1A.DataType = FZ_CustomControl.DATATYPE.OTHER_TYPE
        Me.lblHighSpeed1A.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.lblHighSpeed1A.Location = New System.Drawing.Point(96, 128)
        Me.lblHighSpeed1A.Name = "lblHighSpeed1A"
        Me.lblHighSpeed1A.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblHighSpeed1A.RefreshWindow = Nothing
        Me.lblHighSpeed1A.Size = New System.Drawing.Size(32, 18)
        Me.lblHighSpeed1A.StopChangeEvent = true
        Me.lblHighSpeed1A.TabIndex = 29
        Me.lblHighSpeed1A.Text = "高速"
        Me.lblHighSpeed1A.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblHighSpeed1A.TextIdent = "HighSp"
        Me.lblHighSpeed1A.TransparentBackground = true
        Me.lblHighSpeed1A.UnitNo = -1
        '
        'lblHighSeido1
        '
        Me.lblHighSeido1.DataIdent = ""
        Me.lblHighSeido1.DataType = FZ_CustomControl.DATATYPE.OTHER_TYPE
        Me.lblHighSeido1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.lblHighSeido1.Location = New System.Drawing.Point(281, 172)
        Me.lblHighSeido1.Name = "lblHighSeido1"
        Me.lblHighSeido1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblHighSeido1.RefreshWindow = Nothing
        Me.lblHighSeido1.Size = New System.Drawing.Size(53, 18)
        Me.lblHighSeido1.StopChangeEvent = true
        Me.lblHighSeido1.TabIndex = 28
        Me.lblHighSeido1.Text = "高精度"
        Me.lblHighSeido1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblHighSeido1.TextIdent = "HighPrecision"
        Me.lblHighSeido1.TransparentBackground = true
        Me.lblHighSeido1.UnitNo = -1
        '
        'lblHighSpeed1
        '
        Me.lblHighSpeed1.DataIdent = ""
        Me.lblHighSpeed1.DataType = FZ_CustomControl.DATATYPE.OTHER_TYPE
        Me.lblHighSpeed1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.lblHighSpeed1.Location = New System.Drawing.Point(96, 171)
        Me.lblHighSpeed1.Name = "lblHighSpeed1"
        Me.lblHighSpeed1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblHighSpeed1.RefreshWindow = Nothing
        Me.lblHighSpeed1.Size = New System.Drawing.Size(32, 18)
        Me.lblHighSpeed1.StopChangeEvent = true
        Me.lblHighSpeed1.TabIndex = 27
        Me.lblHighSpeed1.Text = "高速"
        Me.lblHighSpeed1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblHighSpeed1.TextIdent = "HighSp"
        Me.lblHighSpeed1.TransparentBackground = true
        Me.lblHighSpeed1.UnitNo = -1
        '
        'lblAntei1
        '
        Me.lblAntei1.DataIdent = ""
        Me.lblAntei1.DataType = FZ_CustomControl.DATATYPE.OTHER_TYPE
        Me.lblAntei1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.lblAntei1.Location = New System.Drawing.Point(9, 130)
        Me.lblAntei1.Name = "lblAntei1"
        Me.lblAntei1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAntei1.RefreshWindow = Nothing
        Me.lblAntei1.Size = New System.Drawing.Size(58, 18)
        Me.lblAntei1.StopChangeEvent = true
        Me.lblAntei1.TabIndex = 24
        Me.lblAntei1.Text = "安定度 : "
        Me.lblAntei1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAntei1.TextIdent = "Stability"
        Me.lblAntei1.TransparentBackground = true
        Me.lblAntei1.UnitNo = -1
        '
        'lblSeido1
        '
        Me.lblSeido1.DataIdent = ""
        Me.lblSeido1.DataType = FZ_CustomControl.DATATYPE.OTHER_TYPE
        Me.lblSeido1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.lblSeido1.Location = New System.Drawing.Point(9, 172)
        Me.lblSeido1.Name = "lblSeido1"
        Me.lblSeido1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSeido1.RefreshWindow = Nothing
        Me.lblSeido1.Size = New System.Drawing.Size(58, 18)
        Me.lblSeido1.StopChangeEvent = true
        Me.lblSeido1.TabIndex = 23
        Me.lblSeido1.Text = "精度 : "
        Me.lblSeido1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSeido1.TextIdent = "Precision"
        Me.lblSeido1.TransparentBackground = true
        Me.lblSeido1.UnitNo = -1
        '
        'grpTurn1
        '
        Me.grpTurn1.Controls.Add(Me.lblTurnRange1)
        Me.grpTurn1.Controls.Add(Me.limTurnRange1)
        Me.grpTurn1.Controls.Add(Me.chkSerch1)
        Me.grpTurn1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTurn1.FrameWidth = 2
        Me.grpTurn1.Location = New System.Drawing.Point(11, 23)
        Me.grpTurn1.Name = "grpTurn1"
        Me.grpTurn1.Size = New System.Drawing.Size(296, 90)
        Me.grpTurn1.TabIndex = 38
        Me.grpTurn1.TextIdent = ""
        Me.grpTurn1.TitleColor = System.Drawing.Color.Black
        Me.grpTurn1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.grpTurn1.TitleText = "　　回転"
        Me.grpTurn1.TransparentBackground = false
        '
        'lblTurnRange1
        '
        Me.lblTurnRange1.DataIdent = ""
        Me.lblTurnRange1.DataType = FZ_CustomControl.DATATYPE.OTHER_TYPE
        Me.lblTurnRange1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.lblTurnRange1.Location = New System.Drawing.Point(12, 22)
        Me.lblTurnRange1.Name = "lblTurnRange1"
        Me.lblTurnRange1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTurnRange1.RefreshWindow = Nothing
        Me.lblTurnRange1.Size = New System.Drawing.Size(95, 18)
        Me.lblTurnRange1.StopChangeEvent = true
        Me.lblTurnRange1.TabIndex = 24
        Me.lblTurnRange1.Text = "回転範囲 : "
        Me.lblTurnRange1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTurnRange1.TextIdent = "RotationAngle"
        Me.lblTurnRange1.TransparentBackground = true
        Me.lblTurnRange1.UnitNo = -1
        '
        'limTurnRange1
        '
        Me.limTurnRange1.ArrayMode = FZ_CustomControl.ARRAYSTYLE.[Single]
        Me.limTurnRange1.DataIdent = ""
        Me.limTurnRange1.DataIdentLow = "startAngle"
        Me.limTurnRange1.DataIdentUpp = "endAngle"
        Me.limTurnRange1.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.limTurnRange1.DecimalDigits = 0
        Me.limTurnRange1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.limTurnRange1.Location = New System.Drawing.Point(109, 20)
        Me.limTurnRange1.LowValue = -45
        Me.limTurnRange1.MaxValue = 45
        Me.limTurnRange1.MinValue = -45
        Me.limTurnRange1.Name = "limTurnRange1"
        Me.limTurnRange1.RefreshWindow = Nothing
        Me.limTurnRange1.Size = New System.Drawing.Size(174, 20)
        Me.limTurnRange1.StopChangeEvent = true
        Me.limTurnRange1.TabIndex = 5
        Me.limTurnRange1.TextIdent = ""
        Me.limTurnRange1.TransparentBackground = true
        Me.limTurnRange1.UnitNo = -1
        Me.limTurnRange1.UppValue = 45
        '
        'chkSerch1
        '
        Me.chkSerch1.DataIdent = "smartMode"
        Me.chkSerch1.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.chkSerch1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.chkSerch1.Location = New System.Drawing.Point(161, 51)
        Me.chkSerch1.Name = "chkSerch1"
        Me.chkSerch1.RefreshWindow = Nothing
        Me.chkSerch1.Size = New System.Drawing.Size(125, 22)
        Me.chkSerch1.TabIndex = 21
        Me.chkSerch1.Text = "スマートモード"
        Me.chkSerch1.TextIdent = "Robust"
        Me.chkSerch1.UnitNo = -1
        Me.chkSerch1.ValueOff = 0
        Me.chkSerch1.ValueOn = 1
        '
        'lblMessage2
        '
        Me.lblMessage2.DataIdent = ""
        Me.lblMessage2.DataType = FZ_CustomControl.DATATYPE.OTHER_TYPE
        Me.lblMessage2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.lblMessage2.Location = New System.Drawing.Point(16, 638)
        Me.lblMessage2.Name = "lblMessage2"
        Me.lblMessage2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMessage2.RefreshWindow = Nothing
        Me.lblMessage2.Size = New System.Drawing.Size(341, 16)
        Me.lblMessage2.StopChangeEvent = true
        Me.lblMessage2.TabIndex = 9
        Me.lblMessage2.Text = "全ての図形を再登録する必要があります。"
        Me.lblMessage2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMessage2.TextIdent = "Message4"
        Me.lblMessage2.TransparentBackground = true
        Me.lblMessage2.UnitNo = -1
        '
        'lblMessage
        '
        Me.lblMessage.DataIdent = ""
        Me.lblMessage.DataType = FZ_CustomControl.DATATYPE.OTHER_TYPE
        Me.lblMessage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.lblMessage.Location = New System.Drawing.Point(16, 624)
        Me.lblMessage.Name = "lblMessage"
        Me.lblMessage.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMessage.RefreshWindow = Nothing
        Me.lblMessage.Size = New System.Drawing.Size(341, 16)
        Me.lblMessage.StopChangeEvent = true
        Me.lblMessage.TabIndex = 8
        Me.lblMessage.Text = "モデルパラメータを変更すると、"
        Me.lblMessage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMessage.TextIdent = "Message3"
        Me.lblMessage.TransparentBackground = true
        Me.lblMessage.UnitNo = -1
        '
        'pnlModel
        '
        Me.pnlModel.Controls.Add(Me.listIndex)
        Me.pnlModel.Controls.Add(Me.listModel)
        Me.pnlModel.Controls.Add(Me.btnDelete)
        Me.pnlModel.Controls.Add(Me.btnEdit)
        Me.pnlModel.Controls.Add(Me.btnEntry)
        Me.pnlModel.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlModel.FrameWidth = 2
        Me.pnlModel.Location = New System.Drawing.Point(13, 229)
        Me.pnlModel.Name = "pnlModel"
        Me.pnlModel.Size = New System.Drawing.Size(341, 389)
        Me.pnlModel.TabIndex = 10
        Me.pnlModel.TextIdent = "SetModel"
        Me.pnlModel.TitleColor = System.Drawing.Color.Black
        Me.pnlModel.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.pnlModel.TitleText = "設定モデル"
        Me.pnlModel.TransparentBackground = false
        '
        'listIndex
        '
        Me.listIndex.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmNo, Me.clmNum})
        Me.listIndex.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.listIndex.FullRowSelect = true
        Me.listIndex.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem1})
        Me.listIndex.Location = New System.Drawing.Point(3, 24)
        Me.listIndex.Name = "listIndex"
        Me.listIndex.Size = New System.Drawing.Size(175, 305)
        Me.listIndex.TabIndex = 2
        Me.listIndex.UseCompatibleStateImageBehavior = false
        Me.listIndex.View = System.Windows.Forms.View.Details
        '
        'clmNo
        '
        Me.clmNo.Text = "No."
        Me.clmNo.Width = 104
        '
        'clmNum
        '
        Me.clmNum.Text = "個数"
        Me.clmNum.Width = 62
        '
        'listModel
        '
        Me.listModel.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmModel, Me.clmCenter})
        Me.listModel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.listModel.FullRowSelect = true
        Me.listModel.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem2, ListViewItem3, ListViewItem4, ListViewItem5, ListViewItem6})
        Me.listModel.Location = New System.Drawing.Point(181, 24)
        Me.listModel.Name = "listModel"
        Me.listModel.Size = New System.Drawing.Size(157, 105)
        Me.listModel.TabIndex = 5
        Me.listModel.UseCompatibleStateImageBehavior = false
        Me.listModel.View = System.Windows.Forms.View.Details
        '
        'clmModel
        '
        Me.clmModel.Text = "モデル"
        Me.clmModel.Width = 66
        '
        'clmCenter
        '
        Me.clmCenter.Text = "中心座標"
        Me.clmCenter.Width = 85
        '
        'btnDelete
        '
        Me.btnDelete.BorderColor = System.Drawing.Color.Empty
        Me.btnDelete.ButtonStyle = FZ_CustomControl.ButtonStyle.Image
        Me.btnDelete.DataIdent = "modelDelete"
        Me.btnDelete.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.btnDelete.DropDownMenu = Nothing
        Me.btnDelete.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.btnDelete.Icon = Nothing
        Me.btnDelete.IconDisabled = Nothing
        Me.btnDelete.ImageDisabled = Nothing
        Me.btnDelete.ImageEnabledOFF = Nothing
        Me.btnDelete.ImageEnabledON = Nothing
        Me.btnDelete.Location = New System.Drawing.Point(254, 338)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.RefreshWindow = Nothing
        Me.btnDelete.Size = New System.Drawing.Size(80, 40)
        Me.btnDelete.StopChangeEvent = true
        Me.btnDelete.TabIndex = 6
        Me.btnDelete.Text = "削除"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDelete.TextIdent = "Delete"
        Me.btnDelete.TransparentBackground = false
        Me.btnDelete.UnitNo = -1
        '
        'btnEdit
        '
        Me.btnEdit.BorderColor = System.Drawing.Color.Empty
        Me.btnEdit.ButtonStyle = FZ_CustomControl.ButtonStyle.Image
        Me.btnEdit.DataIdent = "modelEdit"
        Me.btnEdit.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.btnEdit.DropDownMenu = Nothing
        Me.btnEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.btnEdit.Icon = Nothing
        Me.btnEdit.IconDisabled = Nothing
        Me.btnEdit.ImageDisabled = Nothing
        Me.btnEdit.ImageEnabledOFF = Nothing
        Me.btnEdit.ImageEnabledON = Nothing
        Me.btnEdit.Location = New System.Drawing.Point(168, 338)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.RefreshWindow = Nothing
        Me.btnEdit.Size = New System.Drawing.Size(80, 40)
        Me.btnEdit.StopChangeEvent = true
        Me.btnEdit.TabIndex = 5
        Me.btnEdit.Text = "編集"
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEdit.TextIdent = "Edit"
        Me.btnEdit.TransparentBackground = false
        Me.btnEdit.UnitNo = -1
        '
        'btnEntry
        '
        Me.btnEntry.BorderColor = System.Drawing.Color.Empty
        Me.btnEntry.ButtonStyle = FZ_CustomControl.ButtonStyle.Image
        Me.btnEntry.DataIdent = "StrModel0"
        Me.btnEntry.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.btnEntry.DropDownMenu = Nothing
        Me.btnEntry.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.btnEntry.Icon = Nothing
        Me.btnEntry.IconDisabled = Nothing
        Me.btnEntry.ImageDisabled = Nothing
        Me.btnEntry.ImageEnabledOFF = Nothing
        Me.btnEntry.ImageEnabledON = Nothing
        Me.btnEntry.Location = New System.Drawing.Point(71, 338)
        Me.btnEntry.Name = "btnEntry"
        Me.btnEntry.RefreshWindow = Nothing
        Me.btnEntry.Size = New System.Drawing.Size(80, 40)
        Me.btnEntry.StopChangeEvent = true
        Me.btnEntry.TabIndex = 4
        Me.btnEntry.Text = "モデル登録"
        Me.btnEntry.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEntry.TextIdent = "Regist"
        Me.btnEntry.TransparentBackground = false
        Me.btnEntry.UnitNo = -1
        '
        'grppnlRegister
        '
        Me.grppnlRegister.Controls.Add(Me.figsetSetting)
        Me.grppnlRegister.FrameColor = System.Drawing.SystemColors.Control
        Me.grppnlRegister.FrameWidth = 0
        Me.grppnlRegister.Location = New System.Drawing.Point(0, 0)
        Me.grppnlRegister.Name = "grppnlRegister"
        Me.grppnlRegister.Size = New System.Drawing.Size(352, 618)
        Me.grppnlRegister.TabIndex = 10
        Me.grppnlRegister.TextIdent = ""
        Me.grppnlRegister.TitleColor = System.Drawing.SystemColors.Control
        Me.grppnlRegister.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.grppnlRegister.TitleText = ""
        Me.grppnlRegister.TransparentBackground = true
        '
        'figsetSetting
        '
        Me.figsetSetting.CautionMessage = "図形登録してください"
        Me.figsetSetting.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 10!, System.Drawing.FontStyle.Bold)
        Me.figsetSetting.CircleMode = 0
        Me.figsetSetting.DataIdent = "ModelRegist"
        Me.figsetSetting.DataIdentNum_Figure = 0
        Me.figsetSetting.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.figsetSetting.DeleteDisable = false
        Me.figsetSetting.ExclusionMode = true
        Me.figsetSetting.FigureKind = 0
        Me.figsetSetting.FigureMax = 1
        Me.figsetSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.figsetSetting.ImageWindow = Nothing
        Me.figsetSetting.LineArrowMode = false
        Me.figsetSetting.Location = New System.Drawing.Point(13, 15)
        Me.figsetSetting.Name = "figsetSetting"
        Me.figsetSetting.NotOnlyFigureEnabled = false
        Me.figsetSetting.OrNotEnabled = true
        Me.figsetSetting.RefreshWindow = Nothing
        Me.figsetSetting.SelectedIndex = 0
        Me.figsetSetting.Size = New System.Drawing.Size(320, 420)
        Me.figsetSetting.StopChangeEvent = true
        Me.figsetSetting.TabIndex = 21
        Me.figsetSetting.TextIdent = ""
        Me.figsetSetting.TransparentBackground = true
        Me.figsetSetting.UnitNo = -1
        '
        'tabParameter
        '
        Me.tabParameter.Controls.Add(Me.GroupPanel3)
        Me.tabParameter.Location = New System.Drawing.Point(4, 23)
        Me.tabParameter.Name = "tabParameter"
        Me.tabParameter.Size = New System.Drawing.Size(1016, 701)
        Me.tabParameter.TabIndex = 1
        Me.tabParameter.Text = "計測パラメータ"
        '
        'GroupPanel3
        '
        Me.GroupPanel3.Controls.Add(Me.vsDCand)
        Me.GroupPanel3.Controls.Add(Me.lblDCand)
        Me.GroupPanel3.Controls.Add(Me.vsRCand)
        Me.GroupPanel3.Controls.Add(Me.lblRCand)
        Me.GroupPanel3.Controls.Add(Me.vsCorr)
        Me.GroupPanel3.Controls.Add(Me.lblCorr)
        Me.GroupPanel3.Controls.Add(Me.lblCharacter)
        Me.GroupPanel3.Controls.Add(Me.listParam)
        Me.GroupPanel3.Controls.Add(Me.cbAllSet)
        Me.GroupPanel3.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel3.FrameWidth = 2
        Me.GroupPanel3.Location = New System.Drawing.Point(13, 5)
        Me.GroupPanel3.Name = "GroupPanel3"
        Me.GroupPanel3.Size = New System.Drawing.Size(341, 525)
        Me.GroupPanel3.TabIndex = 0
        Me.GroupPanel3.TextIdent = "MeasureCond"
        Me.GroupPanel3.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel3.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.GroupPanel3.TitleText = "計測条件"
        Me.GroupPanel3.TransparentBackground = true
        '
        'vsDCand
        '
        Me.vsDCand.AdjustMode = FZ_CustomControl.ARRAYSTYLE.[Single]
        Me.vsDCand.DataIdent = "detailCandidate00"
        Me.vsDCand.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.vsDCand.DecimalDigits = 0
        Me.vsDCand.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.vsDCand.Interval = 100
        Me.vsDCand.Location = New System.Drawing.Point(163, 482)
        Me.vsDCand.MaxValue = 100
        Me.vsDCand.MinValue = 0
        Me.vsDCand.Name = "vsDCand"
        Me.vsDCand.PushChange = 1
        Me.vsDCand.PushMargin = 500
        Me.vsDCand.RefreshWindow = Nothing
        Me.vsDCand.Size = New System.Drawing.Size(164, 25)
        Me.vsDCand.StopChangeEvent = true
        Me.vsDCand.TabIndex = 10
        Me.vsDCand.Text = "ValueSetControl3"
        Me.vsDCand.TextIdent = ""
        Me.vsDCand.TransparentBackground = true
        Me.vsDCand.UnitNo = -1
        Me.vsDCand.Value = 0
        '
        'lblDCand
        '
        Me.lblDCand.DataIdent = ""
        Me.lblDCand.DataType = FZ_CustomControl.DATATYPE.OTHER_TYPE
        Me.lblDCand.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.lblDCand.Location = New System.Drawing.Point(12, 482)
        Me.lblDCand.Name = "lblDCand"
        Me.lblDCand.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDCand.RefreshWindow = Nothing
        Me.lblDCand.Size = New System.Drawing.Size(145, 18)
        Me.lblDCand.StopChangeEvent = true
        Me.lblDCand.TabIndex = 9
        Me.lblDCand.Text = "候補点レベル（詳細）:"
        Me.lblDCand.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDCand.TextIdent = "DetailCandidate"
        Me.lblDCand.TransparentBackground = true
        Me.lblDCand.UnitNo = -1
        '
        'vsRCand
        '
        Me.vsRCand.AdjustMode = FZ_CustomControl.ARRAYSTYLE.[Single]
        Me.vsRCand.DataIdent = "roughCandidate00"
        Me.vsRCand.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.vsRCand.DecimalDigits = 0
        Me.vsRCand.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.vsRCand.Interval = 100
        Me.vsRCand.Location = New System.Drawing.Point(163, 451)
        Me.vsRCand.MaxValue = 100
        Me.vsRCand.MinValue = 0
        Me.vsRCand.Name = "vsRCand"
        Me.vsRCand.PushChange = 1
        Me.vsRCand.PushMargin = 500
        Me.vsRCand.RefreshWindow = Nothing
        Me.vsRCand.Size = New System.Drawing.Size(164, 25)
        Me.vsRCand.StopChangeEvent = true
        Me.vsRCand.TabIndex = 8
        Me.vsRCand.Text = "ValueSetControl2"
        Me.vsRCand.TextIdent = ""
        Me.vsRCand.TransparentBackground = true
        Me.vsRCand.UnitNo = -1
        Me.vsRCand.Value = 0
        '
        'lblRCand
        '
        Me.lblRCand.DataIdent = ""
        Me.lblRCand.DataType = FZ_CustomControl.DATATYPE.OTHER_TYPE
        Me.lblRCand.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.lblRCand.Location = New System.Drawing.Point(12, 451)
        Me.lblRCand.Name = "lblRCand"
        Me.lblRCand.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRCand.RefreshWindow = Nothing
        Me.lblRCand.Size = New System.Drawing.Size(145, 18)
        Me.lblRCand.StopChangeEvent = true
        Me.lblRCand.TabIndex = 7
        Me.lblRCand.Text = "候補点レベル（粗）: "
        Me.lblRCand.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRCand.TextIdent = "RoughCandidate"
        Me.lblRCand.TransparentBackground = true
        Me.lblRCand.UnitNo = -1
        '
        'vsCorr
        '
        Me.vsCorr.AdjustMode = FZ_CustomControl.ARRAYSTYLE.[Single]
        Me.vsCorr.DataIdent = "lowerCorrelation00"
        Me.vsCorr.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.vsCorr.DecimalDigits = 0
        Me.vsCorr.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.vsCorr.Interval = 100
        Me.vsCorr.Location = New System.Drawing.Point(163, 420)
        Me.vsCorr.MaxValue = 100
        Me.vsCorr.MinValue = 0
        Me.vsCorr.Name = "vsCorr"
        Me.vsCorr.PushChange = 1
        Me.vsCorr.PushMargin = 500
        Me.vsCorr.RefreshWindow = Nothing
        Me.vsCorr.Size = New System.Drawing.Size(164, 25)
        Me.vsCorr.StopChangeEvent = true
        Me.vsCorr.TabIndex = 6
        Me.vsCorr.Text = "ValueSetControl1"
        Me.vsCorr.TextIdent = ""
        Me.vsCorr.TransparentBackground = true
        Me.vsCorr.UnitNo = -1
        Me.vsCorr.Value = 0
        '
        'lblCorr
        '
        Me.lblCorr.DataIdent = ""
        Me.lblCorr.DataType = FZ_CustomControl.DATATYPE.OTHER_TYPE
        Me.lblCorr.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.lblCorr.Location = New System.Drawing.Point(12, 420)
        Me.lblCorr.Name = "lblCorr"
        Me.lblCorr.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCorr.RefreshWindow = Nothing
        Me.lblCorr.Size = New System.Drawing.Size(145, 18)
        Me.lblCorr.StopChangeEvent = true
        Me.lblCorr.TabIndex = 5
        Me.lblCorr.Text = "相関値上限値:"
        Me.lblCorr.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCorr.TextIdent = "Corrlation"
        Me.lblCorr.TransparentBackground = true
        Me.lblCorr.UnitNo = -1
        '
        'lblCharacter
        '
        Me.lblCharacter.DataIdent = ""
        Me.lblCharacter.DataType = FZ_CustomControl.DATATYPE.OTHER_TYPE
        Me.lblCharacter.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.lblCharacter.Location = New System.Drawing.Point(12, 397)
        Me.lblCharacter.Name = "lblCharacter"
        Me.lblCharacter.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCharacter.RefreshWindow = Nothing
        Me.lblCharacter.Size = New System.Drawing.Size(212, 17)
        Me.lblCharacter.StopChangeEvent = true
        Me.lblCharacter.TabIndex = 4
        Me.lblCharacter.Text = "文字 : "
        Me.lblCharacter.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCharacter.TextIdent = "Chara2"
        Me.lblCharacter.TransparentBackground = true
        Me.lblCharacter.UnitNo = -1
        Me.lblCharacter.Visible = false
        '
        'listParam
        '
        Me.listParam.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmChar, Me.clmCorr, Me.clmRCand, Me.clmDCand})
        Me.listParam.Enabled = false
        Me.listParam.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.listParam.FullRowSelect = true
        Me.listParam.Items.AddRange(New System.Windows.Forms.ListViewItem() {ListViewItem7, ListViewItem8, ListViewItem9, ListViewItem10, ListViewItem11, ListViewItem12, ListViewItem13, ListViewItem14, ListViewItem15, ListViewItem16, ListViewItem17, ListViewItem18, ListViewItem19, ListViewItem20, ListViewItem21, ListViewItem22, ListViewItem23, ListViewItem24, ListViewItem25, ListViewItem26, ListViewItem27, ListViewItem28, ListViewItem29, ListViewItem30, ListViewItem31, ListViewItem32, ListViewItem33, ListViewItem34, ListViewItem35, ListViewItem36, ListViewItem37, ListViewItem38, ListViewItem39, ListViewItem40, ListViewItem41, ListViewItem42})
        Me.listParam.Location = New System.Drawing.Point(12, 51)
        Me.listParam.Name = "listParam"
        Me.listParam.Size = New System.Drawing.Size(315, 340)
        Me.listParam.TabIndex = 3
        Me.listParam.UseCompatibleStateImageBehavior = false
        Me.listParam.View = System.Windows.Forms.View.Details
        '
        'clmChar
        '
        Me.clmChar.Text = "文字"
        '
        'clmCorr
        '
        Me.clmCorr.Text = "相関値"
        Me.clmCorr.Width = 80
        '
        'clmRCand
        '
        Me.clmRCand.Text = "粗候補点"
        Me.clmRCand.Width = 80
        '
        'clmDCand
        '
        Me.clmDCand.Text = "詳細候補点"
        Me.clmDCand.Width = 80
        '
        'cbAllSet
        '
        Me.cbAllSet.Checked = true
        Me.cbAllSet.CheckState = System.Windows.Forms.CheckState.Checked
        Me.cbAllSet.DataIdent = "allSet"
        Me.cbAllSet.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.cbAllSet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.cbAllSet.Location = New System.Drawing.Point(12, 27)
        Me.cbAllSet.Name = "cbAllSet"
        Me.cbAllSet.RefreshWindow = Nothing
        Me.cbAllSet.Size = New System.Drawing.Size(124, 22)
        Me.cbAllSet.TabIndex = 0
        Me.cbAllSet.Text = "一括で設定する"
        Me.cbAllSet.TextIdent = "AllSelect"
        Me.cbAllSet.UnitNo = -1
        Me.cbAllSet.ValueOff = 0
        Me.cbAllSet.ValueOn = 1
        '
        'tabAuto
        '
        Me.tabAuto.Controls.Add(Me.btnClearModel)
        Me.tabAuto.Controls.Add(Me.btnAutoModel)
        Me.tabAuto.Controls.Add(Me.rbRegion)
        Me.tabAuto.Controls.Add(Me.btnAutoRegion)
        Me.tabAuto.Controls.Add(Me.rbModel)
        Me.tabAuto.Location = New System.Drawing.Point(4, 23)
        Me.tabAuto.Name = "tabAuto"
        Me.tabAuto.Size = New System.Drawing.Size(1016, 701)
        Me.tabAuto.TabIndex = 2
        Me.tabAuto.Text = "自動切出"
        '
        'btnClearModel
        '
        Me.btnClearModel.BorderColor = System.Drawing.Color.Empty
        Me.btnClearModel.ButtonStyle = FZ_CustomControl.ButtonStyle.Image
        Me.btnClearModel.DataIdent = "ClearModel"
        Me.btnClearModel.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.btnClearModel.DropDownMenu = Nothing
        Me.btnClearModel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.btnClearModel.Icon = Nothing
        Me.btnClearModel.IconDisabled = Nothing
        Me.btnClearModel.ImageDisabled = Nothing
        Me.btnClearModel.ImageEnabledOFF = Nothing
        Me.btnClearModel.ImageEnabledON = Nothing
        Me.btnClearModel.Location = New System.Drawing.Point(213, 280)
        Me.btnClearModel.Name = "btnClearModel"
        Me.btnClearModel.RefreshWindow = Me.imgMain
        Me.btnClearModel.Size = New System.Drawing.Size(120, 40)
        Me.btnClearModel.StopChangeEvent = true
        Me.btnClearModel.TabIndex = 28
        Me.btnClearModel.Text = "モデル領域クリア"
        Me.btnClearModel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClearModel.TextIdent = "btnClearModel"
        Me.btnClearModel.TransparentBackground = false
        Me.btnClearModel.UnitNo = -1
        '
        'btnAutoModel
        '
        Me.btnAutoModel.BorderColor = System.Drawing.Color.Empty
        Me.btnAutoModel.ButtonStyle = FZ_CustomControl.ButtonStyle.Image
        Me.btnAutoModel.DataIdent = "AutoRegist"
        Me.btnAutoModel.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.btnAutoModel.DropDownMenu = Nothing
        Me.btnAutoModel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.btnAutoModel.Icon = Nothing
        Me.btnAutoModel.IconDisabled = Nothing
        Me.btnAutoModel.ImageDisabled = Nothing
        Me.btnAutoModel.ImageEnabledOFF = Nothing
        Me.btnAutoModel.ImageEnabledON = Nothing
        Me.btnAutoModel.Location = New System.Drawing.Point(213, 222)
        Me.btnAutoModel.Name = "btnAutoModel"
        Me.btnAutoModel.RefreshWindow = Me.imgMain
        Me.btnAutoModel.Size = New System.Drawing.Size(120, 40)
        Me.btnAutoModel.StopChangeEvent = true
        Me.btnAutoModel.TabIndex = 27
        Me.btnAutoModel.Text = "自動モデル登録"
        Me.btnAutoModel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAutoModel.TextIdent = "btnAutoRegist"
        Me.btnAutoModel.TransparentBackground = false
        Me.btnAutoModel.UnitNo = -1
        '
        'rbRegion
        '
        Me.rbRegion.Checked = true
        Me.rbRegion.DataIdent = "AutoRegion"
        Me.rbRegion.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.rbRegion.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.rbRegion.Location = New System.Drawing.Point(13, 19)
        Me.rbRegion.Name = "rbRegion"
        Me.rbRegion.RefreshWindow = Nothing
        Me.rbRegion.Size = New System.Drawing.Size(178, 22)
        Me.rbRegion.TabIndex = 23
        Me.rbRegion.TabStop = true
        Me.rbRegion.Text = "自動切出領域"
        Me.rbRegion.TextIdent = "AutoRegion"
        Me.rbRegion.TransparentBackground = true
        Me.rbRegion.UnitNo = -1
        Me.rbRegion.Value = -9999
        '
        'btnAutoRegion
        '
        Me.btnAutoRegion.BorderColor = System.Drawing.Color.Empty
        Me.btnAutoRegion.ButtonStyle = FZ_CustomControl.ButtonStyle.Image
        Me.btnAutoRegion.DataIdent = "AutoExtract"
        Me.btnAutoRegion.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.btnAutoRegion.DropDownMenu = Nothing
        Me.btnAutoRegion.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.btnAutoRegion.Icon = Nothing
        Me.btnAutoRegion.IconDisabled = Nothing
        Me.btnAutoRegion.ImageDisabled = Nothing
        Me.btnAutoRegion.ImageEnabledOFF = Nothing
        Me.btnAutoRegion.ImageEnabledON = Nothing
        Me.btnAutoRegion.Location = New System.Drawing.Point(213, 166)
        Me.btnAutoRegion.Name = "btnAutoRegion"
        Me.btnAutoRegion.RefreshWindow = Me.imgMain
        Me.btnAutoRegion.Size = New System.Drawing.Size(120, 40)
        Me.btnAutoRegion.StopChangeEvent = true
        Me.btnAutoRegion.TabIndex = 26
        Me.btnAutoRegion.Text = "自動切出"
        Me.btnAutoRegion.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAutoRegion.TextIdent = "btnAutoExtract"
        Me.btnAutoRegion.TransparentBackground = false
        Me.btnAutoRegion.UnitNo = -1
        '
        'rbModel
        '
        Me.rbModel.DataIdent = "ModelRegion"
        Me.rbModel.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.rbModel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.rbModel.Location = New System.Drawing.Point(197, 19)
        Me.rbModel.Name = "rbModel"
        Me.rbModel.RefreshWindow = Nothing
        Me.rbModel.Size = New System.Drawing.Size(150, 22)
        Me.rbModel.TabIndex = 24
        Me.rbModel.Text = "自動切出モデル"
        Me.rbModel.TextIdent = "AutoModel"
        Me.rbModel.TransparentBackground = true
        Me.rbModel.UnitNo = -1
        Me.rbModel.Value = -9999
        '
        'btnPage1_2
        '
        Me.btnPage1_2.BorderColor = System.Drawing.Color.Empty
        Me.btnPage1_2.ButtonStyle = FZ_CustomControl.ButtonStyle.Image
        Me.btnPage1_2.DataIdent = ""
        Me.btnPage1_2.DataType = FZ_CustomControl.DATATYPE.OTHER_TYPE
        Me.btnPage1_2.DropDownMenu = Nothing
        Me.btnPage1_2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.btnPage1_2.Icon = Nothing
        Me.btnPage1_2.IconDisabled = Nothing
        Me.btnPage1_2.ImageDisabled = Nothing
        Me.btnPage1_2.ImageEnabledOFF = Nothing
        Me.btnPage1_2.ImageEnabledON = Nothing
        Me.btnPage1_2.Location = New System.Drawing.Point(9, 128)
        Me.btnPage1_2.Name = "btnPage1_2"
        Me.btnPage1_2.RefreshWindow = Nothing
        Me.btnPage1_2.Size = New System.Drawing.Size(80, 25)
        Me.btnPage1_2.StopChangeEvent = true
        Me.btnPage1_2.TabIndex = 8
        Me.btnPage1_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPage1_2.TextIdent = ""
        Me.btnPage1_2.TransparentBackground = false
        Me.btnPage1_2.UnitNo = -1
        '
        'LabelEx5
        '
        Me.LabelEx5.DataIdent = ""
        Me.LabelEx5.DataType = FZ_CustomControl.DATATYPE.OTHER_TYPE
        Me.LabelEx5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.LabelEx5.Location = New System.Drawing.Point(23, 52)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx5.RefreshWindow = Nothing
        Me.LabelEx5.Size = New System.Drawing.Size(58, 18)
        Me.LabelEx5.StopChangeEvent = true
        Me.LabelEx5.TabIndex = 12
        Me.LabelEx5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx5.TextIdent = ""
        Me.LabelEx5.TransparentBackground = true
        Me.LabelEx5.UnitNo = -1
        '
        'LabelEx6
        '
        Me.LabelEx6.DataIdent = ""
        Me.LabelEx6.DataType = FZ_CustomControl.DATATYPE.OTHER_TYPE
        Me.LabelEx6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.LabelEx6.Location = New System.Drawing.Point(23, 106)
        Me.LabelEx6.Name = "LabelEx6"
        Me.LabelEx6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx6.RefreshWindow = Nothing
        Me.LabelEx6.Size = New System.Drawing.Size(157, 16)
        Me.LabelEx6.StopChangeEvent = true
        Me.LabelEx6.TabIndex = 15
        Me.LabelEx6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx6.TextIdent = ""
        Me.LabelEx6.TransparentBackground = true
        Me.LabelEx6.UnitNo = -1
        '
        'LabelEx7
        '
        Me.LabelEx7.DataIdent = ""
        Me.LabelEx7.DataType = FZ_CustomControl.DATATYPE.OTHER_TYPE
        Me.LabelEx7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.LabelEx7.Location = New System.Drawing.Point(79, 52)
        Me.LabelEx7.Name = "LabelEx7"
        Me.LabelEx7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx7.RefreshWindow = Nothing
        Me.LabelEx7.Size = New System.Drawing.Size(46, 16)
        Me.LabelEx7.StopChangeEvent = true
        Me.LabelEx7.TabIndex = 13
        Me.LabelEx7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx7.TextIdent = ""
        Me.LabelEx7.TransparentBackground = true
        Me.LabelEx7.UnitNo = -1
        '
        'LabelEx8
        '
        Me.LabelEx8.DataIdent = ""
        Me.LabelEx8.DataType = FZ_CustomControl.DATATYPE.OTHER_TYPE
        Me.LabelEx8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.LabelEx8.Location = New System.Drawing.Point(23, 82)
        Me.LabelEx8.Name = "LabelEx8"
        Me.LabelEx8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx8.RefreshWindow = Nothing
        Me.LabelEx8.Size = New System.Drawing.Size(157, 16)
        Me.LabelEx8.StopChangeEvent = true
        Me.LabelEx8.TabIndex = 14
        Me.LabelEx8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx8.TextIdent = ""
        Me.LabelEx8.TransparentBackground = true
        Me.LabelEx8.UnitNo = -1
        '
        'btnPage1
        '
        Me.btnPage1.BorderColor = System.Drawing.Color.Empty
        Me.btnPage1.ButtonStyle = FZ_CustomControl.ButtonStyle.Image
        Me.btnPage1.DataIdent = ""
        Me.btnPage1.DataType = FZ_CustomControl.DATATYPE.OTHER_TYPE
        Me.btnPage1.DropDownMenu = Nothing
        Me.btnPage1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.btnPage1.Icon = Nothing
        Me.btnPage1.IconDisabled = Nothing
        Me.btnPage1.ImageDisabled = Nothing
        Me.btnPage1.ImageEnabledOFF = Nothing
        Me.btnPage1.ImageEnabledON = Nothing
        Me.btnPage1.Location = New System.Drawing.Point(9, 128)
        Me.btnPage1.Name = "btnPage1"
        Me.btnPage1.RefreshWindow = Nothing
        Me.btnPage1.Size = New System.Drawing.Size(80, 25)
        Me.btnPage1.StopChangeEvent = true
        Me.btnPage1.TabIndex = 9
        Me.btnPage1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPage1.TextIdent = ""
        Me.btnPage1.TransparentBackground = false
        Me.btnPage1.UnitNo = -1
        '
        'lblSerchSpeed
        '
        Me.lblSerchSpeed.DataIdent = ""
        Me.lblSerchSpeed.DataType = FZ_CustomControl.DATATYPE.OTHER_TYPE
        Me.lblSerchSpeed.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.lblSerchSpeed.Location = New System.Drawing.Point(23, 54)
        Me.lblSerchSpeed.Name = "lblSerchSpeed"
        Me.lblSerchSpeed.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSerchSpeed.RefreshWindow = Nothing
        Me.lblSerchSpeed.Size = New System.Drawing.Size(113, 16)
        Me.lblSerchSpeed.StopChangeEvent = true
        Me.lblSerchSpeed.TabIndex = 18
        Me.lblSerchSpeed.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSerchSpeed.TextIdent = ""
        Me.lblSerchSpeed.TransparentBackground = true
        Me.lblSerchSpeed.UnitNo = -1
        '
        'trbarSerchSpeed
        '
        Me.trbarSerchSpeed.DataIdent = "searchSpeed"
        Me.trbarSerchSpeed.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.trbarSerchSpeed.DecimalDigits = 0
        Me.trbarSerchSpeed.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.trbarSerchSpeed.Interval = 100
        Me.trbarSerchSpeed.LargeChange = 1
        Me.trbarSerchSpeed.Location = New System.Drawing.Point(68, 48)
        Me.trbarSerchSpeed.MaxValue = 10
        Me.trbarSerchSpeed.Measurement = 5
        Me.trbarSerchSpeed.MinValue = 1
        Me.trbarSerchSpeed.Name = "trbarSerchSpeed"
        Me.trbarSerchSpeed.PushMargin = 500
        Me.trbarSerchSpeed.RefreshWindow = Nothing
        Me.trbarSerchSpeed.Size = New System.Drawing.Size(252, 45)
        Me.trbarSerchSpeed.SliderStyle = FZ_CustomControl.ARRAYSTYLE.[Single]
        Me.trbarSerchSpeed.SmallChange = 1
        Me.trbarSerchSpeed.StopChangeEvent = true
        Me.trbarSerchSpeed.TabIndex = 19
        Me.trbarSerchSpeed.TabStop = false
        Me.trbarSerchSpeed.TextIdent = ""
        Me.trbarSerchSpeed.TickFrequency = 1
        Me.trbarSerchSpeed.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.trbarSerchSpeed.Title = ""
        Me.trbarSerchSpeed.TrackBarOnly = false
        Me.trbarSerchSpeed.TransparentBackground = true
        Me.trbarSerchSpeed.UnitNo = -1
        '
        'btnPage2
        '
        Me.btnPage2.BorderColor = System.Drawing.Color.Empty
        Me.btnPage2.ButtonStyle = FZ_CustomControl.ButtonStyle.Image
        Me.btnPage2.DataIdent = ""
        Me.btnPage2.DataType = FZ_CustomControl.DATATYPE.OTHER_TYPE
        Me.btnPage2.DropDownMenu = Nothing
        Me.btnPage2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.btnPage2.Icon = Nothing
        Me.btnPage2.IconDisabled = Nothing
        Me.btnPage2.ImageDisabled = Nothing
        Me.btnPage2.ImageEnabledOFF = Nothing
        Me.btnPage2.ImageEnabledON = Nothing
        Me.btnPage2.Location = New System.Drawing.Point(9, 126)
        Me.btnPage2.Name = "btnPage2"
        Me.btnPage2.RefreshWindow = Nothing
        Me.btnPage2.Size = New System.Drawing.Size(80, 25)
        Me.btnPage2.StopChangeEvent = true
        Me.btnPage2.TabIndex = 22
        Me.btnPage2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPage2.TextIdent = ""
        Me.btnPage2.TransparentBackground = false
        Me.btnPage2.UnitNo = -1
        '
        'chkSerch
        '
        Me.chkSerch.DataIdent = "robustMode"
        Me.chkSerch.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.chkSerch.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.chkSerch.Location = New System.Drawing.Point(9, 102)
        Me.chkSerch.Name = "chkSerch"
        Me.chkSerch.RefreshWindow = Nothing
        Me.chkSerch.Size = New System.Drawing.Size(139, 18)
        Me.chkSerch.TabIndex = 21
        Me.chkSerch.Text = "高精度サーチ"
        Me.chkSerch.TextIdent = ""
        Me.chkSerch.UnitNo = -1
        Me.chkSerch.ValueOff = 0
        Me.chkSerch.ValueOn = 1
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Controls.Add(Me.LabelEx1)
        Me.GroupPanel1.Controls.Add(Me.rdoSou)
        Me.GroupPanel1.Controls.Add(Me.rdoKei)
        Me.GroupPanel1.FrameColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.FrameWidth = 0
        Me.GroupPanel1.Location = New System.Drawing.Point(6, 18)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(314, 25)
        Me.GroupPanel1.TabIndex = 0
        Me.GroupPanel1.TextIdent = ""
        Me.GroupPanel1.TitleColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.GroupPanel1.TitleText = ""
        Me.GroupPanel1.TransparentBackground = true
        '
        'LabelEx1
        '
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = FZ_CustomControl.DATATYPE.OTHER_TYPE
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.LabelEx1.Location = New System.Drawing.Point(3, 8)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(119, 16)
        Me.LabelEx1.StopChangeEvent = true
        Me.LabelEx1.TabIndex = 3
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = ""
        Me.LabelEx1.TransparentBackground = true
        Me.LabelEx1.UnitNo = -1
        '
        'rdoSou
        '
        Me.rdoSou.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.rdoSou.Checked = true
        Me.rdoSou.DataIdent = "searchMode"
        Me.rdoSou.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.rdoSou.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.rdoSou.Location = New System.Drawing.Point(123, 5)
        Me.rdoSou.Name = "rdoSou"
        Me.rdoSou.RefreshWindow = Nothing
        Me.rdoSou.Size = New System.Drawing.Size(70, 21)
        Me.rdoSou.TabIndex = 2
        Me.rdoSou.TabStop = true
        Me.rdoSou.Text = "相関"
        Me.rdoSou.TextIdent = ""
        Me.rdoSou.TransparentBackground = true
        Me.rdoSou.UnitNo = -1
        Me.rdoSou.UseVisualStyleBackColor = false
        Me.rdoSou.Value = 0
        '
        'rdoKei
        '
        Me.rdoKei.BackColor = System.Drawing.Color.FromArgb(CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer), CType(CType(192,Byte),Integer))
        Me.rdoKei.Checked = true
        Me.rdoKei.DataIdent = "searchMode"
        Me.rdoKei.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.rdoKei.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.rdoKei.Location = New System.Drawing.Point(212, 5)
        Me.rdoKei.Name = "rdoKei"
        Me.rdoKei.RefreshWindow = Nothing
        Me.rdoKei.Size = New System.Drawing.Size(81, 21)
        Me.rdoKei.TabIndex = 1
        Me.rdoKei.Text = "形状"
        Me.rdoKei.TextIdent = ""
        Me.rdoKei.TransparentBackground = true
        Me.rdoKei.UnitNo = -1
        Me.rdoKei.UseVisualStyleBackColor = false
        Me.rdoKei.Value = 1
        '
        'chkSubPic
        '
        Me.chkSubPic.DataIdent = "subPixel"
        Me.chkSubPic.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.chkSubPic.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.chkSubPic.Location = New System.Drawing.Point(193, 102)
        Me.chkSubPic.Name = "chkSubPic"
        Me.chkSubPic.RefreshWindow = Nothing
        Me.chkSubPic.Size = New System.Drawing.Size(127, 18)
        Me.chkSubPic.TabIndex = 17
        Me.chkSubPic.Text = "サブピクセル　　　　　"
        Me.chkSubPic.TextIdent = ""
        Me.chkSubPic.UnitNo = -1
        Me.chkSubPic.ValueOff = 0
        Me.chkSubPic.ValueOn = 1
        '
        'limTurnRange
        '
        Me.limTurnRange.ArrayMode = FZ_CustomControl.ARRAYSTYLE.[Single]
        Me.limTurnRange.DataIdent = ""
        Me.limTurnRange.DataIdentLow = "startAngle"
        Me.limTurnRange.DataIdentUpp = "endAngle"
        Me.limTurnRange.DataType = FZ_CustomControl.DATATYPE.INT_TYPE
        Me.limTurnRange.DecimalDigits = 0
        Me.limTurnRange.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.limTurnRange.Location = New System.Drawing.Point(146, 73)
        Me.limTurnRange.LowValue = -180
        Me.limTurnRange.MaxValue = 180
        Me.limTurnRange.MinValue = -180
        Me.limTurnRange.Name = "limTurnRange"
        Me.limTurnRange.RefreshWindow = Nothing
        Me.limTurnRange.Size = New System.Drawing.Size(174, 20)
        Me.limTurnRange.StopChangeEvent = true
        Me.limTurnRange.TabIndex = 5
        Me.limTurnRange.TextIdent = ""
        Me.limTurnRange.TransparentBackground = true
        Me.limTurnRange.UnitNo = -1
        Me.limTurnRange.UppValue = 180
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"),System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"),System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"),System.Drawing.Image)
        Me.tsbNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 0
        '
        'sldValue
        '
        Me.sldValue.DataIdent = ""
        Me.sldValue.DataType = FZ_CustomControl.DATATYPE.OTHER_TYPE
        Me.sldValue.DecimalDigits = 0
        Me.sldValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10!)
        Me.sldValue.Interval = 100
        Me.sldValue.LargeChange = 10
        Me.sldValue.Location = New System.Drawing.Point(20, 25)
        Me.sldValue.MaxValue = 100
        Me.sldValue.Measurement = 0
        Me.sldValue.MinValue = 0
        Me.sldValue.Name = "sldValue"
        Me.sldValue.PushMargin = 500
        Me.sldValue.RefreshWindow = Nothing
        Me.sldValue.Size = New System.Drawing.Size(302, 70)
        Me.sldValue.SliderStyle = FZ_CustomControl.ARRAYSTYLE.ONE
        Me.sldValue.SmallChange = 1
        Me.sldValue.StopChangeEvent = true
        Me.sldValue.TabIndex = 0
        Me.sldValue.TabStop = false
        Me.sldValue.TextIdent = ""
        Me.sldValue.TickFrequency = 10
        Me.sldValue.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldValue.Title = "相関値"
        Me.sldValue.TrackBarOnly = false
        Me.sldValue.TransparentBackground = false
        Me.sldValue.UnitNo = -1
        '
        'menuIndex
        '
        Me.menuIndex.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItem1, Me.MenuItem2, Me.MenuItem3, Me.MenuItem4, Me.MenuItem5, Me.MenuItem6, Me.MenuItem7, Me.MenuItem8, Me.MenuItem9, Me.MenuItem10, Me.MenuItem11, Me.MenuItem12, Me.MenuItem13, Me.MenuItem14, Me.MenuItem15, Me.MenuItem16, Me.MenuItem17, Me.MenuItem18, Me.MenuItem19, Me.MenuItem20, Me.MenuItem21, Me.MenuItem22, Me.MenuItem23, Me.MenuItem24, Me.MenuItem25, Me.MenuItem26, Me.MenuItem27, Me.MenuItem28, Me.MenuItem29, Me.MenuItem30, Me.MenuItem31, Me.MenuItem32, Me.MenuItem33, Me.MenuItem34, Me.MenuItem35, Me.MenuItem36})
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 0
        Me.MenuItem1.Text = "0"
        '
        'MenuItem2
        '
        Me.MenuItem2.Index = 1
        Me.MenuItem2.Text = "1"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 2
        Me.MenuItem3.Text = "2"
        '
        'MenuItem4
        '
        Me.MenuItem4.Index = 3
        Me.MenuItem4.Text = "3"
        '
        'MenuItem5
        '
        Me.MenuItem5.Index = 4
        Me.MenuItem5.Text = "4"
        '
        'MenuItem6
        '
        Me.MenuItem6.Index = 5
        Me.MenuItem6.Text = "5"
        '
        'MenuItem7
        '
        Me.MenuItem7.Index = 6
        Me.MenuItem7.Text = "6"
        '
        'MenuItem8
        '
        Me.MenuItem8.Index = 7
        Me.MenuItem8.Text = "7"
        '
        'MenuItem9
        '
        Me.MenuItem9.Index = 8
        Me.MenuItem9.Text = "8"
        '
        'MenuItem10
        '
        Me.MenuItem10.Index = 9
        Me.MenuItem10.Text = "9"
        '
        'MenuItem11
        '
        Me.MenuItem11.Index = 10
        Me.MenuItem11.Text = "A"
        '
        'MenuItem12
        '
        Me.MenuItem12.Index = 11
        Me.MenuItem12.Text = "B"
        '
        'MenuItem13
        '
        Me.MenuItem13.Index = 12
        Me.MenuItem13.Text = "C"
        '
        'MenuItem14
        '
        Me.MenuItem14.Index = 13
        Me.MenuItem14.Text = "D"
        '
        'MenuItem15
        '
        Me.MenuItem15.Index = 14
        Me.MenuItem15.Text = "E"
        '
        'MenuItem16
        '
        Me.MenuItem16.Index = 15
        Me.MenuItem16.Text = "F"
        '
        'MenuItem17
        '
        Me.MenuItem17.Index = 16
        Me.MenuItem17.Text = "G"
        '
        'MenuItem18
        '
        Me.MenuItem18.Index = 17
        Me.MenuItem18.Text = "H"
        '
        'MenuItem19
        '
        Me.MenuItem19.Index = 18
        Me.MenuItem19.Text = "I"
        '
        'MenuItem20
        '
        Me.MenuItem20.Index = 19
        Me.MenuItem20.Text = "J"
        '
        'MenuItem21
        '
        Me.MenuItem21.Index = 20
        Me.MenuItem21.Text = "K"
        '
        'MenuItem22
        '
        Me.MenuItem22.Index = 21
        Me.MenuItem22.Text = "L"
        '
        'MenuItem23
        '
        Me.MenuItem23.Index = 22
        Me.MenuItem23.Text = "M"
        '
        'MenuItem24
        '
        Me.MenuItem24.Index = 23
        Me.MenuItem24.Text = "N"
        '
        'MenuItem25
        '
        Me.MenuItem25.Index = 24
        Me.MenuItem25.Text = "O"
        '
        'MenuItem26
        '
        Me.MenuItem26.Index = 25
        Me.MenuItem26.Text = "P"
        '
        'MenuItem27
        '
        Me.MenuItem27.Index = 26
        Me.MenuItem27.Text = "Q"
        '
        'MenuItem28
        '
        Me.MenuItem28.Index = 27
        Me.MenuItem28.Text = "R"
        '
        'MenuItem29
        '
        Me.MenuItem29.Index = 28
        Me.MenuItem29.Text = "S"
        '
        'MenuItem30
        '
        Me.MenuItem30.Index = 29
        Me.MenuItem30.Text = "T"
        '
        'MenuItem31
        '
        Me.MenuItem31.Index = 30
        Me.MenuItem31.Text = "U"
        '
        'MenuItem32
        '
        Me.MenuItem32.Index = 31
        Me.MenuItem32.Text = "V"
        '
        'MenuItem33
        '
        Me.MenuItem33.Index = 32
        Me.MenuItem33.Text = "W"
        '
        'MenuItem34
        '
        Me.MenuItem34.Index = 33
        Me.MenuItem34.Text = "X"
        '
        'MenuItem35
        '
        Me.MenuItem35.Index = 34
        Me.MenuItem35.Text = "Y"
        '
        'MenuItem36
        '
        Me.MenuItem36.Index = 35
        Me.MenuItem36.Text = "Z"
        '
        'imgMainToolStrip
        '
        Me.imgMainToolStrip.DataIdent = ""
        Me.imgMainToolStrip.DataType = FZ_CustomControl.DATATYPE.OTHER_TYPE
        Me.imgMainToolStrip.HandMode = false
        Me.imgMainToolStrip.ImageWindow = Me.imgMain
        Me.imgMainToolStrip.Location = New System.Drawing.Point(373, 495)
        Me.imgMainToolStrip.Margin = New System.Windows.Forms.Padding(48, 24, 48, 24)
        Me.imgMainToolStrip.MoveLength = 20
        Me.imgMainToolStrip.MoveMode = false
        Me.imgMainToolStrip.Name = "imgMainToolStrip"
        Me.imgMainToolStrip.RefreshWindow = Nothing
        Me.imgMainToolStrip.Size = New System.Drawing.Size(640, 31)
        Me.imgMainToolStrip.StopChangeEvent = true
        Me.imgMainToolStrip.TabIndex = 11
        Me.imgMainToolStrip.TextIdent = ""
        Me.imgMainToolStrip.ThumbnailVisible = false
        Me.imgMainToolStrip.TransparentBackground = true
        Me.imgMainToolStrip.UnitNo = -1
        Me.imgMainToolStrip.ZoomMax = 16R
        Me.imgMainToolStrip.ZoomMin = 0.01R
        Me.imgMainToolStrip.ZoomRatio = 0.1R
        '
        'NormalForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96!, 96!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1022, 743)
        Me.ControlBox = false
        Me.Controls.Add(Me.tcNormal)
        Me.Controls.Add(Me.tsbNormal)
        Me.Name = "NormalForm"
        Me.tcNormal.ResumeLayout(false)
        Me.tabModel.ResumeLayout(false)
        Me.pnlString.ResumeLayout(false)
        Me.grppnlIndex.ResumeLayout(false)
        Me.grpPanelPage1.ResumeLayout(false)
        Me.grpTurn1.ResumeLayout(false)
        Me.pnlModel.ResumeLayout(false)
        Me.grppnlRegister.ResumeLayout(false)
        Me.tabParameter.ResumeLayout(false)
        Me.GroupPanel3.ResumeLayout(false)
        Me.tabAuto.ResumeLayout(false)
        Me.GroupPanel1.ResumeLayout(false)
        Me.ResumeLayout(false)

End Sub

End Class
