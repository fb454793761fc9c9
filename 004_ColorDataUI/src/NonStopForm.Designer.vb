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
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.tsbNonstop = New FZ_CustomControl.TabSwitchButtons
        Me.tcNonstop = New System.Windows.Forms.TabControl
        Me.tabMenu1 = New System.Windows.Forms.TabPage
        Me.GroupPanel2 = New FZ_CustomControl.GroupPanel
        Me.numUpperH = New FZ_CustomControl.NumericBox
        Me.numLowerH = New FZ_CustomControl.NumericBox
        Me.LabelEx1 = New FZ_CustomControl.LabelEx
        Me.lmbAverageV = New FZ_CustomControl.LimitBox
        Me.lmbAverageS = New FZ_CustomControl.LimitBox
        Me.lblVValue = New FZ_CustomControl.LabelEx
        Me.lblHValue = New FZ_CustomControl.LabelEx
        Me.lblSValue = New FZ_CustomControl.LabelEx
        Me.lblJudgeNumH = New FZ_CustomControl.LabelEx
        Me.lblJudgeNumS = New FZ_CustomControl.LabelEx
        Me.lblJudgeNumV = New FZ_CustomControl.LabelEx
        Me.GroupPanel1 = New FZ_CustomControl.GroupPanel
        Me.limColorVal = New FZ_CustomControl.LimitBox
        Me.lblColorVal = New FZ_CustomControl.LabelEx
        Me.limAveColor = New FZ_CustomControl.LimitBox
        Me.lblAverage = New FZ_CustomControl.LabelEx
        Me.lblColor = New FZ_CustomControl.LabelEx
        Me.lblAverageColor = New FZ_CustomControl.LabelEx
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.grpJudgeCondMono = New FZ_CustomControl.GroupPanel
        Me.limDiffDev = New FZ_CustomControl.LimitBox
        Me.lblDiffDev = New FZ_CustomControl.LabelEx
        Me.limAveDiff = New FZ_CustomControl.LimitBox
        Me.lblDiffAve = New FZ_CustomControl.LabelEx
        Me.lblDiffDevTitle = New FZ_CustomControl.LabelEx
        Me.lblDiffAveTitle = New FZ_CustomControl.LabelEx
        Me.timNonstop = New System.Windows.Forms.Timer
        Me.tcNonstop.SuspendLayout()
        Me.tabMenu1.SuspendLayout()
        Me.GroupPanel2.SuspendLayout()
        Me.GroupPanel1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.grpJudgeCondMono.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.NON
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(223, 491)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 0
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = "OK"
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.NON
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(309, 491)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 1
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = "Cancel"
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'tsbNonstop
        '
        Me.tsbNonstop.ButtonImageDisabled = CType(resources.GetObject("tsbNonstop.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNonstop.ButtonImageOFF = CType(resources.GetObject("tsbNonstop.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNonstop.ButtonImageON = CType(resources.GetObject("tsbNonstop.ButtonImageON"), System.Drawing.Image)
        Me.tsbNonstop.ButtonWidth = 120
        Me.tsbNonstop.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular)
        Me.tsbNonstop.Location = New System.Drawing.Point(0, 0)
        Me.tsbNonstop.Name = "tsbNonstop"
        Me.tsbNonstop.Size = New System.Drawing.Size(400, 40)
        Me.tsbNonstop.TabControl = Nothing
        Me.tsbNonstop.TabIndex = 2
        '
        'tcNonstop
        '
        Me.tcNonstop.Controls.Add(Me.tabMenu1)
        Me.tcNonstop.Controls.Add(Me.TabPage1)
        Me.tcNonstop.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tcNonstop.Location = New System.Drawing.Point(0, 16)
        Me.tcNonstop.Name = "tcNonstop"
        Me.tcNonstop.SelectedIndex = 0
        Me.tcNonstop.Size = New System.Drawing.Size(400, 560)
        Me.tcNonstop.TabIndex = 3
        '
        'tabMenu1
        '
        Me.tabMenu1.Controls.Add(Me.GroupPanel2)
        Me.tabMenu1.Controls.Add(Me.GroupPanel1)
        Me.tabMenu1.Controls.Add(Me.btnOK)
        Me.tabMenu1.Controls.Add(Me.btnCancel)
        Me.tabMenu1.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu1.Name = "tabMenu1"
        Me.tabMenu1.Size = New System.Drawing.Size(392, 533)
        Me.tabMenu1.Tag = "COLOR"
        Me.tabMenu1.Text = "判定条件"
        '
        'GroupPanel2
        '
        Me.GroupPanel2.Controls.Add(Me.numUpperH)
        Me.GroupPanel2.Controls.Add(Me.numLowerH)
        Me.GroupPanel2.Controls.Add(Me.LabelEx1)
        Me.GroupPanel2.Controls.Add(Me.lmbAverageV)
        Me.GroupPanel2.Controls.Add(Me.lmbAverageS)
        Me.GroupPanel2.Controls.Add(Me.lblVValue)
        Me.GroupPanel2.Controls.Add(Me.lblHValue)
        Me.GroupPanel2.Controls.Add(Me.lblSValue)
        Me.GroupPanel2.Controls.Add(Me.lblJudgeNumH)
        Me.GroupPanel2.Controls.Add(Me.lblJudgeNumS)
        Me.GroupPanel2.Controls.Add(Me.lblJudgeNumV)
        Me.GroupPanel2.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel2.FrameWidth = 2
        Me.GroupPanel2.Location = New System.Drawing.Point(3, 174)
        Me.GroupPanel2.Name = "GroupPanel2"
        Me.GroupPanel2.Size = New System.Drawing.Size(386, 250)
        Me.GroupPanel2.TextIdent = "HSVJudgeCond"
        Me.GroupPanel2.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GroupPanel2.TitleText = "HSV 判定条件"
        Me.GroupPanel2.TransparentBackground = False
        '
        'numUpperH
        '
        Me.numUpperH.BackColor = System.Drawing.SystemColors.Window
        Me.numUpperH.DataIdent = "upperH"
        Me.numUpperH.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.numUpperH.DecimalDigits = 0
        Me.numUpperH.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numUpperH.Location = New System.Drawing.Point(245, 47)
        Me.numUpperH.MaxValue = 359
        Me.numUpperH.Measurement = 0
        Me.numUpperH.MinValue = 0
        Me.numUpperH.Name = "numUpperH"
        Me.numUpperH.RefreshWindow = Nothing
        Me.numUpperH.Size = New System.Drawing.Size(95, 20)
        Me.numUpperH.StopChangeEvent = True
        Me.numUpperH.TabIndex = 41
        Me.numUpperH.TextIdent = ""
        Me.numUpperH.TransparentBackground = False
        Me.numUpperH.UnitNo = -1
        Me.numUpperH.Value = 0
        '
        'numLowerH
        '
        Me.numLowerH.BackColor = System.Drawing.SystemColors.Window
        Me.numLowerH.DataIdent = "lowerH"
        Me.numLowerH.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.numLowerH.DecimalDigits = 0
        Me.numLowerH.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numLowerH.Location = New System.Drawing.Point(140, 47)
        Me.numLowerH.MaxValue = 359
        Me.numLowerH.Measurement = 0
        Me.numLowerH.MinValue = 0
        Me.numLowerH.Name = "numLowerH"
        Me.numLowerH.RefreshWindow = Nothing
        Me.numLowerH.Size = New System.Drawing.Size(95, 20)
        Me.numLowerH.StopChangeEvent = True
        Me.numLowerH.TabIndex = 40
        Me.numLowerH.TextIdent = ""
        Me.numLowerH.TransparentBackground = False
        Me.numLowerH.UnitNo = -1
        Me.numLowerH.Value = 0
        '
        'LabelEx1
        '
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = FZ_CustomControl.DATATYPE.NON
        Me.LabelEx1.Location = New System.Drawing.Point(236, 48)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(10, 19)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 38
        Me.LabelEx1.Text = "-"
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = ""
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'lmbAverageV
        '
        Me.lmbAverageV.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.lmbAverageV.BackColor = System.Drawing.Color.White
        Me.lmbAverageV.DataIdent = ""
        Me.lmbAverageV.DataIdentLow = "lowerV"
        Me.lmbAverageV.DataIdentUpp = "upperV"
        Me.lmbAverageV.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.lmbAverageV.DecimalDigits = 0
        Me.lmbAverageV.Location = New System.Drawing.Point(140, 206)
        Me.lmbAverageV.LowValue = 0
        Me.lmbAverageV.MaxValue = 255
        Me.lmbAverageV.MinValue = 0
        Me.lmbAverageV.Name = "lmbAverageV"
        Me.lmbAverageV.RefreshWindow = Nothing
        Me.lmbAverageV.Size = New System.Drawing.Size(200, 20)
        Me.lmbAverageV.StopChangeEvent = True
        Me.lmbAverageV.TabIndex = 37
        Me.lmbAverageV.TextIdent = ""
        Me.lmbAverageV.TransparentBackground = True
        Me.lmbAverageV.UnitNo = -1
        Me.lmbAverageV.UppValue = 255
        '
        'lmbAverageS
        '
        Me.lmbAverageS.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.lmbAverageS.BackColor = System.Drawing.Color.White
        Me.lmbAverageS.DataIdent = ""
        Me.lmbAverageS.DataIdentLow = "lowerS"
        Me.lmbAverageS.DataIdentUpp = "upperS"
        Me.lmbAverageS.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.lmbAverageS.DecimalDigits = 0
        Me.lmbAverageS.Location = New System.Drawing.Point(140, 120)
        Me.lmbAverageS.LowValue = 0
        Me.lmbAverageS.MaxValue = 255
        Me.lmbAverageS.MinValue = 0
        Me.lmbAverageS.Name = "lmbAverageS"
        Me.lmbAverageS.RefreshWindow = Nothing
        Me.lmbAverageS.Size = New System.Drawing.Size(200, 20)
        Me.lmbAverageS.StopChangeEvent = True
        Me.lmbAverageS.TabIndex = 36
        Me.lmbAverageS.TextIdent = ""
        Me.lmbAverageS.TransparentBackground = True
        Me.lmbAverageS.UnitNo = -1
        Me.lmbAverageS.UppValue = 255
        '
        'lblVValue
        '
        Me.lblVValue.DataIdent = ""
        Me.lblVValue.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblVValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblVValue.Location = New System.Drawing.Point(18, 184)
        Me.lblVValue.Name = "lblVValue"
        Me.lblVValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblVValue.RefreshWindow = Nothing
        Me.lblVValue.Size = New System.Drawing.Size(99, 14)
        Me.lblVValue.StopChangeEvent = True
        Me.lblVValue.TabIndex = 34
        Me.lblVValue.Text = "Average V :"
        Me.lblVValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblVValue.TextIdent = "VValue"
        Me.lblVValue.TransparentBackground = True
        Me.lblVValue.UnitNo = -1
        '
        'lblHValue
        '
        Me.lblHValue.DataIdent = ""
        Me.lblHValue.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblHValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblHValue.Location = New System.Drawing.Point(18, 25)
        Me.lblHValue.Name = "lblHValue"
        Me.lblHValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblHValue.RefreshWindow = Nothing
        Me.lblHValue.Size = New System.Drawing.Size(99, 14)
        Me.lblHValue.StopChangeEvent = True
        Me.lblHValue.TabIndex = 30
        Me.lblHValue.Text = "Average H :"
        Me.lblHValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblHValue.TextIdent = "HValue"
        Me.lblHValue.TransparentBackground = True
        Me.lblHValue.UnitNo = -1
        '
        'lblSValue
        '
        Me.lblSValue.DataIdent = ""
        Me.lblSValue.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblSValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSValue.Location = New System.Drawing.Point(18, 98)
        Me.lblSValue.Name = "lblSValue"
        Me.lblSValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSValue.RefreshWindow = Nothing
        Me.lblSValue.Size = New System.Drawing.Size(99, 14)
        Me.lblSValue.StopChangeEvent = True
        Me.lblSValue.TabIndex = 33
        Me.lblSValue.Text = "Average S :"
        Me.lblSValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSValue.TextIdent = "SValue"
        Me.lblSValue.TransparentBackground = True
        Me.lblSValue.UnitNo = -1
        '
        'lblJudgeNumH
        '
        Me.lblJudgeNumH.DataIdent = ""
        Me.lblJudgeNumH.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblJudgeNumH.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblJudgeNumH.Location = New System.Drawing.Point(140, 25)
        Me.lblJudgeNumH.Name = "lblJudgeNumH"
        Me.lblJudgeNumH.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeNumH.RefreshWindow = Nothing
        Me.lblJudgeNumH.Size = New System.Drawing.Size(114, 16)
        Me.lblJudgeNumH.StopChangeEvent = True
        Me.lblJudgeNumH.TabIndex = 29
        Me.lblJudgeNumH.Text = "0"
        Me.lblJudgeNumH.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeNumH.TextIdent = ""
        Me.lblJudgeNumH.TransparentBackground = True
        Me.lblJudgeNumH.UnitNo = -1
        '
        'lblJudgeNumS
        '
        Me.lblJudgeNumS.DataIdent = ""
        Me.lblJudgeNumS.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblJudgeNumS.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblJudgeNumS.Location = New System.Drawing.Point(140, 98)
        Me.lblJudgeNumS.Name = "lblJudgeNumS"
        Me.lblJudgeNumS.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeNumS.RefreshWindow = Nothing
        Me.lblJudgeNumS.Size = New System.Drawing.Size(114, 16)
        Me.lblJudgeNumS.StopChangeEvent = True
        Me.lblJudgeNumS.TabIndex = 31
        Me.lblJudgeNumS.Text = "0"
        Me.lblJudgeNumS.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeNumS.TextIdent = ""
        Me.lblJudgeNumS.TransparentBackground = True
        Me.lblJudgeNumS.UnitNo = -1
        '
        'lblJudgeNumV
        '
        Me.lblJudgeNumV.DataIdent = ""
        Me.lblJudgeNumV.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblJudgeNumV.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblJudgeNumV.Location = New System.Drawing.Point(140, 184)
        Me.lblJudgeNumV.Name = "lblJudgeNumV"
        Me.lblJudgeNumV.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeNumV.RefreshWindow = Nothing
        Me.lblJudgeNumV.Size = New System.Drawing.Size(114, 16)
        Me.lblJudgeNumV.StopChangeEvent = True
        Me.lblJudgeNumV.TabIndex = 32
        Me.lblJudgeNumV.Text = "0"
        Me.lblJudgeNumV.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeNumV.TextIdent = ""
        Me.lblJudgeNumV.TransparentBackground = True
        Me.lblJudgeNumV.UnitNo = -1
        '
        'GroupPanel1
        '
        Me.GroupPanel1.Controls.Add(Me.limColorVal)
        Me.GroupPanel1.Controls.Add(Me.lblColorVal)
        Me.GroupPanel1.Controls.Add(Me.limAveColor)
        Me.GroupPanel1.Controls.Add(Me.lblAverage)
        Me.GroupPanel1.Controls.Add(Me.lblColor)
        Me.GroupPanel1.Controls.Add(Me.lblAverageColor)
        Me.GroupPanel1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel1.FrameWidth = 2
        Me.GroupPanel1.Location = New System.Drawing.Point(3, 8)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(386, 154)
        Me.GroupPanel1.TextIdent = "RGBJudgeCond"
        Me.GroupPanel1.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.GroupPanel1.TitleText = "RGB 判定条件"
        Me.GroupPanel1.TransparentBackground = False
        '
        'limColorVal
        '
        Me.limColorVal.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.limColorVal.BackColor = System.Drawing.SystemColors.Window
        Me.limColorVal.DataIdent = ""
        Me.limColorVal.DataIdentLow = "lowerDeviation"
        Me.limColorVal.DataIdentUpp = "upperDeviation"
        Me.limColorVal.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.limColorVal.DecimalDigits = 0
        Me.limColorVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limColorVal.Location = New System.Drawing.Point(140, 95)
        Me.limColorVal.LowValue = 0
        Me.limColorVal.MaxValue = 221
        Me.limColorVal.MinValue = 0
        Me.limColorVal.Name = "limColorVal"
        Me.limColorVal.RefreshWindow = Nothing
        Me.limColorVal.Size = New System.Drawing.Size(200, 20)
        Me.limColorVal.StopChangeEvent = True
        Me.limColorVal.TabIndex = 11
        Me.limColorVal.TextIdent = ""
        Me.limColorVal.TransparentBackground = True
        Me.limColorVal.UnitNo = -1
        Me.limColorVal.UppValue = 221
        '
        'lblColorVal
        '
        Me.lblColorVal.DataIdent = ""
        Me.lblColorVal.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblColorVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblColorVal.Location = New System.Drawing.Point(140, 74)
        Me.lblColorVal.Name = "lblColorVal"
        Me.lblColorVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblColorVal.RefreshWindow = Nothing
        Me.lblColorVal.Size = New System.Drawing.Size(113, 16)
        Me.lblColorVal.StopChangeEvent = True
        Me.lblColorVal.TabIndex = 10
        Me.lblColorVal.Text = "999.99"
        Me.lblColorVal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblColorVal.TextIdent = ""
        Me.lblColorVal.TransparentBackground = True
        Me.lblColorVal.UnitNo = -1
        '
        'limAveColor
        '
        Me.limAveColor.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.limAveColor.BackColor = System.Drawing.SystemColors.Window
        Me.limAveColor.DataIdent = ""
        Me.limAveColor.DataIdentLow = "lowerDifference"
        Me.limAveColor.DataIdentUpp = "upperDifference"
        Me.limAveColor.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.limAveColor.DecimalDigits = 0
        Me.limAveColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limAveColor.Location = New System.Drawing.Point(140, 47)
        Me.limAveColor.LowValue = 0
        Me.limAveColor.MaxValue = 442
        Me.limAveColor.MinValue = 0
        Me.limAveColor.Name = "limAveColor"
        Me.limAveColor.RefreshWindow = Nothing
        Me.limAveColor.Size = New System.Drawing.Size(200, 20)
        Me.limAveColor.StopChangeEvent = True
        Me.limAveColor.TabIndex = 9
        Me.limAveColor.TextIdent = ""
        Me.limAveColor.TransparentBackground = True
        Me.limAveColor.UnitNo = -1
        Me.limAveColor.UppValue = 442
        '
        'lblAverage
        '
        Me.lblAverage.DataIdent = ""
        Me.lblAverage.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblAverage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAverage.Location = New System.Drawing.Point(140, 25)
        Me.lblAverage.Name = "lblAverage"
        Me.lblAverage.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAverage.RefreshWindow = Nothing
        Me.lblAverage.Size = New System.Drawing.Size(113, 16)
        Me.lblAverage.StopChangeEvent = True
        Me.lblAverage.TabIndex = 8
        Me.lblAverage.Text = "999.99"
        Me.lblAverage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAverage.TextIdent = ""
        Me.lblAverage.TransparentBackground = True
        Me.lblAverage.UnitNo = -1
        '
        'lblColor
        '
        Me.lblColor.DataIdent = ""
        Me.lblColor.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblColor.Location = New System.Drawing.Point(9, 76)
        Me.lblColor.Name = "lblColor"
        Me.lblColor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblColor.RefreshWindow = Nothing
        Me.lblColor.Size = New System.Drawing.Size(130, 16)
        Me.lblColor.StopChangeEvent = True
        Me.lblColor.TabIndex = 7
        Me.lblColor.Text = "色偏差 : "
        Me.lblColor.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblColor.TextIdent = "ColorDeviation"
        Me.lblColor.TransparentBackground = True
        Me.lblColor.UnitNo = -1
        '
        'lblAverageColor
        '
        Me.lblAverageColor.DataIdent = ""
        Me.lblAverageColor.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblAverageColor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAverageColor.Location = New System.Drawing.Point(9, 25)
        Me.lblAverageColor.Name = "lblAverageColor"
        Me.lblAverageColor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAverageColor.RefreshWindow = Nothing
        Me.lblAverageColor.Size = New System.Drawing.Size(130, 16)
        Me.lblAverageColor.StopChangeEvent = True
        Me.lblAverageColor.TabIndex = 6
        Me.lblAverageColor.Text = "平均色差 : "
        Me.lblAverageColor.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAverageColor.TextIdent = "ColorDiff"
        Me.lblAverageColor.TransparentBackground = True
        Me.lblAverageColor.UnitNo = -1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.grpJudgeCondMono)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(392, 533)
        Me.TabPage1.Tag = "MONO"
        Me.TabPage1.Text = "判定条件"
        '
        'grpJudgeCondMono
        '
        Me.grpJudgeCondMono.Controls.Add(Me.limDiffDev)
        Me.grpJudgeCondMono.Controls.Add(Me.lblDiffDev)
        Me.grpJudgeCondMono.Controls.Add(Me.limAveDiff)
        Me.grpJudgeCondMono.Controls.Add(Me.lblDiffAve)
        Me.grpJudgeCondMono.Controls.Add(Me.lblDiffDevTitle)
        Me.grpJudgeCondMono.Controls.Add(Me.lblDiffAveTitle)
        Me.grpJudgeCondMono.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeCondMono.FrameWidth = 2
        Me.grpJudgeCondMono.Location = New System.Drawing.Point(3, 8)
        Me.grpJudgeCondMono.Name = "grpJudgeCondMono"
        Me.grpJudgeCondMono.Size = New System.Drawing.Size(386, 154)
        Me.grpJudgeCondMono.TextIdent = ""
        Me.grpJudgeCondMono.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpJudgeCondMono.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpJudgeCondMono.TitleText = ""
        Me.grpJudgeCondMono.TransparentBackground = False
        '
        'limDiffDev
        '
        Me.limDiffDev.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.limDiffDev.BackColor = System.Drawing.SystemColors.Window
        Me.limDiffDev.DataIdent = ""
        Me.limDiffDev.DataIdentLow = "monoLowerDeviation"
        Me.limDiffDev.DataIdentUpp = "monoUpperDeviation"
        Me.limDiffDev.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.limDiffDev.DecimalDigits = 0
        Me.limDiffDev.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limDiffDev.Location = New System.Drawing.Point(127, 100)
        Me.limDiffDev.LowValue = 0
        Me.limDiffDev.MaxValue = 127
        Me.limDiffDev.MinValue = 0
        Me.limDiffDev.Name = "limDiffDev"
        Me.limDiffDev.RefreshWindow = Nothing
        Me.limDiffDev.Size = New System.Drawing.Size(200, 20)
        Me.limDiffDev.StopChangeEvent = True
        Me.limDiffDev.TabIndex = 5
        Me.limDiffDev.TextIdent = ""
        Me.limDiffDev.TransparentBackground = True
        Me.limDiffDev.UnitNo = -1
        Me.limDiffDev.UppValue = 127
        '
        'lblDiffDev
        '
        Me.lblDiffDev.DataIdent = "monoDeviation"
        Me.lblDiffDev.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblDiffDev.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDiffDev.Location = New System.Drawing.Point(144, 82)
        Me.lblDiffDev.Name = "lblDiffDev"
        Me.lblDiffDev.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDiffDev.RefreshWindow = Nothing
        Me.lblDiffDev.Size = New System.Drawing.Size(84, 16)
        Me.lblDiffDev.StopChangeEvent = True
        Me.lblDiffDev.TabIndex = 4
        Me.lblDiffDev.Text = "999.99"
        Me.lblDiffDev.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDiffDev.TextIdent = ""
        Me.lblDiffDev.TransparentBackground = True
        Me.lblDiffDev.UnitNo = -1
        '
        'limAveDiff
        '
        Me.limAveDiff.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.limAveDiff.BackColor = System.Drawing.SystemColors.Window
        Me.limAveDiff.DataIdent = ""
        Me.limAveDiff.DataIdentLow = "monoLowerDifference"
        Me.limAveDiff.DataIdentUpp = "monoUpperDiffrence"
        Me.limAveDiff.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.limAveDiff.DecimalDigits = 0
        Me.limAveDiff.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limAveDiff.Location = New System.Drawing.Point(127, 44)
        Me.limAveDiff.LowValue = 0
        Me.limAveDiff.MaxValue = 255
        Me.limAveDiff.MinValue = 0
        Me.limAveDiff.Name = "limAveDiff"
        Me.limAveDiff.RefreshWindow = Nothing
        Me.limAveDiff.Size = New System.Drawing.Size(200, 20)
        Me.limAveDiff.StopChangeEvent = True
        Me.limAveDiff.TabIndex = 3
        Me.limAveDiff.TextIdent = ""
        Me.limAveDiff.TransparentBackground = True
        Me.limAveDiff.UnitNo = -1
        Me.limAveDiff.UppValue = 255
        '
        'lblDiffAve
        '
        Me.lblDiffAve.DataIdent = "monoAverage"
        Me.lblDiffAve.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblDiffAve.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDiffAve.Location = New System.Drawing.Point(144, 26)
        Me.lblDiffAve.Name = "lblDiffAve"
        Me.lblDiffAve.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDiffAve.RefreshWindow = Nothing
        Me.lblDiffAve.Size = New System.Drawing.Size(84, 16)
        Me.lblDiffAve.StopChangeEvent = True
        Me.lblDiffAve.TabIndex = 2
        Me.lblDiffAve.Text = "999.99"
        Me.lblDiffAve.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDiffAve.TextIdent = ""
        Me.lblDiffAve.TransparentBackground = True
        Me.lblDiffAve.UnitNo = -1
        '
        'lblDiffDevTitle
        '
        Me.lblDiffDevTitle.DataIdent = ""
        Me.lblDiffDevTitle.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblDiffDevTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDiffDevTitle.Location = New System.Drawing.Point(9, 82)
        Me.lblDiffDevTitle.Name = "lblDiffDevTitle"
        Me.lblDiffDevTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDiffDevTitle.RefreshWindow = Nothing
        Me.lblDiffDevTitle.Size = New System.Drawing.Size(135, 16)
        Me.lblDiffDevTitle.StopChangeEvent = True
        Me.lblDiffDevTitle.TabIndex = 1
        Me.lblDiffDevTitle.Text = "濃度偏差 : "
        Me.lblDiffDevTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDiffDevTitle.TextIdent = "DensityDeviation"
        Me.lblDiffDevTitle.TransparentBackground = True
        Me.lblDiffDevTitle.UnitNo = -1
        '
        'lblDiffAveTitle
        '
        Me.lblDiffAveTitle.DataIdent = ""
        Me.lblDiffAveTitle.DataType = FZ_CustomControl.DATATYPE.NON
        Me.lblDiffAveTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDiffAveTitle.Location = New System.Drawing.Point(9, 26)
        Me.lblDiffAveTitle.Name = "lblDiffAveTitle"
        Me.lblDiffAveTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDiffAveTitle.RefreshWindow = Nothing
        Me.lblDiffAveTitle.Size = New System.Drawing.Size(128, 16)
        Me.lblDiffAveTitle.StopChangeEvent = True
        Me.lblDiffAveTitle.TabIndex = 0
        Me.lblDiffAveTitle.Text = "濃度平均 : "
        Me.lblDiffAveTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDiffAveTitle.TextIdent = "DensityAve"
        Me.lblDiffAveTitle.TransparentBackground = True
        Me.lblDiffAveTitle.UnitNo = -1
        '
        'timNonstop
        '
        Me.timNonstop.Interval = 500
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
        Me.GroupPanel2.ResumeLayout(False)
        Me.GroupPanel1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.grpJudgeCondMono.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents tsbNonstop As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNonstop As System.Windows.Forms.TabControl
    Friend WithEvents tabMenu1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupPanel1 As FZ_CustomControl.GroupPanel
    Friend WithEvents limColorVal As FZ_CustomControl.LimitBox
    Friend WithEvents lblColorVal As FZ_CustomControl.LabelEx
    Friend WithEvents limAveColor As FZ_CustomControl.LimitBox
    Friend WithEvents lblAverage As FZ_CustomControl.LabelEx
    Friend WithEvents lblColor As FZ_CustomControl.LabelEx
    Friend WithEvents lblAverageColor As FZ_CustomControl.LabelEx
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents grpJudgeCondMono As FZ_CustomControl.GroupPanel
    Friend WithEvents limDiffDev As FZ_CustomControl.LimitBox
    Friend WithEvents lblDiffDev As FZ_CustomControl.LabelEx
    Friend WithEvents limAveDiff As FZ_CustomControl.LimitBox
    Friend WithEvents lblDiffAve As FZ_CustomControl.LabelEx
    Friend WithEvents lblDiffDevTitle As FZ_CustomControl.LabelEx
    Friend WithEvents lblDiffAveTitle As FZ_CustomControl.LabelEx
    Friend WithEvents timNonstop As System.Windows.Forms.Timer
    Friend WithEvents GroupPanel2 As FZ_CustomControl.GroupPanel
    Friend WithEvents lmbAverageV As FZ_CustomControl.LimitBox
    Friend WithEvents lmbAverageS As FZ_CustomControl.LimitBox
    Friend WithEvents lblVValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblHValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblSValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeNumH As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeNumS As FZ_CustomControl.LabelEx
    Friend WithEvents lblJudgeNumV As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx1 As FZ_CustomControl.LabelEx
    Friend WithEvents numLowerH As FZ_CustomControl.NumericBox
    Friend WithEvents numUpperH As FZ_CustomControl.NumericBox
End Class
