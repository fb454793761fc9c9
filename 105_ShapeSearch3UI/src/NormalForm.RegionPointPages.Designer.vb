Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'btnModelStandard
        '
        Me.btnModelStandard.ImageEnabledOFF = Nothing
        Me.btnModelStandard.ImageEnabledON = Nothing
        Me.btnModelStandard.Location = New System.Drawing.Point(226, 452)
        Me.btnModelStandard.Name = "btnModelStandard"
        Me.btnModelStandard.RefreshWindow = Nothing
        Me.btnModelStandard.Size = New System.Drawing.Size(107, 48)
        Me.btnModelStandard.StopChangeEvent = True
        Me.btnModelStandard.TabIndex = 48
        Me.btnModelStandard.Text = "戻る"
        Me.btnModelStandard.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnModelStandard.TextIdent = "ReturnSetting"
        Me.btnModelStandard.TransparentBackground = True
        Me.btnModelStandard.UnitNo = -1
        Me.btnModelStandard.Visible = False
        '
        'btnModelDeteil
        '
        Me.btnModelDeteil.BorderColor = System.Drawing.Color.Empty
        Me.btnModelDeteil.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnModelDeteil.DataIdent = ""
        Me.btnModelDeteil.DataType = FZ_CustomControl.DATATYPE.[NONE]
        Me.btnModelDeteil.DropDownMenu = Nothing
        Me.btnModelDeteil.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnModelDeteil.Icon = Nothing
        Me.btnModelDeteil.IconDisabled = Nothing
        Me.btnModelDeteil.ImageDisabled = Nothing
        Me.btnModelDeteil.ImageEnabledOFF = Nothing
        Me.btnModelDeteil.ImageEnabledON = Nothing
        Me.btnModelDeteil.Location = New System.Drawing.Point(226, 452)
        Me.btnModelDeteil.Name = "btnModelDeteil"
        Me.btnModelDeteil.RefreshWindow = Nothing
        Me.btnModelDeteil.Size = New System.Drawing.Size(107, 48)
        Me.btnModelDeteil.StopChangeEvent = True
        Me.btnModelDeteil.TabIndex = 47
        Me.btnModelDeteil.Text = "詳細設定"
        Me.btnModelDeteil.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnModelDeteil.TextIdent = "DetailSetting"
        Me.btnModelDeteil.TransparentBackground = True
        Me.btnModelDeteil.UnitNo = -1
        '
        'tabRegion
        '
        Me.tabRegion.Controls.Add(Me.figsetRegion)
        Me.tabRegion.Location = New System.Drawing.Point(4, 23)
        Me.tabRegion.Name = "tabRegion"
        Me.tabRegion.Size = New System.Drawing.Size(1016, 701)
        Me.tabRegion.TabIndex = 1
        Me.tabRegion.Text = "計測領域"
        '
        'figsetRegion
        '
        Me.figsetRegion.CautionMessage = ""
        Me.figsetRegion.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.figsetRegion.CircleMode = 0
        Me.figsetRegion.DataIdent = "areaFigure"
        Me.figsetRegion.DataIdentNum_Figure = 0
        Me.figsetRegion.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.figsetRegion.DeleteDisable = False
        Me.figsetRegion.ExclusionMode = True
        Me.figsetRegion.FigureKind = 0
        Me.figsetRegion.FigureMax = 1
        Me.figsetRegion.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.figsetRegion.ImageWindow = Me.imgMain
        Me.figsetRegion.LineArrowMode = True
        Me.figsetRegion.Location = New System.Drawing.Point(3, 7)
        Me.figsetRegion.Name = "figsetRegion"
        Me.figsetRegion.NotOnlyFigureEnabled = False
        Me.figsetRegion.OrNotEnabled = True
        Me.figsetRegion.RefreshWindow = Nothing
        Me.figsetRegion.SelectedIndex = 0
        Me.figsetRegion.Size = New System.Drawing.Size(320, 420)
        Me.figsetRegion.StopChangeEvent = True
        Me.figsetRegion.TabIndex = 41
        Me.figsetRegion.TextIdent = ""
        Me.figsetRegion.TransparentBackground = True
        Me.figsetRegion.UnitNo = -1
        Me.figsetRegion.UnregisteredMessage = "#FullScreen"
        '
        'tabDetectPoint
        '
        Me.tabDetectPoint.Controls.Add(Me.grpDetUnit)
        Me.tabDetectPoint.Controls.Add(Me.grpDetType)
        Me.tabDetectPoint.Controls.Add(Me.grpPos)
        Me.tabDetectPoint.Location = New System.Drawing.Point(4, 23)
        Me.tabDetectPoint.Name = "tabDetectPoint"
        Me.tabDetectPoint.Size = New System.Drawing.Size(1016, 701)
        Me.tabDetectPoint.TabIndex = 2
        Me.tabDetectPoint.Text = "検出点"
        '
        'grpDetUnit
        '
        Me.grpDetUnit.Controls.Add(Me.ucbDetUnit)
        Me.grpDetUnit.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDetUnit.FrameWidth = 2
        Me.grpDetUnit.Location = New System.Drawing.Point(13, 76)
        Me.grpDetUnit.Name = "grpDetUnit"
        Me.grpDetUnit.Size = New System.Drawing.Size(341, 62)
        Me.grpDetUnit.TabIndex = 0
        Me.grpDetUnit.TextIdent = "RefUnit"
        Me.grpDetUnit.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDetUnit.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDetUnit.TitleText = "参照ユニット"
        Me.grpDetUnit.TransparentBackground = False
        '
        'ucbDetUnit
        '
        Me.ucbDetUnit.DataIdent = "detUnitNo"
        Me.ucbDetUnit.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.ucbDetUnit.FilterCategories = Nothing
        Me.ucbDetUnit.FilterCategory = 0
        Me.ucbDetUnit.FilterItemName = "DetectionPoint"
        Me.ucbDetUnit.ItemNo = -1
        Me.ucbDetUnit.Location = New System.Drawing.Point(120, 26)
        Me.ucbDetUnit.MaxUnitNo = -1
        Me.ucbDetUnit.MinUnitNo = -1
        Me.ucbDetUnit.Name = "ucbDetUnit"
        Me.ucbDetUnit.NothingString = "なし"
        Me.ucbDetUnit.RefreshEnabled = True
        Me.ucbDetUnit.RefreshWindow = Me.imgMain
        Me.ucbDetUnit.Size = New System.Drawing.Size(200, 22)
        Me.ucbDetUnit.StopChangeEvent = True
        Me.ucbDetUnit.SupportNothing = True
        Me.ucbDetUnit.TabIndex = 0
        Me.ucbDetUnit.TextIdent = ""
        Me.ucbDetUnit.TransparentBackground = True
        Me.ucbDetUnit.UnitNo = -1
        '
        'grpDetType
        '
        Me.grpDetType.Controls.Add(Me.rdoDetUnitType)
        Me.grpDetType.Controls.Add(Me.rdoDetDirectType)
        Me.grpDetType.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDetType.FrameWidth = 2
        Me.grpDetType.Location = New System.Drawing.Point(13, 7)
        Me.grpDetType.Name = "grpDetType"
        Me.grpDetType.Size = New System.Drawing.Size(341, 60)
        Me.grpDetType.TabIndex = 1
        Me.grpDetType.TextIdent = "SetType"
        Me.grpDetType.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDetType.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDetType.TitleText = "指定方法"
        Me.grpDetType.TransparentBackground = False
        '
        'rdoDetUnitType
        '
        Me.rdoDetUnitType.DataIdent = "detSettingType"
        Me.rdoDetUnitType.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.rdoDetUnitType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDetUnitType.Location = New System.Drawing.Point(199, 26)
        Me.rdoDetUnitType.Name = "rdoDetUnitType"
        Me.rdoDetUnitType.RefreshWindow = Me.imgMain
        Me.rdoDetUnitType.Size = New System.Drawing.Size(125, 21)
        Me.rdoDetUnitType.TabIndex = 1
        Me.rdoDetUnitType.Text = "ユニット参照"
        Me.rdoDetUnitType.TextIdent = "UnitSet"
        Me.rdoDetUnitType.TransparentBackground = True
        Me.rdoDetUnitType.UnitNo = -1
        Me.rdoDetUnitType.Value = 1
        '
        'rdoDetDirectType
        '
        Me.rdoDetDirectType.Checked = True
        Me.rdoDetDirectType.DataIdent = "detSettingType"
        Me.rdoDetDirectType.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.rdoDetDirectType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDetDirectType.Location = New System.Drawing.Point(15, 26)
        Me.rdoDetDirectType.Name = "rdoDetDirectType"
        Me.rdoDetDirectType.RefreshWindow = Me.imgMain
        Me.rdoDetDirectType.Size = New System.Drawing.Size(125, 21)
        Me.rdoDetDirectType.TabIndex = 0
        Me.rdoDetDirectType.TabStop = True
        Me.rdoDetDirectType.Text = "直接指定"
        Me.rdoDetDirectType.TextIdent = "DirectSet"
        Me.rdoDetDirectType.TransparentBackground = True
        Me.rdoDetDirectType.UnitNo = -1
        Me.rdoDetDirectType.Value = 0
        '
        'grpPos
        '
        Me.grpPos.Controls.Add(Me.stdsetPos)
        Me.grpPos.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPos.FrameWidth = 2
        Me.grpPos.Location = New System.Drawing.Point(13, 76)
        Me.grpPos.Name = "grpPos"
        Me.grpPos.Size = New System.Drawing.Size(341, 129)
        Me.grpPos.TabIndex = 2
        Me.grpPos.TextIdent = "DetectionCood"
        Me.grpPos.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpPos.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpPos.TitleText = "検出点座標"
        Me.grpPos.TransparentBackground = False
        '
        'stdsetPos
        '
        Me.stdsetPos.DataIdent = ""
        Me.stdsetPos.DataIdentPosX = "detectionPosX"
        Me.stdsetPos.DataIdentPosY = "detectionPosY"
        Me.stdsetPos.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.stdsetPos.DecimalDigits = 4
        Me.stdsetPos.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.stdsetPos.ImageWindow = Me.imgMain
        Me.stdsetPos.Interval = 100
        Me.stdsetPos.Location = New System.Drawing.Point(9, 24)
        Me.stdsetPos.MaxX = 99999.9999R
        Me.stdsetPos.MaxY = 99999.9999R
        Me.stdsetPos.MinX = 0.0R
        Me.stdsetPos.MinY = 0.0R
        Me.stdsetPos.Name = "stdsetPos"
        Me.stdsetPos.Position = New System.Drawing.Point(510, 80)
        Me.stdsetPos.PositionX = 510.0R
        Me.stdsetPos.PositionY = 80.0R
        Me.stdsetPos.PushChange = 1.0R
        Me.stdsetPos.PushMargin = 500
        Me.stdsetPos.RefreshWindow = Me.imgMain
        Me.stdsetPos.Size = New System.Drawing.Size(317, 90)
        Me.stdsetPos.StopChangeEvent = False
        Me.stdsetPos.TabIndex = 0
        Me.stdsetPos.TextIdent = ""
        Me.stdsetPos.TransparentBackground = True
        Me.stdsetPos.UnitNo = -1
        '
        'tabRefPoint
        '
        Me.tabRefPoint.Controls.Add(Me.grpOutPutValue)
        Me.tabRefPoint.Controls.Add(Me.grpRefUnit)
        Me.tabRefPoint.Controls.Add(Me.chkRefDataSetting)
        Me.tabRefPoint.Controls.Add(Me.grpRefType)
        Me.tabRefPoint.Controls.Add(Me.btnMeasureRef)
        Me.tabRefPoint.Controls.Add(Me.grpRefPos)
        Me.tabRefPoint.Location = New System.Drawing.Point(4, 23)
        Me.tabRefPoint.Name = "tabRefPoint"
        Me.tabRefPoint.Size = New System.Drawing.Size(1016, 701)
        Me.tabRefPoint.TabIndex = 3
        Me.tabRefPoint.Text = "基準位置"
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
        Me.chkOutPutCoordinate.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.chkOutPutCoordinate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkOutPutCoordinate.Location = New System.Drawing.Point(10, 2)
        Me.chkOutPutCoordinate.Name = "chkOutPutCoordinate"
        Me.chkOutPutCoordinate.RefreshWindow = Nothing
        Me.chkOutPutCoordinate.Size = New System.Drawing.Size(18, 18)
        Me.chkOutPutCoordinate.TabIndex = 81
        Me.chkOutPutCoordinate.TextIdent = ""
        Me.chkOutPutCoordinate.UnitNo = -1
        Me.chkOutPutCoordinate.ValueOff = 0
        Me.chkOutPutCoordinate.ValueOn = 1
        '
        'lblOutPutValueTH
        '
        Me.lblOutPutValueTH.DataIdent = ""
        Me.lblOutPutValueTH.DataType = FZ_CustomControl.DATATYPE.[NONE]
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
        Me.lblOutPutValueY.DataType = FZ_CustomControl.DATATYPE.[NONE]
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
        Me.lblOutPutValueX.DataType = FZ_CustomControl.DATATYPE.[NONE]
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
        Me.lblTH.DataType = FZ_CustomControl.DATATYPE.[NONE]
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
        Me.lblY.DataType = FZ_CustomControl.DATATYPE.[NONE]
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
        Me.lblX.DataType = FZ_CustomControl.DATATYPE.[NONE]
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
        'grpRefUnit
        '
        Me.grpRefUnit.Controls.Add(Me.ucbRefUnit)
        Me.grpRefUnit.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpRefUnit.FrameWidth = 2
        Me.grpRefUnit.Location = New System.Drawing.Point(13, 76)
        Me.grpRefUnit.Name = "grpRefUnit"
        Me.grpRefUnit.Size = New System.Drawing.Size(341, 62)
        Me.grpRefUnit.TabIndex = 1
        Me.grpRefUnit.TextIdent = "RefUnit"
        Me.grpRefUnit.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpRefUnit.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpRefUnit.TitleText = "参照ユニット"
        Me.grpRefUnit.TransparentBackground = False
        '
        'ucbRefUnit
        '
        Me.ucbRefUnit.DataIdent = "refUnitNo"
        Me.ucbRefUnit.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.ucbRefUnit.FilterCategories = Nothing
        Me.ucbRefUnit.FilterCategory = 0
        Me.ucbRefUnit.FilterItemName = "DetectionPoint"
        Me.ucbRefUnit.ItemNo = -1
        Me.ucbRefUnit.Location = New System.Drawing.Point(120, 26)
        Me.ucbRefUnit.MaxUnitNo = -1
        Me.ucbRefUnit.MinUnitNo = -1
        Me.ucbRefUnit.Name = "ucbRefUnit"
        Me.ucbRefUnit.NothingString = "なし"
        Me.ucbRefUnit.RefreshEnabled = True
        Me.ucbRefUnit.RefreshWindow = Me.imgMain
        Me.ucbRefUnit.Size = New System.Drawing.Size(200, 22)
        Me.ucbRefUnit.StopChangeEvent = True
        Me.ucbRefUnit.SupportNothing = True
        Me.ucbRefUnit.TabIndex = 0
        Me.ucbRefUnit.TextIdent = ""
        Me.ucbRefUnit.TransparentBackground = True
        Me.ucbRefUnit.UnitNo = -1
        '
        'chkRefDataSetting
        '
        Me.chkRefDataSetting.DataIdent = "updateAngleFlg"
        Me.chkRefDataSetting.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.chkRefDataSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkRefDataSetting.Location = New System.Drawing.Point(8, 273)
        Me.chkRefDataSetting.Name = "chkRefDataSetting"
        Me.chkRefDataSetting.RefreshWindow = Nothing
        Me.chkRefDataSetting.Size = New System.Drawing.Size(250, 21)
        Me.chkRefDataSetting.TabIndex = 76
        Me.chkRefDataSetting.Text = "基準計測時に基準角度の更新を行う"
        Me.chkRefDataSetting.TextIdent = "RefreshAngleMes"
        Me.chkRefDataSetting.UnitNo = -1
        Me.chkRefDataSetting.ValueOff = 0
        Me.chkRefDataSetting.ValueOn = 1
        '
        'grpRefType
        '
        Me.grpRefType.Controls.Add(Me.rdoRefUnitType)
        Me.grpRefType.Controls.Add(Me.rdoRefDirectType)
        Me.grpRefType.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpRefType.FrameWidth = 2
        Me.grpRefType.Location = New System.Drawing.Point(13, 7)
        Me.grpRefType.Name = "grpRefType"
        Me.grpRefType.Size = New System.Drawing.Size(341, 60)
        Me.grpRefType.TabIndex = 77
        Me.grpRefType.TextIdent = "SetType"
        Me.grpRefType.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpRefType.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpRefType.TitleText = "指定方法"
        Me.grpRefType.TransparentBackground = False
        '
        'rdoRefUnitType
        '
        Me.rdoRefUnitType.DataIdent = "refSettingType"
        Me.rdoRefUnitType.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.rdoRefUnitType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoRefUnitType.Location = New System.Drawing.Point(199, 26)
        Me.rdoRefUnitType.Name = "rdoRefUnitType"
        Me.rdoRefUnitType.RefreshWindow = Me.imgMain
        Me.rdoRefUnitType.Size = New System.Drawing.Size(125, 21)
        Me.rdoRefUnitType.TabIndex = 1
        Me.rdoRefUnitType.Text = "ユニット参照"
        Me.rdoRefUnitType.TextIdent = "UnitSet"
        Me.rdoRefUnitType.TransparentBackground = True
        Me.rdoRefUnitType.UnitNo = -1
        Me.rdoRefUnitType.Value = 1
        '
        'rdoRefDirectType
        '
        Me.rdoRefDirectType.Checked = True
        Me.rdoRefDirectType.DataIdent = "refSettingType"
        Me.rdoRefDirectType.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.rdoRefDirectType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoRefDirectType.Location = New System.Drawing.Point(15, 26)
        Me.rdoRefDirectType.Name = "rdoRefDirectType"
        Me.rdoRefDirectType.RefreshWindow = Me.imgMain
        Me.rdoRefDirectType.Size = New System.Drawing.Size(125, 21)
        Me.rdoRefDirectType.TabIndex = 0
        Me.rdoRefDirectType.TabStop = True
        Me.rdoRefDirectType.Text = "直接指定"
        Me.rdoRefDirectType.TextIdent = "DirectSet"
        Me.rdoRefDirectType.TransparentBackground = True
        Me.rdoRefDirectType.UnitNo = -1
        Me.rdoRefDirectType.Value = 0
        '
        'btnMeasureRef
        '
        Me.btnMeasureRef.BorderColor = System.Drawing.Color.Empty
        Me.btnMeasureRef.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnMeasureRef.DataIdent = "measureReference"
        Me.btnMeasureRef.DataType = FZ_CustomControl.DATATYPE.TRG
        Me.btnMeasureRef.DropDownMenu = Nothing
        Me.btnMeasureRef.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMeasureRef.Icon = Nothing
        Me.btnMeasureRef.IconDisabled = Nothing
        Me.btnMeasureRef.ImageDisabled = Nothing
        Me.btnMeasureRef.ImageEnabledOFF = Nothing
        Me.btnMeasureRef.ImageEnabledON = Nothing
        Me.btnMeasureRef.Location = New System.Drawing.Point(260, 270)
        Me.btnMeasureRef.Name = "btnMeasureRef"
        Me.btnMeasureRef.RefreshWindow = Nothing
        Me.btnMeasureRef.Size = New System.Drawing.Size(94, 24)
        Me.btnMeasureRef.StopChangeEvent = True
        Me.btnMeasureRef.TabIndex = 57
        Me.btnMeasureRef.Text = "基準計測"
        Me.btnMeasureRef.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMeasureRef.TextIdent = "MeasureRef"
        Me.btnMeasureRef.TransparentBackground = False
        Me.btnMeasureRef.UnitNo = -1
        '
        'grpRefPos
        '
        Me.grpRefPos.Controls.Add(Me.vscAngle)
        Me.grpRefPos.Controls.Add(Me.lblPosition)
        Me.grpRefPos.Controls.Add(Me.lblAngle)
        Me.grpRefPos.Controls.Add(Me.stdsetRefPos)
        Me.grpRefPos.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpRefPos.FrameWidth = 2
        Me.grpRefPos.Location = New System.Drawing.Point(13, 76)
        Me.grpRefPos.Name = "grpRefPos"
        Me.grpRefPos.Size = New System.Drawing.Size(341, 179)
        Me.grpRefPos.TabIndex = 78
        Me.grpRefPos.TextIdent = "RefCoordSet"
        Me.grpRefPos.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpRefPos.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpRefPos.TitleText = "基準座標設定"
        Me.grpRefPos.TransparentBackground = False
        '
        'vscAngle
        '
        Me.vscAngle.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NORMAL
        Me.vscAngle.DataIdent = "referencePosAngle"
        Me.vscAngle.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.vscAngle.DecimalDigits = 4
        Me.vscAngle.Interval = 100
        Me.vscAngle.Location = New System.Drawing.Point(162, 136)
        Me.vscAngle.MaxValue = 180.0R
        Me.vscAngle.MinValue = -180.0R
        Me.vscAngle.Name = "vscAngle"
        Me.vscAngle.PushChange = 1.0R
        Me.vscAngle.PushMargin = 500
        Me.vscAngle.RefreshWindow = Me.imgMain
        Me.vscAngle.Size = New System.Drawing.Size(164, 25)
        Me.vscAngle.StopChangeEvent = True
        Me.vscAngle.TabIndex = 74
        Me.vscAngle.Text = "ValueSetControl1"
        Me.vscAngle.TextIdent = ""
        Me.vscAngle.TransparentBackground = True
        Me.vscAngle.UnitNo = -1
        Me.vscAngle.Value = 0.0R
        '
        'lblPosition
        '
        Me.lblPosition.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom), System.Windows.Forms.AnchorStyles)
        Me.lblPosition.DataIdent = ""
        Me.lblPosition.DataType = FZ_CustomControl.DATATYPE.[NONE]
        Me.lblPosition.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPosition.Location = New System.Drawing.Point(9, 30)
        Me.lblPosition.Name = "lblPosition"
        Me.lblPosition.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPosition.RefreshWindow = Nothing
        Me.lblPosition.Size = New System.Drawing.Size(54, 15)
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
        Me.lblAngle.DataType = FZ_CustomControl.DATATYPE.[NONE]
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
        Me.stdsetRefPos.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.stdsetRefPos.DecimalDigits = 4
        Me.stdsetRefPos.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.stdsetRefPos.ImageWindow = Me.imgMain
        Me.stdsetRefPos.Interval = 100
        Me.stdsetRefPos.Location = New System.Drawing.Point(9, 24)
        Me.stdsetRefPos.MaxX = 99999.9999R
        Me.stdsetRefPos.MaxY = 99999.9999R
        Me.stdsetRefPos.MinX = 0.0R
        Me.stdsetRefPos.MinY = 0.0R
        Me.stdsetRefPos.Name = "stdsetRefPos"
        Me.stdsetRefPos.Position = New System.Drawing.Point(510, 80)
        Me.stdsetRefPos.PositionX = 510.0R
        Me.stdsetRefPos.PositionY = 80.0R
        Me.stdsetRefPos.PushChange = 1.0R
        Me.stdsetRefPos.PushMargin = 500
        Me.stdsetRefPos.RefreshWindow = Me.imgMain
        Me.stdsetRefPos.Size = New System.Drawing.Size(317, 90)
        Me.stdsetRefPos.StopChangeEvent = False
        Me.stdsetRefPos.TabIndex = 0
        Me.stdsetRefPos.TextIdent = ""
        Me.stdsetRefPos.TransparentBackground = True
        Me.stdsetRefPos.UnitNo = -1
        '
        'tabMeasParam
        '
        Me.tabMeasParam.Controls.Add(Me.grpMeasShowSetting)
        Me.tabMeasParam.Controls.Add(Me.grpDetailCondition)
        Me.tabMeasParam.Controls.Add(Me.GroupPanel2)
        Me.tabMeasParam.Controls.Add(Me.btnMeassure)
        Me.tabMeasParam.Controls.Add(Me.lblMeassurement)
        Me.tabMeasParam.Controls.Add(Me.grpJudgeCondition)
        Me.tabMeasParam.Location = New System.Drawing.Point(4, 23)
        Me.tabMeasParam.Name = "tabMeasParam"
        Me.tabMeasParam.Size = New System.Drawing.Size(1016, 701)
        Me.tabMeasParam.TabIndex = 4
        Me.tabMeasParam.Text = "計測パラメータ"
        '
        'grpMeasShowSetting
        '
        Me.grpMeasShowSetting.Controls.Add(Me.lblModelDispError)
        Me.grpMeasShowSetting.Controls.Add(Me.lblEdgeDispError)
        Me.grpMeasShowSetting.Controls.Add(Me.chkDispStability)
        Me.grpMeasShowSetting.Controls.Add(Me.chkEispDdgeImage)
        Me.grpMeasShowSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMeasShowSetting.FrameWidth = 2
        Me.grpMeasShowSetting.Location = New System.Drawing.Point(674, 520)
        Me.grpMeasShowSetting.Name = "grpMeasShowSetting"
        Me.grpMeasShowSetting.Size = New System.Drawing.Size(339, 85)
        Me.grpMeasShowSetting.TabIndex = 0
        Me.grpMeasShowSetting.TextIdent = "ShowSetting"
        Me.grpMeasShowSetting.TitleColor = System.Drawing.Color.Black
        Me.grpMeasShowSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpMeasShowSetting.TitleText = "表示設定"
        Me.grpMeasShowSetting.TransparentBackground = False
        '
        'lblModelDispError
        '
        Me.lblModelDispError.DataIdent = ""
        Me.lblModelDispError.DataType = FZ_CustomControl.DATATYPE.[NONE]
        Me.lblModelDispError.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblModelDispError.ForeColor = System.Drawing.Color.Red
        Me.lblModelDispError.Location = New System.Drawing.Point(193, 56)
        Me.lblModelDispError.Name = "lblModelDispError"
        Me.lblModelDispError.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblModelDispError.RefreshWindow = Nothing
        Me.lblModelDispError.Size = New System.Drawing.Size(140, 20)
        Me.lblModelDispError.StopChangeEvent = True
        Me.lblModelDispError.TabIndex = 61
        Me.lblModelDispError.Text = "メモリ不足"
        Me.lblModelDispError.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblModelDispError.TextIdent = "ImgMemoryError"
        Me.lblModelDispError.TransparentBackground = True
        Me.lblModelDispError.UnitNo = -1
        '
        'lblEdgeDispError
        '
        Me.lblEdgeDispError.DataIdent = ""
        Me.lblEdgeDispError.DataType = FZ_CustomControl.DATATYPE.[NONE]
        Me.lblEdgeDispError.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblEdgeDispError.ForeColor = System.Drawing.Color.Red
        Me.lblEdgeDispError.Location = New System.Drawing.Point(193, 27)
        Me.lblEdgeDispError.Name = "lblEdgeDispError"
        Me.lblEdgeDispError.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblEdgeDispError.RefreshWindow = Nothing
        Me.lblEdgeDispError.Size = New System.Drawing.Size(140, 20)
        Me.lblEdgeDispError.StopChangeEvent = True
        Me.lblEdgeDispError.TabIndex = 60
        Me.lblEdgeDispError.Text = "メモリ不足"
        Me.lblEdgeDispError.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblEdgeDispError.TextIdent = "ImgMemoryError"
        Me.lblEdgeDispError.TransparentBackground = True
        Me.lblEdgeDispError.UnitNo = -1
        '
        'chkDispStability
        '
        Me.chkDispStability.DataIdent = "testDispStability"
        Me.chkDispStability.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.chkDispStability.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkDispStability.Location = New System.Drawing.Point(10, 53)
        Me.chkDispStability.Name = "chkDispStability"
        Me.chkDispStability.RefreshWindow = Me.imgMain
        Me.chkDispStability.Size = New System.Drawing.Size(206, 22)
        Me.chkDispStability.TabIndex = 59
        Me.chkDispStability.Text = "対応モデル表示"
        Me.chkDispStability.TextIdent = "TestDispStability"
        Me.chkDispStability.UnitNo = -1
        Me.chkDispStability.ValueOff = 0
        Me.chkDispStability.ValueOn = 1
        '
        'chkEispDdgeImage
        '
        Me.chkEispDdgeImage.DataIdent = "testDispEdgeImage"
        Me.chkEispDdgeImage.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.chkEispDdgeImage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkEispDdgeImage.Location = New System.Drawing.Point(10, 25)
        Me.chkEispDdgeImage.Name = "chkEispDdgeImage"
        Me.chkEispDdgeImage.RefreshWindow = Me.imgMain
        Me.chkEispDdgeImage.Size = New System.Drawing.Size(166, 22)
        Me.chkEispDdgeImage.TabIndex = 47
        Me.chkEispDdgeImage.Text = "エッジ画像表示"
        Me.chkEispDdgeImage.TextIdent = "TestDispEdgeImage"
        Me.chkEispDdgeImage.UnitNo = -1
        Me.chkEispDdgeImage.ValueOff = 0
        Me.chkEispDdgeImage.ValueOn = 1
        '
        'grpDetailCondition
        '
        Me.grpDetailCondition.Controls.Add(Me.valCandidateLvRough)
        Me.grpDetailCondition.Controls.Add(Me.chkMeasEdgeAuto)
        Me.grpDetailCondition.Controls.Add(Me.lblCandidateLvRoughAuto)
        Me.grpDetailCondition.Controls.Add(Me.chkComplexBackGround)
        Me.grpDetailCondition.Controls.Add(Me.lblCandidateLvRough)
        Me.grpDetailCondition.Controls.Add(Me.btnMeasureBack)
        Me.grpDetailCondition.Controls.Add(Me.LabelEx1)
        Me.grpDetailCondition.Controls.Add(Me.ComboBoxEx1)
        Me.grpDetailCondition.Controls.Add(Me.LabelEx4)
        Me.grpDetailCondition.Controls.Add(Me.sldEdgeLevelMeas)
        Me.grpDetailCondition.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDetailCondition.FrameWidth = 2
        Me.grpDetailCondition.Location = New System.Drawing.Point(356, 8)
        Me.grpDetailCondition.Name = "grpDetailCondition"
        Me.grpDetailCondition.Size = New System.Drawing.Size(341, 326)
        Me.grpDetailCondition.TabIndex = 1
        Me.grpDetailCondition.TextIdent = "MeasureCond"
        Me.grpDetailCondition.TitleColor = System.Drawing.Color.Black
        Me.grpDetailCondition.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDetailCondition.TitleText = "計測条件"
        Me.grpDetailCondition.TransparentBackground = False
        Me.grpDetailCondition.Visible = False
        '
        'valCandidateLvRough
        '
        Me.valCandidateLvRough.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NORMAL
        Me.valCandidateLvRough.DataIdent = "candidateLevelRough"
        Me.valCandidateLvRough.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.valCandidateLvRough.DecimalDigits = 0
        Me.valCandidateLvRough.Interval = 100
        Me.valCandidateLvRough.Location = New System.Drawing.Point(188, 201)
        Me.valCandidateLvRough.MaxValue = 100.0R
        Me.valCandidateLvRough.MinValue = 0.0R
        Me.valCandidateLvRough.Name = "valCandidateLvRough"
        Me.valCandidateLvRough.PushChange = 1.0R
        Me.valCandidateLvRough.PushMargin = 500
        Me.valCandidateLvRough.RefreshWindow = Nothing
        Me.valCandidateLvRough.Size = New System.Drawing.Size(141, 25)
        Me.valCandidateLvRough.StopChangeEvent = True
        Me.valCandidateLvRough.TabIndex = 82
        Me.valCandidateLvRough.Text = "ValueSetControl1"
        Me.valCandidateLvRough.TextIdent = ""
        Me.valCandidateLvRough.TransparentBackground = True
        Me.valCandidateLvRough.UnitNo = -1
        Me.valCandidateLvRough.Value = 60.0R
        '
        'chkMeasEdgeAuto
        '
        Me.chkMeasEdgeAuto.DataIdent = "edgeLevelMeasAuto"
        Me.chkMeasEdgeAuto.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.chkMeasEdgeAuto.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkMeasEdgeAuto.Location = New System.Drawing.Point(20, 45)
        Me.chkMeasEdgeAuto.Name = "chkMeasEdgeAuto"
        Me.chkMeasEdgeAuto.RefreshWindow = Me.imgMain
        Me.chkMeasEdgeAuto.Size = New System.Drawing.Size(77, 22)
        Me.chkMeasEdgeAuto.TabIndex = 61
        Me.chkMeasEdgeAuto.Text = "自動"
        Me.chkMeasEdgeAuto.TextIdent = "Auto"
        Me.chkMeasEdgeAuto.UnitNo = -1
        Me.chkMeasEdgeAuto.ValueOff = 0
        Me.chkMeasEdgeAuto.ValueOn = 1
        '
        'lblCandidateLvRoughAuto
        '
        Me.lblCandidateLvRoughAuto.DataIdent = "candidateLevelRoughAuto"
        Me.lblCandidateLvRoughAuto.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.lblCandidateLvRoughAuto.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCandidateLvRoughAuto.Location = New System.Drawing.Point(98, 204)
        Me.lblCandidateLvRoughAuto.Name = "lblCandidateLvRoughAuto"
        Me.lblCandidateLvRoughAuto.RefreshWindow = Me.imgMain
        Me.lblCandidateLvRoughAuto.Size = New System.Drawing.Size(77, 22)
        Me.lblCandidateLvRoughAuto.TabIndex = 81
        Me.lblCandidateLvRoughAuto.Text = "自動"
        Me.lblCandidateLvRoughAuto.TextIdent = "Auto"
        Me.lblCandidateLvRoughAuto.UnitNo = -1
        Me.lblCandidateLvRoughAuto.ValueOff = 0
        Me.lblCandidateLvRoughAuto.ValueOn = 1
        '
        'chkComplexBackGround
        '
        Me.chkComplexBackGround.DataIdent = "complexBackGround"
        Me.chkComplexBackGround.DataType = FZ_CustomControl.DATATYPE.NUM
        Me.chkComplexBackGround.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkComplexBackGround.Location = New System.Drawing.Point(8, 141)
        Me.chkComplexBackGround.Name = "chkComplexBackGround"
        Me.chkComplexBackGround.RefreshWindow = Nothing
        Me.chkComplexBackGround.Size = New System.Drawing.Size(145, 22)
        Me.chkComplexBackGround.TabIndex = 67
        Me.chkComplexBackGround.Text = "複雑背景"
        Me.chkComplexBackGround.TextIdent = "ComplexBackGround"
        Me.chkComplexBackGround.UnitNo = -1
        Me.chkComplexBackGround.ValueOff = 0
        Me.chkComplexBackGround.ValueOn = 1
        '
        'lblCandidateLvRough
        '
        Me.lblCandidateLvRough.DataIdent = ""
        Me.lblCandidateLvRough.DataType = FZ_CustomControl.DATATYPE.[NONE]
    End Sub

End Class
