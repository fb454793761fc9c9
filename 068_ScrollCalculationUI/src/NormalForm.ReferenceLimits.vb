' Keeps the form's movement limit controls and expression fields in step with the unit data for
' the current stage or robot configuration. ExpressionRefresh copies the reference upper and lower
' bounds (keys starting with "ref") from UnitDataN, and the stored expression strings from
' UnitDataS, into the control group that matches the unit identifier and the stage or robot type.
' changeDataIdent reassigns the lower and upper data identifiers of every limit control. It
' empties them all when referenceSetting is 1 and otherwise points them at the plain
' lowerMove/upperMove keys, then puts back one axis for machine types 5, 6 and 7. Both methods
' read referenceSetting and thetaType from the unit data, and a change to the reference check box
' is handed to RefCtrlJudge.
Imports FZ_CustomControl

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Chooses one control group in three tiers: stage units by stageType, robot units by
    ''' robotType, and every other unit identifier through a fixed XYT layout. A type that matches
    ''' no case writes nothing, so the controls keep whatever values they already held. Limits
    ''' always come from the "ref"-prefixed numeric keys, and expressions always come from the same
    ''' exp* string keys; only the target controls change.
    ''' </summary>
    Private Sub ExpressionRefresh(ByVal unitIdent As String, ByVal stageType As Integer, ByVal robotType As Integer)
        Dim alignDefNo As Integer

        If CInt(Me.UnitDataN("referenceSetting")) = 1 Then
            alignDefNo = CInt(Me.UnitDataN("reference"))
        End If

        If unitIdent = STAGEDATA_NAME Then
            Select Case stageType
                ' Stage types 0 and 7 share the two-axis XY limit and the "2"-suffixed expression
                ' fields. They differ only in which current-position pair receives currentPosX/Y:
                ' type 0 fills calCurrentAxisX2/Y2 and type 7 fills X9/Y9, leaving the other pair
                ' untouched.
                Case 0, 7
                    Me.lmtXYMoveX.UppValue = Me.UnitDataN("refUpperMoveX")
                    Me.lmtXYMoveX.LowValue = Me.UnitDataN("refLowerMoveX")
                    Me.lmtXYMoveY.UppValue = Me.UnitDataN("refUpperMoveY")
                    Me.lmtXYMoveY.LowValue = Me.UnitDataN("refLowerMoveY")

                    If stageType = 0 Then
                        Me.calCurrentAxisX2.CalculateStr = Me.UnitDataS("currentPosX")
                        Me.calCurrentAxisY2.CalculateStr = Me.UnitDataS("currentPosY")
                    Else
                        Me.calCurrentAxisX9.CalculateStr = Me.UnitDataS("currentPosX")
                        Me.calCurrentAxisY9.CalculateStr = Me.UnitDataS("currentPosY")
                    End If

                    Me.calStandardPosX2.CalculateStr = Me.UnitDataS("expStdX")
                    Me.calStandardPosY2.CalculateStr = Me.UnitDataS("expStdY")
                    Me.calMeasurePosX2.CalculateStr = Me.UnitDataS("expMeasX")
                    Me.calMeasurePosY2.CalculateStr = Me.UnitDataS("expMeasY")
                    Me.calOffsetStdX2.CalculateStr = Me.UnitDataS("expOffsetStdX")
                    Me.calOffsetStdY2.CalculateStr = Me.UnitDataS("expOffsetStdY")
                    Me.calOffsetMeasX2.CalculateStr = Me.UnitDataS("expOffsetMeasX")
                    Me.calOffsetMeasY2.CalculateStr = Me.UnitDataS("expOffsetMeasY")

                ' Stage types 1, 2, 5 and 6 write to the unsuffixed expression fields and let
                ' thetaType pick the limit group. For example, thetaType 0 fills the XYT group
                ' with the Theta bounds, thetaType 1 fills the XYL group with the LinearTheta
                ' bounds, and thetaType 2 sets no limits while the expressions below are still
                ' written.
                Case 1, 2, 5, 6
                    ' CInt rounds a fractional value to the nearest integer, sending ties to the
                    ' even number, so a stored 0.5 acts as 0 and 1.5 acts as 2.
                    Dim thetaType As Integer = CInt(Me.UnitDataN("thetaType"))

                    If thetaType = 0 Then
                        Me.lmtXYTMoveX.UppValue = Me.UnitDataN("refUpperMoveX")
                        Me.lmtXYTMoveX.LowValue = Me.UnitDataN("refLowerMoveX")
                        Me.lmtXYTMoveY.UppValue = Me.UnitDataN("refUpperMoveY")
                        Me.lmtXYTMoveY.LowValue = Me.UnitDataN("refLowerMoveY")
                        Me.lmtXYTMoveT.UppValue = Me.UnitDataN("refUpperMoveTheta")
                        Me.lmtXYTMoveT.LowValue = Me.UnitDataN("refLowerMoveTheta")
                    ElseIf thetaType = 1 Then
                        Me.lmtXYLMoveX.UppValue = Me.UnitDataN("refUpperMoveX")
                        Me.lmtXYLMoveX.LowValue = Me.UnitDataN("refLowerMoveX")
                        Me.lmtXYLMoveY.UppValue = Me.UnitDataN("refUpperMoveY")
                        Me.lmtXYLMoveY.LowValue = Me.UnitDataN("refLowerMoveY")
                        Me.lmtXYLMoveL.UppValue = Me.UnitDataN("refUpperMoveLinearTheta")
                        Me.lmtXYLMoveL.LowValue = Me.UnitDataN("refLowerMoveLinearTheta")
                    End If

                    ' Types 1 and 2 show the current position in the "1" fields, and types 5 and 6
                    ' reach the Else branch and use the "8" fields.
                    If stageType = 1 Or stageType = 2 Then
                        Me.calCurrentAxisX1.CalculateStr = Me.UnitDataS("currentPosX")
                        Me.calCurrentAxisY1.CalculateStr = Me.UnitDataS("currentPosY")
                    Else
                        Me.calCurrentAxisX8.CalculateStr = Me.UnitDataS("currentPosX")
                        Me.calCurrentAxisY8.CalculateStr = Me.UnitDataS("currentPosY")
                    End If

                    Me.calStandardPosX.CalculateStr = Me.UnitDataS("expStdX")
                    Me.calStandardPosY.CalculateStr = Me.UnitDataS("expStdY")
                    Me.calMeasurePosX.CalculateStr = Me.UnitDataS("expMeasX")
                    Me.calMeasurePosY.CalculateStr = Me.UnitDataS("expMeasY")
                    Me.calOffsetStdX.CalculateStr = Me.UnitDataS("expOffsetStdX")
                    Me.calOffsetStdY.CalculateStr = Me.UnitDataS("expOffsetStdY")
                    Me.calOffsetMeasX.CalculateStr = Me.UnitDataS("expOffsetMeasX")
                    Me.calOffsetMeasY.CalculateStr = Me.UnitDataS("expOffsetMeasY")

                ' The three-axis UVW layout takes its bounds from the U/V/W reference keys and
                ' puts current positions in the "2" fields. The standard, measure and offset
                ' expressions stay X/Y and go to the unsuffixed fields shared with the XYT layout.
                Case 3
                    Me.lmtUVWMoveU.UppValue = Me.UnitDataN("refUpperMoveU")
                    Me.lmtUVWMoveU.LowValue = Me.UnitDataN("refLowerMoveU")
                    Me.lmtUVWMoveV.UppValue = Me.UnitDataN("refUpperMoveV")
                    Me.lmtUVWMoveV.LowValue = Me.UnitDataN("refLowerMoveV")
                    Me.lmtUVWMoveW.UppValue = Me.UnitDataN("refUpperMoveW")
                    Me.lmtUVWMoveW.LowValue = Me.UnitDataN("refLowerMoveW")

                    Me.calCurrentAxisU2.CalculateStr = Me.UnitDataS("currentPosU")
                    Me.calCurrentAxisV2.CalculateStr = Me.UnitDataS("currentPosV")
                    Me.calCurrentAxisW2.CalculateStr = Me.UnitDataS("currentPosW")

                    Me.calStandardPosX.CalculateStr = Me.UnitDataS("expStdX")
                    Me.calStandardPosY.CalculateStr = Me.UnitDataS("expStdY")
                    Me.calMeasurePosX.CalculateStr = Me.UnitDataS("expMeasX")
                    Me.calMeasurePosY.CalculateStr = Me.UnitDataS("expMeasY")
                    Me.calOffsetStdX.CalculateStr = Me.UnitDataS("expOffsetStdX")
                    Me.calOffsetStdY.CalculateStr = Me.UnitDataS("expOffsetStdY")
                    Me.calOffsetMeasX.CalculateStr = Me.UnitDataS("expOffsetMeasX")
                    Me.calOffsetMeasY.CalculateStr = Me.UnitDataS("expOffsetMeasY")

                ' This matches case 3 except that the UVWR group also gets the R bounds and the
                ' current positions go to the "1" U/V/W fields. No current-position expression is
                ' written for R.
                Case 4
                    Me.lmtUVWRMoveU.UppValue = Me.UnitDataN("refUpperMoveU")
                    Me.lmtUVWRMoveU.LowValue = Me.UnitDataN("refLowerMoveU")
                    Me.lmtUVWRMoveV.UppValue = Me.UnitDataN("refUpperMoveV")
                    Me.lmtUVWRMoveV.LowValue = Me.UnitDataN("refLowerMoveV")
                    Me.lmtUVWRMoveW.UppValue = Me.UnitDataN("refUpperMoveW")
                    Me.lmtUVWRMoveW.LowValue = Me.UnitDataN("refLowerMoveW")
                    Me.lmtUVWRMoveR.UppValue = Me.UnitDataN("refUpperMoveR")
                    Me.lmtUVWRMoveR.LowValue = Me.UnitDataN("refLowerMoveR")

                    Me.calCurrentAxisU1.CalculateStr = Me.UnitDataS("currentPosU")
                    Me.calCurrentAxisV1.CalculateStr = Me.UnitDataS("currentPosV")
                    Me.calCurrentAxisW1.CalculateStr = Me.UnitDataS("currentPosW")

                    Me.calStandardPosX.CalculateStr = Me.UnitDataS("expStdX")
                    Me.calStandardPosY.CalculateStr = Me.UnitDataS("expStdY")
                    Me.calMeasurePosX.CalculateStr = Me.UnitDataS("expMeasX")
                    Me.calMeasurePosY.CalculateStr = Me.UnitDataS("expMeasY")
                    Me.calOffsetStdX.CalculateStr = Me.UnitDataS("expOffsetStdX")
                    Me.calOffsetStdY.CalculateStr = Me.UnitDataS("expOffsetStdY")
                    Me.calOffsetMeasX.CalculateStr = Me.UnitDataS("expOffsetMeasX")
                    Me.calOffsetMeasY.CalculateStr = Me.UnitDataS("expOffsetMeasY")

                ' Any other stage type leaves every control as it was.
                Case Else
            End Select
        ElseIf unitIdent = ROBOTDATA_NAME Then
            Select Case robotType
                ' Robot type 0 fills the same controls as stage type 0: the XY limits, the X2/Y2
                ' current position and the "2" expression fields.
                Case 0
                    Me.lmtXYMoveX.UppValue = Me.UnitDataN("refUpperMoveX")
                    Me.lmtXYMoveX.LowValue = Me.UnitDataN("refLowerMoveX")
                    Me.lmtXYMoveY.UppValue = Me.UnitDataN("refUpperMoveY")
                    Me.lmtXYMoveY.LowValue = Me.UnitDataN("refLowerMoveY")

                    Me.calCurrentAxisX2.CalculateStr = Me.UnitDataS("currentPosX")
                    Me.calCurrentAxisY2.CalculateStr = Me.UnitDataS("currentPosY")
                    Me.calStandardPosX2.CalculateStr = Me.UnitDataS("expStdX")
                    Me.calStandardPosY2.CalculateStr = Me.UnitDataS("expStdY")
                    Me.calMeasurePosX2.CalculateStr = Me.UnitDataS("expMeasX")
                    Me.calMeasurePosY2.CalculateStr = Me.UnitDataS("expMeasY")
                    Me.calOffsetStdX2.CalculateStr = Me.UnitDataS("expOffsetStdX")
                    Me.calOffsetStdY2.CalculateStr = Me.UnitDataS("expOffsetStdY")
                    Me.calOffsetMeasX2.CalculateStr = Me.UnitDataS("expOffsetMeasX")
                    Me.calOffsetMeasY2.CalculateStr = Me.UnitDataS("expOffsetMeasY")

                ' Robot type 1 fills the same controls as stage types 1 and 2 with thetaType 0,
                ' but it always uses the XYT group and never reads thetaType.
                Case 1
                    Me.lmtXYTMoveX.UppValue = Me.UnitDataN("refUpperMoveX")
                    Me.lmtXYTMoveX.LowValue = Me.UnitDataN("refLowerMoveX")
                    Me.lmtXYTMoveY.UppValue = Me.UnitDataN("refUpperMoveY")
                    Me.lmtXYTMoveY.LowValue = Me.UnitDataN("refLowerMoveY")
                    Me.lmtXYTMoveT.UppValue = Me.UnitDataN("refUpperMoveTheta")
                    Me.lmtXYTMoveT.LowValue = Me.UnitDataN("refLowerMoveTheta")

                    Me.calCurrentAxisX1.CalculateStr = Me.UnitDataS("currentPosX")
                    Me.calCurrentAxisY1.CalculateStr = Me.UnitDataS("currentPosY")
                    Me.calStandardPosX.CalculateStr = Me.UnitDataS("expStdX")
                    Me.calStandardPosY.CalculateStr = Me.UnitDataS("expStdY")
                    Me.calMeasurePosX.CalculateStr = Me.UnitDataS("expMeasX")
                    Me.calMeasurePosY.CalculateStr = Me.UnitDataS("expMeasY")
                    Me.calOffsetStdX.CalculateStr = Me.UnitDataS("expOffsetStdX")
                    Me.calOffsetStdY.CalculateStr = Me.UnitDataS("expOffsetStdY")
                    Me.calOffsetMeasX.CalculateStr = Me.UnitDataS("expOffsetMeasX")
                    Me.calOffsetMeasY.CalculateStr = Me.UnitDataS("expOffsetMeasY")

                ' Robot type 2 bounds five axes, X, Y, yaw, pitch and roll, and no Z or theta
                ' limit is set here. The expressions use the shared unsuffixed fields, while the
                ' current position goes to the dedicated _XYZWPR fields.
                Case 2
                    Me.lmtXYZWPRMoveX.UppValue = Me.UnitDataN("refUpperMoveX")
                    Me.lmtXYZWPRMoveX.LowValue = Me.UnitDataN("refLowerMoveX")
                    Me.lmtXYZWPRMoveY.UppValue = Me.UnitDataN("refUpperMoveY")
                    Me.lmtXYZWPRMoveY.LowValue = Me.UnitDataN("refLowerMoveY")
                    Me.lmtXYZWPRMoveYaw.UppValue = Me.UnitDataN("refUpperMoveYaw")
                    Me.lmtXYZWPRMoveYaw.LowValue = Me.UnitDataN("refLowerMoveYaw")
                    Me.lmtXYZWPRMovePitch.UppValue = Me.UnitDataN("refUpperMovePitch")
                    Me.lmtXYZWPRMovePitch.LowValue = Me.UnitDataN("refLowerMovePitch")
                    Me.lmtXYZWPRMoveRoll.UppValue = Me.UnitDataN("refUpperMoveRoll")
                    Me.lmtXYZWPRMoveRoll.LowValue = Me.UnitDataN("refLowerMoveRoll")

                    Me.calStandardPosX.CalculateStr = Me.UnitDataS("expStdX")
                    Me.calStandardPosY.CalculateStr = Me.UnitDataS("expStdY")
                    Me.calMeasurePosX.CalculateStr = Me.UnitDataS("expMeasX")
                    Me.calMeasurePosY.CalculateStr = Me.UnitDataS("expMeasY")
                    Me.calOffsetStdX.CalculateStr = Me.UnitDataS("expOffsetStdX")
                    Me.calOffsetStdY.CalculateStr = Me.UnitDataS("expOffsetStdY")
                    Me.calOffsetMeasX.CalculateStr = Me.UnitDataS("expOffsetMeasX")
                    Me.calOffsetMeasY.CalculateStr = Me.UnitDataS("expOffsetMeasY")

                    Me.calCurrentAxisX_XYZWPR.CalculateStr = Me.UnitDataS("currentPosX")
                    Me.calCurrentAxisY_XYZWPR.CalculateStr = Me.UnitDataS("currentPosY")
                    Me.calCurrentAxisYaw_XYZWPR.CalculateStr = Me.UnitDataS("currentPosYaw")
                    Me.calCurrentAxisPitch_XYZWPR.CalculateStr = Me.UnitDataS("currentPosPitch")
                    Me.calCurrentAxisRoll_XYZWPR.CalculateStr = Me.UnitDataS("currentPosRoll")

                ' Any other robot type writes nothing.
                Case Else
            End Select
        Else
            ' A unit that is neither a stage nor a robot gets the XYT limits and the unsuffixed
            ' expression fields. No current-position expression is assigned in this case.
            Me.lmtXYTMoveX.UppValue = Me.UnitDataN("refUpperMoveX")
            Me.lmtXYTMoveX.LowValue = Me.UnitDataN("refLowerMoveX")
            Me.lmtXYTMoveY.UppValue = Me.UnitDataN("refUpperMoveY")
            Me.lmtXYTMoveY.LowValue = Me.UnitDataN("refLowerMoveY")
            Me.lmtXYTMoveT.UppValue = Me.UnitDataN("refUpperMoveTheta")
            Me.lmtXYTMoveT.LowValue = Me.UnitDataN("refLowerMoveTheta")

            Me.calStandardPosX.CalculateStr = Me.UnitDataS("expStdX")
            Me.calStandardPosY.CalculateStr = Me.UnitDataS("expStdY")
            Me.calMeasurePosX.CalculateStr = Me.UnitDataS("expMeasX")
            Me.calMeasurePosY.CalculateStr = Me.UnitDataS("expMeasY")
            Me.calOffsetStdX.CalculateStr = Me.UnitDataS("expOffsetStdX")
            Me.calOffsetStdY.CalculateStr = Me.UnitDataS("expOffsetStdY")
            Me.calOffsetMeasX.CalculateStr = Me.UnitDataS("expOffsetMeasX")
            Me.calOffsetMeasY.CalculateStr = Me.UnitDataS("expOffsetMeasY")

        End If
    End Sub

    ''' <summary>
    ''' Does no work itself apart from passing each check-state change to RefCtrlJudge.
    ''' </summary>
    Private Sub chkReferenceSetting_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkReferenceSetting.CheckStateChanged
        Me.RefCtrlJudge()
    End Sub

    ''' <summary>
    ''' Sets which unit-data keys the limit controls use for their lower and upper values. All six
    ''' groups are reassigned whatever layout is showing. The machine-type overrides at the end run
    ''' after the blanket assignment, so they take precedence over it. For example, with
    ''' referenceSetting 1, machineType 5, moveAxis 0 and thetaType 0, every identifier is first
    ''' emptied, and then lmtXYTMoveY alone gets lowerMoveY/upperMoveY back.
    ''' </summary>
    Private Sub changeDataIdent()
        ' In reference mode, every DataIdentLow and DataIdentUpp in the XY, XYL, XYT, UVW, UVWR
        ' and XYZWPR groups becomes an empty string. This compares the raw UnitDataN value with 1,
        ' whereas ExpressionRefresh converts it with CInt first.
        If Me.UnitDataN("referenceSetting") = 1 Then
            Me.lmtXYMoveX.DataIdentLow = ""
            Me.lmtXYMoveX.DataIdentUpp = ""
            Me.lmtXYMoveY.DataIdentLow = ""
            Me.lmtXYMoveY.DataIdentUpp = ""

            Me.lmtXYLMoveX.DataIdentLow = ""
            Me.lmtXYLMoveX.DataIdentUpp = ""
            Me.lmtXYLMoveY.DataIdentLow = ""
            Me.lmtXYLMoveY.DataIdentUpp = ""
            Me.lmtXYLMoveL.DataIdentLow = ""
            Me.lmtXYLMoveL.DataIdentUpp = ""

            Me.lmtXYTMoveX.DataIdentLow = ""
            Me.lmtXYTMoveX.DataIdentUpp = ""
            Me.lmtXYTMoveY.DataIdentLow = ""
            Me.lmtXYTMoveY.DataIdentUpp = ""
            Me.lmtXYTMoveT.DataIdentLow = ""
            Me.lmtXYTMoveT.DataIdentUpp = ""

            Me.lmtUVWMoveU.DataIdentLow = ""
            Me.lmtUVWMoveU.DataIdentUpp = ""
            Me.lmtUVWMoveV.DataIdentLow = ""
            Me.lmtUVWMoveV.DataIdentUpp = ""
            Me.lmtUVWMoveW.DataIdentLow = ""
            Me.lmtUVWMoveW.DataIdentUpp = ""


            Me.lmtUVWRMoveU.DataIdentLow = ""
            Me.lmtUVWRMoveU.DataIdentUpp = ""
            Me.lmtUVWRMoveV.DataIdentLow = ""
            Me.lmtUVWRMoveV.DataIdentUpp = ""
            Me.lmtUVWRMoveW.DataIdentLow = ""
            Me.lmtUVWRMoveW.DataIdentUpp = ""
            Me.lmtUVWRMoveR.DataIdentLow = ""
            Me.lmtUVWRMoveR.DataIdentUpp = ""

            Me.lmtXYZWPRMoveX.DataIdentLow = ""
            Me.lmtXYZWPRMoveX.DataIdentUpp = ""
            Me.lmtXYZWPRMoveY.DataIdentLow = ""
            Me.lmtXYZWPRMoveY.DataIdentUpp = ""
            Me.lmtXYZWPRMoveYaw.DataIdentLow = ""
            Me.lmtXYZWPRMoveYaw.DataIdentUpp = ""
            Me.lmtXYZWPRMovePitch.DataIdentLow = ""
            Me.lmtXYZWPRMovePitch.DataIdentUpp = ""
            Me.lmtXYZWPRMoveRoll.DataIdentLow = ""
            Me.lmtXYZWPRMoveRoll.DataIdentUpp = ""
        Else
            ' Outside reference mode, each group uses keys named like the reference ones but
            ' without the "ref" prefix. Axes with the same name share a key, so the X control in
            ' XY, XYL, XYT and XYZWPR all point at lowerMoveX/upperMoveX.
            Me.lmtXYMoveX.DataIdentLow = "lowerMoveX"
            Me.lmtXYMoveX.DataIdentUpp = "upperMoveX"
            Me.lmtXYMoveY.DataIdentLow = "lowerMoveY"
            Me.lmtXYMoveY.DataIdentUpp = "upperMoveY"

            Me.lmtXYLMoveX.DataIdentLow = "lowerMoveX"
            Me.lmtXYLMoveX.DataIdentUpp = "upperMoveX"
            Me.lmtXYLMoveY.DataIdentLow = "lowerMoveY"
            Me.lmtXYLMoveY.DataIdentUpp = "upperMoveY"
            Me.lmtXYLMoveL.DataIdentLow = "lowerMoveLinearTheta"
            Me.lmtXYLMoveL.DataIdentUpp = "upperMoveLinearTheta"

            Me.lmtXYTMoveX.DataIdentLow = "lowerMoveX"
            Me.lmtXYTMoveX.DataIdentUpp = "upperMoveX"
            Me.lmtXYTMoveY.DataIdentLow = "lowerMoveY"
            Me.lmtXYTMoveY.DataIdentUpp = "upperMoveY"
            Me.lmtXYTMoveT.DataIdentLow = "lowerMoveTheta"
            Me.lmtXYTMoveT.DataIdentUpp = "upperMoveTheta"

            Me.lmtUVWMoveU.DataIdentLow = "lowerMoveU"
            Me.lmtUVWMoveU.DataIdentUpp = "upperMoveU"
            Me.lmtUVWMoveV.DataIdentLow = "lowerMoveV"
            Me.lmtUVWMoveV.DataIdentUpp = "upperMoveV"
            Me.lmtUVWMoveW.DataIdentLow = "lowerMoveW"
            Me.lmtUVWMoveW.DataIdentUpp = "upperMoveW"

            Me.lmtUVWRMoveU.DataIdentLow = "lowerMoveU"
            Me.lmtUVWRMoveU.DataIdentUpp = "upperMoveU"
            Me.lmtUVWRMoveV.DataIdentLow = "lowerMoveV"
            Me.lmtUVWRMoveV.DataIdentUpp = "upperMoveV"
            Me.lmtUVWRMoveW.DataIdentLow = "lowerMoveW"
            Me.lmtUVWRMoveW.DataIdentUpp = "upperMoveW"
            Me.lmtUVWRMoveR.DataIdentLow = "lowerMoveR"
            Me.lmtUVWRMoveR.DataIdentUpp = "upperMoveR"

            Me.lmtXYZWPRMoveX.DataIdentLow = "lowerMoveX"
            Me.lmtXYZWPRMoveX.DataIdentUpp = "upperMoveX"
            Me.lmtXYZWPRMoveY.DataIdentLow = "lowerMoveY"
            Me.lmtXYZWPRMoveY.DataIdentUpp = "upperMoveY"
            Me.lmtXYZWPRMoveYaw.DataIdentLow = "lowerMoveYaw"
            Me.lmtXYZWPRMoveYaw.DataIdentUpp = "upperMoveYaw"
            Me.lmtXYZWPRMovePitch.DataIdentLow = "lowerMovePitch"
            Me.lmtXYZWPRMovePitch.DataIdentUpp = "upperMovePitch"
            Me.lmtXYZWPRMoveRoll.DataIdentLow = "lowerMoveRoll"
            Me.lmtXYZWPRMoveRoll.DataIdentUpp = "upperMoveRoll"
        End If

        ' These values are read after the blanket assignment so the overrides below replace it.
        ' When referenceSetting is not 1, the overrides only rewrite strings that are already set,
        ' so they change nothing.
        Dim mType As Integer = CInt(Me.UnitDataN("machineType"))
        Dim moveAxis As Integer = CInt(Me.UnitDataN("moveAxis"))
        Dim tType As Integer = CInt(Me.UnitDataN("thetaType"))

        ' For machine types 5 and 6 with moveAxis 0, the Y identifiers come back on the theta
        ' group. The parentheses group the two type tests before And joins the axis test, so
        ' machineType 6 with moveAxis 1 skips this block.
        If ((mType = 5 Or mType = 6)) And moveAxis = 0 Then
            If tType = 0 Then
                Me.lmtXYTMoveY.DataIdentLow = "lowerMoveY"
                Me.lmtXYTMoveY.DataIdentUpp = "upperMoveY"
            Else
                Me.lmtXYLMoveY.DataIdentLow = "lowerMoveY"
                Me.lmtXYLMoveY.DataIdentUpp = "upperMoveY"
            End If
        End If
        ' With moveAxis 1 it is the X identifiers that return, on the same XYT or XYL choice. Any
        ' other moveAxis value restores nothing.
        If ((mType = 5 Or mType = 6)) And moveAxis = 1 Then
            If tType = 0 Then
                Me.lmtXYTMoveX.DataIdentLow = "lowerMoveX"
                Me.lmtXYTMoveX.DataIdentUpp = "upperMoveX"
            Else
                Me.lmtXYLMoveX.DataIdentLow = "lowerMoveX"
                Me.lmtXYLMoveX.DataIdentUpp = "upperMoveX"
            End If
        End If

        ' Machine type 7 uses only the two-axis XY group, the same group ExpressionRefresh fills
        ' for stage type 7. With moveAxis 0 the Y identifiers come back.
        If mType = 7 And moveAxis = 0 Then
            Me.lmtXYMoveY.DataIdentLow = "lowerMoveY"
            Me.lmtXYMoveY.DataIdentUpp = "upperMoveY"
        End If
        ' With moveAxis 1, machine type 7 gets the X identifiers of the XY group back instead.
        If mType = 7 And moveAxis = 1 Then
            Me.lmtXYMoveX.DataIdentLow = "lowerMoveX"
            Me.lmtXYMoveX.DataIdentUpp = "upperMoveX"
        End If
    End Sub
End Class
