<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NonstopForm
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NonstopForm))
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.tsbNonstop = New FZ_CustomControl.TabSwitchButtons
        Me.tcNonstop = New System.Windows.Forms.TabControl
        Me.tabMenu1 = New System.Windows.Forms.TabPage
        Me.GroupPanel1 = New FZ_CustomControl.GroupPanel
        Me.lbxJudgeV5 = New FZ_CustomControl.LimitBox
        Me.lbxJudgeV6 = New FZ_CustomControl.LimitBox
        Me.lbxJudgeV7 = New FZ_CustomControl.LimitBox
        Me.lbxJudgeV8 = New FZ_CustomControl.LimitBox
        Me.lbxJudgeV1 = New FZ_CustomControl.LimitBox
        Me.lbxJudgeV2 = New FZ_CustomControl.LimitBox
        Me.lbxJudgeV3 = New FZ_CustomControl.LimitBox
        Me.lbxJudgeV4 = New FZ_CustomControl.LimitBox
        Me.lblJudgeCondition5 = New FZ_CustomControl.LabelEx
        Me.lblJudgeCondition8 = New FZ_CustomControl.LabelEx
        Me.lblJudgeCondition7 = New FZ_CustomControl.LabelEx
        Me.lblJudgeCondition6 = New FZ_CustomControl.LabelEx
        Me.lblJudgeCondition1 = New FZ_CustomControl.LabelEx
        Me.lblJudgeCondition4 = New FZ_CustomControl.LabelEx
        Me.lblJudgeCondition3 = New FZ_CustomControl.LabelEx
        Me.lblJudgeCondition2 = New FZ_CustomControl.LabelEx
        Me.lblFeat3 = New FZ_CustomControl.LabelEx
        Me.lblFeat2 = New FZ_CustomControl.LabelEx
        Me.lblFeat1 = New FZ_CustomControl.LabelEx
        Me.lblFeat0 = New FZ_CustomControl.LabelEx
        Me.lblFeat7 = New FZ_CustomControl.LabelEx
        Me.lblFeat = New FZ_CustomControl.LabelEx
        Me.lblFeat6 = New FZ_CustomControl.LabelEx
        Me.lblFeat4 = New FZ_CustomControl.LabelEx
        Me.lblJudgeNum5 = New FZ_CustomControl.LabelEx
        Me.lblJudgeNum6 = New FZ_CustomControl.LabelEx
        Me.lblJudgeNum8 = New FZ_CustomControl.LabelEx
        Me.lblJudgeNum7 = New FZ_CustomControl.LabelEx
        Me.lblJudgeNum1 = New FZ_CustomControl.LabelEx
        Me.lblJudgeNum2 = New FZ_CustomControl.LabelEx
        Me.lblJudgeNum4 = New FZ_CustomControl.LabelEx
        Me.lblJudgeNum3 = New FZ_CustomControl.LabelEx
        Me.tcNonstop.SuspendLayout()
        Me.tabMenu1.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.UseVisualStyleBackColor
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.DONOTHING
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(320, 491)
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
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.UseVisualStyleBackColor
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.DONOTHING
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(406, 491)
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
        Me.tsbNonstop.Location = New System.Drawing.Point(0, 0)
        Me.tsbNonstop.Name = "tsbNonstop"
        Me.tsbNonstop.Size = New System.Drawing.Size(400, 40)
        Me.tsbNonstop.TabControl = Nothing
        Me.tsbNonstop.TabIndex = 2
        '
        'tcNonstop
        '
        Me.tcNonstop.Controls.Add(Me.tabMenu1)
        Me.tcNonstop.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tcNonstop.Location = New System.Drawing.Point(0, 16)
        Me.tcNonstop.Name = "tcNonstop"
        Me.tcNonstop.SelectedIndex = 0
        Me.tcNonstop.Size = New System.Drawing.Size(496, 560)
        Me.tcNonstop.TabIndex = 3
        '
        'tabMenu1
        '
        Me.tabMenu1.Controls.Add(Me.GroupPanel1)
        Me.tabMenu1.Controls.Add(Me.btnOK)
        Me.tabMenu1.Controls.Add(Me.btnCancel)
        Me.tabMenu1.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu1.Name = "tabMenu1"
        Me.tabMenu1.Size = New System.Drawing.Size(488, 533)
        Me.tabMenu1.TabIndex = 0
        Me.tabMenu1.Text = "判定条件"
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Controls.Add(Me.lbxJudgeV5)
        Me.GroupPanel1.Controls.Add(Me.lbxJudgeV6)
        Me.GroupPanel1.Controls.Add(Me.lbxJudgeV7)
        Me.GroupPanel1.Controls.Add(Me.lbxJudgeV8)
        Me.GroupPanel1.Controls.Add(Me.lbxJudgeV1)
        Me.GroupPanel1.Controls.Add(Me.lbxJudgeV2)
        Me.GroupPanel1.Controls.Add(Me.lbxJudgeV3)
        Me.GroupPanel1.Controls.Add(Me.lbxJudgeV4)
        Me.GroupPanel1.Controls.Add(Me.lblJudgeCondition5)
        Me.GroupPanel1.Controls.Add(Me.lblJudgeCondition8)
        Me.GroupPanel1.Controls.Add(Me.lblJudgeCondition7)
        Me.GroupPanel1.Controls.Add(Me.lblJudgeCondition6)
        Me.GroupPanel1.Controls.Add(Me.lblJudgeCondition1)
        Me.GroupPanel1.Controls.Add(Me.lblJudgeCondition4)
        Me.GroupPanel1.Controls.Add(Me.lblJudgeCondition3)
        Me.GroupPanel1.Controls.Add(Me.lblJudgeCondition2)
        Me.GroupPanel1.Controls.Add(Me.lblFeat3)
        Me.GroupPanel1.Controls.Add(Me.lblFeat2)
        Me.GroupPanel1.Controls.Add(Me.lblFeat1)
        Me.GroupPanel1.Controls.Add(Me.lblFeat0)
        Me.GroupPanel1.Controls.Add(Me.lblFeat7)
        Me.GroupPanel1.Controls.Add(Me.lblFeat)
        Me.GroupPanel1.Controls.Add(Me.lblFeat6)
        Me.GroupPanel1.Controls.Add(Me.lblFeat4)
        Me.GroupPanel1.Controls.Add(Me.lblJudgeNum5)
        Me.GroupPanel1.Controls.Add(Me.lblJudgeNum6)
        Me.GroupPanel1.Controls.Add(Me.lblJudgeNum8)
        Me.GroupPanel1.Controls.Add(Me.lblJudgeNum7)
        Me.GroupPanel1.Controls.Add(Me.lblJudgeNum1)
        Me.GroupPanel1.Controls.Add(Me.lblJudgeNum2)
        Me.GroupPanel1.Controls.Add(Me.lblJudgeNum4)
        Me.GroupPanel1.Controls.Add(Me.lblJudgeNum3)
        Me.GroupPanel1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel1.FrameWidth = 2
        Me.GroupPanel1.Location = New System.Drawing.Point(3, 8)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(485, 438)
        Me.GroupPanel1.TabIndex = 0
        Me.GroupPanel1.TextIdent = ""
        Me.GroupPanel1.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.GroupPanel1.TitleText = ""
        Me.GroupPanel1.TransparentBackground = False
        '
        'lbxJudgeV5
        '
        Me.lbxJudgeV5.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Unit
        Me.lbxJudgeV5.DataIdent = ""
        Me.lbxJudgeV5.DataIdentLow = "lowerFeat4"
        Me.lbxJudgeV5.DataIdentUpp = "upperFeat4"
        Me.lbxJudgeV5.DataType = FZ_CustomControl.DATATYPE.DIGITAL
        Me.lbxJudgeV5.DecimalDigits = 4
        Me.lbxJudgeV5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lbxJudgeV5.Location = New System.Drawing.Point(184, 241)
        Me.lbxJudgeV5.LowValue = -9999999.999
        Me.lbxJudgeV5.MaxValue = 999999999.9999
        Me.lbxJudgeV5.MinValue = -999999999.9999
        Me.lbxJudgeV5.Name = "lbxJudgeV5"
        Me.lbxJudgeV5.RefreshWindow = Nothing
        Me.lbxJudgeV5.Size = New System.Drawing.Size(280, 20)
        Me.lbxJudgeV5.StopChangeEvent = True
        Me.lbxJudgeV5.TabIndex = 34
        Me.lbxJudgeV5.Text = "LimitBox1"
        Me.lbxJudgeV5.TextIdent = ""
        Me.lbxJudgeV5.TransparentBackground = True
        Me.lbxJudgeV5.UnitNo = -1
        Me.lbxJudgeV5.UppValue = 999999999.9999
        '
        'lbxJudgeV6
        '
        Me.lbxJudgeV6.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Unit
        Me.lbxJudgeV6.DataIdent = ""
        Me.lbxJudgeV6.DataIdentLow = "lowerFeat5"
        Me.lbxJudgeV6.DataIdentUpp = "upperFeat5"
        Me.lbxJudgeV6.DataType = FZ_CustomControl.DATATYPE.DIGITAL
        Me.lbxJudgeV6.DecimalDigits = 4
        Me.lbxJudgeV6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lbxJudgeV6.Location = New System.Drawing.Point(184, 293)
        Me.lbxJudgeV6.LowValue = -9999999.999
        Me.lbxJudgeV6.MaxValue = 999999999.9999
        Me.lbxJudgeV6.MinValue = -999999999.9999
        Me.lbxJudgeV6.Name = "lbxJudgeV6"
        Me.lbxJudgeV6.RefreshWindow = Nothing
        Me.lbxJudgeV6.Size = New System.Drawing.Size(280, 20)
        Me.lbxJudgeV6.StopChangeEvent = True
        Me.lbxJudgeV6.TabIndex = 25
        Me.lbxJudgeV6.Text = "LimitBox1"
        Me.lbxJudgeV6.TextIdent = ""
        Me.lbxJudgeV6.TransparentBackground = True
        Me.lbxJudgeV6.UnitNo = -1
        Me.lbxJudgeV6.UppValue = 999999999.9999
        '
        'lbxJudgeV7
        '
        Me.lbxJudgeV7.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Unit
        Me.lbxJudgeV7.DataIdent = ""
        Me.lbxJudgeV7.DataIdentLow = "lowerFeat6"
        Me.lbxJudgeV7.DataIdentUpp = "upperFeat6"
        Me.lbxJudgeV7.DataType = FZ_CustomControl.DATATYPE.DIGITAL
        Me.lbxJudgeV7.DecimalDigits = 4
        Me.lbxJudgeV7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lbxJudgeV7.Location = New System.Drawing.Point(184, 346)
        Me.lbxJudgeV7.LowValue = -9999999.999
        Me.lbxJudgeV7.MaxValue = 999999999.9999
        Me.lbxJudgeV7.MinValue = -999999999.9999
        Me.lbxJudgeV7.Name = "lbxJudgeV7"
        Me.lbxJudgeV7.RefreshWindow = Nothing
        Me.lbxJudgeV7.Size = New System.Drawing.Size(280, 20)
        Me.lbxJudgeV7.StopChangeEvent = True
        Me.lbxJudgeV7.TabIndex = 28
        Me.lbxJudgeV7.Text = "LimitBox1"
        Me.lbxJudgeV7.TextIdent = ""
        Me.lbxJudgeV7.TransparentBackground = True
        Me.lbxJudgeV7.UnitNo = -1
        Me.lbxJudgeV7.UppValue = 999999999.9999
        '
        'lbxJudgeV8
        '
        Me.lbxJudgeV8.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Unit
        Me.lbxJudgeV8.DataIdent = ""
        Me.lbxJudgeV8.DataIdentLow = "lowerFeat7"
        Me.lbxJudgeV8.DataIdentUpp = "upperFeat7"
        Me.lbxJudgeV8.DataType = FZ_CustomControl.DATATYPE.DIGITAL
        Me.lbxJudgeV8.DecimalDigits = 4
        Me.lbxJudgeV8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lbxJudgeV8.Location = New System.Drawing.Point(184, 399)
        Me.lbxJudgeV8.LowValue = -9999999.999
        Me.lbxJudgeV8.MaxValue = 999999999.9999
        Me.lbxJudgeV8.MinValue = -999999999.9999
        Me.lbxJudgeV8.Name = "lbxJudgeV8"
        Me.lbxJudgeV8.RefreshWindow = Nothing
        Me.lbxJudgeV8.Size = New System.Drawing.Size(280, 20)
        Me.lbxJudgeV8.StopChangeEvent = True
        Me.lbxJudgeV8.TabIndex = 31
        Me.lbxJudgeV8.Text = "LimitBox2"
        Me.lbxJudgeV8.TextIdent = ""
        Me.lbxJudgeV8.TransparentBackground = True
        Me.lbxJudgeV8.UnitNo = -1
        Me.lbxJudgeV8.UppValue = 999999999.9999
        '
        'lbxJudgeV1
        '
        Me.lbxJudgeV1.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Unit
        Me.lbxJudgeV1.DataIdent = ""
        Me.lbxJudgeV1.DataIdentLow = "lowerFeat0"
        Me.lbxJudgeV1.DataIdentUpp = "upperFeat0"
        Me.lbxJudgeV1.DataType = FZ_CustomControl.DATATYPE.DIGITAL
        Me.lbxJudgeV1.DecimalDigits = 4
        Me.lbxJudgeV1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lbxJudgeV1.Location = New System.Drawing.Point(184, 30)
        Me.lbxJudgeV1.LowValue = -9999999.999
        Me.lbxJudgeV1.MaxValue = 999999999.9999
        Me.lbxJudgeV1.MinValue = -999999999.9999
        Me.lbxJudgeV1.Name = "lbxJudgeV1"
        Me.lbxJudgeV1.RefreshWindow = Nothing
        Me.lbxJudgeV1.Size = New System.Drawing.Size(280, 20)
        Me.lbxJudgeV1.StopChangeEvent = True
        Me.lbxJudgeV1.TabIndex = 22
        Me.lbxJudgeV1.Text = "LimitBox1"
        Me.lbxJudgeV1.TextIdent = ""
        Me.lbxJudgeV1.TransparentBackground = True
        Me.lbxJudgeV1.UnitNo = -1
        Me.lbxJudgeV1.UppValue = 999999999.9999
        '
        'lbxJudgeV2
        '
        Me.lbxJudgeV2.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Unit
        Me.lbxJudgeV2.DataIdent = ""
        Me.lbxJudgeV2.DataIdentLow = "lowerFeat1"
        Me.lbxJudgeV2.DataIdentUpp = "upperFeat1"
        Me.lbxJudgeV2.DataType = FZ_CustomControl.DATATYPE.DIGITAL
        Me.lbxJudgeV2.DecimalDigits = 4
        Me.lbxJudgeV2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lbxJudgeV2.Location = New System.Drawing.Point(184, 82)
        Me.lbxJudgeV2.LowValue = -9999999.999
        Me.lbxJudgeV2.MaxValue = 999999999.9999
        Me.lbxJudgeV2.MinValue = -999999999.9999
        Me.lbxJudgeV2.Name = "lbxJudgeV2"
        Me.lbxJudgeV2.RefreshWindow = Nothing
        Me.lbxJudgeV2.Size = New System.Drawing.Size(280, 20)
        Me.lbxJudgeV2.StopChangeEvent = True
        Me.lbxJudgeV2.TabIndex = 13
        Me.lbxJudgeV2.Text = "LimitBox1"
        Me.lbxJudgeV2.TextIdent = ""
        Me.lbxJudgeV2.TransparentBackground = True
        Me.lbxJudgeV2.UnitNo = -1
        Me.lbxJudgeV2.UppValue = 999999999.9999
        '
        'lbxJudgeV3
        '
        Me.lbxJudgeV3.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Unit
        Me.lbxJudgeV3.DataIdent = ""
        Me.lbxJudgeV3.DataIdentLow = "lowerFeat2"
        Me.lbxJudgeV3.DataIdentUpp = "upperFeat2"
        Me.lbxJudgeV3.DataType = FZ_CustomControl.DATATYPE.DIGITAL
        Me.lbxJudgeV3.DecimalDigits = 4
        Me.lbxJudgeV3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lbxJudgeV3.Location = New System.Drawing.Point(184, 135)
        Me.lbxJudgeV3.LowValue = -9999999.999
        Me.lbxJudgeV3.MaxValue = 999999999.9999
        Me.lbxJudgeV3.MinValue = -999999999.9999
        Me.lbxJudgeV3.Name = "lbxJudgeV3"
        Me.lbxJudgeV3.RefreshWindow = Nothing
        Me.lbxJudgeV3.Size = New System.Drawing.Size(280, 20)
        Me.lbxJudgeV3.StopChangeEvent = True
        Me.lbxJudgeV3.TabIndex = 16
        Me.lbxJudgeV3.Text = "LimitBox1"
        Me.lbxJudgeV3.TextIdent = ""
        Me.lbxJudgeV3.TransparentBackground = True
        Me.lbxJudgeV3.UnitNo = -1
        Me.lbxJudgeV3.UppValue = 999999999.9999
        '
        'lbxJudgeV4
        '
        Me.lbxJudgeV4.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Unit
        Me.lbxJudgeV4.DataIdent = ""
        Me.lbxJudgeV4.DataIdentLow = "lowerFeat3"
        Me.lbxJudgeV4.DataIdentUpp = "upperFeat3"
        Me.lbxJudgeV4.DataType = FZ_CustomControl.DATATYPE.DIGITAL
        Me.lbxJudgeV4.DecimalDigits = 4
        Me.lbxJudgeV4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lbxJudgeV4.Location = New System.Drawing.Point(184, 188)
        Me.lbxJudgeV4.LowValue = -9999999.999
        Me.lbxJudgeV4.MaxValue = 999999999.9999
        Me.lbxJudgeV4.MinValue = -999999999.9999
        Me.lbxJudgeV4.Name = "lbxJudgeV4"
        Me.lbxJudgeV4.RefreshWindow = Nothing
        Me.lbxJudgeV4.Size = New System.Drawing.Size(280, 20)
        Me.lbxJudgeV4.StopChangeEvent = True
        Me.lbxJudgeV4.TabIndex = 19
        Me.lbxJudgeV4.Text = "LimitBox2"
        Me.lbxJudgeV4.TextIdent = ""
        Me.lbxJudgeV4.TransparentBackground = True
        Me.lbxJudgeV4.UnitNo = -1
        Me.lbxJudgeV4.UppValue = 999999999.9999
        '
        'lblJudgeCondition5
        '
        Me.lblJudgeCondition5.DataIdent = ""
        Me.lblJudgeCondition5.DataType = FZ_CustomControl.DATATYPE.DONOTHING
        Me.lblJudgeCondition5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeCondition5.Location = New System.Drawing.Point(21, 224)
        Me.lblJudgeCondition5.Name = "lblJudgeCondition5"
        Me.lblJudgeCondition5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeCondition5.RefreshWindow = Nothing
        Me.lblJudgeCondition5.Size = New System.Drawing.Size(267, 21)
        Me.lblJudgeCondition5.StopChangeEvent = True
        Me.lblJudgeCondition5.TabIndex = 33
        Me.lblJudgeCondition5.Text = "lblJudgeCondition5"
        Me.lblJudgeCondition5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeCondition5.TextIdent = ""
        Me.lblJudgeCondition5.TransparentBackground = True
        Me.lblJudgeCondition5.UnitNo = -1
        '
        'lblJudgeCondition8
        '
        Me.lblJudgeCondition8.DataIdent = ""
        Me.lblJudgeCondition8.DataType = FZ_CustomControl.DATATYPE.DONOTHING
        Me.lblJudgeCondition8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeCondition8.Location = New System.Drawing.Point(21, 381)
        Me.lblJudgeCondition8.Name = "lblJudgeCondition8"
        Me.lblJudgeCondition8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeCondition8.RefreshWindow = Nothing
        Me.lblJudgeCondition8.Size = New System.Drawing.Size(267, 21)
        Me.lblJudgeCondition8.StopChangeEvent = True
        Me.lblJudgeCondition8.TabIndex = 30
        Me.lblJudgeCondition8.Text = "lblJudgeCondition8"
        Me.lblJudgeCondition8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeCondition8.TextIdent = ""
        Me.lblJudgeCondition8.TransparentBackground = True
        Me.lblJudgeCondition8.UnitNo = -1
        '
        'lblJudgeCondition7
        '
        Me.lblJudgeCondition7.DataIdent = ""
        Me.lblJudgeCondition7.DataType = FZ_CustomControl.DATATYPE.DONOTHING
        Me.lblJudgeCondition7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeCondition7.Location = New System.Drawing.Point(21, 328)
        Me.lblJudgeCondition7.Name = "lblJudgeCondition7"
        Me.lblJudgeCondition7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeCondition7.RefreshWindow = Nothing
        Me.lblJudgeCondition7.Size = New System.Drawing.Size(267, 21)
        Me.lblJudgeCondition7.StopChangeEvent = True
        Me.lblJudgeCondition7.TabIndex = 27
        Me.lblJudgeCondition7.Text = "lblJudgeCondition7"
        Me.lblJudgeCondition7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeCondition7.TextIdent = ""
        Me.lblJudgeCondition7.TransparentBackground = True
        Me.lblJudgeCondition7.UnitNo = -1
        '
        'lblJudgeCondition6
        '
        Me.lblJudgeCondition6.DataIdent = ""
        Me.lblJudgeCondition6.DataType = FZ_CustomControl.DATATYPE.DONOTHING
        Me.lblJudgeCondition6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeCondition6.Location = New System.Drawing.Point(21, 276)
        Me.lblJudgeCondition6.Name = "lblJudgeCondition6"
        Me.lblJudgeCondition6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeCondition6.RefreshWindow = Nothing
        Me.lblJudgeCondition6.Size = New System.Drawing.Size(267, 21)
        Me.lblJudgeCondition6.StopChangeEvent = True
        Me.lblJudgeCondition6.TabIndex = 24
        Me.lblJudgeCondition6.Text = "lblJudgeCondition5"
        Me.lblJudgeCondition6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeCondition6.TextIdent = ""
        Me.lblJudgeCondition6.TransparentBackground = True
        Me.lblJudgeCondition6.UnitNo = -1
        '
        'lblJudgeCondition1
        '
        Me.lblJudgeCondition1.DataIdent = ""
        Me.lblJudgeCondition1.DataType = FZ_CustomControl.DATATYPE.DONOTHING
        Me.lblJudgeCondition1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeCondition1.Location = New System.Drawing.Point(21, 13)
        Me.lblJudgeCondition1.Name = "lblJudgeCondition1"
        Me.lblJudgeCondition1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeCondition1.RefreshWindow = Nothing
        Me.lblJudgeCondition1.Size = New System.Drawing.Size(267, 21)
        Me.lblJudgeCondition1.StopChangeEvent = True
        Me.lblJudgeCondition1.TabIndex = 21
        Me.lblJudgeCondition1.Text = "lblJudgeCondition1"
        Me.lblJudgeCondition1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeCondition1.TextIdent = ""
        Me.lblJudgeCondition1.TransparentBackground = True
        Me.lblJudgeCondition1.UnitNo = -1
        '
        'lblJudgeCondition4
        '
        Me.lblJudgeCondition4.DataIdent = ""
        Me.lblJudgeCondition4.DataType = FZ_CustomControl.DATATYPE.DONOTHING
        Me.lblJudgeCondition4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeCondition4.Location = New System.Drawing.Point(21, 170)
        Me.lblJudgeCondition4.Name = "lblJudgeCondition4"
        Me.lblJudgeCondition4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeCondition4.RefreshWindow = Nothing
        Me.lblJudgeCondition4.Size = New System.Drawing.Size(267, 21)
        Me.lblJudgeCondition4.StopChangeEvent = True
        Me.lblJudgeCondition4.TabIndex = 18
        Me.lblJudgeCondition4.Text = "lblJudgeCondition4"
        Me.lblJudgeCondition4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeCondition4.TextIdent = ""
        Me.lblJudgeCondition4.TransparentBackground = True
        Me.lblJudgeCondition4.UnitNo = -1
        '
        'lblJudgeCondition3
        '
        Me.lblJudgeCondition3.DataIdent = ""
        Me.lblJudgeCondition3.DataType = FZ_CustomControl.DATATYPE.DONOTHING
        Me.lblJudgeCondition3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeCondition3.Location = New System.Drawing.Point(21, 117)
        Me.lblJudgeCondition3.Name = "lblJudgeCondition3"
        Me.lblJudgeCondition3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeCondition3.RefreshWindow = Nothing
        Me.lblJudgeCondition3.Size = New System.Drawing.Size(267, 21)
        Me.lblJudgeCondition3.StopChangeEvent = True
        Me.lblJudgeCondition3.TabIndex = 15
        Me.lblJudgeCondition3.Text = "lblJudgeCondition3"
        Me.lblJudgeCondition3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeCondition3.TextIdent = ""
        Me.lblJudgeCondition3.TransparentBackground = True
        Me.lblJudgeCondition3.UnitNo = -1
        '
        'lblJudgeCondition2
        '
        Me.lblJudgeCondition2.DataIdent = ""
        Me.lblJudgeCondition2.DataType = FZ_CustomControl.DATATYPE.DONOTHING
        Me.lblJudgeCondition2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeCondition2.Location = New System.Drawing.Point(21, 65)
        Me.lblJudgeCondition2.Name = "lblJudgeCondition2"
        Me.lblJudgeCondition2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeCondition2.RefreshWindow = Nothing
        Me.lblJudgeCondition2.Size = New System.Drawing.Size(267, 21)
        Me.lblJudgeCondition2.StopChangeEvent = True
        Me.lblJudgeCondition2.TabIndex = 12
        Me.lblJudgeCondition2.Text = "lblJudgeCondition1"
        Me.lblJudgeCondition2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeCondition2.TextIdent = ""
        Me.lblJudgeCondition2.TransparentBackground = True
        Me.lblJudgeCondition2.UnitNo = -1
        '
        'lblFeat3
        '
        Me.lblFeat3.DataIdent = ""
        Me.lblFeat3.DataType = FZ_CustomControl.DATATYPE.DONOTHING
        Me.lblFeat3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFeat3.Location = New System.Drawing.Point(5, 170)
        Me.lblFeat3.Name = "lblFeat3"
        Me.lblFeat3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFeat3.RefreshWindow = Nothing
        Me.lblFeat3.Size = New System.Drawing.Size(23, 18)
        Me.lblFeat3.StopChangeEvent = True
        Me.lblFeat3.TabIndex = 71
        Me.lblFeat3.Text = "3."
        Me.lblFeat3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFeat3.TextIdent = "Number3"
        Me.lblFeat3.TransparentBackground = True
        Me.lblFeat3.UnitNo = -1
        '
        'lblFeat2
        '
        Me.lblFeat2.DataIdent = ""
        Me.lblFeat2.DataType = FZ_CustomControl.DATATYPE.DONOTHING
        Me.lblFeat2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFeat2.Location = New System.Drawing.Point(5, 117)
        Me.lblFeat2.Name = "lblFeat2"
        Me.lblFeat2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFeat2.RefreshWindow = Nothing
        Me.lblFeat2.Size = New System.Drawing.Size(23, 18)
        Me.lblFeat2.StopChangeEvent = True
        Me.lblFeat2.TabIndex = 70
        Me.lblFeat2.Text = "2."
        Me.lblFeat2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFeat2.TextIdent = "Number2"
        Me.lblFeat2.TransparentBackground = True
        Me.lblFeat2.UnitNo = -1
        '
        'lblFeat1
        '
        Me.lblFeat1.DataIdent = ""
        Me.lblFeat1.DataType = FZ_CustomControl.DATATYPE.DONOTHING
        Me.lblFeat1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFeat1.Location = New System.Drawing.Point(5, 65)
        Me.lblFeat1.Name = "lblFeat1"
        Me.lblFeat1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFeat1.RefreshWindow = Nothing
        Me.lblFeat1.Size = New System.Drawing.Size(23, 18)
        Me.lblFeat1.StopChangeEvent = True
        Me.lblFeat1.TabIndex = 69
        Me.lblFeat1.Text = "1."
        Me.lblFeat1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFeat1.TextIdent = "Number1"
        Me.lblFeat1.TransparentBackground = True
        Me.lblFeat1.UnitNo = -1
        '
        'lblFeat0
        '
        Me.lblFeat0.DataIdent = ""
        Me.lblFeat0.DataType = FZ_CustomControl.DATATYPE.DONOTHING
        Me.lblFeat0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFeat0.Location = New System.Drawing.Point(5, 13)
        Me.lblFeat0.Name = "lblFeat0"
        Me.lblFeat0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFeat0.RefreshWindow = Nothing
        Me.lblFeat0.Size = New System.Drawing.Size(23, 18)
        Me.lblFeat0.StopChangeEvent = True
        Me.lblFeat0.TabIndex = 68
        Me.lblFeat0.Text = "0."
        Me.lblFeat0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFeat0.TextIdent = "Number0"
        Me.lblFeat0.TransparentBackground = True
        Me.lblFeat0.UnitNo = -1
        '
        'lblFeat7
        '
        Me.lblFeat7.DataIdent = ""
        Me.lblFeat7.DataType = FZ_CustomControl.DATATYPE.DONOTHING
        Me.lblFeat7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFeat7.Location = New System.Drawing.Point(5, 381)
        Me.lblFeat7.Name = "lblFeat7"
        Me.lblFeat7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFeat7.RefreshWindow = Nothing
        Me.lblFeat7.Size = New System.Drawing.Size(23, 18)
        Me.lblFeat7.StopChangeEvent = True
        Me.lblFeat7.TabIndex = 67
        Me.lblFeat7.Text = "7."
        Me.lblFeat7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFeat7.TextIdent = "Number7"
        Me.lblFeat7.TransparentBackground = True
        Me.lblFeat7.UnitNo = -1
        '
        'lblFeat
        '
        Me.lblFeat.DataIdent = ""
        Me.lblFeat.DataType = FZ_CustomControl.DATATYPE.DONOTHING
        Me.lblFeat.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFeat.Location = New System.Drawing.Point(5, 328)
        Me.lblFeat.Name = "lblFeat"
        Me.lblFeat.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFeat.RefreshWindow = Nothing
        Me.lblFeat.Size = New System.Drawing.Size(23, 18)
        Me.lblFeat.StopChangeEvent = True
        Me.lblFeat.TabIndex = 66
        Me.lblFeat.Text = "6."
        Me.lblFeat.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFeat.TextIdent = "Number6"
        Me.lblFeat.TransparentBackground = True
        Me.lblFeat.UnitNo = -1
        '
        'lblFeat6
        '
        Me.lblFeat6.DataIdent = ""
        Me.lblFeat6.DataType = FZ_CustomControl.DATATYPE.DONOTHING
        Me.lblFeat6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFeat6.Location = New System.Drawing.Point(5, 276)
        Me.lblFeat6.Name = "lblFeat6"
        Me.lblFeat6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFeat6.RefreshWindow = Nothing
        Me.lblFeat6.Size = New System.Drawing.Size(23, 18)
        Me.lblFeat6.StopChangeEvent = True
        Me.lblFeat6.TabIndex = 65
        Me.lblFeat6.Text = "5."
        Me.lblFeat6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFeat6.TextIdent = "Number5"
        Me.lblFeat6.TransparentBackground = True
        Me.lblFeat6.UnitNo = -1
        '
        'lblFeat4
        '
        Me.lblFeat4.DataIdent = ""
        Me.lblFeat4.DataType = FZ_CustomControl.DATATYPE.DONOTHING
        Me.lblFeat4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFeat4.Location = New System.Drawing.Point(5, 224)
        Me.lblFeat4.Name = "lblFeat4"
        Me.lblFeat4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFeat4.RefreshWindow = Nothing
        Me.lblFeat4.Size = New System.Drawing.Size(23, 18)
        Me.lblFeat4.StopChangeEvent = True
        Me.lblFeat4.TabIndex = 64
        Me.lblFeat4.Text = "4."
        Me.lblFeat4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFeat4.TextIdent = "Number4"
        Me.lblFeat4.TransparentBackground = True
        Me.lblFeat4.UnitNo = -1
        '
        'lblJudgeNum5
        '
        Me.lblJudgeNum5.DataIdent = ""
        Me.lblJudgeNum5.DataType = FZ_CustomControl.DATATYPE.DONOTHING
        Me.lblJudgeNum5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeNum5.Location = New System.Drawing.Point(296, 224)
        Me.lblJudgeNum5.Name = "lblJudgeNum5"
        Me.lblJudgeNum5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeNum5.RefreshWindow = Nothing
        Me.lblJudgeNum5.Size = New System.Drawing.Size(157, 21)
        Me.lblJudgeNum5.StopChangeEvent = True
        Me.lblJudgeNum5.TabIndex = 35
        Me.lblJudgeNum5.Text = "0"
        Me.lblJudgeNum5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeNum5.TextIdent = ""
        Me.lblJudgeNum5.TransparentBackground = True
        Me.lblJudgeNum5.UnitNo = -1
        '
        'lblJudgeNum6
        '
        Me.lblJudgeNum6.DataIdent = ""
        Me.lblJudgeNum6.DataType = FZ_CustomControl.DATATYPE.DONOTHING
        Me.lblJudgeNum6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeNum6.Location = New System.Drawing.Point(296, 276)
        Me.lblJudgeNum6.Name = "lblJudgeNum6"
        Me.lblJudgeNum6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeNum6.RefreshWindow = Nothing
        Me.lblJudgeNum6.Size = New System.Drawing.Size(157, 21)
        Me.lblJudgeNum6.StopChangeEvent = True
        Me.lblJudgeNum6.TabIndex = 26
        Me.lblJudgeNum6.Text = "0"
        Me.lblJudgeNum6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeNum6.TextIdent = ""
        Me.lblJudgeNum6.TransparentBackground = True
        Me.lblJudgeNum6.UnitNo = -1
        '
        'lblJudgeNum8
        '
        Me.lblJudgeNum8.DataIdent = ""
        Me.lblJudgeNum8.DataType = FZ_CustomControl.DATATYPE.DONOTHING
        Me.lblJudgeNum8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeNum8.Location = New System.Drawing.Point(296, 381)
        Me.lblJudgeNum8.Name = "lblJudgeNum8"
        Me.lblJudgeNum8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeNum8.RefreshWindow = Nothing
        Me.lblJudgeNum8.Size = New System.Drawing.Size(157, 21)
        Me.lblJudgeNum8.StopChangeEvent = True
        Me.lblJudgeNum8.TabIndex = 32
        Me.lblJudgeNum8.Text = "0"
        Me.lblJudgeNum8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeNum8.TextIdent = ""
        Me.lblJudgeNum8.TransparentBackground = True
        Me.lblJudgeNum8.UnitNo = -1
        '
        'lblJudgeNum7
        '
        Me.lblJudgeNum7.DataIdent = ""
        Me.lblJudgeNum7.DataType = FZ_CustomControl.DATATYPE.DONOTHING
        Me.lblJudgeNum7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeNum7.Location = New System.Drawing.Point(296, 328)
        Me.lblJudgeNum7.Name = "lblJudgeNum7"
        Me.lblJudgeNum7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeNum7.RefreshWindow = Nothing
        Me.lblJudgeNum7.Size = New System.Drawing.Size(157, 21)
        Me.lblJudgeNum7.StopChangeEvent = True
        Me.lblJudgeNum7.TabIndex = 29
        Me.lblJudgeNum7.Text = "0"
        Me.lblJudgeNum7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeNum7.TextIdent = ""
        Me.lblJudgeNum7.TransparentBackground = True
        Me.lblJudgeNum7.UnitNo = -1
        '
        'lblJudgeNum1
        '
        Me.lblJudgeNum1.DataIdent = ""
        Me.lblJudgeNum1.DataType = FZ_CustomControl.DATATYPE.DONOTHING
        Me.lblJudgeNum1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeNum1.Location = New System.Drawing.Point(296, 13)
        Me.lblJudgeNum1.Name = "lblJudgeNum1"
        Me.lblJudgeNum1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeNum1.RefreshWindow = Nothing
        Me.lblJudgeNum1.Size = New System.Drawing.Size(157, 21)
        Me.lblJudgeNum1.StopChangeEvent = True
        Me.lblJudgeNum1.TabIndex = 23
        Me.lblJudgeNum1.Text = "0"
        Me.lblJudgeNum1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeNum1.TextIdent = ""
        Me.lblJudgeNum1.TransparentBackground = True
        Me.lblJudgeNum1.UnitNo = -1
        '
        'lblJudgeNum2
        '
        Me.lblJudgeNum2.DataIdent = ""
        Me.lblJudgeNum2.DataType = FZ_CustomControl.DATATYPE.DONOTHING
        Me.lblJudgeNum2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeNum2.Location = New System.Drawing.Point(296, 65)
        Me.lblJudgeNum2.Name = "lblJudgeNum2"
        Me.lblJudgeNum2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeNum2.RefreshWindow = Nothing
        Me.lblJudgeNum2.Size = New System.Drawing.Size(157, 21)
        Me.lblJudgeNum2.StopChangeEvent = True
        Me.lblJudgeNum2.TabIndex = 14
        Me.lblJudgeNum2.Text = "0"
        Me.lblJudgeNum2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeNum2.TextIdent = ""
        Me.lblJudgeNum2.TransparentBackground = True
        Me.lblJudgeNum2.UnitNo = -1
        '
        'lblJudgeNum4
        '
        Me.lblJudgeNum4.DataIdent = ""
        Me.lblJudgeNum4.DataType = FZ_CustomControl.DATATYPE.DONOTHING
        Me.lblJudgeNum4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeNum4.Location = New System.Drawing.Point(296, 170)
        Me.lblJudgeNum4.Name = "lblJudgeNum4"
        Me.lblJudgeNum4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeNum4.RefreshWindow = Nothing
        Me.lblJudgeNum4.Size = New System.Drawing.Size(157, 21)
        Me.lblJudgeNum4.StopChangeEvent = True
        Me.lblJudgeNum4.TabIndex = 20
        Me.lblJudgeNum4.Text = "0"
        Me.lblJudgeNum4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeNum4.TextIdent = ""
        Me.lblJudgeNum4.TransparentBackground = True
        Me.lblJudgeNum4.UnitNo = -1
        '
        'lblJudgeNum3
        '
        Me.lblJudgeNum3.DataIdent = ""
        Me.lblJudgeNum3.DataType = FZ_CustomControl.DATATYPE.DONOTHING
        Me.lblJudgeNum3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeNum3.Location = New System.Drawing.Point(296, 117)
        Me.lblJudgeNum3.Name = "lblJudgeNum3"
        Me.lblJudgeNum3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeNum3.RefreshWindow = Nothing
        Me.lblJudgeNum3.Size = New System.Drawing.Size(157, 21)
        Me.lblJudgeNum3.StopChangeEvent = True
        Me.lblJudgeNum3.TabIndex = 17
        Me.lblJudgeNum3.Text = "0"
        Me.lblJudgeNum3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeNum3.TextIdent = ""
        Me.lblJudgeNum3.TransparentBackground = True
        Me.lblJudgeNum3.UnitNo = -1
        '
        'NonstopForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(495, 575)
        Me.ControlBox = False
        Me.Controls.Add(Me.tcNonstop)
        Me.Controls.Add(Me.tsbNonstop)
        Me.Name = "NonstopForm"
        Me.tcNonstop.ResumeLayout(False)
        Me.tabMenu1.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents tsbNonstop As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNonstop As System.Windows.Forms.TabControl
    Friend WithEvents tabMenu1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupPanel1 As FZ_CustomControl.GroupPanel
    Friend WithEvents lbxJudgeV5 As FZ_CustomControl.LimitBox
    Friend WithEvents lbxJudgeV6 As FZ_CustomControl.LimitBox
    Friend WithEvents lbxJudgeV7 As FZ_CustomControl.LimitBox
    Friend WithEvents lbxJudgeV8 As FZ_CustomControl.LimitBox
    Friend WithEvents lbxJudgeV1 As FZ_CustomControl.LimitBox
    Friend WithEvents lbxJudgeV2 As FZ_CustomControl.LimitBox
    Friend WithEvents lbxJudgeV3 As FZ_CustomControl.LimitBox
    Friend WithEvents lbxJudgeV4 As FZ_CustomControl.LimitBox
    Friend WithEvents lblJudgeCondition5 As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeCondition8 As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeCondition7 As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeCondition6 As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeCondition1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeCondition4 As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeCondition3 As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeCondition2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblFeat3 As FZ_CustomControl.LabelEx
    Friend WithEvents lblFeat2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblFeat1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblFeat0 As FZ_CustomControl.LabelEx
    Friend WithEvents lblFeat7 As FZ_CustomControl.LabelEx
    Friend WithEvents lblFeat As FZ_CustomControl.LabelEx
    Friend WithEvents lblFeat6 As FZ_CustomControl.LabelEx
    Friend WithEvents lblFeat4 As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeNum5 As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeNum6 As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeNum8 As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeNum7 As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeNum1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeNum2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeNum4 As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeNum3 As FZ_CustomControl.LabelEx
End Class
