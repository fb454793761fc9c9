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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabModel = New System.Windows.Forms.TabPage
        Me.figsetModel = New FZ_CustomControl.FigureSetControl
        Me.imgMain = New FZ_CustomControl.SetupImageWindow
        Me.grpModel = New FZ_CustomControl.GroupPanel
        Me.chkAriaKensa = New FZ_CustomControl.CheckBoxEx
        Me.LabelEx2 = New FZ_CustomControl.LabelEx
        Me.valLevel = New FZ_CustomControl.ValueSetControl
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.tabDiffImage = New System.Windows.Forms.TabPage
        Me.grpHosei = New FZ_CustomControl.GroupPanel
        Me.chkperturbation = New FZ_CustomControl.CheckBoxEx
        Me.chkSeikika = New FZ_CustomControl.CheckBoxEx
        Me.grpDiffParameter = New FZ_CustomControl.GroupPanel
        Me.sldDiff = New FZ_CustomControl.SliderSet
        Me.tabParameter = New System.Windows.Forms.TabPage
        Me.btnMeassure = New FZ_CustomControl.ImageButton
        Me.lblMeassurement = New FZ_CustomControl.LabelEx
        Me.grpParam2 = New FZ_CustomControl.GroupPanel
        Me.limKPosY = New FZ_CustomControl.LimitBox
        Me.lblKPosY = New FZ_CustomControl.LabelEx
        Me.lblKPosYTitle = New FZ_CustomControl.LabelEx
        Me.limKPosX = New FZ_CustomControl.LimitBox
        Me.lblKPosX = New FZ_CustomControl.LabelEx
        Me.lblKPosXTitle = New FZ_CustomControl.LabelEx
        Me.limMenseki = New FZ_CustomControl.LimitBox
        Me.lblMenseki = New FZ_CustomControl.LabelEx
        Me.lblMensekiTitle = New FZ_CustomControl.LabelEx
        Me.limCount = New FZ_CustomControl.LimitBox
        Me.lblCount = New FZ_CustomControl.LabelEx
        Me.lblCountTitle = New FZ_CustomControl.LabelEx
        Me.grpParameter = New FZ_CustomControl.GroupPanel
        Me.numLabelNo = New FZ_CustomControl.ValueSetControl
        Me.grpPanel1 = New FZ_CustomControl.GroupPanel
        Me.rdoLaleling = New FZ_CustomControl.RadioButtonEx
        Me.rdoMenseki = New FZ_CustomControl.RadioButtonEx
        Me.cmbSort = New FZ_CustomControl.ComboBoxEx
        Me.LabelEx1 = New FZ_CustomControl.LabelEx
        Me.limLabelMenseki = New FZ_CustomControl.LimitBox
        Me.lblSortCondition = New FZ_CustomControl.LabelEx
        Me.lblNo = New FZ_CustomControl.LabelEx
        Me.lblKensa = New FZ_CustomControl.LabelEx
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.coorsetParam = New FZ_CustomControl.CoordinateSetControl
        Me.grpTotalJudge = New FZ_CustomControl.GroupPanel
        Me.rdoUndo = New FZ_CustomControl.RadioButtonEx
        Me.rdoDo = New FZ_CustomControl.RadioButtonEx
        Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip
        Me.tcNormal.SuspendLayout()
        Me.tabModel.SuspendLayout()
        Me.grpModel.SuspendLayout()
        Me.tabDiffImage.SuspendLayout()
        Me.grpHosei.SuspendLayout()
        Me.grpDiffParameter.SuspendLayout()
        Me.tabParameter.SuspendLayout()
        Me.grpParam2.SuspendLayout()
        Me.grpParameter.SuspendLayout()
        Me.grpPanel1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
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
        Me.tcNormal.Controls.Add(Me.tabModel)
        Me.tcNormal.Controls.Add(Me.tabDiffImage)
        Me.tcNormal.Controls.Add(Me.tabParameter)
        Me.tcNormal.Controls.Add(Me.TabPage1)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabModel
        '
        Me.tabModel.Controls.Add(Me.imgMainToolStrip)
        Me.tabModel.Controls.Add(Me.figsetModel)
        Me.tabModel.Controls.Add(Me.grpModel)
        Me.tabModel.Controls.Add(Me.btnCancel)
        Me.tabModel.Controls.Add(Me.btnOK)
        Me.tabModel.Controls.Add(Me.imgMain)
        Me.tabModel.Location = New System.Drawing.Point(4, 23)
        Me.tabModel.Name = "tabModel"
        Me.tabModel.Size = New System.Drawing.Size(1016, 701)
        Me.tabModel.TabIndex = 0
        Me.tabModel.Text = "モデル登録"
        '
        'figsetModel
        '
        Me.figsetModel.CautionMessage = "図形登録してください"
        Me.figsetModel.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.figsetModel.CircleMode = FZ_CustomControl.FigureSetControl.CIRCLEMODE.ELLIPSE
        Me.figsetModel.DataIdent = "ModelRegist"
        Me.figsetModel.DataIdentNum_Figure = 0
        Me.figsetModel.DataType = FZ_CustomControl.DATATYPE.iNT
        Me.figsetModel.DeleteDisable = False
        Me.figsetModel.ExclusionMode = True
        Me.figsetModel.FigureKind = 0
        Me.figsetModel.FigureMax = 1
        Me.figsetModel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.figsetModel.ImageWindow = Me.imgMain
        Me.figsetModel.LineArrowMode = False
        Me.figsetModel.Location = New System.Drawing.Point(13, 124)
        Me.figsetModel.Name = "figsetModel"
        Me.figsetModel.NotOnlyFigureEnabled = False
        Me.figsetModel.OrNotEnabled = True
        Me.figsetModel.RefreshWindow = Nothing
        Me.figsetModel.SelectedIndex = 0
        Me.figsetModel.Size = New System.Drawing.Size(320, 420)
        Me.figsetModel.StopChangeEvent = True
        Me.figsetModel.TabIndex = 6
        Me.figsetModel.TextIdent = ""
        Me.figsetModel.TransparentBackground = True
        Me.figsetModel.UnitNo = -1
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
        Me.imgMain.ZoomRate = 100
        '
        'grpModel
        '
        Me.grpModel.Controls.Add(Me.chkAriaKensa)
        Me.grpModel.Controls.Add(Me.LabelEx2)
        Me.grpModel.Controls.Add(Me.valLevel)
        Me.grpModel.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpModel.FrameWidth = 2
        Me.grpModel.Location = New System.Drawing.Point(13, 15)
        Me.grpModel.Name = "grpModel"
        Me.grpModel.Size = New System.Drawing.Size(320, 103)
        Me.grpModel.TabIndex = 7
        Me.grpModel.TextIdent = ""
        Me.grpModel.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpModel.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpModel.TitleText = "モデルパラメータ"
        Me.grpModel.TransparentBackground = False
        '
        'chkAriaKensa
        '
        Me.chkAriaKensa.DataIdent = "boundaryInspection"
        Me.chkAriaKensa.DataType = FZ_CustomControl.DATATYPE.iNT
        Me.chkAriaKensa.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkAriaKensa.Location = New System.Drawing.Point(9, 26)
        Me.chkAriaKensa.Name = "chkAriaKensa"
        Me.chkAriaKensa.RefreshWindow = Nothing
        Me.chkAriaKensa.Size = New System.Drawing.Size(165, 22)
        Me.chkAriaKensa.TabIndex = 8
        Me.chkAriaKensa.Text = "境界検査"
        Me.chkAriaKensa.TextIdent = ""
        Me.chkAriaKensa.UnitNo = -1
        Me.chkAriaKensa.ValueOff = 0
        Me.chkAriaKensa.ValueOn = 1
        '
        'LabelEx2
        '
        Me.LabelEx2.DataIdent = ""
        Me.LabelEx2.DataType = FZ_CustomControl.DATATYPE.dOUBLE
        Me.LabelEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx2.Location = New System.Drawing.Point(9, 66)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx2.RefreshWindow = Nothing
        Me.LabelEx2.Size = New System.Drawing.Size(116, 16)
        Me.LabelEx2.StopChangeEvent = True
        Me.LabelEx2.TabIndex = 9
        Me.LabelEx2.Text = "境界レベル :"
        Me.LabelEx2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx2.TextIdent = ""
        Me.LabelEx2.TransparentBackground = True
        Me.LabelEx2.UnitNo = -1
        '
        'valLevel
        '
        Me.valLevel.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.valLevel.DataIdent = "boundaryLevel"
        Me.valLevel.DataType = FZ_CustomControl.DATATYPE.iNT
        Me.valLevel.DecimalDigits = 0
        Me.valLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.valLevel.Interval = 100
        Me.valLevel.Location = New System.Drawing.Point(175, 61)
        Me.valLevel.MaxValue = 9
        Me.valLevel.MinValue = 0
        Me.valLevel.Name = "valLevel"
        Me.valLevel.PushChange = CType(1, Long)
        Me.valLevel.PushMargin = 500
        Me.valLevel.RefreshWindow = Nothing
        Me.valLevel.Size = New System.Drawing.Size(134, 25)
        Me.valLevel.StopChangeEvent = True
        Me.valLevel.TabIndex = 8
        Me.valLevel.TextIdent = ""
        Me.valLevel.TransparentBackground = True
        Me.valLevel.UnitNo = -1
        Me.valLevel.Value = 0
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.ボタン
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.dOUBLE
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
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.ボタン
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.dOUBLE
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
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'tabDiffImage
        '
        Me.tabDiffImage.Controls.Add(Me.grpHosei)
        Me.tabDiffImage.Controls.Add(Me.grpDiffParameter)
        Me.tabDiffImage.Location = New System.Drawing.Point(4, 23)
        Me.tabDiffImage.Name = "tabDiffImage"
        Me.tabDiffImage.Size = New System.Drawing.Size(1016, 701)
        Me.tabDiffImage.TabIndex = 1
        Me.tabDiffImage.Text = "差分画像表示"
        '
        'grpHosei
        '
        Me.grpHosei.Controls.Add(Me.chkperturbation)
        Me.grpHosei.Controls.Add(Me.chkSeikika)
        Me.grpHosei.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpHosei.FrameWidth = 2
        Me.grpHosei.Location = New System.Drawing.Point(13, 15)
        Me.grpHosei.Name = "grpHosei"
        Me.grpHosei.Size = New System.Drawing.Size(341, 98)
        Me.grpHosei.TabIndex = 0
        Me.grpHosei.TextIdent = ""
        Me.grpHosei.TitleColor = System.Drawing.Color.Black
        Me.grpHosei.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpHosei.TitleText = "補正処理"
        Me.grpHosei.TransparentBackground = False
        '
        'chkperturbation
        '
        Me.chkperturbation.DataIdent = "perturbation"
        Me.chkperturbation.DataType = FZ_CustomControl.DATATYPE.iNT
        Me.chkperturbation.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkperturbation.Location = New System.Drawing.Point(9, 60)
        Me.chkperturbation.Name = "chkperturbation"
        Me.chkperturbation.RefreshWindow = Nothing
        Me.chkperturbation.Size = New System.Drawing.Size(127, 22)
        Me.chkperturbation.TabIndex = 10
        Me.chkperturbation.Text = "摂動処理"
        Me.chkperturbation.TextIdent = ""
        Me.chkperturbation.UnitNo = -1
        Me.chkperturbation.ValueOff = 0
        Me.chkperturbation.ValueOn = 1
        '
        'chkSeikika
        '
        Me.chkSeikika.DataIdent = "normalization"
        Me.chkSeikika.DataType = FZ_CustomControl.DATATYPE.iNT
        Me.chkSeikika.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkSeikika.Location = New System.Drawing.Point(9, 26)
        Me.chkSeikika.Name = "chkSeikika"
        Me.chkSeikika.RefreshWindow = Nothing
        Me.chkSeikika.Size = New System.Drawing.Size(127, 22)
        Me.chkSeikika.TabIndex = 9
        Me.chkSeikika.Text = "正規化"
        Me.chkSeikika.TextIdent = ""
        Me.chkSeikika.UnitNo = -1
        Me.chkSeikika.ValueOff = 0
        Me.chkSeikika.ValueOn = 1
        '
        'grpDiffParameter
        '
        Me.grpDiffParameter.Controls.Add(Me.sldDiff)
        Me.grpDiffParameter.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDiffParameter.FrameWidth = 2
        Me.grpDiffParameter.Location = New System.Drawing.Point(13, 119)
        Me.grpDiffParameter.Name = "grpDiffParameter"
        Me.grpDiffParameter.Size = New System.Drawing.Size(341, 121)
        Me.grpDiffParameter.TabIndex = 1
        Me.grpDiffParameter.TextIdent = ""
        Me.grpDiffParameter.TitleColor = System.Drawing.Color.Black
        Me.grpDiffParameter.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDiffParameter.TitleText = "差分パラメータ"
        Me.grpDiffParameter.TransparentBackground = False
        '
        'sldDiff
        '
        Me.sldDiff.DataIdent = "difference"
        Me.sldDiff.DataType = FZ_CustomControl.DATATYPE.iNT
        Me.sldDiff.DecimalDigits = 0
        Me.sldDiff.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldDiff.Interval = 10
        Me.sldDiff.LargeChange = CType(10, Long)
        Me.sldDiff.Location = New System.Drawing.Point(18, 31)
        Me.sldDiff.MaxValue = 255
        Me.sldDiff.Measurement = 0
        Me.sldDiff.MinValue = 0
        Me.sldDiff.Name = "sldDiff"
        Me.sldDiff.PushMargin = 500
        Me.sldDiff.RefreshWindow = Nothing
        Me.sldDiff.Size = New System.Drawing.Size(301, 70)
        Me.sldDiff.SliderStyle = FZ_CustomControl.ARRAYSTYLE.Bar
        Me.sldDiff.SmallChange = CType(1, Long)
        Me.sldDiff.StopChangeEvent = True
        Me.sldDiff.TabIndex = 0
        Me.sldDiff.TabStop = False
        Me.sldDiff.TextIdent = ""
        Me.sldDiff.TickFrequency = 20
        Me.sldDiff.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldDiff.Title = "差分判定値 :"
        Me.sldDiff.TrackBarOnly = False
        Me.sldDiff.TransparentBackground = True
        Me.sldDiff.UnitNo = -1
        '
        'tabParameter
        '
        Me.tabParameter.Controls.Add(Me.btnMeassure)
        Me.tabParameter.Controls.Add(Me.lblMeassurement)
        Me.tabParameter.Controls.Add(Me.grpParam2)
        Me.tabParameter.Controls.Add(Me.grpParameter)
        Me.tabParameter.Location = New System.Drawing.Point(4, 23)
        Me.tabParameter.Name = "tabParameter"
        Me.tabParameter.Size = New System.Drawing.Size(1016, 701)
        Me.tabParameter.TabIndex = 2
        Me.tabParameter.Text = "計測パラメータ"
        '
        'btnMeassure
        '
        Me.btnMeassure.BorderColor = System.Drawing.Color.Empty
        Me.btnMeassure.ButtonStyle = FZ_CustomControl.ButtonStyle.ボタン
        Me.btnMeassure.DataIdent = "autoMeasure"
        Me.btnMeassure.DataType = FZ_CustomControl.DATATYPE.月
        Me.btnMeassure.DropDownMenu = Nothing
        Me.btnMeassure.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMeassure.Icon = Nothing
        Me.btnMeassure.IconDisabled = Nothing
        Me.btnMeassure.ImageDisabled = Nothing
        Me.btnMeassure.ImageEnabledOFF = Nothing
        Me.btnMeassure.ImageEnabledON = Nothing
        Me.btnMeassure.Location = New System.Drawing.Point(248, 356)
        Me.btnMeassure.Name = "btnMeassure"
        Me.btnMeassure.RefreshWindow = Nothing
        Me.btnMeassure.Size = New System.Drawing.Size(94, 24)
        Me.btnMeassure.StopChangeEvent = True
        Me.btnMeassure.TabIndex = 52
        Me.btnMeassure.Text = "計測"
        Me.btnMeassure.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMeassure.TextIdent = ""
        Me.btnMeassure.TransparentBackground = False
        Me.btnMeassure.UnitNo = -1
        '
        'lblMeassurement
        '
        Me.lblMeassurement.DataIdent = ""
        Me.lblMeassurement.DataType = FZ_CustomControl.DATATYPE.dOUBLE
        Me.lblMeassurement.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeassurement.Location = New System.Drawing.Point(22, 363)
        Me.lblMeassurement.Name = "lblMeassurement"
        Me.lblMeassurement.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeassurement.RefreshWindow = Nothing
        Me.lblMeassurement.Size = New System.Drawing.Size(241, 18)
        Me.lblMeassurement.StopChangeEvent = True
        Me.lblMeassurement.TabIndex = 51
        Me.lblMeassurement.Text = "この処理項目をテスト計測する"
        Me.lblMeassurement.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeassurement.TextIdent = ""
        Me.lblMeassurement.TransparentBackground = True
        Me.lblMeassurement.UnitNo = -1
        '
        'grpParam2
        '
        Me.grpParam2.Controls.Add(Me.limKPosY)
        Me.grpParam2.Controls.Add(Me.lblKPosY)
        Me.grpParam2.Controls.Add(Me.lblKPosYTitle)
        Me.grpParam2.Controls.Add(Me.limKPosX)
        Me.grpParam2.Controls.Add(Me.lblKPosX)
        Me.grpParam2.Controls.Add(Me.lblKPosXTitle)
        Me.grpParam2.Controls.Add(Me.limMenseki)
        Me.grpParam2.Controls.Add(Me.lblMenseki)
        Me.grpParam2.Controls.Add(Me.lblMensekiTitle)
        Me.grpParam2.Controls.Add(Me.limCount)
        Me.grpParam2.Controls.Add(Me.lblCount)
        Me.grpParam2.Controls.Add(Me.lblCountTitle)
        Me.grpParam2.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpParam2.FrameWidth = 2
        Me.grpParam2.Location = New System.Drawing.Point(13, 387)
        Me.grpParam2.Name = "grpParam2"
        Me.grpParam2.Size = New System.Drawing.Size(341, 250)
        Me.grpParam2.TabIndex = 53
        Me.grpParam2.TextIdent = ""
        Me.grpParam2.TitleColor = System.Drawing.Color.Black
        Me.grpParam2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpParam2.TitleText = "判定条件"
        Me.grpParam2.TransparentBackground = False
        '
        'limKPosY
        '
        Me.limKPosY.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.limKPosY.DataIdent = ""
        Me.limKPosY.DataIdentLow = "lowerDefectY"
        Me.limKPosY.DataIdentUpp = "upperDefectY"
        Me.limKPosY.DataType = FZ_CustomControl.DATATYPE.iNT
        Me.limKPosY.DecimalDigits = 4
        Me.limKPosY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limKPosY.Location = New System.Drawing.Point(58, 209)
        Me.limKPosY.LowValue = -99999.9999
        Me.limKPosY.MaxValue = 99999.9999
        Me.limKPosY.MinValue = -99999.9999
        Me.limKPosY.Name = "limKPosY"
        Me.limKPosY.RefreshWindow = Nothing
        Me.limKPosY.Size = New System.Drawing.Size(270, 20)
        Me.limKPosY.StopChangeEvent = True
        Me.limKPosY.TabIndex = 17
        Me.limKPosY.Text = "LimitBox4"
        Me.limKPosY.TextIdent = ""
        Me.limKPosY.TransparentBackground = True
        Me.limKPosY.UnitNo = -1
        Me.limKPosY.UppValue = 99999.9999
        '
        'lblKPosY
        '
        Me.lblKPosY.DataIdent = "defectY"
        Me.lblKPosY.DataType = FZ_CustomControl.DATATYPE.dOUBLE
        Me.lblKPosY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblKPosY.Location = New System.Drawing.Point(116, 187)
        Me.lblKPosY.Name = "lblKPosY"
        Me.lblKPosY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblKPosY.RefreshWindow = Nothing
        Me.lblKPosY.Size = New System.Drawing.Size(106, 16)
        Me.lblKPosY.StopChangeEvent = True
        Me.lblKPosY.TabIndex = 16
        Me.lblKPosY.Text = "0.0000"
        Me.lblKPosY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblKPosY.TextIdent = ""
        Me.lblKPosY.TransparentBackground = True
        Me.lblKPosY.UnitNo = -1
        '
        'lblKPosYTitle
        '
        Me.lblKPosYTitle.DataIdent = ""
        Me.lblKPosYTitle.DataType = FZ_CustomControl.DATATYPE.dOUBLE
        Me.lblKPosYTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblKPosYTitle.Location = New System.Drawing.Point(9, 187)
        Me.lblKPosYTitle.Name = "lblKPosYTitle"
        Me.lblKPosYTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblKPosYTitle.RefreshWindow = Nothing
        Me.lblKPosYTitle.Size = New System.Drawing.Size(106, 16)
        Me.lblKPosYTitle.StopChangeEvent = True
        Me.lblKPosYTitle.TabIndex = 15
        Me.lblKPosYTitle.Text = "欠陥座標Y :"
        Me.lblKPosYTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblKPosYTitle.TextIdent = ""
        Me.lblKPosYTitle.TransparentBackground = True
        Me.lblKPosYTitle.UnitNo = -1
        '
        'limKPosX
        '
        Me.limKPosX.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.limKPosX.DataIdent = ""
        Me.limKPosX.DataIdentLow = "lowerDefectX"
        Me.limKPosX.DataIdentUpp = "upperDefectX"
        Me.limKPosX.DataType = FZ_CustomControl.DATATYPE.iNT
        Me.limKPosX.DecimalDigits = 4
        Me.limKPosX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limKPosX.Location = New System.Drawing.Point(58, 157)
        Me.limKPosX.LowValue = -99999.9999
        Me.limKPosX.MaxValue = 99999.9999
        Me.limKPosX.MinValue = -99999.9999
        Me.limKPosX.Name = "limKPosX"
        Me.limKPosX.RefreshWindow = Nothing
        Me.limKPosX.Size = New System.Drawing.Size(270, 20)
        Me.limKPosX.StopChangeEvent = True
        Me.limKPosX.TabIndex = 14
        Me.limKPosX.Text = "LimitBox3"
        Me.limKPosX.TextIdent = ""
        Me.limKPosX.TransparentBackground = True
        Me.limKPosX.UnitNo = -1
        Me.limKPosX.UppValue = 99999.9999
        '
        'lblKPosX
        '
        Me.lblKPosX.DataIdent = "defectX"
        Me.lblKPosX.DataType = FZ_CustomControl.DATATYPE.dOUBLE
        Me.lblKPosX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblKPosX.Location = New System.Drawing.Point(116, 135)
        Me.lblKPosX.Name = "lblKPosX"
        Me.lblKPosX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblKPosX.RefreshWindow = Nothing
        Me.lblKPosX.Size = New System.Drawing.Size(106, 16)
        Me.lblKPosX.StopChangeEvent = True
        Me.lblKPosX.TabIndex = 13
        Me.lblKPosX.Text = "0.0000"
        Me.lblKPosX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblKPosX.TextIdent = ""
        Me.lblKPosX.TransparentBackground = True
        Me.lblKPosX.UnitNo = -1
        '
        'lblKPosXTitle
        '
        Me.lblKPosXTitle.DataIdent = ""
        Me.lblKPosXTitle.DataType = FZ_CustomControl.DATATYPE.dOUBLE
        Me.lblKPosXTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblKPosXTitle.Location = New System.Drawing.Point(9, 135)
        Me.lblKPosXTitle.Name = "lblKPosXTitle"
        Me.lblKPosXTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblKPosXTitle.RefreshWindow = Nothing
        Me.lblKPosXTitle.Size = New System.Drawing.Size(106, 16)
        Me.lblKPosXTitle.StopChangeEvent = True
        Me.lblKPosXTitle.TabIndex = 12
        Me.lblKPosXTitle.Text = "Defect pos X :"
        Me.lblKPosXTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblKPosXTitle.TextIdent = ""
        Me.lblKPosXTitle.TransparentBackground = True
        Me.lblKPosXTitle.UnitNo = -1
        '
        'limMenseki
        '
        Me.limMenseki.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.limMenseki.DataIdent = ""
        Me.limMenseki.DataIdentLow = "lowerArea"
        Me.limMenseki.DataIdentUpp = "upperArea"
        Me.limMenseki.DataType = FZ_CustomControl.DATATYPE.iNT
        Me.limMenseki.DecimalDigits = 4
        Me.limMenseki.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limMenseki.Location = New System.Drawing.Point(58, 103)
        Me.limMenseki.LowValue = CType(0, Double)
        Me.limMenseki.MaxValue = 999999999.9999R
        Me.limMenseki.MinValue = CType(0, Double)
        Me.limMenseki.Name = "limMenseki"
        Me.limMenseki.RefreshWindow = Nothing
        Me.limMenseki.Size = New System.Drawing.Size(270, 20)
        Me.limMenseki.StopChangeEvent = True
        Me.limMenseki.TabIndex = 11
        Me.limMenseki.Text = "LimitBox2"
        Me.limMenseki.TextIdent = ""
        Me.limMenseki.TransparentBackground = True
        Me.limMenseki.UnitNo = -1
        Me.limMenseki.UppValue = 999999999.9999R
        '
        'lblMenseki
        '
        Me.lblMenseki.DataIdent = "areaValue"
        Me.lblMenseki.DataType = FZ_CustomControl.DATATYPE.dOUBLE
        Me.lblMenseki.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMenseki.Location = New System.Drawing.Point(116, 79)
        Me.lblMenseki.Name = "lblMenseki"
        Me.lblMenseki.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMenseki.RefreshWindow = Nothing
        Me.lblMenseki.Size = New System.Drawing.Size(106, 16)
        Me.lblMenseki.StopChangeEvent = True
        Me.lblMenseki.TabIndex = 10
        Me.lblMenseki.Text = "0.0000"
        Me.lblMenseki.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMenseki.TextIdent = ""
        Me.lblMenseki.TransparentBackground = True
        Me.lblMenseki.UnitNo = -1
        '
        'lblMensekiTitle
        '
        Me.lblMensekiTitle.DataIdent = ""
        Me.lblMensekiTitle.DataType = FZ_CustomControl.DATATYPE.dOUBLE
        Me.lblMensekiTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMensekiTitle.Location = New System.Drawing.Point(9, 79)
        Me.lblMensekiTitle.Name = "lblMensekiTitle"
        Me.lblMensekiTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMensekiTitle.RefreshWindow = Nothing
        Me.lblMensekiTitle.Size = New System.Drawing.Size(106, 16)
        Me.lblMensekiTitle.StopChangeEvent = True
        Me.lblMensekiTitle.TabIndex = 9
        Me.lblMensekiTitle.Text = "面積 :"
        Me.lblMensekiTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMensekiTitle.TextIdent = ""
        Me.lblMensekiTitle.TransparentBackground = True
        Me.lblMensekiTitle.UnitNo = -1
        '
        'limCount
        '
        Me.limCount.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.limCount.DataIdent = ""
        Me.limCount.DataIdentLow = "lowerQuantity"
        Me.limCount.DataIdentUpp = "upperQuantity"
        Me.limCount.DataType = FZ_CustomControl.DATATYPE.iNT
        Me.limCount.DecimalDigits = 0
        Me.limCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limCount.Location = New System.Drawing.Point(58, 48)
        Me.limCount.LowValue = CType(0, Double)
        Me.limCount.MaxValue = 2499
        Me.limCount.MinValue = CType(0, Double)
        Me.limCount.Name = "limCount"
        Me.limCount.RefreshWindow = Nothing
        Me.limCount.Size = New System.Drawing.Size(270, 20)
        Me.limCount.StopChangeEvent = True
        Me.limCount.TabIndex = 8
        Me.limCount.TextIdent = ""
        Me.limCount.TransparentBackground = True
        Me.limCount.UnitNo = -1
        Me.limCount.UppValue = 2499
        '
        'lblCount
        '
        Me.lblCount.DataIdent = "numOfLabels"
        Me.lblCount.DataType = FZ_CustomControl.DATATYPE.iNT
        Me.lblCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCount.Location = New System.Drawing.Point(116, 26)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCount.RefreshWindow = Nothing
        Me.lblCount.Size = New System.Drawing.Size(106, 16)
        Me.lblCount.StopChangeEvent = True
        Me.lblCount.TabIndex = 7
        Me.lblCount.Text = "0.000"
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCount.TextIdent = ""
        Me.lblCount.TransparentBackground = True
        Me.lblCount.UnitNo = -1
        '
        'lblCountTitle
        '
        Me.lblCountTitle.DataIdent = ""
        Me.lblCountTitle.DataType = FZ_CustomControl.DATATYPE.dOUBLE
        Me.lblCountTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCountTitle.Location = New System.Drawing.Point(9, 26)
        Me.lblCountTitle.Name = "lblCountTitle"
        Me.lblCountTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCountTitle.RefreshWindow = Nothing
        Me.lblCountTitle.Size = New System.Drawing.Size(106, 16)
        Me.lblCountTitle.StopChangeEvent = True
        Me.lblCountTitle.TabIndex = 4
        Me.lblCountTitle.Text = "個数 :"
        Me.lblCountTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCountTitle.TextIdent = ""
        Me.lblCountTitle.TransparentBackground = True
        Me.lblCountTitle.UnitNo = -1
        '
        'grpParameter
        '
        Me.grpParameter.Controls.Add(Me.numLabelNo)
        Me.grpParameter.Controls.Add(Me.grpPanel1)
        Me.grpParameter.Controls.Add(Me.cmbSort)
        Me.grpParameter.Controls.Add(Me.LabelEx1)
        Me.grpParameter.Controls.Add(Me.limLabelMenseki)
        Me.grpParameter.Controls.Add(Me.lblSortCondition)
        Me.grpParameter.Controls.Add(Me.lblNo)
        Me.grpParameter.Controls.Add(Me.lblKensa)
        Me.grpParameter.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpParameter.FrameWidth = 2
        Me.grpParameter.Location = New System.Drawing.Point(13, 15)
        Me.grpParameter.Name = "grpParameter"
        Me.grpParameter.Size = New System.Drawing.Size(341, 181)
        Me.grpParameter.TabIndex = 54
        Me.grpParameter.TextIdent = ""
        Me.grpParameter.TitleColor = System.Drawing.Color.Black
        Me.grpParameter.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpParameter.TitleText = "計測条件"
        Me.grpParameter.TransparentBackground = False
        '
        'numLabelNo
        '
        Me.numLabelNo.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.numLabelNo.DataIdent = "labelNo"
        Me.numLabelNo.DataType = FZ_CustomControl.DATATYPE.iNT
        Me.numLabelNo.DecimalDigits = 0
        Me.numLabelNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numLabelNo.Interval = 100
        Me.numLabelNo.Location = New System.Drawing.Point(202, 51)
        Me.numLabelNo.MaxValue = 2499
        Me.numLabelNo.MinValue = 0
        Me.numLabelNo.Name = "numLabelNo"
        Me.numLabelNo.PushChange = CType(1, Long)
        Me.numLabelNo.PushMargin = 500
        Me.numLabelNo.RefreshWindow = Nothing
        Me.numLabelNo.Size = New System.Drawing.Size(127, 25)
        Me.numLabelNo.StopChangeEvent = True
        Me.numLabelNo.TabIndex = 55
        Me.numLabelNo.TextIdent = ""
        Me.numLabelNo.TransparentBackground = True
        Me.numLabelNo.UnitNo = -1
        Me.numLabelNo.Value = 0
        '
        'grpPanel1
        '
        Me.grpPanel1.Controls.Add(Me.rdoLaleling)
        Me.grpPanel1.Controls.Add(Me.rdoMenseki)
        Me.grpPanel1.FrameColor = System.Drawing.SystemColors.Control
        Me.grpPanel1.FrameWidth = 0
        Me.grpPanel1.Location = New System.Drawing.Point(130, 21)
        Me.grpPanel1.Name = "grpPanel1"
        Me.grpPanel1.Size = New System.Drawing.Size(208, 25)
        Me.grpPanel1.TabIndex = 56
        Me.grpPanel1.TextIdent = ""
        Me.grpPanel1.TitleColor = System.Drawing.SystemColors.Control
        Me.grpPanel1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpPanel1.TitleText = ""
        Me.grpPanel1.TransparentBackground = True
        '
        'rdoLaleling
        '
        Me.rdoLaleling.Checked = True
        Me.rdoLaleling.DataIdent = "inspection"
        Me.rdoLaleling.DataType = FZ_CustomControl.DATATYPE.iNT
        Me.rdoLaleling.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoLaleling.Location = New System.Drawing.Point(108, 3)
        Me.rdoLaleling.Name = "rdoLaleling"
        Me.rdoLaleling.RefreshWindow = Nothing
        Me.rdoLaleling.Size = New System.Drawing.Size(102, 22)
        Me.rdoLaleling.TabIndex = 13
        Me.rdoLaleling.Text = "ラベリング"
        Me.rdoLaleling.TextIdent = ""
        Me.rdoLaleling.TransparentBackground = True
        Me.rdoLaleling.UnitNo = -1
        Me.rdoLaleling.Value = 1
        '
        'rdoMenseki
        '
        Me.rdoMenseki.Checked = True
        Me.rdoMenseki.DataIdent = "inspection"
        Me.rdoMenseki.DataType = FZ_CustomControl.DATATYPE.iNT
        Me.rdoMenseki.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoMenseki.Location = New System.Drawing.Point(3, 3)
        Me.rdoMenseki.Name = "rdoMenseki"
        Me.rdoMenseki.RefreshWindow = Nothing
        Me.rdoMenseki.Size = New System.Drawing.Size(100, 22)
        Me.rdoMenseki.TabIndex = 12
        Me.rdoMenseki.Text = "２値面積"
        Me.rdoMenseki.TextIdent = ""
        Me.rdoMenseki.TransparentBackground = True
        Me.rdoMenseki.UnitNo = -1
        Me.rdoMenseki.Value = 0
        '
        'cmbSort
        '
        Me.cmbSort.DataIdent = "sortCondition"
        Me.cmbSort.DataType = FZ_CustomControl.DATATYPE.iNT
        Me.cmbSort.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbSort.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbSort.Location = New System.Drawing.Point(202, 91)
        Me.cmbSort.Name = "cmbSort"
        Me.cmbSort.RefreshWindow = Nothing
        Me.cmbSort.Size = New System.Drawing.Size(126, 21)
        Me.cmbSort.TabIndex = 24
        Me.cmbSort.UnitNo = -1
        '
        'LabelEx1
        '
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = FZ_CustomControl.DATATYPE.dOUBLE
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx1.Location = New System.Drawing.Point(9, 119)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(319, 16)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 23
        Me.LabelEx1.Text = "ラベル面積 :"
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = ""
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'limLabelMenseki
        '
        Me.limLabelMenseki.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.limLabelMenseki.DataIdent = ""
        Me.limLabelMenseki.DataIdentLow = "lowerLabelArea"
        Me.limLabelMenseki.DataIdentUpp = "upperLabelArea"
        Me.limLabelMenseki.DataType = FZ_CustomControl.DATATYPE.iNT
        Me.limLabelMenseki.DecimalDigits = 0
        Me.limLabelMenseki.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limLabelMenseki.Location = New System.Drawing.Point(58, 141)
        Me.limLabelMenseki.LowValue = CType(0, Double)
        Me.limLabelMenseki.MaxValue = 999999999.0R
        Me.limLabelMenseki.MinValue = CType(0, Double)
        Me.limLabelMenseki.Name = "limLabelMenseki"
        Me.limLabelMenseki.RefreshWindow = Nothing
        Me.limLabelMenseki.Size = New System.Drawing.Size(270, 20)
        Me.limLabelMenseki.StopChangeEvent = True
        Me.limLabelMenseki.TabIndex = 22
        Me.limLabelMenseki.TextIdent = ""
        Me.limLabelMenseki.TransparentBackground = True
        Me.limLabelMenseki.UnitNo = -1
        Me.limLabelMenseki.UppValue = 999999999.0R
        '
        'lblSortCondition
        '
        Me.lblSortCondition.DataIdent = ""
        Me.lblSortCondition.DataType = FZ_CustomControl.DATATYPE.dOUBLE
        Me.lblSortCondition.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSortCondition.Location = New System.Drawing.Point(9, 92)
        Me.lblSortCondition.Name = "lblSortCondition"
        Me.lblSortCondition.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSortCondition.RefreshWindow = Nothing
        Me.lblSortCondition.Size = New System.Drawing.Size(148, 16)
        Me.lblSortCondition.StopChangeEvent = True
        Me.lblSortCondition.TabIndex = 20
        Me.lblSortCondition.Text = "ラベルソート条件 :"
        Me.lblSortCondition.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSortCondition.TextIdent = ""
        Me.lblSortCondition.TransparentBackground = True
        Me.lblSortCondition.UnitNo = -1
        '
        'lblNo
        '
        Me.lblNo.DataIdent = ""
        Me.lblNo.DataType = FZ_CustomControl.DATATYPE.dOUBLE
        Me.lblNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblNo.Location = New System.Drawing.Point(9, 57)
        Me.lblNo.Name = "lblNo"
        Me.lblNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblNo.RefreshWindow = Nothing
        Me.lblNo.Size = New System.Drawing.Size(91, 16)
        Me.lblNo.StopChangeEvent = True
        Me.lblNo.TabIndex = 18
        Me.lblNo.Text = "ラベル番号 :"
        Me.lblNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblNo.TextIdent = ""
        Me.lblNo.TransparentBackground = True
        Me.lblNo.UnitNo = -1
        '
        'lblKensa
        '
        Me.lblKensa.DataIdent = ""
        Me.lblKensa.DataType = FZ_CustomControl.DATATYPE.dOUBLE
        Me.lblKensa.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblKensa.Location = New System.Drawing.Point(9, 26)
        Me.lblKensa.Name = "lblKensa"
        Me.lblKensa.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblKensa.RefreshWindow = Nothing
        Me.lblKensa.Size = New System.Drawing.Size(84, 16)
        Me.lblKensa.StopChangeEvent = True
        Me.lblKensa.TabIndex = 4
        Me.lblKensa.Text = "検査方法 :"
        Me.lblKensa.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblKensa.TextIdent = ""
        Me.lblKensa.TransparentBackground = True
        Me.lblKensa.UnitNo = -1
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.coorsetParam)
        Me.TabPage1.Controls.Add(Me.grpTotalJudge)
        Me.TabPage1.Location = New System.Drawing.Point(4, 23)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(1016, 701)
        Me.TabPage1.TabIndex = 3
        Me.TabPage1.Text = "出力パラメータ"
        '
        'coorsetParam
        '
        Me.coorsetParam.CalibrationMode = FZ_CustomControl.CoordinateSetControl.CALIBRATIONS.表示用
        Me.coorsetParam.CalibrationModeSupport = False
        Me.coorsetParam.CoordinateData = 0
        Me.coorsetParam.DataIdent = ""
        Me.coorsetParam.DataIdentCalibrationMode = "calibration"
        Me.coorsetParam.DataIdentPositionMode = "outputCoordinate"
        Me.coorsetParam.DataType = FZ_CustomControl.DATATYPE.iNT
        Me.coorsetParam.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.coorsetParam.Location = New System.Drawing.Point(13, 15)
        Me.coorsetParam.Name = "coorsetParam"
        Me.coorsetParam.RefreshWindow = Nothing
        Me.coorsetParam.ScrollMode = FZ_CustomControl.CoordinateSetControl.SCROLLS.IP_UP
        Me.coorsetParam.ScrollModeSupport = False
        Me.coorsetParam.Size = New System.Drawing.Size(341, 145)
        Me.coorsetParam.StopChangeEvent = True
        Me.coorsetParam.TabIndex = 6
        Me.coorsetParam.TextIdent = ""
        Me.coorsetParam.TransparentBackground = True
        Me.coorsetParam.UnitNo = -1
        '
        'grpTotalJudge
        '
        Me.grpTotalJudge.Controls.Add(Me.rdoUndo)
        Me.grpTotalJudge.Controls.Add(Me.rdoDo)
        Me.grpTotalJudge.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTotalJudge.FrameWidth = 2
        Me.grpTotalJudge.Location = New System.Drawing.Point(13, 166)
        Me.grpTotalJudge.Name = "grpTotalJudge"
        Me.grpTotalJudge.Size = New System.Drawing.Size(341, 74)
        Me.grpTotalJudge.TabIndex = 7
        Me.grpTotalJudge.TextIdent = ""
        Me.grpTotalJudge.TitleColor = System.Drawing.Color.Black
        Me.grpTotalJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpTotalJudge.TitleText = "総合判定反映"
        Me.grpTotalJudge.TransparentBackground = False
        '
        'rdoUndo
        '
        Me.rdoUndo.Checked = True
        Me.rdoUndo.DataIdent = "overallJudge"
        Me.rdoUndo.DataType = FZ_CustomControl.DATATYPE.iNT
        Me.rdoUndo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoUndo.Location = New System.Drawing.Point(199, 34)
        Me.rdoUndo.Name = "rdoUndo"
        Me.rdoUndo.RefreshWindow = Nothing
        Me.rdoUndo.Size = New System.Drawing.Size(80, 22)
        Me.rdoUndo.TabIndex = 14
        Me.rdoUndo.Text = "しない"
        Me.rdoUndo.TextIdent = ""
        Me.rdoUndo.TransparentBackground = True
        Me.rdoUndo.UnitNo = -1
        Me.rdoUndo.Value = 1
        '
        'rdoDo
        '
        Me.rdoDo.Checked = True
        Me.rdoDo.DataIdent = "overallJudge"
        Me.rdoDo.DataType = FZ_CustomControl.DATATYPE.iNT
        Me.rdoDo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDo.Location = New System.Drawing.Point(15, 34)
        Me.rdoDo.Name = "rdoDo"
        Me.rdoDo.RefreshWindow = Nothing
        Me.rdoDo.Size = New System.Drawing.Size(80, 22)
        Me.rdoDo.TabIndex = 13
        Me.rdoDo.Text = "する"
        Me.rdoDo.TextIdent = ""
        Me.rdoDo.TransparentBackground = True
        Me.rdoDo.UnitNo = -1
        Me.rdoDo.Value = 0
        '
        'imgMainToolStrip
        '
        Me.imgMainToolStrip.DataIdent = ""
        Me.imgMainToolStrip.DataType = FZ_CustomControl.DATATYPE.dOUBLE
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
        Me.imgMainToolStrip.TabIndex = 8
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
        Me.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.Name = "NormalForm"
        Me.tcNormal.ResumeLayout(False)
        Me.tabModel.ResumeLayout(False)
        Me.grpModel.ResumeLayout(False)
        Me.tabDiffImage.ResumeLayout(False)
        Me.grpHosei.ResumeLayout(False)
        Me.grpDiffParameter.ResumeLayout(False)
        Me.tabParameter.ResumeLayout(False)
        Me.grpParam2.ResumeLayout(False)
        Me.grpParameter.ResumeLayout(False)
        Me.grpPanel1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.grpTotalJudge.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tabModel As System.Windows.Forms.TabPage
    Friend WithEvents imgMain As FZ_CustomControl.SetupImageWindow
    Friend WithEvents tabDiffImage As System.Windows.Forms.TabPage
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents grpModel As FZ_CustomControl.GroupPanel
    Friend WithEvents figsetModel As FZ_CustomControl.FigureSetControl
    Friend WithEvents grpDiffParameter As FZ_CustomControl.GroupPanel
    Friend WithEvents tabParameter As System.Windows.Forms.TabPage
    Friend WithEvents sldDiff As FZ_CustomControl.SliderSet
    Friend WithEvents grpParameter As FZ_CustomControl.GroupPanel
    Friend WithEvents lblKensa As FZ_CustomControl.LabelEx
    Friend WithEvents lblSortCondition As FZ_CustomControl.LabelEx
    Friend WithEvents lblNo As FZ_CustomControl.LabelEx
    Friend WithEvents grpParam2 As FZ_CustomControl.GroupPanel
    Friend WithEvents limCount As FZ_CustomControl.LimitBox
    Friend WithEvents lblCount As FZ_CustomControl.LabelEx
    Friend WithEvents lblCountTitle As FZ_CustomControl.LabelEx
    Friend WithEvents limKPosX As FZ_CustomControl.LimitBox
    Friend WithEvents lblKPosX As FZ_CustomControl.LabelEx
    Friend WithEvents lblKPosXTitle As FZ_CustomControl.LabelEx
    Friend WithEvents limMenseki As FZ_CustomControl.LimitBox
    Friend WithEvents lblMenseki As FZ_CustomControl.LabelEx
    Friend WithEvents lblMensekiTitle As FZ_CustomControl.LabelEx
    Friend WithEvents limKPosY As FZ_CustomControl.LimitBox
    Friend WithEvents lblKPosY As FZ_CustomControl.LabelEx
    Friend WithEvents lblKPosYTitle As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx1 As FZ_CustomControl.LabelEx
    Friend WithEvents limLabelMenseki As FZ_CustomControl.LimitBox
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents grpTotalJudge As FZ_CustomControl.GroupPanel
    Friend WithEvents LabelEx2 As FZ_CustomControl.LabelEx
    Friend WithEvents valLevel As FZ_CustomControl.ValueSetControl
    Friend WithEvents coorsetParam As FZ_CustomControl.CoordinateSetControl
    Friend WithEvents grpHosei As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoLaleling As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoMenseki As FZ_CustomControl.RadioButtonEx
    Friend WithEvents cmbSort As FZ_CustomControl.ComboBoxEx
    Friend WithEvents rdoDo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoUndo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpPanel1 As FZ_CustomControl.GroupPanel
    Friend WithEvents btnMeassure As FZ_CustomControl.ImageButton
    Friend WithEvents lblMeassurement As FZ_CustomControl.LabelEx
    Friend WithEvents numLabelNo As FZ_CustomControl.ValueSetControl
    Friend WithEvents chkAriaKensa As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkSeikika As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkperturbation As FZ_CustomControl.CheckBoxEx
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip

End Class
