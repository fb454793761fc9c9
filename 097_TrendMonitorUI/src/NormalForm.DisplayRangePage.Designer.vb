Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.lblAvePlus3Sigma.DataType = FZ_CustomControl.DATATYPE.TYPE0
        Me.lblAvePlus3Sigma.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAvePlus3Sigma.Location = New System.Drawing.Point(129, 68)
        Me.lblAvePlus3Sigma.Name = "lblAvePlus3Sigma"
        Me.lblAvePlus3Sigma.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAvePlus3Sigma.RefreshWindow = Nothing
        Me.lblAvePlus3Sigma.Size = New System.Drawing.Size(105, 13)
        Me.lblAvePlus3Sigma.StopChangeEvent = True
        Me.lblAvePlus3Sigma.TabIndex = 25
        Me.lblAvePlus3Sigma.Text = "-999999999.0000"
        Me.lblAvePlus3Sigma.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAvePlus3Sigma.TextIdent = ""
        Me.lblAvePlus3Sigma.TransparentBackground = True
        Me.lblAvePlus3Sigma.UnitNo = -1
        Me.lblAvePlus3Sigma.ZeroPaddingIgnored = False
        '
        'lblDeviation
        '
        Me.lblDeviation.BackColor = System.Drawing.SystemColors.Control
        Me.lblDeviation.DataIdent = "deviation"
        Me.lblDeviation.DataType = FZ_CustomControl.DATATYPE.TYPE0
        Me.lblDeviation.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDeviation.Location = New System.Drawing.Point(129, 52)
        Me.lblDeviation.Name = "lblDeviation"
        Me.lblDeviation.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDeviation.RefreshWindow = Nothing
        Me.lblDeviation.Size = New System.Drawing.Size(105, 13)
        Me.lblDeviation.StopChangeEvent = True
        Me.lblDeviation.TabIndex = 24
        Me.lblDeviation.Text = "-999999999.0000"
        Me.lblDeviation.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDeviation.TextIdent = ""
        Me.lblDeviation.TransparentBackground = True
        Me.lblDeviation.UnitNo = -1
        Me.lblDeviation.ZeroPaddingIgnored = False
        '
        'lblMin
        '
        Me.lblMin.BackColor = System.Drawing.SystemColors.Control
        Me.lblMin.DataIdent = "min"
        Me.lblMin.DataType = FZ_CustomControl.DATATYPE.TYPE0
        Me.lblMin.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMin.Location = New System.Drawing.Point(129, 36)
        Me.lblMin.Name = "lblMin"
        Me.lblMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMin.RefreshWindow = Nothing
        Me.lblMin.Size = New System.Drawing.Size(105, 13)
        Me.lblMin.StopChangeEvent = True
        Me.lblMin.TabIndex = 23
        Me.lblMin.Text = "-999999999.0000"
        Me.lblMin.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMin.TextIdent = ""
        Me.lblMin.TransparentBackground = True
        Me.lblMin.UnitNo = -1
        Me.lblMin.ZeroPaddingIgnored = False
        '
        'lblMax
        '
        Me.lblMax.BackColor = System.Drawing.SystemColors.Control
        Me.lblMax.DataIdent = "max"
        Me.lblMax.DataType = FZ_CustomControl.DATATYPE.TYPE0
        Me.lblMax.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMax.Location = New System.Drawing.Point(129, 20)
        Me.lblMax.Name = "lblMax"
        Me.lblMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMax.RefreshWindow = Nothing
        Me.lblMax.Size = New System.Drawing.Size(105, 13)
        Me.lblMax.StopChangeEvent = True
        Me.lblMax.TabIndex = 22
        Me.lblMax.Text = "-999999999.0000"
        Me.lblMax.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMax.TextIdent = ""
        Me.lblMax.TransparentBackground = True
        Me.lblMax.UnitNo = -1
        Me.lblMax.ZeroPaddingIgnored = False
        '
        'lblTitleAveMinus3Sigma
        '
        Me.lblTitleAveMinus3Sigma.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitleAveMinus3Sigma.DataIdent = ""
        Me.lblTitleAveMinus3Sigma.DataType = FZ_CustomControl.DATATYPE.TYPE0
        Me.lblTitleAveMinus3Sigma.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTitleAveMinus3Sigma.Location = New System.Drawing.Point(13, 132)
        Me.lblTitleAveMinus3Sigma.Name = "lblTitleAveMinus3Sigma"
        Me.lblTitleAveMinus3Sigma.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTitleAveMinus3Sigma.RefreshWindow = Nothing
        Me.lblTitleAveMinus3Sigma.Size = New System.Drawing.Size(110, 15)
        Me.lblTitleAveMinus3Sigma.StopChangeEvent = True
        Me.lblTitleAveMinus3Sigma.TabIndex = 21
        Me.lblTitleAveMinus3Sigma.Text = "平均－３σ :"
        Me.lblTitleAveMinus3Sigma.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTitleAveMinus3Sigma.TextIdent = "AveMinus3Sigma"
        Me.lblTitleAveMinus3Sigma.TransparentBackground = True
        Me.lblTitleAveMinus3Sigma.UnitNo = -1
        Me.lblTitleAveMinus3Sigma.ZeroPaddingIgnored = False
        '
        'lblTitleAveMinusSigma
        '
        Me.lblTitleAveMinusSigma.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitleAveMinusSigma.DataIdent = ""
        Me.lblTitleAveMinusSigma.DataType = FZ_CustomControl.DATATYPE.TYPE0
        Me.lblTitleAveMinusSigma.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTitleAveMinusSigma.Location = New System.Drawing.Point(13, 116)
        Me.lblTitleAveMinusSigma.Name = "lblTitleAveMinusSigma"
        Me.lblTitleAveMinusSigma.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTitleAveMinusSigma.RefreshWindow = Nothing
        Me.lblTitleAveMinusSigma.Size = New System.Drawing.Size(110, 15)
        Me.lblTitleAveMinusSigma.StopChangeEvent = True
        Me.lblTitleAveMinusSigma.TabIndex = 20
        Me.lblTitleAveMinusSigma.Text = "平均－σ :"
        Me.lblTitleAveMinusSigma.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTitleAveMinusSigma.TextIdent = "AveMinusSigma"
        Me.lblTitleAveMinusSigma.TransparentBackground = True
        Me.lblTitleAveMinusSigma.UnitNo = -1
        Me.lblTitleAveMinusSigma.ZeroPaddingIgnored = False
        '
        'lblTitleAverage
        '
        Me.lblTitleAverage.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitleAverage.DataIdent = ""
        Me.lblTitleAverage.DataType = FZ_CustomControl.DATATYPE.TYPE0
        Me.lblTitleAverage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTitleAverage.Location = New System.Drawing.Point(13, 100)
        Me.lblTitleAverage.Name = "lblTitleAverage"
        Me.lblTitleAverage.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTitleAverage.RefreshWindow = Nothing
        Me.lblTitleAverage.Size = New System.Drawing.Size(110, 15)
        Me.lblTitleAverage.StopChangeEvent = True
        Me.lblTitleAverage.TabIndex = 19
        Me.lblTitleAverage.Text = "平均値 :"
        Me.lblTitleAverage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTitleAverage.TextIdent = "Average"
        Me.lblTitleAverage.TransparentBackground = True
        Me.lblTitleAverage.UnitNo = -1
        Me.lblTitleAverage.ZeroPaddingIgnored = False
        '
        'lblTitleAvePlus3Sigma
        '
        Me.lblTitleAvePlus3Sigma.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitleAvePlus3Sigma.DataIdent = ""
        Me.lblTitleAvePlus3Sigma.DataType = FZ_CustomControl.DATATYPE.TYPE0
        Me.lblTitleAvePlus3Sigma.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTitleAvePlus3Sigma.Location = New System.Drawing.Point(13, 68)
        Me.lblTitleAvePlus3Sigma.Name = "lblTitleAvePlus3Sigma"
        Me.lblTitleAvePlus3Sigma.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTitleAvePlus3Sigma.RefreshWindow = Nothing
        Me.lblTitleAvePlus3Sigma.Size = New System.Drawing.Size(110, 15)
        Me.lblTitleAvePlus3Sigma.StopChangeEvent = True
        Me.lblTitleAvePlus3Sigma.TabIndex = 18
        Me.lblTitleAvePlus3Sigma.Text = "平均＋３σ :"
        Me.lblTitleAvePlus3Sigma.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTitleAvePlus3Sigma.TextIdent = "AvePlus3Sigma"
        Me.lblTitleAvePlus3Sigma.TransparentBackground = True
        Me.lblTitleAvePlus3Sigma.UnitNo = -1
        Me.lblTitleAvePlus3Sigma.ZeroPaddingIgnored = False
        '
        'lblTitleAvePlusSigma
        '
        Me.lblTitleAvePlusSigma.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitleAvePlusSigma.DataIdent = ""
        Me.lblTitleAvePlusSigma.DataType = FZ_CustomControl.DATATYPE.TYPE0
        Me.lblTitleAvePlusSigma.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTitleAvePlusSigma.Location = New System.Drawing.Point(13, 84)
        Me.lblTitleAvePlusSigma.Name = "lblTitleAvePlusSigma"
        Me.lblTitleAvePlusSigma.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTitleAvePlusSigma.RefreshWindow = Nothing
        Me.lblTitleAvePlusSigma.Size = New System.Drawing.Size(110, 15)
        Me.lblTitleAvePlusSigma.StopChangeEvent = True
        Me.lblTitleAvePlusSigma.TabIndex = 17
        Me.lblTitleAvePlusSigma.Text = "平均＋σ :"
        Me.lblTitleAvePlusSigma.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTitleAvePlusSigma.TextIdent = "AvePlusSigma"
        Me.lblTitleAvePlusSigma.TransparentBackground = True
        Me.lblTitleAvePlusSigma.UnitNo = -1
        Me.lblTitleAvePlusSigma.ZeroPaddingIgnored = False
        '
        'lblTitleStanddev
        '
        Me.lblTitleStanddev.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitleStanddev.DataIdent = ""
        Me.lblTitleStanddev.DataType = FZ_CustomControl.DATATYPE.TYPE0
        Me.lblTitleStanddev.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTitleStanddev.Location = New System.Drawing.Point(13, 52)
        Me.lblTitleStanddev.Name = "lblTitleStanddev"
        Me.lblTitleStanddev.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTitleStanddev.RefreshWindow = Nothing
        Me.lblTitleStanddev.Size = New System.Drawing.Size(110, 15)
        Me.lblTitleStanddev.StopChangeEvent = True
        Me.lblTitleStanddev.TabIndex = 16
        Me.lblTitleStanddev.Text = "Std. deviation :"
        Me.lblTitleStanddev.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTitleStanddev.TextIdent = "Standdev"
        Me.lblTitleStanddev.TransparentBackground = True
        Me.lblTitleStanddev.UnitNo = -1
        Me.lblTitleStanddev.ZeroPaddingIgnored = False
        '
        'lblTitleMin
        '
        Me.lblTitleMin.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitleMin.DataIdent = ""
        Me.lblTitleMin.DataType = FZ_CustomControl.DATATYPE.TYPE0
        Me.lblTitleMin.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTitleMin.Location = New System.Drawing.Point(13, 36)
        Me.lblTitleMin.Name = "lblTitleMin"
        Me.lblTitleMin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTitleMin.RefreshWindow = Nothing
        Me.lblTitleMin.Size = New System.Drawing.Size(110, 15)
        Me.lblTitleMin.StopChangeEvent = True
        Me.lblTitleMin.TabIndex = 15
        Me.lblTitleMin.Text = "最小値 :"
        Me.lblTitleMin.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTitleMin.TextIdent = "Min"
        Me.lblTitleMin.TransparentBackground = True
        Me.lblTitleMin.UnitNo = -1
        Me.lblTitleMin.ZeroPaddingIgnored = False
        '
        'lblTitleMax
        '
        Me.lblTitleMax.BackColor = System.Drawing.SystemColors.Control
        Me.lblTitleMax.DataIdent = ""
        Me.lblTitleMax.DataType = FZ_CustomControl.DATATYPE.TYPE0
        Me.lblTitleMax.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTitleMax.Location = New System.Drawing.Point(13, 20)
        Me.lblTitleMax.Name = "lblTitleMax"
        Me.lblTitleMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTitleMax.RefreshWindow = Nothing
        Me.lblTitleMax.Size = New System.Drawing.Size(110, 15)
        Me.lblTitleMax.StopChangeEvent = True
        Me.lblTitleMax.TabIndex = 14
        Me.lblTitleMax.Text = "最大値 :"
        Me.lblTitleMax.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTitleMax.TextIdent = "Max"
        Me.lblTitleMax.TransparentBackground = True
        Me.lblTitleMax.UnitNo = -1
        Me.lblTitleMax.ZeroPaddingIgnored = False
        '
        'grpSelectGraph
        '
        Me.grpSelectGraph.BackColor = System.Drawing.SystemColors.Control
        Me.grpSelectGraph.Controls.Add(Me.rdoHistogram)
        Me.grpSelectGraph.Controls.Add(Me.rdoTrendGraph)
        Me.grpSelectGraph.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpSelectGraph.FrameWidth = 2
        Me.grpSelectGraph.Location = New System.Drawing.Point(373, 580)
        Me.grpSelectGraph.Name = "grpSelectGraph"
        Me.grpSelectGraph.Size = New System.Drawing.Size(160, 74)
        Me.grpSelectGraph.TabIndex = 3
        Me.grpSelectGraph.TextIdent = "GraphSelection"
        Me.grpSelectGraph.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpSelectGraph.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpSelectGraph.TitleText = "グラフ選択"
        Me.grpSelectGraph.TransparentBackground = False
        '
        'rdoHistogram
        '
        Me.rdoHistogram.BackColor = System.Drawing.SystemColors.Control
        Me.rdoHistogram.Checked = True
        Me.rdoHistogram.DataIdent = "trendGraph"
        Me.rdoHistogram.DataType = FZ_CustomControl.DATATYPE.TYPE4
        Me.rdoHistogram.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoHistogram.Location = New System.Drawing.Point(10, 47)
        Me.rdoHistogram.Name = "rdoHistogram"
        Me.rdoHistogram.RefreshWindow = Nothing
        Me.rdoHistogram.Size = New System.Drawing.Size(106, 22)
        Me.rdoHistogram.TabIndex = 11
        Me.rdoHistogram.Text = "ヒストグラム"
        Me.rdoHistogram.TextIdent = "Histogram"
        Me.rdoHistogram.TransparentBackground = True
        Me.rdoHistogram.UnitNo = -1
        Me.rdoHistogram.UseVisualStyleBackColor = False
        Me.rdoHistogram.Value = 1
        '
        'rdoTrendGraph
        '
        Me.rdoTrendGraph.BackColor = System.Drawing.SystemColors.Control
        Me.rdoTrendGraph.Checked = True
        Me.rdoTrendGraph.DataIdent = "trendGraph"
        Me.rdoTrendGraph.DataType = FZ_CustomControl.DATATYPE.TYPE4
        Me.rdoTrendGraph.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoTrendGraph.Location = New System.Drawing.Point(10, 23)
        Me.rdoTrendGraph.Name = "rdoTrendGraph"
        Me.rdoTrendGraph.RefreshWindow = Nothing
        Me.rdoTrendGraph.Size = New System.Drawing.Size(119, 22)
        Me.rdoTrendGraph.TabIndex = 10
        Me.rdoTrendGraph.Text = "トレンドグラフ"
        Me.rdoTrendGraph.TextIdent = "Trendgraph"
        Me.rdoTrendGraph.TransparentBackground = True
        Me.rdoTrendGraph.UnitNo = -1
        Me.rdoTrendGraph.UseVisualStyleBackColor = False
        Me.rdoTrendGraph.Value = 0
        '
        'grpMeasureSetting
        '
        Me.grpMeasureSetting.BackColor = System.Drawing.SystemColors.Control
        Me.grpMeasureSetting.Controls.Add(Me.calclistMessure)
        Me.grpMeasureSetting.Controls.Add(Me.lblValue)
        Me.grpMeasureSetting.Controls.Add(Me.lblMeasureData)
        Me.grpMeasureSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMeasureSetting.FrameWidth = 2
        Me.grpMeasureSetting.Location = New System.Drawing.Point(13, 15)
        Me.grpMeasureSetting.Name = "grpMeasureSetting"
        Me.grpMeasureSetting.Size = New System.Drawing.Size(341, 94)
        Me.grpMeasureSetting.TabIndex = 6
        Me.grpMeasureSetting.TextIdent = "MeasureSet"
        Me.grpMeasureSetting.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpMeasureSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpMeasureSetting.TitleText = "計測値設定"
        Me.grpMeasureSetting.TransparentBackground = False
        '
        'calclistMessure
        '
        Me.calclistMessure.CalculateStr = ""
        Me.calclistMessure.DataIdent = "expression"
        Me.calclistMessure.DataType = FZ_CustomControl.DATATYPE.TYPE1
        Me.calclistMessure.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.calclistMessure.Location = New System.Drawing.Point(174, 56)
        Me.calclistMessure.MaxLength = 256
        Me.calclistMessure.Name = "calclistMessure"
        Me.calclistMessure.RefreshWindow = Nothing
        Me.calclistMessure.Size = New System.Drawing.Size(153, 20)
        Me.calclistMessure.StopChangeEvent = True
        Me.calclistMessure.TabIndex = 8
        Me.calclistMessure.TextIdent = ""
        Me.calclistMessure.TransparentBackground = True
        Me.calclistMessure.UnitNo = -1
        Me.calclistMessure.ZeroPaddingIgnored = False
        '
        'lblValue
        '
        Me.lblValue.BackColor = System.Drawing.SystemColors.Control
        Me.lblValue.DataIdent = "measurement"
        Me.lblValue.DataType = FZ_CustomControl.DATATYPE.TYPE0
        Me.lblValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblValue.Location = New System.Drawing.Point(174, 25)
        Me.lblValue.Name = "lblValue"
        Me.lblValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblValue.RefreshWindow = Nothing
        Me.lblValue.Size = New System.Drawing.Size(120, 20)
        Me.lblValue.StopChangeEvent = True
        Me.lblValue.TabIndex = 2
        Me.lblValue.Text = "0.0000"
        Me.lblValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblValue.TextIdent = ""
        Me.lblValue.TransparentBackground = True
        Me.lblValue.UnitNo = -1
        Me.lblValue.ZeroPaddingIgnored = False
        '
        'lblMeasureData
        '
        Me.lblMeasureData.BackColor = System.Drawing.SystemColors.Control
        Me.lblMeasureData.DataIdent = ""
        Me.lblMeasureData.DataType = FZ_CustomControl.DATATYPE.TYPE0
        Me.lblMeasureData.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeasureData.Location = New System.Drawing.Point(9, 26)
        Me.lblMeasureData.Name = "lblMeasureData"
        Me.lblMeasureData.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasureData.RefreshWindow = Nothing
        Me.lblMeasureData.Size = New System.Drawing.Size(159, 20)
        Me.lblMeasureData.StopChangeEvent = True
        Me.lblMeasureData.TabIndex = 12
        Me.lblMeasureData.Text = "計測値データ："
        Me.lblMeasureData.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasureData.TextIdent = "MeasureData"
        Me.lblMeasureData.TransparentBackground = True
        Me.lblMeasureData.UnitNo = -1
        Me.lblMeasureData.ZeroPaddingIgnored = False
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.TYPE0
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
        Me.btnCancel.ZeroPaddingIgnored = False
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.TYPE0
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
        Me.btnOK.ZeroPaddingIgnored = False
        '
        'tabPage1
        '
        Me.tabPage1.Controls.Add(Me.grpGrouping)
        Me.tabPage1.Controls.Add(Me.grpDispAreaSetting)
        Me.tabPage1.Controls.Add(Me.grpDispCount)
        Me.tabPage1.Controls.Add(Me.lblWarningMes1)
        Me.tabPage1.Location = New System.Drawing.Point(4, 23)
        Me.tabPage1.Name = "tabPage1"
        Me.tabPage1.Size = New System.Drawing.Size(1016, 701)
        Me.tabPage1.TabIndex = 1
        Me.tabPage1.Text = "表示範囲"
        '
        'grpGrouping
        '
        Me.grpGrouping.Controls.Add(Me.lblGroupingCount)
        Me.grpGrouping.Controls.Add(Me.sldGroupingCount)
        Me.grpGrouping.Controls.Add(Me.chkGrouping)
        Me.grpGrouping.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpGrouping.FrameWidth = 2
        Me.grpGrouping.Location = New System.Drawing.Point(13, 440)
        Me.grpGrouping.Name = "grpGrouping"
        Me.grpGrouping.Size = New System.Drawing.Size(341, 141)
        Me.grpGrouping.TabIndex = 0
        Me.grpGrouping.TextIdent = "GroupingSetting"
        Me.grpGrouping.TitleColor = System.Drawing.Color.Black
        Me.grpGrouping.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpGrouping.TitleText = "グルーピング"
        Me.grpGrouping.TransparentBackground = False
        '
        'lblGroupingCount
        '
        Me.lblGroupingCount.DataIdent = ""
        Me.lblGroupingCount.DataType = FZ_CustomControl.DATATYPE.TYPE0
        Me.lblGroupingCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblGroupingCount.Location = New System.Drawing.Point(9, 52)
        Me.lblGroupingCount.Name = "lblGroupingCount"
        Me.lblGroupingCount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblGroupingCount.RefreshWindow = Nothing
        Me.lblGroupingCount.Size = New System.Drawing.Size(182, 16)
        Me.lblGroupingCount.StopChangeEvent = True
        Me.lblGroupingCount.TabIndex = 18
        Me.lblGroupingCount.Text = "グルーピング件数 :"
        Me.lblGroupingCount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblGroupingCount.TextIdent = "GroupingCount"
        Me.lblGroupingCount.TransparentBackground = True
        Me.lblGroupingCount.UnitNo = -1
        Me.lblGroupingCount.ZeroPaddingIgnored = False
        '
        'sldGroupingCount
        '
        Me.sldGroupingCount.DataIdent = "groupingCount"
        Me.sldGroupingCount.DataType = FZ_CustomControl.DATATYPE.TYPE1
        Me.sldGroupingCount.DecimalDigits = 0
        Me.sldGroupingCount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldGroupingCount.Interval = 100
        Me.sldGroupingCount.LargeChange = 10.0R
        Me.sldGroupingCount.Location = New System.Drawing.Point(55, 49)
        Me.sldGroupingCount.MaxValue = 100000.0R
        Me.sldGroupingCount.Measurement = 10.0R
        Me.sldGroupingCount.MinValue = 2.0R
        Me.sldGroupingCount.Name = "sldGroupingCount"
        Me.sldGroupingCount.PushMargin = 500
        Me.sldGroupingCount.RefreshWindow = Me.imgMain
        Me.sldGroupingCount.Size = New System.Drawing.Size(272, 89)
        Me.sldGroupingCount.SliderStyle = FZ_CustomControl.ARRAYSTYLE.TYPE1
        Me.sldGroupingCount.SmallChange = 1.0R
        Me.sldGroupingCount.StopChangeEvent = True
        Me.sldGroupingCount.TabIndex = 17
        Me.sldGroupingCount.TabStop = False
        Me.sldGroupingCount.TextIdent = ""
        Me.sldGroupingCount.TickFrequency = 500.0R
        Me.sldGroupingCount.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldGroupingCount.Title = ""
        Me.sldGroupingCount.TrackBarOnly = False
        Me.sldGroupingCount.TransparentBackground = True
        Me.sldGroupingCount.UnitNo = -1
        Me.sldGroupingCount.ZeroPaddingIgnored = False
        '
        'chkGrouping
        '
        Me.chkGrouping.DataIdent = "grouping"
        Me.chkGrouping.DataType = FZ_CustomControl.DATATYPE.TYPE1
        Me.chkGrouping.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkGrouping.Location = New System.Drawing.Point(9, 25)
        Me.chkGrouping.Name = "chkGrouping"
        Me.chkGrouping.RefreshWindow = Me.imgMain
        Me.chkGrouping.Size = New System.Drawing.Size(194, 22)
        Me.chkGrouping.TabIndex = 16
        Me.chkGrouping.Text = "グルーピングを有効にする"
        Me.chkGrouping.TextIdent = "Grouping"
        Me.chkGrouping.UnitNo = -1
        Me.chkGrouping.ValueOff = CType(0, Short)
        Me.chkGrouping.ValueOn = CType(1, Short)
        '
        'grpDispAreaSetting
        '
        Me.grpDispAreaSetting.Controls.Add(Me.btnSizeUp)
        Me.grpDispAreaSetting.Controls.Add(Me.btnMoveUp)
        Me.grpDispAreaSetting.Controls.Add(Me.btnGlaphAuto)
        Me.grpDispAreaSetting.Controls.Add(Me.btnAreaDwnR)
        Me.grpDispAreaSetting.Controls.Add(Me.btnAreaDwnL)
        Me.grpDispAreaSetting.Controls.Add(Me.btnAreaUpR)
        Me.grpDispAreaSetting.Controls.Add(Me.btnAreaUpL)
        Me.grpDispAreaSetting.Controls.Add(Me.lblAreaMax)
        Me.grpDispAreaSetting.Controls.Add(Me.numAreaMax)
        Me.grpDispAreaSetting.Controls.Add(Me.sldAreaMax)
        Me.grpDispAreaSetting.Controls.Add(Me.lblAreaMin)
        Me.grpDispAreaSetting.Controls.Add(Me.numAreaMin)
        Me.grpDispAreaSetting.Controls.Add(Me.btnSizeDown)
        Me.grpDispAreaSetting.Controls.Add(Me.btnMoveDown)
        Me.grpDispAreaSetting.Controls.Add(Me.numButton)
        Me.grpDispAreaSetting.Controls.Add(Me.lblMoveVolume)
        Me.grpDispAreaSetting.Controls.Add(Me.lblZoom)
        Me.grpDispAreaSetting.Controls.Add(Me.lblMove)
        Me.grpDispAreaSetting.Controls.Add(Me.sldAreaMin)
        Me.grpDispAreaSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispAreaSetting.FrameWidth = 2
        Me.grpDispAreaSetting.Location = New System.Drawing.Point(13, 15)
        Me.grpDispAreaSetting.Name = "grpDispAreaSetting"
        Me.grpDispAreaSetting.Size = New System.Drawing.Size(341, 347)
        Me.grpDispAreaSetting.TabIndex = 1
        Me.grpDispAreaSetting.TextIdent = "ChgDispRange"
        Me.grpDispAreaSetting.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDispAreaSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDispAreaSetting.TitleText = "グラフ表示範囲変更"
        Me.grpDispAreaSetting.TransparentBackground = False
        '
        'btnSizeUp
        '
        Me.btnSizeUp.BorderColor = System.Drawing.Color.Empty
        Me.btnSizeUp.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnSizeUp.DataIdent = "sizeUp"
        Me.btnSizeUp.DataType = FZ_CustomControl.DATATYPE.TYPE4
        Me.btnSizeUp.DropDownMenu = Nothing
        Me.btnSizeUp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnSizeUp.Icon = Nothing
        Me.btnSizeUp.IconDisabled = Nothing
        Me.btnSizeUp.ImageDisabled = Nothing
        Me.btnSizeUp.ImageEnabledOFF = Nothing
        Me.btnSizeUp.ImageEnabledON = Nothing
        Me.btnSizeUp.Location = New System.Drawing.Point(266, 205)
        Me.btnSizeUp.Name = "btnSizeUp"
        Me.btnSizeUp.RefreshWindow = Nothing
        Me.btnSizeUp.Size = New System.Drawing.Size(30, 30)
        Me.btnSizeUp.StopChangeEvent = True
        Me.btnSizeUp.TabIndex = 5
        Me.btnSizeUp.Text = "↑"
        Me.btnSizeUp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSizeUp.TextIdent = ""
        Me.btnSizeUp.TransparentBackground = False
        Me.btnSizeUp.UnitNo = -1
        Me.btnSizeUp.ZeroPaddingIgnored = False
        '
        'btnMoveUp
        '
        Me.btnMoveUp.BorderColor = System.Drawing.Color.Empty
        Me.btnMoveUp.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnMoveUp.DataIdent = "moveUp"
        Me.btnMoveUp.DataType = FZ_CustomControl.DATATYPE.TYPE4
        Me.btnMoveUp.DropDownMenu = Nothing
        Me.btnMoveUp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMoveUp.Icon = Nothing
        Me.btnMoveUp.IconDisabled = Nothing
        Me.btnMoveUp.ImageDisabled = Nothing
        Me.btnMoveUp.ImageEnabledOFF = Nothing
        Me.btnMoveUp.ImageEnabledON = Nothing
        Me.btnMoveUp.Location = New System.Drawing.Point(118, 205)
        Me.btnMoveUp.Name = "btnMoveUp"
        Me.btnMoveUp.RefreshWindow = Nothing
        Me.btnMoveUp.Size = New System.Drawing.Size(30, 30)
        Me.btnMoveUp.StopChangeEvent = True
        Me.btnMoveUp.TabIndex = 3
        Me.btnMoveUp.Text = "↑"
        Me.btnMoveUp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMoveUp.TextIdent = ""
        Me.btnMoveUp.TransparentBackground = False
        Me.btnMoveUp.UnitNo = -1
        Me.btnMoveUp.ZeroPaddingIgnored = False
        '
        'btnGlaphAuto
        '
        Me.btnGlaphAuto.BorderColor = System.Drawing.Color.Empty
        Me.btnGlaphAuto.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnGlaphAuto.DataIdent = "glaphAuto"
        Me.btnGlaphAuto.DataType = FZ_CustomControl.DATATYPE.TYPE4
        Me.btnGlaphAuto.DropDownMenu = Nothing
        Me.btnGlaphAuto.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnGlaphAuto.Icon = Nothing
        Me.btnGlaphAuto.IconDisabled = Nothing
        Me.btnGlaphAuto.ImageDisabled = Nothing
        Me.btnGlaphAuto.ImageEnabledOFF = Nothing
        Me.btnGlaphAuto.ImageEnabledON = Nothing
        Me.btnGlaphAuto.Location = New System.Drawing.Point(213, 306)
        Me.btnGlaphAuto.Name = "btnGlaphAuto"
        Me.btnGlaphAuto.RefreshWindow = Nothing
        Me.btnGlaphAuto.Size = New System.Drawing.Size(114, 25)
        Me.btnGlaphAuto.StopChangeEvent = True
        Me.btnGlaphAuto.TabIndex = 30
        Me.btnGlaphAuto.Text = "デフォルト範囲"
        Me.btnGlaphAuto.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnGlaphAuto.TextIdent = "AutoSet"
        Me.btnGlaphAuto.TransparentBackground = False
        Me.btnGlaphAuto.UnitNo = -1
        Me.btnGlaphAuto.ZeroPaddingIgnored = False
        '
        'btnAreaDwnR
        '
        Me.btnAreaDwnR.BorderColor = System.Drawing.Color.Empty
        Me.btnAreaDwnR.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnAreaDwnR.DataIdent = "areaDwnR"
        Me.btnAreaDwnR.DataType = FZ_CustomControl.DATATYPE.TYPE4
        Me.btnAreaDwnR.DropDownMenu = Nothing
        Me.btnAreaDwnR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnAreaDwnR.Icon = Nothing
        Me.btnAreaDwnR.IconDisabled = Nothing
        Me.btnAreaDwnR.ImageDisabled = Nothing
        Me.btnAreaDwnR.ImageEnabledOFF = Nothing
        Me.btnAreaDwnR.ImageEnabledON = Nothing
        Me.btnAreaDwnR.Location = New System.Drawing.Point(300, 151)
        Me.btnAreaDwnR.Name = "btnAreaDwnR"
        Me.btnAreaDwnR.RefreshWindow = Nothing
        Me.btnAreaDwnR.Size = New System.Drawing.Size(27, 25)
        Me.btnAreaDwnR.StopChangeEvent = True
        Me.btnAreaDwnR.TabIndex = 29
        Me.btnAreaDwnR.Text = ">"
        Me.btnAreaDwnR.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAreaDwnR.TextIdent = ""
        Me.btnAreaDwnR.TransparentBackground = False
        Me.btnAreaDwnR.UnitNo = -1
        Me.btnAreaDwnR.ZeroPaddingIgnored = False
        '
        'btnAreaDwnL
        '
        Me.btnAreaDwnL.BorderColor = System.Drawing.Color.Empty
        Me.btnAreaDwnL.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnAreaDwnL.DataIdent = "areaDwnL"
        Me.btnAreaDwnL.DataType = FZ_CustomControl.DATATYPE.TYPE4
        Me.btnAreaDwnL.DropDownMenu = Nothing
        Me.btnAreaDwnL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnAreaDwnL.Icon = Nothing
        Me.btnAreaDwnL.IconDisabled = Nothing
        Me.btnAreaDwnL.ImageDisabled = Nothing
        Me.btnAreaDwnL.ImageEnabledOFF = Nothing
        Me.btnAreaDwnL.ImageEnabledON = Nothing
        Me.btnAreaDwnL.Location = New System.Drawing.Point(55, 151)
        Me.btnAreaDwnL.Name = "btnAreaDwnL"
        Me.btnAreaDwnL.RefreshWindow = Nothing
        Me.btnAreaDwnL.Size = New System.Drawing.Size(27, 25)
        Me.btnAreaDwnL.StopChangeEvent = True
        Me.btnAreaDwnL.TabIndex = 28
        Me.btnAreaDwnL.Text = "<"
        Me.btnAreaDwnL.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAreaDwnL.TextIdent = ""
        Me.btnAreaDwnL.TransparentBackground = False
        Me.btnAreaDwnL.UnitNo = -1
        Me.btnAreaDwnL.ZeroPaddingIgnored = False
        '
        'btnAreaUpR
        '
        Me.btnAreaUpR.BorderColor = System.Drawing.Color.Empty
        Me.btnAreaUpR.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnAreaUpR.DataIdent = "areaUpR"
        Me.btnAreaUpR.DataType = FZ_CustomControl.DATATYPE.TYPE4
        Me.btnAreaUpR.DropDownMenu = Nothing
        Me.btnAreaUpR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnAreaUpR.Icon = Nothing
        Me.btnAreaUpR.IconDisabled = Nothing
        Me.btnAreaUpR.ImageDisabled = Nothing
        Me.btnAreaUpR.ImageEnabledOFF = Nothing
        Me.btnAreaUpR.ImageEnabledON = Nothing
        Me.btnAreaUpR.Location = New System.Drawing.Point(300, 59)
        Me.btnAreaUpR.Name = "btnAreaUpR"
        Me.btnAreaUpR.RefreshWindow = Nothing
        Me.btnAreaUpR.Size = New System.Drawing.Size(27, 25)
        Me.btnAreaUpR.StopChangeEvent = True
        Me.btnAreaUpR.TabIndex = 27
        Me.btnAreaUpR.Text = ">"
        Me.btnAreaUpR.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAreaUpR.TextIdent = ""
        Me.btnAreaUpR.TransparentBackground = False
        Me.btnAreaUpR.UnitNo = -1
        Me.btnAreaUpR.ZeroPaddingIgnored = False
        '
        'btnAreaUpL
        '
        Me.btnAreaUpL.BorderColor = System.Drawing.Color.Empty
        Me.btnAreaUpL.ButtonStyle = FZ_CustomControl.ButtonStyle.None
        Me.btnAreaUpL.DataIdent = "areaUpL"
        Me.btnAreaUpL.DataType = FZ_CustomControl.DATATYPE.TYPE4
        Me.btnAreaUpL.DropDownMenu = Nothing
        Me.btnAreaUpL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnAreaUpL.Icon = Nothing
        Me.btnAreaUpL.IconDisabled = Nothing
        Me.btnAreaUpL.ImageDisabled = Nothing
        Me.btnAreaUpL.ImageEnabledOFF = Nothing
        Me.btnAreaUpL.ImageEnabledON = Nothing
        Me.btnAreaUpL.Location = New System.Drawing.Point(55, 59)
        Me.btnAreaUpL.Name = "btnAreaUpL"
        Me.btnAreaUpL.RefreshWindow = Nothing
        Me.btnAreaUpL.Size = New System.Drawing.Size(27, 25)
        Me.btnAreaUpL.StopChangeEvent = True
        Me.btnAreaUpL.TabIndex = 26
        Me.btnAreaUpL.Text = "<"
        Me.btnAreaUpL.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnAreaUpL.TextIdent = ""
        Me.btnAreaUpL.TransparentBackground = False
        Me.btnAreaUpL.UnitNo = -1
        Me.btnAreaUpL.ZeroPaddingIgnored = False
        '
        'lblAreaMax
        '
        Me.lblAreaMax.DataIdent = ""
        Me.lblAreaMax.DataType = FZ_CustomControl.DATATYPE.TYPE0
        Me.lblAreaMax.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAreaMax.Location = New System.Drawing.Point(9, 26)
        Me.lblAreaMax.Name = "lblAreaMax"
        Me.lblAreaMax.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAreaMax.RefreshWindow = Nothing
        Me.lblAreaMax.Size = New System.Drawing.Size(162, 20)
        Me.lblAreaMax.StopChangeEvent = True
        Me.lblAreaMax.TabIndex = 21
        Me.lblAreaMax.Text = "最大値 ： "
        Me.lblAreaMax.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAreaMax.TextIdent = "Max"
        Me.lblAreaMax.TransparentBackground = True
        Me.lblAreaMax.UnitNo = -1
        Me.lblAreaMax.ZeroPaddingIgnored = False
        '
        'numAreaMax
        '
        Me.numAreaMax.BackColor = System.Drawing.SystemColors.Window
        Me.numAreaMax.DataIdent = "maxVertical"
        Me.numAreaMax.DataType = FZ_CustomControl.DATATYPE.TYPE1
        Me.numAreaMax.DecimalDigits = 4
        Me.numAreaMax.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numAreaMax.ForeColor = System.Drawing.Color.Black
        Me.numAreaMax.Location = New System.Drawing.Point(189, 26)
        Me.numAreaMax.MaxValue = 999999999.9999R
        Me.numAreaMax.Measurement = 999999999.9999R
        Me.numAreaMax.MinValue = -999999999.9999R
        Me.numAreaMax.Name = "numAreaMax"
        Me.numAreaMax.RefreshWindow = Nothing
    End Sub

End Class
