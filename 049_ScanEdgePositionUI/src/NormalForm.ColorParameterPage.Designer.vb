Option Strict Off
Option Explicit On

Imports System.Runtime.InteropServices
Imports ProcItemForm
Imports ProcItemForm.CmnData
Imports ProcItemForm.VIRTUALCAM
Imports ProcItemForm.ProcItemForm

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart2()
        '
        'lblY
        '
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
        Me.lblX.DataType = FZ_CustomControl.DATATYPE.NO_CONNECT
        Me.lblX.Font = New _
          System.Drawing.Font("ＭＳ ゴシック", 10.0!)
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
        Me.grpRefUnit.Location = New System.Drawing.Point(13, 81)
        Me.grpRefUnit.Name = "grpRefUnit"
        Me.grpRefUnit.Size = New System.Drawing.Size(341, 62)
        Me.grpRefUnit.TabIndex = 2
        Me.grpRefUnit.TextIdent = "RefUnit"
        Me.grpRefUnit.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpRefUnit.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpRefUnit.TitleText = "参照ユニット"
        Me.grpRefUnit.TransparentBackground = False
        '
        'ucbRefUnit
        '
        Me.ucbRefUnit.DataIdent = "refUnitNo"
        Me.ucbRefUnit.DataType = FZ_CustomControl.DATATYPE.NUMERIC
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
        'btnSetStdPos
        '
        Me.btnSetStdPos.BorderColor = System.Drawing.Color.Empty
        Me.btnSetStdPos.ButtonStyle = FZ_CustomControl.ButtonStyle.Excerpt
        Me.btnSetStdPos.DataIdent = "measureReference"
        Me.btnSetStdPos.DataType = FZ_CustomControl.DATATYPE.BUTTON
        Me.btnSetStdPos.DropDownMenu = Nothing
        Me.btnSetStdPos.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnSetStdPos.Icon = Nothing
        Me.btnSetStdPos.IconDisabled = Nothing
        Me.btnSetStdPos.ImageDisabled = Nothing
        Me.btnSetStdPos.ImageEnabledOFF = Nothing
        Me.btnSetStdPos.ImageEnabledON = Nothing
        Me.btnSetStdPos.Location = New System.Drawing.Point(241, 239)
        Me.btnSetStdPos.Name = "btnSetStdPos"
        Me.btnSetStdPos.RefreshWindow = Nothing
        Me.btnSetStdPos.Size = New System.Drawing.Size(94, 24)
        Me.btnSetStdPos.StopChangeEvent = True
        Me.btnSetStdPos.TabIndex = 10
        Me.btnSetStdPos.Text = "基準座標計測"
        Me.btnSetStdPos.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSetStdPos.TextIdent = "MeasRefPosition"
        Me.btnSetStdPos.TransparentBackground = False
        Me.btnSetStdPos.UnitNo = -1
        '
        'grpStandard
        '
        Me.grpStandard.Controls.Add(Me.StandardSet1)
        Me.grpStandard.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpStandard.FrameWidth = 2
        Me.grpStandard.Location = New System.Drawing.Point(13, 81)
        Me.grpStandard.Name = "grpStandard"
        Me.grpStandard.Size = New System.Drawing.Size(341, 138)
        Me.grpStandard.TabIndex = 11
        Me.grpStandard.TextIdent = "ReferensePosision"
        Me.grpStandard.TitleColor = System.Drawing.Color.Black
        Me.grpStandard.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpStandard.TitleText = "基準座標"
        Me.grpStandard.TransparentBackground = False
        '
        'StandardSet1
        '
        Me.StandardSet1.DataIdent = ""
        Me.StandardSet1.DataIdentPosX = "referencePosX"
        Me.StandardSet1.DataIdentPosY = "referencePosY"
        Me.StandardSet1.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.StandardSet1.DecimalDigits = 4
        Me.StandardSet1.ImageWindow = Me.imgMain
        Me.StandardSet1.Interval = SMAX
        Me.StandardSet1.Location = New System.Drawing.Point(17, 24)
        Me.StandardSet1.MaxX = 99999.9999
        Me.StandardSet1.MaxY = 99999.9999
        Me.StandardSet1.MinX = 0
        Me.StandardSet1.MinY = 0
        Me.StandardSet1.Name = "StandardSet1"
        Me.StandardSet1.Position = New System.Drawing.Point(0, 0)
        Me.StandardSet1.PositionX = 0
        Me.StandardSet1.PositionY = 0
        Me.StandardSet1.PushChange = 1
        Me.StandardSet1.PushMargin = 500
        Me.StandardSet1.RefreshWindow = Nothing
        Me.StandardSet1.Size = New System.Drawing.Size(307, 90)
        Me.StandardSet1.StopChangeEvent = True
        Me.StandardSet1.TabIndex = 0
        Me.StandardSet1.Text = "StandardSet1"
        Me.StandardSet1.TextIdent = ""
        Me.StandardSet1.TransparentBackground = True
        Me.StandardSet1.UnitNo = -1
        '
        'TabPageParaC
        '
        Me.TabPageParaC.Controls.Add(Me.grpNoiseCancel)
        Me.TabPageParaC.Controls.Add(Me.grpDispArea)
        Me.TabPageParaC.Controls.Add(Me.grpNoise)
        Me.TabPageParaC.Controls.Add(Me.grpParameter)
        Me.TabPageParaC.Location = New System.Drawing.Point(4, 23)
        Me.TabPageParaC.Name = "TabPageParaC"
        Me.TabPageParaC.Size = New System.Drawing.Size(1016, 701)
        Me.TabPageParaC.TabIndex = 3
        Me.TabPageParaC.Tag = "COLOR"
        Me.TabPageParaC.Text = "計測パラメータ(カラー）"
        '
        'grpNoiseCancel
        '
        Me.grpNoiseCancel.Controls.Add(Me.chkCompMode)
        Me.grpNoiseCancel.Controls.Add(Me.lblNoiseCancel)
        Me.grpNoiseCancel.Controls.Add(Me.valBrusacInlierDist)
        Me.grpNoiseCancel.Controls.Add(Me.valFncRata)
        Me.grpNoiseCancel.Controls.Add(Me.lblBrusacInlierDist)
        Me.grpNoiseCancel.Controls.Add(Me.lblFncRata)
        Me.grpNoiseCancel.Controls.Add(Me.rdoFNC)
        Me.grpNoiseCancel.Controls.Add(Me.rdoDoNot)
        Me.grpNoiseCancel.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpNoiseCancel.FrameWidth = 2
        Me.grpNoiseCancel.Location = New System.Drawing.Point(13, 495)
        Me.grpNoiseCancel.Name = "grpNoiseCancel"
        Me.grpNoiseCancel.Size = New System.Drawing.Size(341, 116)
        Me.grpNoiseCancel.TabIndex = 0
        Me.grpNoiseCancel.TextIdent = "approximateLine"
        Me.grpNoiseCancel.TitleColor = System.Drawing.Color.Black
        Me.grpNoiseCancel.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpNoiseCancel.TitleText = "近似直線作成時ノイズ除去"
        Me.grpNoiseCancel.TransparentBackground = False
        '
        'chkCompMode
        '
        Me.chkCompMode.DataIdent = "compMode"
        Me.chkCompMode.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.chkCompMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkCompMode.Location = New System.Drawing.Point(72, 45)
        Me.chkCompMode.Name = "chkCompMode"
        Me.chkCompMode.RefreshWindow = Me.imgMain
        Me.chkCompMode.Size = New System.Drawing.Size(266, 23)
        Me.chkCompMode.TabIndex = 52
        Me.chkCompMode.Text = "互換性モード(Ver5.73以前)"
        Me.chkCompMode.TextIdent = "CompMode"
        Me.chkCompMode.UnitNo = -1
        Me.chkCompMode.ValueOff = 0
        Me.chkCompMode.ValueOn = 1
        '
        'lblNoiseCancel
        '
        Me.lblNoiseCancel.DataIdent = ""
        Me.lblNoiseCancel.DataType = FZ_CustomControl.DATATYPE.NO_CONNECT
        Me.lblNoiseCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblNoiseCancel.Location = New System.Drawing.Point(5, 23)
        Me.lblNoiseCancel.Name = "lblNoiseCancel"
        Me.lblNoiseCancel.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblNoiseCancel.RefreshWindow = Nothing
        Me.lblNoiseCancel.Size = New System.Drawing.Size(136, 15)
        Me.lblNoiseCancel.StopChangeEvent = True
        Me.lblNoiseCancel.TabIndex = 51
        Me.lblNoiseCancel.Text = "ノイズ点除去 :"
        Me.lblNoiseCancel.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblNoiseCancel.TextIdent = "NoiseCancel"
        Me.lblNoiseCancel.TransparentBackground = True
        Me.lblNoiseCancel.UnitNo = -1
        '
        'valBrusacInlierDist
        '
        Me.valBrusacInlierDist.AdjustMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_ALL
        Me.valBrusacInlierDist.DataIdent = "inlierDist"
        Me.valBrusacInlierDist.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.valBrusacInlierDist.DecimalDigits = 0
        Me.valBrusacInlierDist.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.valBrusacInlierDist.Interval = 10000
        Me.valBrusacInlierDist.Location = New System.Drawing.Point(147, 74)
        Me.valBrusacInlierDist.MaxValue = 10000
        Me.valBrusacInlierDist.MinValue = 0
        Me.valBrusacInlierDist.Name = "valBrusacInlierDist"
        Me.valBrusacInlierDist.PushChange = 1
        Me.valBrusacInlierDist.PushMargin = 50000
        Me.valBrusacInlierDist.RefreshWindow = Nothing
        Me.valBrusacInlierDist.Size = New System.Drawing.Size(147, 25)
        Me.valBrusacInlierDist.StopChangeEvent = True
        Me.valBrusacInlierDist.TabIndex = 42
        Me.valBrusacInlierDist.Text = "ValueSetControl1"
        Me.valBrusacInlierDist.TextIdent = ""
        Me.valBrusacInlierDist.TransparentBackground = True
        Me.valBrusacInlierDist.UnitNo = -1
        Me.valBrusacInlierDist.Value = 50.0!
        '
        'valFncRata
        '
        Me.valFncRata.AdjustMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_ALL
        Me.valFncRata.DataIdent = "fncRate"
        Me.valFncRata.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.valFncRata.DecimalDigits = 0
        Me.valFncRata.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.valFncRata.Interval = SMAX
        Me.valFncRata.Location = New System.Drawing.Point(147, 74)
        Me.valFncRata.MaxValue = 100
        Me.valFncRata.MinValue = 0
        Me.valFncRata.Name = "valFncRata"
        Me.valFncRata.PushChange = 1
        Me.valFncRata.PushMargin = 500
        Me.valFncRata.RefreshWindow = Nothing
        Me.valFncRata.Size = New System.Drawing.Size(147, 25)
        Me.valFncRata.StopChangeEvent = True
        Me.valFncRata.TabIndex = 42
        Me.valFncRata.Text = "ValueSetControl1"
        Me.valFncRata.TextIdent = ""
        Me.valFncRata.TransparentBackground = True
        Me.valFncRata.UnitNo = -1
        Me.valFncRata.Value = 50.0!
        '
        'lblBrusacInlierDist
        '
        Me.lblBrusacInlierDist.DataIdent = ""
        Me.lblBrusacInlierDist.DataType = FZ_CustomControl.DATATYPE.NO_CONNECT
        Me.lblBrusacInlierDist.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblBrusacInlierDist.Location = New System.Drawing.Point(17, 78)
        Me.lblBrusacInlierDist.Name = "lblBrusacInlierDist"
        Me.lblBrusacInlierDist.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBrusacInlierDist.RefreshWindow = Nothing
        Me.lblBrusacInlierDist.Size = New System.Drawing.Size(132, 21)
        Me.lblBrusacInlierDist.StopChangeEvent = True
        Me.lblBrusacInlierDist.TabIndex = 40
        Me.lblBrusacInlierDist.Text = "判定距離(pix) ："
        Me.lblBrusacInlierDist.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBrusacInlierDist.TextIdent = "BscDist"
        Me.lblBrusacInlierDist.TransparentBackground = True
        Me.lblBrusacInlierDist.UnitNo = -1
        '
        'lblFncRata
        '
        Me.lblFncRata.DataIdent = ""
        Me.lblFncRata.DataType = FZ_CustomControl.DATATYPE.NO_CONNECT
        Me.lblFncRata.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFncRata.Location = New System.Drawing.Point(20, 78)
        Me.lblFncRata.Name = "lblFncRata"
        Me.lblFncRata.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFncRata.RefreshWindow = Nothing
        Me.lblFncRata.Size = New System.Drawing.Size(123, 21)
        Me.lblFncRata.StopChangeEvent = True
        Me.lblFncRata.TabIndex = 40
        Me.lblFncRata.Text = "抽出率："
        Me.lblFncRata.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFncRata.TextIdent = "Rate"
        Me.lblFncRata.TransparentBackground = True
        Me.lblFncRata.UnitNo = -1
        '
        'rdoFNC
        '
        Me.rdoFNC.Checked = True
        Me.rdoFNC.DataIdent = "noisePointCut"
        Me.rdoFNC.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.rdoFNC.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoFNC.Location = New System.Drawing.Point(237, 18)
        Me.rdoFNC.Name = "rdoFNC"
        Me.rdoFNC.RefreshWindow = Nothing
        Me.rdoFNC.Size = New System.Drawing.Size(90, 25)
        Me.rdoFNC.TabIndex = 21
        Me.rdoFNC.Text = "する"
        Me.rdoFNC.TextIdent = "Fnc"
        Me.rdoFNC.TransparentBackground = True
        Me.rdoFNC.UnitNo = -1
        Me.rdoFNC.Value = 1
        '
        'rdoDoNot
        '
        Me.rdoDoNot.Checked = True
        Me.rdoDoNot.DataIdent = "noisePointCut"
        Me.rdoDoNot.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.rdoDoNot.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDoNot.Location = New System.Drawing.Point(143, 18)
        Me.rdoDoNot.Name = "rdoDoNot"
        Me.rdoDoNot.RefreshWindow = Nothing
        Me.rdoDoNot.Size = New System.Drawing.Size(90, 25)
        Me.rdoDoNot.TabIndex = 20
        Me.rdoDoNot.Text = "しない"
        Me.rdoDoNot.TextIdent = "NoiseCancleNot"
        Me.rdoDoNot.TransparentBackground = True
        Me.rdoDoNot.UnitNo = -1
        Me.rdoDoNot.Value = 0
        '
        'grpDispArea
        '
        Me.grpDispArea.Controls.Add(Me.chkAreaEnabledC)
        Me.grpDispArea.Controls.Add(Me.LabelEx18)
        Me.grpDispArea.Controls.Add(Me.valAreaNoC)
        Me.grpDispArea.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispArea.FrameWidth = 2
        Me.grpDispArea.Location = New System.Drawing.Point(13, 5)
        Me.grpDispArea.Name = "grpDispArea"
        Me.grpDispArea.Size = New System.Drawing.Size(341, 75)
        Me.grpDispArea.TabIndex = 1
        Me.grpDispArea.TextIdent = "DisplayArea"
        Me.grpDispArea.TitleColor = System.Drawing.Color.Black
        Me.grpDispArea.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDispArea.TitleText = "表示領域"
        Me.grpDispArea.TransparentBackground = False
        '
        'chkAreaEnabledC
        '
        Me.chkAreaEnabledC.DataIdent = "area_enabled0000"
        Me.chkAreaEnabledC.DataType = FZ_CustomControl.DATATYPE.BUTTON
        Me.chkAreaEnabledC.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkAreaEnabledC.Location = New System.Drawing.Point(184, 49)
        Me.chkAreaEnabledC.Name = "chkAreaEnabledC"
        Me.chkAreaEnabledC.RefreshWindow = Nothing
        Me.chkAreaEnabledC.Size = New System.Drawing.Size(145, 20)
        Me.chkAreaEnabledC.TabIndex = 51
        Me.chkAreaEnabledC.Text = "計測有効"
        Me.chkAreaEnabledC.TextIdent = "ENABLED"
        Me.chkAreaEnabledC.UnitNo = -1
        Me.chkAreaEnabledC.ValueOff = 0
        Me.chkAreaEnabledC.ValueOn = 1
        '
        'LabelEx18
        '
        Me.LabelEx18.DataIdent = ""
        Me.LabelEx18.DataType = FZ_CustomControl.DATATYPE.NO_CONNECT
        Me.LabelEx18.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx18.Location = New System.Drawing.Point(11, 24)
        Me.LabelEx18.Name = "LabelEx18"
        Me.LabelEx18.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx18.RefreshWindow = Nothing
        Me.LabelEx18.Size = New System.Drawing.Size(164, 21)
        Me.LabelEx18.StopChangeEvent = True
        Me.LabelEx18.TabIndex = 49
        Me.LabelEx18.Text = "エッジ計測番号 : "
        Me.LabelEx18.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx18.TextIdent = "DisplayAreaNo"
        Me.LabelEx18.TransparentBackground = True
        Me.LabelEx18.UnitNo = -1
        '
        'valAreaNoC
        '
        Me.valAreaNoC.AdjustMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_ALL
        Me.valAreaNoC.DataIdent = "displayRegion"
        Me.valAreaNoC.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.valAreaNoC.DecimalDigits = 0
        Me.valAreaNoC.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.valAreaNoC.Interval = SMAX
        Me.valAreaNoC.Location = New System.Drawing.Point(184, 20)
        Me.valAreaNoC.MaxValue = 3999
        Me.valAreaNoC.MinValue = 0
        Me.valAreaNoC.Name = "valAreaNoC"
        Me.valAreaNoC.PushChange = 1
        Me.valAreaNoC.PushMargin = 500
        Me.valAreaNoC.RefreshWindow = Me.imgMain
        Me.valAreaNoC.Size = New System.Drawing.Size(144, 25)
        Me.valAreaNoC.StopChangeEvent = True
        Me.valAreaNoC.TabIndex = 49
        Me.valAreaNoC.Text = "ValueSetControl1"
        Me.valAreaNoC.TextIdent = ""
        Me.valAreaNoC.TransparentBackground = True
        Me.valAreaNoC.UnitNo = -1
        Me.valAreaNoC.Value = 0.0!
        '
        'grpNoise
        '
        Me.grpNoise.Controls.Add(Me.LabelEx16)
        Me.grpNoise.Controls.Add(Me.LabelEx2)
        Me.grpNoise.Controls.Add(Me.SliderSet1)
        Me.grpNoise.Controls.Add(Me.PictureBox2)
        Me.grpNoise.Controls.Add(Me.LabelEx4)
        Me.grpNoise.Controls.Add(Me.sldNoiseLevel)
        Me.grpNoise.Controls.Add(Me.valNoiseWidth)
        Me.grpNoise.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpNoise.FrameWidth = 2
        Me.grpNoise.Location = New System.Drawing.Point(13, 347)
        Me.grpNoise.Name = "grpNoise"
        Me.grpNoise.Size = New System.Drawing.Size(341, 148)
        Me.grpNoise.TabIndex = 2
        Me.grpNoise.TextIdent = "Noiseremoval"
        Me.grpNoise.TitleColor = System.Drawing.Color.Black
        Me.grpNoise.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpNoise.TitleText = "ノイズ除去"
        Me.grpNoise.TransparentBackground = False
        '
        'LabelEx16
        '
        Me.LabelEx16.DataIdent = ""
        Me.LabelEx16.DataType = FZ_CustomControl.DATATYPE.NO_CONNECT
        Me.LabelEx16.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx16.Location = New System.Drawing.Point(5, 102)
        Me.LabelEx16.Name = "LabelEx16"
        Me.LabelEx16.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx16.RefreshWindow = Nothing
        Me.LabelEx16.Size = New System.Drawing.Size(104, 16)
        Me.LabelEx16.StopChangeEvent = True
        Me.LabelEx16.TabIndex = 4
        Me.LabelEx16.Text = "ファルタ強度 : "
        Me.LabelEx16.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx16.TextIdent = "FilterStrength"
        Me.LabelEx16.TransparentBackground = True
        Me.LabelEx16.UnitNo = -1
        '
        'LabelEx2
        '
        Me.LabelEx2.DataIdent = ""
        Me.LabelEx2.DataType = FZ_CustomControl.DATATYPE.NO_CONNECT
        Me.LabelEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx2.Location = New System.Drawing.Point(5, 26)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx2.RefreshWindow = Nothing
        Me.LabelEx2.Size = New System.Drawing.Size(104, 16)
        Me.LabelEx2.StopChangeEvent = True
        Me.LabelEx2.TabIndex = 4
        Me.LabelEx2.Text = "ノイズ閾値 : "
        Me.LabelEx2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx2.TextIdent = "NoiseLevel"
        Me.LabelEx2.TransparentBackground = True
        Me.LabelEx2.UnitNo = -1
        '
        'SliderSet1
        '
        Me.SliderSet1.DataIdent = "filterStrength"
        Me.SliderSet1.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.SliderSet1.DecimalDigits = 0
        Me.SliderSet1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.SliderSet1.Interval = SMAX
        Me.SliderSet1.LargeChange = 10
        Me.SliderSet1.Location = New System.Drawing.Point(16, 98)
        Me.SliderSet1.MaxValue = 100
        Me.SliderSet1.Measurement = 0
        Me.SliderSet1.MinValue = 0
        Me.SliderSet1.Name = "SliderSet1"
        Me.SliderSet1.PushMargin = 500
        Me.SliderSet1.RefreshWindow = Me.imgMain
        Me.SliderSet1.Size = New System.Drawing.Size(312, 45)
        Me.SliderSet1.SliderStyle = FZ_CustomControl.ARRAYSTYLE.ARRAY_ALL
        Me.SliderSet1.SmallChange = 1
        Me.SliderSet1.StopChangeEvent = True
        Me.SliderSet1.TabIndex = 46
        Me.SliderSet1.TabStop = False
        Me.SliderSet1.Text = "SliderSet3"
        Me.SliderSet1.TextIdent = ""
        Me.SliderSet1.TickFrequency = 20
        Me.SliderSet1.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.SliderSet1.Title = ""
        Me.SliderSet1.TrackBarOnly = False
        Me.SliderSet1.TransparentBackground = True
        Me.SliderSet1.UnitNo = -1
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PictureBox2.Location = New System.Drawing.Point(20, 51)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(57, 4)
        Me.PictureBox2.TabIndex = 47
        Me.PictureBox2.TabStop = False
        '
        'LabelEx4
        '
        Me.LabelEx4.DataIdent = ""
        Me.LabelEx4.DataType = FZ_CustomControl.DATATYPE.NO_CONNECT
        Me.LabelEx4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx4.Location = New System.Drawing.Point(5, 73)
        Me.LabelEx4.Name = "LabelEx4"
        Me.LabelEx4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx4.RefreshWindow = Nothing
        Me.LabelEx4.Size = New System.Drawing.Size(160, 16)
        Me.LabelEx4.StopChangeEvent = True
        Me.LabelEx4.TabIndex = 37
        Me.LabelEx4.Text = "ノイズ幅 : "
        Me.LabelEx4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx4.TextIdent = "NoiseWidth"
        Me.LabelEx4.TransparentBackground = True
        Me.LabelEx4.UnitNo = -1
        '
        'sldNoiseLevel
        '
        Me.sldNoiseLevel.DataIdent = "noiseLevel"
        Me.sldNoiseLevel.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.sldNoiseLevel.DecimalDigits = 0
        Me.sldNoiseLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldNoiseLevel.Interval = SMAX
        Me.sldNoiseLevel.LargeChange = 10
        Me.sldNoiseLevel.Location = New System.Drawing.Point(16, 22)
        Me.sldNoiseLevel.MaxValue = 442
        Me.sldNoiseLevel.Measurement = 0
        Me.sldNoiseLevel.MinValue = 0
        Me.sldNoiseLevel.Name = "sldNoiseLevel"
        Me.sldNoiseLevel.PushMargin = 500
        Me.sldNoiseLevel.RefreshWindow = Me.imgMain
        Me.sldNoiseLevel.Size = New System.Drawing.Size(312, 45)
        Me.sldNoiseLevel.SliderStyle = FZ_CustomControl.ARRAYSTYLE.ARRAY_ALL
        Me.sldNoiseLevel.SmallChange = 1
        Me.sldNoiseLevel.StopChangeEvent = True
        Me.sldNoiseLevel.TabIndex = 3
        Me.sldNoiseLevel.TabStop = False
        Me.sldNoiseLevel.Text = "SliderSet3"
        Me.sldNoiseLevel.TextIdent = ""
        Me.sldNoiseLevel.TickFrequency = 50
        Me.sldNoiseLevel.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldNoiseLevel.Title = ""
        Me.sldNoiseLevel.TrackBarOnly = False
        Me.sldNoiseLevel.TransparentBackground = True
        Me.sldNoiseLevel.UnitNo = -1
        '
        'valNoiseWidth
        '
        Me.valNoiseWidth.AdjustMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_ALL
        Me.valNoiseWidth.DataIdent = "noiseWidth"
        Me.valNoiseWidth.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.valNoiseWidth.DecimalDigits = 0
        Me.valNoiseWidth.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.valNoiseWidth.Interval = SMAX
        Me.valNoiseWidth.Location = New System.Drawing.Point(180, 67)
        Me.valNoiseWidth.MaxValue = 9999
        Me.valNoiseWidth.MinValue = 0
        Me.valNoiseWidth.Name = "valNoiseWidth"
        Me.valNoiseWidth.PushChange = 1
        Me.valNoiseWidth.PushMargin = 500
        Me.valNoiseWidth.RefreshWindow = Me.imgMain
        Me.valNoiseWidth.Size = New System.Drawing.Size(148, 25)
        Me.valNoiseWidth.StopChangeEvent = True
        Me.valNoiseWidth.TabIndex = 36
        Me.valNoiseWidth.Text = "ValueSetControl1"
        Me.valNoiseWidth.TextIdent = ""
        Me.valNoiseWidth.TransparentBackground = True
        Me.valNoiseWidth.UnitNo = -1
        Me.valNoiseWidth.Value = 0.0!
        '
        'grpParameter
        '
        Me.grpParameter.Controls.Add(Me.limEdgeLevel)
        Me.grpParameter.Controls.Add(Me.lblUpper)
        Me.grpParameter.Controls.Add(Me.lblLower)
        Me.grpParameter.Controls.Add(Me.numEdgeNo)
        Me.grpParameter.Controls.Add(Me.picEdge)
        Me.grpParameter.Controls.Add(Me.LabelEx10)
        Me.grpParameter.Controls.Add(Me.LabelEx5)
        Me.grpParameter.Controls.Add(Me.grpColorDif)
        Me.grpParameter.Controls.Add(Me.lblEdgeNo)
        Me.grpParameter.Controls.Add(Me.sldColorLevel)
        Me.grpParameter.Controls.Add(Me.sldEdgeLevel)
        Me.grpParameter.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpParameter.FrameWidth = 2
        Me.grpParameter.Location = New System.Drawing.Point(13, 80)
        Me.grpParameter.Name = "grpParameter"
        Me.grpParameter.Size = New System.Drawing.Size(341, 267)
        Me.grpParameter.TabIndex = 3
        Me.grpParameter.TextIdent = "MeasParameter"
        Me.grpParameter.TitleColor = System.Drawing.Color.Black
        Me.grpParameter.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpParameter.TitleText = "計測パラメータ"
        Me.grpParameter.TransparentBackground = False
        '
        'limEdgeLevel
        '
        Me.limEdgeLevel.ArrayMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_ALL
        Me.limEdgeLevel.DataIdent = ""
        Me.limEdgeLevel.DataIdentLow = ""
        Me.limEdgeLevel.DataIdentUpp = ""
        Me.limEdgeLevel.DataType = FZ_CustomControl.DATATYPE.BUTTON
        Me.limEdgeLevel.DecimalDigits = 0
        Me.limEdgeLevel.Interval = SMAX
        Me.limEdgeLevel.LargeChange = 10
        Me.limEdgeLevel.Location = New System.Drawing.Point(107, 106)
        Me.limEdgeLevel.LowValue = 0
        Me.limEdgeLevel.MaxValue = 255
        Me.limEdgeLevel.MinValue = 0
        Me.limEdgeLevel.Name = "limEdgeLevel"
        Me.limEdgeLevel.PushMargin = 500
        Me.limEdgeLevel.RefreshWindow = Me.imgMain
        Me.limEdgeLevel.Size = New System.Drawing.Size(220, 80)
        Me.limEdgeLevel.SliderPosReverse = False
        Me.limEdgeLevel.SliderStyle = FZ_CustomControl.ARRAYSTYLE.ARRAY_ALL
        Me.limEdgeLevel.SmallChange = 1
        Me.limEdgeLevel.StopChangeEvent = True
        Me.limEdgeLevel.TabIndex = 68
        Me.limEdgeLevel.Text = "LimitSlider2"
        Me.limEdgeLevel.TextIdent = ""
        Me.limEdgeLevel.TickFrequency = 25
        Me.limEdgeLevel.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.limEdgeLevel.TransparentBackground = True
        Me.limEdgeLevel.UnitNo = -1
        Me.limEdgeLevel.UppValue = 255
        '
        'lblUpper
        '
        Me.lblUpper.DataIdent = ""
        Me.lblUpper.DataType = FZ_CustomControl.DATATYPE.NO_CONNECT
        Me.lblUpper.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblUpper.Location = New System.Drawing.Point(17, 136)
        Me.lblUpper.Name = "lblUpper"
        Me.lblUpper.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUpper.RefreshWindow = Nothing
        Me.lblUpper.Size = New System.Drawing.Size(88, 20)
        Me.lblUpper.StopChangeEvent = True
        Me.lblUpper.TabIndex = 69
        Me.lblUpper.Text = "エッジ上限："
        Me.lblUpper.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUpper.TextIdent = "EdgeUpper"
        Me.lblUpper.TransparentBackground = True
        Me.lblUpper.UnitNo = -1
        '
        'lblLower
        '
        Me.lblLower.DataIdent = ""
        Me.lblLower.DataType = FZ_CustomControl.DATATYPE.NO_CONNECT
        Me.lblLower.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLower.Location = New System.Drawing.Point(17, 166)
        Me.lblLower.Name = "lblLower"
        Me.lblLower.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblLower.RefreshWindow = Nothing
        Me.lblLower.Size = New System.Drawing.Size(88, 23)
        Me.lblLower.StopChangeEvent = True
        Me.lblLower.TabIndex = 67
        Me.lblLower.Text = "エッジ下限："
        Me.lblLower.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLower.TextIdent = "EdgeLower"
        Me.lblLower.TransparentBackground = True
        Me.lblLower.UnitNo = -1
        '
        'numEdgeNo
        '
        Me.numEdgeNo.AdjustMode = FZ_CustomControl.ARRAYSTYLE.ARRAY_ALL
        Me.numEdgeNo.DataIdent = "edgeNo"
        Me.numEdgeNo.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.numEdgeNo.DecimalDigits = 0
        Me.numEdgeNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.numEdgeNo.Interval = SMAX
        Me.numEdgeNo.Location = New System.Drawing.Point(180, 15)
        Me.numEdgeNo.MaxValue = 99
        Me.numEdgeNo.MinValue = 0
        Me.numEdgeNo.Name = "numEdgeNo"
        Me.numEdgeNo.PushChange = 1
        Me.numEdgeNo.PushMargin = 500
        Me.numEdgeNo.RefreshWindow = Me.imgMain
        Me.numEdgeNo.Size = New System.Drawing.Size(148, 25)
        Me.numEdgeNo.StopChangeEvent = True
        Me.numEdgeNo.TabIndex = 46
        Me.numEdgeNo.Text = "ValueSetControl1"
        Me.numEdgeNo.TextIdent = ""
        Me.numEdgeNo.TransparentBackground = True
        Me.numEdgeNo.UnitNo = -1
        Me.numEdgeNo.Value = 0.0!
        '
        'picEdge
        '
        Me.picEdge.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.picEdge.Location = New System.Drawing.Point(106, 46)
        Me.picEdge.Name = "picEdge"
        Me.picEdge.Size = New System.Drawing.Size(57, 4)
        Me.picEdge.TabIndex = 70
        Me.picEdge.TabStop = False
        '
        'LabelEx10
        '
        Me.LabelEx10.DataIdent = ""
        Me.LabelEx10.DataType = FZ_CustomControl.DATATYPE.NO_CONNECT
        Me.LabelEx10.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx10.Location = New System.Drawing.Point(17, 198)
        Me.LabelEx10.Name = "LabelEx10"
        Me.LabelEx10.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx10.RefreshWindow = Nothing
        Me.LabelEx10.Size = New System.Drawing.Size(148, 16)
        Me.LabelEx10.StopChangeEvent = True
        Me.LabelEx10.TabIndex = 12
        Me.LabelEx10.Text = "エッジ色強調レベル : "
        Me.LabelEx10.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx10.TextIdent = "EdgeColorLevel"
        Me.LabelEx10.TransparentBackground = True
        Me.LabelEx10.UnitNo = -1
        '
        'LabelEx5
        '
        Me.LabelEx5.DataIdent = ""
        Me.LabelEx5.DataType = FZ_CustomControl.DATATYPE.NO_CONNECT
        Me.LabelEx5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.LabelEx5.Location = New System.Drawing.Point(9, 41)
        Me.LabelEx5.Name = "LabelEx5"
        Me.LabelEx5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx5.RefreshWindow = Nothing
        Me.LabelEx5.Size = New System.Drawing.Size(SMAX, 16)
        Me.LabelEx5.StopChangeEvent = True
        Me.LabelEx5.TabIndex = 10
        Me.LabelEx5.Text = "エッジ閾値 : "
        Me.LabelEx5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx5.TextIdent = "EdgeLevel"
        Me.LabelEx5.TransparentBackground = True
        Me.LabelEx5.UnitNo = -1
        '
        'grpColorDif
        '
        Me.grpColorDif.Controls.Add(Me.rdoZet)
        Me.grpColorDif.Controls.Add(Me.rdoSou)
        Me.grpColorDif.FrameColor = System.Drawing.SystemColors.Control
        Me.grpColorDif.FrameWidth = 0
        Me.grpColorDif.Location = New System.Drawing.Point(17, 57)
        Me.grpColorDif.Name = "grpColorDif"
        Me.grpColorDif.Size = New System.Drawing.Size(311, 48)
        Me.grpColorDif.TabIndex = 71
        Me.grpColorDif.TextIdent = ""
        Me.grpColorDif.TitleColor = System.Drawing.Color.Black
        Me.grpColorDif.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 8.0!)
        Me.grpColorDif.TitleText = ""
        Me.grpColorDif.TransparentBackground = True
        '
        'rdoZet
        '
        Me.rdoZet.Checked = True
        Me.rdoZet.DataIdent = "edgeLevelKind"
        Me.rdoZet.DataType = FZ_CustomControl.DATATYPE.BUTTON
        Me.rdoZet.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoZet.Location = New System.Drawing.Point(21, 27)
        Me.rdoZet.Name = "rdoZet"
        Me.rdoZet.RefreshWindow = Me.imgMain
        Me.rdoZet.Size = New System.Drawing.Size(274, 22)
        Me.rdoZet.TabIndex = 17
        Me.rdoZet.Text = "色差の値(最大442)で計測"
        Me.rdoZet.TextIdent = "Max442Meassure"
        Me.rdoZet.TransparentBackground = True
        Me.rdoZet.UnitNo = -1
        Me.rdoZet.Value = 1
        '
        'rdoSou
        '
        Me.rdoSou.Checked = True
        Me.rdoSou.DataIdent = "edgeLevelKind"
        Me.rdoSou.DataType = FZ_CustomControl.DATATYPE.BUTTON
        Me.rdoSou.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoSou.Location = New System.Drawing.Point(21, 6)
        Me.rdoSou.Name = "rdoSou"
        Me.rdoSou.RefreshWindow = Me.imgMain
        Me.rdoSou.Size = New System.Drawing.Size(303, 22)
        Me.rdoSou.TabIndex = 16
        Me.rdoSou.TabStop = True
        Me.rdoSou.Text = "色差の幅に対する相対位置(%)で計測"
        Me.rdoSou.TextIdent = "PosMeassure"
        Me.rdoSou.TransparentBackground = True
        Me.rdoSou.UnitNo = -1
        Me.rdoSou.Value = 0
        '
        'lblEdgeNo
        '
        Me.lblEdgeNo.DataIdent = ""
        Me.lblEdgeNo.DataType = FZ_CustomControl.DATATYPE.NO_CONNECT
        Me.lblEdgeNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblEdgeNo.Location = New System.Drawing.Point(9, 24)
        Me.lblEdgeNo.Name = "lblEdgeNo"
        Me.lblEdgeNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblEdgeNo.RefreshWindow = Nothing
        Me.lblEdgeNo.Size = New System.Drawing.Size(98, 16)
        Me.lblEdgeNo.StopChangeEvent = True
        Me.lblEdgeNo.TabIndex = 5
        Me.lblEdgeNo.Text = "エッジ番号 : "
        Me.lblEdgeNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblEdgeNo.TextIdent = "EdgeNo"
        Me.lblEdgeNo.TransparentBackground = True
        Me.lblEdgeNo.UnitNo = -1
        '
        'sldColorLevel
        '
        Me.sldColorLevel.DataIdent = "colorLevel"
        Me.sldColorLevel.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.sldColorLevel.DecimalDigits = 0
        Me.sldColorLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldColorLevel.Interval = SMAX
        Me.sldColorLevel.LargeChange = 10
        Me.sldColorLevel.Location = New System.Drawing.Point(16, 213)
        Me.sldColorLevel.MaxValue = 442
        Me.sldColorLevel.Measurement = 0
        Me.sldColorLevel.MinValue = 0
        Me.sldColorLevel.Name = "sldColorLevel"
        Me.sldColorLevel.PushMargin = 500
        Me.sldColorLevel.RefreshWindow = Me.imgMain
        Me.sldColorLevel.Size = New System.Drawing.Size(312, 45)
        Me.sldColorLevel.SliderStyle = FZ_CustomControl.ARRAYSTYLE.ARRAY_ALL
        Me.sldColorLevel.SmallChange = 1
        Me.sldColorLevel.StopChangeEvent = True
        Me.sldColorLevel.TabIndex = 4
        Me.sldColorLevel.TabStop = False
        Me.sldColorLevel.Text = "SliderSet4"
        Me.sldColorLevel.TextIdent = ""
        Me.sldColorLevel.TickFrequency = 50
        Me.sldColorLevel.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldColorLevel.Title = ""
        Me.sldColorLevel.TrackBarOnly = False
        Me.sldColorLevel.TransparentBackground = True
        Me.sldColorLevel.UnitNo = -1
        '
        'sldEdgeLevel
        '
        Me.sldEdgeLevel.DataIdent = "edgeLevel"
        Me.sldEdgeLevel.DataType = FZ_CustomControl.DATATYPE.NUMERIC
        Me.sldEdgeLevel.DecimalDigits = 0
        Me.sldEdgeLevel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.sldEdgeLevel.Interval = SMAX
        Me.sldEdgeLevel.LargeChange = 10
        Me.sldEdgeLevel.Location = New System.Drawing.Point(16, 105)
        Me.sldEdgeLevel.MaxValue = 100
        Me.sldEdgeLevel.Measurement = 0
        Me.sldEdgeLevel.MinValue = 0
        Me.sldEdgeLevel.Name = "sldEdgeLevel"
        Me.sldEdgeLevel.PushMargin = 500
        Me.sldEdgeLevel.RefreshWindow = Me.imgMain
        Me.sldEdgeLevel.Size = New System.Drawing.Size(312, 45)
        Me.sldEdgeLevel.SliderStyle = FZ_CustomControl.ARRAYSTYLE.ARRAY_ALL
        Me.sldEdgeLevel.SmallChange = 1
        Me.sldEdgeLevel.StopChangeEvent = True
        Me.sldEdgeLevel.TabIndex = 1
    End Sub

End Class
