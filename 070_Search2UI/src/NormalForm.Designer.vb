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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabMenuModel = New System.Windows.Forms.TabPage
        Me.grpImageRegist = New FZ_CustomControl.GroupPanel
        Me.lblModelRegMes = New FZ_CustomControl.LabelEx
        Me.btnDel = New FZ_CustomControl.ImageButton
        Me.btnReRegist = New FZ_CustomControl.ImageButton
        Me.btnModelDisp = New FZ_CustomControl.ImageButton
        Me.chkMakeModel = New FZ_CustomControl.CheckBoxEx
        Me.modelParamSetting = New Search2_UI.ModelParamSetting
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.imgMain = New FZ_CustomControl.SetupImageWindow
        Me.FigureSetControl_model = New FZ_CustomControl.FigureSetControl
        Me.tabMenuMeasureArea = New System.Windows.Forms.TabPage
        Me.figureSetControl_Area = New FZ_CustomControl.FigureSetControl
        Me.tabMenuDetectPos = New System.Windows.Forms.TabPage
        Me.grpPos = New FZ_CustomControl.GroupPanel
        Me.lblDetectPosTitle = New FZ_CustomControl.LabelEx
        Me.stdsetPos = New FZ_CustomControl.StandardSet
        Me.tabMenuStandardPos = New System.Windows.Forms.TabPage
        Me.grpOutPutValue = New FZ_CustomControl.GroupPanel
        Me.chkOutPutCoordinate = New FZ_CustomControl.CheckBoxEx
        Me.lblOutPutValueTH = New FZ_CustomControl.LabelEx
        Me.lblOutPutValueY = New FZ_CustomControl.LabelEx
        Me.lblOutPutValueX = New FZ_CustomControl.LabelEx
        Me.lblTH = New FZ_CustomControl.LabelEx
        Me.lblY = New FZ_CustomControl.LabelEx
        Me.lblX = New FZ_CustomControl.LabelEx
        Me.grpRefPos = New FZ_CustomControl.GroupPanel
        Me.vscAngle = New FZ_CustomControl.ValueSetControl
        Me.lblPosition = New FZ_CustomControl.LabelEx
        Me.lblAngle = New FZ_CustomControl.LabelEx
        Me.stdsetRefPos = New FZ_CustomControl.StandardSet
        Me.chkRefDataSetting = New FZ_CustomControl.CheckBoxEx
        Me.btnMeasureRef = New FZ_CustomControl.ImageButton
        Me.tabMenuMeasureParam = New System.Windows.Forms.TabPage
        Me.btnMeasure = New FZ_CustomControl.ImageButton
        Me.lblMeassurement = New FZ_CustomControl.LabelEx
        Me.grpJudgeCondition = New FZ_CustomControl.GroupPanel
        Me.lblSearchNumVal = New FZ_CustomControl.LabelEx
        Me.limSearchNum = New FZ_CustomControl.LimitBox
        Me.lblSearchNum = New FZ_CustomControl.LabelEx
        Me.limValue = New FZ_CustomControl.LimitBox
        Me.lblSearchSoukan = New FZ_CustomControl.LabelEx
        Me.lblSoukanVal = New FZ_CustomControl.LabelEx
        Me.lblSerchAngleVal = New FZ_CustomControl.LabelEx
        Me.lblSerchYVal = New FZ_CustomControl.LabelEx
        Me.lblSerchXVal = New FZ_CustomControl.LabelEx
        Me.limSerchAngle = New FZ_CustomControl.LimitBox
        Me.limSerchY = New FZ_CustomControl.LimitBox
        Me.limSerchX = New FZ_CustomControl.LimitBox
        Me.lblSerchAngle = New FZ_CustomControl.LabelEx
        Me.lblSerchY = New FZ_CustomControl.LabelEx
        Me.lblSerchX = New FZ_CustomControl.LabelEx
        Me.measureParamSetting = New Search2_UI.MeasureParamSetting
        Me.tabMenuOutSetting = New System.Windows.Forms.TabPage
        Me.grpTotalJudge = New FZ_CustomControl.GroupPanel
        Me.rdoUndo = New FZ_CustomControl.RadioButtonEx
        Me.rdoDo = New FZ_CustomControl.RadioButtonEx
        Me.coorsetpos = New FZ_CustomControl.CoordinateSetControl
        Me.timerUpdateModelCAUTION = New System.Windows.Forms.Timer(Me.components)
        Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip
        Me.tcNormal.SuspendLayout()
        Me.tabMenuModel.SuspendLayout()
        Me.grpImageRegist.SuspendLayout()
        Me.tabMenuMeasureArea.SuspendLayout()
        Me.tabMenuDetectPos.SuspendLayout()
        Me.grpPos.SuspendLayout()
        Me.tabMenuStandardPos.SuspendLayout()
        Me.grpOutPutValue.SuspendLayout()
        Me.grpRefPos.SuspendLayout()
        Me.tabMenuMeasureParam.SuspendLayout()
        Me.grpJudgeCondition.SuspendLayout()
        Me.tabMenuOutSetting.SuspendLayout()
        Me.grpTotalJudge.SuspendLayout()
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
        Me.tcNormal.Controls.Add(Me.tabMenuModel)
        Me.tcNormal.Controls.Add(Me.tabMenuMeasureArea)
        Me.tcNormal.Controls.Add(Me.tabMenuDetectPos)
        Me.tcNormal.Controls.Add(Me.tabMenuStandardPos)
        Me.tcNormal.Controls.Add(Me.tabMenuMeasureParam)
        Me.tcNormal.Controls.Add(Me.tabMenuOutSetting)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabMenuModel
        '
        Me.tabMenuModel.Controls.Add(Me.imgMainToolStrip)
        Me.tabMenuModel.Controls.Add(Me.grpImageRegist)
        Me.tabMenuModel.Controls.Add(Me.chkMakeModel)
        Me.tabMenuModel.Controls.Add(Me.modelParamSetting)
        Me.tabMenuModel.Controls.Add(Me.btnCancel)
        Me.tabMenuModel.Controls.Add(Me.btnOK)
        Me.tabMenuModel.Controls.Add(Me.FigureSetControl_model)
        Me.tabMenuModel.Controls.Add(Me.imgMain)
        Me.tabMenuModel.Location = New System.Drawing.Point(4, 23)
        Me.tabMenuModel.Name = "tabMenuModel"
        Me.tabMenuModel.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenuModel.TabIndex = 0
        Me.tabMenuModel.Text = "モデル登録"
        '
        'grpImageRegist
        '
        Me.grpImageRegist.Controls.Add(Me.lblModelRegMes)
        Me.grpImageRegist.Controls.Add(Me.btnDel)
        Me.grpImageRegist.Controls.Add(Me.btnReRegist)
        Me.grpImageRegist.Controls.Add(Me.btnModelDisp)
        Me.grpImageRegist.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpImageRegist.FrameWidth = 2
        Me.grpImageRegist.Location = New System.Drawing.Point(25, 451)
        Me.grpImageRegist.Name = "grpImageRegist"
        Me.grpImageRegist.Size = New System.Drawing.Size(320, 93)
        Me.grpImageRegist.TabIndex = 0
        Me.grpImageRegist.TextIdent = ""
        Me.grpImageRegist.TitleColor = System.Drawing.Color.Black
        Me.grpImageRegist.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpImageRegist.TitleText = "モデル登録画像"
        Me.grpImageRegist.TransparentBackground = True
        '
        'lblModelRegMes
        '
        Me.lblModelRegMes.DataIdent = ""
        Me.lblModelRegMes.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblModelRegMes.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.lblModelRegMes.ForeColor = System.Drawing.Color.Red
        Me.lblModelRegMes.Location = New System.Drawing.Point(9, 64)
        Me.lblModelRegMes.Name = "lblModelRegMes"
        Me.lblModelRegMes.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblModelRegMes.RefreshWindow = Nothing
        Me.lblModelRegMes.Size = New System.Drawing.Size(297, 15)
        Me.lblModelRegMes.StopChangeEvent = True
        Me.lblModelRegMes.TabIndex = 24
        Me.lblModelRegMes.Text = "モデル登録画像が保存されていません"
        Me.lblModelRegMes.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblModelRegMes.TextIdent = ""
        Me.lblModelRegMes.TransparentBackground = True
        Me.lblModelRegMes.UnitNo = -1
        '
        'btnDel
        '
        Me.btnDel.BorderColor = System.Drawing.Color.Empty
        Me.btnDel.ButtonStyle = FZ_CustomControl.ButtonStyle.PushButton
        Me.btnDel.DataIdent = "deleteModelImage"
        Me.btnDel.DataType = FZ_CustomControl.DATATYPE.Function
        Me.btnDel.DropDownMenu = Nothing
        Me.btnDel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDel.Icon = Nothing
        Me.btnDel.IconDisabled = Nothing
        Me.btnDel.ImageDisabled = Nothing
        Me.btnDel.ImageEnabledOFF = Nothing
        Me.btnDel.ImageEnabledON = Nothing
        Me.btnDel.Location = New System.Drawing.Point(239, 29)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.RefreshWindow = Nothing
        Me.btnDel.Size = New System.Drawing.Size(67, 29)
        Me.btnDel.StopChangeEvent = True
        Me.btnDel.TabIndex = 10
        Me.btnDel.Text = "削除"
        Me.btnDel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDel.TextIdent = ""
        Me.btnDel.TransparentBackground = True
        Me.btnDel.UnitNo = -1
        '
        'btnReRegist
        '
        Me.btnReRegist.BorderColor = System.Drawing.Color.Empty
        Me.btnReRegist.ButtonStyle = FZ_CustomControl.ButtonStyle.PushButton
        Me.btnReRegist.DataIdent = "updateUnitModel"
        Me.btnReRegist.DataType = FZ_CustomControl.DATATYPE.Function
        Me.btnReRegist.DropDownMenu = Nothing
        Me.btnReRegist.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnReRegist.Icon = Nothing
        Me.btnReRegist.IconDisabled = Nothing
        Me.btnReRegist.ImageDisabled = Nothing
        Me.btnReRegist.ImageEnabledOFF = Nothing
        Me.btnReRegist.ImageEnabledON = Nothing
        Me.btnReRegist.Location = New System.Drawing.Point(124, 29)
        Me.btnReRegist.Name = "btnReRegist"
        Me.btnReRegist.RefreshWindow = Nothing
        Me.btnReRegist.Size = New System.Drawing.Size(97, 29)
        Me.btnReRegist.StopChangeEvent = True
        Me.btnReRegist.TabIndex = 9
        Me.btnReRegist.Text = "モデル再登録"
        Me.btnReRegist.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnReRegist.TextIdent = ""
        Me.btnReRegist.TransparentBackground = True
        Me.btnReRegist.UnitNo = -1
        '
        'btnModelDisp
        '
        Me.btnModelDisp.BorderColor = System.Drawing.Color.Empty
        Me.btnModelDisp.ButtonStyle = FZ_CustomControl.ButtonStyle.PushButton
        Me.btnModelDisp.DataIdent = ""
        Me.btnModelDisp.DataType = FZ_CustomControl.DATATYPE.String
        Me.btnModelDisp.DropDownMenu = Nothing
        Me.btnModelDisp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnModelDisp.Icon = Nothing
        Me.btnModelDisp.IconDisabled = Nothing
        Me.btnModelDisp.ImageDisabled = Nothing
        Me.btnModelDisp.ImageEnabledOFF = Nothing
        Me.btnModelDisp.ImageEnabledON = Nothing
        Me.btnModelDisp.Location = New System.Drawing.Point(9, 29)
        Me.btnModelDisp.Name = "btnModelDisp"
        Me.btnModelDisp.RefreshWindow = Nothing
        Me.btnModelDisp.Size = New System.Drawing.Size(97, 29)
        Me.btnModelDisp.StopChangeEvent = True
        Me.btnModelDisp.TabIndex = 7
        Me.btnModelDisp.Text = "登録画像表示"
        Me.btnModelDisp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnModelDisp.TextIdent = ""
        Me.btnModelDisp.TransparentBackground = True
        Me.btnModelDisp.UnitNo = -1
        '
        'chkMakeModel
        '
        Me.chkMakeModel.DataIdent = "saveModelImage"
        Me.chkMakeModel.DataType = FZ_CustomControl.DATATYPE.[Integer]
        Me.chkMakeModel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkMakeModel.Location = New System.Drawing.Point(23, 573)
        Me.chkMakeModel.Name = "chkMakeModel"
        Me.chkMakeModel.RefreshWindow = Nothing
        Me.chkMakeModel.Size = New System.Drawing.Size(166, 22)
        Me.chkMakeModel.TabIndex = 12
        Me.chkMakeModel.Text = "モデル登録画像を保存"
        Me.chkMakeModel.TextIdent = ""
        Me.chkMakeModel.UnitNo = -1
        Me.chkMakeModel.ValueOff = 0
        Me.chkMakeModel.ValueOn = 1
        Me.chkMakeModel.Visible = False
        '
        'modelParamSetting
        '
        Me.modelParamSetting.DataIdent = "modelParameter"
        Me.modelParamSetting.Location = New System.Drawing.Point(13, 7)
        Me.modelParamSetting.Name = "modelParamSetting"
        Me.modelParamSetting.SettingData = "1,1,1,1,1"
        Me.modelParamSetting.Size = New System.Drawing.Size(352, 165)
        Me.modelParamSetting.TabIndex = 5
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.PushButton
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.String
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
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.PushButton
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.String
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
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'imgMain
        '
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.CurrentCursorState = FZ_CustomControl.CursorState.Normal
        Me.imgMain.DrawColor = System.Drawing.Color.Green
        Me.imgMain.DrawWidth = 2
        Me.imgMain.FrameColor = System.Drawing.Color.LightBlue
        Me.imgMain.FrameVisible = False
        Me.imgMain.FrameWidth = CType(2, UInteger)
        Me.imgMain.HandMode = False
        Me.imgMain.IgnoreHandMode = False
        Me.imgMain.Image = Nothing
        Me.imgMain.ImageGraphic = Nothing
        Me.imgMain.Location = New System.Drawing.Point(373, 3)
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
        'FigureSetControl_model
        '
        Me.FigureSetControl_model.CautionMessage = "Please register the figure."
        Me.FigureSetControl_model.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.FigureSetControl_model.CircleMode = 0
        Me.FigureSetControl_model.DataIdent = "ModelRegistAct"
        Me.FigureSetControl_model.DataIdentNum_Figure = 0
        Me.FigureSetControl_model.DataType = FZ_CustomControl.DATATYPE.[Integer]
        Me.FigureSetControl_model.DeleteDisable = False
        Me.FigureSetControl_model.ExclusionMode = True
        Me.FigureSetControl_model.FigureKind = 8
        Me.FigureSetControl_model.FigureMax = 8
        Me.FigureSetControl_model.ImageWindow = Nothing
        Me.FigureSetControl_model.LineArrowMode = False
        Me.FigureSetControl_model.Location = New System.Drawing.Point(23, 175)
        Me.FigureSetControl_model.Name = "FigureSetControl_model"
        Me.FigureSetControl_model.NotOnlyFigureEnabled = False
        Me.FigureSetControl_model.OrNotEnabled = True
        Me.FigureSetControl_model.RefreshWindow = Nothing
        Me.FigureSetControl_model.SelectedIndex = -1
        Me.FigureSetControl_model.Size = New System.Drawing.Size(320, 420)
        Me.FigureSetControl_model.StopChangeEvent = True
        Me.FigureSetControl_model.TabIndex = 7
        Me.FigureSetControl_model.Text = "FigureSetControl_model"
        Me.FigureSetControl_model.TextIdent = ""
        Me.FigureSetControl_model.TransparentBackground = True
        Me.FigureSetControl_model.UnitNo = -1
        '
        'tabMenuMeasureArea
        '
        Me.tabMenuMeasureArea.Controls.Add(Me.figureSetControl_Area)
        Me.tabMenuMeasureArea.Location = New System.Drawing.Point(4, 23)
        Me.tabMenuMeasureArea.Name = "tabMenuMeasureArea"
        Me.tabMenuMeasureArea.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenuMeasureArea.TabIndex = 1
        Me.tabMenuMeasureArea.Text = "領域設定"
        '
        'figureSetControl_Area
        '
        Me.figureSetControl_Area.CautionMessage = "Please register the figure."
        Me.figureSetControl_Area.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.figureSetControl_Area.CircleMode = 0
        Me.figureSetControl_Area.DataIdent = "areaFigure"
        Me.figureSetControl_Area.DataIdentNum_Figure = 1
        Me.figureSetControl_Area.DataType = FZ_CustomControl.DATATYPE.[Integer]
        Me.figureSetControl_Area.DeleteDisable = True
        Me.figureSetControl_Area.ExclusionMode = True
        Me.figureSetControl_Area.FigureKind = 8
        Me.figureSetControl_Area.FigureMax = 100
        Me.figureSetControl_Area.ImageWindow = Nothing
        Me.figureSetControl_Area.LineArrowMode = False
        Me.figureSetControl_Area.Location = New System.Drawing.Point(13, 7)
        Me.figureSetControl_Area.Name = "figureSetControl_Area"
        Me.figureSetControl_Area.NotOnlyFigureEnabled = False
        Me.figureSetControl_Area.OrNotEnabled = True
        Me.figureSetControl_Area.RefreshWindow = Nothing
        Me.figureSetControl_Area.SelectedIndex = -1
        Me.figureSetControl_Area.Size = New System.Drawing.Size(320, 420)
        Me.figureSetControl_Area.StopChangeEvent = True
        Me.figureSetControl_Area.TabIndex = 0
        Me.figureSetControl_Area.Text = "FigureSetControl_area"
        Me.figureSetControl_Area.TextIdent = ""
        Me.figureSetControl_Area.TransparentBackground = True
        Me.figureSetControl_Area.UnitNo = -1
        Me.figureSetControl_Area.UnregisteredMessage = "#FullScreen"
        '
        'tabMenuDetectPos
        '
        Me.tabMenuDetectPos.Controls.Add(Me.grpPos)
        Me.tabMenuDetectPos.Location = New System.Drawing.Point(4, 23)
        Me.tabMenuDetectPos.Name = "tabMenuDetectPos"
        Me.tabMenuDetectPos.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenuDetectPos.TabIndex = 2
        Me.tabMenuDetectPos.Text = "検出点"
        '
        'grpPos
        '
        Me.grpPos.Controls.Add(Me.lblDetectPosTitle)
        Me.grpPos.Controls.Add(Me.stdsetPos)
        Me.grpPos.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPos.FrameWidth = 2
        Me.grpPos.Location = New System.Drawing.Point(13, 7)
        Me.grpPos.Name = "grpPos"
        Me.grpPos.Size = New System.Drawing.Size(341, 129)
        Me.grpPos.TabIndex = 0
        Me.grpPos.TextIdent = "DetectionCood"
        Me.grpPos.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpPos.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpPos.TitleText = "検出点座標"
        Me.grpPos.TransparentBackground = False
        '
        'lblDetectPosTitle
        '
        Me.lblDetectPosTitle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.lblDetectPosTitle.DataIdent = ""
        Me.lblDetectPosTitle.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblDetectPosTitle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDetectPosTitle.Location = New System.Drawing.Point(9, 30)
        Me.lblDetectPosTitle.Name = "lblDetectPosTitle"
        Me.lblDetectPosTitle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDetectPosTitle.RefreshWindow = Nothing
        Me.lblDetectPosTitle.Size = New System.Drawing.Size(80, 15)
        Me.lblDetectPosTitle.StopChangeEvent = True
        Me.lblDetectPosTitle.TabIndex = 74
        Me.lblDetectPosTitle.Text = "位置："
        Me.lblDetectPosTitle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDetectPosTitle.TextIdent = "RefPosition"
        Me.lblDetectPosTitle.TransparentBackground = True
        Me.lblDetectPosTitle.UnitNo = -1
        '
        'stdsetPos
        '
        Me.stdsetPos.DataIdent = ""
        Me.stdsetPos.DataIdentPosX = "detectionPosX"
        Me.stdsetPos.DataIdentPosY = "detectionPosY"
        Me.stdsetPos.DataType = FZ_CustomControl.DATATYPE.[Integer]
        Me.stdsetPos.DecimalDigits = 4
        Me.stdsetPos.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.stdsetPos.ImageWindow = Me.imgMain
        Me.stdsetPos.Interval = 100
        Me.stdsetPos.Location = New System.Drawing.Point(9, 24)
        Me.stdsetPos.MaxX = 99999.9999
        Me.stdsetPos.MaxY = 99999.9999
        Me.stdsetPos.MinX = 0
        Me.stdsetPos.MinY = 0
        Me.stdsetPos.Name = "stdsetPos"
        Me.stdsetPos.Position = New System.Drawing.Point(510, 80)
        Me.stdsetPos.PositionX = 510
        Me.stdsetPos.PositionY = 80
        Me.stdsetPos.PushChange = 1
        Me.stdsetPos.PushMargin = 500
        Me.stdsetPos.RefreshWindow = Me.imgMain
        Me.stdsetPos.Size = New System.Drawing.Size(317, 90)
        Me.stdsetPos.StopChangeEvent = False
        Me.stdsetPos.TabIndex = 0
        Me.stdsetPos.TextIdent = ""
        Me.stdsetPos.TransparentBackground = True
        Me.stdsetPos.UnitNo = -1
        '
        'tabMenuStandardPos
        '
        Me.tabMenuStandardPos.Controls.Add(Me.grpOutPutValue)
        Me.tabMenuStandardPos.Controls.Add(Me.grpRefPos)
        Me.tabMenuStandardPos.Controls.Add(Me.chkRefDataSetting)
        Me.tabMenuStandardPos.Controls.Add(Me.btnMeasureRef)
        Me.tabMenuStandardPos.Location = New System.Drawing.Point(4, 23)
        Me.tabMenuStandardPos.Name = "tabMenuStandardPos"
        Me.tabMenuStandardPos.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenuStandardPos.TabIndex = 3
        Me.tabMenuStandardPos.Text = "基準設定"
        '
        'grpOutPutValue
        '
        Me.grpOutPutValue.Controls.Add(Me.chkOutPutCoordinate)
        Me.grpOutPutValue.Controls.Add(Me.lblOutPutValueTH)
        Me.grpOutPutValue.Controls.Add(Me.lblOutPutValueY)
        Me.grpOutPutValue.Controls.Add(Me.lblOutPutValueX)
        Me.grpOutPutValue.Controls.Add(Me.lblTH)
        Me.grpOutPutValue.Controls.Add(Me.lblY)
        Me.grpOutPutValue.Controls.Add(Me.lblX)
        Me.grpOutPutValue.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpOutPutValue.FrameWidth = 2
        Me.grpOutPutValue.Location = New System.Drawing.Point(13, 451)
        Me.grpOutPutValue.Name = "grpOutPutValue"
        Me.grpOutPutValue.Size = New System.Drawing.Size(341, 113)
        Me.grpOutPutValue.TabIndex = 0
        Me.grpOutPutValue.TextIdent = "MeasData"
        Me.grpOutPutValue.TitleColor = System.Drawing.Color.Black
        Me.grpOutPutValue.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpOutPutValue.TitleText = "22"
        Me.grpOutPutValue.TransparentBackground = False
        '
        'chkOutPutCoordinate
        '
        Me.chkOutPutCoordinate.DataIdent = "beforeScrollRefMode"
        Me.chkOutPutCoordinate.DataType = FZ_CustomControl.DATATYPE.[Integer]
        Me.chkOutPutCoordinate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkOutPutCoordinate.Location = New System.Drawing.Point(10, 2)
        Me.chkOutPutCoordinate.Name = "chkOutPutCoordinate"
        Me.chkOutPutCoordinate.RefreshWindow = Nothing
        Me.chkOutPutCoordinate.Size = New System.Drawing.Size(18, 22)
        Me.chkOutPutCoordinate.TabIndex = 81
        Me.chkOutPutCoordinate.TextIdent = ""
        Me.chkOutPutCoordinate.UnitNo = -1
        Me.chkOutPutCoordinate.ValueOff = 0
        Me.chkOutPutCoordinate.ValueOn = 1
        '
        'lblOutPutValueTH
        '
        Me.lblOutPutValueTH.DataIdent = ""
        Me.lblOutPutValueTH.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblOutPutValueTH.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOutPutValueTH.Location = New System.Drawing.Point(109, 80)
        Me.lblOutPutValueTH.Name = "lblOutPutValueTH"
        Me.lblOutPutValueTH.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutPutValueTH.RefreshWindow = Nothing
        Me.lblOutPutValueTH.Size = New System.Drawing.Size(219, 15)
        Me.lblOutPutValueTH.StopChangeEvent = True
        Me.lblOutPutValueTH.TabIndex = 12
        Me.lblOutPutValueTH.Text = "1.0000"
        Me.lblOutPutValueTH.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutPutValueTH.TextIdent = ""
        Me.lblOutPutValueTH.TransparentBackground = True
        Me.lblOutPutValueTH.UnitNo = -1
        '
        'lblOutPutValueY
        '
        Me.lblOutPutValueY.DataIdent = ""
        Me.lblOutPutValueY.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblOutPutValueY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOutPutValueY.Location = New System.Drawing.Point(109, 56)
        Me.lblOutPutValueY.Name = "lblOutPutValueY"
        Me.lblOutPutValueY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutPutValueY.RefreshWindow = Nothing
        Me.lblOutPutValueY.Size = New System.Drawing.Size(219, 15)
        Me.lblOutPutValueY.StopChangeEvent = True
        Me.lblOutPutValueY.TabIndex = 11
        Me.lblOutPutValueY.Text = "1.0000"
        Me.lblOutPutValueY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutPutValueY.TextIdent = ""
        Me.lblOutPutValueY.TransparentBackground = True
        Me.lblOutPutValueY.UnitNo = -1
        '
        'lblOutPutValueX
        '
        Me.lblOutPutValueX.DataIdent = ""
        Me.lblOutPutValueX.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblOutPutValueX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOutPutValueX.Location = New System.Drawing.Point(109, 32)
        Me.lblOutPutValueX.Name = "lblOutPutValueX"
        Me.lblOutPutValueX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutPutValueX.RefreshWindow = Nothing
        Me.lblOutPutValueX.Size = New System.Drawing.Size(219, 15)
        Me.lblOutPutValueX.StopChangeEvent = True
        Me.lblOutPutValueX.TabIndex = 10
        Me.lblOutPutValueX.Text = "1.0000"
        Me.lblOutPutValueX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutPutValueX.TextIdent = ""
        Me.lblOutPutValueX.TransparentBackground = True
        Me.lblOutPutValueX.UnitNo = -1
        '
        'lblTH
        '
        Me.lblTH.DataIdent = ""
        Me.lblTH.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblTH.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTH.Location = New System.Drawing.Point(24, 80)
        Me.lblTH.Name = "lblTH"
        Me.lblTH.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTH.RefreshWindow = Nothing
        Me.lblTH.Size = New System.Drawing.Size(79, 19)
        Me.lblTH.StopChangeEvent = True
        Me.lblTH.TabIndex = 9
        Me.lblTH.Text = "角度 :"
        Me.lblTH.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTH.TextIdent = "Angle"
        Me.lblTH.TransparentBackground = True
        Me.lblTH.UnitNo = -1
        '
        'lblY
        '
        Me.lblY.DataIdent = ""
        Me.lblY.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblY.Location = New System.Drawing.Point(24, 56)
        Me.lblY.Name = "lblY"
        Me.lblY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblY.RefreshWindow = Nothing
        Me.lblY.Size = New System.Drawing.Size(79, 19)
        Me.lblY.StopChangeEvent = True
        Me.lblY.TabIndex = 7
        Me.lblY.Text = "位置Y :"
        Me.lblY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblY.TextIdent = "PosY"
        Me.lblY.TransparentBackground = True
        Me.lblY.UnitNo = -1
        '
        'lblX
        '
        Me.lblX.DataIdent = ""
        Me.lblX.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblX.Location = New System.Drawing.Point(24, 32)
        Me.lblX.Name = "lblX"
        Me.lblX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblX.RefreshWindow = Nothing
        Me.lblX.Size = New System.Drawing.Size(79, 19)
        Me.lblX.StopChangeEvent = True
        Me.lblX.TabIndex = 6
        Me.lblX.Text = "位置X :"
        Me.lblX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblX.TextIdent = "PosX"
        Me.lblX.TransparentBackground = True
        Me.lblX.UnitNo = -1
        '
        'grpRefPos
        '
        Me.grpRefPos.Controls.Add(Me.vscAngle)
        Me.grpRefPos.Controls.Add(Me.lblPosition)
        Me.grpRefPos.Controls.Add(Me.lblAngle)
        Me.grpRefPos.Controls.Add(Me.stdsetRefPos)
        Me.grpRefPos.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpRefPos.FrameWidth = 2
        Me.grpRefPos.Location = New System.Drawing.Point(13, 7)
        Me.grpRefPos.Name = "grpRefPos"
        Me.grpRefPos.Size = New System.Drawing.Size(341, 179)
        Me.grpRefPos.TabIndex = 1
        Me.grpRefPos.TextIdent = "RefCoordSet"
        Me.grpRefPos.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpRefPos.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpRefPos.TitleText = "基準座標設定"
        Me.grpRefPos.TransparentBackground = False
        '
        'vscAngle
        '
        Me.vscAngle.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Horizon
        Me.vscAngle.DataIdent = "referencePosAngle"
        Me.vscAngle.DataType = FZ_CustomControl.DATATYPE.[Integer]
        Me.vscAngle.DecimalDigits = 4
        Me.vscAngle.Interval = 100
        Me.vscAngle.Location = New System.Drawing.Point(162, 136)
        Me.vscAngle.MaxValue = 180
        Me.vscAngle.MinValue = -180
        Me.vscAngle.Name = "vscAngle"
        Me.vscAngle.PushChange = 1
        Me.vscAngle.PushMargin = 500
        Me.vscAngle.RefreshWindow = Me.imgMain
        Me.vscAngle.Size = New System.Drawing.Size(164, 25)
        Me.vscAngle.StopChangeEvent = True
        Me.vscAngle.TabIndex = 75
        Me.vscAngle.Text = "ValueSetControl1"
        Me.vscAngle.TextIdent = ""
        Me.vscAngle.TransparentBackground = True
        Me.vscAngle.UnitNo = -1
        Me.vscAngle.Value = 0
        '
        'lblPosition
        '
        Me.lblPosition.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.lblPosition.DataIdent = ""
        Me.lblPosition.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblPosition.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPosition.Location = New System.Drawing.Point(9, 30)
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPosition.RefreshWindow = Nothing
        Me.lblPosition.Size = New System.Drawing.Size(80, 15)
        Me.lblPosition.StopChangeEvent = True
        Me.lblPosition.TabIndex = 73
        Me.lblPosition.Text = "位置："
        Me.lblPosition.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPosition.TextIdent = "RefPosition"
        Me.lblPosition.TransparentBackground = True
        Me.lblPosition.UnitNo = -1
        '
        'lblAngle
        '
        Me.lblAngle.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.lblAngle.DataIdent = ""
        Me.lblAngle.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAngle.Location = New System.Drawing.Point(9, 142)
        Me.lblAngle.Name = "lblAngle"
        Me.lblAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngle.RefreshWindow = Nothing
        Me.lblAngle.Size = New System.Drawing.Size(54, 15)
        Me.lblAngle.StopChangeEvent = True
        Me.lblAngle.TabIndex = 72
        Me.lblAngle.Text = "角度："
        Me.lblAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAngle.TextIdent = "RefAngle"
        Me.lblAngle.TransparentBackground = True
        Me.lblAngle.UnitNo = -1
        '
        'stdsetRefPos
        '
        Me.stdsetRefPos.DataIdent = ""
        Me.stdsetRefPos.DataIdentPosX = "referencePosX"
        Me.stdsetRefPos.DataIdentPosY = "referencePosY"
        Me.stdsetRefPos.DataType = FZ_CustomControl.DATATYPE.[Integer]
        Me.stdsetRefPos.DecimalDigits = 4
        Me.stdsetRefPos.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.stdsetRefPos.ImageWindow = Me.imgMain
        Me.stdsetRefPos.Interval = 100
        Me.stdsetRefPos.Location = New System.Drawing.Point(9, 24)
        Me.stdsetRefPos.MaxX = 99999.9999
        Me.stdsetRefPos.MaxY = 99999.9999
        Me.stdsetRefPos.MinX = 0
        Me.stdsetRefPos.MinY = 0
        Me.stdsetRefPos.Name = "stdsetRefPos"
        Me.stdsetRefPos.Position = New System.Drawing.Point(510, 80)
        Me.stdsetRefPos.PositionX = 510
        Me.stdsetRefPos.PositionY = 80
        Me.stdsetRefPos.PushChange = 1
        Me.stdsetRefPos.PushMargin = 500
        Me.stdsetRefPos.RefreshWindow = Me.imgMain
        Me.stdsetRefPos.Size = New System.Drawing.Size(317, 90)
        Me.stdsetRefPos.StopChangeEvent = False
        Me.stdsetRefPos.TabIndex = 0
        Me.stdsetRefPos.TextIdent = ""
        Me.stdsetRefPos.TransparentBackground = True
        Me.stdsetRefPos.UnitNo = -1
        '
        'chkRefDataSetting
        '
        Me.chkRefDataSetting.DataIdent = "updateAngleFlg"
        Me.chkRefDataSetting.DataType = FZ_CustomControl.DATATYPE.[Integer]
        Me.chkRefDataSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkRefDataSetting.Location = New System.Drawing.Point(13, 192)
        Me.chkRefDataSetting.Name = "chkRefDataSetting"
        Me.chkRefDataSetting.RefreshWindow = Nothing
        Me.chkRefDataSetting.Size = New System.Drawing.Size(250, 22)
        Me.chkRefDataSetting.TabIndex = 91
        Me.chkRefDataSetting.Text = "基準計測時に基準角度の更新を行う"
        Me.chkRefDataSetting.TextIdent = "RefreshAngleMes"
        Me.chkRefDataSetting.UnitNo = -1
        Me.chkRefDataSetting.ValueOff = 0
        Me.chkRefDataSetting.ValueOn = 1
        '
        'btnMeasureRef
        '
        Me.btnMeasureRef.BorderColor = System.Drawing.Color.Empty
        Me.btnMeasureRef.ButtonStyle = FZ_CustomControl.ButtonStyle.PushButton
        Me.btnMeasureRef.DataIdent = "measureReference"
        Me.btnMeasureRef.DataType = FZ_CustomControl.DATATYPE.Function
        Me.btnMeasureRef.DropDownMenu = Nothing
        Me.btnMeasureRef.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMeasureRef.Icon = Nothing
        Me.btnMeasureRef.IconDisabled = Nothing
        Me.btnMeasureRef.ImageDisabled = Nothing
        Me.btnMeasureRef.ImageEnabledOFF = Nothing
        Me.btnMeasureRef.ImageEnabledON = Nothing
        Me.btnMeasureRef.Location = New System.Drawing.Point(265, 189)
        Me.btnMeasureRef.Name = "btnMeasureRef"
        Me.btnMeasureRef.RefreshWindow = Nothing
        Me.btnMeasureRef.Size = New System.Drawing.Size(94, 24)
        Me.btnMeasureRef.StopChangeEvent = True
        Me.btnMeasureRef.TabIndex = 90
        Me.btnMeasureRef.Text = "基準計測"
        Me.btnMeasureRef.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMeasureRef.TextIdent = "MeasureRef"
        Me.btnMeasureRef.TransparentBackground = False
        Me.btnMeasureRef.UnitNo = -1
        '
        'tabMenuMeasureParam
        '
        Me.tabMenuMeasureParam.Controls.Add(Me.btnMeasure)
        Me.tabMenuMeasureParam.Controls.Add(Me.lblMeassurement)
        Me.tabMenuMeasureParam.Controls.Add(Me.grpJudgeCondition)
        Me.tabMenuMeasureParam.Controls.Add(Me.measureParamSetting)
        Me.tabMenuMeasureParam.Location = New System.Drawing.Point(4, 23)
        Me.tabMenuMeasureParam.Name = "tabMenuMeasureParam"
        Me.tabMenuMeasureParam.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenuMeasureParam.TabIndex = 4
        Me.tabMenuMeasureParam.Text = "計測パラメータ"
        '
        'btnMeasure
        '
        Me.btnMeasure.BorderColor = System.Drawing.Color.Empty
        Me.btnMeasure.ButtonStyle = FZ_CustomControl.ButtonStyle.PushButton
        Me.btnMeasure.DataIdent = "autoMeasure"
        Me.btnMeasure.DataType = FZ_CustomControl.DATATYPE.Function
        Me.btnMeasure.DropDownMenu = Nothing
        Me.btnMeasure.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMeasure.Icon = Nothing
        Me.btnMeasure.IconDisabled = Nothing
        Me.btnMeasure.ImageDisabled = Nothing
        Me.btnMeasure.ImageEnabledOFF = Nothing
        Me.btnMeasure.ImageEnabledON = Nothing
        Me.btnMeasure.Location = New System.Drawing.Point(246, 301)
        Me.btnMeasure.Name = "btnMeasure"
        Me.btnMeasure.RefreshWindow = Nothing
        Me.btnMeasure.Size = New System.Drawing.Size(94, 24)
        Me.btnMeasure.StopChangeEvent = True
        Me.btnMeasure.TabIndex = 57
        Me.btnMeasure.Text = "計測"
        Me.btnMeasure.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMeasure.TextIdent = ""
        Me.btnMeasure.TransparentBackground = False
        Me.btnMeasure.UnitNo = -1
        '
        'lblMeassurement
        '
        Me.lblMeassurement.DataIdent = ""
        Me.lblMeassurement.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblMeassurement.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeassurement.Location = New System.Drawing.Point(20, 304)
        Me.lblMeassurement.Name = "lblMeassurement"
        Me.lblMeassurement.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeassurement.RefreshWindow = Nothing
        Me.lblMeassurement.Size = New System.Drawing.Size(241, 18)
        Me.lblMeassurement.StopChangeEvent = True
        Me.lblMeassurement.TabIndex = 56
        Me.lblMeassurement.Text = "この処理項目をテスト計測する"
        Me.lblMeassurement.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeassurement.TextIdent = ""
        Me.lblMeassurement.TransparentBackground = True
        Me.lblMeassurement.UnitNo = -1
        '
        'grpJudgeCondition
        '
        Me.grpJudgeCondition.Controls.Add(Me.lblSearchNumVal)
        Me.grpJudgeCondition.Controls.Add(Me.limSearchNum)
        Me.grpJudgeCondition.Controls.Add(Me.lblSearchNum)
        Me.grpJudgeCondition.Controls.Add(Me.limValue)
        Me.grpJudgeCondition.Controls.Add(Me.lblSearchSoukan)
        Me.grpJudgeCondition.Controls.Add(Me.lblSoukanVal)
        Me.grpJudgeCondition.Controls.Add(Me.lblSerchAngleVal)
        Me.grpJudgeCondition.Controls.Add(Me.lblSerchYVal)
        Me.grpJudgeCondition.Controls.Add(Me.lblSerchXVal)
        Me.grpJudgeCondition.Controls.Add(Me.limSerchAngle)
        Me.grpJudgeCondition.Controls.Add(Me.limSerchY)
        Me.grpJudgeCondition.Controls.Add(Me.limSerchX)
        Me.grpJudgeCondition.Controls.Add(Me.lblSerchAngle)
        Me.grpJudgeCondition.Controls.Add(Me.lblSerchY)
        Me.grpJudgeCondition.Controls.Add(Me.lblSerchX)
        Me.grpJudgeCondition.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeCondition.FrameWidth = 2
        Me.grpJudgeCondition.Location = New System.Drawing.Point(12, 331)
        Me.grpJudgeCondition.Name = "grpJudgeCondition"
        Me.grpJudgeCondition.Size = New System.Drawing.Size(341, 304)
        Me.grpJudgeCondition.TabIndex = 58
        Me.grpJudgeCondition.TextIdent = ""
        Me.grpJudgeCondition.TitleColor = System.Drawing.Color.Black
        Me.grpJudgeCondition.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpJudgeCondition.TitleText = "判定条件"
        Me.grpJudgeCondition.TransparentBackground = False
        '
        'lblSearchNumVal
        '
        Me.lblSearchNumVal.DataIdent = ""
        Me.lblSearchNumVal.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblSearchNumVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSearchNumVal.Location = New System.Drawing.Point(140, 22)
        Me.lblSearchNumVal.Name = "lblSearchNumVal"
        Me.lblSearchNumVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSearchNumVal.RefreshWindow = Nothing
        Me.lblSearchNumVal.Size = New System.Drawing.Size(84, 16)
        Me.lblSearchNumVal.StopChangeEvent = True
        Me.lblSearchNumVal.TabIndex = 15
        Me.lblSearchNumVal.Text = "-99999.9999"
        Me.lblSearchNumVal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSearchNumVal.TextIdent = ""
        Me.lblSearchNumVal.TransparentBackground = True
        Me.lblSearchNumVal.UnitNo = -1
        '
        'limSearchNum
        '
        Me.limSearchNum.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Horizon
        Me.limSearchNum.DataIdent = ""
        Me.limSearchNum.DataIdentLow = "lowerCount"
        Me.limSearchNum.DataIdentUpp = "upperCount"
        Me.limSearchNum.DataType = FZ_CustomControl.DATATYPE.[Integer]
        Me.limSearchNum.DecimalDigits = 0
        Me.limSearchNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limSearchNum.Location = New System.Drawing.Point(111, 44)
        Me.limSearchNum.LowValue = 0
        Me.limSearchNum.MaxValue = 128
        Me.limSearchNum.MinValue = 0
        Me.limSearchNum.Name = "limSearchNum"
        Me.limSearchNum.RefreshWindow = Nothing
        Me.limSearchNum.Size = New System.Drawing.Size(217, 20)
        Me.limSearchNum.StopChangeEvent = True
        Me.limSearchNum.TabIndex = 14
        Me.limSearchNum.TextIdent = ""
        Me.limSearchNum.TransparentBackground = True
        Me.limSearchNum.UnitNo = -1
        Me.limSearchNum.UppValue = 32
        '
        'lblSearchNum
        '
        Me.lblSearchNum.DataIdent = ""
        Me.lblSearchNum.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblSearchNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSearchNum.Location = New System.Drawing.Point(9, 22)
        Me.lblSearchNum.Name = "lblSearchNum"
        Me.lblSearchNum.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSearchNum.RefreshWindow = Nothing
        Me.lblSearchNum.Size = New System.Drawing.Size(130, 16)
        Me.lblSearchNum.StopChangeEvent = True
        Me.lblSearchNum.TabIndex = 13
        Me.lblSearchNum.Text = "検出数 : "
        Me.lblSearchNum.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSearchNum.TextIdent = ""
        Me.lblSearchNum.TransparentBackground = True
        Me.lblSearchNum.UnitNo = -1
        '
        'limValue
        '
        Me.limValue.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Horizon
        Me.limValue.DataIdent = ""
        Me.limValue.DataIdentLow = "lowerCorrelation"
        Me.limValue.DataIdentUpp = "upperCorrelation"
        Me.limValue.DataType = FZ_CustomControl.DATATYPE.[Integer]
        Me.limValue.DecimalDigits = 0
        Me.limValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limValue.Location = New System.Drawing.Point(111, 266)
        Me.limValue.LowValue = 0
        Me.limValue.MaxValue = 100
        Me.limValue.MinValue = 0
        Me.limValue.Name = "limValue"
        Me.limValue.RefreshWindow = Nothing
        Me.limValue.Size = New System.Drawing.Size(217, 20)
        Me.limValue.StopChangeEvent = True
        Me.limValue.TabIndex = 12
        Me.limValue.TextIdent = ""
        Me.limValue.TransparentBackground = True
        Me.limValue.UnitNo = -1
        Me.limValue.UppValue = 100
        '
        'lblSearchSoukan
        '
        Me.lblSearchSoukan.DataIdent = ""
        Me.lblSearchSoukan.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblSearchSoukan.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSearchSoukan.Location = New System.Drawing.Point(9, 244)
        Me.lblSearchSoukan.Name = "lblSearchSoukan"
        Me.lblSearchSoukan.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSearchSoukan.RefreshWindow = Nothing
        Me.lblSearchSoukan.Size = New System.Drawing.Size(117, 16)
        Me.lblSearchSoukan.StopChangeEvent = True
        Me.lblSearchSoukan.TabIndex = 11
        Me.lblSearchSoukan.Text = "相関値 : "
        Me.lblSearchSoukan.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSearchSoukan.TextIdent = ""
        Me.lblSearchSoukan.TransparentBackground = True
        Me.lblSearchSoukan.UnitNo = -1
        '
        'lblSoukanVal
        '
        Me.lblSoukanVal.DataIdent = ""
        Me.lblSoukanVal.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblSoukanVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSoukanVal.Location = New System.Drawing.Point(140, 244)
        Me.lblSoukanVal.Name = "lblSoukanVal"
        Me.lblSoukanVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSoukanVal.RefreshWindow = Nothing
        Me.lblSoukanVal.Size = New System.Drawing.Size(71, 16)
        Me.lblSoukanVal.StopChangeEvent = True
        Me.lblSoukanVal.TabIndex = 10
        Me.lblSoukanVal.Text = "-9999.999"
        Me.lblSoukanVal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSoukanVal.TextIdent = ""
        Me.lblSoukanVal.TransparentBackground = True
        Me.lblSoukanVal.UnitNo = -1
        '
        'lblSerchAngleVal
        '
        Me.lblSerchAngleVal.DataIdent = ""
        Me.lblSerchAngleVal.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblSerchAngleVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSerchAngleVal.Location = New System.Drawing.Point(140, 188)
        Me.lblSerchAngleVal.Name = "lblSerchAngleVal"
        Me.lblSerchAngleVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSerchAngleVal.RefreshWindow = Nothing
        Me.lblSerchAngleVal.Size = New System.Drawing.Size(84, 16)
        Me.lblSerchAngleVal.StopChangeEvent = True
        Me.lblSerchAngleVal.TabIndex = 9
        Me.lblSerchAngleVal.Text = "-9999.999"
        Me.lblSerchAngleVal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSerchAngleVal.TextIdent = ""
        Me.lblSerchAngleVal.TransparentBackground = True
        Me.lblSerchAngleVal.UnitNo = -1
        '
        'lblSerchYVal
        '
        Me.lblSerchYVal.DataIdent = ""
        Me.lblSerchYVal.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblSerchYVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSerchYVal.Location = New System.Drawing.Point(140, 131)
        Me.lblSerchYVal.Name = "lblSerchYVal"
        Me.lblSerchYVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSerchYVal.RefreshWindow = Nothing
        Me.lblSerchYVal.Size = New System.Drawing.Size(84, 16)
        Me.lblSerchYVal.StopChangeEvent = True
        Me.lblSerchYVal.TabIndex = 8
        Me.lblSerchYVal.Text = "-99999.9999"
        Me.lblSerchYVal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSerchYVal.TextIdent = ""
        Me.lblSerchYVal.TransparentBackground = True
        Me.lblSerchYVal.UnitNo = -1
        '
        'lblSerchXVal
        '
        Me.lblSerchXVal.DataIdent = ""
        Me.lblSerchXVal.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblSerchXVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSerchXVal.Location = New System.Drawing.Point(140, 74)
        Me.lblSerchXVal.Name = "lblSerchXVal"
        Me.lblSerchXVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSerchXVal.RefreshWindow = Nothing
        Me.lblSerchXVal.Size = New System.Drawing.Size(84, 16)
        Me.lblSerchXVal.StopChangeEvent = True
        Me.lblSerchXVal.TabIndex = 7
        Me.lblSerchXVal.Text = "-99999.9999"
        Me.lblSerchXVal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSerchXVal.TextIdent = ""
        Me.lblSerchXVal.TransparentBackground = True
        Me.lblSerchXVal.UnitNo = -1
        '
        'limSerchAngle
        '
        Me.limSerchAngle.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Horizon
        Me.limSerchAngle.DataIdent = ""
        Me.limSerchAngle.DataIdentLow = "lowerAngle"
        Me.limSerchAngle.DataIdentUpp = "upperAngle"
        Me.limSerchAngle.DataType = FZ_CustomControl.DATATYPE.[Integer]
        Me.limSerchAngle.DecimalDigits = 0
        Me.limSerchAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limSerchAngle.Location = New System.Drawing.Point(111, 210)
        Me.limSerchAngle.LowValue = -180
        Me.limSerchAngle.MaxValue = 180
        Me.limSerchAngle.MinValue = -180
        Me.limSerchAngle.Name = "limSerchAngle"
        Me.limSerchAngle.RefreshWindow = Nothing
        Me.limSerchAngle.Size = New System.Drawing.Size(217, 20)
        Me.limSerchAngle.StopChangeEvent = True
        Me.limSerchAngle.TabIndex = 6
        Me.limSerchAngle.TextIdent = ""
        Me.limSerchAngle.TransparentBackground = True
        Me.limSerchAngle.UnitNo = -1
        Me.limSerchAngle.UppValue = 180
        '
        'limSerchY
        '
        Me.limSerchY.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Horizon
        Me.limSerchY.DataIdent = ""
        Me.limSerchY.DataIdentLow = "lowerY"
        Me.limSerchY.DataIdentUpp = "upperY"
        Me.limSerchY.DataType = FZ_CustomControl.DATATYPE.[Integer]
        Me.limSerchY.DecimalDigits = 4
        Me.limSerchY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limSerchY.Location = New System.Drawing.Point(111, 153)
        Me.limSerchY.LowValue = -99999.9999
        Me.limSerchY.MaxValue = 99999.9999
        Me.limSerchY.MinValue = -99999.9999
        Me.limSerchY.Name = "limSerchY"
        Me.limSerchY.RefreshWindow = Nothing
        Me.limSerchY.Size = New System.Drawing.Size(217, 20)
        Me.limSerchY.StopChangeEvent = True
        Me.limSerchY.TabIndex = 5
        Me.limSerchY.Text = "LimitBox2"
        Me.limSerchY.TextIdent = ""
        Me.limSerchY.TransparentBackground = True
        Me.limSerchY.UnitNo = -1
        Me.limSerchY.UppValue = 99999.9999
        '
        'limSerchX
        '
        Me.limSerchX.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Horizon
        Me.limSerchX.DataIdent = ""
        Me.limSerchX.DataIdentLow = "lowerX"
        Me.limSerchX.DataIdentUpp = "upperX"
        Me.limSerchX.DataType = FZ_CustomControl.DATATYPE.[Integer]
        Me.limSerchX.DecimalDigits = 4
        Me.limSerchX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limSerchX.Location = New System.Drawing.Point(111, 96)
        Me.limSerchX.LowValue = -99999.9999
        Me.limSerchX.MaxValue = 99999.9999
        Me.limSerchX.MinValue = -99999.9999
        Me.limSerchX.Name = "limSerchX"
        Me.limSerchX.RefreshWindow = Nothing
        Me.limSerchX.Size = New System.Drawing.Size(217, 20)
        Me.limSerchX.StopChangeEvent = True
        Me.limSerchX.TabIndex = 4
        Me.limSerchX.Text = "LimitBox1"
        Me.limSerchX.TextIdent = ""
        Me.limSerchX.TransparentBackground = True
        Me.limSerchX.UnitNo = -1
        Me.limSerchX.UppValue = 99999.9999
        '
        'lblSerchAngle
        '
        Me.lblSerchAngle.DataIdent = ""
        Me.lblSerchAngle.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblSerchAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSerchAngle.Location = New System.Drawing.Point(9, 188)
        Me.lblSerchAngle.Name = "lblSerchAngle"
        Me.lblSerchAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSerchAngle.RefreshWindow = Nothing
        Me.lblSerchAngle.Size = New System.Drawing.Size(117, 16)
        Me.lblSerchAngle.StopChangeEvent = True
        Me.lblSerchAngle.TabIndex = 3
        Me.lblSerchAngle.Text = "検出角度 : "
        Me.lblSerchAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSerchAngle.TextIdent = ""
        Me.lblSerchAngle.TransparentBackground = True
        Me.lblSerchAngle.UnitNo = -1
        '
        'lblSerchY
        '
        Me.lblSerchY.DataIdent = ""
        Me.lblSerchY.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblSerchY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSerchY.Location = New System.Drawing.Point(9, 131)
        Me.lblSerchY.Name = "lblSerchY"
        Me.lblSerchY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSerchY.RefreshWindow = Nothing
        Me.lblSerchY.Size = New System.Drawing.Size(117, 16)
        Me.lblSerchY.StopChangeEvent = True
        Me.lblSerchY.TabIndex = 2
        Me.lblSerchY.Text = "検出点座標Y : "
        Me.lblSerchY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSerchY.TextIdent = ""
        Me.lblSerchY.TransparentBackground = True
        Me.lblSerchY.UnitNo = -1
        '
        'lblSerchX
        '
        Me.lblSerchX.DataIdent = ""
        Me.lblSerchX.DataType = FZ_CustomControl.DATATYPE.String
        Me.lblSerchX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSerchX.Location = New System.Drawing.Point(9, 74)
        Me.lblSerchX.Name = "lblSerchX"
        Me.lblSerchX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSerchX.RefreshWindow = Nothing
        Me.lblSerchX.Size = New System.Drawing.Size(117, 16)
        Me.lblSerchX.StopChangeEvent = True
        Me.lblSerchX.TabIndex = 1
        Me.lblSerchX.Text = "検出点座標X : "
        Me.lblSerchX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSerchX.TextIdent = ""
        Me.lblSerchX.TransparentBackground = True
        Me.lblSerchX.UnitNo = -1
        '
        'measureParamSetting
        '
        Me.measureParamSetting.DataIdent = "measureParameter"
        Me.measureParamSetting.Location = New System.Drawing.Point(12, 7)
        Me.measureParamSetting.Name = "measureParamSetting"
        Me.measureParamSetting.SettingData = "0,-180,180,0,32,1,-1,0"
        Me.measureParamSetting.Size = New System.Drawing.Size(349, 244)
        Me.measureParamSetting.TabIndex = 1
        '
        'tabMenuOutSetting
        '
        Me.tabMenuOutSetting.Controls.Add(Me.grpTotalJudge)
        Me.tabMenuOutSetting.Controls.Add(Me.coorsetpos)
        Me.tabMenuOutSetting.Location = New System.Drawing.Point(4, 23)
        Me.tabMenuOutSetting.Name = "tabMenuOutSetting"
        Me.tabMenuOutSetting.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenuOutSetting.TabIndex = 5
        Me.tabMenuOutSetting.Text = "出力パラメータ"
        '
        'grpTotalJudge
        '
        Me.grpTotalJudge.Controls.Add(Me.rdoUndo)
        Me.grpTotalJudge.Controls.Add(Me.rdoDo)
        Me.grpTotalJudge.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTotalJudge.FrameWidth = 2
        Me.grpTotalJudge.Location = New System.Drawing.Point(13, 158)
        Me.grpTotalJudge.Name = "grpTotalJudge"
        Me.grpTotalJudge.Size = New System.Drawing.Size(341, 74)
        Me.grpTotalJudge.TabIndex = 0
        Me.grpTotalJudge.TextIdent = ""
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
        Me.rdoUndo.DataType = FZ_CustomControl.DATATYPE.[Integer]
        Me.rdoUndo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoUndo.Location = New System.Drawing.Point(199, 34)
        Me.rdoUndo.Name = "rdoUndo"
        Me.rdoUndo.RefreshWindow = Nothing
        Me.rdoUndo.Size = New System.Drawing.Size(70, 22)
        Me.rdoUndo.TabIndex = 6
        Me.rdoUndo.Text = "しない"
        Me.rdoUndo.TextIdent = ""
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
        Me.rdoDo.DataType = FZ_CustomControl.DATATYPE.[Integer]
        Me.rdoDo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDo.Location = New System.Drawing.Point(15, 34)
        Me.rdoDo.Name = "rdoDo"
        Me.rdoDo.RefreshWindow = Nothing
        Me.rdoDo.Size = New System.Drawing.Size(52, 22)
        Me.rdoDo.TabIndex = 5
        Me.rdoDo.Text = "する"
        Me.rdoDo.TextIdent = ""
        Me.rdoDo.TransparentBackground = True
        Me.rdoDo.UnitNo = -1
        Me.rdoDo.UseVisualStyleBackColor = False
        Me.rdoDo.Value = 0
        '
        'coorsetpos
        '
        Me.coorsetpos.CalibrationMode = 1
        Me.coorsetpos.CalibrationModeSupport = False
        Me.coorsetpos.CoordinateData = 3
        Me.coorsetpos.DataIdent = ""
        Me.coorsetpos.DataIdentCalibrationMode = "calibration"
        Me.coorsetpos.DataIdentPositionMode = "outputCoordinate"
        Me.coorsetpos.DataType = FZ_CustomControl.DATATYPE.[Integer]
        Me.coorsetpos.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.coorsetpos.Location = New System.Drawing.Point(13, 7)
        Me.coorsetpos.Name = "coorsetpos"
        Me.coorsetpos.RefreshWindow = Nothing
        Me.coorsetpos.ScrollMode = 1
        Me.coorsetpos.ScrollModeSupport = False
        Me.coorsetpos.Size = New System.Drawing.Size(341, 145)
        Me.coorsetpos.StopChangeEvent = True
        Me.coorsetpos.TabIndex = 6
        Me.coorsetpos.TextIdent = ""
        Me.coorsetpos.TransparentBackground = True
        Me.coorsetpos.UnitNo = -1
        '
        'timerUpdateModelCAUTION
        '
        Me.timerUpdateModelCAUTION.Enabled = True
        Me.timerUpdateModelCAUTION.Interval = 1000
        '
        'imgMainToolStrip
        '
        Me.imgMainToolStrip.DataIdent = ""
        Me.imgMainToolStrip.DataType = FZ_CustomControl.DATATYPE.String
        Me.imgMainToolStrip.HandMode = False
        Me.imgMainToolStrip.ImageWindow = Me.imgMain
        Me.imgMainToolStrip.Location = New System.Drawing.Point(373, 483)
        Me.imgMainToolStrip.Margin = New System.Windows.Forms.Padding(48, 24, 48, 24)
        Me.imgMainToolStrip.MoveLength = 20
        Me.imgMainToolStrip.MoveMode = False
        Me.imgMainToolStrip.Name = "imgMainToolStrip"
        Me.imgMainToolStrip.RefreshWindow = Nothing
        Me.imgMainToolStrip.Size = New System.Drawing.Size(640, 31)
        Me.imgMainToolStrip.StopChangeEvent = True
        Me.imgMainToolStrip.TabIndex = 13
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
        Me.tabMenuModel.ResumeLayout(False)
        Me.grpImageRegist.ResumeLayout(False)
        Me.tabMenuMeasureArea.ResumeLayout(False)
        Me.tabMenuDetectPos.ResumeLayout(False)
        Me.grpPos.ResumeLayout(False)
        Me.tabMenuStandardPos.ResumeLayout(False)
        Me.grpOutPutValue.ResumeLayout(False)
        Me.grpRefPos.ResumeLayout(False)
        Me.tabMenuMeasureParam.ResumeLayout(False)
        Me.grpJudgeCondition.ResumeLayout(False)
        Me.tabMenuOutSetting.ResumeLayout(False)
        Me.grpTotalJudge.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tabMenuModel As System.Windows.Forms.TabPage
    Friend WithEvents imgMain As FZ_CustomControl.SetupImageWindow
    Friend WithEvents tabMenuMeasureArea As System.Windows.Forms.TabPage
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents modelParamSetting As Search2_UI.ModelParamSetting
    Friend WithEvents tabMenuDetectPos As System.Windows.Forms.TabPage
    Friend WithEvents tabMenuStandardPos As System.Windows.Forms.TabPage
    Friend WithEvents tabMenuMeasureParam As System.Windows.Forms.TabPage
    Friend WithEvents tabMenuOutSetting As System.Windows.Forms.TabPage
    Friend WithEvents measureParamSetting As Search2_UI.MeasureParamSetting
    Friend WithEvents FigureSetControl_model As FZ_CustomControl.FigureSetControl
    Friend WithEvents figureSetControl_Area As FZ_CustomControl.FigureSetControl
    Friend WithEvents grpPos As FZ_CustomControl.GroupPanel
    Friend WithEvents lblDetectPosTitle As FZ_CustomControl.LabelEx
    Friend WithEvents stdsetPos As FZ_CustomControl.StandardSet
    Friend WithEvents grpOutPutValue As FZ_CustomControl.GroupPanel
    Friend WithEvents chkOutPutCoordinate As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblOutPutValueTH As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutPutValueY As FZ_CustomControl.LabelEx
    Friend WithEvents lblOutPutValueX As FZ_CustomControl.LabelEx
    Friend WithEvents lblTH As FZ_CustomControl.LabelEx
    Friend WithEvents lblY As FZ_CustomControl.LabelEx
    Friend WithEvents lblX As FZ_CustomControl.LabelEx
    Friend WithEvents grpRefPos As FZ_CustomControl.GroupPanel
    Friend WithEvents vscAngle As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblPosition As FZ_CustomControl.LabelEx
    Friend WithEvents lblAngle As FZ_CustomControl.LabelEx
    Friend WithEvents stdsetRefPos As FZ_CustomControl.StandardSet
    Friend WithEvents chkRefDataSetting As FZ_CustomControl.CheckBoxEx
    Friend WithEvents btnMeasureRef As FZ_CustomControl.ImageButton
    Friend WithEvents btnMeasure As FZ_CustomControl.ImageButton
    Friend WithEvents lblMeassurement As FZ_CustomControl.LabelEx
    Friend WithEvents grpJudgeCondition As FZ_CustomControl.GroupPanel
    Friend WithEvents lblSearchNumVal As FZ_CustomControl.LabelEx
    Friend WithEvents limSearchNum As FZ_CustomControl.LimitBox
    Friend WithEvents lblSearchNum As FZ_CustomControl.LabelEx
    Friend WithEvents limValue As FZ_CustomControl.LimitBox
    Friend WithEvents lblSearchSoukan As FZ_CustomControl.LabelEx
    Friend WithEvents lblSoukanVal As FZ_CustomControl.LabelEx
    Friend WithEvents lblSerchAngleVal As FZ_CustomControl.LabelEx
    Friend WithEvents lblSerchYVal As FZ_CustomControl.LabelEx
    Friend WithEvents lblSerchXVal As FZ_CustomControl.LabelEx
    Friend WithEvents limSerchAngle As FZ_CustomControl.LimitBox
    Friend WithEvents limSerchY As FZ_CustomControl.LimitBox
    Friend WithEvents limSerchX As FZ_CustomControl.LimitBox
    Friend WithEvents lblSerchAngle As FZ_CustomControl.LabelEx
    Friend WithEvents lblSerchY As FZ_CustomControl.LabelEx
    Friend WithEvents lblSerchX As FZ_CustomControl.LabelEx
    Friend WithEvents grpTotalJudge As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoUndo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoDo As FZ_CustomControl.RadioButtonEx
    Friend WithEvents coorsetpos As FZ_CustomControl.CoordinateSetControl
    Friend WithEvents timerUpdateModelCAUTION As System.Windows.Forms.Timer
    Friend WithEvents chkMakeModel As FZ_CustomControl.CheckBoxEx
    Friend WithEvents grpImageRegist As FZ_CustomControl.GroupPanel
    Friend WithEvents lblModelRegMes As FZ_CustomControl.LabelEx
    Friend WithEvents btnDel As FZ_CustomControl.ImageButton
    Friend WithEvents btnReRegist As FZ_CustomControl.ImageButton
    Friend WithEvents btnModelDisp As FZ_CustomControl.ImageButton
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip
End Class
