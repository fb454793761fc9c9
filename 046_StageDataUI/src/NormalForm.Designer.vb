Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'メモ : 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons()
        Me.tcNormal = New System.Windows.Forms.TabControl()
        Me.tabDataSetting = New System.Windows.Forms.TabPage()
        Me.grpXorYStage = New FZ_CustomControl.GroupPanel()
        Me.grpXorYCoordinate = New FZ_CustomControl.GroupPanel()
        Me.rdoXorYLeftSystem = New FZ_CustomControl.RadioButtonEx()
        Me.rdoXorYRightSystem = New FZ_CustomControl.RadioButtonEx()
        Me.grpXorYMoveAxis = New FZ_CustomControl.GroupPanel()
        Me.rdoXorYMoveAxisX = New FZ_CustomControl.RadioButtonEx()
        Me.rdoXorYMoveAxisY = New FZ_CustomControl.RadioButtonEx()
        Me.lblXorYCoordinate = New FZ_CustomControl.LabelEx()
        Me.lblXorYMoveAxis = New FZ_CustomControl.LabelEx()
        Me.numXorYOppositeRatio = New FZ_CustomControl.NumericBox()
        Me.numXorYOppositeAngle = New FZ_CustomControl.NumericBox()
        Me.lblXorYMoveRangeX = New FZ_CustomControl.LabelEx()
        Me.lblXorYMoveRangeY = New FZ_CustomControl.LabelEx()
        Me.lmtXorYMoveRangeY = New FZ_CustomControl.LimitBox()
        Me.lblXorYOppositeRatio = New FZ_CustomControl.LabelEx()
        Me.lmtXorYMoveRangeX = New FZ_CustomControl.LimitBox()
        Me.lblXorYOppositeAngle = New FZ_CustomControl.LabelEx()
        Me.grpXTStage = New FZ_CustomControl.GroupPanel()
        Me.grpThetaKind = New FZ_CustomControl.GroupPanel()
        Me.rdoRotationDrive3 = New FZ_CustomControl.RadioButtonEx()
        Me.rdoLinearDrive3 = New FZ_CustomControl.RadioButtonEx()
        Me.grpCoordinate = New FZ_CustomControl.GroupPanel()
        Me.rdoLeftSystem = New FZ_CustomControl.RadioButtonEx()
        Me.rdoRightSystem = New FZ_CustomControl.RadioButtonEx()
        Me.grpMoveAxis = New FZ_CustomControl.GroupPanel()
        Me.rdoMoveAxisX = New FZ_CustomControl.RadioButtonEx()
        Me.rdoMoveAxisY = New FZ_CustomControl.RadioButtonEx()
        Me.lblCoordinate = New FZ_CustomControl.LabelEx()
        Me.lblMoveAxis = New FZ_CustomControl.LabelEx()
        Me.numOppositeRatio = New FZ_CustomControl.NumericBox()
        Me.numOppositeAngle = New FZ_CustomControl.NumericBox()
        Me.lmtTMoveRange3 = New FZ_CustomControl.LimitBox()
        Me.chkAxisY3 = New FZ_CustomControl.CheckBoxEx()
        Me.chkAxisX3 = New FZ_CustomControl.CheckBoxEx()
        Me.lblThetaKind3 = New FZ_CustomControl.LabelEx()
        Me.numCenterPosDist3 = New FZ_CustomControl.NumericBox()
        Me.lblCenterPosDist3 = New FZ_CustomControl.LabelEx()
        Me.lblCameraMove3 = New FZ_CustomControl.LabelEx()
        Me.lblXMoveRange3 = New FZ_CustomControl.LabelEx()
        Me.lblYMoveRange3 = New FZ_CustomControl.LabelEx()
        Me.lmtYMoveRange3 = New FZ_CustomControl.LimitBox()
        Me.lblOppositeRatio = New FZ_CustomControl.LabelEx()
        Me.lblTMoveRange3 = New FZ_CustomControl.LabelEx()
        Me.lmtXMoveRange3 = New FZ_CustomControl.LimitBox()
        Me.lblOppositeAngle = New FZ_CustomControl.LabelEx()
        Me.grpXYStage = New FZ_CustomControl.GroupPanel()
        Me.lmtYMoveRange1 = New FZ_CustomControl.LimitBox()
        Me.lmtXMoveRange1 = New FZ_CustomControl.LimitBox()
        Me.lblYMoveRange1 = New FZ_CustomControl.LabelEx()
        Me.lblXMoveRange1 = New FZ_CustomControl.LabelEx()
        Me.grpXYLStage = New FZ_CustomControl.GroupPanel()
        Me.lmtTMoveRange2 = New FZ_CustomControl.LimitBox()
        Me.lmtYMoveRange2 = New FZ_CustomControl.LimitBox()
        Me.lmtXMoveRange2 = New FZ_CustomControl.LimitBox()
        Me.lblTMoveRange2 = New FZ_CustomControl.LabelEx()
        Me.lblYMoveRange2 = New FZ_CustomControl.LabelEx()
        Me.lblXMoveRange2 = New FZ_CustomControl.LabelEx()
        Me.chkAxisY = New FZ_CustomControl.CheckBoxEx()
        Me.chkAxisX = New FZ_CustomControl.CheckBoxEx()
        Me.lblCameraMove = New FZ_CustomControl.LabelEx()
        Me.rdoLinearDrive = New FZ_CustomControl.RadioButtonEx()
        Me.rdoRotationDrive = New FZ_CustomControl.RadioButtonEx()
        Me.lblThetaKind = New FZ_CustomControl.LabelEx()
        Me.numCenterPosDist = New FZ_CustomControl.NumericBox()
        Me.lblCenterPosDist = New FZ_CustomControl.LabelEx()
        Me.grpUVWRStage = New FZ_CustomControl.GroupPanel()
        Me.grpSlideControl = New FZ_CustomControl.GroupPanel()
        Me.rdoRotation = New FZ_CustomControl.RadioButtonEx()
        Me.rdoNoRotation = New FZ_CustomControl.RadioButtonEx()
        Me.lblParamChanged = New FZ_CustomControl.LabelEx()
        Me.lblSlideType = New FZ_CustomControl.LabelEx()
        Me.btnReturnBefore = New FZ_CustomControl.ImageButton()
        Me.lmtRMoveRange = New FZ_CustomControl.LimitBox()
        Me.lmtWMoveRange = New FZ_CustomControl.LimitBox()
        Me.lmtVMoveRange = New FZ_CustomControl.LimitBox()
        Me.lmtUMoveRange = New FZ_CustomControl.LimitBox()
        Me.lblRMoveRange = New FZ_CustomControl.LabelEx()
        Me.lblVMoveRange = New FZ_CustomControl.LabelEx()
        Me.lblWMoveRange = New FZ_CustomControl.LabelEx()
        Me.lblUMoveRange = New FZ_CustomControl.LabelEx()
        Me.cmbAxisR = New FZ_CustomControl.ComboBoxEx()
        Me.grpDirectSet = New FZ_CustomControl.GroupPanel()
        Me.numTH4 = New FZ_CustomControl.NumericBox()
        Me.numTH3 = New FZ_CustomControl.NumericBox()
        Me.numTH2 = New FZ_CustomControl.NumericBox()
        Me.numTH1 = New FZ_CustomControl.NumericBox()
        Me.numR4 = New FZ_CustomControl.NumericBox()
        Me.lblTH4 = New FZ_CustomControl.LabelEx()
        Me.numR3 = New FZ_CustomControl.NumericBox()
        Me.lblTH3 = New FZ_CustomControl.LabelEx()
        Me.numR2 = New FZ_CustomControl.NumericBox()
        Me.lblR4 = New FZ_CustomControl.LabelEx()
        Me.lblTH2 = New FZ_CustomControl.LabelEx()
        Me.lblR3 = New FZ_CustomControl.LabelEx()
        Me.numR1 = New FZ_CustomControl.NumericBox()
        Me.lblR2 = New FZ_CustomControl.LabelEx()
        Me.lblTH1 = New FZ_CustomControl.LabelEx()
        Me.lblR1 = New FZ_CustomControl.LabelEx()
        Me.cmbAxisV = New FZ_CustomControl.ComboBoxEx()
        Me.grpCoordinateSet = New FZ_CustomControl.GroupPanel()
        Me.numRotCenterY = New FZ_CustomControl.NumericBox()
        Me.numRY = New FZ_CustomControl.NumericBox()
        Me.numWY = New FZ_CustomControl.NumericBox()
        Me.numVY = New FZ_CustomControl.NumericBox()
        Me.numUY = New FZ_CustomControl.NumericBox()
        Me.numRotCenterX = New FZ_CustomControl.NumericBox()
        Me.lblRotCenterY = New FZ_CustomControl.LabelEx()
        Me.numRX = New FZ_CustomControl.NumericBox()
        Me.lblRY = New FZ_CustomControl.LabelEx()
        Me.numWX = New FZ_CustomControl.NumericBox()
        Me.lblWY = New FZ_CustomControl.LabelEx()
        Me.lblRotCenterX = New FZ_CustomControl.LabelEx()
        Me.numVX = New FZ_CustomControl.NumericBox()
        Me.lblRX = New FZ_CustomControl.LabelEx()
        Me.lblVY = New FZ_CustomControl.LabelEx()
        Me.lblWX = New FZ_CustomControl.LabelEx()
        Me.numUX = New FZ_CustomControl.NumericBox()
        Me.lblVX = New FZ_CustomControl.LabelEx()
        Me.lblUY = New FZ_CustomControl.LabelEx()
        Me.lblUX = New FZ_CustomControl.LabelEx()
        Me.lblAxisKindR = New FZ_CustomControl.LabelEx()
        Me.cmbAxisW = New FZ_CustomControl.ComboBoxEx()
        Me.rdoCoordinateSet = New FZ_CustomControl.RadioButtonEx()
        Me.lblAxisKindV = New FZ_CustomControl.LabelEx()
        Me.cmbAxisU = New FZ_CustomControl.ComboBoxEx()
        Me.rdoDirectSet = New FZ_CustomControl.RadioButtonEx()
        Me.lblAxisKindW = New FZ_CustomControl.LabelEx()
        Me.lblAxisParam = New FZ_CustomControl.LabelEx()
        Me.lblAxisKindU = New FZ_CustomControl.LabelEx()
        Me.grpStageSetting = New FZ_CustomControl.GroupPanel()
        Me.rdoNegativePolar = New FZ_CustomControl.RadioButtonEx()
        Me.cmbStageType = New FZ_CustomControl.ComboBoxEx()
        Me.rdoPositivePolar = New FZ_CustomControl.RadioButtonEx()
        Me.lblRotPolarVal = New FZ_CustomControl.LabelEx()
        Me.lblStageType = New FZ_CustomControl.LabelEx()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.tabDetailSetting = New System.Windows.Forms.TabPage()
        Me.grpBacklashXorY = New FZ_CustomControl.GroupPanel()
        Me.numXorYResolutionY = New FZ_CustomControl.NumericBox()
        Me.lblXorYAxisY = New FZ_CustomControl.LabelEx()
        Me.grpXorYAxisY = New FZ_CustomControl.GroupPanel()
        Me.rdoXorYNegativeY = New FZ_CustomControl.RadioButtonEx()
        Me.rdoXorYPositiveY = New FZ_CustomControl.RadioButtonEx()
        Me.grpXorYAxisX = New FZ_CustomControl.GroupPanel()
        Me.rdoXorYNegativeX = New FZ_CustomControl.RadioButtonEx()
        Me.rdoXorYPositiveX = New FZ_CustomControl.RadioButtonEx()
        Me.numXorYResolutionX = New FZ_CustomControl.NumericBox()
        Me.lblXorYGearResolution = New FZ_CustomControl.LabelEx()
        Me.lblXorYMoveDirection = New FZ_CustomControl.LabelEx()
        Me.lblXorYAxisX = New FZ_CustomControl.LabelEx()
        Me.grpBacklashXT = New FZ_CustomControl.GroupPanel()
        Me.grpAxisX5 = New FZ_CustomControl.GroupPanel()
        Me.rdoNegativeX5 = New FZ_CustomControl.RadioButtonEx()
        Me.rdoPositiveX5 = New FZ_CustomControl.RadioButtonEx()
        Me.lblGearResolution5 = New FZ_CustomControl.LabelEx()
        Me.lblMoveDirection5 = New FZ_CustomControl.LabelEx()
        Me.lblAxisX5 = New FZ_CustomControl.LabelEx()
        Me.numResolutionL5 = New FZ_CustomControl.NumericBox()
        Me.numResolutionT5 = New FZ_CustomControl.NumericBox()
        Me.numResolutionX5 = New FZ_CustomControl.NumericBox()
        Me.numResolutionY5 = New FZ_CustomControl.NumericBox()
        Me.lblAxisT5 = New FZ_CustomControl.LabelEx()
        Me.lblAxisY5 = New FZ_CustomControl.LabelEx()
        Me.grpAxisL5 = New FZ_CustomControl.GroupPanel()
        Me.rdoNegativeTH5 = New FZ_CustomControl.RadioButtonEx()
        Me.rdoPositiveTH5 = New FZ_CustomControl.RadioButtonEx()
        Me.grpAxisT5 = New FZ_CustomControl.GroupPanel()
        Me.rdoNegativeT5 = New FZ_CustomControl.RadioButtonEx()
        Me.rdoPositiveT5 = New FZ_CustomControl.RadioButtonEx()
        Me.grpAxisY5 = New FZ_CustomControl.GroupPanel()
        Me.rdoNegativeY5 = New FZ_CustomControl.RadioButtonEx()
        Me.rdoPositiveY5 = New FZ_CustomControl.RadioButtonEx()
        Me.grpBacklashUVWR = New FZ_CustomControl.GroupPanel()
        Me.grpAxisW2 = New FZ_CustomControl.GroupPanel()
        Me.rdoNegativeW2 = New FZ_CustomControl.RadioButtonEx()
        Me.rdoPositiveW2 = New FZ_CustomControl.RadioButtonEx()
        Me.grpAxisV2 = New FZ_CustomControl.GroupPanel()
        Me.rdoNegativeV2 = New FZ_CustomControl.RadioButtonEx()
        Me.rdoPositiveV2 = New FZ_CustomControl.RadioButtonEx()
        Me.grpAxisU2 = New FZ_CustomControl.GroupPanel()
        Me.rdoNegativeU2 = New FZ_CustomControl.RadioButtonEx()
        Me.rdoPositiveU2 = New FZ_CustomControl.RadioButtonEx()
        Me.grpAxisR = New FZ_CustomControl.GroupPanel()
        Me.rdoNegativeR = New FZ_CustomControl.RadioButtonEx()
        Me.rdoPositiveR = New FZ_CustomControl.RadioButtonEx()
        Me.numResolutionR = New FZ_CustomControl.NumericBox()
        Me.numResolutionU2 = New FZ_CustomControl.NumericBox()
        Me.numResolutionW2 = New FZ_CustomControl.NumericBox()
        Me.lblAxisR = New FZ_CustomControl.LabelEx()
        Me.numResolutionV2 = New FZ_CustomControl.NumericBox()
        Me.lblAxisW2 = New FZ_CustomControl.LabelEx()
        Me.lblAxisV2 = New FZ_CustomControl.LabelEx()
        Me.lblGearResolution4 = New FZ_CustomControl.LabelEx()
        Me.lblMoveDirection4 = New FZ_CustomControl.LabelEx()
        Me.lblAxisU2 = New FZ_CustomControl.LabelEx()
        Me.grpBacklashUVW = New FZ_CustomControl.GroupPanel()
        Me.grpAxisW1 = New FZ_CustomControl.GroupPanel()
        Me.rdoNegativeW1 = New FZ_CustomControl.RadioButtonEx()
        Me.rdoPositiveW1 = New FZ_CustomControl.RadioButtonEx()
        Me.grpAxisV1 = New FZ_CustomControl.GroupPanel()
        Me.rdoNegativeV1 = New FZ_CustomControl.RadioButtonEx()
        Me.rdoPositiveV1 = New FZ_CustomControl.RadioButtonEx()
        Me.grpAxisU1 = New FZ_CustomControl.GroupPanel()
        Me.rdoNegativeU1 = New FZ_CustomControl.RadioButtonEx()
        Me.rdoPositiveU1 = New FZ_CustomControl.RadioButtonEx()
        Me.numResolutionU1 = New FZ_CustomControl.NumericBox()
        Me.numResolutionW1 = New FZ_CustomControl.NumericBox()
        Me.numResolutionV1 = New FZ_CustomControl.NumericBox()
        Me.lblAxisW1 = New FZ_CustomControl.LabelEx()
        Me.lblAxisV1 = New FZ_CustomControl.LabelEx()
        Me.lblGearResolution3 = New FZ_CustomControl.LabelEx()
        Me.lblMoveDirection3 = New FZ_CustomControl.LabelEx()
        Me.lblAxisU1 = New FZ_CustomControl.LabelEx()
        Me.grpBacklashXY = New FZ_CustomControl.GroupPanel()
        Me.grpAxisY1 = New FZ_CustomControl.GroupPanel()
        Me.rdoNegativeY1 = New FZ_CustomControl.RadioButtonEx()
        Me.rdoPositiveY1 = New FZ_CustomControl.RadioButtonEx()
        Me.grpAxisX1 = New FZ_CustomControl.GroupPanel()
        Me.rdoNegativeX1 = New FZ_CustomControl.RadioButtonEx()
        Me.rdoPositiveX1 = New FZ_CustomControl.RadioButtonEx()
        Me.numResolutionX1 = New FZ_CustomControl.NumericBox()
        Me.numResolutionY1 = New FZ_CustomControl.NumericBox()
        Me.lblAxisY1 = New FZ_CustomControl.LabelEx()
        Me.lblGearResolution1 = New FZ_CustomControl.LabelEx()
        Me.lblMoveDirection1 = New FZ_CustomControl.LabelEx()
        Me.lblAxisX1 = New FZ_CustomControl.LabelEx()
        Me.grpBacklashXYT = New FZ_CustomControl.GroupPanel()
        Me.grpAxisY2 = New FZ_CustomControl.GroupPanel()
        Me.rdoNegativeY2 = New FZ_CustomControl.RadioButtonEx()
        Me.rdoPositiveY2 = New FZ_CustomControl.RadioButtonEx()
        Me.grpAxisX2 = New FZ_CustomControl.GroupPanel()
        Me.rdoNegativeX2 = New FZ_CustomControl.RadioButtonEx()
        Me.rdoPositiveX2 = New FZ_CustomControl.RadioButtonEx()
        Me.numResolutionX2 = New FZ_CustomControl.NumericBox()
        Me.numResolutionY2 = New FZ_CustomControl.NumericBox()
        Me.lblAxisT = New FZ_CustomControl.LabelEx()
        Me.lblAxisY2 = New FZ_CustomControl.LabelEx()
        Me.lblGearResolution2 = New FZ_CustomControl.LabelEx()
        Me.lblMoveDirection2 = New FZ_CustomControl.LabelEx()
        Me.lblAxisX2 = New FZ_CustomControl.LabelEx()
        Me.grpAxisL = New FZ_CustomControl.GroupPanel()
        Me.rdoNegativeTH = New FZ_CustomControl.RadioButtonEx()
        Me.rdoPositiveTH = New FZ_CustomControl.RadioButtonEx()
        Me.numResolutionL = New FZ_CustomControl.NumericBox()
        Me.grpAxisT = New FZ_CustomControl.GroupPanel()
        Me.rdoNegativeT = New FZ_CustomControl.RadioButtonEx()
        Me.rdoPositiveT = New FZ_CustomControl.RadioButtonEx()
        Me.numResolutionT = New FZ_CustomControl.NumericBox()
        Me.tcNormal.SuspendLayout()
        Me.tabDataSetting.SuspendLayout()
        Me.grpXorYStage.SuspendLayout()
        Me.grpXorYCoordinate.SuspendLayout()
        Me.grpXorYMoveAxis.SuspendLayout()
        Me.grpXTStage.SuspendLayout()
        Me.grpThetaKind.SuspendLayout()
        Me.grpCoordinate.SuspendLayout()
        Me.grpMoveAxis.SuspendLayout()
        Me.grpXYStage.SuspendLayout()
        Me.grpXYLStage.SuspendLayout()
        Me.grpUVWRStage.SuspendLayout()
        Me.grpSlideControl.SuspendLayout()
        Me.grpDirectSet.SuspendLayout()
        Me.grpCoordinateSet.SuspendLayout()
        Me.grpStageSetting.SuspendLayout()
        Me.tabDetailSetting.SuspendLayout()
        Me.grpBacklashXorY.SuspendLayout()
        Me.grpXorYAxisY.SuspendLayout()
        Me.grpXorYAxisX.SuspendLayout()
        Me.grpBacklashXT.SuspendLayout()
        Me.grpAxisX5.SuspendLayout()
        Me.grpAxisL5.SuspendLayout()
        Me.grpAxisT5.SuspendLayout()
        Me.grpAxisY5.SuspendLayout()
        Me.grpBacklashUVWR.SuspendLayout()
        Me.grpAxisW2.SuspendLayout()
        Me.grpAxisV2.SuspendLayout()
        Me.grpAxisU2.SuspendLayout()
        Me.grpAxisR.SuspendLayout()
        Me.grpBacklashUVW.SuspendLayout()
        Me.grpAxisW1.SuspendLayout()
        Me.grpAxisV1.SuspendLayout()
        Me.grpAxisU1.SuspendLayout()
        Me.grpBacklashXY.SuspendLayout()
        Me.grpAxisY1.SuspendLayout()
        Me.grpAxisX1.SuspendLayout()
        Me.grpBacklashXYT.SuspendLayout()
        Me.grpAxisY2.SuspendLayout()
        Me.grpAxisX2.SuspendLayout()
        Me.grpAxisL.SuspendLayout()
        Me.grpAxisT.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.ButtonWidth = 120
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 0
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabDataSetting)
        Me.tcNormal.Controls.Add(Me.tabDetailSetting)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabDataSetting
        '
        Me.tabDataSetting.Controls.Add(Me.grpXorYStage)
        Me.tabDataSetting.Controls.Add(Me.grpXTStage)
        Me.tabDataSetting.Controls.Add(Me.grpXYStage)
        Me.tabDataSetting.Controls.Add(Me.grpXYLStage)
        Me.tabDataSetting.Controls.Add(Me.grpUVWRStage)
        Me.tabDataSetting.Controls.Add(Me.grpStageSetting)
        Me.tabDataSetting.Controls.Add(Me.btnCancel)
        Me.tabDataSetting.Controls.Add(Me.btnOK)
        Me.tabDataSetting.Location = New System.Drawing.Point(4, 23)
        Me.tabDataSetting.Name = "tabDataSetting"
        Me.tabDataSetting.Size = New System.Drawing.Size(1016, 701)
        Me.tabDataSetting.Text = "データ設定"
        '
        'grpXorYStage
        '
        Me.grpXorYStage.Controls.Add(Me.grpXorYCoordinate)
        Me.grpXorYStage.Controls.Add(Me.grpXorYMoveAxis)
        Me.grpXorYStage.Controls.Add(Me.lblXorYCoordinate)
        Me.grpXorYStage.Controls.Add(Me.lblXorYMoveAxis)
        Me.grpXorYStage.Controls.Add(Me.numXorYOppositeRatio)
        Me.grpXorYStage.Controls.Add(Me.numXorYOppositeAngle)
        Me.grpXorYStage.Controls.Add(Me.lblXorYMoveRangeX)
        Me.grpXorYStage.Controls.Add(Me.lblXorYMoveRangeY)
        Me.grpXorYStage.Controls.Add(Me.lmtXorYMoveRangeY)
        Me.grpXorYStage.Controls.Add(Me.lblXorYOppositeRatio)
        Me.grpXorYStage.Controls.Add(Me.lmtXorYMoveRangeX)
        Me.grpXorYStage.Controls.Add(Me.lblXorYOppositeAngle)
        Me.grpXorYStage.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpXorYStage.FrameWidth = 2
        Me.grpXorYStage.Location = New System.Drawing.Point(13, 130)
        Me.grpXorYStage.Name = "grpXorYStage"
        Me.grpXorYStage.Size = New System.Drawing.Size(479, 188)
        Me.grpXorYStage.TextIdent = "grpXorYStage"
        Me.grpXorYStage.TitleColor = System.Drawing.Color.Black
        Me.grpXorYStage.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpXorYStage.TitleText = "X(Y)ステージ固有設定"
        Me.grpXorYStage.TransparentBackground = False
        '
        'grpXorYCoordinate
        '
        Me.grpXorYCoordinate.Controls.Add(Me.rdoXorYLeftSystem)
        Me.grpXorYCoordinate.Controls.Add(Me.rdoXorYRightSystem)
        Me.grpXorYCoordinate.FrameColor = System.Drawing.SystemColors.Control
        Me.grpXorYCoordinate.FrameWidth = 0
        Me.grpXorYCoordinate.Location = New System.Drawing.Point(209, 55)
        Me.grpXorYCoordinate.Name = "grpXorYCoordinate"
        Me.grpXorYCoordinate.Size = New System.Drawing.Size(265, 30)
        Me.grpXorYCoordinate.TextIdent = ""
        Me.grpXorYCoordinate.TitleColor = System.Drawing.Color.Black
        Me.grpXorYCoordinate.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpXorYCoordinate.TitleText = ""
        Me.grpXorYCoordinate.TransparentBackground = False
        '
        'rdoXorYLeftSystem
        '
        Me.rdoXorYLeftSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoXorYLeftSystem.Checked = True
        Me.rdoXorYLeftSystem.DataIdent = "coordinate"
        Me.rdoXorYLeftSystem.DataType = FZ_CustomControl.DATATYPE.DT_SHORTTYPE
        Me.rdoXorYLeftSystem.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoXorYLeftSystem.Location = New System.Drawing.Point(31, 5)
        Me.rdoXorYLeftSystem.Name = "rdoXorYLeftSystem"
        Me.rdoXorYLeftSystem.RefreshWindow = Nothing
        Me.rdoXorYLeftSystem.Size = New System.Drawing.Size(108, 20)
        Me.rdoXorYLeftSystem.TabIndex = 96
        Me.rdoXorYLeftSystem.Text = "左手系"
        Me.rdoXorYLeftSystem.TextIdent = "rdoLeftSystem"
        Me.rdoXorYLeftSystem.TransparentBackground = True
        Me.rdoXorYLeftSystem.UnitNo = -1
        Me.rdoXorYLeftSystem.Value = CType(0, Short)
        '
        'rdoXorYRightSystem
        '
        Me.rdoXorYRightSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoXorYRightSystem.Checked = True
        Me.rdoXorYRightSystem.DataIdent = "coordinate"
        Me.rdoXorYRightSystem.DataType = FZ_CustomControl.DATATYPE.DT_SHORTTYPE
        Me.rdoXorYRightSystem.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoXorYRightSystem.Location = New System.Drawing.Point(156, 5)
        Me.rdoXorYRightSystem.Name = "rdoXorYRightSystem"
        Me.rdoXorYRightSystem.RefreshWindow = Nothing
        Me.rdoXorYRightSystem.Size = New System.Drawing.Size(108, 20)
        Me.rdoXorYRightSystem.TabIndex = 97
        Me.rdoXorYRightSystem.Text = "右手系"
        Me.rdoXorYRightSystem.TextIdent = "rdoRightSystem"
        Me.rdoXorYRightSystem.TransparentBackground = True
        Me.rdoXorYRightSystem.UnitNo = -1
        Me.rdoXorYRightSystem.Value = CType(1, Short)
        '
        'grpXorYMoveAxis
        '
        Me.grpXorYMoveAxis.Controls.Add(Me.rdoXorYMoveAxisX)
        Me.grpXorYMoveAxis.Controls.Add(Me.rdoXorYMoveAxisY)
        Me.grpXorYMoveAxis.FrameColor = System.Drawing.SystemColors.Control
        Me.grpXorYMoveAxis.FrameWidth = 0
        Me.grpXorYMoveAxis.Location = New System.Drawing.Point(209, 24)
        Me.grpXorYMoveAxis.Name = "grpXorYMoveAxis"
        Me.grpXorYMoveAxis.Size = New System.Drawing.Size(265, 30)
        Me.grpXorYMoveAxis.TextIdent = ""
        Me.grpXorYMoveAxis.TitleColor = System.Drawing.Color.Black
        Me.grpXorYMoveAxis.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpXorYMoveAxis.TitleText = ""
        Me.grpXorYMoveAxis.TransparentBackground = False
        '
        'rdoXorYMoveAxisX
        '
        Me.rdoXorYMoveAxisX.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoXorYMoveAxisX.Checked = True
        Me.rdoXorYMoveAxisX.DataIdent = "moveAxis"
        Me.rdoXorYMoveAxisX.DataType = FZ_CustomControl.DATATYPE.DT_SHORTTYPE
        Me.rdoXorYMoveAxisX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoXorYMoveAxisX.Location = New System.Drawing.Point(31, 5)
        Me.rdoXorYMoveAxisX.Name = "rdoXorYMoveAxisX"
        Me.rdoXorYMoveAxisX.RefreshWindow = Nothing
        Me.rdoXorYMoveAxisX.Size = New System.Drawing.Size(85, 20)
        Me.rdoXorYMoveAxisX.TabIndex = 96
        Me.rdoXorYMoveAxisX.Text = "X軸"
        Me.rdoXorYMoveAxisX.TextIdent = "rdoMoveAxisX"
        Me.rdoXorYMoveAxisX.TransparentBackground = True
        Me.rdoXorYMoveAxisX.UnitNo = -1
        Me.rdoXorYMoveAxisX.Value = CType(0, Short)
        '
        'rdoXorYMoveAxisY
        '
        Me.rdoXorYMoveAxisY.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoXorYMoveAxisY.Checked = True
        Me.rdoXorYMoveAxisY.DataIdent = "moveAxis"
        Me.rdoXorYMoveAxisY.DataType = FZ_CustomControl.DATATYPE.DT_SHORTTYPE
        Me.rdoXorYMoveAxisY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoXorYMoveAxisY.Location = New System.Drawing.Point(156, 5)
        Me.rdoXorYMoveAxisY.Name = "rdoXorYMoveAxisY"
        Me.rdoXorYMoveAxisY.RefreshWindow = Nothing
        Me.rdoXorYMoveAxisY.Size = New System.Drawing.Size(89, 20)
        Me.rdoXorYMoveAxisY.TabIndex = 97
        Me.rdoXorYMoveAxisY.Text = "Y軸"
        Me.rdoXorYMoveAxisY.TextIdent = "rdoMoveAxisY"
        Me.rdoXorYMoveAxisY.TransparentBackground = True
        Me.rdoXorYMoveAxisY.UnitNo = -1
        Me.rdoXorYMoveAxisY.Value = CType(1, Short)
        '
        'lblXorYCoordinate
        '
        Me.lblXorYCoordinate.DataIdent = ""
        Me.lblXorYCoordinate.DataType = FZ_CustomControl.DATATYPE.DT_NONE
        Me.lblXorYCoordinate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXorYCoordinate.Location = New System.Drawing.Point(13, 62)
        Me.lblXorYCoordinate.Name = "lblXorYCoordinate"
        Me.lblXorYCoordinate.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXorYCoordinate.RefreshWindow = Nothing
        Me.lblXorYCoordinate.Size = New System.Drawing.Size(140, 19)
        Me.lblXorYCoordinate.StopChangeEvent = True
        Me.lblXorYCoordinate.TabIndex = 95
        Me.lblXorYCoordinate.Text = "座標系 :"
        Me.lblXorYCoordinate.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXorYCoordinate.TextIdent = "lblCoordinate"
        Me.lblXorYCoordinate.TransparentBackground = True
        Me.lblXorYCoordinate.UnitNo = -1
        '
        'lblXorYMoveAxis
        '
        Me.lblXorYMoveAxis.DataIdent = ""
        Me.lblXorYMoveAxis.DataType = FZ_CustomControl.DATATYPE.DT_NONE
        Me.lblXorYMoveAxis.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXorYMoveAxis.Location = New System.Drawing.Point(13, 31)
        Me.lblXorYMoveAxis.Name = "lblXorYMoveAxis"
        Me.lblXorYMoveAxis.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXorYMoveAxis.RefreshWindow = Nothing
        Me.lblXorYMoveAxis.Size = New System.Drawing.Size(140, 19)
        Me.lblXorYMoveAxis.StopChangeEvent = True
        Me.lblXorYMoveAxis.TabIndex = 95
        Me.lblXorYMoveAxis.Text = "移動軸 :"
        Me.lblXorYMoveAxis.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXorYMoveAxis.TextIdent = "lblMoveAxis"
        Me.lblXorYMoveAxis.TransparentBackground = True
        Me.lblXorYMoveAxis.UnitNo = -1
        '
        'numXorYOppositeRatio
        '
        Me.numXorYOppositeRatio.BackColor = System.Drawing.SystemColors.Window
        Me.numXorYOppositeRatio.DataIdent = "relativeScale"
        Me.numXorYOppositeRatio.DataType = FZ_CustomControl.DATATYPE.DT_SHORTTYPE
        Me.numXorYOppositeRatio.DecimalDigits = 6
        Me.numXorYOppositeRatio.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numXorYOppositeRatio.Location = New System.Drawing.Point(333, 124)
        Me.numXorYOppositeRatio.MaxValue = 9.999999R
        Me.numXorYOppositeRatio.Measurement = 1.0R
        Me.numXorYOppositeRatio.MinValue = 0.1R
        Me.numXorYOppositeRatio.Name = "numXorYOppositeRatio"
        Me.numXorYOppositeRatio.RefreshWindow = Nothing
        Me.numXorYOppositeRatio.Size = New System.Drawing.Size(130, 20)
        Me.numXorYOppositeRatio.StopChangeEvent = True
        Me.numXorYOppositeRatio.TabIndex = 94
        Me.numXorYOppositeRatio.TextIdent = ""
        Me.numXorYOppositeRatio.TransparentBackground = False
        Me.numXorYOppositeRatio.UnitNo = -1
        Me.numXorYOppositeRatio.Value = 1.0R
        '
        'numXorYOppositeAngle
        '
        Me.numXorYOppositeAngle.BackColor = System.Drawing.SystemColors.Window
        Me.numXorYOppositeAngle.DataIdent = "relativeAngle"
        Me.numXorYOppositeAngle.DataType = FZ_CustomControl.DATATYPE.DT_SHORTTYPE
        Me.numXorYOppositeAngle.DecimalDigits = 6
        Me.numXorYOppositeAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numXorYOppositeAngle.Location = New System.Drawing.Point(333, 93)
        Me.numXorYOppositeAngle.MaxValue = 179.0R
        Me.numXorYOppositeAngle.Measurement = 0.0R
        Me.numXorYOppositeAngle.MinValue = 1.0R
        Me.numXorYOppositeAngle.Name = "numXorYOppositeAngle"
        Me.numXorYOppositeAngle.RefreshWindow = Nothing
        Me.numXorYOppositeAngle.Size = New System.Drawing.Size(130, 20)
        Me.numXorYOppositeAngle.StopChangeEvent = True
        Me.numXorYOppositeAngle.TabIndex = 93
        Me.numXorYOppositeAngle.TextIdent = ""
        Me.numXorYOppositeAngle.TransparentBackground = False
        Me.numXorYOppositeAngle.UnitNo = -1
        Me.numXorYOppositeAngle.Value = 0.0R
        '
        'lblXorYMoveRangeX
        '
        Me.lblXorYMoveRangeX.DataIdent = ""
        Me.lblXorYMoveRangeX.DataType = FZ_CustomControl.DATATYPE.DT_NONE
        Me.lblXorYMoveRangeX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXorYMoveRangeX.Location = New System.Drawing.Point(13, 155)
        Me.lblXorYMoveRangeX.Name = "lblXorYMoveRangeX"
        Me.lblXorYMoveRangeX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXorYMoveRangeX.RefreshWindow = Nothing
        Me.lblXorYMoveRangeX.Size = New System.Drawing.Size(140, 19)
        Me.lblXorYMoveRangeX.StopChangeEvent = True
        Me.lblXorYMoveRangeX.TabIndex = 85
        Me.lblXorYMoveRangeX.Text = "X軸稼動範囲 :"
        Me.lblXorYMoveRangeX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXorYMoveRangeX.TextIdent = "AxisXMoveRange"
        Me.lblXorYMoveRangeX.TransparentBackground = True
        Me.lblXorYMoveRangeX.UnitNo = -1
        '
        'lblXorYMoveRangeY
        '
        Me.lblXorYMoveRangeY.DataIdent = ""
        Me.lblXorYMoveRangeY.DataType = FZ_CustomControl.DATATYPE.DT_NONE
        Me.lblXorYMoveRangeY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXorYMoveRangeY.Location = New System.Drawing.Point(13, 155)
        Me.lblXorYMoveRangeY.Name = "lblXorYMoveRangeY"
        Me.lblXorYMoveRangeY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXorYMoveRangeY.RefreshWindow = Nothing
        Me.lblXorYMoveRangeY.Size = New System.Drawing.Size(140, 19)
        Me.lblXorYMoveRangeY.StopChangeEvent = True
        Me.lblXorYMoveRangeY.TabIndex = 86
        Me.lblXorYMoveRangeY.Text = "Y軸稼動範囲 :"
        Me.lblXorYMoveRangeY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXorYMoveRangeY.TextIdent = "AxisYMoveRange"
        Me.lblXorYMoveRangeY.TransparentBackground = True
        Me.lblXorYMoveRangeY.UnitNo = -1
        '
        'lmtXorYMoveRangeY
        '
        Me.lmtXorYMoveRangeY.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.lmtXorYMoveRangeY.DataIdent = ""
        Me.lmtXorYMoveRangeY.DataIdentLow = "lowerMoveY"
        Me.lmtXorYMoveRangeY.DataIdentUpp = "upperMoveY"
        Me.lmtXorYMoveRangeY.DataType = FZ_CustomControl.DATATYPE.DT_SHORTTYPE
        Me.lmtXorYMoveRangeY.DecimalDigits = 4
        Me.lmtXorYMoveRangeY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lmtXorYMoveRangeY.Location = New System.Drawing.Point(240, 153)
        Me.lmtXorYMoveRangeY.LowValue = MINMOVERANGE
        Me.lmtXorYMoveRangeY.MaxValue = MAXMOVERANGE
        Me.lmtXorYMoveRangeY.MinValue = MINMOVERANGE
        Me.lmtXorYMoveRangeY.Name = "lmtXorYMoveRangeY"
        Me.lmtXorYMoveRangeY.RefreshWindow = Nothing
        Me.lmtXorYMoveRangeY.Size = New System.Drawing.Size(223, 20)
        Me.lmtXorYMoveRangeY.StopChangeEvent = True
        Me.lmtXorYMoveRangeY.TabIndex = 89
        Me.lmtXorYMoveRangeY.Text = "LimitBox2"
        Me.lmtXorYMoveRangeY.TextIdent = ""
        Me.lmtXorYMoveRangeY.TransparentBackground = True
        Me.lmtXorYMoveRangeY.UnitNo = -1
        Me.lmtXorYMoveRangeY.UppValue = MAXMOVERANGE
        '
        'lblXorYOppositeRatio
        '
        Me.lblXorYOppositeRatio.DataIdent = ""
        Me.lblXorYOppositeRatio.DataType = FZ_CustomControl.DATATYPE.DT_NONE
        Me.lblXorYOppositeRatio.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXorYOppositeRatio.Location = New System.Drawing.Point(13, 124)
        Me.lblXorYOppositeRatio.Name = "lblXorYOppositeRatio"
        Me.lblXorYOppositeRatio.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXorYOppositeRatio.RefreshWindow = Nothing
        Me.lblXorYOppositeRatio.Size = New System.Drawing.Size(314, 19)
        Me.lblXorYOppositeRatio.StopChangeEvent = True
        Me.lblXorYOppositeRatio.TabIndex = 92
        Me.lblXorYOppositeRatio.Text = "Y軸相対倍率(X軸基準) :"
        Me.lblXorYOppositeRatio.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXorYOppositeRatio.TextIdent = ""
        Me.lblXorYOppositeRatio.TransparentBackground = True
        Me.lblXorYOppositeRatio.UnitNo = -1
        '
        'lmtXorYMoveRangeX
        '
        Me.lmtXorYMoveRangeX.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.lmtXorYMoveRangeX.DataIdent = ""
        Me.lmtXorYMoveRangeX.DataIdentLow = "lowerMoveX"
        Me.lmtXorYMoveRangeX.DataIdentUpp = "upperMoveX"
        Me.lmtXorYMoveRangeX.DataType = FZ_CustomControl.DATATYPE.DT_SHORTTYPE
        Me.lmtXorYMoveRangeX.DecimalDigits = 4
        Me.lmtXorYMoveRangeX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lmtXorYMoveRangeX.Location = New System.Drawing.Point(240, 153)
        Me.lmtXorYMoveRangeX.LowValue = MINMOVERANGE
        Me.lmtXorYMoveRangeX.MaxValue = MAXMOVERANGE
        Me.lmtXorYMoveRangeX.MinValue = MINMOVERANGE
        Me.lmtXorYMoveRangeX.Name = "lmtXorYMoveRangeX"
        Me.lmtXorYMoveRangeX.RefreshWindow = Nothing
        Me.lmtXorYMoveRangeX.Size = New System.Drawing.Size(223, 20)
        Me.lmtXorYMoveRangeX.StopChangeEvent = True
        Me.lmtXorYMoveRangeX.TabIndex = 88
        Me.lmtXorYMoveRangeX.Text = "LimitBox1"
        Me.lmtXorYMoveRangeX.TextIdent = ""
        Me.lmtXorYMoveRangeX.TransparentBackground = True
        Me.lmtXorYMoveRangeX.UnitNo = -1
        Me.lmtXorYMoveRangeX.UppValue = MAXMOVERANGE
        '
        'lblXorYOppositeAngle
        '
        Me.lblXorYOppositeAngle.DataIdent = ""
        Me.lblXorYOppositeAngle.DataType = FZ_CustomControl.DATATYPE.DT_NONE
        Me.lblXorYOppositeAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXorYOppositeAngle.Location = New System.Drawing.Point(13, 93)
        Me.lblXorYOppositeAngle.Name = "lblXorYOppositeAngle"
        Me.lblXorYOppositeAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXorYOppositeAngle.RefreshWindow = Nothing
        Me.lblXorYOppositeAngle.Size = New System.Drawing.Size(314, 19)
        Me.lblXorYOppositeAngle.StopChangeEvent = True
        Me.lblXorYOppositeAngle.TabIndex = 91
        Me.lblXorYOppositeAngle.Text = "Y軸相対角度(X軸基準) :"
        Me.lblXorYOppositeAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXorYOppositeAngle.TextIdent = ""
        Me.lblXorYOppositeAngle.TransparentBackground = True
        Me.lblXorYOppositeAngle.UnitNo = -1
        '
        'grpXTStage
        '
        Me.grpXTStage.Controls.Add(Me.grpThetaKind)
        Me.grpXTStage.Controls.Add(Me.grpCoordinate)
        Me.grpXTStage.Controls.Add(Me.grpMoveAxis)
        Me.grpXTStage.Controls.Add(Me.lblCoordinate)
        Me.grpXTStage.Controls.Add(Me.lblMoveAxis)
        Me.grpXTStage.Controls.Add(Me.numOppositeRatio)
        Me.grpXTStage.Controls.Add(Me.numOppositeAngle)
        Me.grpXTStage.Controls.Add(Me.lmtTMoveRange3)
        Me.grpXTStage.Controls.Add(Me.chkAxisY3)
        Me.grpXTStage.Controls.Add(Me.chkAxisX3)
        Me.grpXTStage.Controls.Add(Me.lblThetaKind3)
        Me.grpXTStage.Controls.Add(Me.numCenterPosDist3)
        Me.grpXTStage.Controls.Add(Me.lblCenterPosDist3)
        Me.grpXTStage.Controls.Add(Me.lblCameraMove3)
        Me.grpXTStage.Controls.Add(Me.lblXMoveRange3)
        Me.grpXTStage.Controls.Add(Me.lblYMoveRange3)
        Me.grpXTStage.Controls.Add(Me.lmtYMoveRange3)
        Me.grpXTStage.Controls.Add(Me.lblOppositeRatio)
        Me.grpXTStage.Controls.Add(Me.lblTMoveRange3)
        Me.grpXTStage.Controls.Add(Me.lmtXMoveRange3)
        Me.grpXTStage.Controls.Add(Me.lblOppositeAngle)
        Me.grpXTStage.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpXTStage.FrameWidth = 2
        Me.grpXTStage.Location = New System.Drawing.Point(502, 130)
        Me.grpXTStage.Name = "grpXTStage"
        Me.grpXTStage.Size = New System.Drawing.Size(479, 309)
        Me.grpXTStage.TextIdent = ""
        Me.grpXTStage.TitleColor = System.Drawing.Color.Black
        Me.grpXTStage.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpXTStage.TitleText = "Xθ(Yθ)ステージ固有設定"
        Me.grpXTStage.TransparentBackground = False
        '
        'grpThetaKind
        '
        Me.grpThetaKind.Controls.Add(Me.rdoRotationDrive3)
        Me.grpThetaKind.Controls.Add(Me.rdoLinearDrive3)
        Me.grpThetaKind.FrameColor = System.Drawing.SystemColors.Control
        Me.grpThetaKind.FrameWidth = 0
        Me.grpThetaKind.Location = New System.Drawing.Point(209, 210)
        Me.grpThetaKind.Name = "grpThetaKind"
        Me.grpThetaKind.Size = New System.Drawing.Size(265, 30)
        Me.grpThetaKind.TextIdent = ""
        Me.grpThetaKind.TitleColor = System.Drawing.Color.Black
        Me.grpThetaKind.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpThetaKind.TitleText = ""
        Me.grpThetaKind.TransparentBackground = False
        '
        'rdoRotationDrive3
        '
        Me.rdoRotationDrive3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoRotationDrive3.Checked = True
        Me.rdoRotationDrive3.DataIdent = "thetaType"
        Me.rdoRotationDrive3.DataType = FZ_CustomControl.DATATYPE.DT_SHORTTYPE
        Me.rdoRotationDrive3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoRotationDrive3.Location = New System.Drawing.Point(31, 5)
        Me.rdoRotationDrive3.Name = "rdoRotationDrive3"
        Me.rdoRotationDrive3.RefreshWindow = Nothing
        Me.rdoRotationDrive3.Size = New System.Drawing.Size(126, 20)
        Me.rdoRotationDrive3.TabIndex = 80
        Me.rdoRotationDrive3.Text = "ダイレクト駆動"
        Me.rdoRotationDrive3.TextIdent = "rdoRotationDrive"
        Me.rdoRotationDrive3.TransparentBackground = True
        Me.rdoRotationDrive3.UnitNo = -1
        Me.rdoRotationDrive3.Value = CType(0, Short)
        '
        'rdoLinearDrive3
        '
        Me.rdoLinearDrive3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoLinearDrive3.Checked = True
        Me.rdoLinearDrive3.DataIdent = "thetaType"
        Me.rdoLinearDrive3.DataType = FZ_CustomControl.DATATYPE.DT_SHORTTYPE
        Me.rdoLinearDrive3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoLinearDrive3.Location = New System.Drawing.Point(156, 5)
        Me.rdoLinearDrive3.Name = "rdoLinearDrive3"
        Me.rdoLinearDrive3.RefreshWindow = Nothing
        Me.rdoLinearDrive3.Size = New System.Drawing.Size(106, 20)
        Me.rdoLinearDrive3.TabIndex = 81
        Me.rdoLinearDrive3.Text = "直線駆動"
        Me.rdoLinearDrive3.TextIdent = "rdoLinearDrive"
        Me.rdoLinearDrive3.TransparentBackground = True
        Me.rdoLinearDrive3.UnitNo = -1
        Me.rdoLinearDrive3.Value = CType(1, Short)
        '
        'grpCoordinate
        '
        Me.grpCoordinate.Controls.Add(Me.rdoLeftSystem)
        Me.grpCoordinate.Controls.Add(Me.rdoRightSystem)
        Me.grpCoordinate.FrameColor = System.Drawing.SystemColors.Control
        Me.grpCoordinate.FrameWidth = 0
        Me.grpCoordinate.Location = New System.Drawing.Point(209, 55)
        Me.grpCoordinate.Name = "grpCoordinate"
        Me.grpCoordinate.Size = New System.Drawing.Size(265, 30)
        Me.grpCoordinate.TextIdent = ""
        Me.grpCoordinate.TitleColor = System.Drawing.Color.Black
        Me.grpCoordinate.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCoordinate.TitleText = ""
        Me.grpCoordinate.TransparentBackground = False
        '
        'rdoLeftSystem
        '
        Me.rdoLeftSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoLeftSystem.Checked = True
        Me.rdoLeftSystem.DataIdent = "coordinate"
        Me.rdoLeftSystem.DataType = FZ_CustomControl.DATATYPE.DT_SHORTTYPE
        Me.rdoLeftSystem.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoLeftSystem.Location = New System.Drawing.Point(31, 5)
        Me.rdoLeftSystem.Name = "rdoLeftSystem"
        Me.rdoLeftSystem.RefreshWindow = Nothing
        Me.rdoLeftSystem.Size = New System.Drawing.Size(108, 20)
        Me.rdoLeftSystem.TabIndex = 96
        Me.rdoLeftSystem.Text = "左手系"
        Me.rdoLeftSystem.TextIdent = "rdoLeftSystem"
        Me.rdoLeftSystem.TransparentBackground = True
        Me.rdoLeftSystem.UnitNo = -1
        Me.rdoLeftSystem.Value = CType(0, Short)
        '
        'rdoRightSystem
        '
        Me.rdoRightSystem.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.rdoRightSystem.Checked = True
        Me.rdoRightSystem.DataIdent = "coordinate"
        Me.rdoRightSystem.DataType = FZ_CustomControl.DATATYPE.DT_SHORTTYPE
        Me.rdoRightSystem.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoRightSystem.Location = New System.Drawing.Point(156, 5)
        Me.rdoRightSystem.Name = "rdoRightSystem"
        Me.rdoRightSystem.RefreshWindow = Nothing
        Me.rdoRightSystem.Size = New System.Drawing.Size(108, 20)
        Me.rdoRightSystem.TabIndex = 97
        Me.rdoRightSystem.Text = "右手系"
        Me.rdoRightSystem.TextIdent = "rdoRightSystem"
        Me.rdoRightSystem.TransparentBackground = True
        Me.rdoRightSystem.UnitNo = -1
        Me.rdoRightSystem.Value = CType(1, Short)
        '
        'grpMoveAxis
        '
        Me.grpMoveAxis.Controls.Add(Me.rdoMoveAxisX)
        Me.grpMoveAxis.Controls.Add(Me.rdoMoveAxisY)
        Me.grpMoveAxis.FrameColor = System.Drawing.SystemColors.Control
        Me.grpMoveAxis.FrameWidth = 0
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()

    End Sub

End Class
