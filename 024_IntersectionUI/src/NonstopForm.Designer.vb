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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NonstopForm))
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.tsbNonstop = New FZ_CustomControl.TabSwitchButtons()
        Me.tcNonstop = New System.Windows.Forms.TabControl()
        Me.tabMenu0 = New System.Windows.Forms.TabPage()
        Me.grpJudge = New FZ_CustomControl.GroupPanel()
        Me.lblMeasLostPoint1 = New FZ_CustomControl.LabelEx()
        Me.lblLostPoint1 = New FZ_CustomControl.LabelEx()
        Me.limLostPoint1 = New FZ_CustomControl.LimitBox()
        Me.lblMeasLostPoint0 = New FZ_CustomControl.LabelEx()
        Me.lblLostPoint0 = New FZ_CustomControl.LabelEx()
        Me.limLostPoint0 = New FZ_CustomControl.LimitBox()
        Me.lblMeasCrossAngle = New FZ_CustomControl.LabelEx()
        Me.lblCrossAngle = New FZ_CustomControl.LabelEx()
        Me.limCrossAngle = New FZ_CustomControl.LimitBox()
        Me.lblMeasCrossY = New FZ_CustomControl.LabelEx()
        Me.lblCrossY = New FZ_CustomControl.LabelEx()
        Me.limCrossY = New FZ_CustomControl.LimitBox()
        Me.lblMeasCrossX = New FZ_CustomControl.LabelEx()
        Me.lblCrossX = New FZ_CustomControl.LabelEx()
        Me.limCrossX = New FZ_CustomControl.LimitBox()
        Me.tcNonstop.SuspendLayout()
        Me.tabMenu0.SuspendLayout()
        Me.grpJudge.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.BIT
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
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.BIT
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
        Me.grpJudge.Controls.Add(Me.lblMeasLostPoint1)
        Me.grpJudge.Controls.Add(Me.lblLostPoint1)
        Me.grpJudge.Controls.Add(Me.limLostPoint1)
        Me.grpJudge.Controls.Add(Me.lblMeasLostPoint0)
        Me.grpJudge.Controls.Add(Me.lblLostPoint0)
        Me.grpJudge.Controls.Add(Me.limLostPoint0)
        Me.grpJudge.Controls.Add(Me.lblMeasCrossAngle)
        Me.grpJudge.Controls.Add(Me.lblCrossAngle)
        Me.grpJudge.Controls.Add(Me.limCrossAngle)
        Me.grpJudge.Controls.Add(Me.lblMeasCrossY)
        Me.grpJudge.Controls.Add(Me.lblCrossY)
        Me.grpJudge.Controls.Add(Me.limCrossY)
        Me.grpJudge.Controls.Add(Me.lblMeasCrossX)
        Me.grpJudge.Controls.Add(Me.lblCrossX)
        Me.grpJudge.Controls.Add(Me.limCrossX)
        Me.grpJudge.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudge.FrameWidth = 2
        Me.grpJudge.Location = New System.Drawing.Point(3, 8)
        Me.grpJudge.Name = "grpJudge"
        Me.grpJudge.Size = New System.Drawing.Size(386, 290)
        Me.grpJudge.TextIdent = ""
        Me.grpJudge.TitleColor = System.Drawing.Color.Black
        Me.grpJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpJudge.TitleText = ""
        Me.grpJudge.TransparentBackground = False
        '
        'lblMeasLostPoint1
        '
        Me.lblMeasLostPoint1.DataIdent = ""
        Me.lblMeasLostPoint1.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblMeasLostPoint1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasLostPoint1.Location = New System.Drawing.Point(200, 225)
        Me.lblMeasLostPoint1.Name = "lblMeasLostPoint1"
        Me.lblMeasLostPoint1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasLostPoint1.RefreshWindow = Nothing
        Me.lblMeasLostPoint1.Size = New System.Drawing.Size(120, 17)
        Me.lblMeasLostPoint1.StopChangeEvent = True
        Me.lblMeasLostPoint1.TabIndex = 47
        Me.lblMeasLostPoint1.Text = "0"
        Me.lblMeasLostPoint1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasLostPoint1.TextIdent = ""
        Me.lblMeasLostPoint1.TransparentBackground = True
        Me.lblMeasLostPoint1.UnitNo = -1
        '
        'lblLostPoint1
        '
        Me.lblLostPoint1.DataIdent = ""
        Me.lblLostPoint1.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblLostPoint1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblLostPoint1.Location = New System.Drawing.Point(13, 225)
        Me.lblLostPoint1.Name = "lblLostPoint1"
        Me.lblLostPoint1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLostPoint1.RefreshWindow = Nothing
        Me.lblLostPoint1.Size = New System.Drawing.Size(175, 17)
        Me.lblLostPoint1.StopChangeEvent = True
        Me.lblLostPoint1.TabIndex = 46
        Me.lblLostPoint1.Text = "非検出点数(直線1) : "
        Me.lblLostPoint1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLostPoint1.TextIdent = "LostPoint1"
        Me.lblLostPoint1.TransparentBackground = True
        Me.lblLostPoint1.UnitNo = -1
        '
        'limLostPoint1
        '
        Me.limLostPoint1.ArrayMode = FZ_CustomControl.ARRAYSTYLE.LINEAR
        Me.limLostPoint1.DataIdent = ""
        Me.limLostPoint1.DataIdentLow = "lowerLostPoint1"
        Me.limLostPoint1.DataIdentUpp = "upperLostPoint1"
        Me.limLostPoint1.DataType = FZ_CustomControl.DATATYPE.DINT
        Me.limLostPoint1.DecimalDigits = 0
        Me.limLostPoint1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limLostPoint1.Location = New System.Drawing.Point(135, 245)
        Me.limLostPoint1.LowValue = 0.0R
        Me.limLostPoint1.MaxValue = 4000.0R
        Me.limLostPoint1.MinValue = 0.0R
        Me.limLostPoint1.Name = "limLostPoint1"
        Me.limLostPoint1.RefreshWindow = Nothing
        Me.limLostPoint1.Size = New System.Drawing.Size(235, 20)
        Me.limLostPoint1.StopChangeEvent = True
        Me.limLostPoint1.TabIndex = 45
        Me.limLostPoint1.Text = "LimitBox11"
        Me.limLostPoint1.TextIdent = ""
        Me.limLostPoint1.TransparentBackground = True
        Me.limLostPoint1.UnitNo = -1
        Me.limLostPoint1.UppValue = 4000.0R
        '
        'lblMeasLostPoint0
        '
        Me.lblMeasLostPoint0.DataIdent = ""
        Me.lblMeasLostPoint0.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblMeasLostPoint0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasLostPoint0.Location = New System.Drawing.Point(200, 175)
        Me.lblMeasLostPoint0.Name = "lblMeasLostPoint0"
        Me.lblMeasLostPoint0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasLostPoint0.RefreshWindow = Nothing
        Me.lblMeasLostPoint0.Size = New System.Drawing.Size(120, 17)
        Me.lblMeasLostPoint0.StopChangeEvent = True
        Me.lblMeasLostPoint0.TabIndex = 44
        Me.lblMeasLostPoint0.Text = "0"
        Me.lblMeasLostPoint0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasLostPoint0.TextIdent = ""
        Me.lblMeasLostPoint0.TransparentBackground = True
        Me.lblMeasLostPoint0.UnitNo = -1
        '
        'lblLostPoint0
        '
        Me.lblLostPoint0.DataIdent = ""
        Me.lblLostPoint0.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblLostPoint0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblLostPoint0.Location = New System.Drawing.Point(13, 175)
        Me.lblLostPoint0.Name = "lblLostPoint0"
        Me.lblLostPoint0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLostPoint0.RefreshWindow = Nothing
        Me.lblLostPoint0.Size = New System.Drawing.Size(175, 17)
        Me.lblLostPoint0.StopChangeEvent = True
        Me.lblLostPoint0.TabIndex = 43
        Me.lblLostPoint0.Text = "非検出点数(直線0) : "
        Me.lblLostPoint0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLostPoint0.TextIdent = "LostPoint0"
        Me.lblLostPoint0.TransparentBackground = True
        Me.lblLostPoint0.UnitNo = -1
        '
        'limLostPoint0
        '
        Me.limLostPoint0.ArrayMode = FZ_CustomControl.ARRAYSTYLE.LINEAR
        Me.limLostPoint0.DataIdent = ""
        Me.limLostPoint0.DataIdentLow = "lowerLostPoint0"
        Me.limLostPoint0.DataIdentUpp = "upperLostPoint0"
        Me.limLostPoint0.DataType = FZ_CustomControl.DATATYPE.DINT
        Me.limLostPoint0.DecimalDigits = 0
        Me.limLostPoint0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limLostPoint0.Location = New System.Drawing.Point(135, 195)
        Me.limLostPoint0.LowValue = 0.0R
        Me.limLostPoint0.MaxValue = 4000.0R
        Me.limLostPoint0.MinValue = 0.0R
        Me.limLostPoint0.Name = "limLostPoint0"
        Me.limLostPoint0.RefreshWindow = Nothing
        Me.limLostPoint0.Size = New System.Drawing.Size(235, 20)
        Me.limLostPoint0.StopChangeEvent = True
        Me.limLostPoint0.TabIndex = 42
        Me.limLostPoint0.Text = "LimitBox9"
        Me.limLostPoint0.TextIdent = ""
        Me.limLostPoint0.TransparentBackground = True
        Me.limLostPoint0.UnitNo = -1
        Me.limLostPoint0.UppValue = 4000.0R
        '
        'lblMeasCrossAngle
        '
        Me.lblMeasCrossAngle.DataIdent = ""
        Me.lblMeasCrossAngle.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblMeasCrossAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasCrossAngle.Location = New System.Drawing.Point(200, 125)
        Me.lblMeasCrossAngle.Name = "lblMeasCrossAngle"
        Me.lblMeasCrossAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasCrossAngle.RefreshWindow = Nothing
        Me.lblMeasCrossAngle.Size = New System.Drawing.Size(120, 17)
        Me.lblMeasCrossAngle.StopChangeEvent = True
        Me.lblMeasCrossAngle.TabIndex = 41
        Me.lblMeasCrossAngle.Text = "0"
        Me.lblMeasCrossAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasCrossAngle.TextIdent = ""
        Me.lblMeasCrossAngle.TransparentBackground = True
        Me.lblMeasCrossAngle.UnitNo = -1
        '
        'lblCrossAngle
        '
        Me.lblCrossAngle.DataIdent = ""
        Me.lblCrossAngle.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblCrossAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCrossAngle.Location = New System.Drawing.Point(13, 125)
        Me.lblCrossAngle.Name = "lblCrossAngle"
        Me.lblCrossAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCrossAngle.RefreshWindow = Nothing
        Me.lblCrossAngle.Size = New System.Drawing.Size(175, 17)
        Me.lblCrossAngle.StopChangeEvent = True
        Me.lblCrossAngle.TabIndex = 40
        Me.lblCrossAngle.Text = "なす角 : "
        Me.lblCrossAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCrossAngle.TextIdent = "CrossAngle"
        Me.lblCrossAngle.TransparentBackground = True
        Me.lblCrossAngle.UnitNo = -1
        '
        'limCrossAngle
        '
        Me.limCrossAngle.ArrayMode = FZ_CustomControl.ARRAYSTYLE.LINEAR
        Me.limCrossAngle.DataIdent = ""
        Me.limCrossAngle.DataIdentLow = "lowerCrossAngle"
        Me.limCrossAngle.DataIdentUpp = "upperCrossAngle"
        Me.limCrossAngle.DataType = FZ_CustomControl.DATATYPE.DINT
        Me.limCrossAngle.DecimalDigits = 4
        Me.limCrossAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limCrossAngle.Location = New System.Drawing.Point(135, 145)
        Me.limCrossAngle.LowValue = 0.0R
        Me.limCrossAngle.MaxValue = 180.0R
        Me.limCrossAngle.MinValue = 0.0R
        Me.limCrossAngle.Name = "limCrossAngle"
        Me.limCrossAngle.RefreshWindow = Nothing
        Me.limCrossAngle.Size = New System.Drawing.Size(235, 20)
        Me.limCrossAngle.StopChangeEvent = True
        Me.limCrossAngle.TabIndex = 39
        Me.limCrossAngle.Text = "LimitBox10"
        Me.limCrossAngle.TextIdent = ""
        Me.limCrossAngle.TransparentBackground = True
        Me.limCrossAngle.UnitNo = -1
        Me.limCrossAngle.UppValue = 180.0R
        '
        'lblMeasCrossY
        '
        Me.lblMeasCrossY.DataIdent = ""
        Me.lblMeasCrossY.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblMeasCrossY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasCrossY.Location = New System.Drawing.Point(200, 75)
        Me.lblMeasCrossY.Name = "lblMeasCrossY"
        Me.lblMeasCrossY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasCrossY.RefreshWindow = Nothing
        Me.lblMeasCrossY.Size = New System.Drawing.Size(120, 17)
        Me.lblMeasCrossY.StopChangeEvent = True
        Me.lblMeasCrossY.TabIndex = 38
        Me.lblMeasCrossY.Text = "0"
        Me.lblMeasCrossY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasCrossY.TextIdent = ""
        Me.lblMeasCrossY.TransparentBackground = True
        Me.lblMeasCrossY.UnitNo = -1
        '
        'lblCrossY
        '
        Me.lblCrossY.DataIdent = ""
        Me.lblCrossY.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblCrossY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCrossY.Location = New System.Drawing.Point(13, 75)
        Me.lblCrossY.Name = "lblCrossY"
        Me.lblCrossY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCrossY.RefreshWindow = Nothing
        Me.lblCrossY.Size = New System.Drawing.Size(175, 17)
        Me.lblCrossY.StopChangeEvent = True
        Me.lblCrossY.TabIndex = 37
        Me.lblCrossY.Text = "交点座標Y : "
        Me.lblCrossY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCrossY.TextIdent = "CrossPosY"
        Me.lblCrossY.TransparentBackground = True
        Me.lblCrossY.UnitNo = -1
        '
        'limCrossY
        '
        Me.limCrossY.ArrayMode = FZ_CustomControl.ARRAYSTYLE.LINEAR
        Me.limCrossY.DataIdent = ""
        Me.limCrossY.DataIdentLow = "lowerCrossPointY"
        Me.limCrossY.DataIdentUpp = "upperCrossPointY"
        Me.limCrossY.DataType = FZ_CustomControl.DATATYPE.DINT
        Me.limCrossY.DecimalDigits = 4
        Me.limCrossY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limCrossY.Location = New System.Drawing.Point(135, 95)
        Me.limCrossY.LowValue = -99999.999R
        Me.limCrossY.MaxValue = 99999.9999R
        Me.limCrossY.MinValue = -99999.9999R
        Me.limCrossY.Name = "limCrossY"
        Me.limCrossY.RefreshWindow = Nothing
        Me.limCrossY.Size = New System.Drawing.Size(235, 20)
        Me.limCrossY.StopChangeEvent = True
        Me.limCrossY.TabIndex = 36
        Me.limCrossY.Text = "LimitBox2"
        Me.limCrossY.TextIdent = ""
        Me.limCrossY.TransparentBackground = True
        Me.limCrossY.UnitNo = -1
        Me.limCrossY.UppValue = 99999.9999R
        '
        'lblMeasCrossX
        '
        Me.lblMeasCrossX.DataIdent = ""
        Me.lblMeasCrossX.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblMeasCrossX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasCrossX.Location = New System.Drawing.Point(200, 25)
        Me.lblMeasCrossX.Name = "lblMeasCrossX"
        Me.lblMeasCrossX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasCrossX.RefreshWindow = Nothing
        Me.lblMeasCrossX.Size = New System.Drawing.Size(120, 17)
        Me.lblMeasCrossX.StopChangeEvent = True
        Me.lblMeasCrossX.TabIndex = 35
        Me.lblMeasCrossX.Text = "0"
        Me.lblMeasCrossX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasCrossX.TextIdent = ""
        Me.lblMeasCrossX.TransparentBackground = True
        Me.lblMeasCrossX.UnitNo = -1
        '
        'lblCrossX
        '
        Me.lblCrossX.DataIdent = ""
        Me.lblCrossX.DataType = FZ_CustomControl.DATATYPE.BIT
        Me.lblCrossX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCrossX.Location = New System.Drawing.Point(13, 25)
        Me.lblCrossX.Name = "lblCrossX"
        Me.lblCrossX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCrossX.RefreshWindow = Nothing
        Me.lblCrossX.Size = New System.Drawing.Size(175, 17)
        Me.lblCrossX.StopChangeEvent = True
        Me.lblCrossX.TabIndex = 34
        Me.lblCrossX.Text = "交点座標X : "
        Me.lblCrossX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCrossX.TextIdent = "CrossPosX"
        Me.lblCrossX.TransparentBackground = True
        Me.lblCrossX.UnitNo = -1
        '
        'limCrossX
        '
        Me.limCrossX.ArrayMode = FZ_CustomControl.ARRAYSTYLE.LINEAR
        Me.limCrossX.DataIdent = ""
        Me.limCrossX.DataIdentLow = "lowerCrossPointX"
        Me.limCrossX.DataIdentUpp = "upperCrossPointX"
        Me.limCrossX.DataType = FZ_CustomControl.DATATYPE.DINT
        Me.limCrossX.DecimalDigits = 4
        Me.limCrossX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limCrossX.Location = New System.Drawing.Point(135, 45)
        Me.limCrossX.LowValue = -99999.999R
        Me.limCrossX.MaxValue = 99999.9999R
        Me.limCrossX.MinValue = -99999.9999R
        Me.limCrossX.Name = "limCrossX"
        Me.limCrossX.RefreshWindow = Nothing
        Me.limCrossX.Size = New System.Drawing.Size(235, 20)
        Me.limCrossX.StopChangeEvent = True
        Me.limCrossX.TabIndex = 33
        Me.limCrossX.Text = "LimitBox1"
        Me.limCrossX.TextIdent = ""
        Me.limCrossX.TransparentBackground = True
        Me.limCrossX.UnitNo = -1
        Me.limCrossX.UppValue = 99999.9999R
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
    Friend WithEvents lblMeasLostPoint1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblLostPoint1 As FZ_CustomControl.LabelEx
    Friend WithEvents limLostPoint1 As FZ_CustomControl.LimitBox
    Friend WithEvents lblMeasLostPoint0 As FZ_CustomControl.LabelEx
    Friend WithEvents lblLostPoint0 As FZ_CustomControl.LabelEx
    Friend WithEvents limLostPoint0 As FZ_CustomControl.LimitBox
    Friend WithEvents lblMeasCrossAngle As FZ_CustomControl.LabelEx
    Friend WithEvents lblCrossAngle As FZ_CustomControl.LabelEx
    Friend WithEvents limCrossAngle As FZ_CustomControl.LimitBox
    Friend WithEvents lblMeasCrossY As FZ_CustomControl.LabelEx
    Friend WithEvents lblCrossY As FZ_CustomControl.LabelEx
    Friend WithEvents limCrossY As FZ_CustomControl.LimitBox
    Friend WithEvents lblMeasCrossX As FZ_CustomControl.LabelEx
    Friend WithEvents lblCrossX As FZ_CustomControl.LabelEx
    Friend WithEvents limCrossX As FZ_CustomControl.LimitBox
End Class
