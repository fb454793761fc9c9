Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '''<summary>
    ''' デザイナーのサポートに必要なメソッドです。
    ''' このメソッドの内容をコード エディタで変更しないでください。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabMenuDic = New System.Windows.Forms.TabPage
        Me.grpDicUnitSetting = New FZ_CustomControl.GroupPanel
        Me.btnNone = New FZ_CustomControl.ImageButton
        Me.btnAll = New FZ_CustomControl.ImageButton
        Me.LabelEx1 = New FZ_CustomControl.LabelEx
        Me.chkIndex23 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex35 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex22 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex34 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex21 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex33 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex20 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex32 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex19 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex31 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex18 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex30 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex17 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex29 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex16 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex28 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex15 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex27 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex14 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex26 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex13 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex25 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex12 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex24 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex11 = New FZ_CustomControl.CheckBoxEx
        Me.cmbSelectDic = New FZ_CustomControl.ComboBoxEx
        Me.chkIndex10 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex9 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex8 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex7 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex6 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex5 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex4 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex3 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex2 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex1 = New FZ_CustomControl.CheckBoxEx
        Me.chkIndex0 = New FZ_CustomControl.CheckBoxEx
        Me.grpDicUnit = New FZ_CustomControl.GroupPanel
        Me.LabelEx16 = New FZ_CustomControl.LabelEx
        Me.LabelEx15 = New FZ_CustomControl.LabelEx
        Me.LabelEx5 = New FZ_CustomControl.LabelEx
        Me.LabelEx4 = New FZ_CustomControl.LabelEx
        Me.cmbScene3 = New FZ_CustomControl.ComboBoxEx
        Me.cmbScene2 = New FZ_CustomControl.ComboBoxEx
        Me.cmbScene1 = New FZ_CustomControl.ComboBoxEx
        Me.cmbScene0 = New FZ_CustomControl.ComboBoxEx
        Me.cmbUnitNo3 = New FZ_CustomControl.ComboBoxEx
        Me.cmbUnitNo2 = New FZ_CustomControl.ComboBoxEx
        Me.cmbUnitNo1 = New FZ_CustomControl.ComboBoxEx
        Me.cmbUnitNo0 = New FZ_CustomControl.ComboBoxEx
        Me.lblDicScene = New FZ_CustomControl.LabelEx
        Me.lblDicUnit = New FZ_CustomControl.LabelEx
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.imgMain = New FZ_CustomControl.SetupImageWindow
        Me.tabMenuArea = New System.Windows.Forms.TabPage
        Me.FigureSetControl1 = New FZ_CustomControl.FigureSetControl
        Me.TabPagePara = New System.Windows.Forms.TabPage
        Me.grpJudge = New FZ_CustomControl.GroupPanel
        Me.valLowerStability = New FZ_CustomControl.ValueSetControl
        Me.lblLowerStability = New FZ_CustomControl.LabelEx
        Me.txtCompareString = New FZ_CustomControl.SoftKeyboard
        Me.lmtCharNum = New FZ_CustomControl.LimitBox
        Me.LabelEx13 = New FZ_CustomControl.LabelEx
        Me.LabelEx12 = New FZ_CustomControl.LabelEx
        Me.LabelEx11 = New FZ_CustomControl.LabelEx
        Me.ValueSetControl3 = New FZ_CustomControl.ValueSetControl
        Me.chkDicCorrelation = New FZ_CustomControl.CheckBoxEx
        Me.grpMeasMode = New FZ_CustomControl.GroupPanel
        Me.lblVertPermit = New FZ_CustomControl.LabelEx
        Me.valvertPermit = New FZ_CustomControl.ValueSetControl
        Me.pnLDirect = New FZ_CustomControl.GroupPanel
        Me.rdoDirection2 = New FZ_CustomControl.RadioButtonEx
        Me.rdoDirection3 = New FZ_CustomControl.RadioButtonEx
        Me.rdoDirection0 = New FZ_CustomControl.RadioButtonEx
        Me.LabelEx7 = New FZ_CustomControl.LabelEx
        Me.rdoDirection1 = New FZ_CustomControl.RadioButtonEx
        Me.pnlMethod = New FZ_CustomControl.GroupPanel
        Me.LabelEx8 = New FZ_CustomControl.LabelEx
        Me.rdoMeasMode1 = New FZ_CustomControl.RadioButtonEx
        Me.rdoMeasMode0 = New FZ_CustomControl.RadioButtonEx
        Me.rdoMeasMode2 = New FZ_CustomControl.RadioButtonEx
        Me.LabelEx6 = New FZ_CustomControl.LabelEx
        Me.valHorizPermit = New FZ_CustomControl.ValueSetControl
        Me.chkDicCandidate = New FZ_CustomControl.CheckBoxEx
        Me.valRoughCandidate = New FZ_CustomControl.ValueSetControl
        Me.valDetailCandidate = New FZ_CustomControl.ValueSetControl
        Me.LabelEx10 = New FZ_CustomControl.LabelEx
        Me.LabelEx9 = New FZ_CustomControl.LabelEx
        Me.TabPageOutput = New System.Windows.Forms.TabPage
        Me.grpOutputChar = New FZ_CustomControl.GroupPanel
        Me.LabelEx14 = New FZ_CustomControl.LabelEx
        Me.rdoOutputDevice1 = New FZ_CustomControl.RadioButtonEx
        Me.rdoOutputDevice0 = New FZ_CustomControl.RadioButtonEx
        Me.chkOutputFlag = New FZ_CustomControl.CheckBoxEx
        Me.grpOverallJudge = New FZ_CustomControl.GroupPanel
        Me.RadioButtonEx1 = New FZ_CustomControl.RadioButtonEx
        Me.rdoOverallJudge0 = New FZ_CustomControl.RadioButtonEx
        Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip
        Me.tcNormal.SuspendLayout()
        Me.tabMenuDic.SuspendLayout()
        Me.grpDicUnitSetting.SuspendLayout()
        Me.grpDicUnit.SuspendLayout()
        Me.tabMenuArea.SuspendLayout()
        Me.TabPagePara.SuspendLayout()
        Me.grpJudge.SuspendLayout()
        Me.grpMeasMode.SuspendLayout()
        Me.pnLDirect.SuspendLayout()
        Me.pnlMethod.SuspendLayout()
        Me.TabPageOutput.SuspendLayout()
        Me.grpOutputChar.SuspendLayout()
        Me.grpOverallJudge.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 0
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabMenuDic)
        Me.tcNormal.Controls.Add(Me.tabMenuArea)
        Me.tcNormal.Controls.Add(Me.TabPagePara)
        Me.tcNormal.Controls.Add(Me.TabPageOutput)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabMenuDic
        '
        Me.tabMenuDic.Controls.Add(Me.imgMainToolStrip)
        Me.tabMenuDic.Controls.Add(Me.grpDicUnitSetting)
        Me.tabMenuDic.Controls.Add(Me.grpDicUnit)
        Me.tabMenuDic.Controls.Add(Me.btnCancel)
        Me.tabMenuDic.Controls.Add(Me.btnOK)
        Me.tabMenuDic.Controls.Add(Me.imgMain)
        Me.tabMenuDic.Location = New System.Drawing.Point(4, 23)
        Me.tabMenuDic.Name = "tabMenuDic"
        Me.tabMenuDic.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenuDic.TabIndex = 0
        Me.tabMenuDic.Text = "辞書パラメータ"
        '
        'grpDicUnitSetting
        '
        Me.grpDicUnitSetting.Controls.Add(Me.btnNone)
        Me.grpDicUnitSetting.Controls.Add(Me.btnAll)
        Me.grpDicUnitSetting.Controls.Add(Me.LabelEx1)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex23)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex35)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex22)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex34)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex21)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex33)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex20)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex32)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex19)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex31)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex18)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex30)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex17)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex29)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex16)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex28)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex15)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex27)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex14)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex26)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex13)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex25)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex12)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex24)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex11)
        Me.grpDicUnitSetting.Controls.Add(Me.cmbSelectDic)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex10)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex9)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex8)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex7)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex6)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex5)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex4)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex3)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex2)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex1)
        Me.grpDicUnitSetting.Controls.Add(Me.chkIndex0)
        Me.grpDicUnitSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDicUnitSetting.FrameWidth = 2
        Me.grpDicUnitSetting.Location = New System.Drawing.Point(13, 186)
        Me.grpDicUnitSetting.Name = "grpDicUnitSetting"
        Me.grpDicUnitSetting.Size = New System.Drawing.Size(353, 449)
        Me.grpDicUnitSetting.TabIndex = 0
        Me.grpDicUnitSetting.TextIdent = "SetDicUnitPara"
        Me.grpDicUnitSetting.TitleColor = System.Drawing.Color.Black
        Me.grpDicUnitSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDicUnitSetting.TitleText = "個別モデル使用設定"
        Me.grpDicUnitSetting.TransparentBackground = False
        '
        'btnNone
        '
        Me.btnNone.BorderColor = System.Drawing.Color.Empty
        Me.btnNone.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnNone.DataIdent = "FirstNoneCheck"
        Me.btnNone.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.btnNone.DropDownMenu = Nothing
        Me.btnNone.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnNone.Icon = Nothing
        Me.btnNone.IconDisabled = Nothing
        Me.btnNone.ImageDisabled = Nothing
        Me.btnNone.ImageEnabledOFF = Nothing
        Me.btnNone.ImageEnabledON = Nothing
        Me.btnNone.Location = New System.Drawing.Point(249, 70)
        Me.btnNone.Name = "btnNone"
        Me.btnNone.RefreshWindow = Nothing
        Me.btnNone.Size = New System.Drawing.Size(94, 24)
        Me.btnNone.StopChangeEvent = True
        Me.btnNone.TabIndex = 46
        Me.btnNone.Text = "None"
        Me.btnNone.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnNone.TextIdent = "buttonNone"
        Me.btnNone.TransparentBackground = True
        Me.btnNone.UnitNo = -1
        '
        'btnAll
        '
        Me.btnAll.BorderColor = System.Drawing.Color.Empty
        Me.btnAll.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnAll.DataIdent = "FirstAllCheck"
        Me.btnAll.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.btnAll.DropDownMenu = Nothing
        Me.btnAll.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnAll.Icon = Nothing
        Me.btnAll.IconDisabled = Nothing
        Me.btnAll.ImageDisabled = Nothing
        Me.btnAll.ImageEnabledOFF = Nothing
        Me.btnAll.ImageEnabledON = Nothing
        Me.btnAll.Location = New System.Drawing.Point(146, 70)
        Me.btnAll.Name = "btnAll"
        Me.btnAll.RefreshWindow = Nothing
        Me.btnAll.Size = New System.Drawing.Size(94, 24)
        Me.btnAll.StopChangeEvent = True
        Me.btnAll.TabIndex = 45
        Me.btnAll.Text = "All"
        Me.btnAll.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAll.TextIdent = "buttonAll"
        Me.btnAll.TransparentBackground = True
        Me.btnAll.UnitNo = -1
        '
        'LabelEx1
        '
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx1.Location = New System.Drawing.Point(7, 34)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(154, 21)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 43
        Me.LabelEx1.Text = "設定辞書："
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = "SetDicUnit"
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'chkIndex23
        '
        Me.chkIndex23.DataIdent = "FirstModelEnable23"
        Me.chkIndex23.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex23.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex23.Location = New System.Drawing.Point(146, 406)
        Me.chkIndex23.Name = "chkIndex23"
        Me.chkIndex23.RefreshWindow = Nothing
        Me.chkIndex23.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex23.TabIndex = 30
        Me.chkIndex23.Text = "XX"
        Me.chkIndex23.TextIdent = ""
        Me.chkIndex23.UnitNo = -1
        Me.chkIndex23.ValueOff = 0
        Me.chkIndex23.ValueOn = 1
        '
        'chkIndex35
        '
        Me.chkIndex35.DataIdent = "FirstModelEnable35"
        Me.chkIndex35.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex35.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex35.Location = New System.Drawing.Point(261, 406)
        Me.chkIndex35.Name = "chkIndex35"
        Me.chkIndex35.RefreshWindow = Nothing
        Me.chkIndex35.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex35.TabIndex = 42
        Me.chkIndex35.Text = "XX"
        Me.chkIndex35.TextIdent = ""
        Me.chkIndex35.UnitNo = -1
        Me.chkIndex35.ValueOff = 0
        Me.chkIndex35.ValueOn = 1
        '
        'chkIndex22
        '
        Me.chkIndex22.DataIdent = "FirstModelEnable22"
        Me.chkIndex22.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex22.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex22.Location = New System.Drawing.Point(146, 379)
        Me.chkIndex22.Name = "chkIndex22"
        Me.chkIndex22.RefreshWindow = Nothing
        Me.chkIndex22.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex22.TabIndex = 29
        Me.chkIndex22.Text = "XX"
        Me.chkIndex22.TextIdent = ""
        Me.chkIndex22.UnitNo = -1
        Me.chkIndex22.ValueOff = 0
        Me.chkIndex22.ValueOn = 1
        '
        'chkIndex34
        '
        Me.chkIndex34.DataIdent = "FirstModelEnable34"
        Me.chkIndex34.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex34.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex34.Location = New System.Drawing.Point(261, 379)
        Me.chkIndex34.Name = "chkIndex34"
        Me.chkIndex34.RefreshWindow = Nothing
        Me.chkIndex34.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex34.TabIndex = 41
        Me.chkIndex34.Text = "XX"
        Me.chkIndex34.TextIdent = ""
        Me.chkIndex34.UnitNo = -1
        Me.chkIndex34.ValueOff = 0
        Me.chkIndex34.ValueOn = 1
        '
        'chkIndex21
        '
        Me.chkIndex21.DataIdent = "FirstModelEnable21"
        Me.chkIndex21.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex21.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex21.Location = New System.Drawing.Point(146, 352)
        Me.chkIndex21.Name = "chkIndex21"
        Me.chkIndex21.RefreshWindow = Nothing
        Me.chkIndex21.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex21.TabIndex = 28
        Me.chkIndex21.Text = "XX"
        Me.chkIndex21.TextIdent = ""
        Me.chkIndex21.UnitNo = -1
        Me.chkIndex21.ValueOff = 0
        Me.chkIndex21.ValueOn = 1
        '
        'chkIndex33
        '
        Me.chkIndex33.DataIdent = "FirstModelEnable33"
        Me.chkIndex33.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex33.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex33.Location = New System.Drawing.Point(261, 352)
        Me.chkIndex33.Name = "chkIndex33"
        Me.chkIndex33.RefreshWindow = Nothing
        Me.chkIndex33.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex33.TabIndex = 40
        Me.chkIndex33.Text = "XX"
        Me.chkIndex33.TextIdent = ""
        Me.chkIndex33.UnitNo = -1
        Me.chkIndex33.ValueOff = 0
        Me.chkIndex33.ValueOn = 1
        '
        'chkIndex20
        '
        Me.chkIndex20.DataIdent = "FirstModelEnable20"
        Me.chkIndex20.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex20.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex20.Location = New System.Drawing.Point(146, 325)
        Me.chkIndex20.Name = "chkIndex20"
        Me.chkIndex20.RefreshWindow = Nothing
        Me.chkIndex20.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex20.TabIndex = 27
        Me.chkIndex20.Text = "XX"
        Me.chkIndex20.TextIdent = ""
        Me.chkIndex20.UnitNo = -1
        Me.chkIndex20.ValueOff = 0
        Me.chkIndex20.ValueOn = 1
        '
        'chkIndex32
        '
        Me.chkIndex32.DataIdent = "FirstModelEnable32"
        Me.chkIndex32.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex32.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex32.Location = New System.Drawing.Point(261, 325)
        Me.chkIndex32.Name = "chkIndex32"
        Me.chkIndex32.RefreshWindow = Nothing
        Me.chkIndex32.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex32.TabIndex = 39
        Me.chkIndex32.Text = "XX"
        Me.chkIndex32.TextIdent = ""
        Me.chkIndex32.UnitNo = -1
        Me.chkIndex32.ValueOff = 0
        Me.chkIndex32.ValueOn = 1
        '
        'chkIndex19
        '
        Me.chkIndex19.DataIdent = "FirstModelEnable19"
        Me.chkIndex19.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex19.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex19.Location = New System.Drawing.Point(146, 298)
        Me.chkIndex19.Name = "chkIndex19"
        Me.chkIndex19.RefreshWindow = Nothing
        Me.chkIndex19.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex19.TabIndex = 26
        Me.chkIndex19.Text = "XX"
        Me.chkIndex19.TextIdent = ""
        Me.chkIndex19.UnitNo = -1
        Me.chkIndex19.ValueOff = 0
        Me.chkIndex19.ValueOn = 1
        '
        'chkIndex31
        '
        Me.chkIndex31.DataIdent = "FirstModelEnable31"
        Me.chkIndex31.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex31.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex31.Location = New System.Drawing.Point(261, 298)
        Me.chkIndex31.Name = "chkIndex31"
        Me.chkIndex31.RefreshWindow = Nothing
        Me.chkIndex31.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex31.TabIndex = 38
        Me.chkIndex31.Text = "XX"
        Me.chkIndex31.TextIdent = ""
        Me.chkIndex31.UnitNo = -1
        Me.chkIndex31.ValueOff = 0
        Me.chkIndex31.ValueOn = 1
        '
        'chkIndex18
        '
        Me.chkIndex18.DataIdent = "FirstModelEnable18"
        Me.chkIndex18.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex18.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex18.Location = New System.Drawing.Point(146, 271)
        Me.chkIndex18.Name = "chkIndex18"
        Me.chkIndex18.RefreshWindow = Nothing
        Me.chkIndex18.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex18.TabIndex = 25
        Me.chkIndex18.Text = "XX"
        Me.chkIndex18.TextIdent = ""
        Me.chkIndex18.UnitNo = -1
        Me.chkIndex18.ValueOff = 0
        Me.chkIndex18.ValueOn = 1
        '
        'chkIndex30
        '
        Me.chkIndex30.DataIdent = "FirstModelEnable30"
        Me.chkIndex30.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex30.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex30.Location = New System.Drawing.Point(261, 271)
        Me.chkIndex30.Name = "chkIndex30"
        Me.chkIndex30.RefreshWindow = Nothing
        Me.chkIndex30.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex30.TabIndex = 37
        Me.chkIndex30.Text = "XX"
        Me.chkIndex30.TextIdent = ""
        Me.chkIndex30.UnitNo = -1
        Me.chkIndex30.ValueOff = 0
        Me.chkIndex30.ValueOn = 1
        '
        'chkIndex17
        '
        Me.chkIndex17.DataIdent = "FirstModelEnable17"
        Me.chkIndex17.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex17.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex17.Location = New System.Drawing.Point(146, 244)
        Me.chkIndex17.Name = "chkIndex17"
        Me.chkIndex17.RefreshWindow = Nothing
        Me.chkIndex17.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex17.TabIndex = 24
        Me.chkIndex17.Text = "XX"
        Me.chkIndex17.TextIdent = ""
        Me.chkIndex17.UnitNo = -1
        Me.chkIndex17.ValueOff = 0
        Me.chkIndex17.ValueOn = 1
        '
        'chkIndex29
        '
        Me.chkIndex29.DataIdent = "FirstModelEnable29"
        Me.chkIndex29.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex29.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex29.Location = New System.Drawing.Point(261, 244)
        Me.chkIndex29.Name = "chkIndex29"
        Me.chkIndex29.RefreshWindow = Nothing
        Me.chkIndex29.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex29.TabIndex = 36
        Me.chkIndex29.Text = "XX"
        Me.chkIndex29.TextIdent = ""
        Me.chkIndex29.UnitNo = -1
        Me.chkIndex29.ValueOff = 0
        Me.chkIndex29.ValueOn = 1
        '
        'chkIndex16
        '
        Me.chkIndex16.DataIdent = "FirstModelEnable16"
        Me.chkIndex16.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex16.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex16.Location = New System.Drawing.Point(146, 217)
        Me.chkIndex16.Name = "chkIndex16"
        Me.chkIndex16.RefreshWindow = Nothing
        Me.chkIndex16.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex16.TabIndex = 23
        Me.chkIndex16.Text = "XX"
        Me.chkIndex16.TextIdent = ""
        Me.chkIndex16.UnitNo = -1
        Me.chkIndex16.ValueOff = 0
        Me.chkIndex16.ValueOn = 1
        '
        'chkIndex28
        '
        Me.chkIndex28.DataIdent = "FirstModelEnable28"
        Me.chkIndex28.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex28.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex28.Location = New System.Drawing.Point(261, 217)
        Me.chkIndex28.Name = "chkIndex28"
        Me.chkIndex28.RefreshWindow = Nothing
        Me.chkIndex28.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex28.TabIndex = 35
        Me.chkIndex28.Text = "XX"
        Me.chkIndex28.TextIdent = ""
        Me.chkIndex28.UnitNo = -1
        Me.chkIndex28.ValueOff = 0
        Me.chkIndex28.ValueOn = 1
        '
        'chkIndex15
        '
        Me.chkIndex15.DataIdent = "FirstModelEnable15"
        Me.chkIndex15.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex15.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex15.Location = New System.Drawing.Point(146, 190)
        Me.chkIndex15.Name = "chkIndex15"
        Me.chkIndex15.RefreshWindow = Nothing
        Me.chkIndex15.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex15.TabIndex = 22
        Me.chkIndex15.Text = "XX"
        Me.chkIndex15.TextIdent = ""
        Me.chkIndex15.UnitNo = -1
        Me.chkIndex15.ValueOff = 0
        Me.chkIndex15.ValueOn = 1
        '
        'chkIndex27
        '
        Me.chkIndex27.DataIdent = "FirstModelEnable27"
        Me.chkIndex27.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex27.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex27.Location = New System.Drawing.Point(261, 190)
        Me.chkIndex27.Name = "chkIndex27"
        Me.chkIndex27.RefreshWindow = Nothing
        Me.chkIndex27.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex27.TabIndex = 34
        Me.chkIndex27.Text = "XX"
        Me.chkIndex27.TextIdent = ""
        Me.chkIndex27.UnitNo = -1
        Me.chkIndex27.ValueOff = 0
        Me.chkIndex27.ValueOn = 1
        '
        'chkIndex14
        '
        Me.chkIndex14.DataIdent = "FirstModelEnable14"
        Me.chkIndex14.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex14.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex14.Location = New System.Drawing.Point(146, 163)
        Me.chkIndex14.Name = "chkIndex14"
        Me.chkIndex14.RefreshWindow = Nothing
        Me.chkIndex14.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex14.TabIndex = 21
        Me.chkIndex14.Text = "XX"
        Me.chkIndex14.TextIdent = ""
        Me.chkIndex14.UnitNo = -1
        Me.chkIndex14.ValueOff = 0
        Me.chkIndex14.ValueOn = 1
        '
        'chkIndex26
        '
        Me.chkIndex26.DataIdent = "FirstModelEnable26"
        Me.chkIndex26.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex26.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex26.Location = New System.Drawing.Point(261, 163)
        Me.chkIndex26.Name = "chkIndex26"
        Me.chkIndex26.RefreshWindow = Nothing
        Me.chkIndex26.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex26.TabIndex = 33
        Me.chkIndex26.Text = "XX"
        Me.chkIndex26.TextIdent = ""
        Me.chkIndex26.UnitNo = -1
        Me.chkIndex26.ValueOff = 0
        Me.chkIndex26.ValueOn = 1
        '
        'chkIndex13
        '
        Me.chkIndex13.DataIdent = "FirstModelEnable13"
        Me.chkIndex13.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex13.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex13.Location = New System.Drawing.Point(146, 136)
        Me.chkIndex13.Name = "chkIndex13"
        Me.chkIndex13.RefreshWindow = Nothing
        Me.chkIndex13.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex13.TabIndex = 20
        Me.chkIndex13.Text = "XX"
        Me.chkIndex13.TextIdent = ""
        Me.chkIndex13.UnitNo = -1
        Me.chkIndex13.ValueOff = 0
        Me.chkIndex13.ValueOn = 1
        '
        'chkIndex25
        '
        Me.chkIndex25.DataIdent = "FirstModelEnable25"
        Me.chkIndex25.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex25.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex25.Location = New System.Drawing.Point(261, 136)
        Me.chkIndex25.Name = "chkIndex25"
        Me.chkIndex25.RefreshWindow = Nothing
        Me.chkIndex25.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex25.TabIndex = 32
        Me.chkIndex25.Text = "XX"
        Me.chkIndex25.TextIdent = ""
        Me.chkIndex25.UnitNo = -1
        Me.chkIndex25.ValueOff = 0
        Me.chkIndex25.ValueOn = 1
        '
        'chkIndex12
        '
        Me.chkIndex12.DataIdent = "FirstModelEnable12"
        Me.chkIndex12.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex12.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex12.Location = New System.Drawing.Point(146, 109)
        Me.chkIndex12.Name = "chkIndex12"
        Me.chkIndex12.RefreshWindow = Nothing
        Me.chkIndex12.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex12.TabIndex = 19
        Me.chkIndex12.Text = "XX"
        Me.chkIndex12.TextIdent = ""
        Me.chkIndex12.UnitNo = -1
        Me.chkIndex12.ValueOff = 0
        Me.chkIndex12.ValueOn = 1
        '
        'chkIndex24
        '
        Me.chkIndex24.DataIdent = "FirstModelEnable24"
        Me.chkIndex24.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex24.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex24.Location = New System.Drawing.Point(261, 109)
        Me.chkIndex24.Name = "chkIndex24"
        Me.chkIndex24.RefreshWindow = Nothing
        Me.chkIndex24.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex24.TabIndex = 31
        Me.chkIndex24.Text = "XX"
        Me.chkIndex24.TextIdent = ""
        Me.chkIndex24.UnitNo = -1
        Me.chkIndex24.ValueOff = 0
        Me.chkIndex24.ValueOn = 1
        '
        'chkIndex11
        '
        Me.chkIndex11.DataIdent = "FirstModelEnable11"
        Me.chkIndex11.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex11.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex11.Location = New System.Drawing.Point(37, 406)
        Me.chkIndex11.Name = "chkIndex11"
        Me.chkIndex11.RefreshWindow = Nothing
        Me.chkIndex11.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex11.TabIndex = 18
        Me.chkIndex11.Text = "XX"
        Me.chkIndex11.TextIdent = ""
        Me.chkIndex11.UnitNo = -1
        Me.chkIndex11.ValueOff = 0
        Me.chkIndex11.ValueOn = 1
        '
        'cmbSelectDic
        '
        Me.cmbSelectDic.DataIdent = "SelectDictionary"
        Me.cmbSelectDic.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.cmbSelectDic.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbSelectDic.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbSelectDic.Items.AddRange(New Object() {"##DicUnit1", "##DicUnit2", "##DicUnit3", "##DicUnit4"})
        Me.cmbSelectDic.Location = New System.Drawing.Point(167, 34)
        Me.cmbSelectDic.Name = "cmbSelectDic"
        Me.cmbSelectDic.RefreshWindow = Nothing
        Me.cmbSelectDic.Size = New System.Drawing.Size(176, 21)
        Me.cmbSelectDic.TabIndex = 6
        Me.cmbSelectDic.UnitNo = -1
        '
        'chkIndex10
        '
        Me.chkIndex10.DataIdent = "FirstModelEnable10"
        Me.chkIndex10.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex10.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex10.Location = New System.Drawing.Point(37, 379)
        Me.chkIndex10.Name = "chkIndex10"
        Me.chkIndex10.RefreshWindow = Nothing
        Me.chkIndex10.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex10.TabIndex = 17
        Me.chkIndex10.Text = "XX"
        Me.chkIndex10.TextIdent = ""
        Me.chkIndex10.UnitNo = -1
        Me.chkIndex10.ValueOff = 0
        Me.chkIndex10.ValueOn = 1
        '
        'chkIndex9
        '
        Me.chkIndex9.DataIdent = "FirstModelEnable9"
        Me.chkIndex9.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex9.Location = New System.Drawing.Point(37, 352)
        Me.chkIndex9.Name = "chkIndex9"
        Me.chkIndex9.RefreshWindow = Nothing
        Me.chkIndex9.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex9.TabIndex = 16
        Me.chkIndex9.Text = "XX"
        Me.chkIndex9.TextIdent = ""
        Me.chkIndex9.UnitNo = -1
        Me.chkIndex9.ValueOff = 0
        Me.chkIndex9.ValueOn = 1
        '
        'chkIndex8
        '
        Me.chkIndex8.DataIdent = "FirstModelEnable8"
        Me.chkIndex8.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex8.Location = New System.Drawing.Point(37, 325)
        Me.chkIndex8.Name = "chkIndex8"
        Me.chkIndex8.RefreshWindow = Nothing
        Me.chkIndex8.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex8.TabIndex = 15
        Me.chkIndex8.Text = "XX"
        Me.chkIndex8.TextIdent = ""
        Me.chkIndex8.UnitNo = -1
        Me.chkIndex8.ValueOff = 0
        Me.chkIndex8.ValueOn = 1
        '
        'chkIndex7
        '
        Me.chkIndex7.DataIdent = "FirstModelEnable7"
        Me.chkIndex7.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex7.Location = New System.Drawing.Point(37, 298)
        Me.chkIndex7.Name = "chkIndex7"
        Me.chkIndex7.RefreshWindow = Nothing
        Me.chkIndex7.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex7.TabIndex = 14
        Me.chkIndex7.Text = "XX"
        Me.chkIndex7.TextIdent = ""
        Me.chkIndex7.UnitNo = -1
        Me.chkIndex7.ValueOff = 0
        Me.chkIndex7.ValueOn = 1
        '
        'chkIndex6
        '
        Me.chkIndex6.DataIdent = "FirstModelEnable6"
        Me.chkIndex6.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex6.Location = New System.Drawing.Point(37, 271)
        Me.chkIndex6.Name = "chkIndex6"
        Me.chkIndex6.RefreshWindow = Nothing
        Me.chkIndex6.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex6.TabIndex = 13
        Me.chkIndex6.Text = "XX"
        Me.chkIndex6.TextIdent = ""
        Me.chkIndex6.UnitNo = -1
        Me.chkIndex6.ValueOff = 0
        Me.chkIndex6.ValueOn = 1
        '
        'chkIndex5
        '
        Me.chkIndex5.DataIdent = "FirstModelEnable5"
        Me.chkIndex5.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex5.Location = New System.Drawing.Point(37, 244)
        Me.chkIndex5.Name = "chkIndex5"
        Me.chkIndex5.RefreshWindow = Nothing
        Me.chkIndex5.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex5.TabIndex = 12
        Me.chkIndex5.Text = "XX"
        Me.chkIndex5.TextIdent = ""
        Me.chkIndex5.UnitNo = -1
        Me.chkIndex5.ValueOff = 0
        Me.chkIndex5.ValueOn = 1
        '
        'chkIndex4
        '
        Me.chkIndex4.DataIdent = "FirstModelEnable4"
        Me.chkIndex4.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex4.Location = New System.Drawing.Point(37, 217)
        Me.chkIndex4.Name = "chkIndex4"
        Me.chkIndex4.RefreshWindow = Nothing
        Me.chkIndex4.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex4.TabIndex = 11
        Me.chkIndex4.Text = "XX"
        Me.chkIndex4.TextIdent = ""
        Me.chkIndex4.UnitNo = -1
        Me.chkIndex4.ValueOff = 0
        Me.chkIndex4.ValueOn = 1
        '
        'chkIndex3
        '
        Me.chkIndex3.DataIdent = "FirstModelEnable3"
        Me.chkIndex3.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex3.Location = New System.Drawing.Point(37, 190)
        Me.chkIndex3.Name = "chkIndex3"
        Me.chkIndex3.RefreshWindow = Nothing
        Me.chkIndex3.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex3.TabIndex = 10
        Me.chkIndex3.Text = "XX"
        Me.chkIndex3.TextIdent = ""
        Me.chkIndex3.UnitNo = -1
        Me.chkIndex3.ValueOff = 0
        Me.chkIndex3.ValueOn = 1
        '
        'chkIndex2
        '
        Me.chkIndex2.DataIdent = "FirstModelEnable2"
        Me.chkIndex2.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex2.Location = New System.Drawing.Point(37, 163)
        Me.chkIndex2.Name = "chkIndex2"
        Me.chkIndex2.RefreshWindow = Nothing
        Me.chkIndex2.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex2.TabIndex = 9
        Me.chkIndex2.Text = "XX"
        Me.chkIndex2.TextIdent = ""
        Me.chkIndex2.UnitNo = -1
        Me.chkIndex2.ValueOff = 0
        Me.chkIndex2.ValueOn = 1
        '
        'chkIndex1
        '
        Me.chkIndex1.DataIdent = "FirstModelEnable1"
        Me.chkIndex1.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex1.Location = New System.Drawing.Point(37, 136)
        Me.chkIndex1.Name = "chkIndex1"
        Me.chkIndex1.RefreshWindow = Nothing
        Me.chkIndex1.Size = New System.Drawing.Size(50, 20)
        Me.chkIndex1.TabIndex = 8
        Me.chkIndex1.Text = "XX"
        Me.chkIndex1.TextIdent = ""
        Me.chkIndex1.UnitNo = -1
        Me.chkIndex1.ValueOff = 0
        Me.chkIndex1.ValueOn = 1
        '
        'chkIndex0
        '
        Me.chkIndex0.DataIdent = "FirstModelEnable0"
        Me.chkIndex0.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.chkIndex0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkIndex0.Location = New System.Drawing.Point(37, 109)
        Me.chkIndex0.Name = "chkIndex0"
        Me.chkIndex0.RefreshWindow = Nothing
        Me.chkIndex0.Size = New System.Drawing.Size(43, 21)
        Me.chkIndex0.TabIndex = 7
        Me.chkIndex0.Text = "XX"
        Me.chkIndex0.TextIdent = ""
        Me.chkIndex0.UnitNo = -1
        Me.chkIndex0.ValueOff = 0
        Me.chkIndex0.ValueOn = 1
        '
        'grpDicUnit
        '
        Me.grpDicUnit.Controls.Add(Me.LabelEx16)
        Me.grpDicUnit.Controls.Add(Me.LabelEx15)
        Me.grpDicUnit.Controls.Add(Me.LabelEx5)
        Me.grpDicUnit.Controls.Add(Me.LabelEx4)
        Me.grpDicUnit.Controls.Add(Me.cmbScene3)
        Me.grpDicUnit.Controls.Add(Me.cmbScene2)
        Me.grpDicUnit.Controls.Add(Me.cmbScene1)
        Me.grpDicUnit.Controls.Add(Me.cmbScene0)
        Me.grpDicUnit.Controls.Add(Me.cmbUnitNo3)
        Me.grpDicUnit.Controls.Add(Me.cmbUnitNo2)
        Me.grpDicUnit.Controls.Add(Me.cmbUnitNo1)
        Me.grpDicUnit.Controls.Add(Me.cmbUnitNo0)
        Me.grpDicUnit.Controls.Add(Me.lblDicScene)
        Me.grpDicUnit.Controls.Add(Me.lblDicUnit)
        Me.grpDicUnit.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDicUnit.FrameWidth = 2
        Me.grpDicUnit.Location = New System.Drawing.Point(13, 15)
        Me.grpDicUnit.Name = "grpDicUnit"
        Me.grpDicUnit.Size = New System.Drawing.Size(353, 156)
        Me.grpDicUnit.TabIndex = 1
        Me.grpDicUnit.TextIdent = "DicUnit"
        Me.grpDicUnit.TitleColor = System.Drawing.Color.Black
        Me.grpDicUnit.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDicUnit.TitleText = "辞書ユニット"
        Me.grpDicUnit.TransparentBackground = False
        '
        'LabelEx16
        '
        Me.LabelEx16.DataIdent = ""
        Me.LabelEx16.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.LabelEx16.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx16.Location = New System.Drawing.Point(7, 124)
        Me.LabelEx16.Name = "LabelEx16"
        Me.LabelEx16.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx16.RefreshWindow = Nothing
        Me.LabelEx16.Size = New System.Drawing.Size(24, 23)
        Me.LabelEx16.StopChangeEvent = True
        Me.LabelEx16.TabIndex = 70
        Me.LabelEx16.Text = "4:"
        Me.LabelEx16.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx16.TextIdent = ""
        Me.LabelEx16.TransparentBackground = True
        Me.LabelEx16.UnitNo = -1
        '
        'LabelEx15
        '
        Me.LabelEx15.DataIdent = ""
        Me.LabelEx15.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.LabelEx15.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx15.Location = New System.Drawing.Point(7, 95)
        Me.LabelEx15.Name = "LabelEx15"
        Me.LabelEx15.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx15.RefreshWindow = Nothing
        Me.LabelEx15.Size = New System.Drawing.Size(24, 23)
        Me.LabelEx15.StopChangeEvent = True
        Me.LabelEx15.TabIndex = 69
        Me.LabelEx15.Text = "3:"
        Me.LabelEx15.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx15.TextIdent = ""
        Me.LabelEx15.TransparentBackground = True
        Me.LabelEx15.UnitNo = -1
        '
        'LabelEx5
        '
        Me.LabelEx5.DataIdent = ""
        Me.LabelEx5.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.LabelEx5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx5.Location = New System.Drawing.Point(7, 66)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx5.RefreshWindow = Nothing
        Me.LabelEx5.Size = New System.Drawing.Size(24, 23)
        Me.LabelEx5.StopChangeEvent = True
        Me.LabelEx5.TabIndex = 68
        Me.LabelEx5.Text = "2:"
        Me.LabelEx5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx5.TextIdent = ""
        Me.LabelEx5.TransparentBackground = True
        Me.LabelEx5.UnitNo = -1
        '
        'LabelEx4
        '
        Me.LabelEx4.DataIdent = ""
        Me.LabelEx4.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.LabelEx4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx4.Location = New System.Drawing.Point(7, 37)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx4.RefreshWindow = Nothing
        Me.LabelEx4.Size = New System.Drawing.Size(24, 23)
        Me.LabelEx4.StopChangeEvent = True
        Me.LabelEx4.TabIndex = 67
        Me.LabelEx4.Text = "1:"
        Me.LabelEx4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx4.TextIdent = ""
        Me.LabelEx4.TransparentBackground = True
        Me.LabelEx4.UnitNo = -1
        '
        'cmbScene3
        '
        Me.cmbScene3.DataIdent = "dicScene3"
        Me.cmbScene3.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.cmbScene3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbScene3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbScene3.Location = New System.Drawing.Point(37, 124)
        Me.cmbScene3.Name = "cmbScene3"
        Me.cmbScene3.RefreshWindow = Nothing
        Me.cmbScene3.Size = New System.Drawing.Size(124, 21)
        Me.cmbScene3.TabIndex = 66
        Me.cmbScene3.UnitNo = -1
        '
        'cmbScene2
        '
        Me.cmbScene2.DataIdent = "dicScene2"
        Me.cmbScene2.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.cmbScene2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbScene2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbScene2.Location = New System.Drawing.Point(37, 95)
        Me.cmbScene2.Name = "cmbScene2"
        Me.cmbScene2.RefreshWindow = Nothing
        Me.cmbScene2.Size = New System.Drawing.Size(124, 21)
        Me.cmbScene2.TabIndex = 65
        Me.cmbScene2.UnitNo = -1
        '
        'cmbScene1
        '
        Me.cmbScene1.DataIdent = "dicScene1"
        Me.cmbScene1.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.cmbScene1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbScene1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbScene1.Location = New System.Drawing.Point(37, 66)
        Me.cmbScene1.Name = "cmbScene1"
        Me.cmbScene1.RefreshWindow = Nothing
        Me.cmbScene1.Size = New System.Drawing.Size(124, 21)
        Me.cmbScene1.TabIndex = 64
        Me.cmbScene1.UnitNo = -1
        '
        'cmbScene0
        '
        Me.cmbScene0.DataIdent = "dicScene0"
        Me.cmbScene0.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.cmbScene0.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbScene0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbScene0.Location = New System.Drawing.Point(37, 37)
        Me.cmbScene0.Name = "cmbScene0"
        Me.cmbScene0.RefreshWindow = Nothing
        Me.cmbScene0.Size = New System.Drawing.Size(124, 21)
        Me.cmbScene0.TabIndex = 63
        Me.cmbScene0.UnitNo = -1
        '
        'cmbUnitNo3
        '
        Me.cmbUnitNo3.DataIdent = "dicUnit3"
        Me.cmbUnitNo3.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.cmbUnitNo3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbUnitNo3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbUnitNo3.Location = New System.Drawing.Point(167, 124)
        Me.cmbUnitNo3.Name = "cmbUnitNo3"
        Me.cmbUnitNo3.RefreshWindow = Nothing
        Me.cmbUnitNo3.Size = New System.Drawing.Size(176, 21)
        Me.cmbUnitNo3.TabIndex = 62
        Me.cmbUnitNo3.UnitNo = -1
        '
        'cmbUnitNo2
        '
        Me.cmbUnitNo2.DataIdent = "dicUnit2"
        Me.cmbUnitNo2.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.cmbUnitNo2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbUnitNo2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbUnitNo2.Location = New System.Drawing.Point(167, 95)
        Me.cmbUnitNo2.Name = "cmbUnitNo2"
        Me.cmbUnitNo2.RefreshWindow = Nothing
        Me.cmbUnitNo2.Size = New System.Drawing.Size(176, 21)
        Me.cmbUnitNo2.TabIndex = 61
        Me.cmbUnitNo2.UnitNo = -1
        '
        'cmbUnitNo1
        '
        Me.cmbUnitNo1.DataIdent = "dicUnit1"
        Me.cmbUnitNo1.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.cmbUnitNo1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbUnitNo1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbUnitNo1.Location = New System.Drawing.Point(167, 66)
        Me.cmbUnitNo1.Name = "cmbUnitNo1"
        Me.cmbUnitNo1.RefreshWindow = Nothing
        Me.cmbUnitNo1.Size = New System.Drawing.Size(176, 21)
        Me.cmbUnitNo1.TabIndex = 60
        Me.cmbUnitNo1.UnitNo = -1
        '
        'cmbUnitNo0
        '
        Me.cmbUnitNo0.DataIdent = "dicUnit0"
        Me.cmbUnitNo0.DataType = FZ_CustomControl.DATATYPE.[Boolean]
        Me.cmbUnitNo0.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbUnitNo0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbUnitNo0.Location = New System.Drawing.Point(167, 37)
        Me.cmbUnitNo0.Name = "cmbUnitNo0"
        Me.cmbUnitNo0.RefreshWindow = Nothing
        Me.cmbUnitNo0.Size = New System.Drawing.Size(176, 21)
        Me.cmbUnitNo0.TabIndex = 59
        Me.cmbUnitNo0.UnitNo = -1
        '
        'lblDicScene
        '
        Me.lblDicScene.DataIdent = ""
        Me.lblDicScene.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.lblDicScene.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDicScene.Location = New System.Drawing.Point(37, 21)
        Me.lblDicScene.Name = "lblDicScene"
        Me.lblDicScene.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDicScene.RefreshWindow = Nothing
        Me.lblDicScene.Size = New System.Drawing.Size(104, 21)
        Me.lblDicScene.StopChangeEvent = True
        Me.lblDicScene.TabIndex = 58
        Me.lblDicScene.Text = "シーン"
        Me.lblDicScene.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDicScene.TextIdent = "Scene"
        Me.lblDicScene.TransparentBackground = True
        Me.lblDicScene.UnitNo = -1
        '
        'lblDicUnit
        '
        Me.lblDicUnit.DataIdent = ""
        Me.lblDicUnit.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.lblDicUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDicUnit.Location = New System.Drawing.Point(167, 21)
        Me.lblDicUnit.Name = "lblDicUnit"
        Me.lblDicUnit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDicUnit.RefreshWindow = Nothing
        Me.lblDicUnit.Size = New System.Drawing.Size(133, 21)
        Me.lblDicUnit.StopChangeEvent = True
        Me.lblDicUnit.TabIndex = 44
        Me.lblDicUnit.Text = "辞書ユニット"
        Me.lblDicUnit.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDicUnit.TextIdent = "DicUnit"
        Me.lblDicUnit.TransparentBackground = True
        Me.lblDicUnit.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.[String]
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
        Me.btnCancel.TextIdent = "CANSEL"
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.[String]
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
        'imgMain
        '
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.CurrentCursorState = FZ_CustomControl.CursorState.BasicFigure
        Me.imgMain.DrawColor = System.Drawing.Color.Green
        Me.imgMain.DrawWidth = 2
        Me.imgMain.FrameColor = System.Drawing.Color.LightBlue
        Me.imgMain.FrameVisible = False
        Me.imgMain.FrameWidth = CType(2, UInteger)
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
        'tabMenuArea
        '
        Me.tabMenuArea.Controls.Add(Me.FigureSetControl1)
        Me.tabMenuArea.Location = New System.Drawing.Point(4, 23)
        Me.tabMenuArea.Name = "tabMenuArea"
        Me.tabMenuArea.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenuArea.TabIndex = 1
        Me.tabMenuArea.Text = "計測領域"
        '
        'FigureSetControl1
        '
        Me.FigureSetControl1.CautionMessage = "図形登録してください。"
        Me.FigureSetControl1.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.FigureSetControl1.CircleMode = 0
        Me.FigureSetControl1.DataIdent = "areaFigure"
        Me.FigureSetControl1.DataIdentNum_Figure = 0
        Me.FigureSetControl1.DataType = FZ_CustomControl.DATATYPE.Long
        Me.FigureSetControl1.DeleteDisable = False
        Me.FigureSetControl1.ExclusionMode = True
        Me.FigureSetControl1.FigureKind = 0
        Me.FigureSetControl1.FigureMax = 1
        Me.FigureSetControl1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.FigureSetControl1.ImageWindow = Me.imgMain
        Me.FigureSetControl1.LineArrowMode = False
        Me.FigureSetControl1.Location = New System.Drawing.Point(13, 15)
        Me.FigureSetControl1.Name = "FigureSetControl1"
        Me.FigureSetControl1.NotOnlyFigureEnabled = False
        Me.FigureSetControl1.OrNotEnabled = False
        Me.FigureSetControl1.RefreshWindow = Nothing
        Me.FigureSetControl1.SelectedIndex = -1
        Me.FigureSetControl1.Size = New System.Drawing.Size(320, 420)
        Me.FigureSetControl1.StopChangeEvent = True
        Me.FigureSetControl1.TabIndex = 0
        Me.FigureSetControl1.Text = "FigureSetControl1"
        Me.FigureSetControl1.TextIdent = ""
        Me.FigureSetControl1.TransparentBackground = True
        Me.FigureSetControl1.UnitNo = -1
        Me.FigureSetControl1.UnregisteredMessage = "#FullScreen"
        '
        'TabPagePara
        '
        Me.TabPagePara.Controls.Add(Me.grpJudge)
        Me.TabPagePara.Controls.Add(Me.grpMeasMode)
        Me.TabPagePara.Location = New System.Drawing.Point(4, 23)
        Me.TabPagePara.Name = "TabPagePara"
        Me.TabPagePara.Size = New System.Drawing.Size(1016, 701)
        Me.TabPagePara.TabIndex = 2
        Me.TabPagePara.Text = "計測パラメータ"
        '
        'grpJudge
        '
        Me.grpJudge.Controls.Add(Me.valLowerStability)
        Me.grpJudge.Controls.Add(Me.lblLowerStability)
        Me.grpJudge.Controls.Add(Me.txtCompareString)
        Me.grpJudge.Controls.Add(Me.lmtCharNum)
        Me.grpJudge.Controls.Add(Me.LabelEx13)
        Me.grpJudge.Controls.Add(Me.LabelEx12)
        Me.grpJudge.Controls.Add(Me.LabelEx11)
        Me.grpJudge.Controls.Add(Me.ValueSetControl3)
        Me.grpJudge.Controls.Add(Me.chkDicCorrelation)
        Me.grpJudge.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudge.FrameWidth = 2
        Me.grpJudge.Location = New System.Drawing.Point(13, 400)
        Me.grpJudge.Name = "grpJudge"
        Me.grpJudge.Size = New System.Drawing.Size(349, 230)
        Me.grpJudge.TabIndex = 0
        Me.grpJudge.TextIdent = "JudgePara"
        Me.grpJudge.TitleColor = System.Drawing.Color.Black
        Me.grpJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpJudge.TitleText = "判定条件"
        Me.grpJudge.TransparentBackground = False
        '
        'valLowerStability
        '
        Me.valLowerStability.AdjustMode = FZ_CustomControl.ARRAYSTYLE.SELFDEFINITION
        Me.valLowerStability.DataIdent = "lowerStability"
        Me.valLowerStability.DataType = FZ_CustomControl.DATATYPE.Long
        Me.valLowerStability.DecimalDigits = 0
        Me.valLowerStability.Interval = 100
        Me.valLowerStability.Location = New System.Drawing.Point(194, 92)
        Me.valLowerStability.MaxValue = 100
        Me.valLowerStability.MinValue = 0
        Me.valLowerStability.Name = "valLowerStability"
        Me.valLowerStability.PushChange = 1.0R
        Me.valLowerStability.PushMargin = 500
        Me.valLowerStability.RefreshWindow = Nothing
        Me.valLowerStability.Size = New System.Drawing.Size(140, 25)
        Me.valLowerStability.StopChangeEvent = True
        Me.valLowerStability.TabIndex = 22
        Me.valLowerStability.TextIdent = ""
        Me.valLowerStability.TransparentBackground = True
        Me.valLowerStability.UnitNo = -1
        Me.valLowerStability.Value = 0
        '
        'lblLowerStability
        '
        Me.lblLowerStability.DataIdent = ""
        Me.lblLowerStability.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.lblLowerStability.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLowerStability.Location = New System.Drawing.Point(11, 99)
        Me.lblLowerStability.Name = "lblLowerStability"
        Me.lblLowerStability.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLowerStability.RefreshWindow = Nothing
        Me.lblLowerStability.Size = New System.Drawing.Size(161, 18)
        Me.lblLowerStability.StopChangeEvent = True
        Me.lblLowerStability.TabIndex = 21
        Me.lblLowerStability.Text = "安定度下限値 : "
        Me.lblLowerStability.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLowerStability.TextIdent = "lowerStability"
        Me.lblLowerStability.TransparentBackground = True
        Me.lblLowerStability.UnitNo = -1
        '
        'txtCompareString
        '
        Me.txtCompareString.Caption = " "
        Me.txtCompareString.DataIdent = "compareString"
        Me.txtCompareString.DataType = FZ_CustomControl.DATATYPE.Long
        Me.txtCompareString.ForFileName = False
        Me.txtCompareString.JapaneseEnabled = True
        Me.txtCompareString.Location = New System.Drawing.Point(11, 198)
        Me.txtCompareString.MaxLength = 32
        Me.txtCompareString.MinLength = 0
        Me.txtCompareString.MultiLine = False
        Me.txtCompareString.Name = "txtCompareString"
        Me.txtCompareString.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtCompareString.ReadOnly = False
        Me.txtCompareString.RefreshWindow = Nothing
        Me.txtCompareString.Size = New System.Drawing.Size(323, 20)
        Me.txtCompareString.StopChangeEvent = True
        Me.txtCompareString.TabIndex = 18
        Me.txtCompareString.Text = "SoftKeyboard1"
        Me.txtCompareString.TextIdent = ""
        Me.txtCompareString.TextIdentCaption = ""
        Me.txtCompareString.TextString = "labelEx1"
        Me.txtCompareString.TransparentBackground = True
        Me.txtCompareString.UnitNo = -1
        '
        'lmtCharNum
        '
        Me.lmtCharNum.ArrayMode = FZ_CustomControl.ARRAYSTYLE.SELFDEFINITION
        Me.lmtCharNum.DataIdent = ""
        Me.lmtCharNum.DataIdentLow = "lowerCharNum"
        Me.lmtCharNum.DataIdentUpp = "upperCharNum"
        Me.lmtCharNum.DataType = FZ_CustomControl.DATATYPE.Long
        Me.lmtCharNum.DecimalDigits = 0
        Me.lmtCharNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lmtCharNum.Location = New System.Drawing.Point(134, 139)
        Me.lmtCharNum.LowValue = 1
        Me.lmtCharNum.MaxValue = 32
        Me.lmtCharNum.MinValue = 1
        Me.lmtCharNum.Name = "lmtCharNum"
        Me.lmtCharNum.RefreshWindow = Nothing
        Me.lmtCharNum.Size = New System.Drawing.Size(200, 20)
        Me.lmtCharNum.StopChangeEvent = True
        Me.lmtCharNum.TabIndex = 17
        Me.lmtCharNum.Text = "LimitBox1"
        Me.lmtCharNum.TextIdent = ""
        Me.lmtCharNum.TransparentBackground = True
        Me.lmtCharNum.UnitNo = -1
        Me.lmtCharNum.UppValue = 32
        '
        'LabelEx13
        '
        Me.LabelEx13.DataIdent = ""
        Me.LabelEx13.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.LabelEx13.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx13.Location = New System.Drawing.Point(11, 178)
        Me.LabelEx13.Name = "LabelEx13"
        Me.LabelEx13.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx13.RefreshWindow = Nothing
        Me.LabelEx13.Size = New System.Drawing.Size(161, 18)
        Me.LabelEx13.StopChangeEvent = True
        Me.LabelEx13.TabIndex = 16
        Me.LabelEx13.Text = "照合文字列 : "
        Me.LabelEx13.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx13.TextIdent = "CompaeString"
        Me.LabelEx13.TransparentBackground = True
        Me.LabelEx13.UnitNo = -1
        '
        'LabelEx12
        '
        Me.LabelEx12.DataIdent = ""
        Me.LabelEx12.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.LabelEx12.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx12.Location = New System.Drawing.Point(11, 141)
        Me.LabelEx12.Name = "LabelEx12"
        Me.LabelEx12.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx12.RefreshWindow = Nothing
        Me.LabelEx12.Size = New System.Drawing.Size(117, 18)
        Me.LabelEx12.StopChangeEvent = True
        Me.LabelEx12.TabIndex = 15
        Me.LabelEx12.Text = "文字数 : "
        Me.LabelEx12.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx12.TextIdent = "StringLength"
        Me.LabelEx12.TransparentBackground = True
        Me.LabelEx12.UnitNo = -1
        '
        'LabelEx11
        '
        Me.LabelEx11.DataIdent = ""
        Me.LabelEx11.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.LabelEx11.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx11.Location = New System.Drawing.Point(18, 54)
        Me.LabelEx11.Name = "LabelEx11"
        Me.LabelEx11.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx11.RefreshWindow = Nothing
        Me.LabelEx11.Size = New System.Drawing.Size(161, 18)
        Me.LabelEx11.StopChangeEvent = True
        Me.LabelEx11.TabIndex = 14
        Me.LabelEx11.Text = "相関値下限値 : "
        Me.LabelEx11.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx11.TextIdent = "LowerCorr"
        Me.LabelEx11.TransparentBackground = True
        Me.LabelEx11.UnitNo = -1
        '
        'ValueSetControl3
        '
        Me.ValueSetControl3.AdjustMode = FZ_CustomControl.ARRAYSTYLE.SELFDEFINITION
        Me.ValueSetControl3.DataIdent = "lowerCorrlation"
        Me.ValueSetControl3.DataType = FZ_CustomControl.DATATYPE.Long
        Me.ValueSetControl3.DecimalDigits = 0
        Me.ValueSetControl3.Interval = 100
        Me.ValueSetControl3.Location = New System.Drawing.Point(194, 49)
        Me.ValueSetControl3.MaxValue = 100
        Me.ValueSetControl3.MinValue = 0
        Me.ValueSetControl3.Name = "ValueSetControl3"
        Me.ValueSetControl3.PushChange = 1.0R
        Me.ValueSetControl3.PushMargin = 500
        Me.ValueSetControl3.RefreshWindow = Nothing
        Me.ValueSetControl3.Size = New System.Drawing.Size(140, 25)
        Me.ValueSetControl3.StopChangeEvent = True
        Me.ValueSetControl3.TabIndex = 13
        Me.ValueSetControl3.Text = "ValueSetControl3"
        Me.ValueSetControl3.TextIdent = ""
        Me.ValueSetControl3.TransparentBackground = True
        Me.ValueSetControl3.UnitNo = -1
        Me.ValueSetControl3.Value = 0
        '
        'chkDicCorrelation
        '
        Me.chkDicCorrelation.DataIdent = "dicCorrelation"
        Me.chkDicCorrelation.DataType = FZ_CustomControl.DATATYPE.Long
        Me.chkDicCorrelation.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkDicCorrelation.Location = New System.Drawing.Point(11, 30)
        Me.chkDicCorrelation.Name = "chkDicCorrelation"
        Me.chkDicCorrelation.RefreshWindow = Nothing
        Me.chkDicCorrelation.Size = New System.Drawing.Size(223, 22)
        Me.chkDicCorrelation.TabIndex = 12
        Me.chkDicCorrelation.Text = "辞書相関値下限値使用"
        Me.chkDicCorrelation.TextIdent = "UseDicCorr"
        Me.chkDicCorrelation.UnitNo = -1
        Me.chkDicCorrelation.ValueOff = 0
        Me.chkDicCorrelation.ValueOn = 1
        '
        'grpMeasMode
        '
        Me.grpMeasMode.Controls.Add(Me.lblVertPermit)
        Me.grpMeasMode.Controls.Add(Me.valvertPermit)
        Me.grpMeasMode.Controls.Add(Me.pnLDirect)
        Me.grpMeasMode.Controls.Add(Me.pnlMethod)
        Me.grpMeasMode.Controls.Add(Me.LabelEx6)
        Me.grpMeasMode.Controls.Add(Me.valHorizPermit)
        Me.grpMeasMode.Controls.Add(Me.chkDicCandidate)
        Me.grpMeasMode.Controls.Add(Me.valRoughCandidate)
        Me.grpMeasMode.Controls.Add(Me.valDetailCandidate)
        Me.grpMeasMode.Controls.Add(Me.LabelEx10)
        Me.grpMeasMode.Controls.Add(Me.LabelEx9)
        Me.grpMeasMode.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMeasMode.FrameWidth = 2
        Me.grpMeasMode.Location = New System.Drawing.Point(13, 15)
        Me.grpMeasMode.Name = "grpMeasMode"
        Me.grpMeasMode.Size = New System.Drawing.Size(353, 337)
        Me.grpMeasMode.TabIndex = 1
        Me.grpMeasMode.TextIdent = "InspectPara"
        Me.grpMeasMode.TitleColor = System.Drawing.Color.Black
        Me.grpMeasMode.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpMeasMode.TitleText = "検査モード"
        Me.grpMeasMode.TransparentBackground = False
        '
        'lblVertPermit
        '
        Me.lblVertPermit.DataIdent = ""
        Me.lblVertPermit.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.lblVertPermit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblVertPermit.Location = New System.Drawing.Point(11, 198)
        Me.lblVertPermit.Name = "lblVertPermit"
        Me.lblVertPermit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblVertPermit.RefreshWindow = Nothing
        Me.lblVertPermit.Size = New System.Drawing.Size(166, 18)
        Me.lblVertPermit.StopChangeEvent = True
        Me.lblVertPermit.TabIndex = 13
        Me.lblVertPermit.Text = "垂直重なり許容 : "
        Me.lblVertPermit.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblVertPermit.TextIdent = "vertPermit"
        Me.lblVertPermit.TransparentBackground = True
        Me.lblVertPermit.UnitNo = -1
        '
        'valvertPermit
        '
        Me.valvertPermit.AdjustMode = FZ_CustomControl.ARRAYSTYLE.SELFDEFINITION
        Me.valvertPermit.DataIdent = "vertPermit"
        Me.valvertPermit.DataType = FZ_CustomControl.DATATYPE.Long
        Me.valvertPermit.DecimalDigits = 0
        Me.valvertPermit.Interval = 100
        Me.valvertPermit.Location = New System.Drawing.Point(183, 195)
        Me.valvertPermit.MaxValue = 99
        Me.valvertPermit.MinValue = 0
        Me.valvertPermit.Name = "valvertPermit"
        Me.valvertPermit.PushChange = 1.0R
        Me.valvertPermit.PushMargin = 500
        Me.valvertPermit.RefreshWindow = Nothing
        Me.valvertPermit.Size = New System.Drawing.Size(160, 25)
        Me.valvertPermit.StopChangeEvent = True
        Me.valvertPermit.TabIndex = 12
        Me.valvertPermit.Text = "ValueSetControl1"
        Me.valvertPermit.TextIdent = ""
        Me.valvertPermit.TransparentBackground = True
        Me.valvertPermit.UnitNo = -1
        Me.valvertPermit.Value = 0
        '
        'pnLDirect
        '
        Me.pnLDirect.Controls.Add(Me.rdoDirection2)
        Me.pnLDirect.Controls.Add(Me.rdoDirection3)
        Me.pnLDirect.Controls.Add(Me.rdoDirection0)
        Me.pnLDirect.Controls.Add(Me.LabelEx7)
        Me.pnLDirect.Controls.Add(Me.rdoDirection1)
        Me.pnLDirect.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnLDirect.FrameWidth = 0
        Me.pnLDirect.Location = New System.Drawing.Point(11, 133)
        Me.pnLDirect.Name = "pnLDirect"
        Me.pnLDirect.Size = New System.Drawing.Size(332, 27)
        Me.pnLDirect.TabIndex = 14
        Me.pnLDirect.TextIdent = ""
        Me.pnLDirect.TitleColor = System.Drawing.Color.Black
        Me.pnLDirect.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnLDirect.TitleText = ""
        Me.pnLDirect.TransparentBackground = False
        '
        'rdoDirection2
        '
        Me.rdoDirection2.DataIdent = "direction"
        Me.rdoDirection2.DataType = FZ_CustomControl.DATATYPE.Long
        Me.rdoDirection2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDirection2.Location = New System.Drawing.Point(223, 4)
        Me.rdoDirection2.Name = "rdoDirection2"
        Me.rdoDirection2.RefreshWindow = Nothing
        Me.rdoDirection2.Size = New System.Drawing.Size(50, 20)
        Me.rdoDirection2.TabIndex = 10
        Me.rdoDirection2.Text = "←"
        Me.rdoDirection2.TextIdent = ""
        Me.rdoDirection2.TransparentBackground = True
        Me.rdoDirection2.UnitNo = -1
        Me.rdoDirection2.Value = 2
        '
        'rdoDirection3
        '
        Me.rdoDirection3.DataIdent = "direction"
        Me.rdoDirection3.DataType = FZ_CustomControl.DATATYPE.Long
        Me.rdoDirection3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDirection3.Location = New System.Drawing.Point(279, 4)
        Me.rdoDirection3.Name = "rdoDirection3"
        Me.rdoDirection3.RefreshWindow = Nothing
        Me.rdoDirection3.Size = New System.Drawing.Size(50, 20)
        Me.rdoDirection3.TabIndex = 9
        Me.rdoDirection3.Text = "↑"
        Me.rdoDirection3.TextIdent = ""
        Me.rdoDirection3.TransparentBackground = True
        Me.rdoDirection3.UnitNo = -1
        Me.rdoDirection3.Value = 3
        '
        'rdoDirection0
        '
        Me.rdoDirection0.DataIdent = "direction"
        Me.rdoDirection0.DataType = FZ_CustomControl.DATATYPE.Long
        Me.rdoDirection0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDirection0.Location = New System.Drawing.Point(111, 4)
        Me.rdoDirection0.Name = "rdoDirection0"
        Me.rdoDirection0.RefreshWindow = Nothing
        Me.rdoDirection0.Size = New System.Drawing.Size(50, 20)
        Me.rdoDirection0.TabIndex = 2
        Me.rdoDirection0.Text = "→"
        Me.rdoDirection0.TextIdent = ""
        Me.rdoDirection0.TransparentBackground = True
        Me.rdoDirection0.UnitNo = -1
        Me.rdoDirection0.Value = 0
        '
        'LabelEx7
        '
        Me.LabelEx7.DataIdent = ""
        Me.LabelEx7.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.LabelEx7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx7.Location = New System.Drawing.Point(0, 3)
        Me.LabelEx7.Name = "LabelEx7"
        Me.LabelEx7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx7.RefreshWindow = Nothing
        Me.LabelEx7.Size = New System.Drawing.Size(128, 18)
        Me.LabelEx7.StopChangeEvent = True
        Me.LabelEx7.TabIndex = 8
        Me.LabelEx7.Text = "読取方向  : "
        Me.LabelEx7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx7.TextIdent = "Direction"
        Me.LabelEx7.TransparentBackground = True
        Me.LabelEx7.UnitNo = -1
        '
        'rdoDirection1
        '
        Me.rdoDirection1.DataIdent = "direction"
        Me.rdoDirection1.DataType = FZ_CustomControl.DATATYPE.Long
        Me.rdoDirection1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDirection1.Location = New System.Drawing.Point(167, 4)
        Me.rdoDirection1.Name = "rdoDirection1"
        Me.rdoDirection1.RefreshWindow = Nothing
        Me.rdoDirection1.Size = New System.Drawing.Size(50, 20)
        Me.rdoDirection1.TabIndex = 1
        Me.rdoDirection1.Text = "↓"
        Me.rdoDirection1.TextIdent = ""
        Me.rdoDirection1.TransparentBackground = True
        Me.rdoDirection1.UnitNo = -1
        Me.rdoDirection1.Value = 1
        '
        'pnlMethod
        '
        Me.pnlMethod.Controls.Add(Me.LabelEx8)
        Me.pnlMethod.Controls.Add(Me.rdoMeasMode1)
        Me.pnlMethod.Controls.Add(Me.rdoMeasMode0)
        Me.pnlMethod.Controls.Add(Me.rdoMeasMode2)
        Me.pnlMethod.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlMethod.FrameWidth = 0
        Me.pnlMethod.Location = New System.Drawing.Point(11, 22)
        Me.pnlMethod.Name = "pnlMethod"
        Me.pnlMethod.Size = New System.Drawing.Size(316, 106)
        Me.pnlMethod.TabIndex = 15
        Me.pnlMethod.TextIdent = ""
        Me.pnlMethod.TitleColor = System.Drawing.Color.Black
        Me.pnlMethod.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlMethod.TitleText = ""
        Me.pnlMethod.TransparentBackground = True
        '
        'LabelEx8
        '
        Me.LabelEx8.DataIdent = ""
        Me.LabelEx8.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.LabelEx8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx8.Location = New System.Drawing.Point(4, 5)
        Me.LabelEx8.Name = "LabelEx8"
        Me.LabelEx8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx8.RefreshWindow = Nothing
        Me.LabelEx8.Size = New System.Drawing.Size(131, 18)
        Me.LabelEx8.StopChangeEvent = True
        Me.LabelEx8.TabIndex = 9
        Me.LabelEx8.Text = "読取方法  : "
        Me.LabelEx8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx8.TextIdent = "InspectMode"
        Me.LabelEx8.TransparentBackground = True
        Me.LabelEx8.UnitNo = -1
        '
        'rdoMeasMode1
        '
        Me.rdoMeasMode1.DataIdent = "inspectMode"
        Me.rdoMeasMode1.DataType = FZ_CustomControl.DATATYPE.Long
        Me.rdoMeasMode1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMeasMode1.Location = New System.Drawing.Point(62, 53)
        Me.rdoMeasMode1.Name = "rdoMeasMode1"
        Me.rdoMeasMode1.RefreshWindow = Nothing
        Me.rdoMeasMode1.Size = New System.Drawing.Size(247, 21)
        Me.rdoMeasMode1.TabIndex = 3
        Me.rdoMeasMode1.Text = "文字読取+文字数検査"
        Me.rdoMeasMode1.TextIdent = "InspectMode1"
        Me.rdoMeasMode1.TransparentBackground = True
        Me.rdoMeasMode1.UnitNo = -1
        Me.rdoMeasMode1.Value = 1
        '
        'rdoMeasMode0
        '
        Me.rdoMeasMode0.DataIdent = "inspectMode"
        Me.rdoMeasMode0.DataType = FZ_CustomControl.DATATYPE.Long
        Me.rdoMeasMode0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMeasMode0.Location = New System.Drawing.Point(62, 26)
        Me.rdoMeasMode0.Name = "rdoMeasMode0"
        Me.rdoMeasMode0.RefreshWindow = Nothing
        Me.rdoMeasMode0.Size = New System.Drawing.Size(247, 21)
        Me.rdoMeasMode0.TabIndex = 2
        Me.rdoMeasMode0.Text = "文字読取のみ"
        Me.rdoMeasMode0.TextIdent = "InspectMode0"
        Me.rdoMeasMode0.TransparentBackground = True
        Me.rdoMeasMode0.UnitNo = -1
        Me.rdoMeasMode0.Value = 0
        '
        'rdoMeasMode2
        '
        Me.rdoMeasMode2.DataIdent = "inspectMode"
        Me.rdoMeasMode2.DataType = FZ_CustomControl.DATATYPE.Long
        Me.rdoMeasMode2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMeasMode2.Location = New System.Drawing.Point(62, 80)
        Me.rdoMeasMode2.Name = "rdoMeasMode2"
        Me.rdoMeasMode2.RefreshWindow = Nothing
        Me.rdoMeasMode2.Size = New System.Drawing.Size(247, 21)
        Me.rdoMeasMode2.TabIndex = 1
        Me.rdoMeasMode2.Text = "文字照合"
        Me.rdoMeasMode2.TextIdent = "InspectMode2"
        Me.rdoMeasMode2.TransparentBackground = True
        Me.rdoMeasMode2.UnitNo = -1
        Me.rdoMeasMode2.Value = 2
        '
        'LabelEx6
        '
        Me.LabelEx6.DataIdent = ""
        Me.LabelEx6.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.LabelEx6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx6.Location = New System.Drawing.Point(11, 168)
        Me.LabelEx6.Name = "LabelEx6"
        Me.LabelEx6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx6.RefreshWindow = Nothing
        Me.LabelEx6.Size = New System.Drawing.Size(166, 18)
        Me.LabelEx6.StopChangeEvent = True
        Me.LabelEx6.TabIndex = 7
        Me.LabelEx6.Text = "水平重なり許容 : "
        Me.LabelEx6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx6.TextIdent = "horizPermit"
        Me.LabelEx6.TransparentBackground = True
        Me.LabelEx6.UnitNo = -1
        '
        'valHorizPermit
        '
        Me.valHorizPermit.AdjustMode = FZ_CustomControl.ARRAYSTYLE.SELFDEFINITION
        Me.valHorizPermit.DataIdent = "horizPermit"
        Me.valHorizPermit.DataType = FZ_CustomControl.DATATYPE.Long
        Me.valHorizPermit.DecimalDigits = 0
        Me.valHorizPermit.Interval = 100
        Me.valHorizPermit.Location = New System.Drawing.Point(183, 165)
        Me.valHorizPermit.MaxValue = 99
        Me.valHorizPermit.MinValue = 0
        Me.valHorizPermit.Name = "valHorizPermit"
        Me.valHorizPermit.PushChange = 1.0R
        Me.valHorizPermit.PushMargin = 500
        Me.valHorizPermit.RefreshWindow = Nothing
        Me.valHorizPermit.Size = New System.Drawing.Size(160, 25)
        Me.valHorizPermit.StopChangeEvent = True
        Me.valHorizPermit.TabIndex = 6
        Me.valHorizPermit.Text = "ValueSetControl1"
        Me.valHorizPermit.TextIdent = ""
        Me.valHorizPermit.TransparentBackground = True
        Me.valHorizPermit.UnitNo = -1
        Me.valHorizPermit.Value = 0
        '
        'chkDicCandidate
        '
        Me.chkDicCandidate.DataIdent = "dicCandidate"
        Me.chkDicCandidate.DataType = FZ_CustomControl.DATATYPE.Long
        Me.chkDicCandidate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkDicCandidate.Location = New System.Drawing.Point(11, 240)
        Me.chkDicCandidate.Name = "chkDicCandidate"
        Me.chkDicCandidate.RefreshWindow = Nothing
        Me.chkDicCandidate.Size = New System.Drawing.Size(273, 22)
        Me.chkDicCandidate.TabIndex = 1
        Me.chkDicCandidate.Text = "辞書候補点使用"
        Me.chkDicCandidate.TextIdent = "DicCandidate"
        Me.chkDicCandidate.UnitNo = -1
        Me.chkDicCandidate.ValueOff = 0
        Me.chkDicCandidate.ValueOn = 1
        '
        'valRoughCandidate
        '
        Me.valRoughCandidate.AdjustMode = FZ_CustomControl.ARRAYSTYLE.SELFDEFINITION
        Me.valRoughCandidate.DataIdent = "roughCandidate"
        Me.valRoughCandidate.DataType = FZ_CustomControl.DATATYPE.Long
        Me.valRoughCandidate.DecimalDigits = 0
        Me.valRoughCandidate.Interval = 100
        Me.valRoughCandidate.Location = New System.Drawing.Point(203, 259)
        Me.valRoughCandidate.MaxValue = 100
        Me.valRoughCandidate.MinValue = 0
        Me.valRoughCandidate.Name = "valRoughCandidate"
        Me.valRoughCandidate.PushChange = 1.0R
        Me.valRoughCandidate.PushMargin = 500
        Me.valRoughCandidate.RefreshWindow = Nothing
        Me.valRoughCandidate.Size = New System.Drawing.Size(140, 25)
        Me.valRoughCandidate.StopChangeEvent = True
        Me.valRoughCandidate.TabIndex = 2
        Me.valRoughCandidate.Text = "ValueSetControl1"
        Me.valRoughCandidate.TextIdent = ""
        Me.valRoughCandidate.TransparentBackground = True
        Me.valRoughCandidate.UnitNo = -1
        Me.valRoughCandidate.Value = 0
        '
        'valDetailCandidate
        '
        Me.valDetailCandidate.AdjustMode = FZ_CustomControl.ARRAYSTYLE.SELFDEFINITION
        Me.valDetailCandidate.DataIdent = "detailCandidate"
        Me.valDetailCandidate.DataType = FZ_CustomControl.DATATYPE.Long
        Me.valDetailCandidate.DecimalDigits = 0
        Me.valDetailCandidate.Interval = 100
        Me.valDetailCandidate.Location = New System.Drawing.Point(203, 288)
        Me.valDetailCandidate.MaxValue = 100
        Me.valDetailCandidate.MinValue = 0
        Me.valDetailCandidate.Name = "valDetailCandidate"
        Me.valDetailCandidate.PushChange = 1.0R
        Me.valDetailCandidate.PushMargin = 500
        Me.valDetailCandidate.RefreshWindow = Nothing
        Me.valDetailCandidate.Size = New System.Drawing.Size(140, 25)
        Me.valDetailCandidate.StopChangeEvent = True
        Me.valDetailCandidate.TabIndex = 3
        Me.valDetailCandidate.Text = "ValueSetControl2"
        Me.valDetailCandidate.TextIdent = ""
        Me.valDetailCandidate.TransparentBackground = True
        Me.valDetailCandidate.UnitNo = -1
        Me.valDetailCandidate.Value = 0
        '
        'LabelEx10
        '
        Me.LabelEx10.DataIdent = ""
        Me.LabelEx10.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.LabelEx10.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx10.Location = New System.Drawing.Point(28, 291)
        Me.LabelEx10.Name = "LabelEx10"
        Me.LabelEx10.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx10.RefreshWindow = Nothing
        Me.LabelEx10.Size = New System.Drawing.Size(170, 18)
        Me.LabelEx10.StopChangeEvent = True
        Me.LabelEx10.TabIndex = 11
        Me.LabelEx10.Text = "詳細サーチ候補点レベル : "
        Me.LabelEx10.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx10.TextIdent = "DetailSerchLevel"
        Me.LabelEx10.TransparentBackground = True
        Me.LabelEx10.UnitNo = -1
        '
        'LabelEx9
        '
        Me.LabelEx9.DataIdent = ""
        Me.LabelEx9.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.LabelEx9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx9.Location = New System.Drawing.Point(28, 262)
        Me.LabelEx9.Name = "LabelEx9"
        Me.LabelEx9.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx9.RefreshWindow = Nothing
        Me.LabelEx9.Size = New System.Drawing.Size(161, 18)
        Me.LabelEx9.StopChangeEvent = True
        Me.LabelEx9.TabIndex = 10
        Me.LabelEx9.Text = "粗サーチ候補点レベル : "
        Me.LabelEx9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx9.TextIdent = "RoughSerchLevel"
        Me.LabelEx9.TransparentBackground = True
        Me.LabelEx9.UnitNo = -1
        '
        'TabPageOutput
        '
        Me.TabPageOutput.Controls.Add(Me.grpOutputChar)
        Me.TabPageOutput.Controls.Add(Me.grpOverallJudge)
        Me.TabPageOutput.Location = New System.Drawing.Point(4, 23)
        Me.TabPageOutput.Name = "TabPageOutput"
        Me.TabPageOutput.Size = New System.Drawing.Size(1016, 701)
        Me.TabPageOutput.TabIndex = 3
        Me.TabPageOutput.Text = "出力パラメータ"
        '
        'grpOutputChar
        '
        Me.grpOutputChar.Controls.Add(Me.LabelEx14)
        Me.grpOutputChar.Controls.Add(Me.rdoOutputDevice1)
        Me.grpOutputChar.Controls.Add(Me.rdoOutputDevice0)
        Me.grpOutputChar.Controls.Add(Me.chkOutputFlag)
        Me.grpOutputChar.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpOutputChar.FrameWidth = 2
        Me.grpOutputChar.Location = New System.Drawing.Point(13, 95)
        Me.grpOutputChar.Name = "grpOutputChar"
        Me.grpOutputChar.Size = New System.Drawing.Size(353, 124)
        Me.grpOutputChar.TabIndex = 0
        Me.grpOutputChar.TextIdent = "OutputString"
        Me.grpOutputChar.TitleColor = System.Drawing.Color.Black
        Me.grpOutputChar.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpOutputChar.TitleText = "文字出力"
        Me.grpOutputChar.TransparentBackground = False
        '
        'LabelEx14
        '
        Me.LabelEx14.DataIdent = ""
        Me.LabelEx14.DataType = FZ_CustomControl.DATATYPE.[String]
        Me.LabelEx14.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx14.Location = New System.Drawing.Point(16, 67)
        Me.LabelEx14.Name = "LabelEx14"
        Me.LabelEx14.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx14.RefreshWindow = Nothing
        Me.LabelEx14.Size = New System.Drawing.Size(156, 18)
        Me.LabelEx14.StopChangeEvent = True
        Me.LabelEx14.TabIndex = 9
        Me.LabelEx14.Text = "出力先  : "
        Me.LabelEx14.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx14.TextIdent = "OutputDevice"
        Me.LabelEx14.TransparentBackground = True
        Me.LabelEx14.UnitNo = -1
        '
        'rdoOutputDevice1
        '
        Me.rdoOutputDevice1.DataIdent = "outputDevice"
        Me.rdoOutputDevice1.DataType = FZ_CustomControl.DATATYPE.Long
        Me.rdoOutputDevice1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoOutputDevice1.Location = New System.Drawing.Point(202, 88)
        Me.rdoOutputDevice1.Name = "rdoOutputDevice1"
        Me.rdoOutputDevice1.RefreshWindow = Nothing
        Me.rdoOutputDevice1.Size = New System.Drawing.Size(115, 21)
        Me.rdoOutputDevice1.TabIndex = 4
        Me.rdoOutputDevice1.Text = "イーサネット"
        Me.rdoOutputDevice1.TextIdent = "DEV_LAN"
        Me.rdoOutputDevice1.TransparentBackground = True
        Me.rdoOutputDevice1.UnitNo = -1
        Me.rdoOutputDevice1.Value = 1
        '
        'rdoOutputDevice0
        '
        Me.rdoOutputDevice0.DataIdent = "outputDevice"
        Me.rdoOutputDevice0.DataType = FZ_CustomControl.DATATYPE.Long
        Me.rdoOutputDevice0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoOutputDevice0.Location = New System.Drawing.Point(57, 88)
        Me.rdoOutputDevice0.Name = "rdoOutputDevice0"
        Me.rdoOutputDevice0.RefreshWindow = Nothing
        Me.rdoOutputDevice0.Size = New System.Drawing.Size(236, 21)
        Me.rdoOutputDevice0.TabIndex = 3
        Me.rdoOutputDevice0.Text = "RS-232C/RS422"
        Me.rdoOutputDevice0.TextIdent = "DEV_SERI"
        Me.rdoOutputDevice0.TransparentBackground = True
        Me.rdoOutputDevice0.UnitNo = -1
        Me.rdoOutputDevice0.Value = 0
        '
        'chkOutputFlag
        '
        Me.chkOutputFlag.DataIdent = "outputFlag"
        Me.chkOutputFlag.DataType = FZ_CustomControl.DATATYPE.Long
        Me.chkOutputFlag.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkOutputFlag.Location = New System.Drawing.Point(16, 29)
        Me.chkOutputFlag.Name = "chkOutputFlag"
        Me.chkOutputFlag.RefreshWindow = Nothing
        Me.chkOutputFlag.Size = New System.Drawing.Size(156, 22)
        Me.chkOutputFlag.TabIndex = 1
        Me.chkOutputFlag.Text = "文字出力"
        Me.chkOutputFlag.TextIdent = "OutputString"
        Me.chkOutputFlag.UnitNo = -1
        Me.chkOutputFlag.ValueOff = 0
        Me.chkOutputFlag.ValueOn = 1
        '
        'grpOverallJudge
        '
        Me.grpOverallJudge.Controls.Add(Me.RadioButtonEx1)
        Me.grpOverallJudge.Controls.Add(Me.rdoOverallJudge0)
        Me.grpOverallJudge.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpOverallJudge.FrameWidth = 2
        Me.grpOverallJudge.Location = New System.Drawing.Point(13, 15)
        Me.grpOverallJudge.Name = "grpOverallJudge"
        Me.grpOverallJudge.Size = New System.Drawing.Size(353, 74)
        Me.grpOverallJudge.TabIndex = 1
        Me.grpOverallJudge.TextIdent = "OverAllJudge"
        Me.grpOverallJudge.TitleColor = System.Drawing.Color.Black
        Me.grpOverallJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpOverallJudge.TitleText = "総合判定反映"
        Me.grpOverallJudge.TransparentBackground = False
        '
        'RadioButtonEx1
        '
        Me.RadioButtonEx1.DataIdent = "overallJudge"
        Me.RadioButtonEx1.DataType = FZ_CustomControl.DATATYPE.Long
        Me.RadioButtonEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.RadioButtonEx1.Location = New System.Drawing.Point(199, 34)
        Me.RadioButtonEx1.Name = "RadioButtonEx1"
        Me.RadioButtonEx1.RefreshWindow = Nothing
        Me.RadioButtonEx1.Size = New System.Drawing.Size(115, 21)
        Me.RadioButtonEx1.TabIndex = 2
        Me.RadioButtonEx1.Text = "しない"
        Me.RadioButtonEx1.TextIdent = "DoNot"
        Me.RadioButtonEx1.TransparentBackground = True
        Me.RadioButtonEx1.UnitNo = -1
        Me.RadioButtonEx1.Value = 1
        '
        'rdoOverallJudge0
        '
        Me.rdoOverallJudge0.DataIdent = "overallJudge"
        Me.rdoOverallJudge0.DataType = FZ_CustomControl.DATATYPE.Long
        Me.rdoOverallJudge0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoOverallJudge0.Location = New System.Drawing.Point(15, 34)
        Me.rdoOverallJudge0.Name = "rdoOverallJudge0"
        Me.rdoOverallJudge0.RefreshWindow = Nothing
        Me.rdoOverallJudge0.Size = New System.Drawing.Size(115, 21)
        Me.rdoOverallJudge0.TabIndex = 1
        Me.rdoOverallJudge0.Text = "する"
        Me.rdoOverallJudge0.TextIdent = "Do"
        Me.rdoOverallJudge0.TransparentBackground = True
        Me.rdoOverallJudge0.UnitNo = -1
        Me.rdoOverallJudge0.Value = 0
        '
        'imgMainToolStrip
        '
        Me.imgMainToolStrip.DataIdent = ""
        Me.imgMainToolStrip.DataType = FZ_CustomControl.DATATYPE.[String]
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
        Me.imgMainToolStrip.TabIndex = 4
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
        Me.tabMenuDic.ResumeLayout(False)
        Me.grpDicUnitSetting.ResumeLayout(False)
        Me.grpDicUnit.ResumeLayout(False)
        Me.tabMenuArea.ResumeLayout(False)
        Me.TabPagePara.ResumeLayout(False)
        Me.grpJudge.ResumeLayout(False)
        Me.grpMeasMode.ResumeLayout(False)
        Me.pnLDirect.ResumeLayout(False)
        Me.pnlMethod.ResumeLayout(False)
        Me.TabPageOutput.ResumeLayout(False)
        Me.grpOutputChar.ResumeLayout(False)
        Me.grpOverallJudge.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
End Class
