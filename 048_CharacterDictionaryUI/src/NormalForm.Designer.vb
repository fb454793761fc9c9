<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NormalForm
	Inherits ProcItemForm.ProcItemForm
	
	'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overrides Sub Dispose(ByVal disposing As Boolean)
		If disposing AndAlso components IsNot Nothing Then
			components.Dispose()
		End If
		MyBase.Dispose(disposing)
	End Sub
	
	'Windows フォーム デザイナーに必要です。
	Private components As System.ComponentModel.IContainer
	
	'メモ: 以下のプロシージャは Windows フォーム デザイナーに必要です。
	'Windows フォーム デザイナーを使用して変更できます。  
	'コード エディターを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> _
	Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tcNormal = New System.Windows.Forms.TabControl()
        Me.tabMenu0 = New System.Windows.Forms.TabPage()
        Me.grpDicCode = New FZ_CustomControl.GroupPanel()
        Me.cmbCode = New FZ_CustomControl.ComboBoxEx()
        Me.lblCode = New FZ_CustomControl.LabelEx()
        Me.listCode = New System.Windows.Forms.ListView()
        Me.clmCodeNo = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmNum = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.btnDeleteAll = New FZ_CustomControl.ImageButton()
        Me.btnDelete = New FZ_CustomControl.ImageButton()
        Me.btnDisableAll = New FZ_CustomControl.ImageButton()
        Me.btnDisable = New FZ_CustomControl.ImageButton()
        Me.btnEnableAll = New FZ_CustomControl.ImageButton()
        Me.btnEnable = New FZ_CustomControl.ImageButton()
        Me.listIndex = New System.Windows.Forms.ListView()
        Me.clmIndex = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.clmAble = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.grpPage = New FZ_CustomControl.GroupPanel()
        Me.numPageNo = New FZ_CustomControl.NumericBox()
        Me.lblMaxPageCount = New FZ_CustomControl.LabelEx()
        Me.lblPage = New FZ_CustomControl.LabelEx()
        Me.btnRR = New FZ_CustomControl.ImageButton()
        Me.btnR = New FZ_CustomControl.ImageButton()
        Me.btnL = New FZ_CustomControl.ImageButton()
        Me.btnLL = New FZ_CustomControl.ImageButton()
        Me.imgMain = New FZ_CustomControl.SetupImageWindow()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.tabMenu1 = New System.Windows.Forms.TabPage()
        Me.grpDicLoad = New FZ_CustomControl.GroupPanel()
        Me.btnLoad = New FZ_CustomControl.ImageButton()
        Me.lblLoadFileName = New FZ_CustomControl.LabelEx()
        Me.fldLoadFileName = New FZ_CustomControl.FileDialog()
        Me.grpDicSave = New FZ_CustomControl.GroupPanel()
        Me.lblSaveFileName = New FZ_CustomControl.LabelEx()
        Me.btnSave = New FZ_CustomControl.ImageButton()
        Me.fldSaveFileName = New FZ_CustomControl.FileDialog()
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons()
        Me.menuIndex = New System.Windows.Forms.ContextMenu()
        Me.MenuItemAble = New System.Windows.Forms.MenuItem()
        Me.MenuItemDisable = New System.Windows.Forms.MenuItem()
        Me.MenuItemEnable = New System.Windows.Forms.MenuItem()
        Me.MenuItemCode = New System.Windows.Forms.MenuItem()
        Me.MenuItemCode0 = New System.Windows.Forms.MenuItem()
        Me.MenuItemCode1 = New System.Windows.Forms.MenuItem()
        Me.MenuItemCode2 = New System.Windows.Forms.MenuItem()
        Me.MenuItemCode3 = New System.Windows.Forms.MenuItem()
        Me.MenuItemCode4 = New System.Windows.Forms.MenuItem()
        Me.MenuItemCode5 = New System.Windows.Forms.MenuItem()
        Me.MenuItemCode6 = New System.Windows.Forms.MenuItem()
        Me.MenuItemCode7 = New System.Windows.Forms.MenuItem()
        Me.MenuItemCode8 = New System.Windows.Forms.MenuItem()
        Me.MenuItemCode9 = New System.Windows.Forms.MenuItem()
        Me.MenuItemCodeA = New System.Windows.Forms.MenuItem()
        Me.MenuItemCodeB = New System.Windows.Forms.MenuItem()
        Me.MenuItemCodeC = New System.Windows.Forms.MenuItem()
        Me.MenuItemCodeD = New System.Windows.Forms.MenuItem()
        Me.MenuItemCodeE = New System.Windows.Forms.MenuItem()
        Me.MenuItemCodeF = New System.Windows.Forms.MenuItem()
        Me.MenuItemCodeG = New System.Windows.Forms.MenuItem()
        Me.MenuItemCodeH = New System.Windows.Forms.MenuItem()
        Me.MenuItemCodeI = New System.Windows.Forms.MenuItem()
        Me.MenuItemCodeJ = New System.Windows.Forms.MenuItem()
        Me.MenuItemCodeK = New System.Windows.Forms.MenuItem()
        Me.MenuItemCodeL = New System.Windows.Forms.MenuItem()
        Me.MenuItemCodeM = New System.Windows.Forms.MenuItem()
        Me.MenuItemCodeN = New System.Windows.Forms.MenuItem()
        Me.MenuItemCodeO = New System.Windows.Forms.MenuItem()
        Me.MenuItemCodeP = New System.Windows.Forms.MenuItem()
        Me.MenuItemCodeQ = New System.Windows.Forms.MenuItem()
        Me.MenuItemCodeR = New System.Windows.Forms.MenuItem()
        Me.MenuItemCodeS = New System.Windows.Forms.MenuItem()
        Me.MenuItemCodeT = New System.Windows.Forms.MenuItem()
        Me.MenuItemCodeU = New System.Windows.Forms.MenuItem()
        Me.MenuItemCodeV = New System.Windows.Forms.MenuItem()
        Me.MenuItemCodeW = New System.Windows.Forms.MenuItem()
        Me.MenuItemCodeX = New System.Windows.Forms.MenuItem()
        Me.MenuItemCodeY = New System.Windows.Forms.MenuItem()
        Me.MenuItemCodeZ = New System.Windows.Forms.MenuItem()
        Me.MenuItemCodeSL = New System.Windows.Forms.MenuItem()
        Me.MenuItemCodeCO = New System.Windows.Forms.MenuItem()
        Me.MenuItemCodeKS = New System.Windows.Forms.MenuItem()
        Me.MenuItemCodeKE = New System.Windows.Forms.MenuItem()
        Me.MenuItemCodePL = New System.Windows.Forms.MenuItem()
        Me.MenuItemDelete = New System.Windows.Forms.MenuItem()
        Me.tcNormal.SuspendLayout()
        Me.tabMenu0.SuspendLayout()
        Me.grpDicCode.SuspendLayout()
        Me.grpPage.SuspendLayout()
        Me.tabMenu1.SuspendLayout()
        Me.grpDicLoad.SuspendLayout()
        Me.grpDicSave.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabMenu0)
        Me.tcNormal.Controls.Add(Me.tabMenu1)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabMenu0
        '
        Me.tabMenu0.Controls.Add(Me.grpDicCode)
        Me.tabMenu0.Controls.Add(Me.grpPage)
        Me.tabMenu0.Controls.Add(Me.imgMain)
        Me.tabMenu0.Controls.Add(Me.btnCancel)
        Me.tabMenu0.Controls.Add(Me.btnOK)
        Me.tabMenu0.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu0.Name = "tabMenu0"
        Me.tabMenu0.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu0.TabIndex = 0
        Me.tabMenu0.Text = "辞書参照"
        '
        'grpDicCode
        '
        Me.grpDicCode.Controls.Add(Me.cmbCode)
        Me.grpDicCode.Controls.Add(Me.lblCode)
        Me.grpDicCode.Controls.Add(Me.listCode)
        Me.grpDicCode.Controls.Add(Me.btnDeleteAll)
        Me.grpDicCode.Controls.Add(Me.btnDelete)
        Me.grpDicCode.Controls.Add(Me.btnDisableAll)
        Me.grpDicCode.Controls.Add(Me.btnDisable)
        Me.grpDicCode.Controls.Add(Me.btnEnableAll)
        Me.grpDicCode.Controls.Add(Me.btnEnable)
        Me.grpDicCode.Controls.Add(Me.listIndex)
        Me.grpDicCode.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDicCode.FrameWidth = 2
        Me.grpDicCode.Location = New System.Drawing.Point(13, 5)
        Me.grpDicCode.Name = "grpDicCode"
        Me.grpDicCode.Size = New System.Drawing.Size(341, 569)
        Me.grpDicCode.TabIndex = 0
        Me.grpDicCode.TextIdent = "registCharaView"
        Me.grpDicCode.TitleColor = System.Drawing.Color.Black
        Me.grpDicCode.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDicCode.TitleText = "登録文字一覧"
        Me.grpDicCode.TransparentBackground = False
        '
        'cmbCode
        '
        Me.cmbCode.DataIdent = "code"
        Me.cmbCode.DataType = FZ_CustomControl.DATATYPE.CurrentUnit
        Me.cmbCode.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbCode.Location = New System.Drawing.Point(261, 396)
        Me.cmbCode.Name = "cmbCode"
        Me.cmbCode.RefreshWindow = Nothing
        Me.cmbCode.Size = New System.Drawing.Size(70, 21)
        Me.cmbCode.TabIndex = 66
        Me.cmbCode.UnitNo = -1
        '
        'lblCode
        '
        Me.lblCode.DataIdent = ""
        Me.lblCode.DataType = FZ_CustomControl.DATATYPE.NoSet
        Me.lblCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCode.Location = New System.Drawing.Point(125, 400)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCode.RefreshWindow = Nothing
        Me.lblCode.Size = New System.Drawing.Size(130, 18)
        Me.lblCode.StopChangeEvent = True
        Me.lblCode.TabIndex = 30
        Me.lblCode.Text = "文字コード："
        Me.lblCode.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCode.TextIdent = "characterCode"
        Me.lblCode.TransparentBackground = True
        Me.lblCode.UnitNo = -1
        '
        'listCode
        '
        Me.listCode.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmCodeNo, Me.clmNum})
        Me.listCode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.listCode.FullRowSelect = True
        Me.listCode.Location = New System.Drawing.Point(7, 24)
        Me.listCode.Name = "listCode"
        Me.listCode.Size = New System.Drawing.Size(160, 360)
        Me.listCode.TabIndex = 2
        Me.listCode.UseCompatibleStateImageBehavior = False
        Me.listCode.View = System.Windows.Forms.View.Details
        '
        'clmCodeNo
        '
        Me.clmCodeNo.Text = "文字種"
        Me.clmCodeNo.Width = 70
        '
        'clmNum
        '
        Me.clmNum.Text = "個数"
        '
        'btnDeleteAll
        '
        Me.btnDeleteAll.BorderColor = System.Drawing.Color.Empty
        Me.btnDeleteAll.ButtonStyle = FZ_CustomControl.ButtonStyle.UseText
        Me.btnDeleteAll.DataIdent = "delete"
        Me.btnDeleteAll.DataType = FZ_CustomControl.DATATYPE.CurrentUnit
        Me.btnDeleteAll.DropDownMenu = Nothing
        Me.btnDeleteAll.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDeleteAll.Icon = Nothing
        Me.btnDeleteAll.IconDisabled = Nothing
        Me.btnDeleteAll.ImageDisabled = Nothing
        Me.btnDeleteAll.ImageEnabledOFF = Nothing
        Me.btnDeleteAll.ImageEnabledON = Nothing
        Me.btnDeleteAll.Location = New System.Drawing.Point(231, 519)
        Me.btnDeleteAll.Name = "btnDeleteAll"
        Me.btnDeleteAll.RefreshWindow = Nothing
        Me.btnDeleteAll.Size = New System.Drawing.Size(100, 40)
        Me.btnDeleteAll.StopChangeEvent = True
        Me.btnDeleteAll.TabIndex = 29
        Me.btnDeleteAll.Text = "文字種削除"
        Me.btnDeleteAll.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDeleteAll.TextIdent = "deleteAllPattern"
        Me.btnDeleteAll.TransparentBackground = True
        Me.btnDeleteAll.UnitNo = -1
        '
        'btnDelete
        '
        Me.btnDelete.BorderColor = System.Drawing.Color.Empty
        Me.btnDelete.ButtonStyle = FZ_CustomControl.ButtonStyle.UseText
        Me.btnDelete.DataIdent = "delete"
        Me.btnDelete.DataType = FZ_CustomControl.DATATYPE.CurrentUnit
        Me.btnDelete.DropDownMenu = Nothing
        Me.btnDelete.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDelete.Icon = Nothing
        Me.btnDelete.IconDisabled = Nothing
        Me.btnDelete.ImageDisabled = Nothing
        Me.btnDelete.ImageEnabledOFF = Nothing
        Me.btnDelete.ImageEnabledON = Nothing
        Me.btnDelete.Location = New System.Drawing.Point(125, 519)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.RefreshWindow = Nothing
        Me.btnDelete.Size = New System.Drawing.Size(100, 40)
        Me.btnDelete.StopChangeEvent = True
        Me.btnDelete.TabIndex = 29
        Me.btnDelete.Text = "1文字削除"
        Me.btnDelete.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDelete.TextIdent = "deletePattern"
        Me.btnDelete.TransparentBackground = True
        Me.btnDelete.UnitNo = -1
        '
        'btnDisableAll
        '
        Me.btnDisableAll.BorderColor = System.Drawing.Color.Empty
        Me.btnDisableAll.ButtonStyle = FZ_CustomControl.ButtonStyle.UseText
        Me.btnDisableAll.DataIdent = "enable"
        Me.btnDisableAll.DataType = FZ_CustomControl.DATATYPE.CurrentUnit
        Me.btnDisableAll.DropDownMenu = Nothing
        Me.btnDisableAll.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDisableAll.Icon = Nothing
        Me.btnDisableAll.IconDisabled = Nothing
        Me.btnDisableAll.ImageDisabled = Nothing
        Me.btnDisableAll.ImageEnabledOFF = Nothing
        Me.btnDisableAll.ImageEnabledON = Nothing
        Me.btnDisableAll.Location = New System.Drawing.Point(231, 473)
        Me.btnDisableAll.Name = "btnDisableAll"
        Me.btnDisableAll.RefreshWindow = Nothing
        Me.btnDisableAll.Size = New System.Drawing.Size(100, 40)
        Me.btnDisableAll.StopChangeEvent = True
        Me.btnDisableAll.TabIndex = 29
        Me.btnDisableAll.Text = "文字種無効"
        Me.btnDisableAll.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDisableAll.TextIdent = "disableAllPattern"
        Me.btnDisableAll.TransparentBackground = True
        Me.btnDisableAll.UnitNo = -1
        '
        'btnDisable
        '
        Me.btnDisable.BorderColor = System.Drawing.Color.Empty
        Me.btnDisable.ButtonStyle = FZ_CustomControl.ButtonStyle.UseText
        Me.btnDisable.DataIdent = "enable"
        Me.btnDisable.DataType = FZ_CustomControl.DATATYPE.CurrentUnit
        Me.btnDisable.DropDownMenu = Nothing
        Me.btnDisable.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDisable.Icon = Nothing
        Me.btnDisable.IconDisabled = Nothing
        Me.btnDisable.ImageDisabled = Nothing
        Me.btnDisable.ImageEnabledOFF = Nothing
        Me.btnDisable.ImageEnabledON = Nothing
        Me.btnDisable.Location = New System.Drawing.Point(125, 473)
        Me.btnDisable.Name = "btnDisable"
        Me.btnDisable.RefreshWindow = Nothing
        Me.btnDisable.Size = New System.Drawing.Size(100, 40)
        Me.btnDisable.StopChangeEvent = True
        Me.btnDisable.TabIndex = 29
        Me.btnDisable.Text = "1文字無効"
        Me.btnDisable.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDisable.TextIdent = "disablePattern"
        Me.btnDisable.TransparentBackground = True
        Me.btnDisable.UnitNo = -1
        '
        'btnEnableAll
        '
        Me.btnEnableAll.BorderColor = System.Drawing.Color.Empty
        Me.btnEnableAll.ButtonStyle = FZ_CustomControl.ButtonStyle.UseText
        Me.btnEnableAll.DataIdent = "enable"
        Me.btnEnableAll.DataType = FZ_CustomControl.DATATYPE.CurrentUnit
        Me.btnEnableAll.DropDownMenu = Nothing
        Me.btnEnableAll.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnEnableAll.Icon = Nothing
        Me.btnEnableAll.IconDisabled = Nothing
        Me.btnEnableAll.ImageDisabled = Nothing
        Me.btnEnableAll.ImageEnabledOFF = Nothing
        Me.btnEnableAll.ImageEnabledON = Nothing
        Me.btnEnableAll.Location = New System.Drawing.Point(231, 427)
        Me.btnEnableAll.Name = "btnEnableAll"
        Me.btnEnableAll.RefreshWindow = Nothing
        Me.btnEnableAll.Size = New System.Drawing.Size(100, 40)
        Me.btnEnableAll.StopChangeEvent = True
        Me.btnEnableAll.TabIndex = 29
        Me.btnEnableAll.Text = "文字種有効"
        Me.btnEnableAll.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEnableAll.TextIdent = "enableAllPattern"
        Me.btnEnableAll.TransparentBackground = True
        Me.btnEnableAll.UnitNo = -1
        '
        'btnEnable
        '
        Me.btnEnable.BorderColor = System.Drawing.Color.Empty
        Me.btnEnable.ButtonStyle = FZ_CustomControl.ButtonStyle.UseText
        Me.btnEnable.DataIdent = "enable"
        Me.btnEnable.DataType = FZ_CustomControl.DATATYPE.CurrentUnit
        Me.btnEnable.DropDownMenu = Nothing
        Me.btnEnable.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnEnable.Icon = Nothing
        Me.btnEnable.IconDisabled = Nothing
        Me.btnEnable.ImageDisabled = Nothing
        Me.btnEnable.ImageEnabledOFF = Nothing
        Me.btnEnable.ImageEnabledON = Nothing
        Me.btnEnable.Location = New System.Drawing.Point(125, 427)
        Me.btnEnable.Name = "btnEnable"
        Me.btnEnable.RefreshWindow = Nothing
        Me.btnEnable.Size = New System.Drawing.Size(100, 40)
        Me.btnEnable.StopChangeEvent = True
        Me.btnEnable.TabIndex = 29
        Me.btnEnable.Text = "1文字有効"
        Me.btnEnable.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEnable.TextIdent = "enablePattern"
        Me.btnEnable.TransparentBackground = True
        Me.btnEnable.UnitNo = -1
        '
        'listIndex
        '
        Me.listIndex.CheckBoxes = True
        Me.listIndex.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.clmIndex, Me.clmAble})
        Me.listIndex.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.listIndex.FullRowSelect = True
        Me.listIndex.Location = New System.Drawing.Point(173, 24)
        Me.listIndex.Name = "listIndex"
        Me.listIndex.Size = New System.Drawing.Size(160, 200)
        Me.listIndex.TabIndex = 5
        Me.listIndex.UseCompatibleStateImageBehavior = False
        Me.listIndex.View = System.Windows.Forms.View.Details
        '
        'clmIndex
        '
        Me.clmIndex.Text = "パターン"
        Me.clmIndex.Width = 70
        '
        'clmAble
        '
        Me.clmAble.Text = "有効/無効"
        Me.clmAble.Width = 80
        '
        'grpPage
        '
        Me.grpPage.Controls.Add(Me.numPageNo)
        Me.grpPage.Controls.Add(Me.lblMaxPageCount)
        Me.grpPage.Controls.Add(Me.lblPage)
        Me.grpPage.Controls.Add(Me.btnRR)
        Me.grpPage.Controls.Add(Me.btnR)
        Me.grpPage.Controls.Add(Me.btnL)
        Me.grpPage.Controls.Add(Me.btnLL)
        Me.grpPage.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPage.FrameWidth = 2
        Me.grpPage.Location = New System.Drawing.Point(373, 501)
        Me.grpPage.Name = "grpPage"
        Me.grpPage.Size = New System.Drawing.Size(161, 73)
        Me.grpPage.TabIndex = 1
        Me.grpPage.TextIdent = "turnPage"
        Me.grpPage.TitleColor = System.Drawing.Color.Black
        Me.grpPage.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpPage.TitleText = "ページ切替"
        Me.grpPage.TransparentBackground = False
        '
        'numPageNo
        '
        Me.numPageNo.BackColor = System.Drawing.Color.White
        Me.numPageNo.DataIdent = "pageNo"
        Me.numPageNo.DataType = FZ_CustomControl.DATATYPE.CurrentUnit
        Me.numPageNo.DecimalDigits = 0
        Me.numPageNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numPageNo.ForeColor = System.Drawing.Color.Black
        Me.numPageNo.Location = New System.Drawing.Point(75, 21)
        Me.numPageNo.MaxValue = 5
        Me.numPageNo.Measurement = 1
        Me.numPageNo.MinValue = 1
        Me.numPageNo.Name = "numPageNo"
        Me.numPageNo.RefreshWindow = Nothing
        Me.numPageNo.Size = New System.Drawing.Size(46, 20)
        Me.numPageNo.StopChangeEvent = True
        Me.numPageNo.TabIndex = 7
        Me.numPageNo.TextIdent = ""
        Me.numPageNo.TransparentBackground = False
        Me.numPageNo.UnitNo = -1
        Me.numPageNo.Value = 1
        '
        'lblMaxPageCount
        '
        Me.lblMaxPageCount.DataIdent = ""
        Me.lblMaxPageCount.DataType = FZ_CustomControl.DATATYPE.NoSet
        Me.lblMaxPageCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMaxPageCount.Location = New System.Drawing.Point(123, 25)
        Me.lblMaxPageCount.Name = "lblMaxPageCount"
        Me.lblMaxPageCount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMaxPageCount.RefreshWindow = Nothing
        Me.lblMaxPageCount.Size = New System.Drawing.Size(33, 16)
        Me.lblMaxPageCount.StopChangeEvent = True
        Me.lblMaxPageCount.TabIndex = 41
        Me.lblMaxPageCount.Text = "/ 5"
        Me.lblMaxPageCount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMaxPageCount.TextIdent = ""
        Me.lblMaxPageCount.TransparentBackground = True
        Me.lblMaxPageCount.UnitNo = -1
        '
        'lblPage
        '
        Me.lblPage.DataIdent = ""
        Me.lblPage.DataType = FZ_CustomControl.DATATYPE.NoSet
        Me.lblPage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPage.Location = New System.Drawing.Point(9, 25)
        Me.lblPage.Name = "lblPage"
        Me.lblPage.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPage.RefreshWindow = Nothing
        Me.lblPage.Size = New System.Drawing.Size(60, 16)
        Me.lblPage.StopChangeEvent = True
        Me.lblPage.TabIndex = 40
        Me.lblPage.Text = "ページ :"
        Me.lblPage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPage.TextIdent = "pageNo"
        Me.lblPage.TransparentBackground = True
        Me.lblPage.UnitNo = -1
        '
        'btnRR
        '
        Me.btnRR.BorderColor = System.Drawing.Color.Empty
        Me.btnRR.ButtonStyle = FZ_CustomControl.ButtonStyle.UseText
        Me.btnRR.DataIdent = "pageRR"
        Me.btnRR.DataType = FZ_CustomControl.DATATYPE.CurrentUnit
        Me.btnRR.DropDownMenu = Nothing
        Me.btnRR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnRR.Icon = Nothing
        Me.btnRR.IconDisabled = Nothing
        Me.btnRR.ImageDisabled = Nothing
        Me.btnRR.ImageEnabledOFF = Nothing
        Me.btnRR.ImageEnabledON = Nothing
        Me.btnRR.Location = New System.Drawing.Point(126, 45)
        Me.btnRR.Name = "btnRR"
        Me.btnRR.RefreshWindow = Nothing
        Me.btnRR.Size = New System.Drawing.Size(27, 20)
        Me.btnRR.StopChangeEvent = True
        Me.btnRR.TabIndex = 7
        Me.btnRR.Text = ">|"
        Me.btnRR.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnRR.TextIdent = ""
        Me.btnRR.TransparentBackground = False
        Me.btnRR.UnitNo = -1
        '
        'btnR
        '
        Me.btnR.BorderColor = System.Drawing.Color.Empty
        Me.btnR.ButtonStyle = FZ_CustomControl.ButtonStyle.UseText
        Me.btnR.DataIdent = "pageR"
        Me.btnR.DataType = FZ_CustomControl.DATATYPE.CurrentUnit
        Me.btnR.DropDownMenu = Nothing
        Me.btnR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnR.Icon = Nothing
        Me.btnR.IconDisabled = Nothing
        Me.btnR.ImageDisabled = Nothing
        Me.btnR.ImageEnabledOFF = Nothing
        Me.btnR.ImageEnabledON = Nothing
        Me.btnR.Location = New System.Drawing.Point(93, 45)
        Me.btnR.Name = "btnR"
        Me.btnR.RefreshWindow = Nothing
        Me.btnR.Size = New System.Drawing.Size(27, 20)
        Me.btnR.StopChangeEvent = True
        Me.btnR.TabIndex = 6
        Me.btnR.Text = ">"
        Me.btnR.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnR.TextIdent = ""
        Me.btnR.TransparentBackground = False
        Me.btnR.UnitNo = -1
        '
        'btnL
        '
        Me.btnL.BorderColor = System.Drawing.Color.Empty
        Me.btnL.ButtonStyle = FZ_CustomControl.ButtonStyle.UseText
        Me.btnL.DataIdent = "pageL"
        Me.btnL.DataType = FZ_CustomControl.DATATYPE.CurrentUnit
        Me.btnL.DropDownMenu = Nothing
        Me.btnL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnL.Icon = Nothing
        Me.btnL.IconDisabled = Nothing
        Me.btnL.ImageDisabled = Nothing
        Me.btnL.ImageEnabledOFF = Nothing
        Me.btnL.ImageEnabledON = Nothing
        Me.btnL.Location = New System.Drawing.Point(40, 45)
        Me.btnL.Name = "btnL"
        Me.btnL.RefreshWindow = Nothing
        Me.btnL.Size = New System.Drawing.Size(27, 20)
        Me.btnL.StopChangeEvent = True
        Me.btnL.TabIndex = 5
        Me.btnL.Text = "<"
        Me.btnL.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnL.TextIdent = ""
        Me.btnL.TransparentBackground = False
        Me.btnL.UnitNo = -1
        '
        'btnLL
        '
        Me.btnLL.BorderColor = System.Drawing.Color.Empty
        Me.btnLL.ButtonStyle = FZ_CustomControl.ButtonStyle.UseText
        Me.btnLL.DataIdent = "pageLL"
        Me.btnLL.DataType = FZ_CustomControl.DATATYPE.CurrentUnit
        Me.btnLL.DropDownMenu = Nothing
        Me.btnLL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnLL.Icon = Nothing
        Me.btnLL.IconDisabled = Nothing
        Me.btnLL.ImageDisabled = Nothing
        Me.btnLL.ImageEnabledOFF = Nothing
        Me.btnLL.ImageEnabledON = Nothing
        Me.btnLL.Location = New System.Drawing.Point(7, 45)
        Me.btnLL.Name = "btnLL"
        Me.btnLL.RefreshWindow = Nothing
        Me.btnLL.Size = New System.Drawing.Size(27, 20)
        Me.btnLL.StopChangeEvent = True
        Me.btnLL.TabIndex = 4
        Me.btnLL.Text = "|<"
        Me.btnLL.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnLL.TextIdent = ""
        Me.btnLL.TransparentBackground = False
        Me.btnLL.UnitNo = -1
        '
        'imgMain
        '
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.DrawColor = System.Drawing.Color.Green
        Me.imgMain.DrawWidth = 2
        Me.imgMain.FrameColor = System.Drawing.Color.LightBlue
        Me.imgMain.FrameVisible = False
        Me.imgMain.FrameWidth = CType(2, UInteger)
        Me.imgMain.Image = Nothing
        Me.imgMain.ImageGraphic = Nothing
        Me.imgMain.Location = New System.Drawing.Point(373, 15)
        Me.imgMain.magnification = -1.0R
        Me.imgMain.Name = "imgMain"
        Me.imgMain.origin = New System.Drawing.Point(0, 0)
        Me.imgMain.Size = New System.Drawing.Size(640, 480)
        Me.imgMain.subNo = 0
        Me.imgMain.TabIndex = 5
        Me.imgMain.throughDisp = False
        Me.imgMain.TransparentBackground = True
        Me.imgMain.unitNo = -1
        Me.imgMain.ZoomPosX = 0
        Me.imgMain.ZoomPosY = 0
        Me.imgMain.ZoomRate = 100.0R
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.UseText
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.NoSet
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(287, 659)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = "CANCEL"
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.UseText
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.NoSet
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(201, 659)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = "OK"
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'tabMenu1
        '
        Me.tabMenu1.Controls.Add(Me.grpDicLoad)
        Me.tabMenu1.Controls.Add(Me.grpDicSave)
        Me.tabMenu1.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu1.Name = "tabMenu1"
        Me.tabMenu1.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu1.TabIndex = 1
        Me.tabMenu1.Text = "辞書操作"
        '
        'grpDicLoad
        '
        Me.grpDicLoad.Controls.Add(Me.btnLoad)
        Me.grpDicLoad.Controls.Add(Me.lblLoadFileName)
        Me.grpDicLoad.Controls.Add(Me.fldLoadFileName)
        Me.grpDicLoad.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDicLoad.FrameWidth = 2
        Me.grpDicLoad.Location = New System.Drawing.Point(13, 131)
        Me.grpDicLoad.Name = "grpDicLoad"
        Me.grpDicLoad.Size = New System.Drawing.Size(600, 120)
        Me.grpDicLoad.TabIndex = 0
        Me.grpDicLoad.TextIdent = "dictLoad"
        Me.grpDicLoad.TitleColor = System.Drawing.Color.Black
        Me.grpDicLoad.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDicLoad.TitleText = "辞書ロード"
        Me.grpDicLoad.TransparentBackground = True
        '
        'btnLoad
        '
        Me.btnLoad.BorderColor = System.Drawing.Color.Empty
        Me.btnLoad.ButtonStyle = FZ_CustomControl.ButtonStyle.UseText
        Me.btnLoad.DataIdent = "dicLoad"
        Me.btnLoad.DataType = FZ_CustomControl.DATATYPE.CurrentUnit
        Me.btnLoad.DropDownMenu = Nothing
        Me.btnLoad.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnLoad.Icon = Nothing
        Me.btnLoad.IconDisabled = Nothing
        Me.btnLoad.ImageDisabled = Nothing
        Me.btnLoad.ImageEnabledOFF = Nothing
        Me.btnLoad.ImageEnabledON = Nothing
        Me.btnLoad.Location = New System.Drawing.Point(480, 68)
        Me.btnLoad.Name = "btnLoad"
        Me.btnLoad.RefreshWindow = Nothing
        Me.btnLoad.Size = New System.Drawing.Size(100, 40)
        Me.btnLoad.StopChangeEvent = True
        Me.btnLoad.TabIndex = 28
        Me.btnLoad.Text = "辞書ロード"
        Me.btnLoad.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnLoad.TextIdent = "dictLoad"
        Me.btnLoad.TransparentBackground = True
        Me.btnLoad.UnitNo = -1
        '
        'lblLoadFileName
        '
        Me.lblLoadFileName.DataIdent = ""
        Me.lblLoadFileName.DataType = FZ_CustomControl.DATATYPE.NoSet
        Me.lblLoadFileName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLoadFileName.Location = New System.Drawing.Point(20, 43)
        Me.lblLoadFileName.Name = "lblLoadFileName"
        Me.lblLoadFileName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLoadFileName.RefreshWindow = Nothing
        Me.lblLoadFileName.Size = New System.Drawing.Size(108, 18)
        Me.lblLoadFileName.StopChangeEvent = True
        Me.lblLoadFileName.TabIndex = 4
        Me.lblLoadFileName.Text = "ファイル名 :"
        Me.lblLoadFileName.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLoadFileName.TextIdent = "filePath"
        Me.lblLoadFileName.TransparentBackground = True
        Me.lblLoadFileName.UnitNo = -1
        '
        'fldLoadFileName
        '
        Me.fldLoadFileName.DataIdent = "loadFileName"
        Me.fldLoadFileName.DataType = FZ_CustomControl.DATATYPE.CurrentUnit
        Me.fldLoadFileName.ExSupportFolder = New String() {"RAMDisk"}
        Me.fldLoadFileName.FileName = ""
        Me.fldLoadFileName.Filter = "Dictionary file|*.cbd"
        Me.fldLoadFileName.FilterIndex = 0
        Me.fldLoadFileName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.fldLoadFileName.IsImage = False
        Me.fldLoadFileName.IsLocalPC = False
        Me.fldLoadFileName.IsMem = False
        Me.fldLoadFileName.IsUSBMemory = True
        Me.fldLoadFileName.Location = New System.Drawing.Point(130, 40)
        Me.fldLoadFileName.ModeOpen = True
        Me.fldLoadFileName.Name = "fldLoadFileName"
        Me.fldLoadFileName.PathTypesToDisplay = CType(0, FZ_CustomControl.PathType)
        Me.fldLoadFileName.PreviewEnabled = False
        Me.fldLoadFileName.RefreshWindow = Nothing
        Me.fldLoadFileName.RootFolder = ".\"
        Me.fldLoadFileName.ShowQuickAccess = True
        Me.fldLoadFileName.Size = New System.Drawing.Size(410, 20)
        Me.fldLoadFileName.StopChangeEvent = True
        Me.fldLoadFileName.TabIndex = 26
        Me.fldLoadFileName.TextIdent = ""
        Me.fldLoadFileName.TextIdentFilter = ""
        Me.fldLoadFileName.TransparentBackground = True
        Me.fldLoadFileName.UnitNo = -1
        '
        'grpDicSave
        '
        Me.grpDicSave.Controls.Add(Me.lblSaveFileName)
        Me.grpDicSave.Controls.Add(Me.btnSave)
        Me.grpDicSave.Controls.Add(Me.fldSaveFileName)
        Me.grpDicSave.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDicSave.FrameWidth = 2
        Me.grpDicSave.Location = New System.Drawing.Point(13, 5)
        Me.grpDicSave.Name = "grpDicSave"
        Me.grpDicSave.Size = New System.Drawing.Size(600, 120)
        Me.grpDicSave.TabIndex = 1
        Me.grpDicSave.TextIdent = "dictSave"
        Me.grpDicSave.TitleColor = System.Drawing.Color.Black
        Me.grpDicSave.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDicSave.TitleText = "辞書セーブ"
        Me.grpDicSave.TransparentBackground = True
        '
        'lblSaveFileName
        '
        Me.lblSaveFileName.DataIdent = ""
        Me.lblSaveFileName.DataType = FZ_CustomControl.DATATYPE.NoSet
        Me.lblSaveFileName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSaveFileName.Location = New System.Drawing.Point(20, 43)
        Me.lblSaveFileName.Name = "lblSaveFileName"
        Me.lblSaveFileName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSaveFileName.RefreshWindow = Nothing
        Me.lblSaveFileName.Size = New System.Drawing.Size(108, 18)
        Me.lblSaveFileName.StopChangeEvent = True
        Me.lblSaveFileName.TabIndex = 3
        Me.lblSaveFileName.Text = "ファイル名 :"
        Me.lblSaveFileName.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSaveFileName.TextIdent = "filePath"
        Me.lblSaveFileName.TransparentBackground = True
        Me.lblSaveFileName.UnitNo = -1
        '
        'btnSave
        '
        Me.btnSave.BorderColor = System.Drawing.Color.Empty
        Me.btnSave.ButtonStyle = FZ_CustomControl.ButtonStyle.UseText
        Me.btnSave.DataIdent = "dicSave"
        Me.btnSave.DataType = FZ_CustomControl.DATATYPE.CurrentUnit
        Me.btnSave.DropDownMenu = Nothing
        Me.btnSave.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnSave.Icon = Nothing
        Me.btnSave.IconDisabled = Nothing
        Me.btnSave.ImageDisabled = Nothing
        Me.btnSave.ImageEnabledOFF = Nothing
        Me.btnSave.ImageEnabledON = Nothing
        Me.btnSave.Location = New System.Drawing.Point(480, 68)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.RefreshWindow = Nothing
        Me.btnSave.Size = New System.Drawing.Size(100, 40)
        Me.btnSave.StopChangeEvent = True
        Me.btnSave.TabIndex = 27
        Me.btnSave.Text = "辞書セーブ"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSave.TextIdent = "dictSave"
        Me.btnSave.TransparentBackground = True
        Me.btnSave.UnitNo = -1
        '
        'fldSaveFileName
        '
        Me.fldSaveFileName.DataIdent = "saveFileName"
        Me.fldSaveFileName.DataType = FZ_CustomControl.DATATYPE.CurrentUnit
        Me.fldSaveFileName.ExSupportFolder = New String() {"RAMDisk"}
        Me.fldSaveFileName.FileName = ""
        Me.fldSaveFileName.Filter = "Dictionary file|*.cbd"
        Me.fldSaveFileName.FilterIndex = 0
        Me.fldSaveFileName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.fldSaveFileName.IsImage = False
        Me.fldSaveFileName.IsLocalPC = False
        Me.fldSaveFileName.IsMem = False
        Me.fldSaveFileName.IsUSBMemory = True
        Me.fldSaveFileName.Location = New System.Drawing.Point(130, 40)
        Me.fldSaveFileName.ModeOpen = False
        Me.fldSaveFileName.Name = "fldSaveFileName"
        Me.fldSaveFileName.PathTypesToDisplay = CType(0, FZ_CustomControl.PathType)
        Me.fldSaveFileName.PreviewEnabled = False
        Me.fldSaveFileName.RefreshWindow = Nothing
        Me.fldSaveFileName.RootFolder = ".\"
        Me.fldSaveFileName.ShowQuickAccess = True
        Me.fldSaveFileName.Size = New System.Drawing.Size(410, 20)
        Me.fldSaveFileName.StopChangeEvent = True
        Me.fldSaveFileName.TabIndex = 26
        Me.fldSaveFileName.TextIdent = ""
        Me.fldSaveFileName.TextIdentFilter = ""
        Me.fldSaveFileName.TransparentBackground = True
        Me.fldSaveFileName.UnitNo = -1
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.ButtonWidth = 126
        Me.tsbNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 0
        '
        'menuIndex
        '
        Me.menuIndex.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemAble, Me.MenuItemCode, Me.MenuItemDelete})
        '
        'MenuItemAble
        '
        Me.MenuItemAble.Index = 0
        Me.MenuItemAble.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemDisable, Me.MenuItemEnable})
        Me.MenuItemAble.Text = "有効／無効"
        '
        'MenuItemDisable
        '
        Me.MenuItemDisable.Index = 0
        Me.MenuItemDisable.Text = "無効"
        '
        'MenuItemEnable
        '
        Me.MenuItemEnable.Index = 1
        Me.MenuItemEnable.Text = "有効"
        '
        'MenuItemCode
        '
        Me.MenuItemCode.Index = 1
        Me.MenuItemCode.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemCode0, Me.MenuItemCode1, Me.MenuItemCode2, Me.MenuItemCode3, Me.MenuItemCode4, Me.MenuItemCode5, Me.MenuItemCode6, Me.MenuItemCode7, Me.MenuItemCode8, Me.MenuItemCode9, Me.MenuItemCodeA, Me.MenuItemCodeB, Me.MenuItemCodeC, Me.MenuItemCodeD, Me.MenuItemCodeE, Me.MenuItemCodeF, Me.MenuItemCodeG, Me.MenuItemCodeH, Me.MenuItemCodeI, Me.MenuItemCodeJ, Me.MenuItemCodeK, Me.MenuItemCodeL, Me.MenuItemCodeM, Me.MenuItemCodeN, Me.MenuItemCodeO, Me.MenuItemCodeP, Me.MenuItemCodeQ, Me.MenuItemCodeR, Me.MenuItemCodeS, Me.MenuItemCodeT, Me.MenuItemCodeU, Me.MenuItemCodeV, Me.MenuItemCodeW, Me.MenuItemCodeX, Me.MenuItemCodeY, Me.MenuItemCodeZ, Me.MenuItemCodeSL, Me.MenuItemCodeCO, Me.MenuItemCodeKS, Me.MenuItemCodeKE, Me.MenuItemCodePL})
        Me.MenuItemCode.Text = "文字コード"
        '
        'MenuItemCode0
        '
        Me.MenuItemCode0.Index = 0
        Me.MenuItemCode0.Text = "0"
        '
        'MenuItemCode1
        '
        Me.MenuItemCode1.Index = 1
        Me.MenuItemCode1.Text = "1"
        '
        'MenuItemCode2
        '
        Me.MenuItemCode2.Index = 2
        Me.MenuItemCode2.Text = "2"
        '
        'MenuItemCode3
        '
        Me.MenuItemCode3.Index = 3
        Me.MenuItemCode3.Text = "3"
        '
        'MenuItemCode4
        '
        Me.MenuItemCode4.Index = 4
        Me.MenuItemCode4.Text = "4"
        '
        'MenuItemCode5
        '
        Me.MenuItemCode5.Index = 5
        Me.MenuItemCode5.Text = "5"
        '
        'MenuItemCode6
        '
        Me.MenuItemCode6.Index = 6
        Me.MenuItemCode6.Text = "6"
        '
        'MenuItemCode7
        '
        Me.MenuItemCode7.Index = 7
        Me.MenuItemCode7.Text = "7"
        '
        'MenuItemCode8
        '
        Me.MenuItemCode8.Index = 8
        Me.MenuItemCode8.Text = "8"
        '
        'MenuItemCode9
        '
        Me.MenuItemCode9.Index = 9
        Me.MenuItemCode9.Text = "9"
        '
        'MenuItemCodeA
        '
        Me.MenuItemCodeA.Index = 10
        Me.MenuItemCodeA.Text = "A"
        '
        'MenuItemCodeB
        '
        Me.MenuItemCodeB.Index = 11
        Me.MenuItemCodeB.Text = "B"
        '
        'MenuItemCodeC
        '
        Me.MenuItemCodeC.Index = 12
        Me.MenuItemCodeC.Text = "C"
        '
        'MenuItemCodeD
        '
        Me.MenuItemCodeD.Index = 13
        Me.MenuItemCodeD.Text = "D"
        '
        'MenuItemCodeE
        '
        Me.MenuItemCodeE.Index = 14
        Me.MenuItemCodeE.Text = "E"
        '
        'MenuItemCodeF
        '
        Me.MenuItemCodeF.Index = 15
        Me.MenuItemCodeF.Text = "F"
        '
        'MenuItemCodeG
        '
        Me.MenuItemCodeG.Index = 16
        Me.MenuItemCodeG.Text = "G"
        '
        'MenuItemCodeH
        '
        Me.MenuItemCodeH.Index = 17
        Me.MenuItemCodeH.Text = "H"
        '
        'MenuItemCodeI
        '
        Me.MenuItemCodeI.Index = 18
        Me.MenuItemCodeI.Text = "I"
        '
        'MenuItemCodeJ
        '
        Me.MenuItemCodeJ.Index = 19
        Me.MenuItemCodeJ.Text = "J"
        '
        'MenuItemCodeK
        '
        Me.MenuItemCodeK.Index = 20
        Me.MenuItemCodeK.Text = "K"
        '
        'MenuItemCodeL
        '
        Me.MenuItemCodeL.Index = 21
        Me.MenuItemCodeL.Text = "L"
        '
        'MenuItemCodeM
        '
        Me.MenuItemCodeM.Index = 22
        Me.MenuItemCodeM.Text = "M"
        '
        'MenuItemCodeN
        '
        Me.MenuItemCodeN.Index = 23
        Me.MenuItemCodeN.Text = "N"
        '
        'MenuItemCodeO
        '
        Me.MenuItemCodeO.Index = 24
        Me.MenuItemCodeO.Text = "O"
        '
        'MenuItemCodeP
        '
        Me.MenuItemCodeP.Index = 25
        Me.MenuItemCodeP.Text = "P"
        '
        'MenuItemCodeQ
        '
        Me.MenuItemCodeQ.Index = 26
        Me.MenuItemCodeQ.Text = "Q"
        '
        'MenuItemCodeR
        '
        Me.MenuItemCodeR.Index = 27
        Me.MenuItemCodeR.Text = "R"
        '
        'MenuItemCodeS
        '
        Me.MenuItemCodeS.Index = 28
        Me.MenuItemCodeS.Text = "S"
        '
        'MenuItemCodeT
        '
        Me.MenuItemCodeT.Index = 29
        Me.MenuItemCodeT.Text = "T"
        '
        'MenuItemCodeU
        '
        Me.MenuItemCodeU.Index = 30
        Me.MenuItemCodeU.Text = "U"
        '
        'MenuItemCodeV
        '
        Me.MenuItemCodeV.Index = 31
        Me.MenuItemCodeV.Text = "V"
        '
        'MenuItemCodeW
        '
        Me.MenuItemCodeW.Index = 32
        Me.MenuItemCodeW.Text = "W"
        '
        'MenuItemCodeX
        '
        Me.MenuItemCodeX.Index = 33
        Me.MenuItemCodeX.Text = "X"
        '
        'MenuItemCodeY
        '
        Me.MenuItemCodeY.Index = 34
        Me.MenuItemCodeY.Text = "Y"
        '
        'MenuItemCodeZ
        '
        Me.MenuItemCodeZ.Index = 35
        Me.MenuItemCodeZ.Text = "Z"
        '
        'MenuItemCodeSL
        '
        Me.MenuItemCodeSL.Index = 36
        Me.MenuItemCodeSL.Text = "/"
        '
        'MenuItemCodeCO
        '
        Me.MenuItemCodeCO.Index = 37
        Me.MenuItemCodeCO.Text = ":"
        '
        'MenuItemCodeKS
        '
        Me.MenuItemCodeKS.Index = 38
        Me.MenuItemCodeKS.Text = "("
        '
        'MenuItemCodeKE
        '
        Me.MenuItemCodeKE.Index = 39
        Me.MenuItemCodeKE.Text = ")"
        '
        'MenuItemCodePL
        '
        Me.MenuItemCodePL.Index = 40
        Me.MenuItemCodePL.Text = "+"
        '
        'MenuItemDelete
        '
        Me.MenuItemDelete.Index = 2
        Me.MenuItemDelete.Text = "削除"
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
        Me.tabMenu0.ResumeLayout(False)
        Me.grpDicCode.ResumeLayout(False)
        Me.grpPage.ResumeLayout(False)
        Me.tabMenu1.ResumeLayout(False)
        Me.grpDicLoad.ResumeLayout(False)
        Me.grpDicSave.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tabMenu0 As System.Windows.Forms.TabPage
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents tabMenu1 As System.Windows.Forms.TabPage
    Friend WithEvents menuIndex As System.Windows.Forms.ContextMenu
    Friend WithEvents MenuItemAble As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDisable As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemEnable As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCode As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCode0 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCode1 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCode2 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCode3 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCode4 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCode5 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCode6 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCode7 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCode8 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCode9 As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCodeA As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCodeB As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCodeC As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCodeD As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCodeE As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCodeF As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCodeG As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCodeH As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCodeI As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCodeJ As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCodeK As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCodeL As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCodeM As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCodeN As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCodeO As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCodeP As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCodeQ As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCodeR As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCodeS As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCodeT As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCodeU As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCodeV As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCodeW As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCodeX As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCodeY As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCodeZ As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemDelete As System.Windows.Forms.MenuItem
    Friend WithEvents grpDicSave As FZ_CustomControl.GroupPanel
    Friend WithEvents btnLoad As FZ_CustomControl.ImageButton
    Friend WithEvents btnSave As FZ_CustomControl.ImageButton
    Friend WithEvents fldSaveFileName As FZ_CustomControl.FileDialog
    Friend WithEvents MenuItemCodeSL As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCodeCO As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCodeKS As System.Windows.Forms.MenuItem
    Friend WithEvents MenuItemCodeKE As System.Windows.Forms.MenuItem
    Friend WithEvents grpPage As FZ_CustomControl.GroupPanel
    Friend WithEvents numPageNo As FZ_CustomControl.NumericBox
    Friend WithEvents imgMain As FZ_CustomControl.SetupImageWindow
    Friend WithEvents lblMaxPageCount As FZ_CustomControl.LabelEx
    Friend WithEvents lblPage As FZ_CustomControl.LabelEx
    Friend WithEvents btnRR As FZ_CustomControl.ImageButton
    Friend WithEvents btnR As FZ_CustomControl.ImageButton
    Friend WithEvents btnL As FZ_CustomControl.ImageButton
    Friend WithEvents btnLL As FZ_CustomControl.ImageButton
    Friend WithEvents btnEnable As FZ_CustomControl.ImageButton
    Friend WithEvents grpDicCode As FZ_CustomControl.GroupPanel
    Friend WithEvents listCode As System.Windows.Forms.ListView
    Friend WithEvents clmCodeNo As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmNum As System.Windows.Forms.ColumnHeader
    Friend WithEvents listIndex As System.Windows.Forms.ListView
    Friend WithEvents clmIndex As System.Windows.Forms.ColumnHeader
    Friend WithEvents clmAble As System.Windows.Forms.ColumnHeader
    Friend WithEvents btnDelete As FZ_CustomControl.ImageButton
    Friend WithEvents btnDisable As FZ_CustomControl.ImageButton
    Friend WithEvents cmbCode As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblCode As FZ_CustomControl.LabelEx
    Friend WithEvents btnDeleteAll As FZ_CustomControl.ImageButton
    Friend WithEvents btnDisableAll As FZ_CustomControl.ImageButton
    Friend WithEvents btnEnableAll As FZ_CustomControl.ImageButton
    Friend WithEvents lblLoadFileName As FZ_CustomControl.LabelEx
    Friend WithEvents lblSaveFileName As FZ_CustomControl.LabelEx
    Friend WithEvents grpDicLoad As FZ_CustomControl.GroupPanel
    Friend WithEvents fldLoadFileName As FZ_CustomControl.FileDialog
    Friend WithEvents MenuItemCodePL As System.Windows.Forms.MenuItem
End Class
