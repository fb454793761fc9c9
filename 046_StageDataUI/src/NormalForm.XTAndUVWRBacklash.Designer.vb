Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '******************************************************************************
    '　機能： フォームコンポーネントの設定
    '　入力： なし
    '　出力： なし
    '　備考：
    '******************************************************************************
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()

        Me.rdoXorYNegativeX.UnitNo = -1
        Me.rdoXorYNegativeX.Value = 1
        '
        'rdoXorYPositiveX
        '
        Me.rdoXorYPositiveX.DataIdent = "moveDirectionX"
        Me.rdoXorYPositiveX.DataType = FZ_CustomControl.DATATYPE.longtype
        Me.rdoXorYPositiveX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoXorYPositiveX.Location = New System.Drawing.Point(3, 3)
        Me.rdoXorYPositiveX.Name = "rdoXorYPositiveX"
        Me.rdoXorYPositiveX.RefreshWindow = Nothing
        Me.rdoXorYPositiveX.Size = New System.Drawing.Size(100, 20)
        Me.rdoXorYPositiveX.TabIndex = 10
        Me.rdoXorYPositiveX.TabStop = False
        Me.rdoXorYPositiveX.Text = "正方向"
        Me.rdoXorYPositiveX.TextIdent = "rdoDirPositive"
        Me.rdoXorYPositiveX.TransparentBackground = True
        Me.rdoXorYPositiveX.UnitNo = -1
        Me.rdoXorYPositiveX.Value = 0
        '
        'numXorYResolutionX
        '
        Me.numXorYResolutionX.BackColor = System.Drawing.SystemColors.Window
        Me.numXorYResolutionX.DataIdent = "gearResolutionX"
        Me.numXorYResolutionX.DataType = FZ_CustomControl.DATATYPE.longtype
        Me.numXorYResolutionX.DecimalDigits = 4
        Me.numXorYResolutionX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numXorYResolutionX.Location = New System.Drawing.Point(336, 63)
        Me.numXorYResolutionX.MaxValue = MAXMOVERANGE
        Me.numXorYResolutionX.Measurement = 0.0R
        Me.numXorYResolutionX.MinValue = 0.0R
        Me.numXorYResolutionX.Name = "numXorYResolutionX"
        Me.numXorYResolutionX.RefreshWindow = Nothing
        Me.numXorYResolutionX.Size = New System.Drawing.Size(115, 20)
        Me.numXorYResolutionX.StopChangeEvent = True
        Me.numXorYResolutionX.TabIndex = 54
        Me.numXorYResolutionX.TextIdent = ""
        Me.numXorYResolutionX.TransparentBackground = False
        Me.numXorYResolutionX.UnitNo = -1
        Me.numXorYResolutionX.Value = 0.0R
        '
        'lblXorYGearResolution
        '
        Me.lblXorYGearResolution.DataIdent = ""
        Me.lblXorYGearResolution.DataType = FZ_CustomControl.DATATYPE.none
        Me.lblXorYGearResolution.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXorYGearResolution.Location = New System.Drawing.Point(336, 35)
        Me.lblXorYGearResolution.Name = "lblXorYGearResolution"
        Me.lblXorYGearResolution.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXorYGearResolution.RefreshWindow = Nothing
        Me.lblXorYGearResolution.Size = New System.Drawing.Size(130, 25)
        Me.lblXorYGearResolution.StopChangeEvent = True
        Me.lblXorYGearResolution.TabIndex = 11
        Me.lblXorYGearResolution.Text = "ギアの分解能"
        Me.lblXorYGearResolution.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXorYGearResolution.TextIdent = "lblGearResolution"
        Me.lblXorYGearResolution.TransparentBackground = True
        Me.lblXorYGearResolution.UnitNo = -1
        '
        'lblXorYMoveDirection
        '
        Me.lblXorYMoveDirection.DataIdent = ""
        Me.lblXorYMoveDirection.DataType = FZ_CustomControl.DATATYPE.none
        Me.lblXorYMoveDirection.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXorYMoveDirection.Location = New System.Drawing.Point(89, 35)
        Me.lblXorYMoveDirection.Name = "lblXorYMoveDirection"
        Me.lblXorYMoveDirection.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXorYMoveDirection.RefreshWindow = Nothing
        Me.lblXorYMoveDirection.Size = New System.Drawing.Size(241, 25)
        Me.lblXorYMoveDirection.StopChangeEvent = True
        Me.lblXorYMoveDirection.TabIndex = 11
        Me.lblXorYMoveDirection.Text = "原点復帰終了直前の軸移動方向"
        Me.lblXorYMoveDirection.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXorYMoveDirection.TextIdent = "lblMoveDirection"
        Me.lblXorYMoveDirection.TransparentBackground = True
        Me.lblXorYMoveDirection.UnitNo = -1
        '
        'lblXorYAxisX
        '
        Me.lblXorYAxisX.DataIdent = ""
        Me.lblXorYAxisX.DataType = FZ_CustomControl.DATATYPE.none
        Me.lblXorYAxisX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXorYAxisX.Location = New System.Drawing.Point(13, 66)
        Me.lblXorYAxisX.Name = "lblXorYAxisX"
        Me.lblXorYAxisX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXorYAxisX.RefreshWindow = Nothing
        Me.lblXorYAxisX.Size = New System.Drawing.Size(73, 25)
        Me.lblXorYAxisX.StopChangeEvent = True
        Me.lblXorYAxisX.TabIndex = 11
        Me.lblXorYAxisX.Text = "X軸 :"
        Me.lblXorYAxisX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXorYAxisX.TextIdent = "lblAxisX"
        Me.lblXorYAxisX.TransparentBackground = True
        Me.lblXorYAxisX.UnitNo = -1
        '
        'grpBacklashXT
        '
        Me.grpBacklashXT.Controls.Add(Me.grpAxisX5)
        Me.grpBacklashXT.Controls.Add(Me.lblGearResolution5)
        Me.grpBacklashXT.Controls.Add(Me.lblMoveDirection5)
        Me.grpBacklashXT.Controls.Add(Me.lblAxisX5)
        Me.grpBacklashXT.Controls.Add(Me.numResolutionL5)
        Me.grpBacklashXT.Controls.Add(Me.numResolutionT5)
        Me.grpBacklashXT.Controls.Add(Me.numResolutionX5)
        Me.grpBacklashXT.Controls.Add(Me.numResolutionY5)
        Me.grpBacklashXT.Controls.Add(Me.lblAxisT5)
        Me.grpBacklashXT.Controls.Add(Me.lblAxisY5)
        Me.grpBacklashXT.Controls.Add(Me.grpAxisL5)
        Me.grpBacklashXT.Controls.Add(Me.grpAxisT5)
        Me.grpBacklashXT.Controls.Add(Me.grpAxisY5)
        Me.grpBacklashXT.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpBacklashXT.FrameWidth = 2
        Me.grpBacklashXT.Location = New System.Drawing.Point(509, 15)
        Me.grpBacklashXT.Name = "grpBacklashXT"
        Me.grpBacklashXT.Size = New System.Drawing.Size(479, 128)
        Me.grpBacklashXT.TextIdent = "grpBacklash"
        Me.grpBacklashXT.TitleColor = System.Drawing.Color.Black
        Me.grpBacklashXT.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpBacklashXT.TitleText = "バックラッシュ補正設定"
        Me.grpBacklashXT.TransparentBackground = False
        '
        'grpAxisX5
        '
        Me.grpAxisX5.Controls.Add(Me.rdoNegativeX5)
        Me.grpAxisX5.Controls.Add(Me.rdoPositiveX5)
        Me.grpAxisX5.FrameColor = System.Drawing.SystemColors.Control
        Me.grpAxisX5.FrameWidth = 0
        Me.grpAxisX5.Location = New System.Drawing.Point(89, 60)
        Me.grpAxisX5.Name = "grpAxisX5"
        Me.grpAxisX5.Size = New System.Drawing.Size(215, 25)
        Me.grpAxisX5.TextIdent = ""
        Me.grpAxisX5.TitleColor = System.Drawing.Color.Black
        Me.grpAxisX5.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAxisX5.TitleText = ""
        Me.grpAxisX5.TransparentBackground = False
        '
        'rdoNegativeX5
        '
        Me.rdoNegativeX5.DataIdent = "moveDirectionX"
        Me.rdoNegativeX5.DataType = FZ_CustomControl.DATATYPE.longtype
        Me.rdoNegativeX5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoNegativeX5.Location = New System.Drawing.Point(113, 3)
        Me.rdoNegativeX5.Name = "rdoNegativeX5"
        Me.rdoNegativeX5.RefreshWindow = Nothing
        Me.rdoNegativeX5.Size = New System.Drawing.Size(100, 20)
        Me.rdoNegativeX5.TabIndex = 11
        Me.rdoNegativeX5.TabStop = False
        Me.rdoNegativeX5.Text = "負方向"
        Me.rdoNegativeX5.TextIdent = "rdoDirNegative"
        Me.rdoNegativeX5.TransparentBackground = True
        Me.rdoNegativeX5.UnitNo = -1
        Me.rdoNegativeX5.Value = 1
        '
        'rdoPositiveX5
        '
        Me.rdoPositiveX5.DataIdent = "moveDirectionX"
        Me.rdoPositiveX5.DataType = FZ_CustomControl.DATATYPE.longtype
        Me.rdoPositiveX5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoPositiveX5.Location = New System.Drawing.Point(3, 3)
        Me.rdoPositiveX5.Name = "rdoPositiveX5"
        Me.rdoPositiveX5.RefreshWindow = Nothing
        Me.rdoPositiveX5.Size = New System.Drawing.Size(100, 20)
        Me.rdoPositiveX5.TabIndex = 10
        Me.rdoPositiveX5.TabStop = False
        Me.rdoPositiveX5.Text = "正方向"
        Me.rdoPositiveX5.TextIdent = "rdoDirPositive"
        Me.rdoPositiveX5.TransparentBackground = True
        Me.rdoPositiveX5.UnitNo = -1
        Me.rdoPositiveX5.Value = 0
        '
        'lblGearResolution5
        '
        Me.lblGearResolution5.DataIdent = ""
        Me.lblGearResolution5.DataType = FZ_CustomControl.DATATYPE.none
        Me.lblGearResolution5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblGearResolution5.Location = New System.Drawing.Point(336, 35)
        Me.lblGearResolution5.Name = "lblGearResolution5"
        Me.lblGearResolution5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblGearResolution5.RefreshWindow = Nothing
        Me.lblGearResolution5.Size = New System.Drawing.Size(130, 25)
        Me.lblGearResolution5.StopChangeEvent = True
        Me.lblGearResolution5.TabIndex = 11
        Me.lblGearResolution5.Text = "ギアの分解能"
        Me.lblGearResolution5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblGearResolution5.TextIdent = "lblGearResolution"
        Me.lblGearResolution5.TransparentBackground = True
        Me.lblGearResolution5.UnitNo = -1
        '
        'lblMoveDirection5
        '
        Me.lblMoveDirection5.DataIdent = ""
        Me.lblMoveDirection5.DataType = FZ_CustomControl.DATATYPE.none
        Me.lblMoveDirection5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveDirection5.Location = New System.Drawing.Point(89, 35)
        Me.lblMoveDirection5.Name = "lblMoveDirection5"
        Me.lblMoveDirection5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveDirection5.RefreshWindow = Nothing
        Me.lblMoveDirection5.Size = New System.Drawing.Size(241, 25)
        Me.lblMoveDirection5.StopChangeEvent = True
        Me.lblMoveDirection5.TabIndex = 11
        Me.lblMoveDirection5.Text = "原点復帰終了直前の軸移動方向"
        Me.lblMoveDirection5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveDirection5.TextIdent = "lblMoveDirection"
        Me.lblMoveDirection5.TransparentBackground = True
        Me.lblMoveDirection5.UnitNo = -1
        '
        'lblAxisX5
        '
        Me.lblAxisX5.DataIdent = ""
        Me.lblAxisX5.DataType = FZ_CustomControl.DATATYPE.none
        Me.lblAxisX5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisX5.Location = New System.Drawing.Point(13, 66)
        Me.lblAxisX5.Name = "lblAxisX5"
        Me.lblAxisX5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisX5.RefreshWindow = Nothing
        Me.lblAxisX5.Size = New System.Drawing.Size(73, 25)
        Me.lblAxisX5.StopChangeEvent = True
        Me.lblAxisX5.TabIndex = 11
        Me.lblAxisX5.Text = "X軸 :"
        Me.lblAxisX5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisX5.TextIdent = "lblAxisX"
        Me.lblAxisX5.TransparentBackground = True
        Me.lblAxisX5.UnitNo = -1
        '
        'numResolutionL5
        '
        Me.numResolutionL5.BackColor = System.Drawing.SystemColors.Window
        Me.numResolutionL5.DataIdent = "gearResolutionLinearTheta"
        Me.numResolutionL5.DataType = FZ_CustomControl.DATATYPE.longtype
        Me.numResolutionL5.DecimalDigits = 4
        Me.numResolutionL5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numResolutionL5.Location = New System.Drawing.Point(336, 94)
        Me.numResolutionL5.MaxValue = MAXMOVERANGE
        Me.numResolutionL5.Measurement = 0.0R
        Me.numResolutionL5.MinValue = 0.0R
        Me.numResolutionL5.Name = "numResolutionL5"
        Me.numResolutionL5.RefreshWindow = Nothing
        Me.numResolutionL5.Size = New System.Drawing.Size(115, 20)
        Me.numResolutionL5.StopChangeEvent = True
        Me.numResolutionL5.TabIndex = 55
        Me.numResolutionL5.TextIdent = ""
        Me.numResolutionL5.TransparentBackground = False
        Me.numResolutionL5.UnitNo = -1
        Me.numResolutionL5.Value = 0.0R
        '
        'numResolutionT5
        '
        Me.numResolutionT5.BackColor = System.Drawing.SystemColors.Window
        Me.numResolutionT5.DataIdent = "gearResolutionTheta"
        Me.numResolutionT5.DataType = FZ_CustomControl.DATATYPE.longtype
        Me.numResolutionT5.DecimalDigits = 4
        Me.numResolutionT5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numResolutionT5.Location = New System.Drawing.Point(336, 94)
        Me.numResolutionT5.MaxValue = MAXMOVEANGLERANGE
        Me.numResolutionT5.Measurement = 0.0R
        Me.numResolutionT5.MinValue = 0.0R
        Me.numResolutionT5.Name = "numResolutionT5"
        Me.numResolutionT5.RefreshWindow = Nothing
        Me.numResolutionT5.Size = New System.Drawing.Size(115, 20)
        Me.numResolutionT5.StopChangeEvent = True
        Me.numResolutionT5.TabIndex = 59
        Me.numResolutionT5.TextIdent = ""
        Me.numResolutionT5.TransparentBackground = False
        Me.numResolutionT5.UnitNo = -1
        Me.numResolutionT5.Value = 0.0R
        '
        'numResolutionX5
        '
        Me.numResolutionX5.BackColor = System.Drawing.SystemColors.Window
        Me.numResolutionX5.DataIdent = "gearResolutionX"
        Me.numResolutionX5.DataType = FZ_CustomControl.DATATYPE.longtype
        Me.numResolutionX5.DecimalDigits = 4
        Me.numResolutionX5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numResolutionX5.Location = New System.Drawing.Point(336, 63)
        Me.numResolutionX5.MaxValue = MAXMOVERANGE
        Me.numResolutionX5.Measurement = 0.0R
        Me.numResolutionX5.MinValue = 0.0R
        Me.numResolutionX5.Name = "numResolutionX5"
        Me.numResolutionX5.RefreshWindow = Nothing
        Me.numResolutionX5.Size = New System.Drawing.Size(115, 20)
        Me.numResolutionX5.StopChangeEvent = True
        Me.numResolutionX5.TabIndex = 54
        Me.numResolutionX5.TextIdent = ""
        Me.numResolutionX5.TransparentBackground = False
        Me.numResolutionX5.UnitNo = -1
        Me.numResolutionX5.Value = 0.0R
        '
        'numResolutionY5
        '
        Me.numResolutionY5.BackColor = System.Drawing.SystemColors.Window
        Me.numResolutionY5.DataIdent = "gearResolutionY"
        Me.numResolutionY5.DataType = FZ_CustomControl.DATATYPE.longtype
        Me.numResolutionY5.DecimalDigits = 4
        Me.numResolutionY5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numResolutionY5.Location = New System.Drawing.Point(336, 63)
        Me.numResolutionY5.MaxValue = MAXMOVERANGE
        Me.numResolutionY5.Measurement = 0.0R
        Me.numResolutionY5.MinValue = 0.0R
        Me.numResolutionY5.Name = "numResolutionY5"
        Me.numResolutionY5.RefreshWindow = Nothing
        Me.numResolutionY5.Size = New System.Drawing.Size(115, 20)
        Me.numResolutionY5.StopChangeEvent = True
        Me.numResolutionY5.TabIndex = 53
        Me.numResolutionY5.TextIdent = ""
        Me.numResolutionY5.TransparentBackground = False
        Me.numResolutionY5.UnitNo = -1
        Me.numResolutionY5.Value = 0.0R
        '
        'lblAxisT5
        '
        Me.lblAxisT5.DataIdent = ""
        Me.lblAxisT5.DataType = FZ_CustomControl.DATATYPE.none
        Me.lblAxisT5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisT5.Location = New System.Drawing.Point(13, 97)
        Me.lblAxisT5.Name = "lblAxisT5"
        Me.lblAxisT5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisT5.RefreshWindow = Nothing
        Me.lblAxisT5.Size = New System.Drawing.Size(73, 25)
        Me.lblAxisT5.StopChangeEvent = True
        Me.lblAxisT5.TabIndex = 11
        Me.lblAxisT5.Text = "θ軸 :"
        Me.lblAxisT5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisT5.TextIdent = "lblAxisT"
        Me.lblAxisT5.TransparentBackground = True
        Me.lblAxisT5.UnitNo = -1
        '
        'lblAxisY5
        '
        Me.lblAxisY5.DataIdent = ""
        Me.lblAxisY5.DataType = FZ_CustomControl.DATATYPE.none
        Me.lblAxisY5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisY5.Location = New System.Drawing.Point(13, 66)
        Me.lblAxisY5.Name = "lblAxisY5"
        Me.lblAxisY5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisY5.RefreshWindow = Nothing
        Me.lblAxisY5.Size = New System.Drawing.Size(73, 25)
        Me.lblAxisY5.StopChangeEvent = True
        Me.lblAxisY5.TabIndex = 11
        Me.lblAxisY5.Text = "Y軸 :"
        Me.lblAxisY5.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisY5.TextIdent = "lblAxisY"
        Me.lblAxisY5.TransparentBackground = True
        Me.lblAxisY5.UnitNo = -1
        '
        'grpAxisL5
        '
        Me.grpAxisL5.Controls.Add(Me.rdoNegativeTH5)
        Me.grpAxisL5.Controls.Add(Me.rdoPositiveTH5)
        Me.grpAxisL5.FrameColor = System.Drawing.SystemColors.Control
        Me.grpAxisL5.FrameWidth = 0
        Me.grpAxisL5.Location = New System.Drawing.Point(89, 91)
        Me.grpAxisL5.Name = "grpAxisL5"
        Me.grpAxisL5.Size = New System.Drawing.Size(215, 25)
        Me.grpAxisL5.TextIdent = ""
        Me.grpAxisL5.TitleColor = System.Drawing.Color.Black
        Me.grpAxisL5.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAxisL5.TitleText = ""
        Me.grpAxisL5.TransparentBackground = False
        '
        'rdoNegativeTH5
        '
        Me.rdoNegativeTH5.DataIdent = "moveDirectionLinearTheta"
        Me.rdoNegativeTH5.DataType = FZ_CustomControl.DATATYPE.longtype
        Me.rdoNegativeTH5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoNegativeTH5.Location = New System.Drawing.Point(113, 3)
        Me.rdoNegativeTH5.Name = "rdoNegativeTH5"
        Me.rdoNegativeTH5.RefreshWindow = Nothing
        Me.rdoNegativeTH5.Size = New System.Drawing.Size(100, 20)
        Me.rdoNegativeTH5.TabIndex = 11
        Me.rdoNegativeTH5.TabStop = False
        Me.rdoNegativeTH5.Text = "負方向"
        Me.rdoNegativeTH5.TextIdent = "rdoDirNegative"
        Me.rdoNegativeTH5.TransparentBackground = True
        Me.rdoNegativeTH5.UnitNo = -1
        Me.rdoNegativeTH5.Value = 1
        '
        'rdoPositiveTH5
        '
        Me.rdoPositiveTH5.DataIdent = "moveDirectionLinearTheta"
        Me.rdoPositiveTH5.DataType = FZ_CustomControl.DATATYPE.longtype
        Me.rdoPositiveTH5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoPositiveTH5.Location = New System.Drawing.Point(3, 3)
        Me.rdoPositiveTH5.Name = "rdoPositiveTH5"
        Me.rdoPositiveTH5.RefreshWindow = Nothing
        Me.rdoPositiveTH5.Size = New System.Drawing.Size(100, 20)
        Me.rdoPositiveTH5.TabIndex = 10
        Me.rdoPositiveTH5.TabStop = False
        Me.rdoPositiveTH5.Text = "正方向"
        Me.rdoPositiveTH5.TextIdent = "rdoDirPositive"
        Me.rdoPositiveTH5.TransparentBackground = True
        Me.rdoPositiveTH5.UnitNo = -1
        Me.rdoPositiveTH5.Value = 0
        '
        'grpAxisT5
        '
        Me.grpAxisT5.Controls.Add(Me.rdoNegativeT5)
        Me.grpAxisT5.Controls.Add(Me.rdoPositiveT5)
        Me.grpAxisT5.FrameColor = System.Drawing.SystemColors.Control
        Me.grpAxisT5.FrameWidth = 0
        Me.grpAxisT5.Location = New System.Drawing.Point(89, 91)
        Me.grpAxisT5.Name = "grpAxisT5"
        Me.grpAxisT5.Size = New System.Drawing.Size(215, 25)
        Me.grpAxisT5.TextIdent = ""
        Me.grpAxisT5.TitleColor = System.Drawing.Color.Black
        Me.grpAxisT5.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAxisT5.TitleText = ""
        Me.grpAxisT5.TransparentBackground = False
        '
        'rdoNegativeT5
        '
        Me.rdoNegativeT5.DataIdent = "moveDirectionTheta"
        Me.rdoNegativeT5.DataType = FZ_CustomControl.DATATYPE.longtype
        Me.rdoNegativeT5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoNegativeT5.Location = New System.Drawing.Point(113, 3)
        Me.rdoNegativeT5.Name = "rdoNegativeT5"
        Me.rdoNegativeT5.RefreshWindow = Nothing
        Me.rdoNegativeT5.Size = New System.Drawing.Size(100, 20)
        Me.rdoNegativeT5.TabIndex = 11
        Me.rdoNegativeT5.TabStop = False
        Me.rdoNegativeT5.Text = "負方向"
        Me.rdoNegativeT5.TextIdent = "rdoDirNegative"
        Me.rdoNegativeT5.TransparentBackground = True
        Me.rdoNegativeT5.UnitNo = -1
        Me.rdoNegativeT5.Value = 1
        '
        'rdoPositiveT5
        '
        Me.rdoPositiveT5.DataIdent = "moveDirectionTheta"
        Me.rdoPositiveT5.DataType = FZ_CustomControl.DATATYPE.longtype
        Me.rdoPositiveT5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoPositiveT5.Location = New System.Drawing.Point(3, 3)
        Me.rdoPositiveT5.Name = "rdoPositiveT5"
        Me.rdoPositiveT5.RefreshWindow = Nothing
        Me.rdoPositiveT5.Size = New System.Drawing.Size(100, 20)
        Me.rdoPositiveT5.TabIndex = 10
        Me.rdoPositiveT5.TabStop = False
        Me.rdoPositiveT5.Text = "正方向"
        Me.rdoPositiveT5.TextIdent = "rdoDirPositive"
        Me.rdoPositiveT5.TransparentBackground = True
        Me.rdoPositiveT5.UnitNo = -1
        Me.rdoPositiveT5.Value = 0
        '
        'grpAxisY5
        '
        Me.grpAxisY5.Controls.Add(Me.rdoNegativeY5)
        Me.grpAxisY5.Controls.Add(Me.rdoPositiveY5)
        Me.grpAxisY5.FrameColor = System.Drawing.SystemColors.Control
        Me.grpAxisY5.FrameWidth = 0
        Me.grpAxisY5.Location = New System.Drawing.Point(89, 60)
        Me.grpAxisY5.Name = "grpAxisY5"
        Me.grpAxisY5.Size = New System.Drawing.Size(215, 25)
        Me.grpAxisY5.TextIdent = ""
        Me.grpAxisY5.TitleColor = System.Drawing.Color.Black
        Me.grpAxisY5.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAxisY5.TitleText = ""
        Me.grpAxisY5.TransparentBackground = False
        '
        'rdoNegativeY5
        '
        Me.rdoNegativeY5.DataIdent = "moveDirectionY"
        Me.rdoNegativeY5.DataType = FZ_CustomControl.DATATYPE.longtype
        Me.rdoNegativeY5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoNegativeY5.Location = New System.Drawing.Point(113, 3)
        Me.rdoNegativeY5.Name = "rdoNegativeY5"
        Me.rdoNegativeY5.RefreshWindow = Nothing
        Me.rdoNegativeY5.Size = New System.Drawing.Size(100, 20)
        Me.rdoNegativeY5.TabIndex = 11
        Me.rdoNegativeY5.TabStop = False
        Me.rdoNegativeY5.Text = "負方向"
        Me.rdoNegativeY5.TextIdent = "rdoDirNegative"
        Me.rdoNegativeY5.TransparentBackground = True
        Me.rdoNegativeY5.UnitNo = -1
        Me.rdoNegativeY5.Value = 1
        '
        'rdoPositiveY5
        '
        Me.rdoPositiveY5.DataIdent = "moveDirectionY"
        Me.rdoPositiveY5.DataType = FZ_CustomControl.DATATYPE.longtype
        Me.rdoPositiveY5.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoPositiveY5.Location = New System.Drawing.Point(3, 3)
        Me.rdoPositiveY5.Name = "rdoPositiveY5"
        Me.rdoPositiveY5.RefreshWindow = Nothing
        Me.rdoPositiveY5.Size = New System.Drawing.Size(100, 20)
        Me.rdoPositiveY5.TabIndex = 10
        Me.rdoPositiveY5.TabStop = False
        Me.rdoPositiveY5.Text = "正方向"
        Me.rdoPositiveY5.TextIdent = "rdoDirPositive"
        Me.rdoPositiveY5.TransparentBackground = True
        Me.rdoPositiveY5.UnitNo = -1
        Me.rdoPositiveY5.Value = 0
        '
        'grpBacklashUVWR
        '
        Me.grpBacklashUVWR.Controls.Add(Me.grpAxisW2)
        Me.grpBacklashUVWR.Controls.Add(Me.grpAxisV2)
        Me.grpBacklashUVWR.Controls.Add(Me.grpAxisU2)
        Me.grpBacklashUVWR.Controls.Add(Me.grpAxisR)
        Me.grpBacklashUVWR.Controls.Add(Me.numResolutionR)
        Me.grpBacklashUVWR.Controls.Add(Me.numResolutionU2)
        Me.grpBacklashUVWR.Controls.Add(Me.numResolutionW2)
        Me.grpBacklashUVWR.Controls.Add(Me.lblAxisR)
        Me.grpBacklashUVWR.Controls.Add(Me.numResolutionV2)
        Me.grpBacklashUVWR.Controls.Add(Me.lblAxisW2)
        Me.grpBacklashUVWR.Controls.Add(Me.lblAxisV2)
        Me.grpBacklashUVWR.Controls.Add(Me.lblGearResolution4)
        Me.grpBacklashUVWR.Controls.Add(Me.lblMoveDirection4)
        Me.grpBacklashUVWR.Controls.Add(Me.lblAxisU2)
        Me.grpBacklashUVWR.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpBacklashUVWR.FrameWidth = 2
        Me.grpBacklashUVWR.Location = New System.Drawing.Point(509, 322)
        Me.grpBacklashUVWR.Name = "grpBacklashUVWR"
        Me.grpBacklashUVWR.Size = New System.Drawing.Size(479, 191)
        Me.grpBacklashUVWR.TextIdent = "grpBacklash"
        Me.grpBacklashUVWR.TitleColor = System.Drawing.Color.Black
        Me.grpBacklashUVWR.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpBacklashUVWR.TitleText = "バックラッシュ補正設定"
        Me.grpBacklashUVWR.TransparentBackground = False
        '
        'grpAxisW2
        '
        Me.grpAxisW2.Controls.Add(Me.rdoNegativeW2)
        Me.grpAxisW2.Controls.Add(Me.rdoPositiveW2)
        Me.grpAxisW2.FrameColor = System.Drawing.SystemColors.Control
        Me.grpAxisW2.FrameWidth = 0
        Me.grpAxisW2.Location = New System.Drawing.Point(89, 122)
        Me.grpAxisW2.Name = "grpAxisW2"
        Me.grpAxisW2.Size = New System.Drawing.Size(215, 25)
        Me.grpAxisW2.TextIdent = ""
        Me.grpAxisW2.TitleColor = System.Drawing.Color.Black
        Me.grpAxisW2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAxisW2.TitleText = ""
        Me.grpAxisW2.TransparentBackground = False
        '
        'rdoNegativeW2
        '
        Me.rdoNegativeW2.DataIdent = "moveDirectionW"
        Me.rdoNegativeW2.DataType = FZ_CustomControl.DATATYPE.longtype
        Me.rdoNegativeW2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoNegativeW2.Location = New System.Drawing.Point(113, 3)
        Me.rdoNegativeW2.Name = "rdoNegativeW2"
        Me.rdoNegativeW2.RefreshWindow = Nothing
        Me.rdoNegativeW2.Size = New System.Drawing.Size(100, 20)
        Me.rdoNegativeW2.TabIndex = 11
        Me.rdoNegativeW2.TabStop = False
        Me.rdoNegativeW2.Text = "負方向"
        Me.rdoNegativeW2.TextIdent = "rdoDirNegative"
        Me.rdoNegativeW2.TransparentBackground = True
        Me.rdoNegativeW2.UnitNo = -1
        Me.rdoNegativeW2.Value = 1
        '
        'rdoPositiveW2
        '
        Me.rdoPositiveW2.DataIdent = "moveDirectionW"
        Me.rdoPositiveW2.DataType = FZ_CustomControl.DATATYPE.longtype
        Me.rdoPositiveW2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoPositiveW2.Location = New System.Drawing.Point(3, 3)
        Me.rdoPositiveW2.Name = "rdoPositiveW2"
        Me.rdoPositiveW2.RefreshWindow = Nothing
        Me.rdoPositiveW2.Size = New System.Drawing.Size(100, 20)
        Me.rdoPositiveW2.TabIndex = 10
        Me.rdoPositiveW2.TabStop = False
        Me.rdoPositiveW2.Text = "正方向"
        Me.rdoPositiveW2.TextIdent = "rdoDirPositive"
        Me.rdoPositiveW2.TransparentBackground = True
        Me.rdoPositiveW2.UnitNo = -1
        Me.rdoPositiveW2.Value = 0
        '
        'grpAxisV2
        '
        Me.grpAxisV2.Controls.Add(Me.rdoNegativeV2)
        Me.grpAxisV2.Controls.Add(Me.rdoPositiveV2)
        Me.grpAxisV2.FrameColor = System.Drawing.SystemColors.Control
        Me.grpAxisV2.FrameWidth = 0
        Me.grpAxisV2.Location = New System.Drawing.Point(89, 91)
        Me.grpAxisV2.Name = "grpAxisV2"
        Me.grpAxisV2.Size = New System.Drawing.Size(215, 25)
        Me.grpAxisV2.TextIdent = ""
        Me.grpAxisV2.TitleColor = System.Drawing.Color.Black
        Me.grpAxisV2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAxisV2.TitleText = ""
        Me.grpAxisV2.TransparentBackground = False
        '
        'rdoNegativeV2
        '
        Me.rdoNegativeV2.DataIdent = "moveDirectionV"
        Me.rdoNegativeV2.DataType = FZ_CustomControl.DATATYPE.longtype
        Me.rdoNegativeV2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoNegativeV2.Location = New System.Drawing.Point(113, 3)
        Me.rdoNegativeV2.Name = "rdoNegativeV2"
        Me.rdoNegativeV2.RefreshWindow = Nothing
        Me.rdoNegativeV2.Size = New System.Drawing.Size(100, 20)
        Me.rdoNegativeV2.TabIndex = 11
        Me.rdoNegativeV2.TabStop = False
        Me.rdoNegativeV2.Text = "負方向"
        Me.rdoNegativeV2.TextIdent = "rdoDirNegative"
        Me.rdoNegativeV2.TransparentBackground = True
        Me.rdoNegativeV2.UnitNo = -1
        Me.rdoNegativeV2.Value = 1
        '
        'rdoPositiveV2
        '
        Me.rdoPositiveV2.DataIdent = "moveDirectionV"
        Me.rdoPositiveV2.DataType = FZ_CustomControl.DATATYPE.longtype
        Me.rdoPositiveV2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoPositiveV2.Location = New System.Drawing.Point(3, 3)
        Me.rdoPositiveV2.Name = "rdoPositiveV2"
        Me.rdoPositiveV2.RefreshWindow = Nothing
        Me.rdoPositiveV2.Size = New System.Drawing.Size(100, 20)
        Me.rdoPositiveV2.TabIndex = 10
        Me.rdoPositiveV2.TabStop = False
        Me.rdoPositiveV2.Text = "正方向"
        Me.rdoPositiveV2.TextIdent = "rdoDirPositive"
        Me.rdoPositiveV2.TransparentBackground = True
        Me.rdoPositiveV2.UnitNo = -1
        Me.rdoPositiveV2.Value = 0
        '
        'grpAxisU2
        '
        Me.grpAxisU2.Controls.Add(Me.rdoNegativeU2)
        Me.grpAxisU2.Controls.Add(Me.rdoPositiveU2)
        Me.grpAxisU2.FrameColor = System.Drawing.SystemColors.Control
        Me.grpAxisU2.FrameWidth = 0
        Me.grpAxisU2.Location = New System.Drawing.Point(89, 60)
        Me.grpAxisU2.Name = "grpAxisU2"
        Me.grpAxisU2.Size = New System.Drawing.Size(215, 25)
        Me.grpAxisU2.TextIdent = ""
        Me.grpAxisU2.TitleColor = System.Drawing.Color.Black
        Me.grpAxisU2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAxisU2.TitleText = ""
        Me.grpAxisU2.TransparentBackground = False
        '
        'rdoNegativeU2
        '
        Me.rdoNegativeU2.DataIdent = "moveDirectionU"
        Me.rdoNegativeU2.DataType = FZ_CustomControl.DATATYPE.longtype
        Me.rdoNegativeU2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoNegativeU2.Location = New System.Drawing.Point(113, 3)
        Me.rdoNegativeU2.Name = "rdoNegativeU2"
        Me.rdoNegativeU2.RefreshWindow = Nothing
        Me.rdoNegativeU2.Size = New System.Drawing.Size(100, 20)
        Me.rdoNegativeU2.TabIndex = 11
        Me.rdoNegativeU2.TabStop = False
        Me.rdoNegativeU2.Text = "負方向"
        Me.rdoNegativeU2.TextIdent = "rdoDirNegative"
        Me.rdoNegativeU2.TransparentBackground = True
        Me.rdoNegativeU2.UnitNo = -1
        Me.rdoNegativeU2.Value = 1
        '
        'rdoPositiveU2
        '
        Me.rdoPositiveU2.DataIdent = "moveDirectionU"
        Me.rdoPositiveU2.DataType = FZ_CustomControl.DATATYPE.longtype
        Me.rdoPositiveU2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoPositiveU2.Location = New System.Drawing.Point(3, 3)
        Me.rdoPositiveU2.Name = "rdoPositiveU2"
        Me.rdoPositiveU2.RefreshWindow = Nothing
        Me.rdoPositiveU2.Size = New System.Drawing.Size(100, 20)
        Me.rdoPositiveU2.TabIndex = 10
        Me.rdoPositiveU2.TabStop = False
        Me.rdoPositiveU2.Text = "正方向"
        Me.rdoPositiveU2.TextIdent = "rdoDirPositive"
        Me.rdoPositiveU2.TransparentBackground = True
        Me.rdoPositiveU2.UnitNo = -1
        Me.rdoPositiveU2.Value = 0
        '
        'grpAxisR
        '
        Me.grpAxisR.Controls.Add(Me.rdoNegativeR)
        Me.grpAxisR.Controls.Add(Me.rdoPositiveR)
        Me.grpAxisR.FrameColor = System.Drawing.SystemColors.Control
        Me.grpAxisR.FrameWidth = 0
        Me.grpAxisR.Location = New System.Drawing.Point(89, 153)
        Me.grpAxisR.Name = "grpAxisR"
        Me.grpAxisR.Size = New System.Drawing.Size(215, 25)
        Me.grpAxisR.TextIdent = ""
        Me.grpAxisR.TitleColor = System.Drawing.Color.Black
        Me.grpAxisR.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAxisR.TitleText = ""
        Me.grpAxisR.TransparentBackground = False
        '
        'rdoNegativeR
        '
        Me.rdoNegativeR.DataIdent = "moveDirectionR"
        Me.rdoNegativeR.DataType = FZ_CustomControl.DATATYPE.longtype
        Me.rdoNegativeR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoNegativeR.Location = New System.Drawing.Point(113, 3)
        Me.rdoNegativeR.Name = "rdoNegativeR"
        Me.rdoNegativeR.RefreshWindow = Nothing
        Me.rdoNegativeR.Size = New System.Drawing.Size(100, 20)
        Me.rdoNegativeR.TabIndex = 11
        Me.rdoNegativeR.TabStop = False
        Me.rdoNegativeR.Text = "負方向"
        Me.rdoNegativeR.TextIdent = "rdoDirNegative"
        Me.rdoNegativeR.TransparentBackground = True
        Me.rdoNegativeR.UnitNo = -1
        Me.rdoNegativeR.Value = 1
        '
        'rdoPositiveR
        '
        Me.rdoPositiveR.DataIdent = "moveDirectionR"
        Me.rdoPositiveR.DataType = FZ_CustomControl.DATATYPE.longtype
        Me.rdoPositiveR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoPositiveR.Location = New System.Drawing.Point(3, 3)
        Me.rdoPositiveR.Name = "rdoPositiveR"
        Me.rdoPositiveR.RefreshWindow = Nothing
        Me.rdoPositiveR.Size = New System.Drawing.Size(100, 20)
        Me.rdoPositiveR.TabIndex = 10
        Me.rdoPositiveR.TabStop = False
        Me.rdoPositiveR.Text = "正方向"
        Me.rdoPositiveR.TextIdent = "rdoDirPositive"
        Me.rdoPositiveR.TransparentBackground = True
        Me.rdoPositiveR.UnitNo = -1
        Me.rdoPositiveR.Value = 0
        '
        'numResolutionR
        '
        Me.numResolutionR.BackColor = System.Drawing.SystemColors.Window
        Me.numResolutionR.DataIdent = "gearResolutionR"
        Me.numResolutionR.DataType = FZ_CustomControl.DATATYPE.longtype
        Me.numResolutionR.DecimalDigits = 4
        Me.numResolutionR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numResolutionR.Location = New System.Drawing.Point(336, 156)
        Me.numResolutionR.MaxValue = MAXMOVERANGE
        Me.numResolutionR.Measurement = 0.0R
        Me.numResolutionR.MinValue = 0.0R
        Me.numResolutionR.Name = "numResolutionR"
        Me.numResolutionR.RefreshWindow = Nothing
        Me.numResolutionR.Size = New System.Drawing.Size(115, 20)
        Me.numResolutionR.StopChangeEvent = True
        Me.numResolutionR.TabIndex = 53
        Me.numResolutionR.TextIdent = ""
        Me.numResolutionR.TransparentBackground = False
        Me.numResolutionR.UnitNo = -1
        Me.numResolutionR.Value = 0.0R
        '
        'numResolutionU2
        '
        Me.numResolutionU2.BackColor = System.Drawing.SystemColors.Window
        Me.numResolutionU2.DataIdent = "gearResolutionU"
        Me.numResolutionU2.DataType = FZ_CustomControl.DATATYPE.longtype
        Me.numResolutionU2.DecimalDigits = 4
        Me.numResolutionU2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numResolutionU2.Location = New System.Drawing.Point(336, 63)
        Me.numResolutionU2.MaxValue = MAXMOVERANGE
        Me.numResolutionU2.Measurement = 0.0R
        Me.numResolutionU2.MinValue = 0.0R
        Me.numResolutionU2.Name = "numResolutionU2"
        Me.numResolutionU2.RefreshWindow = Nothing
        Me.numResolutionU2.Size = New System.Drawing.Size(115, 20)
        Me.numResolutionU2.StopChangeEvent = True
        Me.numResolutionU2.TabIndex = 54
        Me.numResolutionU2.TextIdent = ""
        Me.numResolutionU2.TransparentBackground = False
        Me.numResolutionU2.UnitNo = -1
        Me.numResolutionU2.Value = 0.0R
        '
        'numResolutionW2
        '
        Me.numResolutionW2.BackColor = System.Drawing.SystemColors.Window
        Me.numResolutionW2.DataIdent = "gearResolutionW"
        Me.numResolutionW2.DataType = FZ_CustomControl.DATATYPE.longtype
        Me.numResolutionW2.DecimalDigits = 4
        Me.numResolutionW2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numResolutionW2.Location = New System.Drawing.Point(336, 125)
        Me.numResolutionW2.MaxValue = MAXMOVERANGE
        Me.numResolutionW2.Measurement = 0.0R
        Me.numResolutionW2.MinValue = 0.0R
        Me.numResolutionW2.Name = "numResolutionW2"
        Me.numResolutionW2.RefreshWindow = Nothing
        Me.numResolutionW2.Size = New System.Drawing.Size(115, 20)
        Me.numResolutionW2.StopChangeEvent = True
        Me.numResolutionW2.TabIndex = 53
        Me.numResolutionW2.TextIdent = ""
        Me.numResolutionW2.TransparentBackground = False
        Me.numResolutionW2.UnitNo = -1
        Me.numResolutionW2.Value = 0.0R
        '
        'lblAxisR
        '
        Me.lblAxisR.DataIdent = ""
        Me.lblAxisR.DataType = FZ_CustomControl.DATATYPE.none
        Me.lblAxisR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)

    End Sub

End Class
