' Refreshes the read-only display of a unit's stage or robot settings and its movement results,
' using values read by key from UnitDataN. Both refresh methods find the unit's item identifier
' from sceneNo and unitNo in the same way. They then branch on whether it matches STAGEDATA_NAME,
' ROBOTDATA_NAME or neither, and after that on machineType and thetaType. stageDataRefresh calls
' HideAllRefData, makes a single parameter group visible at grpDataXY's location, and ends by
' calling changeDataIdent and ExpressionRefresh. judgeConditionRefresh writes move amounts into
' labels that several configurations share, and the measure button clears autoMeasure before
' calling it.
Option Strict On
Imports FZ_CustomControlXP
Imports FZ_FormBase.FZ_FormBase
Imports ExpressionBuilder
Imports StageDataTool
Imports RotationTable
Imports ListStringTable

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "内部制御関連"

    ''' <summary>
    ''' Copies the move amounts from UnitDataN into the labels of the layout that matches the unit's
    ''' kind and configuration, each with four decimals, e.g. a moveX of 1.23456 shows as 1.2346 and
    ''' 2 as 2.0000. Labels of other layouts are left as they are, and an unlisted machineType or a
    ''' thetaType other than 0 or 1 writes nothing.
    ''' </summary>
    Private Sub judgeConditionRefresh()
        ' CInt rounds any fractional value to the nearest integer instead of truncating it.
        Dim sceneNo As Integer = CInt(Me.UnitDataN("sceneNo"))
        Dim unitNo As Integer = CInt(Me.UnitDataN("unitNo"))

        Dim itemId As String
        ' A sceneNo of -1 selects the GetUnitItemIdent overload that takes only the unit number;
        ' any other value passes both numbers. stageDataRefresh resolves itemId the same way, so
        ' both methods branch on the same identifier.
        If (sceneNo = -1) Then
            itemId = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo)
        Else
            itemId = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(sceneNo, unitNo)
        End If

        ' For stage units the label set depends on machineType and, for types 1, 2, 5 and 6, also
        ' on thetaType.
        If itemId = STAGEDATA_NAME Then
            Dim machineType As Integer = CInt(Me.UnitDataN("machineType"))
            Select Case machineType
                ' Types 0 and 7 both report only an X and a Y move, into the same pair of labels.
                Case 0, 7
                    Me.lblMovingX2.Text = Me.UnitDataN("moveX").ToString("0.0000")
                    Me.lblMovingY2.Text = Me.UnitDataN("moveY").ToString("0.0000")
                Case 1, 2   'XY T, Linearがある(アーム構成)
                    ' thetaType 0 writes the rotation move to lblMoveTheta with the X3/Y3 labels;
                    ' thetaType 1 writes moveLinearTheta with the X1/Y1 labels instead.
                    Dim thetaType = CInt(Me.UnitDataN("thetaType"))
                    If thetaType = 0 Then
                        Me.lblMovingX3.Text = Me.UnitDataN("moveX").ToString("0.0000")
                        Me.lblMovingY3.Text = Me.UnitDataN("moveY").ToString("0.0000")
                        Me.lblMoveTheta.Text = Me.UnitDataN("moveTheta").ToString("0.0000")
                    ElseIf thetaType = 1 Then
                        Me.lblMovingX1.Text = Me.UnitDataN("moveX").ToString("0.0000")
                        Me.lblMovingY1.Text = Me.UnitDataN("moveY").ToString("0.0000")
                        Me.lblMoveLinearTheta.Text = Me.UnitDataN("moveLinearTheta").ToString("0.0000")
                    End If
                ' Type 3 fills the three U/V/W labels with suffix 2, type 4 the four U/V/W/R
                ' labels with suffix 1, even though both read the same moveU to moveW keys.
                Case 3
                    Me.lblMovingU2.Text = Me.UnitDataN("moveU").ToString("0.0000")
                    Me.lblMovingV2.Text = Me.UnitDataN("moveV").ToString("0.0000")
                    Me.lblMovingW2.Text = Me.UnitDataN("moveW").ToString("0.0000")
                Case 4
                    Me.lblMovingU1.Text = Me.UnitDataN("moveU").ToString("0.0000")
                    Me.lblMovingV1.Text = Me.UnitDataN("moveV").ToString("0.0000")
                    Me.lblMovingW1.Text = Me.UnitDataN("moveW").ToString("0.0000")
                    Me.lblMovingR.Text = Me.UnitDataN("moveR").ToString("0.0000")
                ' Types 5 and 6 follow exactly the same rule as types 1 and 2 and write to the
                ' same labels.
                Case 5, 6
                    Dim thetaType = CInt(Me.UnitDataN("thetaType"))
                    If thetaType = 0 Then
                        Me.lblMovingX3.Text = Me.UnitDataN("moveX").ToString("0.0000")
                        Me.lblMovingY3.Text = Me.UnitDataN("moveY").ToString("0.0000")
                        Me.lblMoveTheta.Text = Me.UnitDataN("moveTheta").ToString("0.0000")
                    ElseIf thetaType = 1 Then
                        Me.lblMovingX1.Text = Me.UnitDataN("moveX").ToString("0.0000")
                        Me.lblMovingY1.Text = Me.UnitDataN("moveY").ToString("0.0000")
                        Me.lblMoveLinearTheta.Text = Me.UnitDataN("moveLinearTheta").ToString("0.0000")
                    End If
            End Select
        ElseIf itemId = ROBOTDATA_NAME Then
            ' Robot types 0 and 1 reuse the stage labels, e.g. a type 1 robot fills lblMovingX3,
            ' lblMovingY3 and lblMoveTheta just like a hinge stage, while type 2 has its own
            ' labels with yaw, pitch and roll.
            Dim machineType As Integer = CInt(Me.UnitDataN("machineType"))
            Select Case machineType
                Case 0  'XY
                    Me.lblMovingX2.Text = Me.UnitDataN("moveX").ToString("0.0000")
                    Me.lblMovingY2.Text = Me.UnitDataN("moveY").ToString("0.0000")
                Case 1  'XYT
                    Me.lblMovingX3.Text = Me.UnitDataN("moveX").ToString("0.0000")
                    Me.lblMovingY3.Text = Me.UnitDataN("moveY").ToString("0.0000")
                    Me.lblMoveTheta.Text = Me.UnitDataN("moveTheta").ToString("0.0000")
                Case 2  'XYZWPR
                    Me.lblXYZWPRMovingX.Text = Me.UnitDataN("moveX").ToString("0.0000")
                    Me.lblXYZWPRMovingY.Text = Me.UnitDataN("moveY").ToString("0.0000")
                    Me.lblXYZWPRMovingYaw.Text = Me.UnitDataN("moveYaw").ToString("0.0000")
                    Me.lblXYZWPRMovingPitch.Text = Me.UnitDataN("movePitch").ToString("0.0000")
                    Me.lblXYZWPRMovingRoll.Text = Me.UnitDataN("moveRoll").ToString("0.0000")
            End Select
        Else
            ' An item that is neither a stage nor a robot unit shows X, Y and theta, pairing the
            ' X1/Y1 labels with lblMoveTheta rather than lblMoveLinearTheta.
            Me.lblMovingX1.Text = Me.UnitDataN("moveX").ToString("0.0000")
            Me.lblMovingY1.Text = Me.UnitDataN("moveY").ToString("0.0000")
            Me.lblMoveTheta.Text = Me.UnitDataN("moveTheta").ToString("0.0000")
        End If
    End Sub

    ''' <summary>
    ''' Rebuilds the settings panel. It reveals at most one group for the unit's configuration and
    ''' moves it to grpDataXY's location, so every layout takes the same spot. It fills that group's
    ''' labels with six-decimal values, e.g. an axisDistU of 12.5 shows as 12.500000. Items that are
    ''' neither stage nor robot units get no group made visible.
    ''' </summary>
    Private Sub stageDataRefresh()
        ' Both stay 0 unless their branch sets them, so ExpressionRefresh receives machineType 0
        ' for robot units and robotMachineType 0 for stage units.
        Dim machineType As Integer = 0
        Dim robotMachineType As Integer = 0
        Dim sceneNo As Integer = CInt(Me.UnitDataN("sceneNo"))
        Dim unitNo As Integer = CInt(Me.UnitDataN("unitNo"))

        Dim itemId As String
        If (sceneNo = -1) Then
            itemId = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo)
        Else
            itemId = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(sceneNo, unitNo)
        End If

        ' Called before the branches below, which only switch groups on, apart from the two XYZR
        ' sub-groups that this method itself switches off.
        HideAllRefData()

        If itemId = STAGEDATA_NAME Then
            'ステージのデータ
            Dim rotationPolarValueStr As String = getRotPolarVal(CInt(Me.UnitDataN("rotationPolarValue")))

            ' All stage geometry values are read up front for every machineType, but only the UVW
            ' and UVWR cases display them, and the R-axis values appear only in UVWR.
            Dim axisDistUValue As Double = Me.UnitDataN("axisDistU")
            Dim axisDistVValue As Double = Me.UnitDataN("axisDistV")
            Dim axisDistWValue As Double = Me.UnitDataN("axisDistW")
            Dim axisDistRValue As Double = Me.UnitDataN("axisDistR")
            Dim distValue As Double = Me.UnitDataN("centerPositionDist")
            Dim axisKindUStr As String = getAxisKind(CInt(Me.UnitDataN("axisKindU")))
            Dim axisKindVStr As String = getAxisKind(CInt(Me.UnitDataN("axisKindV")))
            Dim axisKindWStr As String = getAxisKind(CInt(Me.UnitDataN("axisKindW")))
            Dim axisKindRStr As String = getAxisKind(CInt(Me.UnitDataN("axisKindR")))
            Dim axisAngleValueU As Double = Me.UnitDataN("axisAngleU")
            Dim axisAngleValueV As Double = Me.UnitDataN("axisAngleV")
            Dim axisAngleValueW As Double = Me.UnitDataN("axisAngleW")
            Dim axisAngleValueR As Double = Me.UnitDataN("axisAngleR")
            Dim uX As Double = Me.UnitDataN("axisPosXU")
            Dim uY As Double = Me.UnitDataN("axisPosYU")
            Dim vX As Double = Me.UnitDataN("axisPosXV")
            Dim vY As Double = Me.UnitDataN("axisPosYV")
            Dim wX As Double = Me.UnitDataN("axisPosXW")
            Dim wY As Double = Me.UnitDataN("axisPosYW")
            Dim rX As Double = Me.UnitDataN("axisPosXR")
            Dim rY As Double = Me.UnitDataN("axisPosYR")
            Dim CenterX As Double = Me.UnitDataN("stageRotPosX")
            Dim CenterY As Double = Me.UnitDataN("stageRotPosY")

            ' Assigned to the outer variable, not a new local, because it is passed to
            ' ExpressionRefresh at the end.
            machineType = CInt(Me.UnitDataN("machineType"))

            Select Case machineType
                ' Type 0 shows grpDataXY where it already is; every other group is moved onto its
                ' location.
                Case 0  'XY
                    Me.grpDataXY.Visible = True
                Case 1 'XYT
                    ' Types 1 and 2 differ only in the title text key, lblXYTHStage versus
                    ' lblTHXYStage. thetaType 0 uses the hinge group grpDataXYT, and thetaType 1
                    ' uses the linear group grpDataXYL, which also shows centerPositionDist. Any
                    ' other thetaType shows no group.
                    Dim thetaType As Integer = CInt(Me.UnitDataN("thetaType"))

                    If thetaType = 0 Then   'ヒンジタイプ
                        Me.lblStageXYT.Text = GetText("lblXYTHStage")
                        Me.lblRotXYT.Text = rotationPolarValueStr
                        Me.grpDataXYT.Location = Me.grpDataXY.Location
                        Me.grpDataXYT.Visible = True
                        Me.lblMoveAxisXYT.Text = getCamMoveAxis()
                    ElseIf thetaType = 1 Then   'リニアタイプ
                        Me.lblStageXYL.Text = GetText("lblXYTHStage")
                        Me.lblRotXYL.Text = rotationPolarValueStr
                        Me.lblDist.Text = distValue.ToString("0.000000")
                        Me.grpDataXYL.Location = Me.grpDataXY.Location
                        Me.grpDataXYL.Visible = True
                        Me.lblMoveAxisXYL.Text = getCamMoveAxis()
                    End If
                Case 2  'XYθTH
                    Dim thetaType As Integer = CInt(Me.UnitDataN("thetaType"))

                    If thetaType = 0 Then   'ヒンジタイプ
                        Me.lblStageXYT.Text = GetText("lblTHXYStage")
                        Me.lblRotXYT.Text = rotationPolarValueStr
                        Me.grpDataXYT.Location = Me.grpDataXY.Location
                        Me.grpDataXYT.Visible = True
                        Me.lblMoveAxisXYT.Text = getCamMoveAxis()
                    ElseIf thetaType = 1 Then   'リニアタイプ
                        Me.lblStageXYL.Text = GetText("lblTHXYStage")
                        Me.lblRotXYL.Text = rotationPolarValueStr
                        Me.lblDist.Text = distValue.ToString("0.000000")
                        Me.grpDataXYL.Location = Me.grpDataXY.Location
                        Me.grpDataXYL.Visible = True
                        Me.lblMoveAxisXYL.Text = getCamMoveAxis()
                    End If

                ' UVW shows the axis kind, distance, angle and X/Y position of three axes, plus
                ' the rotation centre from stageRotPosX and stageRotPosY, all in the labels with
                ' suffix 1.
                Case 3 'UVW
                    Me.lblRotUVW.Text = rotationPolarValueStr
                    Me.lblAxisKindU1.Text = axisKindUStr
                    Me.lblAxisKindV1.Text = axisKindVStr
                    Me.lblAxisKindW1.Text = axisKindWStr

                    Me.lblR1Value1.Text = axisDistUValue.ToString("0.000000")
                    Me.lblR2Value1.Text = axisDistVValue.ToString("0.000000")
                    Me.lblR3Value1.Text = axisDistWValue.ToString("0.000000")
                    Me.lblTH1Value1.Text = axisAngleValueU.ToString("0.000000")
                    Me.lblTH2Value1.Text = axisAngleValueV.ToString("0.000000")
                    Me.lblTH3Value1.Text = axisAngleValueW.ToString("0.000000")
                    Me.lblUXValue1.Text = uX.ToString("0.000000")
                    Me.lblUYValue1.Text = uY.ToString("0.000000")
                    Me.lblVXValue1.Text = vX.ToString("0.000000")
                    Me.lblVYValue1.Text = vY.ToString("0.000000")
                    Me.lblWXValue1.Text = wX.ToString("0.000000")
                    Me.lblWYValue1.Text = wY.ToString("0.000000")
                    Me.lblCenterXValue1.Text = CenterX.ToString("0.000000")
                    Me.lblCenterYValue1.Text = CenterY.ToString("0.000000")
                    Me.grpDataUVW.Location = Me.grpDataXY.Location
                    Me.grpDataUVW.Visible = True

                    ' Any nonzero sliderType, not just 1, shows the lblSliderYes text.
                    If Me.UnitDataN("sliderType") = 0 Then
                        Me.lblSliderYesOrNoUvw.Text = GetText("lblSliderNo")
                    Else
                        Me.lblSliderYesOrNoUvw.Text = GetText("lblSliderYes")
                    End If

                ' UVWR repeats the UVW display in the labels with suffix 2 and adds the R axis to
                ' each row.
                Case 4  'UVWR
                    Me.lblRotUVWR.Text = rotationPolarValueStr
                    Me.lblAxisKindU2.Text = axisKindUStr
                    Me.lblAxisKindV2.Text = axisKindVStr
                    Me.lblAxisKindW2.Text = axisKindWStr
                    Me.lblAxisKindR2.Text = axisKindRStr

                    Me.lblR1Value2.Text = axisDistUValue.ToString("0.000000")
                    Me.lblR2Value2.Text = axisDistVValue.ToString("0.000000")
                    Me.lblR3Value2.Text = axisDistWValue.ToString("0.000000")
                    Me.lblR4Value2.Text = axisDistRValue.ToString("0.000000")
                    Me.lblTH1Value2.Text = axisAngleValueU.ToString("0.000000")
                    Me.lblTH2Value2.Text = axisAngleValueV.ToString("0.000000")
                    Me.lblTH3Value2.Text = axisAngleValueW.ToString("0.000000")
                    Me.lblTH4Value2.Text = axisAngleValueR.ToString("0.000000")
                    Me.lblUXValue2.Text = uX.ToString("0.000000")
                    Me.lblUYValue2.Text = uY.ToString("0.000000")
                    Me.lblVXValue2.Text = vX.ToString("0.000000")
                    Me.lblVYValue2.Text = vY.ToString("0.000000")
                    Me.lblWXValue2.Text = wX.ToString("0.000000")
                    Me.lblWYValue2.Text = wY.ToString("0.000000")
                    Me.lblRXValue2.Text = rX.ToString("0.000000")
                    Me.lblRYValue2.Text = rY.ToString("0.000000")
                    Me.lblCenterXValue2.Text = CenterX.ToString("0.000000")
                    Me.lblCenterYValue2.Text = CenterY.ToString("0.000000")
                    Me.grpDataUVWR.Location = Me.grpDataXY.Location
                    Me.grpDataUVWR.Visible = True

                    If Me.UnitDataN("sliderType") = 0 Then
                        Me.lblSliderYesOrNoUvwr.Text = GetText("lblSliderNo")
                    Else
                        Me.lblSliderYesOrNoUvwr.Text = GetText("lblSliderYes")
                    End If

                ' Types 5 and 6 share the XT and XL groups and differ only in the title key,
                ' lblXTStage versus lblTXStage. The hinge group shows the rotation-drive text, and
                ' the linear group shows the linear-drive text and centerPositionDist in lblDist7.
                Case 5
                    Dim thetaType As Integer = CInt(Me.UnitDataN("thetaType"))
                    Dim moveAxis As Integer = CInt(Me.UnitDataN("moveAxis"))
                    Dim coordinate As Integer = CInt(Me.UnitDataN("coordinate"))
                    If thetaType = 0 Then   'ヒンジタイプ
                        Me.lblStageXT.Text = GetText("lblXTStage")
                        Me.lblRotXT.Text = rotationPolarValueStr
                        ' moveAxis 0 shows the X text, and any other value shows the Y text.
                        If moveAxis = 0 Then
                            Me.lblMoveAxis8.Text = GetText("lblMoveAxisX")
                        Else
                            Me.lblMoveAxis8.Text = GetText("lblMoveAxisY")
                        End If
                        ' Only 0 and 1 set the coordinate label; any other value leaves the text
                        ' it already held.
                        If coordinate = 0 Then
                            Me.lblXthCoordinateValue.Text = GetText("lblCoordinateL")
                        ElseIf coordinate = 1 Then
                            Me.lblXthCoordinateValue.Text = GetText("lblCoordinateR")
                        End If
                        Me.lblMoveAxisXT.Text = getCamMoveAxis()

                        Me.lblThetaTypeXT.Text = GetText("lblRotationDrive")
                        Me.grpDataXT.Location = Me.grpDataXY.Location
                        Me.grpDataXT.Visible = True

                    ElseIf thetaType = 1 Then   'リニアタイプ
                        Me.lblStageXL.Text = GetText("lblXTStage")
                        Me.lblRotXL.Text = rotationPolarValueStr
                        If moveAxis = 0 Then
                            Me.lblMoveAxis7.Text = GetText("lblMoveAxisX")
                        Else
                            Me.lblMoveAxis7.Text = GetText("lblMoveAxisY")
                        End If
                        If coordinate = 0 Then
                            Me.lblXLCoordinateValue.Text = GetText("lblCoordinateL")
                        ElseIf coordinate = 1 Then
                            Me.lblXLCoordinateValue.Text = GetText("lblCoordinateR")
                        End If
                        Me.lblMoveAxisXL.Text = getCamMoveAxis()

                        Me.lblThetaTypeXL.Text = GetText("lblLinearDrive")
                        Me.lblDist7.Text = distValue.ToString("0.000000")
                        Me.grpDataXL.Location = Me.grpDataXY.Location
                        Me.grpDataXL.Visible = True
                    End If

                Case 6
                    Dim thetaType As Integer = CInt(Me.UnitDataN("thetaType"))
                    Dim moveAxis As Integer = CInt(Me.UnitDataN("moveAxis"))
                    Dim coordinate As Integer = CInt(Me.UnitDataN("coordinate"))
                    If thetaType = 0 Then   'ヒンジタイプ
                        Me.lblStageXT.Text = GetText("lblTXStage")
                        Me.lblRotXT.Text = rotationPolarValueStr
                        If moveAxis = 0 Then
                            Me.lblMoveAxis8.Text = GetText("lblMoveAxisX")
                        Else
                            Me.lblMoveAxis8.Text = GetText("lblMoveAxisY")
                        End If
                        If coordinate = 0 Then
                            Me.lblXthCoordinateValue.Text = GetText("lblCoordinateL")
                        ElseIf coordinate = 1 Then
                            Me.lblXthCoordinateValue.Text = GetText("lblCoordinateR")
                        End If
                        Me.lblMoveAxisXT.Text = getCamMoveAxis()

                        Me.lblThetaTypeXT.Text = GetText("lblRotationDrive")
                        Me.grpDataXT.Location = Me.grpDataXY.Location
                        Me.grpDataXT.Visible = True

                    ElseIf thetaType = 1 Then   'リニアタイプ
                        Me.lblStageXL.Text = GetText("lblTXStage")
                        Me.lblRotXL.Text = rotationPolarValueStr
                        If moveAxis = 0 Then
                            Me.lblMoveAxis7.Text = GetText("lblMoveAxisX")
                        Else
                            Me.lblMoveAxis7.Text = GetText("lblMoveAxisY")
                        End If
                        If coordinate = 0 Then
                            Me.lblXLCoordinateValue.Text = GetText("lblCoordinateL")
                        ElseIf coordinate = 1 Then
                            Me.lblXLCoordinateValue.Text = GetText("lblCoordinateR")
                        End If
                        Me.lblMoveAxisXL.Text = getCamMoveAxis()

                        Me.lblThetaTypeXL.Text = GetText("lblLinearDrive")
                        Me.lblDist7.Text = distValue.ToString("0.000000")
                        Me.grpDataXL.Location = Me.grpDataXY.Location
                        Me.grpDataXL.Visible = True
                    End If
                ' The model type shows one movement axis and a coordinate side. Unlike types 5 and
                ' 6, a moveAxis other than 0 or 1 leaves lblMoveAxis9 unchanged.
                Case 7  'モデル
                    Dim moveAxis As Integer = CInt(Me.UnitDataN("moveAxis"))

                    If moveAxis = 0 Then
                        Me.lblMoveAxis9.Text = GetText("lblMoveAxisX")
                    ElseIf moveAxis = 1 Then
                        Me.lblMoveAxis9.Text = GetText("lblMoveAxisY")
                    End If

                    Me.grpDataXorY.Location = Me.grpDataXY.Location
                    Me.grpDataXorY.Visible = True

                    Dim coordinate As Integer = CInt(Me.UnitDataN("coordinate"))
                    If coordinate = 0 Then
                        Me.lblXorYCoordinateValue.Text = GetText("lblCoordinateL")
                    ElseIf coordinate = 1 Then
                        Me.lblXorYCoordinateValue.Text = GetText("lblCoordinateR")
                    End If
            End Select
        ElseIf itemId = ROBOTDATA_NAME Then
            'ロボットデータ
            robotMachineType = CInt(Me.UnitDataN("machineType"))
            ' Computed for every robot type but used only by type 1; type 2 always shows the
            ' lblPositive text instead.
            Dim rotationPolarValueStr As String = getRotPolarVal(CInt(Me.UnitDataN("rotationPolarValue")))
            ' Read for all robot types, but it affects only the grip-correction view of type 1.
            Dim robotControlType As Integer = CInt(Me.UnitDataN("robotControlType"))
            Select Case robotMachineType
                Case 0  'XY
                    Me.grpDataXYZ.Location = Me.grpDataXY.Location
                    Me.grpDataXYZ.Visible = True
                Case 1  'XYqR
                    Me.lblRotXYZR.Text = rotationPolarValueStr
                    ' The application mode decides which sub-group of grpDataXYZR is shown. The
                    ' outer group's height is then set to the bottom of that sub-group plus 8
                    ' pixels, e.g. a sub-group at Y 40 with height 60 gives a height of 108.
                    Dim applicationMode As Integer = CInt(Me.UnitDataN("robotApplicationMode"))
                    If applicationMode = 0 Then  'Grip補正
                        Me.grpGripCorrectParamXYZR.Visible = True
                        Me.lblMoveAxisXYZR.Text = getCamMoveAxis()
                        If (robotControlType = 0) Then
                            Me.lblRobotCtrlSetting.Text = GetText("lblFixedPos")
                        ElseIf (robotControlType = 1) Then
                            Me.lblRobotCtrlSetting.Text = GetText("lblMeasPos")
                        End If
                        ''ロボットタイプによってパラメータの表示が異なるため
                        Me.grpDataXYZR.Height = Me.grpGripCorrectParamXYZR.Location.Y + Me.grpGripCorrectParamXYZR.Height + 8
                        Me.grpPickPlaceParamXYZR.Visible = False
                    ElseIf applicationMode = 1 Then  'Pick&Place
                        Me.grpPickPlaceParamXYZR.Visible = True
                        Dim cameraMount As Integer = CInt(Me.UnitDataN("cameraMount"))
                        If (cameraMount = 0) Then
                            Me.lblXYZRPPCameraMountSetting.Text = GetText("lblMountFixed")
                        ElseIf (cameraMount = 1) Then
                            Me.lblXYZRPPCameraMountSetting.Text = GetText("lblOnHand")
                        End If
                        ' The pick-and-place sub-group is moved to the grip sub-group's position,
                        ' so both modes lay out the same way before the height is computed from
                        ' it.
                        Me.grpPickPlaceParamXYZR.Location = Me.grpGripCorrectParamXYZR.Location
                        Me.grpGripCorrectParamXYZR.Visible = False
                        Me.grpDataXYZR.Height = Me.grpPickPlaceParamXYZR.Location.Y + Me.grpPickPlaceParamXYZR.Height + 8
                    Else
                        ' Any other mode hides both sub-groups and leaves grpDataXYZR at the
                        ' height it already had.
                        Me.grpGripCorrectParamXYZR.Visible = False
                        Me.grpPickPlaceParamXYZR.Visible = False
                    End If
                    Me.grpDataXYZR.Location = Me.grpDataXY.Location
                    Me.grpDataXYZR.Visible = True
                ' Type 2 has no application-mode sub-groups and ignores rotationPolarValueStr.
                Case 2  'XYZWPR
                    'XYqRと同様の表示
                    Me.lblXYZWPRRot.Text = GetText("lblPositive") '固定
                    ' Camera mount and pose rotation order each set their label only for the
                    ' values 0 and 1; other values keep the previous text.
                    Dim cameraMount As Integer = CInt(Me.UnitDataN("cameraMount"))
                    If (cameraMount = 0) Then
                        Me.lblXYZWPRCameraMountSetting.Text = GetText("lblMountFixed")
                    ElseIf (cameraMount = 1) Then
                        Me.lblXYZWPRCameraMountSetting.Text = GetText("lblOnHand")
                    End If
                    Dim poseRotationType As Integer = CInt(Me.UnitDataN("poseRotationType"))
                    If (poseRotationType = 0) Then
                        Me.lblXYZWPRPoseRotationTypeSetting.Text = GetText("lblPoseRotationTypeZYX")
                    ElseIf (poseRotationType = 1) Then
                        Me.lblXYZWPRPoseRotationTypeSetting.Text = GetText("lblPoseRotationTypeZYZ")
                    End If

                    Me.grpDataXYZWPR.Location = Me.grpDataXY.Location
                    Me.grpDataXYZWPR.Visible = True
            End Select
        End If
        ' Both calls run for every item kind, even when no group was shown, and only after labels
        ' and visibility are set. ExpressionRefresh gets the resolved itemId and both machine
        ' types.
        Me.changeDataIdent()
        Me.ExpressionRefresh(itemId, machineType, robotMachineType)
    End Sub

#End Region

#Region "外観制御関連"

#End Region

#Region "ボタン制御関連"

    ''' <summary>
    ''' Stores 0 in autoMeasure and then redraws the move amounts only. stageDataRefresh is not
    ''' called, so the settings panel stays as it was.
    ''' </summary>
    Private Sub btnMeasure_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMeasure.Click
        Me.UnitDataN("autoMeasure") = 0
        Me.judgeConditionRefresh()
    End Sub

#End Region

#Region "ロジック"
#End Region

#Region "他のフォームとの連携関連"
#End Region

End Class
