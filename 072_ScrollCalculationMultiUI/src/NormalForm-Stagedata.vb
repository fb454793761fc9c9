Imports FZ_FormBase
Imports FZ_CustomControl

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'ステージ・ロボットキネマティクス設定引き継ぎデータ表示関連---------------------------------

    Private Sub stageDataRefresh()
        ' Shows only the group that matches the item and machine type and moves it to grpDataXY's
        ' position, so every type appears in the same spot. The data reflection and formula
        ' refresh at the end run in every case.
        Dim sNo As Integer = Get_UnitDataN("sceneNo")
        Dim uNo As Integer = Get_UnitDataN("unitNo")
        Dim itemName As String
        Dim rotPolarVal As String
        Dim robotControlType As Integer
        Dim cameraMount As Integer
        Dim poseRotationType As Integer
        Dim centerPositionDist As Double
        Dim axisKindU As String
        Dim axisKindV As String
        Dim axisKindW As String
        Dim axisKindR As String
        Dim axisDistU As Double
        Dim axisDistV As Double
        Dim axisDistW As Double
        Dim axisDistR As Double
        Dim axisAngleU As Double
        Dim axisAngleV As Double
        Dim axisAngleW As Double
        Dim axisAngleR As Double
        ' machineType is read only for stage data and robotMachineType only for robot data. The
        ' variable that is not read stays 0 when passed to ExpressionRefresh.
        Dim machineType As Integer
        Dim robotMachineType As Integer

        ' A sNo of -1 selects the one-argument overload of GetUnitItemIdent, which looks the item
        ' up by unit number alone. Any other sNo, including other negative values, passes both the
        ' scene and unit numbers to the two-argument overload.
        If sNo = -1 Then
            itemName = GetUnitItemIdent(uNo)
        Else
            itemName = GetUnitItemIdent(sNo, uNo)
        End If

        'すべて非表示にする
        HideAllRefData()


        ' The match is exact string equality against the two constants. An itemName that matches
        ' neither skips both branches, so every group stays hidden after HideAllRefData.
        ' changeDataIdent and ExpressionRefresh still run at the end, with machineType and
        ' robotMachineType both left at 0.
        If itemName = STAGEDATA_NAME Then

            ' All stage values are read before the type is known, even though each type displays
            ' only some of them.
            rotPolarVal = getRotPolarVal(Get_UnitDataN("rotationPolarValue"))
            ' centerPositionDist is read for every stage type, but it is shown only by the
            ' linear-theta branches of types 1, 2, 5 and 6, in lblDist or lblDist7.
            centerPositionDist = Get_UnitDataN("centerPositionDist")
            ' getAxisKind turns each stored numeric axis kind into display text. Only UVW (U, V
            ' and W) and UVWR (all four axes) put these strings on screen.
            axisKindU = getAxisKind(Get_UnitDataN("axisKindU"))
            axisKindV = getAxisKind(Get_UnitDataN("axisKindV"))
            axisKindW = getAxisKind(Get_UnitDataN("axisKindW"))
            axisKindR = getAxisKind(Get_UnitDataN("axisKindR"))

            ' The axis positions are local to the stage branch because no other code here uses
            ' them. The R-axis position pair is shown only by UVWR.
            Dim axisPosXU As Double = Get_UnitDataN("axisPosXU")
            Dim axisPosYU As Double = Get_UnitDataN("axisPosYU")
            Dim axisPosXV As Double = Get_UnitDataN("axisPosXV")
            Dim axisPosYV As Double = Get_UnitDataN("axisPosYV")
            Dim axisPosXW As Double = Get_UnitDataN("axisPosXW")
            Dim axisPosYW As Double = Get_UnitDataN("axisPosYW")
            Dim axisPosXR As Double = Get_UnitDataN("axisPosXR")
            Dim axisPosYR As Double = Get_UnitDataN("axisPosYR")
            ' The rotation-center coordinates are shown only by UVW and UVWR, in
            ' lblCenterXValue1/2 and lblCenterYValue1/2.
            Dim rotPosX As Double = Get_UnitDataN("stageRotPosX")
            Dim rotPosY As Double = Get_UnitDataN("stageRotPosY")
            axisDistU = Get_UnitDataN("axisDistU")
            axisDistV = Get_UnitDataN("axisDistV")
            axisDistW = Get_UnitDataN("axisDistW")
            axisDistR = Get_UnitDataN("axisDistR")
            axisAngleU = Get_UnitDataN("axisAngleU")
            axisAngleV = Get_UnitDataN("axisAngleV")
            axisAngleW = Get_UnitDataN("axisAngleW")
            axisAngleR = Get_UnitDataN("axisAngleR")
            ' machineType selects exactly one group to show. A value outside 0 to 7 falls to Case
            ' Else, which shows nothing, yet the value is still passed to ExpressionRefresh.
            machineType = Get_UnitDataN("machineType")

            Select Case machineType
                Case 0 'stage XY
                    ' The XY group stays at its designed location, which every other group copies.
                    grpDataXY.Visible = True

                ' Types 1 and 2 both branch on thetaType. A thetaType other than 0 or 1 makes no
                ' group visible and changes no label for that stage type.
                Case 1 'stage XYT
                    'theta type
                    Dim thetaType As Integer = Get_UnitDataN("thetaType")

                    ' The horizontal and linear branches write to different label sets (XYT versus
                    ' XYL), so only the labels of the group being shown are updated on this call.
                    If thetaType = 0 Then 'horizontal
                        ' XYT and XYT_THY share grpDataXYT and grpDataXYL. They differ only in the
                        ' stage caption text key.
                        lblStageXYT.Text = GetText("lblXYTHStage")
                        lblRotXYT.Text = rotPolarVal
                        grpDataXYT.Location = grpDataXY.Location
                        grpDataXYT.Visible = True
                        ' getCamMoveAxis is called separately in each branch that shows a
                        ' move-axis label, and its text goes only into the label of the group just
                        ' shown.
                        lblMoveAxisXYT.Text = getCamMoveAxis()


                    ElseIf thetaType = 1 Then 'linear
                        ' The linear branch fills the same kinds of captions as the horizontal
                        ' branch, but in grpDataXYL's own labels, and it adds the center distance.
                        lblStageXYL.Text = GetText("lblXYTHStage")
                        lblRotXYL.Text = rotPolarVal
                        ' The center distance is shown only for linear theta, with six decimals,
                        ' e.g. 25 becomes "25.000000".
                        lblDist.Text = centerPositionDist.ToString("0.000000")
                        grpDataXYL.Location = grpDataXY.Location
                        grpDataXYL.Visible = True
                        lblMoveAxisXYL.Text = getCamMoveAxis()

                    End If

                ' This case repeats case 1 except for the caption key. A layout or label change
                ' made in one of these cases should be mirrored in the other.
                Case 2 'stage XYT_THY
                    'theta type
                    Dim thetaType As Integer = Get_UnitDataN("thetaType")

                    If thetaType = 0 Then 'horizontal
                        lblStageXYT.Text = GetText("lblTHXYStage")
                        lblRotXYT.Text = rotPolarVal
                        grpDataXYT.Location = grpDataXY.Location
                        grpDataXYT.Visible = True
                        lblMoveAxisXYT.Text = getCamMoveAxis()
                    ElseIf thetaType = 1 Then 'linear
                        lblStageXYL.Text = GetText("lblTHXYStage")
                        lblRotXYL.Text = rotPolarVal
                        lblDist.Text = centerPositionDist.ToString("0.000000")
                        grpDataXYL.Location = grpDataXY.Location
                        grpDataXYL.Visible = True
                        lblMoveAxisXYL.Text = getCamMoveAxis()
                    End If

                ' UVW fills the labels ending in 1. Every number uses the "0.000000" format, so an
                ' axisAngleU of 1.5 shows "1.500000". The decimal separator follows the current
                ' culture, so 1.5 shows "1,500000" under a culture that uses commas.
                Case 3 'stage UVW
                    lblRotUVW.Text = rotPolarVal
                    lblAxisKindU1.Text = axisKindU
                    lblAxisKindV1.Text = axisKindV
                    lblAxisKindW1.Text = axisKindW
                    ' The R1 to R3 labels show the distances for the U, V and W axes in that
                    ' order. The TH1 to TH3 labels show the matching angles.
                    lblR1Value1.Text = axisDistU.ToString("0.000000")
                    lblR2Value1.Text = axisDistV.ToString("0.000000")
                    lblR3Value1.Text = axisDistW.ToString("0.000000")
                    lblTH1Value1.Text = axisAngleU.ToString("0.000000")
                    lblTH2Value1.Text = axisAngleV.ToString("0.000000")
                    lblTH3Value1.Text = axisAngleW.ToString("0.000000")
                    lblUXValue1.Text = axisPosXU.ToString("0.000000")
                    lblUYValue1.Text = axisPosYU.ToString("0.000000")
                    lblVXValue1.Text = axisPosXV.ToString("0.000000")
                    lblVYValue1.Text = axisPosYV.ToString("0.000000")
                    lblWXValue1.Text = axisPosXW.ToString("0.000000")
                    lblWYValue1.Text = axisPosYW.ToString("0.000000")
                    lblCenterXValue1.Text = rotPosX.ToString("0.000000")
                    lblCenterYValue1.Text = rotPosY.ToString("0.000000")
                    ' The group is moved onto grpDataXY's location only after all of its labels
                    ' are filled, and it becomes visible only after the move.
                    grpDataUVW.Location = grpDataXY.Location
                    grpDataUVW.Visible = True
                    ' A sliderType of 0 shows "no". Any other value shows "yes".
                    If Get_UnitDataN("sliderType") = 0 Then
                        lblSliderYesOrNoUvw.Text = GetText("lblSliderNo")
                    Else
                        lblSliderYesOrNoUvw.Text = GetText("lblSliderYes")
                    End If

                ' UVWR fills the labels ending in 2. It is the UVW layout plus a fourth R axis,
                ' which has its own kind, distance, angle and position labels.
                Case 4 'stage UVWR
                    lblRotUVWR.Text = rotPolarVal
                    lblAxisKindU2.Text = axisKindU
                    lblAxisKindV2.Text = axisKindV
                    lblAxisKindW2.Text = axisKindW
                    lblAxisKindR2.Text = axisKindR
                    lblR1Value2.Text = axisDistU.ToString("0.000000")
                    lblR2Value2.Text = axisDistV.ToString("0.000000")
                    lblR3Value2.Text = axisDistW.ToString("0.000000")
                    lblR4Value2.Text = axisDistR.ToString("0.000000")
                    lblTH1Value2.Text = axisAngleU.ToString("0.000000")
                    lblTH2Value2.Text = axisAngleV.ToString("0.000000")
                    lblTH3Value2.Text = axisAngleW.ToString("0.000000")
                    lblTH4Value2.Text = axisAngleR.ToString("0.000000")
                    lblUXValue2.Text = axisPosXU.ToString("0.000000")
                    lblUYValue2.Text = axisPosYU.ToString("0.000000")
                    lblVXValue2.Text = axisPosXV.ToString("0.000000")
                    lblVYValue2.Text = axisPosYV.ToString("0.000000")
                    lblWXValue2.Text = axisPosXW.ToString("0.000000")
                    lblWYValue2.Text = axisPosYW.ToString("0.000000")
                    lblRXValue2.Text = axisPosXR.ToString("0.000000")
                    lblRYValue2.Text = axisPosYR.ToString("0.000000")
                    lblCenterXValue2.Text = rotPosX.ToString("0.000000")
                    lblCenterYValue2.Text = rotPosY.ToString("0.000000")
                    grpDataUVWR.Location = grpDataXY.Location
                    grpDataUVWR.Visible = True
                    ' The sliderType rule matches UVW: 0 shows the "no" text and any other value
                    ' shows the "yes" text. The result goes into the UVWR-specific label.
                    If Get_UnitDataN("sliderType") = 0 Then
                        lblSliderYesOrNoUvwr.Text = GetText("lblSliderNo")
                    Else
                        lblSliderYesOrNoUvwr.Text = GetText("lblSliderYes")
                    End If
                ' moveAxis and coordinate are read before the thetaType test so both sub-branches
                ' can use them. Types 5 and 6 share grpDataXT and grpDataXL and differ only in the
                ' stage caption key.
                Case 5 'stage XT
                    'theta type
                    Dim thetaType As Integer = Get_UnitDataN("thetaType")
                    Dim moveAxisS As Integer = Get_UnitDataN("moveAxis")
                    Dim coordinateS As Integer = Get_UnitDataN("coordinate")

                    ' Horizontal theta uses grpDataXT with lblMoveAxis8 and lblXthCoordinateValue.
                    ' Linear theta uses grpDataXL with lblMoveAxis7, lblXLCoordinateValue and
                    ' lblDist7.
                    If thetaType = 0 Then 'horizontal
                        lblStageXT.Text = GetText("lblXTHStage")
                        lblRotXT.Text = rotPolarVal
                        ' moveAxis values other than 0 or 1, and coordinate values other than 0 or
                        ' 1, leave the corresponding label text unchanged.
                        If moveAxisS = 0 Then
                            lblMoveAxis8.Text = GetText("lblMoveAxisX")
                        ElseIf moveAxisS = 1 Then
                            lblMoveAxis8.Text = GetText("lblMoveAxisY")
                        End If
                        If coordinateS = 0 Then
                            lblXthCoordinateValue.Text = GetText("lblCoordinateL")
                        ElseIf coordinateS = 1 Then
                            lblXthCoordinateValue.Text = GetText("lblCoordinateR")
                        End If
                        grpDataXT.Location = grpDataXY.Location
                        grpDataXT.Visible = True
                        lblMoveAxisXT.Text = getCamMoveAxis()


                    ElseIf thetaType = 1 Then 'linear
                        lblStageXL.Text = GetText("lblXTHStage")
                        lblRotXL.Text = rotPolarVal
                        If moveAxisS = 0 Then
                            lblMoveAxis7.Text = GetText("lblMoveAxisX")
                        ElseIf moveAxisS = 1 Then
                            lblMoveAxis7.Text = GetText("lblMoveAxisY")
                        End If
                        If coordinateS = 0 Then
                            lblXLCoordinateValue.Text = GetText("lblCoordinateL")
                        ElseIf coordinateS = 1 Then
                            lblXLCoordinateValue.Text = GetText("lblCoordinateR")
                        End If
                        ' As with XYT, the center distance appears only in the linear variant,
                        ' formatted to six decimals.
                        lblDist7.Text = centerPositionDist.ToString("0.000000")
                        grpDataXL.Location = grpDataXY.Location
                        grpDataXL.Visible = True
                        lblMoveAxisXL.Text = getCamMoveAxis()

                    End If

                ' This case repeats case 5 except for the caption key "lblTHXStage". A thetaType
                ' other than 0 or 1 again shows no group.
                Case 6 'stage XY_THXT_VER
                    'theta type
                    Dim thetaType As Integer = Get_UnitDataN("thetaType")
                    Dim moveAxisS As Integer = Get_UnitDataN("moveAxis")
                    Dim coordinateS As Integer = Get_UnitDataN("coordinate")

                    If thetaType = 0 Then 'horizontal
                        lblStageXT.Text = GetText("lblTHXStage")
                        lblRotXT.Text = rotPolarVal
                        If moveAxisS = 0 Then
                            lblMoveAxis8.Text = GetText("lblMoveAxisX")
                        ElseIf moveAxisS = 1 Then
                            lblMoveAxis8.Text = GetText("lblMoveAxisY")
                        End If
                        If coordinateS = 0 Then
                            lblXthCoordinateValue.Text = GetText("lblCoordinateL")
                        ElseIf coordinateS = 1 Then
                            lblXthCoordinateValue.Text = GetText("lblCoordinateR")
                        End If
                        grpDataXT.Location = grpDataXY.Location
                        grpDataXT.Visible = True
                        lblMoveAxisXT.Text = getCamMoveAxis()

                    ElseIf thetaType = 1 Then 'linear
                        lblStageXL.Text = GetText("lblTHXStage")
                        lblRotXL.Text = rotPolarVal
                        If moveAxisS = 0 Then
                            lblMoveAxis7.Text = GetText("lblMoveAxisX")
                        ElseIf moveAxisS = 1 Then
                            lblMoveAxis7.Text = GetText("lblMoveAxisY")
                        End If
                        If coordinateS = 0 Then
                            lblXLCoordinateValue.Text = GetText("lblCoordinateL")
                        ElseIf coordinateS = 1 Then
                            lblXLCoordinateValue.Text = GetText("lblCoordinateR")
                        End If
                        lblDist7.Text = centerPositionDist.ToString("0.000000")
                        grpDataXL.Location = grpDataXY.Location
                        grpDataXL.Visible = True
                        lblMoveAxisXL.Text = getCamMoveAxis()

                    End If

                ' Stage Z has no rotation. It shows only the move axis and the coordinate system
                ' in grpDataXorY.
                Case 7 'stage Z
                    ' Stage Z reads no thetaType and no rotation value. Its move-axis and
                    ' coordinate labels follow the same 0/1 mapping as types 5 and 6, and other
                    ' values leave the text unchanged.
                    Dim moveAxisS As Integer = Get_UnitDataN("moveAxis")

                    If moveAxisS = 0 Then
                        lblMoveAxis9.Text = GetText("lblMoveAxisX")
                    ElseIf moveAxisS = 1 Then
                        lblMoveAxis9.Text = GetText("lblMoveAxisY")
                    End If

                    grpDataXorY.Location = grpDataXY.Location
                    grpDataXorY.Visible = True

                    Dim coordinateS As Integer = Get_UnitDataN("coordinate")

                    If coordinateS = 0 Then
                        lblXorYCoordinateValue.Text = GetText("lblCoordinateL")
                    ElseIf coordinateS = 1 Then
                        lblXorYCoordinateValue.Text = GetText("lblCoordinateR")
                    End If
                ' Unknown stage types fall here. All groups stay hidden, while the data reflection
                ' and formula refresh below still run.
                Case Else

            End Select

        ElseIf itemName = ROBOTDATA_NAME Then

            '読み込んだ指定ユニットの機器名から画面表示項目を決定する(ロボットの場合)
            robotMachineType = Get_UnitDataN("machineType")
            ' rotPolarVal is read for every robot type but shown only by XYZR. XYZWPR always shows
            ' the fixed "positive" text.
            rotPolarVal = getRotPolarVal(Get_UnitDataN("rotationPolarValue"))
            ' robotControlType is read for all robot types but used only in XYZR's exclusive mode.
            robotControlType = Get_UnitDataN("robotControlType")

            Select Case robotMachineType
                ' The XY robot group has no label filled in here. It is only moved into the shared
                ' position and made visible.
                Case 0 'XY
                    grpDataXYZ.Location = grpDataXY.Location
                    grpDataXYZ.Visible = True

                Case 1 'XYZR
                    lblRotXYZR.Text = rotPolarVal

                    ' The group is made visible only at the end, after the mode branch has laid
                    ' out its subgroups.
                    grpDataXYZR.Location = grpDataXY.Location

                    ' A robotApplicationMode of 0 shows the grip-correction subgroup and 1 shows
                    ' the pick&place subgroup. Any other value hides both subgroups and leaves
                    ' grpDataXYZR's height unchanged in this call.
                    Dim robotApplicationMode As Integer = Get_UnitDataN("robotApplicationMode")

                    If robotApplicationMode = 0 Then 'exclusive mode

                        lblMoveAxisXYZR.Text = getCamMoveAxis()

                        'robot control type setting
                        If robotControlType = 0 Then
                            ' A robotControlType other than 0 or 1 leaves lblRobotCtrlSetting's
                            ' text as it was.
                            lblRobotCtrlSetting.Text = GetText("lblFixedPos")

                        ElseIf robotControlType = 1 Then
                            lblRobotCtrlSetting.Text = GetText("lblMeasPos")

                        End If

                        ' The outer group is shrunk to end 8 px below the visible subgroup. For
                        ' example, a subgroup at Y=120 with height 80 gives a height of 208.
                        grpDataXYZR.Height = grpGripCorrectParamXYZR.Location.Y + grpGripCorrectParamXYZR.Height + 8
                        ' The grip subgroup keeps its designed location, so the height above is
                        ' computed from that position.
                        grpGripCorrectParamXYZR.Visible = True
                        grpPickPlaceParamXYZR.Visible = False

                    ElseIf robotApplicationMode = 1 Then 'pick&place mode
                        'pick&place param data
                        cameraMount = Get_UnitDataN("cameraMount")

                        ' The cameraMount mapping is the same one XYZWPR uses: 0 shows "fixed", 1
                        ' shows "on hand", and any other value leaves the text unchanged.
                        If cameraMount = 0 Then
                            lblXYZRPPCameraMountSetting.Text = GetText("lblMountFixed")

                        ElseIf cameraMount = 1 Then
                            lblXYZRPPCameraMountSetting.Text = GetText("lblOnHand")

                        End If

                        ' The pick&place subgroup takes the grip subgroup's place, so it must be
                        ' moved before the height below is computed from its Y.
                        grpPickPlaceParamXYZR.Location = grpGripCorrectParamXYZR.Location
                        grpPickPlaceParamXYZR.Visible = True
                        grpGripCorrectParamXYZR.Visible = False
                        grpDataXYZR.Height = grpPickPlaceParamXYZR.Location.Y + grpPickPlaceParamXYZR.Height + 8

                        ' The warning is positioned after the group height is final, 10 px below
                        ' the group's bottom edge.
                        lblRobotWarn.Location = New Point(grpDataXYZR.Location.X, grpDataXYZR.Location.Y + grpDataXYZR.Height + 10)
                        ' Pick&place mode uses the "lblRobotApplicationWarn" text key, while
                        ' XYZWPR uses "lblRobotWarn". Both share the same lblRobotWarn control.
                        lblRobotWarn.Text = GetText("lblRobotApplicationWarn")
                        lblRobotWarn.Visible = True
                    Else
                        ' With neither subgroup visible, no warning is placed and no height is
                        ' recalculated.
                        grpGripCorrectParamXYZR.Visible = False
                        grpPickPlaceParamXYZR.Visible = False
                    End If

                    ' Each of the three mode paths reaches this line, so the outer group is shown
                    ' even when neither subgroup is.
                    grpDataXYZR.Visible = True

                ' XYZWPR ignores rotationPolarValue and always labels the rotation as positive.
                Case 2 'XYZWPR
                    'rotPolarval = positive
                    lblXYZWPRRot.Text = GetText("lblPositive")

                    'camera mount setting
                    cameraMount = Get_UnitDataN("cameraMount")

                    If cameraMount = 0 Then
                        lblXYZWPRCameraMountSetting.Text = GetText("lblMountFixed")

                    ElseIf cameraMount = 1 Then
                        lblXYZWPRCameraMountSetting.Text = GetText("lblOnHand")

                    End If

                    'pose rotation type
                    poseRotationType = Get_UnitDataN("poseRotationType")

                    ' A poseRotationType of 0 shows ZYX and 1 shows ZYZ. Any other value leaves
                    ' the label text unchanged.
                    If poseRotationType = 0 Then
                        lblXYZWPRPoseRotationTypeSetting.Text = GetText("lblPoseRotationTypeZYX")

                    ElseIf poseRotationType = 1 Then
                        lblXYZWPRPoseRotationTypeSetting.Text = GetText("lblPoseRotationTypeZYZ")

                    End If

                    ' XYZWPR is moved and shown before the warning is placed, because the warning
                    ' position below is derived from the group's location and height.
                    grpDataXYZWPR.Location = grpDataXY.Location
                    grpDataXYZWPR.Visible = True

                    ' This group is not resized, so the warning sits 10 px below its designed
                    ' height.
                    lblRobotWarn.Location = New Point(grpDataXYZWPR.Location.X, grpDataXYZWPR.Location.Y + grpDataXYZWPR.Height + 10)
                    lblRobotWarn.Text = GetText("lblRobotWarn")
                    lblRobotWarn.Visible = True

                ' Unknown robot types show no group. robotMachineType still carries the unknown
                ' value into ExpressionRefresh.
                Case Else

            End Select
        End If

        'reflect data to Unit Datas
        changeDataIdent()
        'Expression
        ExpressionRefresh(itemName, machineType, robotMachineType)

    End Sub

End Class
