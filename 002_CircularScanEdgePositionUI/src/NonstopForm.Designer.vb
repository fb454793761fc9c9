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
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.tsbNonstop = New FZ_CustomControl.TabSwitchButtons
        Me.tcNonstop = New System.Windows.Forms.TabControl
        Me.tabMenu0 = New System.Windows.Forms.TabPage
        Me.grpJudge = New FZ_CustomControl.GroupPanel
        Me.lblMeasDecentrationY = New FZ_CustomControl.LabelEx
        Me.lblMeasLostPoint = New FZ_CustomControl.LabelEx
        Me.limDecentrationY = New FZ_CustomControl.LimitBox
        Me.lblLostPoint = New FZ_CustomControl.LabelEx
        Me.lblDecentrationY = New FZ_CustomControl.LabelEx
        Me.limLostPoint = New FZ_CustomControl.LimitBox
        Me.limDecentrationX = New FZ_CustomControl.LimitBox
        Me.lblDecentrationX = New FZ_CustomControl.LabelEx
        Me.lblMeasDecentrationX = New FZ_CustomControl.LabelEx
        Me.limCenterY = New FZ_CustomControl.LimitBox
        Me.lblMeasRadius = New FZ_CustomControl.LabelEx
        Me.lblRadius = New FZ_CustomControl.LabelEx
        Me.lblMeasMinRadius = New FZ_CustomControl.LabelEx
        Me.limCenterX = New FZ_CustomControl.LimitBox
        Me.lblMinRadius = New FZ_CustomControl.LabelEx
        Me.limMaxRadius = New FZ_CustomControl.LimitBox
        Me.limRadius = New FZ_CustomControl.LimitBox
        Me.limMinRadius = New FZ_CustomControl.LimitBox
        Me.lblCenterX = New FZ_CustomControl.LabelEx
        Me.lblMaxRadius = New FZ_CustomControl.LabelEx
        Me.lblMeasCenterX = New FZ_CustomControl.LabelEx
        Me.lblMeasMaxRadius = New FZ_CustomControl.LabelEx
        Me.lblMeasCenterY = New FZ_CustomControl.LabelEx
        Me.lblCenterY = New FZ_CustomControl.LabelEx
        Me.tcNonstop.SuspendLayout()
        Me.tabMenu0.SuspendLayout()
        Me.grpJudge.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.Parameter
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
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.Parameter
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
        Me.grpJudge.Controls.Add(Me.lblMeasDecentrationY)
        Me.grpJudge.Controls.Add(Me.lblMeasLostPoint)
        Me.grpJudge.Controls.Add(Me.limDecentrationY)
        Me.grpJudge.Controls.Add(Me.lblLostPoint)
        Me.grpJudge.Controls.Add(Me.lblDecentrationY)
        Me.grpJudge.Controls.Add(Me.limLostPoint)
        Me.grpJudge.Controls.Add(Me.limDecentrationX)
        Me.grpJudge.Controls.Add(Me.lblDecentrationX)
        Me.grpJudge.Controls.Add(Me.lblMeasDecentrationX)
        Me.grpJudge.Controls.Add(Me.limCenterY)
        Me.grpJudge.Controls.Add(Me.lblMeasRadius)
        Me.grpJudge.Controls.Add(Me.lblRadius)
        Me.grpJudge.Controls.Add(Me.lblMeasMinRadius)
        Me.grpJudge.Controls.Add(Me.limCenterX)
        Me.grpJudge.Controls.Add(Me.lblMinRadius)
        Me.grpJudge.Controls.Add(Me.limMaxRadius)
        Me.grpJudge.Controls.Add(Me.limRadius)
        Me.grpJudge.Controls.Add(Me.limMinRadius)
        Me.grpJudge.Controls.Add(Me.lblCenterX)
        Me.grpJudge.Controls.Add(Me.lblMaxRadius)
        Me.grpJudge.Controls.Add(Me.lblMeasCenterX)
        Me.grpJudge.Controls.Add(Me.lblMeasMaxRadius)
        Me.grpJudge.Controls.Add(Me.lblMeasCenterY)
        Me.grpJudge.Controls.Add(Me.lblCenterY)
        Me.grpJudge.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudge.FrameWidth = 2
        Me.grpJudge.Location = New System.Drawing.Point(3, 8)
        Me.grpJudge.Name = "grpJudge"
        Me.grpJudge.Size = New System.Drawing.Size(386, 427)
        Me.grpJudge.TextIdent = ""
        Me.grpJudge.TitleColor = System.Drawing.Color.Black
        Me.grpJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpJudge.TitleText = ""
        Me.grpJudge.TransparentBackground = False
        '
        'lblMeasDecentrationY
        '
        Me.lblMeasDecentrationY.DataIdent = ""
        Me.lblMeasDecentrationY.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.lblMeasDecentrationY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasDecentrationY.Location = New System.Drawing.Point(200, 325)
        Me.lblMeasDecentrationY.Name = "lblMeasDecentrationY"
        Me.lblMeasDecentrationY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasDecentrationY.RefreshWindow = Nothing
        Me.lblMeasDecentrationY.Size = New System.Drawing.Size(120, 17)
        Me.lblMeasDecentrationY.StopChangeEvent = True
        Me.lblMeasDecentrationY.TabIndex = 44
        Me.lblMeasDecentrationY.Text = "0"
        Me.lblMeasDecentrationY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasDecentrationY.TextIdent = ""
        Me.lblMeasDecentrationY.TransparentBackground = True
        Me.lblMeasDecentrationY.UnitNo = -1
        '
        'lblMeasLostPoint
        '
        Me.lblMeasLostPoint.DataIdent = ""
        Me.lblMeasLostPoint.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.lblMeasLostPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasLostPoint.Location = New System.Drawing.Point(200, 375)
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
        'limDecentrationY
        '
        Me.limDecentrationY.ArrayMode = FZ_CustomControl.ARRAYSTYLE.None
        Me.limDecentrationY.DataIdent = ""
        Me.limDecentrationY.DataIdentLow = "lowerDecentrationY"
        Me.limDecentrationY.DataIdentUpp = "upperDecentrationY"
        Me.limDecentrationY.DataType = FZ_CustomControl.DATATYPE.ParameterArray
        Me.limDecentrationY.DecimalDigits = 4
        Me.limDecentrationY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limDecentrationY.Location = New System.Drawing.Point(135, 345)
        Me.limDecentrationY.LowValue = -99999.9999
        Me.limDecentrationY.MaxValue = 99999.9999
        Me.limDecentrationY.MinValue = -99999.9999
        Me.limDecentrationY.Name = "limDecentrationY"
        Me.limDecentrationY.RefreshWindow = Nothing
        Me.limDecentrationY.Size = New System.Drawing.Size(235, 20)
        Me.limDecentrationY.StopChangeEvent = True
        Me.limDecentrationY.TabIndex = 42
        Me.limDecentrationY.Text = "LimitBox2"
        Me.limDecentrationY.TextIdent = ""
        Me.limDecentrationY.TransparentBackground = True
        Me.limDecentrationY.UnitNo = -1
        Me.limDecentrationY.UppValue = 99999.9999
        '
        'lblLostPoint
        '
        Me.lblLostPoint.DataIdent = ""
        Me.lblLostPoint.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.lblLostPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblLostPoint.Location = New System.Drawing.Point(13, 375)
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
        'lblDecentrationY
        '
        Me.lblDecentrationY.DataIdent = ""
        Me.lblDecentrationY.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.lblDecentrationY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDecentrationY.Location = New System.Drawing.Point(13, 325)
        Me.lblDecentrationY.Name = "lblDecentrationY"
        Me.lblDecentrationY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDecentrationY.RefreshWindow = Nothing
        Me.lblDecentrationY.Size = New System.Drawing.Size(140, 17)
        Me.lblDecentrationY.StopChangeEvent = True
        Me.lblDecentrationY.TabIndex = 43
        Me.lblDecentrationY.Text = "偏心量Y :"
        Me.lblDecentrationY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDecentrationY.TextIdent = "lDecentrationY"
        Me.lblDecentrationY.TransparentBackground = True
        Me.lblDecentrationY.UnitNo = -1
        '
        'limLostPoint
        '
        Me.limLostPoint.ArrayMode = FZ_CustomControl.ARRAYSTYLE.None
        Me.limLostPoint.DataIdent = ""
        Me.limLostPoint.DataIdentLow = "lowerLostPoint"
        Me.limLostPoint.DataIdentUpp = "upperLostPoint"
        Me.limLostPoint.DataType = FZ_CustomControl.DATATYPE.ParameterArray
        Me.limLostPoint.DecimalDigits = 0
        Me.limLostPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limLostPoint.Location = New System.Drawing.Point(135, 395)
        Me.limLostPoint.LowValue = 0
        Me.limLostPoint.MaxValue = 3600
        Me.limLostPoint.MinValue = 0
        Me.limLostPoint.Name = "limLostPoint"
        Me.limLostPoint.RefreshWindow = Nothing
        Me.limLostPoint.Size = New System.Drawing.Size(235, 20)
        Me.limLostPoint.StopChangeEvent = True
        Me.limLostPoint.TabIndex = 30
        Me.limLostPoint.Text = "LimitBox11"
        Me.limLostPoint.TextIdent = ""
        Me.limLostPoint.TransparentBackground = True
        Me.limLostPoint.UnitNo = -1
        Me.limLostPoint.UppValue = 3600
        '
        'limDecentrationX
        '
        Me.limDecentrationX.ArrayMode = FZ_CustomControl.ARRAYSTYLE.None
        Me.limDecentrationX.DataIdent = ""
        Me.limDecentrationX.DataIdentLow = "lowerDecentrationX"
        Me.limDecentrationX.DataIdentUpp = "upperDecentrationX"
        Me.limDecentrationX.DataType = FZ_CustomControl.DATATYPE.ParameterArray
        Me.limDecentrationX.DecimalDigits = 4
        Me.limDecentrationX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limDecentrationX.Location = New System.Drawing.Point(135, 295)
        Me.limDecentrationX.LowValue = -99999.9999
        Me.limDecentrationX.MaxValue = 99999.9999
        Me.limDecentrationX.MinValue = -99999.9999
        Me.limDecentrationX.Name = "limDecentrationX"
        Me.limDecentrationX.RefreshWindow = Nothing
        Me.limDecentrationX.Size = New System.Drawing.Size(235, 20)
        Me.limDecentrationX.StopChangeEvent = True
        Me.limDecentrationX.TabIndex = 39
        Me.limDecentrationX.Text = "LimitBox1"
        Me.limDecentrationX.TextIdent = ""
        Me.limDecentrationX.TransparentBackground = True
        Me.limDecentrationX.UnitNo = -1
        Me.limDecentrationX.UppValue = 99999.9999
        '
        'lblDecentrationX
        '
        Me.lblDecentrationX.DataIdent = ""
        Me.lblDecentrationX.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.lblDecentrationX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDecentrationX.Location = New System.Drawing.Point(13, 275)
        Me.lblDecentrationX.Name = "lblDecentrationX"
        Me.lblDecentrationX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDecentrationX.RefreshWindow = Nothing
        Me.lblDecentrationX.Size = New System.Drawing.Size(140, 17)
        Me.lblDecentrationX.StopChangeEvent = True
        Me.lblDecentrationX.TabIndex = 40
        Me.lblDecentrationX.Text = "偏心量X : "
        Me.lblDecentrationX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDecentrationX.TextIdent = "lDecentrationX"
        Me.lblDecentrationX.TransparentBackground = True
        Me.lblDecentrationX.UnitNo = -1
        '
        'lblMeasDecentrationX
        '
        Me.lblMeasDecentrationX.DataIdent = ""
        Me.lblMeasDecentrationX.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.lblMeasDecentrationX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasDecentrationX.Location = New System.Drawing.Point(200, 275)
        Me.lblMeasDecentrationX.Name = "lblMeasDecentrationX"
        Me.lblMeasDecentrationX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasDecentrationX.RefreshWindow = Nothing
        Me.lblMeasDecentrationX.Size = New System.Drawing.Size(120, 17)
        Me.lblMeasDecentrationX.StopChangeEvent = True
        Me.lblMeasDecentrationX.TabIndex = 41
        Me.lblMeasDecentrationX.Text = "0"
        Me.lblMeasDecentrationX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasDecentrationX.TextIdent = ""
        Me.lblMeasDecentrationX.TransparentBackground = True
        Me.lblMeasDecentrationX.UnitNo = -1
        '
        'limCenterY
        '
        Me.limCenterY.ArrayMode = FZ_CustomControl.ARRAYSTYLE.None
        Me.limCenterY.DataIdent = ""
        Me.limCenterY.DataIdentLow = "lowerCentery"
        Me.limCenterY.DataIdentUpp = "upperCentery"
        Me.limCenterY.DataType = FZ_CustomControl.DATATYPE.ParameterArray
        Me.limCenterY.DecimalDigits = 4
        Me.limCenterY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limCenterY.Location = New System.Drawing.Point(135, 95)
        Me.limCenterY.LowValue = -99999.9999
        Me.limCenterY.MaxValue = 99999.9999
        Me.limCenterY.MinValue = -99999.9999
        Me.limCenterY.Name = "limCenterY"
        Me.limCenterY.RefreshWindow = Nothing
        Me.limCenterY.Size = New System.Drawing.Size(235, 20)
        Me.limCenterY.StopChangeEvent = True
        Me.limCenterY.TabIndex = 3
        Me.limCenterY.Text = "LimitBox2"
        Me.limCenterY.TextIdent = ""
        Me.limCenterY.TransparentBackground = True
        Me.limCenterY.UnitNo = -1
        Me.limCenterY.UppValue = 99999.9999
        '
        'lblMeasRadius
        '
        Me.lblMeasRadius.DataIdent = ""
        Me.lblMeasRadius.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.lblMeasRadius.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasRadius.Location = New System.Drawing.Point(200, 125)
        Me.lblMeasRadius.Name = "lblMeasRadius"
        Me.lblMeasRadius.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasRadius.RefreshWindow = Nothing
        Me.lblMeasRadius.Size = New System.Drawing.Size(120, 17)
        Me.lblMeasRadius.StopChangeEvent = True
        Me.lblMeasRadius.TabIndex = 8
        Me.lblMeasRadius.Text = "0"
        Me.lblMeasRadius.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasRadius.TextIdent = ""
        Me.lblMeasRadius.TransparentBackground = True
        Me.lblMeasRadius.UnitNo = -1
        '
        'lblRadius
        '
        Me.lblRadius.DataIdent = ""
        Me.lblRadius.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.lblRadius.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRadius.Location = New System.Drawing.Point(13, 125)
        Me.lblRadius.Name = "lblRadius"
        Me.lblRadius.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRadius.RefreshWindow = Nothing
        Me.lblRadius.Size = New System.Drawing.Size(140, 17)
        Me.lblRadius.StopChangeEvent = True
        Me.lblRadius.TabIndex = 7
        Me.lblRadius.Text = "算出半径 : "
        Me.lblRadius.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRadius.TextIdent = "EdgeWidth"
        Me.lblRadius.TransparentBackground = True
        Me.lblRadius.UnitNo = -1
        '
        'lblMeasMinRadius
        '
        Me.lblMeasMinRadius.DataIdent = ""
        Me.lblMeasMinRadius.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.lblMeasMinRadius.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasMinRadius.Location = New System.Drawing.Point(200, 225)
        Me.lblMeasMinRadius.Name = "lblMeasMinRadius"
        Me.lblMeasMinRadius.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasMinRadius.RefreshWindow = Nothing
        Me.lblMeasMinRadius.Size = New System.Drawing.Size(120, 17)
        Me.lblMeasMinRadius.StopChangeEvent = True
        Me.lblMeasMinRadius.TabIndex = 5
        Me.lblMeasMinRadius.Text = "0"
        Me.lblMeasMinRadius.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasMinRadius.TextIdent = ""
        Me.lblMeasMinRadius.TransparentBackground = True
        Me.lblMeasMinRadius.UnitNo = -1
        '
        'limCenterX
        '
        Me.limCenterX.ArrayMode = FZ_CustomControl.ARRAYSTYLE.None
        Me.limCenterX.DataIdent = ""
        Me.limCenterX.DataIdentLow = "lowerCenterx"
        Me.limCenterX.DataIdentUpp = "upperCenterx"
        Me.limCenterX.DataType = FZ_CustomControl.DATATYPE.ParameterArray
        Me.limCenterX.DecimalDigits = 4
        Me.limCenterX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limCenterX.Location = New System.Drawing.Point(135, 45)
        Me.limCenterX.LowValue = -99999.9999
        Me.limCenterX.MaxValue = 99999.9999
        Me.limCenterX.MinValue = -99999.9999
        Me.limCenterX.Name = "limCenterX"
        Me.limCenterX.RefreshWindow = Nothing
        Me.limCenterX.Size = New System.Drawing.Size(235, 20)
        Me.limCenterX.StopChangeEvent = True
        Me.limCenterX.TabIndex = 0
        Me.limCenterX.Text = "LimitBox1"
        Me.limCenterX.TextIdent = ""
        Me.limCenterX.TransparentBackground = True
        Me.limCenterX.UnitNo = -1
        Me.limCenterX.UppValue = 99999.9999
        '
        'lblMinRadius
        '
        Me.lblMinRadius.DataIdent = ""
        Me.lblMinRadius.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.lblMinRadius.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMinRadius.Location = New System.Drawing.Point(13, 225)
        Me.lblMinRadius.Name = "lblMinRadius"
        Me.lblMinRadius.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMinRadius.RefreshWindow = Nothing
        Me.lblMinRadius.Size = New System.Drawing.Size(140, 17)
        Me.lblMinRadius.StopChangeEvent = True
        Me.lblMinRadius.TabIndex = 4
        Me.lblMinRadius.Text = "最小半径 : "
        Me.lblMinRadius.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMinRadius.TextIdent = "MinEdgeWidth"
        Me.lblMinRadius.TransparentBackground = True
        Me.lblMinRadius.UnitNo = -1
        '
        'limMaxRadius
        '
        Me.limMaxRadius.ArrayMode = FZ_CustomControl.ARRAYSTYLE.None
        Me.limMaxRadius.DataIdent = ""
        Me.limMaxRadius.DataIdentLow = "lowerMaxRadius"
        Me.limMaxRadius.DataIdentUpp = "upperMaxRadius"
        Me.limMaxRadius.DataType = FZ_CustomControl.DATATYPE.ParameterArray
        Me.limMaxRadius.DecimalDigits = 4
        Me.limMaxRadius.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limMaxRadius.Location = New System.Drawing.Point(135, 195)
        Me.limMaxRadius.LowValue = 0
        Me.limMaxRadius.MaxValue = 99999.9999
        Me.limMaxRadius.MinValue = 0
        Me.limMaxRadius.Name = "limMaxRadius"
        Me.limMaxRadius.RefreshWindow = Nothing
        Me.limMaxRadius.Size = New System.Drawing.Size(235, 20)
        Me.limMaxRadius.StopChangeEvent = True
        Me.limMaxRadius.TabIndex = 0
        Me.limMaxRadius.Text = "LimitBox1"
        Me.limMaxRadius.TextIdent = ""
        Me.limMaxRadius.TransparentBackground = True
        Me.limMaxRadius.UnitNo = -1
        Me.limMaxRadius.UppValue = 99999.9999
        '
        'limRadius
        '
        Me.limRadius.ArrayMode = FZ_CustomControl.ARRAYSTYLE.None
        Me.limRadius.DataIdent = ""
        Me.limRadius.DataIdentLow = "lowerRadius"
        Me.limRadius.DataIdentUpp = "upperRadius"
        Me.limRadius.DataType = FZ_CustomControl.DATATYPE.ParameterArray
        Me.limRadius.DecimalDigits = 4
        Me.limRadius.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limRadius.Location = New System.Drawing.Point(135, 145)
        Me.limRadius.LowValue = 0
        Me.limRadius.MaxValue = 99999.9999
        Me.limRadius.MinValue = 0
        Me.limRadius.Name = "limRadius"
        Me.limRadius.RefreshWindow = Nothing
        Me.limRadius.Size = New System.Drawing.Size(235, 20)
        Me.limRadius.StopChangeEvent = True
        Me.limRadius.TabIndex = 6
        Me.limRadius.Text = "LimitBox4"
        Me.limRadius.TextIdent = ""
        Me.limRadius.TransparentBackground = True
        Me.limRadius.UnitNo = -1
        Me.limRadius.UppValue = 99999.9999
        '
        'limMinRadius
        '
        Me.limMinRadius.ArrayMode = FZ_CustomControl.ARRAYSTYLE.None
        Me.limMinRadius.DataIdent = ""
        Me.limMinRadius.DataIdentLow = "lowerMinRadius"
        Me.limMinRadius.DataIdentUpp = "upperMinRadius"
        Me.limMinRadius.DataType = FZ_CustomControl.DATATYPE.ParameterArray
        Me.limMinRadius.DecimalDigits = 4
        Me.limMinRadius.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.limMinRadius.Location = New System.Drawing.Point(135, 245)
        Me.limMinRadius.LowValue = 0
        Me.limMinRadius.MaxValue = 99999.9999
        Me.limMinRadius.MinValue = 0
        Me.limMinRadius.Name = "limMinRadius"
        Me.limMinRadius.RefreshWindow = Nothing
        Me.limMinRadius.Size = New System.Drawing.Size(235, 20)
        Me.limMinRadius.StopChangeEvent = True
        Me.limMinRadius.TabIndex = 3
        Me.limMinRadius.Text = "LimitBox2"
        Me.limMinRadius.TextIdent = ""
        Me.limMinRadius.TransparentBackground = True
        Me.limMinRadius.UnitNo = -1
        Me.limMinRadius.UppValue = 99999.9999
        '
        'lblCenterX
        '
        Me.lblCenterX.DataIdent = ""
        Me.lblCenterX.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.lblCenterX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCenterX.Location = New System.Drawing.Point(13, 25)
        Me.lblCenterX.Name = "lblCenterX"
        Me.lblCenterX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterX.RefreshWindow = Nothing
        Me.lblCenterX.Size = New System.Drawing.Size(140, 17)
        Me.lblCenterX.StopChangeEvent = True
        Me.lblCenterX.TabIndex = 1
        Me.lblCenterX.Text = "中心座標X : "
        Me.lblCenterX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCenterX.TextIdent = "lCenterX"
        Me.lblCenterX.TransparentBackground = True
        Me.lblCenterX.UnitNo = -1
        '
        'lblMaxRadius
        '
        Me.lblMaxRadius.DataIdent = ""
        Me.lblMaxRadius.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.lblMaxRadius.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMaxRadius.Location = New System.Drawing.Point(13, 175)
        Me.lblMaxRadius.Name = "lblMaxRadius"
        Me.lblMaxRadius.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMaxRadius.RefreshWindow = Nothing
        Me.lblMaxRadius.Size = New System.Drawing.Size(140, 17)
        Me.lblMaxRadius.StopChangeEvent = True
        Me.lblMaxRadius.TabIndex = 1
        Me.lblMaxRadius.Text = "最大半径 : "
        Me.lblMaxRadius.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMaxRadius.TextIdent = "MaxEdgeWidth"
        Me.lblMaxRadius.TransparentBackground = True
        Me.lblMaxRadius.UnitNo = -1
        '
        'lblMeasCenterX
        '
        Me.lblMeasCenterX.DataIdent = ""
        Me.lblMeasCenterX.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.lblMeasCenterX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasCenterX.Location = New System.Drawing.Point(200, 25)
        Me.lblMeasCenterX.Name = "lblMeasCenterX"
        Me.lblMeasCenterX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasCenterX.RefreshWindow = Nothing
        Me.lblMeasCenterX.Size = New System.Drawing.Size(120, 17)
        Me.lblMeasCenterX.StopChangeEvent = True
        Me.lblMeasCenterX.TabIndex = 2
        Me.lblMeasCenterX.Text = "0"
        Me.lblMeasCenterX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasCenterX.TextIdent = ""
        Me.lblMeasCenterX.TransparentBackground = True
        Me.lblMeasCenterX.UnitNo = -1
        '
        'lblMeasMaxRadius
        '
        Me.lblMeasMaxRadius.DataIdent = ""
        Me.lblMeasMaxRadius.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.lblMeasMaxRadius.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasMaxRadius.Location = New System.Drawing.Point(200, 175)
        Me.lblMeasMaxRadius.Name = "lblMeasMaxRadius"
        Me.lblMeasMaxRadius.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasMaxRadius.RefreshWindow = Nothing
        Me.lblMeasMaxRadius.Size = New System.Drawing.Size(120, 17)
        Me.lblMeasMaxRadius.StopChangeEvent = True
        Me.lblMeasMaxRadius.TabIndex = 2
        Me.lblMeasMaxRadius.Text = "0"
        Me.lblMeasMaxRadius.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasMaxRadius.TextIdent = ""
        Me.lblMeasMaxRadius.TransparentBackground = True
        Me.lblMeasMaxRadius.UnitNo = -1
        '
        'lblMeasCenterY
        '
        Me.lblMeasCenterY.DataIdent = ""
        Me.lblMeasCenterY.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.lblMeasCenterY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMeasCenterY.Location = New System.Drawing.Point(200, 75)
        Me.lblMeasCenterY.Name = "lblMeasCenterY"
        Me.lblMeasCenterY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasCenterY.RefreshWindow = Nothing
        Me.lblMeasCenterY.Size = New System.Drawing.Size(120, 17)
        Me.lblMeasCenterY.StopChangeEvent = True
        Me.lblMeasCenterY.TabIndex = 5
        Me.lblMeasCenterY.Text = "0"
        Me.lblMeasCenterY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasCenterY.TextIdent = ""
        Me.lblMeasCenterY.TransparentBackground = True
        Me.lblMeasCenterY.UnitNo = -1
        '
        'lblCenterY
        '
        Me.lblCenterY.DataIdent = ""
        Me.lblCenterY.DataType = FZ_CustomControl.DATATYPE.Parameter
        Me.lblCenterY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCenterY.Location = New System.Drawing.Point(13, 75)
        Me.lblCenterY.Name = "lblCenterY"
        Me.lblCenterY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterY.RefreshWindow = Nothing
        Me.lblCenterY.Size = New System.Drawing.Size(140, 17)
        Me.lblCenterY.StopChangeEvent = True
        Me.lblCenterY.TabIndex = 4
        Me.lblCenterY.Text = "中心座標Y : "
        Me.lblCenterY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCenterY.TextIdent = "lCenterY"
        Me.lblCenterY.TransparentBackground = True
        Me.lblCenterY.UnitNo = -1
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
    Friend WithEvents limCenterY As FZ_CustomControl.LimitBox
    Friend WithEvents lblMeasRadius As FZ_CustomControl.LabelEx
    Friend WithEvents lblRadius As FZ_CustomControl.LabelEx
    Friend WithEvents lblMeasMinRadius As FZ_CustomControl.LabelEx
    Friend WithEvents limCenterX As FZ_CustomControl.LimitBox
    Friend WithEvents lblMinRadius As FZ_CustomControl.LabelEx
    Friend WithEvents limMaxRadius As FZ_CustomControl.LimitBox
    Friend WithEvents limRadius As FZ_CustomControl.LimitBox
    Friend WithEvents limMinRadius As FZ_CustomControl.LimitBox
    Friend WithEvents lblCenterX As FZ_CustomControl.LabelEx
    Friend WithEvents lblMaxRadius As FZ_CustomControl.LabelEx
    Friend WithEvents lblMeasCenterX As FZ_CustomControl.LabelEx
    Friend WithEvents lblMeasMaxRadius As FZ_CustomControl.LabelEx
    Friend WithEvents lblMeasCenterY As FZ_CustomControl.LabelEx
    Friend WithEvents lblCenterY As FZ_CustomControl.LabelEx
    Friend WithEvents lblMeasDecentrationY As FZ_CustomControl.LabelEx
    Friend WithEvents limDecentrationY As FZ_CustomControl.LimitBox
    Friend WithEvents lblDecentrationY As FZ_CustomControl.LabelEx
    Friend WithEvents limDecentrationX As FZ_CustomControl.LimitBox
    Friend WithEvents lblDecentrationX As FZ_CustomControl.LabelEx
    Friend WithEvents lblMeasDecentrationX As FZ_CustomControl.LabelEx

End Class
