Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'rdoAccuracy
        '
        Me.rdoAccuracy.Size = New System.Drawing.Size(100, 22)
        Me.rdoAccuracy.TabIndex = 19
        Me.rdoAccuracy.TabStop = True
        Me.rdoAccuracy.Text = "高精度"
        Me.rdoAccuracy.TextIdent = "rdoAccuracy"
        Me.rdoAccuracy.TransparentBackground = True
        Me.rdoAccuracy.UnitNo = -1
        Me.rdoAccuracy.Value = 1
        '
        'rdoSpeed
        '
        Me.rdoSpeed.Checked = True
        Me.rdoSpeed.DataIdent = "calc_type"
        Me.rdoSpeed.DataType = FZ_CustomControl.DATATYPE.Int
        Me.rdoSpeed.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoSpeed.Location = New System.Drawing.Point(130, 50)
        Me.rdoSpeed.Name = "rdoSpeed"
        Me.rdoSpeed.RefreshWindow = Me.imgMain
        Me.rdoSpeed.Size = New System.Drawing.Size(100, 22)
        Me.rdoSpeed.TabIndex = 18
        Me.rdoSpeed.TabStop = True
        Me.rdoSpeed.Text = "高速"
        Me.rdoSpeed.TextIdent = "rdoSpeed"
        Me.rdoSpeed.TransparentBackground = True
        Me.rdoSpeed.UnitNo = -1
        Me.rdoSpeed.Value = 0
        '
        'cmbCircleType
        '
        Me.cmbCircleType.DataIdent = "circle_type"
        Me.cmbCircleType.DataType = FZ_CustomControl.DATATYPE.Int
        Me.cmbCircleType.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbCircleType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbCircleType.Items.AddRange(New Object() {"包含円から中心算出", "近似円から中心算出", "最小包含円から中心算出"})
        Me.cmbCircleType.Location = New System.Drawing.Point(100, 21)
        Me.cmbCircleType.Name = "cmbCircleType"
        Me.cmbCircleType.RefreshWindow = Nothing
        Me.cmbCircleType.Size = New System.Drawing.Size(220, 21)
        Me.cmbCircleType.TabIndex = 12
        Me.cmbCircleType.UnitNo = -1
        '
        'lblCalcType
        '
        Me.lblCalcType.DataIdent = ""
        Me.lblCalcType.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblCalcType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCalcType.Location = New System.Drawing.Point(9, 25)
        Me.lblCalcType.Name = "lblCalcType"
        Me.lblCalcType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCalcType.RefreshWindow = Nothing
        Me.lblCalcType.Size = New System.Drawing.Size(158, 19)
        Me.lblCalcType.StopChangeEvent = True
        Me.lblCalcType.TabIndex = 11
        Me.lblCalcType.Text = "算出方法 : "
        Me.lblCalcType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCalcType.TextIdent = "lblCalcType"
        Me.lblCalcType.TransparentBackground = True
        Me.lblCalcType.UnitNo = -1
        '
        'valIgnor
        '
        Me.valIgnor.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Individual
        Me.valIgnor.DataIdent = "notch_ignor"
        Me.valIgnor.DataType = FZ_CustomControl.DATATYPE.Int
        Me.valIgnor.DecimalDigits = 0
        Me.valIgnor.Interval = 100
        Me.valIgnor.Location = New System.Drawing.Point(180, 75)
        Me.valIgnor.MaxValue = 3600.0R
        Me.valIgnor.MinValue = 0.0R
        Me.valIgnor.Name = "valIgnor"
        Me.valIgnor.PushChange = 1.0R
        Me.valIgnor.PushMargin = 500
        Me.valIgnor.RefreshWindow = Nothing
        Me.valIgnor.Size = New System.Drawing.Size(130, 25)
        Me.valIgnor.StopChangeEvent = True
        Me.valIgnor.TabIndex = 9
        Me.valIgnor.TextIdent = ""
        Me.valIgnor.TransparentBackground = True
        Me.valIgnor.UnitNo = -1
        Me.valIgnor.Value = 5.0R
        '
        'valInlierDist
        '
        Me.valInlierDist.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Individual
        Me.valInlierDist.DataIdent = "inlierDist"
        Me.valInlierDist.DataType = FZ_CustomControl.DATATYPE.Int
        Me.valInlierDist.DecimalDigits = 0
        Me.valInlierDist.Interval = 100
        Me.valInlierDist.Location = New System.Drawing.Point(180, 75)
        Me.valInlierDist.MaxValue = 10000.0R
        Me.valInlierDist.MinValue = 0.0R
        Me.valInlierDist.Name = "valInlierDist"
        Me.valInlierDist.PushChange = 1.0R
        Me.valInlierDist.PushMargin = 500
        Me.valInlierDist.RefreshWindow = Nothing
        Me.valInlierDist.Size = New System.Drawing.Size(130, 25)
        Me.valInlierDist.StopChangeEvent = True
        Me.valInlierDist.TabIndex = 9
        Me.valInlierDist.TextIdent = ""
        Me.valInlierDist.TransparentBackground = True
        Me.valInlierDist.UnitNo = -1
        Me.valInlierDist.Value = 5.0R
        Me.valInlierDist.Visible = False
        '
        'lblIgnor
        '
        Me.lblIgnor.DataIdent = ""
        Me.lblIgnor.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblIgnor.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblIgnor.Location = New System.Drawing.Point(10, 80)
        Me.lblIgnor.Name = "lblIgnor"
        Me.lblIgnor.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblIgnor.RefreshWindow = Nothing
        Me.lblIgnor.Size = New System.Drawing.Size(158, 19)
        Me.lblIgnor.StopChangeEvent = True
        Me.lblIgnor.TabIndex = 10
        Me.lblIgnor.Text = "除去領域数 : "
        Me.lblIgnor.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblIgnor.TextIdent = "IGNOR"
        Me.lblIgnor.TransparentBackground = True
        Me.lblIgnor.UnitNo = -1
        '
        'lblInlierDist
        '
        Me.lblInlierDist.DataIdent = ""
        Me.lblInlierDist.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblInlierDist.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblInlierDist.Location = New System.Drawing.Point(10, 80)
        Me.lblInlierDist.Name = "lblInlierDist"
        Me.lblInlierDist.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblInlierDist.RefreshWindow = Nothing
        Me.lblInlierDist.Size = New System.Drawing.Size(158, 19)
        Me.lblInlierDist.StopChangeEvent = True
        Me.lblInlierDist.TabIndex = 10
        Me.lblInlierDist.Text = "判定距離 : "
        Me.lblInlierDist.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblInlierDist.TextIdent = "INLIERDIST"
        Me.lblInlierDist.TransparentBackground = True
        Me.lblInlierDist.UnitNo = -1
        Me.lblInlierDist.Visible = False
        '
        'btnMeasure
        '
        Me.btnMeasure.BorderColor = System.Drawing.Color.Empty
        Me.btnMeasure.ButtonStyle = FZ_CustomControl.ButtonStyle.XP
        Me.btnMeasure.DataIdent = "autoMeasure"
        Me.btnMeasure.DataType = FZ_CustomControl.DATATYPE.BytePack
        Me.btnMeasure.DropDownMenu = Nothing
        Me.btnMeasure.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMeasure.Icon = Nothing
        Me.btnMeasure.IconDisabled = Nothing
        Me.btnMeasure.ImageDisabled = Nothing
        Me.btnMeasure.ImageEnabledOFF = Nothing
        Me.btnMeasure.ImageEnabledON = Nothing
        Me.btnMeasure.Location = New System.Drawing.Point(264, 187)
        Me.btnMeasure.Name = "btnMeasure"
        Me.btnMeasure.RefreshWindow = Nothing
        Me.btnMeasure.Size = New System.Drawing.Size(78, 21)
        Me.btnMeasure.StopChangeEvent = True
        Me.btnMeasure.TabIndex = 5
        Me.btnMeasure.Text = "計測"
        Me.btnMeasure.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMeasure.TextIdent = "Measure"
        Me.btnMeasure.TransparentBackground = False
        Me.btnMeasure.UnitNo = -1
        '
        'lblMeasMessage
        '
        Me.lblMeasMessage.DataIdent = ""
        Me.lblMeasMessage.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMeasMessage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeasMessage.Location = New System.Drawing.Point(13, 187)
        Me.lblMeasMessage.Name = "lblMeasMessage"
        Me.lblMeasMessage.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasMessage.RefreshWindow = Nothing
        Me.lblMeasMessage.Size = New System.Drawing.Size(245, 22)
        Me.lblMeasMessage.StopChangeEvent = True
        Me.lblMeasMessage.TabIndex = 4
        Me.lblMeasMessage.Text = "この処理項目をテスト計測する"
        Me.lblMeasMessage.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasMessage.TextIdent = "MeasureMsg"
        Me.lblMeasMessage.TransparentBackground = True
        Me.lblMeasMessage.UnitNo = -1
        '
        'grpJudge
        '
        Me.grpJudge.Controls.Add(Me.lblMeasDecentrationY)
        Me.grpJudge.Controls.Add(Me.lblMeasLostPoint)
        Me.grpJudge.Controls.Add(Me.lblLostPoint)
        Me.grpJudge.Controls.Add(Me.limDecentrationY)
        Me.grpJudge.Controls.Add(Me.lblDecentrationY)
        Me.grpJudge.Controls.Add(Me.limLostPoint)
        Me.grpJudge.Controls.Add(Me.limDecentrationX)
        Me.grpJudge.Controls.Add(Me.limCenterY)
        Me.grpJudge.Controls.Add(Me.lblMeasRadius)
        Me.grpJudge.Controls.Add(Me.lblDecentrationX)
        Me.grpJudge.Controls.Add(Me.lblMeasDecentrationX)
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
        Me.grpJudge.Location = New System.Drawing.Point(13, 215)
        Me.grpJudge.Name = "grpJudge"
        Me.grpJudge.Size = New System.Drawing.Size(341, 424)
        Me.grpJudge.TabIndex = 12
        Me.grpJudge.TextIdent = "JudgementPara"
        Me.grpJudge.TitleColor = System.Drawing.Color.Black
        Me.grpJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpJudge.TitleText = "判定条件"
        Me.grpJudge.TransparentBackground = False
        '
        'lblMeasDecentrationY
        '
        Me.lblMeasDecentrationY.DataIdent = ""
        Me.lblMeasDecentrationY.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMeasDecentrationY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeasDecentrationY.Location = New System.Drawing.Point(200, 325)
        Me.lblMeasDecentrationY.Name = "lblMeasDecentrationY"
        Me.lblMeasDecentrationY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasDecentrationY.RefreshWindow = Nothing
        Me.lblMeasDecentrationY.Size = New System.Drawing.Size(120, 17)
        Me.lblMeasDecentrationY.StopChangeEvent = True
        Me.lblMeasDecentrationY.TabIndex = 38
        Me.lblMeasDecentrationY.Text = "0"
        Me.lblMeasDecentrationY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasDecentrationY.TextIdent = ""
        Me.lblMeasDecentrationY.TransparentBackground = True
        Me.lblMeasDecentrationY.UnitNo = -1
        '
        'lblMeasLostPoint
        '
        Me.lblMeasLostPoint.DataIdent = ""
        Me.lblMeasLostPoint.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMeasLostPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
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
        'lblLostPoint
        '
        Me.lblLostPoint.DataIdent = ""
        Me.lblLostPoint.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblLostPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblLostPoint.Location = New System.Drawing.Point(17, 375)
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
        'limDecentrationY
        '
        Me.limDecentrationY.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Individual
        Me.limDecentrationY.DataIdent = ""
        Me.limDecentrationY.DataIdentLow = "lowerDecentrationY"
        Me.limDecentrationY.DataIdentUpp = "upperDecentrationY"
        Me.limDecentrationY.DataType = FZ_CustomControl.DATATYPE.Int
        Me.limDecentrationY.DecimalDigits = 4
        Me.limDecentrationY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limDecentrationY.Location = New System.Drawing.Point(50, 345)
        Me.limDecentrationY.LowValue = -99999.9999R
        Me.limDecentrationY.MaxValue = 99999.999900000005R
        Me.limDecentrationY.MinValue = -99999.999900000005R
        Me.limDecentrationY.Name = "limDecentrationY"
        Me.limDecentrationY.RefreshWindow = Nothing
        Me.limDecentrationY.Size = New System.Drawing.Size(275, 20)
        Me.limDecentrationY.StopChangeEvent = True
        Me.limDecentrationY.TabIndex = 36
        Me.limDecentrationY.Text = "LimitBox2"
        Me.limDecentrationY.TextIdent = ""
        Me.limDecentrationY.TransparentBackground = True
        Me.limDecentrationY.UnitNo = -1
        Me.limDecentrationY.UppValue = 99999.999900000005R
        '
        'lblDecentrationY
        '
        Me.lblDecentrationY.DataIdent = ""
        Me.lblDecentrationY.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblDecentrationY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDecentrationY.Location = New System.Drawing.Point(17, 325)
        Me.lblDecentrationY.Name = "lblDecentrationY"
        Me.lblDecentrationY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDecentrationY.RefreshWindow = Nothing
        Me.lblDecentrationY.Size = New System.Drawing.Size(140, 17)
        Me.lblDecentrationY.StopChangeEvent = True
        Me.lblDecentrationY.TabIndex = 37
        Me.lblDecentrationY.Text = "偏心量Y :"
        Me.lblDecentrationY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDecentrationY.TextIdent = "lDecentrationY"
        Me.lblDecentrationY.TransparentBackground = True
        Me.lblDecentrationY.UnitNo = -1
        '
        'limLostPoint
        '
        Me.limLostPoint.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Individual
        Me.limLostPoint.DataIdent = ""
        Me.limLostPoint.DataIdentLow = "lowerLostPoint"
        Me.limLostPoint.DataIdentUpp = "upperLostPoint"
        Me.limLostPoint.DataType = FZ_CustomControl.DATATYPE.Int
        Me.limLostPoint.DecimalDigits = 0
        Me.limLostPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limLostPoint.Location = New System.Drawing.Point(50, 395)
        Me.limLostPoint.LowValue = 0.0R
        Me.limLostPoint.MaxValue = 3600.0R
        Me.limLostPoint.MinValue = 0.0R
        Me.limLostPoint.Name = "limLostPoint"
        Me.limLostPoint.RefreshWindow = Nothing
        Me.limLostPoint.Size = New System.Drawing.Size(275, 20)
        Me.limLostPoint.StopChangeEvent = True
        Me.limLostPoint.TabIndex = 30
        Me.limLostPoint.Text = "LimitBox11"
        Me.limLostPoint.TextIdent = ""
        Me.limLostPoint.TransparentBackground = True
        Me.limLostPoint.UnitNo = -1
        Me.limLostPoint.UppValue = 100.0R
        '
        'limDecentrationX
        '
        Me.limDecentrationX.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Individual
        Me.limDecentrationX.DataIdent = ""
        Me.limDecentrationX.DataIdentLow = "lowerDecentrationX"
        Me.limDecentrationX.DataIdentUpp = "upperDecentrationX"
        Me.limDecentrationX.DataType = FZ_CustomControl.DATATYPE.Int
        Me.limDecentrationX.DecimalDigits = 4
        Me.limDecentrationX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limDecentrationX.Location = New System.Drawing.Point(50, 295)
        Me.limDecentrationX.LowValue = -99999.999900000005R
        Me.limDecentrationX.MaxValue = 99999.999900000005R
        Me.limDecentrationX.MinValue = -99999.999900000005R
        Me.limDecentrationX.Name = "limDecentrationX"
        Me.limDecentrationX.RefreshWindow = Nothing
        Me.limDecentrationX.Size = New System.Drawing.Size(275, 20)
        Me.limDecentrationX.StopChangeEvent = True
        Me.limDecentrationX.TabIndex = 33
        Me.limDecentrationX.Text = "LimitBox1"
        Me.limDecentrationX.TextIdent = ""
        Me.limDecentrationX.TransparentBackground = True
        Me.limDecentrationX.UnitNo = -1
        Me.limDecentrationX.UppValue = 99999.999900000005R
        '
        'limCenterY
        '
        Me.limCenterY.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Individual
        Me.limCenterY.DataIdent = ""
        Me.limCenterY.DataIdentLow = "lowerCentery"
        Me.limCenterY.DataIdentUpp = "upperCentery"
        Me.limCenterY.DataType = FZ_CustomControl.DATATYPE.Int
        Me.limCenterY.DecimalDigits = 4
        Me.limCenterY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limCenterY.Location = New System.Drawing.Point(50, 95)
        Me.limCenterY.LowValue = -99999.999900000005R
        Me.limCenterY.MaxValue = 99999.999900000005R
        Me.limCenterY.MinValue = -99999.999900000005R
        Me.limCenterY.Name = "limCenterY"
        Me.limCenterY.RefreshWindow = Nothing
        Me.limCenterY.Size = New System.Drawing.Size(275, 20)
        Me.limCenterY.StopChangeEvent = True
        Me.limCenterY.TabIndex = 3
        Me.limCenterY.Text = "LimitBox2"
        Me.limCenterY.TextIdent = ""
        Me.limCenterY.TransparentBackground = True
        Me.limCenterY.UnitNo = -1
        Me.limCenterY.UppValue = 99999.999900000005R
        '
        'lblMeasRadius
        '
        Me.lblMeasRadius.DataIdent = ""
        Me.lblMeasRadius.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMeasRadius.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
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
        'lblDecentrationX
        '
        Me.lblDecentrationX.DataIdent = ""
        Me.lblDecentrationX.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblDecentrationX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDecentrationX.Location = New System.Drawing.Point(17, 275)
        Me.lblDecentrationX.Name = "lblDecentrationX"
        Me.lblDecentrationX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDecentrationX.RefreshWindow = Nothing
        Me.lblDecentrationX.Size = New System.Drawing.Size(140, 17)
        Me.lblDecentrationX.StopChangeEvent = True
        Me.lblDecentrationX.TabIndex = 34
        Me.lblDecentrationX.Text = "偏心量X : "
        Me.lblDecentrationX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDecentrationX.TextIdent = "lDecentrationX"
        Me.lblDecentrationX.TransparentBackground = True
        Me.lblDecentrationX.UnitNo = -1
        '
        'lblMeasDecentrationX
        '
        Me.lblMeasDecentrationX.DataIdent = ""
        Me.lblMeasDecentrationX.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMeasDecentrationX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeasDecentrationX.Location = New System.Drawing.Point(200, 275)
        Me.lblMeasDecentrationX.Name = "lblMeasDecentrationX"
        Me.lblMeasDecentrationX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasDecentrationX.RefreshWindow = Nothing
        Me.lblMeasDecentrationX.Size = New System.Drawing.Size(120, 17)
        Me.lblMeasDecentrationX.StopChangeEvent = True
        Me.lblMeasDecentrationX.TabIndex = 35
        Me.lblMeasDecentrationX.Text = "0"
        Me.lblMeasDecentrationX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasDecentrationX.TextIdent = ""
        Me.lblMeasDecentrationX.TransparentBackground = True
        Me.lblMeasDecentrationX.UnitNo = -1
        '
        'lblRadius
        '
        Me.lblRadius.DataIdent = ""
        Me.lblRadius.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblRadius.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblRadius.Location = New System.Drawing.Point(17, 125)
        Me.lblRadius.Name = "lblRadius"
        Me.lblRadius.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRadius.RefreshWindow = Nothing
        Me.lblRadius.Size = New System.Drawing.Size(140, 17)
        Me.lblRadius.StopChangeEvent = True
        Me.lblRadius.TabIndex = 7
        Me.lblRadius.Text = "半径 : "
        Me.lblRadius.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRadius.TextIdent = "EdgeWidth"
        Me.lblRadius.TransparentBackground = True
        Me.lblRadius.UnitNo = -1
        '
        'lblMeasMinRadius
        '
        Me.lblMeasMinRadius.DataIdent = ""
        Me.lblMeasMinRadius.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMeasMinRadius.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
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
        Me.limCenterX.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Individual
        Me.limCenterX.DataIdent = ""
        Me.limCenterX.DataIdentLow = "lowerCenterx"
        Me.limCenterX.DataIdentUpp = "upperCenterx"
        Me.limCenterX.DataType = FZ_CustomControl.DATATYPE.Int
        Me.limCenterX.DecimalDigits = 4
        Me.limCenterX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limCenterX.Location = New System.Drawing.Point(50, 45)
        Me.limCenterX.LowValue = -99999.999900000005R
        Me.limCenterX.MaxValue = 99999.999900000005R
        Me.limCenterX.MinValue = -99999.999900000005R
        Me.limCenterX.Name = "limCenterX"
        Me.limCenterX.RefreshWindow = Nothing
        Me.limCenterX.Size = New System.Drawing.Size(275, 20)
        Me.limCenterX.StopChangeEvent = True
        Me.limCenterX.TabIndex = 0
        Me.limCenterX.Text = "LimitBox1"
        Me.limCenterX.TextIdent = ""
        Me.limCenterX.TransparentBackground = True
        Me.limCenterX.UnitNo = -1
        Me.limCenterX.UppValue = 99999.999900000005R
        '
        'lblMinRadius
        '
        Me.lblMinRadius.DataIdent = ""
        Me.lblMinRadius.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMinRadius.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMinRadius.Location = New System.Drawing.Point(17, 225)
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
        Me.limMaxRadius.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Individual
        Me.limMaxRadius.DataIdent = ""
        Me.limMaxRadius.DataIdentLow = "lowerMaxRadius"
        Me.limMaxRadius.DataIdentUpp = "upperMaxRadius"
        Me.limMaxRadius.DataType = FZ_CustomControl.DATATYPE.Int
        Me.limMaxRadius.DecimalDigits = 4
        Me.limMaxRadius.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limMaxRadius.Location = New System.Drawing.Point(50, 195)
        Me.limMaxRadius.LowValue = 0.0R
        Me.limMaxRadius.MaxValue = 99999.999900000005R
        Me.limMaxRadius.MinValue = 0.0R
        Me.limMaxRadius.Name = "limMaxRadius"
        Me.limMaxRadius.RefreshWindow = Nothing
        Me.limMaxRadius.Size = New System.Drawing.Size(275, 20)
        Me.limMaxRadius.StopChangeEvent = True
        Me.limMaxRadius.TabIndex = 0
        Me.limMaxRadius.Text = "LimitBox1"
        Me.limMaxRadius.TextIdent = ""
        Me.limMaxRadius.TransparentBackground = True
        Me.limMaxRadius.UnitNo = -1
        Me.limMaxRadius.UppValue = 99999.999900000005R
        '
        'limRadius
        '
        Me.limRadius.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Individual
        Me.limRadius.DataIdent = ""
        Me.limRadius.DataIdentLow = "lowerRadius"
        Me.limRadius.DataIdentUpp = "upperRadius"
        Me.limRadius.DataType = FZ_CustomControl.DATATYPE.Int
        Me.limRadius.DecimalDigits = 4
        Me.limRadius.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limRadius.Location = New System.Drawing.Point(50, 145)
        Me.limRadius.LowValue = 0.0R
        Me.limRadius.MaxValue = 99999.999900000005R
        Me.limRadius.MinValue = 0.0R
        Me.limRadius.Name = "limRadius"
        Me.limRadius.RefreshWindow = Nothing
        Me.limRadius.Size = New System.Drawing.Size(275, 20)
        Me.limRadius.StopChangeEvent = True
        Me.limRadius.TabIndex = 6
        Me.limRadius.Text = "LimitBox4"
        Me.limRadius.TextIdent = ""
        Me.limRadius.TransparentBackground = True
        Me.limRadius.UnitNo = -1
        Me.limRadius.UppValue = 99999.999900000005R
        '
        'limMinRadius
        '
        Me.limMinRadius.ArrayMode = FZ_CustomControl.ARRAYSTYLE.Individual
        Me.limMinRadius.DataIdent = ""
        Me.limMinRadius.DataIdentLow = "lowerMinRadius"
        Me.limMinRadius.DataIdentUpp = "upperMinRadius"
        Me.limMinRadius.DataType = FZ_CustomControl.DATATYPE.Int
        Me.limMinRadius.DecimalDigits = 4
        Me.limMinRadius.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.limMinRadius.Location = New System.Drawing.Point(50, 245)
        Me.limMinRadius.LowValue = 0.0R
        Me.limMinRadius.MaxValue = 99999.999900000005R
        Me.limMinRadius.MinValue = 0.0R
        Me.limMinRadius.Name = "limMinRadius"
        Me.limMinRadius.RefreshWindow = Nothing
        Me.limMinRadius.Size = New System.Drawing.Size(275, 20)
        Me.limMinRadius.StopChangeEvent = True
        Me.limMinRadius.TabIndex = 3
        Me.limMinRadius.Text = "LimitBox2"
        Me.limMinRadius.TextIdent = ""
        Me.limMinRadius.TransparentBackground = True
        Me.limMinRadius.UnitNo = -1
        Me.limMinRadius.UppValue = 99999.999900000005R
        '
        'lblCenterX
        '
        Me.lblCenterX.DataIdent = ""
        Me.lblCenterX.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblCenterX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCenterX.Location = New System.Drawing.Point(17, 25)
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
        Me.lblMaxRadius.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMaxRadius.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMaxRadius.Location = New System.Drawing.Point(17, 175)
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
        Me.lblMeasCenterX.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMeasCenterX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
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
        Me.lblMeasMaxRadius.DataType = FZ_CustomControl.DATATYPE.None
        Me.lblMeasMaxRadius.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeasMaxRadius.Location = New System.Drawing.Point(198, 175)
        Me.lblMeasMaxRadius.Name = "lblMeasMaxRadius"
        Me.lblMeasMaxRadius.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    End Sub

End Class
