Imports FZ_CustomControl

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '''<remarks>
    ''' 必要なメソッドです。コード エディタを使用してこのメソッドのコードを
    ''' 変更しないでください。
    '''</remarks>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.clbT2.RefreshWindow = Nothing
        Me.clbT2.Size = New System.Drawing.Size(160, 20)
        Me.clbT2.StopChangeEvent = True
        Me.clbT2.TabIndex = 12
        Me.clbT2.TextIdent = ""
        Me.clbT2.TransparentBackground = True
        Me.clbT2.UnitNo = -1

        '
        'skString
        '
        Me.skString.Caption = "設定文字"
        Me.skString.DataIdent = "setString_00"
        Me.skString.DataType = FZ_CustomControl.DATATYPE.INTEGER_TYPE
        Me.skString.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.skString.ForFileName = False
        Me.skString.JapaneseEnabled = True
        Me.skString.Location = New System.Drawing.Point(130, 162)
        Me.skString.MaxLength = DATABOUNDARY
        Me.skString.MinLength = 0
        Me.skString.MultiLine = False
        Me.skString.Name = "skString"
        Me.skString.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skString.ReadOnly = False
        Me.skString.RefreshWindow = Nothing
        Me.skString.Size = New System.Drawing.Size(227, 20)
        Me.skString.StopChangeEvent = True
        Me.skString.TabIndex = 34
        Me.skString.TextIdent = ""
        Me.skString.TextIdentCaption = ""
        Me.skString.TextString = ""
        Me.skString.TransparentBackground = True
        Me.skString.UnitNo = -1
        '
        'clbJudge
        '
        Me.clbJudge.CalculateStr = ""
        Me.clbJudge.DataIdent = "calcJudge_00"
        Me.clbJudge.DataType = FZ_CustomControl.DATATYPE.INTEGER_TYPE
        Me.clbJudge.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.clbJudge.Location = New System.Drawing.Point(130, 162)
        Me.clbJudge.MaxLength = 256
        Me.clbJudge.Name = "clbJudge"
        Me.clbJudge.RefreshWindow = Nothing
        Me.clbJudge.Size = New System.Drawing.Size(227, 20)
        Me.clbJudge.StopChangeEvent = True
        Me.clbJudge.TabIndex = 37
        Me.clbJudge.TextIdent = ""
        Me.clbJudge.TransparentBackground = True
        Me.clbJudge.UnitNo = -1
        '
        'clbProcItem
        '
        Me.clbProcItem.DataIdent = "unitNo_00"
        Me.clbProcItem.DataType = FZ_CustomControl.DATATYPE.INTEGER_TYPE
        Me.clbProcItem.FilterCategories = Nothing
        Me.clbProcItem.FilterCategory = 0
        Me.clbProcItem.FilterItemName = ""
        Me.clbProcItem.ItemNo = -1
        Me.clbProcItem.Location = New System.Drawing.Point(130, 162)
        Me.clbProcItem.MaxUnitNo = 9999
        Me.clbProcItem.MinUnitNo = 0
        Me.clbProcItem.Name = "clbProcItem"
        Me.clbProcItem.NothingString = "<なし>"
        Me.clbProcItem.RefreshEnabled = True
        Me.clbProcItem.RefreshWindow = Nothing
        Me.clbProcItem.Size = New System.Drawing.Size(228, 22)
        Me.clbProcItem.StopChangeEvent = True
        Me.clbProcItem.SupportNothing = False
        Me.clbProcItem.TabIndex = 47
        Me.clbProcItem.TextIdent = ""
        Me.clbProcItem.TransparentBackground = True
        Me.clbProcItem.UnitNo = -1
        '
        'LabelEx12
        '
        Me.LabelEx12.DataIdent = ""
        Me.LabelEx12.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.LabelEx12.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx12.Location = New System.Drawing.Point(9, 28)
        Me.LabelEx12.Name = "LabelEx12"
        Me.LabelEx12.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx12.RefreshWindow = Nothing
        Me.LabelEx12.Size = New System.Drawing.Size(123, 16)
        Me.LabelEx12.StopChangeEvent = True
        Me.LabelEx12.TabIndex = 7
        Me.LabelEx12.Text = "Display position : "
        Me.LabelEx12.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx12.TextIdent = ""
        Me.LabelEx12.TransparentBackground = True
        Me.LabelEx12.UnitNo = -1
        '
        'tssText
        '
        Me.tssText.ColorB = 255
        Me.tssText.ColorG = 255
        Me.tssText.ColorR = 255
        Me.tssText.DataIdent = ""
        Me.tssText.DataIdent_Align = ""
        Me.tssText.DataIdent_Angle = ""
        Me.tssText.DataIdent_B = ""
        Me.tssText.DataIdent_Bold = ""
        Me.tssText.DataIdent_CalcResult = ""
        Me.tssText.DataIdent_Color = ""
        Me.tssText.DataIdent_G = ""
        Me.tssText.DataIdent_Italic = ""
        Me.tssText.DataIdent_Judge = ""
        Me.tssText.DataIdent_LowerLimit = ""
        Me.tssText.DataIdent_R = ""
        Me.tssText.DataIdent_Size = ""
        Me.tssText.DataIdent_StrikeThrough = ""
        Me.tssText.DataIdent_UnderLine = ""
        Me.tssText.DataIdent_UpperLimit = ""
        Me.tssText.DataType = FZ_CustomControl.DATATYPE.INTEGER_TYPE
        Me.tssText.EnableColor = True
        Me.tssText.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tssText.JudgementString = ""
        Me.tssText.Location = New System.Drawing.Point(5, 22)
        Me.tssText.LowJudgement = -9999999.999R
        Me.tssText.Name = "tssText"
        Me.tssText.RefreshWindow = Nothing
        Me.tssText.Size = New System.Drawing.Size(355, 417)
        Me.tssText.StopChangeEvent = True
        Me.tssText.TabIndex = 46
        Me.tssText.TextAlign = FZ_CustomControl.TextAlign.LEFT
        Me.tssText.TextAngle = 0
        Me.tssText.TextBold = False
        Me.tssText.TextColor = -1
        Me.tssText.TextIdent = ""
        Me.tssText.TextItalic = False
        Me.tssText.TextSize = 24
        Me.tssText.TextStrikeOut = False
        Me.tssText.TextUnderLine = False
        Me.tssText.TransparentBackground = True
        Me.tssText.UnitNo = -1
        Me.tssText.UppJudgement = 9999999.999R
        Me.tssText.ZeroPaddingIgnored = False
        '
        'cmbDate
        '
        Me.cmbDate.DataIdent = "typeDate_00"
        Me.cmbDate.DataType = FZ_CustomControl.DATATYPE.INTEGER_TYPE
        Me.cmbDate.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbDate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbDate.Location = New System.Drawing.Point(123, 162)
        Me.cmbDate.Name = "cmbDate"
        Me.cmbDate.RefreshWindow = Nothing
        Me.cmbDate.Size = New System.Drawing.Size(228, 21)
        Me.cmbDate.TabIndex = 44
        Me.cmbDate.UnitNo = -1
        '
        'clbValue
        '
        Me.clbValue.CalculateStr = ""
        Me.clbValue.DataIdent = "calcValue_00"
        Me.clbValue.DataType = FZ_CustomControl.DATATYPE.INTEGER_TYPE
        Me.clbValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.clbValue.Location = New System.Drawing.Point(130, 162)
        Me.clbValue.MaxLength = 256
        Me.clbValue.Name = "clbValue"
        Me.clbValue.RefreshWindow = Nothing
        Me.clbValue.Size = New System.Drawing.Size(227, 20)
        Me.clbValue.StopChangeEvent = True
        Me.clbValue.TabIndex = 36
        Me.clbValue.TextIdent = ""
        Me.clbValue.TransparentBackground = True
        Me.clbValue.UnitNo = -1
        '
        'stsPosition
        '
        Me.stsPosition.DataIdent = ""
        Me.stsPosition.DataIdentPosX = "positionXMid_00"
        Me.stsPosition.DataIdentPosY = "positionYMid_00"
        Me.stsPosition.DataType = FZ_CustomControl.DATATYPE.INTEGER_TYPE
        Me.stsPosition.DecimalDigits = 0
        Me.stsPosition.ImageWindow = Me.imgMain
        Me.stsPosition.Interval = 20
        Me.stsPosition.Location = New System.Drawing.Point(91, 56)
        Me.stsPosition.MaxX = 99999.0R
        Me.stsPosition.MaxY = 99999.0R
        Me.stsPosition.MinX = 0.0R
        Me.stsPosition.MinY = 0.0R
        Me.stsPosition.Name = "stsPosition"
        Me.stsPosition.Position = New System.Drawing.Point(320, 240)
        Me.stsPosition.PositionX = 320.0R
        Me.stsPosition.PositionY = 240.0R
        Me.stsPosition.PushChange = 1.0R
        Me.stsPosition.PushMargin = 500
        Me.stsPosition.RefreshWindow = Nothing
        Me.stsPosition.Size = New System.Drawing.Size(258, 90)
        Me.stsPosition.StopChangeEvent = True
        Me.stsPosition.TabIndex = 35
        Me.stsPosition.Text = "StandardSet1"
        Me.stsPosition.TextIdent = ""
        Me.stsPosition.TransparentBackground = True
        Me.stsPosition.UnitNo = -1
        '
        'pnlFigSetting
        '
        Me.pnlFigSetting.Controls.Add(Me.figsetSetting)
        Me.pnlFigSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlFigSetting.FrameWidth = 0
        Me.pnlFigSetting.Location = New System.Drawing.Point(3, 15)
        Me.pnlFigSetting.Name = "pnlFigSetting"
        Me.pnlFigSetting.Size = New System.Drawing.Size(364, 640)
        Me.pnlFigSetting.TabIndex = 10
        Me.pnlFigSetting.TextIdent = ""
        Me.pnlFigSetting.TitleColor = System.Drawing.Color.Black
        Me.pnlFigSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlFigSetting.TitleText = ""
        Me.pnlFigSetting.TransparentBackground = True
        '
        'figsetSetting
        '
        Me.figsetSetting.CautionMessage = ""
        Me.figsetSetting.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Bold)
        Me.figsetSetting.CircleMode = 0
        Me.figsetSetting.DataIdent = "ResultSettingNN"
        Me.figsetSetting.DataIdentNum_Figure = -1
        Me.figsetSetting.DataType = FZ_CustomControl.DATATYPE.INTEGER_TYPE
        Me.figsetSetting.DeleteDisable = True
        Me.figsetSetting.ExclusionMode = True
        Me.figsetSetting.FigureKind = 0
        Me.figsetSetting.FigureMax = 1
        Me.figsetSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.figsetSetting.ImageWindow = Nothing
        Me.figsetSetting.LineArrowMode = False
        Me.figsetSetting.Location = New System.Drawing.Point(12, 50)
        Me.figsetSetting.Name = "figsetSetting"
        Me.figsetSetting.NotOnlyFigureEnabled = False
        Me.figsetSetting.OrNotEnabled = False
        Me.figsetSetting.RefreshWindow = Nothing
        Me.figsetSetting.SelectedIndex = 0
        Me.figsetSetting.Size = New System.Drawing.Size(320, 420)
        Me.figsetSetting.StopChangeEvent = True
        Me.figsetSetting.TabIndex = 56
        Me.figsetSetting.TextIdent = ""
        Me.figsetSetting.TransparentBackground = True
        Me.figsetSetting.UnitNo = -1

        '
        'pnlFigure
        '
        Me.pnlFigure.Controls.Add(Me.cmbUnitGraphic)
        Me.pnlFigure.Controls.Add(Me.valSubNo)
        Me.pnlFigure.Controls.Add(Me.lblSubNo)
        Me.pnlFigure.Controls.Add(Me.lblProcName)
        Me.pnlFigure.Controls.Add(Me.btnDetailF)
        Me.pnlFigure.Controls.Add(Me.cmbDisplaySet)
        Me.pnlFigure.Controls.Add(Me.pnlScale)
        Me.pnlFigure.Controls.Add(Me.pnlFigCursor)
        Me.pnlFigure.Controls.Add(Me.pnlFigEdit)
        Me.pnlFigure.Controls.Add(Me.LabelEx13)
        Me.pnlFigure.Controls.Add(Me.rbCalculateF)
        Me.pnlFigure.Controls.Add(Me.rbNumericF)
        Me.pnlFigure.Controls.Add(Me.txtValF6)
        Me.pnlFigure.Controls.Add(Me.lblF6)
        Me.pnlFigure.Controls.Add(Me.clbF6)
        Me.pnlFigure.Controls.Add(Me.txtValF5)
        Me.pnlFigure.Controls.Add(Me.lblF5)
        Me.pnlFigure.Controls.Add(Me.clbF5)
        Me.pnlFigure.Controls.Add(Me.btnPanelFTitle)
        Me.pnlFigure.Controls.Add(Me.btnPanelFCancel)
        Me.pnlFigure.Controls.Add(Me.btnPanelFOK)
        Me.pnlFigure.Controls.Add(Me.displaySetF)
        Me.pnlFigure.Controls.Add(Me.txtValF4)
        Me.pnlFigure.Controls.Add(Me.lblF4)
        Me.pnlFigure.Controls.Add(Me.clbF4)
        Me.pnlFigure.Controls.Add(Me.txtValF3)
        Me.pnlFigure.Controls.Add(Me.lblF3)
        Me.pnlFigure.Controls.Add(Me.clbF3)
        Me.pnlFigure.Controls.Add(Me.txtValF2)
        Me.pnlFigure.Controls.Add(Me.lblF2)
        Me.pnlFigure.Controls.Add(Me.clbF2)
        Me.pnlFigure.Controls.Add(Me.txtValF1)
        Me.pnlFigure.Controls.Add(Me.lblF1)
        Me.pnlFigure.Controls.Add(Me.clbF1)
        Me.pnlFigure.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlFigure.FrameWidth = 2
        Me.pnlFigure.Location = New System.Drawing.Point(3, 15)
        Me.pnlFigure.Name = "pnlFigure"
        Me.pnlFigure.Size = New System.Drawing.Size(364, 600)
        Me.pnlFigure.TabIndex = 11
        Me.pnlFigure.TextIdent = ""
        Me.pnlFigure.TitleColor = System.Drawing.Color.Black
        Me.pnlFigure.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlFigure.TitleText = "長方形表示"
        Me.pnlFigure.TransparentBackground = True
        '
        'cmbUnitGraphic
        '
        Me.cmbUnitGraphic.DataIdent = "unitNo_00"
        Me.cmbUnitGraphic.DataType = FZ_CustomControl.DATATYPE.INTEGER_TYPE
        Me.cmbUnitGraphic.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbUnitGraphic.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbUnitGraphic.Items.AddRange(New Object() {"数値指定", "演算指定", "カメラ中心"})
        Me.cmbUnitGraphic.Location = New System.Drawing.Point(132, 23)
        Me.cmbUnitGraphic.Name = "cmbUnitGraphic"
        Me.cmbUnitGraphic.RefreshWindow = Me.imgMain
        Me.cmbUnitGraphic.Size = New System.Drawing.Size(220, 21)
        Me.cmbUnitGraphic.TabIndex = 297
        Me.cmbUnitGraphic.UnitNo = -1
        Me.cmbUnitGraphic.Visible = False
        '
        'valSubNo
        '
        Me.valSubNo.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.valSubNo.DataIdent = "subNo_00"
        Me.valSubNo.DataType = FZ_CustomControl.DATATYPE.INTEGER_TYPE
        Me.valSubNo.DecimalDigits = 0
        Me.valSubNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.valSubNo.Interval = 100
        Me.valSubNo.Location = New System.Drawing.Point(132, 53)
        Me.valSubNo.MaxValue = 99.0R
        Me.valSubNo.MinValue = -1.0R
        Me.valSubNo.Name = "valSubNo"
        Me.valSubNo.PushChange = 1.0R
        Me.valSubNo.PushMargin = 500
        Me.valSubNo.RefreshWindow = Me.imgMain
        Me.valSubNo.Size = New System.Drawing.Size(160, 25)
        Me.valSubNo.StopChangeEvent = True
        Me.valSubNo.TabIndex = 273
        Me.valSubNo.Text = "valOffset"
        Me.valSubNo.TextIdent = ""
        Me.valSubNo.TransparentBackground = True
        Me.valSubNo.UnitNo = -1
        Me.valSubNo.Value = 0.0R
        Me.valSubNo.Visible = False
        '
        'lblSubNo
        '
        Me.lblSubNo.DataIdent = ""
        Me.lblSubNo.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.lblSubNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSubNo.Location = New System.Drawing.Point(12, 58)
        Me.lblSubNo.Name = "lblSubNo"
        Me.lblSubNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSubNo.RefreshWindow = Nothing
        Me.lblSubNo.Size = New System.Drawing.Size(113, 16)
        Me.lblSubNo.StopChangeEvent = True
        Me.lblSubNo.TabIndex = 284
        Me.lblSubNo.Text = "サブ番号 :"
        Me.lblSubNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSubNo.TextIdent = ""
        Me.lblSubNo.TransparentBackground = True
        Me.lblSubNo.UnitNo = -1
        Me.lblSubNo.Visible = False
        '
        'lblProcName
        '
        Me.lblProcName.DataIdent = ""
        Me.lblProcName.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.lblProcName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblProcName.Location = New System.Drawing.Point(12, 28)
        Me.lblProcName.Name = "lblProcName"
        Me.lblProcName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblProcName.RefreshWindow = Nothing
        Me.lblProcName.Size = New System.Drawing.Size(113, 16)
        Me.lblProcName.StopChangeEvent = True
        Me.lblProcName.TabIndex = 283
        Me.lblProcName.Text = "処理項目 :"
        Me.lblProcName.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblProcName.TextIdent = ""
        Me.lblProcName.TransparentBackground = True
        Me.lblProcName.UnitNo = -1
        Me.lblProcName.Visible = False
        '
        'btnDetailF
        '
        Me.btnDetailF.BorderColor = System.Drawing.Color.Empty
        Me.btnDetailF.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL
        Me.btnDetailF.DataIdent = ""
        Me.btnDetailF.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.btnDetailF.DropDownMenu = Nothing
        Me.btnDetailF.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnDetailF.Icon = Nothing
        Me.btnDetailF.IconDisabled = Nothing
        Me.btnDetailF.ImageDisabled = Nothing
        Me.btnDetailF.ImageEnabledOFF = Nothing
        Me.btnDetailF.ImageEnabledON = Nothing
        Me.btnDetailF.Location = New System.Drawing.Point(276, 465)
        Me.btnDetailF.Name = "btnDetailF"
        Me.btnDetailF.RefreshWindow = Nothing
        Me.btnDetailF.Size = New System.Drawing.Size(80, 40)
        Me.btnDetailF.StopChangeEvent = True
        Me.btnDetailF.TabIndex = 52
        Me.btnDetailF.Text = "詳細設定"
        Me.btnDetailF.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDetailF.TextIdent = ""
        Me.btnDetailF.TransparentBackground = False
        Me.btnDetailF.UnitNo = -1
        '
        'cmbDisplaySet
        '
        Me.cmbDisplaySet.DataIdent = "type_00"
        Me.cmbDisplaySet.DataType = FZ_CustomControl.DATATYPE.INTEGER_TYPE
        Me.cmbDisplaySet.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbDisplaySet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbDisplaySet.Items.AddRange(New Object() {"数値指定", "演算指定", "カメラ中心"})
        Me.cmbDisplaySet.Location = New System.Drawing.Point(132, 23)
        Me.cmbDisplaySet.Name = "cmbDisplaySet"
        Me.cmbDisplaySet.RefreshWindow = Me.imgMain
        Me.cmbDisplaySet.Size = New System.Drawing.Size(220, 21)
        Me.cmbDisplaySet.TabIndex = 279
        Me.cmbDisplaySet.UnitNo = -1
        '
        'pnlScale
        '
        Me.pnlScale.Controls.Add(Me.vallength)
        Me.pnlScale.Controls.Add(Me.valInterval)
        Me.pnlScale.Controls.Add(Me.rdoPix)
        Me.pnlScale.Controls.Add(Me.rdoCalib)
        Me.pnlScale.Controls.Add(Me.lblUnit)
        Me.pnlScale.Controls.Add(Me.lbllength)
        Me.pnlScale.Controls.Add(Me.lblInterval)
        Me.pnlScale.Controls.Add(Me.chkScaleFlag)
        Me.pnlScale.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlScale.FrameWidth = 0
        Me.pnlScale.Location = New System.Drawing.Point(8, 140)
        Me.pnlScale.Name = "pnlScale"
        Me.pnlScale.Size = New System.Drawing.Size(343, 120)
        Me.pnlScale.TabIndex = 298
        Me.pnlScale.TextIdent = ""
        Me.pnlScale.TitleColor = System.Drawing.Color.Black
        Me.pnlScale.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlScale.TitleText = ""
        Me.pnlScale.TransparentBackground = True
        '
        'vallength
        '
        Me.vallength.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.vallength.DataIdent = "scaleLength_00"
        Me.vallength.DataType = FZ_CustomControl.DATATYPE.INTEGER_TYPE
        Me.vallength.DecimalDigits = 4
        Me.vallength.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.vallength.Interval = 100
        Me.vallength.Location = New System.Drawing.Point(110, 93)
        Me.vallength.MaxValue = 9999.9999R
        Me.vallength.MinValue = 0.0R
        Me.vallength.Name = "vallength"
        Me.vallength.PushChange = 1.0R
        Me.vallength.PushMargin = 500
        Me.vallength.RefreshWindow = Me.imgMain
        Me.vallength.Size = New System.Drawing.Size(160, 25)
        Me.vallength.StopChangeEvent = True
        Me.vallength.TabIndex = 272
        Me.vallength.Text = "ValueSetControl2"
        Me.vallength.TextIdent = ""
        Me.vallength.TransparentBackground = True
        Me.vallength.UnitNo = -1
        Me.vallength.Value = 0.0R
        '
        'valInterval
        '
        Me.valInterval.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.valInterval.DataIdent = "scaleInterval_00"
        Me.valInterval.DataType = FZ_CustomControl.DATATYPE.INTEGER_TYPE
        Me.valInterval.DecimalDigits = 4
        Me.valInterval.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.valInterval.Interval = 100
        Me.valInterval.Location = New System.Drawing.Point(110, 67)
        Me.valInterval.MaxValue = 9999.9999R
        Me.valInterval.MinValue = 0.0R
        Me.valInterval.Name = "valInterval"
        Me.valInterval.PushChange = 1.0R
        Me.valInterval.PushMargin = 500
        Me.valInterval.RefreshWindow = Me.imgMain
        Me.valInterval.Size = New System.Drawing.Size(160, 25)
        Me.valInterval.StopChangeEvent = True
        Me.valInterval.TabIndex = 271
        Me.valInterval.Text = "valOffset"
        Me.valInterval.TextIdent = ""
        Me.valInterval.TransparentBackground = True
        Me.valInterval.UnitNo = -1
        Me.valInterval.Value = 0.0R
        '
        'rdoPix
        '
        Me.rdoPix.DataIdent = "scaleUnit_00"
        Me.rdoPix.DataType = FZ_CustomControl.DATATYPE.INTEGER_TYPE
        Me.rdoPix.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoPix.Location = New System.Drawing.Point(110, 45)
        Me.rdoPix.Name = "rdoPix"
        Me.rdoPix.RefreshWindow = Me.imgMain
        Me.rdoPix.Size = New System.Drawing.Size(220, 21)
        Me.rdoPix.TabIndex = 270
        Me.rdoPix.Text = "ピクセル"
        Me.rdoPix.TextIdent = "rdoPix"
        Me.rdoPix.TransparentBackground = True
        Me.rdoPix.UnitNo = -1
        Me.rdoPix.Value = -9999
        '
        'rdoCalib
        '
        Me.rdoCalib.Checked = True
        Me.rdoCalib.DataIdent = "scaleUnit_00"
        Me.rdoCalib.DataType = FZ_CustomControl.DATATYPE.INTEGER_TYPE
        Me.rdoCalib.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoCalib.Location = New System.Drawing.Point(110, 22)
        Me.rdoCalib.Name = "rdoCalib"
        Me.rdoCalib.RefreshWindow = Me.imgMain
        Me.rdoCalib.Size = New System.Drawing.Size(220, 21)
        Me.rdoCalib.TabIndex = 269
        Me.rdoCalib.TabStop = True
        Me.rdoCalib.Text = "キャリブレーションパラメータ"
        Me.rdoCalib.TextIdent = "rdoCalib"
        Me.rdoCalib.TransparentBackground = True
        Me.rdoCalib.UnitNo = -1
        Me.rdoCalib.Value = -9999
        '
        'lblUnit
        '
        Me.lblUnit.DataIdent = ""
        Me.lblUnit.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.lblUnit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblUnit.Location = New System.Drawing.Point(8, 26)
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUnit.RefreshWindow = Nothing
        Me.lblUnit.Size = New System.Drawing.Size(97, 19)
        Me.lblUnit.StopChangeEvent = True
        Me.lblUnit.TabIndex = 268
        Me.lblUnit.Text = "単位："
        Me.lblUnit.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUnit.TextIdent = "lblUnit"
        Me.lblUnit.TransparentBackground = True
        Me.lblUnit.UnitNo = -1
        '
        'lbllength
        '
        Me.lbllength.DataIdent = ""
        Me.lbllength.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.lbllength.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lbllength.Location = New System.Drawing.Point(8, 99)
        Me.lbllength.Name = "lbllength"
        Me.lbllength.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lbllength.RefreshWindow = Nothing
        Me.lbllength.Size = New System.Drawing.Size(97, 19)
        Me.lbllength.StopChangeEvent = True
        Me.lbllength.TabIndex = 267
        Me.lbllength.Text = "線長："
        Me.lbllength.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbllength.TextIdent = "lbllength"
        Me.lbllength.TransparentBackground = True
        Me.lbllength.UnitNo = -1
        '
        'lblInterval
        '
        Me.lblInterval.DataIdent = ""
        Me.lblInterval.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.lblInterval.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblInterval.Location = New System.Drawing.Point(8, 73)
        Me.lblInterval.Name = "lblInterval"
        Me.lblInterval.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblInterval.RefreshWindow = Nothing
        Me.lblInterval.Size = New System.Drawing.Size(97, 19)
        Me.lblInterval.StopChangeEvent = True
        Me.lblInterval.TabIndex = 266
        Me.lblInterval.Text = "間隔："
        Me.lblInterval.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblInterval.TextIdent = "lblInterval"
        Me.lblInterval.TransparentBackground = True
        Me.lblInterval.UnitNo = -1
        '
        'chkScaleFlag
        '
        Me.chkScaleFlag.DataIdent = "dispScale_00"
        Me.chkScaleFlag.DataType = FZ_CustomControl.DATATYPE.INTEGER_TYPE
        Me.chkScaleFlag.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkScaleFlag.Location = New System.Drawing.Point(6, 3)
        Me.chkScaleFlag.Name = "chkScaleFlag"
        Me.chkScaleFlag.RefreshWindow = Me.imgMain
        Me.chkScaleFlag.Size = New System.Drawing.Size(113, 21)
        Me.chkScaleFlag.TabIndex = 262
        Me.chkScaleFlag.Text = "目盛表示："
        Me.chkScaleFlag.TextIdent = "chkScaleFlag"
        Me.chkScaleFlag.UnitNo = -1
        Me.chkScaleFlag.ValueOff = 0
        Me.chkScaleFlag.ValueOn = 1
        '
        'pnlFigCursor
        '
        Me.pnlFigCursor.Controls.Add(Me.stsCursor)
        Me.pnlFigCursor.Controls.Add(Me.LabelEx14)
        Me.pnlFigCursor.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlFigCursor.FrameWidth = 0
        Me.pnlFigCursor.Location = New System.Drawing.Point(9, 50)
        Me.pnlFigCursor.Name = "pnlFigCursor"
        Me.pnlFigCursor.Size = New System.Drawing.Size(343, 172)
        Me.pnlFigCursor.TabIndex = 299
        Me.pnlFigCursor.TextIdent = ""
        Me.pnlFigCursor.TitleColor = System.Drawing.Color.Black
        Me.pnlFigCursor.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlFigCursor.TitleText = ""
        Me.pnlFigCursor.TransparentBackground = True
        '
        'stsCursor
        '
        Me.stsCursor.DataIdent = ""
        Me.stsCursor.DataIdentPosX = "positionXMid_00"
        Me.stsCursor.DataIdentPosY = "positionYMid_00"
        Me.stsCursor.DataType = FZ_CustomControl.DATATYPE.INTEGER_TYPE
        Me.stsCursor.DecimalDigits = 0
        Me.stsCursor.ImageWindow = Me.imgMain
        Me.stsCursor.Interval = 20
        Me.stsCursor.Location = New System.Drawing.Point(85, 0)
        Me.stsCursor.MaxX = 99999.0R
        Me.stsCursor.MaxY = 99999.0R
        Me.stsCursor.MinX = 0.0R
        Me.stsCursor.MinY = 0.0R
        Me.stsCursor.Name = "stsCursor"
        Me.stsCursor.Position = New System.Drawing.Point(0, 0)
        Me.stsCursor.PositionX = 0.0R
        Me.stsCursor.PositionY = 0.0R
        Me.stsCursor.PushChange = 1.0R
        Me.stsCursor.PushMargin = 500
        Me.stsCursor.RefreshWindow = Nothing
        Me.stsCursor.Size = New System.Drawing.Size(258, 90)
        Me.stsCursor.StopChangeEvent = True
        Me.stsCursor.TabIndex = 35
        Me.stsCursor.TextIdent = ""
        Me.stsCursor.TransparentBackground = True
        Me.stsCursor.UnitNo = -1
        '
        'LabelEx14
        '
        Me.LabelEx14.DataIdent = ""
        Me.LabelEx14.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.LabelEx14.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx14.Location = New System.Drawing.Point(3, 2)
        Me.LabelEx14.Name = "LabelEx14"
        Me.LabelEx14.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx14.RefreshWindow = Nothing
        Me.LabelEx14.Size = New System.Drawing.Size(106, 16)
        Me.LabelEx14.StopChangeEvent = True
        Me.LabelEx14.TabIndex = 55
        Me.LabelEx14.Text = "中心座標 : "
        Me.LabelEx14.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx14.TextIdent = ""
        Me.LabelEx14.TransparentBackground = True
        Me.LabelEx14.UnitNo = -1
        '
        'pnlFigEdit
        '
        Me.pnlFigEdit.Controls.Add(Me.btnPanelFEdit)
        Me.pnlFigEdit.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlFigEdit.FrameWidth = 0
        Me.pnlFigEdit.Location = New System.Drawing.Point(9, 52)
        Me.pnlFigEdit.Name = "pnlFigEdit"
        Me.pnlFigEdit.Size = New System.Drawing.Size(343, 170)
        Me.pnlFigEdit.TabIndex = 300
        Me.pnlFigEdit.TextIdent = ""
        Me.pnlFigEdit.TitleColor = System.Drawing.Color.Black
        Me.pnlFigEdit.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.pnlFigEdit.TitleText = ""
        Me.pnlFigEdit.TransparentBackground = True
        '
        'btnPanelFEdit
        '
        Me.btnPanelFEdit.BorderColor = System.Drawing.Color.Empty
        Me.btnPanelFEdit.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL
        Me.btnPanelFEdit.DataIdent = "fig_00"
        Me.btnPanelFEdit.DataType = FZ_CustomControl.DATATYPE.INTEGER_TYPE
        Me.btnPanelFEdit.DropDownMenu = Nothing
        Me.btnPanelFEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnPanelFEdit.Icon = Nothing
        Me.btnPanelFEdit.IconDisabled = Nothing
        Me.btnPanelFEdit.ImageDisabled = Nothing
        Me.btnPanelFEdit.ImageEnabledOFF = Nothing
        Me.btnPanelFEdit.ImageEnabledON = Nothing
        Me.btnPanelFEdit.Location = New System.Drawing.Point(250, 10)
        Me.btnPanelFEdit.Name = "btnPanelFEdit"
        Me.btnPanelFEdit.RefreshWindow = Nothing
        Me.btnPanelFEdit.Size = New System.Drawing.Size(80, 40)
        Me.btnPanelFEdit.StopChangeEvent = True
        Me.btnPanelFEdit.TabIndex = 46
        Me.btnPanelFEdit.Text = "編集"
        Me.btnPanelFEdit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPanelFEdit.TextIdent = ""
        Me.btnPanelFEdit.TransparentBackground = False
        Me.btnPanelFEdit.UnitNo = -1
        '
        'LabelEx13
        '
        Me.LabelEx13.DataIdent = ""
        Me.LabelEx13.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.LabelEx13.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx13.Location = New System.Drawing.Point(12, 28)
        Me.LabelEx13.Name = "LabelEx13"
        Me.LabelEx13.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx13.RefreshWindow = Nothing
        Me.LabelEx13.Size = New System.Drawing.Size(123, 16)
        Me.LabelEx13.StopChangeEvent = True
        Me.LabelEx13.TabIndex = 54
        Me.LabelEx13.Text = "表示位置 : "
        Me.LabelEx13.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx13.TextIdent = ""
        Me.LabelEx13.TransparentBackground = True
        Me.LabelEx13.UnitNo = -1
        '
        'rbCalculateF
        '
        Me.rbCalculateF.DataIdent = ""
        Me.rbCalculateF.DataType = FZ_CustomControl.DATATYPE.INTEGER_TYPE
        Me.rbCalculateF.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rbCalculateF.Location = New System.Drawing.Point(259, 26)
        Me.rbCalculateF.Name = "rbCalculateF"
        Me.rbCalculateF.RefreshWindow = Nothing
        Me.rbCalculateF.Size = New System.Drawing.Size(87, 20)
        Me.rbCalculateF.TabIndex = 53
        Me.rbCalculateF.Text = "演算指定"
        Me.rbCalculateF.TextIdent = ""
        Me.rbCalculateF.TransparentBackground = True
        Me.rbCalculateF.UnitNo = -1
        Me.rbCalculateF.Value = -9999
        '
        'rbNumericF
        '
        Me.rbNumericF.DataIdent = ""
        Me.rbNumericF.DataType = FZ_CustomControl.DATATYPE.INTEGER_TYPE
        Me.rbNumericF.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rbNumericF.Location = New System.Drawing.Point(134, 26)
        Me.rbNumericF.Name = "rbNumericF"
        Me.rbNumericF.RefreshWindow = Nothing
        Me.rbNumericF.Size = New System.Drawing.Size(87, 20)
        Me.rbNumericF.TabIndex = 52
        Me.rbNumericF.Text = "図形指定"
        Me.rbNumericF.TextIdent = ""
        Me.rbNumericF.TransparentBackground = True
        Me.rbNumericF.UnitNo = -1
        Me.rbNumericF.Value = -9999
        '
        'txtValF6
        '
        Me.txtValF6.DataIdent = ""
        Me.txtValF6.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.txtValF6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.txtValF6.Location = New System.Drawing.Point(91, 194)
        Me.txtValF6.Name = "txtValF6"
        Me.txtValF6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtValF6.RefreshWindow = Nothing
        Me.txtValF6.Size = New System.Drawing.Size(90, 16)
        Me.txtValF6.StopChangeEvent = True
        Me.txtValF6.TabIndex = 27
        Me.txtValF6.Text = "0.000"
        Me.txtValF6.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.txtValF6.TextIdent = ""
        Me.txtValF6.TransparentBackground = True
        Me.txtValF6.UnitNo = -1
        '
        'lblF6
        '
        Me.lblF6.DataIdent = ""
        Me.lblF6.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.lblF6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblF6.Location = New System.Drawing.Point(12, 194)
        Me.lblF6.Name = "lblF6"
        Me.lblF6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblF6.RefreshWindow = Nothing
        Me.lblF6.Size = New System.Drawing.Size(135, 16)
        Me.lblF6.StopChangeEvent = True
        Me.lblF6.TabIndex = 26
        Me.lblF6.Text = "右下座標Y : "
        Me.lblF6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblF6.TextIdent = ""
        Me.lblF6.TransparentBackground = True
        Me.lblF6.UnitNo = -1
        '
        'clbF6
        '
        Me.clbF6.CalculateStr = ""
        Me.clbF6.DataIdent = ""
        Me.clbF6.DataType = FZ_CustomControl.DATATYPE.INTEGER_TYPE
        Me.clbF6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.clbF6.Location = New System.Drawing.Point(190, 192)
        Me.clbF6.MaxLength = 256
        Me.clbF6.Name = "clbF6"
        Me.clbF6.RefreshWindow = Nothing
        Me.clbF6.Size = New System.Drawing.Size(160, 20)
        Me.clbF6.StopChangeEvent = True
        Me.clbF6.TabIndex = 25
        Me.clbF6.TextIdent = ""
        Me.clbF6.TransparentBackground = True
        Me.clbF6.UnitNo = -1
        '
        'txtValF5
        '
        Me.txtValF5.DataIdent = ""
        Me.txtValF5.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.txtValF5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.txtValF5.Location = New System.Drawing.Point(100, 166)
        Me.txtValF5.Name = "txtValF5"
        Me.txtValF5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.txtValF5.RefreshWindow = Nothing
        Me.txtValF5.Size = New System.Drawing.Size(81, 16)
        Me.txtValF5.StopChangeEvent = True
        Me.txtValF5.TabIndex = 24
        Me.txtValF5.Text = "0.000"
        Me.txtValF5.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.txtValF5.TextIdent = ""
        Me.txtValF5.TransparentBackground = True
        Me.txtValF5.UnitNo = -1
        '
        'lblF5
        '
        Me.lblF5.DataIdent = ""
        Me.lblF5.DataType = FZ_CustomControl.DATATYPE.STRING_TYPE
        Me.lblF5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblF5.Location = New System.Drawing.Point(12, 166)
        Me.lblF5.Name = "lblF5"
        Me.lblF5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblF5.RefreshWindow = Nothing
        Me.lblF5.Size = New System.Drawing.Size(135, 16)
        Me.lblF5.StopChangeEvent = True
        Me.lblF5.TabIndex = 23
        Me.lblF5.Text = "右下座標Y : "
        Me.lblF5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblF5.TextIdent = ""
        Me.lblF5.TransparentBackground = True
        Me.lblF5.UnitNo = -1
        '
        'clbF5
        '
        Me.clbF5.CalculateStr = ""
        Me.clbF5.DataIdent = ""
        Me.clbF5.DataType = FZ_CustomControl.DATATYPE.INTEGER_TYPE
        Me.clbF5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.clbF5.Location = New System.Drawing.Point(190, 164)
        Me.clbF5.MaxLength = 256
        Me.clbF5.Name = "clbF5"
        Me.clbF5.RefreshWindow = Nothing
        Me.clbF5.Size = New System.Drawing.Size(160, 20)
        Me.clbF5.StopChangeEvent = True
    End Sub

End Class
