Imports System.Math

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region " Windows フォーム デザイナで生成されたコード "

    'メモ : 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()

        '
        'chkAreaEnabledM
        '
        Me.chkAreaEnabledM.Size = New System.Drawing.Size(111, 20)
        Me.chkAreaEnabledM.TabIndex = 51
        Me.chkAreaEnabledM.Text = "領域有効"
        Me.chkAreaEnabledM.TextIdent = "ENABLED"
        Me.chkAreaEnabledM.UnitNo = -1
        Me.chkAreaEnabledM.ValueOff = 0
        Me.chkAreaEnabledM.ValueOn = 1
        '
        'LabelEx42
        '
        Me.LabelEx42.DataIdent = ""
        Me.LabelEx42.DataType = FZ_CustomControl.DATATYPE.MIN_VALUE
        Me.LabelEx42.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx42.Location = New System.Drawing.Point(11, 20)
        Me.LabelEx42.Name = "LabelEx42"
        Me.LabelEx42.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx42.RefreshWindow = Nothing
        Me.LabelEx42.Size = New System.Drawing.Size(163, 21)
        Me.LabelEx42.StopChangeEvent = True
        Me.LabelEx42.TabIndex = 49
        Me.LabelEx42.Text = "領域番号 : "
        Me.LabelEx42.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx42.TextIdent = "DisplayAreaNo"
        Me.LabelEx42.TransparentBackground = True
        Me.LabelEx42.UnitNo = -1
        '
        'valAreaNoM
        '
        Me.valAreaNoM.AdjustMode = FZ_CustomControl.ARRAYSTYLE.COMPONENT_COMMON
        Me.valAreaNoM.DataIdent = "displayRegion"
        Me.valAreaNoM.DataType = FZ_CustomControl.DATATYPE.POS_WORD
        Me.valAreaNoM.DecimalDigits = 0
        Me.valAreaNoM.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.valAreaNoM.Interval = SMAX
        Me.valAreaNoM.Location = New System.Drawing.Point(184, 16)
        Me.valAreaNoM.MaxValue = 3999
        Me.valAreaNoM.MinValue = 0
        Me.valAreaNoM.Name = "valAreaNoM"
        Me.valAreaNoM.PushChange = 1
        Me.valAreaNoM.PushMargin = 500
        Me.valAreaNoM.RefreshWindow = Me.imgMain
        Me.valAreaNoM.Size = New System.Drawing.Size(144, 25)
        Me.valAreaNoM.StopChangeEvent = True
        Me.valAreaNoM.TabIndex = 49
        Me.valAreaNoM.Text = "ValueSetControl1"
        Me.valAreaNoM.TextIdent = ""
        Me.valAreaNoM.TransparentBackground = True
        Me.valAreaNoM.UnitNo = -1
        Me.valAreaNoM.Value = 0
        '
        'TabPageJudge
        '
        Me.TabPageJudge.Controls.Add(Me.btnMeasure)
        Me.TabPageJudge.Controls.Add(Me.LabelEx43)
        Me.TabPageJudge.Controls.Add(Me.grpJudge)
        Me.TabPageJudge.Location = New System.Drawing.Point(4, 23)
        Me.TabPageJudge.Name = "TabPageJudge"
        Me.TabPageJudge.Size = New System.Drawing.Size(1016, 701)
        Me.TabPageJudge.TabIndex = 5
        Me.TabPageJudge.Text = "判定条件"
        '
        'btnMeasure
        '
        Me.btnMeasure.BorderColor = System.Drawing.Color.Empty
        Me.btnMeasure.ButtonStyle = FZ_CustomControl.ButtonStyle.STRING
        Me.btnMeasure.DataIdent = "autoMeasure"
        Me.btnMeasure.DataType = FZ_CustomControl.DATATYPE.TRIGGER
        Me.btnMeasure.DropDownMenu = Nothing
        Me.btnMeasure.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMeasure.Icon = Nothing
        Me.btnMeasure.IconDisabled = Nothing
        Me.btnMeasure.ImageDisabled = Nothing
        Me.btnMeasure.ImageEnabledOFF = Nothing
        Me.btnMeasure.ImageEnabledON = Nothing
        Me.btnMeasure.Location = New System.Drawing.Point(264, 12)
        Me.btnMeasure.Name = "btnMeasure"
        Me.btnMeasure.RefreshWindow = Nothing
        Me.btnMeasure.Size = New System.Drawing.Size(78, 21)
        Me.btnMeasure.StopChangeEvent = True
        Me.btnMeasure.TabIndex = 4
        Me.btnMeasure.Text = "計測"
        Me.btnMeasure.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMeasure.TextIdent = "Measure"
        Me.btnMeasure.TransparentBackground = False
        Me.btnMeasure.UnitNo = -1
        '
        'LabelEx43
        '
        Me.LabelEx43.DataIdent = ""
        Me.LabelEx43.DataType = FZ_CustomControl.DATATYPE.MIN_VALUE
        Me.LabelEx43.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx43.Location = New System.Drawing.Point(13, 13)
        Me.LabelEx43.Name = "LabelEx43"
        Me.LabelEx43.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx43.RefreshWindow = Nothing
        Me.LabelEx43.Size = New System.Drawing.Size(245, 22)
        Me.LabelEx43.StopChangeEvent = True
        Me.LabelEx43.TabIndex = 3
        Me.LabelEx43.Text = "この処理項目をテスト計測する"
        Me.LabelEx43.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx43.TextIdent = "MeasureMsg"
        Me.LabelEx43.TransparentBackground = True
        Me.LabelEx43.UnitNo = -1
        '
        'grpJudge
        '
        Me.grpJudge.Controls.Add(Me.LimitBox9)
        Me.grpJudge.Controls.Add(Me.lblLostPoint)
        Me.grpJudge.Controls.Add(Me.LimitBox10)
        Me.grpJudge.Controls.Add(Me.LabelEx41)
        Me.grpJudge.Controls.Add(Me.LimitBox11)
        Me.grpJudge.Controls.Add(Me.lblAngle)
        Me.grpJudge.Controls.Add(Me.LabelEx37)
        Me.grpJudge.Controls.Add(Me.lblDev)
        Me.grpJudge.Controls.Add(Me.LabelEx39)
        Me.grpJudge.Controls.Add(Me.lblShortD)
        Me.grpJudge.Controls.Add(Me.LabelEx33)
        Me.grpJudge.Controls.Add(Me.LimitBox7)
        Me.grpJudge.Controls.Add(Me.lblLongD)
        Me.grpJudge.Controls.Add(Me.LabelEx35)
        Me.grpJudge.Controls.Add(Me.LimitBox8)
        Me.grpJudge.Controls.Add(Me.lblAveY)
        Me.grpJudge.Controls.Add(Me.LabelEx29)
        Me.grpJudge.Controls.Add(Me.LimitBox5)
        Me.grpJudge.Controls.Add(Me.lblAveX)
        Me.grpJudge.Controls.Add(Me.LabelEx31)
        Me.grpJudge.Controls.Add(Me.LimitBox6)
        Me.grpJudge.Controls.Add(Me.lblMinY)
        Me.grpJudge.Controls.Add(Me.LabelEx25)
        Me.grpJudge.Controls.Add(Me.LimitBox3)
        Me.grpJudge.Controls.Add(Me.lblMinX)
        Me.grpJudge.Controls.Add(Me.LabelEx27)
        Me.grpJudge.Controls.Add(Me.LimitBox4)
        Me.grpJudge.Controls.Add(Me.lblMaxY)
        Me.grpJudge.Controls.Add(Me.LabelEx23)
        Me.grpJudge.Controls.Add(Me.LimitBox2)
        Me.grpJudge.Controls.Add(Me.lblMaxX)
        Me.grpJudge.Controls.Add(Me.LabelEx20)
        Me.grpJudge.Controls.Add(Me.LimitBox1)
        Me.grpJudge.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudge.FrameWidth = 2
        Me.grpJudge.Location = New System.Drawing.Point(13, 34)
        Me.grpJudge.Name = "grpJudge"
        Me.grpJudge.Size = New System.Drawing.Size(341, 568)
        Me.grpJudge.TabIndex = 5
        Me.grpJudge.TextIdent = "JudgementPara"
        Me.grpJudge.TitleColor = System.Drawing.Color.Black
        Me.grpJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpJudge.TitleText = "判定条件"
        Me.grpJudge.TransparentBackground = False
        '
        'LimitBox9
        '
        Me.LimitBox9.ArrayMode = FZ_CustomControl.ARRAYSTYLE.COMPONENT_COMMON
        Me.LimitBox9.DataIdent = ""
        Me.LimitBox9.DataIdentLow = "lowerAngle"
        Me.LimitBox9.DataIdentUpp = "upperAngle"
        Me.LimitBox9.DataType = FZ_CustomControl.DATATYPE.POS_WORD
        Me.LimitBox9.DecimalDigits = 0
        Me.LimitBox9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LimitBox9.Location = New System.Drawing.Point(48, 485)
        Me.LimitBox9.LowValue = -180
        Me.LimitBox9.MaxValue = 180
        Me.LimitBox9.MinValue = -180
        Me.LimitBox9.Name = "LimitBox9"
        Me.LimitBox9.RefreshWindow = Nothing
        Me.LimitBox9.Size = New System.Drawing.Size(275, 20)
        Me.LimitBox9.StopChangeEvent = True
        Me.LimitBox9.TabIndex = 27
        Me.LimitBox9.Text = "LimitBox9"
        Me.LimitBox9.TextIdent = ""
        Me.LimitBox9.TransparentBackground = True
        Me.LimitBox9.UnitNo = -1
        Me.LimitBox9.UppValue = 180
        '
        'lblLostPoint
        '
        Me.lblLostPoint.DataIdent = ""
        Me.lblLostPoint.DataType = FZ_CustomControl.DATATYPE.MIN_VALUE
        Me.lblLostPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLostPoint.Location = New System.Drawing.Point(198, 510)
        Me.lblLostPoint.Name = "lblLostPoint"
        Me.lblLostPoint.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLostPoint.RefreshWindow = Nothing
        Me.lblLostPoint.Size = New System.Drawing.Size(120, 17)
        Me.lblLostPoint.StopChangeEvent = True
        Me.lblLostPoint.TabIndex = 32
        Me.lblLostPoint.Text = "0"
        Me.lblLostPoint.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLostPoint.TextIdent = ""
        Me.lblLostPoint.TransparentBackground = True
        Me.lblLostPoint.UnitNo = -1
        '
        'LimitBox10
        '
        Me.LimitBox10.ArrayMode = FZ_CustomControl.ARRAYSTYLE.COMPONENT_COMMON
        Me.LimitBox10.DataIdent = ""
        Me.LimitBox10.DataIdentLow = "lowerDeviation"
        Me.LimitBox10.DataIdentUpp = "upperDeviation"
        Me.LimitBox10.DataType = FZ_CustomControl.DATATYPE.POS_WORD
        Me.LimitBox10.DecimalDigits = 4
        Me.LimitBox10.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LimitBox10.Location = New System.Drawing.Point(48, 436)
        Me.LimitBox10.LowValue = 0
        Me.LimitBox10.MaxValue = 99999.9999
        Me.LimitBox10.MinValue = 0
        Me.LimitBox10.Name = "LimitBox10"
        Me.LimitBox10.RefreshWindow = Nothing
        Me.LimitBox10.Size = New System.Drawing.Size(275, 20)
        Me.LimitBox10.StopChangeEvent = True
        Me.LimitBox10.TabIndex = 24
        Me.LimitBox10.Text = "LimitBox10"
        Me.LimitBox10.TextIdent = ""
        Me.LimitBox10.TransparentBackground = True
        Me.LimitBox10.UnitNo = -1
        Me.LimitBox10.UppValue = 99999.9999
        '
        'LabelEx41
        '
        Me.LabelEx41.DataIdent = ""
        Me.LabelEx41.DataType = FZ_CustomControl.DATATYPE.MIN_VALUE
        Me.LabelEx41.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx41.Location = New System.Drawing.Point(17, 510)
        Me.LabelEx41.Name = "LabelEx41"
        Me.LabelEx41.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx41.RefreshWindow = Nothing
        Me.LabelEx41.Size = New System.Drawing.Size(175, 17)
        Me.LabelEx41.StopChangeEvent = True
        Me.LabelEx41.TabIndex = 31
        Me.LabelEx41.Text = "非検出点数 : "
        Me.LabelEx41.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx41.TextIdent = "LostPoint"
        Me.LabelEx41.TransparentBackground = True
        Me.LabelEx41.UnitNo = -1
        '
        'LimitBox11
        '
        Me.LimitBox11.ArrayMode = FZ_CustomControl.ARRAYSTYLE.COMPONENT_COMMON
        Me.LimitBox11.DataIdent = ""
        Me.LimitBox11.DataIdentLow = "lowerLostPoint"
        Me.LimitBox11.DataIdentUpp = "upperLostPoint"
        Me.LimitBox11.DataType = FZ_CustomControl.DATATYPE.POS_WORD
        Me.LimitBox11.DecimalDigits = 0
        Me.LimitBox11.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LimitBox11.Location = New System.Drawing.Point(48, 533)
        Me.LimitBox11.LowValue = 0
        Me.LimitBox11.MaxValue = 4000
        Me.LimitBox11.MinValue = 0
        Me.LimitBox11.Name = "LimitBox11"
        Me.LimitBox11.RefreshWindow = Nothing
        Me.LimitBox11.Size = New System.Drawing.Size(275, 20)
        Me.LimitBox11.StopChangeEvent = True
        Me.LimitBox11.TabIndex = 30
        Me.LimitBox11.Text = "LimitBox11"
        Me.LimitBox11.TextIdent = ""
        Me.LimitBox11.TransparentBackground = True
        Me.LimitBox11.UnitNo = -1
        Me.LimitBox11.UppValue = 4000
        '
        'lblAngle
        '
        Me.lblAngle.DataIdent = ""
        Me.lblAngle.DataType = FZ_CustomControl.DATATYPE.MIN_VALUE
        Me.lblAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAngle.Location = New System.Drawing.Point(198, 462)
        Me.lblAngle.Name = "lblAngle"
        Me.lblAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngle.RefreshWindow = Nothing
        Me.lblAngle.Size = New System.Drawing.Size(120, 17)
        Me.lblAngle.StopChangeEvent = True
        Me.lblAngle.TabIndex = 29
        Me.lblAngle.Text = "0"
        Me.lblAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAngle.TextIdent = ""
        Me.lblAngle.TransparentBackground = True
        Me.lblAngle.UnitNo = -1
        '
        'LabelEx37
        '
        Me.LabelEx37.DataIdent = ""
        Me.LabelEx37.DataType = FZ_CustomControl.DATATYPE.MIN_VALUE
        Me.LabelEx37.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx37.Location = New System.Drawing.Point(17, 462)
        Me.LabelEx37.Name = "LabelEx37"
        Me.LabelEx37.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx37.RefreshWindow = Nothing
        Me.LabelEx37.Size = New System.Drawing.Size(175, 17)
        Me.LabelEx37.StopChangeEvent = True
        Me.LabelEx37.TabIndex = 28
        Me.LabelEx37.Text = "直線傾き : "
        Me.LabelEx37.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx37.TextIdent = "LineAngle"
        Me.LabelEx37.TransparentBackground = True
        Me.LabelEx37.UnitNo = -1
        '
        'lblDev
        '
        Me.lblDev.DataIdent = ""
        Me.lblDev.DataType = FZ_CustomControl.DATATYPE.MIN_VALUE
        Me.lblDev.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDev.Location = New System.Drawing.Point(198, 413)
        Me.lblDev.Name = "lblDev"
        Me.lblDev.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDev.RefreshWindow = Nothing
        Me.lblDev.Size = New System.Drawing.Size(120, 17)
        Me.lblDev.StopChangeEvent = True
        Me.lblDev.TabIndex = 26
        Me.lblDev.Text = "0"
        Me.lblDev.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDev.TextIdent = ""
        Me.lblDev.TransparentBackground = True
        Me.lblDev.UnitNo = -1
        '
        'LabelEx39
        '
        Me.LabelEx39.DataIdent = ""
        Me.LabelEx39.DataType = FZ_CustomControl.DATATYPE.MIN_VALUE
        Me.LabelEx39.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx39.Location = New System.Drawing.Point(17, 413)
        Me.LabelEx39.Name = "LabelEx39"
        Me.LabelEx39.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx39.RefreshWindow = Nothing
        Me.LabelEx39.Size = New System.Drawing.Size(175, 17)
        Me.LabelEx39.StopChangeEvent = True
        Me.LabelEx39.TabIndex = 25
        Me.LabelEx39.Text = "凹凸偏差 : "
        Me.LabelEx39.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx39.TextIdent = "Deviation"
        Me.LabelEx39.TransparentBackground = True
        Me.LabelEx39.UnitNo = -1
        '
        'lblShortD
        '
        Me.lblShortD.DataIdent = ""
        Me.lblShortD.DataType = FZ_CustomControl.DATATYPE.MIN_VALUE
        Me.lblShortD.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblShortD.Location = New System.Drawing.Point(198, 364)
        Me.lblShortD.Name = "lblShortD"
        Me.lblShortD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblShortD.RefreshWindow = Nothing
        Me.lblShortD.Size = New System.Drawing.Size(120, 17)
        Me.lblShortD.StopChangeEvent = True
        Me.lblShortD.TabIndex = 23
        Me.lblShortD.Text = "0"
        Me.lblShortD.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblShortD.TextIdent = ""
        Me.lblShortD.TransparentBackground = True
        Me.lblShortD.UnitNo = -1
        '
        'LabelEx33
        '
        Me.LabelEx33.DataIdent = ""
        Me.LabelEx33.DataType = FZ_CustomControl.DATATYPE.MIN_VALUE
        Me.LabelEx33.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx33.Location = New System.Drawing.Point(17, 364)
        Me.LabelEx33.Name = "LabelEx33"
        Me.LabelEx33.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx33.RefreshWindow = Nothing
        Me.LabelEx33.Size = New System.Drawing.Size(175, 17)
        Me.LabelEx33.StopChangeEvent = True
        Me.LabelEx33.TabIndex = 22
        Me.LabelEx33.Text = "最大凹距離 : "
        Me.LabelEx33.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx33.TextIdent = "ShortDistanseMax"
        Me.LabelEx33.TransparentBackground = True
        Me.LabelEx33.UnitNo = -1
        '
        'LimitBox7
        '
        Me.LimitBox7.ArrayMode = FZ_CustomControl.ARRAYSTYLE.COMPONENT_COMMON
        Me.LimitBox7.DataIdent = ""
        Me.LimitBox7.DataIdentLow = "lowerMaxBottomDist"
        Me.LimitBox7.DataIdentUpp = "upperMaxBottomDist"
        Me.LimitBox7.DataType = FZ_CustomControl.DATATYPE.POS_WORD
        Me.LimitBox7.DecimalDigits = 4
        Me.LimitBox7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LimitBox7.Location = New System.Drawing.Point(48, 387)
        Me.LimitBox7.LowValue = 0
        Me.LimitBox7.MaxValue = 99999.9999
        Me.LimitBox7.MinValue = 0
        Me.LimitBox7.Name = "LimitBox7"
        Me.LimitBox7.RefreshWindow = Nothing
        Me.LimitBox7.Size = New System.Drawing.Size(275, 20)
        Me.LimitBox7.StopChangeEvent = True
        Me.LimitBox7.TabIndex = 21
        Me.LimitBox7.Text = "LimitBox7"
        Me.LimitBox7.TextIdent = ""
        Me.LimitBox7.TransparentBackground = True
        Me.LimitBox7.UnitNo = -1
        Me.LimitBox7.UppValue = 99999.9999
        '
        'lblLongD
        '
        Me.lblLongD.DataIdent = ""
        Me.lblLongD.DataType = FZ_CustomControl.DATATYPE.MIN_VALUE
        Me.lblLongD.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLongD.Location = New System.Drawing.Point(198, 315)
        Me.lblLongD.Name = "lblLongD"
        Me.lblLongD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLongD.RefreshWindow = Nothing
        Me.lblLongD.Size = New System.Drawing.Size(120, 17)
        Me.lblLongD.StopChangeEvent = True
        Me.lblLongD.TabIndex = 20
        Me.lblLongD.Text = "0"
        Me.lblLongD.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLongD.TextIdent = ""
        Me.lblLongD.TransparentBackground = True
        Me.lblLongD.UnitNo = -1
        '
        'LabelEx35
        '
        Me.LabelEx35.DataIdent = ""
        Me.LabelEx35.DataType = FZ_CustomControl.DATATYPE.MIN_VALUE
        Me.LabelEx35.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx35.Location = New System.Drawing.Point(17, 315)
        Me.LabelEx35.Name = "LabelEx35"
        Me.LabelEx35.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx35.RefreshWindow = Nothing
        Me.LabelEx35.Size = New System.Drawing.Size(175, 17)
        Me.LabelEx35.StopChangeEvent = True
        Me.LabelEx35.TabIndex = 19
        Me.LabelEx35.Text = "最大凸距離 : "
        Me.LabelEx35.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx35.TextIdent = "LongDistanseMax"
        Me.LabelEx35.TransparentBackground = True
        Me.LabelEx35.UnitNo = -1
        '
        'LimitBox8
        '
        Me.LimitBox8.ArrayMode = FZ_CustomControl.ARRAYSTYLE.COMPONENT_COMMON
        Me.LimitBox8.DataIdent = ""
        Me.LimitBox8.DataIdentLow = "lowerMaxPeakDist"
        Me.LimitBox8.DataIdentUpp = "upperMaxPeakDist"
        Me.LimitBox8.DataType = FZ_CustomControl.DATATYPE.POS_WORD
        Me.LimitBox8.DecimalDigits = 4
        Me.LimitBox8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LimitBox8.Location = New System.Drawing.Point(48, 338)
        Me.LimitBox8.LowValue = 0
        Me.LimitBox8.MaxValue = 99999.9999
        Me.LimitBox8.MinValue = 0
        Me.LimitBox8.Name = "LimitBox8"
        Me.LimitBox8.RefreshWindow = Nothing
        Me.LimitBox8.Size = New System.Drawing.Size(275, 20)
        Me.LimitBox8.StopChangeEvent = True
        Me.LimitBox8.TabIndex = 18
        Me.LimitBox8.Text = "LimitBox8"
        Me.LimitBox8.TextIdent = ""
        Me.LimitBox8.TransparentBackground = True
        Me.LimitBox8.UnitNo = -1
        Me.LimitBox8.UppValue = 99999.9999
        '
        'lblAveY
        '
        Me.lblAveY.DataIdent = ""
        Me.lblAveY.DataType = FZ_CustomControl.DATATYPE.MIN_VALUE
        Me.lblAveY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAveY.Location = New System.Drawing.Point(198, 266)
        Me.lblAveY.Name = "lblAveY"
        Me.lblAveY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAveY.RefreshWindow = Nothing
        Me.lblAveY.Size = New System.Drawing.Size(120, 17)
        Me.lblAveY.StopChangeEvent = True
        Me.lblAveY.TabIndex = 17
        Me.lblAveY.Text = "0"
        Me.lblAveY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAveY.TextIdent = ""
        Me.lblAveY.TransparentBackground = True
        Me.lblAveY.UnitNo = -1
        '
        'LabelEx29
        '
        Me.LabelEx29.DataIdent = ""
        Me.LabelEx29.DataType = FZ_CustomControl.DATATYPE.MIN_VALUE
        Me.LabelEx29.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx29.Location = New System.Drawing.Point(17, 266)
        Me.LabelEx29.Name = "LabelEx29"
        Me.LabelEx29.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx29.RefreshWindow = Nothing
        Me.LabelEx29.Size = New System.Drawing.Size(175, 17)
        Me.LabelEx29.StopChangeEvent = True
        Me.LabelEx29.TabIndex = 16
        Me.LabelEx29.Text = "平均エッジ位置Y : "
        Me.LabelEx29.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx29.TextIdent = "AveEdgePosY"
        Me.LabelEx29.TransparentBackground = True
        Me.LabelEx29.UnitNo = -1
        '
        'LimitBox5
        '
        Me.LimitBox5.ArrayMode = FZ_CustomControl.ARRAYSTYLE.COMPONENT_COMMON
        Me.LimitBox5.DataIdent = ""
        Me.LimitBox5.DataIdentLow = "lowerAveEdgePosY"
        Me.LimitBox5.DataIdentUpp = "upperAveEdgePosY"
        Me.LimitBox5.DataType = FZ_CustomControl.DATATYPE.POS_WORD
        Me.LimitBox5.DecimalDigits = 4
        Me.LimitBox5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LimitBox5.Location = New System.Drawing.Point(48, 289)
        Me.LimitBox5.LowValue = -99999.999
        Me.LimitBox5.MaxValue = 99999.9999
        Me.LimitBox5.MinValue = -99999.9999
        Me.LimitBox5.Name = "LimitBox5"
        Me.LimitBox5.RefreshWindow = Nothing
        Me.LimitBox5.Size = New System.Drawing.Size(275, 20)
        Me.LimitBox5.StopChangeEvent = True
        Me.LimitBox5.TabIndex = 15
        Me.LimitBox5.Text = "LimitBox5"
        Me.LimitBox5.TextIdent = ""
        Me.LimitBox5.TransparentBackground = True
        Me.LimitBox5.UnitNo = -1
        Me.LimitBox5.UppValue = 99999.9999
        '
        'lblAveX
        '
        Me.lblAveX.DataIdent = ""
        Me.lblAveX.DataType = FZ_CustomControl.DATATYPE.MIN_VALUE
        Me.lblAveX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblAveX.Location = New System.Drawing.Point(198, 217)
        Me.lblAveX.Name = "lblAveX"
        Me.lblAveX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAveX.RefreshWindow = Nothing
        Me.lblAveX.Size = New System.Drawing.Size(120, 17)
        Me.lblAveX.StopChangeEvent = True
        Me.lblAveX.TabIndex = 14
        Me.lblAveX.Text = "0"
        Me.lblAveX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAveX.TextIdent = ""
        Me.lblAveX.TransparentBackground = True
        Me.lblAveX.UnitNo = -1
        '
        'LabelEx31
        '
        Me.LabelEx31.DataIdent = ""
        Me.LabelEx31.DataType = FZ_CustomControl.DATATYPE.MIN_VALUE
        Me.LabelEx31.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx31.Location = New System.Drawing.Point(17, 217)
        Me.LabelEx31.Name = "LabelEx31"
        Me.LabelEx31.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx31.RefreshWindow = Nothing
        Me.LabelEx31.Size = New System.Drawing.Size(175, 17)
        Me.LabelEx31.StopChangeEvent = True
        Me.LabelEx31.TabIndex = 13
        Me.LabelEx31.Text = "平均エッジ位置X : "
        Me.LabelEx31.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx31.TextIdent = "AveEdgePosX"
        Me.LabelEx31.TransparentBackground = True
        Me.LabelEx31.UnitNo = -1
        '
        'LimitBox6
        '
        Me.LimitBox6.ArrayMode = FZ_CustomControl.ARRAYSTYLE.COMPONENT_COMMON
        Me.LimitBox6.DataIdent = ""
        Me.LimitBox6.DataIdentLow = "lowerAveEdgePosX"
        Me.LimitBox6.DataIdentUpp = "upperAveEdgePosX"
        Me.LimitBox6.DataType = FZ_CustomControl.DATATYPE.POS_WORD
        Me.LimitBox6.DecimalDigits = 4
        Me.LimitBox6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LimitBox6.Location = New System.Drawing.Point(48, 240)
        Me.LimitBox6.LowValue = -99999.999
        Me.LimitBox6.MaxValue = 99999.9999
        Me.LimitBox6.MinValue = -99999.9999
        Me.LimitBox6.Name = "LimitBox6"
        Me.LimitBox6.RefreshWindow = Nothing
        Me.LimitBox6.Size = New System.Drawing.Size(275, 20)
        Me.LimitBox6.StopChangeEvent = True
        Me.LimitBox6.TabIndex = 12
        Me.LimitBox6.Text = "LimitBox6"
        Me.LimitBox6.TextIdent = ""
        Me.LimitBox6.TransparentBackground = True
        Me.LimitBox6.UnitNo = -1
        Me.LimitBox6.UppValue = 99999.9999
        '
        'lblMinY
        '
        Me.lblMinY.DataIdent = ""
        Me.lblMinY.DataType = FZ_CustomControl.DATATYPE.MIN_VALUE
        Me.lblMinY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMinY.Location = New System.Drawing.Point(198, 168)
        Me.lblMinY.Name = "lblMinY"
        Me.lblMinY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMinY.RefreshWindow = Nothing
        Me.lblMinY.Size = New System.Drawing.Size(120, 17)
        Me.lblMinY.StopChangeEvent = True
        Me.lblMinY.TabIndex = 11
        Me.lblMinY.Text = "0"
        Me.lblMinY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMinY.TextIdent = ""
        Me.lblMinY.TransparentBackground = True
        Me.lblMinY.UnitNo = -1
        '
        'LabelEx25
        '
        Me.LabelEx25.DataIdent = ""
        Me.LabelEx25.DataType = FZ_CustomControl.DATATYPE.MIN_VALUE
        Me.LabelEx25.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx25.Location = New System.Drawing.Point(17, 168)
        Me.LabelEx25.Name = "LabelEx25"
        Me.LabelEx25.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx25.RefreshWindow = Nothing
        Me.LabelEx25.Size = New System.Drawing.Size(175, 17)
        Me.LabelEx25.StopChangeEvent = True
        Me.LabelEx25.TabIndex = 10
        Me.LabelEx25.Text = "最小エッジ位置Y : "
        Me.LabelEx25.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx25.TextIdent = "MinEdgePosY"
        Me.LabelEx25.TransparentBackground = True
        Me.LabelEx25.UnitNo = -1
        '
        'LimitBox3
        '
        Me.LimitBox3.ArrayMode = FZ_CustomControl.ARRAYSTYLE.COMPONENT_COMMON
        Me.LimitBox3.DataIdent = ""
        Me.LimitBox3.DataIdentLow = "lowerBottomY"
        Me.LimitBox3.DataIdentUpp = "upperBottomY"
        Me.LimitBox3.DataType = FZ_CustomControl.DATATYPE.POS_WORD
        Me.LimitBox3.DecimalDigits = 4
        Me.LimitBox3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LimitBox3.Location = New System.Drawing.Point(48, 191)
        Me.LimitBox3.LowValue = -99999.999
        Me.LimitBox3.MaxValue = 99999.9999
        Me.LimitBox3.MinValue = -99999.9999
        Me.LimitBox3.Name = "LimitBox3"
        Me.LimitBox3.RefreshWindow = Nothing
        Me.LimitBox3.Size = New System.Drawing.Size(275, 20)
        Me.LimitBox3.StopChangeEvent = True
        Me.LimitBox3.TabIndex = 9
        Me.LimitBox3.Text = "LimitBox3"
        Me.LimitBox3.TextIdent = ""
        Me.LimitBox3.TransparentBackground = True
        Me.LimitBox3.UnitNo = -1
        Me.LimitBox3.UppValue = 99999.9999
        '
        'lblMinX
        '
        Me.lblMinX.DataIdent = ""
        Me.lblMinX.DataType = FZ_CustomControl.DATATYPE.MIN_VALUE
        Me.lblMinX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMinX.Location = New System.Drawing.Point(198, 119)
        Me.lblMinX.Name = "lblMinX"
        Me.lblMinX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMinX.RefreshWindow = Nothing
        Me.lblMinX.Size = New System.Drawing.Size(120, 17)
        Me.lblMinX.StopChangeEvent = True
        Me.lblMinX.TabIndex = 8
        Me.lblMinX.Text = "0"
        Me.lblMinX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMinX.TextIdent = ""
        Me.lblMinX.TransparentBackground = True
        Me.lblMinX.UnitNo = -1
        '
        'LabelEx27
        '
        Me.LabelEx27.DataIdent = ""
        Me.LabelEx27.DataType = FZ_CustomControl.DATATYPE.MIN_VALUE
        Me.LabelEx27.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx27.Location = New System.Drawing.Point(17, 119)
        Me.LabelEx27.Name = "LabelEx27"
        Me.LabelEx27.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx27.RefreshWindow = Nothing
        Me.LabelEx27.Size = New System.Drawing.Size(175, 17)
        Me.LabelEx27.StopChangeEvent = True
        Me.LabelEx27.TabIndex = 7
        Me.LabelEx27.Text = "最小エッジ位置X : "
        Me.LabelEx27.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx27.TextIdent = "MinEdgePosX"
        Me.LabelEx27.TransparentBackground = True
        Me.LabelEx27.UnitNo = -1
        '
        'LimitBox4
        '
        Me.LimitBox4.ArrayMode = FZ_CustomControl.ARRAYSTYLE.COMPONENT_COMMON
        Me.LimitBox4.DataIdent = ""
        Me.LimitBox4.DataIdentLow = "lowerBottomX"
        Me.LimitBox4.DataIdentUpp = "upperBottomX"
        Me.LimitBox4.DataType = FZ_CustomControl.DATATYPE.POS_WORD
        Me.LimitBox4.DecimalDigits = 4
        Me.LimitBox4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LimitBox4.Location = New System.Drawing.Point(48, 142)
        Me.LimitBox4.LowValue = -99999.999
        Me.LimitBox4.MaxValue = 99999.9999
        Me.LimitBox4.MinValue = -99999.9999
        Me.LimitBox4.Name = "LimitBox4"
        Me.LimitBox4.RefreshWindow = Nothing
        Me.LimitBox4.Size = New System.Drawing.Size(275, 20)
        Me.LimitBox4.StopChangeEvent = True
        Me.LimitBox4.TabIndex = 6
        Me.LimitBox4.Text = "LimitBox4"
        Me.LimitBox4.TextIdent = ""
        Me.LimitBox4.TransparentBackground = True
        Me.LimitBox4.UnitNo = -1
        Me.LimitBox4.UppValue = 99999.9999
        '
        'lblMaxY
        '
        Me.lblMaxY.DataIdent = ""
        Me.lblMaxY.DataType = FZ_CustomControl.DATATYPE.MIN_VALUE
        Me.lblMaxY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMaxY.Location = New System.Drawing.Point(198, 70)
        Me.lblMaxY.Name = "lblMaxY"
        Me.lblMaxY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMaxY.RefreshWindow = Nothing
        Me.lblMaxY.Size = New System.Drawing.Size(120, 17)
        Me.lblMaxY.StopChangeEvent = True
        Me.lblMaxY.TabIndex = 5
        Me.lblMaxY.Text = "0"
        Me.lblMaxY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMaxY.TextIdent = ""
        Me.lblMaxY.TransparentBackground = True
        Me.lblMaxY.UnitNo = -1
        '
        'LabelEx23
        '
        Me.LabelEx23.DataIdent = ""
        Me.LabelEx23.DataType = FZ_CustomControl.DATATYPE.MIN_VALUE
        Me.LabelEx23.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx23.Location = New System.Drawing.Point(17, 70)
        Me.LabelEx23.Name = "LabelEx23"
        Me.LabelEx23.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx23.RefreshWindow = Nothing
        Me.LabelEx23.Size = New System.Drawing.Size(175, 17)
        Me.LabelEx23.StopChangeEvent = True
        Me.LabelEx23.TabIndex = 4
        Me.LabelEx23.Text = "最大エッジ位置Y : "
        Me.LabelEx23.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx23.TextIdent = "MaxEdgePosY"
        Me.LabelEx23.TransparentBackground = True
        Me.LabelEx23.UnitNo = -1
        '
        'LimitBox2
        '
        Me.LimitBox2.ArrayMode = FZ_CustomControl.ARRAYSTYLE.COMPONENT_COMMON
        Me.LimitBox2.DataIdent = ""
        Me.LimitBox2.DataIdentLow = "lowerPeakY"
        Me.LimitBox2.DataIdentUpp = "upperPeakY"
        Me.LimitBox2.DataType = FZ_CustomControl.DATATYPE.POS_WORD
        Me.LimitBox2.DecimalDigits = 4
        Me.LimitBox2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LimitBox2.Location = New System.Drawing.Point(48, 93)
        Me.LimitBox2.LowValue = -99999.999
        Me.LimitBox2.MaxValue = 99999.9999
        Me.LimitBox2.MinValue = -99999.9999
        Me.LimitBox2.Name = "LimitBox2"
        Me.LimitBox2.RefreshWindow = Nothing
        Me.LimitBox2.Size = New System.Drawing.Size(275, 20)
        Me.LimitBox2.StopChangeEvent = True
        Me.LimitBox2.TabIndex = 3
        Me.LimitBox2.Text = "LimitBox2"
        Me.LimitBox2.TextIdent = ""
        Me.LimitBox2.TransparentBackground = True
        Me.LimitBox2.UnitNo = -1
        Me.LimitBox2.UppValue = 99999.9999
        '
        'lblMaxX
        '
        Me.lblMaxX.DataIdent = ""
        Me.lblMaxX.DataType = FZ_CustomControl.DATATYPE.MIN_VALUE
        Me.lblMaxX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMaxX.Location = New System.Drawing.Point(198, 21)
        Me.lblMaxX.Name = "lblMaxX"
        Me.lblMaxX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMaxX.RefreshWindow = Nothing
        Me.lblMaxX.Size = New System.Drawing.Size(120, 17)
        Me.lblMaxX.StopChangeEvent = True
        Me.lblMaxX.TabIndex = 2
        Me.lblMaxX.Text = "0"
        Me.lblMaxX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMaxX.TextIdent = ""
        Me.lblMaxX.TransparentBackground = True
        Me.lblMaxX.UnitNo = -1
        '
        'LabelEx20
        '
        Me.LabelEx20.DataIdent = ""
        Me.LabelEx20.DataType = FZ_CustomControl.DATATYPE.MIN_VALUE
        Me.LabelEx20.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx20.Location = New System.Drawing.Point(17, 21)
        Me.LabelEx20.Name = "LabelEx20"
        Me.LabelEx20.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx20.RefreshWindow = Nothing
        Me.LabelEx20.Size = New System.Drawing.Size(175, 17)
        Me.LabelEx20.StopChangeEvent = True
        Me.LabelEx20.TabIndex = 1
        Me.LabelEx20.Text = "最大エッジ位置X : "
        Me.LabelEx20.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx20.TextIdent = "MaxEdgePosX"
        Me.LabelEx20.TransparentBackground = True
        Me.LabelEx20.UnitNo = -1
        '
        'LimitBox1
        '
        Me.LimitBox1.ArrayMode = FZ_CustomControl.ARRAYSTYLE.COMPONENT_COMMON
        Me.LimitBox1.DataIdent = ""
        Me.LimitBox1.DataIdentLow = "lowerPeakX"
        Me.LimitBox1.DataIdentUpp = "upperPeakX"
        Me.LimitBox1.DataType = FZ_CustomControl.DATATYPE.POS_WORD
        Me.LimitBox1.DecimalDigits = 4
        Me.LimitBox1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LimitBox1.Location = New System.Drawing.Point(48, 44)
        Me.LimitBox1.LowValue = -99999.999
        Me.LimitBox1.MaxValue = 99999.9999
        Me.LimitBox1.MinValue = -99999.9999
        Me.LimitBox1.Name = "LimitBox1"
        Me.LimitBox1.RefreshWindow = Nothing
        Me.LimitBox1.Size = New System.Drawing.Size(275, 20)
        Me.LimitBox1.StopChangeEvent = True
        Me.LimitBox1.TabIndex = 0
        Me.LimitBox1.Text = "LimitBox1"
        Me.LimitBox1.TextIdent = ""
        Me.LimitBox1.TransparentBackground = True
        Me.LimitBox1.UnitNo = -1
        Me.LimitBox1.UppValue = 99999.9999
        '
        'TabPageOutput
        '
        Me.TabPageOutput.Controls.Add(Me.coorsetOutput)
        Me.TabPageOutput.Controls.Add(Me.grpTotalJudge)
        Me.TabPageOutput.Location = New System.Drawing.Point(4, 23)
        Me.TabPageOutput.Name = "TabPageOutput"
        Me.TabPageOutput.Size = New System.Drawing.Size(1016, 701)
        Me.TabPageOutput.TabIndex = 6
        Me.TabPageOutput.Text = "出力パラメータ"
        '
        'coorsetOutput
        '
        Me.coorsetOutput.CalibrationMode = Polar.Pl_CalibrationSource.PL_DATA
        Me.coorsetOutput.CalibrationModeSupport = False
        Me.coorsetOutput.CoordinateData = 0
        Me.coorsetOutput.DataIdent = ""
        Me.coorsetOutput.DataIdentCalibrationMode = "calibration"
    End Sub

#End Region

End Class
