Imports FZ_CustomControl
Partial Public Class NormalForm
    
    Inherits ProcItemForm.ProcItemForm

#Region " Windows Form Designer generated code "

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.apRobotSetting = New System.Windows.Forms.TabPage
        Me.grpDataXYZR = New FZ_CustomControl.GroupPanel
        Me.grpPickPlaceParamXYZR = New FZ_CustomControl.GroupPanel
        Me.lblXYZRPPRobotApplicationSetting = New FZ_CustomControl.LabelEx
        Me.lblXYZRPPRobotApplication = New FZ_CustomControl.LabelEx
        Me.lblXYZRPPCameraMountSetting = New FZ_CustomControl.LabelEx
        Me.lblXYZRPPCameraMount = New FZ_CustomControl.LabelEx
        Me.lblRobotType2 = New FZ_CustomControl.LabelEx
        Me.lblRotPolarVal6 = New FZ_CustomControl.LabelEx
        Me.lblRobotXYZR = New FZ_CustomControl.LabelEx
        Me.lblRotXYZR = New FZ_CustomControl.LabelEx
        Me.grpGripCorrectParamXYZR = New FZ_CustomControl.GroupPanel
        Me.lblCamMoveXYZR = New FZ_CustomControl.LabelEx
        Me.lblMoveAxisXYZR = New FZ_CustomControl.LabelEx
        Me.lblXYZRGripRobotApplicationSetting = New FZ_CustomControl.LabelEx
        Me.lblXYZRGripRobotApplication = New FZ_CustomControl.LabelEx
        Me.lblRobotCtrlSetting = New FZ_CustomControl.LabelEx
        Me.lblRobotCtrl = New FZ_CustomControl.LabelEx
        Me.grpDataXYZWPR = New FZ_CustomControl.GroupPanel
        Me.lblXYZWPRRobotType = New FZ_CustomControl.LabelEx
        Me.lblXYZWPRRotPolarVal = New FZ_CustomControl.LabelEx
        Me.lblXYZWPRRobot = New FZ_CustomControl.LabelEx
        Me.lblXYZWPRRot = New FZ_CustomControl.LabelEx
        Me.grpParamXYZWPR = New FZ_CustomControl.GroupPanel
        Me.lblXYZWPRPoseRotationType = New FZ_CustomControl.LabelEx
        Me.lblXYZWPRPoseRotationTypeSetting = New FZ_CustomControl.LabelEx
        Me.lblXYZWPRCameraMountSetting = New FZ_CustomControl.LabelEx
        Me.lblXYZWPRCameraMount = New FZ_CustomControl.LabelEx
        Me.grpDataXorY = New FZ_CustomControl.GroupPanel
        Me.lblXorYCoordinate = New FZ_CustomControl.LabelEx
        Me.lblXorYCoordinateValue = New FZ_CustomControl.LabelEx
        Me.lblMoveXorY = New FZ_CustomControl.LabelEx
        Me.lblMoveAxisXorY = New FZ_CustomControl.LabelEx
        Me.lblStageTypeXorY = New FZ_CustomControl.LabelEx
        Me.lblXorYStage = New FZ_CustomControl.LabelEx
        Me.grpDataXL = New FZ_CustomControl.GroupPanel
        Me.lblXLCoordinate = New FZ_CustomControl.LabelEx
        Me.lblXLCoordinateValue = New FZ_CustomControl.LabelEx
        Me.lblMoveXL = New FZ_CustomControl.LabelEx
        Me.lblMoveAxis7 = New FZ_CustomControl.LabelEx
        Me.lblCamMoveXL = New FZ_CustomControl.LabelEx
        Me.lblMoveAxisXL = New FZ_CustomControl.LabelEx
        Me.lblThetaTypeXL = New FZ_CustomControl.LabelEx
        Me.lblThetaKindXL = New FZ_CustomControl.LabelEx
        Me.grpParam7 = New FZ_CustomControl.GroupPanel
        Me.lblCenterPosDist7 = New FZ_CustomControl.LabelEx
        Me.lblDist7 = New FZ_CustomControl.LabelEx
        Me.lblStageType7 = New FZ_CustomControl.LabelEx
        Me.lblRotPolarVal7 = New FZ_CustomControl.LabelEx
        Me.lblStageXL = New FZ_CustomControl.LabelEx
        Me.lblRotXL = New FZ_CustomControl.LabelEx
        Me.grpDataXT = New FZ_CustomControl.GroupPanel
        Me.lblXthCoordinate = New FZ_CustomControl.LabelEx
        Me.lblXthCoordinateValue = New FZ_CustomControl.LabelEx
        Me.lblMoveXT = New FZ_CustomControl.LabelEx
        Me.lblMoveAxis8 = New FZ_CustomControl.LabelEx
        Me.lblCamMoveXT = New FZ_CustomControl.LabelEx
        Me.lblMoveAxisXT = New FZ_CustomControl.LabelEx
        Me.lblThetaTypeXT = New FZ_CustomControl.LabelEx
        Me.lblThetaKindXT = New FZ_CustomControl.LabelEx
        Me.lblStageType8 = New FZ_CustomControl.LabelEx
        Me.lblRotPolarVal8 = New FZ_CustomControl.LabelEx
        Me.lblStageXT = New FZ_CustomControl.LabelEx
        Me.lblRotXT = New FZ_CustomControl.LabelEx
        Me.grpDataXYT = New FZ_CustomControl.GroupPanel
        Me.lblCamMoveXYT = New FZ_CustomControl.LabelEx
        Me.lblMoveAxisXYT = New FZ_CustomControl.LabelEx
        Me.lblThetaTypeXYT = New FZ_CustomControl.LabelEx
        Me.lblThetaKindXYT = New FZ_CustomControl.LabelEx
        Me.lblStageType2 = New FZ_CustomControl.LabelEx
        Me.lblRotPolarVal2 = New FZ_CustomControl.LabelEx
        Me.lblStageXYT = New FZ_CustomControl.LabelEx
        Me.lblRotXYT = New FZ_CustomControl.LabelEx
        Me.grpDataXYL = New FZ_CustomControl.GroupPanel
        Me.lblCamMoveXYL = New FZ_CustomControl.LabelEx
        Me.lblMoveAxisXYL = New FZ_CustomControl.LabelEx
        Me.lblThetaTypeXYL = New FZ_CustomControl.LabelEx
        Me.lblThetaKindXYL = New FZ_CustomControl.LabelEx
        Me.lblStageType3 = New FZ_CustomControl.LabelEx
        Me.lblRotPolarVal3 = New FZ_CustomControl.LabelEx
        Me.lblStageXYL = New FZ_CustomControl.LabelEx
        Me.lblRotXYL = New FZ_CustomControl.LabelEx
        Me.grpParam1 = New FZ_CustomControl.GroupPanel
        Me.lblCenterPosDist = New FZ_CustomControl.LabelEx
        Me.lblDist = New FZ_CustomControl.LabelEx
        Me.grpDataUVWR = New FZ_CustomControl.GroupPanel
        Me.lblSliderTypeUvwr = New FZ_CustomControl.LabelEx
        Me.lblSliderYesOrNoUvwr = New FZ_CustomControl.LabelEx
        Me.lblStageType5 = New FZ_CustomControl.LabelEx
        Me.lblRotPolarVal5 = New FZ_CustomControl.LabelEx
        Me.lblStageUVWR = New FZ_CustomControl.LabelEx
        Me.lblRotUVWR = New FZ_CustomControl.LabelEx
        Me.grpAxisKind2 = New FZ_CustomControl.GroupPanel
        Me.lblAxisR2 = New FZ_CustomControl.LabelEx
        Me.lblAxisV2 = New FZ_CustomControl.LabelEx
        Me.lblAxisW2 = New FZ_CustomControl.LabelEx
        Me.lblAxisU2 = New FZ_CustomControl.LabelEx
        Me.lblAxisKindW2 = New FZ_CustomControl.LabelEx
        Me.lblAxisKindR2 = New FZ_CustomControl.LabelEx
        Me.lblAxisKindU2 = New FZ_CustomControl.LabelEx
        Me.lblAxisKindV2 = New FZ_CustomControl.LabelEx
        Me.grpAxisSetting2 = New FZ_CustomControl.GroupPanel
        Me.lblTH4_2 = New FZ_CustomControl.LabelEx
        Me.lblTH3_2 = New FZ_CustomControl.LabelEx
        Me.lblR4_2 = New FZ_CustomControl.LabelEx
        Me.lblTH2_2 = New FZ_CustomControl.LabelEx
        Me.lblR3_2 = New FZ_CustomControl.LabelEx
        Me.lblR2_2 = New FZ_CustomControl.LabelEx
        Me.lblTH1_2 = New FZ_CustomControl.LabelEx
        Me.lblR1_2 = New FZ_CustomControl.LabelEx
        Me.lblTH1Value2 = New FZ_CustomControl.LabelEx
        Me.lblTH2Value2 = New FZ_CustomControl.LabelEx
        Me.lblTH3Value2 = New FZ_CustomControl.LabelEx
        Me.lblTH4Value2 = New FZ_CustomControl.LabelEx
        Me.lblR1Value2 = New FZ_CustomControl.LabelEx
        Me.lblR2Value2 = New FZ_CustomControl.LabelEx
        Me.lblR3Value2 = New FZ_CustomControl.LabelEx
        Me.lblR4Value2 = New FZ_CustomControl.LabelEx
        Me.grpCoordSetting2 = New FZ_CustomControl.GroupPanel
        Me.lblUYValue2 = New FZ_CustomControl.LabelEx
        Me.lblVYValue2 = New FZ_CustomControl.LabelEx
        Me.lblWYValue2 = New FZ_CustomControl.LabelEx
        Me.lblCenterYValue2 = New FZ_CustomControl.LabelEx
        Me.lblRYValue2 = New FZ_CustomControl.LabelEx
        Me.lblRotCenterY2 = New FZ_CustomControl.LabelEx
        Me.lblRY2 = New FZ_CustomControl.LabelEx
        Me.lblWY2 = New FZ_CustomControl.LabelEx
        Me.lblRotCenterX2 = New FZ_CustomControl.LabelEx
        Me.lblRX2 = New FZ_CustomControl.LabelEx
        Me.lblVY2 = New FZ_CustomControl.LabelEx
        Me.lblWX2 = New FZ_CustomControl.LabelEx
        Me.lblVX2 = New FZ_CustomControl.LabelEx
        Me.lblUY2 = New FZ_CustomControl.LabelEx
        Me.lblUX2 = New FZ_CustomControl.LabelEx
        Me.lblUXValue2 = New FZ_CustomControl.LabelEx
        Me.lblVXValue2 = New FZ_CustomControl.LabelEx
        Me.lblWXValue2 = New FZ_CustomControl.LabelEx
        Me.lblCenterXValue2 = New FZ_CustomControl.LabelEx
        Me.lblRXValue2 = New FZ_CustomControl.LabelEx
        Me.grpDataXY = New FZ_CustomControl.GroupPanel
        Me.lblStageType1 = New FZ_CustomControl.LabelEx
        Me.lblStageXY = New FZ_CustomControl.LabelEx
        Me.grpMachineSetting = New FZ_CustomControl.GroupPanel
        Me.cmbSceneNo = New FZ_CustomControl.ComboBoxEx
        Me.cmbUnitNo = New FZ_CustomControl.ComboBoxEx
        Me.lblUnitNo = New FZ_CustomControl.LabelEx
        Me.lblSceneNo = New FZ_CustomControl.LabelEx
        Me.grpDataUVW = New FZ_CustomControl.GroupPanel
        Me.lblSliderTypeUvw = New FZ_CustomControl.LabelEx
        Me.lblSliderYesOrNoUvw = New FZ_CustomControl.LabelEx
        Me.lblStageType4 = New FZ_CustomControl.LabelEx
        Me.lblRotPolarVal4 = New FZ_CustomControl.LabelEx
        Me.lblStageUVW = New FZ_CustomControl.LabelEx
        Me.lblRotUVW = New FZ_CustomControl.LabelEx
        Me.grpAxisKind1 = New FZ_CustomControl.GroupPanel
        Me.lblAxisV1 = New FZ_CustomControl.LabelEx
        Me.lblAxisW1 = New FZ_CustomControl.LabelEx
        Me.lblAxisU1 = New FZ_CustomControl.LabelEx
        Me.lblAxisKindW1 = New FZ_CustomControl.LabelEx
        Me.lblAxisKindU1 = New FZ_CustomControl.LabelEx
        Me.lblAxisKindV1 = New FZ_CustomControl.LabelEx
        Me.grpAxisSetting1 = New FZ_CustomControl.GroupPanel
        Me.lblTH3_1 = New FZ_CustomControl.LabelEx
        Me.lblTH2_1 = New FZ_CustomControl.LabelEx
        Me.lblR3_1 = New FZ_CustomControl.LabelEx
        Me.lblR2_1 = New FZ_CustomControl.LabelEx
        Me.lblTH1_1 = New FZ_CustomControl.LabelEx
        Me.lblR1_1 = New FZ_CustomControl.LabelEx
        Me.lblTH1Value1 = New FZ_CustomControl.LabelEx
        Me.lblTH2Value1 = New FZ_CustomControl.LabelEx
        Me.lblTH3Value1 = New FZ_CustomControl.LabelEx
        Me.lblR1Value1 = New FZ_CustomControl.LabelEx
        Me.lblR2Value1 = New FZ_CustomControl.LabelEx
        Me.lblR3Value1 = New FZ_CustomControl.LabelEx
        Me.grpCoordSetting1 = New FZ_CustomControl.GroupPanel
        Me.lblUYValue1 = New FZ_CustomControl.LabelEx
        Me.lblVYValue1 = New FZ_CustomControl.LabelEx
        Me.lblWYValue1 = New FZ_CustomControl.LabelEx
        Me.lblCenterYValue1 = New FZ_CustomControl.LabelEx
        Me.lblRotCenterY1 = New FZ_CustomControl.LabelEx
        Me.lblWY1 = New FZ_CustomControl.LabelEx
        Me.lblRotCenterX1 = New FZ_CustomControl.LabelEx
        Me.lblVY1 = New FZ_CustomControl.LabelEx
        Me.lblWX1 = New FZ_CustomControl.LabelEx
        Me.lblVX1 = New FZ_CustomControl.LabelEx
        Me.lblUY1 = New FZ_CustomControl.LabelEx
        Me.lblUX1 = New FZ_CustomControl.LabelEx
        Me.lblUXValue1 = New FZ_CustomControl.LabelEx
        Me.lblVXValue1 = New FZ_CustomControl.LabelEx
        Me.lblWXValue1 = New FZ_CustomControl.LabelEx
        Me.lblCenterXValue1 = New FZ_CustomControl.LabelEx
        Me.grpDataXYZ = New FZ_CustomControl.GroupPanel
        Me.lblRobotType1 = New FZ_CustomControl.LabelEx
        Me.lblRobotXYZ = New FZ_CustomControl.LabelEx
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.apAmendPara = New System.Windows.Forms.TabPage
        Me.grpafAmendXYZWPR = New FZ_CustomControl.GroupPanel
        Me.calBoxDestAxisRoll = New FZ_CustomControl.CalculationBox
        Me.lblAFAxisRoll = New FZ_CustomControl.LabelEx
        Me.calBoxDestAxisPitch = New FZ_CustomControl.CalculationBox
        Me.lblAFAxisPitch = New FZ_CustomControl.LabelEx
        Me.calBoxDestAxisYaw = New FZ_CustomControl.CalculationBox
        Me.lblAFAxisYaw = New FZ_CustomControl.LabelEx
        Me.calBoxDestAxisY3 = New FZ_CustomControl.CalculationBox
        Me.lblAFAxisY3 = New FZ_CustomControl.LabelEx
        Me.calBoxDestAxisX3 = New FZ_CustomControl.CalculationBox
        Me.lblAFAxisX3 = New FZ_CustomControl.LabelEx
        Me.grpbfAmendXYZWPR = New FZ_CustomControl.GroupPanel
        Me.calBoxSrcAxisRoll = New FZ_CustomControl.CalculationBox
        Me.lblBFAxisRoll = New FZ_CustomControl.LabelEx
        Me.calBoxSrcAxisPitch = New FZ_CustomControl.CalculationBox
        Me.lblBFAxisPitch = New FZ_CustomControl.LabelEx
        Me.calBoxSrcAxisYaw = New FZ_CustomControl.CalculationBox
        Me.lblBFAxisYaw = New FZ_CustomControl.LabelEx
        Me.calBoxSrcAxisY3 = New FZ_CustomControl.CalculationBox
        Me.lblBFAxisY3 = New FZ_CustomControl.LabelEx
        Me.calBoxSrcAxisX3 = New FZ_CustomControl.CalculationBox
        Me.lblBFAxisX3 = New FZ_CustomControl.LabelEx
        Me.grpafAmendXorY = New FZ_CustomControl.GroupPanel
        Me.calAFAxisXorYX = New FZ_CustomControl.CalculationBox
        Me.lblAFAxisXorYX = New FZ_CustomControl.LabelEx
        Me.lblAFAxisXorYY = New FZ_CustomControl.LabelEx
        Me.calAFAxisXorYY = New FZ_CustomControl.CalculationBox
        Me.grpbfAmendXorY = New FZ_CustomControl.GroupPanel
        Me.calBFAxisXorYX = New FZ_CustomControl.CalculationBox
        Me.lblBFAxisXorYX = New FZ_CustomControl.LabelEx
        Me.lblBFAxisXorYY = New FZ_CustomControl.LabelEx
        Me.calBFAxisXorYY = New FZ_CustomControl.CalculationBox
        Me.grpafAmendXT = New FZ_CustomControl.GroupPanel
        Me.calBoxTHdestAxisAngle2 = New FZ_CustomControl.CalculationBox
        Me.lblAFAxisAngle2 = New FZ_CustomControl.LabelEx
        Me.calBoxTHdestAxisX2 = New FZ_CustomControl.CalculationBox
        Me.lblAFAxisX2 = New FZ_CustomControl.LabelEx
        Me.lblAFAxisY2 = New FZ_CustomControl.LabelEx
        Me.calBoxTHdestAxisY2 = New FZ_CustomControl.CalculationBox
        Me.grpbfAmendXT = New FZ_CustomControl.GroupPanel
        Me.calBoxTHsrcAxisAngle2 = New FZ_CustomControl.CalculationBox
        Me.lblBFAxisAngle2 = New FZ_CustomControl.LabelEx
        Me.calBoxTHsrcAxisX2 = New FZ_CustomControl.CalculationBox
        Me.lblBFAxisX2 = New FZ_CustomControl.LabelEx
        Me.lblBFAxisY2 = New FZ_CustomControl.LabelEx
        Me.calBoxTHsrcAxisY2 = New FZ_CustomControl.CalculationBox
        Me.grpafAmendXY = New FZ_CustomControl.GroupPanel
        Me.calBoxdestAxisY = New FZ_CustomControl.CalculationBox
        Me.lblafAxisY = New FZ_CustomControl.LabelEx
        Me.calBoxdestAxisX = New FZ_CustomControl.CalculationBox
        Me.lblafAxisX = New FZ_CustomControl.LabelEx
        Me.grpafAmendUVW = New FZ_CustomControl.GroupPanel
        Me.calBoxUVWdestW = New FZ_CustomControl.CalculationBox
        Me.lblAFAxisW = New FZ_CustomControl.LabelEx
        Me.calBoxUVWdestV = New FZ_CustomControl.CalculationBox
        Me.lblAFAxisV = New FZ_CustomControl.LabelEx
        Me.calBoxUVWdestU = New FZ_CustomControl.CalculationBox
        Me.lblAFAxisU = New FZ_CustomControl.LabelEx
        Me.grpafAmendXYθ = New FZ_CustomControl.GroupPanel
        Me.calBoxTHdestAxisAngle = New FZ_CustomControl.CalculationBox
        Me.lblAFAxisAngle = New FZ_CustomControl.LabelEx
        Me.calBoxTHdestAxisY = New FZ_CustomControl.CalculationBox
        Me.lblAFAxisYY = New FZ_CustomControl.LabelEx
        Me.calBoxTHdestAxisX = New FZ_CustomControl.CalculationBox
        Me.lblAFAxisXX = New FZ_CustomControl.LabelEx
        Me.grpbfAmendUVW = New FZ_CustomControl.GroupPanel
        Me.calBoxUVWAxisW = New FZ_CustomControl.CalculationBox
        Me.lblBFAxisW = New FZ_CustomControl.LabelEx
        Me.calBoxUVWAxisV = New FZ_CustomControl.CalculationBox
        Me.lblBFAxisV = New FZ_CustomControl.LabelEx
        Me.calBoxUVWAxisU = New FZ_CustomControl.CalculationBox
        Me.lblBFAxisU = New FZ_CustomControl.LabelEx
        Me.grpbfAmendXYθ = New FZ_CustomControl.GroupPanel
        Me.calBoxTHsrcAxisAngle = New FZ_CustomControl.CalculationBox
        Me.lblBFAxisAngle = New FZ_CustomControl.LabelEx
        Me.calBoxTHsrcAxisY = New FZ_CustomControl.CalculationBox
        Me.lblBFAxisYY = New FZ_CustomControl.LabelEx
        Me.calBoxTHsrcAxisX = New FZ_CustomControl.CalculationBox
        Me.lblBFAxisXX = New FZ_CustomControl.LabelEx
        Me.grpbfAmendXY = New FZ_CustomControl.GroupPanel
        Me.calBoxSrcAxisY = New FZ_CustomControl.CalculationBox
        Me.lblbfAxisY = New FZ_CustomControl.LabelEx
        Me.calBoxSrcAxisX = New FZ_CustomControl.CalculationBox
        Me.lblbfAxisX = New FZ_CustomControl.LabelEx
        Me.grpafAmendUVWR = New FZ_CustomControl.GroupPanel
        Me.calBoxUVWRDestR = New FZ_CustomControl.CalculationBox
        Me.calBoxUVWRDestW = New FZ_CustomControl.CalculationBox
        Me.lblAFAxisRR = New FZ_CustomControl.LabelEx
        Me.calBoxUVWRDestV = New FZ_CustomControl.CalculationBox
        Me.lblAFAxisWW = New FZ_CustomControl.LabelEx
        Me.calBoxUVWRDestU = New FZ_CustomControl.CalculationBox
        Me.lblAFAxisVV = New FZ_CustomControl.LabelEx
        Me.lblAFAxisUU = New FZ_CustomControl.LabelEx
        Me.grpbfAmendUVWR = New FZ_CustomControl.GroupPanel
        Me.calBoxUVWRSrcR = New FZ_CustomControl.CalculationBox
        Me.lblBFAxisRR = New FZ_CustomControl.LabelEx
        Me.calBoxUVWRSrcW = New FZ_CustomControl.CalculationBox
        Me.lblBFAxisWW = New FZ_CustomControl.LabelEx
        Me.calBoxUVWRSrcV = New FZ_CustomControl.CalculationBox
        Me.lblBFAxisVV = New FZ_CustomControl.LabelEx
        Me.calBoxUVWRSrcU = New FZ_CustomControl.CalculationBox
        Me.lblBFAxisUU = New FZ_CustomControl.LabelEx
        Me.grpJudge = New FZ_CustomControl.GroupPanel
        Me.lbAngleValue = New FZ_CustomControl.LabelEx
        Me.lbPositionYValue = New FZ_CustomControl.LabelEx
        Me.lbPositionXValue = New FZ_CustomControl.LabelEx
        Me.limJudgeAngle = New FZ_CustomControl.LimitBox
        Me.limJudgePositionY = New FZ_CustomControl.LimitBox
        Me.limJudgePositionX = New FZ_CustomControl.LimitBox
        Me.lbCalPositionAngle = New FZ_CustomControl.LabelEx
        Me.lbCalPositionY = New FZ_CustomControl.LabelEx
        Me.lbCalPositionX = New FZ_CustomControl.LabelEx
        Me.btnMeasure = New FZ_CustomControl.ImageButton
        Me.lbCalcInfo = New FZ_CustomControl.LabelEx
        Me.grpPosition = New FZ_CustomControl.GroupPanel
        Me.calcBoxPositionAngle = New FZ_CustomControl.CalculationBox
        Me.calcBoxPositionY = New FZ_CustomControl.CalculationBox
        Me.lbTheta = New FZ_CustomControl.LabelEx
        Me.lbPositionY = New FZ_CustomControl.LabelEx
        Me.calcBoxPositionX = New FZ_CustomControl.CalculationBox
        Me.lbPositionX = New FZ_CustomControl.LabelEx
        Me.apOutputPara = New System.Windows.Forms.TabPage
        Me.grpReflect = New FZ_CustomControl.GroupPanel
        Me.rdoDoNot = New FZ_CustomControl.RadioButtonEx
        Me.rdoDo = New FZ_CustomControl.RadioButtonEx
        Me.lblNoRef = New FZ_CustomControl.LabelEx
        Me.tcNormal.SuspendLayout()
        Me.apRobotSetting.SuspendLayout()
        Me.grpDataXYZR.SuspendLayout()
        Me.grpPickPlaceParamXYZR.SuspendLayout()
        Me.grpGripCorrectParamXYZR.SuspendLayout()
        Me.grpDataXYZWPR.SuspendLayout()
        Me.grpParamXYZWPR.SuspendLayout()
        Me.grpDataXorY.SuspendLayout()
        Me.grpDataXL.SuspendLayout()
        Me.grpParam7.SuspendLayout()
        Me.grpDataXT.SuspendLayout()
        Me.grpDataXYT.SuspendLayout()
        Me.grpDataXYL.SuspendLayout()
        Me.grpParam1.SuspendLayout()
        Me.grpDataUVWR.SuspendLayout()
        Me.grpAxisKind2.SuspendLayout()
        Me.grpAxisSetting2.SuspendLayout()
        Me.grpCoordSetting2.SuspendLayout()
        Me.grpDataXY.SuspendLayout()
        Me.grpMachineSetting.SuspendLayout()
        Me.grpDataUVW.SuspendLayout()
        Me.grpAxisKind1.SuspendLayout()
        Me.grpAxisSetting1.SuspendLayout()
        Me.grpCoordSetting1.SuspendLayout()
        Me.grpDataXYZ.SuspendLayout()
        Me.apAmendPara.SuspendLayout()
        Me.grpafAmendXYZWPR.SuspendLayout()
        Me.grpbfAmendXYZWPR.SuspendLayout()
        Me.grpafAmendXorY.SuspendLayout()
        Me.grpbfAmendXorY.SuspendLayout()
        Me.grpafAmendXT.SuspendLayout()
        Me.grpbfAmendXT.SuspendLayout()
        Me.grpafAmendXY.SuspendLayout()
        Me.grpafAmendUVW.SuspendLayout()
        Me.grpafAmendXYθ.SuspendLayout()
        Me.grpbfAmendUVW.SuspendLayout()
        Me.grpbfAmendXYθ.SuspendLayout()
        Me.grpbfAmendXY.SuspendLayout()
        Me.grpafAmendUVWR.SuspendLayout()
        Me.grpbfAmendUVWR.SuspendLayout()
        Me.grpJudge.SuspendLayout()
        Me.grpPosition.SuspendLayout()
        Me.apOutputPara.SuspendLayout()
        Me.grpReflect.SuspendLayout()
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
        Me.tcNormal.Controls.Add(Me.apRobotSetting)
        Me.tcNormal.Controls.Add(Me.apAmendPara)
        Me.tcNormal.Controls.Add(Me.apOutputPara)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'apRobotSetting
        '
        Me.apRobotSetting.Controls.Add(Me.grpDataXYZR)
        Me.apRobotSetting.Controls.Add(Me.grpDataXYZWPR)
        Me.apRobotSetting.Controls.Add(Me.grpDataXorY)
        Me.apRobotSetting.Controls.Add(Me.grpDataXL)
        Me.apRobotSetting.Controls.Add(Me.grpDataXT)
        Me.apRobotSetting.Controls.Add(Me.grpDataXYT)
        Me.apRobotSetting.Controls.Add(Me.grpDataXYL)
        Me.apRobotSetting.Controls.Add(Me.grpDataUVWR)
        Me.apRobotSetting.Controls.Add(Me.grpDataXY)
        Me.apRobotSetting.Controls.Add(Me.grpMachineSetting)
        Me.apRobotSetting.Controls.Add(Me.grpDataUVW)
        Me.apRobotSetting.Controls.Add(Me.grpDataXYZ)
        Me.apRobotSetting.Controls.Add(Me.btnCancel)
        Me.apRobotSetting.Controls.Add(Me.btnOK)
        Me.apRobotSetting.Location = New System.Drawing.Point(4, 23)
        Me.apRobotSetting.Name = "apRobotSetting"
        Me.apRobotSetting.Size = New System.Drawing.Size(1016, 701)
        Me.apRobotSetting.Text = "外部機器設定"
        '
        'grpDataXYZR
        '
        Me.grpDataXYZR.Controls.Add(Me.grpPickPlaceParamXYZR)
        Me.grpDataXYZR.Controls.Add(Me.lblRobotType2)
        Me.grpDataXYZR.Controls.Add(Me.lblRotPolarVal6)
        Me.grpDataXYZR.Controls.Add(Me.lblRobotXYZR)
        Me.grpDataXYZR.Controls.Add(Me.lblRotXYZR)
        Me.grpDataXYZR.Controls.Add(Me.grpGripCorrectParamXYZR)
        Me.grpDataXYZR.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataXYZR.FrameWidth = 2
        Me.grpDataXYZR.Location = New System.Drawing.Point(13, 280)
        Me.grpDataXYZR.Name = "grpDataXYZR"
        Me.grpDataXYZR.Size = New System.Drawing.Size(541, 280)
        Me.grpDataXYZR.TextIdent = "grpRefData"
        Me.grpDataXYZR.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXYZR.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataXYZR.TitleText = "参照データ表示"
        Me.grpDataXYZR.TransparentBackground = False
        Me.grpDataXYZR.Visible = False
        '
        'grpPickPlaceParamXYZR
        '
        Me.grpPickPlaceParamXYZR.Controls.Add(Me.lblXYZRPPRobotApplicationSetting)
        Me.grpPickPlaceParamXYZR.Controls.Add(Me.lblXYZRPPRobotApplication)
        Me.grpPickPlaceParamXYZR.Controls.Add(Me.lblXYZRPPCameraMountSetting)
        Me.grpPickPlaceParamXYZR.Controls.Add(Me.lblXYZRPPCameraMount)
        Me.grpPickPlaceParamXYZR.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPickPlaceParamXYZR.FrameWidth = 2
        Me.grpPickPlaceParamXYZR.Location = New System.Drawing.Point(16, 192)
        Me.grpPickPlaceParamXYZR.Name = "grpPickPlaceParamXYZR"
        Me.grpPickPlaceParamXYZR.Size = New System.Drawing.Size(507, 80)
        Me.grpPickPlaceParamXYZR.TextIdent = "grpParam"
        Me.grpPickPlaceParamXYZR.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpPickPlaceParamXYZR.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpPickPlaceParamXYZR.TitleText = "固有パラメータ"
        Me.grpPickPlaceParamXYZR.TransparentBackground = False
        '
        'lblXYZRPPRobotApplicationSetting
        '
        Me.lblXYZRPPRobotApplicationSetting.DataIdent = ""
        Me.lblXYZRPPRobotApplicationSetting.DataType = FZ_CustomControl.DATATYPE.TYP_INT
        Me.lblXYZRPPRobotApplicationSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZRPPRobotApplicationSetting.Location = New System.Drawing.Point(227, 25)
        Me.lblXYZRPPRobotApplicationSetting.Name = "lblXYZRPPRobotApplicationSetting"
        Me.lblXYZRPPRobotApplicationSetting.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZRPPRobotApplicationSetting.RefreshWindow = Nothing
        Me.lblXYZRPPRobotApplicationSetting.Size = New System.Drawing.Size(258, 19)
        Me.lblXYZRPPRobotApplicationSetting.StopChangeEvent = True
        Me.lblXYZRPPRobotApplicationSetting.TabIndex = 54
        Me.lblXYZRPPRobotApplicationSetting.Text = "ピック/プレース"
        Me.lblXYZRPPRobotApplicationSetting.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZRPPRobotApplicationSetting.TextIdent = "lblPickPlace"
        Me.lblXYZRPPRobotApplicationSetting.TransparentBackground = True
        Me.lblXYZRPPRobotApplicationSetting.UnitNo = -1
        '
        'lblXYZRPPRobotApplication
        '
        Me.lblXYZRPPRobotApplication.DataIdent = ""
        Me.lblXYZRPPRobotApplication.DataType = FZ_CustomControl.DATATYPE.TYP_INT
        Me.lblXYZRPPRobotApplication.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZRPPRobotApplication.Location = New System.Drawing.Point(15, 25)
        Me.lblXYZRPPRobotApplication.Name = "lblXYZRPPRobotApplication"
        Me.lblXYZRPPRobotApplication.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZRPPRobotApplication.RefreshWindow = Nothing
        Me.lblXYZRPPRobotApplication.Size = New System.Drawing.Size(206, 19)
        Me.lblXYZRPPRobotApplication.StopChangeEvent = True
        Me.lblXYZRPPRobotApplication.TabIndex = 53
        Me.lblXYZRPPRobotApplication.Text = "ロボットアプリケーション :"
        Me.lblXYZRPPRobotApplication.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZRPPRobotApplication.TextIdent = "lblRobotApplication"
        Me.lblXYZRPPRobotApplication.TransparentBackground = True
        Me.lblXYZRPPRobotApplication.UnitNo = -1
        '
        'lblXYZRPPCameraMountSetting
        '
        Me.lblXYZRPPCameraMountSetting.DataIdent = ""
        Me.lblXYZRPPCameraMountSetting.DataType = FZ_CustomControl.DATATYPE.TYP_INT
        Me.lblXYZRPPCameraMountSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZRPPCameraMountSetting.Location = New System.Drawing.Point(227, 50)
        Me.lblXYZRPPCameraMountSetting.Name = "lblXYZRPPCameraMountSetting"
        Me.lblXYZRPPCameraMountSetting.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZRPPCameraMountSetting.RefreshWindow = Nothing
        Me.lblXYZRPPCameraMountSetting.Size = New System.Drawing.Size(258, 19)
        Me.lblXYZRPPCameraMountSetting.StopChangeEvent = True
        Me.lblXYZRPPCameraMountSetting.TabIndex = 52
        Me.lblXYZRPPCameraMountSetting.Text = "固定"
        Me.lblXYZRPPCameraMountSetting.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZRPPCameraMountSetting.TextIdent = ""
        Me.lblXYZRPPCameraMountSetting.TransparentBackground = True
        Me.lblXYZRPPCameraMountSetting.UnitNo = -1
        '
        'lblXYZRPPCameraMount
        '
        Me.lblXYZRPPCameraMount.DataIdent = ""
        Me.lblXYZRPPCameraMount.DataType = FZ_CustomControl.DATATYPE.TYP_INT
        Me.lblXYZRPPCameraMount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZRPPCameraMount.Location = New System.Drawing.Point(15, 50)
        Me.lblXYZRPPCameraMount.Name = "lblXYZRPPCameraMount"
        Me.lblXYZRPPCameraMount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZRPPCameraMount.RefreshWindow = Nothing
        Me.lblXYZRPPCameraMount.Size = New System.Drawing.Size(206, 19)
        Me.lblXYZRPPCameraMount.StopChangeEvent = True
        Me.lblXYZRPPCameraMount.TabIndex = 51
        Me.lblXYZRPPCameraMount.Text = "カメラ設置方法 ："
        Me.lblXYZRPPCameraMount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZRPPCameraMount.TextIdent = "lblCameraMount"
        Me.lblXYZRPPCameraMount.TransparentBackground = True
        Me.lblXYZRPPCameraMount.UnitNo = -1
        '
        'lblRobotType2
        '
        Me.lblRobotType2.DataIdent = ""
        Me.lblRobotType2.DataType = FZ_CustomControl.DATATYPE.TYP_INT
        Me.lblRobotType2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRobotType2.Location = New System.Drawing.Point(15, 25)
        Me.lblRobotType2.Name = "lblRobotType2"
        Me.lblRobotType2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRobotType2.RefreshWindow = Nothing
        Me.lblRobotType2.Size = New System.Drawing.Size(104, 19)
        Me.lblRobotType2.StopChangeEvent = True
        Me.lblRobotType2.TabIndex = 50
        Me.lblRobotType2.Text = "ロボット種類 ："
        Me.lblRobotType2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRobotType2.TextIdent = "lblRobotType"
        Me.lblRobotType2.TransparentBackground = True
        Me.lblRobotType2.UnitNo = -1
        '
        'lblRotPolarVal6
        '
        Me.lblRotPolarVal6.DataIdent = ""
        Me.lblRotPolarVal6.DataType = FZ_CustomControl.DATATYPE.TYP_INT
        Me.lblRotPolarVal6.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotPolarVal6.Location = New System.Drawing.Point(15, 50)
        Me.lblRotPolarVal6.Name = "lblRotPolarVal6"
        Me.lblRotPolarVal6.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotPolarVal6.RefreshWindow = Nothing
        Me.lblRotPolarVal6.Size = New System.Drawing.Size(100, 19)
        Me.lblRotPolarVal6.StopChangeEvent = True
        Me.lblRotPolarVal6.TabIndex = 51
        Me.lblRotPolarVal6.Text = "回転極性 ："
        Me.lblRotPolarVal6.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotPolarVal6.TextIdent = "lblRotPolarVal"
        Me.lblRotPolarVal6.TransparentBackground = True
        Me.lblRotPolarVal6.UnitNo = -1
        '
        'lblRobotXYZR
        '
        Me.lblRobotXYZR.DataIdent = ""
        Me.lblRobotXYZR.DataType = FZ_CustomControl.DATATYPE.TYP_INT
        Me.lblRobotXYZR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRobotXYZR.Location = New System.Drawing.Point(214, 25)
        Me.lblRobotXYZR.Name = "lblRobotXYZR"
        Me.lblRobotXYZR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRobotXYZR.RefreshWindow = Nothing
        Me.lblRobotXYZR.Size = New System.Drawing.Size(306, 19)
        Me.lblRobotXYZR.StopChangeEvent = True
        Me.lblRobotXYZR.TabIndex = 52
        Me.lblRobotXYZR.Text = "4軸(XYZR) ロボット"
        Me.lblRobotXYZR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRobotXYZR.TextIdent = "lblRobotXYZR"
        Me.lblRobotXYZR.TransparentBackground = True
        Me.lblRobotXYZR.UnitNo = -1
        '
        'lblRotXYZR
        '
        Me.lblRotXYZR.DataIdent = ""
        Me.lblRotXYZR.DataType = FZ_CustomControl.DATATYPE.TYP_INT
        Me.lblRotXYZR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotXYZR.Location = New System.Drawing.Point(213, 50)
        Me.lblRotXYZR.Name = "lblRotXYZR"
        Me.lblRotXYZR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotXYZR.RefreshWindow = Nothing
        Me.lblRotXYZR.Size = New System.Drawing.Size(305, 19)
        Me.lblRotXYZR.StopChangeEvent = True
        Me.lblRotXYZR.TabIndex = 53
        Me.lblRotXYZR.Text = "正極性"
        Me.lblRotXYZR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotXYZR.TextIdent = ""
        Me.lblRotXYZR.TransparentBackground = True
        Me.lblRotXYZR.UnitNo = -1
        '
        'grpGripCorrectParamXYZR
        '
        Me.grpGripCorrectParamXYZR.Controls.Add(Me.lblCamMoveXYZR)
        Me.grpGripCorrectParamXYZR.Controls.Add(Me.lblMoveAxisXYZR)
        Me.grpGripCorrectParamXYZR.Controls.Add(Me.lblXYZRGripRobotApplicationSetting)
        Me.grpGripCorrectParamXYZR.Controls.Add(Me.lblXYZRGripRobotApplication)
        Me.grpGripCorrectParamXYZR.Controls.Add(Me.lblRobotCtrlSetting)
        Me.grpGripCorrectParamXYZR.Controls.Add(Me.lblRobotCtrl)
        Me.grpGripCorrectParamXYZR.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpGripCorrectParamXYZR.FrameWidth = 2
        Me.grpGripCorrectParamXYZR.Location = New System.Drawing.Point(15, 80)
        Me.grpGripCorrectParamXYZR.Name = "grpGripCorrectParamXYZR"
        Me.grpGripCorrectParamXYZR.Size = New System.Drawing.Size(507, 104)
        Me.grpGripCorrectParamXYZR.TextIdent = "grpParam"
        Me.grpGripCorrectParamXYZR.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpGripCorrectParamXYZR.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpGripCorrectParamXYZR.TitleText = "固有パラメータ"
        Me.grpGripCorrectParamXYZR.TransparentBackground = False
        '
        'lblCamMoveXYZR
        '
        Me.lblCamMoveXYZR.DataIdent = ""
        Me.lblCamMoveXYZR.DataType = FZ_CustomControl.DATATYPE.TYP_INT
        Me.lblCamMoveXYZR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCamMoveXYZR.Location = New System.Drawing.Point(15, 75)
        Me.lblCamMoveXYZR.Name = "lblCamMoveXYZR"
        Me.lblCamMoveXYZR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCamMoveXYZR.RefreshWindow = Nothing
        Me.lblCamMoveXYZR.Size = New System.Drawing.Size(192, 19)
        Me.lblCamMoveXYZR.StopChangeEvent = True
        Me.lblCamMoveXYZR.TabIndex = 99
        Me.lblCamMoveXYZR.Text = "カメラ移動軸 :"
        Me.lblCamMoveXYZR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCamMoveXYZR.TextIdent = "lblCameraMove"
        Me.lblCamMoveXYZR.TransparentBackground = True
        Me.lblCamMoveXYZR.UnitNo = -1
        '
        'lblMoveAxisXYZR
        '
        Me.lblMoveAxisXYZR.DataIdent = ""
        Me.lblMoveAxisXYZR.DataType = FZ_CustomControl.DATATYPE.TYP_INT
        Me.lblMoveAxisXYZR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveAxisXYZR.Location = New System.Drawing.Point(227, 75)
        Me.lblMoveAxisXYZR.Name = "lblMoveAxisXYZR"
        Me.lblMoveAxisXYZR.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxisXYZR.RefreshWindow = Nothing
        Me.lblMoveAxisXYZR.Size = New System.Drawing.Size(200, 19)
        Me.lblMoveAxisXYZR.StopChangeEvent = True
        Me.lblMoveAxisXYZR.TabIndex = 100
        Me.lblMoveAxisXYZR.Text = "X軸 + Y軸"
        Me.lblMoveAxisXYZR.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxisXYZR.TextIdent = ""
        Me.lblMoveAxisXYZR.TransparentBackground = True
        Me.lblMoveAxisXYZR.UnitNo = -1
        '
        'lblXYZRGripRobotApplicationSetting
        '
        Me.lblXYZRGripRobotApplicationSetting.DataIdent = ""
        Me.lblXYZRGripRobotApplicationSetting.DataType = FZ_CustomControl.DATATYPE.TYP_INT
        Me.lblXYZRGripRobotApplicationSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZRGripRobotApplicationSetting.Location = New System.Drawing.Point(227, 25)
        Me.lblXYZRGripRobotApplicationSetting.Name = "lblXYZRGripRobotApplicationSetting"
        Me.lblXYZRGripRobotApplicationSetting.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZRGripRobotApplicationSetting.RefreshWindow = Nothing
        Me.lblXYZRGripRobotApplicationSetting.Size = New System.Drawing.Size(258, 19)
        Me.lblXYZRGripRobotApplicationSetting.StopChangeEvent = True
        Me.lblXYZRGripRobotApplicationSetting.TabIndex = 54
        Me.lblXYZRGripRobotApplicationSetting.Text = "つかみずれ補正"
        Me.lblXYZRGripRobotApplicationSetting.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZRGripRobotApplicationSetting.TextIdent = "lblGripCorrect"
        Me.lblXYZRGripRobotApplicationSetting.TransparentBackground = True
        Me.lblXYZRGripRobotApplicationSetting.UnitNo = -1
        '
        'lblXYZRGripRobotApplication
        '
        Me.lblXYZRGripRobotApplication.DataIdent = ""
        Me.lblXYZRGripRobotApplication.DataType = FZ_CustomControl.DATATYPE.TYP_INT
        Me.lblXYZRGripRobotApplication.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZRGripRobotApplication.Location = New System.Drawing.Point(15, 25)
        Me.lblXYZRGripRobotApplication.Name = "lblXYZRGripRobotApplication"
        Me.lblXYZRGripRobotApplication.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZRGripRobotApplication.RefreshWindow = Nothing
        Me.lblXYZRGripRobotApplication.Size = New System.Drawing.Size(206, 19)
        Me.lblXYZRGripRobotApplication.StopChangeEvent = True
        Me.lblXYZRGripRobotApplication.TabIndex = 53
        Me.lblXYZRGripRobotApplication.Text = "ロボットアプリケーション :"
        Me.lblXYZRGripRobotApplication.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZRGripRobotApplication.TextIdent = "lblRobotApplication"
        Me.lblXYZRGripRobotApplication.TransparentBackground = True
        Me.lblXYZRGripRobotApplication.UnitNo = -1
        '
        'lblRobotCtrlSetting
        '
        Me.lblRobotCtrlSetting.DataIdent = ""
        Me.lblRobotCtrlSetting.DataType = FZ_CustomControl.DATATYPE.TYP_INT
        Me.lblRobotCtrlSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRobotCtrlSetting.Location = New System.Drawing.Point(227, 50)
        Me.lblRobotCtrlSetting.Name = "lblRobotCtrlSetting"
        Me.lblRobotCtrlSetting.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRobotCtrlSetting.RefreshWindow = Nothing
        Me.lblRobotCtrlSetting.Size = New System.Drawing.Size(258, 19)
        Me.lblRobotCtrlSetting.StopChangeEvent = True
        Me.lblRobotCtrlSetting.TabIndex = 52
        Me.lblRobotCtrlSetting.Text = "ワークの計測位置に取りに行く"
        Me.lblRobotCtrlSetting.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRobotCtrlSetting.TextIdent = ""
        Me.lblRobotCtrlSetting.TransparentBackground = True
        Me.lblRobotCtrlSetting.UnitNo = -1
        '
        'lblRobotCtrl
        '
        Me.lblRobotCtrl.DataIdent = ""
        Me.lblRobotCtrl.DataType = FZ_CustomControl.DATATYPE.TYP_INT
        Me.lblRobotCtrl.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRobotCtrl.Location = New System.Drawing.Point(15, 50)
        Me.lblRobotCtrl.Name = "lblRobotCtrl"
        Me.lblRobotCtrl.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRobotCtrl.RefreshWindow = Nothing
        Me.lblRobotCtrl.Size = New System.Drawing.Size(206, 19)
        Me.lblRobotCtrl.StopChangeEvent = True
        Me.lblRobotCtrl.TabIndex = 51
        Me.lblRobotCtrl.Text = "ロボットの制御方法 ："
        Me.lblRobotCtrl.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRobotCtrl.TextIdent = "lblRobotCtrl"
        Me.lblRobotCtrl.TransparentBackground = True
        Me.lblRobotCtrl.UnitNo = -1
        '
        'grpDataXYZWPR
        '
        Me.grpDataXYZWPR.Controls.Add(Me.lblXYZWPRRobotType)
        Me.grpDataXYZWPR.Controls.Add(Me.lblXYZWPRRotPolarVal)
        Me.grpDataXYZWPR.Controls.Add(Me.lblXYZWPRRobot)
        Me.grpDataXYZWPR.Controls.Add(Me.lblXYZWPRRot)
        Me.grpDataXYZWPR.Controls.Add(Me.grpParamXYZWPR)
        Me.grpDataXYZWPR.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataXYZWPR.FrameWidth = 2
        Me.grpDataXYZWPR.Location = New System.Drawing.Point(568, 320)
        Me.grpDataXYZWPR.Name = "grpDataXYZWPR"
        Me.grpDataXYZWPR.Size = New System.Drawing.Size(541, 162)
        Me.grpDataXYZWPR.TextIdent = "grpRefData"
        Me.grpDataXYZWPR.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXYZWPR.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataXYZWPR.TitleText = "参照データ表示"
        Me.grpDataXYZWPR.TransparentBackground = False
        Me.grpDataXYZWPR.Visible = False
        '
        'lblXYZWPRRobotType
        '
        Me.lblXYZWPRRobotType.DataIdent = ""
        Me.lblXYZWPRRobotType.DataType = FZ_CustomControl.DATATYPE.TYP_INT
        Me.lblXYZWPRRobotType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZWPRRobotType.Location = New System.Drawing.Point(15, 25)
        Me.lblXYZWPRRobotType.Name = "lblXYZWPRRobotType"
        Me.lblXYZWPRRobotType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZWPRRobotType.RefreshWindow = Nothing
        Me.lblXYZWPRRobotType.Size = New System.Drawing.Size(104, 19)
        Me.lblXYZWPRRobotType.StopChangeEvent = True
        Me.lblXYZWPRRobotType.TabIndex = 50
        Me.lblXYZWPRRobotType.Text = "ロボット種類 ："
        Me.lblXYZWPRRobotType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZWPRRobotType.TextIdent = "lblRobotType"
        Me.lblXYZWPRRobotType.TransparentBackground = True
        Me.lblXYZWPRRobotType.UnitNo = -1
        '
        'lblXYZWPRRotPolarVal
        '
        Me.lblXYZWPRRotPolarVal.DataIdent = ""
        Me.lblXYZWPRRotPolarVal.DataType = FZ_CustomControl.DATATYPE.TYP_INT
        Me.lblXYZWPRRotPolarVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZWPRRotPolarVal.Location = New System.Drawing.Point(15, 50)
        Me.lblXYZWPRRotPolarVal.Name = "lblXYZWPRRotPolarVal"
        Me.lblXYZWPRRotPolarVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()

    End Sub
#End Region

End Class
