Imports FZ_CustomControl

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        '
        'lblSmoothCount
        '
        Me.lblSmoothCount.TabIndex = 54
        Me.lblSmoothCount.Text = "平滑化回数 :"
        Me.lblSmoothCount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSmoothCount.TextIdent = "SmoothCount"
        Me.lblSmoothCount.TransparentBackground = True
        Me.lblSmoothCount.UnitNo = -1
        '
        'lblOffset
        '
        Me.lblOffset.DataIdent = ""
        Me.lblOffset.DataType = FZ_CustomControl.DATATYPE.PLCDATA_NOSET
        Me.lblOffset.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOffset.Location = New System.Drawing.Point(110, 45)
        Me.lblOffset.Name = "lblOffset"
        Me.lblOffset.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOffset.RefreshWindow = Nothing
        Me.lblOffset.Size = New System.Drawing.Size(95, 18)
        Me.lblOffset.StopChangeEvent = True
        Me.lblOffset.TabIndex = 50
        Me.lblOffset.Text = "オフセット :"
        Me.lblOffset.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOffset.TextIdent = "Offset"
        Me.lblOffset.TransparentBackground = True
        Me.lblOffset.UnitNo = -1
        '
        'chkMidEmpty
        '
        Me.chkMidEmpty.DataIdent = "midEmpty"
        Me.chkMidEmpty.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.chkMidEmpty.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkMidEmpty.Location = New System.Drawing.Point(5, 45)
        Me.chkMidEmpty.Name = "chkMidEmpty"
        Me.chkMidEmpty.RefreshWindow = Me.imgMain
        Me.chkMidEmpty.Size = New System.Drawing.Size(100, 22)
        Me.chkMidEmpty.TabIndex = 48
        Me.chkMidEmpty.Text = "中抜き"
        Me.chkMidEmpty.TextIdent = "MidEmpty"
        Me.chkMidEmpty.UnitNo = -1
        Me.chkMidEmpty.ValueOff = 0
        Me.chkMidEmpty.ValueOn = 1
        '
        'rdoRectangle
        '
        Me.rdoRectangle.DataIdent = "graphicType"
        Me.rdoRectangle.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.rdoRectangle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoRectangle.Location = New System.Drawing.Point(161, 18)
        Me.rdoRectangle.Name = "rdoRectangle"
        Me.rdoRectangle.RefreshWindow = Me.imgMain
        Me.rdoRectangle.Size = New System.Drawing.Size(78, 22)
        Me.rdoRectangle.TabIndex = 4
        Me.rdoRectangle.Text = "矩形"
        Me.rdoRectangle.TextIdent = "Rectangle"
        Me.rdoRectangle.TransparentBackground = True
        Me.rdoRectangle.UnitNo = -1
        Me.rdoRectangle.Value = 2
        '
        'rdoCircle
        '
        Me.rdoCircle.DataIdent = "graphicType"
        Me.rdoCircle.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.rdoCircle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoCircle.Location = New System.Drawing.Point(83, 18)
        Me.rdoCircle.Name = "rdoCircle"
        Me.rdoCircle.RefreshWindow = Me.imgMain
        Me.rdoCircle.Size = New System.Drawing.Size(78, 22)
        Me.rdoCircle.TabIndex = 3
        Me.rdoCircle.Text = "円"
        Me.rdoCircle.TextIdent = "Circle"
        Me.rdoCircle.TransparentBackground = True
        Me.rdoCircle.UnitNo = -1
        Me.rdoCircle.Value = 1
        '
        'rdoCross
        '
        Me.rdoCross.DataIdent = "graphicType"
        Me.rdoCross.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.rdoCross.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoCross.Location = New System.Drawing.Point(5, 18)
        Me.rdoCross.Name = "rdoCross"
        Me.rdoCross.RefreshWindow = Me.imgMain
        Me.rdoCross.Size = New System.Drawing.Size(78, 22)
        Me.rdoCross.TabIndex = 2
        Me.rdoCross.Text = "十字"
        Me.rdoCross.TextIdent = "Cross"
        Me.rdoCross.TransparentBackground = True
        Me.rdoCross.UnitNo = -1
        Me.rdoCross.Value = 0
        '
        'grpDiamond
        '
        Me.grpDiamond.Controls.Add(Me.valDiamondMidLenY)
        Me.grpDiamond.Controls.Add(Me.valDiamondMidLenX)
        Me.grpDiamond.Controls.Add(Me.valDiamondOutLenY)
        Me.grpDiamond.Controls.Add(Me.valDiamondOutLenX)
        Me.grpDiamond.Controls.Add(Me.chkDiamondEqualXY)
        Me.grpDiamond.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDiamond.FrameWidth = 0
        Me.grpDiamond.Location = New System.Drawing.Point(5, 94)
        Me.grpDiamond.Name = "grpDiamond"
        Me.grpDiamond.Size = New System.Drawing.Size(310, 150)
        Me.grpDiamond.TabIndex = 65
        Me.grpDiamond.TextIdent = ""
        Me.grpDiamond.TitleColor = System.Drawing.Color.Black
        Me.grpDiamond.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDiamond.TitleText = ""
        Me.grpDiamond.TransparentBackground = False
        '
        'valDiamondMidLenY
        '
        Me.valDiamondMidLenY.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Row_Width
        Me.valDiamondMidLenY.DataIdent = "diamondMidLenY"
        Me.valDiamondMidLenY.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.valDiamondMidLenY.DecimalDigits = 0
        Me.valDiamondMidLenY.Interval = 100
        Me.valDiamondMidLenY.Location = New System.Drawing.Point(65, 123)
        Me.valDiamondMidLenY.MaxValue = 9999
        Me.valDiamondMidLenY.MinValue = 0
        Me.valDiamondMidLenY.Name = "valDiamondMidLenY"
        Me.valDiamondMidLenY.PushChange = 1
        Me.valDiamondMidLenY.PushMargin = 500
        Me.valDiamondMidLenY.RefreshWindow = Me.imgMain
        Me.valDiamondMidLenY.Size = New System.Drawing.Size(120, 25)
        Me.valDiamondMidLenY.StopChangeEvent = True
        Me.valDiamondMidLenY.TabIndex = 69
        Me.valDiamondMidLenY.TextIdent = ""
        Me.valDiamondMidLenY.TransparentBackground = True
        Me.valDiamondMidLenY.UnitNo = -1
        Me.valDiamondMidLenY.Value = 25
        '
        'valDiamondMidLenX
        '
        Me.valDiamondMidLenX.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Row_Width
        Me.valDiamondMidLenX.DataIdent = "diamondMidLenX"
        Me.valDiamondMidLenX.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.valDiamondMidLenX.DecimalDigits = 0
        Me.valDiamondMidLenX.Interval = 100
        Me.valDiamondMidLenX.Location = New System.Drawing.Point(65, 97)
        Me.valDiamondMidLenX.MaxValue = 9999
        Me.valDiamondMidLenX.MinValue = 0
        Me.valDiamondMidLenX.Name = "valDiamondMidLenX"
        Me.valDiamondMidLenX.PushChange = 1
        Me.valDiamondMidLenX.PushMargin = 500
        Me.valDiamondMidLenX.RefreshWindow = Me.imgMain
        Me.valDiamondMidLenX.Size = New System.Drawing.Size(120, 25)
        Me.valDiamondMidLenX.StopChangeEvent = True
        Me.valDiamondMidLenX.TabIndex = 68
        Me.valDiamondMidLenX.TextIdent = ""
        Me.valDiamondMidLenX.TransparentBackground = True
        Me.valDiamondMidLenX.UnitNo = -1
        Me.valDiamondMidLenX.Value = 50
        '
        'valDiamondOutLenY
        '
        Me.valDiamondOutLenY.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Row_Width
        Me.valDiamondOutLenY.DataIdent = "diamondOutLenY"
        Me.valDiamondOutLenY.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.valDiamondOutLenY.DecimalDigits = 0
        Me.valDiamondOutLenY.Interval = 100
        Me.valDiamondOutLenY.Location = New System.Drawing.Point(65, 52)
        Me.valDiamondOutLenY.MaxValue = 9999
        Me.valDiamondOutLenY.MinValue = 0
        Me.valDiamondOutLenY.Name = "valDiamondOutLenY"
        Me.valDiamondOutLenY.PushChange = 1
        Me.valDiamondOutLenY.PushMargin = 500
        Me.valDiamondOutLenY.RefreshWindow = Me.imgMain
        Me.valDiamondOutLenY.Size = New System.Drawing.Size(120, 25)
        Me.valDiamondOutLenY.StopChangeEvent = True
        Me.valDiamondOutLenY.TabIndex = 67
        Me.valDiamondOutLenY.TextIdent = ""
        Me.valDiamondOutLenY.TransparentBackground = True
        Me.valDiamondOutLenY.UnitNo = -1
        Me.valDiamondOutLenY.Value = 50
        '
        'valDiamondOutLenX
        '
        Me.valDiamondOutLenX.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Row_Width
        Me.valDiamondOutLenX.DataIdent = "diamondOutLenX"
        Me.valDiamondOutLenX.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.valDiamondOutLenX.DecimalDigits = 0
        Me.valDiamondOutLenX.Interval = 100
        Me.valDiamondOutLenX.Location = New System.Drawing.Point(65, 26)
        Me.valDiamondOutLenX.MaxValue = 9999
        Me.valDiamondOutLenX.MinValue = 0
        Me.valDiamondOutLenX.Name = "valDiamondOutLenX"
        Me.valDiamondOutLenX.PushChange = 1
        Me.valDiamondOutLenX.PushMargin = 500
        Me.valDiamondOutLenX.RefreshWindow = Me.imgMain
        Me.valDiamondOutLenX.Size = New System.Drawing.Size(120, 25)
        Me.valDiamondOutLenX.StopChangeEvent = True
        Me.valDiamondOutLenX.TabIndex = 66
        Me.valDiamondOutLenX.TextIdent = ""
        Me.valDiamondOutLenX.TransparentBackground = True
        Me.valDiamondOutLenX.UnitNo = -1
        Me.valDiamondOutLenX.Value = 100
        '
        'chkDiamondEqualXY
        '
        Me.chkDiamondEqualXY.DataIdent = "equalXY"
        Me.chkDiamondEqualXY.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.chkDiamondEqualXY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkDiamondEqualXY.Location = New System.Drawing.Point(200, 4)
        Me.chkDiamondEqualXY.Name = "chkDiamondEqualXY"
        Me.chkDiamondEqualXY.RefreshWindow = Me.imgMain
        Me.chkDiamondEqualXY.Size = New System.Drawing.Size(100, 21)
        Me.chkDiamondEqualXY.TabIndex = 65
        Me.chkDiamondEqualXY.Text = "XY同一"
        Me.chkDiamondEqualXY.TextIdent = "EqualXY"
        Me.chkDiamondEqualXY.UnitNo = -1
        Me.chkDiamondEqualXY.ValueOff = 0
        Me.chkDiamondEqualXY.ValueOn = 1
        '
        'grpRectangle
        '
        Me.grpRectangle.Controls.Add(Me.valRectangleMidLenY)
        Me.grpRectangle.Controls.Add(Me.valRectangleMidLenX)
        Me.grpRectangle.Controls.Add(Me.valRectangleOutLenY)
        Me.grpRectangle.Controls.Add(Me.valRectangleOutLenX)
        Me.grpRectangle.Controls.Add(Me.chkRectangleEqualXY)
        Me.grpRectangle.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpRectangle.FrameWidth = 0
        Me.grpRectangle.Location = New System.Drawing.Point(5, 94)
        Me.grpRectangle.Name = "grpRectangle"
        Me.grpRectangle.Size = New System.Drawing.Size(310, 150)
        Me.grpRectangle.TabIndex = 66
        Me.grpRectangle.TextIdent = ""
        Me.grpRectangle.TitleColor = System.Drawing.Color.Black
        Me.grpRectangle.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpRectangle.TitleText = ""
        Me.grpRectangle.TransparentBackground = False
        '
        'valRectangleMidLenY
        '
        Me.valRectangleMidLenY.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Row_Width
        Me.valRectangleMidLenY.DataIdent = "rectangleMidLenY"
        Me.valRectangleMidLenY.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.valRectangleMidLenY.DecimalDigits = 0
        Me.valRectangleMidLenY.Interval = 100
        Me.valRectangleMidLenY.Location = New System.Drawing.Point(65, 123)
        Me.valRectangleMidLenY.MaxValue = 9999
        Me.valRectangleMidLenY.MinValue = 0
        Me.valRectangleMidLenY.Name = "valRectangleMidLenY"
        Me.valRectangleMidLenY.PushChange = 1
        Me.valRectangleMidLenY.PushMargin = 500
        Me.valRectangleMidLenY.RefreshWindow = Me.imgMain
        Me.valRectangleMidLenY.Size = New System.Drawing.Size(120, 25)
        Me.valRectangleMidLenY.StopChangeEvent = True
        Me.valRectangleMidLenY.TabIndex = 69
        Me.valRectangleMidLenY.TextIdent = ""
        Me.valRectangleMidLenY.TransparentBackground = True
        Me.valRectangleMidLenY.UnitNo = -1
        Me.valRectangleMidLenY.Value = 25
        '
        'valRectangleMidLenX
        '
        Me.valRectangleMidLenX.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Row_Width
        Me.valRectangleMidLenX.DataIdent = "rectangleMidLenX"
        Me.valRectangleMidLenX.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.valRectangleMidLenX.DecimalDigits = 0
        Me.valRectangleMidLenX.Interval = 100
        Me.valRectangleMidLenX.Location = New System.Drawing.Point(65, 97)
        Me.valRectangleMidLenX.MaxValue = 9999
        Me.valRectangleMidLenX.MinValue = 0
        Me.valRectangleMidLenX.Name = "valRectangleMidLenX"
        Me.valRectangleMidLenX.PushChange = 1
        Me.valRectangleMidLenX.PushMargin = 500
        Me.valRectangleMidLenX.RefreshWindow = Me.imgMain
        Me.valRectangleMidLenX.Size = New System.Drawing.Size(120, 25)
        Me.valRectangleMidLenX.StopChangeEvent = True
        Me.valRectangleMidLenX.TabIndex = 68
        Me.valRectangleMidLenX.TextIdent = ""
        Me.valRectangleMidLenX.TransparentBackground = True
        Me.valRectangleMidLenX.UnitNo = -1
        Me.valRectangleMidLenX.Value = 50
        '
        'valRectangleOutLenY
        '
        Me.valRectangleOutLenY.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Row_Width
        Me.valRectangleOutLenY.DataIdent = "rectangleOutLenY"
        Me.valRectangleOutLenY.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.valRectangleOutLenY.DecimalDigits = 0
        Me.valRectangleOutLenY.Interval = 100
        Me.valRectangleOutLenY.Location = New System.Drawing.Point(65, 52)
        Me.valRectangleOutLenY.MaxValue = 9999
        Me.valRectangleOutLenY.MinValue = 0
        Me.valRectangleOutLenY.Name = "valRectangleOutLenY"
        Me.valRectangleOutLenY.PushChange = 1
        Me.valRectangleOutLenY.PushMargin = 500
        Me.valRectangleOutLenY.RefreshWindow = Me.imgMain
        Me.valRectangleOutLenY.Size = New System.Drawing.Size(120, 25)
        Me.valRectangleOutLenY.StopChangeEvent = True
        Me.valRectangleOutLenY.TabIndex = 67
        Me.valRectangleOutLenY.TextIdent = ""
        Me.valRectangleOutLenY.TransparentBackground = True
        Me.valRectangleOutLenY.UnitNo = -1
        Me.valRectangleOutLenY.Value = 50
        '
        'valRectangleOutLenX
        '
        Me.valRectangleOutLenX.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Row_Width
        Me.valRectangleOutLenX.DataIdent = "rectangleOutLenX"
        Me.valRectangleOutLenX.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.valRectangleOutLenX.DecimalDigits = 0
        Me.valRectangleOutLenX.Interval = 100
        Me.valRectangleOutLenX.Location = New System.Drawing.Point(65, 26)
        Me.valRectangleOutLenX.MaxValue = 9999
        Me.valRectangleOutLenX.MinValue = 0
        Me.valRectangleOutLenX.Name = "valRectangleOutLenX"
        Me.valRectangleOutLenX.PushChange = 1
        Me.valRectangleOutLenX.PushMargin = 500
        Me.valRectangleOutLenX.RefreshWindow = Me.imgMain
        Me.valRectangleOutLenX.Size = New System.Drawing.Size(120, 25)
        Me.valRectangleOutLenX.StopChangeEvent = True
        Me.valRectangleOutLenX.TabIndex = 66
        Me.valRectangleOutLenX.TextIdent = ""
        Me.valRectangleOutLenX.TransparentBackground = True
        Me.valRectangleOutLenX.UnitNo = -1
        Me.valRectangleOutLenX.Value = 100
        '
        'chkRectangleEqualXY
        '
        Me.chkRectangleEqualXY.DataIdent = "equalXY"
        Me.chkRectangleEqualXY.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.chkRectangleEqualXY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkRectangleEqualXY.Location = New System.Drawing.Point(200, 4)
        Me.chkRectangleEqualXY.Name = "chkRectangleEqualXY"
        Me.chkRectangleEqualXY.RefreshWindow = Me.imgMain
        Me.chkRectangleEqualXY.Size = New System.Drawing.Size(100, 21)
        Me.chkRectangleEqualXY.TabIndex = 65
        Me.chkRectangleEqualXY.Text = "XY同一"
        Me.chkRectangleEqualXY.TextIdent = "EqualXY"
        Me.chkRectangleEqualXY.UnitNo = -1
        Me.chkRectangleEqualXY.ValueOff = 0
        Me.chkRectangleEqualXY.ValueOn = 1
        '
        'grpCircle
        '
        Me.grpCircle.Controls.Add(Me.valCircleMidRadius)
        Me.grpCircle.Controls.Add(Me.valCircleOutRadius)
        Me.grpCircle.Controls.Add(Me.lblCircleMidRadius)
        Me.grpCircle.Controls.Add(Me.lblCircleOutRadius)
        Me.grpCircle.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCircle.FrameWidth = 0
        Me.grpCircle.Location = New System.Drawing.Point(5, 94)
        Me.grpCircle.Name = "grpCircle"
        Me.grpCircle.Size = New System.Drawing.Size(310, 150)
        Me.grpCircle.TabIndex = 67
        Me.grpCircle.TextIdent = ""
        Me.grpCircle.TitleColor = System.Drawing.Color.Black
        Me.grpCircle.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpCircle.TitleText = ""
        Me.grpCircle.TransparentBackground = False
        '
        'valCircleMidRadius
        '
        Me.valCircleMidRadius.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Row_Width
        Me.valCircleMidRadius.DataIdent = "circleMidRadius"
        Me.valCircleMidRadius.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.valCircleMidRadius.DecimalDigits = 0
        Me.valCircleMidRadius.Interval = 100
        Me.valCircleMidRadius.Location = New System.Drawing.Point(65, 97)
        Me.valCircleMidRadius.MaxValue = 9999
        Me.valCircleMidRadius.MinValue = 0
        Me.valCircleMidRadius.Name = "valCircleMidRadius"
        Me.valCircleMidRadius.PushChange = 1
        Me.valCircleMidRadius.PushMargin = 500
        Me.valCircleMidRadius.RefreshWindow = Me.imgMain
        Me.valCircleMidRadius.Size = New System.Drawing.Size(120, 25)
        Me.valCircleMidRadius.StopChangeEvent = True
        Me.valCircleMidRadius.TabIndex = 68
        Me.valCircleMidRadius.TextIdent = ""
        Me.valCircleMidRadius.TransparentBackground = True
        Me.valCircleMidRadius.UnitNo = -1
        Me.valCircleMidRadius.Value = 25
        '
        'valCircleOutRadius
        '
        Me.valCircleOutRadius.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Row_Width
        Me.valCircleOutRadius.DataIdent = "circleOutRadius"
        Me.valCircleOutRadius.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.valCircleOutRadius.DecimalDigits = 0
        Me.valCircleOutRadius.Interval = 100
        Me.valCircleOutRadius.Location = New System.Drawing.Point(65, 26)
        Me.valCircleOutRadius.MaxValue = 9999
        Me.valCircleOutRadius.MinValue = 0
        Me.valCircleOutRadius.Name = "valCircleOutRadius"
        Me.valCircleOutRadius.PushChange = 1
        Me.valCircleOutRadius.PushMargin = 500
        Me.valCircleOutRadius.RefreshWindow = Me.imgMain
        Me.valCircleOutRadius.Size = New System.Drawing.Size(120, 25)
        Me.valCircleOutRadius.StopChangeEvent = True
        Me.valCircleOutRadius.TabIndex = 67
        Me.valCircleOutRadius.TextIdent = ""
        Me.valCircleOutRadius.TransparentBackground = True
        Me.valCircleOutRadius.UnitNo = -1
        Me.valCircleOutRadius.Value = 50
        '
        'lblCircleMidRadius
        '
        Me.lblCircleMidRadius.DataIdent = ""
        Me.lblCircleMidRadius.DataType = FZ_CustomControl.DATATYPE.PLCDATA_NOSET
        Me.lblCircleMidRadius.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCircleMidRadius.Location = New System.Drawing.Point(5, 102)
        Me.lblCircleMidRadius.Name = "lblCircleMidRadius"
        Me.lblCircleMidRadius.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCircleMidRadius.RefreshWindow = Nothing
        Me.lblCircleMidRadius.Size = New System.Drawing.Size(55, 20)
        Me.lblCircleMidRadius.StopChangeEvent = True
        Me.lblCircleMidRadius.TabIndex = 61
        Me.lblCircleMidRadius.Text = "半径 :"
        Me.lblCircleMidRadius.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCircleMidRadius.TextIdent = "Radius"
        Me.lblCircleMidRadius.TransparentBackground = True
        Me.lblCircleMidRadius.UnitNo = -1
        '
        'lblCircleOutRadius
        '
        Me.lblCircleOutRadius.DataIdent = ""
        Me.lblCircleOutRadius.DataType = FZ_CustomControl.DATATYPE.PLCDATA_NOSET
        Me.lblCircleOutRadius.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCircleOutRadius.Location = New System.Drawing.Point(5, 31)
        Me.lblCircleOutRadius.Name = "lblCircleOutRadius"
        Me.lblCircleOutRadius.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCircleOutRadius.RefreshWindow = Nothing
        Me.lblCircleOutRadius.Size = New System.Drawing.Size(55, 20)
        Me.lblCircleOutRadius.StopChangeEvent = True
        Me.lblCircleOutRadius.TabIndex = 50
        Me.lblCircleOutRadius.Text = "半径 :"
        Me.lblCircleOutRadius.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCircleOutRadius.TextIdent = "Radius"
        Me.lblCircleOutRadius.TransparentBackground = True
        Me.lblCircleOutRadius.UnitNo = -1
        '
        'grpCross
        '
        Me.grpCross.Controls.Add(Me.valCrossMidWidY)
        Me.grpCross.Controls.Add(Me.valCrossMidLenY)
        Me.grpCross.Controls.Add(Me.valCrossMidWidX)
        Me.grpCross.Controls.Add(Me.valCrossMidLenX)
        Me.grpCross.Controls.Add(Me.valCrossOutWidY)
        Me.grpCross.Controls.Add(Me.valCrossOutLenY)
        Me.grpCross.Controls.Add(Me.valCrossOutWidX)
        Me.grpCross.Controls.Add(Me.valCrossOutLenX)
        Me.grpCross.Controls.Add(Me.chkCrossEqualXY)
        Me.grpCross.Controls.Add(Me.lblMidWidX)
        Me.grpCross.Controls.Add(Me.lblOutWidX)
        Me.grpCross.Controls.Add(Me.lblMidWidY)
        Me.grpCross.Controls.Add(Me.lblMidWid)
        Me.grpCross.Controls.Add(Me.lblOutWidY)
        Me.grpCross.Controls.Add(Me.lblOutWid)
        Me.grpCross.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCross.FrameWidth = 0
        Me.grpCross.Location = New System.Drawing.Point(5, 94)
        Me.grpCross.Name = "grpCross"
        Me.grpCross.Size = New System.Drawing.Size(310, 150)
        Me.grpCross.TabIndex = 68
        Me.grpCross.TextIdent = ""
        Me.grpCross.TitleColor = System.Drawing.Color.Black
        Me.grpCross.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpCross.TitleText = ""
        Me.grpCross.TransparentBackground = False
        '
        'valCrossMidWidY
        '
        Me.valCrossMidWidY.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Row_Width
        Me.valCrossMidWidY.DataIdent = "crossMidWidY"
        Me.valCrossMidWidY.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.valCrossMidWidY.DecimalDigits = 0
        Me.valCrossMidWidY.Interval = 100
        Me.valCrossMidWidY.Location = New System.Drawing.Point(195, 123)
        Me.valCrossMidWidY.MaxValue = 9999
        Me.valCrossMidWidY.MinValue = 0
        Me.valCrossMidWidY.Name = "valCrossMidWidY"
        Me.valCrossMidWidY.PushChange = 1
        Me.valCrossMidWidY.PushMargin = 500
        Me.valCrossMidWidY.RefreshWindow = Me.imgMain
        Me.valCrossMidWidY.Size = New System.Drawing.Size(110, 25)
        Me.valCrossMidWidY.StopChangeEvent = True
        Me.valCrossMidWidY.TabIndex = 79
        Me.valCrossMidWidY.TextIdent = ""
        Me.valCrossMidWidY.TransparentBackground = True
        Me.valCrossMidWidY.UnitNo = -1
        Me.valCrossMidWidY.Value = 25
        '
        'valCrossMidLenY
        '
        Me.valCrossMidLenY.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Row_Width
        Me.valCrossMidLenY.DataIdent = "crossMidLenY"
        Me.valCrossMidLenY.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.valCrossMidLenY.DecimalDigits = 0
        Me.valCrossMidLenY.Interval = 100
        Me.valCrossMidLenY.Location = New System.Drawing.Point(195, 97)
        Me.valCrossMidLenY.MaxValue = 9999
        Me.valCrossMidLenY.MinValue = 0
        Me.valCrossMidLenY.Name = "valCrossMidLenY"
        Me.valCrossMidLenY.PushChange = 1
        Me.valCrossMidLenY.PushMargin = 500
        Me.valCrossMidLenY.RefreshWindow = Me.imgMain
        Me.valCrossMidLenY.Size = New System.Drawing.Size(110, 25)
        Me.valCrossMidLenY.StopChangeEvent = True
        Me.valCrossMidLenY.TabIndex = 78
        Me.valCrossMidLenY.TextIdent = ""
        Me.valCrossMidLenY.TransparentBackground = True
        Me.valCrossMidLenY.UnitNo = -1
        Me.valCrossMidLenY.Value = 50
        '
        'valCrossMidWidX
        '
        Me.valCrossMidWidX.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Row_Width
        Me.valCrossMidWidX.DataIdent = "crossMidWidX"
        Me.valCrossMidWidX.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.valCrossMidWidX.DecimalDigits = 0
        Me.valCrossMidWidX.Interval = 100
        Me.valCrossMidWidX.Location = New System.Drawing.Point(65, 123)
        Me.valCrossMidWidX.MaxValue = 9999
        Me.valCrossMidWidX.MinValue = 0
        Me.valCrossMidWidX.Name = "valCrossMidWidX"
        Me.valCrossMidWidX.PushChange = 1
        Me.valCrossMidWidX.PushMargin = 500
        Me.valCrossMidWidX.RefreshWindow = Me.imgMain
        Me.valCrossMidWidX.Size = New System.Drawing.Size(110, 25)
        Me.valCrossMidWidX.StopChangeEvent = True
        Me.valCrossMidWidX.TabIndex = 77
        Me.valCrossMidWidX.TextIdent = ""
        Me.valCrossMidWidX.TransparentBackground = True
        Me.valCrossMidWidX.UnitNo = -1
        Me.valCrossMidWidX.Value = 25
        '
        'valCrossMidLenX
        '
        Me.valCrossMidLenX.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Row_Width
        Me.valCrossMidLenX.DataIdent = "crossMidLenX"
        Me.valCrossMidLenX.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.valCrossMidLenX.DecimalDigits = 0
        Me.valCrossMidLenX.Interval = 100
        Me.valCrossMidLenX.Location = New System.Drawing.Point(65, 97)
        Me.valCrossMidLenX.MaxValue = 9999
        Me.valCrossMidLenX.MinValue = 0
        Me.valCrossMidLenX.Name = "valCrossMidLenX"
        Me.valCrossMidLenX.PushChange = 1
        Me.valCrossMidLenX.PushMargin = 500
        Me.valCrossMidLenX.RefreshWindow = Me.imgMain
        Me.valCrossMidLenX.Size = New System.Drawing.Size(110, 25)
        Me.valCrossMidLenX.StopChangeEvent = True
        Me.valCrossMidLenX.TabIndex = 76
        Me.valCrossMidLenX.TextIdent = ""
        Me.valCrossMidLenX.TransparentBackground = True
        Me.valCrossMidLenX.UnitNo = -1
        Me.valCrossMidLenX.Value = 50
        '
        'valCrossOutWidY
        '
        Me.valCrossOutWidY.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Row_Width
        Me.valCrossOutWidY.DataIdent = "crossOutWidY"
        Me.valCrossOutWidY.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.valCrossOutWidY.DecimalDigits = 0
        Me.valCrossOutWidY.Interval = 100
        Me.valCrossOutWidY.Location = New System.Drawing.Point(195, 52)
        Me.valCrossOutWidY.MaxValue = 9999
        Me.valCrossOutWidY.MinValue = 0
        Me.valCrossOutWidY.Name = "valCrossOutWidY"
        Me.valCrossOutWidY.PushChange = 1
        Me.valCrossOutWidY.PushMargin = 500
        Me.valCrossOutWidY.RefreshWindow = Me.imgMain
        Me.valCrossOutWidY.Size = New System.Drawing.Size(110, 25)
        Me.valCrossOutWidY.StopChangeEvent = True
        Me.valCrossOutWidY.TabIndex = 75
        Me.valCrossOutWidY.TextIdent = ""
        Me.valCrossOutWidY.TransparentBackground = True
        Me.valCrossOutWidY.UnitNo = -1
        Me.valCrossOutWidY.Value = 50
        '
        'valCrossOutLenY
        '
        Me.valCrossOutLenY.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Row_Width
        Me.valCrossOutLenY.DataIdent = "crossOutLenY"
        Me.valCrossOutLenY.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.valCrossOutLenY.DecimalDigits = 0
        Me.valCrossOutLenY.Interval = 100
        Me.valCrossOutLenY.Location = New System.Drawing.Point(195, 26)
        Me.valCrossOutLenY.MaxValue = 9999
        Me.valCrossOutLenY.MinValue = 0
        Me.valCrossOutLenY.Name = "valCrossOutLenY"
        Me.valCrossOutLenY.PushChange = 1
        Me.valCrossOutLenY.PushMargin = 500
        Me.valCrossOutLenY.RefreshWindow = Me.imgMain
        Me.valCrossOutLenY.Size = New System.Drawing.Size(110, 25)
        Me.valCrossOutLenY.StopChangeEvent = True
        Me.valCrossOutLenY.TabIndex = 74
        Me.valCrossOutLenY.TextIdent = ""
        Me.valCrossOutLenY.TransparentBackground = True
        Me.valCrossOutLenY.UnitNo = -1
        Me.valCrossOutLenY.Value = 100
        '
        'valCrossOutWidX
        '
        Me.valCrossOutWidX.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Row_Width
        Me.valCrossOutWidX.DataIdent = "crossOutWidX"
        Me.valCrossOutWidX.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.valCrossOutWidX.DecimalDigits = 0
        Me.valCrossOutWidX.Interval = 100
        Me.valCrossOutWidX.Location = New System.Drawing.Point(65, 52)
        Me.valCrossOutWidX.MaxValue = 9999
        Me.valCrossOutWidX.MinValue = 0
        Me.valCrossOutWidX.Name = "valCrossOutWidX"
        Me.valCrossOutWidX.PushChange = 1
        Me.valCrossOutWidX.PushMargin = 500
        Me.valCrossOutWidX.RefreshWindow = Me.imgMain
        Me.valCrossOutWidX.Size = New System.Drawing.Size(110, 25)
        Me.valCrossOutWidX.StopChangeEvent = True
        Me.valCrossOutWidX.TabIndex = 73
        Me.valCrossOutWidX.TextIdent = ""
        Me.valCrossOutWidX.TransparentBackground = True
        Me.valCrossOutWidX.UnitNo = -1
        Me.valCrossOutWidX.Value = 50
        '
        'valCrossOutLenX
        '
        Me.valCrossOutLenX.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Row_Width
        Me.valCrossOutLenX.DataIdent = "crossOutLenX"
        Me.valCrossOutLenX.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.valCrossOutLenX.DecimalDigits = 0
        Me.valCrossOutLenX.Interval = 100
        Me.valCrossOutLenX.Location = New System.Drawing.Point(65, 26)
        Me.valCrossOutLenX.MaxValue = 9999
        Me.valCrossOutLenX.MinValue = 0
        Me.valCrossOutLenX.Name = "valCrossOutLenX"
        Me.valCrossOutLenX.PushChange = 1
        Me.valCrossOutLenX.PushMargin = 500
        Me.valCrossOutLenX.RefreshWindow = Me.imgMain
        Me.valCrossOutLenX.Size = New System.Drawing.Size(110, 25)
        Me.valCrossOutLenX.StopChangeEvent = True
        Me.valCrossOutLenX.TabIndex = 72
        Me.valCrossOutLenX.TextIdent = ""
        Me.valCrossOutLenX.TransparentBackground = True
        Me.valCrossOutLenX.UnitNo = -1
        Me.valCrossOutLenX.Value = 100
        '
        'chkCrossEqualXY
        '
        Me.chkCrossEqualXY.DataIdent = "equalXY"
        Me.chkCrossEqualXY.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.chkCrossEqualXY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkCrossEqualXY.Location = New System.Drawing.Point(200, 4)
        Me.chkCrossEqualXY.Name = "chkCrossEqualXY"
        Me.chkCrossEqualXY.RefreshWindow = Me.imgMain
        Me.chkCrossEqualXY.Size = New System.Drawing.Size(100, 21)
        Me.chkCrossEqualXY.TabIndex = 51
        Me.chkCrossEqualXY.Text = "XY同一"
        Me.chkCrossEqualXY.TextIdent = "EqualXY"
        Me.chkCrossEqualXY.UnitNo = -1
        Me.chkCrossEqualXY.ValueOff = 0
        Me.chkCrossEqualXY.ValueOn = 1
        '
        'lblMidWidX
        '
        Me.lblMidWidX.DataIdent = ""
        Me.lblMidWidX.DataType = FZ_CustomControl.DATATYPE.PLCDATA_NOSET
        Me.lblMidWidX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMidWidX.Location = New System.Drawing.Point(50, 128)
        Me.lblMidWidX.Name = "lblMidWidX"
        Me.lblMidWidX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMidWidX.RefreshWindow = Nothing
        Me.lblMidWidX.Size = New System.Drawing.Size(15, 20)
        Me.lblMidWidX.StopChangeEvent = True
        Me.lblMidWidX.TabIndex = 71
        Me.lblMidWidX.Text = "X"
        Me.lblMidWidX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMidWidX.TextIdent = "X"
        Me.lblMidWidX.TransparentBackground = True
        Me.lblMidWidX.UnitNo = -1
        '
        'lblOutWidX
        '
        Me.lblOutWidX.DataIdent = ""
        Me.lblOutWidX.DataType = FZ_CustomControl.DATATYPE.PLCDATA_NOSET
        Me.lblOutWidX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOutWidX.Location = New System.Drawing.Point(50, 57)
        Me.lblOutWidX.Name = "lblOutWidX"
        Me.lblOutWidX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutWidX.RefreshWindow = Nothing
        Me.lblOutWidX.Size = New System.Drawing.Size(15, 20)
        Me.lblOutWidX.StopChangeEvent = True
        Me.lblOutWidX.TabIndex = 69
        Me.lblOutWidX.Text = "X"
        Me.lblOutWidX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutWidX.TextIdent = "X"
        Me.lblOutWidX.TransparentBackground = True
        Me.lblOutWidX.UnitNo = -1
        '
        'lblMidWidY
        '
        Me.lblMidWidY.DataIdent = ""
        Me.lblMidWidY.DataType = FZ_CustomControl.DATATYPE.PLCDATA_NOSET
        Me.lblMidWidY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMidWidY.Location = New System.Drawing.Point(180, 128)
        Me.lblMidWidY.Name = "lblMidWidY"
        Me.lblMidWidY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMidWidY.RefreshWindow = Nothing
        Me.lblMidWidY.Size = New System.Drawing.Size(15, 20)
        Me.lblMidWidY.StopChangeEvent = True
        Me.lblMidWidY.TabIndex = 67
        Me.lblMidWidY.Text = "Y"
        Me.lblMidWidY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMidWidY.TextIdent = "Y"
        Me.lblMidWidY.TransparentBackground = True
        Me.lblMidWidY.UnitNo = -1
        '
        'lblMidWid
        '
        Me.lblMidWid.DataIdent = ""
        Me.lblMidWid.DataType = FZ_CustomControl.DATATYPE.PLCDATA_NOSET
        Me.lblMidWid.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMidWid.Location = New System.Drawing.Point(5, 128)
        Me.lblMidWid.Name = "lblMidWid"
        Me.lblMidWid.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMidWid.RefreshWindow = Nothing
        Me.lblMidWid.Size = New System.Drawing.Size(40, 20)
        Me.lblMidWid.StopChangeEvent = True
        Me.lblMidWid.TabIndex = 65
        Me.lblMidWid.Text = "幅 :"
        Me.lblMidWid.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMidWid.TextIdent = "Wid"
        Me.lblMidWid.TransparentBackground = True
        Me.lblMidWid.UnitNo = -1
        '
        'lblOutWidY
        '
        Me.lblOutWidY.DataIdent = ""
        Me.lblOutWidY.DataType = FZ_CustomControl.DATATYPE.PLCDATA_NOSET
        Me.lblOutWidY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOutWidY.Location = New System.Drawing.Point(180, 57)
        Me.lblOutWidY.Name = "lblOutWidY"
        Me.lblOutWidY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutWidY.RefreshWindow = Nothing
        Me.lblOutWidY.Size = New System.Drawing.Size(15, 20)
        Me.lblOutWidY.StopChangeEvent = True
        Me.lblOutWidY.TabIndex = 57
        Me.lblOutWidY.Text = "Y"
        Me.lblOutWidY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutWidY.TextIdent = "Y"
        Me.lblOutWidY.TransparentBackground = True
        Me.lblOutWidY.UnitNo = -1
        '
        'lblOutWid
        '
        Me.lblOutWid.DataIdent = ""
        Me.lblOutWid.DataType = FZ_CustomControl.DATATYPE.PLCDATA_NOSET
        Me.lblOutWid.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblOutWid.Location = New System.Drawing.Point(5, 57)
        Me.lblOutWid.Name = "lblOutWid"
        Me.lblOutWid.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblOutWid.RefreshWindow = Nothing
        Me.lblOutWid.Size = New System.Drawing.Size(40, 20)
        Me.lblOutWid.StopChangeEvent = True
        Me.lblOutWid.TabIndex = 55
        Me.lblOutWid.Text = "幅 :"
        Me.lblOutWid.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblOutWid.TextIdent = "Wid"
        Me.lblOutWid.TransparentBackground = True
        Me.lblOutWid.UnitNo = -1
        '
        'grpFigsetModel
        '
        Me.grpFigsetModel.Controls.Add(Me.chkSaveModelImage)
        Me.grpFigsetModel.Controls.Add(Me.figsetModel)
        Me.grpFigsetModel.Controls.Add(Me.btnModelStandard)
        Me.grpFigsetModel.Controls.Add(Me.btnModelDeteil)
        Me.grpFigsetModel.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpFigsetModel.FrameWidth = 0
        Me.grpFigsetModel.Location = New System.Drawing.Point(0, 48)
        Me.grpFigsetModel.Name = "grpFigsetModel"
        Me.grpFigsetModel.Size = New System.Drawing.Size(359, 510)
        Me.grpFigsetModel.TabIndex = 6
        Me.grpFigsetModel.TextIdent = ""
        Me.grpFigsetModel.TitleColor = System.Drawing.Color.Black
        Me.grpFigsetModel.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpFigsetModel.TitleText = ""
        Me.grpFigsetModel.TransparentBackground = False
        '
        'chkSaveModelImage
        '
        Me.chkSaveModelImage.DataIdent = "saveModelimage"
        Me.chkSaveModelImage.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.chkSaveModelImage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkSaveModelImage.Location = New System.Drawing.Point(0, 413)
        Me.chkSaveModelImage.Name = "chkSaveModelImage"
        Me.chkSaveModelImage.RefreshWindow = Nothing
        Me.chkSaveModelImage.Size = New System.Drawing.Size(166, 22)
        Me.chkSaveModelImage.TabIndex = 46
        Me.chkSaveModelImage.Text = "モデル登録画像を保存"
        Me.chkSaveModelImage.TextIdent = "MakeModel"
        Me.chkSaveModelImage.UnitNo = -1
        Me.chkSaveModelImage.ValueOff = 0
        Me.chkSaveModelImage.ValueOn = 1
        Me.chkSaveModelImage.Visible = False
        '
        'figsetModel
        '
        Me.figsetModel.CautionMessage = "図形登録してください"
        Me.figsetModel.CautionMessageFont = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Bold)
        Me.figsetModel.CircleMode = 0
        Me.figsetModel.DataIdent = "ModelRegistAct"
        Me.figsetModel.DataIdentNum_Figure = 0
        Me.figsetModel.DataType = FZ_CustomControl.DATATYPE.CHARACTER
        Me.figsetModel.DeleteDisable = False
        Me.figsetModel.ExclusionMode = True
        Me.figsetModel.FigureKind = 0
        Me.figsetModel.FigureMax = 1
        Me.figsetModel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.figsetModel.ImageWindow = Me.imgMain
        Me.figsetModel.LineArrowMode = True
        Me.figsetModel.Location = New System.Drawing.Point(13, 15)
        Me.figsetModel.Name = "figsetModel"
        Me.figsetModel.NotOnlyFigureEnabled = False
        Me.figsetModel.OrNotEnabled = True
        Me.figsetModel.RefreshWindow = Nothing
        Me.figsetModel.SelectedIndex = 0
        Me.figsetModel.Size = New System.Drawing.Size(320, 420)
        Me.figsetModel.StopChangeEvent = True
        Me.figsetModel.TabIndex = 45
        Me.figsetModel.TextIdent = ""
        Me.figsetModel.TransparentBackground = True
        Me.figsetModel.UnitNo = -1
        '
        'btnModelStandard
        '
        Me.btnModelStandard.BorderColor = System.Drawing.Color.Empty
        Me.btnModelStandard.ButtonStyle = FZ_CustomControl.ButtonStyle.Push_Button
        Me.btnModelStandard.DataIdent = ""
        Me.btnModelStandard.DataType = FZ_CustomControl.DATATYPE.PLCDATA_NOSET
        Me.btnModelStandard.DropDownMenu = Nothing
        Me.btnModelStandard.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnModelStandard.Icon = Nothing
        Me.btnModelStandard.IconDisabled = Nothing
        Me.btnModelStandard.ImageDisabled = Nothing
    End Sub

End Class
