Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        '
        'lblAxisR
        '
        Me.lblAxisR.Location = New System.Drawing.Point(13, 159)
        Me.lblAxisR.Name = "lblAxisR"
        Me.lblAxisR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisR.RefreshWindow = Nothing
        Me.lblAxisR.Size = New System.Drawing.Size(73, 25)
        Me.lblAxisR.StopChangeEvent = True
        Me.lblAxisR.TabIndex = 11
        Me.lblAxisR.Text = "R軸 :"
        Me.lblAxisR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisR.TextIdent = "lblAxisR"
        Me.lblAxisR.TransparentBackground = True
        Me.lblAxisR.UnitNo = -1

        '
        'numResolutionV2
        '
        Me.numResolutionV2.BackColor = System.Drawing.SystemColors.Window
        Me.numResolutionV2.DataIdent = "gearResolutionV"
        Me.numResolutionV2.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.numResolutionV2.DecimalDigits = 4
        Me.numResolutionV2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numResolutionV2.Location = New System.Drawing.Point(336, 94)
        Me.numResolutionV2.MaxValue = MAXMOVERANGE
        Me.numResolutionV2.Measurement = 0.0R
        Me.numResolutionV2.MinValue = 0.0R
        Me.numResolutionV2.Name = "numResolutionV2"
        Me.numResolutionV2.RefreshWindow = Nothing
        Me.numResolutionV2.Size = New System.Drawing.Size(115, 20)
        Me.numResolutionV2.StopChangeEvent = True
        Me.numResolutionV2.TabIndex = 53
        Me.numResolutionV2.TextIdent = ""
        Me.numResolutionV2.TransparentBackground = False
        Me.numResolutionV2.UnitNo = -1
        Me.numResolutionV2.Value = 0.0R
        '
        'lblAxisW2
        '
        Me.lblAxisW2.DataIdent = ""
        Me.lblAxisW2.DataType = FZ_CustomControl.DATATYPE.WORD
        Me.lblAxisW2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisW2.Location = New System.Drawing.Point(13, 128)
        Me.lblAxisW2.Name = "lblAxisW2"
        Me.lblAxisW2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisW2.RefreshWindow = Nothing
        Me.lblAxisW2.Size = New System.Drawing.Size(73, 25)
        Me.lblAxisW2.StopChangeEvent = True
        Me.lblAxisW2.TabIndex = 11
        Me.lblAxisW2.Text = "W軸 :"
        Me.lblAxisW2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisW2.TextIdent = "lblAxisW"
        Me.lblAxisW2.TransparentBackground = True
        Me.lblAxisW2.UnitNo = -1
        '
        'lblAxisV2
        '
        Me.lblAxisV2.DataIdent = ""
        Me.lblAxisV2.DataType = FZ_CustomControl.DATATYPE.WORD
        Me.lblAxisV2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisV2.Location = New System.Drawing.Point(13, 97)
        Me.lblAxisV2.Name = "lblAxisV2"
        Me.lblAxisV2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisV2.RefreshWindow = Nothing
        Me.lblAxisV2.Size = New System.Drawing.Size(73, 25)
        Me.lblAxisV2.StopChangeEvent = True
        Me.lblAxisV2.TabIndex = 11
        Me.lblAxisV2.Text = "V軸 :"
        Me.lblAxisV2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisV2.TextIdent = "lblAxisV"
        Me.lblAxisV2.TransparentBackground = True
        Me.lblAxisV2.UnitNo = -1
        '
        'lblGearResolution4
        '
        Me.lblGearResolution4.DataIdent = ""
        Me.lblGearResolution4.DataType = FZ_CustomControl.DATATYPE.WORD
        Me.lblGearResolution4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblGearResolution4.Location = New System.Drawing.Point(336, 35)
        Me.lblGearResolution4.Name = "lblGearResolution4"
        Me.lblGearResolution4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblGearResolution4.RefreshWindow = Nothing
        Me.lblGearResolution4.Size = New System.Drawing.Size(130, 25)

        Me.lblGearResolution4.StopChangeEvent = True
        Me.lblGearResolution4.TabIndex = 11
        Me.lblGearResolution4.Text = "補正移動量"
        Me.lblGearResolution4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblGearResolution4.TextIdent = "lblGearResolution"
        Me.lblGearResolution4.TransparentBackground = True
        Me.lblGearResolution4.UnitNo = -1
        '
        'lblMoveDirection4
        '
        Me.lblMoveDirection4.DataIdent = ""
        Me.lblMoveDirection4.DataType = FZ_CustomControl.DATATYPE.WORD
        Me.lblMoveDirection4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveDirection4.Location = New System.Drawing.Point(89, 35)
        Me.lblMoveDirection4.Name = "lblMoveDirection4"
        Me.lblMoveDirection4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveDirection4.RefreshWindow = Nothing
        Me.lblMoveDirection4.Size = New System.Drawing.Size(241, 25)
        Me.lblMoveDirection4.StopChangeEvent = True
        Me.lblMoveDirection4.TabIndex = 11
        Me.lblMoveDirection4.Text = "原点復帰終了直前の軸移動方向"
        Me.lblMoveDirection4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveDirection4.TextIdent = "lblMoveDirection"
        Me.lblMoveDirection4.TransparentBackground = True
        Me.lblMoveDirection4.UnitNo = -1
        '
        'lblAxisU2
        '
        Me.lblAxisU2.DataIdent = ""
        Me.lblAxisU2.DataType = FZ_CustomControl.DATATYPE.WORD
        Me.lblAxisU2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisU2.Location = New System.Drawing.Point(13, 66)
        Me.lblAxisU2.Name = "lblAxisU2"
        Me.lblAxisU2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisU2.RefreshWindow = Nothing
        Me.lblAxisU2.Size = New System.Drawing.Size(73, 25)
        Me.lblAxisU2.StopChangeEvent = True
        Me.lblAxisU2.TabIndex = 11
        Me.lblAxisU2.Text = "U軸 :"
        Me.lblAxisU2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisU2.TextIdent = "lblAxisU"
        Me.lblAxisU2.TransparentBackground = True
        Me.lblAxisU2.UnitNo = -1

        '
        'grpBacklashUVW
        '
        Me.grpBacklashUVW.Controls.Add(Me.grpAxisW1)
        Me.grpBacklashUVW.Controls.Add(Me.grpAxisV1)
        Me.grpBacklashUVW.Controls.Add(Me.grpAxisU1)
        Me.grpBacklashUVW.Controls.Add(Me.numResolutionU1)
        Me.grpBacklashUVW.Controls.Add(Me.numResolutionW1)
        Me.grpBacklashUVW.Controls.Add(Me.numResolutionV1)
        Me.grpBacklashUVW.Controls.Add(Me.lblAxisW1)
        Me.grpBacklashUVW.Controls.Add(Me.lblAxisV1)
        Me.grpBacklashUVW.Controls.Add(Me.lblGearResolution3)
        Me.grpBacklashUVW.Controls.Add(Me.lblMoveDirection3)
        Me.grpBacklashUVW.Controls.Add(Me.lblAxisU1)
        Me.grpBacklashUVW.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpBacklashUVW.FrameWidth = 2
        Me.grpBacklashUVW.Location = New System.Drawing.Point(13, 322)
        Me.grpBacklashUVW.Name = "grpBacklashUVW"
        Me.grpBacklashUVW.Size = New System.Drawing.Size(479, 160)
        Me.grpBacklashUVW.TextIdent = "grpBacklash"
        Me.grpBacklashUVW.TitleColor = System.Drawing.Color.Black
        Me.grpBacklashUVW.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpBacklashUVW.TitleText = "バックラッシュ補正設定"
        Me.grpBacklashUVW.TransparentBackground = False
        '
        'grpAxisW1
        '
        Me.grpAxisW1.Controls.Add(Me.rdoNegativeW1)
        Me.grpAxisW1.Controls.Add(Me.rdoPositiveW1)
        Me.grpAxisW1.FrameColor = System.Drawing.SystemColors.Control
        Me.grpAxisW1.FrameWidth = 0
        Me.grpAxisW1.Location = New System.Drawing.Point(89, 122)
        Me.grpAxisW1.Name = "grpAxisW1"
        Me.grpAxisW1.Size = New System.Drawing.Size(215, 25)
        Me.grpAxisW1.TextIdent = ""
        Me.grpAxisW1.TitleColor = System.Drawing.Color.Black
        Me.grpAxisW1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAxisW1.TitleText = ""
        Me.grpAxisW1.TransparentBackground = False
        '
        'rdoNegativeW1
        '
        Me.rdoNegativeW1.DataIdent = "moveDirectionW"
        Me.rdoNegativeW1.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.rdoNegativeW1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoNegativeW1.Location = New System.Drawing.Point(113, 3)
        Me.rdoNegativeW1.Name = "rdoNegativeW1"
        Me.rdoNegativeW1.RefreshWindow = Nothing
        Me.rdoNegativeW1.Size = New System.Drawing.Size(100, 20)
        Me.rdoNegativeW1.TabIndex = 11
        Me.rdoNegativeW1.TabStop = False
        Me.rdoNegativeW1.Text = "負方向"
        Me.rdoNegativeW1.TextIdent = "rdoDirNegative"
        Me.rdoNegativeW1.TransparentBackground = True
        Me.rdoNegativeW1.UnitNo = -1
        Me.rdoNegativeW1.Value = 1
        '
        'rdoPositiveW1
        '
        Me.rdoPositiveW1.DataIdent = "moveDirectionW"
        Me.rdoPositiveW1.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.rdoPositiveW1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoPositiveW1.Location = New System.Drawing.Point(3, 3)
        Me.rdoPositiveW1.Name = "rdoPositiveW1"
        Me.rdoPositiveW1.RefreshWindow = Nothing
        Me.rdoPositiveW1.Size = New System.Drawing.Size(100, 20)
        Me.rdoPositiveW1.TabIndex = 10
        Me.rdoPositiveW1.TabStop = False
        Me.rdoPositiveW1.Text = "正方向"
        Me.rdoPositiveW1.TextIdent = "rdoDirPositive"
        Me.rdoPositiveW1.TransparentBackground = True
        Me.rdoPositiveW1.UnitNo = -1
        Me.rdoPositiveW1.Value = 0
        '
        'grpAxisV1
        '
        Me.grpAxisV1.Controls.Add(Me.rdoNegativeV1)
        Me.grpAxisV1.Controls.Add(Me.rdoPositiveV1)
        Me.grpAxisV1.FrameColor = System.Drawing.SystemColors.Control
        Me.grpAxisV1.FrameWidth = 0
        Me.grpAxisV1.Location = New System.Drawing.Point(89, 91)
        Me.grpAxisV1.Name = "grpAxisV1"
        Me.grpAxisV1.Size = New System.Drawing.Size(215, 25)
        Me.grpAxisV1.TextIdent = ""
        Me.grpAxisV1.TitleColor = System.Drawing.Color.Black
        Me.grpAxisV1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAxisV1.TitleText = ""
        Me.grpAxisV1.TransparentBackground = False
        '
        'rdoNegativeV1
        '
        Me.rdoNegativeV1.DataIdent = "moveDirectionV"
        Me.rdoNegativeV1.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.rdoNegativeV1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoNegativeV1.Location = New System.Drawing.Point(113, 3)
        Me.rdoNegativeV1.Name = "rdoNegativeV1"
        Me.rdoNegativeV1.RefreshWindow = Nothing
        Me.rdoNegativeV1.Size = New System.Drawing.Size(100, 20)
        Me.rdoNegativeV1.TabIndex = 11
        Me.rdoNegativeV1.TabStop = False
        Me.rdoNegativeV1.Text = "負方向"
        Me.rdoNegativeV1.TextIdent = "rdoDirNegative"
        Me.rdoNegativeV1.TransparentBackground = True
        Me.rdoNegativeV1.UnitNo = -1
        Me.rdoNegativeV1.Value = 1
        '
        'rdoPositiveV1
        '
        Me.rdoPositiveV1.DataIdent = "moveDirectionV"
        Me.rdoPositiveV1.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.rdoPositiveV1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoPositiveV1.Location = New System.Drawing.Point(3, 3)
        Me.rdoPositiveV1.Name = "rdoPositiveV1"
        Me.rdoPositiveV1.RefreshWindow = Nothing
        Me.rdoPositiveV1.Size = New System.Drawing.Size(100, 20)
        Me.rdoPositiveV1.TabIndex = 10
        Me.rdoPositiveV1.TabStop = False
        Me.rdoPositiveV1.Text = "正方向"
        Me.rdoPositiveV1.TextIdent = "rdoDirPositive"
        Me.rdoPositiveV1.TransparentBackground = True
        Me.rdoPositiveV1.UnitNo = -1
        Me.rdoPositiveV1.Value = 0
        '
        'grpAxisU1
        '
        Me.grpAxisU1.Controls.Add(Me.rdoNegativeU1)
        Me.grpAxisU1.Controls.Add(Me.rdoPositiveU1)
        Me.grpAxisU1.FrameColor = System.Drawing.SystemColors.Control
        Me.grpAxisU1.FrameWidth = 0
        Me.grpAxisU1.Location = New System.Drawing.Point(89, 60)
        Me.grpAxisU1.Name = "grpAxisU1"
        Me.grpAxisU1.Size = New System.Drawing.Size(215, 25)
        Me.grpAxisU1.TextIdent = ""
        Me.grpAxisU1.TitleColor = System.Drawing.Color.Black
        Me.grpAxisU1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAxisU1.TitleText = ""
        Me.grpAxisU1.TransparentBackground = False
        '
        'rdoNegativeU1
        '
        Me.rdoNegativeU1.DataIdent = "moveDirectionU"
        Me.rdoNegativeU1.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.rdoNegativeU1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoNegativeU1.Location = New System.Drawing.Point(113, 3)
        Me.rdoNegativeU1.Name = "rdoNegativeU1"
        Me.rdoNegativeU1.RefreshWindow = Nothing
        Me.rdoNegativeU1.Size = New System.Drawing.Size(100, 20)
        Me.rdoNegativeU1.TabIndex = 11
        Me.rdoNegativeU1.TabStop = False
        Me.rdoNegativeU1.Text = "負方向"
        Me.rdoNegativeU1.TextIdent = "rdoDirNegative"
        Me.rdoNegativeU1.TransparentBackground = True
        Me.rdoNegativeU1.UnitNo = -1
        Me.rdoNegativeU1.Value = 1
        '
        'rdoPositiveU1
        '
        Me.rdoPositiveU1.DataIdent = "moveDirectionU"
        Me.rdoPositiveU1.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.rdoPositiveU1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoPositiveU1.Location = New System.Drawing.Point(3, 3)
        Me.rdoPositiveU1.Name = "rdoPositiveU1"
        Me.rdoPositiveU1.RefreshWindow = Nothing
        Me.rdoPositiveU1.Size = New System.Drawing.Size(100, 20)
        Me.rdoPositiveU1.TabIndex = 10
        Me.rdoPositiveU1.TabStop = False
        Me.rdoPositiveU1.Text = "正方向"
        Me.rdoPositiveU1.TextIdent = "rdoDirPositive"
        Me.rdoPositiveU1.TransparentBackground = True
        Me.rdoPositiveU1.UnitNo = -1
        Me.rdoPositiveU1.Value = 0
        '
        'numResolutionU1
        '
        Me.numResolutionU1.BackColor = System.Drawing.SystemColors.Window
        Me.numResolutionU1.DataIdent = "gearResolutionU"
        Me.numResolutionU1.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.numResolutionU1.DecimalDigits = 4
        Me.numResolutionU1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numResolutionU1.Location = New System.Drawing.Point(336, 63)
        Me.numResolutionU1.MaxValue = MAXMOVERANGE
        Me.numResolutionU1.Measurement = 0.0R
        Me.numResolutionU1.MinValue = 0.0R
        Me.numResolutionU1.Name = "numResolutionU1"
        Me.numResolutionU1.RefreshWindow = Nothing
        Me.numResolutionU1.Size = New System.Drawing.Size(115, 20)
        Me.numResolutionU1.StopChangeEvent = True
        Me.numResolutionU1.TabIndex = 54
        Me.numResolutionU1.TextIdent = ""
        Me.numResolutionU1.TransparentBackground = False
        Me.numResolutionU1.UnitNo = -1
        Me.numResolutionU1.Value = 0.0R
        '
        'numResolutionW1
        '
        Me.numResolutionW1.BackColor = System.Drawing.SystemColors.Window
        Me.numResolutionW1.DataIdent = "gearResolutionW"
        Me.numResolutionW1.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.numResolutionW1.DecimalDigits = 4
        Me.numResolutionW1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numResolutionW1.Location = New System.Drawing.Point(336, 125)
        Me.numResolutionW1.MaxValue = MAXMOVERANGE
        Me.numResolutionW1.Measurement = 0.0R
        Me.numResolutionW1.MinValue = 0.0R
        Me.numResolutionW1.Name = "numResolutionW1"
        Me.numResolutionW1.RefreshWindow = Nothing
        Me.numResolutionW1.Size = New System.Drawing.Size(115, 20)
        Me.numResolutionW1.StopChangeEvent = True
        Me.numResolutionW1.TabIndex = 53
        Me.numResolutionW1.TextIdent = ""
        Me.numResolutionW1.TransparentBackground = False
        Me.numResolutionW1.UnitNo = -1
        Me.numResolutionW1.Value = 0.0R
        '
        'numResolutionV1
        '
        Me.numResolutionV1.BackColor = System.Drawing.SystemColors.Window
        Me.numResolutionV1.DataIdent = "gearResolutionV"
        Me.numResolutionV1.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.numResolutionV1.DecimalDigits = 4
        Me.numResolutionV1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numResolutionV1.Location = New System.Drawing.Point(336, 94)
        Me.numResolutionV1.MaxValue = MAXMOVERANGE
        Me.numResolutionV1.Measurement = 0.0R
        Me.numResolutionV1.MinValue = 0.0R
        Me.numResolutionV1.Name = "numResolutionV1"
        Me.numResolutionV1.RefreshWindow = Nothing
        Me.numResolutionV1.Size = New System.Drawing.Size(115, 20)
        Me.numResolutionV1.StopChangeEvent = True
        Me.numResolutionV1.TabIndex = 53
        Me.numResolutionV1.TextIdent = ""
        Me.numResolutionV1.TransparentBackground = False
        Me.numResolutionV1.UnitNo = -1
        Me.numResolutionV1.Value = 0.0R
        '
        'lblAxisW1
        '
        Me.lblAxisW1.DataIdent = ""
        Me.lblAxisW1.DataType = FZ_CustomControl.DATATYPE.WORD
        Me.lblAxisW1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisW1.Location = New System.Drawing.Point(13, 128)
        Me.lblAxisW1.Name = "lblAxisW1"
        Me.lblAxisW1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisW1.RefreshWindow = Nothing
        Me.lblAxisW1.Size = New System.Drawing.Size(73, 25)
        Me.lblAxisW1.StopChangeEvent = True
        Me.lblAxisW1.TabIndex = 11
        Me.lblAxisW1.Text = "W軸 :"
        Me.lblAxisW1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisW1.TextIdent = "lblAxisW"
        Me.lblAxisW1.TransparentBackground = True
        Me.lblAxisW1.UnitNo = -1
        '
        'lblAxisV1
        '
        Me.lblAxisV1.DataIdent = ""
        Me.lblAxisV1.DataType = FZ_CustomControl.DATATYPE.WORD
        Me.lblAxisV1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisV1.Location = New System.Drawing.Point(13, 97)
        Me.lblAxisV1.Name = "lblAxisV1"
        Me.lblAxisV1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisV1.RefreshWindow = Nothing
        Me.lblAxisV1.Size = New System.Drawing.Size(73, 25)
        Me.lblAxisV1.StopChangeEvent = True
        Me.lblAxisV1.TabIndex = 11
        Me.lblAxisV1.Text = "V軸 :"
        Me.lblAxisV1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisV1.TextIdent = "lblAxisV"
        Me.lblAxisV1.TransparentBackground = True
        Me.lblAxisV1.UnitNo = -1
        '
        'lblGearResolution3
        '
        Me.lblGearResolution3.DataIdent = ""
        Me.lblGearResolution3.DataType = FZ_CustomControl.DATATYPE.WORD
        Me.lblGearResolution3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblGearResolution3.Location = New System.Drawing.Point(336, 35)
        Me.lblGearResolution3.Name = "lblGearResolution3"
        Me.lblGearResolution3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblGearResolution3.RefreshWindow = Nothing
        Me.lblGearResolution3.Size = New System.Drawing.Size(130, 25)

        Me.lblGearResolution3.StopChangeEvent = True
        Me.lblGearResolution3.TabIndex = 11
        Me.lblGearResolution3.Text = "ギアの分解能"
        Me.lblGearResolution3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblGearResolution3.TextIdent = "lblGearResolution"
        Me.lblGearResolution3.TransparentBackground = True
        Me.lblGearResolution3.UnitNo = -1
        '
        'lblMoveDirection3
        '
        Me.lblMoveDirection3.DataIdent = ""
        Me.lblMoveDirection3.DataType = FZ_CustomControl.DATATYPE.WORD
        Me.lblMoveDirection3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveDirection3.Location = New System.Drawing.Point(89, 35)
        Me.lblMoveDirection3.Name = "lblMoveDirection3"
        Me.lblMoveDirection3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveDirection3.RefreshWindow = Nothing
        Me.lblMoveDirection3.Size = New System.Drawing.Size(241, 25)
        Me.lblMoveDirection3.StopChangeEvent = True
        Me.lblMoveDirection3.TabIndex = 11
        Me.lblMoveDirection3.Text = "原点復帰終了直前の軸移動方向"
        Me.lblMoveDirection3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveDirection3.TextIdent = "lblMoveDirection"
        Me.lblMoveDirection3.TransparentBackground = True
        Me.lblMoveDirection3.UnitNo = -1
        '
        'lblAxisU1
        '
        Me.lblAxisU1.DataIdent = ""
        Me.lblAxisU1.DataType = FZ_CustomControl.DATATYPE.WORD
        Me.lblAxisU1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisU1.Location = New System.Drawing.Point(13, 66)
        Me.lblAxisU1.Name = "lblAxisU1"
        Me.lblAxisU1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisU1.RefreshWindow = Nothing
        Me.lblAxisU1.Size = New System.Drawing.Size(73, 25)
        Me.lblAxisU1.StopChangeEvent = True
        Me.lblAxisU1.TabIndex = 11
        Me.lblAxisU1.Text = "U軸 :"
        Me.lblAxisU1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisU1.TextIdent = "lblAxisU"
        Me.lblAxisU1.TransparentBackground = True
        Me.lblAxisU1.UnitNo = -1
        '
        'grpBacklashXY
        '
        Me.grpBacklashXY.Controls.Add(Me.grpAxisY1)
        Me.grpBacklashXY.Controls.Add(Me.grpAxisX1)
        Me.grpBacklashXY.Controls.Add(Me.numResolutionX1)
        Me.grpBacklashXY.Controls.Add(Me.numResolutionY1)
        Me.grpBacklashXY.Controls.Add(Me.lblAxisY1)
        Me.grpBacklashXY.Controls.Add(Me.lblGearResolution1)
        Me.grpBacklashXY.Controls.Add(Me.lblMoveDirection1)
        Me.grpBacklashXY.Controls.Add(Me.lblAxisX1)
        Me.grpBacklashXY.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpBacklashXY.FrameWidth = 2
        Me.grpBacklashXY.Location = New System.Drawing.Point(13, 184)
        Me.grpBacklashXY.Name = "grpBacklashXY"
        Me.grpBacklashXY.Size = New System.Drawing.Size(479, 129)
        Me.grpBacklashXY.TextIdent = "grpBacklash"
        Me.grpBacklashXY.TitleColor = System.Drawing.Color.Black
        Me.grpBacklashXY.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpBacklashXY.TitleText = "バックラッシュ補正設定"
        Me.grpBacklashXY.TransparentBackground = False
        '
        'grpAxisY1
        '
        Me.grpAxisY1.Controls.Add(Me.rdoNegativeY1)
        Me.grpAxisY1.Controls.Add(Me.rdoPositiveY1)
        Me.grpAxisY1.FrameColor = System.Drawing.SystemColors.Control
        Me.grpAxisY1.FrameWidth = 0
        Me.grpAxisY1.Location = New System.Drawing.Point(89, 91)
        Me.grpAxisY1.Name = "grpAxisY1"
        Me.grpAxisY1.Size = New System.Drawing.Size(215, 25)
        Me.grpAxisY1.TextIdent = ""
        Me.grpAxisY1.TitleColor = System.Drawing.Color.Black
        Me.grpAxisY1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAxisY1.TitleText = ""
        Me.grpAxisY1.TransparentBackground = False
        '
        'rdoNegativeY1
        '
        Me.rdoNegativeY1.DataIdent = "moveDirectionY"
        Me.rdoNegativeY1.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.rdoNegativeY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoNegativeY1.Location = New System.Drawing.Point(113, 3)
        Me.rdoNegativeY1.Name = "rdoNegativeY1"
        Me.rdoNegativeY1.RefreshWindow = Nothing
        Me.rdoNegativeY1.Size = New System.Drawing.Size(100, 20)
        Me.rdoNegativeY1.TabIndex = 11
        Me.rdoNegativeY1.TabStop = False
        Me.rdoNegativeY1.Text = "負方向"
        Me.rdoNegativeY1.TextIdent = "rdoDirNegative"
        Me.rdoNegativeY1.TransparentBackground = True
        Me.rdoNegativeY1.UnitNo = -1
        Me.rdoNegativeY1.Value = 1
        '
        'rdoPositiveY1
        '
        Me.rdoPositiveY1.DataIdent = "moveDirectionY"
        Me.rdoPositiveY1.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.rdoPositiveY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoPositiveY1.Location = New System.Drawing.Point(3, 3)
        Me.rdoPositiveY1.Name = "rdoPositiveY1"
        Me.rdoPositiveY1.RefreshWindow = Nothing
        Me.rdoPositiveY1.Size = New System.Drawing.Size(100, 20)
        Me.rdoPositiveY1.TabIndex = 10
        Me.rdoPositiveY1.TabStop = False
        Me.rdoPositiveY1.Text = "正方向"
        Me.rdoPositiveY1.TextIdent = "rdoDirPositive"
        Me.rdoPositiveY1.TransparentBackground = True
        Me.rdoPositiveY1.UnitNo = -1
        Me.rdoPositiveY1.Value = 0
        '
        'grpAxisX1
        '
        Me.grpAxisX1.Controls.Add(Me.rdoNegativeX1)
        Me.grpAxisX1.Controls.Add(Me.rdoPositiveX1)
        Me.grpAxisX1.FrameColor = System.Drawing.SystemColors.Control
        Me.grpAxisX1.FrameWidth = 0
        Me.grpAxisX1.Location = New System.Drawing.Point(89, 60)
        Me.grpAxisX1.Name = "grpAxisX1"
        Me.grpAxisX1.Size = New System.Drawing.Size(215, 25)
        Me.grpAxisX1.TextIdent = ""
        Me.grpAxisX1.TitleColor = System.Drawing.Color.Black
        Me.grpAxisX1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAxisX1.TitleText = ""
        Me.grpAxisX1.TransparentBackground = False
        '
        'rdoNegativeX1
        '
        Me.rdoNegativeX1.DataIdent = "moveDirectionX"
        Me.rdoNegativeX1.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.rdoNegativeX1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoNegativeX1.Location = New System.Drawing.Point(113, 3)
        Me.rdoNegativeX1.Name = "rdoNegativeX1"
        Me.rdoNegativeX1.RefreshWindow = Nothing
        Me.rdoNegativeX1.Size = New System.Drawing.Size(100, 20)
        Me.rdoNegativeX1.TabIndex = 11
        Me.rdoNegativeX1.TabStop = False
        Me.rdoNegativeX1.Text = "負方向"
        Me.rdoNegativeX1.TextIdent = "rdoDirNegative"
        Me.rdoNegativeX1.TransparentBackground = True
        Me.rdoNegativeX1.UnitNo = -1
        Me.rdoNegativeX1.Value = 1
        '
        'rdoPositiveX1
        '
        Me.rdoPositiveX1.DataIdent = "moveDirectionX"
        Me.rdoPositiveX1.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.rdoPositiveX1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoPositiveX1.Location = New System.Drawing.Point(3, 3)
        Me.rdoPositiveX1.Name = "rdoPositiveX1"
        Me.rdoPositiveX1.RefreshWindow = Nothing
        Me.rdoPositiveX1.Size = New System.Drawing.Size(100, 20)
        Me.rdoPositiveX1.TabIndex = 10
        Me.rdoPositiveX1.TabStop = False
        Me.rdoPositiveX1.Text = "正方向"
        Me.rdoPositiveX1.TextIdent = "rdoDirPositive"
        Me.rdoPositiveX1.TransparentBackground = True
        Me.rdoPositiveX1.UnitNo = -1
        Me.rdoPositiveX1.Value = 0
        '
        'numResolutionX1
        '
        Me.numResolutionX1.BackColor = System.Drawing.SystemColors.Window
        Me.numResolutionX1.DataIdent = "gearResolutionX"
        Me.numResolutionX1.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.numResolutionX1.DecimalDigits = 4
        Me.numResolutionX1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numResolutionX1.Location = New System.Drawing.Point(336, 63)
        Me.numResolutionX1.MaxValue = MAXMOVERANGE
        Me.numResolutionX1.Measurement = 0.0R
        Me.numResolutionX1.MinValue = 0.0R
        Me.numResolutionX1.Name = "numResolutionX1"
        Me.numResolutionX1.RefreshWindow = Nothing
        Me.numResolutionX1.Size = New System.Drawing.Size(115, 20)
        Me.numResolutionX1.StopChangeEvent = True
        Me.numResolutionX1.TabIndex = 54
        Me.numResolutionX1.TextIdent = ""
        Me.numResolutionX1.TransparentBackground = False
        Me.numResolutionX1.UnitNo = -1
        Me.numResolutionX1.Value = 0.0R
        '
        'numResolutionY1
        '
        Me.numResolutionY1.BackColor = System.Drawing.SystemColors.Window
        Me.numResolutionY1.DataIdent = "gearResolutionY"
        Me.numResolutionY1.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.numResolutionY1.DecimalDigits = 4
        Me.numResolutionY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numResolutionY1.Location = New System.Drawing.Point(336, 94)
        Me.numResolutionY1.MaxValue = MAXMOVERANGE
        Me.numResolutionY1.Measurement = 0.0R
        Me.numResolutionY1.MinValue = 0.0R
        Me.numResolutionY1.Name = "numResolutionY1"
        Me.numResolutionY1.RefreshWindow = Nothing
        Me.numResolutionY1.Size = New System.Drawing.Size(115, 20)
        Me.numResolutionY1.StopChangeEvent = True
        Me.numResolutionY1.TabIndex = 53
        Me.numResolutionY1.TextIdent = ""
        Me.numResolutionY1.TransparentBackground = False
        Me.numResolutionY1.UnitNo = -1
        Me.numResolutionY1.Value = 0.0R
        '
        'lblAxisY1
        '
        Me.lblAxisY1.DataIdent = ""
        Me.lblAxisY1.DataType = FZ_CustomControl.DATATYPE.WORD
        Me.lblAxisY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisY1.Location = New System.Drawing.Point(13, 97)
        Me.lblAxisY1.Name = "lblAxisY1"
        Me.lblAxisY1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisY1.RefreshWindow = Nothing
        Me.lblAxisY1.Size = New System.Drawing.Size(73, 25)
        Me.lblAxisY1.StopChangeEvent = True
        Me.lblAxisY1.TabIndex = 11
        Me.lblAxisY1.Text = "Y軸 :"
        Me.lblAxisY1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisY1.TextIdent = "lblAxisY"
        Me.lblAxisY1.TransparentBackground = True
        Me.lblAxisY1.UnitNo = -1
        '
        'lblGearResolution1
        '
        Me.lblGearResolution1.DataIdent = ""
        Me.lblGearResolution1.DataType = FZ_CustomControl.DATATYPE.WORD
        Me.lblGearResolution1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblGearResolution1.Location = New System.Drawing.Point(336, 35)
        Me.lblGearResolution1.Name = "lblGearResolution1"
        Me.lblGearResolution1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblGearResolution1.RefreshWindow = Nothing
        Me.lblGearResolution1.Size = New System.Drawing.Size(130, 25)

        Me.lblGearResolution1.StopChangeEvent = True
        Me.lblGearResolution1.TabIndex = 11
        Me.lblGearResolution1.Text = "ギアの分解能"
        Me.lblGearResolution1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblGearResolution1.TextIdent = "lblGearResolution"
        Me.lblGearResolution1.TransparentBackground = True
        Me.lblGearResolution1.UnitNo = -1
        '
        'lblMoveDirection1
        '
        Me.lblMoveDirection1.DataIdent = ""
        Me.lblMoveDirection1.DataType = FZ_CustomControl.DATATYPE.WORD
        Me.lblMoveDirection1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveDirection1.Location = New System.Drawing.Point(89, 35)
        Me.lblMoveDirection1.Name = "lblMoveDirection1"
        Me.lblMoveDirection1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveDirection1.RefreshWindow = Nothing
        Me.lblMoveDirection1.Size = New System.Drawing.Size(241, 25)
        Me.lblMoveDirection1.StopChangeEvent = True
        Me.lblMoveDirection1.TabIndex = 11
        Me.lblMoveDirection1.Text = "原点復帰終了直前の軸移動方向"
        Me.lblMoveDirection1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveDirection1.TextIdent = "lblMoveDirection"
        Me.lblMoveDirection1.TransparentBackground = True
        Me.lblMoveDirection1.UnitNo = -1
        '
        'lblAxisX1
        '
        Me.lblAxisX1.DataIdent = ""
        Me.lblAxisX1.DataType = FZ_CustomControl.DATATYPE.WORD
        Me.lblAxisX1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisX1.Location = New System.Drawing.Point(13, 66)
        Me.lblAxisX1.Name = "lblAxisX1"
        Me.lblAxisX1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisX1.RefreshWindow = Nothing
        Me.lblAxisX1.Size = New System.Drawing.Size(73, 25)
        Me.lblAxisX1.StopChangeEvent = True
        Me.lblAxisX1.TabIndex = 11
        Me.lblAxisX1.Text = "X軸 :"
        Me.lblAxisX1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisX1.TextIdent = "lblAxisX"
        Me.lblAxisX1.TransparentBackground = True
        Me.lblAxisX1.UnitNo = -1
        '
        'grpBacklashXYT
        '
        Me.grpBacklashXYT.Controls.Add(Me.grpAxisY2)
        Me.grpBacklashXYT.Controls.Add(Me.grpAxisX2)
        Me.grpBacklashXYT.Controls.Add(Me.numResolutionX2)
        Me.grpBacklashXYT.Controls.Add(Me.numResolutionY2)
        Me.grpBacklashXYT.Controls.Add(Me.lblAxisT)
        Me.grpBacklashXYT.Controls.Add(Me.lblAxisY2)
        Me.grpBacklashXYT.Controls.Add(Me.lblGearResolution2)
        Me.grpBacklashXYT.Controls.Add(Me.lblMoveDirection2)
        Me.grpBacklashXYT.Controls.Add(Me.lblAxisX2)
        Me.grpBacklashXYT.Controls.Add(Me.grpAxisL)
        Me.grpBacklashXYT.Controls.Add(Me.numResolutionL)
        Me.grpBacklashXYT.Controls.Add(Me.grpAxisT)
        Me.grpBacklashXYT.Controls.Add(Me.numResolutionT)
        Me.grpBacklashXYT.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpBacklashXYT.FrameWidth = 2
        Me.grpBacklashXYT.Location = New System.Drawing.Point(13, 15)
        Me.grpBacklashXYT.Name = "grpBacklashXYT"
        Me.grpBacklashXYT.Size = New System.Drawing.Size(479, 160)
        Me.grpBacklashXYT.TextIdent = "grpBacklash"
        Me.grpBacklashXYT.TitleColor = System.Drawing.Color.Black
        Me.grpBacklashXYT.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpBacklashXYT.TitleText = "バックラッシュ補正設定"
        Me.grpBacklashXYT.TransparentBackground = False
        '
        'grpAxisY2
        '
        Me.grpAxisY2.Controls.Add(Me.rdoNegativeY2)
        Me.grpAxisY2.Controls.Add(Me.rdoPositiveY2)
        Me.grpAxisY2.FrameColor = System.Drawing.SystemColors.Control
        Me.grpAxisY2.FrameWidth = 0
        Me.grpAxisY2.Location = New System.Drawing.Point(89, 91)
        Me.grpAxisY2.Name = "grpAxisY2"
        Me.grpAxisY2.Size = New System.Drawing.Size(215, 25)
        Me.grpAxisY2.TextIdent = ""
        Me.grpAxisY2.TitleColor = System.Drawing.Color.Black
        Me.grpAxisY2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAxisY2.TitleText = ""
        Me.grpAxisY2.TransparentBackground = False
        '
        'rdoNegativeY2
        '
        Me.rdoNegativeY2.DataIdent = "moveDirectionY"
        Me.rdoNegativeY2.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.rdoNegativeY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoNegativeY2.Location = New System.Drawing.Point(113, 3)
        Me.rdoNegativeY2.Name = "rdoNegativeY2"
        Me.rdoNegativeY2.RefreshWindow = Nothing
        Me.rdoNegativeY2.Size = New System.Drawing.Size(100, 20)
        Me.rdoNegativeY2.TabIndex = 11
        Me.rdoNegativeY2.TabStop = False
        Me.rdoNegativeY2.Text = "負方向"
        Me.rdoNegativeY2.TextIdent = "rdoDirNegative"
        Me.rdoNegativeY2.TransparentBackground = True
        Me.rdoNegativeY2.UnitNo = -1
        Me.rdoNegativeY2.Value = 1
        '
        'rdoPositiveY2
        '
        Me.rdoPositiveY2.DataIdent = "moveDirectionY"
        Me.rdoPositiveY2.DataType = FZ_CustomControl.DATATYPE.REAL
        Me.rdoPositiveY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoPositiveY2.Location = New System.Drawing.Point(3, 3)
        Me.rdoPositiveY2.Name = "rdoPositiveY2"
        Me.rdoPositiveY2.RefreshWindow = Nothing
        Me.rdoPositiveY2.Size = New System.Drawing.Size(100, 20)
        Me.rdoPositiveY2.TabIndex = 10
        Me.rdoPositiveY2.TabStop = False
        Me.rdoPositiveY2.Text = "正方向"
        Me.rdoPositiveY2.TextIdent = "rdoDirPositive"
        Me.rdoPositiveY2.TransparentBackground = True
        Me.rdoPositiveY2.UnitNo = -1
        Me.rdoPositiveY2.Value = 0
        '
        'grpAxisX2
        '
        Me.grpAxisX2.Controls.Add(Me.rdoNegativeX2)
        Me.grpAxisX2.Controls.Add(Me.rdoPositiveX2)
        Me.grpAxisX2.FrameColor = System.Drawing.SystemColors.Control
        Me.grpAxisX2.FrameWidth = 0
        Me.grpAxisX2.Location = New System.Drawing.Point(89, 60)
        Me.grpAxisX2.Name = "grpAxisX2"
        Me.grpAxisX2.Size = New System.Drawing.Size(215, 25)
        Me.grpAxisX2.TextIdent = ""

    End Sub


End Class
