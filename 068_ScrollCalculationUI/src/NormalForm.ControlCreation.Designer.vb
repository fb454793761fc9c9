Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm


#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabMenu1 = New System.Windows.Forms.TabPage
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
        Me.lblMoveAxis9 = New FZ_CustomControl.LabelEx
        Me.lblMoveXorY = New FZ_CustomControl.LabelEx
        Me.lblStageType9 = New FZ_CustomControl.LabelEx
        Me.lblStageXorY = New FZ_CustomControl.LabelEx
        Me.grpDataXT = New FZ_CustomControl.GroupPanel
        Me.lblXthCoordinate = New FZ_CustomControl.LabelEx
        Me.lblXthCoordinateValue = New FZ_CustomControl.LabelEx
        Me.lblMoveAxis8 = New FZ_CustomControl.LabelEx
        Me.lblMoveXT = New FZ_CustomControl.LabelEx
        Me.lblCamMoveXT = New FZ_CustomControl.LabelEx
        Me.lblMoveAxisXT = New FZ_CustomControl.LabelEx
        Me.lblThetaTypeXT = New FZ_CustomControl.LabelEx
        Me.lblThetaKindXT = New FZ_CustomControl.LabelEx
        Me.lblStageType8 = New FZ_CustomControl.LabelEx
        Me.lblRotPolarVal8 = New FZ_CustomControl.LabelEx
        Me.lblStageXT = New FZ_CustomControl.LabelEx
        Me.lblRotXT = New FZ_CustomControl.LabelEx
        Me.grpDataXYL = New FZ_CustomControl.GroupPanel
        Me.lblCamMoveXYL = New FZ_CustomControl.LabelEx
        Me.lblMoveAxisXYL = New FZ_CustomControl.LabelEx
        Me.lblThetaTypeXYL = New FZ_CustomControl.LabelEx
        Me.lblThetaKindXYL = New FZ_CustomControl.LabelEx
        Me.grpParam1 = New FZ_CustomControl.GroupPanel
        Me.lblCenterPosDist = New FZ_CustomControl.LabelEx
        Me.lblDist = New FZ_CustomControl.LabelEx
        Me.lblStageType3 = New FZ_CustomControl.LabelEx
        Me.lblRotPolarVal3 = New FZ_CustomControl.LabelEx
        Me.lblStageXYL = New FZ_CustomControl.LabelEx
        Me.lblRotXYL = New FZ_CustomControl.LabelEx
        Me.grpDataXYT = New FZ_CustomControl.GroupPanel
        Me.lblCamMoveXYT = New FZ_CustomControl.LabelEx
        Me.lblMoveAxisXYT = New FZ_CustomControl.LabelEx
        Me.lblThetaTypeXYT = New FZ_CustomControl.LabelEx
        Me.lblThetaKindXYT = New FZ_CustomControl.LabelEx
        Me.lblStageType2 = New FZ_CustomControl.LabelEx
        Me.lblRotPolarVal2 = New FZ_CustomControl.LabelEx
        Me.lblStageXYT = New FZ_CustomControl.LabelEx
        Me.lblRotXYT = New FZ_CustomControl.LabelEx
        Me.grpMachineSetting = New FZ_CustomControl.GroupPanel
        Me.cmbSceneNo = New FZ_CustomControl.ComboBoxEx
        Me.cmbUnitNo = New FZ_CustomControl.ComboBoxEx
        Me.lblUnitNo = New FZ_CustomControl.LabelEx
        Me.lblSceneNo = New FZ_CustomControl.LabelEx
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
        Me.grpDataXYZ = New FZ_CustomControl.GroupPanel
        Me.lblRobotType1 = New FZ_CustomControl.LabelEx
        Me.lblRobotXYZ = New FZ_CustomControl.LabelEx
        Me.grpDataXY = New FZ_CustomControl.GroupPanel
        Me.lblStageType1 = New FZ_CustomControl.LabelEx
        Me.lblStageXY = New FZ_CustomControl.LabelEx
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.grpDataXL = New FZ_CustomControl.GroupPanel
        Me.lblXLCoordinate = New FZ_CustomControl.LabelEx
        Me.lblXLCoordinateValue = New FZ_CustomControl.LabelEx
        Me.lblMoveAxis7 = New FZ_CustomControl.LabelEx
        Me.lblMoveValXL = New FZ_CustomControl.LabelEx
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
        Me.grpDataUVW = New FZ_CustomControl.GroupPanel
        Me.lblSliderTypeUvw = New FZ_CustomControl.LabelEx
        Me.lblStageType4 = New FZ_CustomControl.LabelEx
        Me.lblSliderYesOrNoUvw = New FZ_CustomControl.LabelEx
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
        Me.tabMenu2 = New System.Windows.Forms.TabPage
        Me.grpCurrentSettingXYZWPR = New FZ_CustomControl.GroupPanel
        Me.lblCurrentAxisRoll_XYZWPR = New FZ_CustomControl.LabelEx
        Me.calCurrentAxisRoll_XYZWPR = New FZ_CustomControl.CalculationBox
        Me.lblCurrentAxisPitch_XYZWPR = New FZ_CustomControl.LabelEx
        Me.calCurrentAxisPitch_XYZWPR = New FZ_CustomControl.CalculationBox
        Me.lblCurrentAxisYaw_XYZWPR = New FZ_CustomControl.LabelEx
        Me.lblCurrentAxisY_XYZWPR = New FZ_CustomControl.LabelEx
        Me.lblCurrentAxisX_XYZWPR = New FZ_CustomControl.LabelEx
        Me.calCurrentAxisYaw_XYZWPR = New FZ_CustomControl.CalculationBox
        Me.calCurrentAxisY_XYZWPR = New FZ_CustomControl.CalculationBox
        Me.calCurrentAxisX_XYZWPR = New FZ_CustomControl.CalculationBox
        Me.grpCurrentSettingXorY = New FZ_CustomControl.GroupPanel
        Me.lblCurrentAxisY9 = New FZ_CustomControl.LabelEx
        Me.lblCurrentAxisX9 = New FZ_CustomControl.LabelEx
        Me.calCurrentAxisY9 = New FZ_CustomControl.CalculationBox
        Me.calCurrentAxisX9 = New FZ_CustomControl.CalculationBox
        Me.grpCurrentSettingXT = New FZ_CustomControl.GroupPanel
        Me.lblcalCurrentAxisThetaXT8 = New FZ_CustomControl.LabelEx
        Me.lblCurrentAxisY8 = New FZ_CustomControl.LabelEx
        Me.lblCurrentAxisX8 = New FZ_CustomControl.LabelEx
        Me.calCurrentAxisTheta8 = New FZ_CustomControl.CalculationBox
        Me.calCurrentAxisY8 = New FZ_CustomControl.CalculationBox
        Me.calCurrentAxisX8 = New FZ_CustomControl.CalculationBox
        Me.grpMeasOffsetSetting = New FZ_CustomControl.GroupPanel
        Me.calInitialMeasAngle = New FZ_CustomControl.CalculationBox
        Me.lblInitialMeasAngle = New FZ_CustomControl.LabelEx
        Me.LabelEx1 = New FZ_CustomControl.LabelEx
        Me.LabelEx2 = New FZ_CustomControl.LabelEx
        Me.LabelEx3 = New FZ_CustomControl.LabelEx
        Me.calOffsetMeasTheta = New FZ_CustomControl.CalculationBox
        Me.calOffsetMeasY = New FZ_CustomControl.CalculationBox
        Me.calOffsetMeasX = New FZ_CustomControl.CalculationBox
        Me.grpStdOffsetSetting = New FZ_CustomControl.GroupPanel
        Me.calInitialStdAngle = New FZ_CustomControl.CalculationBox
        Me.lblInitialStdAngle = New FZ_CustomControl.LabelEx
        Me.lblOffsetAngle = New FZ_CustomControl.LabelEx
        Me.lblOffsetY = New FZ_CustomControl.LabelEx
        Me.lblOffsetX = New FZ_CustomControl.LabelEx
        Me.calOffsetStdTheta = New FZ_CustomControl.CalculationBox
        Me.calOffsetStdY = New FZ_CustomControl.CalculationBox
        Me.calOffsetStdX = New FZ_CustomControl.CalculationBox
        Me.grpCurrentSettingXY = New FZ_CustomControl.GroupPanel
        Me.LabelEx23 = New FZ_CustomControl.LabelEx
        Me.LabelEx27 = New FZ_CustomControl.LabelEx
        Me.calCurrentAxisY2 = New FZ_CustomControl.CalculationBox
        Me.calCurrentAxisX2 = New FZ_CustomControl.CalculationBox
        Me.grpCurrentSettingXYT = New FZ_CustomControl.GroupPanel
        Me.LabelEx31 = New FZ_CustomControl.LabelEx
        Me.LabelEx35 = New FZ_CustomControl.LabelEx
        Me.LabelEx39 = New FZ_CustomControl.LabelEx
        Me.calCurrentAxisTheta = New FZ_CustomControl.CalculationBox
        Me.calCurrentAxisY1 = New FZ_CustomControl.CalculationBox
        Me.calCurrentAxisX1 = New FZ_CustomControl.CalculationBox
        Me.grpCurrentSettingUVW = New FZ_CustomControl.GroupPanel
        Me.LabelEx16 = New FZ_CustomControl.LabelEx
        Me.LabelEx19 = New FZ_CustomControl.LabelEx
        Me.LabelEx20 = New FZ_CustomControl.LabelEx
        Me.calCurrentAxisW2 = New FZ_CustomControl.CalculationBox
        Me.calCurrentAxisV2 = New FZ_CustomControl.CalculationBox
        Me.calCurrentAxisU2 = New FZ_CustomControl.CalculationBox
        Me.grpCurrentSettingUVWR = New FZ_CustomControl.GroupPanel
        Me.LabelEx4 = New FZ_CustomControl.LabelEx
        Me.calCurrentAxisR = New FZ_CustomControl.CalculationBox
        Me.lblAxisT = New FZ_CustomControl.LabelEx
        Me.lblAxisY = New FZ_CustomControl.LabelEx
        Me.LabelEx6 = New FZ_CustomControl.LabelEx
        Me.calCurrentAxisW1 = New FZ_CustomControl.CalculationBox
        Me.calCurrentAxisV1 = New FZ_CustomControl.CalculationBox
        Me.calCurrentAxisU1 = New FZ_CustomControl.CalculationBox
        Me.grpMeasOffsetSettingXY = New FZ_CustomControl.GroupPanel
        Me.lblOffsetMeasY = New FZ_CustomControl.LabelEx
        Me.lblOffsetMeasX = New FZ_CustomControl.LabelEx
        Me.calOffsetMeasY2 = New FZ_CustomControl.CalculationBox
        Me.calOffsetMeasX2 = New FZ_CustomControl.CalculationBox
        Me.grpStdOffsetSettingXY = New FZ_CustomControl.GroupPanel
        Me.lblOffsetY2 = New FZ_CustomControl.LabelEx
        Me.lblOffsetX2 = New FZ_CustomControl.LabelEx
        Me.calOffsetStdY2 = New FZ_CustomControl.CalculationBox
        Me.calOffsetStdX2 = New FZ_CustomControl.CalculationBox
        Me.grpStdSettingXY = New FZ_CustomControl.GroupPanel
        Me.calStandardPosY2 = New FZ_CustomControl.CalculationBox
        Me.calStandardPosX2 = New FZ_CustomControl.CalculationBox
        Me.lblStandardY2 = New FZ_CustomControl.LabelEx
        Me.lblStandardX2 = New FZ_CustomControl.LabelEx
        Me.grpMeasSettingXY = New FZ_CustomControl.GroupPanel
        Me.calMeasurePosY2 = New FZ_CustomControl.CalculationBox
        Me.calMeasurePosX2 = New FZ_CustomControl.CalculationBox
        Me.lblMeasureY2 = New FZ_CustomControl.LabelEx
        Me.lblMeasureX2 = New FZ_CustomControl.LabelEx
        Me.grpStdSetting = New FZ_CustomControl.GroupPanel
        Me.calStandardTheta = New FZ_CustomControl.CalculationBox
        Me.calStandardPosY = New FZ_CustomControl.CalculationBox
        Me.calStandardPosX = New FZ_CustomControl.CalculationBox
        Me.lblStandardAngle = New FZ_CustomControl.LabelEx
        Me.lblStandardY = New FZ_CustomControl.LabelEx
        Me.lblStandardX = New FZ_CustomControl.LabelEx
        Me.grpMeasSetting = New FZ_CustomControl.GroupPanel
        Me.calMeasureTheta = New FZ_CustomControl.CalculationBox
        Me.calMeasurePosY = New FZ_CustomControl.CalculationBox
        Me.calMeasurePosX = New FZ_CustomControl.CalculationBox
        Me.lblMeasureAngle = New FZ_CustomControl.LabelEx
        Me.lblMeasureY = New FZ_CustomControl.LabelEx
        Me.lblMeasureX = New FZ_CustomControl.LabelEx
        Me.tabJudge = New System.Windows.Forms.TabPage
        Me.grpJudgeXYZWPR = New FZ_CustomControl.GroupPanel
        Me.lmtXYZWPRMoveRoll = New FZ_CustomControl.LimitBox
        Me.lblXYZWPRMovingRoll = New FZ_CustomControl.LabelEx
        Me.LabelEx79 = New FZ_CustomControl.LabelEx
        Me.lmtXYZWPRMovePitch = New FZ_CustomControl.LimitBox
        Me.lblXYZWPRMovingPitch = New FZ_CustomControl.LabelEx
        Me.lblXYZWPRMovedPitch = New FZ_CustomControl.LabelEx
        Me.lmtXYZWPRMoveYaw = New FZ_CustomControl.LimitBox
        Me.lmtXYZWPRMoveY = New FZ_CustomControl.LimitBox
        Me.lmtXYZWPRMoveX = New FZ_CustomControl.LimitBox
        Me.lblXYZWPRMovingYaw = New FZ_CustomControl.LabelEx
        Me.lblXYZWPRMovingY = New FZ_CustomControl.LabelEx
        Me.lblXYZWPRMovingX = New FZ_CustomControl.LabelEx
        Me.lblXYZWPRMovedYaw = New FZ_CustomControl.LabelEx
        Me.lblXYZWPRMovedY = New FZ_CustomControl.LabelEx
        Me.lblXYZWPRMovedX = New FZ_CustomControl.LabelEx
        Me.grpJudgeXY = New FZ_CustomControl.GroupPanel
        Me.lmtXYMoveY = New FZ_CustomControl.LimitBox
        Me.lmtXYMoveX = New FZ_CustomControl.LimitBox
        Me.lblMovingY2 = New FZ_CustomControl.LabelEx
        Me.lblMovingX2 = New FZ_CustomControl.LabelEx
        Me.LabelEx50 = New FZ_CustomControl.LabelEx
        Me.LabelEx51 = New FZ_CustomControl.LabelEx
        Me.chkReferenceSetting = New FZ_CustomControl.CheckBoxEx
        Me.grpJudgeXYL = New FZ_CustomControl.GroupPanel
        Me.lmtXYLMoveL = New FZ_CustomControl.LimitBox
        Me.lmtXYLMoveY = New FZ_CustomControl.LimitBox
        Me.lmtXYLMoveX = New FZ_CustomControl.LimitBox
        Me.lblMoveLinearTheta = New FZ_CustomControl.LabelEx
        Me.lblMovingY1 = New FZ_CustomControl.LabelEx
        Me.lblMovingX1 = New FZ_CustomControl.LabelEx
        Me.LabelEx13 = New FZ_CustomControl.LabelEx
        Me.LabelEx14 = New FZ_CustomControl.LabelEx
        Me.LabelEx15 = New FZ_CustomControl.LabelEx
        Me.grpJudgeXYT = New FZ_CustomControl.GroupPanel
        Me.lmtXYTMoveT = New FZ_CustomControl.LimitBox
        Me.lmtXYTMoveY = New FZ_CustomControl.LimitBox
        Me.lmtXYTMoveX = New FZ_CustomControl.LimitBox
        Me.lblMoveTheta = New FZ_CustomControl.LabelEx
        Me.lblMovingY3 = New FZ_CustomControl.LabelEx
        Me.lblMovingX3 = New FZ_CustomControl.LabelEx
        Me.LabelEx25 = New FZ_CustomControl.LabelEx
        Me.LabelEx26 = New FZ_CustomControl.LabelEx
        Me.LabelEx32 = New FZ_CustomControl.LabelEx
        Me.grpJudgeUVW = New FZ_CustomControl.GroupPanel
        Me.lmtUVWMoveW = New FZ_CustomControl.LimitBox
        Me.lmtUVWMoveV = New FZ_CustomControl.LimitBox
        Me.lmtUVWMoveU = New FZ_CustomControl.LimitBox
        Me.lblMovingW2 = New FZ_CustomControl.LabelEx
        Me.lblMovingV2 = New FZ_CustomControl.LabelEx
        Me.lblMovingU2 = New FZ_CustomControl.LabelEx
        Me.LabelEx41 = New FZ_CustomControl.LabelEx
        Me.LabelEx46 = New FZ_CustomControl.LabelEx
        Me.LabelEx47 = New FZ_CustomControl.LabelEx
        Me.grpJudgeUVWR = New FZ_CustomControl.GroupPanel
        Me.lmtUVWRMoveR = New FZ_CustomControl.LimitBox
        Me.lmtUVWRMoveW = New FZ_CustomControl.LimitBox
        Me.lmtUVWRMoveV = New FZ_CustomControl.LimitBox
        Me.lmtUVWRMoveU = New FZ_CustomControl.LimitBox
        Me.lblMovingR = New FZ_CustomControl.LabelEx
        Me.lblMovingW1 = New FZ_CustomControl.LabelEx
        Me.lblMovingV1 = New FZ_CustomControl.LabelEx
        Me.lblMovingU1 = New FZ_CustomControl.LabelEx
        Me.LabelEx56 = New FZ_CustomControl.LabelEx
        Me.LabelEx57 = New FZ_CustomControl.LabelEx
        Me.LabelEx58 = New FZ_CustomControl.LabelEx
        Me.LabelEx59 = New FZ_CustomControl.LabelEx
        Me.btnMeasure = New FZ_CustomControl.ImageButton
        Me.LabelEx60 = New FZ_CustomControl.LabelEx
        Me.tabMenu3 = New System.Windows.Forms.TabPage
        Me.grpOutPara = New FZ_CustomControl.GroupPanel
        Me.rdbAbs = New FZ_CustomControl.RadioButtonEx
        Me.rdbOpp = New FZ_CustomControl.RadioButtonEx
        Me.grpTotalJudge = New FZ_CustomControl.GroupPanel
        Me.RadioButtonEx3 = New FZ_CustomControl.RadioButtonEx
        Me.RadioButtonEx4 = New FZ_CustomControl.RadioButtonEx
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.rdoUndo = New FZ_CustomControl.RadioButtonEx
        Me.rdoDo = New FZ_CustomControl.RadioButtonEx
        Me.LimitBox4 = New FZ_CustomControl.LimitBox
        Me.LimitBox5 = New FZ_CustomControl.LimitBox
        Me.LimitBox8 = New FZ_CustomControl.LimitBox
        Me.LabelEx43 = New FZ_CustomControl.LabelEx
        Me.LabelEx44 = New FZ_CustomControl.LabelEx
        Me.LabelEx45 = New FZ_CustomControl.LabelEx
        Me.LimitBox13 = New FZ_CustomControl.LimitBox
        Me.LimitBox14 = New FZ_CustomControl.LimitBox
        Me.LimitBox15 = New FZ_CustomControl.LimitBox
        Me.LabelEx36 = New FZ_CustomControl.LabelEx
        Me.LabelEx37 = New FZ_CustomControl.LabelEx
        Me.LabelEx38 = New FZ_CustomControl.LabelEx
        Me.LimitBox9 = New FZ_CustomControl.LimitBox
        Me.LimitBox10 = New FZ_CustomControl.LimitBox
        Me.LimitBox11 = New FZ_CustomControl.LimitBox
        Me.LabelEx28 = New FZ_CustomControl.LabelEx
        Me.LabelEx29 = New FZ_CustomControl.LabelEx
        Me.LabelEx30 = New FZ_CustomControl.LabelEx
        Me.LimitBox6 = New FZ_CustomControl.LimitBox
        Me.LimitBox7 = New FZ_CustomControl.LimitBox
        Me.LabelEx21 = New FZ_CustomControl.LabelEx
        Me.LabelEx22 = New FZ_CustomControl.LabelEx
        Me.LimitBox3 = New FZ_CustomControl.LimitBox
        Me.LimitBox2 = New FZ_CustomControl.LimitBox
        Me.LimitBox1 = New FZ_CustomControl.LimitBox
        Me.limJudgePositionX = New FZ_CustomControl.LimitBox
        Me.LabelEx7 = New FZ_CustomControl.LabelEx
        Me.LabelEx8 = New FZ_CustomControl.LabelEx
        Me.LabelEx9 = New FZ_CustomControl.LabelEx
        Me.LabelEx10 = New FZ_CustomControl.LabelEx
        Me.CheckBoxEx1 = New FZ_CustomControl.CheckBoxEx
        Me.ImageButton1 = New FZ_CustomControl.ImageButton
        Me.LabelEx75 = New FZ_CustomControl.LabelEx
        Me.tcNormal.SuspendLayout()
        Me.tabMenu1.SuspendLayout()
        Me.grpDataXYZWPR.SuspendLayout()
        Me.grpParamXYZWPR.SuspendLayout()
        Me.grpDataXorY.SuspendLayout()
        Me.grpDataXT.SuspendLayout()
        Me.grpDataXYL.SuspendLayout()
        Me.grpParam1.SuspendLayout()
        Me.grpDataXYT.SuspendLayout()
        Me.grpMachineSetting.SuspendLayout()
        Me.grpDataXYZR.SuspendLayout()
        Me.grpPickPlaceParamXYZR.SuspendLayout()
        Me.grpGripCorrectParamXYZR.SuspendLayout()
        Me.grpDataXYZ.SuspendLayout()
        Me.grpDataXY.SuspendLayout()
        Me.grpDataXL.SuspendLayout()
        Me.grpParam7.SuspendLayout()
        Me.grpDataUVW.SuspendLayout()
        Me.grpAxisKind1.SuspendLayout()
        Me.grpAxisSetting1.SuspendLayout()
        Me.grpCoordSetting1.SuspendLayout()
        Me.grpDataUVWR.SuspendLayout()
        Me.grpAxisKind2.SuspendLayout()
        Me.grpAxisSetting2.SuspendLayout()
        Me.grpCoordSetting2.SuspendLayout()
        Me.tabMenu2.SuspendLayout()
        Me.grpCurrentSettingXYZWPR.SuspendLayout()
        Me.grpCurrentSettingXorY.SuspendLayout()
        Me.grpCurrentSettingXT.SuspendLayout()
        Me.grpMeasOffsetSetting.SuspendLayout()
        Me.grpStdOffsetSetting.SuspendLayout()
        Me.grpCurrentSettingXY.SuspendLayout()
        Me.grpCurrentSettingXYT.SuspendLayout()
        Me.grpCurrentSettingUVW.SuspendLayout()
        Me.grpCurrentSettingUVWR.SuspendLayout()
        Me.grpMeasOffsetSettingXY.SuspendLayout()
        Me.grpStdOffsetSettingXY.SuspendLayout()
        Me.grpStdSettingXY.SuspendLayout()
        Me.grpMeasSettingXY.SuspendLayout()
        Me.grpStdSetting.SuspendLayout()
        Me.grpMeasSetting.SuspendLayout()
        Me.tabJudge.SuspendLayout()
        Me.grpJudgeXYZWPR.SuspendLayout()
        Me.grpJudgeXY.SuspendLayout()
        Me.grpJudgeXYL.SuspendLayout()
        Me.grpJudgeXYT.SuspendLayout()
        Me.grpJudgeUVW.SuspendLayout()
        Me.grpJudgeUVWR.SuspendLayout()
        Me.tabMenu3.SuspendLayout()
        Me.grpOutPara.SuspendLayout()
        Me.grpTotalJudge.SuspendLayout()
        Me.SuspendLayout()
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabMenu1)
        Me.tcNormal.Controls.Add(Me.tabMenu2)
        Me.tcNormal.Controls.Add(Me.tabJudge)
        Me.tcNormal.Controls.Add(Me.tabMenu3)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabMenu1
        '
        Me.tabMenu1.Controls.Add(Me.grpDataXYZWPR)
        Me.tabMenu1.Controls.Add(Me.grpDataXorY)
        Me.tabMenu1.Controls.Add(Me.grpDataXT)
        Me.tabMenu1.Controls.Add(Me.grpDataXYL)
        Me.tabMenu1.Controls.Add(Me.grpDataXYT)
        Me.tabMenu1.Controls.Add(Me.grpMachineSetting)
        Me.tabMenu1.Controls.Add(Me.grpDataXYZR)
        Me.tabMenu1.Controls.Add(Me.grpDataXYZ)
        Me.tabMenu1.Controls.Add(Me.grpDataXY)
        Me.tabMenu1.Controls.Add(Me.btnCancel)
        Me.tabMenu1.Controls.Add(Me.btnOK)
        Me.tabMenu1.Controls.Add(Me.grpDataXL)
        Me.tabMenu1.Controls.Add(Me.grpDataUVW)
        Me.tabMenu1.Controls.Add(Me.grpDataUVWR)
        Me.tabMenu1.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu1.Name = "tabMenu1"
        Me.tabMenu1.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu1.Text = "外部機器設定"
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
        Me.lblXYZWPRRobotType.DataType = CType(0, FZ_CustomControl.DATATYPE)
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
        Me.lblXYZWPRRotPolarVal.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblXYZWPRRotPolarVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZWPRRotPolarVal.Location = New System.Drawing.Point(15, 50)
        Me.lblXYZWPRRotPolarVal.Name = "lblXYZWPRRotPolarVal"
        Me.lblXYZWPRRotPolarVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZWPRRotPolarVal.RefreshWindow = Nothing
        Me.lblXYZWPRRotPolarVal.Size = New System.Drawing.Size(100, 19)
        Me.lblXYZWPRRotPolarVal.StopChangeEvent = True
        Me.lblXYZWPRRotPolarVal.TabIndex = 51
        Me.lblXYZWPRRotPolarVal.Text = "回転極性 ："
        Me.lblXYZWPRRotPolarVal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZWPRRotPolarVal.TextIdent = "lblRotPolarVal"
        Me.lblXYZWPRRotPolarVal.TransparentBackground = True
        Me.lblXYZWPRRotPolarVal.UnitNo = -1
        '
        'lblXYZWPRRobot
        '
        Me.lblXYZWPRRobot.DataIdent = ""
        Me.lblXYZWPRRobot.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblXYZWPRRobot.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZWPRRobot.Location = New System.Drawing.Point(214, 25)
        Me.lblXYZWPRRobot.Name = "lblXYZWPRRobot"
        Me.lblXYZWPRRobot.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZWPRRobot.RefreshWindow = Nothing
        Me.lblXYZWPRRobot.Size = New System.Drawing.Size(306, 19)
        Me.lblXYZWPRRobot.StopChangeEvent = True
        Me.lblXYZWPRRobot.TabIndex = 52
        Me.lblXYZWPRRobot.Text = "6軸(XYZWPR) ロボット"
        Me.lblXYZWPRRobot.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZWPRRobot.TextIdent = "lblRobotXYZWPR"
        Me.lblXYZWPRRobot.TransparentBackground = True
        Me.lblXYZWPRRobot.UnitNo = -1
        '
        'lblXYZWPRRot
        '
        Me.lblXYZWPRRot.DataIdent = ""
        Me.lblXYZWPRRot.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblXYZWPRRot.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZWPRRot.Location = New System.Drawing.Point(213, 50)
        Me.lblXYZWPRRot.Name = "lblXYZWPRRot"
        Me.lblXYZWPRRot.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZWPRRot.RefreshWindow = Nothing
        Me.lblXYZWPRRot.Size = New System.Drawing.Size(305, 19)
        Me.lblXYZWPRRot.StopChangeEvent = True
        Me.lblXYZWPRRot.TabIndex = 53
        Me.lblXYZWPRRot.Text = "正極性"
        Me.lblXYZWPRRot.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZWPRRot.TextIdent = ""
        Me.lblXYZWPRRot.TransparentBackground = True
        Me.lblXYZWPRRot.UnitNo = -1
        '
        'grpParamXYZWPR
        '
        Me.grpParamXYZWPR.Controls.Add(Me.lblXYZWPRPoseRotationType)
        Me.grpParamXYZWPR.Controls.Add(Me.lblXYZWPRPoseRotationTypeSetting)
        Me.grpParamXYZWPR.Controls.Add(Me.lblXYZWPRCameraMountSetting)
        Me.grpParamXYZWPR.Controls.Add(Me.lblXYZWPRCameraMount)
        Me.grpParamXYZWPR.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpParamXYZWPR.FrameWidth = 2
        Me.grpParamXYZWPR.Location = New System.Drawing.Point(15, 80)
        Me.grpParamXYZWPR.Name = "grpParamXYZWPR"
        Me.grpParamXYZWPR.Size = New System.Drawing.Size(507, 74)
        Me.grpParamXYZWPR.TextIdent = "grpParam"
        Me.grpParamXYZWPR.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpParamXYZWPR.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpParamXYZWPR.TitleText = "固有パラメータ"
        Me.grpParamXYZWPR.TransparentBackground = False
        '
        'lblXYZWPRPoseRotationType
        '
        Me.lblXYZWPRPoseRotationType.DataIdent = ""
        Me.lblXYZWPRPoseRotationType.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblXYZWPRPoseRotationType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZWPRPoseRotationType.Location = New System.Drawing.Point(15, 50)
        Me.lblXYZWPRPoseRotationType.Name = "lblXYZWPRPoseRotationType"
        Me.lblXYZWPRPoseRotationType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZWPRPoseRotationType.RefreshWindow = Nothing
        Me.lblXYZWPRPoseRotationType.Size = New System.Drawing.Size(192, 19)
        Me.lblXYZWPRPoseRotationType.StopChangeEvent = True
        Me.lblXYZWPRPoseRotationType.TabIndex = 99
        Me.lblXYZWPRPoseRotationType.Text = "ロボット座標系定義 :"
        Me.lblXYZWPRPoseRotationType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZWPRPoseRotationType.TextIdent = "lblPoseRotationType"
        Me.lblXYZWPRPoseRotationType.TransparentBackground = True
        Me.lblXYZWPRPoseRotationType.UnitNo = -1
        '
        'lblXYZWPRPoseRotationTypeSetting
        '
        Me.lblXYZWPRPoseRotationTypeSetting.DataIdent = ""
        Me.lblXYZWPRPoseRotationTypeSetting.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblXYZWPRPoseRotationTypeSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZWPRPoseRotationTypeSetting.Location = New System.Drawing.Point(227, 50)
        Me.lblXYZWPRPoseRotationTypeSetting.Name = "lblXYZWPRPoseRotationTypeSetting"
        Me.lblXYZWPRPoseRotationTypeSetting.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZWPRPoseRotationTypeSetting.RefreshWindow = Nothing
        Me.lblXYZWPRPoseRotationTypeSetting.Size = New System.Drawing.Size(200, 19)
        Me.lblXYZWPRPoseRotationTypeSetting.StopChangeEvent = True
        Me.lblXYZWPRPoseRotationTypeSetting.TabIndex = 100
        Me.lblXYZWPRPoseRotationTypeSetting.Text = "X軸 + Y軸"
        Me.lblXYZWPRPoseRotationTypeSetting.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZWPRPoseRotationTypeSetting.TextIdent = ""
        Me.lblXYZWPRPoseRotationTypeSetting.TransparentBackground = True
        Me.lblXYZWPRPoseRotationTypeSetting.UnitNo = -1
        '
        'lblXYZWPRCameraMountSetting
        '
        Me.lblXYZWPRCameraMountSetting.DataIdent = ""
        Me.lblXYZWPRCameraMountSetting.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblXYZWPRCameraMountSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZWPRCameraMountSetting.Location = New System.Drawing.Point(227, 25)
        Me.lblXYZWPRCameraMountSetting.Name = "lblXYZWPRCameraMountSetting"
        Me.lblXYZWPRCameraMountSetting.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZWPRCameraMountSetting.RefreshWindow = Nothing
        Me.lblXYZWPRCameraMountSetting.Size = New System.Drawing.Size(258, 19)
        Me.lblXYZWPRCameraMountSetting.StopChangeEvent = True
        Me.lblXYZWPRCameraMountSetting.TabIndex = 52
        Me.lblXYZWPRCameraMountSetting.Text = "固定"
        Me.lblXYZWPRCameraMountSetting.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZWPRCameraMountSetting.TextIdent = ""
        Me.lblXYZWPRCameraMountSetting.TransparentBackground = True
        Me.lblXYZWPRCameraMountSetting.UnitNo = -1
        '
        'lblXYZWPRCameraMount
        '
        Me.lblXYZWPRCameraMount.DataIdent = ""
        Me.lblXYZWPRCameraMount.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblXYZWPRCameraMount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZWPRCameraMount.Location = New System.Drawing.Point(15, 25)
        Me.lblXYZWPRCameraMount.Name = "lblXYZWPRCameraMount"
        Me.lblXYZWPRCameraMount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZWPRCameraMount.RefreshWindow = Nothing
        Me.lblXYZWPRCameraMount.Size = New System.Drawing.Size(206, 19)
        Me.lblXYZWPRCameraMount.StopChangeEvent = True
        Me.lblXYZWPRCameraMount.TabIndex = 51
        Me.lblXYZWPRCameraMount.Text = "カメラ設置方法 ："
        Me.lblXYZWPRCameraMount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZWPRCameraMount.TextIdent = "lblCameraMount"
        Me.lblXYZWPRCameraMount.TransparentBackground = True
        Me.lblXYZWPRCameraMount.UnitNo = -1
        '
        'grpDataXorY
        '
        Me.grpDataXorY.Controls.Add(Me.lblXorYCoordinate)
        Me.grpDataXorY.Controls.Add(Me.lblXorYCoordinateValue)
        Me.grpDataXorY.Controls.Add(Me.lblMoveAxis9)
        Me.grpDataXorY.Controls.Add(Me.lblMoveXorY)
        Me.grpDataXorY.Controls.Add(Me.lblStageType9)
        Me.grpDataXorY.Controls.Add(Me.lblStageXorY)
        Me.grpDataXorY.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDataXorY.FrameWidth = 2
        Me.grpDataXorY.Location = New System.Drawing.Point(13, 136)
        Me.grpDataXorY.Name = "grpDataXorY"
        Me.grpDataXorY.Size = New System.Drawing.Size(341, 116)
        Me.grpDataXorY.TextIdent = "grpRefData"
        Me.grpDataXorY.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpDataXorY.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDataXorY.TitleText = "参照データ表示"
        Me.grpDataXorY.TransparentBackground = False
        Me.grpDataXorY.Visible = False
        '
        'lblXorYCoordinate
        '
        Me.lblXorYCoordinate.DataIdent = ""
        Me.lblXorYCoordinate.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblXorYCoordinate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXorYCoordinate.Location = New System.Drawing.Point(15, 78)
        Me.lblXorYCoordinate.Name = "lblXorYCoordinate"
        Me.lblXorYCoordinate.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXorYCoordinate.RefreshWindow = Nothing
        Me.lblXorYCoordinate.Size = New System.Drawing.Size(130, 19)
        Me.lblXorYCoordinate.StopChangeEvent = True
        Me.lblXorYCoordinate.TabIndex = 104
        Me.lblXorYCoordinate.Text = "座標系 ："
        Me.lblXorYCoordinate.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXorYCoordinate.TextIdent = "lblCoordinate"
        Me.lblXorYCoordinate.TransparentBackground = True
        Me.lblXorYCoordinate.UnitNo = -1
        '
        'lblXorYCoordinateValue
        '
        Me.lblXorYCoordinateValue.DataIdent = ""
        Me.lblXorYCoordinateValue.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblXorYCoordinateValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXorYCoordinateValue.Location = New System.Drawing.Point(148, 78)
        Me.lblXorYCoordinateValue.Name = "lblXorYCoordinateValue"
        Me.lblXorYCoordinateValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXorYCoordinateValue.RefreshWindow = Nothing
        Me.lblXorYCoordinateValue.Size = New System.Drawing.Size(180, 19)
        Me.lblXorYCoordinateValue.StopChangeEvent = True
        Me.lblXorYCoordinateValue.TabIndex = 105
        Me.lblXorYCoordinateValue.Text = "左手系/右手系"
        Me.lblXorYCoordinateValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXorYCoordinateValue.TextIdent = ""
        Me.lblXorYCoordinateValue.TransparentBackground = True
        Me.lblXorYCoordinateValue.UnitNo = -1
        '
        'lblMoveAxis9
        '
        Me.lblMoveAxis9.DataIdent = ""
        Me.lblMoveAxis9.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblMoveAxis9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveAxis9.Location = New System.Drawing.Point(150, 50)
        Me.lblMoveAxis9.Name = "lblMoveAxis9"
        Me.lblMoveAxis9.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveAxis9.RefreshWindow = Nothing
        Me.lblMoveAxis9.Size = New System.Drawing.Size(182, 19)
        Me.lblMoveAxis9.StopChangeEvent = True
        Me.lblMoveAxis9.TabIndex = 100
        Me.lblMoveAxis9.Text = "X軸"
        Me.lblMoveAxis9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveAxis9.TextIdent = ""
        Me.lblMoveAxis9.TransparentBackground = True
        Me.lblMoveAxis9.UnitNo = -1
        '
        'lblMoveXorY
        '
        Me.lblMoveXorY.DataIdent = ""
        Me.lblMoveXorY.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblMoveXorY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveXorY.Location = New System.Drawing.Point(15, 50)
        Me.lblMoveXorY.Name = "lblMoveXorY"
        Me.lblMoveXorY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveXorY.RefreshWindow = Nothing
        Me.lblMoveXorY.Size = New System.Drawing.Size(130, 19)
        Me.lblMoveXorY.StopChangeEvent = True
        Me.lblMoveXorY.TabIndex = 98
        Me.lblMoveXorY.Text = "移動軸："
        Me.lblMoveXorY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveXorY.TextIdent = "lblMoveAxis"
        Me.lblMoveXorY.TransparentBackground = True
        Me.lblMoveXorY.UnitNo = -1
        '
        'lblStageType9
        '
        Me.lblStageType9.DataIdent = ""
        Me.lblStageType9.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblStageType9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageType9.Location = New System.Drawing.Point(15, 25)
        Me.lblStageType9.Name = "lblStageType9"
        Me.lblStageType9.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageType9.RefreshWindow = Nothing
        Me.lblStageType9.Size = New System.Drawing.Size(104, 19)
        Me.lblStageType9.StopChangeEvent = True
        Me.lblStageType9.TabIndex = 50
        Me.lblStageType9.Text = "ステージ種類 ："
        Me.lblStageType9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageType9.TextIdent = "lblStageType"
        Me.lblStageType9.TransparentBackground = True
        Me.lblStageType9.UnitNo = -1
        '
        'lblStageXorY
        '
        Me.lblStageXorY.DataIdent = ""
        Me.lblStageXorY.DataType = CType(0, FZ_CustomControl.DATATYPE)
        Me.lblStageXorY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStageXorY.Location = New System.Drawing.Point(150, 25)
        Me.lblStageXorY.Name = "lblStageXorY"
        Me.lblStageXorY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStageXorY.RefreshWindow = Nothing
        Me.lblStageXorY.Size = New System.Drawing.Size(182, 19)
        Me.lblStageXorY.StopChangeEvent = True
        Me.lblStageXorY.TabIndex = 52
        Me.lblStageXorY.Text = "X(Y)ステージ"
        Me.lblStageXorY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStageXorY.TextIdent = "lblXorYStage"
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
        InitializeComponentPart7()
        InitializeComponentPart8()
        InitializeComponentPart9()
        InitializeComponentPart10()
        InitializeComponentPart11()
        InitializeComponentPart12()
    End Sub
#End Region

End Class
